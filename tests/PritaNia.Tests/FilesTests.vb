Imports System.IO
Imports System.Windows.Forms
Imports PritaNia

''' <summary>
''' The jobs that read and write files: software loading, EMM data transfer, EDF, reports, data
''' logging, history and screenshots. Input files are made here in the formats the code reads.
''' </summary>
Public Class FilesTests
    Private Shared ReadOnly Temp As String = IO.Path.GetTempPath()

    Private Shared Function Field(Of T)(owner As Object, type As Type, name As String) As T
        Return CType(type.GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(owner), T)
    End Function

    ' Runs action while the file dialog is answered with file, as a user types it and confirms.
    Private Shared Sub Choosing(dialog As FileDialog, file As String, action As Action)
        Dim form = Field(Of Form)(dialog, GetType(CommonDialog), "form")
        Dim answer As EventHandler = Sub(s, e)
                                         If form.Visible Then form.BeginInvoke(Sub()
                                                                                   Field(Of ComboBox)(dialog, GetType(FileDialog), "fileNameComboBox").Text = file
                                                                                   Field(Of Button)(dialog, GetType(FileDialog), "openSaveButton").PerformClick()
                                                                               End Sub)
                                     End Sub
        AddHandler form.VisibleChanged, answer
        Try
            action()
        Finally
            RemoveHandler form.VisibleChanged, answer
        End Try
    End Sub

    ' Runs action while its message boxes are answered in turn, as a user does; returns their texts.
    Private Shared Function Answering(answers As DialogResult(), action As Action) As String
        Dim seen As New List(Of String), taken As New HashSet(Of Form)
        Ui.Answerer = Function(f)
                          If taken.Contains(f) Then Return True
                          If f.GetType.Name <> "MessageBoxForm" OrElse seen.Count >= answers.Length Then Return False
                          taken.Add(f)
                          seen.Add(Field(Of String)(f, f.GetType, "msgbox_text"))
                          f.DialogResult = answers(seen.Count - 1)
                          Return True
                      End Function
        Try
            action()
        Finally
            Ui.Answerer = Nothing
        End Try
        Return String.Join(" // ", seen)
    End Function

    ' The messages shown (and closed by Ui) while action runs.
    Private Shared Function Shown(action As Action) As String
        Dim before = Ui.Dialogs.Count
        action()
        Return String.Join(" // ", Ui.Dialogs.Skip(before))
    End Function

    ' S2 records (count, address, data, ones' complement checksum) of 16 bytes from address.
    Private Shared Function Records(address As Integer, data As Byte()) As IEnumerable(Of String)
        Return Enumerable.Range(0, data.Length \ 16).Select(Function(n)
                                                                Dim a = address + n * 16
                                                                Dim rec As New List(Of Byte) From {20, CByte(a >> 16), CByte((a >> 8) And 255), CByte(a And 255)}
                                                                rec.AddRange(data.Skip(n * 16).Take(16))
                                                                Return "S2" & String.Concat(rec.Select(Function(b) b.ToString("X2"))) & ((Not rec.Sum(Function(b) CInt(b))) And 255).ToString("X2")
                                                            End Function)
    End Function

    ' 4 KB of program from address: the control head's flash window starts at &H780000, the S12X
    ' paged flash of the EMM and MCM at &HE08000 (page E0).
    Private Shared Function ProgramData(address As Integer) As Byte()
        Return Enumerable.Range(0, 4096).Select(Function(i) CByte(((address + i) * 7) And 255)).ToArray
    End Function

    Private Shared Function MakeS19(file As String, Optional address As Integer = &H780000) As String
        IO.File.WriteAllLines(file, Records(address, ProgramData(address)))
        Return file
    End Function

    ' Co-processor firmware: one 64-byte page at &H088000 whose 16-bit words sum to wordSum.
    Private Shared Function MakeFirmware(file As String, wordSum As Integer) As String
        Dim data = Enumerable.Range(0, 64).Select(Function(i) CByte((i * 37 + 11) And 255)).ToArray
        Dim last = (wordSum - Enumerable.Range(0, 31).Sum(Function(w) data(2 * w) * 256 + data(2 * w + 1))) And &HFFFF
        data(62) = CByte(last >> 8)
        data(63) = CByte(last And 255)
        IO.File.WriteAllLines(file, Records(&H88000, data))
        Return file
    End Function

    ' Runs action with a viewer in place of the system's xdg-open; returns the files it was handed
    ' that exist (a shell, unlike the program under Mono, reads no backslash as a separator).
    Private Shared Function Viewed(action As Action) As String()
        Dim bin = Temp & "viewer" & Now.Ticks
        IO.Directory.CreateDirectory(bin)
        Dim log = bin & "/opened"
        IO.File.WriteAllText(bin & "/xdg-open", "#!/bin/sh" & vbLf & "[ -f ""$1"" ] && echo ""$1"" >> '" & log & "'" & vbLf & "touch '" & log & "'" & vbLf)
        Process.Start("chmod", "+x """ & bin & "/xdg-open""").WaitForExit()
        Dim path = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", bin & ":" & path)
        Try
            action()
            Until(Function() IO.File.Exists(log))
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
        Return IO.File.ReadAllLines(log)
    End Function

    ' The text of a report's pages: its content streams inflated, the glyphs read back through the
    ' fonts' ToUnicode maps.
    Private Shared Function PdfText(file As String) As String
        Dim latin = Text.Encoding.GetEncoding(28591)
        Dim raw = latin.GetString(IO.File.ReadAllBytes(file))
        Dim streams As New List(Of String)
        For Each m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(raw, "(?<!end)stream\r?\n")
            Dim data = latin.GetBytes(raw.Substring(m.Index + m.Length, raw.IndexOf("endstream", m.Index) - m.Index - m.Length))
            Try
                Using inflated As New IO.StreamReader(New IO.Compression.DeflateStream(New MemoryStream(data, 2, data.Length - 2), IO.Compression.CompressionMode.Decompress), latin)
                    streams.Add(inflated.ReadToEnd())
                End Using
            Catch ex As InvalidDataException ' a stream that is not compressed
            End Try
        Next
        Dim glyphs As New Dictionary(Of String, Char)
        For Each m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(String.Concat(streams), "<(\w{4})><\1><(\w{4})>")
            glyphs(m.Groups(1).Value) = ChrW(Convert.ToInt32(m.Groups(2).Value, 16))
        Next
        Return String.Join(vbLf, From m In Text.RegularExpressions.Regex.Matches(String.Concat(streams), "<([0-9A-F\s]+)>\s*Tj").Cast(Of Text.RegularExpressions.Match)
                                 Let hex = Text.RegularExpressions.Regex.Replace(m.Groups(1).Value, "\s", "")
                                 Select String.Concat(Enumerable.Range(0, hex.Length \ 4).Select(Function(i) glyphs(hex.Substring(4 * i, 4)))))
    End Function

    ' Opens a session with device and its Software screen, and presses the button with file chosen:
    ' returns the messages shown, and the status bar's texts until the polls after the burn have run.
    Private Shared Function Burn(device As String, file As String, button As Func(Of frmLdSoft, Button)) As (Said As String, Statuses As List(Of String))
        App.OpenSession(device)
        App.Main.code.PerformClick()
        Dim seen As New List(Of String)
        Dim said As String = Nothing
        Dim status = App.Main.sbStatusBar.Items(0)
        Dim record As EventHandler = Sub() seen.Add(status.Text)
        AddHandler status.TextChanged, record
        Try
            said = Shown(Sub() Choosing(App.Main.dlgOpen, file, Sub() button(Module1.ffrmLdSoft).PerformClick()))
            Ui.Wait(500)
        Finally
            RemoveHandler status.TextChanged, record
        End Try
        Return (said, seen)
    End Function

    ' An .ect file as modECTupdate reads it, enciphered with the program's own DES: 16-byte header
    ' records (horsepower, model suffix, software part number, PCNs up to a 0), then S-records.
    Private Shared Function MakeEct(file As String, hp As Integer, suffix As String, pn As String, pcn As Integer) As String
        Dim plain As New List(Of Byte)
        Dim record = Sub(b As IEnumerable(Of Byte)) plain.AddRange(b.Concat(Enumerable.Repeat(CByte(&HFF), 16)).Take(16))
        record({CByte(hp \ 256), CByte(hp Mod 256)})
        record(Text.Encoding.ASCII.GetBytes(suffix))
        record(Text.Encoding.ASCII.GetBytes(pn))
        record(BitConverter.GetBytes(pcn).Reverse().Concat(New Byte(11) {}))
        While plain.Count < 52000
            plain.AddRange(Text.Encoding.ASCII.GetBytes(String.Join(vbCrLf, Records(&HE08000, ProgramData(&HE08000))) & vbCrLf))
        End While
        Dim key(7) As Byte, schedule(1, 15) As Long, block(7) As Byte
        DESKey(schedule, key, DESSupport.ENCRYPT)
        Using f = IO.File.Create(file)
            For i = 0 To plain.Count - 8 Step 8
                plain.CopyTo(i, block, 0, 8)
                DESEncrypt(schedule, block)
                f.Write(block, 0, 8)
            Next
        End Using
        Return file
    End Function

    <Fact>
    Public Sub LoadProgram_BurnsAControlHeadFile_AndItsChecksumMatchesTheHeadsMemory()
        Ui.Run(Sub()
                   ' The file's path must hold the head's firmware number (id 2 "500851 v2.14").
                   ' The head reboots: the poll after the burn ends the session.
                   Assert.Contains("Control head will now reboot.", Burn(App.ControlHead, MakeS19(Temp & "500851 v2.15.s19"), Function(s) s.CmdBurn_0).Said)
               End Sub)
    End Sub

    <Fact>
    Public Sub LoadProgram_RefusesAFileNotMadeForTheHead()
        Ui.Run(Sub()
                   Assert.Contains("Chosen file is not compatible with this device", Burn(App.ControlHead, MakeS19(Temp & "other head.s19"), Function(s) s.CmdBurn_0).Said)
               End Sub)
    End Sub

    <Fact>
    Public Sub UpdateEmm_ChecksTheEctAgainstTheEmm_AndLoadProgramBurnsItsProgram()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   Dim id As New cIdentity
                   Dim ect = MakeEct(Temp & "update.ect", App.Connect.oFam.HP, App.Connect.oFam.Mod_suffix, id.Soft_Ver, CInt(id.Soft_Rev))
                   Dim burnt = Burn(App.EMM, ect, Function(s) s.CmdBurn_2)
                   ' Load Program erased and wrote the flash, and its checksum matched the file's.
                   Assert.Equal("", burnt.Said)
                   Assert.Contains("Complete", burnt.Statuses)
                   Dim emm = VCIWRAPPERLib.SimBus.Nodes.First(Function(n) n.Address = &H10)
                   Assert.Equal(ProgramData(&HE08000), Enumerable.Range(0, 4096).Select(Function(i) emm.ReadByte(&H780000 + i)))
                   Assert.False(IO.File.Exists(ect & ".dec"))
               End Sub)
    End Sub

    <Fact>
    Public Sub LoadProgram_ReportsAnMcmProgramWhoseFlashChecksumDoesNotMatch()
        Ui.Run(Sub()
                   ' Page E8 is written, but the MCM's checksum covers pages E0-E7 and F8-FF only.
                   Assert.Contains("Checksums do not match", Burn(App.MCM, MakeS19(Temp & "mcm.s19", &HE88000), Function(s) s.CmdBurn_0).Said)
                   ' A record whose checksum byte does not fit its bytes is refused.
                   Dim lines = IO.File.ReadAllLines(MakeS19(Temp & "mcm bad.s19", &HE08000))
                   lines(1) = lines(1).Remove(lines(1).Length - 2) & ((Convert.ToInt32(lines(1).Substring(lines(1).Length - 2), 16) + 1) And 255).ToString("X2")
                   IO.File.WriteAllLines(Temp & "mcm bad.s19", lines)
                   Assert.Contains("Checksum Error!", Burn(App.MCM, Temp & "mcm bad.s19", Function(s) s.CmdBurn_0).Said)
               End Sub)
    End Sub

    <Fact>
    Public Sub CoProcessorFirmware_LoadsAnImageThatChecks_AndRefusesOneThatDoesNot()
        Ui.Run(Sub()
                   Assert.Contains("Programming Complete", Burn(App.EMM, MakeFirmware(Temp & "coproc.s19", 0), Function(s) s.CmdBurn_5).Statuses)
                   ' A burn ends the session (the module restarts): Burn connects again.
                   Assert.Contains("Wrong checksum of co-processor after update", Burn(App.EMM, MakeFirmware(Temp & "bad coproc.s19", 1), Function(s) s.CmdBurn_5).Said)
               End Sub)
    End Sub

    <Fact>
    Public Sub PowerSteeringFirmware_LoadsAnImageThatChecks()
        Ui.Run(Sub()
                   Assert.Contains("Programming Complete", Burn(App.EMM, MakeFirmware(Temp & "steering.s19", 0), Function(s) s.CmdBurn_6).Statuses)
               End Sub)
    End Sub

    <Fact>
    Public Sub UpdateEmm_RefusesAnEctForAnotherHorsepower()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   Dim ect = MakeEct(Temp & "other.ect", 200, App.Connect.oFam.Mod_suffix, "0000000", 0)
                   Assert.Contains("Horsepower doesn't match!", Burn(App.EMM, ect, Function(s) s.CmdBurn_2).Said)
               End Sub)
    End Sub

    <Fact>
    Public Sub TransferEmmData_ExtractsTheDonorsData_ThenAsksForTheRecipient()
        Ui.Run(Sub()
                   ' Embedding is left out here: its action codes clear the simulated EMM's faults and
                   ' profiles, which the other tests read.
                   App.OpenSession(App.EMM)
                   App.Main.code.PerformClick()
                   Dim said = Answering({DialogResult.OK, DialogResult.Cancel}, Sub() Module1.ffrmLdSoft.CmdBurn_3.PerformClick())
                   Assert.Equal("Extraction of data from the donor EMM is about to commence.  OK to proceed? // " &
                                "Extraction of data successful. Connect recipient EMM and power up and select emm from device list to continue.", said)
               End Sub)
    End Sub

    <Fact>
    Public Sub CreateEdf_FromHistory_WritesTheEmmFile_ThatGetEdfMapReadsBack()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   App.Main.history.PerformClick()
                   Dim started = Now.AddSeconds(-1)
                   Application.OpenForms.OfType(Of frmHistory).First.CreateEDF.PerformClick()
                   ' The newest file: a session that has just started has written one too.
                   Dim edf = Directory.GetFiles(".", "2210457 E250DPXINB *.edf").OrderBy(Function(f) IO.File.GetLastWriteTime(f)).Last
                   Assert.True(IO.File.GetLastWriteTime(edf) >= started)
                   Dim id As New cIdentity
                   Assert.Equal({id.Soft_Ver, id.Soft_Rev}, Get_EDF_Map(edf))
               End Sub)
    End Sub

    <Fact>
    Public Sub EngineReport_WritesThePdf_AndHistoryListsItFromTheDatabase()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   ' The report's folder as the program names it, with a Windows separator.
                   Dim pdf = App_Path() & "Export\report " & Now.Ticks & ".pdf"
                   App.Main.mnuReport.PerformClick()
                   Dim report = Application.OpenForms.OfType(Of frmReport).First
                   Choosing(App.Main.dlgSave, pdf, Sub()
                                                       report.Button1.PerformClick()
                                                       Until(Function() IO.File.Exists(pdf), 30000)
                                                   End Sub)
                   Assert.Equal("%PDF", Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(pdf), 0, 4))
                   Application.OpenForms.OfType(Of frmHistory).FirstOrDefault?.Close()
                   App.Main.history.PerformClick()
                   Dim history = Application.OpenForms.OfType(Of frmHistory).First
                   Dim engine = history.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(2).Value) = "2210457")
                   ' A click on the engine's row lists its reports.
                   GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(history.DataGridView1, {New DataGridViewCellEventArgs(2, engine.Index)})
                   Dim row = history.DataGridView2.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(5).Value) = pdf)
                   Assert.Equal(New cIdentity().Boot_Ver, CStr(row.Cells("BootVer").Value))
                   ' Show Selected Report hands the viewer the file that was written.
                   row.Selected = True
                   Assert.Equal({pdf.Replace("\", "/")}, Viewed(Sub() history.Button1.PerformClick()))
                   history.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ControlHeadAndMcmReports_AreWritten()
        Ui.Run(Sub()
                   For Each device In {App.ControlHead, App.MCM}
                       App.OpenSession(device)
                       Dim pdf = Temp & "report " & device & " " & Now.Ticks & ".pdf"
                       App.Main.mnuReport.PerformClick()
                       Choosing(App.Main.dlgSave, pdf, Sub()
                                                           Application.OpenForms.OfType(Of frmReport).First.Button1.PerformClick()
                                                           Until(Function() IO.File.Exists(pdf), 30000)
                                                       End Sub)
                       Assert.True(New FileInfo(pdf).Length > 1000, device)
                       ' The MCM's active fault (object 118: fault 7) is in its report.
                       If device = App.MCM Then Assert.Contains("1 fault is currently being detected!", PdfText(pdf))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub ServiceCodeChart_OpensInTheViewer()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   App.Main.faults.PerformClick()
                   Dim faults = Application.OpenForms.OfType(Of frmHrdFlt).First
                   Assert.Equal({App_Path() & "Code_Chart.pdf"}, Viewed(Sub() faults.Button5.PerformClick()))
                   faults.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub DataLogging_WritesTheSampledValuesToExport()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   App.Main.DataLogging.PerformClick()
                   Dim log = Application.OpenForms.OfType(Of frmLog).First
                   log.cmdSelection_1.PerformClick()
                   log.chkParam_1.Checked = True
                   log.cmdSelection_1.PerformClick()
                   Assert.False(log.chkParam_1.Checked OrElse log.cmdSample.Enabled)
                   log.chkParam_1.Checked = True
                   log.chkParam_23.Checked = True
                   ' Unchecking one of two leaves Begin Logging on.
                   log.chkParam_23.Checked = False
                   Assert.True(log.cmdSample.Enabled)
                   log.chkParam_23.Checked = True
                   Dim before = Directory.GetFiles(App_Path() & "Export", "2210457 *.csv")
                   log.cmdSample.PerformClick()
                   Ui.Wait(1200)
                   log.cmdAbort.PerformClick()
                   Until(Function() Directory.GetFiles(App_Path() & "Export", "2210457 *.csv").Length > before.Length, 5000)
                   log.Close()
                   Dim lines = IO.File.ReadAllLines(Directory.GetFiles(App_Path() & "Export", "2210457 *.csv").Except(before).Single)
                   Assert.Equal("""RPM"",""Main Battery Voltage"",""Interval""", lines(0))
                   ' RPM 0 (object 42) and 645 / 51.2 volts (object 67), every half second.
                   Assert.Equal("""0"",""12.6"",""0""", lines(1))
                   Assert.Equal("""0"",""12.6"",""0.5""", lines(2))
               End Sub)
    End Sub

    <Fact>
    Public Sub EngineHistory_ShowsTheLast120Records_NewestFirst()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   App.Main.history.PerformClick()
                   Application.OpenForms.OfType(Of frmHistory).First.EngHistory.PerformClick()
                   Dim records As DataGridView = Nothing
                   Until(Function()
                             Dim f = Application.OpenForms.OfType(Of frmEngHistry).FirstOrDefault
                             records = f?.msgHistory
                             Return records IsNot Nothing AndAlso records.Rows.Count >= 120
                         End Function, 10000)
                   Assert.Equal(120, records.Rows.Count)
                   ' The newest record (at &H3002DC) is &H207AC400: RPM 8 x 100, TPS 15, temperature 44.
                   Assert.Equal({"0", "800", "44", "15"}, {0, 1, 2, 3}.Select(Function(c) CStr(records.Rows(0).Cells(c).Value)))
                   ' Polls of the minimized window leave it open, with no error.
                   Dim window = records.FindForm, before = Ui.Dialogs.Count
                   window.WindowState = FormWindowState.Minimized
                   Ui.Wait(1500)
                   Assert.Equal(before, Ui.Dialogs.Count)
                   Assert.False(window.IsDisposed)
                   window.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Screenshot_SavesTheActiveWindowAsJpegInExport()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   App.Main.history.PerformClick()
                   Dim window = App.Main.ActiveMdiChild
                   window.Location = New Drawing.Point(40, 30)
                   Dim before = Directory.GetFiles("Export", "2210457*.jpg")
                   App.Main.btnScreenShot.PerformClick()
                   Until(Function() Directory.GetFiles("Export", "2210457*.jpg").Length > before.Length, 5000)
                   Dim shot = Directory.GetFiles("Export", "2210457*.jpg").Except(before).Single
                   Assert.Matches("^2210457(_\d+)?\.jpg$", IO.Path.GetFileName(shot))
                   Using image As New Drawing.Bitmap(shot)
                       Assert.Equal(Drawing.Imaging.ImageFormat.Jpeg, image.RawFormat)
                       Assert.Equal(window.Size, image.Size)
                       ' The window's controls are in the picture, not its bare background.
                       Dim colours = From x In Enumerable.Range(0, 40), y In Enumerable.Range(0, 40) Select image.GetPixel(x * image.Width \ 40, y * image.Height \ 40)
                       Assert.True(colours.Distinct.Count > 10)
                   End Using
               End Sub)
    End Sub
End Class
