''' <summary>
''' Runs the engine test panel: clicks on the test buttons and toggle buttons only set the button's
''' Tag to 1, and Poll later finds those marks and calls the same click routine again to do the
''' work. cmdTest_Click starts a test through InitActionCode and records it in three places:
''' intTestNum, blnTestFinished and a yellow back colour. Poll, Static_Dynamic and FormClosing read
''' that record to stop or protect the running test. On each pass Poll also shows RPM and governor
''' load from ffrmConnect.oPARAMS and calls Static_Dynamic to switch between the engine-stopped and
''' engine-running button sets. SetUpTests runs once, on the first Poll, to pick the buttons and
''' panels the connected engine gets, and SizeChanged scales every control from a 681 by 646 design
''' size.
''' </summary>
Public Class frmTests

    ''' <summary>
    ''' Slot n holds cmdTest_n, from 0 to 40, and the slot number is the test number everywhere: 0
    ''' to 5 and 6 to 11 are the two per-cylinder columns, and 37 and 38 are the tests that stop on
    ''' a timer.
    ''' </summary>
    Dim cmdTest() As Button
    ''' <summary>
    ''' Last mode that Static_Dynamic applied, where 0 means engine stopped and 1 means running; New
    ''' sets it to -1 so the first call always applies a full button set.
    ''' </summary>
    Dim Prev_Mode As Integer
    ''' <summary>
    ''' Poll sets this True during a pass, and FormClosing cancels any close that arrives while it
    ''' is True.
    ''' </summary>
    Public blnActive As Boolean
    Dim cntl As Control
    Dim IDENT As cIdentity
    ''' <summary>
    ''' False while a test started by cmdTest_Click is running; New sets it True, and FormClosing
    ''' refuses to close the form while it is False.
    ''' </summary>
    Public blnTestFinished As Boolean
    ''' <summary>
    ''' Slot of the running test, or -1 after a stop; cmdTest_Click compares it with the clicked
    ''' slot to tell a stop request from an attempt to start a second test.
    ''' </summary>
    Public intTestNum As Integer
    ''' <summary>
    ''' Makes SetUpTests wait for the first Poll pass instead of running in New.
    ''' </summary>
    Dim FirstTime As Boolean
    ''' <summary>
    ''' Value of Timer() in seconds when test 37 or 38 started; Poll stops either test once more
    ''' than five seconds have passed.
    ''' </summary>
    Dim sngTime As Single
    Dim remoteOilerToolTip As System.Windows.Forms.ToolTip
    Dim txtTest() As TextBox
    Dim fraTest() As Panel
    Dim cmdTest_Ind() As Button
    ''' <summary>
    ''' Fonts in use after the latest resize; fntScaledSmall is four points smaller than fntScaled
    ''' and never below 1.
    ''' </summary>
    Private fntScaled As System.Drawing.Font
    Private fntScaledSmall As System.Drawing.Font

    ''' <summary>
    ''' A pass does nothing while the form is minimized or its Tag is "1", which FormClosing sets.
    ''' Otherwise the pass runs the queued clicks, shows the live readings, applies the mode, and
    ''' ends timed tests and test 23 when the device reports it is done.
    ''' </summary>
    Sub Poll()
        Dim cntl As Control
        Dim cntltype As String
        Dim i As Integer
        Dim ByteArray() As Byte
        Dim Result As Byte
        blnActive = False
        If Not Tag = "1" And Not Me.WindowState = FormWindowState.Minimized Then
            blnActive = True
            ' SetUpTests runs once, on the first pass that gets past the minimized and closing
            ' checks.
            If FirstTime Then
                SetUpTests()
                FirstTime = False
            End If
            'check controls for buttons or fields
            For Each cntl In Me.Controls
                cntltype = TypeName(cntl)
                Select Case cntltype
                    Case "CommandButton"
                        If cntl.Tag = 1 Then
                            DirectCast(cntl, Button).PerformClick()
                        End If
                End Select
            Next
            ' A Tag of 1 on the kill button means a stop request is queued, so calling its handler
            ' now performs stopEngine.
            If KillBTN.Tag = 1 Then KillBTN_Click(KillBTN, New System.EventArgs)
            ' Runs every click queued since the last pass.
            For i = 0 To UBound(cmdTest)
                If Not cmdTest(i) Is Nothing Then
                    ' Because Tag is already 1 here, cmdTest_Click skips its queueing branch and
                    ' performs the action, and every later exit from that routine sets Tag back to
                    ' 0.
                    If cmdTest(i).Tag = 1 Then
                        cmdTest_Click((i))
                    End If
                End If
            Next
            ' The two toggle buttons use the same queue: a Tag of 1 makes cmdTest_Ind_Click apply
            ' the toggle and then clear the Tag.
            For i = 0 To UBound(cmdTest_Ind)
                If Not cmdTest_Ind(i) Is Nothing Then
                    If cmdTest_Ind(i).Tag = 1 Then
                        cmdTest_Ind_Click(i)
                    End If
                End If
            Next
            txtTest(0).Text = ffrmConnect.oPARAMS.rpm
            ' "ERR" means the RPM read failed, so the pass ends before the mode changes or
            ' anything else is read.
            If txtTest(0).Text = "ERR" Then blnActive = False : Exit Sub
            ' Val reads the shown text, and only RPM above 1 counts as running: "0" or "1" selects
            ' mode 0 and "650" selects mode 1.
            If Val(txtTest(0).Text) > 1 Then
                Static_Dynamic(1)
            Else
                Static_Dynamic(0)
            End If
            ' Governor load is shown as read; "ERR" ends the pass just as a failed RPM read does.
            txtTest(1).Text = ffrmConnect.oPARAMS.Gov_Load
            If txtTest(1).Text = "ERR" Then blnActive = False : Exit Sub
            ' The caption names the action a click would take: "No" shows a red Enable button, and
            ' any other value shows a green Disable button.
            If ffrmConnect.oPARAMS.SAFE_Enable = "No" Then
                cmdTest_Ind(0).Text = "Enable S.A.F.E."
                cmdTest_Ind(0).BackColor = Color.Red
            Else
                cmdTest_Ind(0).Text = "Disable S.A.F.E."
                cmdTest_Ind(0).BackColor = Color.Green
            End If
            ' Status 0 or 1 sets the caption that cmdTest_Ind_Click reads back later; any other
            ' value shows ERR and ends the pass.
            Select Case ffrmConnect.oPARAMS.Idle_Controller_Status
                Case 0
                    cmdTest_Ind(1).Text = "Enable"
                    cmdTest_Ind(1).BackColor = Color.Red
                Case 1
                    cmdTest_Ind(1).Text = "Disable"
                    cmdTest_Ind(1).BackColor = Color.Green
                Case Else
                    cmdTest_Ind(1).Text = "ERR"
                    cmdTest_Ind(1).BackColor = SystemColors.Window
                    blnActive = False : Exit Sub
            End Select
            ' Timer() counts seconds since midnight, and the second check handles a start just
            ' before midnight. A start at 100.0 is stopped on the first pass after 105.0. A start
            ' at 86398 with Timer now at 2 is stopped at once, because 2 < 86398.
            If cmdTest(37).BackColor = Color.Yellow Or cmdTest(38).BackColor = Color.Yellow Then
                If Timer() - sngTime > 5 Or Timer() < sngTime Then
                    Result = InitActionCode(0, False, True, False)
                    ' If the stop call does not return 1, the button stays yellow and the next
                    ' pass tries the stop again.
                    If Result <> 1 Then Exit Sub
                    blnTestFinished = True
                    cmdTest(37).BackColor = SystemColors.Control
                    cmdTest(38).BackColor = SystemColors.Control
                    intTestNum = -1
                End If
            End If
            ' While test 23 runs, the device is queried on every pass. A first byte of 0 calls
            ' cmdTest_Click(23), which only queues because Tag is 0, so on the next pass the loop
            ' above performs the click and stops test 23, since it is the running test.
            If cmdTest(23).BackColor = Color.Yellow Then
                ByteArray = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(103, 1, 0, 0, 2, 0, False)
                ' IsArrayAllocated rules out an empty or unallocated reply before element 0 is
                ' read.
                If IsArrayAllocated(ByteArray) Then
                    If ByteArray(0) = 0 Then
                        cmdTest_Click(23)
                    End If
                End If
            End If
        End If
        blnActive = False
    End Sub
    ''' <summary>
    ''' Designer click for a toggle button; the first call into cmdTest_Ind_Click only queues the
    ''' click.
    ''' </summary>
    Private Sub cmdTest_Ind_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTest_Ind_0.Click
        cmdTest_Ind_Click(0)
    End Sub
    Private Sub cmdTest_Ind_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTest_Ind_1.Click
        cmdTest_Ind_Click(1)
    End Sub
    ''' <summary>
    ''' One handler serves all 41 buttons: it passes sender and cmdTest to getIndex and uses the
    ''' slot number it gets back, so the array order built in New decides which test runs.
    ''' </summary>
    Private Sub cmdTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTest_0.Click, cmdTest_1.Click, cmdTest_2.Click, cmdTest_3.Click, cmdTest_4.Click, cmdTest_5.Click, cmdTest_6.Click, cmdTest_7.Click, cmdTest_8.Click, cmdTest_9.Click, cmdTest_10.Click, cmdTest_11.Click, cmdTest_12.Click, cmdTest_13.Click, cmdTest_14.Click, cmdTest_15.Click, cmdTest_16.Click, cmdTest_17.Click, cmdTest_18.Click, cmdTest_19.Click, cmdTest_20.Click, cmdTest_21.Click, cmdTest_22.Click, cmdTest_23.Click, cmdTest_24.Click, cmdTest_25.Click, cmdTest_26.Click, cmdTest_27.Click, cmdTest_28.Click, cmdTest_29.Click, cmdTest_30.Click, cmdTest_31.Click, cmdTest_32.Click, cmdTest_33.Click, cmdTest_34.Click, cmdTest_35.Click, cmdTest_36.Click, cmdTest_37.Click, cmdTest_38.Click, cmdTest_39.Click, cmdTest_40.Click
        cmdTest_Click(getIndex(sender, cmdTest))
    End Sub
    ''' <summary>
    ''' The first call only sets Tag to 1. When Poll calls again, the routine stops the running test
    ''' if it is the same slot, refuses if another test is running, or checks RPM and starts test
    ''' Index. Every exit after the queueing branch sets Tag back to 0.
    ''' </summary>
    Private Sub cmdTest_Click(ByVal Index As Integer)
        Dim Mnum As Integer
        Dim Result As Byte
        Dim TestMsg As String = ""
        Dim Data As Object
        If Not cmdTest(Index).Tag = 1 Then
            cmdTest(Index).Tag = 1
            Exit Sub
        End If
        ' With no test running, blnTestFinished is True and neither branch applies, so the code
        ' goes on to start the test.
        If Not blnTestFinished And intTestNum = Index Then
            Result = InitActionCode(0, False, True, False)
            If Result <> 1 Then Exit Sub
            blnTestFinished = True
            cmdTest(Index).BackColor = SystemColors.Control
            ffrmMain.sbStatusBar.Items(0).Text = "Status"
            intTestNum = -1
            cmdTest(Index).Tag = 0
            Exit Sub
        ElseIf Not blnTestFinished And Not intTestNum = Index Then
            ' Only one test may run at a time; the user has to stop the current one by clicking
            ' its button again.
            MessageBox.Show("You must stop the current test in progress" & vbCrLf & _
                "before starting a new test", "Test", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmdTest(Index).Tag = 0
            Exit Sub
        End If
        ' Data holds oPARAMS.rpm and is first compared with the text "ERR", then used as a number.
        Data = ffrmConnect.oPARAMS.rpm
        If Data = "ERR" Then
            cmdTest(Index).Tag = 0
            MsgBoxEx("Unable to determine RPM", 1, MsgBoxStyle.OkOnly, "Tests")
            Exit Sub
        End If
        ' RPM from 2 up to 399 refuses every test. Values 0 and 1, and values from 400 up, go on;
        ' for example, an RPM of 250 shows the message and starts nothing.
        If Data > 1 And Data < 400 Then
            cmdTest(Index).Tag = 0
            MsgBoxEx(My.Resources.Snipe_Diagnostics._2002, 2, MsgBoxStyle.OkOnly, "Tests")
            Exit Sub
        End If
        ' Slots 0 to 5 use 11+Index when RPM is exactly 0 and 91+Index otherwise, so slot 3 gives
        ' 14 at rest and 94 at 700 RPM. Slots 6 to 11 use 61 or 101 plus (Index-6), so slot 8
        ' gives 63 or 103. An RPM of exactly 1 takes the second code even though Poll treats 1 as
        ' stopped.
        Select Case Index
            Case 0
                If Data = 0 Then
                    Mnum = 11
                    TestMsg = My.Resources.Snipe_Diagnostics._713 & My.Resources.Snipe_Diagnostics._701 & My.Resources.Snipe_Diagnostics._711
                Else
                    Mnum = 91
                    TestMsg = My.Resources.Snipe_Diagnostics._710 & My.Resources.Snipe_Diagnostics._701 & My.Resources.Snipe_Diagnostics._711
                End If
            Case 1
                If Data = 0 Then
                    Mnum = 12
                    TestMsg = My.Resources.Snipe_Diagnostics._713 & My.Resources.Snipe_Diagnostics._702 & My.Resources.Snipe_Diagnostics._711
                Else
                    Mnum = 92
                    TestMsg = My.Resources.Snipe_Diagnostics._710 & My.Resources.Snipe_Diagnostics._702 & My.Resources.Snipe_Diagnostics._711
                End If
            Case 2
                If Data = 0 Then
                    Mnum = 13
                    TestMsg = My.Resources.Snipe_Diagnostics._713 & My.Resources.Snipe_Diagnostics._703 & My.Resources.Snipe_Diagnostics._711
                Else
                    Mnum = 93
                    TestMsg = My.Resources.Snipe_Diagnostics._710 & My.Resources.Snipe_Diagnostics._703 & My.Resources.Snipe_Diagnostics._711
                End If
            Case 3
                If Data = 0 Then
                    Mnum = 14
                    TestMsg = My.Resources.Snipe_Diagnostics._713 & My.Resources.Snipe_Diagnostics._704 & My.Resources.Snipe_Diagnostics._711
                Else
                    Mnum = 94
                    TestMsg = My.Resources.Snipe_Diagnostics._710 & My.Resources.Snipe_Diagnostics._704 & My.Resources.Snipe_Diagnostics._711
                End If
            Case 4
                If Data = 0 Then
                    Mnum = 15
                    TestMsg = My.Resources.Snipe_Diagnostics._713 & My.Resources.Snipe_Diagnostics._705 & My.Resources.Snipe_Diagnostics._711
                Else
                    Mnum = 95
                    TestMsg = My.Resources.Snipe_Diagnostics._710 & My.Resources.Snipe_Diagnostics._705 & My.Resources.Snipe_Diagnostics._711
                End If
            Case 5
                If Data = 0 Then
                    Mnum = 16
                    TestMsg = My.Resources.Snipe_Diagnostics._713 & My.Resources.Snipe_Diagnostics._706 & My.Resources.Snipe_Diagnostics._711
                Else
                    Mnum = 96
                    TestMsg = My.Resources.Snipe_Diagnostics._710 & My.Resources.Snipe_Diagnostics._706 & My.Resources.Snipe_Diagnostics._711
                End If
            Case 6
                If Data = 0 Then
                    Mnum = 61
                    TestMsg = My.Resources.Snipe_Diagnostics._714 & My.Resources.Snipe_Diagnostics._701 & My.Resources.Snipe_Diagnostics._711
                Else
                    Mnum = 101
                    TestMsg = My.Resources.Snipe_Diagnostics._712 & My.Resources.Snipe_Diagnostics._701 & My.Resources.Snipe_Diagnostics._711
                End If
            Case 7
                If Data = 0 Then
                    Mnum = 62
                    TestMsg = My.Resources.Snipe_Diagnostics._714 & My.Resources.Snipe_Diagnostics._702 & My.Resources.Snipe_Diagnostics._711
                Else
                    Mnum = 102
                    TestMsg = My.Resources.Snipe_Diagnostics._712 & My.Resources.Snipe_Diagnostics._702 & My.Resources.Snipe_Diagnostics._711
                End If
            Case 8
                If Data = 0 Then
                    Mnum = 63
                    TestMsg = My.Resources.Snipe_Diagnostics._714 & My.Resources.Snipe_Diagnostics._703 & My.Resources.Snipe_Diagnostics._711
                Else
                    Mnum = 103
                    TestMsg = My.Resources.Snipe_Diagnostics._712 & My.Resources.Snipe_Diagnostics._703 & My.Resources.Snipe_Diagnostics._711
                End If
            Case 9
                If Data = 0 Then
                    Mnum = 64
                    TestMsg = My.Resources.Snipe_Diagnostics._714 & My.Resources.Snipe_Diagnostics._704 & My.Resources.Snipe_Diagnostics._711
                Else
                    Mnum = 104
                    TestMsg = My.Resources.Snipe_Diagnostics._712 & My.Resources.Snipe_Diagnostics._704 & My.Resources.Snipe_Diagnostics._711
                End If
            Case 10
                If Data = 0 Then
                    Mnum = 65
                    TestMsg = My.Resources.Snipe_Diagnostics._714 & My.Resources.Snipe_Diagnostics._705 & My.Resources.Snipe_Diagnostics._711
                Else
                    Mnum = 105
                    TestMsg = My.Resources.Snipe_Diagnostics._712 & My.Resources.Snipe_Diagnostics._705 & My.Resources.Snipe_Diagnostics._711
                End If
            Case 11
                If Data = 0 Then
                    Mnum = 66
                    TestMsg = My.Resources.Snipe_Diagnostics._714 & My.Resources.Snipe_Diagnostics._706 & My.Resources.Snipe_Diagnostics._711
                Else
                    Mnum = 106
                    TestMsg = My.Resources.Snipe_Diagnostics._712 & My.Resources.Snipe_Diagnostics._706 & My.Resources.Snipe_Diagnostics._711
                End If
            Case 12
                ' Slots 12 to 15 map to codes 37 to 40 whatever the RPM.
                Mnum = 37
                TestMsg = My.Resources.Snipe_Diagnostics._724 & My.Resources.Snipe_Diagnostics._700 & My.Resources.Snipe_Diagnostics._711
            Case 13
                Mnum = 38
                TestMsg = My.Resources.Snipe_Diagnostics._724 & My.Resources.Snipe_Diagnostics._701 & My.Resources.Snipe_Diagnostics._711
            Case 14
                Mnum = 39
                TestMsg = My.Resources.Snipe_Diagnostics._724 & My.Resources.Snipe_Diagnostics._702 & My.Resources.Snipe_Diagnostics._711
            Case 15
                Mnum = 40
                TestMsg = My.Resources.Snipe_Diagnostics._724 & My.Resources.Snipe_Diagnostics._703 & My.Resources.Snipe_Diagnostics._711
            Case 16
                Mnum = 7
                TestMsg = My.Resources.Snipe_Diagnostics._715 & My.Resources.Snipe_Diagnostics._711
            Case 17
                Mnum = 6
                TestMsg = My.Resources.Snipe_Diagnostics._717 & My.Resources.Snipe_Diagnostics._711
            ' Here, and for any slot with no case, Mnum keeps its starting value of 0, and that
            ' value still goes to InitActionCode below.
            Case 18
                'none
            Case 19
                ' Slots 19 and 39 send the same code, 72, with different status messages.
                Mnum = 72
                TestMsg = My.Resources.Snipe_Diagnostics._747
            Case 20
                Mnum = 28
                TestMsg = My.Resources.Snipe_Diagnostics._720
            Case 21
                Mnum = 18
                TestMsg = My.Resources.Snipe_Diagnostics._719 & My.Resources.Snipe_Diagnostics._711
            Case 22
                '"unused"
            Case 23
                Mnum = 53
                TestMsg = My.Resources.Snipe_Diagnostics._728 & My.Resources.Snipe_Diagnostics._711
            Case 24
                Mnum = 41
                TestMsg = My.Resources.Snipe_Diagnostics._727 & My.Resources.Snipe_Diagnostics._711
            Case 25
                Mnum = 45
                TestMsg = My.Resources.Snipe_Diagnostics._726 & My.Resources.Snipe_Diagnostics._711
            Case 26
                Mnum = 8
                TestMsg = My.Resources.Snipe_Diagnostics._716 & My.Resources.Snipe_Diagnostics._711
            Case 27
                TestMsg = My.Resources.Snipe_Diagnostics._732 & My.Resources.Snipe_Diagnostics._711
            Case 30
                Mnum = 46
                TestMsg = My.Resources.Snipe_Diagnostics._735 & My.Resources.Snipe_Diagnostics._711
            Case 31
                Mnum = 51
                TestMsg = My.Resources.Snipe_Diagnostics._736 & My.Resources.Snipe_Diagnostics._711
            Case 32
                Mnum = 52
                TestMsg = My.Resources.Snipe_Diagnostics._737 & My.Resources.Snipe_Diagnostics._711
            Case 33
                Mnum = 19
                TestMsg = My.Resources.Snipe_Diagnostics._738 & My.Resources.Snipe_Diagnostics._711
            Case 34
                Mnum = 71
                TestMsg = My.Resources.Snipe_Diagnostics._743 & My.Resources.Snipe_Diagnostics._711
            Case 35
                Mnum = 69
                TestMsg = My.Resources.Snipe_Diagnostics._739 & My.Resources.Snipe_Diagnostics._711
            Case 36
                Mnum = 70
                TestMsg = My.Resources.Snipe_Diagnostics._740 & My.Resources.Snipe_Diagnostics._711
            Case 37
                Mnum = 44
                TestMsg = My.Resources.Snipe_Diagnostics._741 & My.Resources.Snipe_Diagnostics._711
                ' Records the start time that Poll uses to stop this test after five seconds; slot
                ' 38 does the same.
                sngTime = Timer()
            Case 38
                Mnum = 50
                TestMsg = My.Resources.Snipe_Diagnostics._742 & My.Resources.Snipe_Diagnostics._711
                sngTime = Timer()
            Case 39
                Mnum = 72
                TestMsg = My.Resources.Snipe_Diagnostics._744 & My.Resources.Snipe_Diagnostics._711
            Case 40
                Mnum = 10
                TestMsg = My.Resources.Snipe_Diagnostics._745 & My.Resources.Snipe_Diagnostics._711
        End Select
        ' A result of 1 means the start was accepted; any other result only clears the Tag and
        ' leaves the running-test record as it was.
        Result = InitActionCode(Mnum, False, False, False)
        If Result <> 1 Then cmdTest(Index).Tag = 0 : Exit Sub
        ' The yellow colour is the mark Poll and Static_Dynamic look for to find the running test.
        cmdTest(Index).BackColor = Color.Yellow
        ffrmMain.sbStatusBar.Items(0).Text = TestMsg
        blnTestFinished = False
        intTestNum = Index
        cmdTest(Index).Tag = 0
    End Sub
    ''' <summary>
    ''' Uses the same two-call queue as cmdTest_Click. Slot 0 flips SAFE_Enable, turning "No" into
    ''' "Yes" and any other value into "No". Slot 1 writes the status from the caption Poll last
    ''' set: "Enable", shown for status 0, writes 1, while "Disable" or "ERR" writes 0.
    ''' </summary>
    Private Sub cmdTest_Ind_Click(ByVal Index As Integer)
        If Not cmdTest_Ind(Index).Tag = 1 Then
            cmdTest_Ind(Index).Tag = 1
            Exit Sub
        End If
        Select Case Index
            Case 0
                If ffrmConnect.oPARAMS.SAFE_Enable = "No" Then
                    ffrmConnect.oPARAMS.SAFE_Enable = "Yes"
                Else
                    ffrmConnect.oPARAMS.SAFE_Enable = "No"
                End If
            Case 1
                If cmdTest_Ind(1).Text = "Enable" Then
                    ffrmConnect.oPARAMS.Idle_Controller_Status = 1
                Else
                    ffrmConnect.oPARAMS.Idle_Controller_Status = 0
                End If
        End Select
        cmdTest_Ind(Index).Tag = 0
    End Sub
    Private Sub SetUpTests()
        Dim i As Integer
        ' blnTest(i) decides whether panel fraTest(i) is shown, for slots 0 to 6, in the loop at
        ' the end; entries that are never set stay False.
        Dim blnTest(6) As Boolean
        blnTest(0) = True
        blnTest(1) = True
        ' With varNumCyl of 4, this loop shows slots 0 to 3 and 6 to 9 and leaves i at 4 after
        ' Next. The next loop, which starts from that i, then hides 4 and 5 and 10 and 11. With 6
        ' cylinders, i ends at 6 and nothing is hidden.
        For i = 0 To Val(ffrmConnect.oFam.varNumCyl - 1)
            cmdTest(i).Visible = True
            cmdTest(i + 6).Visible = True
        Next i
        For i = i To 5
            cmdTest(i).Visible = False
            cmdTest(i + 6).Visible = False
        Next i
        blnTest(2) = False
        blnTest(3) = True
        cmdTest(16).Visible = True
        cmdTest(17).Visible = True
        cmdTest(18).Visible = False
        cmdTest(19).Visible = True
        ' Without blnAuthLevel(4), slot 20 keeps whatever visibility the designer gave it.
        If blnAuthLevel(4) = True Then cmdTest(20).Visible = True
        cmdTest(23).Visible = True 'All Oil sys components/actuators have these tests
        cmdTest(25).Visible = True
        cmdTest(40).Visible = True
        ' varCodeType is compared with the text "0" here and with the number 0 in the other
        ' checks.
        If ffrmConnect.oFam.varCodeType = "0" Then 'only EFI engines at this time
            cmdTest(24).Visible = True
            cmdTest(39).Visible = True
        End If
        ' For sub-families 2 and 3, HasRave shows slots 31 and 33 and hides 21; otherwise 21 is
        ' shown. Any other sub-family shows a message here and another one at the second Select
        ' below.
        Select Case ffrmConnect.oFam.varSubFamily
            Case 2, 3 '3406B, C(all variants)
                cmdTest(23).Visible = True
                If ffrmConnect.oFam.HasRave = True Then
                    cmdTest(21).Visible = False
                    cmdTest(31).Visible = True
                    cmdTest(33).Visible = True
                Else
                    cmdTest(21).Visible = True
                End If
            Case Else
                MsgBox("Unhandled engine model", vbInformation, "Engine sub-family")
        End Select
        ' Panel 4 needs OBKnock, blnAuthLevel(5) and code type 0 all at once.
        If ffrmConnect.oFam.OBKnock = True And blnAuthLevel(5) = True And ffrmConnect.oFam.varCodeType = 0 Then
            blnTest(4) = True
        Else
            blnTest(4) = False
        End If
        ' blnTest(5) is only ever set True here; without blnAuthLevel(1) it stays False from the
        ' Dim.
        If blnAuthLevel(1) Then blnTest(5) = True
        ' Panel 6 needs blnAuthLevel(4), code type 0 and one of the two named EmmType values.
        If blnAuthLevel(4) = True And ffrmConnect.oFam.varCodeType = 0 And (ffrmConnect.oFam.EmmType = "SSR Golden Eagle" Or ffrmConnect.oFam.EmmType = "SSR Bat") Then
            blnTest(6) = True
        Else
            blnTest(6) = False
        End If
        cmdTest(26).Visible = True 'All engines have a crankcase pump
        cmdTest(30).Visible = True 'All engines have a cylinder pump
        Select Case ffrmConnect.oFam.varSubFamily
            Case 2 '3406B
                ' Slot 32 is shown only for sub-family 2 with HasRave; sub-family 3 adds nothing
                ' here.
                If ffrmConnect.oFam.HasRave = True Then cmdTest(32).Visible = True 'only if 3406B RAVE verified by north slope engineer(all 3 systems NORMAL)
            Case 3
            Case Else
                MsgBox("Unhandled engine family", vbInformation, "Engine sub-family")
        End Select
        ' New already hides both toggle buttons in demo mode; this branch can show cmdTest_Ind(0)
        ' again whenever blnAuthLevel(2) is set.
        If blnAuthLevel(2) Then
            cmdTest_Ind(0).Visible = True
            cmdTest_Ind(0).Enabled = True
        Else
            cmdTest_Ind(0).Visible = False
        End If
        For i = LBound(blnTest) To UBound(blnTest)
            If blnTest(i) Then
                fraTest(i).Visible = True
            Else
                fraTest(i).Visible = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Mode 0 means RPM of 1 or less and mode 1 means above 1. The captions and the first block of
    ''' enables are set on every call, but the per-button enables change only when the mode differs
    ''' from Prev_Mode. After that, any running test whose button has just been disabled is stopped.
    ''' </summary>
    Private Sub Static_Dynamic(ByVal Mode As Integer)
        Dim i As Integer
        Dim Result As Byte
        Select Case Mode
            Case 0
                fraTest_0_Label.Text = "Activate"
                fraTest_1_Label.Text = "Activate"
                fraTest(4).Enabled = True
                Label9.Enabled = False
                LineShape1.Enabled = False
                KillBTN.Enabled = False
            Case 1
                fraTest_0_Label.Text = "Deactivate"
                fraTest_1_Label.Text = "Deactivate"
                fraTest(4).Enabled = False
                Label9.Enabled = True
                LineShape1.Enabled = True
                ' While the kill button's Tag is 1, meaning a stop is queued or stopEngine is
                ' running, the button stays disabled.
                If Not KillBTN.Tag = 1 Then KillBTN.Enabled = True
            Case Else
        End Select
        ' Both calls from Poll arrive on every pass, so returning here keeps the button set from
        ' being rewritten when nothing changed.
        If Prev_Mode = Mode Then Exit Sub
        'Change needed
        Select Case Mode
            Case 0
                cmdTest(16).Enabled = True
                cmdTest(17).Enabled = True
                cmdTest(19).Enabled = True
                cmdTest(20).Enabled = True
                cmdTest(21).Enabled = True
                cmdTest(23).Enabled = False
                If ffrmConnect.oFam.varCodeType = 0 Then
                    cmdTest(24).Enabled = True
                Else
                    cmdTest(24).Enabled = False
                End If
                cmdTest(25).Enabled = True
                cmdTest(26).Enabled = False
                cmdTest(30).Enabled = False
                cmdTest(31).Enabled = True
                cmdTest(32).Enabled = False
                cmdTest(33).Enabled = True
                cmdTest(34).Enabled = True
                cmdTest(35).Enabled = True
                cmdTest(36).Enabled = True
                cmdTest(37).Enabled = True
                cmdTest(38).Enabled = True
                cmdTest(39).Enabled = True
                cmdTest(40).Enabled = True
                Prev_Mode = 0
            Case 1
                cmdTest(16).Enabled = False
                cmdTest(17).Enabled = False
                cmdTest(19).Enabled = False
                cmdTest(20).Enabled = False
                cmdTest(21).Enabled = True
                cmdTest(23).Enabled = True
                cmdTest(24).Enabled = False
                cmdTest(25).Enabled = False
                cmdTest(26).Enabled = True
                cmdTest(28).Enabled = False
                cmdTest(29).Enabled = False
                cmdTest(30).Enabled = True
                cmdTest(31).Enabled = False
                cmdTest(32).Enabled = True
                cmdTest(33).Enabled = False
                cmdTest(34).Enabled = False
                cmdTest(35).Enabled = True
                cmdTest(36).Enabled = True
                cmdTest(37).Enabled = True
                cmdTest(38).Enabled = True
                cmdTest(39).Enabled = True
                cmdTest(40).Enabled = False
                Prev_Mode = 1
        End Select
        ' Example: test 26 is started with the engine running, then the engine stops. Mode 0
        ' disables slot 26, so the slot is disabled and yellow, and the loop stops its test. Only
        ' one test can run, so the loop exits after the first match.
        For i = LBound(cmdTest) To UBound(cmdTest)
            If Not cmdTest(i) Is Nothing Then
                If Not cmdTest(i).Enabled And cmdTest(i).BackColor = Color.Yellow Then
                    Result = InitActionCode(0, False, True, False)
                    ' If the stop call fails, the routine shows a critical message and returns,
                    ' and the button keeps its yellow mark.
                    If Result <> 1 Then MsgBoxEx("Unable to terminate test! Shut down engine & restart this program.", 4, MsgBoxStyle.Critical, "Tests") : Exit Sub
                    blnTestFinished = True
                    cmdTest(i).Enabled = True
                    cmdTest(i).BackColor = SystemColors.Control
                    ffrmMain.sbStatusBar.Items(0).Text = "Status"
                    ' The button ends up disabled, as the new mode requires, but with its normal
                    ' colour and no test recorded.
                    cmdTest(i).Enabled = False
                    intTestNum = -1
                    Exit For
                End If
            End If
        Next i
    End Sub
    ''' <summary>
    ''' The arrays are built right after InitializeComponent. Everything else indexes them by
    ''' position, so slot n must stay cmdTest_n.
    ''' </summary>
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        '  pass cmdTest array for main buttons
        Dim i As Integer
        cmdTest = New Button() {cmdTest_0, cmdTest_1, cmdTest_2, cmdTest_3, cmdTest_4, cmdTest_5, cmdTest_6, cmdTest_7, cmdTest_8, cmdTest_9, cmdTest_10, cmdTest_11, cmdTest_12, cmdTest_13, cmdTest_14, cmdTest_15, cmdTest_16, cmdTest_17, cmdTest_18, cmdTest_19, cmdTest_20, cmdTest_21, cmdTest_22, cmdTest_23, cmdTest_24, cmdTest_25, cmdTest_26, cmdTest_27, cmdTest_28, cmdTest_29, cmdTest_30, cmdTest_31, cmdTest_32, cmdTest_33, cmdTest_34, cmdTest_35, cmdTest_36, cmdTest_37, cmdTest_38, cmdTest_39, cmdTest_40}
        'pass txtTest array for txtboxes
        txtTest = New TextBox() {txtTest_0, txtTest_1}
        'pass cmdTest_Ind array for data buttons
        cmdTest_Ind = New Button() {cmdTest_Ind_0, cmdTest_Ind_1}
        ' The slots of fraTest line up with the blnTest entries in SetUpTests.
        fraTest = New Panel() {fraTest_0, fraTest_1, fraTest_2, fraTest_3, fraTest_4, fraTest_5, fraTest_6}
        SetFormFonts(Me)
        On Error Resume Next

        On Error GoTo 0

        IDENT = New cIdentity

        ' Without blnAuthLevel(1), both toggle buttons are hidden and a demo-mode message is
        ' shown.
        If Not blnAuthLevel(1) Then
            MsgBox("This program is running in demo mode")
            For i = LBound(cmdTest_Ind) To UBound(cmdTest_Ind)
                cmdTest_Ind(i).Visible = False
            Next
        End If
        ' Starting state: no mode has been applied yet, no test is running, and SetUpTests is
        ' still pending.
        Prev_Mode = -1
        blnTestFinished = True
        FirstTime = True
        remoteOilerToolTip = New System.Windows.Forms.ToolTip
        remoteOilerToolTip.SetToolTip(cmdTest_19, "Activates Remote Oil Fill pump")
        ' The fuel trim button is shown only for code type 2 when the engine family has Fuel_Trim.
        If ffrmConnect.oFam.varCodeType = 2 Then
            If ffrmConnect.oFam.Fuel_Trim = True Then ftrim.Visible = True
        End If
        ' fraTest already holds its own reference to this panel, so fraTest(4) keeps working in
        ' SetUpTests and Static_Dynamic after the field is cleared.
        fraTest_4 = Nothing
    End Sub

    ''' <summary>
    ''' Clicking empty form space gives the form focus.
    ''' </summary>
    Private Sub frmTests_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click
        Me.Focus()
    End Sub

    Private Sub frmTests_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Size and position are saved only while Tag is 0, meaning this close did not follow an
        ' earlier cancelled one, and only when the form is not minimized.
        If Me.Tag = 0 Then

            If Not Me.WindowState = FormWindowState.Minimized Then
                ' Each value goes into the Settings section under the application title.
                SaveSetting(My.Application.Info.Title, "Settings", "testsLeft", Me.Left)
                SaveSetting(My.Application.Info.Title, "Settings", "testsTop", Me.Top)
                SaveSetting(My.Application.Info.Title, "Settings", "testsWidth", Me.Width)
                SaveSetting(My.Application.Info.Title, "Settings", "testsHeight", Me.Height)
            End If
        End If
        ' A Tag of 1 makes Poll skip every pass from now on.
        Me.Tag = 1
        ' With a test running, the close is cancelled and Tag goes back to 0, so Poll keeps
        ' serving the form and the test can be stopped first.
        If Not blnTestFinished Then Me.Tag = 0 : e.Cancel = True : Exit Sub
        ' If Poll is in the middle of a pass, the close is cancelled but Tag stays 1. No further
        ' pass runs, so the next close attempt succeeds.
        If blnActive Then e.Cancel = True : Exit Sub

    End Sub
    Private Sub frmTests_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Dim ScaleY As Double
        Dim scalex As Double
        Dim bodyFontSize As Integer
        Dim smallerFontSize As Integer
        Dim mfactor As Double
        Dim i As Integer
        Dim fntOld As System.Drawing.Font = Nothing
        Dim fntOldSmall As System.Drawing.Font = Nothing
        ' Both axes scale against the 681 by 646 design size, and the smaller factor is used so
        ' nothing overflows. For 1362 by 969, scalex is 2 and ScaleY is 1.5, so mfactor is 1.5,
        ' the body font is 18 and the small font is 14.
        scalex = Me.Width / 681
        ScaleY = Me.Height / 646
        If scalex < ScaleY Then mfactor = scalex Else mfactor = ScaleY
        bodyFontSize = CInt(12 * mfactor)
        ' At very small sizes the fonts are held at a minimum of 1. For example, mfactor 0.3 gives
        ' a body size of CInt(3.6) = 4, and the small size of 0 is raised to 1.
        If bodyFontSize < 1 Then bodyFontSize = 1
        smallerFontSize = bodyFontSize - 4
        If smallerFontSize < 1 Then smallerFontSize = 1
        ' fntOld and fntOldSmall start as Nothing, so the disposal at the end frees only a font
        ' that ScaledFont puts into them.
        fntScaled = ScaledFont(fntScaled, bodyFontSize, fntOld)
        fntScaledSmall = ScaledFont(fntScaledSmall, smallerFontSize, fntOldSmall)
        Me.Font = fntScaled
        fraTest_0_Label.Font = fntScaled
        fraTest_1_Label.Font = fntScaled
        Label1.Font = fntScaledSmall
        Label1.Top = 196 * mfactor
        LineShape1.X1 = 9 * mfactor
        LineShape1.X2 = 445 * mfactor
        LineShape1.Y1 = 26 * mfactor
        LineShape1.Y2 = 26 * mfactor
        LineShape2.X1 = 9 * mfactor
        LineShape2.X2 = 445 * mfactor
        LineShape2.Y1 = 156 * mfactor
        LineShape2.Y2 = 156 * mfactor
        LineShape3.X1 = 9 * mfactor
        LineShape3.X2 = 445 * mfactor
        LineShape3.Y1 = 190 * mfactor
        LineShape3.Y2 = 190 * mfactor
        Label9.Font = fntScaledSmall
        Label9.Top = 33 * mfactor
        Label9.Width = mfactor * 449
        Label9.Height = 66 * mfactor
        Label10.Font = fntScaled
        Label10.Top = 165 * mfactor
        Label2.Font = fntScaled
        Label3.Font = fntScaled
        Label3.Top = 19 * mfactor
        Label4.Font = fntScaled
        Label5.Font = fntScaled
        Label5.Top = 15 * mfactor
        Label6.Font = fntScaled
        txtTest_2.Font = fntScaled
        txtTest_2.Left = 10 * mfactor
        txtTest_2.Top = 128 * mfactor
        txtTest_2.Width = 67 * mfactor
        Label7.Font = fntScaled
        Label8.Font = fntScaled
        Label8.Top = 19 * mfactor
        ftrim.Font = fntScaled
        ftrim.Width = 134 * mfactor
        ftrim.Height = 52 * mfactor
        fraTest_2.Width = 261 * mfactor
        fraTest_2.Height = 52 * mfactor
        fraTest_2.Left = 140 * mfactor
        fraTest_3.Width = 460 * mfactor
        fraTest_3.Height = 419 * mfactor
        fraTest_3.Left = 101 * mfactor
        fraTest_3.Top = 58 * mfactor
        fraTest_5.Width = 114 * mfactor
        fraTest_5.Height = 144 * mfactor
        fraTest_5.Left = 347 * mfactor
        fraTest_5.Top = 481 * mfactor
        fraTest_6.Width = 176 * mfactor
        fraTest_6.Height = 143 * mfactor
        fraTest_6.Left = 165 * mfactor
        fraTest_6.Top = 481 * mfactor
        cmdTest_Ind_0.Font = fntScaled
        cmdTest_Ind_0.Width = 95 * mfactor
        cmdTest_Ind_0.Height = 55 * mfactor
        cmdTest_Ind_0.Left = 567 * mfactor
        cmdTest_Ind_0.Top = 409 * mfactor
        KillBTN.Font = fntScaled
        KillBTN.Width = 95 * mfactor
        KillBTN.Height = 60 * mfactor
        KillBTN.Left = 567 * mfactor
        KillBTN.Top = 343 * mfactor
        cmdTest_Ind_1.Font = fntScaled
        cmdTest_Ind_1.Width = 95 * mfactor
        cmdTest_Ind_1.Height = 49 * mfactor
        cmdTest_Ind_1.Left = 7 * mfactor
        cmdTest_Ind_1.Top = 88 * mfactor
        cmdTest_16.Left = 9 * mfactor
        cmdTest_16.Top = 216 * mfactor
        cmdTest_16.Width = 104 * mfactor
        cmdTest_16.Height = 60 * mfactor
        cmdTest_26.Left = 119 * mfactor
        cmdTest_26.Top = 102 * mfactor
        cmdTest_26.Width = 95 * mfactor
        cmdTest_26.Height = 49 * mfactor
        cmdTest_20.Left = 340 * mfactor
        cmdTest_20.Top = 348 * mfactor
        cmdTest_20.Width = 104 * mfactor
        cmdTest_20.Height = 60 * mfactor
        cmdTest_34.Left = 230 * mfactor
        cmdTest_34.Top = 282 * mfactor
        cmdTest_34.Width = 104 * mfactor
        cmdTest_34.Height = 60 * mfactor
        cmdTest_18.Left = 7 * mfactor
        cmdTest_18.Top = 280 * mfactor
        cmdTest_18.Width = 95 * mfactor
        cmdTest_18.Height = 49 * mfactor
        cmdTest_25.Left = 119 * mfactor
        cmdTest_25.Top = 216 * mfactor
        cmdTest_25.Width = 104 * mfactor
        cmdTest_25.Height = 60 * mfactor
        cmdTest_30.Left = 229 * mfactor
        cmdTest_30.Top = 102 * mfactor
        cmdTest_30.Width = 95 * mfactor
        cmdTest_30.Height = 49 * mfactor
        cmdTest_17.Left = 120 * mfactor
        cmdTest_17.Top = 282 * mfactor
        cmdTest_17.Width = 104 * mfactor
        cmdTest_17.Height = 60 * mfactor
        cmdTest_39.Left = 230 * mfactor
        cmdTest_39.Top = 348 * mfactor
        cmdTest_39.Width = 104 * mfactor
        cmdTest_39.Height = 60 * mfactor
        cmdTest_22.Left = 108 * mfactor
        cmdTest_22.Top = 280 * mfactor
        cmdTest_22.Width = 95 * mfactor
        cmdTest_22.Height = 49 * mfactor
        cmdTest_31.Left = 229 * mfactor
        cmdTest_31.Top = 216 * mfactor
        cmdTest_31.Width = 104 * mfactor
        cmdTest_31.Height = 60 * mfactor
        cmdTest_32.Left = 339 * mfactor
        cmdTest_32.Top = 102 * mfactor
        cmdTest_32.Width = 95 * mfactor
        cmdTest_32.Height = 49 * mfactor
        cmdTest_21.Left = 120 * mfactor
        cmdTest_21.Top = 348 * mfactor
        cmdTest_21.Width = 104 * mfactor
        cmdTest_21.Height = 60 * mfactor
        cmdTest_40.Left = 10 * mfactor
        cmdTest_40.Top = 282 * mfactor
        cmdTest_40.Width = 104 * mfactor
        cmdTest_40.Height = 60 * mfactor
        cmdTest_27.Left = 209 * mfactor
        cmdTest_27.Top = 280 * mfactor
        cmdTest_27.Width = 95 * mfactor
        cmdTest_27.Height = 49 * mfactor
        cmdTest_19.Left = 339 * mfactor
        cmdTest_19.Top = 216 * mfactor
        cmdTest_19.Width = 104 * mfactor
        cmdTest_19.Height = 60 * mfactor
        cmdTest_23.Left = 9 * mfactor
        cmdTest_23.Top = 102 * mfactor
        cmdTest_23.Width = 95 * mfactor
        cmdTest_23.Height = 49 * mfactor
        cmdTest_33.Left = 340 * mfactor
        cmdTest_33.Top = 282 * mfactor
        cmdTest_33.Width = 104 * mfactor
        cmdTest_33.Height = 60 * mfactor
        cmdTest_24.Left = 10 * mfactor
        cmdTest_24.Top = 248 * mfactor
        cmdTest_24.Width = 104 * mfactor
        cmdTest_24.Height = 60 * mfactor
        ' SizeChanged can fire during InitializeComponent, before New builds the arrays, so the
        ' array-based layout waits until fraTest exists.
        If Not fraTest Is Nothing Then
            For i = 0 To 1
                fraTest(i).Width = 95 * mfactor
                fraTest(i).Height = 279 * mfactor
                ' Panel 0 sits at the left edge and panel 1 at 567 design units.
                fraTest(i).Left = 567 * i * mfactor
                fraTest(i).Top = 58 * mfactor
                txtTest(i).Font = fntScaled
                txtTest(i).Left = 20 * mfactor
                txtTest(i).Width = 67 * mfactor
                ' txtTest(0) sits at 22 and txtTest(1) at 55 design units.
                txtTest(i).Top = (22 + i * 33) * mfactor
            Next
            ' Each cylinder row sits at 41+39i design units, so row 0 is at 41 and row 5 at 236.
            ' Slots i and i+6 get the same coordinates.
            For i = 0 To 5
                cmdTest(i).Width = 65 * mfactor
                cmdTest(i).Height = 33 * mfactor
                cmdTest(i).Left = 13 * mfactor
                cmdTest(i).Top = (41 + i * 39) * mfactor
                cmdTest(i + 6).Width = 65 * mfactor
                cmdTest(i + 6).Height = 33 * mfactor
                cmdTest(i + 6).Left = 13 * mfactor
                cmdTest(i + 6).Top = (41 + i * 39) * mfactor
            Next i
            For i = 0 To UBound(cmdTest)
                If Not cmdTest(i) Is Nothing Then
                    cmdTest(i).Font = fntScaled
                End If
            Next i
            ' Slots 12 to 15 form one row with left edges at 95, 136, 177 and 218 design units.
            For i = 12 To 15
                cmdTest(i).Left = (41 * (i - 12) + 95) * mfactor
                cmdTest(i).Top = 9 * mfactor
                cmdTest(i).Width = 35 * mfactor
                cmdTest(i).Height = 30 * mfactor
            Next i
            ' Slots 28 and 29 sit at 22 and 75 design units; these slots, unlike the others, are
            ' checked for Nothing first.
            For i = 28 To 29
                If Not cmdTest(i) Is Nothing Then
                    cmdTest(i).Width = 76 * mfactor
                    cmdTest(i).Height = 47 * mfactor
                    cmdTest(i).Left = 7 * mfactor
                    cmdTest(i).Top = (22 + (i - 28) * (53)) * mfactor
                End If
            Next i
            ' Slots 35 and 36 sit at 20 and 75 design units at left 3; slots 37 and 38 repeat
            ' those tops at left 85.
            For i = 35 To 36
                cmdTest(i).Width = 76 * mfactor
                cmdTest(i).Height = 47 * mfactor
                cmdTest(i).Left = 3 * mfactor
                cmdTest(i).Top = (20 + (i - 35) * (55)) * mfactor
            Next i
            For i = 37 To 38
                cmdTest(i).Width = 76 * mfactor
                cmdTest(i).Height = 47 * mfactor
                cmdTest(i).Left = 85 * mfactor
                cmdTest(i).Top = (20 + (i - 37) * (55)) * mfactor
            Next i
        End If
        ' The array controls are only skipped before New fills fraTest, when none of them has
        ' been given one of these fonts yet, so the old fonts are no longer in use here.
        If fntOld IsNot Nothing Then fntOld.Dispose()
        If fntOldSmall IsNot Nothing Then fntOldSmall.Dispose()
    End Sub

   
    ''' <summary>
    ''' Only one fuel trim form is kept: if one is already open it is brought forward, and otherwise
    ''' a new one opens as an MDI child of ffrmMain.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ftrim.Click
        Dim myfrm As frmFuelTrim
        Dim F As Object
        For Each F In Application.OpenForms
            If F.Name = "frmFuelTrim" Then
                F.BringToFront()
                F.Focus()
                Exit Sub
            End If
        Next
        myfrm = New frmFuelTrim
        myfrm.TopLevel = False 'MDI Child
        myfrm.MdiParent = ffrmMain 'MDIForm
        myfrm.Show()
        myfrm.Tag = 0
        myfrm.BringToFront()
        myfrm.Focus()
        ' The saved size and position are restored after Show. Size falls back to the form's
        ' current size and position falls back to 0,0.
        myfrm.Height = GetSetting(My.Application.Info.Title, "Settings", "ftrimHeight", myfrm.Height)
        myfrm.Width = GetSetting(My.Application.Info.Title, "Settings", "ftrimWidth", myfrm.Width)
        myfrm.Height = GetSetting(My.Application.Info.Title, "Settings", "ftrimHeight", myfrm.Height)
        myfrm.Width = GetSetting(My.Application.Info.Title, "Settings", "ftrimWidth", myfrm.Width)
        myfrm.Left = GetSetting(My.Application.Info.Title, "Settings", "ftrimLeft", 0)
        myfrm.Top = GetSetting(My.Application.Info.Title, "Settings", "ftrimTop", 0)
        ' A saved position beyond the main form's width or height puts the window back at 0,0.
        If myfrm.Top > ffrmMain.Height Or myfrm.Left > ffrmMain.Width Then myfrm.Left = 0 : myfrm.Top = 0
    End Sub

    ''' <summary>
    ''' Uses the same queue as the test buttons: the first call only sets Tag to 1, and Poll's call
    ''' runs stopEngine with the button disabled so it cannot be queued again meanwhile.
    ''' </summary>
    Private Sub KillBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KillBTN.Click
        If KillBTN.Tag = 0 Then KillBTN.Tag = 1 : Exit Sub
        KillBTN.Enabled = False
        stopEngine()
        KillBTN.Tag = 0
        KillBTN.Enabled = True
    End Sub
End Class
