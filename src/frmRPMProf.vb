' Shows an engine speed profile: the time logged in each speed bin, as a column chart or as a
' tab-aligned text table, with total profile time, maximum speed and a weighted revolution count.
' Poll is the entry point and is meant to be called repeatedly; a static counter throttles it so
' the bins are fetched on one call in 40, unless Immediate or RapidUpdate forces a refresh.
' SetupProfile runs once on the first allowed poll to load bin labels and set NumBins. The clear
' button, the display-mode radio buttons and form closing coordinate with Poll through
' cmdClrProf.Tag, Immediate, Me.Tag and blnActive.
Imports System.Windows.Forms.DataVisualization.Charting
Public Class frmRPMProf

    ''' <summary>
    ''' Used only while Poll runs: it is set True before the bins are read and cleared at ExitPoll,
    ''' so FormClosing can tell that a read is in progress.
    ''' </summary>
    Private bytcount As Byte
    Private OptDisplayMode() As RadioButton
    Private tooltip1 As ToolTip
    Private ChartAxis() As String
    Private cntl As Control
    Private i, NumBins As Integer
    Private dblTime As Double
    Private PercentTime As Long
    Private RunTimeSeconds, RunTimeSecondsJp As Double
    Private dblRevs As Double
    Private strBinData As String
    Private fntScaled As System.Drawing.Font


    Private blnActive As Boolean
    Private FirstTime As Boolean
    Private Immediate As Boolean


    ''' <summary>
    ''' While the user has text selected in txtProfile, a normal poll exits at once, so the
    ''' selection is not lost to a refresh.
    ''' </summary>
    Public Sub Poll(Optional ByVal RapidUpdate As Boolean = False)
        Static fg As Integer

        ' Me.Tag becomes 1 in FormClosing, which stops all further reads once closing has begun.
        If (Not Me.Tag = "1") And (Me.WindowState <> FormWindowState.Minimized) Then
            If FirstTime Then
                SetupProfile()
                FirstTime = False
            End If


            ' A clear that was requested by the first button click is carried out here, inside the
            ' polling cycle, instead of directly in the click handler.
            If cmdClrProf.Tag = 1 Then cmdClrProf.PerformClick()

            If Immediate Or RapidUpdate Then
                'OK to proceed
            Else
                'Determine whether NOT OK to proceed
                If txtProfile.SelectionLength > 0 Then Exit Sub
                ' Only when the counter is a multiple of 40 does the poll go on; e.g. counter
                ' values 0, 40 and 80 refresh and the 39 calls in between only increment it.
                If fg Mod 40 <> 0 Then
                    fg = fg + 1
                    GoTo ExitPoll
                Else
                    fg = fg + 1
                End If
            End If

            blnActive = True
            Immediate = False

            Dim blnBinZero As Boolean
            ' The clear button is enabled only while the rpm parameter evaluates to zero.
            If Val(ffrmConnect.oPARAMS.rpm) <> 0 Then blnBinZero = True Else blnBinZero = False
            cmdClrProf.Enabled = Not blnBinZero

            'Hide/Show display
            If OptDisplayMode(0).Checked Then
                chtProfile.Visible = True
                txtProfile.Visible = False
            Else
                chtProfile.Visible = False
                txtProfile.Visible = True
            End If

            '****
            'Read bins from ECM
            '****
            Dim b() As Byte
            Dim i As Integer

            RunTimeSeconds = 0
            RunTimeSecondsJp = 0
            dblTime = 0

            lblBinWarn.Visible = False
            lblBinWarn.Text = "Probable data corruption in bins - "

            lblBinWarnJp5.Visible = False
            lblBinWarnJp5.Text = "Probable data corruption in JP5 bins - "

            tooltip1.SetToolTip(txtTime, "Accumulated profile time")

            ' Total time is the sum of the stored bin records; with 16 bins both groups of 32
            ' bytes are added.
            If NumBins = 6 Then
                'Get runtime from total records
                RunTimeSeconds = RunTimeSecondsTotal(87, 24)
            ElseIf NumBins = 12 Then
                RunTimeSeconds = RunTimeSecondsTotal(87, 32)
                RunTimeSeconds = RunTimeSeconds + RunTimeSecondsTotal(88, 16)
            ElseIf NumBins = 16 Then
                RunTimeSeconds = RunTimeSecondsTotal(87, 32)
                RunTimeSeconds = RunTimeSeconds + RunTimeSecondsTotal(88, 32)
            End If
            ' Seconds are split into h : mm : ss with integer division; e.g. 3725 gives 1 : 02 :
            ' 05.
            txtTime.Text = Format(RunTimeSeconds \ 3600, "###0") & " : " & Format((RunTimeSeconds Mod 3600) \ 60, "00") & " : " & Format(RunTimeSeconds Mod 60, "00")


            If NumBins = 6 Then
                b = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(87, 24, 0, 0, 2, 0, False)
                i = 5
            Else
                ' (RPM)
                b = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(87, 32, 0, 0, 2, 0, False)
                ' i is the last bin index in the upload: 6 bins make indices 0 to 5, and otherwise
                ' 32 bytes hold 8 bins of 4 bytes, indices 0 to 7.
                i = 7
            End If
            If Not IsArrayAllocated(b) Then GoTo ExitPoll

            'Build byte array for probable data corruption warning message
            strBinData = Nothing
            strBinData = "RPM Range   Pct. Sec." & vbCrLf

            Dim series1 As New Series("Series1")
            series1.ChartType = DataVisualization.Charting.SeriesChartType.Column
            series1.Color = Color.Blue
            series1.Points.Clear()
            Me.chtProfile.ChartAreas(0).AxisX.LabelStyle.Angle = -90
            Me.chtProfile.ChartAreas(0).AxisX.Interval = 1

            ' Each bin is 4 bytes, most significant byte first; e.g. bytes 0, 0, 1, 2 decode to 1
            ' * 256 + 2 = 258 seconds.
            For x As Integer = 0 To i
                ' A leading byte above 1 flags the bin as suspect: its index is added to the
                ' warning label, and blnAllData decides whether its value is kept or shown as
                ' zero.
                If b(x * 4) > 1 Then
                    If Not blnAllData Then
                        dblTime = 0
                    Else
                        dblTime = CDbl(b(x * 4)) * &H1000000 + CDbl(b(x * 4 + 1)) * (256 * 256) + CDbl(b(x * 4 + 2)) * 256 + CDbl(b(x * 4 + 3))
                    End If
                    lblBinWarn.Visible = True
                    lblBinWarn.Text = lblBinWarn.Text & x & ", "
                Else
                    dblTime = CDbl(b(x * 4)) * &H1000000 + CDbl(b(x * 4 + 1)) * (256 * 256) + CDbl(b(x * 4 + 2)) * 256 + CDbl(b(x * 4 + 3))
                End If

                If RunTimeSeconds = 0 Then
                    PercentTime = 0
                Else
                    ' Percent is rounded to a whole number; e.g. 258 seconds of 1000 total gives
                    ' CLng(25.8) = 26, later shown as (26 / 100) in P0 format.
                    PercentTime = CLng(dblTime / RunTimeSeconds * 100)
                End If

                strBinData = strBinData & _
                            padLeft(ChartAxis(x + 1), 11) & " " & _
                            padLeft((PercentTime / 100).ToString("P0"), 3) & " " & _
                            Str(dblTime) & vbCrLf

                'Add the value to the chart.
                series1.Points.Add(New Double() {(PercentTime)})
                ' The axis label is taken from ChartAxis(x + 1) because ChartAxis is filled from
                ' index 1, leaving index 0 empty.
                series1.Points.Item(x).AxisLabel = ChartAxis(x + 1)

                ' Each bin time is weighted by a factor that starts at 4.167 and grows by 8.33 per
                ' bin; e.g. bin 2 uses 2 * 8.33 + 4.167 = 20.827.
                dblRevs = dblRevs + (dblTime * (x * 8.33 + 4.167))
            Next
            ' The second group continues the bin numbering at 8, so its points, labels and weights
            ' are offset by 8 from the first loop.
            If NumBins > 8 Then
                'JP5 bins
                If NumBins = 12 Then
                    ' A 12-bin profile reads only 16 bytes here, which is 4 more bins with indices
                    ' 0 to 3.
                    b = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(88, 16, 0, 0, 2, 0, False)
                    i = 3
                ElseIf NumBins = 16 Then
                    b = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(88, 32, 0, 0, 2, 0, False)
                    i = 7
                End If
                If Not IsArrayAllocated(b) Then GoTo ExitPoll

                For x As Integer = 0 To i
                    If b(x * 4) > 1 Then
                        If Not blnAllData Then
                            dblTime = 0
                        Else
                            dblTime = CDbl(b(x * 4)) * &H1000000 + CDbl(b(x * 4 + 1)) * (256 * 256) + CDbl(b(x * 4 + 2)) * 256 + CDbl(b(x * 4 + 3))
                        End If
                        lblBinWarnJp5.Visible = True
                        lblBinWarnJp5.Text = lblBinWarnJp5.Text & x & ", "
                    Else
                        dblTime = CDbl(b(x * 4)) * &H1000000 + CDbl(b(x * 4 + 1)) * (256 * 256) + CDbl(b(x * 4 + 2)) * 256 + CDbl(b(x * 4 + 3))
                    End If

                    If RunTimeSeconds = 0 Then
                        PercentTime = 0
                    Else
                        PercentTime = CLng(dblTime / RunTimeSeconds * 100)
                    End If

                    dblRevs = dblRevs + (dblTime * ((x + 8) * 8.33 + 4.167))

                    strBinData = strBinData & _
                                padLeft(ChartAxis(x + 9), 11) & " " & _
                                padLeft((PercentTime / 100).ToString("P0"), 3) & " " & _
                                Str(dblTime) & vbCrLf

                    'Add the value to the chart.
                    series1.Points.Add(New Double() {(PercentTime)})
                    ' Point index x + 8 assumes the first loop has added exactly 8 points, which
                    ' holds because NumBins above 8 always ran it with i = 7.
                    series1.Points.Item(x + 8).AxisLabel = ChartAxis(x + 9)

                Next
            End If
            ' The chart's series is replaced as a whole, so points from the previous poll do not
            ' pile up.
            Me.chtProfile.Series(0) = series1

            txtProfile.Text = strBinData
            txtMax.Text = ffrmConnect.oPARAMS.RPM_Max
        End If
        ' The weighted sum is scaled down by one million and shown with six decimals.
        dblRevs = dblRevs / 1000000
        txtEngineRevs.Text = Format(dblRevs, "###0.000000")


        'Indent bin data so that it is easier to read in discrete sections
        With txtProfile
            ' Selecting all the text applies the tab stops to every line; the selection is then
            ' reset to zero length so the SelectionLength check at the top of Poll does not block
            ' the next refresh.
            .SelectionStart = 0
            .SelectionLength = txtProfile.TextLength
            .SelectionTabs = New Integer() {CInt(0.25 * txtProfile.Width), CInt(0.4 * txtProfile.Width), CInt(0.67 * txtProfile.Width), CInt(0.8 * txtProfile.Width)}
            .SelectionLength = 0
        End With

ExitPoll:
        blnActive = False
    End Sub

    ''' <summary>
    ''' Fills the bin labels from resources whose keys are numbered, picking one set of 16 keys or
    ''' another by model year; only the listed families set NumBins to 16.
    ''' </summary>
    Private Sub SetupProfile()

        Select Case ffrmConnect.oFam.varFamily
            Case 0, 1, 2, 4
                For i As Integer = 1 To 16
                    If ffrmConnect.oFam.Mod_yr >= 2008 Then
                        ChartAxis(i) = My.Resources.Snipe_Diagnostics.ResourceManager.GetString("_" & 429 + i)
                    Else
                        ChartAxis(i) = My.Resources.Snipe_Diagnostics.ResourceManager.GetString("_" & 400 + i)
                    End If
                Next
                NumBins = 16
        End Select
    End Sub
    ''' <summary>
    ''' Works in two steps: the first click only sets Tag to 1, and Poll then calls PerformClick,
    ''' which takes the Else branch and sends the clear action.
    ''' </summary>
    Private Sub cmdClrProf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClrProf.Click
        If cmdClrProf.Tag <> 1 Then
            cmdClrProf.Tag = 1
        Else

            'Do the code
            If Ready() Then 'Initiate action if UI is not already performing an action
                Dim rv As Byte = InitActionCode(88, False, True, False)
                ' A return value of 1 counts as success; Immediate makes the next poll refresh at
                ' once so the cleared bins show up.
                If rv = 1 Then
                    cmdClrProf.Tag = 0
                    Immediate = True
                    Return
                End If

            End If

            'Clear tag and display error
            cmdClrProf.Tag = 0
            MsgBoxEx("RPM profile not cleared!", 2, MsgBoxStyle.Exclamation, "Clear profile")
        End If
    End Sub

    ' Toggle between chart and text
    Private Sub OptDisplayMode_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptDisplayMode_0.CheckedChanged, OptDisplayMode_1.CheckedChanged
        ' CInt of True stores -1, which CBool reads back as True in the constructor.
        SaveSetting(My.Application.Info.Title, "Options", "DisplayMode", CInt(OptDisplayMode(0).Checked))
        Immediate = True
    End Sub

    ''' <summary>
    ''' Immediate starts True so the first poll skips the 1-in-40 throttle.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        FirstTime = True
        Immediate = True

        OptDisplayMode = New RadioButton() {OptDisplayMode_0, OptDisplayMode_1}

        tooltip1 = New ToolTip()


        If blnAuthLevel(2) Then cmdClrProf.Visible = True

        cmdClrMax = Nothing
        ' If reading the saved display mode raises an error, control jumps to L0 and the remaining
        ' setup lines are skipped.
        On Error GoTo L0

        OptDisplayMode(0).Checked = CBool(GetSetting(My.Application.Info.Title, "Options", "DisplayMode", True))
        OptDisplayMode(1).Checked = Not OptDisplayMode(0).Checked

        ' Gives indices 0 to 16; SetupProfile writes indices 1 to 16.
        ReDim ChartAxis(16)

        txtTimeJP.Visible = False


        Exit Sub

L0:
    End Sub

    Private Sub frmRPMProf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Focus()
    End Sub

    Private Sub frmRPMProf_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Window position and size are saved only when the form is not minimized, so restoring
        ' never reuses minimized bounds.
        If (Me.Tag = 0) AndAlso (Me.WindowState <> FormWindowState.Minimized) Then
            SaveSetting(My.Application.Info.Title, "Settings", "RPMProfLeft", Me.Left)
            SaveSetting(My.Application.Info.Title, "Settings", "RPMProfTop", Me.Top)
            SaveSetting(My.Application.Info.Title, "Settings", "RPMProfWidth", Me.Width)
            SaveSetting(My.Application.Info.Title, "Settings", "RPMProfHeight", Me.Height)
        End If

        Me.Tag = 1
        ' If a poll is still reading, the first close request is cancelled and the flag cleared;
        ' Me.Tag = 1 already stops later polls, so a later close is not held back by this flag.
        If blnActive Then
            blnActive = Not blnActive
            e.Cancel = True
        End If
    End Sub

    ' Scale form:
    Private Sub frmRPMProf_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Dim FontSize As Integer
        Dim ScaleFactorX, ScaleFactorY, ScaleFactor As Double
        ' The layout was designed at 747 by 470; the smaller of the two ratios keeps every control
        ' inside the form, e.g. a 1494 by 705 form gives min(2, 1.5) = 1.5 and a font size of 18.
        ScaleFactorX = Me.Width / 747
        ScaleFactorY = Me.Height / 470
        If ScaleFactorX < ScaleFactorY Then
            ScaleFactor = ScaleFactorX
        Else
            ScaleFactor = ScaleFactorY
        End If
        FontSize = CInt(12 * ScaleFactor) - 0
        ' Very small forms would round the font size to 0, so it is held at a minimum of 1.
        If FontSize <= 0 Then FontSize = 1
        Dim OldFont As System.Drawing.Font = Nothing
        fntScaled = ScaledFont(fntScaled, FontSize, OldFont)
        Me.Font = fntScaled

        chtProfile.Width = CInt(576 * ScaleFactor)
        txtProfile.Width = CInt(576 * ScaleFactor) - 0
        chtProfile.Height = CInt(322 * ScaleFactor)
        txtProfile.Height = CInt(322 * ScaleFactor) - 0

        lblBinWarn.Font = fntScaled
        lblBinWarnJp5.Font = fntScaled

        lblTime_1.Font = fntScaled
        lblTime_1.Left = CInt(590 * ScaleFactor)
        txtTime.Font = fntScaled
        txtTime.Left = CInt(595 * ScaleFactor)
        txtTime.Top = CInt(21 * ScaleFactor)
        txtTime.Width = CInt(100 * ScaleFactor)

        txtTimeJP.Font = fntScaled
        txtTimeJP.Left = CInt(595 * ScaleFactor)
        txtTimeJP.Top = CInt(54 * ScaleFactor)
        txtTimeJP.Width = CInt(100 * ScaleFactor)

        cmdClrProf.Font = fntScaled
        cmdClrProf.Left = CInt(595 * ScaleFactor)
        cmdClrProf.Top = CInt(87 * ScaleFactor)
        cmdClrProf.Width = CInt(100 * ScaleFactor)
        cmdClrProf.Height = CInt(52 * ScaleFactor)

        Label2.Font = fntScaled
        Label2.Left = CInt(594 * ScaleFactor)
        Label2.Top = CInt(146 * ScaleFactor)

        txtMax.Font = fntScaled
        txtMax.Left = CInt(595 * ScaleFactor)
        txtMax.Top = CInt(168 * ScaleFactor)
        txtMax.Width = CInt(100 * ScaleFactor)

        Panel1.Left = CInt(594 * ScaleFactor)
        Panel1.Top = CInt(266 * ScaleFactor)
        Panel1.Width = CInt(118 * ScaleFactor)
        Panel1.Height = CInt(78 * ScaleFactor)
        Label3.Font = fntScaled
        OptDisplayMode_0.Font = fntScaled
        OptDisplayMode_0.Left = CInt(15 * ScaleFactor)
        OptDisplayMode_0.Top = CInt((51 - 6) * ScaleFactor)
        OptDisplayMode_1.Font = fntScaled
        OptDisplayMode_1.Left = CInt(15 * ScaleFactor)
        OptDisplayMode_1.Top = CInt((22 * 1) * ScaleFactor)

        Label1.Font = fntScaled
        Label1.Left = CInt(572 * ScaleFactor)
        Label1.Top = CInt(347 * ScaleFactor)
        Label1.Width = CInt(159 * ScaleFactor)
        Label1.Height = CInt(41 * ScaleFactor)
        txtEngineRevs.Font = fntScaled
        txtEngineRevs.Left = CInt(595 * ScaleFactor)
        txtEngineRevs.Top = CInt(391 * ScaleFactor)
        txtEngineRevs.Width = CInt(100 * ScaleFactor)
        ' The font returned in OldFont is disposed only after every control has been assigned
        ' fntScaled.
        If OldFont IsNot Nothing Then OldFont.Dispose()

    End Sub

End Class
