' Reads an engine temperature profile (seconds and percent of run time per temperature range) from
' the device behind ffrmConnect and shows it as a column chart or a text table, with total run
' time and maximum temperatures. Poll is called repeatedly from outside. It refreshes on every
' 40th call, or at once when Immediate or RapidUpdate is set, uploading 32 bytes for the first 8
' bins and then 16 bytes for bins 9 to 12, with a second starboard set for family 2. Event
' handlers never touch the device directly: they set Immediate or a button Tag, and Poll acts on
' it during its next call. blnActive marks a refresh in progress so that FormClosing can hold off
' a close once.
Imports System.Windows.Forms.DataVisualization.Charting
Public Class frmEngProfile
    Private bytcount As Byte
    Private ChartAxis() As String
    ''' <summary>
    ''' Holds 8 bins of 4 bytes each (32 bytes) from the first upload. The bins 9 to 12 upload then
    ''' overwrites bytes 0 to 15.
    ''' </summary>
    Private bytProfilePort(31) As Byte
    ''' <summary>
    ''' Starboard counterpart of bytProfilePort, filled only for family 2.
    ''' </summary>
    Private bytProfileStbd(31) As Byte
    Private cntl As Control
    Private i As Integer
    ''' <summary>
    ''' Seconds decoded for the bin currently being processed, reused by every loop below.
    ''' </summary>
    Private dblTimePort As Double
    Private dblTimeStbd As Double
    ''' <summary>
    ''' Long, so a fractional percent is rounded when it is assigned.
    ''' </summary>
    Private PercentEngineTempPort As Long
    Private PercentEngineTempStbd As Long
    Private RunTimeSeconds As Double
    Private RunTimeSecondsStbd As Double
    ''' <summary>
    ''' Set to 12 for families 0, 1, 2 and 4. It picks which blocks make up the run time and whether
    ''' bins 9 to 12 are read.
    ''' </summary>
    Private intNumBins As Integer
    ''' <summary>
    ''' True from the start of a refresh until PollDone. FormClosing checks it.
    ''' </summary>
    Private blnActive As Boolean
    ''' <summary>
    ''' Forces the next Poll to refresh without waiting for the 40-call countdown. The constructor,
    ''' a display mode change and a successful clear set it.
    ''' </summary>
    Private Immediate As Boolean
    ''' <summary>
    ''' Index 0 selects the chart and index 1 the text table.
    ''' </summary>
    Private OptDisplayMode() As RadioButton
    Private fntScaled As System.Drawing.Font
    Sub Poll(Optional ByVal RapidUpdate As Boolean = False)
        Dim blnEngRunning As Boolean
        Dim bytResp() As Byte
        Dim ff As Form
        Dim n As Integer
        Dim s As String
        Dim PointCount As Integer
        Dim varFamily As Object
        Dim seriesPort As DataVisualization.Charting.Series
        Dim seriesStbd As DataVisualization.Charting.Series
        ' Static, so it survives between calls and counts them for throttling.
        Static Stati As Integer


        ' Tag "1" is set by FormClosing while unloading. A minimized window skips the device reads
        ' entirely.
        If Not (Me.Tag = "1") And Not (WindowState = FormWindowState.Minimized) Then
            ff = Me
            For Each cntl As Control In ff.Controls
                s = TypeName(cntl)
                If s = "CommandButton" Then
                    If cntl.Tag = 1 Then
                        CType(cntl, Button).PerformClick()
                    End If
                End If
            Next cntl
            ' The first click on cmdClrProf only sets its Tag to 1. The clear itself runs here,
            ' inside the poll cycle, when the second PerformClick finds Tag 1.
            If (cmdClrProf.Tag = 1) Then cmdClrProf.PerformClick()
            If Not (Immediate Or RapidUpdate) Then
                ' While the user has text selected in the table, throttled refreshes are skipped
                ' so that rewriting Text does not drop the selection. Stati is not advanced in
                ' that case.
                If (txtProfile.SelectionLength > 0) Then Exit Sub
                ' Stati 0 refreshes and becomes 1, and calls with Stati 1 to 39 skip. The call
                ' with Stati 40 refreshes again, so one call in 40. Immediate refreshes do not
                ' advance the counter.
                If (Stati Mod 40) = 0 Then 'update every 10 sec. unless immediate
                    Stati += 1
                Else
                    Stati += 1
                    GoTo PollDone
                End If
            End If
            blnActive = True
            ' Cleared so that later calls go back to the throttled schedule.
            Immediate = False

            ' Any nonzero rpm value counts as running. Clearing the profile is disabled while the
            ' engine runs.
            If Val(ffrmConnect.oPARAMS.rpm) Then
                blnEngRunning = True
            Else
                blnEngRunning = False
            End If

            cmdClrProf.Enabled = Not blnEngRunning

            If (OptDisplayMode(0).Checked) Then 'run chart
                chtProf.Visible = True
                txtProfile.Visible = False
            Else
                chtProf.Visible = False
                txtProfile.Visible = True
            End If
            ' Each warning label is reset to its base text here, and the loops below append
            ' suspect bin numbers to it.
            RunTimeSeconds = 0
            lblBinWarnPort.Visible = False
            lblBinWarnPort.Text = "Probable data corruption in port bins - "
            lblBinWarnStbd.Visible = False
            lblBinWarnStbd.Text = "Probable data corruption in stbd bins - "
            varFamily = ffrmConnect.oFam.varFamily
            ' ChartAxis is indexed 1 to 12, and index 0 is never filled. Labels come from resource
            ' keys "_501" to "_512", with an "F" suffix when the Unit setting is nonzero; for
            ' example, n = 3 gives "_503" or "_503F".
            If ((varFamily = 0) OrElse (varFamily = 1) OrElse (varFamily = 2) OrElse (varFamily = 4)) Then
                ReDim ChartAxis(12) 'Eng Profile Bins 1-12
                For n = 1 To 12 Step 1
                    If GetSetting(My.Application.Info.Title, "Settings", "Unit", 0) = 0 Then
                        ChartAxis(n) = My.Resources.Snipe_Diagnostics.ResourceManager.GetString("_" & (500 + n))
                    Else
                        ChartAxis(n) = My.Resources.Snipe_Diagnostics.ResourceManager.GetString("_" & (500 + n) & "F")
                    End If
                Next n
                intNumBins = 12
                ' PointCount 7 means the first upload covers bins 0 to 7, which is (7 + 1) * 4 =
                ' 32 bytes and exactly fills bytProfilePort.
                PointCount = 7
            End If
            ' Run time comes from RunTimeSecondsTotal on the same blocks and lengths as the
            ' uploads below: 97 with 32 bytes, plus 98 with 16 bytes for 12 bins.
            If (intNumBins = 6) Then
                RunTimeSeconds = RunTimeSecondsTotal(97, 24)
            ElseIf (intNumBins = 12) Then
                RunTimeSeconds = RunTimeSecondsTotal(97, 32)
                RunTimeSeconds = RunTimeSeconds + RunTimeSecondsTotal(98, 16)
            End If
            txtProfile.Text = "Temp Range  Pct." & vbTab & "Sec." & vbCrLf

            ' Family 2 replaces the single-column header with port and starboard columns, and sums
            ' its own starboard run time from blocks 197 and 198.
            If ffrmConnect.oFam.varFamily = 2 Then
                txtProfile.Text = "            PORT         STARBOARD" & vbCrLf & _
                                  "Temp Range  Pct. Sec.     Pct. Sec." & vbCrLf
                RunTimeSecondsStbd = RunTimeSecondsTotal(197, 32)
                RunTimeSecondsStbd = RunTimeSecondsStbd + RunTimeSecondsTotal(198, 16)
            End If
            ' Example: 3725 seconds gives 3725 \ 3600 = 1, then (3725 Mod 3600) \ 60 = 2, then
            ' 3725 Mod 60 = 5, displayed as "1 : 02 : 05".
            txtTime.Text = Format(CLng(RunTimeSeconds) \ 3600, "###0") & " : " & Format(CLng(RunTimeSeconds Mod 3600) \ 60, "00") & " : " & Format(RunTimeSeconds Mod 60, "00")
            bytResp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(97, (PointCount + 1) * 4, 0, 0, 2, 0, False)
            ' On a failed upload Poll jumps to PollDone, so the table keeps only the header just
            ' written and the chart keeps its previous series.
            If Not IsArrayAllocated(bytResp) Then GoTo PollDone
            For n = 0 To (PointCount + 1) * 4 - 1 Step 1
                bytProfilePort(n) = bytResp(n)

            Next n
            ' A new Series is built on every refresh and assigned into the chart below, so points
            ' never pile up across polls.
            seriesPort = New DataVisualization.Charting.Series("Port")
            With seriesPort 'chart data
                .ChartType = DataVisualization.Charting.SeriesChartType.Column
                .Color = Color.Red
                .Points.Clear()
            End With
            seriesStbd = New DataVisualization.Charting.Series("Stbd")
            With seriesStbd 'chart data
                .ChartType = DataVisualization.Charting.SeriesChartType.Column
                .Color = Color.Green
                .Points.Clear()
            End With

            If ffrmConnect.oFam.varFamily = 2 Then 'read corresponding stbd values
                bytResp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(197, (PointCount + 1) * 4, 0, 0, 2, 0, False)
                If Not IsArrayAllocated(bytResp) Then GoTo PollDone
                For n = 0 To (PointCount + 1) * 4 - 1 Step 1
                    bytProfileStbd(n) = bytResp(n)
                Next n
                For n = 0 To PointCount Step 1


                    'PORT
                    If bytProfilePort(n * 4) > 1 Then
                        If Not blnAllData Then
                            dblTimePort = 0
                        Else
                            dblTimePort = CDbl(bytProfilePort(n * 4) * 16777216.0 + _
                                                bytProfilePort(n * 4 + 1) * 65536 + _
                                                bytProfilePort(n * 4 + 2) * 256L + _
                                                bytProfilePort(n * 4 + 3))
                        End If
                        lblBinWarnPort.Visible = True
                        lblBinWarnPort.Text = lblBinWarnPort.Text & n & ", "
                    Else
                        dblTimePort = CDbl(bytProfilePort(n * 4) * 16777216.0 + _
                                            bytProfilePort(n * 4 + 1) * 65536 + _
                                            bytProfilePort(n * 4 + 2) * 256L + _
                                            bytProfilePort(n * 4 + 3))
                    End If
                    If RunTimeSeconds = 0 Then
                        PercentEngineTempPort = 0
                    Else
                        ' Example: 3600 seconds of a 14400-second run gives 3600 / 14400 * 100 =
                        ' 25 percent. A zero run time shows 0 instead of dividing by zero.
                        PercentEngineTempPort = CLng((dblTimePort / RunTimeSeconds) * 100) 'percent
                    End If

                    'STARBOARD
                    If bytProfileStbd(n * 4) > 1 Then
                        If Not blnAllData Then
                            dblTimeStbd = 0
                        Else
                            dblTimeStbd = CDbl(bytProfileStbd(n * 4) * 16777216.0 + _
                                                bytProfileStbd(n * 4 + 1) * 65536 + _
                                                bytProfileStbd(n * 4 + 2) * 256L + _
                                                bytProfileStbd(n * 4 + 3))
                        End If
                        lblBinWarnStbd.Visible = True
                        lblBinWarnStbd.Text = lblBinWarnStbd.Text & n & ", "
                    Else
                        dblTimeStbd = CDbl(bytProfileStbd(n * 4) * 16777216.0 + _
                                            bytProfileStbd(n * 4 + 1) * 65536 + _
                                            bytProfileStbd(n * 4 + 2) * 256L + _
                                            bytProfileStbd(n * 4 + 3))
                    End If
                    If (RunTimeSecondsStbd = 0) Then
                        PercentEngineTempStbd = 0
                    Else
                        ' The Double result is converted to Long on assignment, so it is rounded
                        ' just as CLng rounds the port value.
                        PercentEngineTempStbd = dblTimeStbd / RunTimeSecondsStbd * 100 'percent
                    End If

                    ' Each row holds the range label, then the port percent and seconds, then the
                    ' starboard percent and seconds.
                    txtProfile.Text = txtProfile.Text & _
                            padLeft(ChartAxis(n + 1), 11) & " " & _
                            padLeft(Str(PercentEngineTempPort).Trim, 3) & "% " & _
                            padLeft(Str(dblTimePort).Trim, 8) & " " & _
                            padLeft(PercentEngineTempStbd, 3) & "% " & _
                            Str(dblTimeStbd).Trim & vbCrLf
                    ' The series start empty, so Points(n) is the point just added.
                    seriesPort.Points.Add(PercentEngineTempPort)
                    seriesPort.Points(n).AxisLabel = ChartAxis(n + 1)
                    seriesStbd.Points.Add(PercentEngineTempStbd)
                    seriesStbd.Points(n).AxisLabel = ChartAxis(n + 1)
                Next n
                ' Assigning by index replaces the chart's existing series objects.
                chtProf.Series(0) = seriesPort
                chtProf.Series(1) = seriesStbd
            Else 'single channel
                ' Single-channel families hide the legend and disable the second series.
                chtProf.Legends(0).Enabled = False
                For n = 0 To PointCount Step 1
                    If bytProfilePort(n * 4) > 1 Then
                        If Not blnAllData Then
                            dblTimePort = 0
                        Else
                            dblTimePort = CDbl(bytProfilePort(n * 4) * 16777216.0 + _
                                                bytProfilePort(n * 4 + 1) * 65536 + _
                                                bytProfilePort(n * 4 + 2) * 256L + _
                                                bytProfilePort(n * 4 + 3))
                        End If
                        lblBinWarnPort.Visible = True
                        lblBinWarnPort.Text = lblBinWarnPort.Text & n & ", "
                    Else
                        dblTimePort = CDbl(bytProfilePort(n * 4) * 16777216.0 + _
                                            bytProfilePort(n * 4 + 1) * 65536 + _
                                            bytProfilePort(n * 4 + 2) * 256L + _
                                            bytProfilePort(n * 4 + 3))
                    End If
                    If (RunTimeSeconds = 0) Then
                        PercentEngineTempPort = 0
                    Else
                        PercentEngineTempPort = (dblTimePort / RunTimeSeconds) * 100 'percent
                    End If
                    txtProfile.Text = txtProfile.Text & _
                            padLeft(ChartAxis(n + 1), 11) & _
                            padLeft(Str(PercentEngineTempPort), 4) & "% " & _
                            Str(dblTimePort) & vbCrLf
                    seriesPort.Points.Add(PercentEngineTempPort)
                    seriesPort.Points(n).AxisLabel = ChartAxis(n + 1)
                Next n
                chtProf.Series(0) = seriesPort
                chtProf.Series(1).Enabled = False
            End If
            ' The second upload holds 4 more bins. In warnings they are numbered n + 8 (8 to 11)
            ' and in the chart they are point indexes n + 8; their labels are ChartAxis(n + 9),
            ' which is labels 9 to 12.
            If (intNumBins = 12) Then
                bytResp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(98, 16, 0, 0, 2, 0, False)
                If Not IsArrayAllocated(bytResp) Then GoTo PollDone
                For n = 0 To 15 Step 1
                    ' Overwrites bytes 0 to 15. Bins 0 to 7 have already been shown, so their
                    ' bytes are no longer needed.
                    bytProfilePort(n) = bytResp(n)
                Next n

                If ffrmConnect.oFam.varFamily = 2 Then 'read corresponding stbd values
                    bytResp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(198, 16, 0, 0, 2, 0, False)
                    If Not IsArrayAllocated(bytResp) Then GoTo PollDone
                    For n = 0 To 15 Step 1
                        bytProfileStbd(n) = bytResp(n)
                    Next n
                    For n = 0 To 3 Step 1
                        'PORT
                        If bytProfilePort(n * 4) > 1 Then
                            If Not blnAllData Then
                                dblTimePort = 0
                            Else
                                dblTimePort = CDbl(bytProfilePort(n * 4) * 16777216.0 + _
                                                    bytProfilePort(n * 4 + 1) * 65536 + _
                                                    bytProfilePort(n * 4 + 2) * 256L + _
                                                    bytProfilePort(n * 4 + 3))
                            End If
                            lblBinWarnPort.Visible = True
                            lblBinWarnPort.Text = lblBinWarnPort.Text & CInt(n + 8) & ", "
                        Else
                            dblTimePort = CDbl(bytProfilePort(n * 4) * 16777216.0 + _
                                                bytProfilePort(n * 4 + 1) * 65536 + _
                                                bytProfilePort(n * 4 + 2) * 256L + _
                                                bytProfilePort(n * 4 + 3))
                        End If
                        If RunTimeSeconds = 0 Then
                            PercentEngineTempPort = 0
                        Else
                            PercentEngineTempPort = dblTimePort / RunTimeSeconds * 100 'percent
                        End If

                        'STARBOARD
                        If bytProfileStbd(n * 4) > 1 Then
                            If Not blnAllData Then
                                dblTimeStbd = 0
                            Else
                                dblTimeStbd = CDbl(bytProfileStbd(n * 4) * 16777216.0 + _
                                                    bytProfileStbd(n * 4 + 1) * 65536 + _
                                                    bytProfileStbd(n * 4 + 2) * 256L + _
                                                    bytProfileStbd(n * 4 + 3))
                            End If
                            lblBinWarnStbd.Visible = True
                            lblBinWarnStbd.Text = lblBinWarnStbd.Text & CInt(n + 8) & ", "
                        Else
                            dblTimeStbd = CDbl(bytProfileStbd(n * 4) * 16777216.0 + _
                                                bytProfileStbd(n * 4 + 1) * 65536 + _
                                                bytProfileStbd(n * 4 + 2) * 256L + _
                                                bytProfileStbd(n * 4 + 3))
                        End If
                        If (RunTimeSecondsStbd = 0) Then
                            PercentEngineTempStbd = 0
                        Else
                            PercentEngineTempStbd = dblTimeStbd / RunTimeSecondsStbd * 100 'percent
                        End If

                        txtProfile.Text = txtProfile.Text & _
                                padLeft(ChartAxis(n + 9), 11) & " " & _
                                padLeft(Str(PercentEngineTempPort).Trim, 3) & "% " & _
                                padLeft(Str(dblTimePort).Trim, 8) & " " & _
                                padLeft(PercentEngineTempStbd, 3) & "% " & _
                                Str(dblTimeStbd).Trim & vbCrLf
                        seriesPort.Points.Add(PercentEngineTempPort)
                        ' Index n + 8 is valid because the first loop already added points 0 to 7.
                        seriesPort.Points(n + 8).AxisLabel = ChartAxis(n + 9)
                        seriesStbd.Points.Add(PercentEngineTempStbd)
                        seriesStbd.Points(n + 8).AxisLabel = ChartAxis(n + 9)
                        chtProf.Series(0) = seriesPort
                        chtProf.Series(1) = seriesStbd
                    Next n
                Else 'single channel
                    For n = 0 To 3 Step 1
                        If bytProfilePort(n * 4) > 1 Then
                            If Not blnAllData Then
                                dblTimePort = 0
                            Else
                                dblTimePort = CDbl(bytProfilePort(n * 4) * 16777216.0 + _
                                                    bytProfilePort(n * 4 + 1) * 65536 + _
                                                    bytProfilePort(n * 4 + 2) * 256L + _
                                                    bytProfilePort(n * 4 + 3))
                            End If
                            lblBinWarnPort.Visible = True
                            lblBinWarnPort.Text = lblBinWarnPort.Text & CInt(n + 8) & ", "
                        Else
                            dblTimePort = CDbl(bytProfilePort(n * 4) * 16777216.0 + _
                                                bytProfilePort(n * 4 + 1) * 65536 + _
                                                bytProfilePort(n * 4 + 2) * 256L + _
                                                bytProfilePort(n * 4 + 3))
                        End If
                        If (RunTimeSeconds = 0) Then
                            PercentEngineTempPort = 0
                        Else
                            PercentEngineTempPort = dblTimePort / RunTimeSeconds * 100 'percent
                        End If
                        ' These four rows are tab-separated rather than padded. They rely on the
                        ' tab stops set after the refresh.
                        txtProfile.Text = txtProfile.Text & _
                                ChartAxis(n + 9) & vbTab & Str(PercentEngineTempPort) & " %" & vbTab & Str(dblTimePort) & vbCrLf
                        seriesPort.Points.Add(PercentEngineTempPort)
                        seriesPort.Points(n + 8).AxisLabel = ChartAxis(n + 9)
                    Next n
                    chtProf.Series(0) = seriesPort
                    chtProf.Series(1).Enabled = False
                End If
            End If
            ' The starboard maximum and the port and starboard labels are made visible only for
            ' family 2.
            txtMaxPort.Text = ffrmConnect.oPARAMS.Temp_Port_Max
            If ffrmConnect.oFam.varFamily = 2 Then
                txtMaxStbd.Visible = True
                lblPort.Visible = True
                lblStbd.Visible = True
                txtMaxStbd.Text = ffrmConnect.oPARAMS.Temp_Stbd_Max
            End If
        End If


        ' Tab stops apply to the selected text, so all of the text is selected, stops are set at
        ' 20, 30, 60 and 70 percent of the width, and the selection is then cleared. For example,
        ' a width of 472 gives stops near 94, 142, 283 and 330. This block is reached even when
        ' the refresh was skipped at the top, but not after a jump to PollDone.
        With txtProfile
            .SelectionStart = 0
            .SelectionLength = txtProfile.TextLength
            .SelectionTabs = {txtProfile.Width * 0.2, txtProfile.Width * 0.3, txtProfile.Width * 0.6, txtProfile.Width * 0.7}
            .SelectionLength = 0
        End With

PollDone:
        ' Every jump on a failed upload lands here, so blnActive is cleared on those paths too.
        blnActive = False
    End Sub

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        With chtProf
            ' The vertical labels and an interval of 1 make every bin get its own axis label.
            .ChartAreas(0).AxisX.LabelStyle.Angle = -90
            .ChartAreas(0).AxisX.Interval = 1

        End With
        ' Wraps the two designer radio buttons so the code can address them by index.
        OptDisplayMode = New RadioButton() {OptDisplayMode_0, OptDisplayMode_1}

        ' The stored value is CInt of a Boolean (-1 or 0), which converts back to a Boolean here.
        ' With no stored value, the chart is the default.
        OptDisplayMode(0).Checked = GetSetting(My.Application.Info.Title, "Options", "DisplayMode", True)
        OptDisplayMode(1).Checked = Not (OptDisplayMode(0).Checked)
        ' The clear button appears only when blnAuthLevel(2) is true.
        If blnAuthLevel(2) Then cmdClrProf.Visible = True
        cmdClrMax.Visible = False
        cmdClrMax = Nothing
        ' Makes the first Poll after construction refresh at once instead of waiting for the
        ' countdown.
        Immediate = True

    End Sub

    ''' <summary>
    ''' Runs in two steps. A user click only sets Tag to 1, and Poll's PerformClick re-enters with
    ''' Tag 1 to do the clear. InitActionCode on block 97 returning 1 counts as success, which
    ''' resets Tag and requests an immediate refresh. Every other path also resets Tag, so the clear
    ''' is not retried on each poll.
    ''' </summary>
    Private Sub cmdClrProf_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdClrProf.Click
        Dim DoIt As Byte

        If cmdClrProf.Tag <> 1 Then
            cmdClrProf.Tag = 1
            Exit Sub
        End If
        If Ready() Then 'protect against adding useless qpobs
            DoIt = InitActionCode(97, False, True, False)
            If DoIt = 1 Then
                cmdClrProf.Tag = 0
                Immediate = True
                Exit Sub
            End If
        End If
        cmdClrProf.Tag = 0
        MsgBoxEx("Maximum value not cleared!", 2, MsgBoxStyle.Exclamation, "Clear Maximum")
    End Sub

    ''' <summary>
    ''' Both buttons share this handler, so one switch fires it twice, once for the button unchecked
    ''' and once for the button checked. It saves the mode and asks Poll for an immediate redraw.
    ''' </summary>
    Private Sub OptDisplayMode_1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles OptDisplayMode_0.CheckedChanged, _
                OptDisplayMode_1.CheckedChanged

        SaveSetting(My.Application.Info.Title, "Options", "DisplayMode", CInt(OptDisplayMode(0).Checked))
        Immediate = True
    End Sub

    ''' <summary>
    ''' A click or move on the form or its panel raises it above other windows.
    ''' </summary>
    Private Sub frmEngProfile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click, MyBase.Move, Panel1.Click
        Me.Focus()
        Me.BringToFront()
    End Sub

    Private Sub frmEngProfile_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The position and size are saved only on a normal close of a window that is not
        ' minimized.
        If Me.Tag = 0 Then
            If WindowState <> FormWindowState.Minimized Then
                SaveSetting(My.Application.Info.Title, "Settings", "ENGProfLeft", Me.Left)
                SaveSetting(My.Application.Info.Title, "Settings", "ENGProfTop", Me.Top)
                SaveSetting(My.Application.Info.Title, "Settings", "ENGProfWidth", Me.Width)
                SaveSetting(My.Application.Info.Title, "Settings", "ENGProfHeight", Me.Height)
            End If
        End If
        ' Setting Tag to 1 stops Poll from reading. If a refresh is marked active, this close is
        ' cancelled once and blnActive cleared, so the next close attempt goes through.
        Me.Tag = 1 'unloading
        If blnActive Then blnActive = False : e.Cancel = True
    End Sub

    Private Sub frmEngProfile_SizeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.SizeChanged
        Dim wid As Double
        Dim hgt As Double
        Dim scalefactor As Double
        Dim nupoint As Integer
        Dim oldFont As System.Drawing.Font
        ' The scale factor is the smaller of width / 659 and height / 346, so the layout keeps its
        ' proportions. For example, 988 by 346 gives 1.5 and 1.0, so 1.0 is used and the font is
        ' 12 points.
        wid = Me.Width / 659
        hgt = Me.Height / 346
        If wid < hgt Then scalefactor = wid Else scalefactor = hgt
        ' Assigning to an Integer rounds the size, so 12 * 0.9 = 10.8 becomes 11. The size is held
        ' at 1 point or more.
        nupoint = 12 * scalefactor
        If nupoint < 1 Then nupoint = 1
        fntScaled = ScaledFont(fntScaled, nupoint, oldFont)
        Me.Font = fntScaled

        ' Every size and position below is a design-time coordinate multiplied by the same factor.
        chtProf.Width = 472 * scalefactor
        txtProfile.Width = 472 * scalefactor

        chtProf.Height = 267 * scalefactor
        txtProfile.Height = 267 * scalefactor


        lblBinWarnPort.Font = fntScaled
        lblBinWarnPort.Top = 270 * scalefactor

        lblBinWarnStbd.Font = fntScaled
        lblBinWarnStbd.Top = 289 * scalefactor

        Label1.Font = fntScaled
        Label1.Left = 493 * scalefactor

        txtTime.Font = fntScaled
        txtTime.Left = 497 * scalefactor
        txtTime.Top = 22 * scalefactor
        txtTime.Width = 100 * scalefactor

        cmdClrProf.Font = fntScaled
        cmdClrProf.Left = 490 * scalefactor
        cmdClrProf.Top = 55 * scalefactor
        cmdClrProf.Width = 114 * scalefactor
        cmdClrProf.Height = 30 * scalefactor

        lblPort.Font = fntScaled
        lblPort.Left = 480 * scalefactor
        lblPort.Top = 88 * scalefactor

        txtMaxPort.Font = fntScaled
        txtMaxPort.Left = 527 * scalefactor
        txtMaxPort.Top = 85 * scalefactor
        txtMaxPort.Width = 78 * scalefactor

        lblStbd.Font = fntScaled
        lblStbd.Left = 480 * scalefactor
        lblStbd.Top = 121 * scalefactor

        txtMaxStbd.Font = fntScaled
        txtMaxStbd.Left = 527 * scalefactor
        txtMaxStbd.Top = 118 * scalefactor
        txtMaxStbd.Width = 78 * scalefactor

        Panel1.Left = 486 * scalefactor
        Panel1.Top = 203 * scalefactor
        Panel1.Width = 113 * scalefactor
        Panel1.Height = 82 * scalefactor
        Label2.Font = fntScaled
        OptDisplayMode_0.Font = fntScaled
        OptDisplayMode_0.Left = 10 * scalefactor
        OptDisplayMode_0.Top = 22 * scalefactor
        OptDisplayMode_1.Font = fntScaled
        OptDisplayMode_1.Left = 10 * scalefactor
        OptDisplayMode_1.Top = 51 * scalefactor
        ' The previous font is disposed only after every control has been switched to the new
        ' font.
        If oldFont IsNot Nothing Then oldFont.Dispose()
    End Sub

End Class
