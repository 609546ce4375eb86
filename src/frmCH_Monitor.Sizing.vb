' Keeps the monitor form alive across user closes and rescales its whole layout to the window
' size. FormClosing cancels a close while blnActive is True, clearing that flag and saving the
' window bounds under the application title; a close that arrives with blnActive False goes
' through. SizeChanged derives one scale factor by comparing the current size with a 744 by 375
' base. It builds a font from that factor and sets every frame, indicator shape and label from
' fixed base coordinates multiplied by it. The shared fntScaled field carries the current font
' from one resize to the next, and the font it replaces is disposed only after the controls have
' been switched over.
Partial Public Class frmCH_Monitor
    Inherits System.Windows.Forms.Form

    Private Sub frmCH_Monitor_FormClosing(ByVal sender As Object, _
                          ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Tag = 1 'will force close
        If blnActive = True Then   ' in mem
            blnActive = False
            ' A minimized window reports its minimized bounds rather than its normal ones, so
            ' saving them would later restore a tiny or off-screen window; in that state the
            ' previously saved values are kept.
            If Me.WindowState <> FormWindowState.Minimized Then   'save settings
                ' SaveSetting writes to the per-user Visual Basic settings store under the
                ' application title and section Settings, one string per key; whatever restores
                ' the form must read these same four keys.
                SaveSetting(My.Application.Info.Title, "Settings", "CH_monitorLeft", CStr(Me.Left))
                SaveSetting(My.Application.Info.Title, "Settings", "CH_monitorTop", CStr(Me.Top))
                SaveSetting(My.Application.Info.Title, "Settings", "CH_monitorWidth", CStr(Me.Width))
                SaveSetting(My.Application.Info.Title, "Settings", "CH_monitorHeight", CStr(Me.Height))
            End If
            ' Cancelling leaves the form open and in memory; because blnActive is now False, the
            ' next close request skips this block and is allowed.
            e.Cancel = True  'we unload when window closed
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Font currently applied to the form and labels; it is passed back into ScaledFont on each
    ''' resize and stays Nothing until the first SizeChanged.
    ''' </summary>
    Private fntScaled As Font

    Private Sub frmCH_Monitor_SizeChanged(ByVal sender As Object, _
                            ByVal e As System.EventArgs) Handles Me.SizeChanged
        Dim dFaktor1 As Double
        Dim dFaktor2 As Double
        Dim dFaktor As Double
        Dim intSch As Integer
        'Auflösung 1366 X 768 für Laptops

        dFaktor1 = Me.Width / 744 'Orginalmaß1
        dFaktor2 = Me.Height / 375  'Originalmaß2
        ' The smaller ratio wins so the scaled layout fits in both directions and keeps its
        ' proportions; e.g. a 1488 x 600 form gives 2.0 and 1.6, so dFaktor is 1.6 and the spare
        ' width stays empty on the right.
        If dFaktor1 < dFaktor2 Then
            dFaktor = dFaktor1
        Else
            dFaktor = dFaktor2
        End If

        ' Assigning the Double to an Integer rounds to the nearest whole number (halves to even):
        ' with dFaktor 1.6 the size is 19.2, giving 19.
        intSch = 12 * dFaktor
        ' A very small window would round to 0, e.g. width 30 gives 30/744 ≈ 0.04 and 12 × 0.04 ≈
        ' 0.48 → 0, and a font size must be positive.
        If intSch < 1 Then intSch = 1

        ' fntOld starts as Nothing on each resize; if ScaledFont hands back the font it replaced,
        ' that font is disposed only at the end, once the form and labels have been moved to
        ' fntScaled.
        Dim fntOld As Font = Nothing
        fntScaled = ScaledFont(fntScaled, intSch, fntOld)
        Me.Font = fntScaled

        ' Every coordinate below is a base-layout value times dFaktor, rounded on assignment; at
        ' dFaktor 1.6 a 23-unit shape becomes 37 pixels (36.8) and 163 becomes 261 (260.8).
        fraKey.Width = 163 * dFaktor
        fraKey.Height = 159 * dFaktor

        fraCH_LED.Width = 163 * dFaktor
        fraCH_LED.Height = 185 * dFaktor
        fraCH_LED.Top = 161 * dFaktor

        ' Frames fall into columns at base Left 0 (left unchanged), 170, 351 and 576, and the
        ' frames in each column are stacked by their Top values.
        fraCHButtons.Width = 175 * dFaktor
        fraCHButtons.Height = 253 * dFaktor
        fraCHButtons.Left = 170 * dFaktor

        fraCSMPanel.Width = 175 * dFaktor
        fraCSMPanel.Height = 91 * dFaktor
        fraCSMPanel.Left = 170 * dFaktor
        fraCSMPanel.Top = 255 * dFaktor

        fraPower.Width = 219 * dFaktor
        fraPower.Height = 195 * dFaktor
        fraPower.Left = 351 * dFaktor

        fraGearPos.Width = 219 * dFaktor
        fraGearPos.Height = 90 * dFaktor
        fraGearPos.Top = 197 * dFaktor
        fraGearPos.Left = 351 * dFaktor

        fraMTrim.Width = 219 * dFaktor
        fraMTrim.Height = 57 * dFaktor
        fraMTrim.Top = 289 * dFaktor
        fraMTrim.Left = 351 * dFaktor


        fraPanelButtons.Width = 151 * dFaktor
        fraPanelButtons.Height = 336 * dFaktor
        fraPanelButtons.Left = 576 * dFaktor


        'Key
        If Not shpKey Is Nothing Then
            ' The block runs only once the shpKey array has been assigned; SizeChanged can fire
            ' while the form is still being set up, and until then these controls are left
            ' untouched.
            Dim intLoop As Integer
            For intLoop = 0 To 4
                shpKey(intLoop).Left = 6 * dFaktor
                ' Rows sit 28 base units apart with 23-unit shapes, leaving a 5-unit gap; row 4 is
                ' at 5 + 112 = 117.
                shpKey(intLoop).Top = (5 + 28 * intLoop) * dFaktor
                shpKey(intLoop).Width = 23 * dFaktor
                shpKey(intLoop).Height = 23 * dFaktor
                lblKey(intLoop).Left = 36 * dFaktor
                lblKey(intLoop).Top = (5 + 28 * intLoop) * dFaktor
                lblKey(intLoop).Font = fntScaled
            Next intLoop

            'CH Buttons
            For intLoop = 0 To 2
                shpCHShift(intLoop).Left = 6 * dFaktor
                shpCHShift(intLoop).Top = (28 + intLoop * 28) * dFaktor
                shpCHShift(intLoop).Width = 23 * dFaktor
                shpCHShift(intLoop).Height = 23 * dFaktor
            Next intLoop

            ' This right-hand column mirrors the rows of the left one: intLoop 3, 4, 5 give Tops
            ' 28, 56, 84, the same as indexes 0, 1, 2.
            For intLoop = 3 To 5
                shpCHShift(intLoop).Left = 134 * dFaktor
                shpCHShift(intLoop).Top = (intLoop * 28 - 56) * dFaktor
                shpCHShift(intLoop).Width = 23 * dFaktor
                shpCHShift(intLoop).Height = 23 * dFaktor
            Next intLoop

            shpCHsync.Left = 65 * dFaktor
            shpCHsync.Top = 112 * dFaktor
            shpCHsync.Width = 23 * dFaktor
            shpCHsync.Height = 23 * dFaktor


            lblSide_0.Font = fntScaled
            lblSide_1.Font = fntScaled
            lblSide_1.Left = 111 * dFaktor

            lblFwd.Top = 28 * dFaktor
            lblFwd.Left = 60 * dFaktor
            lblFwd.Font = fntScaled
            lblNeut.Top = 56 * dFaktor
            lblNeut.Font = fntScaled
            lblNeut.Left = 56 * dFaktor
            lblRev.Top = 84 * dFaktor
            lblRev.Font = fntScaled
            lblRev.Left = 60 * dFaktor  'left

            lblSync.Left = 52 * dFaktor
            lblSync.Top = 143 * dFaktor
            lblSync.Font = fntScaled

            lblUp.Font = fntScaled
            lblUp.Left = 5 * dFaktor
            lblUp.Top = 7 * dFaktor
            lblDn.Font = fntScaled
            lblDn.Left = 118 * dFaktor
            lblDn.Top = 7 * dFaktor

            ' Even indexes 0, 2, 4, 6 form the left column at 6 and odd indexes 1, 3, 5, 7 the
            ' right one at 146, one row per pair; lblCHButtons(intLoop) sits between them on the
            ' same row.
            For intLoop = 0 To 3
                shpButton(intLoop * 2).Left = 6 * dFaktor
                shpButton(intLoop * 2).Top = (28 + 28 * intLoop) * dFaktor

                lblCHButtons(intLoop).Top = (28 + 28 * intLoop) * dFaktor
                lblCHButtons(intLoop).Left = 33 * dFaktor
                lblCHButtons(intLoop).Font = fntScaled

                shpButton(intLoop * 2).Width = 23 * dFaktor
                shpButton(intLoop * 2).Height = 23 * dFaktor

                shpButton(intLoop * 2 + 1).Left = 146 * dFaktor
                shpButton(intLoop * 2 + 1).Top = (28 + 28 * intLoop) * dFaktor
                shpButton(intLoop * 2 + 1).Width = 23 * dFaktor
                shpButton(intLoop * 2 + 1).Height = 23 * dFaktor
            Next intLoop

            shpButton_8.Left = 6 * dFaktor
            shpButton_8.Top = 182 * dFaktor

            shpButton_9.Left = 146 * dFaktor
            shpButton_9.Top = 182 * dFaktor

            shpButton_10.Left = 72 * dFaktor
            shpButton_10.Top = 218 * dFaktor

            ' Indexes 8 to 10 only get their size here; their positions come from the lines above.
            For intLoop = 8 To 10
                shpButton(intLoop).Width = 23 * dFaktor
                shpButton(intLoop).Height = 23 * dFaktor
            Next intLoop

            lblPort.Top = 162 * dFaktor
            lblPort.Font = fntScaled
            lblStbd.Top = 162 * dFaktor
            lblStbd.Font = fntScaled
            lblStbd.Left = 122 * dFaktor

            lblCHbuttons_4.Left = 58 * dFaktor
            lblCHbuttons_4.Top = 182 * dFaktor
            lblCHbuttons_4.Font = fntScaled

            shpButton_10.Left = 72 * dFaktor
            shpButton_10.Top = 218 * dFaktor

            lblCHbuttons_5.Left = 106 * dFaktor
            lblCHbuttons_5.Top = 221 * dFaktor
            lblCHbuttons_5.Font = fntScaled


            'CS Panel
            shpCSMPanel_0.Left = 6 * dFaktor
            shpCSMPanel_0.Top = 5 * dFaktor
            shpCSMPanel_1.Left = 6 * dFaktor
            shpCSMPanel_1.Top = 52 * dFaktor
            shpCSMPanel_2.Left = 146 * dFaktor
            shpCSMPanel_2.Top = 52 * dFaktor


            lblCSMPanel_0.Left = 37 * dFaktor
            lblCSMPanel_0.Top = 5 * dFaktor
            lblCSMPanel_1.Left = 37 * dFaktor
            lblCSMPanel_1.Top = 55 * dFaktor
            lblCSMPanel_2.Left = 7 * dFaktor
            lblCSMPanel_2.Top = 30 * dFaktor
            lblCSMPanel_3.Left = 151 * dFaktor
            lblCSMPanel_3.Top = 30 * dFaktor


            For intLoop = 0 To 2
                shpCSMPanel(intLoop).Width = 23 * dFaktor
                shpCSMPanel(intLoop).Height = 23 * dFaktor
                lblCSMPanel(intLoop).Font = fntScaled
            Next intLoop
            lblCSMPanel_3.Font = fntScaled

            'Power
            For intLoop = 0 To 5
                shpPower(intLoop).Width = 23 * dFaktor
                shpPower(intLoop).Height = 23 * dFaktor
                shpPower(intLoop).Left = 6 * dFaktor
                shpPower(intLoop).Top = (5 + 28 * intLoop) * dFaktor
                lblPower(intLoop).Left = 36 * dFaktor
                lblPower(intLoop).Top = (5 + 28 * intLoop) * dFaktor
                lblPower(intLoop).Font = fntScaled
            Next intLoop

            'GPOS
            For intLoop = 0 To 2
                shpGpos(intLoop).Left = 6 * dFaktor
                shpGpos(intLoop).Top = (5 + 28 * intLoop) * dFaktor
                lblGpos(intLoop).Top = (5 + 28 * intLoop) * dFaktor
                lblGpos(intLoop).Left = 36 * dFaktor
                lblGpos(intLoop).Font = fntScaled
                shpGpos(intLoop).Width = 23 * dFaktor
                shpGpos(intLoop).Height = 23 * dFaktor
            Next intLoop


            'MT_Trim
            Label1.Font = fntScaled
            Label1.Left = 76 * dFaktor
            Label1.Top = 27 * dFaktor
            Label4.Font = fntScaled
            Label4.Left = 164 * dFaktor
            Label4.Top = 3 * dFaktor
            Label5.Font = fntScaled
            Label5.Left = 6 * dFaktor
            Label5.Top = 3 * dFaktor
            ' Both trim indicators share one row at Top 24; their Left values are set individually
            ' just after.
            For intLoop = 0 To 1
                shpMT(intLoop).Width = 23 * dFaktor
                shpMT(intLoop).Height = 23 * dFaktor
                shpMT(intLoop).Top = 24 * dFaktor
            Next intLoop
            shpMT_0.Left = 6 * dFaktor
            shpMT_1.Left = 185 * dFaktor

        End If

        'Panel Buttons
        If Not shp_Panel Is Nothing Then
            ' Also guarded, the panel frame has sixteen shapes in two blocks of four rows: indexes
            ' 0–7 start at Top 28 and 8–15 at Top 200, with even indexes at Left 6 and odd ones at
            ' 119.
            Dim intLoop As Integer
            For intLoop = 0 To 15
                shp_Panel(intLoop).Width = 23 * dFaktor
                shp_Panel(intLoop).Height = 23 * dFaktor
            Next intLoop


            For intLoop = 0 To 3
                shp_Panel(intLoop * 2).Left = 6 * dFaktor
                shp_Panel(intLoop * 2).Top = (28 + 28 * intLoop) * dFaktor
                shp_Panel(intLoop * 2 + 1).Left = 119 * dFaktor
                shp_Panel(intLoop * 2 + 1).Top = (28 + 28 * intLoop) * dFaktor
                shp_Panel(intLoop * 2 + 8).Left = 6 * dFaktor
                shp_Panel(intLoop * 2 + 8).Top = (200 + 28 * intLoop) * dFaktor
                shp_Panel(intLoop * 2 + 9).Left = 119 * dFaktor
                shp_Panel(intLoop * 2 + 9).Top = (200 + 28 * intLoop) * dFaktor

                ' Labels 0–3 go with the upper block's rows and 4–7 with the lower; with intLoop
                ' 3, lblPanel(3) is at Top 112 and lblPanel(7) at 284.
                lblPanel(intLoop).Font = fntScaled
                lblPanel(intLoop).Top = (28 + 28 * intLoop) * dFaktor
                lblPanel(intLoop).Left = 50 * dFaktor
                lblPanel(intLoop + 4).Font = fntScaled
                lblPanel(intLoop + 4).Top = (200 + 28 * intLoop) * dFaktor
                lblPanel(intLoop + 4).Left = 45 * dFaktor
            Next intLoop
        End If

        ' These labels are outside both guards, so they are scaled on every resize whether or not
        ' the arrays have been assigned.
        lblStart.Font = fntScaled
        lblStop.Font = fntScaled
        lblStop.Left = 106 * dFaktor
        lblpUp.Font = fntScaled
        lblpUp.Top = 177 * dFaktor
        lblpDn.Font = fntScaled
        lblpDn.Top = 177 * dFaktor
        lblpDn.Left = 98 * dFaktor

        ' Disposal comes last so that the replaced font is no longer the current font of the form
        ' or these labels when it is released.
        If fntOld IsNot Nothing Then fntOld.Dispose()

    End Sub

End Class
