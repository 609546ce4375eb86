Public Class frmEngHistry

    'Flags
    Private blnActive As Boolean 'controlled reentry
    Private FirstTime As Boolean 'Only put in default values the first time so we can live with changes while diag app is open

    'Variables
    Private RawHistory() As Object
    ''' <summary>
    ''' Indexed (field, record). Field 5 is RPM and field 0 is low oil, the reverse of the grid
    ''' column order.
    ''' </summary>
    Private RepackedHistory(,) As Object '6 specified fields
    Private SortedBinHistory() As Object
    Private fntScaled As System.Drawing.Font 'font created on resize

    Private Sub ReadHistory_V()

        ' 480 bytes hold 120 records of 4 bytes each, matching the upload length below.
        ReDim RawHistory(0 To 479)
        Dim varInitStatus As Byte = modCode.InitActionCode(244, False, True, False)
        If varInitStatus = 1 Then 'if device was able to be initialized send the command

            ' The 480 here is the byte count that RawHistory and the copy loop expect.
            Dim ba() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(256, 480, 0, 0, 2, 16, False)

            If IsArrayAllocated(ba) Then

                For varInt As Integer = 479 To 0 Step -1
                    RawHistory(varInt) = ba(varInt)
                Next varInt
                Exit Sub 'exit if the command was successful
            End If

        End If
        TimedMsgBox.MsgBoxEx(My.Resources.Snipe_Diagnostics._2008, 1, MsgBoxStyle.Exclamation, "Engine History") 'diag error message
        blnActive = False
        Me.Close()

    End Sub
    Private Sub MakeBinary()
        'Sort the four 8 bit bytes into complete 32 bit 'words'
        ReDim SortedBinHistory(0 To 119)
        For intInt As Integer = 0 To 119
            ' Byte 4*n becomes the most significant 8 characters of word n. Repack_V's character
            ' positions depend on each Bin piece being exactly 8 characters. Example: bytes
            ' 1,0,0,0 give "00000001" followed by 24 zeros.
            SortedBinHistory(intInt) = Bin(CLng(RawHistory(intInt * 4)), 8) & Bin(CLng(RawHistory(intInt * 4 + 1)), 8) & Bin(CLng(RawHistory(intInt * 4 + 2)), 8) & Bin(CLng(RawHistory(intInt * 4 + 3)), 8)
        Next intInt
        ' Raw bytes are dropped after packing, so MakeBinary can only run again after a new
        ' ReadHistory_V.
        RawHistory = Nothing
    End Sub
    Private Sub Repack_V()
        'split information to 'bit fields' for easy handling
        ReDim RepackedHistory(0 To 5, 0 To 119)
        For intInt As Integer = 0 To 119
            Select Case SortedBinHistory(intInt)
                ' An all-ones word marks an empty record, and all six fields stay Nothing so its
                ' grid row is blank.
                Case "11111111111111111111111111111111" 'Old coding style. Keep for backward compatibility
                    For intBitfieldPos As Integer = 0 To 5
                        RepackedHistory(intBitfieldPos, intInt) = Nothing
                    Next intBitfieldPos
                Case Else
                    ' Each 32-character word is read most significant bit first. Chars 1-6 hold
                    ' RPM in hundreds (0-6300), 7-13 throttle, 14-20 temperature, 21-25 voltage
                    ' offset by 30 (30-61), 26-31 knock flags and char 32 low oil. Example: a
                    ' leading "001010" gives 10 * 100 = 1000 RPM.
                    RepackedHistory(5, intInt) = BinToDec(Mid(CStr(SortedBinHistory(intInt)), 1, 6)) * 100  'RPM
                    RepackedHistory(4, intInt) = BinToDec(Mid(CStr(SortedBinHistory(intInt)), 7, 7))       'TPS %
                    RepackedHistory(3, intInt) = BinToDec(Mid(CStr(SortedBinHistory(intInt)), 14, 7))      'Eng. Temp.
                    RepackedHistory(2, intInt) = BinToDec(Mid(CStr(SortedBinHistory(intInt)), 21, 5)) + 30 'Sys Volt
                    ' Knock stays a 6-character string so leading zeros still show, with one
                    ' character per cylinder.
                    RepackedHistory(1, intInt) = Mid(CStr(SortedBinHistory(intInt)), 26, 6)               'Knock active
                    RepackedHistory(0, intInt) = BinToDec(Microsoft.VisualBasic.Right(CStr(SortedBinHistory(intInt)), 1))       'Critical Low Oil
            End Select
        Next intInt
    End Sub
    Private Sub Display()

        'SAE-J1708 data restrictions
        Select Case ffrmConnect.varEmmFamily
            ' Only family 2 is laid out. For any other family the grid keeps its designer columns
            ' and stays empty.
            Case 2 'Hard-coded family info. 
                'Add Column(s) if necessary
                Do While msgHistory.ColumnCount < 7
                    ' Placeholder columns are named by their index, and their headers are set
                    ' right after.
                    msgHistory.Columns.Add(msgHistory.ColumnCount, msgHistory.ColumnCount)
                Loop
                'Remove column(s) if necessary
                Do While msgHistory.ColumnCount > 7
                    msgHistory.Columns.RemoveAt(msgHistory.ColumnCount - 1)
                Loop
                'Column headers
                msgHistory.Columns.Item(0).HeaderText = "Time(sec.)"
                msgHistory.Columns.Item(1).HeaderText = "RPM"
                msgHistory.Columns.Item(2).HeaderText = "Eng. Temp."
                msgHistory.Columns.Item(3).HeaderText = "TPS %"
                msgHistory.Columns.Item(4).HeaderText = "Sys Volt"
                msgHistory.Columns.Item(5).HeaderText = "Knock Active Cyl#6 - Cyl#1"
                msgHistory.Columns.Item(6).HeaderText = "Critical Low Oil"

                'Display registers
                Dim intInt As Integer
                Dim varRPM, varETemp, varTPS, varKnocks, varCritOiFault As Object

                ' Index 119 is the newest record, so rows run from newest to oldest.
                For intInt = UBound(RepackedHistory, 2) To LBound(RepackedHistory, 2) Step -1 'Start with most current data

                    varRPM = RepackedHistory(5, intInt)
                    varETemp = RepackedHistory(3, intInt)
                    varTPS = RepackedHistory(4, intInt)
                    varKnocks = RepackedHistory(1, intInt)
                    varCritOiFault = RepackedHistory(0, intInt)

                    'Special provision to change "30" to "<=30" 
                    Dim varTPS_V8 As Object 'in order to differentiate between "no information" and "<=30"
                    ' The Nothing case must be tested first, because the next test calls ToString
                    ' on the value.
                    If RepackedHistory(2, intInt) Is Nothing Then
                        varTPS_V8 = ""
                    ElseIf Val(RepackedHistory(2, intInt)) <= 30 And (RepackedHistory(2, intInt).ToString <> "") Then
                        varTPS_V8 = "<=30"
                    Else : varTPS_V8 = RepackedHistory(2, intInt)
                    End If

                    ' Rows are only appended, never cleared, so Display must run once per form
                    ' instance. FirstTime in Poll enforces that.
                    msgHistory.Rows.Add()
                    ' Time is an offset from the newest record: index 119 shows 0 and index 0
                    ' shows -119.
                    msgHistory.Rows.Item(msgHistory.RowCount - 1).Cells.Item(0).Value = intInt - UBound(RepackedHistory, 2)
                    msgHistory.Rows.Item(msgHistory.RowCount - 1).Cells.Item(1).Value = varRPM
                    msgHistory.Rows.Item(msgHistory.RowCount - 1).Cells.Item(2).Value = varETemp
                    msgHistory.Rows.Item(msgHistory.RowCount - 1).Cells.Item(3).Value = varTPS
                    msgHistory.Rows.Item(msgHistory.RowCount - 1).Cells.Item(4).Value = varTPS_V8
                    msgHistory.Rows.Item(msgHistory.RowCount - 1).Cells.Item(5).Value = varKnocks
                    msgHistory.Rows.Item(msgHistory.RowCount - 1).Cells.Item(6).Value = varCritOiFault

                Next intInt
        End Select

    End Sub
    Public Sub Poll()

        If Not Me.Tag = "1" And Not Me.WindowState = FormWindowState.Minimized Then

            ' History is only read with rpm at 0. A nonzero rpm closes the form with the engine
            ' running message when g_blnRxBufferMT is False.
            If ffrmConnect.oPARAMS.rpm <> "0" Then

                If g_blnRxBufferMT = False Then

                    TimedMsgBox.MsgBoxEx(My.Resources.Snipe_Diagnostics._2004, 1, MsgBoxStyle.Exclamation, "Engine History") 'engine running message
                    ' Tag 1 makes FormClosing skip saving the window bounds, and later Poll calls
                    ' skip this block.
                    Me.Tag = 1
                    Me.Close()
                    Exit Sub

                End If

            Else
                ' While blnActive is True, FormClosing cancels one close request, so a Close during
                ' loading does not close the form. ReadHistory_V clears it before its own Close.
                blnActive = True
                'Populate form ONCE
                If FirstTime = True Then
                    ' Any error in the loading steps jumps to L1, which shows the poll error and
                    ' closes the form.
                    On Error GoTo L1 'Don't want this section disrupt anything
                    Select Case ffrmConnect.varEmmFamily
                        Case 2
                            ReadHistory_V()
                            If Me.Tag = 1 Then Exit Sub 'form was closed after a failed read
                            MakeBinary()
                            Repack_V()
                            Display()
                        Case Else
                            MsgBox("Unhandled Diagnostic Family Description!" & vbCrLf & "Please check for a program update", vbCritical, "Engine History")
                    End Select

                End If 'FirstTime
                'Manage current screen size
                Resizer_ResizeComplete()
                blnActive = False
                ' After the first pass, later polls only resize the columns.
                FirstTime = False
                Exit Sub
            End If
        End If
        Exit Sub

L1:
        TimedMsgBox.MsgBoxEx(My.Resources.Snipe_Diagnostics._2034, 1, MsgBoxStyle.Exclamation, "Engine History") 'poll error message
        ' Cleared before Close so that FormClosing does not cancel this close.
        blnActive = False
        Me.Tag = 1 'don't let the form close (when closed from here the same message pops up twice)
        Me.Close()

    End Sub
    Private Sub Resizer_ResizeComplete()
        'http://social.msdn.microsoft.com/forums/en-US/vbgeneral/thread/05b38c16-3e0c-47df-9b87-2b89aab25459

        Dim intInt As Integer
        For intInt = 0 To msgHistory.Columns.Count - 1
            'resize each column of the GRID to an equal share of 95% of the GRID width
            msgHistory.Columns(intInt).Width = CInt(msgHistory.Width * 0.95 / msgHistory.Columns.Count)
        Next intInt

    End Sub
#Region "Window, position and handling events"
    Public Sub New()

        InitializeComponent()
        FirstTime = True

    End Sub
    Private Sub frmEngHistry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, Me.Move
        Me.Focus()
        Me.BringToFront()
    End Sub
    Private Sub frmEngHistry_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'Handle form closing this way, not via FormClosed, in order to preserve form object
        '   and allow re-opening without re-instantiating it
        If Me.Tag = 0 AndAlso Not Me.WindowState = FormWindowState.Minimized Then 'the window is hidden when it is minimized (vbHide)

            SaveSetting(My.Application.Info.Title, "Settings", "EngHistryLeft", CStr(Me.Left))
            SaveSetting(My.Application.Info.Title, "Settings", "EngHistryTop", CStr(Me.Top))
            SaveSetting(My.Application.Info.Title, "Settings", "EngHistryWidth", CStr(Me.Width))
            SaveSetting(My.Application.Info.Title, "Settings", "EngHistryHeight", CStr(Me.Height))

        End If

        ' Set on every close attempt, even one that is cancelled below.
        Me.Tag = 1

        If blnActive Then
            blnActive = False
            e.Cancel = True
        End If


    End Sub
    Private Sub frmEngHistry_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        frmPopUp.Hide()
    End Sub

    Private Sub msgHistory_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles msgHistory.MouseDown
        'Just to be safe
    End Sub
    Private Sub msgHistory_MouseDown1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles msgHistory.MouseDown

        'if pressed button is not right mouse button
        If e.Button <> Windows.Forms.MouseButtons.Right Then
            frmPopUp.Hide()
            frmPopUp.lblText.Text = Nothing

            'Message based on ffrmConnect.varEmmFamily

            'ffrmConnect.varEmmFamily = the brief name of the MCM Engine Management Family; current pick list is:
            'Family Long Name
            '1  Ecotronic
            '2  Enhanced Ecotronic
            '3  Enhanced EST
            '4  Type 1 Engine Management
            '5  Ecotronic IQ

            Dim intLoc As Integer = -1 'Default value of not over message window
            Dim curX As Integer = If(msgHistory.RowHeadersVisible, msgHistory.RowHeadersWidth, 0) 'Left-most edge
            'Increment to proper column
            For intColIdx As Integer = 0 To msgHistory.ColumnCount - 1
                ' Columns are hit-tested by summing widths from the left. A point past the last
                ' column leaves intLoc at -1, and neither -1 nor column 0 sets any text.
                If e.X < (msgHistory.Columns.Item(intColIdx).Width + curX) Then 'mouse is over this column
                    intLoc = intColIdx
                    Exit For
                Else
                    curX += msgHistory.Columns.Item(intColIdx).Width 'add distance to current column's right edge
                End If
            Next intColIdx

            'Display proper message
            Select Case intLoc
                Case 1 'Engine RPM
                    frmPopUp.lblText.Text = "Engine RPM - 100 RPM resolution"
                Case 2 'Engine Temperature
                    Select Case ffrmConnect.varEmmFamily
                        Case 2
                            frmPopUp.lblText.Text = "Engine Temperature °C  Highest temperature of port and starboard bank on V engines"
                        Case 1, 3, 5
                            frmPopUp.lblText.Text = "Engine Temperature °C"
                    End Select
                Case 3 'Throttle Position
                    frmPopUp.lblText.Text = "Throttle position (%)"
                Case 4 'System Voltage
                    Select Case ffrmConnect.varEmmFamily
                        Case 1, 2, 5
                            frmPopUp.lblText.Text = "System Voltage (volts)"
                        Case 3
                            frmPopUp.lblText.Text = "Knock Enrichment %"
                    End Select
                Case 5 'Knock Active
                    Select Case ffrmConnect.varEmmFamily
                        Case 2
                            frmPopUp.lblText.Text = "Knock Correction - Reads left to right (Cyl #6 to Cyl #1)   1 = correction active, 0 = correction inactive"
                        Case 3
                            frmPopUp.lblText.Text = "Oil Level - 1 = low, 0 = OK"
                        Case 1, 5
                            frmPopUp.lblText.Text = "Critical Low Oil fault - 1 = Active, 0 = OK"
                    End Select
                Case 6 'Critical Low Oil
                    Select Case ffrmConnect.varEmmFamily
                        Case 2
                            frmPopUp.lblText.Text = "Critical Low Oil - 1 = Critical, 0 = OK"
                    End Select
            End Select

            Dim ptScreen As System.Drawing.Point = msgHistory.PointToScreen(e.Location)
            If ptScreen.X > (My.Computer.Screen.Bounds.Width / 2) Then 'Mouse cursor is over the right-half of the screen
                frmPopUp.Left = ptScreen.X - 200
            Else 'Mouse cursor is over the left-half of the screen
                frmPopUp.Left = ptScreen.X
            End If
            If ptScreen.Y > (My.Computer.Screen.Bounds.Height / 2) Then 'Mouse cursor is over the bottem-half of the screen
                frmPopUp.Top = ptScreen.Y - 100
            Else 'Mouse cursor is over the top-half of the screen
                frmPopUp.Top = ptScreen.Y + 20
            End If
            If Not String.IsNullOrEmpty(frmPopUp.lblText.Text) Then
                frmPopUp.Show()
            End If
        End If

    End Sub

    Private Sub frmEngHistry_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

        Dim dblRatioHorz, dblRatioVert, dblRatio As Double
        Dim intFontSize As Integer

        ' Scales against a 771 x 336 reference size, using the smaller ratio so text and grid fit
        ' both ways. Example: 1542 x 504 gives ratios 2.0 and 1.5, so the font is 18 and the grid
        ' 1130 x 444.
        dblRatioHorz = Me.Width / 771
        dblRatioVert = Me.Height / 336
        If dblRatioHorz < dblRatioVert Then
            dblRatio = dblRatioHorz
        Else
            dblRatio = dblRatioVert
        End If
        intFontSize = CInt(12 * dblRatio)
        ' Font sizes must be positive, so very small windows are clamped to 1.
        If intFontSize < 1 Then intFontSize = 1
        Dim fntOld As System.Drawing.Font = Nothing
        fntScaled = ScaledFont(fntScaled, intFontSize, fntOld)
        Me.Font = fntScaled

        'specific element changes
        msgHistory.Font = fntScaled
        If fntOld IsNot Nothing Then fntOld.Dispose()
        msgHistory.Width = CInt(753 * dblRatio)
        msgHistory.Height = CInt(296 * dblRatio)

    End Sub
#End Region

End Class
