' Shows live shift-actuator and throttle readings from ffrmConnect.oPARAMS, and runs gearcase
' calibration, fault clearing and gearcase-rotation changes, with a grid of stored fault records.
' Each call to the public Poll copies parameter values into text boxes, refreshes the rotation
' button through GC_Button, and on its first pass and every 64th pass after that reads six fault
' records with Obtain_Faults and lays them out with Setup_Grid. A button click is a two-step
' handshake: a user click only sets the button's Tag to Checked, and the next Poll pass calls
' PerformClick so the real work runs inside the poll cycle. Calibration then continues across
' passes through blnAutoCal and CalPoll until a final status calls cleanup. Setting Me.Tag to 1 on
' closing stops all later Poll work, and SizeChanged rescales the layout from a fixed base size.
Option Strict Off
Option Explicit On

Imports System.Threading.Thread
Imports PritaNia.modCode

Partial Public Class frmShift_Throt
    Inherits System.Windows.Forms.Form
    Private cntl As Control
    ''' <summary>
    ''' True while Poll is running. FormClosing checks it to cancel a close that arrives mid-pass,
    ''' for example during Application.DoEvents. Poll clears it on each of its exit paths.
    ''' </summary>
    Private blnActive As Boolean
    ''' <summary>
    ''' True from construction until the first Poll pass that reaches the fault-read step. Until
    ''' then SetUpSettings runs on every pass, so a pass cut short by g_blnRxBufferMT repeats those
    ''' checks and their message boxes on the next pass.
    ''' </summary>
    Dim FirstTime As Boolean
    ''' <summary>
    ''' Set when the calibration action code reports success. While it is True, each Poll pass calls
    ''' CalPoll. Only cleanup(0) clears it.
    ''' </summary>
    Dim blnAutoCal As Boolean
    ''' <summary>
    ''' Sized 1x2 in New: element (0,0) holds the minimum and (0,1) the maximum of txtShtPos. The
    ''' text is stored as is, and Nothing in either element means no value has been recorded yet.
    ''' </summary>
    Dim varMinMax(,) As Object
    ''' <summary>
    ''' Poll passes since the last fault read. It is reset at 64, so a Byte never wraps.
    ''' </summary>
    Dim bytPoll_Loops As Byte
    ''' <summary>
    ''' Last tooltip text applied, so the tooltip is reset only when the min/max text actually
    ''' changes.
    ''' </summary>
    Dim laststring As String
    Dim ttpShtPos As ToolTip
    ''' <summary>
    ''' Font shared by the rescaled controls. It is passed back into ScaledFont on the next resize.
    ''' </summary>
    Private fntScaled As System.Drawing.Font

    ''' <summary>
    ''' Address that CalPoll passes to CCP_DIAG_SVC_UPLOAD; byte 1 of the reply is read as the
    ''' calibration status.
    ''' </summary>
    Private Const SHIFT_RESPONSE As Integer = &H115
    ''' <summary>
    ''' Action code that cmdClear_Faults_Click sends through InitActionCode.
    ''' </summary>
    Private Const CLEAR_FREEZE As Integer = &HF3

    ''' <summary>
    ''' Sets Me.Tag to 1, the same closing mark FormClosing uses, so later Poll calls skip all work.
    ''' </summary>
    Private Sub Form_QueryUnload(ByVal Cancel As Integer, ByVal UnloadMode As Integer)
        Me.Tag = 1
        If blnActive Then
            blnActive = False
            Cancel = 1
        End If
    End Sub
    ''' <summary>
    ''' Drives one refresh pass. It is skipped once Me.Tag is 1 or the form is minimized. Otherwise
    ''' it replays armed button clicks, advances calibration, copies parameters into the text boxes,
    ''' refreshes the rotation button, and from time to time reads faults. The last step tracks the
    ''' min/max of the shift position.
    ''' </summary>
    Public Sub Poll()
        Dim strControlType As String
        Dim cntl As Control

        ' Me.Tag is set to the number 1 on closing; with Option Strict Off the comparison with "1"
        ' matches that value.
        If Not Me.Tag = "1" And Not Me.WindowState = FormWindowState.Minimized Then      'only poll if present tab
            blnActive = True
            ' SetUpSettings runs before the visibility rule below, so on every pass the rpm test
            ' decides the final visibility of both buttons.
            If FirstTime Then
                SetUpSettings()
            End If
            'Set button stie depending on if engine is moving  ********************************************
            If ffrmConnect.oPARAMS.rpm <> "0" Then
                cmdCalibrate.Visible = False
                cmdSetRotation.Visible = False
            Else
                cmdCalibrate.Visible = True
                cmdSetRotation.Visible = True
            End If
            ' Only direct children of the form are visited. A control whose TypeName is
            ' CommandButton and whose Tag is Checked has its click replayed.
            For Each cntl In Me.Controls        'find locking buttons locked during previous poll cycle
                strControlType = TypeName(cntl)
                If strControlType = "CommandButton" Then
                    If cntl.Tag = CheckState.Checked Then
                        CType(cntl, Button).PerformClick()
                    End If
                End If
            Next

            'check calibration progress
            If cmdCalibrate.Tag = CheckState.Checked Then              'perform polling button clicks
                cmdCalibrate.PerformClick()
            End If
            If cmdClear_Faults.Tag = CheckState.Checked Then
                cmdClear_Faults.PerformClick()
            End If
            If cmdSetRotation.Tag = CheckState.Checked Then
                ' The arming click disabled cmdSetRotation, and PerformClick raises no Click on a
                ' disabled button, so it is enabled first.
                cmdSetRotation.Enabled = True
                cmdSetRotation.PerformClick()
            End If
            If blnAutoCal Then
                CalPoll()       'gearcase calibration in progress
            End If

            If Not ffrmConnect.oPARAMS Is Nothing Then
                ' g_blnRxBufferMT is tested after each read. If it becomes set partway through,
                ' the pass ends at once, the remaining boxes keep their previous values, and
                ' blnActive is cleared.
                txtReqShtPos.Text = ffrmConnect.oPARAMS.Shift_Pos_Req
                If g_blnRxBufferMT Then Me.blnActive = False : Exit Sub
                txtShtAD.Text = ffrmConnect.oPARAMS.Shift_Pos_AD
                If g_blnRxBufferMT Then Me.blnActive = False : Exit Sub
                txtShtPos.Text = ffrmConnect.oPARAMS.Shift_Pos
                If g_blnRxBufferMT Then Me.blnActive = False : Exit Sub
                txtShtPos.BackColor = ffrmConnect.oPARAMS.Shift_Pos_bcolor
                txtDutyCycle.Text = ffrmConnect.oPARAMS.Shift_Pos_DC
                If g_blnRxBufferMT Then Me.blnActive = False : Exit Sub
                ' Lets the form repaint and handle pending input mid-pass. A close request handled
                ' here is cancelled by FormClosing, because blnActive is True.
                Application.DoEvents()      'shift controller state begins to flash negative feedback
                txtShtCntlStat.Text = ffrmConnect.oPARAMS.Shift_Pos_Cntl_State
                If g_blnRxBufferMT Then Me.blnActive = False : Exit Sub
                txtReqThrotPos.Text = ffrmConnect.oPARAMS.ETC_Commanded
                If g_blnRxBufferMT Then Me.blnActive = False : Exit Sub
                txtThrPos.Text = ffrmConnect.oPARAMS.ETC_position
                If g_blnRxBufferMT Then Me.blnActive = False : Exit Sub
                txtSetpoint.Text = ffrmConnect.oPARAMS.ETC_Setpoint
                If g_blnRxBufferMT Then Me.blnActive = False : Exit Sub
                txtChecked.Text = ffrmConnect.oPARAMS.ETC_Checked
                If g_blnRxBufferMT Then Me.blnActive = False : Exit Sub
                txtEngLoad.Text = ffrmConnect.oPARAMS.TPS_pct
                If g_blnRxBufferMT Then Me.blnActive = False : Exit Sub
                txtETCaRef.Text = ffrmConnect.oPARAMS.ETC_A_Ref
                If g_blnRxBufferMT Then Me.blnActive = False : Exit Sub
                txtETCbRef.Text = ffrmConnect.oPARAMS.ETC_B_Ref
                If g_blnRxBufferMT Then Me.blnActive = False : Exit Sub
                txtETCAVal.Text = ffrmConnect.oPARAMS.ETC_A_Val
                If g_blnRxBufferMT Then Me.blnActive = False : Exit Sub
                txtETCBVal.Text = ffrmConnect.oPARAMS.ETC_B_Val
                If g_blnRxBufferMT Then Me.blnActive = False : Exit Sub

                'set the new up limits on shift
                txtFwdLimit.Text = ffrmConnect.oPARAMS.SHT_Fwd_Lim
                If g_blnRxBufferMT Then Me.blnActive = False : Exit Sub
                txtRevLimit.Text = ffrmConnect.oPARAMS.SHT_Rev_Lim
                If g_blnRxBufferMT Then Me.blnActive = False : Exit Sub

                'set the new filler ref transitions
                txtAtransition.Text = ffrmConnect.oPARAMS.NSWITCH_POS_A
                If g_blnRxBufferMT Then Me.blnActive = False : Exit Sub
                txtBtransition.Text = ffrmConnect.oPARAMS.NSWITCH_POS_B
                If g_blnRxBufferMT Then Me.blnActive = False : Exit Sub
                txtCtransition.Text = ffrmConnect.oPARAMS.NSWITCH_POS_C
                If g_blnRxBufferMT Then Me.blnActive = False : Exit Sub
                Application.DoEvents()
                txtDtransition.Text = ffrmConnect.oPARAMS.NSWITCH_POS_D
                If g_blnRxBufferMT Then Me.blnActive = False : Exit Sub
                txtNfaultCount.Text = ffrmConnect.oPARAMS.NSWITCH_FAULT_COUNT
                If g_blnRxBufferMT Then Me.blnActive = False : Exit Sub
                txtDriveCurrent.Text = ffrmConnect.oPARAMS.Throttle_Current
                If g_blnRxBufferMT Then Me.blnActive = False : Exit Sub

                'update the gearcase direction button
                Call GC_Button()

                'see if need to retrieve faults data
                bytPoll_Loops += 1
                ' Example: the first pass reads faults because FirstTime is True and then resets
                ' the counter to 0. After that, the counter reaches 64 on the 64th later pass,
                ' which triggers the next read.
                If bytPoll_Loops >= 64 Or FirstTime Then
                    Obtain_Faults()
                    bytPoll_Loops = 0
                    FirstTime = False
                End If

                'check for min/max
                On Error Resume Next
                ' Both limits start as the first value seen after construction or a right-click
                ' reset. Example: with min "2.5" and max "3.1", a reading of "3.4" replaces the
                ' max, and a reading of "2.0" replaces the min.
                If varMinMax(0, 1) = Nothing Or varMinMax(0, 0) = Nothing Then
                    varMinMax(0, 1) = txtShtPos.Text        'set initial min & max
                    varMinMax(0, 0) = txtShtPos.Text
                ElseIf CSng(txtShtPos.Text) > varMinMax(0, 1) Then
                    varMinMax(0, 1) = txtShtPos.Text
                ElseIf CSng(txtShtPos.Text) < varMinMax(0, 0) Then
                    varMinMax(0, 0) = txtShtPos.Text
                End If
            End If
        End If
        blnActive = False
    End Sub

    ''' <summary>
    ''' Runs on Poll passes while FirstTime is True. It warns about a software option, sets button
    ''' visibility from varCodeType, and labels the rotation button. It also checks Mod_Features
    ''' against GC_Direction: a "C" anywhere in the model means counter rotation, and any
    ''' disagreement disables cmdCalibrate. GC_Button repeats the same matching later in each Poll
    ''' pass.
    ''' </summary>
    Private Sub SetUpSettings()
        'gets called after connection has been made.

        Dim strTmp As String
        Dim strGCDir As String
        Dim strModel As String

        strTmp = ffrmConnect.oPARAMS.Soft_Options
        ' Character 31 (1-based) of Soft_Options. A 1 only shows a warning and does not block
        ' anything here.
        If Mid(strTmp, 31, 1) = 1 Then  'TRUE means NOT NORMAL
            TimedMsgBox.MsgBoxEx("The NO SHIFT ACTUATOR option is currently set in the Software Options form." & vbCrLf & _
                                  "It must be turned off before attempting gearcase calibration.", 6, vbOKOnly, "Calibration Warning")
        End If
        'set buttons to be invisible if not controlled by throttle
        If ffrmConnect.oFam.varCodeType = 0 Then
            Me.cmdCalibrate.Visible = False
            Me.cmdSetRotation.Visible = False
        Else
            Me.cmdCalibrate.Visible = True
            Me.cmdSetRotation.Visible = True
        End If
        'Check gearcase direction
        strModel = ffrmConnect.oFam.Mod_Features
        ' Me.Close raises FormClosing while Poll has blnActive set, so that handler sets Tag to 1
        ' and cancels the close; later Poll passes then skip all work.
        If strModel = "" Then
            MsgBox("WARNING" & vbCrLf & _
                   "Engine model must be entered", vbCritical, "Shift & Throttle")
            Me.Close()
            Exit Sub
        End If
        strGCDir = ffrmConnect.oPARAMS.GC_Direction
        Select Case strGCDir
            Case "NORM"
                Me.cmdSetRotation.Text = "Standard Rotation"
            Case "CORO"
                Me.cmdSetRotation.Text = "Counter Rotation"
            Case Else
                Me.cmdSetRotation.Text = strGCDir
        End Select
        Me.cmdSetRotation.BackColor = ffrmConnect.oPARAMS.GC_Direction_bColor
        ' InStr returns the 1-based position of "C", and any nonzero position counts as True.
        ' Example: model "AC" gives 2, so the counter-rotation branch runs.
        If InStr(strModel, "C") Then
            Select Case strGCDir
                Case "ERROR"
                    MsgBox("Unable to determine gearcase direction" & vbCrLf & _
                           "Please verify/correct", vbCritical, "Gearcase Direction Check")
                    Me.cmdCalibrate.Enabled = False
                Case "CORO"
                    'model correct
                Case "NORM"
                    MsgBox("Engine model number indicates a CoRo model" & vbCrLf & _
                           "Gearcase is set to Normal Rotation" & vbCrLf & _
                           "Change one or the other", vbCritical, "Gearcase Direction Check")
                    Me.cmdCalibrate.Enabled = False
                Case Else
                    MsgBox("Engine Model Number & gearcase direction mismatch" & vbCrLf & _
                           "Please correct", vbCritical, "Gearcase Direction Check")
                    Me.cmdCalibrate.Enabled = False
            End Select
        Else
            Select Case strGCDir
                Case "ERROR"
                    MsgBox("Unable to determine gearcase direction" & vbCrLf & _
                           "Please verify/correct", vbCritical, "Gearcase Direction Check")
                    Me.cmdCalibrate.Enabled = False
                Case "NORM"
                    'model correct
                Case "CORO"
                    MsgBox("Engine model number indicates a normal rotation model" & vbCrLf & _
                           "Gearcase is set to CoRo" & vbCrLf & _
                           "Change one or the other", vbCritical, "Gearcase Direction Check")
                    Me.cmdCalibrate.Enabled = False
                Case Else
                    MsgBox("Engine Model Number & gearcase direction mismatch" & vbCrLf & _
                           "Please correct", vbCritical, "Gearcase Direction Check")
                    Me.cmdCalibrate.Enabled = False
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Index 0 ends a calibration attempt: it disarms cmdCalibrate (Tag 0, the same value as
    ''' Unchecked), re-enables it, clears the status text and stops CalPoll from being called. No
    ''' other index is used in this class.
    ''' </summary>
    Private Sub cleanup(ByVal Index As Integer)
        Select Case Index
            Case 0
                Me.cmdCalibrate.Tag = 0
                Me.cmdCalibrate.Enabled = True
                Me.lblFeedback.Text = ""
                blnAutoCal = False
            Case Else
                MsgBox("Code error", vbInformation, "Calling cleanup")
        End Select
    End Sub

    ''' <summary>
    ''' Called on each Poll pass while blnAutoCal is True. Byte 1 of the reply is a status code: 0
    ''' to 4 report progress, and 10 and 11 report an obstruction but keep polling. Codes 5 and 12
    ''' end the attempt after a pause. Any unlisted code leaves the label unchanged and polling
    ''' continues.
    ''' </summary>
    Private Sub CalPoll()
        Dim cmd_result() As Byte

        cmd_result = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(SHIFT_RESPONSE, 2, 0, 0, 2, 0, False)
        ' No reply array ends the calibration at once, so a lost link does not leave CalPoll
        ' running on every pass.
        If IsArrayAllocated(cmd_result) = False Then
            cleanup(0)      'reset buttons
            Exit Sub
        End If

        Select Case cmd_result(1)
            Case 0
                Me.lblFeedback.Text = "Calibration Initiated"
            Case 1
                Me.lblFeedback.Text = "Moving in Reverse Direction"
            Case 2
                Me.lblFeedback.Text = "Reverse stop valid. Moving to Forward"
            Case 3
                Me.lblFeedback.Text = ""
            Case 4
                Me.lblFeedback.Text = "Forward stop valid. Moving to Neutral"
            Case 5
                Me.lblFeedback.Text = "Success! In Neutral position"
                Delay(3)
                cleanup(0)      'reset buttons
            Case 10
                Me.lblFeedback.Text = "Reverse dog obstruction"
            Case 11
                Me.lblFeedback.Text = "Forward dog obstruction"
            Case 12
                Me.lblFeedback.Text = "Failure! Rotate prop & try again"
                Delay(3)
                cleanup(0)      'reset buttons
        End Select
    End Sub

    ''' <summary>
    ''' Reads six fault records, from address 291 up to 296, each filling one row of aFaults. A
    ''' record whose byte 0 is &amp;HFF counts as empty. Non-empty records are moved to the front,
    ''' and one grid column is filled per record. If any upload returns no array, the method leaves
    ''' the grid as it was.
    ''' </summary>
    Sub Obtain_Faults()
        Dim cmd_result() As Byte
        Dim aFaults(,) As Object
        Dim bytFaultCount As Byte
        Dim l_cntr As Byte
        Dim Byte1 As Byte
        Dim temp As Object

        ReDim aFaults(5, 42)

        'get all faults bytes from all 6 events
        Byte1 = 0
        Do
            ' Byte1 picks both the address offset and the row of aFaults. Example: on the third
            ' pass Byte1 is 2, so address 293 is read into row 2.
            cmd_result = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(291 + Byte1, 42, 0, 0, 2, 0, False)     'get 43 bytes of fault data
            If IsArrayAllocated(cmd_result) = False Then Exit Sub
            'record them
            For l_cntr = 0 To UBound(cmd_result)
                aFaults(Byte1, l_cntr) = cmd_result(l_cntr)
            Next l_cntr
            Application.DoEvents()
            Byte1 += 1              'set to next fault number
        Loop Until Byte1 > 5

        'count faults here
        bytFaultCount = 0
        ' Compaction in place works because the target row bytFaultCount is never above the source
        ' row Byte1. Example: if only records 1 and 4 are non-empty, they move to rows 0 and 1 and
        ' the count becomes 2.
        For Byte1 = 0 To 5
            If aFaults(Byte1, 0) <> &HFF Then       'allocate next column to hold data
                For l_cntr = 0 To 42                'move record to next free slot
                    aFaults(bytFaultCount, l_cntr) = aFaults(Byte1, l_cntr)
                Next l_cntr
                bytFaultCount = bytFaultCount + 1
            End If
        Next Byte1

        If bytFaultCount > 0 Then
            Setup_Grid(bytFaultCount)
            flxFaults.Visible = True
            cmdClear_Faults.Visible = True
        Else
            flxFaults.Visible = False
            cmdClear_Faults.Visible = False
            Exit Sub
        End If

        ' Column Byte1+1 is used because column 0 holds the row names written by Setup_Grid.
        For Byte1 = 0 To bytFaultCount - 1
            If aFaults(Byte1, 0) <> &HFF Then   'data values do not equal FF
                'record and convert faults data for storage and display
                flxFaults.Rows.Item(0).Cells.Item(Byte1 + 1).Value = aFaults(Byte1, 0) * 256L + aFaults(Byte1, 1)      'fault #
                ' Example: bytes 0, 12, 30, 5 display as "12:30:5".
                flxFaults.Rows.Item(1).Cells.Item(Byte1 + 1).Value = (aFaults(Byte1, 2) * 256 + aFaults(Byte1, 3)) & ":" & aFaults(Byte1, 4) & ":" & aFaults(Byte1, 5)    'Start time
                ' Tenths: bytes &H01 and &H2C give 300/10, formatted "30.0".
                temp = (aFaults(Byte1, 6) * 256 + aFaults(Byte1, 7)) / 10
                flxFaults.Rows.Item(2).Cells.Item(Byte1 + 1).Value = Format(temp, "##0.0")    'lever position
                flxFaults.Rows.Item(3).Cells.Item(Byte1 + 1).Value = aFaults(Byte1, 8) * 256L + aFaults(Byte1, 9)        'gearcase state
                temp = (aFaults(Byte1, 10) * 256L + aFaults(Byte1, 11)) / 10
                flxFaults.Rows.Item(4).Cells.Item(Byte1 + 1).Value = Format(temp, "##0.0")    'Commanded load %
                flxFaults.Rows.Item(5).Cells.Item(Byte1 + 1).Value = aFaults(Byte1, 12) * 256L + aFaults(Byte1, 13)    'engine rpm
                temp = (aFaults(Byte1, 14) * 256L + aFaults(Byte1, 15)) / 10
                flxFaults.Rows.Item(6).Cells.Item(Byte1 + 1).Value = Format(temp, "##0.0")   'Engine load %
                flxFaults.Rows.Item(7).Cells.Item(Byte1 + 1).Value = aFaults(Byte1, 16) * 256L + aFaults(Byte1, 17)    'etc status of health
                ' Byte 18 is split into nibbles. Example: &H53 gives a mode of 3 here and a state
                ' of 5 on the next row.
                flxFaults.Rows.Item(8).Cells.Item(Byte1 + 1).Value = aFaults(Byte1, 18) And 15        'etc mode
                flxFaults.Rows.Item(9).Cells.Item(Byte1 + 1).Value = (aFaults(Byte1, 18) And 240) / 16      'ETC State
                ' Byte 19 is split into bit 0 and bits 1 to 7. Example: &H07 gives pending 1 and
                ' reserved 3.
                flxFaults.Rows.Item(10).Cells.Item(Byte1 + 1).Value = aFaults(Byte1, 19) And 1                'etc Pending
                flxFaults.Rows.Item(11).Cells.Item(Byte1 + 1).Value = (aFaults(Byte1, 19) And 254) / 2        'etc reserved
                flxFaults.Rows.Item(12).Cells.Item(Byte1 + 1).Value = aFaults(Byte1, 20) * 256L + aFaults(Byte1, 21)    'etc enable
                flxFaults.Rows.Item(13).Cells.Item(Byte1 + 1).Value = aFaults(Byte1, 22) * 256L + aFaults(Byte1, 23)    'reading tps chip a
                flxFaults.Rows.Item(14).Cells.Item(Byte1 + 1).Value = aFaults(Byte1, 24) * 256L + aFaults(Byte1, 25)    'reading tps chip b
                flxFaults.Rows.Item(15).Cells.Item(Byte1 + 1).Value = aFaults(Byte1, 26) * 256L + aFaults(Byte1, 27)    'reading pot chip a byte 5
                flxFaults.Rows.Item(16).Cells.Item(Byte1 + 1).Value = aFaults(Byte1, 28) * 256L + aFaults(Byte1, 29)    'reading pot chip b
                temp = (aFaults(Byte1, 30) * 256L + aFaults(Byte1, 31)) / 10
                flxFaults.Rows.Item(17).Cells.Item(Byte1 + 1).Value = Format(temp, "##0.0")    'Throt position
                temp = (aFaults(Byte1, 32) * 256L + aFaults(Byte1, 33)) / 10
                flxFaults.Rows.Item(18).Cells.Item(Byte1 + 1).Value = Format(temp, "##0.0")    'Throt requested position
                ' This pair is combined by Byte2 rather than the high*256+low formula used
                ' elsewhere, then scaled by /10.
                temp = Byte2(CByte(aFaults(Byte1, 34)), CByte(aFaults(Byte1, 35)), True) / 10
                flxFaults.Rows.Item(19).Cells.Item(Byte1 + 1).Value = Format(temp, "##0.0")    'Duty cycle %
                ' The pair is divided by a fixed divisor. Example for the next two rows: bytes
                ' &H0A and &H00 give 2560, so 2560/51.2 shows "50.0" and 2560/102.4 shows "25.00".
                temp = (aFaults(Byte1, 36) * 256L + aFaults(Byte1, 37)) / 132.7104
                flxFaults.Rows.Item(20).Cells.Item(Byte1 + 1).Value = Format(temp, "#0.0#")   'Throttle current
                temp = (aFaults(Byte1, 38) * 256L + aFaults(Byte1, 39)) / 51.2
                flxFaults.Rows.Item(21).Cells.Item(Byte1 + 1).Value = Format(temp, "#0.0#")   'Battery Voltage
                temp = (aFaults(Byte1, 40) * 256L + aFaults(Byte1, 41)) / 102.4
                flxFaults.Rows.Item(22).Cells.Item(Byte1 + 1).Value = Format(temp, "#0.00#")   '5 volt reference
            End If
        Next Byte1
    End Sub

    ''' <summary>
    ''' Adds or removes columns until there is one per fault plus the name column, and rows until
    ''' there are exactly 23, one for each row 0 to 22 that Obtain_Faults writes. Example:
    ''' num_faults 2 gives the columns "", "# 1" and "# 2".
    ''' </summary>
    Private Sub Setup_Grid(Optional ByVal num_faults As Byte = 6)
        Dim a As Integer

        'set up columns
        Do Until flxFaults.ColumnCount = num_faults + 1
            If flxFaults.ColumnCount < num_faults + 1 Then          'add columns
                If flxFaults.ColumnCount = 0 Then
                    flxFaults.Columns.Add(CStr(flxFaults.ColumnCount), "")    'frame only
                Else
                    ' The header uses the column count before the add, which equals the new
                    ' column's index.
                    flxFaults.Columns.Add(CStr(flxFaults.ColumnCount), "# " & flxFaults.ColumnCount)
                End If
            End If
            If flxFaults.ColumnCount > num_faults + 1 Then          'remove columns
                flxFaults.Columns.RemoveAt(flxFaults.ColumnCount - 1)
            End If
        Loop

        'set up rows
        Do Until flxFaults.Rows.Count = 23
            If flxFaults.Rows.Count < 23 Then          'add rows
                flxFaults.Rows.Add()
            End If
            If flxFaults.Rows.Count > 23 Then          'remove rows
                flxFaults.Rows.RemoveAt(flxFaults.Rows.Count - 1)
            End If
        Loop
        'center row 1
        For a = 1 To flxFaults.ColumnCount - 1
            flxFaults.Rows.Item(0).Cells.Item(a).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            flxFaults.Rows.Item(0).Cells.Item(a).Value = "# " & a
        Next a

        'set row names
        flxFaults.Rows.Item(0).Cells.Item(0).Value = "Fault #"             'fault #
        flxFaults.Rows.Item(1).Cells.Item(0).Value = "Eng Hr"            'start time
        flxFaults.Rows.Item(2).Cells.Item(0).Value = "Lever pos"         'lever position %
        flxFaults.Rows.Item(3).Cells.Item(0).Value = "Gear state"        'gearcase state
        flxFaults.Rows.Item(4).Cells.Item(0).Value = "Cmd Load"          'command load %
        flxFaults.Rows.Item(5).Cells.Item(0).Value = "RPM"               'engine RPM
        flxFaults.Rows.Item(6).Cells.Item(0).Value = "Eng Load"          'engine load %
        flxFaults.Rows.Item(7).Cells.Item(0).Value = "ETC SOH"           'etc status of health
        flxFaults.Rows.Item(8).Cells.Item(0).Value = "ETC mode"          'etc mode
        flxFaults.Rows.Item(9).Cells.Item(0).Value = "ETC State"         'etc state
        flxFaults.Rows.Item(10).Cells.Item(0).Value = "ETC Pending"       'etc pending
        flxFaults.Rows.Item(11).Cells.Item(0).Value = "ETC Reserved"      'etc reserved
        flxFaults.Rows.Item(12).Cells.Item(0).Value = "Throt Enab"       'etc enable
        flxFaults.Rows.Item(13).Cells.Item(0).Value = "TPS A"            'reading tps chip a
        flxFaults.Rows.Item(14).Cells.Item(0).Value = "TPS B"            'reading tps chip b
        flxFaults.Rows.Item(15).Cells.Item(0).Value = "TPS A ref"        'reading pot chip a byte 5
        flxFaults.Rows.Item(16).Cells.Item(0).Value = "TPS B ref"        'reading pot chip b
        flxFaults.Rows.Item(17).Cells.Item(0).Value = "Throt pos"        'throttle position in counts
        flxFaults.Rows.Item(18).Cells.Item(0).Value = "Req Throt pos"    'throttle requested position in counts
        flxFaults.Rows.Item(19).Cells.Item(0).Value = "Duty cycle"       'Duty cycle % (EMM)
        flxFaults.Rows.Item(20).Cells.Item(0).Value = "ETC I"            'Throttle current
        flxFaults.Rows.Item(21).Cells.Item(0).Value = "Bat V"            'Battery Voltage
        flxFaults.Rows.Item(22).Cells.Item(0).Value = "+5A"              '5 volt reference

    End Sub

    ''' <summary>
    ''' Called on each Poll pass. It matches the model's "C" against the GC_Direction reading,
    ''' relabels cmdSetRotation, and enables cmdCalibrate only when model and direction agree. A
    ''' "MISMATCH" label is what lets cmdSetRotation_Click correct the direction.
    ''' </summary>
    Public Sub GC_Button()
        'displays the direction of the gearcase based upon model number and directional feedback from EMM
        Dim model As String
        Dim GCdir As String

        model = ffrmConnect.oFam.Mod_Features
        If g_blnRxBufferMT Then model = Nothing
        ' VB string comparison treats Nothing as an empty string, so an empty Mod_Features also
        ' shows "INVALID".
        If model = Nothing Then Me.cmdSetRotation.Text = "INVALID" : Exit Sub
        GCdir = ffrmConnect.oPARAMS.GC_Direction
        If g_blnRxBufferMT Then GCdir = "ERROR"
        ' An armed rotation click keeps the button disabled until Poll replays it.
        If Not Me.cmdSetRotation.Tag = CheckState.Checked Then Me.cmdSetRotation.Enabled = True

        If InStr(model, "C") Then
            Select Case GCdir
                Case "ERROR"
                    ' A later reading other than ERROR enables cmdSetRotation again unless a
                    ' click is armed.
                    Me.cmdSetRotation.Enabled = False
                    Me.cmdSetRotation.BackColor = ffrmConnect.oPARAMS.GC_Direction_bColor
                    Me.cmdCalibrate.Enabled = False     'do not enable calibration if errors present
                Case "CORO"             'normal operation
                    Me.cmdSetRotation.Text = "Counter Rotation"
                    Me.cmdSetRotation.BackColor = ffrmConnect.oPARAMS.GC_Direction_bColor
                    Me.cmdCalibrate.Enabled = True      'normal operation
                Case "NORM"             'bad, model mismatch
                    Me.cmdSetRotation.Text = "MISMATCH"
                    Me.cmdSetRotation.BackColor = Color.White
                    Me.cmdCalibrate.Enabled = False     'do not enable calibration if errors present
                Case Else           'gearcase reading goes here.
                    Me.cmdSetRotation.Text = GCdir
                    Me.cmdSetRotation.BackColor = ffrmConnect.oPARAMS.GC_Direction_bColor
                    Me.cmdCalibrate.Enabled = False     'do not enable calibration if errors present
            End Select
        Else    'normal rotation model
            Select Case GCdir
                Case "ERROR"
                    Me.cmdSetRotation.Enabled = False
                    Me.cmdSetRotation.BackColor = ffrmConnect.oPARAMS.GC_Direction_bColor
                    Me.cmdCalibrate.Enabled = False     'do not enable calibration if errors present
                Case "NORM"             'normal operation
                    Me.cmdSetRotation.Text = "Standard Rotation"
                    Me.cmdSetRotation.BackColor = ffrmConnect.oPARAMS.GC_Direction_bColor
                    Me.cmdCalibrate.Enabled = True      'normal operation
                Case "CORO"             'bad, model mismatch
                    Me.cmdSetRotation.Text = "MISMATCH"
                    Me.cmdSetRotation.BackColor = Color.White
                    Me.cmdCalibrate.Enabled = False     'do not enable calibration if errors present
                Case Else           'gearcase reading goes here.
                    Me.cmdSetRotation.Text = GCdir
                    Me.cmdSetRotation.BackColor = ffrmConnect.oPARAMS.GC_Direction_bColor
                    Me.cmdCalibrate.Enabled = False     'do not enable calibration if errors present
            End Select
        End If
    End Sub

    ''' <summary>
    ''' A right-click clears both limits, so the next Poll pass restarts min and max from the
    ''' current shift position. Other buttons are ignored.
    ''' </summary>
    Private Sub txtShtPos_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtShtPos.MouseDown
        'sets the runtime min & max for this control
        If e.Button <> MouseButtons.Right Then Exit Sub
        SetCapture(ffrmMain.Handle.ToInt32)
        On Error Resume Next
        varMinMax(0, 1) = Nothing        'erase min/max
        varMinMax(0, 0) = Nothing
    End Sub
    ''' <summary>
    ''' Both varMinMax elements start as Nothing, which the min/max step in Poll treats as unset.
    ''' The fault grid stays hidden until Obtain_Faults finds a non-empty record.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'sets font to bigger font if screen resolution is high
        Call SetFormFonts(Me)

        'add any initialization after the InitializeComponent() call
        FirstTime = True
        ttpShtPos = New ToolTip
        ReDim varMinMax(0 To 0, 0 To 1)
        bytPoll_Loops = 0
        flxFaults.Visible = False
    End Sub
    ''' <summary>
    ''' Uses the two-step handshake. The user's click only arms Tag; the replay from Poll shows a
    ''' reminder, disables the button, blocks the UI thread for 10,000 ms, and sends action code
    ''' 150. Result 1 sets blnAutoCal so CalPoll tracks progress on later passes, while 0, 3 and
    ''' unknown codes call cleanup. GC_Button, later in the same pass, sets cmdCalibrate.Enabled
    ''' again from the direction check.
    ''' </summary>
    Private Sub cmdCalibrate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalibrate.Click
        Dim FaultsCode As Byte

        If Not cmdCalibrate.Tag = CheckState.Checked Then
            cmdCalibrate.Tag = CheckState.Checked            'flag polling routine
            Exit Sub
        End If

        MsgBox("Gearcase rotation must be properly set prior" & vbCrLf & _
               "to calibration.  Please verify", vbInformation, "Gearcase Calibration")

        cmdCalibrate.Enabled = False            'disable button to prevent re-entry
        Sleep(10000)                'delay 10 seconds for software options checking to complete

        FaultsCode = InitActionCode(150, False, False, True)       'don't verify fast idle
        Select Case FaultsCode
            Case 1                  'action code complete
                lblFeedback.Text = "Initiating calibration"
                blnAutoCal = True
            Case 0
                lblFeedback.Text = "General Comm Failure"
                Delay(2)
                cleanup(0)
            Case 2
                'busy
            Case 3
                lblFeedback.Text = "EMM currently busy. Try again"
                Delay(1) '1 second
                cleanup(0)      'reset buttons
            Case Else
                MsgBox("Unknown response from actuator calibration request", vbCritical, "Calibrate Actuator")
                cleanup(0)
        End Select
        ' Disarms the button so Poll does not replay this click.
        cmdCalibrate.Tag = CheckState.Unchecked
    End Sub

    ''' <summary>
    ''' Uses the same handshake. The replayed click sends CLEAR_FREEZE and hides the grid. The grid
    ''' reappears only when a later Obtain_Faults, up to 64 passes away, finds non-empty records.
    ''' </summary>
    Private Sub cmdClear_Faults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear_Faults.Click
        Dim FaultsCode As Byte

        If Not cmdClear_Faults.Tag = CheckState.Checked Then
            cmdClear_Faults.Tag = CheckState.Checked            'flag polling routine
            Exit Sub
        End If
        cmdClear_Faults.Enabled = False         'disable button to prevent re-entry
        FaultsCode = InitActionCode(CLEAR_FREEZE, True, True, False)

        flxFaults.Visible = False
        cmdClear_Faults.Tag = CheckState.Unchecked           'clear button status
        cmdClear_Faults.Enabled = True
    End Sub

    ''' <summary>
    ''' The arming click also disables the button, and GC_Button leaves it disabled while armed. The
    ''' replayed click picks an action only from the button text and whether the model contains "C".
    ''' When a new direction is written, it sends action code 199 and then disconnects and
    ''' reconnects through ffrmConnect. Example: model "AC" with text "MISMATCH" sets GC_Direction
    ''' to "CORO".
    ''' </summary>
    Private Sub cmdSetRotation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetRotation.Click
        Dim FaultsCode As Byte
        Dim model As Object
        If Not cmdSetRotation.Tag = CheckState.Checked Then
            cmdSetRotation.Tag = CheckState.Checked            'flag polling routine
            cmdSetRotation.Enabled = False
            Exit Sub
        End If
        'change gearcase direction
        model = ffrmConnect.oFam.Mod_Features
        Select Case cmdSetRotation.Text
            Case "NORM"     'standard rotation requested
                If InStr(model, "C") Then
                    ffrmConnect.oPARAMS.GC_Direction = "CORO"
                Else
                    'do nothing
                    GoTo There
                End If
            Case "CORO"     'counter rotation requested
                If InStr(model, "C") Then
                    'do nothing
                    GoTo There
                Else
                    ffrmConnect.oPARAMS.GC_Direction = "NORM"
                End If
            Case "MISMATCH" 'model and direction do not match. Send command sequence
                If InStr(model, "C") Then 'make changes based on the engine model
                    ffrmConnect.oPARAMS.GC_Direction = "CORO"
                Else
                    ffrmConnect.oPARAMS.GC_Direction = "NORM"
                End If
            Case Else
                'do nothing
There:
                cmdSetRotation.Tag = CheckState.Unchecked            'flag polling routine
                cmdSetRotation.Enabled = True
                Exit Sub
        End Select
        ' Disarmed before the action code and the reconnect, so Poll does not replay this click.
        cmdSetRotation.Tag = CheckState.Unchecked            'clear button status
        'initiate action code to change the direction
        FaultsCode = InitActionCode(199, False, False, False)
        If FaultsCode <> 1 Then
            MsgBox("Procedure failed to reset EMM.  Perform manually now.", vbInformation, "Change Gearcase Rotation")
        End If
        ffrmConnect.cmdDisconnectDevice_ClickCode()
        ffrmConnect.cmdConnectBus_ClickCode()
    End Sub

    Private Sub frmShift_Throt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Always marks the form as closing through Tag. If a Poll pass is running, the close is
    ''' cancelled, and the window bounds are saved with SaveSetting unless the form is minimized.
    ''' When no pass is running, the close goes ahead without saving.
    ''' </summary>
    Private Sub frmShift_Throt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Tag = 1
        If blnActive Then
            blnActive = False
            If Not Me.WindowState = FormWindowState.Minimized Then
                SaveSetting(My.Application.Info.Title, "Settings", "Shift_ThrotLeft", Me.Left)
                SaveSetting(My.Application.Info.Title, "Settings", "Shift_ThrotTop", Me.Top)
                SaveSetting(My.Application.Info.Title, "Settings", "Shift_ThrotWidth", Me.Width)
                SaveSetting(My.Application.Info.Title, "Settings", "Shift_ThrotHeight", Me.Height)
            End If
            e.Cancel = True
        End If
    End Sub
    'allows for ToolTip to show min/max during runtime
    Private Sub txtShtPos_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtShtPos.MouseMove
        Dim strTemp As String
        strTemp = "Shift Pos." & vbCrLf & _
                  "Min/Max/Delta" & vbCrLf & _
                  varMinMax(0, 0) & " / " & varMinMax(0, 1) & " / " & Format(varMinMax(0, 1) - varMinMax(0, 0), "###0.##")
        If laststring <> strTemp Then
            ttpShtPos.SetToolTip(Me.txtShtPos, strTemp)
            laststring = strTemp
        End If
    End Sub

    ''' <summary>
    ''' Scales the layout by the smaller of width/1072 and height/502 so it fits both ways. Example:
    ''' a 1608x1004 window gives ratios 1.5 and 2.0, so the zoom is 1.5, the font is 18 and
    ''' txtShtPos.Left becomes 300. Double results are rounded when assigned to Integer properties.
    ''' </summary>
    Private Sub frmShift_Throt_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Dim lngFontSize As Integer
        Dim sngHorRatio As Double
        Dim sngVertRatio As Double
        Dim sngZoomRatio As Double
        Dim fntOld As System.Drawing.Font = Nothing

        sngHorRatio = Me.Width / 1072     'original width (including shadows)
        sngVertRatio = Me.Height / 502
        If sngHorRatio < sngVertRatio Then  'choose smallest zoom ratio (to fit screen)
            sngZoomRatio = sngHorRatio
        Else
            sngZoomRatio = sngVertRatio
        End If

        lngFontSize = 12 * sngZoomRatio          'original font size = 12
        ' Keeps the font size at least 1 when the window is shrunk very small.
        If lngFontSize < 1 Then lngFontSize = 1
        fntScaled = ScaledFont(fntScaled, lngFontSize, fntOld)
        Me.Font = fntScaled
        fraShift.Width = 312 * sngZoomRatio      'original width
        fraShift.Height = 422 * sngZoomRatio     'original height
        Label1.Font = fntScaled
        Label1.Left = 10 * sngZoomRatio
        Label1.Top = 13 * sngZoomRatio
        txtReqShtPos.Font = fntScaled
        txtReqShtPos.Left = 200 * sngZoomRatio
        txtReqShtPos.Top = 10 * sngZoomRatio
        txtReqShtPos.Width = 100 * sngZoomRatio
        Label2.Font = fntScaled
        Label2.Left = 10 * sngZoomRatio
        Label2.Top = 46 * sngZoomRatio
        txtShtAD.Font = fntScaled
        txtShtAD.Left = 200 * sngZoomRatio
        txtShtAD.Top = 43 * sngZoomRatio
        txtShtAD.Width = 100 * sngZoomRatio
        Label3.Font = fntScaled
        Label3.Left = 10 * sngZoomRatio
        Label3.Top = 79 * sngZoomRatio
        txtShtPos.Font = fntScaled
        txtShtPos.Left = 200 * sngZoomRatio
        txtShtPos.Top = 76 * sngZoomRatio
        txtShtPos.Width = 100 * sngZoomRatio
        Label4.Font = fntScaled
        Label4.Left = 10 * sngZoomRatio
        Label4.Top = 112 * sngZoomRatio
        txtDutyCycle.Font = fntScaled
        txtDutyCycle.Left = 200 * sngZoomRatio
        txtDutyCycle.Top = 109 * sngZoomRatio
        txtDutyCycle.Width = 100 * sngZoomRatio
        Label5.Font = fntScaled
        Label5.Left = 10 * sngZoomRatio
        Label5.Top = 145 * sngZoomRatio
        txtShtCntlStat.Font = fntScaled
        txtShtCntlStat.Left = 200 * sngZoomRatio
        txtShtCntlStat.Top = 142 * sngZoomRatio
        txtShtCntlStat.Width = 100 * sngZoomRatio
        Label6.Font = fntScaled
        Label6.Left = 10 * sngZoomRatio
        Label6.Top = 172 * sngZoomRatio
        txtFwdLimit.Font = fntScaled
        txtFwdLimit.Left = 14 * sngZoomRatio
        txtFwdLimit.Top = 194 * sngZoomRatio
        txtFwdLimit.Width = 100 * sngZoomRatio
        Label7.Font = fntScaled
        Label7.Left = 196 * sngZoomRatio
        Label7.Top = 172 * sngZoomRatio
        txtRevLimit.Font = fntScaled
        txtRevLimit.Left = 200 * sngZoomRatio
        txtRevLimit.Top = 194 * sngZoomRatio
        txtRevLimit.Width = 100 * sngZoomRatio
        Panel2.Width = 234 * sngZoomRatio
        Panel2.Height = 129 * sngZoomRatio
        Panel2.Left = 23 * sngZoomRatio
        Panel2.Top = 227 * sngZoomRatio
        Label24.Font = fntScaled
        Label24.Left = 40 * sngZoomRatio
        Label9.Font = fntScaled
        Label9.Left = 18 * sngZoomRatio
        Label9.Top = 24 * sngZoomRatio
        txtAtransition.Font = fntScaled
        txtAtransition.Left = 22 * sngZoomRatio
        txtAtransition.Top = 46 * sngZoomRatio
        txtAtransition.Width = 60 * sngZoomRatio
        Label8.Font = fntScaled
        Label8.Left = 120 * sngZoomRatio
        Label8.Top = 24 * sngZoomRatio
        txtCtransition.Font = fntScaled
        txtCtransition.Left = 124 * sngZoomRatio
        txtCtransition.Top = 46 * sngZoomRatio
        txtCtransition.Width = 60 * sngZoomRatio
        Label11.Font = fntScaled
        Label11.Left = 18 * sngZoomRatio
        Label11.Top = 76 * sngZoomRatio
        txtBtransition.Font = fntScaled
        txtBtransition.Left = 22 * sngZoomRatio
        txtBtransition.Top = 98 * sngZoomRatio
        txtBtransition.Width = 60 * sngZoomRatio
        Label10.Font = fntScaled
        Label10.Left = 120 * sngZoomRatio
        Label10.Top = 76 * sngZoomRatio
        txtDtransition.Font = fntScaled
        txtDtransition.Left = 124 * sngZoomRatio
        txtDtransition.Top = 98 * sngZoomRatio
        txtDtransition.Width = 60 * sngZoomRatio
        lblFeedback.Font = fntScaled
        lblFeedback.Left = 19 * sngZoomRatio
        lblFeedback.Top = 359 * sngZoomRatio
        lblFeedback.Width = 247 * sngZoomRatio
        lblFeedback.Height = 24 * sngZoomRatio
        Label12.Font = fntScaled
        Label12.Left = 19 * sngZoomRatio
        Label12.Top = 389 * sngZoomRatio
        txtNfaultCount.Font = fntScaled
        txtNfaultCount.Left = 176 * sngZoomRatio
        txtNfaultCount.Top = 386 * sngZoomRatio
        txtNfaultCount.Width = 100 * sngZoomRatio
        cmdCalibrate.Font = fntScaled
        cmdCalibrate.Left = 399 * sngZoomRatio
        cmdCalibrate.Top = 240 * sngZoomRatio
        cmdCalibrate.Width = 238 * sngZoomRatio
        cmdCalibrate.Height = 34 * sngZoomRatio
        cmdClear_Faults.Font = fntScaled
        cmdClear_Faults.Left = 399 * sngZoomRatio
        cmdClear_Faults.Top = 427 * sngZoomRatio
        cmdClear_Faults.Width = 238 * sngZoomRatio
        cmdClear_Faults.Height = 34 * sngZoomRatio
        Label25.Font = fntScaled
        Label25.Left = sngZoomRatio * 6
        Label25.Top = sngZoomRatio * 435
        Label26.Font = fntScaled
        Label26.Left = sngZoomRatio * 318
        Label26.Top = sngZoomRatio * 277
        Label26.Width = sngZoomRatio * 404          'original width
        Label26.Height = sngZoomRatio * 145         'original height
        cmdSetRotation.Font = fntScaled
        cmdSetRotation.Left = 163 * sngZoomRatio
        cmdSetRotation.Top = 428 * sngZoomRatio
        cmdSetRotation.Width = 118 * sngZoomRatio
        cmdSetRotation.Height = 32 * sngZoomRatio
        fraThrot.Left = 318 * sngZoomRatio
        fraThrot.Width = 404 * sngZoomRatio      'original width
        fraThrot.Height = 234 * sngZoomRatio     'original height
        Label13.Font = fntScaled
        Label13.Left = 7 * sngZoomRatio
        Label13.Top = 9 * sngZoomRatio
        txtReqThrotPos.Font = fntScaled
        txtReqThrotPos.Left = 188 * sngZoomRatio
        txtReqThrotPos.Top = 6 * sngZoomRatio
        txtReqThrotPos.Width = 50 * sngZoomRatio
        Label16.Font = fntScaled
        Label16.Left = 7 * sngZoomRatio
        Label16.Top = 42 * sngZoomRatio
        txtSetpoint.Font = fntScaled
        txtSetpoint.Left = 188 * sngZoomRatio
        txtSetpoint.Top = 39 * sngZoomRatio
        txtSetpoint.Width = 50 * sngZoomRatio
        Label18.Font = fntScaled
        Label18.Left = 7 * sngZoomRatio
        Label18.Top = 76 * sngZoomRatio
        txtThrPos.Font = fntScaled
        txtThrPos.Left = 188 * sngZoomRatio
        txtThrPos.Top = 73 * sngZoomRatio
        txtThrPos.Width = 50 * sngZoomRatio
        Label15.Font = fntScaled
        Label15.Left = 244 * sngZoomRatio
        Label15.Top = 9 * sngZoomRatio
        txtEngLoad.Font = fntScaled
        txtEngLoad.Left = 346 * sngZoomRatio
        txtEngLoad.Top = 5 * sngZoomRatio
        txtEngLoad.Width = 50 * sngZoomRatio
        Label17.Font = fntScaled
        Label17.Left = 244 * sngZoomRatio
        Label17.Top = 42 * sngZoomRatio
        txtDriveCurrent.Font = fntScaled
        txtDriveCurrent.Left = 346 * sngZoomRatio
        txtDriveCurrent.Top = 39 * sngZoomRatio
        txtDriveCurrent.Width = 50 * sngZoomRatio
        Panel1.Width = 280 * sngZoomRatio
        Panel1.Height = 122 * sngZoomRatio
        Panel1.Left = 56 * sngZoomRatio
        Panel1.Top = 106 * sngZoomRatio
        Label23.Font = fntScaled
        Label23.Left = 40 * sngZoomRatio
        Label20.Font = fntScaled
        Label20.Left = 3 * sngZoomRatio
        Label20.Top = 27 * sngZoomRatio
        txtETCaRef.Font = fntScaled
        txtETCaRef.Left = 94 * sngZoomRatio
        txtETCaRef.Top = 24 * sngZoomRatio
        txtETCaRef.Width = 50 * sngZoomRatio
        Label22.Font = fntScaled
        Label22.Left = 3 * sngZoomRatio
        Label22.Top = 60 * sngZoomRatio
        txtETCbRef.Font = fntScaled
        txtETCbRef.Left = 94 * sngZoomRatio
        txtETCbRef.Top = 57 * sngZoomRatio
        txtETCbRef.Width = 50 * sngZoomRatio
        Label14.Font = fntScaled
        Label14.Left = 3 * sngZoomRatio
        Label14.Top = 94 * sngZoomRatio
        txtChecked.Font = fntScaled
        txtChecked.Left = 94 * sngZoomRatio
        txtChecked.Top = 90 * sngZoomRatio
        txtChecked.Width = 50 * sngZoomRatio
        Label19.Font = fntScaled
        Label19.Left = 163 * sngZoomRatio
        Label19.Top = 27 * sngZoomRatio
        txtETCAVal.Font = fntScaled
        txtETCAVal.Left = 217 * sngZoomRatio
        txtETCAVal.Top = 24 * sngZoomRatio
        txtETCAVal.Width = 50 * sngZoomRatio
        Label21.Font = fntScaled
        Label21.Left = 163 * sngZoomRatio
        Label21.Top = 60 * sngZoomRatio
        txtETCBVal.Font = fntScaled
        txtETCBVal.Left = 217 * sngZoomRatio
        txtETCBVal.Top = 57 * sngZoomRatio
        txtETCBVal.Width = 50 * sngZoomRatio
        flxFaults.Font = fntScaled
        flxFaults.Left = 728 * sngZoomRatio
        flxFaults.Width = 323 * sngZoomRatio
        flxFaults.Height = 461 * sngZoomRatio
        ' The old font is disposed only after every control here has been switched to fntScaled.
        If fntOld IsNot Nothing Then fntOld.Dispose()

    End Sub

End Class
