' Reads six per-cylinder knock time counters from the connected unit and shows them as a table or
' a column chart, each bin as a percentage of the total run time. Poll is the entry point and is
' called repeatedly; on its first run it calls SetupProfile to size the bins by family. Poll is
' throttled unless the Immediate flag is set. The clear button, the display-mode option and the
' constructor set that flag to force a refresh on the next call. The form's Tag decides whether
' closing only saves position and cancels, or lets the close proceed and stops polling.
Option Explicit On
Imports Microsoft.Win32
Imports PritaNia.TimedMsgBox
Imports PritaNia.License
Public Class frmKnockProfile
    Private bytcount As Byte
    ''' <summary>
    ''' Cylinder labels, indexed from 1, so bin i uses ChartAxis(i + 1).
    ''' </summary>
    Private ChartAxis() As String
    Private OptDisplayMode() As RadioButton
    Private cntl As Control, i As Integer
    Private dblTime As Double, lngPctTemp As Long
    Private RunTimeSeconds As Double
    Private intNumBins As Integer
    ''' <summary>
    ''' Busy flag, set while Poll is updating the display and cleared on every exit path.
    ''' </summary>
    Private blnActive As Boolean
    Private FirstTime As Boolean
    Private Immediate As Boolean
    Private RdAddress As Integer
    Const BAT As Integer = &H648

    ''' <summary>
    ''' Marks the form for an orderly close and drops the busy flag if a poll is running.
    ''' </summary>
    Private Sub Form_QueryUnload(ByVal Cancel As Integer, ByVal UnloadMode As Integer)
        Tag = 1 'Orderly termination - Don't hide

        'Semaphore
        If blnActive Then
            blnActive = False
            Cancel = 1
        End If
    End Sub

    ''' <summary>
    ''' Runs only while Tag is not "1" and the form is not minimized. Without RapidUpdate or
    ''' Immediate, only every 40th call does any work.
    ''' </summary>
    Sub Poll(Optional ByVal RapidUpdate As Boolean = False)
        Static cm As Integer
        Dim Data() As Byte, intLimit As Integer, Mode As Boolean

        If Not Tag = "1" And Not WindowState = FormWindowState.Minimized Then
            If FirstTime Then
                SetupProfile()
                FirstTime = False
            End If

            With Me
                ' A pending clear request from cmdClrProf_Click is run here, inside the polling
                ' path. Because Tag is 1, that click performs the clear instead of re-arming.
                If cmdClrProf.Tag = 1 Then cmdClrProf.PerformClick()

                If Not (Immediate Or RapidUpdate) Then
                    'Skip horizontal scrollbar freeze glitch during text selection
                    If txtProfile.SelectionLength > 0 Then Exit Sub

                    'Throttle background polling
                    If cm Mod 40 <> 0 Then
                        cm += 1
                        blnActive = False
                        Exit Sub
                    End If
                    cm = cm + 1
                End If

                'Semaphore
                blnActive = True

                Immediate = False

                ' While rpm reads nonzero, the clear button is disabled.
                If Val(ffrmConnect.oPARAMS.rpm) Then Mode = True Else Mode = False
                cmdClrProf.Enabled = Not Mode

                'Set display type
                If OptDisplayMode(0).Checked = True Then
                    chtProfile.Visible = True
                Else
                    chtProfile.Visible = False
                End If

                RunTimeSeconds = 0
                dblTime = 0
                lblBinWarn.Visible = False
                lblBinWarn.Text = "Probable data corruption in bins - "

                ' Only the six-bin layout from SetupProfile is handled, so for other families
                ' RunTimeSeconds stays 0 and Data stays unallocated.
                If intNumBins = 6 Then
                    If ffrmConnect.varEmmType = "SSR Golden Eagle" Or ffrmConnect.varEmmType = "SSR Bat" Then
                        RunTimeSeconds = KnockTimeTotal(&HEE, 24)
                    Else
                        RunTimeSeconds = KnockTimeTotal(RdAddress, 24)
                    End If
                End If

                'Only time the audit runtime once for knock profiles
                txtTime.Text = Format(RunTimeSeconds \ 3600, "###0") & " : " & Format((RunTimeSeconds Mod 3600) \ 60, "00") & " : " & Format((RunTimeSeconds Mod 60), "00")

                If intNumBins = 6 Then
                    If ffrmConnect.varEmmType = "SSR Golden Eagle" Or ffrmConnect.varEmmType = "SSR Bat" Then
                        Data = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(&HEE, 24, 0, 0, 2, 0, False)
                    End If
                    intLimit = 5
                End If

                ' Covers both unsupported unit types and a failed upload; the table and chart keep
                ' their previous contents.
                If Not IsArrayAllocated(Data) Then
                    blnActive = False
                    Exit Sub
                End If

                'Clear current screen
                txtProfile.Text = Nothing

                'set column heads
                txtProfile.Text = "Cylinder" & vbTab & "Pct." & vbTab & "Sec." & vbCrLf

                'Set up chart series and display area
                Dim chrtSeries = New System.Windows.Forms.DataVisualization.Charting.Series("Series1")
                chrtSeries.Points.Clear()
                chrtSeries.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Column
                chrtSeries.Color = Color.MediumTurquoise
                chtProfile.ChartAreas(0).AxisX.Interval = 1

                ' Each bin is four bytes, most significant first; for example 00 00 01 2C is 300
                ' seconds.
                For i As Integer = 0 To intLimit
                    ' A leading byte above 1 marks the bin as suspect and adds its index to the
                    ' warning. The time is then 0, or, when blnAllData is set, uses only the low
                    ' bit of that byte.
                    If Data(i * 4) > 1 Then
                        If Not blnAllData Then
                            dblTime = 0
                        Else
                            dblTime = (Data(i * 4) And 1) * &H1000000 + Data(i * 4 + 1) * &H10000 + Data((i * 4) + 2) * &H100& + Data((i * 4) + 3)
                        End If
                        lblBinWarn.Visible = True
                        lblBinWarn.Text = lblBinWarn.Text & i & ", "
                    Else
                        dblTime = Data(i * 4) * 16777216.0 + Data(i * 4 + 1) * &H10000 + Data((i * 4) + 2) * &H100& + Data((i * 4) + 3)
                    End If

                    If RunTimeSeconds = 0 Then
                        lngPctTemp = 0
                    Else
                        ' Assigning to a Long rounds; 300 of 3725 seconds gives 8.05, shown as 8
                        ' %.
                        lngPctTemp = dblTime / RunTimeSeconds * 100
                    End If

                    txtProfile.Text = .txtProfile.Text & ChartAxis(i + 1) & vbTab & Str(lngPctTemp) & " %" & vbTab & Str(dblTime) & vbCrLf
                    'Populate chart with calculated percentages
                    Dim xSeries() As Double = New Double(0) {lngPctTemp}
                    chrtSeries.Points.Add(xSeries)
                    'apply bin reference labels to index column
                    chrtSeries.Points(i).AxisLabel = ChartAxis(i + 1)
                Next i

                ' A new series is built on each refresh and replaces the first series, so points
                ' never pile up.
                chtProfile.Series(0) = chrtSeries

            End With
        End If

        'Semaphore
        blnActive = False
    End Sub

    Private Sub SetupProfile()
        ' Only family 2 sets up bins. Any other family leaves intNumBins at 0, and Poll then finds
        ' no data.
        Select Case ffrmConnect.oFam.varFamily
            Case 2
                ReDim ChartAxis(6)
                For i As Integer = 1 To 6
                    ChartAxis(i) = "Cyl # " & CStr(i)
                Next i
                intNumBins = 6
                'Golden Eagle/Bat
                RdAddress = BAT
        End Select
    End Sub

    Public Sub New()
        InitializeComponent()
        FirstTime = True
        ' Both flags make the first Poll set up the profile and skip the throttle.
        Immediate = True

        OptDisplayMode = {OptDisplayMode_0, OptDisplayMode_1}

        ' The clear button is shown only at authorization level 4.
        If blnAuthLevel(4) Then cmdClrProf.Visible = True
        ' If reading the saved display mode fails, the designer's option defaults stay in place.
        On Error GoTo NoSetting
        OptDisplayMode(0).Checked = GetSetting(My.Application.Info.Title, "Options", "DisplayMode", True)
        OptDisplayMode(1).Checked = Not OptDisplayMode(0).Checked

        Exit Sub

NoSetting:
    End Sub

    Private Sub cmdClrProf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClrProf.Click
        ' The first click only sets Tag to 1 to request a clear. The next Poll calls PerformClick,
        ' and with Tag at 1 the clear below runs.
        If cmdClrProf.Tag <> 1 Then
            cmdClrProf.Tag = 1
            Exit Sub
        End If

        If Ready() Then
            ' A result of 1 counts as success and forces an immediate refresh. Any other result,
            ' or Ready returning false, resets the request and shows a timed warning.
            Select Case InitActionCode(&H59, False, True, False) 'Y
                Case 1
                    cmdClrProf.Tag = 0
                    Immediate = True
                    Exit Sub
            End Select
        End If

        cmdClrProf.Tag = 0
        MsgBoxEx("Profile values not cleared!", 2, MsgBoxStyle.Exclamation, "Clear Profile")
    End Sub

    Private Sub OptDisplayMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptDisplayMode_0.CheckedChanged, OptDisplayMode_1.CheckedChanged
        Dim TempChecked As Integer
        ' Stored as -1 for chart mode and 0 for text mode; the constructor reads it back as a
        ' Boolean.
        TempChecked = CInt(OptDisplayMode(0).Checked)
        SaveSetting(My.Application.Info.Title, "Options", "DisplayMode", TempChecked)
        Immediate = True
    End Sub

    Private Sub frmKnockProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Focus()
    End Sub

    Private Sub frmKnockProfile_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A close with Tag 0 saves the window bounds unless minimized and cancels the close.
        ' Setting Tag to 1 afterwards stops Poll and lets the next close go through.
        If Me.Tag = 0 Then
            If Not WindowState = FormWindowState.Minimized Then
                SaveSetting(My.Application.Info.Title, "Settings", "KnockProfLeft", Me.Left) 'Save Screen Position
                SaveSetting(My.Application.Info.Title, "Settings", "KnockProfTop", Me.Top)
                SaveSetting(My.Application.Info.Title, "Settings", "KnockProfWidth", Me.Width) 'Save Screen Position
                SaveSetting(My.Application.Info.Title, "Settings", "KnockProfHeight", Me.Height)
            End If
            e.Cancel = True
        End If
        Me.Tag = 1
    End Sub

    Private Sub frmKnockProfile_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Dim Factorw, Factorh, Factor As Double, mRatio As Integer

        ' Scales against a 663 x 350 design size and uses the smaller factor so the layout keeps
        ' its proportions. For example, 800 x 350 gives factors 1.207 and 1.0, so Factor is 1.0
        ' and the font is 12.
        Factorw = Me.Width / 663
        Factorh = Me.Height / 350
        If Factorw < Factorh Then Factor = Factorw Else Factor = Factorh
        mRatio = CInt(12 * Factor)
        ' Very small windows would otherwise round the font size to 0.
        If mRatio < 1 Then mRatio = 1
        Me.Font = New Drawing.Font("Tahoma", mRatio)

        'Control
        txtProfile.Font = New Drawing.Font("Tahoma", mRatio)
        chtProfile.Width = CInt(503 * Factor)
        txtProfile.Width = CInt(503 * Factor)
        chtProfile.Height = CInt(282 * Factor)
        txtProfile.Height = CInt(282 * Factor)

        lblBinWarn.Font = New Drawing.Font("Tahoma", mRatio)
        lblBinWarn.Top = CInt(288 * Factor)

        Label1.Font = New Drawing.Font("Tahoma", mRatio)
        Label1.Left = CInt(523 * Factor)
        txtTime.Font = New Drawing.Font("Tahoma", mRatio)
        txtTime.Left = CInt(527 * Factor)
        txtTime.Top = CInt(22 * Factor)
        txtTime.Width = CInt(91 * Factor)
        cmdClrProf.Font = New Drawing.Font("Tahoma", mRatio)
        cmdClrProf.Left = CInt(515 * Factor)
        cmdClrProf.Top = CInt(55 * Factor)
        cmdClrProf.Width = CInt(114 * Factor)
        cmdClrProf.Height = CInt(38 * Factor)
        Panel1.Left = CInt(515 * Factor)
        Panel1.Top = CInt(202 * Factor)
        Panel1.Width = CInt(114 * Factor)
        Panel1.Height = CInt(80 * Factor)

        Label2.Font = New Drawing.Font("Tahoma", mRatio)

        OptDisplayMode_1.Font = New Drawing.Font("Tahoma", mRatio)
        OptDisplayMode_1.Left = CInt(10 * Factor)
        OptDisplayMode_1.Top = CInt(22 * Factor)
        OptDisplayMode_0.Font = New Drawing.Font("Tahoma", mRatio)
        OptDisplayMode_0.Left = CInt(10 * Factor)
        OptDisplayMode_0.Top = CInt(51 * Factor)
    End Sub
End Class
