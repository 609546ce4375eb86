' Shows how long the controller's EMM temperature sat in each temperature bin, either as a column
' chart or as a text table. Poll is the public entry point: its first run calls SetupProfile to
' pick 6 or 12 bins and their labels, and later runs upload the bin counters only on every 40th
' call, unless Immediate or RapidUpdate forces a refresh. Immediate is set by the constructor, by
' a change of display mode and by a successful clear. The clear button works in two steps: its
' click only sets its Tag, and the next Poll clicks it again to run the clear. blnActive marks a
' Poll in progress so FormClosing can hold off a close, and Me.Tag = "1" marks a closed form,
' which stops Poll.
Option Explicit On

Imports System.Windows.Forms.DataVisualization.Charting

Public Class frmEMMProf
    ''' <summary>
    ''' Index 0 selects the chart view and index 1 the text view; New builds the array from the two
    ''' designer buttons.
    ''' </summary>
    Private OptDisplayMode() As RadioButton
    Private bytcount As Byte
    Private ChartAxis() As String
    Private cntl As Control
    Private i As Integer, dblTime As Double
    ''' <summary>
    ''' Holds the bin's share of run time, rounded to a whole percent when the Double result is
    ''' assigned.
    ''' </summary>
    Private percentemmtemp As Long
    Private RunTimeSeconds As Double
    ''' <summary>
    ''' Set to 6 or 12 by SetupProfile; it stays 0 for an unmatched family, and each refresh then
    ''' shows the unhandled-bins message.
    ''' </summary>
    Private intNumBins As Integer
    Private blnActive As Boolean 'If timer poll was called, this change to true
    Private FirstTime As Boolean
    Private Immediate As Boolean
    Private h As Integer 'tick counter for processor intensive upload.
    ''' <summary>
    ''' Replaced on every resize; the font it held before is disposed once all controls use the new
    ''' one.
    ''' </summary>
    Private fntScaled As System.Drawing.Font

    Public Sub Poll(Optional ByVal RapidUpdate As Boolean = False)
        Dim i As Integer
        Dim DataIn() As Byte = Nothing
        Dim blnRPMnonzero As Boolean

        If Not (Me.Tag = "1") And Not (Me.WindowState = FormWindowState.Minimized) Then
            ' SetupProfile must run before any upload because it fills ChartAxis and intNumBins.
            If FirstTime Then SetupProfile() : FirstTime = False

            For Each cntl As Control In Me.Controls
                Select Case TypeName(cntl)
                    Case "CommandButton"
                        If cntl.Tag = 1 Then DirectCast(cntl, Button).PerformClick()
                End Select
            Next
            ' Second step of the clear handshake: cmdClrProf_Click only armed Tag = 1, and
            ' clicking it here runs the clear itself.
            If cmdClrProf.Tag = 1 Then cmdClrProf.PerformClick()

            'Too much CPU load - don't check all vars all the time.
            If Immediate Or RapidUpdate Then
                'do nothing
            ElseIf txtProfile.SelectionLength > 0 Then
                ' A refresh would replace the text and lose the user's selection, so Poll returns
                ' without touching blnActive.
                Exit Sub
            Else
                ' h starts at 0, so the first throttled call uploads; calls with h = 1 to 39 skip,
                ' and the next upload comes at h = 40.
                If h Mod 40 <> 0 Then
                    h += 1
                    GoTo Exit_Poll
                Else
                    h += 1
                End If
            End If

            ' Stays True until Exit_Poll, so a close during the upload is cancelled by
            ' FormClosing.
            blnActive = True
            Immediate = False

            If Val(ffrmConnect.oPARAMS.rpm) <> 0 Then
                blnRPMnonzero = True
            Else
                blnRPMnonzero = False
            End If
            ' Clearing is offered only while the rpm parameter reads zero.
            cmdClrProf.Enabled = Not blnRPMnonzero

            If OptDisplayMode(0).Checked = True Then
                chtProfile.Visible = True
                txtProfile.Visible = False
            Else
                chtProfile.Visible = False
                txtProfile.Visible = True
            End If

            ' The warning text gets the indices of bad bins appended below and is shown only if
            ' one is found.
            RunTimeSeconds = 0 : dblTime = 0 : lblBinWarn.Visible = False : lblBinWarn.Text = "Probable data corruption in bins - "

            'Calculate Runtime
            If intNumBins = 6 Then
                RunTimeSeconds = RunTimeSecondsTotal(&H63, &H18)
            ElseIf intNumBins = 12 Then
                RunTimeSeconds = RunTimeSecondsTotal(&H63, &H20)
                RunTimeSeconds += RunTimeSecondsTotal(&H64, &H10)
            End If

            ' Example: 3725 seconds gives 1 hour, 125 \ 60 = 2 minutes and 5 seconds, shown as "1
            ' : 02 : 05".
            txtTime.Text = Format(RunTimeSeconds \ 3600, "###0") & " : " & _
                            Format((RunTimeSeconds Mod 3600) \ 60, "00") & " : " & _
                            Format(RunTimeSeconds Mod 60, "00")

            'lets gather the data
            If intNumBins = 6 Then
                DataIn = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(&H63, &H18, 0, 0, 2, 0, False)
                ' i is the last bin index of this upload: 0 to 5 for 6 bins, or 0 to 7 for 12
                ' bins, whose last four bins come from a second upload.
                i = 5
            ElseIf intNumBins = 12 Then
                DataIn = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(&H63, &H20, 0, 0, 2, 0, False)
                i = 7
            Else
                ' DataIn stays Nothing here, so the display is left unchanged.
                MsgBox("Unhandled exception - # of EMM Temp bins", MsgBoxStyle.Exclamation, "EMM Profile")
            End If

            If IsArrayAllocated(DataIn) Then
                txtProfile.Text = Nothing
                txtProfile.Text = "Temp Range Pct. Sec." & vbCrLf

                Dim EMMProfileChart As New Series("Series1")

                EMMProfileChart.ChartType = DataVisualization.Charting.SeriesChartType.Column
                EMMProfileChart.Color = Color.Blue
                EMMProfileChart.Points.Clear()
                chtProfile.ChartAreas(0).AxisX.LabelStyle.Angle = -90
                chtProfile.ChartAreas(0).AxisX.Interval = 1

                ' Each bin is four bytes, most significant first, starting at offset bytcount * 4.
                For bytcount As Integer = 0 To i
                    ' A top byte above 1 counts as corrupt: the bin is listed in the warning, and
                    ' its time is zero unless blnAllData is set, which keeps only the top byte's
                    ' low bit. Example: 05 00 01 00 gives (5 And 1) * &H1000000 + &H100 =
                    ' 16777472.
                    If DataIn(bytcount * 4) > 1 Then
                        If blnAllData = False Then
                            dblTime = 0
                        Else
                            dblTime = ((DataIn(bytcount * 4) And 1) * &H1000000) + (DataIn((bytcount * 4) + 1) * &H10000) + (DataIn((bytcount * 4) + 2) * &H100&) + DataIn((bytcount * 4) + 3)
                        End If
                        lblBinWarn.Visible = True
                        lblBinWarn.Text = lblBinWarn.Text & bytcount & ", "
                    Else
                        ' Example: bytes 00 00 0E 10 give 14 * 256 + 16 = 3600 seconds.
                        dblTime = (DataIn(bytcount * 4) * 16777216.0) + (DataIn((bytcount * 4) + 1) * &H10000) + (DataIn((bytcount * 4) + 2) * &H100&) + DataIn((bytcount * 4) + 3)
                    End If

                    ' Example: 3600 of 7200 run seconds gives 50; a zero run time shows 0 instead
                    ' of dividing by zero.
                    If RunTimeSeconds = 0 Then
                        percentemmtemp = 0
                    Else
                        percentemmtemp = CDbl(dblTime) / RunTimeSeconds * 100
                    End If

                    ' ChartAxis is filled from index 1, so bin n uses label n + 1.
                    txtProfile.Text = txtProfile.Text & padLeft(ChartAxis(bytcount + 1), 9) & " " & padLeft(Str(percentemmtemp), 4) & "%" _
                        & Str(dblTime) & vbCrLf

                    EMMProfileChart.Points.Add(percentemmtemp)
                    EMMProfileChart.Points(bytcount).AxisLabel = ChartAxis(bytcount + 1)
                    ' Colours shade from (128, 31, 25) for bin 0 to (16, 248, 200) for bin 7; the
                    ' four later bins keep the series colour.
                    EMMProfileChart.Points(bytcount).Color = Drawing.Color.FromArgb((8 - bytcount) * 16, (bytcount + 1) * 31, (bytcount + 1) * 25)
                Next bytcount

                ' The second upload holds bins 8 to 11, which is why warnings add 8 and labels use
                ' ChartAxis(9) to ChartAxis(12).
                If intNumBins = 12 Then
                    DataIn = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(&H64, &H10, 0, 0, 2, 0, False)
                    If IsArrayAllocated(DataIn) Then
                        For bytcount As Integer = 0 To 3
                            If DataIn(bytcount * 4) > 1 Then
                                If blnAllData = False Then
                                    dblTime = 0
                                Else
                                    dblTime = ((DataIn(bytcount * 4) And 1) * &H1000000) + (DataIn((bytcount * 4) + 1) * &H10000) + (DataIn((bytcount * 4) + 2) * &H100&) + DataIn((bytcount * 4) + 3)
                                End If
                                lblBinWarn.Visible = True
                                lblBinWarn.Text = lblBinWarn.Text & bytcount + 8 & ", "
                            Else
                                dblTime = (DataIn(bytcount * 4) * 16777216.0) + (DataIn((bytcount * 4) + 1) * &H10000) + (DataIn((bytcount * 4) + 2) * &H100&) + DataIn((bytcount * 4) + 3)
                            End If

                            If RunTimeSeconds = 0 Then
                                percentemmtemp = 0
                            Else
                                percentemmtemp = CDbl(dblTime) / RunTimeSeconds * 100
                            End If

                            txtProfile.Text = txtProfile.Text & padLeft(ChartAxis(bytcount + 9), 9) & " " & padLeft(Str(percentemmtemp), 4) & "%" _
                                               & Str(dblTime) & vbCrLf
                            EMMProfileChart.Points.Add(percentemmtemp)
                            EMMProfileChart.Points(bytcount + 8).AxisLabel = ChartAxis(bytcount + 9)
                        Next
                    Else
                        ' The text already lists the first eight bins, but the chart keeps its
                        ' previous series because the assignment below is skipped.
                        GoTo Exit_Poll
                    End If 'Data
                End If 'intNumBins = 12

                ' A whole new series replaces the old one, so points left from an earlier refresh
                ' never linger.
                chtProfile.Series(0) = EMMProfileChart

                txtMax.Text = ffrmConnect.oPARAMS.Temp_EMM_Max

                'Fixing the tabs:
                With txtProfile
                    ' Selecting all text applies the tab stops, at 25% and 40% of the box width,
                    ' to every line.
                    .SelectionStart = 0
                    .SelectionLength = txtProfile.TextLength
                    .SelectionTabs = New Integer() {0.25 * txtProfile.Width, 0.4 * txtProfile.Width}
                    ' Collapsing the selection matters: a selection left here would make every
                    ' later Poll return early.
                    .SelectionLength = 0
                End With
            End If 'Profile
        End If

Exit_Poll:
        ' Reached after a full refresh and after a throttled skip, so blnActive is always reset
        ' there.
        blnActive = False
    End Sub

    Private Sub SetupProfile()

        ' Any family or subfamily not listed leaves intNumBins at 0 and ChartAxis unset.
        Select Case ffrmConnect.oFam.varFamily
            Case 0, 1, 2, 4 '3XR, 5XR, 6XR, 2XR5, 6XR, 8XR
                chtProfile.Margin = New System.Windows.Forms.Padding(12, 1, 12, 1)
                ReDim ChartAxis(12)
                For i As Integer = 1 To 12
                    ' Only these families honour the Unit setting: 0 picks resource keys "_501" to
                    ' "_512", any other value the same keys with "F" added.
                    If CDbl(GetSetting(My.Application.Info.Title, "Settings", "Unit", CStr(0))) = 0 Then
                        ChartAxis(i) = My.Resources.Snipe_Diagnostics.ResourceManager.GetString("_" & CStr(500 + i))
                    Else
                        ChartAxis(i) = My.Resources.Snipe_Diagnostics.ResourceManager.GetString("_" & CStr(500 + i) & "F")
                    End If
                Next i
                intNumBins = 12
            Case 3 'OBD
                Select Case ffrmConnect.oFam.varSubFamily
                    Case 0 '12 bins F-MF7003-25AD Rev 5.0
                        chtProfile.Margin = New System.Windows.Forms.Padding(12, 1, 12, 1)
                        ReDim ChartAxis(12)
                        For i As Integer = 1 To 12
                            ChartAxis(i) = My.Resources.Snipe_Diagnostics.ResourceManager.GetString("_" & CStr(500 + i))
                        Next i
                        intNumBins = 12
                    Case 1, 2 '6XR
                        chtProfile.Margin = New System.Windows.Forms.Padding(6, 1, 6, 1)
                        ReDim ChartAxis(6)
                        For i As Integer = 1 To 6
                            ' The 6-bin layouts read their labels from keys in the 520s here and
                            ' in the 530s for family 5.
                            ChartAxis(i) = My.Resources.Snipe_Diagnostics.ResourceManager.GetString("_" & CStr(520 + i))
                        Next i
                        intNumBins = 6
                End Select
            Case 5 'Mid Range 50 CCK
                chtProfile.Margin = New System.Windows.Forms.Padding(6, 1, 6, 1)
                ReDim ChartAxis(6)
                For i As Integer = 1 To 6
                    ChartAxis(i) = My.Resources.Snipe_Diagnostics.ResourceManager.GetString("_" & CStr(530 + i))
                Next i
                intNumBins = 6
        End Select

    End Sub
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ModMain.SetFormFonts(Me)

        FirstTime = True
        ' Makes the first Poll refresh at once instead of going through the 40-call throttle.
        Immediate = True

        OptDisplayMode = {OptDisplayMode_0, OptDisplayMode_1}

        ' The clear button appears only at the service password level; the maximum-clear button is
        ' always hidden and released.
        If blnAuthLevel(ServicePasswordLevel) = True Then cmdClrProf.Visible = True
        cmdClrMax.Visible = False : cmdClrMax = Nothing

        ' If the stored value can't convert to Boolean, control jumps to L0 and the designer's
        ' default choice stays.
        On Error GoTo L0
        OptDisplayMode(0).Checked = GetSetting(My.Application.Info.Title, "Options", "DisplayMode", Str(True))
        OptDisplayMode(1).Checked = Not OptDisplayMode(0).Checked

L0:
    End Sub

    Private Sub cmdClrProf_Click(sender As System.Object, e As System.EventArgs) Handles cmdClrProf.Click
        Dim returncode As Byte

        ' The first click only arms Tag = 1; the next Poll calls PerformClick, which comes back
        ' here with Tag = 1 and runs the clear.
        If cmdClrProf.Tag <> 1 Then
            cmdClrProf.Tag = 1
        Else
            ' The GoTo jumps into the Else branch, so a device that isn't ready gets the same
            ' reset and failure message as a failed action.
            If Not Ready() Then GoTo Exit_It

            returncode = InitActionCode(98, False, True, False)

            ' Only a return code of 1 counts as success; Immediate then makes the next Poll show
            ' the cleared bins.
            If returncode = 1 Then
                cmdClrProf.Tag = 0
                Immediate = True
            Else
Exit_It:
                cmdClrProf.Tag = 0
                MsgBoxEx("Maximum value not cleared!", 2, MsgBoxStyle.Exclamation, "Clear Maximum")
            End If
        End If
    End Sub

    Private Sub OptDisplayMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptDisplayMode_0.CheckedChanged, OptDisplayMode_1.CheckedChanged
        ' The Boolean converts to -1 for True and 0 for False, and that text converts back to a
        ' Boolean when New reads it.
        Dim index As Integer = OptDisplayMode(0).Checked
        SaveSetting(My.Application.Info.Title, "Options", "DisplayMode", CStr(index))
        Immediate = True
    End Sub

    Private Sub frmEMMProf_Click(sender As System.Object, e As System.EventArgs) Handles Panel1.Click, Me.Click, Me.Move
        Me.Focus()
        Me.BringToFront()
    End Sub

    Private Sub frmEMMProf_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Me.Tag = 0 means the form hasn't closed yet; position and size are saved only when not
        ' minimized.
        If Me.Tag = 0 AndAlso Me.WindowState <> FormWindowState.Minimized Then
            SaveSetting(My.Application.Info.Title, "Settings", "EMMProfLeft", CStr(Me.Left))
            SaveSetting(My.Application.Info.Title, "Settings", "EMMProfTop", CStr(Me.Top))
            SaveSetting(My.Application.Info.Title, "Settings", "EMMProfWidth", CStr(Me.Width))
            SaveSetting(My.Application.Info.Title, "Settings", "EMMProfHeight", CStr(Me.Height))
        End If
        Me.Tag = 1

        ' A close that arrives during a Poll is cancelled once and blnActive is cleared, so the
        ' next close attempt goes through.
        If blnActive Then blnActive = False : e.Cancel = True
    End Sub

    Private Sub frmEMMProf_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged
        Dim FntWdth As Int32
        ' 647 x 372 is the reference size; the smaller of the two ratios keeps the layout within
        ' the form. Example: 970 x 372 gives WRat 1.5 and HRat 1, so Rat = 1 and the font stays
        ' 12.
        Dim WRat = Me.Width / 647 '647x372, trial and error to fit text on buttons.
        Dim HRat = Me.Height / 372
        Dim Rat As Double

        Rat = If(WRat < HRat, WRat, HRat)

        FntWdth = CInt(12 * Rat)
        If FntWdth < 1 Then FntWdth = 1

        Dim fntOld As Font = Nothing
        fntScaled = ScaledFont(fntScaled, FntWdth, fntOld)
        Me.Font = fntScaled

        chtProfile.Width = CInt(503 * Rat)
        txtProfile.Width = CInt(503 * Rat)
        chtProfile.Height = CInt(300 * Rat)
        txtProfile.Height = CInt(300 * Rat)

        ' The warning label's Top is fixed at 312 and is not scaled.
        lblBinWarn.Font = fntScaled : lblBinWarn.Top = 312

        lblTime_1.Font = fntScaled : lblTime_1.Left = 520 * Rat : lblTime_1.Top = 15 * Rat
        txtTime.Font = fntScaled : txtTime.Left = 520 * Rat : txtTime.Width = 100 * Rat : txtTime.Top = 37 * Rat
        cmdClrProf.Font = fntScaled : cmdClrProf.Width = 100 * Rat : cmdClrProf.Height = 54 * Rat : cmdClrProf.Left = 520 * Rat : cmdClrProf.Top = 70 * Rat

        Label2.Font = fntScaled : Label2.Left = 520 * Rat : Label2.Top = 134 * Rat
        txtMax.Font = fntScaled : txtMax.Left = 520 * Rat : txtMax.Top = 156 * Rat : txtMax.Width = 100 * Rat
        Panel1.Left = 520 * Rat : Panel1.Top = 255 * Rat : Panel1.Width = 100 * Rat : Panel1.Height = 73 * Rat

        Label1.Font = fntScaled
        OptDisplayMode_0.Font = fntScaled : OptDisplayMode_0.Left = 4 * Rat : OptDisplayMode_0.Top = 22 * Rat
        OptDisplayMode_1.Font = fntScaled : OptDisplayMode_1.Left = 4 * Rat : OptDisplayMode_1.Top = 51 * Rat
        If fntOld IsNot Nothing Then fntOld.Dispose()
    End Sub
End Class
