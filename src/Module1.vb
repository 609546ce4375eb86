Imports System.IO
Imports System.Net
Imports System.Data.SqlClient
Imports System.ServiceModel
Imports PritaNia.Module1
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Module Module1

    ''' <summary>
    ''' Form instances shared across the program. readFromEMM, writeToEMM and stopEngine reach the
    ''' device link and the live parameters through ffrmConnect, so it must be set before any of
    ''' them runs.
    ''' </summary>
    Public ffrmMain As frmMain
    Public ffrmConnect As frmConnect
    Public ffrmLdSoft As frmLdSoft


    ''' <summary>
    ''' Appends spaces and keeps the first length characters, so the text ends up left-aligned and
    ''' longer text is cut: ("ab", 4) gives "ab  " and ("abcdef", 4) gives "abcd".
    ''' </summary>
    Public Function padLeft(ByVal text As String, ByVal length As Integer) As String
        padLeft = Left(text & Space(length), length)
    End Function
    ''' <summary>
    ''' Prepends spaces and keeps the last length characters, so the text ends up right-aligned and
    ''' longer text loses its start: ("ab", 4) gives "  ab".
    ''' </summary>
    Public Function padRight(ByVal text As String, ByVal length As Integer) As String
        padRight = Right(Space(length) & text, length)
    End Function

    ''' <summary>
    ''' Resolves a server-supplied file name against the application folder. It returns Nothing when
    ''' the result lands outside that folder (for example "..\x.exe") or the name cannot be
    ''' resolved, so callers can reject it before writing or starting anything.
    ''' </summary>
    Private Function UpdateFilePath(ByVal filename As String) As String
        Try
            Dim basePath As String = IO.Path.GetFullPath(App_Path())
            ' The trailing separator stops a sibling folder whose name merely begins with the base
            ' folder's name from passing the prefix test.
            If Not basePath.EndsWith(IO.Path.DirectorySeparatorChar.ToString()) Then
                basePath &= IO.Path.DirectorySeparatorChar
            End If
            Dim fullPath As String = IO.Path.GetFullPath(App_Path() & filename)
            If Not fullPath.StartsWith(basePath, StringComparison.OrdinalIgnoreCase) Then
                Return Nothing
            End If
            Return fullPath
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Fetches the update stream from the service and writes exactly filesize bytes to the checked
    ''' path. It returns True on success; otherwise it shows a message and returns Nothing, which
    ''' UpdateCheck reads as False.
    ''' </summary>
    Public Function DownloadUpdate(ByVal filename As String, ByVal filesize As Integer, ByVal version As String)
        Dim data As Byte
        Try
            Dim updateFile As String = UpdateFilePath(filename)
            If updateFile Is Nothing Then
                Throw New IOException("Invalid update file name")
            End If
            Dim client As ServiceReference1.Service1Client = New ServiceReference1.Service1Client
            Dim binding As New BasicHttpBinding
            ' The message size limit is half again the file size, so 1,000,000 bytes allows
            ' 1,500,000. The response is streamed rather than buffered whole.
            binding.MaxReceivedMessageSize = filesize * 3 / 2
            binding.TransferMode = TransferMode.StreamedResponse
            client.Endpoint.Binding = binding
            Dim wClient As New WebClient()
            Dim stream As IO.Stream = client.DownloadUpdate(Guid.Parse("00000000-0000-0000-0000-000000000000"), version)
            data = 0
            Dim ms As New MemoryStream()
            ' Reads one byte at a time until filesize bytes are taken. If the stream ends early,
            ' ReadByte returns -1, CByte rejects it with an overflow, and the Catch shows the
            ' connection message.
            For i = 0 To filesize - 1
                data = CByte(stream.ReadByte)
                ms.WriteByte(data)
            Next
            Dim filestream As New IO.FileStream(updateFile, IO.FileMode.Create)
            filestream.Write(ms.ToArray, 0, ms.ToArray.Length)
            filestream.Close()
            DownloadUpdate = True
        Catch ex As Exception
            MessageBox.Show("Unable to connect to update server")
        End Try
    End Function
    ''' <summary>
    ''' Writes the update by streaming rows from the DownloadUpdate stored procedure. Each row's
    ''' first column, a byte array, is appended to the file in the order the rows arrive.
    ''' </summary>
    Public Function DownloadUpdate2(ByVal filename As String)
        DownloadUpdate2 = False
        Dim outPutFileStream As FileStream
        Try
            Dim updateFile As String = UpdateFilePath(filename)
            If updateFile Is Nothing Then
                Throw New IOException("Invalid update file name")
            End If
            Using connection As New SqlConnection("Data Source=203.0.113.10;Initial Catalog=EvDiag;User Id=dbuser;Password=YOUR_PASSWORD")
                connection.Open()
                Using command As New SqlCommand("DownloadUpdate", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.Add("@programID", SqlDbType.UniqueIdentifier).Value = Guid.Parse("00000000-0000-0000-0000-000000000000")
                    ' A timeout of zero lets the command run without a time limit, which a large
                    ' file can need.
                    command.CommandTimeout = 0
                    outPutFileStream = New FileStream(updateFile, IO.FileMode.Create)
                    ' CloseConnection closes the connection as soon as the reader is disposed.
                    Using dataReader As SqlDataReader = command.ExecuteReader(CommandBehavior.CloseConnection)
                        Dim bytes() As Byte

                        While dataReader.Read()
                            bytes = CType(dataReader.GetValue(0), Byte())
                            outPutFileStream.Write(bytes, 0, bytes.Length())
                        End While
                        outPutFileStream.Close()
                    End Using
                End Using
            End Using

        Catch ex As Exception
            MessageBox.Show("Unable to download Update")
        End Try
    End Function
    ''' <summary>
    ''' Checks for a newer version no more often than the saved UpdateFrequency allows, then offers
    ''' to install it, downloads it and launches the downloaded file. It returns True only when that
    ''' download succeeded.
    ''' </summary>
    Public Function UpdateCheck() As Boolean
        UpdateCheck = False
        Dim currentUpdateFreq As Integer = GetSetting(My.Application.Info.Title, "Options", "UpdateFrequency", 0)
        Dim lastUpdateCheckD As Integer = GetSetting(My.Application.Info.Title, "Options", "lastUpdateCheckD", 1)
        Dim lastUpdateCheckM As Integer = GetSetting(My.Application.Info.Title, "Options", "lastUpdateCheckM", 5)
        Dim lastUpdateCheckY As Integer = GetSetting(My.Application.Info.Title, "Options", "lastUpdateCheckY", 2014)
        ' Missing settings fall back to the default day, month and year given above, so a valid
        ' date is always built.
        Dim lastUpdateCheck As New DateTime(lastUpdateCheckY, lastUpdateCheckM, lastUpdateCheckD)
        Dim daysSinceLastCheck As TimeSpan = DateTime.Now.Subtract(lastUpdateCheck)
        ' Frequency 0 checks on every call, 1 once the last check is at least a whole day old, and
        ' 2 only after more than 30 days. The stored date has no time part, so a check yesterday
        ' and a call at 9:00 today gives 33 hours, Days 1, and the check runs.
        If currentUpdateFreq = 0 Or (currentUpdateFreq = 1 And daysSinceLastCheck.Days > 0) Or (currentUpdateFreq = 2 And daysSinceLastCheck.Days > 30) Then
            Dim serverReply(2) As String
            serverReply(0) = ""
            serverReply(1) = ""
            serverReply(2) = ""
            Try
                Dim client As ServiceReference1.Service1Client = New ServiceReference1.Service1Client
                ' The reply holds the version in element 0, the file name in 1 and the file size
                ' in 2. The dealer number from the settings is sent with the request.
                serverReply = client.CheckUpdate(Guid.Parse("00000000-0000-0000-0000-000000000000"), GetSetting(My.Application.Info.Title, "Options", "Dealer Number", ""))
            Catch ex As Exception
                MessageBox.Show("Unable to connect to update server")
                serverReply(0) = ""
            End Try
            ' An empty version, as left after a failed call, skips the offer. Otherwise the server
            ' version must be strictly newer than the running assembly's.
            If serverReply(0) <> "" AndAlso New Version(serverReply(0)) > My.Application.Info.Version Then
                Dim response As Integer = MessageBox.Show("A new update is available. Would you like to update?", "New Update Available", MessageBoxButtons.YesNo)
                If response = DialogResult.Yes Then
                    ' The name is checked here as well because the resolved path is what gets
                    ' started after the download.
                    Dim updateFile As String = UpdateFilePath(serverReply(1))
                    If updateFile IsNot Nothing Then
                        ' The size text in element 2 is converted to Integer as it is passed.
                        UpdateCheck = DownloadUpdate(serverReply(1), serverReply(2), serverReply(0))
                        If UpdateCheck Then Process.Start(updateFile)
                    Else
                        MessageBox.Show("Unable to download Update")
                    End If
                End If
            End If
        End If
        ' The date is stored on every call, whether or not a check ran or succeeded, so the
        ' frequency counts from the last call.
        SaveSetting(My.Application.Info.Title, "Options", "lastUpdateCheckD", DateTime.Now.Day)
        SaveSetting(My.Application.Info.Title, "Options", "lastUpdateCheckM", DateTime.Now.Month)
        SaveSetting(My.Application.Info.Title, "Options", "lastUpdateCheckY", DateTime.Now.Year)
    End Function
    ''' <summary>
    ''' Values below 10000 are returned as they are. Larger values are scaled to thousands, millions
    ''' or billions with three decimals: 25000 gives "25.000 x10³" and 2500000 gives "2.500 x10^6".
    ''' </summary>
    Public Function Sci_Notn(ByVal value As Double) As String
        Dim result As String
        If value < 10000 Then
            result = CStr(value)
        ElseIf value < 1000000 Then
            value = value / 1000
            result = Format(value, "##0.000") & " x10³"
        ElseIf value < 1000000000 Then
            value = value / 1000000
            result = Format(value, "##0.000") & " x10^6"
        Else
            value = value / 1000000000
            result = Format(value, "##0.000") & " x10^9"
        End If
        Sci_Notn = result
    End Function

    Public Function MPStoMPH(ByVal bytDataHi As Byte, ByVal bytDataLo As Byte) As String
        Dim intData As Single
        Dim strData As String

        ' Both bytes 0xFF together mark the value as not available.
        If bytDataHi = &HFF And bytDataLo = &HFF Then
            strData = "Not Avail"
        Else
            ' The combined value is taken as hundredths of a metre per second and multiplied by
            ' 2.236936, so 1000 becomes 10 m/s, about 22.37 mph.
            intData = Byte2(bytDataHi, bytDataLo, False)
            intData = intData / 100 ' mps
            intData = intData * 2.236936 ' mph
            strData = intData
        End If

        MPStoMPH = strData
    End Function
    ''' <summary>
    ''' Reads a count of bytes (given as text) from address through the connection and returns them
    ''' as hex, each followed by a space. Zero bytes appear as "0", so one byte 2 gives "2 " and two
    ''' zero bytes give "0 0 ". A failed read shows a timed error and returns "".
    ''' </summary>
    Public Function readFromEMM(ByVal address As String, ByVal bytes As String) As String
        Dim cnt As Integer     'used in for loop
        Dim totalBytes(64) As Object
        'get results
        Dim tstring As String
        tstring = ""
        Dim byte_AllBytes() As Byte = Nothing
        readFromEMM = ""

        'init variables
        totalBytes = Nothing 'zero totalBytes array
        ' Slots 0 to 64 hold at most 65 bytes. Slots left as Nothing add nothing to the text.
        ReDim totalBytes(64)

        byte_AllBytes = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(address, Val(bytes), 0, 0, 2, 0, False)
        If IsArrayAllocated(byte_AllBytes) = False Then
            GoTo HandleErrorUpload
        Else
            For cnt = 0 To bytes - 1
                totalBytes(cnt) = byte_AllBytes(cnt)
            Next cnt
            'display bytes receive
            For cnt = 0 To bytes - 1
                ' Only nonzero bytes are turned into hex text. A zero byte stays a number and
                ' prints as "0".
                If totalBytes(cnt) <> Nothing Then
                    totalBytes(cnt) = Hex(totalBytes(cnt))
                End If
            Next cnt
            For cnt = 0 To UBound(totalBytes)
                If LenB(totalBytes(cnt)) <> 0 Then
                    tstring = tstring & totalBytes(cnt) & " "
                End If
            Next cnt
            readFromEMM = tstring

            Exit Function
        End If

HandleErrorUpload:
        TimedMsgBox.MsgBoxEx("Read error", 2, MsgBoxStyle.Critical, "Memory Read")
        Exit Function
    End Function
    ''' <summary>
    ''' Writes a count of bytes (given as text) at address. values is split on spaces, each token is
    ''' converted with Val, and slots beyond the tokens stay 0, so ("144", "2", "0000") writes two
    ''' zero bytes. A device status other than 1 shows a timed write error.
    ''' </summary>
    Public Sub writeToEMM(ByVal address As String, ByVal bytes As String, ByVal values As String)
        Dim totalBytes(64) As Object
        Dim byte_Interval As Byte
        Dim byte_Status As Byte
        Dim Bytes_Handled As Long
        Dim tstring() As Long
        ReDim tstring(64)
        Dim a As Long
        Dim t As Long
        totalBytes = Nothing     'init array
        ReDim totalBytes(64)
        Dim myCP As New cParser

        'get values to write
        Dim colValues As New Collection
        myCP.init(values, " ")
        Dim strToken As String
        strToken = myCP.nextToken
        Do While Len(strToken) > 0
            colValues.Add(strToken)
            strToken = myCP.nextToken
        Loop
        byte_Interval = 64
        For t = 0 To colValues.Count - 1
            ' The Collection is 1-based, hence t + 1.
            a = Val(colValues(t + 1))
            tstring(t) = a
        Next t
        For t = 0 To Val(bytes) - 1
            totalBytes(t) = tstring(t)
        Next t

        ' Each of the first bytes slots holds a Long, so LenB sees a nonzero length and the value
        ' is copied to g_SendData. Slots never filled are Nothing and are skipped.
        For t = 0 To UBound(totalBytes)

            If LenB(totalBytes(t)) <> 0 Then
                ' From here on, any run-time error in this routine jumps to the write-error
                ' message.
                On Error GoTo HandleDnLoadError
                g_SendData(t) = totalBytes(t)
                Bytes_Handled = Bytes_Handled + 1
            End If
        Next t
        byte_Status = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(address, Val(bytes), g_SendData, 0, 0, 2, 0)
        If byte_Status = 1 Then
            Exit Sub
        End If
' Reached by falling through when the status is not 1, as well as by a jump on error.
HandleDnLoadError:
        TimedMsgBox.MsgBoxEx( _
        "Write error", 2, MsgBoxStyle.Critical, "Memory Write")
    End Sub
    ''' <summary>
    ''' Each write is read back and compared with the text readFromEMM produces. The first mismatch
    ''' shows a message and stops, leaving earlier writes in place. The pause written at 24 is
    ''' undone only after the rpm parameter reads zero.
    ''' </summary>
    Public Sub stopEngine()
        writeToEMM("24", "1", "2") ' pause key on server control port
        If readFromEMM(24, 1) <> "2 " Then
            MessageBox.Show("Write Failure")
            Exit Sub
        End If
        writeToEMM("144", "2", "0000") ' allow amb cond/ed srv control
        If readFromEMM(144, 2) <> "0 0 " Then
            MessageBox.Show(readFromEMM(144, 2))
            MessageBox.Show("Write Failure")
            Exit Sub
        End If
        writeToEMM("125", "2", "0000") ' zero the timer count if non-zero
        If readFromEMM(125, 2) <> "0 0 " Then
            MessageBox.Show("Write Failure")
            Exit Sub
        End If
        ' Loops until the live rpm value reads zero, with no timeout. DoEvents keeps the window
        ' responsive while it waits.
        While Val(ffrmConnect.oPARAMS.rpm) > 0
            Application.DoEvents()
        End While
        writeToEMM("24", "1", "0") ' unpause key on server control port
        If readFromEMM(24, 1) <> "0 " Then
            MessageBox.Show("Write Failure")
            Exit Sub
        End If

    End Sub
    Public Function App_Path() As String
        Return System.AppDomain.CurrentDomain.BaseDirectory
    End Function

    ''' <summary>
    ''' Returns the seconds since midnight, as the Visual Basic Timer gives them.
    ''' </summary>
    Public Function Timer() As Single
        Return Microsoft.VisualBasic.DateAndTime.Timer
    End Function

    ''' <summary>
    ''' Compares Name with each non-Nothing entry and returns the last matching index, or -1 when
    ''' none match. Both arguments are late-bound.
    ''' </summary>
    Public Function getIndex(ByVal sender As Object, ByVal objArray As Object) As Integer
        getIndex = -1
        Dim i As Integer
        For i = 0 To UBound(objArray)
            If objArray(i) IsNot Nothing Then
                If objArray(i).Name = sender.Name Then
                    getIndex = i
                End If
            End If
        Next
    End Function
    ''' <summary>
    ''' Returns the native module handle of the executing assembly's first module, or IntPtr.Zero
    ''' (Nothing) when there are no modules.
    ''' </summary>
    Public Function GetHInstance() As IntPtr

        Dim assem As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly()

        Dim _m As Reflection.Module() = assem.GetModules()

        If _m.Length > 0 Then

            Return Marshal.GetHINSTANCE(_m(0))

        End If

        Return Nothing

    End Function
    ''' <summary>
    ''' Counts UTF-16 bytes, two per character, so "AB" gives 4. Empty text or Nothing gives 0.
    ''' </summary>
    Public Function LenB(ByVal ObjStr As String) As Integer
        If Len(ObjStr) = 0 Then Return 0
        Return System.Text.Encoding.Unicode.GetByteCount(ObjStr)
    End Function

    ''' <summary>
    ''' Uses Len where it applies, falls back to the marshalled size, and returns -1 when neither
    ''' works; Nothing gives 0. The read and write routines rely on this to tell filled slots from
    ''' empty ones.
    ''' </summary>
    Public Function LenB(ByVal Obj As Object) As Integer
        If Obj Is Nothing Then Return 0
        Try
            Return Len(Obj)
        Catch ex As Exception
            Try
                Return System.Runtime.InteropServices.Marshal.SizeOf(Obj)
            Catch ex1 As Exception
                Return -1
            End Try
        End Try
    End Function
    ''' <summary>
    ''' Opens a file or folder with the program the system gives it: Explorer and the file
    ''' associations on Windows, xdg-open elsewhere (Mono does not hand documents to it itself), with
    ''' the system's path separator.
    ''' </summary>
    Public Sub OpenWithSystem(ByVal target As String)
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            Process.Start(target)
        Else
            ' The quotes keep a path that contains spaces as a single argument to xdg-open.
            Process.Start("xdg-open", """" & target.Replace("\"c, IO.Path.DirectorySeparatorChar) & """")
        End If
    End Sub

    ''' <summary>
    ''' True when any process name starts with "CAN Diag" or when two or more processes share this
    ''' one's name. Processes that exit during the scan are ignored.
    ''' </summary>
    Public Function PrevInstance() As Boolean
        Dim isRunning As Boolean = False
        For Each p As Process In Process.GetProcesses()
            Try
                If p.ProcessName.StartsWith("CAN Diag") Then
                    isRunning = True
                End If
            Catch ex As InvalidOperationException
                ' The process ended while the list was read.
            End Try
        Next
        ' A UBound above 0 means at least two entries, this process included.
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Or isRunning = True Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' The bitmap is the control's full size and is saved as a JPEG.
    ''' </summary>
    Public Sub ControlBmpToFile(ByVal control As Control, ByVal file As String)
        ' Create the memory bitmap.
        Dim bm As New Bitmap( _
            control.Width, _
            control.Height)

        ' Draw the control on the bitmap.
        control.DrawToBitmap(bm, control.DisplayRectangle)
        ' Mono's DrawToBitmap clips to the control's place in its parent and draws the children
        ' unmoved, so there each control is painted at its own place.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            Using g As Graphics = Graphics.FromImage(bm)
                PaintTree(control, g, Point.Empty)
            End Using
        End If

        ' Save the bitmap to a file.
        bm.Save(file, Imaging.ImageFormat.Jpeg)
    End Sub
    ''' <summary>
    ''' Paints a control and its visible descendants onto g by calling the paint methods through
    ''' reflection. Each control is offset by its accumulated position from the root and clipped to
    ''' its own size; paint methods a runtime lacks are skipped.
    ''' </summary>
    Private Sub PaintTree(ByVal control As Control, ByVal g As Graphics, ByVal at As Point)
        Dim state As Drawing2D.GraphicsState = g.Save()
        g.TranslateTransform(at.X, at.Y)
        g.SetClip(New Rectangle(0, 0, control.Width, control.Height))
        Dim e As New PaintEventArgs(g, New Rectangle(0, 0, control.Width, control.Height))
        For Each name As String In {"OnPaintBackground", "OnPaintBackgroundInternal", "OnPaintInternal", "OnPaint"}
            Dim paint As Reflection.MethodInfo = GetType(Control).GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            If paint IsNot Nothing Then paint.Invoke(control, New Object() {e})
        Next
        ' The state is restored before the children are drawn, so each child's translation starts
        ' from the root and uses the absolute offset passed in at.
        g.Restore(state)
        ' Index 0 is the top of the z-order, so walking backwards paints back to front and the
        ' topmost child ends up on top.
        For i As Integer = control.Controls.Count - 1 To 0 Step -1
            Dim child As Control = control.Controls(i)
            If child.Visible Then PaintTree(child, g, New Point(at.X + child.Left, at.Y + child.Top))
        Next
    End Sub
    ''' <summary>
    ''' Unlike ControlBmpToFile, this does no Mono repaint. The caller owns the returned bitmap.
    ''' </summary>
    Public Function ControlBmp(ByVal control As Control) As Bitmap
        ' Create the memory bitmap.
        Dim bm As New Bitmap( _
            control.Width, _
            control.Height)

        ' Draw the control on the bitmap.
        control.DrawToBitmap(bm, control.DisplayRectangle)

        Return bm
    End Function
End Module
