Imports System.Drawing
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.PowerPacks
Imports PritaNia
Imports PritaNia.VCIWRAPPERLib

''' <summary>
''' Control-head and MCM screens: monitors, information, faults, configuration, fluid levels and
''' MCM tests. What a screen shows is checked against the [Control head] and [MCM] blocks of
''' stubs/devices.txt through the program's scaling; what it writes is read back from the simulated
''' module, and put back as it was.
''' </summary>
Public Class ChMcmScreensTests
    ''' <summary>
    ''' Picks the control head's simulated node by its bus address &amp;H20, the same hex value as
    ''' App.ControlHead "20". First throws when no node on the simulated bus has that address.
    ''' </summary>
    Private Shared ReadOnly Property Ch As SimNode
        Get
            Return SimBus.Nodes.First(Function(n) n.Address = &H20)
        End Get
    End Property

    ''' <summary>
    ''' The same lookup for the MCM at &amp;H30, matching App.MCM "30".
    ''' </summary>
    Private Shared ReadOnly Property Mcm As SimNode
        Get
            Return SimBus.Nodes.First(Function(n) n.Address = &H30)
        End Get
    End Property

    ''' <summary>
    ''' Reads count consecutive bytes, one ReadByte each, starting at address. The tests use it to
    ''' compare a table with a screen, or to keep a record and write it back later. For example,
    ''' count 26 from TableAddress(3, 0) gives offsets 0 to 25 of table 3.
    ''' </summary>
    Private Shared Function Bytes(node As SimNode, address As Long, count As Integer) As Byte()
        Return Enumerable.Range(0, count).Select(Function(i) node.ReadByte(address + i)).ToArray
    End Function

    ' Opens a session and a screen with its toolbar button, and lets the polls fill it.
    Private Shared Function Open(Of T As Form)(device As String, item As ToolStripItem) As T
        ' OpenSession exits at once when this device's session is already open, so several Opens
        ' on one device share a session.
        App.OpenSession(device)
        Ui.Wait(500)
        item.PerformClick()
        Ui.Wait(1500)
        ' Last returns the newest window of type T. When a second screen of the same type is
        ' opened, as in the Information test, this returns the window just opened and not the
        ' earlier one.
        Return Application.OpenForms.OfType(Of T).Last
    End Function

    ' Closes the windows, as the next poll does for a window that asks to close while polled.
    Private Shared Sub Done(ParamArray forms As Form())
        For Each f In forms
            f.Close()
        Next
        ' Close alone is not enough here, because the close takes effect at the next poll. The
        ' assertion therefore waits until every form given has been disposed, and it fails if any
        ' of them stays open.
        Assert.True(Until(Function() forms.All(Function(f) f.IsDisposed)))
    End Sub

    ''' <summary>
    ''' Only a solid fill counts as lit; any other FillStyle is read as dark.
    ''' </summary>
    Private Shared Function Lit(shape As OvalShape) As Boolean
        Return shape.FillStyle = FillStyle.Solid
    End Function

    <Fact>
    Public Sub ChMonitor_SingleHeadLayout_LightsTheShapesFromTheStatusTable()
        Ui.Run(Sub()
                   Dim m = Open(Of frmCH_Monitor)(App.ControlHead, App.Main.monitor)
                   ' part number 5008401: single head, no panel buttons; table 3, 1 = off
                   Dim status = Bytes(Ch, Ch.TableAddress(3, 0), 26)
                   ' With no panel buttons for this part number, only the head's own button frame
                   ' shows.
                   Assert.Equal({True, False}, {m.fraCHButtons.Visible, m.fraPanelButtons.Visible})
                   ' The expected lights are worked out from the status table rather than written
                   ' in. Byte 4 drives shpKey_0, byte 3 drives shpKey_1, bytes 24 and 23 drive the
                   ' two shift shapes, and byte 2 drives shpPower_4. Each shape must be lit
                   ' exactly when its byte is not 1.
                   Assert.Equal({status(4) <> 1, status(3) <> 1, status(24) <> 1, status(23) <> 1, status(2) <> 1},
                                {Lit(m.shpKey_0), Lit(m.shpKey_1), Lit(m.shpCHshift_1), Lit(m.shpCHshift_0), Lit(m.shpPower_4)})
                   ' This pins the data itself. If every status byte were 1, every shape would be
                   ' dark and the previous check would still pass; this assertion rules that out.
                   Assert.True(Lit(m.shpKey_0) And Lit(m.shpCHshift_1))
                   Done(m)
               End Sub)
    End Sub

    <Fact>
    Public Sub McmMonitor_ShowsTimesSensorsAndSwitches()
        Ui.Run(Sub()
                   Dim m = Open(Of frmMCM_Monitor)(App.MCM, App.Main.monitor)
                   ' objects 94/95, 104/105, 51-54, 55 in tenths, 67 / 51.2; lever 0 = NEUT, key On
                   Assert.Equal({"287:41:17", "1304:12:03", "512", "498", "2047", "1985", "0.0", "12.5"}, m.txtParam.Select(Function(t) t.Text))
                   ' Lever value 0 lights only the middle gear shape, shpGpos_1. Key On lights
                   ' shpKey_0 and leaves shpKey_1 dark.
                   Assert.Equal({False, True, False, True, False}, {Lit(m.shpGpos_0), Lit(m.shpGpos_1), Lit(m.shpGpos_2), Lit(m.shpKey_0), Lit(m.shpKey_1)})
                   Done(m)
               End Sub)
    End Sub

    <Fact>
    Public Sub Information_ShowsTheHeadAndMcmIdentity_WithTheModuleIdDecoded()
        Ui.Run(Sub()
                   ' module ID 0F BC 4D 21: year 2014, day 77, sequence 33
                   Dim i = Open(Of frmCH_Information)(App.ControlHead, App.Main.info)
                   ' The ID text is the four bytes 0F BC 4D 21 run together in hex, with the
                   ' leading zero dropped.
                   Assert.Equal({"Control Head Information", "5008401-03", "5008401", "FBC4D21", "2014", "77", "33"},
                                {i.Text, i.txtInfo0.Text, i.txtInfo6.Text, i.txtInfo10.Text, i.txtYear.Text, i.txtDay.Text, i.txtSequence.Text})
                   ' 0F BB 34 11: 2013, day 308, 17
                   i = Open(Of frmCH_Information)(App.MCM, App.Main.info)
                   ' The title follows the session's device, "MCM Information" here, so the same
                   ' form type serves both modules.
                   Assert.Equal({"MCM Information", "587237", "2013", "308", "17"},
                                {i.Text, i.txtInfo6.Text, i.txtYear.Text, i.txtDay.Text, i.txtSequence.Text})
                   Done(i)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChFaults_ListTheFaultLogOfTable20()
        Ui.Run(Sub()
                   Dim f = Open(Of frmCH_Faults)(App.ControlHead, App.Main.faults)
                   ' Each grid row is flattened into its cell values joined by single blanks. The
                   ' expected strings therefore list the columns in grid order, and exactly two
                   ' strings means exactly two log entries are shown.
                   Dim rows = f.flexFaults.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))).ToList
                   Assert.Equal({"12 Active Lever sensor A 3 140 22 31 12.6 0 15 F 152",
                                 "7 Inactive CAN bus timeout 1 88 9 12 11.8 1 0 N 88"}, rows)
                   Done(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub McmFaults_ShowTheActiveFault_AndTheStoredRecordAtFD000()
        Ui.Run(Sub()
                   Dim h = Open(Of frmHrdFlt)(App.MCM, App.Main.faults)
                   ' Opening the MCM faults also opens a frmStorFlt2 window beside frmHrdFlt. Open
                   ' returns only T, so that second window is looked up here.
                   Dim s = Application.OpenForms.OfType(Of frmStorFlt2).First
                   ' object 118, bit 6 of byte 0
                   Assert.Equal(" 7 - " & modCode.FaultCode(7), h.lbHardFaults.Items(0))
                   ' The stored records are filled later than the hard faults, so the test waits
                   ' for the grid before reading any cell.
                   Assert.True(Until(Function() s.msgData.Rows.Count > 0))
                   ' key cycle (object 66), last cycle, count; MCM and engine time, +5 Ref, 640 / 51.2, TPS A, 455 / 10, gear
                   Assert.Equal("7 - " & modCode.FaultCode(7), s.imgcboFaults.Text)
                   Assert.Equal({"1287", "1280", "2"}, s.msgFaults.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))
                   ' Only columns 0 to 4, 8 and 9 are checked. Here 12.5 is 640 / 51.2 and 45.5 is
                   ' 455 / 10.
                   Assert.Equal({"1304:02:03", "287:01:17", "PASS", "12.5", "512", "45.5", "N"},
                                {0, 1, 2, 3, 4, 8, 9}.Select(Function(c) CStr(s.msgData.Rows(0).Cells(c).Value)))
                   Done(h, s)
               End Sub)
    End Sub

    <Fact>
    Public Sub McmStoredFaults_Clear_SendsActionCode2_AndTheListEmpties()
        Ui.Run(Sub()
                   Dim h = Open(Of frmHrdFlt)(App.MCM, App.Main.faults)
                   Dim s = Application.OpenForms.OfType(Of frmStorFlt2).First
                   ' The 56-byte record at &HFD000 is kept before the clear and written back at
                   ' the end. This leaves the simulated MCM as the other tests expect to find it.
                   Dim saved = Bytes(Mcm, &HFD000, 56)
                   Assert.True(Until(Function() s.cmdClrStored.Visible))
                   s.cmdClrStored.PerformClick()
                   Assert.True(Until(Function() Not s.imgcboFaults.Visible))
                   ' After the clear, the test expects 255 in the record's first byte.
                   Assert.Equal(255, Mcm.ReadByte(&HFD000))
                   Mcm.WriteBytes(&HFD000, saved)
                   Done(h, s)
               End Sub)
    End Sub

    <Fact>
    Public Sub McmTests_AButtonStartsAndStopsItsTest_AndTheOpenWindowIsReused()
        Ui.Run(Sub()
                   Dim t = Open(Of frmMCMTests)(App.MCM, App.Main.tests)
                   App.Main.tests.PerformClick()
                   ' A second click on the toolbar button while the window is open must reuse it:
                   ' exactly one frmMCMTests may exist.
                   Assert.Single(Application.OpenForms.OfType(Of frmMCMTests))
                   t.cmdTest_2.PerformClick()
                   Assert.True(Until(Function() t.cmdTest_2.BackColor = Color.Yellow))
                   ' While the test runs, the status bar shows two resource strings run together.
                   Assert.Equal(Global.PritaNia.My.Resources.Snipe_Diagnostics._722 & Global.PritaNia.My.Resources.Snipe_Diagnostics._711, App.Main.sbStatusBar.Items(0).Text)
                   t.cmdTest_2.PerformClick()
                   Assert.True(Until(Function() t.cmdTest_2.BackColor = SystemColors.Control))
                   Done(t)
               End Sub)
    End Sub

    <Fact>
    Public Sub McmTests_ThePolledRpm_DisablesTheTestsWhileTheEngineRuns()
        Ui.Run(Sub()
                   Dim t = Open(Of frmMCMTests)(App.MCM, App.Main.tests)
                   Assert.True(t.fraTest.Enabled)
                   ' Object 42 is the polled RPM. Any nonzero pair must disable the test frame
                   ' once a poll reads it, and {0, 0} both re-enables the frame and leaves the
                   ' simulated value at rest again.
                   Mcm.WriteBytes(Mcm.ObjectAddress(42), {3, 232})
                   Assert.True(Until(Function() Not t.fraTest.Enabled))
                   Mcm.WriteBytes(Mcm.ObjectAddress(42), {0, 0})
                   Assert.True(Until(Function() t.fraTest.Enabled))
                   Done(t)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChConfig_ShowsTable14_AndSaveWritesTheChangeToTheHead()
        Ui.Run(Sub()
                   Dim c = Open(Of frmCH_Config)(App.ControlHead, App.Main.can)
                   ' version 12, instance 0, source 0, scaling 50, station protect 1, lamp 7
                   Assert.Equal({"12", "Main", "Lever", "50", "Active", "7"},
                                {c.txtParam0.Text, c.lstParam0.Text, c.lstParam1.Text, c.txtParam1.Text, c.lstParam2.Text, c.lstParam3.Text})
                   ' neutral throttle scaling is for Engineering level only
                   Assert.False(c.txtParam1.Enabled)
                   ' The lamp setting sits at byte 5 of table 14, so index 3 is later expected to
                   ' read back as 3.
                   c.lstParam3.SelectedIndex = 3
                   c.cmdCommit.PerformClick()
                   ' the head is disconnected after the write, and the window closes
                   Assert.True(Until(Function() c.IsDisposed))
                   Assert.Equal(3, Ch.ReadByte(Ch.TableAddress(14, 5)))
                   ' No Done call follows, since the commit already closed the window. Byte 5 is
                   ' put back to 7, the value shown at the start.
                   Ch.WriteByte(Ch.TableAddress(14, 5), 7)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChConfig_LeverCalibration_StepsThroughTheHeadsLedsToTheEnd()
        Ui.Run(Sub()
                   Dim c = Open(Of frmCH_Config)(App.ControlHead, App.Main.can)
                   c.cmdInitCal.PerformClick()
                   ' action 32 lights the Neutral LED only (table 3 bytes 23-25)
                   Assert.True(Until(Function() c.txtInstruct.Text.StartsWith("NEUTRAL LED")))
                   ' The three LED shapes are read in order, and only the middle one is green.
                   Assert.Equal({SystemColors.Control, Color.Green, SystemColors.Control}, c.shpLED.Select(Function(s) s.FillColor))
                   ' The dialog list is cleared here, so the final Assert.Empty sees only dialogs
                   ' raised during the steps.
                   Ui.Dialogs.Clear()
                   ' each Set Position (action 33) takes the position and lights the next one
                   For Each position In {"FWD/NEUTRAL LED", "FWD LED", "REV/NEUTRAL LED", "REV LED"}
                       c.cmdSet.PerformClick()
                       Assert.True(Until(Function() c.txtInstruct.Text.StartsWith(position)), position)
                       ' Each step waits for the next instruction and also for cmdSet to be
                       ' enabled again. Without that wait, the next PerformClick could land while
                       ' the button is still disabled.
                       Assert.True(Until(Function() c.cmdSet.Enabled))
                   Next
                   ' the steps write the cal override (table 2) and pulse (table 1) at index 7
                   Assert.Equal({1, 0}, {Ch.ReadByte(Ch.TableAddress(2, 7)), Ch.ReadByte(Ch.TableAddress(1, 7))})
                   ' The fifth Set, after the four positions, ends the procedure.
                   c.cmdSet.PerformClick()
                   Assert.True(Until(Function() c.txtInstruct.Text.EndsWith("Calibration procedure complete")))
                   ' the override is removed, and the head shows its gear position again
                   Assert.Equal(0, Ch.ReadByte(Ch.TableAddress(2, 7)))
                   ' Bytes 23 to 25 of table 3 go back to 1, 2, 1, no longer the neutral-only
                   ' pattern set by action 32.
                   Assert.Equal(New Byte() {1, 2, 1}, Bytes(Ch, Ch.TableAddress(3, 23), 3))
                   Assert.Empty(Ui.Dialogs)
                   Done(c)
               End Sub)
    End Sub

    <Fact>
    Public Sub McmConfig_Calibration_ShowsEachLeverPosition_ThenSuccess()
        Ui.Run(Sub()
                   Dim c = Open(Of frmMCM_Config)(App.MCM, App.Main.can)
                   ' object 72: 1 = successful
                   Assert.Equal("Calibration successful", c.lblCalStatus.Text)
                   Dim shown As New List(Of String)
                   ' Every text the label takes is recorded, marked when the position picture is
                   ' visible. This lets the whole sequence of statuses be compared, not just the
                   ' last one.
                   AddHandler c.lblCalStatus.TextChanged, Sub() shown.Add(c.lblCalStatus.Text & If(c.imgCalPos.Visible, " (picture)", ""))
                   c.cmdInitCal.PerformClick()
                   ' action 130 starts the status at 10 (first lever position); each poll finds the next
                   Assert.True(Until(Function() shown.Count = 2, 15000))
                   Assert.Equal({"Move throttle lever to indicated position and press trim button (picture)", "Calibration successful"}, shown)
                   ' After success the calibration can be started again.
                   Assert.True(c.cmdInitCal.Enabled)
                   Done(c)
               End Sub)
    End Sub

    <Fact>
    Public Sub FluidLevels_ShowTheTanks_AndSaveDefaultAndCalibrationReachTheHead()
        Ui.Run(Sub()
                   ' Table 16 offsets 0 to 120 are kept. They cover both ranges the test writes
                   ' (32 to 35 and 91 to 100) and are written back at the end.
                   Dim saved = Bytes(Ch, Ch.TableAddress(16, 0), 121)
                   App.OpenSession(App.ControlHead)
                   ' The session is opened first, so the menu item's availability is checked with
                   ' the head connected.
                   Assert.True(App.Main.mnuDisplay23.Available)
                   Dim f = Open(Of frmFluidLevels)(App.ControlHead, App.Main.mnuDisplay23)
                   ' tank 0: fuel, 1890 / 10 l = 49.9 gal, low alarm armed at 15 %, high off at 90 %, 3 points; level 12928 / 256
                   Assert.Equal({"49.9", "15", "90", "50.5"}, {f.txtCapacity_0.Text, f.txtLoLvl_0.Text, f.txtHiLvl_0.Text, f.Text1_0.Text})
                   Assert.True(f.optType_0.Checked And f.optLoArm_1.Checked And f.optHiArm_0.Checked And f.optNumPts_1.Checked)
                   ' 20 gal = 75.7 l, 760 tenths, at offset 1 + 30
                   f.txtCapacity_1.Text = "20"
                   f.cmdSaveConfig_1.PerformClick()
                   Assert.True(Until(Function() Not f.cmdSaveConfig_1.Enabled))
                   ' The value 760 is 2 × 256 + 248, so it lands as 0, 0, 2, 248 in four bytes
                   ' with the high byte first.
                   Assert.Equal(New Byte() {0, 0, 2, 248}, Bytes(Ch, Ch.TableAddress(16, 32), 4))
                   ' default: alarm type 4, no capacity, high level 124, 2 points
                   f.cmdDefault_3.PerformClick()
                   Assert.True(Until(Function() f.txtHiLvl_3.Text = "124"))
                   ' The default writes ten bytes at offset 91, one block for that tank.
                   Assert.Equal(New Byte() {4, 0, 0, 0, 0, 0, 0, 0, 124, 2}, Bytes(Ch, Ch.TableAddress(16, 91), 10))
                   ' a saved tank can be calibrated: action 34
                   f.optCalPts_9.Checked = True
                   f.cmdSetLevel_1.PerformClick()
                   ' The Set Level button disables once the calibration has been sent.
                   Assert.True(Until(Function() Not f.cmdSetLevel_1.Enabled))
                   Ch.WriteBytes(Ch.TableAddress(16, 0), saved)
                   Done(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub FluidLevels_AnAlarmChoiceMarksOnlyItsTankUnsaved_AndTheFirstCloseCloses()
        Ui.Run(Sub()
                   Dim f = Open(Of frmFluidLevels)(App.ControlHead, App.Main.Fluids)
                   f.optLoArm_5.Checked = True
                   ' Only cmdSaveConfig_2 becomes enabled, so the changed low-alarm option belongs
                   ' to that tank, and tank 0 stays saved.
                   Assert.Equal({False, True}, {f.cmdSaveConfig_0.Enabled, f.cmdSaveConfig_2.Enabled})
                   f.Close()
                   ' The form is disposed right after Close, with no wait and no second close,
                   ' even though a change is unsaved.
                   Assert.True(f.IsDisposed)
               End Sub)
    End Sub
End Class
