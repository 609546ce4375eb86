''' <summary>
''' Shows and changes engine settings for water pressure sensing, engine identification instance,
''' trim position and calibration, trim assist and IPS, reading and writing them through
''' ffrmConnect.oIDENT and ffrmConnect.oPARAMS and sending commands with InitActionCode. User events
''' do not act at once: each click handler first marks its control by setting its Tag to 1, and the
''' externally called Poll later calls the same handler again, which sees Tag 1, performs the change
''' and sets Tag back to 0. Poll also runs Setup once while FirstTime is True and then refreshes the
''' trim and water pressure readouts on every pass. While FirstTime is True, the option handlers
''' ignore Checked changes, so selections made in code send nothing. Setting the form's Tag to 1
''' marks it as closing, and blnActive lets FormClosing refuse a close that arrives during a poll
''' pass.
''' </summary>
Public Class frmCAN

    Inherits System.Windows.Forms.Form
    Dim cntl As Control
    ''' <summary>
    ''' True from New until the first Poll pass has run Setup. optTrim_Click sets it back to True
    ''' after a failed command, so the next Poll reruns Setup. While True, the IPS, trim, water and
    ''' identify handlers return without acting.
    ''' </summary>
    Public FirstTime As Boolean
    ''' <summary>
    ''' True only while a Poll pass is running. FormClosing reads it to cancel a close that happens
    ''' during that pass.
    ''' </summary>
    Dim blnActive As Boolean

    ''' <summary>
    ''' Control arrays filled in New, in index order. Each handler uses the index to choose its
    ''' command or value, so the order of the controls here must match those Select Case branches.
    ''' </summary>
    Private optH2O() As RadioButton
    Private optIdentify() As RadioButton
    Private cmdTrim() As Button
    Private optIPS() As RadioButton
    Private optTrim() As RadioButton
    ''' <summary>
    ''' Loads the controls from the current device state, without sending anything. Poll calls it
    ''' while FirstTime is still True, so the Checked assignments below raise CheckedChanged, but
    ''' the handlers return early and no command goes out.
    ''' </summary>
    Private Sub Setup()
        Dim blnStatus As Boolean
        Dim Statuses() As String
        Dim X As Integer
        ' Element 0 says whether IPS is present. Element 1 set to "false" means IPS is off.
        ' Element 2 gives the level: low, medium or high, which map to options 3, 2 and 1.
        Statuses = ffrmConnect.oIDENT.IPS_Status
        If Statuses(0) = "true" Then
            'IPS Selection
            fraIPS.Visible = True
            fraIPS.Enabled = True
            ' Option 0 (the IPS-off choice) is shown only when blnAuthLevel(4) is set. Element 1
            ' can still check it while it is hidden.
            If blnAuthLevel(4) Then
                optIPS(0).Visible = True
            Else
                optIPS(0).Visible = False
            End If
            ' An off status wins over the level. A level outside the three known strings leaves no
            ' IPS option checked.
            If Statuses(1) = "false" Then
                optIPS(0).Checked = True
            ElseIf Statuses(2) = "low" Then
                optIPS(3).Checked = True
            ElseIf Statuses(2) = "medium" Then
                optIPS(2).Checked = True
            ElseIf Statuses(2) = "high" Then
                optIPS(1).Checked = True
            Else
                For X = 0 To 3
                    optIPS(X).Checked = False
                Next
            End If
        Else
            fraIPS.Visible = False
        End If
        ' The trim assist frame appears only for Map_Type 500 and above.
        If ffrmConnect.oIDENT.Map_Type >= 500 Then
            fraTrmAssist.Visible = True

            ' When the status is false, the frame stays visible but disabled. Poll enables it on a
            ' later pass once Trim_Assist_Status becomes true.
            blnStatus = ffrmConnect.oPARAMS.Trim_Assist_Status
            If blnStatus Then
                'Set Trim_Assist option
                If ffrmConnect.oPARAMS.Trim_Assist_Enabled Then
                    optTrim(1).Checked = True
                    optTrim(1).BackColor = ffrmConnect.oPARAMS.Trim_Assist_Armed_bcolor
                Else
                    optTrim(0).Checked = True
                End If
            Else
                fraTrmAssist.Enabled = False
            End If
        Else
            fraTrmAssist.Visible = False
        End If

        ''Water Pressure
        Select Case ffrmConnect.oPARAMS.Water_Xducer
            ' Both "Not Installed" and "Installed 30" check option 0, and prgH2OPres.Maximum is
            ' left unchanged. Only "Installed 50" checks option 2 and raises the bar's range to
            ' 50. Any other string leaves all three options unchecked.
            Case "Not Installed"
                optH2O(0).Checked = True
            Case "Installed 30"
                'default EFI Program   (1620151 "Pass" Electronic Flash Info Program on PC)
                optH2O(0).Checked = True
            Case "Installed 50"
                optH2O(2).Checked = True
                prgH2OPres.Maximum = 50
            Case Else
                For X = 0 To 2
                    optH2O(X).Checked = False
                Next
        End Select

        ' The identify options start disabled. lstEngTotal_SelectedIndexChanged enables the ones
        ' that are valid for the chosen engine total.
        For X = 0 To 4
            optIdentify(X).Enabled = False
        Next X
        txtCurrentID.Text = ffrmConnect.oPARAMS.CAN_Instance


    End Sub
    ''' <summary>
    ''' Called from outside the form on a repeating basis. It does nothing while the form is closing
    ''' (Tag "1") or minimized. Otherwise it runs Setup once, carries out every request that a
    ''' handler has marked with Tag 1, and then refreshes the readouts.
    ''' </summary>
    Public Sub Poll()
        Dim ctl As Control
        Dim strTemp As String
        Dim X As Integer
        If Not (Me.Tag = "1") And Not (WindowState = FormWindowState.Minimized) Then
            blnActive = True
            If FirstTime = True Then
                Setup()
                FirstTime = False
            End If
            ' Only the form's direct child controls are checked here, and any of them with Tag 1
            ' is cast to Button and clicked. The indexed loops below call the handlers directly,
            ' so those controls are handled whatever their container.
            For Each ctl In Me.Controls
                If ctl.Tag = 1 Then
                    CType(ctl, Button).PerformClick()
                End If
            Next ctl
            ' Calling a handler while its control's Tag is 1 takes the handler's Case 1 branch.
            ' That branch does the real work and resets Tag to 0, so each request runs once unless
            ' the handler exits early.
            For X = 0 To UBound(optIdentify)
                If optIdentify(X).Tag = 1 Then
                    optIdentify_Click(X)
                End If
            Next
            For X = 0 To UBound(optH2O)
                If optH2O(X).Tag = 1 Then
                    optH2O_Click(X)
                End If
            Next
            For X = 0 To UBound(optIPS)
                If optIPS(X).Tag = 1 Then
                    optIPS_Click(X)
                End If
            Next

            For X = 0 To UBound(optTrim)
                If optTrim(X).Tag = 1 Then
                    optTrim_Click(X)
                End If
            Next

            For X = 0 To UBound(cmdTrim)
                If cmdTrim(X).Tag = 1 Then
                    cmdTrim_Click(X)
                End If
            Next
            ' Trim_Pos is converted to Long, and the same value drives both the bar and the text.
            ' For example, 42.4 becomes 42 and shows as "42%".
            prgTrim.Value = CLng(ffrmConnect.oPARAMS.Trim_Pos)
            txtTrim.Text = CStr(CLng(ffrmConnect.oPARAMS.Trim_Pos)) & "%"

            'Water Pressure
            If g_blnRxBufferMT Then
                ' While g_blnRxBufferMT is set, the pass ends here. The water pressure readout and
                ' the trim assist refresh are skipped until a later pass.
                blnActive = False
                Exit Sub
            End If
            ' Pressure is shown only when a sensor option other than option 0 is checked and the
            ' frame is enabled. Otherwise the bar and the text are hidden.
            If fraH2OPressure.Enabled And Not optH2O(0).Checked Then
                prgH2OPres.Visible = True
                txtH2OPres.Visible = True
                strTemp = ffrmConnect.oPARAMS.press_water
                txtH2OPres.Text = strTemp & "%"
                ' An "ERR" reading shows as "ERR%" and ends the pass before the numeric
                ' conversion, so the bar keeps its previous value and colour.
                If strTemp = "ERR" Then
                    blnActive = False
                    Exit Sub
                End If
                prgH2OPres.Value = CInt(strTemp)
                ' The colour follows the integer reading. For example, "12" gives yellow and "35"
                ' gives green. Values outside 0 to 50 leave the previous colour.
                Select Case prgH2OPres.Value
                    Case 0 To 10
                        prgH2OPres.ForeColor = System.Drawing.Color.Red
                    Case 11 To 13
                        prgH2OPres.ForeColor = System.Drawing.Color.Yellow
                    Case 14 To 30
                        prgH2OPres.ForeColor = System.Drawing.Color.Blue
                    Case 31 To 50
                        prgH2OPres.ForeColor = System.Drawing.Color.Green
                    Case Else
                End Select
            Else
                prgH2OPres.Visible = False
                txtH2OPres.Visible = False
            End If

            ' The frame is re-enabled and its armed colour refreshed once the status turns true,
            ' undoing the disabled state that Setup may have set.
            If ffrmConnect.oPARAMS.Trim_Assist_Status Then
                fraTrmAssist.Enabled = True
                optTrim(1).BackColor = ffrmConnect.oPARAMS.Trim_Assist_Armed_bcolor
            End If

        End If
        ' Also reached when the form is skipped, so blnActive is False whenever no pass is
        ' running.
        blnActive = False
    End Sub
    ''' <summary>
    ''' First call (Tag not 1): marks the button as requested and disables it until Poll calls this
    ''' again. Second call from Poll (Tag 1): buttons 0 to 2 send action codes 166, 167 and 168, and
    ''' confirm only when InitActionCode returns 1. Buttons 3 and 4 only write TRIM_CALS entries.
    ''' The button is then cleared and re-enabled.
    ''' </summary>
    Private Sub cmdTrim_Click(ByVal Index As Integer)
        Select Case cmdTrim(Index).Tag
            Case 1
                ' The error handler covers only the request branch. It shows the error and then
                ' raises it again to the caller, so Tag stays 1 and the button stays disabled.
                On Error GoTo Err_Handler
                Dim lngResult As Byte
                Select Case Index
                    Case 0
                        lngResult = InitActionCode(166, False, True, False)
                        If lngResult = 1 Then
                            TimedMsgBox.MsgBoxEx("Down Trim Position Set", 1, MsgBoxStyle.OkOnly, "Trim Position Setting")
                        End If
                    Case 1
                        lngResult = InitActionCode(167, False, True, False)
                        If lngResult = 1 Then
                            TimedMsgBox.MsgBoxEx("Up Trim Position Set", 1, MsgBoxStyle.OkOnly, "Trim Position Setting")
                        End If
                    Case 2
                        lngResult = InitActionCode(168, False, True, False)
                        If lngResult = 1 Then
                            TimedMsgBox.MsgBoxEx("Tilt Limit Set", 1, MsgBoxStyle.OkOnly, "Trim Position Setting")
                        End If
                    Case 3
                        ' Button 3 changes only TRIM_CALS(2). Button 4 resets TRIM_CALS(0) to zero
                        ' and TRIM_CALS(1) to &HFFFF.
                        Module1.ffrmConnect.oPARAMS.TRIM_CALS(2) = &HFFFF
                    Case 4
                        Module1.ffrmConnect.oPARAMS.TRIM_CALS(0) = &H0
                        Module1.ffrmConnect.oPARAMS.TRIM_CALS(1) = &HFFFF
                End Select
                ' Tag and Enabled are reset even when InitActionCode did not return 1. A failed
                ' command therefore gives no message and is not retried.
                cmdTrim(Index).Tag = 0
                cmdTrim(Index).Enabled = True
            Case Else
                cmdTrim(Index).Tag = 1
                cmdTrim(Index).Enabled = False
        End Select
        Exit Sub
Err_Handler:
        MsgBox(Err.Description & vbCr & vbCr & "(Error #" & Err.Number & ")", , "Error in frmConfiguration: Sub cmdTrim_Click")
        Err.Raise(Err.Number, Err.Source, Err.Description, Err.HelpFile, Err.HelpContext)
    End Sub
    ''' <summary>
    ''' Request branch: option 1 sets the bar's range to 30 and option 2 sets it to 50, while option
    ''' 0 keeps the current range. The option index itself is then written to Water_Xducer.
    ''' </summary>
    Private Sub optH2O_Click(ByVal Index As Integer)
        If FirstTime Then Exit Sub
        Select Case optH2O(Index).Tag
            Case 1
                If Index = 1 Then
                    prgH2OPres.Maximum = 30
                ElseIf Index = 2 Then
                    prgH2OPres.Maximum = 50
                End If
                Module1.ffrmConnect.oPARAMS.Water_Xducer = Index
                optH2O(Index).Tag = 0
            Case Else
                optH2O(Index).Tag = 1
        End Select

    End Sub
    ''' <summary>
    ''' Request branch: turns the chosen identify option and the lstEngTotal selection into a
    ''' CAN_Instance value. Each path that shows a message exits with Tag still 1, so the next Poll
    ''' pass repeats the same check and message until the selection changes.
    ''' </summary>
    Private Sub optIdentify_Click(ByVal Index As Integer)
        Select Case optIdentify(Index).Tag
            Case 1

                Dim tmpTotal As Integer
                ' -1 never reaches CAN_Instance, because every path that does not assign a value
                ' exits first.
                tmpTotal = -1 'initialize the variable with something
                ' For each list index n, the options that lstEngTotal_SelectedIndexChanged enables
                ' map onto the instances 0 to n, each used once. For example, with n = 3 (option 2
                ' disabled), options 0, 1, 3 and 4 give 0, 1, 2 and 3.
                Select Case Index
                    Case 0
                        tmpTotal = lstEngTotal.SelectedIndex
                        If tmpTotal = -1 Then
                            TimedMsgBox.MsgBoxEx("Please select total engine number first", 1, MsgBoxStyle.Exclamation, "Engine Identification")
                            optIdentify(0).Checked = False
                            Exit Sub
                        Else
                            tmpTotal = 0
                        End If
                    Case 1
                        ' Option 1 is valid only for list index 3 or 4 and always gives instance
                        ' 1. For any other selection it shows a message and keeps the current
                        ' instance.
                        Select Case lstEngTotal.SelectedIndex
                            Case -1
                                TimedMsgBox.MsgBoxEx(My.Resources.Snipe_Diagnostics._2005, 1, MsgBoxStyle.Exclamation, "Engine Identification")
                                optIdentify(0).Checked = False
                                Exit Sub
                            Case 3, 4
                                tmpTotal = 1
                            Case Else
                                TimedMsgBox.MsgBoxEx(My.Resources.Snipe_Diagnostics._2006, 1, MsgBoxStyle.Exclamation, "Engine Identification")
                                Exit Sub
                        End Select
                    Case 2
                        ' Option 2 gives 1 for list index 2 and 2 for list index 4. Index 3 leaves
                        ' option 2 disabled, so it falls into the message branch.
                        Select Case lstEngTotal.SelectedIndex
                            Case -1
                                TimedMsgBox.MsgBoxEx(My.Resources.Snipe_Diagnostics._2005, 1, MsgBoxStyle.Exclamation, "Engine Identification")
                                optIdentify(0).Checked = False
                                Exit Sub
                            Case 2
                                tmpTotal = 1
                            Case 4
                                tmpTotal = 2
                            Case Else
                                TimedMsgBox.MsgBoxEx(My.Resources.Snipe_Diagnostics._2006, 1, MsgBoxStyle.Exclamation, "Engine Identification")
                                Exit Sub
                        End Select
                    Case 3
                        Select Case lstEngTotal.SelectedIndex
                            Case -1
                                TimedMsgBox.MsgBoxEx(My.Resources.Snipe_Diagnostics._2005, 2, MsgBoxStyle.Exclamation, "Engine Identification")
                                optIdentify(0).Checked = False
                                Exit Sub
                            Case 3
                                tmpTotal = 2
                            Case 4
                                tmpTotal = 3
                            Case Else
                                TimedMsgBox.MsgBoxEx(My.Resources.Snipe_Diagnostics._2006, 2, MsgBoxStyle.Exclamation, "Engine Identification")
                                Exit Sub
                        End Select
                    Case 4
                        ' Option 4 always takes the highest instance, which equals the list index.
                        ' For example, index 2 gives instance 2.
                        Select Case lstEngTotal.SelectedIndex
                            Case -1
                                TimedMsgBox.MsgBoxEx(My.Resources.Snipe_Diagnostics._2005, 12, MsgBoxStyle.Exclamation, "Engine Identification")
                                optIdentify(0).Checked = False
                                Exit Sub
                            Case 4, 3, 2, 1
                                tmpTotal = lstEngTotal.SelectedIndex
                            Case Else
                                TimedMsgBox.MsgBoxEx(My.Resources.Snipe_Diagnostics._2006, 2, MsgBoxStyle.Exclamation, "Engine Identification")
                                Exit Sub
                        End Select
                End Select
                ' The text box is filled from CAN_Instance after the assignment, so it shows the
                ' value the parameter object holds, not tmpTotal directly.
                Module1.ffrmConnect.oPARAMS.CAN_Instance = tmpTotal
                txtCurrentID.Text = ffrmConnect.oPARAMS.CAN_Instance
                optIdentify(Index).Tag = 0
            Case Else
                optIdentify(Index).Tag = 1
        End Select

    End Sub

    ''' <summary>
    ''' Request branch: option 0 sends 54 and option 3 sends 55. Options 1 and 2 send 56 or 59
    ''' first, then 58 only if that first command returned 1. Any result other than 1 ends at the
    ''' failure message. Both outcomes re-enable the frame and clear Tag.
    ''' </summary>
    Private Sub optIPS_Click(ByVal Index As Integer)
        If FirstTime Then Exit Sub
        Select Case optIPS(Index).Tag
            Case 1

                Dim intResult As Byte
                Select Case Index
                    Case 0
                        intResult = InitActionCode(54, False, True, False)
                    Case 1
                        intResult = InitActionCode(56, False, True, False)
                        If intResult = 1 Then
                            intResult = InitActionCode(58, False, True, False)
                        Else
                            GoTo exitsub
                        End If
                    Case 2
                        intResult = InitActionCode(59, False, True, False)
                        If intResult = 1 Then
                            intResult = InitActionCode(58, False, True, False)
                        Else
                            GoTo exitsub
                        End If
                    Case 3
                        intResult = InitActionCode(55, False, True, False)
                    Case Else
                        GoTo setdone
                End Select

                ' Falling through here, or jumping from a failed first command, reaches exitsub.
                ' Execution then continues into setdone, so the message is followed by the same
                ' cleanup as a success.
                If intResult = 1 Then
                    GoTo setdone
                End If

exitsub:
                TimedMsgBox.MsgBoxEx("Failed to set IPS status", 4, MsgBoxStyle.Exclamation, "IPS Status")
setdone:
                fraIPS.Enabled = True
                optIPS(Index).Tag = 0
            ' Marking a request unchecks the option and disables the whole frame, so no second IPS
            ' choice can be queued before Poll sends this one.
            Case Else
                optIPS(Index).Tag = 1
                optIPS(Index).Checked = False
                fraIPS.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Request branch: option 0 sends 43 and option 1 sends 42, both reporting failure when the
    ''' result is not 1. After either command, the IPS controls are reloaded the same way Setup does
    ''' it.
    ''' </summary>
    Private Sub optTrim_Click(ByVal Index As Integer)

        If FirstTime Then Exit Sub
        Select Case optTrim(Index).Tag
            Case 1

                Dim Result As Byte
                Select Case Index
                    Case 0
                        Result = InitActionCode(43, False, True, False)
                        If Result = 1 Then
                            optTrim(Index).Checked = True
                        Else
                            TimedMsgBox.MsgBoxEx("Failure disabling Trim Assist", 2, MsgBoxStyle.OkOnly, "Trim Assist enable/disable")
                            ' Setting FirstTime makes the next Poll pass rerun Setup. Setup
                            ' rereads the trim assist state from oPARAMS and resets the options to
                            ' match the device.
                            FirstTime = True
                        End If
                    Case 1
                        Result = InitActionCode(42, False, True, False)
                        If Result <> 1 Then
                            TimedMsgBox.MsgBoxEx("Failure enabling Trim Assist", 2, MsgBoxStyle.OkOnly, "Trim Assist enable/disable")
                            FirstTime = True
                        End If
                    Case Else
                End Select

                ' These Checked assignments raise CheckedChanged whenever they change the IPS
                ' selection. Unless FirstTime was just set, that change goes through optIPS_Click
                ' just as a user selection would.
                Dim Statuses() As String
                Dim X As Integer
                Statuses = ffrmConnect.oIDENT.IPS_Status
                If Statuses(0) = "true" Then
                    fraIPS.Visible = True
                    fraIPS.Enabled = True
                    If blnAuthLevel(4) Then
                        optIPS(0).Visible = True
                    Else
                        optIPS(0).Visible = False
                    End If
                    If Statuses(1) = "false" Then
                        optIPS(0).Checked = True
                    ElseIf Statuses(2) = "low" Then
                        optIPS(3).Checked = True
                    ElseIf Statuses(2) = "medium" Then
                        optIPS(2).Checked = True
                    ElseIf Statuses(2) = "high" Then
                        optIPS(1).Checked = True
                    Else
                        For X = 0 To 3
                            optIPS(X).Checked = False
                        Next
                    End If
                Else
                    fraIPS.Visible = False
                End If
                optTrim(Index).Tag = 0
                Exit Sub
            Case Else
                optTrim(Index).Tag = 1
        End Select
    End Sub

    ''' <summary>
    ''' The cmdTrimN click handlers send their button's index into cmdTrim_Click, which decides from
    ''' Tag whether to queue or perform the request.
    ''' </summary>
    Private Sub cmdTrim4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTrim4.Click
        cmdTrim_Click(4)
    End Sub

    Private Sub cmdTrim3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTrim3.Click
        cmdTrim_Click(3)
    End Sub

    Private Sub cmdTrim2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTrim2.Click
        cmdTrim_Click(2)
    End Sub

    Private Sub cmdTrim1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTrim1.Click
        cmdTrim_Click(1)
    End Sub

    Private Sub cmdTrim0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTrim0.Click
        cmdTrim_Click(0)
    End Sub

    ''' <summary>
    ''' The control arrays are built right after InitializeComponent, because the handlers and Poll
    ''' index into them. FirstTime starts True, so the first Poll pass runs Setup.
    ''' </summary>
    Sub New()

        InitializeComponent()
        optH2O = New RadioButton() {optH2O0, optH2O1, optH2O2}
        optIdentify = New RadioButton() {optIdentify0, optIdentify1, optIdentify2, _
        optIdentify3, optIdentify4}
        cmdTrim = New Button() {cmdTrim0, cmdTrim1, cmdTrim2, cmdTrim3, cmdTrim4}
        optIPS = New RadioButton() {optIPS_0, optIPS_1, optIPS_2, optIPS_3}
        optTrim = New RadioButton() {optTrim_0, optTrim_1}
        ModMain.SetFormFonts(Me)
        FirstTime = True

    End Sub
    ''' <summary>
    ''' A click or move on the form or on any of the listed frames gives the form focus and brings
    ''' it in front of other windows.
    ''' </summary>
    Private Sub frmCAN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, Me.Move, _
     fraH2OPressure.Click, fraEngIdent.Click, fraTrim.Click, fraBatVolt.Click, fraTrmAssist.Click, fraIPS.Click
        Me.Focus()
        Me.BringToFront()
    End Sub

    ''' <summary>
    ''' Saves the bounds only on the first close attempt (Tag 0) when the form is not minimized.
    ''' Setting Tag to 1 then stops further Poll passes.
    ''' </summary>
    Private Sub frmCAN_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.Tag = 0 Then
            If Not (WindowState = FormWindowState.Minimized) Then
                SaveSetting(My.Application.Info.Title, "Settings", "CANLeft", Me.Left)
                SaveSetting(My.Application.Info.Title, "Settings", "CANTop", Me.Top)
                SaveSetting(My.Application.Info.Title, "Settings", "CANWidth", Me.Width)
                SaveSetting(My.Application.Info.Title, "Settings", "CANHeight", Me.Height)
            End If
        End If
        Me.Tag = 1
        ' If a Poll pass is running, this close is cancelled and blnActive is cleared. Because Tag
        ' is already 1, Poll does no more work, and a later close goes through.
        If blnActive Then
            blnActive = False
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Enables the identify options that make sense for the selected engine total. For index n, the
    ''' enabled options are exactly those that optIdentify_Click maps to instances 0 to n. For
    ''' example, index 2 enables options 0, 2 and 4.
    ''' </summary>
    Private Sub lstEngTotal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstEngTotal.SelectedIndexChanged
        Dim X As Integer
        Select Case lstEngTotal.SelectedIndex
            Case 0
                For X = 1 To 4
                    optIdentify(X).Enabled = False
                    optIdentify(0).Enabled = True
                Next X
            Case 1
                For X = 1 To 3
                    optIdentify(X).Enabled = False
                    optIdentify(0).Enabled = True
                    optIdentify(4).Enabled = True
                Next X
            Case 2
                For X = 1 To 3 Step 2
                    optIdentify(X).Enabled = False
                    optIdentify(0).Enabled = True
                    optIdentify(2).Enabled = True
                    optIdentify(4).Enabled = True
                Next X
            Case 3
                For X = 0 To 4
                    optIdentify(X).Enabled = True
                Next X
                optIdentify(2).Enabled = False
            Case 4
                For X = 0 To 4
                    optIdentify(X).Enabled = True
                Next X
        End Select
    End Sub

    ''' <summary>
    ''' Finds which identify option raised the event by matching its Name against the array. It
    ''' forwards only the option that became checked, because the option being unchecked raises the
    ''' same event.
    ''' </summary>
    Private Sub optIdentify0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optIdentify4.CheckedChanged, optIdentify2.CheckedChanged, optIdentify3.CheckedChanged, optIdentify1.CheckedChanged, optIdentify0.CheckedChanged
        If FirstTime Then Exit Sub
        Dim X As Integer
        Dim i As Integer
        i = -1
        For X = LBound(optIdentify) To UBound(optIdentify)  ' Loop through radio buttons.
            If optIdentify(X) IsNot Nothing Then
                If optIdentify(X).Name = sender.Name Then
                    i = X
                End If
            End If
        Next X
        If optIdentify(i).Checked Then
            optIdentify_Click(i)
        End If
    End Sub

    ''' <summary>
    ''' getIndex gives the sender's position in optH2O. Only the option that became checked is
    ''' passed on, and optH2O_Click itself returns early while FirstTime is True.
    ''' </summary>
    Private Sub optH2O0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optH2O0.CheckedChanged, optH2O1.CheckedChanged, optH2O2.CheckedChanged
        If optH2O(getIndex(sender, optH2O)).Checked Then
            optH2O_Click(getIndex(sender, optH2O))
        End If
    End Sub

    ''' <summary>
    ''' Scales the layout from a 732 by 440 base, using the smaller of the two ratios so nothing
    ''' grows past the window in either direction. For example, a width of 1464 and a height of 440
    ''' give ratios 2 and 1, so 1 is used.
    ''' </summary>
    Private Sub frmCAN_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Dim PercentageX As Double
        Dim PercentageY As Double
        Dim MinPercentage As Double

        PercentageX = CDbl(Me.Width) / 732.0#
        PercentageY = CDbl(Me.Height) / 440.0#

        If PercentageX < PercentageY Then
            MinPercentage = PercentageX
        Else
            MinPercentage = PercentageY
        End If
        ' Converting the Double to Integer rounds it. For example, a scale of 1.5 gives a font
        ' size of 18. The size is kept at 1 or more, so a very small window still gets a valid
        ' font.
        Dim myFontSize As Integer = 12 * MinPercentage
        If myFontSize < 1 Then myFontSize = 1
        Me.Font = New Drawing.Font("Tahoma", myFontSize)

        Label1.Font = New Drawing.Font("Tahoma", myFontSize)
        Label1.Left = MinPercentage * 219.0#

        Label2.Font = New Drawing.Font("Tahoma", myFontSize)
        Label2.Left = MinPercentage * 3.0#
        Label2.Top = MinPercentage * 175.0#
        Label2.Width = MinPercentage * 148.0#
        Label2.Height = MinPercentage * 43.0#

        txtCurrentID.Font = New Drawing.Font("Tahoma", myFontSize)
        txtCurrentID.Left = MinPercentage * 157.0#
        txtCurrentID.Top = MinPercentage * 181.0#
        txtCurrentID.Width = MinPercentage * 122.0#

        Label3.Font = New Drawing.Font("Tahoma", myFontSize)
        Label3.Left = MinPercentage * 171.0#
        Label3.Top = MinPercentage * 27.0#

        Label4.Font = New Drawing.Font("Tahoma", myFontSize)

        Label5.Font = New Drawing.Font("Tahoma", myFontSize)

        Label6.Font = New Drawing.Font("Tahoma", myFontSize)

        Label7.Font = New Drawing.Font("Tahoma", myFontSize)

        Label8.Font = New Drawing.Font("Tahoma", myFontSize)
        Label8.Top = MinPercentage * 19.0#

        txtH2OPres.Font = New Drawing.Font("Tahoma", myFontSize)
        txtH2OPres.Left = MinPercentage * 128.0#
        txtH2OPres.Top = MinPercentage * 146.0#

        prgH2OPres.Left = MinPercentage * 3.0#
        prgH2OPres.Top = MinPercentage * 139.0#
        prgH2OPres.Width = MinPercentage * 121.0#
        prgH2OPres.Height = MinPercentage * 30.0#


        prgTrim.Left = MinPercentage * 7.0#
        prgTrim.Top = MinPercentage * 234.0#
        prgTrim.Width = MinPercentage * 121.0#
        prgTrim.Height = MinPercentage * 30.0#

        txtTrim.Font = New Drawing.Font("Tahoma", myFontSize)
        txtTrim.Left = MinPercentage * 134.0#
        txtTrim.Top = MinPercentage * 240.0#


        lstEngTotal.Font = New Drawing.Font("Tahoma", myFontSize)
        lstEngTotal.Left = MinPercentage * 190.0#
        lstEngTotal.Top = MinPercentage * 53.0#
        lstEngTotal.Width = MinPercentage * 73.0#
        lstEngTotal.Height = MinPercentage * 99.0#

        fraH2OPressure.Top = MinPercentage * 22.0#
        fraH2OPressure.Width = MinPercentage * 182.0#
        fraH2OPressure.Height = MinPercentage * 224.0#

        fraEngIdent.Top = MinPercentage * 22.0#
        fraEngIdent.Left = MinPercentage * 188.0#
        fraEngIdent.Width = MinPercentage * 290.0#
        fraEngIdent.Height = MinPercentage * 224.0#

        fraTrim.Top = MinPercentage * 22.0#
        fraTrim.Left = MinPercentage * 484.0#
        fraTrim.Width = MinPercentage * 229.0#
        fraTrim.Height = MinPercentage * 283.0#

        fraIPS.Top = MinPercentage * 252.0#
        fraIPS.Height = MinPercentage * 138.0#
        fraIPS.Width = MinPercentage * 125.0#

        fraTrmAssist.Left = MinPercentage * 484.0#
        fraTrmAssist.Top = MinPercentage * 307.0#
        fraTrmAssist.Width = MinPercentage * 104.0#
        fraTrmAssist.Height = MinPercentage * 79.0#
        Label11.Font = New Drawing.Font("Tahoma", myFontSize)

        Label12.Font = New Drawing.Font("Tahoma", myFontSize)

        Dim X As Integer
        ' The array checks let this handler run before New has built the arrays. The optH2O check
        ' also guards the cmdTrim and optIdentify loops below, because New builds all the arrays
        ' together.
        If optIPS IsNot Nothing Then
            For X = 0 To UBound(optIPS)
                optIPS(X).Font = New Drawing.Font("Tahoma", myFontSize)
                optIPS(X).Left = MinPercentage * 3.0#
                ' Options are stacked 29 base units apart, starting at 22. For example, option 2
                ' sits at 80 times the scale.
                optIPS(X).Top = MinPercentage * ((X * 29) + 22)
            Next X
        End If
        If optTrim IsNot Nothing Then
            For X = 0 To UBound(optTrim)
                optTrim(X).Font = New Drawing.Font("Tahoma", myFontSize)
                optTrim(X).Left = MinPercentage * 3.0#
                optTrim(X).Top = MinPercentage * ((X * 29) + 22)
            Next X
        End If


        fraBatVolt.Top = MinPercentage * 252.0#
        fraBatVolt.Left = MinPercentage * 79.0#
        fraBatVolt.Width = MinPercentage * 327.0#
        fraBatVolt.Height = MinPercentage * 134.0#

        cmdTrim3.Top = MinPercentage * 231.0#
        cmdTrim4.Top = MinPercentage * 231.0#


        Panel1.Width = MinPercentage * 142.0#
        Panel1.Height = MinPercentage * 71.0#
        Panel1.Left = MinPercentage * 7.0#
        Panel1.Top = MinPercentage * 54.0#

        Panel2.Width = MinPercentage * 142.0#
        Panel2.Height = MinPercentage * 71.0#
        Panel2.Left = MinPercentage * 176.0#
        Panel2.Top = MinPercentage * 54.0#

        optMainIso0.Font = New Drawing.Font("Tahoma", myFontSize)
        optMainIso0.Top = MinPercentage * 25.0#
        optMainIso0.Left = MinPercentage * 7.0#

        optMainIso1.Font = New Drawing.Font("Tahoma", myFontSize)
        optMainIso1.Top = MinPercentage * 25.0#
        optMainIso1.Left = MinPercentage * 176.0#

        optIso0.Font = New Drawing.Font("Tahoma", myFontSize)
        optIso0.Left = MinPercentage * 10.0#
        optIso0.Top = MinPercentage * 3.0#

        optIso1.Font = New Drawing.Font("Tahoma", myFontSize)
        optIso1.Left = MinPercentage * 10.0#
        optIso1.Top = MinPercentage * 32.0#

        optMain0.Font = New Drawing.Font("Tahoma", myFontSize)
        optMain0.Left = MinPercentage * 10.0#
        optMain0.Top = MinPercentage * 3.0#

        optMain1.Font = New Drawing.Font("Tahoma", myFontSize)
        optMain1.Left = MinPercentage * 10.0#
        optMain1.Top = MinPercentage * 32.0#

        If optH2O IsNot Nothing Then
            For X = 0 To 2
                optH2O(X).Font = New Drawing.Font("Tahoma", myFontSize)
                optH2O(X).Left = MinPercentage * 19.0#
                optH2O(X).Top = MinPercentage * ((X * 29) + 41)

            Next X
            For X = 0 To UBound(cmdTrim)
                cmdTrim(X).Font = New Drawing.Font("Tahoma", myFontSize)
                cmdTrim(X).Width = MinPercentage * 104.0#
                cmdTrim(X).Height = MinPercentage * 51.0#
            Next X

            cmdTrim2.Left = MinPercentage * 4.0#
            cmdTrim2.Top = MinPercentage * 22.0#

            cmdTrim3.Left = MinPercentage * 114.0#
            cmdTrim3.Top = MinPercentage * 22.0#

            Label9.Left = MinPercentage * 3.0#
            Label9.Top = MinPercentage * 98.0#

            cmdTrim1.Left = MinPercentage * 4.0#
            cmdTrim1.Top = MinPercentage * 120.0#

            cmdTrim0.Left = MinPercentage * 114.0#
            cmdTrim0.Top = MinPercentage * 120.0#

            cmdTrim4.Left = MinPercentage * 114.0#
            cmdTrim4.Top = MinPercentage * 177.0#

            For X = 0 To 4
                optIdentify(X).Font = New Drawing.Font("Tahoma", myFontSize)
                optIdentify(X).Left = MinPercentage * 13.0#
                optIdentify(X).Top = MinPercentage * ((X * 29) + 22)

            Next X
        End If

    End Sub


    ''' <summary>
    ''' Each IPS option forwards to optIPS_Click only when it becomes checked, so unchecking the
    ''' other options does not queue a request.
    ''' </summary>
    Private Sub optIPS_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optIPS_0.CheckedChanged
        If optIPS(0).Checked Then
            optIPS_Click(0)
        End If
    End Sub

    Private Sub optIPS_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optIPS_1.CheckedChanged
        If optIPS(1).Checked Then
            optIPS_Click(1)
        End If
    End Sub

    Private Sub optIPS_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optIPS_2.CheckedChanged
        If optIPS(2).Checked Then
            optIPS_Click(2)
        End If
    End Sub

    Private Sub optIPS_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optIPS_3.CheckedChanged
        If optIPS(3).Checked Then
            optIPS_Click(3)
        End If
    End Sub


    ''' <summary>
    ''' Only the trim option that became checked is forwarded. optTrim_Click then either marks a
    ''' request or, when called from Poll, sends the command.
    ''' </summary>
    Private Sub optTrim_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optTrim_0.CheckedChanged
        If optTrim_0.Checked Then
            optTrim_Click(0)
        End If
    End Sub

    Private Sub optTrim_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optTrim_1.CheckedChanged
        If optTrim_1.Checked Then
            optTrim_Click(1)
        End If
    End Sub


End Class
