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
        Dim seen As New List(Of String)
        Dim answer As EventHandler = Sub(s, e)
                                         For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.GetType.Name = "MessageBoxForm" AndAlso seen.Count < answers.Length).ToList
                                             seen.Add(Field(Of String)(f, f.GetType, "msgbox_text"))
                                             f.DialogResult = answers(seen.Count - 1)
                                         Next
                                     End Sub
        AddHandler Application.Idle, answer
        Try
            action()
        Finally
            RemoveHandler Application.Idle, answer
        End Try
        Return String.Join(" // ", seen)
    End Function

    ' The messages shown (and closed by Ui) while action runs.
    Private Shared Function Shown(action As Action) As String
        Dim before = Ui.Dialogs.Count
        action()
        Return String.Join(" // ", Ui.Dialogs.Skip(before))
    End Function

    ' A control-head program as S2 records (count, address, data, ones' complement checksum) in
    ' its flash window from &H780000.
    Private Shared Function Program() As IEnumerable(Of String)
        Return Enumerable.Range(0, 256).Select(Function(n)
                                                    Dim a = &H780000 + n * 16
                                                    Dim rec As New List(Of Byte) From {20, CByte(a >> 16), CByte((a >> 8) And 255), CByte(a And 255)}
                                                    rec.AddRange(Enumerable.Range(0, 16).Select(Function(i) CByte(((a + i) * 7) And 255)))
                                                    Return "S2" & String.Concat(rec.Select(Function(b) b.ToString("X2"))) & ((Not rec.Sum(Function(b) CInt(b))) And 255).ToString("X2")
                                                End Function)
    End Function

    Private Shared Function MakeS19(file As String) As String
        IO.File.WriteAllLines(file, Program())
        Return file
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
            plain.AddRange(Text.Encoding.ASCII.GetBytes(String.Join(vbCrLf, Program()) & vbCrLf))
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
                   Dim program = MakeS19(Temp & "500851 v2.15.s19")
                   App.OpenSession(App.ControlHead)
                   App.Main.code.PerformClick()
                   Dim said = Shown(Sub() Choosing(App.Main.dlgOpen, program, Sub() Module1.ffrmLdSoft.CmdBurn_0.PerformClick()))
                   Ui.Wait(500) ' the head reboots: the next poll ends the session
                   Assert.Contains("Control head will now reboot.", said)
               End Sub)
    End Sub

    <Fact>
    Public Sub LoadProgram_RefusesAFileNotMadeForTheHead()
        Ui.Run(Sub()
                   Dim program = MakeS19(Temp & "other head.s19")
                   App.OpenSession(App.ControlHead)
                   App.Main.code.PerformClick()
                   Assert.Contains("Chosen file is not compatible with this device", Shown(Sub() Choosing(App.Main.dlgOpen, program, Sub() Module1.ffrmLdSoft.CmdBurn_0.PerformClick())))
               End Sub)
    End Sub

    <Fact>
    Public Sub UpdateEmm_ChecksTheEctAgainstTheEmm_AndHandsItsProgramToLoadProgram()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   Dim id As New cIdentity
                   Dim ect = MakeEct(Temp & "update.ect", App.Connect.oFam.HP, App.Connect.oFam.Mod_suffix, id.Soft_Ver, CInt(id.Soft_Rev))
                   App.Main.code.PerformClick()
                   Dim said = Shown(Sub() Choosing(App.Main.dlgOpen, ect, Sub() Module1.ffrmLdSoft.CmdBurn_2.PerformClick()))
                   ' Load Program gets the deciphered program, and knows no EMM part number (587072).
                   Assert.Contains("Device P/N reported as 587072", said)
                   Assert.False(IO.File.Exists(ect & ".dec"))
               End Sub)
    End Sub

    <Fact>
    Public Sub UpdateEmm_RefusesAnEctForAnotherHorsepower()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   Dim ect = MakeEct(Temp & "other.ect", 200, App.Connect.oFam.Mod_suffix, "0000000", 0)
                   App.Main.code.PerformClick()
                   Assert.Contains("Horsepower doesn't match!", Shown(Sub() Choosing(App.Main.dlgOpen, ect, Sub() Module1.ffrmLdSoft.CmdBurn_2.PerformClick())))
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
                   Dim edf = Directory.GetFiles(".", "2210457 E250DPXINB *.edf").Single(Function(f) IO.File.GetLastWriteTime(f) >= started)
                   Dim id As New cIdentity
                   Assert.Equal({id.Soft_Ver, id.Soft_Rev}, Get_EDF_Map(edf))
               End Sub)
    End Sub

    <Fact>
    Public Sub EngineReport_WritesThePdf_AndHistoryListsItFromTheDatabase()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   Dim pdf = Temp & "report " & Now.Ticks & ".pdf"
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
                   Assert.Contains(history.DataGridView2.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(5).Value) = pdf)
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
                   Next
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
                   records.FindForm.Close()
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
