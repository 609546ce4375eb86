' Runs a monitor window of 65 numbered read-out text boxes with matching labels, six
' combustion-mode boxes, a unit choice and an exit button. The constructor gathers the designer
' controls into index arrays and hides every box and label, so each one stays hidden until
' something sets it Visible. It also sizes a min/max table to the box count and restores the unit
' option from saved settings. Hovering over a box records its array index in tooltipIndex, which
' selects from the tooltip array built here. Resizing derives one scale factor from a fixed design
' size and repositions, resizes and re-fonts the controls by hand; closing saves the window bounds
' once and can refuse one close while blnActive is set.
Partial Public Class frmMonitor
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Regular scaled font shared by most labels and boxes. It is replaced on every resize through
    ''' ScaledFont and also becomes the form's Font.
    ''' </summary>
    Private fntScaled As System.Drawing.Font
    ''' <summary>
    ''' Bold scaled font, one point larger than fntScaled, used only for index 0 of lblMon and
    ''' txtMon.
    ''' </summary>
    Private fntScaledBold As System.Drawing.Font

    ''' <summary>
    ''' Order matters here: the arrays can only be filled after InitializeComponent has created the
    ''' designer controls, and varMinMax is sized from txtMon, so it must come after that array.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        'positions the first tooltip
        tooltipIndex = 0

        ' initializes tooltips
        tooltip = New ToolTip() {New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(),
            New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(),
            New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(),
            New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(),
            New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(),
            New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(),
            New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip(), New ToolTip()}

        ' Monitor screen labels and txtboxes
        txtMon = New TextBox() {txtMon_0, txtMon_1, txtMon_2, txtMon_3, txtMon_4, txtMon_5, txtMon_6, txtMon_7, txtMon_8, txtMon_9, txtMon_10, txtMon_11, txtMon_12, txtMon_13, txtMon_14, txtMon_15, txtMon_16, txtMon_17, txtMon_18, txtMon_19, txtMon_20, txtMon_21, txtMon_22, txtMon_23, txtMon_24, txtMon_25, txtMon_26, txtMon_27, txtMon_28, txtMon_29, txtMon_30, txtMon_31, txtMon_32, txtMon_33, txtMon_34, txtMon_35, txtMon_36, txtMon_37, txtMon_38, txtMon_39, txtMon_40, txtMon_41, txtMon_42, txtMon_43, txtMon_44, txtMon_45, txtMon_46,
            txtMon_47, txtMon_48, txtMon_49, txtMon_50, txtMon_51, txtMon_52, txtMon_53, txtMon_54, txtMon_55, txtMon_56, txtMon_57, txtMon_58, txtMon_59, txtMon_60, txtMon_61, txtMon_62, txtMon_63, txtMon_64}
        ' lblMon uses the same 0..64 indexing as txtMon, so label i belongs to box i throughout
        ' the resize code.
        lblMon = New Label() {lblMon_0, lblMon_1, lblMon_2, lblMon_3, lblMon_4, lblMon_5, lblMon_6, lblMon_7, lblMon_8, lblMon_9, lblMon_10, lblMon_11, lblMon_12, lblMon_13, lblMon_14, lblMon_15, lblMon_16, lblMon_17, lblMon_18, lblMon_19, lblMon_20, lblMon_21, lblMon_22, lblMon_23, lblMon_24, lblMon_25, lblMon_26, lblMon_27, lblMon_28, lblMon_29, lblMon_30, lblMon_31, lblMon_32, lblMon_33, lblMon_34, lblMon_35, lblMon_36, lblMon_37, lblMon_38, lblMon_39, lblMon_40, lblMon_41, lblMon_42, lblMon_43, lblMon_44, lblMon_45, lblMon_46,
            lblMon_47, lblMon_48, lblMon_49, lblMon_50, lblMon_51, lblMon_52, lblMon_53, lblMon_54, lblMon_55, lblMon_56, lblMon_57, lblMon_58, lblMon_59, lblMon_60, lblMon_61, lblMon_62, lblMon_63, lblMon_64}
        ' The combustion-mode boxes and labels share indexes 0..5, matching the loop in
        ' SizeChanged.
        txtCombMode = New TextBox() {txtCombMode_0, txtCombMode_1, txtCombMode_2, txtCombMode_3, txtCombMode_4, txtCombMode_5}
        lblCombMode = New Label() {lblCombMode_0, lblCombMode_1, lblCombMode_2, lblCombMode_3, lblCombMode_4, lblCombMode_5}
        IDENT = New cIdentity
        PARAMS = ffrmConnect.oPARAMS


        ' initiates varMinMax
        ReDim varMinMax(UBound(txtMon), 1)

        ' Because txtMon spans 0..64, varMinMax above has rows 0..64 with two columns (0 and 1),
        ' one row per box.
        Dim cnt As Integer
        ' Set all monitor boxes to dummy settings
        For cnt = LBound(txtMon) To UBound(txtMon)
            txtMon(cnt).Visible = False
        Next cnt

        For cnt = LBound(lblMon) To UBound(lblMon)
            lblMon(cnt).Visible = False
        Next cnt

        ' GetSetting reads "Unit" from the application's Settings section and falls back to "0"
        ' when nothing is saved, so a first run selects unitOpt0.
        Dim strTemp As String = GetSetting(My.Application.Info.Title, "Settings", "Unit", "0")

        ' Any stored value other than "0" selects unitOpt1. Both options are set explicitly, so
        ' neither keeps its designer state.
        If (strTemp = "0") Then
            unitOpt0.Checked = True
            unitOpt1.Checked = False
        Else
            unitOpt0.Checked = False
            unitOpt1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' One handler serves the boxes listed in Handles. It finds the sender's array position by
    ''' comparing control Names, because the event passes only the control.
    ''' </summary>
    Private Sub txtMon_MouseMove(ByVal sender As System.Windows.Forms.TextBox, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        txtMon_39.MouseMove, txtMon_0.MouseMove, txtMon_1.MouseMove, txtMon_2.MouseMove, txtMon_3.MouseMove, txtMon_4.MouseMove, _
        txtMon_29.MouseMove, txtMon_46.MouseMove, txtMon_9.MouseMove, txtMon_7.MouseMove, txtMon_8.MouseMove, txtMon_30.MouseMove, _
        txtMon_52.MouseMove, txtMon_40.MouseMove, txtMon_41.MouseMove, txtMon_42.MouseMove, txtMon_25.MouseMove, txtMon_31.MouseMove, _
        txtMon_6.MouseMove, txtMon_5.MouseMove, txtMon_11.MouseMove, txtMon_10.MouseMove, txtMon_37.MouseMove, txtMon_12.MouseMove, _
        txtMon_38.MouseMove, txtMon_16.MouseMove, txtMon_15.MouseMove, txtMon_14.MouseMove, txtMon_13.MouseMove, txtMon_17.MouseMove, _
        txtMon_49.MouseMove, txtMon_61.MouseMove, txtMon_62.MouseMove, txtMon_18.MouseMove, txtMon_48.MouseMove, txtMon_47.MouseMove, _
        txtMon_32.MouseMove, txtMon_28.MouseMove, txtMon_19.MouseMove, txtMon_24.MouseMove, txtMon_43.MouseMove, txtMon_33.MouseMove, _
        txtMon_44.MouseMove, txtMon_23.MouseMove, txtMon_50.MouseMove, txtMon_20.MouseMove, txtMon_45.MouseMove, txtMon_51.MouseMove, _
        txtMon_22.MouseMove, txtMon_53.MouseMove, txtMon_27.MouseMove, txtMon_35.MouseMove, txtMon_34.MouseMove, txtMon_36.MouseMove, _
        txtMon_21.MouseMove, txtMon_57.MouseMove, txtMon_56.MouseMove, txtMon_55.MouseMove, txtMon_54.MouseMove, txtMon_60.MouseMove, _
        txtMon_58.MouseMove, txtMon_59.MouseMove, txtMon_26.MouseMove
        Dim cnt As Integer
        Dim intIndex As Integer
        ' -1 means no match. The loop scans every entry and keeps the last match found.
        intIndex = -1
        For cnt = LBound(txtMon) To UBound(txtMon)
            If Not txtMon(cnt) Is Nothing Then
                If txtMon(cnt).Name = sender.Name Then
                    intIndex = cnt
                End If
            End If
        Next cnt
        ' tooltipIndex changes only for a box other than 33 whose first varMinMax column holds a
        ' value. Otherwise the previously hovered index stays in place. And evaluates both
        ' operands.
        If Not (intIndex = 33) And varMinMax(intIndex, 0) <> Nothing Then
            tooltipIndex = intIndex
        End If

    End Sub

    ''' <summary>
    ''' Activated here, and Click below, both send focus back to the form itself.
    ''' </summary>
    Private Sub frmMonitor_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Me.Focus()
    End Sub

    Private Sub frmMonitor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Tag acts as a one-shot flag: 0 means the window bounds have not yet been saved during
    ''' closing.
    ''' </summary>
    Private Sub frmMonitor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Tag = 0 Then ' and make sure form is visible
            ' A minimized form does not report its normal Left, Top and size, so saving them now
            ' would restore a window the user cannot use.
            If Not WindowState = FormWindowState.Minimized Then
                SaveSetting(My.Application.Info.Title, "Settings", "MonLeft", Left)
                SaveSetting(My.Application.Info.Title, "Settings", "MonTop", Top)
                SaveSetting(My.Application.Info.Title, "Settings", "MonWidth", Width)
                SaveSetting(My.Application.Info.Title, "Settings", "MonHeight", Height)
            End If
        End If
        ' After this, a later close attempt (for example, one following the cancel below) skips
        ' saving the bounds.
        Tag = 1
        ' While blnActive is set, the first close request is cancelled and the flag is cleared, so
        ' the next close request goes through.
        If blnActive Then
            blnActive = False
            e.Cancel = True
        End If
    End Sub

    Private Sub frmMonitor_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Design-time client size. Every coordinate below is a design value multiplied by the
        ' factor derived from it.
        Const oldWidth As Integer = 1242
        Const oldHeight As Integer = 538
        Dim newWidth As Double = Width / oldWidth
        Dim newHeight As Double = Height / oldHeight
        Dim scaleFactor As Double

        ' The smaller ratio wins so the layout fits both dimensions. For example, 1863x538 gives
        ' ratios 1.5 and 1.0, so the factor is 1.0 and the font stays 12; 621x538 gives 0.5 and a
        ' font of 6.
        If newWidth < newHeight Then
            scaleFactor = newWidth
        Else
            scaleFactor = newHeight
        End If

        Dim newFont As Integer
        Dim fntOld As System.Drawing.Font = Nothing
        Dim fntOldBold As System.Drawing.Font = Nothing
        newFont = CInt(12 * scaleFactor)

        ' Keeps the font size positive for very small windows. For example, width 40 gives 40/1242
        ' ≈ 0.032, and 12 times that rounds to 0, which is raised to 1.
        If newFont < 1 Then
            newFont = 1
        End If

        ' fntOld receives the font being replaced, so it can be disposed at the end once every
        ' control below uses the new one.
        fntScaled = ScaledFont(fntScaled, newFont, fntOld)
        Font = fntScaled
        ' Monitor screen labels and txtboxes

        ' when form is minimized the monitor screen variables are not instantiated
        ' we skip the rest of this sub
        ' On this early exit the old font is not disposed, as controls may still hold it.
        If lblMon Is Nothing Then Exit Sub
        ' Built only after the early exit, so the bold font is not rebuilt while the monitor
        ' arrays are missing.
        fntScaledBold = ScaledFont(fntScaledBold, newFont + 1, fntOldBold, FontStyle.Bold)

        ' Loops start at 1 because index 0 gets the bold font right after.
        For i As Integer = 1 To UBound(lblMon)
            lblMon(i).Font = fntScaled
        Next
        lblMon(0).Font = fntScaledBold

        For j As Integer = 1 To UBound(txtMon)
            txtMon(j).Font = fntScaled
        Next
        txtMon(0).Font = fntScaledBold


        ' scales monitor screen labels and text boxes
        ' Core Pressures Frame labels
        lblMon(39).Top = CInt(4 * scaleFactor)
        ' The core-pressure labels get only Top (and Left for 40..42), and their boxes get only
        ' Left and Width, so those boxes keep their designer Top.
        txtMon(39).Left = CInt(scaleFactor * 113)
        txtMon(39).Width = CInt(scaleFactor * 105)

        lblMon(40).Top = CInt(4 * scaleFactor)
        lblMon(40).Left = CInt(scaleFactor * 232)
        txtMon(40).Left = CInt(scaleFactor * 339)
        txtMon(40).Width = CInt(scaleFactor * 105)

        lblMon(41).Top = CInt(4 * scaleFactor)
        lblMon(41).Left = CInt(scaleFactor * 458)
        txtMon(41).Left = CInt(scaleFactor * 553)
        txtMon(41).Width = CInt(scaleFactor * 101)

        lblMon(42).Top = CInt(4 * scaleFactor)
        lblMon(42).Left = CInt(scaleFactor * 648)
        txtMon(42).Left = CInt(scaleFactor * 762)
        txtMon(42).Width = CInt(scaleFactor * 105)

        ' Variable sensors frame labels and txtboxes
        lblMon(0).Top = scaleFactor * 37
        ' Rows are 33 design units apart. The Double products are rounded when assigned to the
        ' integer Top, with halves going to even: at 1.5 the row at 103 becomes 154.5, stored as
        ' 154.
        lblMon(1).Top = scaleFactor * 70
        lblMon(2).Top = scaleFactor * 103
        lblMon(3).Top = scaleFactor * 136
        lblMon(4).Top = scaleFactor * 169
        lblMon(29).Top = scaleFactor * 202
        lblMon(46).Top = scaleFactor * 235
        lblMon(9).Top = scaleFactor * 268
        lblMon(7).Top = scaleFactor * 301
        lblMon(8).Top = scaleFactor * 334
        lblMon(30).Top = scaleFactor * 367
        lblMon(52).Top = scaleFactor * 400
        lblMon(61).Top = scaleFactor * 433

        ' Each call passes a box index, a column value and a row value in design units, plus the
        ' factor. The row values are the label Tops above minus 4, so each box lines up with its
        ' label.
        scaleTextBox(0, 150, 33, scaleFactor)
        scaleTextBox(1, 150, 66, scaleFactor)
        scaleTextBox(2, 150, 99, scaleFactor)
        scaleTextBox(3, 150, 132, scaleFactor)
        scaleTextBox(4, 150, 165, scaleFactor)
        scaleTextBox(29, 150, 198, scaleFactor)
        scaleTextBox(46, 150, 231, scaleFactor)
        scaleTextBox(9, 150, 264, scaleFactor)
        scaleTextBox(7, 150, 297, scaleFactor)
        scaleTextBox(8, 150, 330, scaleFactor)
        scaleTextBox(30, 150, 363, scaleFactor)
        scaleTextBox(52, 150, 396, scaleFactor)
        scaleTextBox(61, 150, 429, scaleFactor)


        ' Unit labels sit at column 216, each on the Top of the row it annotates (boxes 3, 4, 29,
        ' 46 and 9).
        LblMon_3_Unit.Top = scaleFactor * 136
        LblMon_3_Unit.Left = scaleFactor * 216
        LblMon_3_Unit.Font = fntScaled
        LblMon_4_Unit.Top = scaleFactor * 169
        LblMon_4_Unit.Left = scaleFactor * 216
        LblMon_4_Unit.Font = fntScaled
        LblMon_29_Unit.Top = scaleFactor * 202
        LblMon_29_Unit.Left = scaleFactor * 216
        LblMon_29_Unit.Font = fntScaled
        LblMon_46_Unit.Top = scaleFactor * 235
        LblMon_46_Unit.Left = scaleFactor * 216
        LblMon_46_Unit.Font = fntScaled
        LblMon_9_Unit.Top = scaleFactor * 267
        LblMon_9_Unit.Left = scaleFactor * 216
        LblMon_9_Unit.Font = fntScaled

        ' The unit caption and both unit options scale with the grid, so the saved choice stays
        ' visible at any size.
        Unitlbl.Font = fntScaled
        Unitlbl.Top = scaleFactor * 372
        Unitlbl.Left = scaleFactor * 646

        unitOpt0.Font = fntScaled
        unitOpt0.Top = scaleFactor * 370
        unitOpt0.Left = scaleFactor * 703

        unitOpt1.Font = fntScaled
        unitOpt1.Top = scaleFactor * 370
        unitOpt1.Left = scaleFactor * 778


        ' Inlet Frame labels and txtboxes
        lblMon(25).Top = scaleFactor * 38
        ' The inlet labels form a second column at 268 with the same 33-unit row spacing as the
        ' left column.
        lblMon(25).Left = scaleFactor * 268
        lblMon(6).Top = scaleFactor * 71
        lblMon(6).Left = scaleFactor * 268
        lblMon(5).Top = scaleFactor * 104
        lblMon(5).Left = scaleFactor * 268
        lblMon(49).Top = scaleFactor * 137
        lblMon(49).Left = scaleFactor * 268
        lblMon(31).Top = scaleFactor * 170
        lblMon(31).Left = scaleFactor * 268
        lblMon(18).Top = scaleFactor * 203
        lblMon(18).Left = scaleFactor * 268
        lblMon(32).Top = scaleFactor * 236
        lblMon(32).Left = scaleFactor * 268
        lblMon(26).Top = scaleFactor * 269
        lblMon(26).Left = scaleFactor * 268
        lblMon(48).Top = scaleFactor * 302
        lblMon(48).Left = scaleFactor * 268
        lblMon(47).Top = scaleFactor * 335
        lblMon(47).Left = scaleFactor * 268
        lblMon(28).Top = scaleFactor * 368
        lblMon(28).Left = scaleFactor * 268
        lblMon(62).Top = scaleFactor * 401
        lblMon(62).Left = scaleFactor * 268
        lblMon(63).Top = scaleFactor * 434
        lblMon(63).Left = scaleFactor * 268

        ' Box 64 and its label sit outside the inlet column, on that column's last row.
        lblMon(64).Left = scaleFactor * 579
        lblMon(64).Top = scaleFactor * 432

        scaleTextBox(25, 418, 34, scaleFactor)
        scaleTextBox(6, 418, 67, scaleFactor)
        scaleTextBox(5, 418, 100, scaleFactor)
        scaleTextBox(49, 418, 133, scaleFactor)
        scaleTextBox(31, 418, 166, scaleFactor)
        scaleTextBox(18, 418, 199, scaleFactor)
        scaleTextBox(32, 418, 232, scaleFactor)
        scaleTextBox(26, 418, 265, scaleFactor)
        scaleTextBox(48, 418, 298, scaleFactor)
        scaleTextBox(47, 418, 331, scaleFactor)
        scaleTextBox(28, 418, 364, scaleFactor)
        scaleTextBox(62, 418, 397, scaleFactor)
        scaleTextBox(63, 418, 430, scaleFactor)

        scaleTextBox(64, 694, 429, scaleFactor)
        ' Set after scaleTextBox, so this width replaces whatever that call gave box 64.
        txtMon_64.Width = CInt(198 * scaleFactor)


        ' The inlet unit labels sit at column 484, on the rows of boxes 6, 5, 32 and 63.
        LblMon_6_Unit.Top = scaleFactor * 71
        LblMon_6_Unit.Left = scaleFactor * 484
        LblMon_6_Unit.Font = fntScaled
        LblMon_5_Unit.Top = scaleFactor * 103
        LblMon_5_Unit.Left = scaleFactor * 484
        LblMon_5_Unit.Font = fntScaled
        LblMon_32_Unit.Top = scaleFactor * 236
        LblMon_32_Unit.Left = scaleFactor * 484
        LblMon_32_Unit.Font = fntScaled
        LblMon_63_Unit.Top = scaleFactor * 434
        LblMon_63_Unit.Left = scaleFactor * 484
        LblMon_63_Unit.Font = fntScaled

        ' Exit button
        KillBTN.Font = fntScaled
        ' The exit button's size and position all scale, so it stays the same share of the window.
        KillBTN.Width = CInt(95 * scaleFactor)
        KillBTN.Height = CInt(60 * scaleFactor)
        KillBTN.Left = CInt(852 * scaleFactor)
        KillBTN.Top = CInt(339 * scaleFactor)

        ' PID parameters
        Panel1.Left = CInt(536 * scaleFactor)
        ' Panel1 holds the PID parameters, and its bounds scale like everything else. The label
        ' rows inside start near 35 and step by about 33.
        Panel1.Top = CInt(34 * scaleFactor)
        Panel1.Height = CInt(299 * scaleFactor)
        Panel1.Width = CInt(410 * scaleFactor)
        lblMon(19).Top = CInt(35 * scaleFactor)
        lblMon(24).Top = CInt(70 * scaleFactor)
        lblMon(23).Top = CInt(105 * scaleFactor)
        lblMon(20).Top = CInt(136 * scaleFactor)
        lblMon(22).Top = CInt(169 * scaleFactor)
        lblMon(27).Top = CInt(203 * scaleFactor)
        lblMon(21).Top = CInt(235 * scaleFactor)
        lblMon(34).Top = CInt(268 * scaleFactor)
        ' Box 33 gets only Width and Left, with no scaleTextBox call, so its Top stays at the
        ' designer value. It is also the box the hover handler ignores.
        txtMon(33).Width = CInt(125 * scaleFactor)
        txtMon(33).Left = CInt(160 * scaleFactor)

        scaleTextBox(19, 160, 34, scaleFactor)
        scaleTextBox(24, 160, 67, scaleFactor)
        scaleTextBox(23, 160, 100, scaleFactor)
        scaleTextBox(20, 160, 133, scaleFactor)
        scaleTextBox(22, 160, 166, scaleFactor)
        scaleTextBox(27, 160, 199, scaleFactor)
        scaleTextBox(21, 160, 232, scaleFactor)
        scaleTextBox(34, 160, 265, scaleFactor)
        ' A second box column at 226 shares the rows of the first; its labels follow at 295.
        scaleTextBox(43, 226, 34, scaleFactor)
        scaleTextBox(44, 226, 67, scaleFactor)
        scaleTextBox(45, 226, 100, scaleFactor)
        scaleTextBox(50, 226, 133, scaleFactor)
        scaleTextBox(51, 226, 166, scaleFactor)
        scaleTextBox(53, 226, 199, scaleFactor)
        scaleTextBox(36, 226, 232, scaleFactor)
        scaleTextBox(35, 226, 265, scaleFactor)

        lblMon(43).Top = CInt(40 * scaleFactor)
        lblMon(43).Left = CInt(295 * scaleFactor)
        lblMon(44).Top = CInt(70 * scaleFactor)
        lblMon(44).Left = CInt(295 * scaleFactor)
        lblMon(45).Top = CInt(103 * scaleFactor)
        lblMon(45).Left = CInt(295 * scaleFactor)
        lblMon(50).Top = CInt(136 * scaleFactor)
        lblMon(50).Left = CInt(295 * scaleFactor)
        lblMon(51).Top = CInt(169 * scaleFactor)
        lblMon(51).Left = CInt(295 * scaleFactor)
        lblMon(53).Top = CInt(203 * scaleFactor)
        lblMon(53).Left = CInt(295 * scaleFactor)
        lblMon(36).Top = CInt(236 * scaleFactor)
        lblMon(36).Left = CInt(295 * scaleFactor)
        lblMon(35).Top = CInt(268 * scaleFactor)
        lblMon(35).Left = CInt(295 * scaleFactor)

        ' Setting up panel2 and its members
        Panel2.Left = CInt(952 * scaleFactor)
        ' Panel2's Top is not set, so only its Left and size follow the scale.
        Panel2.Width = CInt(272 * scaleFactor)
        Panel2.Height = CInt(452 * scaleFactor)
        CombustionModeLbl.Font = fntScaled
        CombustionModeLbl.Left = scaleFactor * 7
        CombustionModeLbl.Top = scaleFactor * 17
        lblCombMode_0.Left = scaleFactor * 7
        lblCombMode_1.Left = scaleFactor * 39
        lblCombMode_2.Left = scaleFactor * 71
        lblCombMode_3.Left = scaleFactor * 103
        lblCombMode_4.Left = scaleFactor * 135
        lblCombMode_5.Left = scaleFactor * 167
        ' The six mode columns are 32 units apart. Labels sit at 7+32i and boxes at 11+32i, 4
        ' units further right; for i=5 these are 167 and 171.
        For i As Integer = 0 To 5
            lblCombMode(i).Top = CInt(64 * scaleFactor)
            lblCombMode(i).Font = fntScaled
            txtCombMode(i).Top = CInt(87 * scaleFactor)
            txtCombMode(i).Font = fntScaled
            txtCombMode(i).Width = CInt(20 * scaleFactor)
        Next
        txtCombMode_0.Left = scaleFactor * 11
        txtCombMode_1.Left = scaleFactor * 43
        txtCombMode_2.Left = scaleFactor * 75
        txtCombMode_3.Left = scaleFactor * 107
        txtCombMode_4.Left = scaleFactor * 139
        txtCombMode_5.Left = scaleFactor * 171
        ' Unconventional and Transient
        lblMon(37).Top = scaleFactor * 127
        lblMon(37).Left = scaleFactor * 106

        lblMon(10).Top = scaleFactor * 159
        lblMon(11).Top = scaleFactor * 192
        lblMon(12).Top = scaleFactor * 225
        lblMon(38).Top = scaleFactor * 259

        lblMon(14).Top = scaleFactor * 292
        lblMon(15).Top = scaleFactor * 325
        lblMon(16).Top = scaleFactor * 358
        lblMon(17).Top = scaleFactor * 390
        lblMon(13).Top = scaleFactor * 423

        ' Boxes 37 and 38 reuse the rows of boxes 12 and 16 in a second column at 200.
        scaleTextBox(10, 134, 156, scaleFactor)
        scaleTextBox(11, 134, 189, scaleFactor)
        scaleTextBox(12, 134, 222, scaleFactor)
        scaleTextBox(37, 200, 222, scaleFactor)
        scaleTextBox(14, 134, 289, scaleFactor)
        scaleTextBox(15, 134, 322, scaleFactor)
        scaleTextBox(16, 134, 355, scaleFactor)
        scaleTextBox(38, 200, 355, scaleFactor)
        scaleTextBox(17, 134, 387, scaleFactor)
        scaleTextBox(13, 134, 420, scaleFactor)

        ' setting up fraDinputs
        fraDinputs.Left = scaleFactor * 4
        ' The digital-inputs frame spans 1220 of the 1242 design width, across the bottom of the
        ' form.
        fraDinputs.Top = scaleFactor * 462
        fraDinputs.Width = scaleFactor * 1220
        fraDinputs.Height = scaleFactor * 35

        ' adjust positions of fraDinputs members
        scaleTextBox(54, 92, 0, scaleFactor)
        ' Inside the frame, boxes use row 0. Labels and boxes alternate left to right in pairs of
        ' roughly 90 units each.
        lblMon(56).Left = CInt(174 * scaleFactor)
        scaleTextBox(56, 266, 0, scaleFactor)
        lblMon(55).Left = CInt(337 * scaleFactor)
        scaleTextBox(55, 429, 0, scaleFactor)
        lblMon(57).Left = CInt(511 * scaleFactor)
        scaleTextBox(57, 603, 0, scaleFactor)
        lblMon(59).Left = CInt(674 * scaleFactor)
        scaleTextBox(59, 771, 0, scaleFactor)
        ' Only labels 58 and 60 get a Top here; the other frame labels keep their designer Top.
        lblMon(58).Top = CInt(6 * scaleFactor)
        lblMon(58).Left = CInt(842 * scaleFactor)
        scaleTextBox(58, 939, 0, scaleFactor)
        lblMon(60).Top = CInt(6 * scaleFactor)
        lblMon(60).Left = CInt(1010 * scaleFactor)
        scaleTextBox(60, 1102, 0, scaleFactor)
        ' The old fonts are disposed last, once no control assigned above still refers to them.
        If fntOld IsNot Nothing Then fntOld.Dispose()
        If fntOldBold IsNot Nothing Then fntOldBold.Dispose()

    End Sub


End Class
