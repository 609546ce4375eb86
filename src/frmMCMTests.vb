''' <summary>
''' Buttons are switched in two passes: a press only arms a button by setting its Tag to 1, and the
''' next Poll clicks it again to send the action.
''' </summary>
Public Class frmMCMTests
    Public blnActive As Boolean
    Dim cntl As Control
    Private PARAMS As cParameters
    Private Prev_Mode As Integer
    Public blnTestFinished As Boolean
    Public intTestNum As Integer

    Private FirstTime As Boolean
    Private sngTime As Single

    Private Sub Form_Load() Handles MyBase.Load
        SetFormFonts(Me)
        Me.Left = GetSetting(My.Application.Info.Title, "Settings", "MCMtestsLeft", 1000)
        Me.Top = GetSetting(My.Application.Info.Title, "Settings", "MCMtestsTop", 1000)
        PARAMS = New cParameters         'Pointer to parameters object
        ' -1 matches neither mode, so the first Static_Dynamic call always sets every button.
        Prev_Mode = -1 'No mode set yet
        blnTestFinished = True
        FirstTime = True
    End Sub

    Public Sub Poll()
        ' blnActive is True only while a poll is working, so an unload requested meanwhile sees
        ' the form as busy.
        blnActive = False
        'Null Poll function
        If Me.Tag = "1" Then Exit Sub 'Unload in progress - Skip status check
        If Me.WindowState = System.Windows.Forms.FormWindowState.Minimized Then Exit Sub
        blnActive = True
        ' Buttons are laid out on the first poll that finds the form open and not minimized.
        If FirstTime Then SetUpTests()
        FirstTime = False

        'Auto Clear Actuator Tests
        Dim i As Integer
        ' Second pass of the two-pass press: an armed button is clicked again here, so tests start
        ' or stop at most once per poll.
        For i = 0 To UBound(cmdTest)
            If cmdTest(i).Tag = 1 Then cmdTest(i).PerformClick()
        Next i

        'Static or Dynamic Check
        Select Case PARAMS.rpm
            Case "ERR"
                blnActive = False
                Exit Sub
            Case Else
                ' Any speed above 1 counts as running and disables the whole panel.
                If Val(PARAMS.rpm) > 1 Then 'May need to change value.
                    Static_Dynamic(1)
                Else
                    Static_Dynamic(0)
                End If
        End Select

        blnActive = False
    End Sub
    Private Sub cmdTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTest_0.Click, cmdTest_1.Click, cmdTest_2.Click, cmdTest_3.Click, cmdTest_4.Click, cmdTest_5.Click
        cmdTest_Click(getIndex(sender, cmdTest))
    End Sub
    Private Sub cmdTest_Click(ByVal Index As Integer)
        Dim Status As Byte
        Dim Action As Integer
        Dim sMsg As String = ""

        'Check the 'Tag'
        'If 1 - Clear it
        'If 0 Then Set it and Abort Action
        If cmdTest(Index).Tag <> 1 Then cmdTest(Index).Tag = 1 : Exit Sub

        'Check for Toggle
        If blnTestFinished = False And intTestNum = Index Then
            ' Action 0 stops the running test. If the stop fails, the Tag stays 1 and the next
            ' Poll tries again.
            Status = InitActionCode(0, False, True, False)
            If Status <> 1 Then Exit Sub
            blnTestFinished = True
            cmdTest(Index).BackColor = System.Drawing.SystemColors.Control
            ffrmMain.sbStatusBar.Items(0).Text = "Status"
            intTestNum = -1
            cmdTest(Index).Tag = 0
            Exit Sub
        ElseIf blnTestFinished = False And intTestNum <> Index Then 'Check for invalid test
            MessageBox.Show("You must stop the current test in progress" & vbNewLine & "before starting a new test", "Test", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmdTest(Index).Tag = 0
            Exit Sub
        End If

        'Check for Valid Conditions
        Dim rpmValue As Object = PARAMS.rpm
        ' Every refusal resets the Tag to 0 so the next press arms the button again.
        If rpmValue = "ERR" Then
            cmdTest(Index).Tag = 0 'Force Block Status
            TimedMsgBox.MsgBoxEx("Unable to determine RPM", 1, MsgBoxStyle.OkOnly, "Tests")
            Exit Sub
        ElseIf rpmValue > 1 And rpmValue < 400 Then
            cmdTest(Index).Tag = 0 'Force Block Status
            TimedMsgBox.MsgBoxEx(My.Resources.Snipe_Diagnostics._2002, 2, MsgBoxStyle.OkOnly, "Tests") 'You must be at idle with the engine running to perform this function. 
            Exit Sub
        End If

        'Test Code
        Select Case Index
            Case 0
                'Peripheral - In use for the MCM803 Board
                Action = 10
                sMsg = My.Resources.Snipe_Diagnostics._725 & My.Resources.Snipe_Diagnostics._711
            Case 1
                'Peripheral - In use for the MCM803 Board
                Action = 11
                sMsg = My.Resources.Snipe_Diagnostics._721 & My.Resources.Snipe_Diagnostics._711
            Case 2
                'Peripheral - In use for the MCM803 Board
                Action = 12
                sMsg = My.Resources.Snipe_Diagnostics._722 & My.Resources.Snipe_Diagnostics._711
            Case 3
                'Peripheral - In use for the MCM803 Board
                Action = 13
                sMsg = My.Resources.Snipe_Diagnostics._723 & My.Resources.Snipe_Diagnostics._711
            Case 4
                'Peripheral - In use for the MCM803 Board
                Action = 14
                sMsg = My.Resources.Snipe_Diagnostics._720 & My.Resources.Snipe_Diagnostics._711
            Case 5
                'Peripheral - In use for the MCM803 Board
                Action = 15
                sMsg = My.Resources.Snipe_Diagnostics._746 & My.Resources.Snipe_Diagnostics._711
            Case 6
            'Place New Test Cases Here
            Case 7
            Case 8
            Case 9
            Case 10
            Case 11
            Case 12
            Case 13
            Case 14
            Case 15
            Case 16
            Case 17
            Case 18
            Case 19
        End Select

        'Send Init Actuator Action Code
        Status = InitActionCode(Action, False, False, False)
        If Status <> 1 Then cmdTest(Index).Tag = 0 : Exit Sub
        cmdTest(Index).BackColor = Color.Yellow
        ffrmMain.sbStatusBar.Items(0).Text = sMsg
        ' Recording the running test lets the same button stop it and blocks the others.
        blnTestFinished = False
        intTestNum = Index
        cmdTest(Index).Tag = 0
    End Sub
    Private Sub SetUpTests()
        Dim i As Integer
        ' One entry per board type; the panel shows only when the last entry is True.
        Dim Tests(0) As Boolean
        Tests(0) = True      'Tests for the MCM803 Board

        For i = LBound(cmdTest) To UBound(cmdTest)
            cmdTest(i).Visible = False
        Next i

        'Peripheral Tests
        cmdTest(0).Visible = True
        cmdTest(1).Visible = True
        cmdTest(2).Visible = True
        cmdTest(3).Visible = True
        cmdTest(4).Visible = True
        cmdTest(5).Visible = True

        For i = LBound(Tests) To UBound(Tests)
            If Tests(i) Then fraTest.Visible = True Else fraTest.Visible = False
        Next i
    End Sub

    Private Sub Static_Dynamic(ByVal Mode As Integer) 'Turns controls on and off according to engine speed
        '*------------------------------------
        '* DESCRIPTION:Turns on or off buttons according to static or dynamic mode.
        '*------------------------------------

        Select Case Mode
            Case 0    'Engine not running
                fraTest.Enabled = True
            Case 1   'Engine running
                fraTest.Enabled = False
        End Select

        ' The panel is set on every call, but the buttons change only when the mode changes.
        If Prev_Mode = Mode Then Exit Sub

        Select Case Mode
            Case 0
                cmdTest(0).Enabled = True
                cmdTest(1).Enabled = True
                cmdTest(2).Enabled = True
                cmdTest(3).Enabled = True
                cmdTest(4).Enabled = True
                cmdTest(5).Enabled = True
                Prev_Mode = 0
            Case 1
                cmdTest(0).Enabled = False
                cmdTest(1).Enabled = False
                cmdTest(2).Enabled = False
                cmdTest(3).Enabled = False
                cmdTest(4).Enabled = False
                cmdTest(5).Enabled = False
                Prev_Mode = 1
        End Select
    End Sub
    Private Sub Form_QueryUnload(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Tag 1 makes Poll skip its checks during unload.
        Me.Tag = 1
        ' With a test still running, the Tag goes back to 0 so polling resumes.
        If blnTestFinished = False Then Me.Tag = 0 : e.Cancel = True : Exit Sub
        If blnActive = True Then e.Cancel = True : Exit Sub
    End Sub

    Private Sub Form_Unload() Handles Me.FormClosed
        PARAMS = Nothing
        ' A minimized window reports an off-screen position, so it is not saved.
        If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
            SaveSetting(My.Application.Info.Title, "Settings", "MCMtestsLeft", Me.Left)
            SaveSetting(My.Application.Info.Title, "Settings", "MCMtestsTop", Me.Top)
            SaveSetting(My.Application.Info.Title, "Settings", "MCMtestsWidth", Me.Width)
            SaveSetting(My.Application.Info.Title, "Settings", "MCMtestsHeight", Me.Height)
        End If
    End Sub

    ''' <summary>
    ''' Array index equals the button's number and the test Index used in cmdTest_Click.
    ''' </summary>
    Private cmdTest() As Button
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        cmdTest = New Button() {cmdTest_0, cmdTest_1, cmdTest_2, cmdTest_3, cmdTest_4, _
                                   cmdTest_5, cmdTest_6, cmdTest_7, cmdTest_8, cmdTest_9, _
                                    cmdTest_10, cmdTest_11, cmdTest_12, cmdTest_13, cmdTest_14, _
                                    cmdTest_15, cmdTest_16, cmdTest_17, cmdTest_18, cmdTest_19}
    End Sub

End Class
