' Drives the lit or unlit look of the monitor form's indicator shapes from a shared byte buffer of
' input states. The constructor gathers the designer's individually named shapes and labels into
' indexed arrays, so the fill routines can address them by number. FillDualForm and FillSingleForm
' each read bParams. Each shape a routine covers gets a solid fill when its byte is exactly 1 and
' a transparent fill otherwise. Which byte feeds which shape depends on bytInstances in the dual
' layout and on the identified customer part number in the single layout. bParams must already
' hold current values when either routine runs, and shapes a layout does not cover keep whatever
' fill they had.
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class frmCH_Monitor
    Inherits System.Windows.Forms.Form

    Dim SN As Long
    Dim PN As Long


    ''' <summary>
    ''' Shared input-state buffer read by both fill routines. VB array bounds make indexes 0 through
    ''' 256 valid, and the routines below read no index above 54. Only the value 1 counts as on, so
    ''' 0 and any other value show as off.
    ''' </summary>
    Dim bParams(256) As Byte 'incrased from 197 to 257 with EvMon 32767

    ''' <summary>
    ''' Must run before either fill routine, since those routines index into the arrays built here.
    ''' InitializeComponent has to come first because the arrays hold the designer-created controls,
    ''' which are still Nothing before it runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Position in each list is the index the fill routines use, so reordering a list changes
        ' which byte lights which shape. For example, shp_Panel(8) is shp_Panel_8, and byte 20
        ' drives it in the three- and four-instance layouts.
        Me.shpKey = New OvalShape() {shpKey_0, shpKey_1, shpKey_2, shpKey_3, shpKey_4}
        Me.lblKey = New Label() {lblKey_0, lblKey_1, lblKey_2, lblKey_3, lblKey_4}
        Me.shpButton = New OvalShape() {shpButton_0, shpButton_1, shpButton_2, shpButton_3, shpButton_4, shpButton_5, shpButton_6, shpButton_7, shpButton_8, shpButton_9, shpButton_10}
        Me.shpCHShift = New OvalShape() {shpCHshift_0, shpCHshift_1, shpCHshift_2, shpCHshift_3, shpCHshift_4, shpCHshift_5}
        Me.lblCHButtons = New Label() {lblCHbuttons_0, lblCHbuttons_1, lblCHbuttons_2, lblCHbuttons_3, lblCHbuttons_4, lblCHbuttons_5}
        Me.shpCSMPanel = New OvalShape() {shpCSMPanel_0, shpCSMPanel_1, shpCSMPanel_2}
        Me.lblCSMPanel = New Label() {lblCSMPanel_0, lblCSMPanel_1, lblCSMPanel_2, lblCSMPanel_3}
        Me.lblSide = New Label() {lblSide_0, lblSide_1}
        Me.lblPower = New Label() {lblPower_0, lblPower_1, lblPower_2, lblPower_3, lblPower_4, lblPower_5}
        Me.shpPower = New OvalShape() {shpPower_0, shpPower_1, shpPower_2, shpPower_3, shpPower_4, shpPower_5}
        Me.lblGpos = New Label() {lblGpos_0, lblGpos_1, lblGpos_2}
        Me.shpMT = New OvalShape() {shpMT_0, shpMT_1}
        Me.shpGpos = New OvalShape() {shpGpos_0, shpGpos_1, shpGpos_2}
        Me.lblPanel = New Label() {lblPanel_0, lblPanel_1, lblPanel_2, lblPanel_3, lblPanel_4, lblPanel_5, lblPanel_6, lblPanel_7}
        Me.shp_Panel = New OvalShape() {shp_Panel_0, shp_Panel_1, shp_Panel_2, shp_Panel_3, shp_Panel_4, shp_Panel_5, shp_Panel_6, shp_Panel_7, shp_Panel_8, shp_Panel_9, shp_Panel_10, shp_Panel_11, shp_Panel_12, shp_Panel_13, shp_Panel_14, shp_Panel_15}
        FirstTime = True
    End Sub

    ''' <summary>
    ''' Maps fixed byte positions to the keypad, channel-shift, sync, button and power shapes, then
    ''' picks the panel mapping from bytInstances. Keypad shape 1 is not set in this layout, unlike
    ''' in the single layout; for example, bParams(46) = 1 lights shpKey(4).
    ''' </summary>
    Public Sub FillDualForm()
        'keypad
        If bParams(8) = 1 Then
            shpKey(0).FillStyle = FillStyle.Solid
        Else
            shpKey(0).FillStyle = FillStyle.Transparent
        End If

        If bParams(0) = 1 Then
            shpKey(2).FillStyle = FillStyle.Solid
        Else
            shpKey(2).FillStyle = FillStyle.Transparent
        End If

        If bParams(1) = 1 Then
            shpKey(3).FillStyle = FillStyle.Solid
        Else
            shpKey(3).FillStyle = FillStyle.Transparent
        End If

        If bParams(46) = 1 Then
            shpKey(4).FillStyle = FillStyle.Solid
        Else
            shpKey(4).FillStyle = FillStyle.Transparent
        End If

        'chshift

        If bParams(48) = 1 Then
            shpCHShift(0).FillStyle = FillStyle.Solid
        Else
            shpCHShift(0).FillStyle = FillStyle.Transparent
        End If

        If bParams(49) = 1 Then
            shpCHShift(1).FillStyle = FillStyle.Solid
        Else
            shpCHShift(1).FillStyle = FillStyle.Transparent
        End If

        If bParams(50) = 1 Then
            shpCHShift(2).FillStyle = FillStyle.Solid
        Else
            shpCHShift(2).FillStyle = FillStyle.Transparent
        End If

        If bParams(51) = 1 Then
            shpCHShift(3).FillStyle = FillStyle.Solid
        Else
            shpCHShift(3).FillStyle = FillStyle.Transparent
        End If

        If bParams(52) = 1 Then
            shpCHShift(4).FillStyle = FillStyle.Solid
        Else
            shpCHShift(4).FillStyle = FillStyle.Transparent
        End If

        If bParams(53) = 1 Then
            shpCHShift(5).FillStyle = FillStyle.Solid
        Else
            shpCHShift(5).FillStyle = FillStyle.Transparent
        End If

        shpCHsync.FillStyle = bParams(54)

        ' The sync indicator follows byte 54, which comes right after the six channel-shift bytes
        ' 48 to 53 that drive shpCHShift(0) to shpCHShift(5).
        If bParams(54) = 1 Then
            shpCHsync.FillStyle = FillStyle.Solid
        Else
            shpCHsync.FillStyle = FillStyle.Transparent
        End If

        'ch buttons

        For intX As Int16 = 0 To 6
            ' The loop pairs button n with byte n + 9, so bytes 9 through 15 feed buttons 0
            ' through 6; for example, intX = 3 reads bParams(12).
            If bParams(intX + 9) = 1 Then
                shpButton(intX).FillStyle = FillStyle.Solid
            Else
                shpButton(intX).FillStyle = FillStyle.Transparent
            End If
        Next

        ' Buttons 6 to 10 are then set from bytes 18, 19, 16, 17 and 15 in that order. Because
        ' this runs after the loop, byte 18 rather than byte 15 decides the final fill of button
        ' 6, and byte 15 ends up on button 10.
        If bParams(18) = 1 Then
            shpButton(6).FillStyle = FillStyle.Solid
        Else
            shpButton(6).FillStyle = FillStyle.Transparent
        End If

        If bParams(19) = 1 Then
            shpButton(7).FillStyle = FillStyle.Solid
        Else
            shpButton(7).FillStyle = FillStyle.Transparent
        End If

        If bParams(16) = 1 Then
            shpButton(8).FillStyle = FillStyle.Solid
        Else
            shpButton(8).FillStyle = FillStyle.Transparent
        End If

        If bParams(17) = 1 Then
            shpButton(9).FillStyle = FillStyle.Solid
        Else
            shpButton(9).FillStyle = FillStyle.Transparent
        End If

        If bParams(15) = 1 Then
            shpButton(10).FillStyle = FillStyle.Solid
        Else
            shpButton(10).FillStyle = FillStyle.Transparent
        End If
        'power

        For intX As Int16 = 0 To 3
            ' Power shapes 0 to 3 come from bytes 38 to 41 (intX = 2 reads byte 40). Shapes 4 and
            ' 5 below use the separate bytes 2 and 45.
            If bParams(intX + 38) = 1 Then
                shpPower(intX).FillStyle = FillStyle.Solid
            Else
                shpPower(intX).FillStyle = FillStyle.Transparent
            End If
        Next



        If bParams(2) = 1 Then
            shpPower(4).FillStyle = FillStyle.Solid
        Else
            shpPower(4).FillStyle = FillStyle.Transparent
        End If

        If bParams(45) = 1 Then
            shpPower(5).FillStyle = FillStyle.Solid
        Else
            shpPower(5).FillStyle = FillStyle.Transparent
        End If

        ' The panel mapping depends on bytInstances. For any value other than 2, 3 or 4 no panel
        ' shape is changed, and in case 2 only panels 0 to 3 are touched.
        Select Case bytInstances

            Case 2

                ' Bytes 3, 5, 4 and 6 go to panels 0, 1, 2 and 3 in that order, so bytes 4 and 5
                ' are crossed relative to panels 1 and 2.
                If bParams(3) = 1 Then
                    'GEAR
                    shp_Panel(0).FillStyle = FillStyle.Solid
                Else
                    shp_Panel(0).FillStyle = FillStyle.Transparent
                End If

                If bParams(5) = 1 Then
                    'SUPER GPOS
                    shp_Panel(1).FillStyle = FillStyle.Solid
                Else
                    shp_Panel(1).FillStyle = FillStyle.Transparent
                End If

                If bParams(4) = 1 Then
                    'GPOS
                    shp_Panel(2).FillStyle = FillStyle.Solid
                Else
                    shp_Panel(2).FillStyle = FillStyle.Transparent
                End If

                If bParams(6) = 1 Then
                    'FLAPS
                    shp_Panel(3).FillStyle = FillStyle.Solid
                Else
                    shp_Panel(3).FillStyle = FillStyle.Transparent
                End If

            Case 3, 4

                'CSM
                For intX As Int16 = 0 To 5
                    ' Panels 0 to 5 take bytes 28 to 33 (intX = 4 reads byte 32). With
                    ' bytInstances 3, panels 6, 7, 14 and 15 keep their previous fill, since only
                    ' the nested check for 4 sets them.
                    If bParams(intX + 28) = 1 Then
                        shp_Panel(intX).FillStyle = FillStyle.Solid
                    Else
                        shp_Panel(intX).FillStyle = FillStyle.Transparent
                    End If


                Next

                'LANDING GEAR INDICATORS

                If bParams(20) = 1 Then
                    shp_Panel(8).FillStyle = FillStyle.Solid
                Else
                    shp_Panel(8).FillStyle = FillStyle.Transparent
                End If

                If bParams(21) = 1 Then
                    shp_Panel(9).FillStyle = FillStyle.Solid
                Else
                    shp_Panel(9).FillStyle = FillStyle.Transparent
                End If

                If bParams(22) = 1 Then
                    shp_Panel(10).FillStyle = FillStyle.Solid
                Else
                    shp_Panel(10).FillStyle = FillStyle.Transparent
                End If

                'MASTER ALARM
                If bParams(23) = 1 Then
                    shp_Panel(11).FillStyle = FillStyle.Solid
                Else
                    shp_Panel(11).FillStyle = FillStyle.Transparent
                End If

                'LANDING GEAR HANDLE
                If bParams(24) = 1 Then
                    shp_Panel(12).FillStyle = FillStyle.Solid
                Else
                    shp_Panel(12).FillStyle = FillStyle.Transparent
                End If

                'MARKER BCN LIGHTS
                If bParams(25) = 1 Then
                    shp_Panel(13).FillStyle = FillStyle.Solid
                Else
                    shp_Panel(13).FillStyle = FillStyle.Transparent
                End If

                ' Four instances add panels 6 and 7 from bytes 34 and 35, and panels 14 and 15
                ' from bytes 26 and 27.
                If bytInstances = 4 Then
                    'MACH TRIM 1
                    If bParams(34) = 1 Then
                        shp_Panel(6).FillStyle = FillStyle.Solid
                    Else
                        shp_Panel(6).FillStyle = FillStyle.Transparent
                    End If

                    'MACH TRIM 2
                    If bParams(35) = 1 Then
                        shp_Panel(7).FillStyle = FillStyle.Solid
                    Else
                        shp_Panel(7).FillStyle = FillStyle.Transparent
                    End If

                    If bParams(26) = 1 Then
                        shp_Panel(14).FillStyle = FillStyle.Solid
                    Else
                        shp_Panel(14).FillStyle = FillStyle.Transparent
                    End If

                    If bParams(27) = 1 Then
                        shp_Panel(15).FillStyle = FillStyle.Solid
                    Else
                        shp_Panel(15).FillStyle = FillStyle.Transparent
                    End If

                End If
        End Select


    End Sub

    ''' <summary>
    ''' Drives the same shape arrays from a different byte map, with the keypad from bytes 4, 3, 0,
    ''' 1 and 21. The button-area mapping is chosen by the connected unit's customer part number
    ''' rather than by bytInstances.
    ''' </summary>
    Public Sub FillSingleForm()
        'keypad
        If bParams(4) = 1 Then
            shpKey(0).FillStyle = FillStyle.Solid
        Else
            shpKey(0).FillStyle = FillStyle.Transparent
        End If

        If bParams(3) = 1 Then
            shpKey(1).FillStyle = FillStyle.Solid
        Else
            shpKey(1).FillStyle = FillStyle.Transparent
        End If

        If bParams(0) = 1 Then
            shpKey(2).FillStyle = FillStyle.Solid
        Else
            shpKey(2).FillStyle = FillStyle.Transparent
        End If

        If bParams(1) = 1 Then
            shpKey(3).FillStyle = FillStyle.Solid
        Else
            shpKey(3).FillStyle = FillStyle.Transparent
        End If

        If bParams(21) = 1 Then
            shpKey(4).FillStyle = FillStyle.Solid
        Else
            shpKey(4).FillStyle = FillStyle.Transparent
        End If

        'power
        For intX As Integer = 13 To 16
            ' Subtracting 13 shifts bytes 13 to 16 onto power shapes 0 to 3; for example, byte 15
            ' sets shpPower(2).
            If bParams(intX) = 1 Then
                shpPower(intX - 13).FillStyle = FillStyle.Solid
            Else
                shpPower(intX - 13).FillStyle = FillStyle.Transparent
            End If
        Next

        If bParams(2) = 1 Then
            shpPower(4).FillStyle = FillStyle.Solid
        Else
            shpPower(4).FillStyle = FillStyle.Transparent
        End If

        If bParams(20) = 1 Then
            shpPower(5).FillStyle = FillStyle.Solid
        Else
            shpPower(5).FillStyle = FillStyle.Transparent
        End If

        ' Bytes 23 to 25 drive shpGpos(0) to shpGpos(2). For the first part-number case below, the
        ' same three bytes also drive shpCHShift(0) to shpCHShift(2), so each such pair shows the
        ' same state.
        For intX As Integer = 23 To 25
            If bParams(intX) = 1 Then
                shpGpos(intX - 23).FillStyle = FillStyle.Solid
            Else
                shpGpos(intX - 23).FillStyle = FillStyle.Transparent
            End If
        Next

        Dim i As Integer
        ' The part number is converted with CLng before matching, so the cases compare whole
        ' numbers. A part number not listed leaves the channel-shift, button, mach-trim and CSM
        ' shapes untouched.
        Select Case CLng(ffrmConnect.oCH_IDENT.CustPN)
            Case 5008401, 5009377

                For intX As Integer = 23 To 25
                    If bParams(intX) = 1 Then
                        shpCHShift(intX - 23).FillStyle = FillStyle.Solid
                    Else
                        shpCHShift(intX - 23).FillStyle = FillStyle.Transparent
                    End If
                Next

                ' Bytes 5 and 6 light buttons 0 and 1, then bytes 8, 9 and 7 light buttons 6, 7
                ' and 8. Buttons 2 to 5, 9 and 10 are not driven in this case.
                For intX As Integer = 5 To 6


                    If bParams(intX) = 1 Then
                        shpButton(intX - 5).FillStyle = FillStyle.Solid
                    Else
                        shpButton(intX - 5).FillStyle = FillStyle.Transparent
                    End If
                Next

                If bParams(8) = 1 Then
                    shpButton(6).FillStyle = FillStyle.Solid
                Else
                    shpButton(6).FillStyle = FillStyle.Transparent
                End If

                If bParams(9) = 1 Then
                    shpButton(7).FillStyle = FillStyle.Solid
                Else
                    shpButton(7).FillStyle = FillStyle.Transparent
                End If

                If bParams(7) = 1 Then
                    shpButton(8).FillStyle = FillStyle.Solid
                Else
                    shpButton(8).FillStyle = FillStyle.Transparent
                End If

            Case 5008402


                ' For this part number, bytes 5 and 6 feed the two mach-trim shapes instead of
                ' buttons.
                For intX As Integer = 5 To 6
                    If bParams(intX) = 1 Then
                        shpMT(intX - 5).FillStyle = FillStyle.Solid
                    Else
                        shpMT(intX - 5).FillStyle = FillStyle.Transparent
                    End If
                Next
            Case 5008403
                'CSM three push buttons
                For i = 10 To 12
                    ' Subtracting 10 maps bytes 10, 11 and 12 to CSM panel shapes 0, 1 and 2. The
                    ' mach-trim shapes in the next loop again follow bytes 5 and 6.
                    If bParams(i) = 1 Then
                        shpCSMPanel(i - 10).FillStyle = FillStyle.Solid

                    Else
                        shpCSMPanel(i - 10).FillStyle = FillStyle.Transparent

                    End If
                Next

                For i = 5 To 6
                    If bParams(i) = 1 Then
                        shpMT(i - 5).FillStyle = FillStyle.Solid
                    Else
                        shpMT(i - 5).FillStyle = FillStyle.Transparent
                    End If

                Next

        End Select


    End Sub

    ''' <summary>
    ''' Shared handler for clicks on the form and on each frame, plus the form's Move event.
    ''' Clicking any grouped area or moving the window therefore focuses this form and raises it
    ''' above other windows.
    ''' </summary>
    Private Sub frmCH_Monitor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, Me.Move, fraKey.Click, fraCH_LED.Click, fraCHButtons.Click, fraCSMPanel.Click, fraPower.Click, fraMTrim.Click, fraGearPos.Click, fraPanelButtons.Click

        Me.Focus()
        Me.BringToFront()

    End Sub
End Class
