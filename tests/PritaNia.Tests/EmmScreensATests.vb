Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports PritaNia
Imports PritaNia.VCIWRAPPERLib

''' <summary>
''' EMM screens, part A: monitor, settings, offsets, information, injectors, fuel trim, tests,
''' configuration and the unit option. What a screen shows is checked against the [EMM] block of
''' stubs/devices.txt through the program's scaling; what it writes is read back from the simulated
''' EMM, and put back as it was.
''' </summary>
Public Class EmmScreensATests
    ''' <summary>
    ''' These binding flags reach non-public instance members of framework types through reflection:
    ''' the dialog fields, Control.ProcessKeyMessage and TrackBar.OnScroll.
    ''' </summary>
    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    ' A new injector as its tag and its .dat file carry it: S/N (type 71 in digits 12-13, check
    ' digit last), 8 pulse widths, delay, pressure offset, A0 B0 A1 B1, 4 delay-2 widths, A2 B2,
    ' 8 flow points, 4 pulse widths, cycle count.
    Private Const NewInjector As String = "12033504410717,305,455,605,755,905,1055,1205,1355,185,-1,1510,315,825,155,91,96,101,106,41,13,10,20,30,40,50,60,70,80,211,221,231,241,0"

    Private Shared Function Emm() As SimNode
        ' The node is looked up anew on each call, by address &H10, matching App.EMM "10".
        Return SimBus.Nodes.First(Function(n) n.Address = &H10)
    End Function

    Private Shared Function Obj(index As Integer, count As Integer) As Byte()
        ' Returns count bytes from the start of object index. For example, Obj(12, 2) is the two
        ' bytes of the break-in time.
        Return Enumerable.Range(0, count).Select(Function(i) Emm.ReadByte(Emm.ObjectAddress(index) + i)).ToArray
    End Function

    Private Shared Sub SetObj(index As Integer, ParamArray data As Byte())
        ' Writes data from the object's first byte on. The tests use it to set inputs and to put
        ' back what they changed.
        Emm.WriteBytes(Emm.ObjectAddress(index), data)
    End Sub

    ' Opens a screen with its toolbar button or Screen Selection item and lets the polls fill it.
    Private Shared Function Open(Of T As Form)(item As ToolStripItem) As T
        App.OpenSession(App.EMM)
        item.PerformClick()
        Ui.Wait(1500)
        ' First returns the oldest open window of type T.
        Return Application.OpenForms.OfType(Of T).First
    End Function

    Private Shared Sub Close(f As Form)
        f.Close()
        ' The wait is a fixed 300 ms; disposal is not checked.
        Ui.Wait(300)
    End Sub

    ' Runs an action once the form is next shown, as a user does who answers it.
    Private Shared Sub OnShow(f As Form, action As Action)
        ' h is declared first so that the lambda can name itself in RemoveHandler.
        Dim h As EventHandler = Nothing
        h = Sub()
                ' VisibleChanged also fires on hiding, and only a showing counts.
                If Not f.Visible Then Exit Sub
                ' The handler is removed so the action runs for one showing only.
                RemoveHandler f.VisibleChanged, h
                ' BeginInvoke queues the action to run after the handler returns. The form has
                ' finished showing by then, and a modal dialog runs the action inside its own
                ' message loop.
                f.BeginInvoke(action)
            End Sub
        AddHandler f.VisibleChanged, h
    End Sub

    ' Types a file name into the file dialog's next showing and presses Open / Save.
    Private Shared Sub Answer(dialog As FileDialog, file As String)
        ' The dialog's window comes from CommonDialog's non-public field "form"; the answer is
        ' armed for its next showing.
        OnShow(GetType(CommonDialog).GetField("form", Hidden).GetValue(dialog),
               Sub()
                   CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(dialog), ComboBox).Text = file
                   CType(GetType(FileDialog).GetField("openSaveButton", Hidden).GetValue(dialog), Button).PerformClick()
               End Sub)
    End Sub

    ' The .dat files: DES (DESSupport's key) over 8-byte blocks padded with "*".
    Private Shared Function Dat(file As String, Optional line As String = Nothing) As String
        ' The same routine runs both ways. With no line, the key is set for decryption and the
        ' file is read; with a line, it is set for encryption and the file is written.
        DESSupport.SetKey(If(line Is Nothing, DESSupport.DECRYPT, DESSupport.ENCRYPT))
        ' The line's length is rounded up to a multiple of 8 with "*". For example, a 10-character
        ' line becomes 16 bytes, with six "*".
        Dim data = If(line Is Nothing, IO.File.ReadAllBytes(file), System.Text.Encoding.ASCII.GetBytes(line.PadRight(((line.Length + 7) \ 8) * 8, "*"c)))
        ' Each 8-byte block is copied into bData, processed and copied back in place, so the
        ' output has the same length as the input.
        For i = 0 To data.Length - 1 Step 8
            Array.Copy(data, i, DESSupport.bData, 0, 8)
            DESSupport.ProcessDES()
            Array.Copy(DESSupport.bData, 0, data, i, 8)
        Next
        If line IsNot Nothing Then IO.File.WriteAllBytes(file, data)
        ' Trailing "*" is trimmed, so decryption returns the plain line. A line that itself ends
        ' in "*" would lose those characters too.
        Return System.Text.Encoding.ASCII.GetString(data).TrimEnd("*"c)
    End Function

    ' Edit > Options: "Assume Scanner Present" on or off; the next poll takes it up.
    Private Shared Sub AssumeScanner(present As Boolean)
        Dim o = Open(Of frmOptions)(App.Main.mnuEditOptions)
        ' chkScanner is always checked, and only chkIgnoreScanner carries the argument.
        o.chkScanner.Checked = True
        o.chkIgnoreScanner.Checked = present
        o.cmdApply.PerformClick()
        Close(o)
    End Sub

    ' Keeps the objects a replacement of cylinder n writes (serial, table, cubic block, cycle
    ' count); the action returned puts them back.
    Private Shared Function KeepInjector(n As Integer) As Action
        ' The four objects at each base plus n are kept, 32 bytes each. For cylinder 1 these are
        ' objects 161, 171, 251 and 241.
        Dim kept = {160, 170, 250, 240}.ToDictionary(Function(o) o + n, Function(o) Obj(o + n, 32))
        Return Sub() kept.ToList.ForEach(Sub(k) SetObj(k.Key, k.Value))
    End Function

    <Fact>
    Public Sub Monitor_ShowsTheEmmReadingsThroughTheirScaling()
        Ui.Run(Sub()
                   ' Unit is set to "0" so the expected texts are in the unit the options test
                   ' contrasts with °F.
                   SaveSetting(App.Title, "Settings", "Unit", "0")
                   Dim m = Open(Of frmMonitor)(App.Main.monitor)
                   ' RPM 0, air 563/25.6, EMM 717/25.6, battery 645/51.2, baro 2593/25.6, engine clock, combustion mode 01 01 01 00 ..
                   Assert.Equal({"0", "22.0", "28.0", "12.6", "101.3", "287:41:17", "S", "H"},
                                {m.txtMon_0.Text, m.txtMon_3.Text, m.txtMon_9.Text, m.txtMon_8.Text, m.txtMon_6.Text, m.txtMon_40.Text, m.txtCombMode_2.Text, m.txtCombMode_3.Text})
                   Close(m)
               End Sub)
    End Sub

    <Fact>
    Public Sub StopEngine_IsArmedByTheClick_AndTheNextPollRunsStopEngine()
        Ui.Run(Sub()
                   Dim m = Open(Of frmMonitor)(App.Main.monitor)
                   ' A nonzero second byte is put into object 125, so the zeroing of that byte can
                   ' be seen.
                   SetObj(125, 0, 7)
                   m.KillBTN.PerformClick()
                   ' The click only sets Tag to 1; the writes come at the next poll.
                   Assert.Equal(1, CInt(m.KillBTN.Tag))
                   ' stopEngine pauses the key, zeroes the timer count, and with the engine at rest releases the key
                   Assert.True(Until(Function() Obj(125, 2)(1) = 0))
                   Assert.Equal(0, Obj(24, 1)(0))
                   Close(m)
               End Sub)
    End Sub

    <Fact>
    Public Sub UnitChosenInOptions_IsSaved_AndTheMonitorShowsFahrenheit()
        Ui.Run(Sub()
                   Dim m = Open(Of frmMonitor)(App.Main.monitor)
                   Dim o = Open(Of frmOptions)(App.Main.mnuEditOptions)
                   o.unitOpt1.PerformClick()
                   ' The GetSetting default here is "0", so this check passes only if "1" was
                   ' really stored. The next check reverses the default for the same reason.
                   Assert.Equal("1", GetSetting(App.Title, "Settings", "Unit", "0"))
                   ' The open monitor follows the new setting: 22.0 °C is 22 × 9 / 5 + 32 = 71.6
                   ' °F.
                   Assert.True(Until(Function() m.txtMon_3.Text = "71.6" AndAlso m.LblMon_3_Unit.Text = "°F"))
                   o.unitOpt0.PerformClick()
                   Assert.Equal("0", GetSetting(App.Title, "Settings", "Unit", "1"))
                   Close(o) : Close(m)
               End Sub)
    End Sub

    <Fact>
    Public Sub Settings_ShowTheEmmValues_AndSaveWritesAChangedOneBack()
        Ui.Run(Sub()
                   Dim s = Open(Of frmSettings)(App.Main.settings)
                   ' oil type 0, break-in 36000 s, clutch dog 250 ms, cycle counters 412, 1287
                   Assert.Equal({"Using XD-100", "10:00:00", "250", "412", "1287"},
                                {s.cboOilType.Text, s.txtSetting(0).Text, s.txtSetting(2).Text, s.txtSetting(3).Text, s.txtSetting(4).Text})
                   s.txtSetting(0).Text = "9:30:00"
                   s.cmdSave.PerformClick()
                   Assert.True(Until(Function() s.cmdSave.Enabled))
                   ' 9:30:00 is 34200 s, which is 133 × 256 + 152, high byte first. The restore to
                   ' {140, 160} is 36000 s, or 10:00:00.
                   Assert.Equal(New Byte() {133, 152}, Obj(12, 2))
                   Assert.Equal("9:30:00", s.txtSetting(0).Text)
                   SetObj(12, 140, 160)
                   Close(s)
               End Sub)
    End Sub

    <Fact>
    Public Sub Settings_AValueASetterCannotTake_IsReported_AndTheOthersAreStillWritten()
        Ui.Run(Sub()
                   Dim s = Open(Of frmSettings)(App.Main.settings)
                   Ui.Dialogs.Clear()
                   s.txtSetting(0).Text = "930"
                   s.txtSetting(2).Text = "260"
                   s.cmdSave.PerformClick()
                   Assert.True(Until(Function() s.cmdSave.Enabled AndAlso Ui.Dialogs.Count > 0))
                   Assert.Contains(Ui.Dialogs, Function(d) d.StartsWith("EMM Settings"))
                   ' "930" is rejected, so object 12 keeps 140, 160. The clutch dog value 260 is
                   ' still written, as 1 × 256 + 4. Object 290 is then put back to 250.
                   Assert.Equal(New Byte() {140, 160, 1, 4}, Obj(12, 2).Concat(Obj(290, 2)).ToArray)
                   SetObj(290, 0, 250)
                   Close(s)
               End Sub)
    End Sub

    <Fact>
    Public Sub Offsets_ShowTheEmmOffsets_AndSaveWritesACylinderBack()
        Ui.Run(Sub()
                   Dim o = Open(Of frmOffsets)(App.Main.mnuDisplay4)
                   ' cylinders at &H100302 + 2n; ignition -15 tenths, crank sensor 125 tenths, idle -50
                   Assert.Equal("3 -2 0 5 -4 1 -1.5 12 -50", String.Join(" ", o.txtOffset.Concat({o.txtIgnOffset, o.txtCPSOffset, o.txtIdleOffset}).Select(Function(t) t.Text)))
                   o.txtOffset(1).Text = "4"
                   o.cmdSave.PerformClick()
                   Assert.True(Until(Function() o.cmdSave.Enabled))
                   ' Cylinder 1 is object 183, which starts as {255, 254}: the signed 16-bit value
                   ' -2 (65534 − 65536). Writing 4 makes it {0, 4}.
                   Assert.Equal(New Byte() {0, 4}, Obj(183, 2))
                   Assert.Equal("4", o.txtOffset(1).Text)
                   SetObj(183, 255, 254)
                   Close(o)
               End Sub)
    End Sub

    <Fact>
    Public Sub Information_ShowsTheEmmIdentity()
        Ui.Run(Sub()
                   Dim i = Open(Of frmInformation)(App.Main.info)
                   ' model, engine S/N, assembly P/N, software version, checksum &HB7E3, date code
                   Assert.Equal({"E250DPXINB", "2210457", "587245-07", "5041200", "47075", "061512"},
                                {i.txtInfo(0).Text, i.txtInfo(1).Text, i.txtInfo(3).Text, i.txtInfo(5).Text, i.txtInfo(10).Text, i.txtInfo(11).Text})
                   Close(i)
               End Sub)
    End Sub

    <Fact>
    Public Sub Injectors_ShowACylinder_AndReplaceItFromADatFile_SavingTheOldOne()
        Ui.Run(Sub()
                   Dim restore = KeepInjector(1)
                   Dim folder = Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, "emm-injectors")).FullName
                   Dim newFile = IO.Path.Combine(folder, "new.dat"), oldFile = IO.Path.Combine(folder, "old.dat")
                   ' old.dat is deleted, so its later content can only come from this run's save.
                   File.Delete(oldFile)
                   Dat(newFile, NewInjector)
                   ' With no scanner assumed, the replacement reads the new injector through the
                   ' open file dialog.
                   AssumeScanner(False)
                   Dim v = Open(Of frmVCLU)(App.Main.mnuDisplay2)
                   v.lstCylSelect.SelectedIndex = 0
                   ' serial 1203344/4410711, flow point 2500/250, pulse width 1350, A0 1500, offset -2
                   Assert.True(Until(Function() v.txtSN.Text = "12033444410711"))
                   Assert.Equal({"10", "1350", "1500", "-2"}, {v.txtCubic(0).Text, v.txtCoeff1(7).Text, v.txtA(0).Text, v.txtCoeffHP.Text})
                   Ui.Dialogs.Clear()
                   Answer(App.Main.dlgOpen, newFile)
                   ' Both answers are armed before the click: the open dialog gets the new file
                   ' and the save dialog the old file's path.
                   Answer(App.Main.dlgSave, oldFile)
                   v.cmdExecute_1.PerformClick()
                   Assert.True(Until(Function() v.lstCylSelect.Enabled AndAlso Not v.cmdExecute_1.Enabled, 20000))
                   Dim now As New CInjector
                   ' The cylinder is read back from the EMM itself, not from the screen, so the
                   ' check sees what was written.
                   now.From_EMM(1, True)
                   Assert.Equal({"12033504410717", "1510", "80", "-1"}, {now.Serial, CStr(now.a(0)), CStr(now.F(8)), CStr(now.OFF)})
                   ' The saved file decrypts to a line that begins with the old serial and the old
                   ' first pulse widths.
                   Assert.StartsWith("12033444410711,300,450,", Dat(oldFile))
                   Assert.Contains(Ui.Dialogs, Function(d) d.StartsWith("cInjector"))
                   ' the next cylinder is only shown: no second replacement starts by itself
                   v.lstCylSelect.SelectedIndex = 1
                   Assert.True(Until(Function() v.txtSN.Text.StartsWith("1203345")))
                   ' The pause gives a replacement time to start. The button must still be enabled
                   ' afterwards.
                   Ui.Wait(500)
                   Assert.True(v.cmdExecute_1.Enabled)
                   restore()
                   Close(v)
               End Sub)
    End Sub

    <Fact>
    Public Sub Injectors_ReplaceFromATagScannedTwice_WhenAScannerIsAssumed()
        Ui.Run(Sub()
                   Dim restore = KeepInjector(2)
                   Dim oldFile = IO.Path.Combine(IO.Path.GetTempPath, "emm-injector-2.dat")
                   File.Delete(oldFile)
                   AssumeScanner(True)
                   Dim v = Open(Of frmVCLU)(App.Main.mnuDisplay2)
                   v.lstCylSelect.SelectedIndex = 1
                   ' The test takes list Tag 0 together with an enabled execute button as the sign
                   ' that the screen is ready for a click.
                   Assert.True(Until(Function() v.lstCylSelect.Tag = 0 AndAlso v.cmdExecute_1.Enabled))
                   ' This is the My.Forms default frmScan, the instance the program itself shows.
                   Dim scan = Global.PritaNia.My.MyProject.Forms.frmScan
                   OnShow(scan, Sub()
                                    For Each label In {NewInjector, NewInjector}
                                        scan.txtEntry.Text = label
                                        ' Each entry is followed by a WM_KEYDOWN (&H100) for
                                        ' Enter, sent through ProcessKeyMessage as a real key
                                        ' press would be. The label goes in twice, as the test's
                                        ' name requires.
                                        GetType(Control).GetMethod("ProcessKeyMessage", Hidden).Invoke(scan.txtEntry, {Message.Create(scan.txtEntry.Handle, &H100, New IntPtr(Keys.Enter), IntPtr.Zero)})
                                    Next
                                End Sub)
                   ' Only the save dialog is answered, since the new data comes from the scanned
                   ' tag.
                   Answer(App.Main.dlgSave, oldFile)
                   v.cmdExecute_1.PerformClick()
                   Assert.True(Until(Function() v.lstCylSelect.Enabled AndAlso Not v.cmdExecute_1.Enabled, 20000))
                   Dim now As New CInjector
                   now.From_EMM(2, True)
                   Assert.Equal({"12033504410717", "1510"}, {now.Serial, CStr(now.a(0))})
                   Assert.True(File.Exists(oldFile))
                   restore()
                   Close(v)
                   ' The scanner setting is put back for the tests that follow.
                   AssumeScanner(False)
               End Sub)
    End Sub

    <Fact>
    Public Sub FuelTrim_ShowsTheTrims_ASliderTrimsItsInjector_AndTheIdleControllerToggles()
        Ui.Run(Sub()
                   Dim f = Open(Of frmFuelTrim)(App.Main.mnuDisplay5)
                   ' objects 261-266 in signed tenths of a percent
                   Assert.Equal("2 %|0 %|-1 %|0.5 %|0 %|1 %", String.Join("|", {f.txtFuelControl_21, f.txtFuelControl_22, f.txtFuelControl_23, f.txtFuelControl_24, f.txtFuelControl_25, f.txtFuelControl_26}.Select(Function(t) t.Text)))
                   f.sldFuelTrim_2.Value = 5
                   ' Setting Value does not raise Scroll. OnScroll is invoked so the form's scroll
                   ' handler runs as it would during a drag; 5 % then goes out as 50 tenths.
                   GetType(TrackBar).GetMethod("OnScroll", Hidden).Invoke(f.sldFuelTrim_2, {EventArgs.Empty})
                   Assert.True(Until(Function() f.txtFuelControl_22.Text = "5 %"))
                   Assert.Equal(50, Obj(262, 1)(0))
                   f.cmdGovCntl.PerformClick()
                   Assert.True(Until(Function() Obj(216, 1)(0) = 0 AndAlso f.cmdGovCntl.Text = "Enable"))
                   f.cmdGovCntl.PerformClick()
                   Assert.True(Until(Function() Obj(216, 1)(0) = 1 AndAlso f.cmdGovCntl.Text = "Disable"))
                   ' Object 262 goes back to 0, the "0 %" shown at the start.
                   SetObj(262, 0)
                   Close(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub Tests_AButtonStartsItsTestWithItsStatus_AndASecondClickStopsIt()
        Ui.Run(Sub()
                   Dim t = Open(Of frmTests)(App.Main.tests)
                   t.cmdTest_6.PerformClick()
                   Assert.True(Until(Function() t.cmdTest_6.BackColor = Color.Yellow))
                   Assert.Equal(Global.PritaNia.My.Resources.Snipe_Diagnostics._714 & " 1" & Global.PritaNia.My.Resources.Snipe_Diagnostics._711, App.Main.sbStatusBar.Items(0).Text)
                   t.cmdTest_6.PerformClick()
                   Assert.True(Until(Function() t.cmdTest_6.BackColor = SystemColors.Control))
                   ' After the stop, the status bar shows "Status" again.
                   Assert.Equal("Status", App.Main.sbStatusBar.Items(0).Text)
                   Close(t)
               End Sub)
    End Sub

    <Fact>
    Public Sub Tests_WithTheEngineRunning_TakeTheirRunningVariants()
        Ui.Run(Sub()
                   Dim t = Open(Of frmTests)(App.Main.tests)
                   ' Read high byte first, like the other two-byte objects here, {4, 176} is 1200
                   ' RPM.
                   SetObj(42, 4, 176)
                   Try
                       ' the mode change to running goes past the knock buttons 28 and 29 to the last button
                       Assert.True(Until(Function() t.fraTest_0_Label.Text = "Deactivate" AndAlso Not t.cmdTest_40.Enabled))
                       t.cmdTest_0.PerformClick()
                       Assert.True(Until(Function() t.cmdTest_0.BackColor = Color.Yellow))
                       ' Only the start of the status text is fixed here.
                       Assert.StartsWith(Global.PritaNia.My.Resources.Snipe_Diagnostics._710, App.Main.sbStatusBar.Items(0).Text)
                       t.cmdTest_0.PerformClick()
                       Assert.True(Until(Function() t.cmdTest_0.BackColor = SystemColors.Control))
                   Finally
                       ' The RPM is put back in Finally, so a failed assertion still leaves the
                       ' engine at rest for later tests.
                       SetObj(42, 0, 0)
                   End Try
                   Close(t)
               End Sub)
    End Sub

    <Fact>
    Public Sub Configuration_ShowsTheEmmSettings_AndWritesTheEngineInstance()
        Ui.Run(Sub()
                   Dim c = Open(Of frmCAN)(App.Main.can)
                   ' instance 0, trim 125/10 %, transducer 1 (50 psi)
                   Assert.Equal({"0", "12%"}, {c.txtCurrentID.Text, c.txtTrim.Text})
                   Assert.True(c.optH2O2.Checked AndAlso c.prgH2OPres.Visible)
                   c.lstEngTotal.SelectedIndex = 1
                   c.optIdentify4.Checked = True
                   Assert.True(Until(Function() c.txtCurrentID.Text = "1"))
                   ' The instance 1 lands in the second byte of object 82.
                   Assert.Equal(1, Obj(82, 2)(1))
                   c.optIdentify0.Checked = True
                   Assert.True(Until(Function() c.txtCurrentID.Text = "0"))
                   Close(c)
               End Sub)
    End Sub

    <Fact>
    Public Sub Configuration_TrimAssistAndDpsAssist_AreShownAsSetAfterReopening()
        Ui.Run(Sub()
                   ' Objects 169 (two bytes) and 170 (three bytes) are kept for the restore at the
                   ' end.
                   Dim saved = {Obj(169, 2), Obj(170, 3)}
                   Dim c = Open(Of frmCAN)(App.Main.can)
                   Assert.True(c.optTrim_0.Checked)
                   c.optTrim_1.Checked = True
                   Assert.True(Until(Function() Obj(169, 1)(0) = 1))
                   c.optIPS_2.Checked = True
                   ' The frame disables while the level is being sent and enables again when it is
                   ' done, as the Max test below checks step by step.
                   Assert.True(Until(Function() c.fraIPS.Enabled))
                   Close(c)
                   ' Reopening the window reads both options back from the EMM.
                   c = Open(Of frmCAN)(App.Main.can)
                   ' on; DPS assist active at medium
                   Assert.True(c.optTrim_1.Checked And c.optIPS_2.Checked)
                   Close(c)
                   SetObj(169, saved(0))
                   SetObj(170, saved(1))
               End Sub)
    End Sub

    <Fact>
    Public Sub Configuration_DpsAssistMax_IsSentLikeTheOtherLevels_AndClearTiltLimitKeepsTheTrimCalibration()
        Ui.Run(Sub()
                   Dim c = Open(Of frmCAN)(App.Main.can)
                   c.optIPS_3.Checked = True
                   Assert.False(c.fraIPS.Enabled)
                   Assert.True(Until(Function() c.fraIPS.Enabled))
                   Dim cals = Obj(89, 6)
                   c.cmdTrim3.PerformClick()
                   Assert.True(Until(Function() c.cmdTrim3.Enabled))
                   ' Clearing the tilt limit keeps the first four calibration bytes of object 89
                   ' and sets the last two to 255.
                   Assert.Equal(cals.Take(4).Concat(New Byte() {255, 255}).ToArray, Obj(89, 6))
                   SetObj(89, cals)
                   ' the confirmation closes itself after its second, before the closer may take it
                   Dim held = Now.AddSeconds(4)
                   Ui.Dialogs.Clear()
                   ' The lambda matches only a form titled "Trim Position Setting", and only until
                   ' held, four seconds on.
                   Ui.Answerer = Function(f) f.Text = "Trim Position Setting" AndAlso Now < held
                   c.cmdTrim0.PerformClick()
                   Assert.True(Until(Function() c.cmdTrim0.Enabled))
                   Ui.Answerer = Nothing
                   ' The confirmation must have closed itself, leaving no dialog recorded.
                   Assert.Empty(Ui.Dialogs)
                   Close(c)
               End Sub)
    End Sub
End Class
