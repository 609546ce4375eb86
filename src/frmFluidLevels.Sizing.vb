' Rescales this form's controls each time the form's size changes, so the layout keeps its
' proportions. One scale factor, taken from the smaller of the width and height ratios against a
' 1255 by 532 design size, multiplies every font point size, position and dimension. Four
' side-by-side panels each carry one set of controls, reached through indexed control arrays with
' one, two, three or five entries per set. The array section is skipped while txtCapacity is
' Nothing, so the event can arrive before those arrays are filled without failing.
Imports System.Windows.Forms

Partial Public Class frmFluidLevels
    Inherits System.Windows.Forms.Form

    Private Sub frmFluidLevels_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

        ' resize the controls on this form based on the current form size
        Dim IntI As Integer
        Dim IntJ As Integer
        Dim fSmall As Double
        Dim fWid As Double
        Dim fHgt As Double

        ' Taking the smaller ratio keeps shapes unstretched. For example, an 1882 by 532 form
        ' gives fWid 1.5 and fHgt 1.0, so fSmall is 1.0 and the extra width stays empty; a 627 by
        ' 532 form gives fSmall about 0.4996.
        fWid = Width / 1255
        fHgt = Height / 532
        If fWid < fHgt Then fSmall = fWid Else fSmall = fHgt
        ' The 12-point design font is scaled and rounded by CInt, so fSmall 0.4996 gives 5.995,
        ' rounded to 6. The floor of 1 keeps a tiny form from producing 0, which a Font
        ' constructor rejects as a size.
        IntI = CInt(fSmall * 12)
        If IntI < 1 Then IntI = 1

        ' Setting the form's Font also reaches child controls that keep the inherited ambient
        ' font; the controls below are each given their own Font object explicitly.
        Font = New Drawing.Font("Tahoma", IntI)

        ' The four panels are 304 units wide, with lefts stepping by 310 to leave a 6-unit gap.
        ' Panel1's Left is not set here, and Panel4 ends at 930 + 304 = 1234 design units, inside
        ' the 1255 width.
        Panel1.Width = CInt(304 * fSmall)
        Panel1.Height = CInt(491 * fSmall)

        Panel2.Width = CInt(304 * fSmall)
        Panel2.Height = CInt(491 * fSmall)
        Panel2.Left = CInt(310 * fSmall)

        Panel3.Width = CInt(304 * fSmall)
        Panel3.Height = CInt(491 * fSmall)
        Panel3.Left = CInt(620 * fSmall)

        Panel4.Width = CInt(304 * fSmall)
        Panel4.Height = CInt(491 * fSmall)
        Panel4.Left = CInt(930 * fSmall)

        ' These four labels get only the new font; their positions are left as they are.
        Label18.Font = New Drawing.Font("Tahoma", IntI)
        Label19.Font = New Drawing.Font("Tahoma", IntI)
        Label20.Font = New Drawing.Font("Tahoma", IntI)
        Label21.Font = New Drawing.Font("Tahoma", IntI)

        ' Left and Top are relative to each label's parent, so the identical (8, 9) offset puts
        ' every label at the same spot inside whichever container holds it.
        Label1.Font = New Drawing.Font("Tahoma", IntI)
        Label1.Left = CInt(8 * fSmall)
        Label1.Top = CInt(9 * fSmall)

        Label2.Font = New Drawing.Font("Tahoma", IntI)
        Label2.Left = CInt(8 * fSmall)
        Label2.Top = CInt(9 * fSmall)

        Label3.Font = New Drawing.Font("Tahoma", IntI)
        Label3.Left = CInt(8 * fSmall)
        Label3.Top = CInt(9 * fSmall)

        Label4.Font = New Drawing.Font("Tahoma", IntI)
        Label4.Left = CInt(8 * fSmall)
        Label4.Top = CInt(9 * fSmall)

        Label5.Font = New Drawing.Font("Tahoma", IntI)
        Label5.Left = CInt(8 * fSmall)
        Label5.Top = CInt(9 * fSmall)

        Label6.Font = New Drawing.Font("Tahoma", IntI)
        Label6.Left = CInt(8 * fSmall)
        Label6.Top = CInt(9 * fSmall)

        Label8.Font = New Drawing.Font("Tahoma", IntI)
        Label8.Left = CInt(8 * fSmall)
        Label8.Top = CInt(9 * fSmall)

        Label7.Font = New Drawing.Font("Tahoma", IntI)
        Label7.Left = CInt(8 * fSmall)
        Label7.Top = CInt(9 * fSmall)

        Label10.Font = New Drawing.Font("Tahoma", IntI)
        Label10.Left = CInt(8 * fSmall)
        Label10.Top = CInt(9 * fSmall)

        Label11.Font = New Drawing.Font("Tahoma", IntI)
        Label11.Left = CInt(8 * fSmall)
        Label11.Top = CInt(9 * fSmall)

        Label13.Font = New Drawing.Font("Tahoma", IntI)
        Label13.Left = CInt(8 * fSmall)
        Label13.Top = CInt(9 * fSmall)

        Label14.Font = New Drawing.Font("Tahoma", IntI)
        Label14.Left = CInt(8 * fSmall)
        Label14.Top = CInt(9 * fSmall)

        If Not txtCapacity Is Nothing Then
            ' IntJ picks one of four sets. The two-per-set arrays use indexes 2*IntJ and 2*IntJ+1,
            ' so IntJ = 2 touches entries 4 and 5.
            For IntJ = 0 To 3
                ' The high and low alarm frames share a size and top, and sit side by side: low at
                ' 7, high at 153. Each is 140 wide, leaving a 6-unit gap.
                fraAlarmHi(IntJ).Width = CInt(140 * fSmall)
                fraAlarmHi(IntJ).Height = CInt(125 * fSmall)
                fraAlarmHi(IntJ).Left = CInt(153 * fSmall)
                fraAlarmHi(IntJ).Top = CInt(81 * fSmall)

                fraAlarmLo(IntJ).Width = CInt(140 * fSmall)
                fraAlarmLo(IntJ).Height = CInt(125 * fSmall)
                fraAlarmLo(IntJ).Left = CInt(7 * fSmall)
                fraAlarmLo(IntJ).Top = CInt(81 * fSmall)

                frmCal(IntJ).Width = CInt(199 * fSmall)
                frmCal(IntJ).Height = CInt(163 * fSmall)
                frmCal(IntJ).Left = CInt(19 * fSmall)
                frmCal(IntJ).Top = CInt(245 * fSmall)

                ' Each set's two type buttons share top 24 and sit side by side at lefts 146 and
                ' 208.
                optType(IntJ * 2).Left = CInt(146 * fSmall)
                optType(IntJ * 2 + 1).Left = CInt(208 * fSmall)
                optType(IntJ * 2).Top = CInt(24 * fSmall)
                optType(IntJ * 2 + 1).Top = CInt(24 * fSmall)

                ' In each arm pair the odd entry (top 60) sits above the even one (top 90). Their
                ' Left is set in the eight-entry loop below.
                optLoArm(IntJ * 2).Top = CInt(90 * fSmall)
                optLoArm(IntJ * 2 + 1).Top = CInt(60 * fSmall)
                optHiArm(IntJ * 2).Top = CInt(90 * fSmall)
                optHiArm(IntJ * 2 + 1).Top = CInt(60 * fSmall)

                txtCapacity(IntJ).Font = New Drawing.Font("Tahoma", IntI)
                txtCapacity(IntJ).Left = CInt(118 * fSmall)
                txtCapacity(IntJ).Top = CInt(48 * fSmall)
                txtCapacity(IntJ).Width = CInt(70 * fSmall)

                lblCapacity(IntJ).Font = New Drawing.Font("Tahoma", IntI)
                lblCapacity(IntJ).Left = CInt(44 * fSmall)
                lblCapacity(IntJ).Top = CInt(51 * fSmall)

                lbltype(IntJ).Font = New Drawing.Font("Tahoma", IntI)
                lbltype(IntJ).Left = CInt(44 * fSmall)
                lbltype(IntJ).Top = CInt(26 * fSmall)

                lblUnits(IntJ).Font = New Drawing.Font("Tahoma", IntI)
                lblUnits(IntJ).Left = CInt(194 * fSmall)
                lblUnits(IntJ).Top = CInt(51 * fSmall)

                txtLoLvl(IntJ).Font = New Drawing.Font("Tahoma", IntI)
                txtLoLvl(IntJ).Left = CInt(32 * fSmall)
                txtLoLvl(IntJ).Top = CInt(28 * fSmall)
                txtLoLvl(IntJ).Width = CInt(70 * fSmall)

                txtHiLvl(IntJ).Font = New Drawing.Font("Tahoma", IntI)
                txtHiLvl(IntJ).Left = CInt(32 * fSmall)
                txtHiLvl(IntJ).Top = CInt(28 * fSmall)
                txtHiLvl(IntJ).Width = CInt(70 * fSmall)

                lblActLvl(IntJ).Font = New Drawing.Font("Tahoma", IntI)
                lblActLvl(IntJ).Left = CInt(35 * fSmall)
                lblActLvl(IntJ).Top = CInt(215 * fSmall)

                lblPct(IntJ).Font = New Drawing.Font("Tahoma", IntI)
                lblPct(IntJ).Left = CInt(239 * fSmall)
                lblPct(IntJ).Top = CInt(215 * fSmall)

                Text1(IntJ).Font = New Drawing.Font("Tahoma", IntI)
                Text1(IntJ).Left = CInt(156 * fSmall)
                Text1(IntJ).Top = CInt(212 * fSmall)
                Text1(IntJ).Width = CInt(77 * fSmall)

                ' Save and default buttons form a bottom row of equal 140 by 68 buttons at lefts 7
                ' and 153, matching the alarm frames above.
                cmdSaveConfig(IntJ).Font = New Drawing.Font("Tahoma", IntI)
                cmdSaveConfig(IntJ).Left = CInt(7 * fSmall)
                cmdSaveConfig(IntJ).Top = CInt(414 * fSmall)
                cmdSaveConfig(IntJ).Width = CInt(140 * fSmall)
                cmdSaveConfig(IntJ).Height = CInt(68 * fSmall)

                cmdDefault(IntJ).Left = CInt(153 * fSmall)
                cmdDefault(IntJ).Top = CInt(414 * fSmall)
                cmdDefault(IntJ).Font = New Drawing.Font("Tahoma", IntI)
                cmdDefault(IntJ).Width = CInt(140 * fSmall)
                cmdDefault(IntJ).Height = CInt(68 * fSmall)

                cmdSetLevel(IntJ).Font = New Drawing.Font("Tahoma", IntI)
                cmdSetLevel(IntJ).Left = CInt(92 * fSmall)
                cmdSetLevel(IntJ).Top = CInt(123 * fSmall)
                cmdSetLevel(IntJ).Width = CInt(88 * fSmall)
                cmdSetLevel(IntJ).Height = CInt(31 * fSmall)

            Next
            ' Running over all eight entries handles both buttons of every set at once, which is
            ' why font and Left are not set in the four-set loop.
            For IntJ = 0 To 7
                optType(IntJ).Font = New Drawing.Font("Tahoma", IntI)
                optLoArm(IntJ).Font = New Drawing.Font("Tahoma", IntI)
                optLoArm(IntJ).Left = CInt(20 * fSmall)

                optHiArm(IntJ).Font = New Drawing.Font("Tahoma", IntI)
                optHiArm(IntJ).Left = CInt(20 * fSmall)
            Next

            ' optCalPts holds five buttons per set in blocks of five (set k uses 5k to 5k+4). The
            ' top is 95 - 23*IntJ, so entries run upward: offset 0 at 95, offset 4 at 3.
            For IntJ = 0 To 4
                optCalPts(IntJ).Top = CInt((95 - 23 * IntJ) * fSmall)
                optCalPts(IntJ + 5).Top = CInt((95 - 23 * IntJ) * fSmall)
                optCalPts(IntJ + 10).Top = CInt((95 - 23 * IntJ) * fSmall)
                optCalPts(IntJ + 15).Top = CInt((95 - 23 * IntJ) * fSmall)
            Next IntJ

            ' optNumPts holds three per set in blocks of three, with tops 38, 67 and 96 for
            ' offsets 0, 1 and 2.
            For IntJ = 0 To 2
                optNumPts(IntJ).Top = CInt((38 + 29 * IntJ) * fSmall)
                optNumPts(IntJ + 3).Top = CInt((38 + 29 * IntJ) * fSmall)
                optNumPts(IntJ + 6).Top = CInt((38 + 29 * IntJ) * fSmall)
                optNumPts(IntJ + 9).Top = CInt((38 + 29 * IntJ) * fSmall)
            Next IntJ
            ' These four panels get identical geometry, 75 by 119 at (11, 35), each placed
            ' relative to its own parent.
            Panel5.Width = CInt(75 * fSmall)
            Panel5.Height = CInt(119 * fSmall)
            Panel5.Left = CInt(11 * fSmall)
            Panel5.Top = CInt(35 * fSmall)

            Panel6.Width = CInt(75 * fSmall)
            Panel6.Height = CInt(119 * fSmall)
            Panel6.Left = CInt(11 * fSmall)
            Panel6.Top = CInt(35 * fSmall)

            Panel7.Width = CInt(75 * fSmall)
            Panel7.Height = CInt(119 * fSmall)
            Panel7.Left = CInt(11 * fSmall)
            Panel7.Top = CInt(35 * fSmall)

            Panel12.Width = CInt(75 * fSmall)
            Panel12.Height = CInt(119 * fSmall)
            Panel12.Left = CInt(11 * fSmall)
            Panel12.Top = CInt(35 * fSmall)

            ' The twelve optNumPts entries share one scaled Left of 92 and the current font size.
            For IntJ = 0 To 11
                optNumPts(IntJ).Font = New Drawing.Font("Tahoma", IntI)
                optNumPts(IntJ).Left = CInt(92 * fSmall)
            Next

            ' All twenty calibration-point buttons share Left 7, so only their tops, set above,
            ' tell them apart within a set.
            For IntJ = 0 To 19
                optCalPts(IntJ).Font = New Drawing.Font("Tahoma", IntI)
                optCalPts(IntJ).Left = CInt(7 * fSmall)
            Next

        End If
    End Sub

End Class
