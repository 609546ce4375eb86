Module Text2PDF
    '***************************************************************
    ' Module    : Text2PDF
    ' Purpose   : Converts a Plain Text File to PDF document
    ' Date      : 07 FEB 2014
    ' Specs     : Converts a Plain Text File to PDF document,
    '           : allowing, multiples pages support, adding 
    '           : Properties like author, creator and subject.
    '           : It also allow you to set the font name and 
    '           : size. (Courier, Arial or TimesNewRoman and 
    '           : with any font size) and also page size, 
    '           : in inches.
    '***************************************************************
    '' Typical API declarations and constants
    ' Const for GetOpenFileName API
    Private Const OFN_READONLY As Int32 = &H1
    Private Const OFN_OVERWRITEPROMPT As Int32 = &H2
    Private Const OFN_HIDEREADONLY As Int32 = &H4
    Private Const OFN_NOCHANGEDIR As Int32 = &H8
    Private Const OFN_SHOWHELP As Int32 = &H10
    Private Const OFN_ENABLEHOOK As Int32 = &H20
    Private Const OFN_ENABLETEMPLATE As Int32 = &H40
    Private Const OFN_ENABLETEMPLATEHANDLE As Int32 = &H80
    Private Const OFN_NOVALIDATE As Int32 = &H100
    Private Const OFN_ALLOWMULTISELECT As Int32 = &H200
    Private Const OFN_EXTENSIONDIFFERENT As Int32 = &H400
    Private Const OFN_PATHMUSTEXIST As Int32 = &H800
    Private Const OFN_FILEMUSTEXIST As Int32 = &H1000
    Private Const OFN_CREATEPROMPT As Int32 = &H2000
    Private Const OFN_SHAREAWARE As Int32 = &H4000
    Private Const OFN_NOREADONLYRETURN As Int32 = &H8000
    Private Const OFN_NOTESTFILECREATE As Int32 = &H10000
    Private Const OFN_NONETWORKBUTTON As Int32 = &H20000
    Private Const OFN_NOLONGNAMES As Int32 = &H40000
    Private Const OFN_EXPLORER As Int32 = &H80000
    Private Const OFN_NODEREFERENCELINKS As Int32 = &H100000
    Private Const OFN_LONGNAMES As Int32 = &H200000
    Private Const OFN_SHAREFALLTHROUGH As Int32 = 2
    Private Const OFN_SHARENOWARN As Int32 = 1
    Private Const OFN_SHAREWARN As Int32 = 0
    Private Const AppName As String = "LANBEREX Diagnostics"
    ' Used to hold app defaults during execution
    Dim location(5000) As Long
    Dim pageObj(5000) As Long
    Dim author As String
    Dim BaseFont As String
    Dim cache As String
    Dim creator As String
    Dim encoding As Long
    Dim filepdf As String
    Dim filetxt As String
    Dim info As Long
    Dim keywords As String
    Dim linelen As Long
    Dim lineNo As Long
    Dim lines As Long
    Dim npagex As Double
    Dim npagey As Long
    Dim obj As Long
    Dim pageHeight As Long
    Dim pageNo As Long
    Dim pageWidth As Long
    Dim pointSize As Decimal
    Dim Position As Long
    Dim resources As Long
    Dim root As Long
    Dim rotate As Int32
    Dim subject As String
    Dim Title As String
    Dim Tpages As Long
    Dim vertSpace As Decimal
    ' Structure for GetOpenFileName
    Private Structure OPENFILENAME
        Public lStructSize As Long
        Public hwndOwner As Long
        Public hInstance As Long
        Public lpstrFilter As String
        Public lpstrCustomFilter As String
        Public nMaxCustFilter As Long
        Public nFilterIndex As Long
        Public lpstrFile As String
        Public nMaxFile As Long
        Public lpstrFileTitle As String
        Public nMaxFileTitle As Long
        Public lpstrInitialDir As String
        Public lpstrTitle As String
        Public flags As Long
        Public nFileOffset As Integer
        Public nFileExtension As Integer
        Public lpstrDefExt As String
        Public lCustData As Long
        Public lpfnHook As Long
        Public lpTemplateName As String
    End Structure

    Public Sub pagebreak(ByRef pages As Integer, ByRef lineNum As Integer, ByRef page As PdfSharp.Pdf.PdfPage, ByRef gfx As PdfSharp.Drawing.XGraphics, ByRef document As PdfSharp.Pdf.PdfDocument, font As PdfSharp.Drawing.XFont)
        pages += 1

        ' Every added page is Letter size.
        page = document.AddPage
        page.Size = PdfSharp.PageSize.Letter

        gfx = PdfSharp.Drawing.XGraphics.FromPdfPage(page)
        ' Footer at 770 points from the top: program name and version at the left, page number at
        ' x = 550.
        gfx.DrawString(Process.GetCurrentProcess.ProcessName & ": v" & My.Application.Info.Version.ToString, font, PdfSharp.Drawing.XBrushes.Black, New PdfSharp.Drawing.XRect(30, 770, page.Width.Point, page.Height.Point), PdfSharp.Drawing.XStringFormats.TopLeft)
        gfx.DrawString("Page " & pages, font, PdfSharp.Drawing.XBrushes.Black, New PdfSharp.Drawing.XRect(550, 770, page.Width.Point, page.Height.Point), PdfSharp.Drawing.XStringFormats.TopLeft)
        ' After a break, text resumes 24 points from the top.
        lineNum = 2
    End Sub

    Public Sub writeText(ByVal line As String, ByVal xval As Integer, ByRef lineNum As Integer, ByRef pages As Integer, ByRef page As PdfSharp.Pdf.PdfPage, ByRef gfx As PdfSharp.Drawing.XGraphics, ByRef document As PdfSharp.Pdf.PdfDocument, font As PdfSharp.Drawing.XFont)
        ' Lines sit on a fixed 12 point grid whatever the font size, and lineNum is not advanced
        ' here.
        gfx.DrawString(line, font, PdfSharp.Drawing.XBrushes.Black, New PdfSharp.Drawing.XRect(xval + 30, lineNum * 12, page.Width.Point, page.Height.Point), PdfSharp.Drawing.XStringFormats.TopLeft)
    End Sub
    Public Sub writeLine(ByVal line As String, ByVal xval As Integer, ByRef lineNum As Integer, ByRef pages As Integer, ByRef page As PdfSharp.Pdf.PdfPage, ByRef gfx As PdfSharp.Drawing.XGraphics, ByRef document As PdfSharp.Pdf.PdfDocument, font As PdfSharp.Drawing.XFont)
        '' explicit variable declarations
        Dim linelen As Integer = 90

        ' Characters per line for the PDFsharp path by font size, with 90 for any other size.
        ' font.Size is compared exactly, so 8.5 matches only that exact value.
        If font.Size = 10 Then linelen = 95
        If font.Size = 9 Then linelen = 108
        If font.Size = 8.5 Then linelen = 113
        If font.Size = 8 Then linelen = 120

        Dim hpart As String
        Dim i As Integer
        Dim pos As Integer
        Dim q As Integer

        ' This code is to split long lines in smaller ones
        If Len(line) > linelen Then
            Do While Len(line) > linelen
                'Get maximum chars at line
                hpart = Left(line, linelen)
                pos = Len(hpart)

                'Let's try to saparate words and complete the line

                For i = pos To (Len(hpart) \ 2) Step -1
                    q = InStr("*&^%$#,. ;<=>[])}!" & """", Mid(hpart, i, 1))
                    If q Then
                        hpart = Left(hpart, i)
                        Exit For
                    End If
                Next

                'Save rest of line
                line = Mid$(line, Len(hpart) + 1)

                ' Save line in PDF
                gfx.DrawString(hpart, font, PdfSharp.Drawing.XBrushes.Black, New PdfSharp.Drawing.XRect(xval + 30, lineNum * 12, page.Width.Point, page.Height.Point), PdfSharp.Drawing.XStringFormats.TopLeft)

                ' Increment line count
                lineNum += 1

                ' Add another page if necessary
                If lineNum >= 64 Or InStr(line, vbFormFeed) > 0 Then
                    pagebreak(pages, lineNum, page, gfx, document, font)
                End If
            Loop
            'incriment the line count
            lineNum += 1
            ' Save line in PDF
            gfx.DrawString(line, font, PdfSharp.Drawing.XBrushes.Black, New PdfSharp.Drawing.XRect(xval + 30, lineNum * 12, page.Width.Point, page.Height.Point), PdfSharp.Drawing.XStringFormats.TopLeft)

        Else
            ' No need to split long lines
            ' Save line in PDF
            gfx.DrawString(line, font, PdfSharp.Drawing.XBrushes.Black, New PdfSharp.Drawing.XRect(xval + 30, lineNum * 12, page.Width.Point, page.Height.Point), PdfSharp.Drawing.XStringFormats.TopLeft)
        End If
        ' Increment line count
        lineNum += 1

        ' Add another page if necessary
        If lineNum >= 64 Then
            pagebreak(pages, lineNum, page, gfx, document, font)
        End If
    End Sub

    Public Function writeImg(ByVal path As String, ByVal xval As Integer, ByVal xscale As Integer, ByVal yscale As Integer, ByRef lineNum As Integer, ByRef pages As Integer, ByRef page As PdfSharp.Pdf.PdfPage, ByRef gfx As PdfSharp.Drawing.XGraphics, ByRef document As PdfSharp.Pdf.PdfDocument, font As PdfSharp.Drawing.XFont) As Integer
        Dim XImage As PdfSharp.Drawing.XImage = PdfSharp.Drawing.XImage.FromFile(path)
        ' Breaks when the image bottom would reach the footer line at 770.
        If (lineNum * 12 + yscale) >= 770 Then
            pagebreak(pages, lineNum, page, gfx, document, font)
        End If
        gfx.DrawImage(XImage, 20 + xval, 12 * lineNum + 5, xscale, yscale)
        ' The caller must keep the returned line number; lineNum itself only changes on a page
        ' break. A 100 point image gives Ceiling(105 / 12) + 1 = 10 lines, including a 5 point
        ' gap.
        Return lineNum + Math.Ceiling((yscale + 5) / 12) + 1
    End Function
    Public Function writeImgTitle(ByVal path As String, ByVal xval As Integer, ByVal xscale As Integer, ByVal yscale As Integer, ByVal Title As String, ByRef lineNum As Integer, ByRef pages As Integer, ByRef page As PdfSharp.Pdf.PdfPage, ByRef gfx As PdfSharp.Drawing.XGraphics, ByRef document As PdfSharp.Pdf.PdfDocument, font As PdfSharp.Drawing.XFont) As Integer
        Dim Image As System.Drawing.Bitmap = System.Drawing.Bitmap.FromFile(path)
        ' Uses 750 instead of 770 to leave room for the title and blank line drawn first. Those
        ' writeLine calls may break the page themselves.
        If (lineNum * 12 + yscale) >= 750 Then
            pagebreak(pages, lineNum, page, gfx, document, font)
        End If
        ' The title and blank line advance lineNum through ByRef, so the image goes below them.
        writeLine(Title, 200, lineNum, pages, page, gfx, document, font)
        writeLine("", 200, lineNum, pages, page, gfx, document, font)
        gfx.DrawImage(ToXImage(Image), 20 + xval, 12 * lineNum + 5, xscale, yscale)
        Return lineNum + Math.Ceiling((yscale + 5) / 12) + 1
    End Function
    ' The PDF library takes BMP or JPEG data, not a GDI+ bitmap.
    Private Function ToXImage(ByVal bmp As System.Drawing.Image) As PdfSharp.Drawing.XImage
        Dim stream As New System.IO.MemoryStream
        bmp.Save(stream, System.Drawing.Imaging.ImageFormat.Bmp)
        stream.Position = 0
        Return PdfSharp.Drawing.XImage.FromStream(stream)
    End Function
    Public Function writeBMPTitle(ByVal bmp As System.Drawing.Bitmap, ByVal xval As Integer, ByVal xscale As Integer, ByVal yscale As Integer, ByVal Title As String, ByRef lineNum As Integer, ByRef pages As Integer, ByRef page As PdfSharp.Pdf.PdfPage, ByRef gfx As PdfSharp.Drawing.XGraphics, ByRef document As PdfSharp.Pdf.PdfDocument, font As PdfSharp.Drawing.XFont) As Integer
        If (lineNum * 12 + yscale) >= 750 Then
            pagebreak(pages, lineNum, page, gfx, document, font)
        End If
        writeLine(Title, 200, lineNum, pages, page, gfx, document, font)
        writeLine("", 200, lineNum, pages, page, gfx, document, font)
        gfx.DrawImage(ToXImage(bmp), 20 + xval, 12 * lineNum + 5, xscale, yscale)
        Return lineNum + Math.Ceiling((yscale + 5) / 12) + 1
    End Function

    Sub ConvertToPDFNew(ByVal filename As String, ByVal outputfile As String, Optional ByVal TextAuthor As String = "", Optional ByVal TextCreator As String = "", Optional ByVal TextKeywords As String = "", Optional ByVal TextSubject As String = "", Optional ByVal TextTitle As String = "", Optional ByVal FontName As String = "Courier", Optional ByVal FontSize As Integer = 10, Optional ByVal Rotation As Integer = 0, Optional ByVal pwidth As Single = 8.5, Optional ByVal pheight As Single = 11.0)
        'Version 1.1
        ' Purpose   : Converts a Text File to PDF document
        ' Date      : 07 FEB 2014
        ' Specs     : Converts a Text File to PDF document,
        ' allowing, multiples pages support,
        ' adding Properties like author, creator
        ' and subject. It also allow you to set  
        ' the font name and size. 
        ' (Courier, Arial or TimesNewRoman and with 
        ' any font size) and also page size, Inches

        Dim file As Integer
        Dim font As PdfSharp.Drawing.XFont
        Dim gfx As PdfSharp.Drawing.XGraphics
        Dim line As String
        Dim lineNum As Integer
        Dim page As PdfSharp.Pdf.PdfPage
        Dim pages As Integer
        Dim pdf As PdfSharp.Pdf.PdfDocument
        On Error GoTo Err_Init

        If FileExists(filename) = False Then
            MsgBox("File '" & filename & "' does not exist.")
            Exit Sub
        End If
        If FileExists(outputfile) Then
            Kill(outputfile)
        End If

        ' Of the optional arguments only FontName and FontSize are used here; title and subject
        ' are fixed.
        pdf = New PdfSharp.Pdf.PdfDocument
        pdf.Info.Title = "Engine Report File"
        pdf.Info.Author = ""
        pdf.Info.Creator = ""
        pdf.Info.Keywords = ""
        pdf.Info.Subject = "Norrinia E-TEC Engine Diagnostic Report"

        page = pdf.AddPage()
        page.Size = PdfSharp.PageSize.Letter
        gfx = PdfSharp.Drawing.XGraphics.FromPdfPage(page)
        font = New PdfSharp.Drawing.XFont(FontName, FontSize)
        file = FreeFile()
        FileOpen(file, filename, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        ' The first page starts lower than the 2 used after a page break.
        lineNum = 3 ' add a little more margin

        pages = 1
        ' The first page gets only a centred page number, not the footer pagebreak draws.
        gfx.DrawString(pages, font, PdfSharp.Drawing.XBrushes.Black, New PdfSharp.Drawing.XRect(0, 770, page.Width.Point, page.Height.Point), PdfSharp.Drawing.XStringFormats.TopCenter)

        Do Until EOF(file) = True

            line = LineInput(file)
            ' Call sub procedure to write it to the page
            writeLine(line, 0, lineNum, pages, page, gfx, pdf, font)
        Loop

        'Save the document...
        pdf.Save(outputfile)

        ' Returns the OS-assigned filenumber to the pool for reuse
        ' Close a specific file
        FileClose(file)

        ' Show us the result...
        Process.Start(outputfile)

        ' Execution resumes here
        Exit Sub
Err_Init:
        MsgBox(Err.Description)
    End Sub

    Sub ConvertToPDF(ByVal filename As String, ByVal outputfile As String, Optional ByVal TextAuthor As String = "", Optional ByVal TextCreator As String = "", Optional ByVal TextKeywords As String = "", Optional ByVal TextSubject As String = "", Optional ByVal TextTitle As String = "", Optional ByVal FontName As String = "Courier", Optional ByVal FontSize As Integer = 10, Optional ByVal Rotation As Integer = 0, Optional ByVal pwidth As Single = 8.5, Optional ByVal pheight As Single = 11.0)
        'Version 1.1
        ' Purpose   : Converts a Plain Text File to PDF document
        ' Date      : 07 FEB 2014
        ' Specs     : Converts a Plain Text File to PDF document,
        ' allowing, multiples pages support,
        ' adding Properties like author, creator
        ' and subject. It also allow you to set  
        ' the font name and size. 
        ' (Courier, Arial or TimesNewRoman and with 
        ' any font size) and also page size, Inches

        On Error GoTo Err_Init


        ' Initilize Variables
        If FileExists(filename) = False Then
            MsgBox("File '" & filename & "' does not exist.")
            Exit Sub
        End If
        ' writepdf appends to the output file, so an old file has to be removed first or the new
        ' PDF would follow its content.
        If FileExists(outputfile) Then
            Kill(outputfile)
        End If

        ' initialize resets the object counter, page count, offset and buffer, all kept in module
        ' state. Two conversions must therefore not run at the same time.
        Call initialize(FontName, FontSize, Rotation, pwidth, pheight)

        author = TextAuthor
        creator = TextCreator
        keywords = TextKeywords
        subject = "Norrinia E-TEC Engine Diagnostic Report"
        Title = "Engine Report File"

        ' Set strict file names and locations
        filetxt = filename
        filepdf = outputfile

        ' Create PDF
        Call WriteStart()
        Call WriteHead()
        Call WritePages()

        ' Close the PDF
        Call endpdf()

        Exit Sub

Err_Init:
        MsgBox(Err.Description)

    End Sub

    Private Sub initialize(ByVal FontName As String, ByVal FontSize As Integer, ByVal Rotation As Integer, ByVal pwidth As Single, ByVal pheight As Single)
        ' Inches to PDF points at 72 per inch: 8.5 x 11 becomes 612 x 792.
        pageHeight = 72 * pheight
        pageWidth = 72 * pwidth

        BaseFont = FontName
        pointSize = FontSize
        vertSpace = FontSize * 1.2
        rotate = Rotation

        ' Leaves 72 points of margin: Letter at 10 point gives (792 - 72) / 12 = 60 lines.
        lines = (pageHeight - 72) / vertSpace

        ' Characters per line are estimated from an average glyph width per font family. For 612
        ' points at 10 point, Courier gives 1.5 * 612 / 10 = 91.8, stored as 92 in the Long; Arial
        ' gives 122 and the rest 135.
        Select Case LCase(FontName)
            Case "courier"
                linelen = (1.5 * pageWidth) / pointSize
            Case "arial"
                linelen = (2 * pageWidth) / pointSize
            Case Else  ' times, etc.
                linelen = 2.2 * pageWidth / pointSize
        End Select
        obj = 0
        ' The page number is centred horizontally, 25 points above the bottom edge.
        npagex = pageWidth / 2
        npagey = 25
        pageNo = 0
        Position = 0
        cache = Nothing
    End Sub

    Private Sub writepdf(ByVal stre As String, Optional ByVal flush As Boolean = False)
        Dim ff As Integer

        On Error Resume Next
        ff = FreeFile


        ' Position is the running offset stored in location() and used for stream lengths, so all
        ' PDF output has to go through this routine to keep it in step. It counts the carriage
        ' return that ends each line.
        Position = Position + Len(stre) + 1
        cache = cache & stre & vbCr

        ' Output is held in memory and appended to the file only when the buffer passes 32000
        ' characters or flush is True. Only the closing "%%EOF" call flushes, so nothing reaches
        ' disk before then unless the buffer fills.
        If Len(cache) > 32000 Or flush Then
            FileOpen(ff, filepdf, OpenMode.Append, OpenAccess.Default, OpenShare.Default, -1)
            Print(ff, cache)
            FileClose(ff)
            cache = Nothing
        End If

    End Sub

    Private Sub WriteStart()
        '  %PDF-1.2 <cr>
        '  %âãÏÓ <cr>

        writepdf("%PDF-1.2", False)
        writepdf("%âãÏÓ", False)

    End Sub

    Private Sub WriteHead()
        Dim timenow As String

        On Error GoTo Err_Init

        ' The DOCUMENT INFORMATION DICTIONARY
        '1 0 obj <cr>
        '<< <cr>
        '/CreationDate (D:20070604193237) <cr>
        '/Title (Text2pdf V1.1) <cr>
        '/Subject (Subject=Plain Text to PDF) <cr>
        '/Keywords (Keywords=VB,PDF,API,Text) <cr>
        '>> <cr>
        'endobj <cr>
        timenow = "D:" & Strings.Format(Now(), "yyyyMMddHHmmss")
        ' The info dictionary is object 1, which the trailer refers to through info.
        obj += 1
        location(obj - 1) = Position
        info = obj
        writepdf(obj & " 0 obj")
        writepdf("<<")
        writepdf("/Author (" & author & ")")
        writepdf("/CreationDate (" & timenow & ")")
        writepdf("/Creator (" & creator & ")")
        writepdf("/Producer (LANBEREX Diagnostics)")
        writepdf("/Title (" & Title & ")")
        writepdf("/Subject (" & subject & ")")
        writepdf("/Keywords (" & keywords & ")")
        writepdf(">>")
        writepdf("endobj")

        ' The CATALOG
        '2 0 obj <cr> =============  Template for Text2PDF
        '<< <cr>
        '/Type /Catalog <cr>
        '/Pages 4 0 R <cr>
        '>> <cr>
        'endobj <cr>

        ' The CATALOG
        obj += 1
        root = obj

        ' The PAGES directory
        '4 0 obj <cr>  =============  Template for Text2PDF
        '<< <cr>
        '/Type /Pages <cr>
        '/Kids [6 0 R 8 0 R] <cr>      ==== Explained later
        '/Count 2 <cr>
        '/MediaBox [ 0 0 612 792] <cr>
        '>> <cr>
        'endobj <cr>

        ' The PAGES directory
        obj += 1
        Tpages = obj


        'Define the Encoding & Resources
        encoding = obj + 2
        resources = obj + 3

        ' The FONT directory
        '7 0 obj <cr> =============  Template for Text2PDF
        '<< <cr>
        '/Type /Font <cr>
        '/Subtype /Type1 <cr>
        '/Name /F1 <cr>
        '/Encoding 9 0 R <cr>
        '/BaseFont /Times-Roman <cr>
        '>> <cr>
        'endobj <cr>


        obj += 1
        location(obj - 1) = Position
        writepdf(obj & " 0 obj")
        writepdf("<<")
        writepdf("/Type /Font")
        writepdf("/Subtype /Type1")
        writepdf("/Name /F1")
        writepdf("/Encoding " & encoding & " 0 R")
        writepdf("/BaseFont /" & BaseFont)
        writepdf(">>")
        writepdf("endobj")

        ' The FONT ENCODING
        ' 9 0 obj <cr>
        '<< <cr>
        '/Type /Encoding <cr>
        '/BaseEncoding /WinAnsiEncoding <cr>
        '>> <cr>
        'endobj <cr>

        obj += 1
        location(obj - 1) = Position
        writepdf(obj & " 0 obj")
        writepdf("<<")
        writepdf("/Type /Encoding")
        writepdf("/BaseEncoding /WinAnsiEncoding")
        writepdf(">>")
        writepdf("endobj")

        ' The RESOURCE FONT TABLE (Note: Add all font directories before this line)

        '3 0 obj <cr>  =============  Template for Text2PDF
        '<< <cr>
        '  /Font << /F1 7 0 R >><cr>
        '  /ProcSet [ /PDF /Text ] <cr>
        '>> <cr>
        'endobj <cr>

        obj += 1
        location(obj - 1) = Position
        writepdf(obj & " 0 obj")
        writepdf("<<")
        ' obj - 2 is the font object written two objects earlier; with the numbering above this
        ' gives "/F1 4 0 R" inside object 6.
        writepdf("  /Font << /F1 " & obj - 2 & " 0 R >>")
        writepdf("  /ProcSet [ /PDF /Text ]")
        writepdf(">>")
        writepdf("endobj")

        Exit Sub

Err_Init:
        MsgBox(Err.Description)
    End Sub

    Private Sub WritePages()
        Dim endstage As String
        Dim i As Integer
        Dim fnum As Int32
        Dim pos As Integer
        Dim q As Integer
        Dim templine As String
        Dim tempstr As String


        fnum = FreeFile()

        On Error GoTo Err_Init


        FileOpen(fnum, filetxt, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)

        endstage = StartPage()
        lineNo = -1
        Do While Not EOF(fnum)
            templine = LineInput(fnum)
            lineNo += 1


            ' The break is checked before the line is written, so a line with a form feed begins a
            ' new page. The page number is drawn at the bottom before the page is closed.
            If lineNo >= lines Or InStr(templine, vbFormFeed) > 0 Then
                writepdf("1 0 0 1 " & npagex & " " & npagey & " Tm")
                writepdf("(" & pageNo & ") Tj")
                writepdf("/F1 " & pointSize & " Tf")
                endpage(endstage)
                endstage = StartPage()
            End If

            ' Parentheses delimit PDF literal strings, so they are escaped before the line goes
            ' into a Tj operator. Escaping comes before wrapping, so the length test counts the
            ' added backslashes.
            templine = ReplaceText(ReplaceText(templine, "(", "\("), ")", "\)")
            ' Trim drops leading and trailing spaces, so indentation in the source text is lost.
            templine = Trim(templine)
            If Len(templine) > linelen Then
                Do While Len(templine) > linelen
                    'Get maximum chars at line
                    tempstr = Left(templine, linelen)
                    pos = Len(tempstr)

                    'Let's try to saparate words and complete the line

                    For i = pos To (Len(tempstr) \ 2) Step -1
                        q = InStr("*&^%$#,. ;<=>[])}!" & """", Mid(tempstr, i, 1))
                        If q Then
                            tempstr = Left(tempstr, i)
                            Exit For
                        End If
                    Next

                    'Save rest of line
                    templine = Mid$(templine, Len(tempstr) + 1)

                    ' T* moves down by the leading set with TL before each line is shown.
                    writepdf("T* (" & tempstr & vbCrLf & ") Tj")
                    lineNo += 1
                    If lineNo >= lines Or InStr(templine, vbFormFeed) > 0 Then
                        writepdf("1 0 0 1 " & npagex & " " & npagey & " Tm")
                        writepdf("(" & pageNo & ") Tj")
                        writepdf("/F1 " & pointSize & " Tf")
                        endpage(endstage)
                        endstage = StartPage()
                    End If
                Loop
                lineNo += 1
                writepdf("T* (" & templine & vbCrLf & ") Tj")
            Else
                writepdf("T* (" & templine & vbCrLf & ") Tj")
            End If

        Loop

        ' Returns the OS-assigned filenumber to the pool for reuse
        ' Close a specific file
        FileClose(fnum)

        writepdf("1 0 0 1 " & npagex & " " & npagey & " Tm")
        writepdf("(" & pageNo & ") Tj")
        writepdf("/F1 " & pointSize & " Tf")
        endpage(endstage)
        Exit Sub

Err_Init:
        MsgBox(Err.Description)

        ' Returns the OS-assigned filenumber to the pool for reuse
        ' Close a specific file
        FileClose(fnum)
    End Sub


    Private Function StartPage() As String

        On Error GoTo Err_Init

        ' The FIRST PAGE OBJECT  =============  Template for Text2PDF
        'Save position in cross-reference table !
        obj += 1
        location(obj - 1) = Position
        pageNo += 1
        pageObj(pageNo - 1) = obj

        writepdf(obj & " 0 obj")
        writepdf("<<")
        writepdf("/Type /Page")
        writepdf("/Parent " & Tpages & " 0 R")
        writepdf("/Resources " & resources & " 0 R")
        ' The content stream takes the next number, and its /Length points to obj + 1, which
        ' endpage creates. Nothing may take an object number between StartPage and endpage, so
        ' each page uses exactly three objects.
        obj += 1
        writepdf("/Contents " & obj & " 0 R")
        writepdf("/Rotate " & rotate)
        writepdf(">>")
        writepdf("endobj")

        location(obj - 1) = Position
        writepdf(obj & " 0 obj")
        writepdf("<<")
        writepdf("/Length " & obj + 1 & " 0 R")
        writepdf(">>")
        writepdf("stream")

        Dim streamstart As Long
        'Save Position to write the stream's lenght
        streamstart = Position

        writepdf("BT")
        writepdf("/F1 " & pointSize & " Tf")
        ' Text starts 50 points from the left and 40 points below the top. Since T* comes before
        ' every line, the first line sits one leading lower.
        writepdf("1 0 0 1 50 " & pageHeight - 40& & " Tm")
        writepdf(vertSpace & " TL")

        Return streamstart

Err_Init:
        MsgBox(Err.Description)

    End Function

    Sub endpage(ByVal streamstart As Long)
        Dim streamend As Long

        On Error GoTo Err_Init

        writepdf("ET")

        streamend = Position
        writepdf("endstream")
        writepdf("endobj")

        obj += 1
        location(obj - 1) = Position
        writepdf(obj & " 0 obj")
        ' The stream length is its own object, number obj, matching the "/Length n 0 R" written by
        ' StartPage.
        writepdf(streamend - streamstart)
        writepdf("endobj")
        lineNo = 0

        Exit Sub

Err_Init:
        MsgBox(Err.Description)
    End Sub

    Sub endpdf()
        Dim listof As String
        Dim myline As Long

        On Error GoTo Err_Init

        ' The CATALOG => Now we can finish
        '2 0 obj <cr>  =============  Template for Text2PDF
        '<< <cr>
        '/Type /Catalog <cr>
        '/Pages 4 0 R <cr>
        '>> <cr>
        'endobj <cr>
        ' OK write this into Text2PDF
        location(root - 1) = Position
        writepdf(root & " 0 obj")
        writepdf("<<")
        writepdf("/Type /Catalog")
        writepdf("/Pages " & Tpages & " 0 R")
        writepdf(">>")
        writepdf("endobj")

        'After the Catalog, we know all the page object reference numbers, so now
        ' The PAGES object
        '4 0 obj <cr>  =============  Template for Text2PDF
        '<< <cr>
        '/Type /Pages <cr>
        '/Kids [6 0 R 8 0 R] <cr>
        '/Count 2 <cr>
        '/MediaBox [ 0 0 612 792] <cr>
        '>> <cr>
        'endobj <cr>
        ' OK write this into Text2PDF
        location(Tpages - 1) = Position
        writepdf(Tpages & " 0 obj")
        writepdf("<<")
        writepdf("/Type /Pages")
        writepdf("/Count " & pageNo)
        writepdf("/MediaBox [ 0 0 " & pageWidth & " " & pageHeight & " ]")

        Dim hint As Integer

        listof = "/Kids [ "
        ' /Kids lists the page objects in page order.
        For hint = 1 To pageNo
            listof = listof & pageObj(hint - 1) & " 0 R "
        Next
        listof = listof & "]"
        writepdf(listof)
        writepdf(">>")
        writepdf("endobj")

        ' Write the crossreference table
        ' OK write this into Text2PDF
        myline = Position     ' Position of the Crossreference table
        writepdf("xref")
        ' The cross-reference subsection starts at object 0 and has obj + 1 entries. Entry 0 is
        ' the required free-list head.
        writepdf("0 " & obj + 1)
        writepdf("0000000000 65535 f ")     ' Necesary instruction
        For hint = 1 To obj
            ' Each entry is a ten-digit offset from location(), listed by object number rather
            ' than file order.
            writepdf(Format$(location(hint - 1), "0000000000") & " 00000 n ")
        Next
        'End Crossreference table
        writepdf("trailer")
        writepdf("<<")
        writepdf("/Size " & obj + 1)
        writepdf("/Root " & root & " 0 R")
        writepdf("/Info " & info & " 0 R")
        writepdf(">>")
        writepdf("startxref")
        writepdf(myline)
        ' The only flushing call; this writes the whole remaining buffer to the file.
        writepdf("%%EOF", True)


        Exit Sub

Err_Init:
        MsgBox(Err.Description)
    End Sub


    'MODULE Function - General Public
    Public Function ReplaceText(ByVal Text As String, ByVal TextToReplace As String, ByVal NewText As String) As String
        Dim lngPosition As Integer
        Dim strProcessText As String
        strProcessText = Text
        lngPosition = InStr(strProcessText, TextToReplace)
        While lngPosition
            strProcessText = Left$(strProcessText, lngPosition - 1) & NewText & Mid$(strProcessText, lngPosition + Len(TextToReplace))
            ' The search resumes after the inserted text, so a replacement that contains the
            ' searched text, like "\(" for "(", does not loop forever. "a(b" becomes "a\(b" and
            ' the next search starts at position 4.
            lngPosition = InStr(lngPosition + Len(NewText), strProcessText, TextToReplace)
        End While
        ReplaceText = strProcessText

    End Function


End Module

''' <summary>
''' Hands the PDF library the font files of this machine (Debian fonts-dejavu-core): where no
''' Windows font interface exists, PDFsharp cannot read a font's data by itself. Courier New, the
''' report's font, is drawn with DejaVu Sans Mono, every other family with DejaVu Sans.
''' </summary>
Public Class DejaVuFontResolver
    Implements PdfSharp.Fonts.IFontResolver
    Public Const FontFolder As String = "/usr/share/fonts/truetype/dejavu/"

    Public Function ResolveTypeface(ByVal familyName As String, ByVal isBold As Boolean, ByVal isItalic As Boolean) As PdfSharp.Fonts.FontResolverInfo Implements PdfSharp.Fonts.IFontResolver.ResolveTypeface
        Dim face As String = If(familyName.StartsWith("Courier", StringComparison.OrdinalIgnoreCase), "DejaVuSansMono", "DejaVuSans")
        If isBold And isItalic Then
            face &= "-BoldOblique"
        ElseIf isBold Then
            face &= "-Bold"
        ElseIf isItalic Then
            face &= "-Oblique"
        End If
        Return New PdfSharp.Fonts.FontResolverInfo(face)
    End Function

    Public Function GetFont(ByVal faceName As String) As Byte() Implements PdfSharp.Fonts.IFontResolver.GetFont
        Return IO.File.ReadAllBytes(FontFolder & faceName & ".ttf")
    End Function
End Class
