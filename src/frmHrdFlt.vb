''' <summary>
''' Shows a device's fault codes on three panels (active, occurred and historic) and refreshes them
''' each time Poll runs. Poll gets raw bytes from ffrmConnect.oComm. It decodes active faults from a
''' bitmap and hands the occurred and historic reports to parseSSR and parseSSR_Hidden, which fill
''' the shared varStorFaults table from the bytRxData field. The list boxes, detail labels and
''' freeze-frame grid are then drawn from that table and from varFreeze, matched by slot index.
''' blnActive is true while Poll reads active faults, and FormClosing uses it to refuse a close that
''' arrives mid-read, while Me.Tag = 1 stops further active reads. The clear button works in two
''' steps: a click only marks its Tag, and the next Poll replays the click to do the clear.
''' </summary>
Public Class frmHrdFlt
    ''' <summary>
    ''' Holds one column per fault slot. parseSSR fills four rows (code, first time, last time,
    ''' count) and parseSSR_Hidden fills three (code, hours, count). Poll ReDims it before each
    ''' report, so every read starts from empty slots and the first empty code marks the end of the
    ''' list.
    ''' </summary>
    Public varStorFaults(,)
    ''' <summary>
    ''' Number of filled slots, counted from slot 0 up to the first empty code; CodesChanged
    ''' compares only that many slots.
    ''' </summary>
    Dim intArrayCount As Integer
    ''' <summary>
    ''' True while Poll reads active faults; the close handlers check it to cancel a close that
    ''' arrives in the middle of that read.
    ''' </summary>
    Dim blnActive As Boolean
    ''' <summary>
    ''' Last reply from the occurred, historic or freeze-frame reads in Poll. parseSSR and
    ''' parseSSR_Hidden decode whatever this holds, so each parse must directly follow its own
    ''' upload. The active read uses a local array of the same name instead.
    ''' </summary>
    Dim bytRxData() As Byte
    ''' <summary>
    ''' Cached fonts rebuilt by the resize handler in three styles: regular, bold for headings and
    ''' the selected tab, and a version two points smaller.
    ''' </summary>
    Private fntScaled As System.Drawing.Font
    Private fntScaledBold As System.Drawing.Font
    Private fntScaledSmall As System.Drawing.Font
    ''' <summary>
    ''' Freeze-frame readings: eleven rows of values by 21 columns, one column per occurred-fault
    ''' slot, so the selected list index reads the frame for the same slot.
    ''' </summary>
    Public varFreeze(10, 20)

''' <summary>
''' Marks the form as closing in Tag so Poll skips further active reads. When a read is under way it
''' sets Cancel and clears the flag, so a second request is not stopped.
''' </summary>
Private Sub Form_QueryUnload(Cancel As Integer, UnloadMode As Integer)
    Me.Tag = 1
    ' Check to see if we are in the middle of a ReadCodes...
    If blnActive = True Then
        blnActive = False
        Cancel = 1
        Exit Sub
    End If
End Sub

''' <summary>
''' Refreshes every visible panel, or the one forced by screen (1 for active, 2 for occurred). A
''' failed read leaves through Exit Sub, so the panels after it wait for the next call.
''' </summary>
Public Sub Poll(Optional ByVal screen As Integer = 0)

    ' A Tag of 1 means the user clicked Clear once; replaying the click here performs the clear
    ' before any panel is read.
    If btnClearFaults.Tag = 1 Then btnClearFaults.PerformClick()

    ' screen = 1 lets the caller force the active-fault read even when that panel is hidden.
    If ActiveFaultPnl.Visible = True Or screen = 1 Then
        ' Device Type
        If Me.Tag <> "1" And Me.WindowState <> FormWindowState.Minimized Then
            ' The list may be rebuilt while a fault is selected. lbHardFaults_SelectedIndexChanged
            ' returns early when no item is selected.

            blnActive = True
            ' Number of bitmap bytes to read. Each byte holds 8 faults, so EMM covers faults 1 to
            ' 256 and MCM covers 1 to 64.
            Dim intSector As Integer
            Select Case g_strDeviceType
                Case "EMM"
                    intSector = 32
                Case "MCM"
                    intSector = 8
                Case Else
                    MsgBox("Unsupported device type", vbExclamation, "Active Faults")
            End Select

            ' The reply is a bitmap of intSector bytes; both passes below read exactly that many
            ' bytes, one bit per fault.
            Dim bytRxData() As Byte = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(&H76, intSector, 0, 0, 2, 0, False) ' Request active faults from EMM
            ' The flag must be cleared before leaving, or a later close would be cancelled for a
            ' read that has already ended.
            If Not (IsArrayAllocated(bytRxData)) Then
                blnActive = False
                Exit Sub ' Failure to read
            End If

            Dim bytCount As Integer
            Dim bitCount As Byte
            Dim intBytOnCount As Byte = 0
            Dim strNewList As String = ""
            Dim strShownList As String = ""

            ' This first pass builds the text of each set bit's entry. The list is
            ' rebuilt only when that text differs from the entries already shown.
            For bytCount = 0 To intSector - 1
                If Not bytRxData(bytCount) = 0 Then
                    For bitCount = 0 To 7
                        ' Bit n of byte k is fault k*8+n+1. For example, byte 2 with bit 3 set
                        ' gives 2*8+3+1 = 20, shown as " 20 - " plus FaultCode(20); Str adds the
                        ' leading space.
                        If (bytRxData(bytCount) And (2 ^ bitCount)) = 2 ^ bitCount Then
                            strNewList &= Str(((bytCount * 8) + bitCount + 1)) & " - " & FaultCode(((bytCount * 8) + bitCount + 1)) & vbLf
                        End If
                    Next
                End If
            Next
            ' Shown items are joined with the same separator as strNewList, so equal sets give
            ' equal strings.
            For Each objItem As Object In lbHardFaults.Items
                strShownList &= objItem.ToString & vbLf
            Next

            ' Rebuilding only on a change keeps the user's selection and scroll position across
            ' polls when the faults stay the same.
            If strNewList <> strShownList Then
                ' Lets queued window input run before the list is cleared and refilled.
                If GetInputState() <> 0 Then Application.DoEvents()
                lbHardFaults.Items.Clear()

                ' The second pass repeats the same bit walk to add and count the items. It must
                ' build the same text as the first pass, or the two strings would never match and
                ' the list would be rebuilt on every poll.
                For bytCount = 0 To intSector - 1
                    If Not bytRxData(bytCount) = 0 Then
                        For bitCount = 0 To 7
                            If (bytRxData(bytCount) And (2 ^ bitCount)) = 2 ^ bitCount Then
                                intBytOnCount += 1
                                lbHardFaults.Items.Add(Str(((bytCount * 8) + bitCount + 1)) & " - " & FaultCode(((bytCount * 8) + bitCount + 1)))
                            End If
                        Next
                    End If
                Next

                ' The header is rewritten only together with a rebuild: red with a count such as "
                ' 3 faults..." (Str's leading space) for one or more faults, and the system colour
                ' when there are none.
                If intBytOnCount > 0 Then
                    txtHardFaultHeader.BackColor = Color.Red
                    If intBytOnCount = 1 Then
                        txtHardFaultHeader.Text = "1 fault is currently being detected!"
                    Else
                        txtHardFaultHeader.Text = Str(intBytOnCount) & " faults are currently being detected!"
                    End If
                Else
                    txtHardFaultHeader.BackColor = SystemColors.Control
                    txtHardFaultHeader.Text = "No faults are currently being detected."
                End If
            End If
            blnActive = False
        End If
    End If

    If OccurredFaultPanel.Visible = True Or screen = 2 Then
        ' A fresh 4 x 21 table, so slots left over from an earlier read or from the historic
        ' layout are emptied.
        ReDim varStorFaults(3, 20)
        ' Three reports of six 9-byte records each; parseSSR places them at slots 0-5, 6-11 and
        ' 12-17.
        bytRxData = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(&H5D, &H36, 0, 0, 2, 0, False) ' Acquire Service Code Report EMM (Fault Code)
        If Not (IsArrayAllocated(bytRxData)) Then
            Exit Sub ' Failure to read
        End If

        parseSSR(0)
        bytRxData = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(&H6B, &H36, 0, 0, 2, 0, False) ' Acquire Service Code Report EMM (Fault Code)
        If Not (IsArrayAllocated(bytRxData)) Then
            Exit Sub ' Failure to read
        End If
        parseSSR(6)
        bytRxData = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(&H7A, &H36, 0, 0, 2, 0, False) ' Acquire Service Code Report EMM (Fault Code)
        If Not (IsArrayAllocated(bytRxData)) Then
            Exit Sub ' Failure to read
        End If
        parseSSR(12)

        ' Counts slots up to the first empty code. A skipped record in an earlier report ends the
        ' count there, and later slots are neither compared nor listed.
        intArrayCount = 0
        While varStorFaults(0, intArrayCount) <> Nothing
            intArrayCount += 1
        End While

        If CodesChanged(lbOccurredFaults) Then
            lbOccurredFaults.Items.Clear()
            Dim bytCount As Integer = 0
            On Error Resume Next
            While varStorFaults(0, bytCount) <> Nothing
                ' Codes at or beyond the end of FaultCode get fixed text instead of a lookup.
                If varStorFaults(0, bytCount) < FaultCode.Length Then
                    lbOccurredFaults.Items.Add(varStorFaults(0, bytCount) & " - " & FaultCode(varStorFaults(0, bytCount)))
                Else
                    lbOccurredFaults.Items.Add(varStorFaults(0, bytCount) & " - Fault outside defined range")
                End If
                bytCount += 1
            End While
            On Error GoTo 0
        End If

        ' The list is built in slot order from slot 0, so its index is also the column in
        ' varStorFaults and varFreeze.
        Dim intIndexSelected As Integer = lbOccurredFaults.SelectedIndex
        If Not intIndexSelected = -1 Then
            Me.firstInstanceOccurredValue.Text = "First Instance (HHH:mmm): " & varStorFaults(1, intIndexSelected)
            Me.lastInstanceOccurredValue.Text = "Last Instance (HHH:mmm): " & varStorFaults(2, intIndexSelected)
            Me.OccurredNumberValue.Text = "Number of Occurances: " & varStorFaults(3, intIndexSelected)
        End If

        ' Freeze frames are read only when ffrmConnect.varFreeze is set; otherwise varFreeze keeps
        ' whatever an earlier read stored.
        If ffrmConnect.varFreeze Then
            Dim bytCountA As Integer = 0
            Dim bytCountB As Integer = 0
            While varStorFaults(0, bytCountA) <> Nothing
                ' Each upload at &HE9 + n holds four 16-byte frames, for slots 4n to 4n+3. The
                ' loop stops when the first slot of the next group of four is empty.
                bytRxData = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD((&HE9 + bytCountB), &H40, 0, 0, 2, 0, False)  ' Read Freeze Frame
                If IsArrayAllocated(bytRxData) = False Then
                    Exit Sub ' Failure to read
                End If

                For bytCount As Integer = 0 To 3
                    ' Row 0 is a big-endian 16-bit value from the first two bytes of the frame;
                    ' for example, 0x0B, 0x18 gives 11*256+24 = 2840.
                    varFreeze(0, bytCountA + bytCount) = CLng(bytRxData(0 + (bytCount * 16))) * 256 + CLng(bytRxData(1 + (bytCount * 16)))
                    ' Scaled readings: a raw 200 gives 80 here. Rows 2, 8, 9 and 10 divide their
                    ' bytes by 2, 4, 4 and 8.
                    varFreeze(1, bytCountA + bytCount) = bytRxData(2 + (bytCount * 16)) / 2.5 ' TPS
                    varFreeze(2, bytCountA + bytCount) = bytRxData(3 + (bytCount * 16)) / 2 ' Baro
                    ' Bytes 4 to 8 of each frame are signed: values above 127 have 256 subtracted,
                    ' so 0xF6 (246) becomes -10.
                    If bytRxData(4 + (bytCount * 16)) > 127 Then
                        varFreeze(3, bytCountA + bytCount) = CLng(bytRxData(4 + (bytCount * 16))) - 256 'Intake air temp
                    Else
                        varFreeze(3, bytCountA + bytCount) = bytRxData(4 + (bytCount * 16))
                    End If
                    If bytRxData(5 + (bytCount * 16)) > 127 Then
                        varFreeze(4, bytCountA + bytCount) = CLng(bytRxData(5 + (bytCount * 16))) - 256 'Port temp
                    Else
                        varFreeze(4, bytCountA + bytCount) = bytRxData(5 + (bytCount * 16))
                    End If
                    If bytRxData(6 + (bytCount * 16)) > 127 Then
                        varFreeze(5, bytCountA + bytCount) = CLng(bytRxData(6 + (bytCount * 16))) - 256 'Stbd temp
                    Else
                        varFreeze(5, bytCountA + bytCount) = bytRxData(6 + (bytCount * 16))
                    End If
                    If bytRxData(7 + (bytCount * 16)) > 127 Then
                        varFreeze(6, bytCountA + bytCount) = CLng(bytRxData(7 + (bytCount * 16))) - 256 'EMM temp
                    Else
                        varFreeze(6, bytCountA + bytCount) = bytRxData(7 + (bytCount * 16))
                    End If
                    If bytRxData(8 + (bytCount * 16)) > 127 Then
                        varFreeze(7, bytCountA + bytCount) = CLng(bytRxData(8 + (bytCount * 16))) - 256
                    Else
                        varFreeze(7, bytCountA + bytCount) = bytRxData(8 + (bytCount * 16))
                    End If

                    varFreeze(8, bytCountA + bytCount) = bytRxData(9 + (bytCount * 16)) / 4 ' water pressure
                    varFreeze(9, bytCountA + bytCount) = bytRxData(10 + (bytCount * 16)) / 4 ' system voltage
                    varFreeze(10, bytCountA + bytCount) = bytRxData(11 + (bytCount * 16)) / 8 ' battery voltage
                Next
                bytCountA += 4
                bytCountB += 1
            End While
        End If

        ' The grid holds one row. The old row is removed and a blank one added on each poll, and
        ' it is filled only when a fault is selected.
        If msgDataOccurred.Rows.Count > 0 Then
            msgDataOccurred.Rows.RemoveAt(0)
        End If

        If msgDataOccurred.ColumnCount > 0 Then
            msgDataOccurred.Rows.Add()
            If Not intIndexSelected = -1 Then
                ' Copies all 11 rows of varFreeze into cells 0 to 10, so the grid needs at least
                ' 11 columns.
                For i As Integer = 0 To UBound(varFreeze, 1)
                    msgDataOccurred.Rows(0).Cells(i).Value = varFreeze(i, intIndexSelected)
                Next
            End If
        End If

    End If

    If HistoricFaultPanel.Visible Then
        ' The historic layout uses three rows: code, hours and count.
        ReDim varStorFaults(2, 20)
        ' Acquire Service Code Report TCM (Fault Code)
        'Get Historical NTC(F1) -- CC/Trim/HR/Timer
        bytRxData = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(&HB1, &H2D, 0, 0, 2, 0, False)
        If Not (IsArrayAllocated(bytRxData)) Then
            Exit Sub ' Failure to read
        End If
        ' Two reports of nine 5-byte records each fill slots 0-8 and 9-17.
        parseSSR_Hidden(0)
        'Get Historical NTC(F1) 
        bytRxData = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(&HB2, &H2D, 0, 0, 2, 0, False)
        If Not (IsArrayAllocated(bytRxData)) Then
            Exit Sub ' Failure to read
        End If
        parseSSR_Hidden(9)

        intArrayCount = 0
        While varStorFaults(0, intArrayCount) <> Nothing
            intArrayCount += 1
        End While

        If CodesChanged(lbHistoricFaults) Then
            lbHistoricFaults.Items.Clear()
            Dim bytCount As Integer = 0
            On Error Resume Next
            While varStorFaults(0, bytCount) <> Nothing
                If varStorFaults(0, bytCount) < FaultCode.Length Then
                    lbHistoricFaults.Items.Add(varStorFaults(0, bytCount) & " - " & FaultCode(varStorFaults(0, bytCount)))
                Else
                    lbHistoricFaults.Items.Add(varStorFaults(0, bytCount) & " - Fault outside defined range")
                End If

                bytCount += 1
            End While
            On Error GoTo 0
        End If

        ' The historic list is built in slot order too, so its index is also the column in
        ' varStorFaults.
        Dim intIndexSelected As Integer = lbHistoricFaults.SelectedIndex
        If Not intIndexSelected = -1 Then
            Me.lastInstanceHistoric.Text = "Last Instance (HHH:mmm): " & varStorFaults(1, intIndexSelected)
            Me.HistoricNumberValue.Text = "Number of Occurances: " & varStorFaults(2, intIndexSelected)
        End If
    End If
    blnActive = False
End Sub

''' <summary>
''' Decodes nine 5-byte records from bytRxData into slots sector to sector+8. Bytes 0-1 hold the
''' code, byte 2 the count and bytes 3-4 the hours; for example, 00 14 03 01 02 gives code 20, count
''' 3 and hours " 258".
''' </summary>
Private Sub parseSSR_Hidden(ByVal sector As Integer)

    For bytCount As Byte = 0 To 8
        ' A record is skipped only when both code bytes are &HFF, since only then does their And
        ' equal &HFF; a skipped record leaves its slot empty.
        If (bytRxData(bytCount * 5) And bytRxData(bytCount * 5 + 1)) <> &HFF Then ' Are we reading a valid code?
            varStorFaults(0, bytCount + sector) = CLng(bytRxData((bytCount * 5))) * 256 + CLng(bytRxData((bytCount * 5) + 1))  ' convert to a fault code number
            varStorFaults(1, bytCount + sector) = Str(CLng(bytRxData((bytCount * 5) + 3)) * 256 + CLng(bytRxData((bytCount * 5) + 4))) ' Hours since installed
            varStorFaults(2, bytCount + sector) = bytRxData((bytCount * 5) + 2) ' Number of occurances
        End If
    Next
End Sub

''' <summary>
''' Decodes six 9-byte records into slots sector to sector+5. Bytes 0-1 hold the code, byte 2 the
''' count, bytes 3-5 the first time and bytes 6-8 the last time. Each time is two bytes of hours
''' then one byte of minutes, so 01 02 07 gives " 258:07".
''' </summary>
Private Sub parseSSR(ByVal sector As Integer)

    For bytCount As Byte = 0 To 5
        If (bytRxData(bytCount * 9) And bytRxData(bytCount * 9 + 1)) <> &HFF Then ' Are we reading a valid code?
            varStorFaults(0, bytCount + sector) = CLng(bytRxData((bytCount * 9))) * 256 + CLng(bytRxData((bytCount * 9) + 1))  ' convert to a fault code number
            varStorFaults(1, bytCount + sector) = Str(CLng(bytRxData((bytCount * 9) + 3)) * 256 + CLng(bytRxData((bytCount * 9) + 4))) & ":" & Format(bytRxData((bytCount * 9) + 5), "00") ' Hours since installed
            varStorFaults(2, bytCount + sector) = Str(CLng(bytRxData((bytCount * 9) + 6)) * 256 + CLng(bytRxData((bytCount * 9) + 7))) & ":" & Format(bytRxData((bytCount * 9) + 8), "00") ' Hours since installed
            varStorFaults(3, bytCount + sector) = bytRxData((bytCount * 9) + 2) ' Number of occurances
        End If

    Next
End Sub

Public Sub New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()
    SetFormFonts(Me)
    ' Add any initialization after the InitializeComponent() call.
    OccurredInformationValue.Text = ""
    ActiveInformationValue.Text = ""
    firstInstanceOccurredValue.Text = ""
    lastInstanceOccurredValue.Text = ""
    OccurredNumberValue.Text = ""

End Sub

Private Sub frmHrdFlt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
    Me.Focus()
End Sub

Private Sub frmHrdFlt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Enter

End Sub

''' <summary>
''' Tells whether the codes in the first intArrayCount slots of varStorFaults differ from the codes
''' the list shows before each " -", so a different set of the same size is shown too.
''' </summary>
Private Function CodesChanged(ByVal list As ListBox) As Boolean
    ' Slot codes are joined as plain numbers, and list items are cut before " -". Poll builds the
    ' items from the same slot values, so equal sets give equal strings.
    Dim strNewCodes As String = ""
    Dim strShownCodes As String = ""
    For intSlot As Integer = 0 To intArrayCount - 1
        strNewCodes &= varStorFaults(0, intSlot) & vbLf
    Next
    For Each objItem As Object In list.Items
        strShownCodes &= objItem.ToString.Substring(0, objItem.ToString.IndexOf(" -")) & vbLf
    Next
    Return strNewCodes <> strShownCodes
End Function

''' <summary>
''' Saves the bounds under the application title only when the form is not minimized. It then
''' refuses one close that arrives while Poll is mid-read, which can happen while DoEvents runs, and
''' resets Tag so polling carries on.
''' </summary>
Private Sub frmHrdFlt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    Me.Tag = 1
    ' Check to see if we are in the middle of a ReadCodes...
    If Not Me.WindowState = FormWindowState.Minimized Then
        SaveSetting(My.Application.Info.Title, "Settings", "HrdFltLeft", CStr(Me.Left))
        SaveSetting(My.Application.Info.Title, "Settings", "HrdFltTop", CStr(Me.Top))
        SaveSetting(My.Application.Info.Title, "Settings", "HrdFltWidth", CStr(Me.Width))
        SaveSetting(My.Application.Info.Title, "Settings", "HrdFltHeight", CStr(Me.Height))
    End If

    If blnActive = True Then
        blnActive = False
        e.Cancel = True
        Me.Tag = 0
        Exit Sub
    End If
End Sub

''' <summary>
''' Lays out every control from one scale factor, the smaller of width/694 and height/534, so the
''' layout keeps its shape. For example, 1041 x 534 gives 1.5 and 1.0, so the scale is 1.0 and the
''' font is 12; 347 x 267 gives a scale of 0.5, a font of 6 and a small font of 4.
''' </summary>
Private Sub frmHrdFlt_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
    Dim intFontSize As Integer
    Dim intFontSizeSmall As Integer
    Dim dblFormScaleY As Double
    Dim dblFormScaleX As Double
    Dim dblFormScale As Double
    Dim fntOld As System.Drawing.Font = Nothing
    Dim fntOldBold As System.Drawing.Font = Nothing
    Dim fntOldSmall As System.Drawing.Font = Nothing

    dblFormScaleX = Me.Width / 694    ' Measured original width was 10545/15
    dblFormScaleY = Me.Height / 534   ' Measured original height was 8025/15
    'Figure out what factor to size everything
    If dblFormScaleX < dblFormScaleY Then ' X is smaller - wider then high, constrained by X
        dblFormScale = dblFormScaleX
    Else
        dblFormScale = dblFormScaleY      ' Y is smaller - higher then wide, constrained by Y
    End If

    ' Assigning to an Integer rounds the size, so 12 * 0.9 = 10.8 becomes 11.
    intFontSize = 12 * dblFormScale  ' Original font size was 12
    If intFontSize < 1 Then intFontSize = 1 ' don't let the font size go <1
    intFontSizeSmall = intFontSize - 2
    If intFontSizeSmall < 1 Then intFontSizeSmall = 1 ' don't let the font size go <1
    ' ScaledFont is given the cached font and returns a new one, handing back the previous font
    ' through the last argument. Those old fonts are disposed only at the end, after every control
    ' has switched to the new fonts.
    fntScaled = ScaledFont(fntScaled, intFontSize, fntOld)
    fntScaledBold = ScaledFont(fntScaledBold, intFontSize, fntOldBold, FontStyle.Bold)
    fntScaledSmall = ScaledFont(fntScaledSmall, intFontSizeSmall, fntOldSmall)
    ' Resize all controls dependant on it 
    Me.Font = fntScaled ' Set font for the form.
    ' Make sure that child controls also have a resonable font size
    'toolbar controls
    Me.Button1.Font = If(Button1.Font.Style = FontStyle.Bold, fntScaledBold, fntScaled)
    ' The bold font goes to whichever tab button was bold, so the selected-tab highlight survives
    ' a resize.
    Me.Button1.Left = dblFormScale * 45
    Me.Button1.Top = dblFormScale * 3
    Me.Button1.Width = dblFormScale * 106
    Me.Button1.Height = dblFormScale * 50

    Me.Button2.Font = If(Button2.Font.Style = FontStyle.Bold, fntScaledBold, fntScaled)
    Me.Button2.Left = dblFormScale * 157
    Me.Button2.Top = dblFormScale * 3
    Me.Button2.Width = dblFormScale * 106
    Me.Button2.Height = dblFormScale * 50

    Me.Button3.Font = If(Button3.Font.Style = FontStyle.Bold, fntScaledBold, fntScaled)
    Me.Button3.Left = dblFormScale * 269
    Me.Button3.Top = dblFormScale * 3
    Me.Button3.Width = dblFormScale * 106
    Me.Button3.Height = dblFormScale * 50

    Me.btnClearFaults.Font = If(Button3.Font.Style = FontStyle.Bold, fntScaledBold, fntScaled)
    Me.btnClearFaults.Left = dblFormScale * 381
    Me.btnClearFaults.Top = dblFormScale * 3
    Me.btnClearFaults.Width = dblFormScale * 140
    Me.btnClearFaults.Height = dblFormScale * 50

    Me.Button5.Font = fntScaled
    Me.Button5.Left = dblFormScale * 527
    Me.Button5.Top = dblFormScale * 3
    Me.Button5.Width = dblFormScale * 106
    Me.Button5.Height = dblFormScale * 50

    ' All three panels share one position and size; the tab buttons keep only one of them visible.
    ActiveFaultPnl.Width = 675 * dblFormScale
    ActiveFaultPnl.Height = 440 * dblFormScale
    ActiveFaultPnl.Left = 0
    ActiveFaultPnl.Top = dblFormScale * 55

    OccurredFaultPanel.Width = 675 * dblFormScale
    OccurredFaultPanel.Height = 440 * dblFormScale
    OccurredFaultPanel.Left = 0
    OccurredFaultPanel.Top = dblFormScale * 55

    HistoricFaultPanel.Width = 675 * dblFormScale
    HistoricFaultPanel.Height = 440 * dblFormScale
    HistoricFaultPanel.Left = 0
    HistoricFaultPanel.Top = dblFormScale * 55

    txtHardFaultHeader.Font = fntScaled ' Set font for the form.
    txtHardFaultHeader.Left = dblFormScale * 152

    Label2.Font = fntScaledBold
    Label1.Font = fntScaledSmall
    Label1.Left = dblFormScale * 3
    Label1.Top = dblFormScale * 28
    lbHardFaults.Font = fntScaled
    lbHardFaults.Left = dblFormScale * 3
    lbHardFaults.Top = dblFormScale * 86
    lbHardFaults.Width = dblFormScale * 669
    lbHardFaults.Height = dblFormScale * 118
    Label3.Font = fntScaledBold
    Label3.Left = dblFormScale * 3
    Label3.Top = dblFormScale * 207
    Label4.Font = fntScaled
    Label4.Left = dblFormScale * 3
    Label4.Top = dblFormScale * 226
    HrdFaultCodeVal.Font = fntScaledSmall
    HrdFaultCodeVal.Left = dblFormScale * 135
    HrdFaultCodeVal.Top = dblFormScale * 226

    HrdFaultDisp.Font = fntScaledSmall
    HrdFaultDisp.Left = dblFormScale * 135
    HrdFaultDisp.Top = dblFormScale * 248
    HrdFaultTime.Font = fntScaledSmall
    HrdFaultTime.Left = dblFormScale * 135
    HrdFaultTime.Top = dblFormScale * 267

    ActiveInformationValue.Font = fntScaledSmall
    ActiveInformationValue.Left = dblFormScale * 108
    ActiveInformationValue.Top = dblFormScale * 288
    ActiveInformationValue.Width = dblFormScale * 564
    ActiveInformationValue.Height = dblFormScale * 76
    Label5.Font = fntScaledSmall
    Label5.Left = dblFormScale * 3
    Label5.Top = dblFormScale * 245
    Label6.Font = fntScaledSmall
    Label6.Left = dblFormScale * 3
    Label6.Top = dblFormScale * 264
    Label7.Font = fntScaledSmall
    Label7.Left = dblFormScale * 3
    Label7.Top = dblFormScale * 283
    Label15.Font = fntScaledBold
    Label14.Font = fntScaledSmall
    Label14.Left = dblFormScale * 3
    Label14.Top = dblFormScale * 19
    Label14.Width = dblFormScale * 657
    Label14.Height = dblFormScale * 64
    lbOccurredFaults.Font = fntScaled
    lbOccurredFaults.Left = dblFormScale * 4
    lbOccurredFaults.Top = dblFormScale * 86
    lbOccurredFaults.Width = dblFormScale * 668
    lbOccurredFaults.Height = dblFormScale * 118
    Label13.Font = fntScaledBold
    Label13.Left = dblFormScale * 3
    Label13.Top = dblFormScale * 207
    Label12.Font = fntScaled
    Label12.Left = dblFormScale * 3
    Label12.Top = dblFormScale * 226
    OccurredFaultCodeVal.Font = fntScaledSmall
    OccurredFaultCodeVal.Left = dblFormScale * 145
    OccurredFaultCodeVal.Top = dblFormScale * 226

    OccurredFaultDisp.Font = fntScaledSmall
    OccurredFaultDisp.Left = dblFormScale * 145
    OccurredFaultDisp.Top = dblFormScale * 245
    OccurredFaultTime.Font = fntScaledSmall
    OccurredFaultTime.Left = dblFormScale * 145
    OccurredFaultTime.Top = dblFormScale * 264

    Label11.Font = fntScaled
    Label11.Left = dblFormScale * 3
    Label11.Top = dblFormScale * 245
    Label10.Font = fntScaled
    Label10.Left = dblFormScale * 3
    Label10.Top = dblFormScale * 264
    Label9.Font = fntScaled
    Label9.Left = dblFormScale * 3
    Label9.Top = dblFormScale * 283

    OccurredInformationValue.Font = fntScaledSmall
    OccurredInformationValue.Left = dblFormScale * 108
    OccurredInformationValue.Top = dblFormScale * 288
    OccurredInformationValue.Width = dblFormScale * 548
    OccurredInformationValue.Height = dblFormScale * 31

    firstInstanceOccurredValue.Font = fntScaledSmall
    firstInstanceOccurredValue.Left = dblFormScale * 5
    firstInstanceOccurredValue.Top = dblFormScale * 319
    lastInstanceOccurredValue.Font = fntScaledSmall
    lastInstanceOccurredValue.Left = dblFormScale * 235
    lastInstanceOccurredValue.Top = dblFormScale * 319
    OccurredNumberValue.Font = fntScaledSmall
    OccurredNumberValue.Left = dblFormScale * 463
    OccurredNumberValue.Top = dblFormScale * 319

    msgDataOccurred.Left = dblFormScale * 4
    msgDataOccurred.Top = dblFormScale * 338
    msgDataOccurred.Width = dblFormScale * 668
    msgDataOccurred.Height = dblFormScale * 91

    Label26.Font = fntScaled
    Label25.Font = fntScaled
    Label25.Left = dblFormScale * 3
    Label25.Top = dblFormScale * 19
    Label25.Width = dblFormScale * 657
    Label25.Height = dblFormScale * 64
    lbHistoricFaults.Font = fntScaled
    lbHistoricFaults.Left = dblFormScale * 4
    lbHistoricFaults.Top = dblFormScale * 86
    lbHistoricFaults.Width = dblFormScale * 666
    lbHistoricFaults.Height = dblFormScale * 118
    Label24.Font = fntScaledBold
    Label24.Left = dblFormScale * 3
    Label24.Top = dblFormScale * 207
    Label23.Font = fntScaled
    Label23.Left = dblFormScale * 3
    Label23.Top = dblFormScale * 226
    HistoricalFaultCodeVal.Font = fntScaled
    HistoricalFaultCodeVal.Left = dblFormScale * 145
    HistoricalFaultCodeVal.Top = dblFormScale * 226

    lastInstanceHistoric.Font = fntScaledSmall
    lastInstanceHistoric.Left = dblFormScale * 4
    lastInstanceHistoric.Top = dblFormScale * 248
    HistoricNumberValue.Font = fntScaledSmall
    HistoricNumberValue.Left = dblFormScale * 232
    HistoricNumberValue.Top = dblFormScale * 248
    If fntOld IsNot Nothing Then fntOld.Dispose()
    If fntOldBold IsNot Nothing Then fntOldBold.Dispose()
    If fntOldSmall IsNot Nothing Then fntOldSmall.Dispose()

End Sub

Private Sub lbHardFaults_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbHardFaults.SelectedIndexChanged
    ' Str gives positive numbers a leading space, so the text before " -" looks like " 20". This
    ' handler returns early when no item is selected, as when Poll rebuilds the list.
    If lbHardFaults.SelectedItem Is Nothing Then Exit Sub
    ' Takes the code text as shown, for example " 20".
    HrdFaultCodeVal.Text = lbHardFaults.SelectedItem.ToString.Substring(0, lbHardFaults.SelectedItem.ToString.IndexOf(" -"))
    ' Each resource key is "_" plus the code run through padRight to width 3 with spaces turned to
    ' zeros, then _0, _1 or _2 for the three text fields. ResourceManager.GetString returns
    ' Nothing for a missing key, which leaves the label blank.
    HrdFaultDisp.Text = My.Resources.Faults.ResourceManager.GetString("_" + padRight(HrdFaultCodeVal.Text, 3).Replace(" ", "0") + "_0")
    HrdFaultTime.Text = My.Resources.Faults.ResourceManager.GetString("_" + padRight(HrdFaultCodeVal.Text, 3).Replace(" ", "0") + "_1")
    ActiveInformationValue.Text = My.Resources.Faults.ResourceManager.GetString("_" + padRight(HrdFaultCodeVal.Text, 3).Replace(" ", "0") + "_2")

End Sub

Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    ' Clear is disabled on this panel, since btnClearFaults_Click acts only while the occurred
    ' panel is visible.
    btnClearFaults.Enabled = False
    ActiveFaultPnl.Visible = True
    Me.Button1.Font = New Font(Me.Button1.Font.FontFamily, Me.Button1.Font.Size, FontStyle.Bold)
    Me.Button2.Font = New Font(Me.Button1.Font.FontFamily, Me.Button1.Font.Size, FontStyle.Regular)
    Me.Button3.Font = New Font(Me.Button1.Font.FontFamily, Me.Button1.Font.Size, FontStyle.Regular)
    OccurredFaultPanel.Visible = False
    HistoricFaultPanel.Visible = False
    btnClearFaults.Text = "Clear Occurred Faults"
End Sub

Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
    ActiveFaultPnl.Visible = False
    HistoricFaultPanel.Visible = False
    OccurredFaultPanel.Visible = True
    ' Re-runs the layout so the newly shown panel gets scaled fonts and positions.
    Call frmHrdFlt_SizeChanged(sender, e)

    btnClearFaults.Enabled = True
    Me.Button1.Font = New Font(Me.Button1.Font.FontFamily, Me.Button1.Font.Size, FontStyle.Regular)
    Me.Button2.Font = New Font(Me.Button1.Font.FontFamily, Me.Button1.Font.Size, FontStyle.Bold)
    Me.Button3.Font = New Font(Me.Button1.Font.FontFamily, Me.Button1.Font.Size, FontStyle.Regular)
    btnClearFaults.Text = "Clear Occurred Faults"
End Sub

Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
    ' Sets a fixed, unscaled position; the next resize moves the panel back to left 0 and top 55
    ' times the scale.
    HistoricFaultPanel.Top = 76
    HistoricFaultPanel.Left = 12
    ActiveFaultPnl.Visible = False
    OccurredFaultPanel.Visible = False
    HistoricFaultPanel.Visible = True

    Me.Button1.Font = New Font(Me.Button1.Font.FontFamily, Me.Button1.Font.Size, FontStyle.Regular)
    Me.Button2.Font = New Font(Me.Button1.Font.FontFamily, Me.Button1.Font.Size, FontStyle.Regular)
    Me.Button3.Font = New Font(Me.Button1.Font.FontFamily, Me.Button1.Font.Size, FontStyle.Bold)
    btnClearFaults.Enabled = False
End Sub

Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
    ' Passes the code chart PDF in the application folder to OpenWithSystem.
    OpenWithSystem(App_Path() & "Code_Chart.pdf")

End Sub

Private Sub lbOccurredFaults_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbOccurredFaults.SelectedIndexChanged
    If lbOccurredFaults.SelectedItem Is Nothing Then Exit Sub
    ' Uses the same code text and key scheme as the active list to fill the occurred detail
    ' labels.
    OccurredFaultCodeVal.Text = lbOccurredFaults.SelectedItem.ToString.Substring(0, lbOccurredFaults.SelectedItem.ToString.IndexOf(" -"))
    OccurredFaultDisp.Text = My.Resources.Faults.ResourceManager.GetString("_" + padRight(OccurredFaultCodeVal.Text, 3).Replace(" ", "0") + "_0")
    OccurredFaultTime.Text = My.Resources.Faults.ResourceManager.GetString("_" + padRight(OccurredFaultCodeVal.Text, 3).Replace(" ", "0") + "_1")
    OccurredInformationValue.Text = My.Resources.Faults.ResourceManager.GetString("_" + padRight(OccurredFaultCodeVal.Text, 3).Replace(" ", "0") + "_2")
End Sub

Private Sub lbHistoricFaults_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbHistoricFaults.SelectedIndexChanged
    If lbHistoricFaults.SelectedItem Is Nothing Then Exit Sub
    HistoricalFaultCodeVal.Text = lbHistoricFaults.SelectedItem.ToString.Substring(0, lbHistoricFaults.SelectedItem.ToString.IndexOf(" -"))

End Sub

''' <summary>
''' The first click only sets Tag to 1, and Poll then replays the click. The second pass refuses to
''' clear while rpm is above zero; otherwise it calls InitActionCode(2, ...) and treats any result
''' other than 1 as a failure. Tag returns to 0 on every path of the second pass.
''' </summary>
Private Sub btnClearFaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearFaults.Click
    If OccurredFaultPanel.Visible Then
        If Not btnClearFaults.Tag = 1 Then
            btnClearFaults.Tag = 1
        Else
            If Val(ffrmConnect.oPARAMS.rpm) > 0 Then
                TimedMsgBox.MsgBoxEx(My.Resources.Snipe_Diagnostics._2004, 2, MsgBoxStyle.OkOnly, My.Resources.Snipe_Diagnostics._2020)
                btnClearFaults.Tag = 0
            Else
                ' Disabled while the action runs, so it cannot be clicked again mid-clear.
                btnClearFaults.Enabled = False
                Dim intActionCode As Byte = InitActionCode(2, True, True, True)
                If Not intActionCode = 1 Then
                    btnClearFaults.Tag = 0
                    btnClearFaults.Enabled = True
                    Exit Sub
                End If
                btnClearFaults.Tag = 0
                btnClearFaults.Enabled = True

            End If
        End If
    ElseIf HistoricFaultPanel.Visible Then

    End If
End Sub

End Class
