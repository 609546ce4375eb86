Imports Microsoft.VisualBasic.PowerPacks

Public Class frmCH_Config
    Private blnActive As Boolean
    Private FirstTime As Boolean
    Private bytTableIndex As Byte
    Private strCH_Type As String
    Private Const s As String = "Single"
    Private Const d As String = "Dual"
    Private bytCalStatus As Byte
    Private lngCalIndex As Long
    Private fntScaled As System.Drawing.Font
    Public txtParam As TextBox()
    Public lstParam As ComboBox()
    Public lblConfig() As Label
    Public shpLED() As OvalShape

    ' ********************************************************************************************
    ' Routine:      ReadConfig
    ' Description:  This routine commands the module to transmit the current configuration data.
    '
    ' Parameters:   None
    '
    ' Returns:      None
    '
    ' Date          Reason
    ' 05/04/05      Retrieve configuration settings from module.
    ' ********************************************************************************************
    Private Sub ReadConfig()
        ' Upload layout: byte 0 version, 1 instance, 2 engine count or throttle source, 3 neutral
        ' throttle scaling, 4 station protect, 5 lamp intensity. Each list byte becomes a
        ' SelectedIndex, so it must be below that list's item count or the assignment throws. For
        ' example, lamp intensity must be 0 to 9.
        Dim Index As Integer
        Dim bytBuffers() As Byte
        ' Disable textboxes for a cleaner transision
        For Index = LBound(txtParam) To UBound(txtParam)
            ' Filling the controls while they are disabled makes the change handlers return early,
            ' so loading device values does not enable Save Changes as if the technician had
            ' edited them.
            txtParam(Index).Enabled = False
        Next
        For Index = LBound(lstParam) To UBound(lstParam)
            lstParam(Index).Enabled = False
        Next
        ' Upload the current configuration
        bytBuffers = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(0, 6, 0, 0, 2, bytTableIndex, False)
        ' Display the data in the textboxes
        If IsArrayAllocated(bytBuffers) = False Then
            ' Error reading shut off data. Clear the textboxes.
            For Index = 0 To 3
                lstParam(Index).SelectedIndex = -1
            Next
            For Index = 0 To 1
                txtParam(Index).Text = Nothing
            Next
        Else
            txtParam(0).Text = bytBuffers(0)
            lstParam(0).SelectedIndex = bytBuffers(1)
            If strCH_Type = d Then
                ' Dual heads store the engine count from 1, while the list holds "1" at index 0. A
                ' stored 2 selects index 1, shown as "2", and cmdCommit_Click adds the 1 back.
                lstParam(1).SelectedIndex = bytBuffers(2) - 1
            Else
                lstParam(1).SelectedIndex = bytBuffers(2)
            End If
            txtParam(1).Text = bytBuffers(3)
            lstParam(2).SelectedIndex = bytBuffers(4)
            lstParam(3).SelectedIndex = bytBuffers(5)
            ' Enable the textboxes that are allowed to be edited later
            For Index = LBound(txtParam) + 1 To UBound(txtParam)
                ' Starting one past the lower bound keeps txtParam(0), the version, read-only.
                ' Neutral throttle scaling stays Engineering level only, as set in New.
                txtParam(Index).Enabled = License.blnAuthLevel(SecurityLevel.Engineering)
            Next
            For Index = LBound(lstParam) To UBound(lstParam)
                lstParam(Index).Enabled = True
            Next
        End If
    End Sub

    ' ********************************************************************************************
    ' Routine:      Poll
    ' Description:  Poll all of the close button's tags in the form to see if they need to be sent.
    '               Also poll a comm variable so we can update the LEDs when lever agrees.
    '
    ' Parameters:   None
    '
    ' Returns:      None
    '
    ' Date          Reason
    ' 02/19/03      Handle textbox tags instead of close button tags
    ' ********************************************************************************************
    Public Sub Poll()
        Dim Che As Control
        Dim strControlType As String
        Dim bytLeverPosition As Byte
        Dim ShpIndex As Byte
        Dim bytBuffers() As Byte

        ' Don't allow an event to fire without ThisForm being properly loaded
        If Not Me.Tag = "1" And Not Me.WindowState = FormWindowState.Minimized Then
            blnActive = True
            If FirstTime = True Then
                ReadConfig()
                FirstTime = False
            End If

            For Each Che In Me.Controls
                strControlType = TypeName(Che)
                Select Case strControlType
                    Case "CommandButton"
                        ' Sloppy, but efficient code.
                        If Che.Tag = 1 Then
                            DirectCast(Che, Button).PerformClick()
                        End If
                End Select
                ' Yield to other processes
                Application.DoEvents()
            Next
            ' Buttons latch: a user click only sets Tag to 1, and this PerformClick makes the
            ' second call that does the device work.
            If cmdSet.Tag = 1 Then cmdSet.PerformClick()
            If cmdInitCal.Tag = 1 Then cmdInitCal.PerformClick()
            ' Turn on the save button
            If cmdCommit.Tag = 1 Then
                ' PerformClick raises Click only on an enabled button, and the latching click
                ' disabled cmdCommit, so it must be re-enabled for the second pass to run.
                cmdCommit.Enabled = True
                cmdCommit.PerformClick()
            End If
            ' Yield to other processes
            Application.DoEvents()

            ' Read the external switch to display on the screen.
            Select Case strCH_Type
                ' Service 23 reads the lever on single heads and 48 on dual heads. If strCH_Type
                ' was never set, neither case runs, the position stays 0 and the poll counts as
                ' inactive.
                Case s
                    bytLeverPosition = ffrmConnect.oComm.CCP_DIAG_SERVICE(3, 0, 23, 2)
                Case d
                    bytLeverPosition = ffrmConnect.oComm.CCP_DIAG_SERVICE(3, 0, 48, 2)
            End Select
            ' Only a reply of 1 fetches LED states. Any other value, or a failed upload, clears
            ' blnActive, which lets the next close go through without saving the window bounds.
            If bytLeverPosition = 1 Then
                ' Had to push the buttons to get the data now that we got the lever status.
                bytBuffers = ffrmConnect.oComm.CCP_UPLOAD(3, 2)
                If IsArrayAllocated(bytBuffers) = False Then GoTo Errorexit

                ' Decode the lever status into something user friendly
                For ShpIndex = 0 To 2
                    ' Byte 0 is Fwd, 1 Neutral, 2 Rev. Zero shows unlit, and a nonzero value
                    ' lights Neutral green and the gear LEDs blue.
                    If bytBuffers(ShpIndex) = 0 Then
                        ' The tests below compare against exactly this color, so an unlit LED must
                        ' use SystemColors.Control. The designer's ButtonFace would not compare
                        ' equal.
                        shpLED(ShpIndex).FillColor = System.Drawing.SystemColors.Control
                    Else
                        If ShpIndex = 1 Then
                            shpLED(ShpIndex).FillColor = System.Drawing.Color.Green
                        Else
                            shpLED(ShpIndex).FillColor = System.Drawing.Color.Blue
                        End If
                    End If
                Next
                ' Display any instructions
                If Not shpLED(0).FillColor = System.Drawing.SystemColors.Control And _
                    shpLED(1).FillColor = System.Drawing.SystemColors.Control And _
                    shpLED(2).FillColor = System.Drawing.SystemColors.Control Then
                    ' The five patterns are mutually exclusive. Any other combination (none lit,
                    ' all lit, Fwd with Rev) leaves the previous instruction on screen.
                    txtInstruct.Text = "FWD LED: Move the control lever(s) to FORWOARD gear and advance the throttle fully, to the wide open throttle position."
                End If

                If Not shpLED(0).FillColor = System.Drawing.SystemColors.Control And _
                    Not shpLED(1).FillColor = System.Drawing.SystemColors.Control And _
                    shpLED(2).FillColor = System.Drawing.SystemColors.Control Then
                    txtInstruct.Text = "FWD/NEUTRAL LED: Move the control lever(s) to the FORWARD gear detent position."
                End If

                If shpLED(0).FillColor = System.Drawing.SystemColors.Control And _
                    Not shpLED(1).FillColor = System.Drawing.SystemColors.Control And _
                    shpLED(2).FillColor = System.Drawing.SystemColors.Control Then
                    txtInstruct.Text = "NEUTRAL LED: Move the control lever(s) to the NEUTRAL position."
                End If

                If shpLED(0).FillColor = System.Drawing.SystemColors.Control And _
                    Not shpLED(1).FillColor = System.Drawing.SystemColors.Control And _
                    Not shpLED(2).FillColor = System.Drawing.SystemColors.Control Then
                    txtInstruct.Text = "REV/NEUTRAL LED: Move the control lever(s) to the REVERSE gear, idle throttle position."
                End If

                If shpLED(0).FillColor = System.Drawing.SystemColors.Control And _
                    shpLED(1).FillColor = System.Drawing.SystemColors.Control And _
                    Not shpLED(2).FillColor = System.Drawing.SystemColors.Control Then
                    txtInstruct.Text = "REV LED: Move the control lever(s) to REVERSE gear and advance the throttle fully, to the wide open throttle position."
                End If
            Else
Errorexit:
                blnActive = False
            End If
        End If
    End Sub

    Private Sub lstParam0_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstParam1.SelectedIndexChanged, lstParam2.SelectedIndexChanged, lstParam3.SelectedIndexChanged, lstParam0.SelectedIndexChanged
        ' Changes made while the control is disabled, as in ReadConfig, are ignored here.
        If sender.Enabled = False Then Exit Sub
        cmdCommit.Enabled = True
    End Sub

    Private Sub txtParam_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtParam0.TextChanged, txtParam1.TextChanged
        If sender.Enabled = False Then Exit Sub
        cmdCommit.Enabled = True
    End Sub

    Private Sub cmdCommit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCommit.Click
        Dim bytReply As Byte
        Dim lngCustPN As Long
        ' Check to see if the button should be latched or not
        cmdCommit.Enabled = False
        ' The first click only latches Tag and leaves the button disabled. The save runs when Poll
        ' sees the latch and clicks again.
        If Not cmdCommit.Tag = 1 Then
            cmdCommit.Tag = 1
        Else
            cmdCommit.Tag = 0
            ' The download layout is the upload without the version byte: 0 instance, 1 engine
            ' count or throttle source, 2 neutral scaling, 3 station protect, 4 lamp intensity.
            g_SendData(0) = lstParam(0).SelectedIndex
            lngCustPN = ffrmConnect.oCH_IDENT.CustPN
            Select Case lngCustPN
                Case 5008400, 5009378
                    ' Engines must start at 1
                    g_SendData(1) = lstParam(1).SelectedIndex + 1
                Case 5008401, 5008402, 5008403, 5009377
                    g_SendData(1) = lstParam(1).SelectedIndex
            End Select
            g_SendData(2) = txtParam(1).Text
            g_SendData(3) = lstParam(2).SelectedIndex
            g_SendData(4) = lstParam(3).SelectedIndex
            ' The table is selected first, and the five bytes are downloaded only if that
            ' selection replies 1.
            bytReply = ffrmConnect.oComm.CCP_DIAG_SERVICE(bytTableIndex, 0, 1, 2)
            If bytReply = 1 Then
                bytReply = ffrmConnect.oComm.CCP_DNLOAD(5, g_SendData, 2)
                If bytReply = 1 Then
                    Delay(2)
                    ' Disconnect the device - Since the baud rate probably changed
                    ffrmConnect.cmdDisconnectDevice_ClickCode()
                    Me.Close()
                    Exit Sub
                End If
            End If
            ' Any failed step falls through to this message with the form left open.
            TimedMsgBox.MsgBoxEx("Failure writing RAM", 3, MsgBoxStyle.OkOnly, "CH Configuration")
            Exit Sub
        End If
    End Sub

    ' ********************************************************************************************
    ' Routine:      cmdInitCal_Click
    ' Description:  Initiate calibration for the neutral and rev pin
    '
    ' Parameters:   None
    ' Returns:      None
    '
    ' Date          Reason
    ' 07/02/13      Initial Release
    ' ********************************************************************************************
    Private Sub cmdInitCal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInitCal.Click
        ' Local variables
        Dim bytSignalStatus() As Byte
        ' Check to see if the button should be latched or not
        If Not cmdInitCal.Tag = 1 Then
            ' The first click only latches. The second click, from Poll, sends the request.
            cmdInitCal.Tag = 1
        Else
            ' Tag is cleared before the request, so after a failure the next attempt again needs a
            ' click plus a poll.
            cmdInitCal.Tag = 0
            cmdInitCal.Enabled = False
            ' Only an allocated reply to service 32 enables Set Position and shows the
            ' instructions.
            bytSignalStatus = ffrmConnect.oComm.CCP_ACTION_SERVICE(32, 2, 0, 0, 0, 0)
            If IsArrayAllocated(bytSignalStatus) = False Then GoTo ErrorExit
            txtInstruct.Visible = True
            cmdSet.Enabled = True
        End If
        Exit Sub
ErrorExit:
        TimedMsgBox.MsgBoxEx("Calibration initializing error", 2, vbExclamation, "Lever Calibration")
        cmdInitCal.Enabled = True
    End Sub

    Private Sub cmdSet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSet.Click
        Dim bytReply As Byte
        Dim bytSignalStatus() As Byte

        ' Initiate Calibration is disabled even on the latching click. Only the failure path
        ' re-enables it.
        cmdInitCal.Enabled = False
        ' Check to see if the button should be latched or not
        If Not cmdSet.Tag = 1 Then
            cmdSet.Tag = 1
            Exit Sub
        Else
            cmdSet.Tag = 0
            cmdSet.Enabled = False
            ' Each write is preceded by a select of lngCalIndex and needs a reply of 1. The writes
            ' go 1, 1, a 0.25 s wait, then 0, before the status is read.
            bytReply = ffrmConnect.oComm.CCP_DIAG_SERVICE(2, 0, lngCalIndex, 2)
            If bytReply = 1 Then
                ' Set the CAL HW
                g_SendData(0) = 1
                bytReply = ffrmConnect.oComm.CCP_DNLOAD(1, g_SendData, 2)
                If bytReply = 1 Then
                    ' Generate a 250 mSec pulse
                    bytReply = ffrmConnect.oComm.CCP_DIAG_SERVICE(1, 0, lngCalIndex, 2)
                    If bytReply = 1 Then
                        ' Force the CAL Hardware LO
                        g_SendData(0) = 1
                        bytReply = ffrmConnect.oComm.CCP_DNLOAD(1, g_SendData, 2)
                        If bytReply = 1 Then
                            Delay(0.25)
                            ' Update the status.
                            bytReply = ffrmConnect.oComm.CCP_DIAG_SERVICE(1, 0, lngCalIndex, 2)
                            If bytReply = 1 Then
                                ' Exit the CAL mode
                                g_SendData(0) = 0
                                bytReply = ffrmConnect.oComm.CCP_DNLOAD(1, g_SendData, 2)
                                If bytReply = 1 Then
                                    ' Byte 3 of the service 33 reply equal to 2 means complete.
                                    ' Any other value keeps Set Position enabled for another
                                    ' attempt, with no message.
                                    bytSignalStatus = ffrmConnect.oComm.CCP_ACTION_SERVICE(33, 2, 0, 0, 0, 0)
                                    If Not IsArrayAllocated(bytSignalStatus) = True Then GoTo ErrorExit
                                    bytCalStatus = bytSignalStatus(3)
                                    ' Did the calibration go well?
                                    If bytCalStatus = 2 Then
                                        ' $NET_NON_TRANSLATABLE begin -
                                        cmdSet.Enabled = False
                                        txtInstruct.Text = "Turn key off then turn key on" & vbCrLf & "Calibration procedure complete"
                                        ' $NET_NON_TRANSLATABLE end
                                        ' Remove the override
                                        bytReply = ffrmConnect.oComm.CCP_DIAG_SERVICE(2, 0, lngCalIndex, 2)
                                        If bytReply = 1 Then
                                            g_SendData(0) = 0
                                            bytReply = ffrmConnect.oComm.CCP_DNLOAD(1, g_SendData, 2)
                                            If bytReply = 1 Then Exit Sub
                                        End If
                                    Else
                                        ' calibration did not occur 
                                        cmdSet.Enabled = True
                                        Exit Sub
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
ErrorExit:
        TimedMsgBox.MsgBoxEx("Failure calibrating lever(s)", 3, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "CAN Diagnostics")
        cmdSet.Enabled = True
        cmdInitCal.Enabled = True
    End Sub

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        txtParam = New TextBox() {txtParam0, txtParam1}
        ' These arrays, and txtParam above, must be built after InitializeComponent, because the
        ' control fields are Nothing before it.
        lstParam = New ComboBox() {lstParam0, lstParam1, lstParam2, lstParam3}
        lblConfig = New Label() {lblConfig0, lblConfig1, lblConfig2, lblConfig3, lblConfig4, lblConfig5}
        shpLED = New OvalShape() {shpLED0, shpLED1, shpLED2}

        ' Show the designer set fonts
        Call SetFormFonts(Me)
        ' The configuration is read on the first poll rather than here.
        FirstTime = True
        ' Create instructions for the different fields.
        Dim intIndex As Integer
        lstParam(0).Items.Add("Main")
        lstParam(0).Items.Add("Second")
        lstParam(2).Items.Add("Inactive")
        lstParam(2).Items.Add("Active")
        For intIndex = 0 To 9
            ' Items 0 to 9 make SelectedIndex equal the lamp intensity value sent to the head.
            lstParam(3).Items.Add(intIndex)
        Next
        ' Part numbers 5008400 and 5009378 are dual heads and the other listed ones are single.
        ' Any other part number leaves lstParam(1) empty and strCH_Type unset.
        Select Case CLng(ffrmConnect.oCH_IDENT.CustPN)
            Case 5008400, 5009378 ' Dual
                lblConfig(2).Text = "# Engines Total"
                lstParam(1).Items.Add("1")
                lstParam(1).Items.Add("2")
                lstParam(1).Items.Add("3")
                lstParam(1).Items.Add("4")
            Case 5008401, 5008402, 5008403, 5009377 ' Single
                lblConfig(2).Text = "Throttle Source"
                lblConfig(2).Text = "Throttle Source"
                lstParam(1).Items.Add("Lever")
                lstParam(1).Items.Add("Pedal")
        End Select

        If CLng(ffrmConnect.oCH_IDENT.CustPN) = 5008403 Then
            lstParam(2).Enabled = False
        Else
            lstParam(2).Enabled = True
        End If

        ' Neutral throttle scaling can be edited only at Engineering level.
        If License.blnAuthLevel(SecurityLevel.Engineering) = True Then
            ' Enable the Engineering Level modifications.
            txtParam(1).Enabled = True
        Else
            txtParam(1).Enabled = False
        End If
        ' Instructions are invisible by default. 
        txtInstruct.Text = "Move lever(s) to position indicated by the lights" & vbCrLf & "FWD LED= Move lever to forward gear wide open throttle position"
        txtInstruct.Text = txtInstruct.Text + vbCrLf + "FWD/NEUTRAL LED= Move lever to forward gear idle position"
        txtInstruct.Text = txtInstruct.Text + vbCrLf + "NEUTRAL LED= Move lever to neutral position"
        txtInstruct.Text = txtInstruct.Text + vbCrLf + "REV/NEUTRAL LED= Move lever to reverse gear idle position"
        txtInstruct.Text = txtInstruct.Text + vbCrLf + "REV LED= Move lever to reverse gear wide open throttle position"

        ' bytTableIndex selects the configuration table for ReadConfig and cmdCommit_Click.
        ' lngCalIndex is the select index used by cmdSet_Click.
        Select Case CLng(ffrmConnect.oCH_IDENT.CustPN)
            Case 5008400, 5009378
                strCH_Type = d
                bytTableIndex = 13
                lngCalIndex = 16
            Case 5008401, 5009377
                strCH_Type = s
                bytTableIndex = 14
                lngCalIndex = 7
            Case 5008402
                strCH_Type = s
                bytTableIndex = 14
                ' This is only used temporarily.
                lngCalIndex = 10
            Case 5008403
                strCH_Type = s
                bytTableIndex = 14
                ' This is only used temporarily.
                lngCalIndex = 10
        End Select

    End Sub
    ''' <summary>
    ''' Moving the form also raises this.
    ''' </summary>
    Private Sub frmCH_Config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click, Me.Move, fraConfig.Click, fraCal.Click
        Me.Focus()
        Me.BringToFront()
    End Sub
    Private Sub frmCH_Config_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Don't allow an event to fire without ThisForm being properly loaded
        Me.Tag = 1
        ' While the poll is active, the window bounds are saved and this close is cancelled.
        ' blnActive is cleared, so the next close attempt proceeds.
        If blnActive = True Then
            blnActive = False
            ' A minimized window's bounds are not its normal position, so they are not stored.
            If Not Me.WindowState = FormWindowState.Minimized Then
                SaveSetting(My.Application.Info.Title, "Settings", "CH_ConfigLeft", Me.Left)
                SaveSetting(My.Application.Info.Title, "Settings", "CH_ConfigTop", Me.Top)
                SaveSetting(My.Application.Info.Title, "Settings", "CH_ConfigWidth", Me.Width)
                SaveSetting(My.Application.Info.Title, "Settings", "CH_ConfigHeight", Me.Height)
            End If
            e.Cancel = True
        End If
    End Sub
    Private Sub frmCH_Config_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Dim AdjustedFontSize As Integer
        Dim Idx As Integer
        Dim fntOld As System.Drawing.Font
        ' 715 x 291 is the designed outer size: client area 699 x 253 plus borders. The smaller
        ' ratio keeps the layout inside both dimensions. At 1430 x 436, ratioWidth is 2.0 and
        ' ratioHeight about 1.5, so everything scales by 1.5 and the font becomes 18.
        Const conWidth As Integer = 715
        Const conHeight As Integer = 291
        Dim ratioWidth As Double
        Dim ratioHeight As Double
        Dim ratio As Double

        '  Get the optimum ratio of current versus original sizes
        ratioWidth = Me.Width / conWidth
        ratioHeight = Me.Height / conHeight
        If ratioWidth < ratioHeight Then
            ratio = ratioWidth
        Else
            ratio = ratioHeight
        End If

        '--- start with the original font size and reduce as necessary
        AdjustedFontSize = 12 * ratio
        ' Font rejects a size of zero or less, so a very small window is clamped to 1 point.
        If AdjustedFontSize < 1 Then AdjustedFontSize = 1
        fntScaled = ScaledFont(fntScaled, AdjustedFontSize, fntOld)
        Me.Font = fntScaled
        ' Panel one - Set Conifugration
        fraConfig.Width = CInt(290 * ratio)
        fraConfig.Height = CInt(252 * ratio)
        ' Panel two - Lever Calibration
        fraCal.Width = CInt(401 * ratio)
        ' The calibration panel takes the config panel's height so both stay equal.
        fraCal.Height = fraConfig.Height
        fraCal.Left = CInt(296 * ratio)
        '  change the xy pos and size of cmdSet
        cmdSet.Font = fntScaled
        cmdSet.Top = CInt(20 * ratio)
        cmdSet.Left = CInt(275 * ratio)
        cmdSet.Width = CInt(110 * ratio)
        cmdSet.Height = CInt(44 * ratio)
        '  change the xy pos and size of cmdInitCal
        cmdInitCal.Font = fntScaled
        cmdInitCal.Top = CInt(20 * ratio)
        cmdInitCal.Left = CInt(119 * ratio)
        cmdInitCal.Width = CInt(150 * ratio)
        cmdInitCal.Height = CInt(44 * ratio)
        '  change the xy pos and size of txtInstruct
        txtInstruct.Left = CInt(4 * ratio)
        txtInstruct.Top = CInt(92 * ratio)
        txtInstruct.Font = fntScaled
        txtInstruct.Width = CInt(386 * ratio)
        txtInstruct.Height = CInt(150 * ratio)
        '  change the xy pos and font of lblLED0
        lblLED0.Font = fntScaled
        lblLED0.Left = CInt(49 * ratio)
        lblLED0.Top = CInt(12 * ratio)
        '  change the xy pos and font of lblLED1
        lblLED1.Font = fntScaled
        lblLED1.Left = CInt(49 * ratio)
        lblLED1.Top = CInt(37 * ratio)
        '  change the xy pos and font of lblLED2
        lblLED2.Font = fntScaled
        lblLED2.Left = CInt(49 * ratio)
        lblLED2.Top = CInt(63 * ratio)

        '  change the xy pos and size of shpLED0
        shpLED0.Left = CInt(17 * ratio)
        shpLED0.Top = CInt(9 * ratio)
        shpLED0.Width = CInt(24 * ratio)
        shpLED0.Height = CInt(23 * ratio)
        '  change the xy pos and size of shpLED1
        shpLED1.Left = CInt(17 * ratio)
        shpLED1.Top = CInt(36 * ratio)
        shpLED1.Width = CInt(24 * ratio)
        shpLED1.Height = CInt(23 * ratio)
        '  change the xy pos and size of shpLED2
        shpLED2.Left = CInt(17 * ratio)
        shpLED2.Top = CInt(62 * ratio)
        shpLED2.Width = CInt(24 * ratio)
        shpLED2.Height = CInt(23 * ratio)

        ' SizeChanged already fires inside InitializeComponent, before New builds lblConfig.
        If Not IsNothing(lblConfig) Then
            For Idx = 0 To 5
                ' Rows are 30 apart starting at 3, matching the designer tops 3, 33 through 153.
                lblConfig(Idx).Top = CInt((Idx * 30 + 3) * ratio)
                lblConfig(Idx).Font = fntScaled
            Next Idx
        End If
        lblPrompt.Font = fntScaled
        lblPrompt.Top = CInt(183 * ratio)
        cmdCommit.Font = fntScaled

        '  change the xy pos and size of txtParam
        txtParam0.Font = fntScaled
        txtParam0.Width = CInt(120 * ratio)
        txtParam0.Left = CInt(165 * ratio)

        txtParam1.Font = fntScaled
        txtParam1.Width = CInt(100 * ratio)
        txtParam1.Left = CInt(185 * ratio)
        txtParam1.Top = CInt(90 * ratio)

        lstParam0.Width = CInt(120 * ratio)
        lstParam0.Height = CInt(23 * ratio)
        lstParam0.Font = fntScaled
        lstParam0.Top = CInt(33 * ratio)
        lstParam0.Left = CInt(165 * ratio)

        lstParam1.Width = CInt(120 * ratio)
        lstParam1.Height = CInt(23 * ratio)
        lstParam1.Font = fntScaled
        lstParam1.Top = CInt(63 * ratio)
        lstParam1.Left = CInt(165 * ratio)

        lstParam2.Width = CInt(120 * ratio)
        lstParam2.Height = CInt(23 * ratio)
        lstParam2.Font = fntScaled
        lstParam2.Top = CInt(123 * ratio)
        lstParam2.Left = CInt(165 * ratio)

        lstParam3.Width = CInt(120 * ratio)
        lstParam3.Height = CInt(23 * ratio)
        lstParam3.Font = fntScaled
        lstParam3.Top = CInt(153 * ratio)
        lstParam3.Left = CInt(165 * ratio)

        cmdCommit.Font = fntScaled
        cmdCommit.Width = CInt(120 * ratio)
        cmdCommit.Height = CInt(59 * ratio)
        cmdCommit.Left = CInt(165 * ratio)
        cmdCommit.Top = CInt(183 * ratio)
        If fntOld IsNot Nothing Then fntOld.Dispose()
    End Sub
End Class
