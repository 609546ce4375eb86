' Builds a diagnostic PDF report for the connected device type (engine module, control head or
' MCM) with PdfSharp and the Text2PDF helpers, and for engine modules also writes the same data as
' rows in the application's OLE DB database. Button1_Click arms FirstTime, and the next Poll call
' runs CreateReport once. CreateReport asks for a path, then creates, polls, reads and closes
' other diagnostic forms to gather values, draws them page by page, and finally saves the
' document. For engine modules, saveEngToDB inserts a header row first, and the ID it returns keys
' every later child-row insert. blnActive and Tag are shared with FormClosing: a close request
' that arrives while blnActive is set is cancelled once, and Tag 1 stops Poll from starting
' another run.
Imports PdfSharp
Imports PdfSharp.Pdf
Imports PdfSharp.Drawing

''' <summary>
''' Report window. Its constructor fills the owner and boat combo boxes from earlier report rows,
''' and CreateReport reads those boxes and the comments box when it writes both the PDF and the
''' database rows.
''' </summary>
Public Class frmReport
    ''' <summary>
    ''' True while a report is being produced. FormClosing cancels one close request while it is
    ''' set, so every Me.Close() inside CreateReport first clears it, or the close would be
    ''' swallowed.
    ''' </summary>
    Private blnActive As Boolean
    ''' <summary>
    ''' One-shot trigger: Button1_Click sets it and Poll clears it before calling CreateReport, so
    ''' one click yields at most one report run.
    ''' </summary>
    Private FirstTime As Boolean
    ''' <summary>
    ''' Meant to be called repeatedly from outside; it does work only when a report has been armed,
    ''' the form is not minimized, and Tag is not 1.
    ''' </summary>
    Public Sub Poll()

        ' Tag becomes 1 when the form is closing or the save dialog was declined. Comparing the
        ' Object Tag with "1" matches both the string "1" and the Integer 1 under VB's loose
        ' comparison.
        If Not Me.Tag = "1" And Not Me.WindowState = FormWindowState.Minimized Then
            blnActive = True
            ' FirstTime is cleared before CreateReport runs, so a slow report cannot be started a
            ' second time by a later Poll call.
            If FirstTime Then
                FirstTime = False
                CreateReport()
                ' The button stays disabled from the click until the report call returns, which
                ' blocks re-arming while a report is in progress.
                Button1.Enabled = True
            End If
            ' Cleared after CreateReport returns because CreateReport may leave early through a
            ' path that never resets the flag.
            blnActive = False
        End If
    End Sub
    ''' <summary>
    ''' Returns False for Nothing or an empty string and True for any other text. Callers use this
    ''' to swap missing readings for "NO DATA".
    ''' </summary>
    Function stringCheck(ByVal temp As String) As Boolean

        stringCheck = True
        If Not temp Is Nothing Then
            ' In VB, comparing a String with Nothing treats Nothing as "", so this test and the
            ' next one both catch the empty string; a non-Nothing, non-empty value keeps the True
            ' set above.
            If temp = Nothing Then stringCheck = False
            If temp = "" Then stringCheck = False
        Else
            stringCheck = False
        End If

    End Function
    ''' <summary>
    ''' Whole report pipeline: resolve the serial number, pick and clear the output file, create a
    ''' Letter-sized PDF with footer, write the device-specific sections, then the network device
    ''' tree, and save. Text2PDF calls receive rowNum, pageNum, mypage, gfx and mydoc on every call,
    ''' and the drawing here relies on rowNum and pageNum staying current across them. Missing key
    ''' data jumps to ReportFailed, which shows a message and closes without saving the PDF.
    ''' </summary>
    Public Sub CreateReport()
        Dim cId As cIdentity = Nothing
        Dim ReportFile As String
        Dim mydoc As PdfDocument
        Dim mypage As PdfPage
        Dim gfx As PdfSharp.Drawing.XGraphics
        Dim DealerNum As String = ""
        ' Five pieces (indexes 0 to 4) joined with String.Concat to form the dealer city/state/zip
        ' line.
        Dim AddrString(4) As String
        Dim SN As String = ""
        Dim FontFam As String = "Courier New"
        Dim PN As String = ""
        ' Current text row. Rectangles drawn directly on gfx use rowNum * 12 as their top in
        ' points, so the grid is 12 points per row and starts two rows down.
        Dim rowNum As Integer = 2
        Dim i As Integer
        Dim FileNum As Integer
        ' Stays -1 unless the engine-module branch gets an ID from saveEngToDB. Every child-row
        ' insert, including the device list at the end, stores whatever value it holds.
        Dim ReportID As Integer = -1
        Dim MemLine As String
        ' FF counts decoded active faults. JE is reused first as a bit index and later to hold the
        ' row number returned by writeBMPTitle.
        Dim FF As Byte
        ' Reused as a grid column index, as a saved page number for chart layout, and as the MCM
        ' calibration loop counter.
        Dim ff2 As Integer
        Dim JE As Byte
        Dim RetStr As String
        Dim pageNum As Integer
        Dim md As Integer
        Dim devLine As Integer

        ' Set so a close request during the run is cancelled by FormClosing instead of destroying
        ' the form mid-report.
        blnActive = True

        ' Only the EMM case creates cId; the EMM branch further down reads cId again, which is why
        ' the object must be created here for that device type.
        Select Case g_strDeviceType
            Case UCase("EMM")
                cId = New cIdentity
                SN = cId.Eng_SN
            Case UCase("MCM"), UCase("CH")
                SN = ffrmConnect.oCH_IDENT.SN
        End Select

        ' SN = Nothing is also True for an empty serial (VB string comparison), so both missing
        ' and blank serials abort.
        If SN = Nothing Then
            GoTo ReportFailed
        End If

        ' Default file name is the serial, a space and the current date-time with "/" and ":"
        ' turned into "_", since neither can appear in a file name; for example a time part
        ' 10:05:07 becomes 10_05_07.
        ReportFile = SN & " " & Replace(Replace(Now, "/", "_"), ":", "_")

        ' The start folder comes from the saved "Dialog/Report" setting, defaulting to the Export
        ' folder under App_Path(). A False result ends the run without closing the window, and Tag
        ' 1 keeps Poll from starting again.
        If SaveFile(ffrmMain.dlgSave, 3, GetSetting(My.Application.Info.Title, "Dialog", "Report", App_Path() & "Export\"), ".pdf", "Save Engine Report", ReportFile + ".pdf", 0, False) = False Then
            blnActive = False
            Me.Tag = 1
            Exit Sub
        End If
        ' From here on ReportFile (and s below) is the full path the user picked, not the default
        ' name built above.
        ReportFile = ffrmMain.dlgSave.FileName
        ' InStr gives the 1-based position of the bare file name inside the full path. For
        ' C:\Reports\a.pdf the name starts at 12, so Left(path, 10) on the next line gives
        ' C:\Reports without the trailing separator.
        FileNum = InStr(ffrmMain.dlgSave.FileName, System.IO.Path.GetFileName(ffrmMain.dlgSave.FileName))
        ' The folder just derived is stored as the default start folder for the next report.
        RetStr = Strings.Left(ffrmMain.dlgSave.FileName, FileNum - 2)

        'Save Report directory as default
        SaveSetting(My.Application.Info.Title, "Dialog", "Report", RetStr)

        ' s is the path used both for the final mydoc.Save and for the ReportPath column written
        ' by saveEngToDB.
        Dim s As String = ReportFile
        ' An existing file is deleted up front. If another program holds it open, Kill throws and
        ' the run stops here before any device data is read.
        Try
            ' FileExists is checked first so that a new path does not reach Kill and drop into the
            ' Catch.
            If FileExists(s) Then
                Kill(s)
            End If
        Catch
            MessageBox.Show("File is Currently Open. Please close it and try again.")
            blnActive = False
            ' blnActive is cleared before Close; otherwise FormClosing would cancel this close.
            Me.Close()
            Exit Sub
        End Try

        ' The PDF library finds its fonts through this resolver, which is set once per run.
        If PdfSharp.Fonts.GlobalFontSettings.FontResolver Is Nothing Then PdfSharp.Fonts.GlobalFontSettings.FontResolver = New DejaVuFontResolver

        'Create new PDF
        mydoc = New PdfDocument()
        ' Document metadata only; none of these values is drawn on the page.
        mydoc.Info.Title = _
          "Engine Report File"
        mydoc.Info.Author = ""
        mydoc.Info.Creator = _
          "Dealer Number " & DealerNum
        mydoc.Info.Keywords = ""
        mydoc.Info.Subject = "Norrinia E-TEC Engine Diagnostic Report"
        ' Only one page is created here. Later pages are not added anywhere in this file, so any
        ' page breaks must come from the Text2PDF calls that receive mydoc.
        mypage = mydoc.AddPage()
        ' Letter is 612 by 792 points. The footer below at y 770 and the 555-point-wide bands
        ' starting at x 30 are sized for it.
        mypage.Size = PageSize.Letter

        ' gfx draws on this first page. Drawing after a page break relies on what the Text2PDF
        ' calls do with the gfx and mypage they receive.
        gfx = XGraphics.FromPdfPage(mypage)

        ' All fonts share one monospaced family, so the padded columns built with Space, padLeft
        ' and padRight line up on the page.
        Dim fontTinyN As XFont = New XFont(FontFam, 8)
        Dim fontTinyB As XFont = New XFont(FontFam, 8.5, XFontStyle.Bold)
        Dim fontSmallN As XFont = New XFont(FontFam, 9)
        Dim fontMedN As XFont = New XFont(FontFam, 10)
        Dim fontMedB As XFont = New XFont(FontFam, 10, XFontStyle.Bold)
        Dim fontLargeN As XFont = New XFont(FontFam, 12)
        Dim fontLargeB As XFont = New XFont(FontFam, 12, XFontStyle.Bold)
        Dim fontXLargeN As XFont = New XFont(FontFam, 18)
        Dim fontXXLargeB As XFont = New XFont(FontFam, 36, XFontStyle.Bold)

        pageNum = 1

        ' Footer: process name and assembly version at x 30, 22 points from the bottom of a
        ' 792-point Letter page. The rectangle spans the whole page size, and TopLeft anchors the
        ' text at its corner.
        gfx.DrawString(System.Diagnostics.Process.GetCurrentProcess.ProcessName & ": v" & My.Application.Info.Version.ToString, fontLargeN, XBrushes.Black, New XRect(30, 770, mypage.Width.Point, mypage.Height.Point), XStringFormats.TopLeft)
        ' Page number is drawn once here for page 1, with pageNum just set to 1.
        gfx.DrawString("Page " & pageNum, fontLargeN, XBrushes.Black, New XRect(550, 770, mypage.Width.Point, mypage.Height.Point), XStringFormats.TopLeft)

        Select Case g_strDeviceType
            ' Control-head branch: identity, configuration and fault grid are read from helper
            ' forms that are created, polled and closed in turn.
            Case UCase("CH")
                'Control Head specific code
                Text2PDF.writeLine(vbTab & "Control Head Report", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                ' The dealer number from settings is reformatted to its first 2 and last 4
                ' characters; for example "123456" becomes "12-3456".
                License.DealerNumber = GetSetting(My.Application.Info.Title, "Options", "Dealer Number", "")
                DealerNum = Microsoft.VisualBasic.Left(License.DealerNumber, 2) & "-"
                DealerNum = DealerNum & Microsoft.VisualBasic.Right(License.DealerNumber, 4)

                Text2PDF.writeLine(Now, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine(System.Diagnostics.Process.GetCurrentProcess.ProcessName & ".exe - Version " & My.Application.Info.Version.ToString, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("Dealer Number" & vbTab & DealerNum, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                Text2PDF.writeLine("Interface" & vbTab & ffrmConnect.strSerial_Number, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                'Control Head Specific Code
                Dim me1 As New frmCH_Information
                me1.Tag = 0
                me1.Poll()

                With me1
                    ' txtInfo indexes used here: 8 component, 6 part number, 2 serial, 1 firmware,
                    ' 3 bootloader, 4 date code. A blank box prints "NO VALID DATA".
                    PN = .txtInfo(8).Text
                    If PN = Nothing Then PN = "NO VALID DATA"
                    Text2PDF.writeLine("Component" & vbTab & PN, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                    PN = .txtInfo(6).Text
                    If PN = Nothing Then PN = "NO VALID DATA"
                    Text2PDF.writeLine("Part Number" & vbTab & PN, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                    PN = .txtInfo(2).Text
                    If PN = Nothing Then PN = "NO VALID DATA"
                    Text2PDF.writeLine("Serial Number" & vbTab & PN, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                    PN = .txtInfo(1).Text
                    If PN = Nothing Then PN = "NO VALID DATA"
                    Text2PDF.writeLine("Firmware Version" & vbTab & PN, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                    PN = .txtInfo(3).Text
                    If PN = Nothing Then PN = "NO VALID DATA"
                    Text2PDF.writeLine("Bootloader Version" & vbTab & PN, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                    PN = .txtInfo(4).Text
                    If PN = Nothing Then PN = "NO VALID DATA"
                    Text2PDF.writeLine("Mfg Date Code" & vbTab & PN, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                End With
                ' The helper form is closed once its text has been copied, so no reference to it
                ' survives the branch.
                me1.Close()
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                Text2PDF.writeLine(vbTab & "Control Head Configuration", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                ' The configuration form is polled the same way; its list boxes must have a
                ' selected item, because SelectedItem.ToString is read directly.
                Dim ff4 As New frmCH_Config
                ff4.Tag = 0
                ff4.Poll()

                Text2PDF.writeLine("Head Instance" & vbTab & ff4.lstParam(0).SelectedItem.ToString, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                ' The row label for lstParam(1) is taken from the form's lblConfig(2) caption
                ' instead of fixed text.
                Text2PDF.writeLine(ff4.lblConfig(2).Text & vbTab & ff4.lstParam(1).SelectedItem.ToString, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("Station Protect" & vbTab & ff4.lstParam(2).SelectedItem.ToString, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                ff4.Close()
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                Text2PDF.writeLine(vbTab & "Fault Codes", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                Dim ff5 As New frmCH_Faults
                ff5.Tag = 0
                ff5.Poll()

                ' Header printed in the 8-point font so the wide fault grid fits across the page.
                Text2PDF.writeLine("Code| Status | Description | Count | Cycle Count | CH Hour | Eng Hour | Vbat | NTW | Throttle % | Gear | Cycle Last", 0, rowNum, pageNum, mypage, gfx, mydoc, fontTinyN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontTinyN)

                ' Each grid row becomes one line made of the visible columns only, each followed
                ' by "|"; for example values 12 and Active give "12|Active|".
                For i = 0 To ff5.flexFaults.Rows.Count - 1
                    MemLine = Nothing
                    For ff2 = 0 To ff5.flexFaults.ColumnCount - 1
                        ' Hidden columns are skipped, so the output follows the grid's current
                        ' column visibility, not a fixed layout.
                        If ff5.flexFaults.Columns(ff2).Visible = True Then
                            MemLine = MemLine & ff5.flexFaults.Rows(i).Cells(ff2).Value.ToString & "|"
                        End If
                    Next
                    Text2PDF.writeLine(MemLine, 0, rowNum, pageNum, mypage, gfx, mydoc, fontTinyN)
                Next
                ff5.Close()

                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                ' Exit Select leaves the device switch and goes straight to the Network Devices
                ' section shared by all device types.
                Exit Select

            ' Engine-module branch: the only branch that writes database rows, with the main
            ' record first and then child rows keyed by its ID.
            Case UCase("EMM")
                'EMM specific code
                ffrmMain.sbStatusBar.Items(0).Text = ("Creating EMM Report")
                ' The progress bar steps 10, 25, 45, 65, 70, 75, 95, 100 through the sections and
                ' is reset to 0 when the PDF is saved.
                ffrmMain.ToolStripProgressBar1.Value = 10
                ' Title drawn with writeText at x offset 100 in the 18-point font; the
                ' model/serial line that follows uses writeLine at offset 310.
                Text2PDF.writeText(vbTab & "Engine Report", 100, rowNum, pageNum, mypage, gfx, mydoc, fontXLargeN)

                ' The engine model is required; an empty or missing model aborts the whole report
                ' through ReportFailed.
                MemLine = ffrmConnect.oFam.model
                If stringCheck(MemLine) = False Then
                    GoTo ReportFailed
                End If

                Text2PDF.writeLine("Model/Serial #:" & MemLine & "/" & SN, 310, rowNum, pageNum, mypage, gfx, mydoc, fontMedN)

                Text2PDF.writeLine("Acquired: " & Now, 310, rowNum, pageNum, mypage, gfx, mydoc, fontMedN)

                License.DealerNumber = GetSetting(My.Application.Info.Title, "Options", "Dealer Number", "")
                DealerNum = Microsoft.VisualBasic.Left(License.DealerNumber, 2) & "-"
                DealerNum = DealerNum & Microsoft.VisualBasic.Right(License.DealerNumber, 4)

                ' Two grey 275-point bands, at x 30 and x 310, sit behind the two column headings;
                ' with rowNum 6 their top is at y 72.
                gfx.DrawRectangle(XBrushes.LightGray, 30, rowNum * 12, 275, 12)
                gfx.DrawRectangle(XBrushes.LightGray, 310, rowNum * 12, 275, 12)
                ' The left column is written with writeText and the right one with writeLine at
                ' offset 280, giving the two-column dealer/owner block.
                Text2PDF.writeText("Dealer/User Information", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("Owner Information", 280, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                Text2PDF.writeText(GetSetting(My.Application.Info.Title, "Options", "Dealer Name", "") & " (" & DealerNum & ")", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                ' The owner name is whatever is in the combo box, typed or picked from names
                ' already stored for this serial.
                Text2PDF.writeLine(ownerNameCB.Text, 280, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                Text2PDF.writeText(GetSetting(My.Application.Info.Title, "Options", "Dealer Address1", ""), 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 280, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                ' Builds city + "," + state + " " + zip, with no space after the comma.
                AddrString(0) = GetSetting(My.Application.Info.Title, "Options", "Dealer city", "")
                AddrString(1) = ","
                AddrString(2) = GetSetting(My.Application.Info.Title, "Options", "Dealer State", "")
                AddrString(3) = " "
                AddrString(4) = GetSetting(My.Application.Info.Title, "Options", "Dealer Zip", "")
                Text2PDF.writeText(String.Concat(AddrString), 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                Text2PDF.writeLine("", 280, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                ' Pattern for every table here: a grey band behind the header line, then a beige
                ' band behind the data line, each one row (12 points) high.
                gfx.DrawRectangle(XBrushes.LightGray, 30, rowNum * 12, 555, 12)
                Text2PDF.writeLine("Serial No  Model No   Eng Hours  Max RPM  Max Tmp(port)  Max Tmp(stbd)  Steering  Trans Pos  Start Cycles", 0, rowNum, pageNum, mypage, gfx, mydoc, fontTinyB)
                gfx.DrawRectangle(XBrushes.Beige, 30, rowNum * 12, 555, 12)

                ' Each value is read from the parameter objects and replaced with "NO DATA" when
                ' stringCheck finds it empty. These same strings also go into the database record.
                Dim EngHours = ffrmConnect.oPARAMS.clock_eng
                If stringCheck(EngHours) = False Then EngHours = "NO DATA"

                Dim TempMaxEng = ffrmConnect.oPARAMS.RPM_Max
                If stringCheck(TempMaxEng) = False Then TempMaxEng = "NO DATA"

                ' Port and starboard maximum temperatures are shown in °C when the "Unit" setting
                ' is 0, and otherwise converted with F = C × 1.8 + 32; for example 90 becomes
                ' 194°F.
                Dim EngminPort = ffrmConnect.oPARAMS.Temp_Port_Max
                If stringCheck(EngminPort) = False Then
                    EngminPort = "NO DATA"
                ElseIf GetSetting(My.Application.Info.Title, "Settings", "Unit", "0") = 0 Then
                    EngminPort = EngminPort & "°C"
                Else
                    ' "###0.##" keeps up to two decimals and drops trailing zeros; 37.5 °C gives
                    ' 99.5°F.
                    EngminPort = Format((EngminPort * 1.8) + 32, "###0.##") & "°F"
                End If
                Dim CoreMaxPort = ffrmConnect.oPARAMS.Temp_Stbd_Max
                If stringCheck(CoreMaxPort) = False Then
                    CoreMaxPort = "NO DATA"
                ElseIf GetSetting(My.Application.Info.Title, "Settings", "Unit", "0") = 0 Then
                    CoreMaxPort = CoreMaxPort & "°C"
                Else
                    CoreMaxPort = Format((CoreMaxPort * 1.8) + 32, "###0.##") & "°F"
                End If
                ' CYCLE_ITEMS holds start cycles at 0, shift cycles at 1 and Rave cycles at 2, per
                ' how each is labelled in the tables below.
                Dim ShiftCyc = ffrmConnect.oPARAMS.CYCLE_ITEMS(1)
                If stringCheck(ShiftCyc) = False Then ShiftCyc = "NO DATA"
                Dim RaveCyc = ffrmConnect.oPARAMS.CYCLE_ITEMS(2)
                If stringCheck(RaveCyc) = False Then RaveCyc = "NO DATA"
                Dim StartCyc = ffrmConnect.oPARAMS.CYCLE_ITEMS(0)
                ' Start cycles use a direct Nothing test instead of stringCheck; for strings that
                ' still catches both Nothing and "".
                If StartCyc = Nothing Then StartCyc = "NO DATA"
                Dim IPS = "No"
                ' Only the exact string "true" in IPS_Status(0) counts as Yes; anything else,
                ' including "True", prints No.
                If ffrmConnect.oIDENT.IPS_Status(0) = "true" Then IPS = "Yes"
                ' The serial is left-padded with zeros to 8 characters ("12345" becomes
                ' "00012345"), and a longer serial keeps its last 8. By position, IPS fills the
                ' "Steering" column and CAN_Instance fills "Trans Pos".
                Text2PDF.writeLine(Microsoft.VisualBasic.Right("00000000" & SN, 8) & "   " & _
                                   padLeft(MemLine, 10) & " " & _
                                   padLeft(EngHours, 10) & " " & _
                                   padLeft(TempMaxEng, 7) & "  " & _
                                   padLeft(EngminPort, 13) & "  " & padLeft(CoreMaxPort, 13) & "  " & padLeft(IPS, 8) & "  " & padLeft(ffrmConnect.oPARAMS.CAN_Instance, 9) & "  " & StartCyc, 0, rowNum, pageNum, mypage, gfx, mydoc, fontTinyB)
                gfx.DrawRectangle(XBrushes.LightGray, 30, rowNum * 12, 555, 12)
                Text2PDF.writeLine("EMM Part No   EMM Hours    EMM Max Temp  Map Soft Ver  Map Soft Rev  Shift Cycles", 0, rowNum, pageNum, mypage, gfx, mydoc, fontTinyB)
                gfx.DrawRectangle(XBrushes.Beige, 30, rowNum * 12, 555, 12)

                ' Emm_SN, Date_Code and EMM_Assy_PN are read here. Only the assembly part number
                ' is printed; all three go to the database.
                Dim EMMSN = cId.Emm_SN
                If stringCheck(EMMSN) = False Then EMMSN = "NO DATA"
                Dim EMMPartNo = cId.Date_Code
                If stringCheck(EMMPartNo) = False Then EMMPartNo = "NO DATA"
                Dim PartNo = cId.EMM_Assy_PN
                If stringCheck(PartNo) = False Then PartNo = "NO DATA"
                Dim EMMHrs = ffrmConnect.oPARAMS.clock_emm
                If stringCheck(EMMHrs) = False Then EMMHrs = "NO DATA"
                Dim EMMTempMax = ffrmConnect.oPARAMS.Temp_EMM_Max
                If stringCheck(EMMTempMax) = False Then
                    EMMTempMax = "NO DATA"
                ElseIf GetSetting(My.Application.Info.Title, "Settings", "Unit", "0") = 0 Then
                    EMMTempMax = EMMTempMax & "°C"
                Else
                    EMMTempMax = Format((EMMTempMax * 1.8) + 32, "###0.##") & "°F"
                End If
                ' Second data row: part number, EMM hours, EMM max temperature, software version
                ' and revision, and shift cycles, matching the header on the line above.
                Text2PDF.writeLine(padLeft(PartNo, 11) & Space(3) & _
                                   padLeft(EMMHrs, 11) & "  " & _
                                   padLeft(EMMTempMax, 12) & "  " & _
                                   padLeft(cId.Soft_Ver, 12) & "  " & _
                                   padLeft(cId.Soft_Rev, 12) & "  " & _
                                   padLeft(ShiftCyc, 13), 0, rowNum, pageNum, mypage, gfx, mydoc, fontTinyB)

                ' SoftRev gets the same NO DATA substitution for the database record. The PDF row
                ' above prints cId.Soft_Rev unchanged.
                Dim SoftRev = cId.Soft_Rev
                If stringCheck(SoftRev) = False Then SoftRev = "NO DATA"
                Dim IPS_Rev = cId.IPS_Rev

                ' Only these two exact oil-type strings are recognised, as REDUCED or STANDARD;
                ' any other value, including an empty one, becomes NO DATA.
                Dim MaxOil = ffrmConnect.oPARAMS.Oil_type
                Select Case ffrmConnect.oPARAMS.Oil_type
                    Case "Using XD-100"
                        MaxOil = "REDUCED"
                    Case "Using TC-W3"
                        MaxOil = "STANDARD"
                    Case Else
                        MaxOil = "NO DATA"
                End Select
                Dim TimeNoOil = ffrmConnect.oPARAMS.No_Oil_Runtime
                If stringCheck(TimeNoOil) = False Then TimeNoOil = "NO DATA"
                Dim Ign_Mapping = ffrmConnect.oPARAMS.Ign_Offset
                If stringCheck(Ign_Mapping) = False Then Ign_Mapping = "NO DATA"

                gfx.DrawRectangle(XBrushes.LightGray, 30, rowNum * 12, 555, 12)

                ' Models with HasRave get an extra Rave Cycles column. Otherwise RaveCyc is
                ' blanked, so the data row ends in padding and saveEngToDB stores a single space.
                If ffrmConnect.oFam.HasRave Then
                    Text2PDF.writeLine("Break-In Time  Oil Ratio  No Oil Time  Boat Length  Boat Material  Hull Type  Rave Cycles", 0, rowNum, pageNum, mypage, gfx, mydoc, fontTinyB)
                Else
                    RaveCyc = ""
                    Text2PDF.writeLine("Break-In Time  Oil Ratio  No Oil Time  Boat Length  Boat Material  Hull Type", 0, rowNum, pageNum, mypage, gfx, mydoc, fontTinyB)
                End If
                gfx.DrawRectangle(XBrushes.Beige, 30, rowNum * 12, 555, 12)

                ' Each field is padded with spaces and cut with Strings.Left to a fixed width, so
                ' values line up under the header; "ABC" at width 9 becomes "ABC" plus six spaces,
                ' and longer text is truncated.
                Text2PDF.writeLine(Strings.Left(ffrmConnect.oPARAMS.clock_breakin & Space(13), 13) & "  " & _
                                   Strings.Left(MaxOil.ToUpper.Replace("USING ", "") & Space(9), 9) & "  " & _
                                   Strings.Left(TimeNoOil & Space(11), 11) & "  " & _
                                   Strings.Left(boatLengthCB.Text & Space(11), 11) & "  " & _
                                   Strings.Left(boatMaterialCB.Text & Space(13), 13) & "  " & _
                                   Strings.Left(hullTypeCB.Text & Space(9), 9) & "  " & _
                                   Strings.Left(RaveCyc & Space(11), 11), 0, rowNum, pageNum, mypage, gfx, mydoc, fontTinyB)

                ' Last_Serviced is only used for its element 1, printed in the "Previously
                ' Serviced By" column when a water transducer is present.
                Dim prev_serviced = Last_Serviced()
                gfx.DrawRectangle(XBrushes.LightGray, 30, rowNum * 12, 555, 12)
                ' The transducer column, and with it the previously-serviced column, appears only
                ' when Water_Xducer is not exactly "Not Installed"; the header and data lines use
                ' the same test so they stay matched.
                If Not ffrmConnect.oPARAMS.Water_Xducer = "Not Installed" Then
                    Text2PDF.writeLine("Hull Type   Mfg Data Info   Engine Family ID   Engine Water Transducer   Previously Serviced By", 0, rowNum, pageNum, mypage, gfx, mydoc, fontTinyB)
                Else
                    Text2PDF.writeLine("Hull Type   Mfg Data Info   Engine Family ID   Previously Serviced By", 0, rowNum, pageNum, mypage, gfx, mydoc, fontTinyB)
                End If
                gfx.DrawRectangle(XBrushes.Beige, 30, rowNum * 12, 555, 12)
                If Not ffrmConnect.oPARAMS.Water_Xducer = "Not Installed" Then
                    Text2PDF.writeLine(padLeft(hullTypeCB.Text, 9) & "   " & _
                                       padLeft(ffrmConnect.oIDENT.Mfg_Data, 13) & "   " & _
                                       padLeft(ffrmConnect.oFam.DiagFamily, 16) & "   " & _
                                       padLeft(ffrmConnect.oPARAMS.Water_Xducer.ToString.Replace("Installed ", "") & "P.S.I", 23) & "   " & padLeft(prev_serviced(1), 22), 0, rowNum, pageNum, mypage, gfx, mydoc, fontTinyB)
                Else
                    Text2PDF.writeLine(padLeft(hullTypeCB.Text, 9) & "   " & _
                                       padLeft(ffrmConnect.oIDENT.Mfg_Data, 13) & "   " & _
                                       padLeft(ffrmConnect.oFam.DiagFamily, 16), 0, rowNum, pageNum, mypage, gfx, mydoc, fontTinyB)
                End If
                ' The main engine record is saved after the summary tables have been drawn and
                ' before any child rows, since every child insert needs the returned ID.
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                'save general data to the database and return the data number
                ReportID = saveEngToDB(SN, comments.Text, s, ffrmConnect.oFam.model, hullTypeCB.Text, boatLengthCB.Text, boatMaterialCB.Text, EngHours, _
                                       TempMaxEng, EngminPort, CoreMaxPort, CStr(ShiftCyc), CStr(RaveCyc), CStr(StartCyc), IPS, PartNo, EMMPartNo, EMMSN, CStr(EMMHrs), _
                                       EMMTempMax, SoftRev, ffrmConnect.oIDENT.Cal_Map, MaxOil, TimeNoOil, Ign_Mapping, ffrmConnect.oIDENT.Mfg_Data, ffrmConnect.oFam.DiagFamily, ffrmConnect.strSerial_Number, cId.Soft_Ver, cId.Soft_Rev, cId.Coproc_Soft_Rev, cId.Boot_Ver)

                ffrmMain.sbStatusBar.Items(0).Text = ("Writing Faults")
                ffrmMain.ToolStripProgressBar1.Value = 25

                ' The fault data comes back as a byte array. Whether it is allocated decides
                ' whether all of the fault, profile, injector and history sections run, or the
                ' report fails.
                Dim FF_Array() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(118, 32, 0, 0, 2, 0, False)

                If IsArrayAllocated(FF_Array) Then
                    ' FF is reset and incremented per set bit, but only the PDF lines and database
                    ' rows below are produced from the bits.
                    FF = 0

                    Text2PDF.writeLine("Current Engine Faults", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeB)
                    gfx.DrawRectangle(XBrushes.LightGray, 30, rowNum * 12, 555, 12)
                    Text2PDF.writeLine("Code | Description", 0, rowNum, pageNum, mypage, gfx, mydoc, fontMedN)
                    Dim msg As String = Nothing
                    ' 32 bytes × 8 bits give fault codes 1 to 256. Code = byte index × 8 + bit +
                    ' 1, so bit 3 of byte 2 is code 20.
                    For i = 0 To 31
                        ' Zero bytes are skipped without testing their eight bits.
                        If FF_Array(i) Then
                            For JE = 0 To 7
                                ' 2 ^ JE yields the bit mask as a Double (bit 3 gives 8); And with
                                ' the byte is non-zero only when that bit is set.
                                If FF_Array(i) And (2 ^ JE) Then
                                    FF += 1
                                    msg = msg & Str((i * 8) + JE + 1) & " - " & FaultCode((i * 8) + JE + 1) & vbCrLf
                                    ' Str puts a leading space before positive numbers (" 20"),
                                    ' and Right(... , 4) right-aligns the code in four characters
                                    ' ("  20").
                                    Text2PDF.writeLine(Microsoft.VisualBasic.Right("    " & Str((i * 8) + JE + 1), 4) & " | " & FaultCode((i * 8) + JE + 1), 0, rowNum, pageNum, mypage, gfx, mydoc, fontMedN)
                                    'Save Hardfaults to Database
                                    saveHrdFaultToDB(ReportID, Str((i * 8) + JE + 1), FaultCode((i * 8) + JE + 1))
                                End If
                            Next
                        End If
                    Next
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("Occurred Engine Faults", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeB)

                    gfx.DrawRectangle(XBrushes.LightGray, 30, rowNum * 12, 555, 12)
                    Text2PDF.writeLine("Code | Times |   First |    Last | Description  Legend: First/Last = Hrs:Mins", 0, rowNum, pageNum, mypage, gfx, mydoc, fontMedN)

                    ' hf is set to show non-hidden codes, marked with Tag 1 and refreshed;
                    ' hf2.Poll(2) fills the varStorFaults and varFreeze arrays read below.
                    Dim hf As New frmStorFlt2
                    Dim hf2 As New frmHrdFlt
                    hf.chkHidden.Checked = False
                    hf.Tag = 1
                    hf.RefreshFaultCodes()
                    Dim row As Integer = 0

                    hf2.Poll(2)
                    ' The loop runs until the first empty code slot, so the stored-fault array
                    ' must end with an empty entry in row 0.
                    For i = 0 To Integer.MaxValue
                        If hf2.varStorFaults(0, i) = Nothing Then Exit For
                        Dim FaultText As String = ""

                        ' The code is used as an index into FaultCode only when it is below the
                        ' table length; larger codes print a placeholder description.
                        If hf2.varStorFaults(0, i) < FaultCode.Length Then
                            FaultText = FaultCode(hf2.varStorFaults(0, i))
                        Else
                            FaultText = "Fault outside defined range"
                        End If
                        ' Column order follows the header: code (row 0), times (row 3), first (row
                        ' 1) and last (row 2) of varStorFaults.
                        Text2PDF.writeLine(padRight(hf2.varStorFaults(0, i), 4) & " | " & padRight(hf2.varStorFaults(3, i), 5) & " | " & padRight(hf2.varStorFaults(1, i), 7) & " | " & padRight(hf2.varStorFaults(2, i), 7) & " | " & FaultText, 0, rowNum, pageNum, mypage, gfx, mydoc, fontMedN)
                        ' The database row stores the same formatted text, with the loop index as
                        ' its line number.
                        saveOccurredFaultToDB(ReportID, i, padRight(hf2.varStorFaults(0, i), 4) & " | " & padRight(hf2.varStorFaults(3, i), 5) & " | " & padRight(hf2.varStorFaults(1, i), 7) & " | " & padRight(hf2.varStorFaults(2, i), 7) & " | " & FaultText)
                    Next
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)


                    Text2PDF.writeLine("Occurred Faults Log", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeB)
                    ' This grey band is 24 points high to sit behind both header lines.
                    gfx.DrawRectangle(XBrushes.LightGray, 30, rowNum * 12, 555, 24)
                    Text2PDF.writeLine("Code | RPM | TPS | Baro  | Air  | Port | Stbd | EMM  | Exhaust  | Water    | Sys  | Bat  ", 0, rowNum, pageNum, mypage, gfx, mydoc, fontMedN)
                    ' The second header line shows kPa or PSI according to the same Unit setting
                    ' as the data rows.
                    If GetSetting(My.Application.Info.Title, "Settings", "Unit", "0") = 0 Then
                        Text2PDF.writeLine("     |     |     | kPa   | Temp | Temp | Temp | Temp | Pressure | Pressure | Volt | Volt ", 0, rowNum, pageNum, mypage, gfx, mydoc, fontMedN)
                    Else
                        Text2PDF.writeLine("     |     |     | PSI   | Temp | Temp | Temp | Temp | Pressure | Pressure | Volt | Volt ", 0, rowNum, pageNum, mypage, gfx, mydoc, fontMedN)
                    End If
                    ' The freeze-frame count comes from lbOccurredFaults, and each row i also
                    ' reads the code from varStorFaults(0, i), so the list and both arrays are
                    ' assumed to be in the same order.
                    For i = 0 To hf2.lbOccurredFaults.Items.Count - 1

                        Dim baro As String
                        Dim ambairtmp As String
                        Dim cooltemptmp As String
                        Dim corebtmp As String
                        Dim maintemptmp As String
                        Dim enginloadtmp As String
                        Dim syspresstmp As String
                        If GetSetting(My.Application.Info.Title, "Settings", "Unit", "0") = 0 Then
                            ' Celsius/kPa mode prints the raw frame values. varFreeze rows 2 to 8
                            ' are barometer, four temperatures and two pressures, per the header.
                            baro = padRight(hf2.varFreeze(2, i), 4) & " | "
                            ambairtmp = padRight(hf2.varFreeze(3, i), 3) & "°C| "
                            cooltemptmp = padRight(hf2.varFreeze(4, i), 3) & "°C| "
                            corebtmp = padRight(hf2.varFreeze(5, i), 3) & "°C| "
                            maintemptmp = padRight(hf2.varFreeze(6, i), 3) & "°C| "
                            enginloadtmp = padRight(hf2.varFreeze(7, i), 8) & " | "
                            syspresstmp = padRight(hf2.varFreeze(8, i), 8) & " | "
                        Else
                            ' PSI = kPa × 0.145037738; 101 kPa gives 14.64881… and "###0.##" shows
                            ' 14.65.
                            baro = padRight(Format(hf2.varFreeze(2, i) * 0.145037738, "###0.##"), 6) & " | "
                            ' Temperatures become °F with the same × 1.8 + 32 rule but are not
                            ' rounded, so 21 prints as 69.8.
                            ambairtmp = padRight((hf2.varFreeze(3, i) * 1.8) + 32, 3) & "°F| "
                            cooltemptmp = padRight((hf2.varFreeze(4, i) * 1.8) + 32, 3) & "°F| "
                            corebtmp = padRight((hf2.varFreeze(5, i) * 1.8) + 32, 3) & "°F| "
                            maintemptmp = padRight((hf2.varFreeze(6, i) * 1.8) + 32, 3) & "°F| "
                            enginloadtmp = padRight(Format(hf2.varFreeze(7, i) * 0.145037738, "###0.##"), 8) & " | "
                            syspresstmp = padRight(Format(hf2.varFreeze(8, i) * 0.145037738, "###0.##"), 8) & " | "
                        End If
                        ' Row layout: code, RPM (frame 0), TPS with "%" (frame 1), then the
                        ' unit-dependent fields, then system and battery volts (frames 9 and 10).
                        Text2PDF.writeLine(padRight(hf2.varStorFaults(0, i), 5) & "|" & _
                                           padRight(hf2.varFreeze(0, i), 4) & " | " & _
                                           padRight(hf2.varFreeze(1, i), 3) & "%|" & _
                                           baro & _
                                           ambairtmp & _
                                           cooltemptmp & _
                                           corebtmp & _
                                           maintemptmp & _
                                           enginloadtmp & _
                                           syspresstmp & _
                                           padRight(hf2.varFreeze(9, i), 4) & " | " & _
                                           padRight(hf2.varFreeze(10, i), 4), 0, rowNum, pageNum, mypage, gfx, mydoc, fontMedN)
                    Next

                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeB)
                    ' Helper forms get Tag 1 before Close, the same convention this form uses to
                    ' mark a closing form.
                    hf2.Tag = 1
                    hf2.Close()
                    hf.Tag = 1
                    hf.Close()
                    ' A third stored-fault form with chkHidden checked supplies the historical
                    ' list as text.
                    Dim hf3 As New frmStorFlt2
                    Text2PDF.writeLine("Historical Engine Faults", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeB)
                    gfx.DrawRectangle(XBrushes.LightGray, 30, rowNum * 12, 555, 12)
                    Text2PDF.writeLine("Code | Times |    Last | Description           Legend: Last = Hrs", 0, rowNum, pageNum, mypage, gfx, mydoc, fontMedN)

                    hf3.chkHidden.Checked = True
                    hf3.Tag = 1
                    hf3.RefreshFaultCodes()
                    Dim row1 As Integer = 0
                    ' Splitting on vbCr leaves the vbLf of each CRLF at the start of the next
                    ' piece, which Replace removes; "a\r\nb" gives "a" and "b". Each piece also
                    ' becomes a HistoricFaults row numbered from 0.
                    For Each line In hf3.txtStoredFaults.Text.Split(vbCr)
                        Text2PDF.writeLine(line.Replace(vbLf, ""), 0, rowNum, pageNum, mypage, gfx, mydoc, fontMedN)
                        saveHistoricFaultToDB(ReportID, row1, line.Replace(vbLf, ""))
                        row1 += 1
                    Next
                    hf3.Tag = 1
                    hf3.Close()
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                    Text2PDF.writeLine("Shift/Throttle Controller Faults", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                    REM ES100A Shift/Throttle System Faults
                    Dim with7 As New frmShift_Throt
                    With with7
                        .Obtain_Faults()
                        ' The number of fault columns (1 to 5 after the label column) decides the
                        ' line layout. Rows 0 to 22 are printed, so the grid must have at least 23
                        ' rows; any other column count prints nothing.
                        Select Case .flxFaults.ColumnCount
                            Case 2
                                For i = 0 To 22
                                    ' The label column is padded to 15 characters and each value
                                    ' column except the last to 14, which keeps the columns
                                    ' aligned in the monospaced font.
                                    Text2PDF.writeLine(.flxFaults.Rows(i).Cells(0).Value.ToString.PadRight(15, " ") & .flxFaults.Rows(i).Cells(1).Value, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                                Next
                            Case 3
                                For i = 0 To 22
                                    Text2PDF.writeLine(.flxFaults.Rows(i).Cells(0).Value.ToString.PadRight(15, " ") & .flxFaults.Rows(i).Cells(1).Value.ToString.PadRight(14, " ") & .flxFaults.Rows(i).Cells(2).Value, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                                Next
                            Case 4
                                For i = 0 To 22
                                    Text2PDF.writeLine(.flxFaults.Rows(i).Cells(0).Value.ToString.PadRight(15, " ") & .flxFaults.Rows(i).Cells(1).Value.ToString.PadRight(14, " ") & .flxFaults.Rows(i).Cells(2).Value.ToString.PadRight(14, " ") & .flxFaults.Rows(i).Cells(3).Value, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                                Next
                            Case 5
                                For i = 0 To 22
                                    Text2PDF.writeLine(.flxFaults.Rows(i).Cells(0).Value.ToString.PadRight(15, " ") & .flxFaults.Rows(i).Cells(1).Value.ToString.PadRight(14, " ") & .flxFaults.Rows(i).Cells(2).Value.ToString.PadRight(14, " ") & .flxFaults.Rows(i).Cells(3).Value.ToString.PadRight(14, " ") & .flxFaults.Rows(i).Cells(4).Value, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                                Next
                            Case 6
                                For i = 0 To 22
                                    Text2PDF.writeLine(.flxFaults.Rows(i).Cells(0).Value.ToString.PadRight(15, " ") & .flxFaults.Rows(i).Cells(1).Value.ToString.PadRight(14, " ") & .flxFaults.Rows(i).Cells(2).Value.ToString.PadRight(14, " ") & .flxFaults.Rows(i).Cells(3).Value.ToString.PadRight(14, " ") & .flxFaults.Rows(i).Cells(4).Value.ToString.PadRight(14, " ") & .flxFaults.Rows(i).Cells(5).Value, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                                Next
                        End Select
                        ' Each value column from 1 on is saved as one ShiftControllerFaults row,
                        ' with rows 0 to 22 mapped in order to the 23 fault fields after ReportID.
                        For i = 1 To .flxFaults.ColumnCount - 1
                            saveShiftThrotFaultToDB(ReportID, .flxFaults.Rows(0).Cells(i).Value, .flxFaults.Rows(1).Cells(i).Value, .flxFaults.Rows(2).Cells(i).Value, .flxFaults.Rows(3).Cells(i).Value, .flxFaults.Rows(4).Cells(i).Value, .flxFaults.Rows(5).Cells(i).Value, _
                            .flxFaults.Rows(6).Cells(i).Value, .flxFaults.Rows(7).Cells(i).Value, .flxFaults.Rows(8).Cells(i).Value, .flxFaults.Rows(9).Cells(i).Value, .flxFaults.Rows(10).Cells(i).Value, .flxFaults.Rows(11).Cells(i).Value, .flxFaults.Rows(12).Cells(i).Value, .flxFaults.Rows(13).Cells(i).Value, .flxFaults.Rows(14).Cells(i).Value, _
                            .flxFaults.Rows(15).Cells(i).Value, .flxFaults.Rows(16).Cells(i).Value, .flxFaults.Rows(17).Cells(i).Value, .flxFaults.Rows(18).Cells(i).Value, .flxFaults.Rows(19).Cells(i).Value, .flxFaults.Rows(20).Cells(i).Value, .flxFaults.Rows(21).Cells(i).Value, .flxFaults.Rows(22).Cells(i).Value)
                        Next

                    End With
                    with7.Close()

                Else
                    ' Without fault data the report fails here, so profiles, injectors, comments,
                    ' history and the network device list are not written either.
                    GoTo ReportFailed
                End If

                'PROFILES
                ffrmMain.sbStatusBar.Items(0).Text = ("Writing Profiles")
                ffrmMain.ToolStripProgressBar1.Value = 45
                Text2PDF.writeLine(vbTab & "Profiles", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                ' Each profile chart is rendered to a bitmap and placed at the left in a 300 × 180
                ' box with a title. The returned row number is kept in JE, and the text lines go
                ' beside it at x 300.
                Dim frmRPM As New frmRPMProf
                frmRPM.Tag = 0
                frmRPM.Poll(True)
                Dim bmp As Bitmap = ControlBmp(frmRPM.chtProfile)
                JE = Text2PDF.writeBMPTitle(bmp, 0, 300, 180, "RPM Profile", rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                ' The page number is saved so the code can tell whether the text beside the chart
                ' caused a page break.
                ff2 = pageNum

                i = 0
                For Each line In frmRPM.txtProfile.Lines
                    Text2PDF.writeLine(line, 300, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    If i > 0 And line <> "" Then
                        saveRPMProfileToDB(ReportID, i - 1, _
                                           frmRPM.chtProfile.Series(0).Points(i - 1).YValues(0), _
                                           line)
                    End If
                    i += 1
                Next
                ' If the chart reaches lower than the text beside it and no page break happened,
                ' writing continues below the chart; for example JE 30 and rowNum 24 move rowNum
                ' to 30.
                If JE > rowNum And ff2 = pageNum Then rowNum = JE

                ' The bin warnings are printed only if the helper form left its warning label
                ' visible.
                If frmRPM.lblBinWarn.Visible = True Then

                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine(frmRPM.lblBinWarn.Text, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                End If
                If frmRPM.lblBinWarnJp5.Visible = True Then

                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine(frmRPM.lblBinWarnJp5.Text, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                End If
                frmRPM.Tag = 1
                frmRPM.Close()
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                'Engine Temperature Profile
                Dim Temp As New frmEngProfile
                Temp.Tag = 0
                Temp.Poll(True)
                bmp = ControlBmp(Temp.chtProf)
                JE = Text2PDF.writeBMPTitle(bmp, 0, 300, 180, "Engine Temperature Profile", rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                ff2 = pageNum

                i = 0
                For Each line In Temp.txtProfile.Lines
                    Text2PDF.writeLine(line, 300, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                    If i > 1 And line <> "" Then
                        ' The temperature profile has two leading text lines, so line i maps to
                        ' point i − 2 of both the port (series 0) and starboard (series 1) curves.
                        saveEngTempProfileToDB(ReportID, i - 2, Temp.chtProf.Series(0).Points(i - 2).YValues(0), Temp.chtProf.Series(1).Points(i - 2).YValues(0), line)
                    End If
                    i += 1
                Next
                If JE > rowNum And ff2 = pageNum Then rowNum = JE

                If Temp.lblBinWarnPort.Visible = True Then

                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine(Temp.lblBinWarnPort.Text, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                End If
                If Temp.lblBinWarnStbd.Visible = True Then

                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine(Temp.lblBinWarnStbd.Text, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                End If
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)


                Temp.Tag = 1
                Temp.Close()

                ' The EMM temperature profile uses the same layout and the same one-line header
                ' offset as the RPM profile.
                Dim Temp2 As New frmEMMProf

                Temp2.Tag = 0
                Temp2.Poll(True)
                bmp = ControlBmp(Temp2.chtProfile)
                JE = Text2PDF.writeBMPTitle(bmp, 0, 300, 180, "EMM Temperature Profile", rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                ff2 = pageNum

                i = 0
                For Each line In Temp2.txtProfile.Lines
                    Text2PDF.writeLine(line, 300, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    If i > 0 And line <> "" Then
                        saveEMMProfileToDB(ReportID, i - 1, _
                                           Temp2.chtProfile.Series(0).Points(i - 1).YValues(0), _
                                           line)
                    End If

                    i += 1
                Next
                ' The blank line at x 300 is written before the rowNum check, so it can move
                ' rowNum past the chart bottom on its own.
                Text2PDF.writeLine("", 300, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                If JE > rowNum And ff2 = pageNum Then rowNum = JE

                If Temp2.lblBinWarn.Visible = True Then

                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine(Temp2.lblBinWarn.Text, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                End If

                Temp2.Tag = 1
                Temp2.Close()

                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                'Knock Correction Profile
                If ffrmConnect.oFam.OBKnock Then
                    Dim Knock As New frmKnockProfile
                    Knock.Tag = 0
                    Knock.Poll(True)
                    bmp = ControlBmp(Knock.chtProfile)
                    JE = Text2PDF.writeBMPTitle(bmp, 0, 300, 180, "Knock Correction Profile", rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    ff2 = pageNum
                    Text2PDF.writeLine("", 300, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                    i = 0
                    For Each line In Knock.txtProfile.Lines
                        Text2PDF.writeLine(line, 300, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                        If i > 0 And line <> "" Then
                            saveKnockProfileToDB(ReportID, i - 1, _
                                                 Knock.chtProfile.Series(0).Points(i - 1).YValues(0), _
                                                 line)
                        End If
                        i += 1
                    Next
                    Text2PDF.writeLine("", 300, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    If JE > rowNum And ff2 = pageNum Then rowNum = JE

                    If Knock.lblBinWarn.Visible = True Then
                        Text2PDF.writeLine(Knock.lblBinWarn.Text, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    End If
                    Knock.Tag = 1
                    Knock.Close()
                    Text2PDF.writeLine("", 200, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                End If

                'Injector Data
                ffrmMain.sbStatusBar.Items(0).Text = ("Writing Injectors")
                ffrmMain.ToolStripProgressBar1.Value = 65

                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                Text2PDF.writeLine("Injectors", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                ' Injector output depends on the family code type: 2 writes one serial line and a
                ' database row per cylinder, 3 writes a detailed table with no database row, and
                ' any other value leaves just the heading.
                Select Case ffrmConnect.oFam.varCodeType
                    Case 2
                        Dim ffrmVCLU1 As New frmVCLU
                        ffrmVCLU1.Setup()
                        ' The cylinder count comes from Val on the family setting; a non-numeric
                        ' value gives 0 and the loop does not run.
                        For i = 1 To CInt(Val(ffrmConnect.oFam.varNumCyl))

                            ' Selecting the list index and then calling the click handler directly
                            ' loads that cylinder's values into the form's text boxes before they
                            ' are read.
                            ffrmVCLU1.lstCylSelect.SelectedIndex = i - 1
                            ffrmVCLU1.lstCylSelect_Click()

                            Text2PDF.writeLine("Serial Number : " & ffrmVCLU1.txtSN.Text, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                            ' Mapping into the Injectors row: txtCubic 0–7 to FF1–FF8, txtA and
                            ' txtB to A0–A2 and B0–B2, txtCoeff1 0–7 to PW1–PW8, txtD2 to
                            ' DLY1–DLY4, txtPW to PWD1–PWD4, then pressure, delay and cycle count.
                            saveInjectorToDB(ReportID, ffrmVCLU1.txtSN.Text, CStr(i), ffrmVCLU1.txtCubic(0).Text, ffrmVCLU1.txtCubic(1).Text, ffrmVCLU1.txtCubic(2).Text, ffrmVCLU1.txtCubic(3).Text, ffrmVCLU1.txtCubic(4).Text, ffrmVCLU1.txtCubic(5).Text, ffrmVCLU1.txtCubic(6).Text, ffrmVCLU1.txtCubic(7).Text, ffrmVCLU1.txtA(0).Text, ffrmVCLU1.txtA(1).Text, ffrmVCLU1.txtA(2).Text, ffrmVCLU1.txtB(0).Text, ffrmVCLU1.txtB(1).Text, ffrmVCLU1.txtB(2).Text, ffrmVCLU1.txtCoeff1(0).Text, ffrmVCLU1.txtCoeff1(1).Text, ffrmVCLU1.txtCoeff1(2).Text, ffrmVCLU1.txtCoeff1(3).Text, ffrmVCLU1.txtCoeff1(4).Text, ffrmVCLU1.txtCoeff1(5).Text, ffrmVCLU1.txtCoeff1(6).Text, ffrmVCLU1.txtCoeff1(7).Text, ffrmVCLU1.txtD2(0).Text, ffrmVCLU1.txtD2(1).Text, ffrmVCLU1.txtD2(2).Text, ffrmVCLU1.txtD2(3).Text, ffrmVCLU1.txtPW(0).Text, ffrmVCLU1.txtPW(1).Text, ffrmVCLU1.txtPW(2).Text, ffrmVCLU1.txtPW(3).Text, ffrmVCLU1.txtCoeffHP.Text, ffrmVCLU1.txtCoeffDelay.Text, ffrmVCLU1.txtCoeffCyCount.Text)


                        Next
                        ffrmVCLU1.Close()

                    Case 3

                        Dim ffrmVCLU1 As New frmVCLU
                        ffrmVCLU1.Setup()
                        For i = 1 To CInt(Val(ffrmConnect.oFam.varNumCyl))
                            ffrmVCLU1.lstCylSelect.SelectedIndex = i - 1
                            ffrmVCLU1.lstCylSelect_Click()
                            Text2PDF.writeLine("Cylinder #", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                            Text2PDF.writeLine("Serial Number" & vbTab & "A0 Coeff" & vbTab & "B0 Coeff" & vbTab & "A1 Coeff" & vbTab & "B1 Coeff" & vbTab & "A2 Coeff" & vbTab & "B2 Coeff", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                            Text2PDF.writeLine(ffrmVCLU1.txtSN.Text & vbTab & ffrmVCLU1.txtA(0).Text & vbTab & ffrmVCLU1.txtB(0).Text & vbTab & ffrmVCLU1.txtA(1).Text & vbTab & ffrmVCLU1.txtB(1).Text & vbTab & ffrmVCLU1.txtA(2).Text & vbTab & ffrmVCLU1.txtB(2).Text, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                            Text2PDF.writeLine("Delay 2 values", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                            Text2PDF.writeLine(vbTab & ffrmVCLU1.txtPW(0).Text & vbTab & ffrmVCLU1.txtPW(1).Text & vbTab & ffrmVCLU1.txtPW(2).Text & vbTab & ffrmVCLU1.txtPW(3).Text, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                            Text2PDF.writeLine(vbTab & ffrmVCLU1.txtD2(0).Text & vbTab & ffrmVCLU1.txtD2(1).Text & vbTab & ffrmVCLU1.txtD2(2).Text & vbTab & ffrmVCLU1.txtD2(3).Text, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                            Text2PDF.writeLine("Anchor points", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)


                            ' The detailed layout prints 12 anchor points and 12 Coeff1 values
                            ' (indexes 0–11); the database path saves only the first 8 of each.
                            Text2PDF.writeLine(vbTab & ffrmVCLU1.txtCubic(0).Text & vbTab & ffrmVCLU1.txtCubic(1).Text & vbTab & ffrmVCLU1.txtCubic(2).Text & vbTab & ffrmVCLU1.txtCubic(3).Text & vbTab & ffrmVCLU1.txtCubic(4).Text & vbTab & ffrmVCLU1.txtCubic(5).Text & vbTab & ffrmVCLU1.txtCubic(6).Text & vbTab & ffrmVCLU1.txtCubic(7).Text & vbTab & ffrmVCLU1.txtCubic(8).Text & vbTab & ffrmVCLU1.txtCubic(9).Text & vbTab & ffrmVCLU1.txtCubic(10).Text & vbTab & ffrmVCLU1.txtCubic(11).Text, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                            Text2PDF.writeLine(vbTab & ffrmVCLU1.txtCoeff1(0).Text & vbTab & ffrmVCLU1.txtCoeff1(1).Text & vbTab & ffrmVCLU1.txtCoeff1(2).Text & vbTab & ffrmVCLU1.txtCoeff1(3).Text & vbTab & ffrmVCLU1.txtCoeff1(4).Text & vbTab & ffrmVCLU1.txtCoeff1(5).Text & vbTab & ffrmVCLU1.txtCoeff1(6).Text & vbTab & ffrmVCLU1.txtCoeff1(7).Text & vbTab & ffrmVCLU1.txtCoeff1(8).Text & vbTab & ffrmVCLU1.txtCoeff1(9).Text & vbTab & ffrmVCLU1.txtCoeff1(10).Text & vbTab & ffrmVCLU1.txtCoeff1(11).Text, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                            Text2PDF.writeLine("Pressure" & vbTab & "Delay" & vbTab & "Cycle Count", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                            Text2PDF.writeLine(ffrmVCLU1.txtCoeffHP.Text & vbTab & ffrmVCLU1.txtCoeffDelay.Text & vbTab & ffrmVCLU1.txtCoeffCyCount.Text, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                            Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                        Next
                        ffrmVCLU1.Close()

                End Select

                'Comments
                ffrmMain.sbStatusBar.Items(0).Text = ("Writing Comments")
                ffrmMain.ToolStripProgressBar1.Value = 70
                Text2PDF.writeLine("Comments", 200, rowNum, pageNum, mypage, gfx, mydoc, fontLargeB)
                ' The comments box goes to the PDF in the small bold font; the same text was
                ' already stored in the main record by saveEngToDB.
                Text2PDF.writeLine(comments.Text, 0, rowNum, pageNum, mypage, gfx, mydoc, fontTinyB)

                'Show 2 minute history
                ffrmMain.sbStatusBar.Items(0).Text = ("2 Minute Running")
                ffrmMain.ToolStripProgressBar1.Value = 75

                ' The two-minute history appears only when the main toolbar's "history" button is
                ' visible.
                If ffrmMain.tbToolBar.Items.Item("history").Visible Then
                    Text2PDF.writeLine("Last 2 Minutes History", 200, rowNum, pageNum, mypage, gfx, mydoc, fontLargeB)
                    gfx.DrawRectangle(XBrushes.Beige, 30, rowNum * 12, 555, 12)
                    Text2PDF.writeText("Time | RPM | TPS | Temp | Volts| OIL    Time | RPM | TPS | Temp | Volts| OIL", 0, rowNum, pageNum, mypage, gfx, mydoc, fontTinyN)
                    Text2PDF.writeLine("Time | RPM | TPS | Temp | Volts| OIL", 380, rowNum, pageNum, mypage, gfx, mydoc, fontTinyN)

                    Dim frmHistory As New frmEngHistry
                    frmHistory.Tag = 0
                    frmHistory.Poll()
                    ' The history rows are read only if the helper form's Tag is not 1 after its
                    ' Poll.
                    If frmHistory.Tag <> 1 Then

                        ' Rows 0–39, 40–79 and 80–119 are printed side by side at x 0, 190 and
                        ' 380, so the history grid must hold at least 120 rows.
                        For i = 0 To 39
                            ' Right with leading spaces right-aligns the time in 4 characters;
                            ' Left with trailing spaces left-aligns and cuts RPM, TPS,
                            ' temperature, volts and oil (cells 1, 3, 2, 4, 6) to 4 characters
                            ' each.
                            Text2PDF.writeText(Microsoft.VisualBasic.Right("    " & frmHistory.msgHistory.Rows(i).Cells(0).Value, 4) & " | " & Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i).Cells(1).Value & "    ", 4) & "|" & _
                                                   Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i).Cells(3).Value & "    ", 4) & " | " & _
                                               Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i).Cells(2).Value & "    ", 4) & " | " & _
                                                   Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i).Cells(4).Value & "    ", 4) & " | " & _
                                                   Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i).Cells(6).Value & "    ", 4), 0, rowNum, pageNum, mypage, gfx, mydoc, fontTinyN)

                            ' Each history row is saved separately with the same padded
                            ' 4-character strings that are printed.
                            save2MinHistoryToDB(ReportID, Microsoft.VisualBasic.Right("    " & frmHistory.msgHistory.Rows(i).Cells(0).Value, 4), _
                                                Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i).Cells(1).Value & "    ", 4), _
                                                Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i).Cells(3).Value & "    ", 4), _
                                               Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i).Cells(2).Value & "    ", 4), _
                                    Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i).Cells(4).Value & "    ", 4), _
                                    Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i).Cells(6).Value & "    ", 4))


                            Text2PDF.writeText(Microsoft.VisualBasic.Right("    " & frmHistory.msgHistory.Rows(i + 40).Cells(0).Value, 4) & " | " & Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i + 40).Cells(1).Value & "    ", 4) & "|" & _
                                                      Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i + 40).Cells(3).Value & "    ", 4) & " | " & _
                                               Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i + 40).Cells(2).Value & "    ", 4) & " | " & _
                                               Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i + 40).Cells(4).Value & "    ", 4) & " | " & _
                                               Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i + 40).Cells(6).Value & "    ", 4), 190, rowNum, pageNum, mypage, gfx, mydoc, fontTinyN)

                            save2MinHistoryToDB(ReportID, Microsoft.VisualBasic.Right("    " & frmHistory.msgHistory.Rows(i + 40).Cells(0).Value, 4), _
                                                Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i + 40).Cells(1).Value & "    ", 4), _
                                                Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i + 40).Cells(3).Value & "    ", 4), _
                                               Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i + 40).Cells(2).Value & "    ", 4), _
                                               Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i + 40).Cells(4).Value & "    ", 4), _
                                               Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i + 40).Cells(6).Value & "    ", 4))

                            Text2PDF.writeLine(Microsoft.VisualBasic.Right("    " & frmHistory.msgHistory.Rows(i + 80).Cells(0).Value, 4) & " | " & Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i + 80).Cells(1).Value & "    ", 4) & "|" & _
                                                     Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i + 80).Cells(3).Value & "    ", 4) & " | " & _
                                               Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i + 80).Cells(2).Value & "    ", 4) & " | " & _
                                               Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i + 80).Cells(4).Value & "    ", 4) & " | " & _
                                               Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i + 80).Cells(6).Value & "    ", 4), 380, rowNum, pageNum, mypage, gfx, mydoc, fontTinyN)

                            save2MinHistoryToDB(ReportID, Microsoft.VisualBasic.Right("    " & frmHistory.msgHistory.Rows(i + 80).Cells(0).Value, 4), _
                                                Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i + 80).Cells(1).Value & "    ", 4), _
                                                Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i + 80).Cells(3).Value & "    ", 4), _
                                               Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i + 80).Cells(2).Value & "    ", 4), _
                                               Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i + 80).Cells(4).Value & "    ", 4), _
                                                Microsoft.VisualBasic.Left(frmHistory.msgHistory.Rows(i + 80).Cells(6).Value & "    ", 4))
                        Next i
                    End If
                    frmHistory.Tag = 1
                    frmHistory.Close()
                End If
            ' MCM branch: identity, monitor readings, calibration values and fault lists, written
            ' to the PDF only.
            Case UCase("MCM")
                'MCM specific code

                License.DealerNumber = GetSetting(My.Application.Info.Title, "Options", "Dealer Number", "")
                DealerNum = Microsoft.VisualBasic.Left(License.DealerNumber, 2) & "-"
                DealerNum = DealerNum & Microsoft.VisualBasic.Right(License.DealerNumber, 4)

                Text2PDF.writeLine(Now, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine(System.Diagnostics.Process.GetCurrentProcess.ProcessName & ".exe - Version " & My.Application.Info.Version.ToString, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("Dealer Number" & vbTab & DealerNum, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("Interface" & vbTab & ffrmConnect.strSerial_Number, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                ' This serial is the one resolved at the start from oCH_IDENT; the identity form's
                ' own serial box is printed again below.
                Text2PDF.writeLine("MCM Serial Number" & vbTab & SN, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                Dim me1 As New frmCH_Information
                me1.Tag = 0
                me1.Poll()

                With me1

                    PN = .txtInfo(1).Text
                    If PN = Nothing Then PN = "NO VALID DATA"
                    Text2PDF.writeLine("Firmware Version" & vbTab & PN, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                    PN = .txtInfo(3).Text
                    If PN = Nothing Then PN = "NO VALID DATA"
                    Text2PDF.writeLine("Bootloader Version" & vbTab & PN, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                    PN = .txtInfo(2).Text
                    If PN = Nothing Then PN = "NO VALID DATA"
                    Text2PDF.writeLine("MCM Serial Number" & vbTab & PN, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                    PN = .txtInfo(4).Text
                    If PN = Nothing Then PN = "NO VALID DATA"
                    Text2PDF.writeLine("Mfg Date Code" & vbTab & PN, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                End With
                me1.Close()

                ' The monitor form's txtParam boxes 1 to 7 supply hours, both throttle and shift
                ' sensor channels, commanded throttle and input voltage.
                Dim mcm As New frmMCM_Monitor
                mcm.Tag = 0
                mcm.Poll()
                With mcm
                    PN = .txtParam(1).Text
                    If PN = Nothing Then PN = "NO VALID DATA"
                    Text2PDF.writeLine("MCM Power-On Hours" & vbTab & PN, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                    PN = .txtParam(2).Text
                    If PN = Nothing Then PN = "NO VALID DATA"
                    Text2PDF.writeLine("TPS A" & vbTab & PN, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                    PN = .txtParam(3).Text
                    If PN = Nothing Then PN = "NO VALID DATA"
                    Text2PDF.writeLine("TPS B" & vbTab & PN, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                    PN = .txtParam(4).Text
                    If PN = Nothing Then PN = "NO VALID DATA"
                    Text2PDF.writeLine("SPS A" & vbTab & PN, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                    PN = .txtParam(5).Text
                    If PN = Nothing Then PN = "NO VALID DATA"
                    Text2PDF.writeLine("SPS B" & vbTab & PN, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                    PN = .txtParam(6).Text
                    If PN = Nothing Then PN = "NO VALID DATA"
                    Text2PDF.writeLine("Commanded throttle" & vbTab & PN, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                    PN = .txtParam(7).Text
                    If PN = Nothing Then PN = "NO VALID DATA"
                    Text2PDF.writeLine("Input voltage" & vbTab & PN, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                    Text2PDF.writeLine("Calibration parameters", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    ' Eleven calibration label/value pairs (indexes 0 to 10) are printed.
                    For ff2 = 0 To 10
                        Text2PDF.writeLine(.lblCal(ff2).Text & vbTab & .txtCal(ff2).Text, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Next ff2

                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                End With
                mcm.Close()

                Text2PDF.writeLine(vbTab & "Fault Codes", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Dim Faults As New frmHrdFlt
                Faults.Tag = 0
                ' Poll(1) loads the hard fault list; its header text and each list item are copied
                ' line by line.
                Faults.Poll(1)
                Text2PDF.writeLine("Hard Faults", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine(Faults.txtHardFaultHeader.Text, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                For md = 0 To Faults.lbHardFaults.Items.Count - 1
                    Text2PDF.writeLine(Faults.lbHardFaults.Items(md), 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Next
                Faults.Close()

                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("Stored Faults", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)

                Dim SFaults As New frmStorFlt2
                SFaults.Tag = 0
                SFaults.RefreshFaultCodes()
                ' Here the vbLf left after splitting on vbCr is not removed, and each stored-fault
                ' line is followed by a blank line.
                For Each line In SFaults.txtStoredFaults.Text.Split(vbCr)
                    Text2PDF.writeLine(line, 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                    Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Next
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
                SFaults.Close()

        End Select

        ' Shared tail for every device type. For control heads and MCMs ReportID is still -1, so
        ' their device-list rows are stored with -1.
        Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
        Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
        ffrmMain.sbStatusBar.Items(0).Text = ("Network Devices")
        ffrmMain.ToolStripProgressBar1.Value = 95

        Text2PDF.writeLine(vbTab & "Network Devices", 100, rowNum, pageNum, mypage, gfx, mydoc, fontXLargeN)

        Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
        Text2PDF.writeLine("", 0, rowNum, pageNum, mypage, gfx, mydoc, fontLargeN)
        ' The whole device tree is flattened to tab-indented text, one node per line, including
        ' collapsed branches.
        RetStr = TreeViewToString(ffrmConnect.TreeDevices, Nothing, False)
        devLine = 0
        ' The same CRLF split as the historical faults: each piece becomes a PDF line and a
        ' Devices row numbered from 0.
        For Each line In RetStr.Split(vbCr)
            Text2PDF.writeLine(line.Replace(vbLf, ""), 0, rowNum, pageNum, mypage, gfx, mydoc, fontMedN)
            saveDeviceListToDB(ReportID, devLine, line.Replace(vbLf, ""))
            devLine += 1
        Next

        'always do code above before saving.
        ffrmMain.sbStatusBar.Items(0).Text = ("Saving PDF")
        ffrmMain.ToolStripProgressBar1.Value = 100
        ' Nothing reaches the file until this call, so any failure above leaves no PDF on disk
        ' (the earlier file, if any, was already deleted).
        mydoc.Save(s)
        ffrmMain.sbStatusBar.Items(0).Text = ("Report Complete")
        ffrmMain.ToolStripProgressBar1.Value = 0

        blnActive = False
        ' blnActive is cleared first so FormClosing lets this close go through.
        Me.Close()
        Exit Sub

' Reached by GoTo when the serial or model is missing or no fault data came back. Database rows
' written before the jump stay in place.
ReportFailed:
        MessageBox.Show("Unable to create complete Engine Report" & vbCrLf & "One or more parameters were missing or unobtainable", "Create Engine Report", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        blnActive = False
        Me.Close()

    End Sub
    ''' <summary>
    ''' Stores one two-minute history sample under the report ID. Like every save function here, it
    ''' opens its own connection, inserts with positional parameters and returns 0 or -1; callers in
    ''' this file ignore the result.
    ''' </summary>
    Public Function save2MinHistoryToDB(ByVal reportID As Integer, ByVal time As String, ByVal rpm As String, ByVal tps As String, ByVal temp As String, ByVal volts As String, ByVal oil As String)

        ' A new connection to the database file under App_Path() is created per call and closed
        ' again on both the success and the error path.
        Dim poConnection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & App_Path() & "PritaNia.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

        Dim cmdToExecute As String
        Dim Cmd As OleDb.OleDbCommand
        Try
            cmdToExecute = "Insert into HistoryTwoMin (ReportID, Seconds,RPM,TPS,Temp,Volts,Oil) values (?,?,?,?,?,?,?)"

            Cmd = New OleDb.OleDbCommand(cmdToExecute, poConnection)
            ' OLE DB parameters are positional, so the array order must match the column list in
            ' the INSERT. If(value, "") turns Nothing into "" because AddWithValue cannot bind
            ' Nothing as a value.
            For Each value As String In New String() {CStr(reportID), time, rpm, tps, temp, volts, oil}
                Cmd.Parameters.AddWithValue("?", If(value, ""))
            Next
            poConnection.Open()
            Cmd.ExecuteNonQuery()
            poConnection.Close()
            save2MinHistoryToDB = 0
        Catch ex As Exception
            ' Closing a connection that never opened does not throw, so this is valid even when
            ' Open itself failed.
            poConnection.Close()
            MsgBox("Database Error (2 Min).")
            save2MinHistoryToDB = -1
        End Try

    End Function
    ''' <summary>
    ''' Saves one shift/throttle fault record: ReportID plus 23 fields, which CreateReport fills
    ''' from rows 0 to 22 of one grid column.
    ''' </summary>
    Public Function saveShiftThrotFaultToDB(ByVal reportID As Integer, ByVal FaultNO As String, ByVal EngineHour As String, ByVal leverpos As String, ByVal gearstate As String, ByVal cmdload As String, ByVal RPM As String, ByVal Engload As String, ByVal ETCSOH As String, ByVal ETCMode As String, ByVal ETCState As String, ByVal ETCPending As String, ByVal ETCReserved As String, ByVal ThrotEnabled As String, ByVal TPSA As String, ByVal TPSB As String, ByVal TPSARef As String, ByVal TPSBRef As String, ByVal ThrotPos As String, ByVal ReqThrotPos As String, ByVal DutyCycle As String, ByVal ETCI As String, ByVal BatV As String, ByVal PlusFiveA As String)

        Dim poConnection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & App_Path() & "PritaNia.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

        Dim cmdToExecute As String
        Dim Cmd As OleDb.OleDbCommand
        Try
            cmdToExecute = "Insert into ShiftControllerFaults (ReportID, FaultNO,EngineHour,LeverPos,GearState,CmdLoad,RPM,ENgLoad,ETCSOH,ETCMode,ETCState,ETCPending,ETCReserved,ThrotEnabled,TPSA,TPSB,TPSARef,TPSBRef,ThrotPos,ReqThrotPos,DutyCycle,ETCI,BatV,PlusFiveA)  values (?,?,?,?,?,?,?,?,?,?, ?,?,?,?,?,?,?,?,?,?, ?,?,?,?)"

            Cmd = New OleDb.OleDbCommand(cmdToExecute, poConnection)
            For Each value As String In New String() {CStr(reportID), FaultNO, EngineHour, leverpos, gearstate, cmdload, RPM, Engload, ETCSOH, ETCMode, ETCState, ETCPending, ETCReserved, ThrotEnabled, TPSA, TPSB, TPSARef, TPSBRef, ThrotPos, ReqThrotPos, DutyCycle, ETCI, BatV, PlusFiveA}
                Cmd.Parameters.AddWithValue("?", If(value, ""))
            Next
            poConnection.Open()
            Cmd.ExecuteNonQuery()
            poConnection.Close()
            saveShiftThrotFaultToDB = 0
        Catch ex As Exception
            poConnection.Close()
            MsgBox("Database Error.")
            saveShiftThrotFaultToDB = -1
        End Try

    End Function

    ''' <summary>
    ''' Saves one injector's calibration set, 36 values including ReportID, in the column order that
    ''' CreateReport's mapping follows.
    ''' </summary>
    Public Function saveInjectorToDB(ByVal reportID As Integer, ByVal SerialNo As String, ByVal CylNo As String, ByVal FF1 As String, ByVal FF2 As String, ByVal FF3 As String, ByVal FF4 As String, ByVal FF5 As String, ByVal FF6 As String, ByVal FF7 As String, ByVal FF8 As String, ByVal A0 As String, ByVal A1 As String, ByVal A2 As String, ByVal B0 As String, ByVal B1 As String, ByVal B2 As String, ByVal PW1 As String, ByVal PW2 As String, ByVal PW3 As String, ByVal PW4 As String, ByVal PW5 As String, ByVal PW6 As String, ByVal PW7 As String, ByVal PW8 As String, ByVal DLY1 As String, ByVal DLY2 As String, ByVal DLY3 As String, ByVal DLY4 As String, ByVal PWD1 As String, ByVal PWD2 As String, ByVal PWD3 As String, ByVal PWD4 As String, ByVal Pressure As String, ByVal Delay As String, ByVal Cycles As String)

        Dim poConnection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & App_Path() & "PritaNia.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

        Dim cmdToExecute As String
        Dim Cmd As OleDb.OleDbCommand
        Try
            cmdToExecute = "Insert into Injectors (ReportID, SerialNO, CylNo, FF1, FF2, FF3, FF4, FF5, FF6, FF7, FF8, A0, A1, A2, B0,B1,B2, PW1, PW2, PW3, PW4, PW5, PW6, PW7, PW8, DLY1, DLY2, DLY3, DLY4, PWD1, PWD2, PWD3, PWD4, Pressure, Delay, Cycles)  values (?,?,?,?,?,?,?,?,?,?, ?,?,?,?,?,?,?,?,?,?, ?,?,?,?,?,?,?,?,?,?, ?,?,?,?,?,?)"

            Cmd = New OleDb.OleDbCommand(cmdToExecute, poConnection)
            For Each value As String In New String() {CStr(reportID), SerialNo, CylNo, FF1, FF2, FF3, FF4, FF5, FF6, FF7, FF8, A0, A1, A2, B0, B1, B2, PW1, PW2, PW3, PW4, PW5, PW6, PW7, PW8, DLY1, DLY2, DLY3, DLY4, PWD1, PWD2, PWD3, PWD4, Pressure, Delay, Cycles}
                Cmd.Parameters.AddWithValue("?", If(value, ""))
            Next
            poConnection.Open()
            Cmd.ExecuteNonQuery()
            poConnection.Close()
            saveInjectorToDB = 0
        Catch ex As Exception
            poConnection.Close()
            MsgBox("Database Error.")
            saveInjectorToDB = -1
        End Try

    End Function
    ''' <summary>
    ''' Saves one engine temperature profile line with its port and starboard chart values.
    ''' </summary>
    Public Function saveEngTempProfileToDB(ByVal reportID As Integer, ByVal LineNumber As Integer, ByVal ChartYPort As String, ByVal ChartYStbd As String, ByVal Message As String)

        Dim poConnection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & App_Path() & "PritaNia.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

        Dim cmdToExecute As String
        Dim Cmd As OleDb.OleDbCommand
        Try
            'get rid of illegal characters
            Message = Message.TrimEnd.Replace(vbNullChar, "")

            cmdToExecute = "Insert into EngTempProfile (ReportID, LineNumber, ChartYPort, ChartYStbd, Message)  values (?,?,?,?,?)"

            Cmd = New OleDb.OleDbCommand(cmdToExecute, poConnection)
            For Each value As String In New String() {CStr(reportID), CStr(LineNumber), ChartYPort, ChartYStbd, Message}
                Cmd.Parameters.AddWithValue("?", If(value, ""))
            Next
            poConnection.Open()
            Cmd.ExecuteNonQuery()
            poConnection.Close()
            saveEngTempProfileToDB = 0
        Catch ex As Exception
            poConnection.Close()
            MsgBox("Database Error (EngTemp).")
            saveEngTempProfileToDB = -1
        End Try

    End Function


    ''' <summary>
    ''' Saves one RPM profile line with its chart value; same cleanup and return codes as the
    ''' temperature profile.
    ''' </summary>
    Public Function saveRPMProfileToDB(ByVal reportID As Integer, ByVal LineNumber As Integer, ByVal ChartY As String, ByVal Message As String)

        Dim poConnection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & App_Path() & "PritaNia.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

        Dim cmdToExecute As String
        Dim Cmd As OleDb.OleDbCommand
        Try
            'get rid of illegal characters
            Message = Message.TrimEnd.Replace(vbNullChar, "")

            cmdToExecute = "Insert into RPMProfile (ReportID, LineNumber, ChartY, Message)  values (?,?,?,?)"

            Cmd = New OleDb.OleDbCommand(cmdToExecute, poConnection)
            For Each value As String In New String() {CStr(reportID), CStr(LineNumber), ChartY, Message}
                Cmd.Parameters.AddWithValue("?", If(value, ""))
            Next
            poConnection.Open()
            Cmd.ExecuteNonQuery()
            poConnection.Close()
            saveRPMProfileToDB = 0
        Catch ex As Exception
            poConnection.Close()
            MsgBox("Database Error.")
            saveRPMProfileToDB = -1
        End Try

    End Function
    ''' <summary>
    ''' Saves one EMM temperature profile line with its chart value.
    ''' </summary>
    Public Function saveEMMProfileToDB(ByVal reportID As Integer, ByVal LineNumber As Integer, ByVal ChartY As String, ByVal Message As String)

        Dim poConnection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & App_Path() & "PritaNia.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        Dim cmdToExecute As String
        Dim Cmd As OleDb.OleDbCommand
        Try
            'get rid of illegal characters
            Message = Message.TrimEnd.Replace(vbNullChar, "")

            cmdToExecute = "Insert into EMMProfile (ReportID, LineNumber, ChartY, Message)  values (?,?,?,?)"

            Cmd = New OleDb.OleDbCommand(cmdToExecute, poConnection)
            For Each value As String In New String() {CStr(reportID), CStr(LineNumber), ChartY, Message}
                Cmd.Parameters.AddWithValue("?", If(value, ""))
            Next
            poConnection.Open()
            Cmd.ExecuteNonQuery()
            poConnection.Close()
            saveEMMProfileToDB = 0
        Catch ex As Exception
            poConnection.Close()
            MsgBox("Database Error (EMM Profile).")
            saveEMMProfileToDB = -1
        End Try

    End Function
    ''' <summary>
    ''' Saves one knock correction profile line with its chart value.
    ''' </summary>
    Public Function saveKnockProfileToDB(ByVal reportID As Integer, ByVal LineNumber As Integer, ByVal ChartY As String, ByVal Message As String)

        Dim poConnection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & App_Path() & "PritaNia.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

        Dim cmdToExecute As String
        Dim Cmd As OleDb.OleDbCommand
        Try
            'get rid of illegal characters
            Message = Message.TrimEnd.Replace(vbNullChar, "")

            cmdToExecute = "Insert into KnockProfile (ReportID, LineNumber, ChartY, Message)  values (?,?,?,?)"

            Cmd = New OleDb.OleDbCommand(cmdToExecute, poConnection)
            For Each value As String In New String() {CStr(reportID), CStr(LineNumber), ChartY, Message}
                Cmd.Parameters.AddWithValue("?", If(value, ""))
            Next
            poConnection.Open()
            Cmd.ExecuteNonQuery()
            poConnection.Close()
            saveKnockProfileToDB = 0
        Catch ex As Exception
            poConnection.Close()
            MsgBox("Database Error.")
            saveKnockProfileToDB = -1
        End Try

    End Function
    ''' <summary>
    ''' Saves one line of the flattened device tree under its line number.
    ''' </summary>
    Public Function saveDeviceListToDB(ByVal reportID As Integer, ByVal LineNumber As Integer, ByVal Devices As String)

        Dim poConnection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & App_Path() & "PritaNia.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

        Dim cmdToExecute As String
        Dim Cmd As OleDb.OleDbCommand
        Try
            Dim FileLen1 As Char() = Devices.TrimEnd.ToArray()

            'get rid of illegal characters
            Devices = Devices.TrimEnd.Replace(vbNullChar, "")

            cmdToExecute = "Insert into Devices (ReportID, LineNumber, Message)  values (?,?,?)"

            Cmd = New OleDb.OleDbCommand(cmdToExecute, poConnection)
            For Each value As String In New String() {CStr(reportID), CStr(LineNumber), Devices}
                Cmd.Parameters.AddWithValue("?", If(value, ""))
            Next
            poConnection.Open()
            Cmd.ExecuteNonQuery()
            poConnection.Close()
            saveDeviceListToDB = 0
        Catch ex As Exception
            poConnection.Close()
            MsgBox("Database Error (Device List).")
            saveDeviceListToDB = -1
        End Try

    End Function
    ''' <summary>
    ''' Saves one formatted occurred-fault line. The parameter named Devices holds the fault text.
    ''' </summary>
    Public Function saveOccurredFaultToDB(ByVal reportID As Integer, ByVal LineNumber As Integer, ByVal Devices As String)

        Dim poConnection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & App_Path() & "PritaNia.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

        Dim cmdToExecute As String
        Dim Cmd As OleDb.OleDbCommand
        Try
            Dim FileLen1 As Char() = Devices.TrimEnd.ToArray()

            'get rid of illegal characters
            Devices = Devices.TrimEnd.Replace(vbNullChar, "")

            cmdToExecute = "Insert into OccurredFaults (ReportID, LineNumber, Message)  values (?,?,?)"

            Cmd = New OleDb.OleDbCommand(cmdToExecute, poConnection)
            For Each value As String In New String() {CStr(reportID), CStr(LineNumber), Devices}
                Cmd.Parameters.AddWithValue("?", If(value, ""))
            Next
            poConnection.Open()
            Cmd.ExecuteNonQuery()
            poConnection.Close()
            saveOccurredFaultToDB = 0
        Catch ex As Exception
            poConnection.Close()
            MsgBox("Database Error.")
            saveOccurredFaultToDB = -1
        End Try

    End Function
    ''' <summary>
    ''' Saves one historical fault text line under its line number.
    ''' </summary>
    Public Function saveHistoricFaultToDB(ByVal reportID As Integer, ByVal LineNumber As Integer, ByVal Devices As String)

        Dim poConnection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & App_Path() & "PritaNia.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

        Dim cmdToExecute As String
        Dim Cmd As OleDb.OleDbCommand
        Try
            Dim FileLen1 As Char() = Devices.TrimEnd.ToArray()

            'get rid of illegal characters
            Devices = Devices.TrimEnd.Replace(vbNullChar, "")

            cmdToExecute = "Insert into HistoricFaults (ReportID, LineNumber, Message)  values (?,?,?)"

            Cmd = New OleDb.OleDbCommand(cmdToExecute, poConnection)
            For Each value As String In New String() {CStr(reportID), CStr(LineNumber), Devices}
                Cmd.Parameters.AddWithValue("?", If(value, ""))
            Next
            poConnection.Open()
            Cmd.ExecuteNonQuery()
            poConnection.Close()
            saveHistoricFaultToDB = 0
        Catch ex As Exception
            poConnection.Close()
            MsgBox("Database Error.")
            saveHistoricFaultToDB = -1
        End Try

    End Function
    ''' <summary>
    ''' Saves one active fault code and its description.
    ''' </summary>
    Public Function saveHrdFaultToDB(ByVal reportID As Integer, ByVal codevalue As String, ByVal codedescription As String)

        Dim poConnection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & App_Path() & "PritaNia.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

        Dim cmdToExecute As String
        Dim Cmd As OleDb.OleDbCommand
        Try
            cmdToExecute = "Insert into Hardfaults (ReportID, CodeValue, CodeDescription)  values (?,?,?)"

            Cmd = New OleDb.OleDbCommand(cmdToExecute, poConnection)
            For Each value As String In New String() {CStr(reportID), codevalue, codedescription}
                Cmd.Parameters.AddWithValue("?", If(value, ""))
            Next
            poConnection.Open()
            Cmd.ExecuteNonQuery()
            poConnection.Close()
            saveHrdFaultToDB = 0
        Catch ex As Exception
            poConnection.Close()
            MsgBox("Database Error.")
            saveHrdFaultToDB = -1
        End Try

    End Function
    ''' <summary>
    ''' Creates the main report record and returns its new ID, or -1 on any error. Child tables use
    ''' this ID as ReportID, so it must run before them.
    ''' </summary>
    Public Function saveEngToDB(ByVal serial As String, ByVal comments As String, ByVal reportPath As String, ByVal ModelNo As String, _
                                 ByVal BoatType As String, ByVal BoatLength As String, ByVal BoatMaterial As String, _
                                 ByVal EngineHours As String, ByVal MaxRPM As String, ByVal MaxTempPort As String, ByVal MaxTempSTBD As String, ByVal ShiftCycles As String, ByVal RaveCycles As String, ByVal StartCycles As String, ByVal Steering As String, _
                                 ByVal EMMPartNo As String, ByVal EMMDate As String, ByVal EMMSerNo As String, ByVal EMMHrs As String, _
                                 ByVal EMMTempMax As String, ByVal MapRev As String, ByVal CalFile As String, ByVal OilRatio As String, ByVal OilTime As String, ByVal IgnOffset As String, ByVal MFG_Data As String, ByVal Family As String, ByVal InterfaceStr As String, ByVal SoftVer As String, ByVal SoftRev As String, ByVal CoProcSoftRev As String, ByVal BootVer As String) As Integer

        Dim poConnection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & App_Path() & "PritaNia.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

        Dim strSql As String = ""
        Dim cmdToExecute As OleDb.OleDbCommand
        Dim recID As Integer
        Dim RS As Object
        Dim user As String
        Dim comm1 As String
        Dim part As String
        Dim MFG_Data2 As String
        Try
            ' The owner name comes straight from the combo box, not from a parameter.
            user = ownerNameCB.Text
            ' Empty owner, comments and boat fields are replaced by a single space before binding.
            ' The Length checks need non-Nothing strings; a Nothing would throw and be caught as a
            ' database error.
            If user.Length = 0 Then
                user = " "
            End If
            comm1 = comments
            If comm1.Length = 0 Then
                comm1 = " "
            End If

            If BoatType.Length = 0 Then
                BoatType = " "
            End If
            If BoatLength.Length = 0 Then
                BoatLength = " "
            End If
            If BoatMaterial.Length = 0 Then
                BoatMaterial = " "
            End If

            If RaveCycles = "" Then RaveCycles = " "
            MFG_Data2 = MFG_Data
            ' Manufacturing data and part number use IsNullOrEmpty, so they accept Nothing as well
            ' as "".
            If String.IsNullOrEmpty(MFG_Data2) Then
                MFG_Data2 = " "
            End If

            part = EMMPartNo
            If String.IsNullOrEmpty(part) Then
                part = " "
            End If

            ' The insert covers 24 columns; the rest are written by the UPDATE below once the new
            ' row's ID is known.
            strSql = "Insert into EngineIDReport (ownerName, SerialNo, ReportDate, Comments, ReportPath," & _
                    "ModelNo, BoatType, BoatLength, BoatMaterial," & _
                    "EngineHours, MaxRPM, MaxTempPort," & _
                    "MaxTempSTBD, ShiftCycles, RaveCycles, StartCycles, Steering, EMMDate, EMMSerNo, EMMHrs, EMMTempMax, MapRev, CalFile, OilRatio)  values (?,?,?,?,?,?,?,?,?,?, ?,?,?,?,?,?,?,?,?,?, ?,?,?,?)"

            cmdToExecute = New OleDb.OleDbCommand(strSql, poConnection)
            ' Values in the exact order of the column list above, with ReportDate taken from Now
            ' at save time.
            For Each value As String In New String() {user, serial, CStr(Now), comm1, reportPath, ModelNo, BoatType, BoatLength, BoatMaterial, _
                                                      EngineHours, MaxRPM, MaxTempPort, MaxTempSTBD, ShiftCycles, RaveCycles, StartCycles, Steering, _
                                                      EMMDate, EMMSerNo, EMMHrs, EMMTempMax, MapRev, CalFile, OilRatio}
                cmdToExecute.Parameters.AddWithValue("?", If(value, ""))
            Next
            recID = 0
            poConnection.Open()
            cmdToExecute.ExecuteNonQuery()

            ' @@IDENTITY is read on the same still-open connection, so it returns the autonumber
            ' created by the insert just run.
            strSql = "select @@IDENTITY"
            cmdToExecute = New OleDb.OleDbCommand(strSql, poConnection)
            RS = cmdToExecute.ExecuteScalar

            ' Sets the remaining 10 columns on the row just inserted; the ID is bound as the 11th
            ' positional parameter after them.
            strSql = "Update EngineIDReport set" & _
                     " BootVer = ?, " & _
                     "CoProcSoftRev = ?, " & _
                     "SoftRev = ?, " & _
                     "SoftVer = ?, " & _
                     "Interface = ?, " & _
                     "Family = ?, " & _
                     "MFG_Data = ?, " & _
                     "IgnOffset = ?, " & _
                     "OilTime = ?, " & _
                     "EMMPartNo = ? " & _
                     "where ID = ?"
            cmdToExecute = New OleDb.OleDbCommand(strSql, poConnection)
            For Each value As String In New String() {BootVer, CoProcSoftRev, SoftRev, SoftVer, InterfaceStr, Family, MFG_Data2, IgnOffset, OilTime, part}
                cmdToExecute.Parameters.AddWithValue("?", If(value, ""))
            Next
            ' RS is bound as returned by ExecuteScalar, matching the ID column of the WHERE
            ' clause.
            cmdToExecute.Parameters.AddWithValue("?", RS)
            cmdToExecute.ExecuteNonQuery()
            poConnection.Close()

            ' The identity value is converted to Integer for the caller.
            saveEngToDB = CInt(RS)
        Catch ex As Exception
            ' On failure the user sees a generic message, the exception text and the last SQL
            ' string, and -1 is returned; an insert that succeeded before an UPDATE failure stays
            ' in the table.
            poConnection.Close()
            MsgBox("Database Error (Save Engine).")
            MsgBox(ex.Message)
            MsgBox(strSql)
            saveEngToDB = -1
        End Try

    End Function
    ''' <summary>
    ''' Converts a TreeView into text with one line per node, indented by one tab per level. Called
    ''' with no StartNode, it walks the first root and then its siblings.
    ''' </summary>
    Function TreeViewToString(ByVal TV As TreeView, Optional ByVal StartNode As TreeNode = Nothing, Optional ByVal OnlyVisible As Boolean = False) As String
        ' The Static depth counter persists across calls and is shared by the recursion; it is
        ' raised before and lowered after each child level, so it returns to its starting value.
        Static ff2 As Integer

        ' An empty tree yields "".
        If TV.Nodes.Count = 0 Then Return ""

        Dim sb As String = ""
        Dim tn As TreeNode

        If StartNode Is Nothing Then
            tn = TV.Nodes(0)
        Else
            tn = StartNode
        End If

        ' The node text is prefixed by as many tabs as the current depth; a root "A" with child
        ' "B" yields "A" CRLF, then tab "B" CRLF.
        sb = New String(vbTab, ff2) & tn.Text & vbCrLf

        ' Children are visited if the node is expanded or if OnlyVisible is False, so collapsed
        ' branches appear in the default mode.
        If tn.Nodes.Count > 0 And (tn.IsExpanded Or OnlyVisible = False) Then
            ff2 += 1

            Dim sn As TreeNode
            sn = tn.Nodes(0)

            ' The children are walked through NextNode from the first child, once per child count.
            For k = 1 To tn.Nodes.Count
                sb += TreeViewToString(TV, sn, OnlyVisible)
                sn = sn.NextNode
            Next
            ff2 -= 1
        End If

        ' Only the top-level call walks the remaining root nodes; recursive calls with a StartNode
        ' handle just their own subtree.
        If StartNode Is Nothing Then
            tn = tn.NextNode

            Do Until tn Is Nothing
                sb += TreeViewToString(TV, tn, OnlyVisible)
                tn = tn.NextNode
            Loop
        End If

        Return sb
    End Function
    ''' <summary>
    ''' Writes count CR/LF pairs to an open file number through Print; count defaults to 1.
    ''' </summary>
    Sub BlankLine(ByVal Handle As Integer, Optional ByVal count As Integer = 1)
        For ff3 = 1 To count
            Print(Handle, Chr(13) & Chr(10))
        Next
    End Sub
    ''' <summary>
    ''' Sets up the form and fills the owner, boat length, boat material and hull type combo boxes
    ''' from values already stored in EngineIDReport.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ModMain.SetFormFonts(Me)
        ' Add any initialization after the InitializeComponent() call.
        Me.Left = GetSetting(My.Application.Info.Title, "Settings", "ReportLeft", 0)
        Me.Top = GetSetting(My.Application.Info.Title, "Settings", "ReportTop", 0)

        Dim oleCn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & App_Path() & "PritaNia.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

        Try

            Dim ManSerNum As String = ""
            Dim e As cIdentity = Nothing

            ' The serial number is resolved the same way CreateReport does, so owner names can be
            ' filtered to this device.
            Select Case g_strDeviceType
                Case UCase("EMM")
                    e = New cIdentity
                    ManSerNum = e.Eng_SN
                Case UCase("MCM"), UCase("CH")
                    ManSerNum = ffrmConnect.oCH_IDENT.SN
            End Select
            Dim strSql As String
            'Get owner names
            strSql = "select Distinct OwnerName from EngineIDReport where OwnerName <> '' and SerialNo = ?"
            Dim oda As New System.Data.OleDb.OleDbDataAdapter(strSql, oleCn)
            oda.SelectCommand.Parameters.AddWithValue("?", If(ManSerNum, ""))
            Dim dt As New System.Data.DataTable("engines")
            ' Fill opens and closes the connection itself, so oleCn is never opened explicitly
            ' here.
            oda.Fill(dt)
            ownerNameCB.DataSource = dt
            ownerNameCB.DisplayMember = "OwnerName"
        Catch ex As Exception
            MsgBox("Database Error.")
        End Try
        ' Each lookup has its own Try, so one failed query leaves the other combo boxes populated.
        Try
            Dim strSql As String
            'Get boatlengths
            strSql = "select Distinct BoatLength from EngineIDReport where BoatLength <> ''"
            Dim oda As New System.Data.OleDb.OleDbDataAdapter(strSql, oleCn)
            Dim dt As New System.Data.DataTable("engines")
            oda.Fill(dt)
            boatLengthCB.DataSource = dt
            boatLengthCB.DisplayMember = "BoatLength"
        Catch ex As Exception
            MsgBox("Database Error.")
        End Try
        Try
            Dim strSql As String
            'Get boatmaterial
            strSql = "select Distinct BoatMaterial from EngineIDReport where BoatMaterial <> ''"
            Dim oda As New System.Data.OleDb.OleDbDataAdapter(strSql, oleCn)
            Dim dt As New System.Data.DataTable("engines")
            oda.Fill(dt)
            boatMaterialCB.DataSource = dt
            boatMaterialCB.DisplayMember = "BoatMaterial"
        Catch ex As Exception
            MsgBox("Database Error.")
        End Try
        Try
            Dim strSql As String
            'Get hulltype
            strSql = "select Distinct BoatType from EngineIDReport where BoatType <> ''"
            Dim oda As New System.Data.OleDb.OleDbDataAdapter(strSql, oleCn)
            Dim dt As New System.Data.DataTable("engines")
            oda.Fill(dt)
            hullTypeCB.DataSource = dt
            hullTypeCB.DisplayMember = "BoatType"
        Catch ex As Exception
            MsgBox("Database Error.")
        End Try

    End Sub

    Private Sub frmReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click

    End Sub

    ''' <summary>
    ''' Marks the form as closing (Tag 1 stops Poll) and saves its bounds unless minimized. A close
    ''' arriving while a report is active is cancelled once, and blnActive is cleared, so a second
    ''' close request goes through.
    ''' </summary>
    Private Sub frmReport_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Tag = 1
        If Not Me.WindowState = FormWindowState.Minimized Then
            SaveSetting(My.Application.Info.Title, "Settings", "ReportLeft", Me.Left)
            SaveSetting(My.Application.Info.Title, "Settings", "ReportTop", Me.Top)
            SaveSetting(My.Application.Info.Title, "Settings", "ReportWidth", Me.Width)
            SaveSetting(My.Application.Info.Title, "Settings", "ReportHeight", Me.Height)
        End If
        If blnActive Then
            blnActive = False
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Scales the form font to the smaller of width/800 and height/200 times 12 points; 1200 × 300
    ''' gives 18, 400 × 400 gives 6.
    ''' </summary>
    Private Sub frmReport_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Dim Scale1 As Double
        Dim Scale2 As Double
        Dim FontSize As Integer

        Scale1 = Me.Width / 800
        Scale2 = Me.Height / 200

        If Scale1 < Scale2 Then
            Scale1 = Scale1
        Else
            Scale1 = Scale2
        End If

        ' Assigning the Double to an Integer rounds it; 12 × 0.75 gives 9.
        FontSize = 12 * Scale1

        ' A very small window would give size 0, so the font is held at a minimum of 1.
        If FontSize < 1 Then FontSize = 1

        Me.Font = New Font("Tahoma", FontSize)

    End Sub
    ''' <summary>
    ''' Arms one report run: Poll sees FirstTime, creates the report and re-enables the button.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Button1.Enabled = False
        FirstTime = True
    End Sub

End Class
