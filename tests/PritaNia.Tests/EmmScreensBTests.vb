Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports PritaNia
Imports PritaNia.VCIWRAPPERLib

''' <summary>
''' EMM screens, part B (faults, profiles, knock bars, shift and throttle, power steering) on the
''' simulated EMM: what they show is stubs/devices.txt through the program's own scaling.
''' </summary>
Public Class EmmScreensBTests
    ''' <summary>
    ''' Two-byte values that tests write to object 42 so the module reads as running or stopped.
    ''' Each test that writes Running also writes AtRest back in its Finally block, so later tests
    ''' find the engine stopped.
    ''' </summary>
    Private Shared ReadOnly Running As Byte() = {&HB, &HB8}, AtRest As Byte() = {0, 0}     '3000 rpm, 0 rpm

    ''' <summary>
    ''' Takes the first open form of type T. First throws if the screen never opened, so a missing
    ''' window fails the test here rather than at a later null reference.
    ''' </summary>
    Private Shared Function Shown(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).First()
    End Function

    ' What the simulated EMM holds at object n, read or changed as the module itself would.
    Private Shared Function Emm() As SimNode
        ' Looked up again on every call. First throws if no simulated node titled "EMM" is on the
        ' bus.
        Return SimBus.Nodes.First(Function(n) n.Title = "EMM")
    End Function
    Private Shared Function Served(obj As Integer, length As Integer) As Byte()
        ' Reads one byte per offset from the object's address, for length bytes. Tests keep such a
        ' copy before changing an object so that Finally can write it back unchanged.
        Return Enumerable.Range(0, length).Select(Function(i) Emm.ReadByte(Emm.ObjectAddress(obj) + i)).ToArray()
    End Function
    Private Shared Sub Serve(obj As Integer, data As Byte())
        Emm.WriteBytes(Emm.ObjectAddress(obj), data)
    End Sub

    ' Shift & Throttle is a factory-level button: under the dealer licence only its handler opens it.
    Private Shared Function ShiftAndThrottle() As frmShift_Throt
        ' The test fails here if the licence ever makes the button available, rather than silently
        ' taking the normal path.
        Assert.False(App.Main.SSR_SandT.Available)
        ' The handler is private, so it is reached by reflection and invoked on the main form with
        ' a null sender and empty arguments.
        GetType(frmMain).GetMethod("SSR_SandT_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(App.Main, {Nothing, EventArgs.Empty})
        Return Shown(Of frmShift_Throt)()
    End Function

    ''' <summary>
    ''' Button1, Button2 and Button3 load the active, occurred and historical lists in turn. Each
    ''' list fills asynchronously, so Until polls up to ten seconds for the expected count before
    ''' the contents are compared.
    ''' </summary>
    <Fact>
    Public Sub Faults_ListActiveOccurredAndHistoricalFaults_WithDescriptionAndFreezeFrame()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   App.Main.faults.PerformClick()
                   Dim f = Shown(Of frmHrdFlt)()
                   f.Button1.PerformClick()
                   Assert.True(Until(Function() f.lbHardFaults.Items.Count = 1, 10000))
                   Assert.Equal(" 44 - EMM fault code 44", f.lbHardFaults.Items(0))
                   ' A selected fault does not hold the list: 44 clearing as 45 sets shows 45.
                   Dim active = Served(118, 32)
                   Try
                       ' Selecting the entry first is the point of the check: the refresh must
                       ' still replace the list while an item is selected.
                       f.lbHardFaults.SelectedIndex = 0
                       ' Only the byte at offset 5 becomes &H10 and the other 31 bytes are kept,
                       ' so the new list comes from that byte alone.
                       Serve(118, active.Select(Function(b, i) If(i = 5, CByte(&H10), b)).ToArray())
                       Assert.True(Until(Function() f.lbHardFaults.Items.Cast(Of String).SequenceEqual({" 45 - EMM fault code 45"}), 10000))
                   Finally
                       Serve(118, active)
                   End Try
                   f.Button2.PerformClick()
                   Assert.True(Until(Function() f.lbOccurredFaults.Items.Count = 3, 10000))
                   Assert.Equal({"44 - EMM fault code 44", "2 - Excessive knock detected", "61 - EMM fault code 61"}, f.lbOccurredFaults.Items.Cast(Of String))
                   ' Selecting the second occurred fault makes the form load its details. They
                   ' arrive asynchronously, which is why the first-instance text is awaited.
                   f.lbOccurredFaults.SelectedIndex = 1
                   Assert.True(Until(Function() f.firstInstanceOccurredValue.Text = "First Instance (HHH:mmm):  150:12", 10000))
                   Assert.Equal("Excessive knock detected.", f.OccurredInformationValue.Text)
                   ' The freeze frame is the grid's first row. Each cell goes through CDbl so it
                   ' compares with the eleven scaled values whatever type the cell holds.
                   Assert.Equal({5480, 98, 100.5, 27, 82, 81, 44, 18, 13, 49.5, 12.25}, f.msgDataOccurred.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) CDbl(c.Value)))
                   f.Button3.PerformClick()
                   Assert.True(Until(Function() f.lbHistoricFaults.Items.Count = 2, 10000))
                   Assert.Equal({"44 - EMM fault code 44", "26 - EMM fault code 26"}, f.lbHistoricFaults.Items.Cast(Of String))
               End Sub)
    End Sub

    <Fact>
    Public Sub ClearOccurredFaults_IsRefusedWhileTheEngineTurns_AndDoneAtRest()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   App.Main.faults.PerformClick()
                   Dim f = Shown(Of frmHrdFlt)()
                   ' Object 93 is saved because a successful clear empties the occurred-fault
                   ' record.
                   Dim occurred = Served(93, 54)
                   Try
                       f.Button2.PerformClick()
                       Assert.True(Until(Function() f.lbOccurredFaults.Items.Count = 3, 10000))
                       ' The running speed is set before the click, so the refusal can only come
                       ' from the engine-speed check.
                       Serve(42, Running)
                       ' Emptying the captured dialogs means the Contains check below sees only
                       ' messages raised by this click.
                       Ui.Dialogs.Clear()
                       f.btnClearFaults.PerformClick()
                       Assert.True(Until(Function() String.Join(vbLf, Ui.Dialogs).Contains("The engine is running"), 10000))
                       ' Half a second gives a late clear time to show up before the list is
                       ' asserted to still hold three faults.
                       Ui.Wait(500)
                       Assert.Equal(3, f.lbOccurredFaults.Items.Count)
                       Serve(42, AtRest)
                       f.btnClearFaults.PerformClick()
                       Assert.True(Until(Function() f.lbOccurredFaults.Items.Count = 0, 10000))
                   Finally
                       ' Both objects are restored even if an assertion failed midway, leaving the
                       ' engine at rest and the faults in place.
                       Serve(42, AtRest) : Serve(93, occurred)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub EmmStoredFaults_ForTheReport_NormalAndInhibitedViews()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   ' Read as the report reads them, with no poll running in between.
                   App.Main.tmrPoll.Enabled = False
                   ' The form is created directly, not opened from a menu. It is filled by calling
                   ' RefreshFaultCodes and disposed in Finally, which also turns polling back on.
                   Dim stored As New frmStorFlt2 With {.Tag = 1}
                   Try
                       stored.RefreshFaultCodes()
                       ' StartsWith is used because the normal view continues past the
                       ' freeze-frame values checked here.
                       Assert.StartsWith("  44 |     3 |  212:05 |  286:41 | EMM fault code 44RPM = 3250,  TPS% = 60,  Baro kPa = 101,", stored.txtStoredFaults.Text)
                       ' With chkHidden checked, the same call gives the shorter view: one line
                       ' per stored fault, each ending in vbCrLf, compared as a whole.
                       stored.chkHidden.Checked = True
                       stored.RefreshFaultCodes()
                       Assert.Equal("  44 |     3 |     286 | EMM fault code 44" & vbCrLf & "  26 |     1 |      96 | EMM fault code 26" & vbCrLf, stored.txtStoredFaults.Text)
                   Finally
                       stored.Dispose()
                       App.Main.tmrPoll.Enabled = True
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ShowAllProfiles_OpensTheFourProfiles_DrawnFromTheEmmBins()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   App.Main.ShowAllProfilesToolStripMenuItem.PerformClick()
                   Dim rpm = Shown(Of frmRPMProf)(), eng = Shown(Of frmEngProfile)(), emmTemp = Shown(Of frmEMMProf)(), knock = Shown(Of frmKnockProfile)()
                   ' The four forms load separately, so the test waits until one text box on each
                   ' is filled.
                   Assert.True(Until(Function() {rpm.txtMax, eng.txtMaxStbd, emmTemp.txtMax, knock.txtTime}.All(Function(t) t.Text <> ""), 10000))
                   Assert.Equal({"259 : 30 : 00", "281 : 41 : 40", "287 : 06 : 40", "0 : 19 : 35"}, {rpm.txtTime.Text, eng.txtTime.Text, emmTemp.txtTime.Text, knock.txtTime.Text})
                   ' Each index picks one bin from a chart, and both series of the engine profile
                   ' are read at point 4. The 13.0 literal makes the array Double, so the
                   ' integer-looking values compare as doubles.
                   Assert.Equal({13.0, 30, 29, 35, 35}, {rpm.chtProfile.Series(0).Points(3).YValues(0), eng.chtProf.Series(0).Points(4).YValues(0), eng.chtProf.Series(1).Points(4).YValues(0), emmTemp.chtProfile.Series(0).Points(3).YValues(0), knock.chtProfile.Series(0).Points(3).YValues(0)})
                   Assert.Equal({"5900", "74.0", "72.0", "44.0"}, {rpm.txtMax.Text, eng.txtMaxPort.Text, eng.txtMaxStbd.Text, emmTemp.txtMax.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub ClearProfile_IsOffWhileTheEngineTurns_AndEmptiesTheBinsAtRest()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   App.Main.emmtemp.PerformClick()
                   Dim emmTemp = Shown(Of frmEMMProf)()
                   ' Objects 99 (32 bytes) and 100 (16 bytes) are saved because the clear empties
                   ' them.
                   Dim bins = {Served(99, 32), Served(100, 16)}
                   Try
                       ' A change of display type redraws at once.
                       Serve(42, Running) : emmTemp.OptDisplayMode_1.PerformClick()
                       Assert.True(Until(Function() Not emmTemp.cmdClrProf.Enabled, 10000))
                       ' Switching back to mode 0 after writing AtRest forces the redraw that
                       ' re-enables the clear button, without waiting for a poll.
                       Serve(42, AtRest) : emmTemp.OptDisplayMode_0.PerformClick()
                       Assert.True(Until(Function() emmTemp.cmdClrProf.Enabled, 10000))
                       emmTemp.cmdClrProf.PerformClick()
                       ' A time of zero shows that the bins were emptied, not merely redrawn.
                       Assert.True(Until(Function() emmTemp.txtTime.Text = "0 : 00 : 00", 10000))
                   Finally
                       Serve(42, AtRest) : Serve(99, bins(0)) : Serve(100, bins(1))
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub KnockBars_ShowEachCylindersLevel_ColouredByItsThreshold()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   App.Main.knock.PerformClick()
                   Dim k = Shown(Of frmOBKnock)()
                   ' txtRefLvl_5 is the last reference level to fill, so the bars are read only
                   ' after it has a value.
                   Assert.True(Until(Function() k.txtRefLvl_5.Text <> "", 10000))
                   Dim bars = {k.ARProgBar_0, k.ARProgBar_1, k.ARProgBar_2, k.ARProgBar_3, k.ARProgBar_4, k.ARProgBar_5}
                   Assert.Equal({24, 16, 36, 20, 12, 28}, bars.Select(Function(b) b.Value))
                   ' Colour does not follow the value alone: bar 2 at 36 is yellow while bar 5 at
                   ' 28 is orange-red. Each cylinder is therefore judged against its own
                   ' threshold.
                   Assert.Equal({Color.Green, Color.Green, Color.Yellow, Color.Green, Color.Green, Color.OrangeRed}, bars.Select(Function(b) b.ForeColor))
                   Assert.Equal("830", k.txtRefLvl_2.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ShiftAndThrottle_ShowsShiftThrottleAndFaultRecords_AndClearsTheRecords()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   Dim s = ShiftAndThrottle()
                   ' Both 42-byte records are saved because clearing overwrites them.
                   Dim records = {Served(291, 42), Served(292, 42)}
                   Try
                       Assert.True(Until(Function() s.flxFaults.Visible AndAlso s.txtDriveCurrent.Text <> "", 10000))
                       Assert.Equal({"NEUTRAL", "50.0", "3.5", "3.2", "2.5", "Standard Rotation"}, {s.txtReqShtPos.Text, s.txtShtPos.Text, s.txtSetpoint.Text, s.txtThrPos.Text, s.txtDriveCurrent.Text, s.cmdSetRotation.Text})
                       Assert.Equal(Color.Green, s.txtShtPos.BackColor)
                       ' Reads column 1 of rows 0, 1, 5 and 21 only, as strings.
                       Assert.Equal({"155", "286:12:40", "1850", "12.5"}, {0, 1, 5, 21}.Select(Function(r) CStr(s.flxFaults.Rows(r).Cells(1).Value)))
                       s.cmdClear_Faults.PerformClick()
                       Assert.True(Until(Function() Not s.flxFaults.Visible, 10000))
                       ' Only the first byte of object 291 is checked after the clear.
                       Assert.Equal(&HFF, Served(291, 1)(0))
                   Finally
                       Serve(291, records(0)) : Serve(292, records(1))
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub GearcaseRotation_AMismatchWithTheModelIsSetToTheModelsRotation()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   ' Written before the screen opens, so its first read already sees the mismatch.
                   Serve(190, {&H55, &HAA})      'counter rotation, on a standard-rotation model
                   Dim s = ShiftAndThrottle()
                   Try
                       Assert.True(Until(Function() s.cmdSetRotation.Text = "MISMATCH", 10000))
                       ' Calibration stays disabled while the rotation does not match.
                       Assert.False(s.cmdCalibrate.Enabled)
                       s.cmdSetRotation.PerformClick()
                       ' The click writes the model's rotation as &HFF in both bytes of object
                       ' 190. Until polls the simulated memory for that result.
                       Assert.True(Until(Function() Served(190, 2).All(Function(b) b = &HFF), 10000))
                   Finally
                       Serve(190, {&HFF, &HFF})
                       s.Close()
                       ' The session is opened again after the screen closes, so later tests do
                       ' not start from this test's session.
                       App.OpenSession(App.EMM)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub PowerSteering_ShowsTheIpsLiveData()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   App.Main.IPS.PerformClick()
                   Dim ips = Shown(Of frmIPS)()
                   Assert.True(Until(Function() ips.txtParam_6.Text <> "", 10000))
                   ' Fields are read in the listed order, not by suffix: _7 comes between _1 and
                   ' _2, and _8 is not read.
                   Assert.Equal({"125", "132", "4", "6", "30", "38", "0", "0.000", "1520", "2210"}, {ips.txtParam_0, ips.txtParam_1, ips.txtParam_7, ips.txtParam_2, ips.txtParam_3, ips.txtParam_4, ips.txtParam_5, ips.txtParam_6, ips.txtParam_9, ips.txtParam_10}.Select(Function(t) t.Text))
               End Sub)
    End Sub
End Class
