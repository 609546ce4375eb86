' Displays live readings from a connected module in one window, refreshed by repeated calls to
' Poll. Each Poll reads a fixed sequence of values through ffrmConnect.oComm, writes times and
' numbers into the txtParam and txtCal text boxes, and sets the fill of PowerPacks shapes to act
' as indicator lamps. Poll and FormClosing coordinate through two pieces of state. blnActive is
' true while a poll is running, and Tag is set to 1 once a close has been requested. If a close
' arrives mid-poll, it is cancelled, and the next Poll call closes the form instead.
Imports Microsoft.VisualBasic.PowerPacks

Public Class frmMCM_Monitor
    ''' <summary>
    ''' True only between the start of a Poll pass and its FINISH label; FormClosing reads it to
    ''' decide whether to cancel the close.
    ''' </summary>
    Dim blnActive As Boolean
    ''' <summary>
    ''' Set in the constructor so that ConfigForm runs once, on the first Poll that gets past the
    ''' Tag and minimized check.
    ''' </summary>
    Dim FirstTime As Boolean
    Public txtCal() As TextBox
    Public txtParam() As TextBox
    Public lblCal() As Label
    Public Sub ConfigForm()
        ' The calibration frame is shown only when element 6 of blnAuthLevel is set, and hidden in
        ' every other case.
        If blnAuthLevel(6) Then
            fraCalParams.Visible = True
        Else
            fraCalParams.Visible = False
        End If

    End Sub
    Public Sub Poll()
        ' Tag becomes 1 in FormClosing, so a deferred close is completed here through the Else
        ' branch. A minimized form is also closed by this branch rather than polled.
        If (Me.Tag <> "1" And Me.WindowState <> FormWindowState.Minimized) Then
            blnActive = True

            If FirstTime Then ConfigForm()
            FirstTime = False

            Dim bytTwo() As Byte
            Dim intTime As Long
            Dim bytSecs, bytHs As Byte
            'module time
            bytTwo = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(94, 2, 0, 0, 2, 0, False)
            ' Any read that returns an unallocated array jumps straight to FINISH. Every later
            ' display keeps whatever it showed on the previous pass.
            If Not IsArrayAllocated(bytTwo) Then GoTo FINISH
            intTime = Byte2(bytTwo(0), bytTwo(1), False)
            bytTwo = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(95, 1, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(bytTwo) Then GoTo FINISH
            bytSecs = bytTwo(0)
            bytTwo = ffrmConnect.oComm.CCP_UPLOAD(1, 2)
            If Not IsArrayAllocated(bytTwo) Then GoTo FINISH
            bytHs = bytTwo(0)
            txtParam(0).Text = Format(intTime, "00") & ":" & Format(bytSecs, "00") & ":" & Format(bytHs, "00")

            'key on time
            bytTwo = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(104, 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(bytTwo) Then GoTo FINISH
            intTime = Byte2(bytTwo(0), bytTwo(1), False)
            bytTwo = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(105, 1, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(bytTwo) Then GoTo FINISH
            bytSecs = bytTwo(0)
            bytTwo = ffrmConnect.oComm.CCP_UPLOAD(1, 2)
            If Not IsArrayAllocated(bytTwo) Then GoTo FINISH
            bytHs = bytTwo(0)
            txtParam(1).Text = Format(intTime, "00") & ":" & Format(bytSecs, "00") & ":" & Format(bytHs, "00")

            'tpsA
            bytTwo = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(51, 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(bytTwo) Then GoTo FINISH
            txtParam(2).Text = Byte2(bytTwo(0), bytTwo(1), False)
            'tpsB
            bytTwo = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(52, 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(bytTwo) Then GoTo FINISH
            txtParam(3).Text = Byte2(bytTwo(0), bytTwo(1), False)
            'spsA
            bytTwo = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(53, 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(bytTwo) Then GoTo FINISH
            txtParam(4).Text = Byte2(bytTwo(0), bytTwo(1), False)
            'spsB
            bytTwo = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(54, 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(bytTwo) Then GoTo FINISH
            txtParam(5).Text = Byte2(bytTwo(0), bytTwo(1), False)
            'VinMCM
            bytTwo = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(55, 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(bytTwo) Then GoTo FINISH
            ' Raw values above 1000 are shown as "N/A". Anything else is divided by ten with one
            ' decimal, so 235 becomes "23.5".
            If (Byte2(bytTwo(0), bytTwo(1), False) > 1000) Then
                txtParam(6).Text = "N/A"
            Else
                txtParam(6).Text = Format(Byte2(bytTwo(0), bytTwo(1), False) / 10, "#0.0")
            End If
            'cmdthrottle
            bytTwo = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(67, 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(bytTwo) Then GoTo FINISH
            ' The raw value is scaled by 51.2, so 256 shows "5.0" and 512 shows "10.0".
            txtParam(7).Text = Format(Byte2(bytTwo(0), bytTwo(1), False) / 51.2, "#0.0")

            'Calibration parameters - only show for calibration level
            'calibrated
            'start at 1 not zero, because whole block is calibrated and that is shown as single TRUE/FALSE
            Dim intFlags As Long
            Dim i As Integer
            ' One 22-byte read holds the whole calibration block. Bytes 0 and 1 give the overall
            ' flag shown in txtCal_0, which is the same control as txtCal(0).
            bytTwo = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(29, 22, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(bytTwo) Then GoTo FINISH
            intFlags = Byte2(bytTwo(0), bytTwo(1), False)
            Select Case intFlags
                Case 0
                    txtCal_0.Text = "FALSE"
                Case 1
                    txtCal_0.Text = "TRUE"
                Case Else
                    ' Any flag other than 0 or 1 is shown as "N/A" rather than as a number.
                    txtCal_0.Text = "N/A"
            End Select

            ' Pairs of bytes i*2 and i*2+1 feed txtCal(i). For i = 10 this reads bytes 20 and 21,
            ' the last two of the 22 requested.
            For i = 1 To 10
                txtCal(i).Text = Byte2(bytTwo(i * 2), bytTwo(i * 2 + 1), False)
            Next i

            'requested lever position
            bytTwo = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(56, 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(bytTwo) Then GoTo FINISH
            intFlags = Byte2(bytTwo(0), bytTwo(1), False)
            ' Exactly one lamp is lit for values 0 to 2. Value 0 lights shpGpos_1, 1 lights
            ' shpGpos_0 and 2 lights shpGpos_2. Value 3 leaves all three clear.
            Select Case intFlags
                Case 0
                    shpGpos_0.FillStyle = FillStyle.Transparent
                    shpGpos_1.FillStyle = FillStyle.Solid
                    shpGpos_2.FillStyle = FillStyle.Transparent
                Case 1
                    shpGpos_0.FillStyle = FillStyle.Solid
                    shpGpos_1.FillStyle = FillStyle.Transparent
                    shpGpos_2.FillStyle = FillStyle.Transparent
                Case 2
                    shpGpos_0.FillStyle = FillStyle.Transparent
                    shpGpos_1.FillStyle = FillStyle.Transparent
                    shpGpos_2.FillStyle = FillStyle.Solid
                Case 3
                    shpGpos_0.FillStyle = FillStyle.Transparent
                    shpGpos_1.FillStyle = FillStyle.Transparent
                    shpGpos_2.FillStyle = FillStyle.Transparent
                Case Else
                    ' An unexpected value reports the bad response through TimedMsgBox and clears
                    ' all three lamps. The poll then continues with the trim reads.
                    TimedMsgBox.MsgBoxEx("Bad response - Gear position", 2, MsgBoxStyle.Exclamation, "Requested lever position")
                    shpGpos_0.FillStyle = FillStyle.Transparent
                    shpGpos_1.FillStyle = FillStyle.Transparent
                    shpGpos_2.FillStyle = FillStyle.Transparent
            End Select
            'trim up
            bytTwo = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(23, 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(bytTwo) Then GoTo FINISH
            ' Both trim reads pass True as the third argument of Byte2, unlike the other reads in
            ' this method, so the two bytes are combined differently here.
            intFlags = Byte2(bytTwo(0), bytTwo(1), True)
            Select Case intFlags
                Case 0
                    shpMT_0.FillStyle = FillStyle.Transparent
                Case 1
                    shpMT_0.FillStyle = FillStyle.Solid
                Case Else
                    ' An unexpected trim value clears the lamp before reporting, so a stale lit
                    ' state is not left showing.
                    shpMT_0.FillStyle = FillStyle.Transparent
                    TimedMsgBox.MsgBoxEx("Bad response - Trim Up button", 2, MsgBoxStyle.Exclamation, "Trim Switch")
            End Select
            'trim down
            bytTwo = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(24, 2, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(bytTwo) Then GoTo FINISH
            intFlags = Byte2(bytTwo(0), bytTwo(1), True)
            Select Case intFlags
                Case 0
                    shpMT_1.FillStyle = FillStyle.Transparent
                Case 1
                    shpMT_1.FillStyle = FillStyle.Solid
                Case Else
                    shpMT_1.FillStyle = FillStyle.Transparent
                    TimedMsgBox.MsgBoxEx("Bad response - Trim Down button", 2, MsgBoxStyle.Exclamation, "Trim Switch")
            End Select


            'Power/communication
            bytTwo = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(27, 1, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(bytTwo) Then GoTo FINISH
            ' Only the first returned byte is examined. Value 0 gives a solid green lamp and 1
            ' gives solid red, while any other value makes the lamp transparent.
            Select Case bytTwo(0)
                Case 0
                    shpPower_2.FillStyle = FillStyle.Solid
                    shpPower_2.FillColor = Color.Green
                Case 1
                    shpPower_2.FillStyle = FillStyle.Solid
                    shpPower_2.FillColor = Color.Red
                Case Else
                    shpPower_2.FillStyle = FillStyle.Transparent
            End Select
            bytTwo = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(26, 1, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(bytTwo) Then GoTo FINISH
            ' The same scheme applies here, except that value 1 is shown in yellow rather than
            ' red.
            Select Case bytTwo(0)
                Case 0
                    shpPower_0.FillStyle = FillStyle.Solid
                    shpPower_0.FillColor = Color.Green
                Case 1
                    shpPower_0.FillStyle = FillStyle.Solid
                    shpPower_0.FillColor = Color.Yellow
                Case Else
                    shpPower_0.FillStyle = FillStyle.Transparent
            End Select

            'Key switch
            'estop
            bytTwo = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(22, 1, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(bytTwo) Then GoTo FINISH
            ' Each key switch lamp is solid only when its byte is exactly 1; 0 and any other value
            ' leave it transparent.
            Select Case bytTwo(0)
                Case 0
                    shpKey_2.FillStyle = FillStyle.Transparent
                Case 1
                    shpKey_2.FillStyle = FillStyle.Solid
                Case Else
                    shpKey_2.FillStyle = FillStyle.Transparent
            End Select
            'emm
            bytTwo = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(18, 1, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(bytTwo) Then GoTo FINISH
            Select Case bytTwo(0)
                Case 0
                    shpKey_4.FillStyle = FillStyle.Transparent
                Case 1
                    shpKey_4.FillStyle = FillStyle.Solid
                Case Else
                    shpKey_4.FillStyle = FillStyle.Transparent
            End Select
            'start
            bytTwo = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(20, 1, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(bytTwo) Then GoTo FINISH
            Select Case bytTwo(0)
                Case 0
                    shpKey_1.FillStyle = FillStyle.Transparent
                Case 1
                    shpKey_1.FillStyle = FillStyle.Solid
                Case Else
                    shpKey_1.FillStyle = FillStyle.Transparent
            End Select
            'on
            bytTwo = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(21, 1, 0, 0, 2, 0, False)
            If Not IsArrayAllocated(bytTwo) Then GoTo FINISH
            Select Case bytTwo(0)
                Case 0
                    shpKey_0.FillStyle = FillStyle.Transparent
                Case 1
                    shpKey_0.FillStyle = FillStyle.Solid
                Case Else
                    shpKey_0.FillStyle = FillStyle.Transparent
            End Select

        Else
            ' Closing from inside Poll raises FormClosing while blnActive is still false, so this
            ' close is not cancelled.
            Me.Close()
        End If
FINISH:
        ' Reached after a full pass, after an early failed read and after the close branch, so
        ' blnActive never stays true once Poll returns.
        blnActive = False
    End Sub

    Private Sub frmMCM_Monitor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        ' Clicking anywhere on the form gives it keyboard focus.
        Me.Focus()
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        txtCal = New TextBox() {txtCal_0, txtCal_1, txtCal_2, txtCal_3, txtCal_4, txtCal_5, txtCal_6, txtCal_7, txtCal_8, txtCal_9, txtCal_10}
        txtParam = New TextBox() {txtParam_0, txtParam_1, txtParam_2, txtParam_3, txtParam_4, txtParam_5, txtParam_6, txtParam_7}
        lblCal = New Label() {lblCal_0, lblCal_1, lblCal_2, lblCal_3, lblCal_4, lblCal_5, lblCal_6, lblCal_7, lblCal_8, lblCal_9, lblCal_10}

        FirstTime = True
        ' The window reopens at its saved Left and Top, with 1000 as the default for each when no
        ' setting has been stored yet.
        Me.Left = GetSetting(My.Application.Info.Title, "Settings", "MCM_monitorLeft", 1000)
        Me.Top = GetSetting(My.Application.Info.Title, "Settings", "MCM_monitorTop", 1000)
    End Sub

    Private Sub frmMCM_Monitor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Set first so that, even when the close is cancelled below, the next Poll call sees the
        ' request and closes the form.
        Me.Tag = 1
        ' Minimized window coordinates do not describe the restored window, so nothing is saved in
        ' that state.
        If Me.WindowState <> FormWindowState.Minimized Then
            SaveSetting(My.Application.Info.Title, "Settings", "MCM_monitorLeft", Me.Left)
            SaveSetting(My.Application.Info.Title, "Settings", "MCM_monitorTop", Me.Top)
            SaveSetting(My.Application.Info.Title, "Settings", "MCM_monitorWidth", Me.Width)
            SaveSetting(My.Application.Info.Title, "Settings", "MCM_monitorHeight", Me.Height)
        End If
        ' A close that arrives while Poll is running is cancelled so the poll can finish touching
        ' its controls. blnActive is cleared so a second close attempt is not blocked.
        If blnActive Then
            blnActive = False
            e.Cancel = True
        End If

    End Sub

End Class
