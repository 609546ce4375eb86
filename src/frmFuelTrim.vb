' Drives a fuel-trim window with seven trackbars: index 0 is a master trim and 1–6 are
' per-cylinder trims. It shows engine RPM, controller load and per-cylinder trim readouts, and
' toggles the idle/governor controller through a diagnostic download. Slider and button actions
' use a two-step Tag handshake. The first event sets the control's Tag to 1 and returns. The
' action runs on the next event or on the next Poll, which resets the Tag to 0. The form's own Tag
' of "1" marks it as closing, and SizeChanged rescales every control from a fixed design size.
Option Strict Off
Option Explicit On
Imports System.Windows.Forms
Public Partial Class frmFuelTrim

    Private cntl As System.Windows.Forms.Control
    ''' <summary>
    ''' True only while Poll is inside its update section; FormClosing cancels a close that arrives
    ''' while this is set.
    ''' </summary>
    Private blnActive As Boolean
    ''' <summary>
    ''' Filled in New: index 0 is the master slider and 1–6 are the cylinder sliders, matching the
    ''' control name suffixes.
    ''' </summary>
    Private sldFuelTrim() As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' Has 27 slots so that the index equals the control suffix; slots 13–19 hold Nothing and must
    ''' not be touched, and 21–26 pair with txtFuelControl 21–26.
    ''' </summary>
    Private lblFuelTrim() As System.Windows.Forms.Label
    ''' <summary>
    ''' Slot 0 shows RPM, slot 1 shows controller load, and slots 21–26 show the trims of cylinders
    ''' 1–6; slots 2–20 hold Nothing.
    ''' </summary>
    Private txtFuelControl() As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Rebuilt on every resize and shared by all rescaled controls.
    ''' </summary>
    Private fntScaled As System.Drawing.Font
    Public Sub Poll()
        ' - - - - SCRIPTS - - - -

        ' >> Main Script

        If Not Me.Tag = "1" And Not Me.WindowState = FormWindowState.Minimized Then
            ' Set before any work so a close requested during the update is deferred; it is
            ' cleared on both the normal path and the "ERR" path.
            blnActive = True

            Dim index As Integer

            ' Fuel Trims
            For index = 0 To UBound(sldFuelTrim)
                ' Applies slider changes flagged earlier by a scroll or Enter; sldFuelTrim_click
                ' sees Tag 1, performs the write and sets Tag back to 0.
                If sldFuelTrim(index).Tag = 1 Then sldFuelTrim_click(index)
            Next index

            ' Disable Gov Control
            If cmdGovCntl.Tag = 1 Then cmdGovCntl.PerformClick()

            ' Runs after the pending button click, so the button shows the reported status rather
            ' than the local toggle. Any value other than 0 or 1 leaves the button unchanged.
            Select Case ffrmConnect.oPARAMS.Idle_Controller_Status
                Case 0  'Enable button if disabled
                    cmdGovCntl.BackColor = Color.Red
                    cmdGovCntl.Text = "Enable"

                Case 1  'Disable if enabled
                    cmdGovCntl.BackColor = Color.Green
                    cmdGovCntl.Text = "Disable"
            End Select

            ' Update slider setting
            If (ffrmConnect.oFam.varCodeType = "2" And ffrmConnect.oFam.Fuel_Trim) Or ffrmConnect.oFam.varCodeType = "3" Then
                ' > Updating Slider Settings

                TrmSldSet()
            End If

            ' Engine RPM
            txtFuelControl(0).Text = ffrmConnect.oPARAMS.rpm


            ' An "ERR" reading ends the update before the load box is refreshed, so that box keeps
            ' its previous value.
            If txtFuelControl(0).Text = "ERR" Then
                blnActive = False
                GoTo exit_tmrFuelTrim
            End If

            ' Controller Load
            txtFuelControl(1).Text = ffrmConnect.oPARAMS.Gov_Load

            ' Cleared only after both readouts are written.
            blnActive = False

        ElseIf Me.Tag = "1" Then

            ' This is the closing path. sldFuelTrim_click applies the zeroed master value only
            ' when slider 0 already has Tag 1; otherwise this call only flags the slider.
            If ffrmConnect.oFam.varCodeType = 1 Then

                ' Force vehicle to default trim setting
                sldFuelTrim(0).Value = 0
                sldFuelTrim_click(0)

            End If

        End If

' Target of the early exit taken on an RPM of "ERR".
exit_tmrFuelTrim:
        Exit Sub

    End Sub
    ''' <summary>
    ''' Sets slider ranges for the injector type and shows only the controls for the configured
    ''' cylinder count. For example, with varNumCyl = 4, sliders and labels 0–4 are shown and 5–6
    ''' hidden, and readouts 21–24 are shown while 25–26 are hidden. It runs on every resize, and On
    ''' Error Resume Next lets it continue past any failing step.
    ''' </summary>
    Public Sub SetupFuel()
        ' This sets up the injector controls for 1 cyl, 4 cyl, & 6 cyl
        ' motors.
        On Error Resume Next

        Dim index As Integer

        ' "LUVC" injectors get a range of ±12 steps and all others ±10; all seven sliders are set,
        ' visible or not.
        For index = 0 To 6
            If ffrmConnect.INJ1.Inj_type = "LUVC" Then
                sldFuelTrim(index).Minimum = -12
                sldFuelTrim(index).Maximum = 12
            Else
                sldFuelTrim(index).Minimum = -10
                sldFuelTrim(index).Maximum = 10
            End If
        Next index

        ' The loop starts at 0 because the master slider is always shown, so varNumCyl cylinders
        ' need varNumCyl + 1 sliders.
        For index = 0 To ffrmConnect.oFam.varNumCyl
            sldFuelTrim(index).Visible = True
            lblFuelTrim(index).Visible = True
        Next index

        ' When varNumCyl is 6, this loop does not run.
        For index = ffrmConnect.oFam.varNumCyl + 1 To 6
            sldFuelTrim(index).Visible = False
            lblFuelTrim(index).Visible = False
        Next index


        ' Uses the same test as Poll uses to refresh the readouts, so readouts are shown only when
        ' Poll will fill them.
        If (ffrmConnect.oFam.varCodeType = 2 And ffrmConnect.oFam.Fuel_Trim) Or ffrmConnect.oFam.varCodeType = 3 Then

            ' Show Trim Slider Settings

            lblFuelTrim(20).Visible = True

            ' Set the Index of the labels, textboxes up
            For index = 21 To 20 + ffrmConnect.oFam.varNumCyl
                ' The readout for cylinder n is at index 20 + n.
                lblFuelTrim(index).Visible = True
                txtFuelControl(index).Visible = True
            Next index

            ' Hides the readout rows past the cylinder count.
            For index = 21 + ffrmConnect.oFam.varNumCyl To 26
                txtFuelControl(index).Visible = False
                lblFuelTrim(index).Visible = False
            Next index

        Else

            ' Other code types show no per-cylinder readouts at all.
            lblFuelTrim(20).Visible = False

            For index = 21 To 26
                txtFuelControl(index).Visible = False
                lblFuelTrim(index).Visible = False
            Next index

        End If


    End Sub


    ''' <summary>
    ''' Trim path for code type 1. Each cylinder's coefficient is origDcoeff(n) plus 500 per slider
    ''' step, clamped to 1000..12000, written to that cylinder's injector CD and saved with
    ''' Save_RAM. Index 0 first copies the master position onto every cylinder slider and then
    ''' writes all cylinders in order. The first failed save stops the run.
    ''' </summary>
    Private Sub FuelTrim(ByVal Index As Integer)
        ' Seven entries; cylinder n uses entry n − 1.
        Dim iTrimDiff(6) As Integer
        Dim i As Integer

        'CODE FOR LBC-B FUEL TRIM


        'DISALLOW CHANGES
        For i = 0 To 6
            ' Blocks further slider input while the writes are in progress.
            sldFuelTrim(i).Enabled = False
        Next i

        Select Case Index
            Case 0
                For i = 1 To CInt(Val(ffrmConnect.oFam.varNumCyl))
                    ' The master overwrites each cylinder slider position, so any per-cylinder
                    ' offsets are lost.
                    sldFuelTrim(i).Value = sldFuelTrim(0).Value
                Next i

                ' When origDcoeff(1) equals vbNullString, nothing is written and the jump to
                ' Exit_Sub still re-enables the sliders.
                If origDcoeff(1) = vbNullString Then GoTo Exit_Sub
                ' Example: origDcoeff 6000 with slider −3 gives 6000 − 1500 = 4500. A value of
                ' 8000 with slider +10 gives 13000, which is clamped to 12000.
                For i = 1 To CInt(Val(ffrmConnect.oFam.varNumCyl))

                    'CALCULATE NEW %
                    iTrimDiff(i - 1) = CInt(Val(origDcoeff(i)) + sldFuelTrim(i).Value * 500)

                    ' don't make fuel control value too big or too small
                    If iTrimDiff(i - 1) < 1000 Then ' if fuel percent < -25%,  limit to 1000
                        ' The floor keeps low results at 1000; for example, 1200 − 500 = 700
                        ' becomes 1000.
                        iTrimDiff(i - 1) = 1000
                    ElseIf iTrimDiff(i - 1) > 12000 Then ' if fuel percent > 50%, limit to 12000
                        iTrimDiff(i - 1) = 12000
                    End If

                    'LOAD TRIM VALS INTO CONTROLS
                    Select Case i
                        Case 1
                            ' Each cylinder has its own injector object; CD is set before
                            ' Save_RAM, and a False return skips the remaining cylinders.
                            ffrmConnect.INJ1.CD = iTrimDiff(i - 1)
                            If Not ffrmConnect.INJ1.Save_RAM(i) Then GoTo Exit_Sub
                        Case 2
                            ffrmConnect.INJ2.CD = iTrimDiff(i - 1)
                            If Not ffrmConnect.INJ2.Save_RAM(i) Then GoTo Exit_Sub
                        Case 3
                            ffrmConnect.INJ3.CD = iTrimDiff(i - 1)
                            If Not ffrmConnect.INJ3.Save_RAM(i) Then GoTo Exit_Sub
                        Case 4
                            ffrmConnect.INJ4.CD = iTrimDiff(i - 1)
                            If Not ffrmConnect.INJ4.Save_RAM(i) Then GoTo Exit_Sub
                        Case 5
                            ffrmConnect.INJ5.CD = iTrimDiff(i - 1)
                            If Not ffrmConnect.INJ5.Save_RAM(i) Then GoTo Exit_Sub
                        Case 6
                            ffrmConnect.INJ6.CD = iTrimDiff(i - 1)
                            If Not ffrmConnect.INJ6.Save_RAM(i) Then GoTo Exit_Sub
                    End Select
                    ' Separates successive cylinder writes.
                    Delay(0.1)
                Next i
            Case Else
                'CALCULATE NEW COEFFICIENT
                iTrimDiff(Index - 1) = CInt(Val(origDcoeff(Index)) + (sldFuelTrim(Index).Value * 500))

                If iTrimDiff(Index - 1) < 1000 Then ' if fuel percent < -25%,  limit to 1000
                    iTrimDiff(Index - 1) = 1000
                ElseIf iTrimDiff(Index - 1) > 12000 Then ' if fuel percent > 50%, limit to 12000
                    iTrimDiff(Index - 1) = 12000
                End If

                ' Only indexes 1–6 map to an injector.
                Select Case (Index)
                    Case 1
                        ffrmConnect.INJ1.CD = iTrimDiff(Index - 1)
                        If Not ffrmConnect.INJ1.Save_RAM(Index) Then GoTo Exit_Sub
                    Case 2
                        ffrmConnect.INJ2.CD = iTrimDiff(Index - 1)
                        If Not ffrmConnect.INJ2.Save_RAM(Index) Then GoTo Exit_Sub
                    Case 3
                        ffrmConnect.INJ3.CD = iTrimDiff(Index - 1)
                        If Not ffrmConnect.INJ3.Save_RAM(Index) Then GoTo Exit_Sub
                    Case 4
                        ffrmConnect.INJ4.CD = iTrimDiff(Index - 1)
                        If Not ffrmConnect.INJ4.Save_RAM(Index) Then GoTo Exit_Sub
                    Case 5
                        ffrmConnect.INJ5.CD = iTrimDiff(Index - 1)
                        If Not ffrmConnect.INJ5.Save_RAM(Index) Then GoTo Exit_Sub
                    Case 6
                        ffrmConnect.INJ6.CD = iTrimDiff(Index - 1)
                        If Not ffrmConnect.INJ6.Save_RAM(Index) Then GoTo Exit_Sub
                End Select

                ' The same spacing as in the master loop.
                Delay(0.1)
        End Select

        ' Allow Changes
        For i = 0 To CInt(Val(ffrmConnect.oFam.varNumCyl))
            ' Only sliders up to the cylinder count are re-enabled here, so hidden sliders stay
            ' disabled.
            sldFuelTrim(i).Enabled = True
        Next i

        Exit Sub

' On the abort path, all seven sliders are re-enabled and focus returns to the slider that started
' the change.
Exit_Sub:
        ' Allow Changes
        For i = 0 To 6
            sldFuelTrim(i).Enabled = True
        Next i
        sldFuelTrim(Index).Focus()
    End Sub

    ''' <summary>
    ''' Trim path for code types 2 and 3. Master and cylinder percentages compound as c + m + c·m,
    ''' which equals (1 + c)(1 + m) − 1, then are scaled by 1000. No result is checked or clamped
    ''' here.
    ''' </summary>
    Private Sub FuelTrimLU(ByVal Index As Integer)
        Dim c As New CInjector
        Dim i As Integer

        'CODE FOR LBC_U FUEL TRIM


        'DISALLOW CHANGES
        For i = 0 To 6
            ' Input is locked while the trims are assigned.
            sldFuelTrim(i).Enabled = False
        Next i

        Select Case Index
            Case 0
                For i = 1 To ffrmConnect.oFam.varNumCyl
                    ' Cyl_num is assigned before Trim on every pass, the same order TrmSldSet uses
                    ' before it reads Trim.
                    c.Cyl_num = i

                    ' Example: cylinder 5 and master 10 give 0.05 + 0.10 + 0.005 = 0.155, and
                    ' 0.155 × 1000 = 155. Master −10 with cylinder +10 gives −0.01 × 1000 = −10.
                    c.Trim = (sldFuelTrim(i).Value / 100 + sldFuelTrim(0).Value / 100 + (sldFuelTrim(i).Value / 100 * (sldFuelTrim(0).Value / 100))) * 1000

                Next i
            Case Else
                c.Cyl_num = Index
                ' A single cylinder change still folds in the current master position.
                c.Trim = (sldFuelTrim(Index).Value / 100 + sldFuelTrim(0).Value / 100 + (sldFuelTrim(Index).Value / 100 * (sldFuelTrim(0).Value / 100))) * 1000

        End Select

        'Allow Changes
        For i = 0 To CInt(Val(ffrmConnect.oFam.varNumCyl))
            ' Matches FuelTrim: only visible sliders are re-enabled.
            sldFuelTrim(i).Enabled = True
        Next i

    End Sub
    ''' <summary>
    ''' Refreshes the per-cylinder readouts by selecting each cylinder on a fresh CInjector and
    ''' reading Trim back. Cylinder n goes to box 20 + n, so cylinder 1 appears in box 21.
    ''' </summary>
    Private Sub TrmSldSet()
        ' CODE FOR SETTING SLIDER CONTROLS

        Dim i As Integer
        Dim c As New CInjector

        'UPDATE CONTROL READINGS

        For i = 1 To ffrmConnect.oFam.varNumCyl
            c.Cyl_num = i
            txtFuelControl(i + 20).Text = c.Trim & " %"
        Next i

    End Sub

    ''' <summary>
    ''' Entry point shared by Scroll, Poll and the closing path. A slider whose Tag is not 1 is only
    ''' flagged; a flagged slider is applied for the current code type and then unflagged.
    ''' </summary>
    Public Sub sldFuelTrim_click(ByVal Index As Integer)

        ' The first event only flags the slider, so a drag does not start a write on every tick;
        ' the next Poll or scroll performs it.
        If sldFuelTrim(Index).Tag <> 1 Then
            sldFuelTrim(Index).Tag = 1
            Exit Sub
        End If

        ' Code type 1 uses coefficient writes, and types 2 and 3 use the combined percentage trim.
        Select Case ffrmConnect.oFam.varCodeType
            Case 1
                FuelTrim(Index)
            Case 2
                FuelTrimLU(Index)
            Case 3
                FuelTrimLU(Index)
            Case Else
                ' Unknown code types are reported in a timed message box, and no trim is written.
                TimedMsgBox.MsgBoxEx("Unsupported Code Type" & vbCrLf & _
                    "FAMILY.varCodeType - " & ffrmConnect.oFam.varCodeType & vbCrLf & _
                    "sldFuelTrim_Click", _
                    5, _
                    MsgBoxStyle.Critical, _
                    "CAN Diagnostics" _
                )
        End Select

        sldFuelTrim(Index).Select()

        ' Unflagging means the next scroll of this slider only flags it again.
        sldFuelTrim(Index).Tag = 0

    End Sub

    ''' <summary>
    ''' Enter applies the master slider using the same flag handshake, and F5 is ignored. Only code
    ''' types 1 and 2 are dispatched here. The Tag stays at 1, so the next Poll runs
    ''' sldFuelTrim_click, which applies the trim again and clears the flag.
    ''' </summary>
    Private Sub sldFuelTrim_0_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sldFuelTrim_0.KeyUp
        Select Case e.KeyCode
            Case 116 ' Key F5
                Exit Sub
            Case 13
                If Me.sldFuelTrim(0).Tag <> 1 Then
                    Me.sldFuelTrim(0).Tag = 1
                    Exit Sub
                End If
                Select Case ffrmConnect.oFam.varCodeType
                    Case 1
                        FuelTrim(0)
                    Case 2
                        FuelTrimLU(0)
                End Select

                Me.sldFuelTrim(0).Select()
        End Select

    End Sub
    ''' <summary>
    ''' Same Enter and F5 handling as the master slider's handler, for cylinder slider 1.
    ''' </summary>
    Private Sub sldFuelTrim_1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sldFuelTrim_1.KeyUp
        Select Case e.KeyCode
            Case 116 ' Key F5
                Exit Sub
            Case 13
                If Me.sldFuelTrim(1).Tag <> 1 Then
                    Me.sldFuelTrim(1).Tag = 1
                    Exit Sub
                End If
                Select Case ffrmConnect.oFam.varCodeType
                    Case 1
                        FuelTrim(1)
                    Case 2
                        FuelTrimLU(1)

                End Select

                Me.sldFuelTrim(1).Select()
        End Select

    End Sub

    ''' <summary>
    ''' Same Enter and F5 handling, for cylinder slider 2.
    ''' </summary>
    Private Sub sldFuelTrim_2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sldFuelTrim_2.KeyUp
        Select Case e.KeyCode
            Case 116 ' Key F5
                Exit Sub
            Case 13
                If Me.sldFuelTrim(2).Tag <> 1 Then
                    Me.sldFuelTrim(2).Tag = 1
                    Exit Sub
                End If
                Select Case ffrmConnect.oFam.varCodeType
                    Case 1
                        FuelTrim(2)
                    Case 2
                        FuelTrimLU(2)
                End Select

                Me.sldFuelTrim(2).Select()
        End Select

    End Sub

    ''' <summary>
    ''' Same Enter and F5 handling, for cylinder slider 3.
    ''' </summary>
    Private Sub sldFuelTrim_3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sldFuelTrim_3.KeyUp
        Select Case e.KeyCode
            Case 116 ' Key F5
                Exit Sub
            Case 13
                If Me.sldFuelTrim(3).Tag <> 1 Then
                    Me.sldFuelTrim(3).Tag = 1
                    Exit Sub
                End If
                Select Case ffrmConnect.oFam.varCodeType
                    Case 1
                        FuelTrim(3)
                    Case 2
                        FuelTrimLU(3)
                End Select

                Me.sldFuelTrim(3).Select()
        End Select

    End Sub

    ''' <summary>
    ''' Same Enter and F5 handling, for cylinder slider 4.
    ''' </summary>
    Private Sub sldFuelTrim_4_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sldFuelTrim_4.KeyUp
        Select Case e.KeyCode
            Case 116 ' Key F5
                Exit Sub
            Case 13
                If Me.sldFuelTrim(4).Tag <> 1 Then
                    Me.sldFuelTrim(4).Tag = 1
                    Exit Sub
                End If
                Select Case ffrmConnect.oFam.varCodeType
                    Case 1
                        FuelTrim(4)
                    Case 2
                        FuelTrimLU(4)
                End Select

                Me.sldFuelTrim(4).Select()
        End Select

    End Sub

    ''' <summary>
    ''' Same Enter and F5 handling, for cylinder slider 5.
    ''' </summary>
    Private Sub sldFuelTrim_5_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sldFuelTrim_5.KeyUp
        Select Case e.KeyCode
            Case 116 ' Key F5
                Exit Sub
            Case 13
                If Me.sldFuelTrim(5).Tag <> 1 Then
                    Me.sldFuelTrim(5).Tag = 1
                    Exit Sub
                End If
                Select Case ffrmConnect.oFam.varCodeType
                    Case 1
                        FuelTrim(5)
                    Case 2
                        FuelTrimLU(5)
                End Select

                Me.sldFuelTrim(5).Select()
        End Select

    End Sub

    ''' <summary>
    ''' Same Enter and F5 handling, for cylinder slider 6.
    ''' </summary>
    Private Sub sldFuelTrim_6_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sldFuelTrim_6.KeyUp
        Select Case e.KeyCode
            Case 116 ' Key F5
                Exit Sub
            Case 13
                If Me.sldFuelTrim(6).Tag <> 1 Then
                    Me.sldFuelTrim(6).Tag = 1
                    Exit Sub
                End If
                Select Case ffrmConnect.oFam.varCodeType
                    Case 1
                        FuelTrim(6)
                    Case 2
                        FuelTrimLU(6)
                End Select

                Me.sldFuelTrim(6).Select()
        End Select
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Runs before the arrays exist, while SizeChanged is still guarded by its null checks.
        SetFormFonts(Me)

        ' Builds the index-addressable control arrays; every handler relies on slot n being the
        ' control with suffix n.
        Me.sldFuelTrim = New System.Windows.Forms.TrackBar(6) {sldFuelTrim_0, sldFuelTrim_1, sldFuelTrim_2, sldFuelTrim_3, sldFuelTrim_4, sldFuelTrim_5, sldFuelTrim_6}
        ' The Nothing entries pad slots 13–19 so that labels 20–26 keep their suffix as their
        ' index.
        Me.lblFuelTrim = New System.Windows.Forms.Label(26) {lblFuelTrim_0, lblFuelTrim_1, lblFuelTrim_2, lblFuelTrim_3, lblFuelTrim_4, lblFuelTrim_5, lblFuelTrim_6, _
            lblFuelTrim_7, lblFuelTrim_8, lblFuelTrim_9, lblFuelTrim_10, lblFuelTrim_11, lblFuelTrim_12, _
            Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
            lblFuelTrim_20, lblFuelTrim_21, lblFuelTrim_22, lblFuelTrim_23, lblFuelTrim_24, lblFuelTrim_25, lblFuelTrim_26}
        ' Slots 2–20 are padding; only 0, 1 and 21–26 are real text boxes.
        Me.txtFuelControl = New System.Windows.Forms.TextBox(26) {txtFuelControl_0, txtFuelControl_1, _
            Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
            txtFuelControl_21, txtFuelControl_22, txtFuelControl_23, txtFuelControl_24, txtFuelControl_25, txtFuelControl_26}
    End Sub

    ''' <summary>
    ''' Toggles the idle controller using the same Tag handshake; a user click sets the flag, and
    ''' Poll's PerformClick performs the send.
    ''' </summary>
    Private Sub cmdGovCntl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGovCntl.Click
        Dim REQ_RESP As Byte
        If cmdGovCntl.Tag <> 1 Then
            cmdGovCntl.Tag = 1
            Exit Sub
        End If

        ' "Disable" on the button means the controller is on, so 0 is sent to turn it off;
        ' otherwise 1 is sent.
        If cmdGovCntl.Text = "Disable" Then
            g_SendData(0) = 0
        Else
            g_SendData(0) = 1
        End If

        ' Sends the first byte of g_SendData; only a return of 1 counts as accepted.
        REQ_RESP = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(&HD8, 1, g_SendData, 0, 0, 2, 0) ' 216

        ' On failure, the Tag stays at 1, so every later Poll calls PerformClick and retries the
        ' send.
        If Not REQ_RESP = 1 Then
            TimedMsgBox.MsgBoxEx("EMM is unable to respond to the request", _
                2, MsgBoxStyle.Exclamation, "CAN Diagnostics" _
            )
            Exit Sub
        End If

        'hold value
        Select Case cmdGovCntl.Text
            ' Local toggle of the button face; the next Poll resets it from
            ' Idle_Controller_Status.
            Case "Disable"
                cmdGovCntl.BackColor = Color.Red
                cmdGovCntl.Text = "Enable"
            Case Else
                cmdGovCntl.BackColor = Color.Green
                cmdGovCntl.Text = "Disable"
        End Select

        ' Clearing the flag stops Poll from clicking again.
        cmdGovCntl.Tag = 0

    End Sub

    ''' <summary>
    ''' A single Scroll handler serves all seven sliders and finds the sender's index by matching
    ''' control names.
    ''' </summary>
    Private Sub sldFuelTrim_0_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldFuelTrim_0.Scroll, sldFuelTrim_1.Scroll, sldFuelTrim_2.Scroll, sldFuelTrim_3.Scroll, sldFuelTrim_4.Scroll, sldFuelTrim_5.Scroll, sldFuelTrim_6.Scroll
        Dim index As Integer
        Dim ctlIndex As Integer = -1

        For index = LBound(sldFuelTrim) To UBound(sldFuelTrim)
            If Not sldFuelTrim(index) Is Nothing Then _
                If sldFuelTrim(index).Name = sender.Name Then ctlIndex = index
        Next index

        ' A scroll that finds the slider unflagged only flags it; the write happens on the next
        ' Poll or on the next scroll of the same slider.
        sldFuelTrim_click(ctlIndex)

    End Sub
    ''' <summary>
    ''' Clicking the form background calls Focus on the form.
    ''' </summary>
    Private Sub frmFuelTrim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        ' Try to resolve the form focus issue where it won't take the focus
        Me.Focus()
    End Sub


    ''' <summary>
    ''' Saves the window bounds only when the form is not minimized and its Tag equals 0.
    ''' </summary>
    Private Sub frmFuelTrim_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.Tag = 0 AndAlso Not Me.WindowState = FormWindowState.Minimized Then
            SaveSetting(My.Application.Info.Title, "Settings", "ftrimLeft", _
                CStr(Me.Left))
            SaveSetting(My.Application.Info.Title, "Settings", "ftrimTop", _
                CStr(Me.Top))
            SaveSetting(My.Application.Info.Title, "Settings", "ftrimWidth", _
                CStr(Me.Width))
            SaveSetting(My.Application.Info.Title, "Settings", "ftrimHeight", _
                CStr(Me.Height))
        End If
        ' Marks the form as closing, so Poll stops updating and takes its reset branch instead.
        Me.Tag = 1
        ' The close is cancelled once if Poll is mid-update; because the flag is cleared here, the
        ' next close attempt proceeds unless Poll sets it again first.
        If blnActive Then
            blnActive = False
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Lays the form out from a 500 × 374 design size using the smaller of the two axis ratios, so
    ''' controls keep their proportions. For example, 750 × 374 gives ratios of 1.5 and 1.0, so the
    ''' multiplier is 1.0 and the font stays at 12. A width of 250 gives 0.5 and a font size of 6.
    ''' </summary>
    Private Sub frmFuelTrim_SizeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.SizeChanged
        Dim Font_Size As Integer
        Dim Multiplier As Double
        Dim Rescale As Double
        Dim Scaling As Double
        Dim index As Integer
        Dim fntOld As System.Drawing.Font

        ' SizeChanged can fire during InitializeComponent, before New has built the arrays, so
        ' array-based work is skipped until then.
        If sldFuelTrim IsNot Nothing Then SetupFuel()

        ' Calculate the rescaling factor.
        Scaling = Me.Width / 500
        ' The height ratio uses the design height of 374.
        Rescale = Me.Height / 374

        ' Using the smaller ratio keeps every control inside both dimensions.
        If Scaling < Rescale Then Multiplier = Scaling Else Multiplier = Rescale

        ' Rescale the font.
        Font_Size = CInt(12 * Multiplier)
        ' The floor prevents a zero or negative font size on a very small window.
        If Font_Size < 1 Then Font_Size = 1
        ' The replacement font is assigned everywhere before fntOld is disposed at the end.
        fntScaled = ScaledFont(fntScaled, Font_Size, fntOld)
        Me.Font = fntScaled

        ' Rescale and reposition the controls.

        ' Panel1
        Panel1.Left = CInt(3 * Multiplier)
        ' All positions and sizes below are design coordinates multiplied by Multiplier.
        Panel1.Top = CInt(55 * Multiplier)
        Panel1.Width = CInt(345 * Multiplier)
        Panel1.Height = CInt(274 * Multiplier)
        ' Fuel Trim Label
        lblFuelTrim_0.Left = CInt(127 * Multiplier)
        lblFuelTrim_0.Top = CInt(10 * Multiplier)
        'Fuel Trim Trackbar
        sldFuelTrim_0.Left = CInt(53 * Multiplier)
        sldFuelTrim_0.Top = CInt(45 * Multiplier)
        sldFuelTrim_0.Width = CInt(220 * Multiplier)
        sldFuelTrim_0.Height = CInt(45 * Multiplier)

        'Cyl 1
        lblFuelTrim_1.Left = CInt(279 * Multiplier)
        lblFuelTrim_1.Top = CInt(109 * Multiplier)
        sldFuelTrim_1.Left = CInt(182 * Multiplier)
        sldFuelTrim_1.Top = CInt(109 * Multiplier)
        'Cyl 2
        lblFuelTrim_2.Left = CInt(5 * Multiplier)
        lblFuelTrim_2.Top = CInt(109 * Multiplier)
        sldFuelTrim_2.Left = CInt(60 * Multiplier)
        sldFuelTrim_2.Top = CInt(109 * Multiplier)
        'Cyl 3
        lblFuelTrim_3.Left = CInt(279 * Multiplier)
        lblFuelTrim_3.Top = CInt(160 * Multiplier)
        sldFuelTrim_3.Left = CInt(182 * Multiplier)
        sldFuelTrim_3.Top = CInt(160 * Multiplier)
        'Cyl 4
        lblFuelTrim_4.Left = CInt(5 * Multiplier)
        lblFuelTrim_4.Top = CInt(160 * Multiplier)
        sldFuelTrim_4.Left = CInt(60 * Multiplier)
        sldFuelTrim_4.Top = CInt(160 * Multiplier)
        'Cyl 5
        lblFuelTrim_5.Left = CInt(279 * Multiplier)
        lblFuelTrim_5.Top = CInt(211 * Multiplier)
        sldFuelTrim_5.Left = CInt(182 * Multiplier)
        sldFuelTrim_5.Top = CInt(211 * Multiplier)
        'Cyl 6
        lblFuelTrim_6.Left = CInt(5 * Multiplier)
        lblFuelTrim_6.Top = CInt(211 * Multiplier)
        sldFuelTrim_6.Left = CInt(60 * Multiplier)
        sldFuelTrim_6.Top = CInt(211 * Multiplier)

        'RichLabel
        lblFuelTrim_7.Left = CInt(242 * Multiplier)
        lblFuelTrim_7.Top = CInt(77 * Multiplier)
        'LeanLabel
        lblFuelTrim_8.Left = CInt(50 * Multiplier)
        lblFuelTrim_8.Top = CInt(77 * Multiplier)
        'MasterLabel
        lblFuelTrim_9.Left = CInt(50 * Multiplier)
        lblFuelTrim_9.Top = CInt(29 * Multiplier)

        'CntrlLable
        lblFuelTrim_11.Left = CInt(146 * Multiplier)


        ' Same guard as SetupFuel: the array-based layout waits until New has filled the arrays.
        If lblFuelTrim IsNot Nothing Then

            For index = 1 To 6
                ' Every cylinder slider shares a single scaled size.
                sldFuelTrim(index).Width = CInt(91 * Multiplier)
                sldFuelTrim(index).Height = CInt(45 * Multiplier)
            Next index

            ' rescale the fonts
            For index = 0 To 12
                ' Stops at 12 because slots 13–19 are Nothing.
                lblFuelTrim(index).Font = fntScaled
            Next index

            ' Idle activity
            lblFuelTrim_10.Left = CInt(363 * Multiplier)
            lblFuelTrim_10.Top = CInt(267 * Multiplier)

            ' controller load
            lblFuelTrim_11.Left = CInt(146 * Multiplier)

            ' Fuel trim text boxes & labels on the left side
            For index = 0 To 1

                ' adjust the fonts on the fuel trim text boxes
                txtFuelControl(index).Font = fntScaled

                ' adjust the tops and lefts of the boxes
                txtFuelControl(index).Top = CInt(22 * Multiplier)         ' restore original Top
                ' Places RPM at design x 3 and load at x 150 (3 + 147).
                txtFuelControl(index).Left = CInt((3 + (147 * index)) * Multiplier)

                ' adjust the width on the boxes
                txtFuelControl(index).Width = CInt(55 * Multiplier)

            Next index

            ' Fuel trim label for the cylinder & idle percents
            lblFuelTrim_20.Font = fntScaled
            lblFuelTrim_20.Left = CInt(377 * Multiplier)

            ' Fuel trim labels & text boxes on the right side
            For index = 21 To 26

                ' adjust the fonts on the fuel trim lables & text boxes
                lblFuelTrim(index).Font = fntScaled

                ' adjust the lefts of the labels
                lblFuelTrim(index).Left = CInt(364 * Multiplier)
                ' Rows are 33 design units apart, and each label sits 3 units below its box.
                ' Example: index 23 gives 25 + 66 = 91.
                lblFuelTrim(index).Top = CInt((25 + ((index - 21) * 33)) * Multiplier)

                ' adjust the fonts on the text boxes
                txtFuelControl(index).Font = fntScaled

                ' adjust the tops and lefts of the boxes
                txtFuelControl(index).Left = CInt(422 * Multiplier)
                txtFuelControl(index).Top = CInt((22 + ((index - 21) * 33)) * Multiplier)

                ' adjust the width on the boxes
                txtFuelControl(index).Width = CInt(53 * Multiplier)

            Next index
            cmdGovCntl.Font = fntScaled
            cmdGovCntl.Width = CInt(86 * Multiplier)
            cmdGovCntl.Height = CInt(34 * Multiplier)
            cmdGovCntl.Left = CInt(375 * Multiplier)
            cmdGovCntl.Top = CInt(289 * Multiplier)

        End If
        ' Disposed only after no control still uses the old font.
        If fntOld IsNot Nothing Then fntOld.Dispose()


    End Sub

End Class
