''' <summary>
''' Shows the fault codes stored in a connected EMM or MCM controller, along with the snapshot of
''' readings captured with each fault, and builds a plain-text report of them. Poll counts its calls
''' in fh and runs RefreshFaultCodes on every 80th call or whenever FirstTime has been set by a
''' selection, the checkbox or a clear. RefreshFaultCodes reshapes the grids and arrays with
''' Setupform, reads faults through LoadFaults and snapshots through LoadFreeze, then fills the
''' combo box. RefreshForm and BuildReport then read the shared arrays varStorFaults (fault fields
''' by slot) and varFreeze (snapshot fields by slot). The form's Tag, the combo box's Tag and the
''' clear button's Tag act as flags that pause polling or arm a clear that the next poll carries
''' out.
''' </summary>
Public Class frmStorFlt2
    Dim blnActive As Boolean
    ''' <summary>
    ''' Set to request a rebuild on the next poll; Poll clears it at the end of every call, whether
    ''' or not that call was skipped.
    ''' </summary>
    Dim FirstTime As Boolean
    Dim blnClose As Boolean
    Dim intSelection As Integer
    Dim cCodes As Integer
    Dim intArrayCount As Integer
    ''' <summary>
    ''' Row 0 holds the fault code and rows 1 to 3 (or 1 to 2 for inhibited EMM faults) hold its
    ''' other fields; the second index is the fault slot. The upper bound of the first dimension
    ''' tells RefreshForm and BuildReport which layout is in use.
    ''' </summary>
    Dim varStorFaults As Object(,)
    ''' <summary>
    ''' One row per snapshot reading, matching msgData's columns one for one (11 for EMM, 10 for
    ''' MCM), indexed by the same slot as varStorFaults.
    ''' </summary>
    Dim varFreeze As Object(,)
    ''' <summary>
    ''' Latest reply from the comm object; the parse routines read it directly, so each upload must
    ''' be parsed before the next upload replaces it.
    ''' </summary>
    Dim bytRxData() As Byte
    ''' <summary>
    ''' MCM fault area assembled from two uploads: 16 records of 28 bytes, 448 bytes in all.
    ''' </summary>
    Dim bytFaults() As Byte
    Dim intCurCycle As Integer
    Dim fntScaled As System.Drawing.Font
    ''' <summary>
    ''' Poll counter; RefreshFaultCodes runs whenever it is a multiple of 80.
    ''' </summary>
    Dim fh%
    ''' <summary>
    ''' Sizes both data arrays and lays out both grids for the current device type and, for EMM, for
    ''' the normal or inhibited view; it runs at the start of every refresh, so the arrays come back
    ''' empty and correctly shaped each time.
    ''' </summary>
    Public Sub Setupform()

        Select Case g_strDeviceType
            Case "EMM"

                chkHidden.Visible = True

                ' The normal view keeps four fields per fault (code, first, last, count) in 21
                ' slots; the inhibited view keeps three (code, last, count) and hides the third
                ' fault column and the snapshot grid.
                Select Case chkHidden.Checked

                    Case False

                        'SSR - Normal fault display
                        ReDim varStorFaults(3, 20)
                        msgData.Visible = True
                        Me.msgFaults.Columns.Item(2).Visible = True
                        Me.msgFaults.Columns.Item(0).HeaderText = "First Instance(HHH:mm)"
                        Me.msgFaults.Columns.Item(1).HeaderText = "Last Instance(HHH:mm)"
                        Me.msgFaults.Columns.Item(2).HeaderText = "# of occurances"

                    Case True

                        'SSR - Inhibited fault display
                        ReDim varStorFaults(2, 20)

                        msgData.Visible = False

                        Me.msgFaults.Columns.Item(2).Visible = False

                        Me.msgFaults.Columns.Item(0).HeaderText = "Last Instance (hours)"
                        Me.msgFaults.Columns.Item(1).HeaderText = "# of occurances"

                End Select

                ' The snapshot grid stays hidden when ffrmConnect.varFreeze is False; in that case
                ' LoadFreeze reads nothing for EMM.
                If ffrmConnect.varFreeze = False Then
                    msgData.Visible = False
                End If
                ReDim varFreeze(10, 20)

                ' These two loops force exactly 11 columns, one per varFreeze row, whatever count
                ' the grid had before.
                Do Until msgData.ColumnCount >= 11
                    msgData.Columns.Add(msgData.ColumnCount, msgData.ColumnCount)
                Loop

                Do Until msgData.ColumnCount <= 11
                    msgData.Columns.RemoveAt(msgData.ColumnCount - 1)

                Loop

                msgData.Columns.Item(0).HeaderText = "RPM"
                msgData.Columns.Item(1).HeaderText = "TPS%"
                msgData.Columns.Item(2).HeaderText = "Baro kPa"
                msgData.Columns.Item(3).HeaderText = "Air Temp °C"
                msgData.Columns.Item(4).HeaderText = "Port Temp °C"
                msgData.Columns.Item(5).HeaderText = "Stbd Temp °C"
                msgData.Columns.Item(6).HeaderText = "EMM Temp °C"
                msgData.Columns.Item(7).HeaderText = "Exh Pres ''H2O"
                msgData.Columns.Item(8).HeaderText = "Water Pres"
                msgData.Columns.Item(9).HeaderText = "Sys Volt"
                msgData.Columns.Item(10).HeaderText = "Bat Volt"

            Case "MCM"

                chkHidden.Visible = False

                ' MCM has 16 fault slots (0 to 15), matching the 16 records parseMCM reads, and
                ' ten snapshot columns.
                ReDim varStorFaults(3, 15)

                msgData.Visible = True

                Me.msgFaults.Columns.Item(2).Visible = True
                Me.msgFaults.Columns.Item(0).HeaderText = "Current Key Cycle"
                Me.msgFaults.Columns.Item(1).HeaderText = "Last Key Cycle"
                Me.msgFaults.Columns.Item(2).HeaderText = "# of occurances"

                ReDim varFreeze(9, 15)

                Do Until msgData.ColumnCount >= 10
                    msgData.Columns.Add(msgData.ColumnCount, msgData.ColumnCount)
                Loop

                Do Until msgData.ColumnCount <= 10
                    msgData.Columns.RemoveAt(msgData.ColumnCount - 1)

                Loop

                msgData.Columns.Item(0).HeaderText = "Time (MCM)"
                msgData.Columns.Item(1).HeaderText = "Time(ENG)"
                msgData.Columns.Item(2).HeaderText = "+5 Ref"
                msgData.Columns.Item(3).HeaderText = "Batt'y V"
                msgData.Columns.Item(4).HeaderText = "TPS A"
                msgData.Columns.Item(5).HeaderText = "TPS B"
                msgData.Columns.Item(6).HeaderText = "SPS A"
                msgData.Columns.Item(7).HeaderText = "SPS B"
                msgData.Columns.Item(8).HeaderText = "Throttle %"
                msgData.Columns.Item(9).HeaderText = "Gear"

        End Select

        ' Column widths depend on the column count just set, so they are recomputed here.
        Call Resizer_ResizeComplete()


    End Sub

    Public Sub Poll()

        ' Skipped while FormClosing has flagged the form (Tag "1"), while it is minimized, or
        ' while the fault list is dropped down, so a refresh does not disturb a choice in
        ' progress.
        If Not (Me.Tag = "1" _
                Or (WindowState = FormWindowState.Minimized) _
                Or imgcboFaults.Tag = "1") Then

            If FirstTime Then
                Call Setupform()
            End If
            blnActive = True

            ' A Tag of 1 means the user armed a clear; performing the click here runs the clear
            ' inside the poll rather than inside the original click.
            If cmdClrStored.Tag = 1 Then
                cmdClrStored.PerformClick()
            End If
            If Not cmdClrHidden Is Nothing Then
                If cmdClrHidden.Tag = 1 Then
                    cmdClrHidden.PerformClick()
                End If
            End If
            ' Full refresh every 80th poll or on request; because fh starts at 0, the first poll
            ' also qualifies.
            If fh Mod 80 = 0 Or FirstTime = True Then
                Call RefreshFaultCodes()
            End If
            fh = fh + 1
        End If
        FirstTime = False
        blnActive = False
    End Sub

    ''' <summary>
    ''' Erases, reshapes and reloads both arrays, and rebuilds the fault list only when the number
    ''' of faults has changed, so the user's selection survives refreshes where the count stays the
    ''' same.
    ''' </summary>
    Public Sub RefreshFaultCodes()
        Dim i%, j%
        Erase varStorFaults
        Erase varFreeze
        Call Setupform()

        Call LoadFaults()
        Call LoadFreeze()
        intArrayCount = 0

        ' Counts filled slots from slot 0 up to the first empty one; a code that compares equal to
        ' Nothing, which for a number includes 0, also ends the count. With faults in slots 0 to
        ' 4, intArrayCount becomes 5.
        Do Until intArrayCount > UBound(varStorFaults, 2) OrElse varStorFaults(0, intArrayCount) = Nothing
            intArrayCount = intArrayCount + 1
        Loop

        j = imgcboFaults.Items.Count
        ' When the list is rebuilt, the selection returns to the first fault and the grids stay
        ' hidden until the visibility step below.
        If intArrayCount <> j Then

            imgcboFaults.Items.Clear()
            imgcboFaults.Text = Nothing
            Me.msgFaults.Visible = False
            Me.msgData.Visible = False

            intSelection = 0
            i = 0
            ' Errors while adding an entry are ignored, so one bad entry does not stop the rest of
            ' the list.
            On Error Resume Next
            Do Until i > UBound(varStorFaults, 2) OrElse varStorFaults(0, i) = Nothing

                ' Codes within FaultCode's range take its text; any higher code, such as one equal
                ' to FaultCode.Length, gets the out-of-range label.
                If varStorFaults(0, i) < FaultCode.Length Then
                    imgcboFaults.Items.Add(varStorFaults(0, i) & " - " & FaultCode(varStorFaults(0, i)))
                Else
                    imgcboFaults.Items.Add(varStorFaults(0, i) & _
                                           " - Fault outside defined range")
                End If
                i = i + 1
            Loop
            On Error GoTo 0
        End If

        Delay(0.4)

        If intArrayCount = 0 Then 'Return code for CCP failure
            imgcboFaults.Visible = False
            cmdClrStored.Visible = False
            Me.msgFaults.Visible = False
            Me.msgData.Visible = False
        Else
            imgcboFaults.Visible = True
            Me.msgFaults.Visible = True

            ' The snapshot grid and the clear button apply only to the normal view; in the
            ' inhibited view both stay hidden, and for EMM the snapshot grid shows only when
            ' varFreeze is enabled.
            If chkHidden.Checked = False Then
                If (ffrmConnect.varFreeze = True _
                        Or g_strDeviceType = "MCM") Then
                    Me.msgData.Visible = True
                End If
                cmdClrStored.Visible = True
            Else
                Me.msgData.Visible = False
                cmdClrStored.Visible = False
            End If

        End If


        ' Re-selecting by intSelection keeps the same fault on screen after a refresh; with no
        ' faults there is no item to select.
        If intArrayCount <> 0 Then
            imgcboFaults.SelectedItem = imgcboFaults.Items.Item(intSelection)
            intSelection = imgcboFaults.SelectedIndex
        End If
        Call RefreshForm()

    End Sub

    ''' <summary>
    ''' Shows the selected slot in one row of each grid, then rebuilds the text report.
    ''' </summary>
    Private Sub RefreshForm()

        If msgData.Rows.Count > 0 Then 'Check for "phantom" blank row, remove it.
            msgData.Rows.RemoveAt(0)
        End If
        msgData.Rows.Add()
        ' UBound without a dimension gives the first bound, so each varFreeze row maps to one
        ' msgData column: 0 to 10 for EMM, 0 to 9 for MCM.
        For i% = 0 To UBound(varFreeze)
            msgData.Rows(0).Cells(i).Value = varFreeze(i, intSelection)
        Next i

        If msgFaults.RowCount > 0 Then 'Check for "phantom" blank row, remove it.
            msgFaults.Rows.RemoveAt(0)
        End If
        msgFaults.Rows.Add()
        ' Row 0 of varStorFaults is the code already shown in the combo box, so rows 1 and up go
        ' to cells 0 and up; for MCM, row 1 (the current cycle) lands under "Current Key Cycle".
        For i% = 1 To UBound(varStorFaults)
            msgFaults.Rows(0).Cells(i - 1).Value = varStorFaults(i, intSelection)
        Next i
        Call Resizer_ResizeComplete()
        Call BuildReport()
    End Sub

    ''' <summary>
    ''' Fills varStorFaults from the device; any failed upload exits at once, keeping the slots
    ''' filled so far and leaving the rest empty, which RefreshFaultCodes treats as the end of the
    ''' list.
    ''' </summary>
    Private Sub LoadFaults()
        Dim bRet As Integer
        Dim i2 As Integer

        Select Case g_strDeviceType
            Case "EMM"
                Select Case ffrmConnect.varEmmType

                    ' Only these two EMM types are read; for any other type the arrays stay empty
                    ' and the form shows no faults.
                    Case "SSR Bat", "SSR Golden Eagle"
                        Select Case chkHidden.Checked
                            Case False
                                'Specifically to request normal, non-inhibted fault codes
                                bytRxData = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(93, &H36, 0, 0, 2, 0, False)
                                If Not IsArrayAllocated(bytRxData) Then _
                                    Exit Sub
                                Call parseSSR(0)

                                bytRxData = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(107, &H36, 0, 0, 2, 0, False)
                                If Not IsArrayAllocated(bytRxData) Then _
                                    Exit Sub
                                Call parseSSR(6)

                                bytRxData = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(122, &H36, 0, 0, 2, 0, False)
                                If Not IsArrayAllocated(bytRxData) Then _
                                    Exit Sub
                                Call parseSSR(12)

                            Case True
                                'VIEW INHIBITED FAULTS

                                bytRxData = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(177, &H2D, 0, 0, 2, 0, False)
                                If Not IsArrayAllocated(bytRxData) Then _
                                Exit Sub
                                Call parseSSR_Hidden(0)

                                bytRxData = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(178, &H2D, 0, 0, 2, 0, False)
                                If Not IsArrayAllocated(bytRxData) Then _
                                Exit Sub
                                Call parseSSR_Hidden(9)

                        End Select
                End Select

            Case "MCM"

                bytRxData = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(&H42, &H2, 0, 0, 2, 0, False) 'Get current key cycle number
                If Not IsArrayAllocated(bytRxData) Then _
                    Exit Sub
                ' The key cycle is big-endian: bytes 1 and 44 give 1*256+44 = 300.
                intCurCycle = CInt(bytRxData(0) * 256 + bytRxData(1))

                ReDim bytFaults(447)

                ' Sets the device read pointer; any return other than 1 abandons the read.
                bRet = ffrmConnect.oComm.CCP_SET_MTA(&HFD000, &H2, 0, 0)
                If bRet <> 1 Then Exit Sub

                ' The read comes in two pieces: 255 bytes (&HFF) into indexes 0 to 254, then 193
                ' bytes into 255 to 447, together the 448 bytes of 16 records of 28.
                bytRxData = ffrmConnect.oComm.CCP_UPLOAD(&HFF, 2)
                If Not IsArrayAllocated(bytRxData) Then _
                    Exit Sub

                For i2 = 0 To 254
                    bytFaults(i2) = bytRxData(i2)
                Next i2

                bytRxData = ffrmConnect.oComm.CCP_UPLOAD(193, 2)
                If Not IsArrayAllocated(bytRxData) Then _
                    Exit Sub
                For i2 = 255 To 447
                    ' Subtracting &HFF (255) restarts at index 0 of the second reply.
                    bytFaults(i2) = bytRxData(i2 - &HFF)
                Next i2

                parseMCM()

        End Select

    End Sub
    ''' <summary>
    ''' Turns the 28-byte MCM records into fault fields and snapshot values: byte 0 is the code,
    ''' bytes 1 to 8 are two values passed to Sec_Time, byte 9 is a pass/fail flag, bytes 10 to 23
    ''' are seven two-byte values, and bytes 24 to 27 are the two counters.
    ''' </summary>
    Private Sub parseMCM()
        Dim i%, j%, k%
        Dim varTemp2 As Object
        Dim intBitFields% = 15 'All records hold faults unless a 255 value ends the list

        For i = 0 To 15
            ' A code byte of 255 ends the list and intBitFields becomes the last filled slot: 255
            ' in record 3 gives 2, and 255 in record 0 gives -1, which makes every loop below run
            ' zero times.
            If bytFaults(i * 28) <> 255 Then
                varStorFaults(0, i) = bytFaults(i * 28)
            Else
                intBitFields = i - 1 'Last faults prior to 255 value
                Exit For
            End If
        Next i
        For i = 0 To intBitFields
            ' Every fault gets the current key cycle read in LoadFaults, shown under "Current Key
            ' Cycle".
            varStorFaults(1, i) = intCurCycle
        Next i
        For i = 0 To intBitFields
            ' Bytes 26 and 27 form the value shown under "Last Key Cycle", and bytes 24 and 25
            ' form the occurrence count; bytes 0 and 3 give 3.
            varStorFaults(2, i) = CLng(bytFaults((i * 28) + 26) * 256) + bytFaults((i * 28) + 27)
        Next i
        For i = 0 To intBitFields
            varStorFaults(3, i) = CLng(bytFaults((i * 28) + 24) * 256) + bytFaults((i * 28) + 25)
        Next i

        For i = 0 To intBitFields
            ' Column 0 ("Time (MCM)") uses bytes 5 to 8 and column 1 ("Time(ENG)") uses bytes 1 to
            ' 4.
            varFreeze(0, i) = Sec_Time(Byte4(bytFaults((i * 28) + 5), bytFaults((i * 28) + 6), bytFaults((i * 28) + 7), bytFaults((i * 28) + 8)))
        Next i
        For i = 0 To intBitFields
            varFreeze(1, i) = Sec_Time(Byte4(bytFaults((i * 28) + 1), bytFaults((i * 28) + 2), bytFaults((i * 28) + 3), bytFaults((i * 28) + 4)))
        Next i
        For i = 0 To intBitFields
            varTemp2 = bytFaults((i * 28) + 9)
            ' Zero shows PASS and any other byte shows FAIL.
            If varTemp2 = &H0 Then
                varFreeze(2, i) = "PASS"
            Else
                varFreeze(2, i) = "FAIL"
            End If
        Next i
        For i = 0 To intBitFields
            ' Divided by 51.2 and shown to one decimal; a value of 256 shows as 5.0.
            varFreeze(3, i) = Format(Byte2(bytFaults((i * 28) + 10), bytFaults((i * 28) + 11), False) / 51.2, "#0.0")
        Next i
        For i = 0 To intBitFields
            varFreeze(4, i) = Byte2(bytFaults((i * 28) + 12), bytFaults((i * 28) + 13), False)
        Next i
        For i = 0 To intBitFields
            varFreeze(5, i) = Byte2(bytFaults((i * 28) + 14), bytFaults((i * 28) + 15), False)
        Next i
        For i = 0 To intBitFields
            varFreeze(6, i) = Byte2(bytFaults((i * 28) + 16), bytFaults((i * 28) + 17), False)
        Next i
        For i = 0 To intBitFields
            varFreeze(7, i) = Byte2(bytFaults((i * 28) + 18), bytFaults((i * 28) + 19), False)
        Next i
        For i = 0 To intBitFields
            varTemp2 = Byte2(bytFaults((i * 28) + 20), bytFaults((i * 28) + 21), False)
            ' &HFFFF marks a missing reading and shows as N/A; otherwise the value is in tenths,
            ' so 455 shows as 45.5.
            If varTemp2 = &HFFFF Then
                varFreeze(8, i) = "N/A"
            Else
                varFreeze(8, i) = Byte2(bytFaults((i * 28) + 20), bytFaults((i * 28) + 21), False) / 10
            End If
        Next i
        For i = 0 To intBitFields
            varTemp2 = Byte2(bytFaults((i * 28) + 22), bytFaults((i * 28) + 23), False)
            ' Only codes 0 to 3 are mapped; any other value leaves the cell empty.
            Select Case varTemp2
                Case &H0
                    varFreeze(9, i) = "N"
                Case &H1
                    varFreeze(9, i) = "F"
                Case &H2
                    varFreeze(9, i) = "R"
                Case &H3
                    varFreeze(9, i) = "N/A"
            End Select
        Next i
    End Sub

    ''' <summary>
    ''' Reads six 9-byte records from bytRxData into slots sector to sector+5: bytes 0 and 1 are the
    ''' code, byte 2 is the count, and bytes 3 to 5 and 6 to 8 are each an hours:minutes time.
    ''' </summary>
    Private Sub parseSSR(ByVal sector As Integer)
        Dim I As Byte

        For I = 0 To 5
            ' The bitwise And of the two code bytes equals &HFF only when both are 255, which
            ' marks an unused record; its slot is left empty.
            If (bytRxData((I * 9)) And bytRxData((I * 9) + 1)) <> &HFF Then

                varStorFaults(0, I + sector) = CLng(bytRxData(I * 9) * 256) + bytRxData((I * 9) + 1)
                ' Hours are two big-endian bytes and minutes one byte padded to two digits, so
                ' bytes 1, 2 and 7 give " 258:07"; Str adds the leading space for the sign.
                varStorFaults(1, I + sector) = Str(CLng(bytRxData((I * 9) + 3) * 256) + bytRxData((I * 9) + 4)) & ":" & Format(bytRxData((I * 9) + 5), "00")
                varStorFaults(2, I + sector) = Str(CLng(bytRxData((I * 9) + 6) * 256) + bytRxData((I * 9) + 7)) & ":" & Format(bytRxData((I * 9) + 8), "00")
                varStorFaults(3, I + sector) = bytRxData((I * 9) + 2)

            End If
        Next
    End Sub

    ''' <summary>
    ''' For EMM with snapshots enabled, reads four 16-byte snapshots per upload, raising the first
    ''' upload argument by one each time (233, 234, ...) and the slot by four, until the slot at the
    ''' start of a group is empty; for MCM, parseMCM has already filled varFreeze.
    ''' </summary>
    Private Sub LoadFreeze()
        Dim iterations As Integer
        Dim a, b As Integer

        a = 0
        b = 0

        Select Case g_strDeviceType
            Case "EMM"
                If ffrmConnect.varFreeze Then

                    ' Emptiness is checked only at the start of each group of four, so the last
                    ' group may fill snapshot slots past the last fault; those slots have no code
                    ' and are never shown.
                    Do Until varStorFaults(0, a) = Nothing

                        bytRxData = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(233 + b, &H40, 0, 0, 2, 0, False) 'All EMM faults by updating same diagnostic pointer
                        If Not IsArrayAllocated(bytRxData) Then _
                            Exit Sub
                        For iterations = 0 To 3

                            ' The offset iterations*16 picks the snapshot within the reply, so the
                            ' third snapshot (iterations = 2) reads RPM from bytes 32 and 33.
                            varFreeze(0, a + iterations) = CLng(bytRxData(00 + iterations * 16) * 256) + bytRxData(01 + iterations * 16) 'RPM
                            ' TPS is the raw value divided by 2.5 (250 gives 100), and baro is the
                            ' raw value halved.
                            varFreeze(1, a + iterations) = bytRxData(02 + iterations * 16) / 2.5 'TPS%
                            varFreeze(2, a + iterations) = bytRxData(03 + iterations * 16) / 2 'Baro
                            ' Bytes above 127 are two's-complement negatives: 250 becomes 250 -
                            ' 256 = -6.
                            If bytRxData(04 + iterations * 16) > 127 Then
                                varFreeze(3, a + iterations) = CLng(bytRxData(04 + iterations * 16)) - 256
                            Else
                                varFreeze(3, a + iterations) = bytRxData(04 + iterations * 16)
                            End If
                            If bytRxData(05 + iterations * 16) > 127 Then
                                varFreeze(4, a + iterations) = CLng(bytRxData(05 + iterations * 16)) - 256
                            Else
                                varFreeze(4, a + iterations) = bytRxData(05 + iterations * 16) 'PORT HEAD TEMP °C
                            End If
                            If bytRxData(06 + iterations * 16) > 127 Then
                                varFreeze(5, a + iterations) = CLng(bytRxData(06 + iterations * 16)) - 256
                            Else
                                varFreeze(5, a + iterations) = bytRxData(06 + iterations * 16) 'STBD HEAD TEMP °C
                            End If
                            If bytRxData(07 + iterations * 16) > 127 Then
                                varFreeze(6, a + iterations) = CLng(bytRxData(07 + iterations * 16)) - 256
                            Else
                                varFreeze(6, a + iterations) = bytRxData(07 + iterations * 16) 'EMM TEMP °C
                            End If
                            If bytRxData(08 + iterations * 16) > 127 Then
                                varFreeze(7, a + iterations) = CLng(bytRxData(08 + iterations * 16)) - 256
                            Else
                                varFreeze(7, a + iterations) = bytRxData(08 + iterations * 16) 'EXHAUST PRESSURE
                            End If

                            ' Water pressure and system voltage are in quarter units and battery
                            ' voltage in eighths, so a raw 100 gives 25, 25 and 12.5.
                            varFreeze(8, a + iterations) = bytRxData(09 + iterations * 16) / 4 'WATER PRESSURE
                            varFreeze(9, a + iterations) = bytRxData(10 + iterations * 16) / 4 'SYSTEM VOLTAGE
                            varFreeze(10, a + iterations) = bytRxData(11 + iterations * 16) / 8 'BATTERY VOLTAGE

                        Next iterations
                        a = a + 4
                        b = b + 1
                    Loop
                End If
            Case "MCM"
        End Select
    End Sub
    ''' <summary>
    ''' Reads nine 5-byte inhibited-fault records into slots sector to sector+8: the code is in
    ''' bytes 0 and 1, the count in byte 2 and the last-instance hours in bytes 3 and 4; a record
    ''' whose code bytes are both 255 is skipped.
    ''' </summary>
    Private Sub parseSSR_Hidden(ByVal sector As Integer)
        Dim I As Byte

        For I = 0 To 8
            If (bytRxData((I * 5)) And bytRxData((I * 5) + 1)) <> &HFF Then
                varStorFaults(0, I + sector) = CLng(bytRxData(I * 5) * 256) + bytRxData((I * 5) + 1)
                varStorFaults(1, I + sector) = Str(CLng(bytRxData((I * 5) + 3) * 256) + bytRxData((I * 5) + 4))
                varStorFaults(2, I + sector) = bytRxData((I * 5) + 2)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Writes one text line per filled slot into txtStoredFaults, up to the first empty code,
    ''' choosing columns by the first bound of varStorFaults: 3 for normal EMM and MCM, 2 for
    ''' inhibited EMM.
    ''' </summary>
    Private Sub BuildReport()
        Dim i%
        Dim N%
        Me.txtStoredFaults.Text = Nothing
        N = 0
        Do Until N > UBound(varStorFaults, 2) OrElse varStorFaults(0, N) = Nothing
            If UBound(varStorFaults) = 3 Then
                ' Padding followed by Strings.Right right-aligns each field to a fixed width: code
                ' 42 becomes "  42", while a longer value keeps only its last characters, so 12345
                ' becomes "2345".
                Me.txtStoredFaults.Text = txtStoredFaults.Text & Strings.Right("    " & varStorFaults(0, N), 4) & " | "
                ' The report order is code, count, then the two instance fields, which differs
                ' from the grid order.
                Me.txtStoredFaults.Text = txtStoredFaults.Text & Strings.Right("     " & varStorFaults(3, N), 5) & " | "
                Me.txtStoredFaults.Text = txtStoredFaults.Text & Strings.Right("       " & varStorFaults(1, N), 7) & " | "
                Me.txtStoredFaults.Text = txtStoredFaults.Text & Strings.Right("       " & varStorFaults(2, N), 7) & " | "

                'FAULT DESCRIPTION
                If varStorFaults(0, N) < FaultCode.Length Then
                    Me.txtStoredFaults.Text = txtStoredFaults.Text & FaultCode(varStorFaults(0, N))
                Else
                    Me.txtStoredFaults.Text = txtStoredFaults.Text & varStorFaults(0, N) & _
                               " - Fault outside defined range"
                End If

            ElseIf UBound(varStorFaults) = 2 Then
                Me.txtStoredFaults.Text = txtStoredFaults.Text & Strings.Right("    " & varStorFaults(0, N), 4) & " | "
                'OCCURANCE
                Me.txtStoredFaults.Text = txtStoredFaults.Text & Strings.Right("     " & varStorFaults(2, N), 5) & " | "
                Me.txtStoredFaults.Text = txtStoredFaults.Text & Strings.Right("       " & varStorFaults(1, N), 7) & " | "
                'FAULT DESCRIPTION
                If varStorFaults(0, N) < FaultCode.Length Then
                    Me.txtStoredFaults.Text = txtStoredFaults.Text & FaultCode(varStorFaults(0, N))
                Else
                    Me.txtStoredFaults.Text = txtStoredFaults.Text & varStorFaults(0, N) & _
                               " - Fault outside defined range"
                End If
            Else
                For i = 0 To UBound(varStorFaults)
                    Me.txtStoredFaults.Text = txtStoredFaults.Text & _
                        Strings.Right("    " & varStorFaults(i, N), 4)
                    If i <= UBound(varStorFaults) - 1 Then
                        Me.txtStoredFaults.Text = txtStoredFaults.Text & _
                            msgFaults.Columns.Item(i).HeaderText & " = "
                    End If
                Next i
            End If

            ' Snapshot values are appended for MCM always, and for EMM only in the normal view
            ' with snapshots enabled, each labelled by its msgData header.
            If g_strDeviceType = "MCM" Or (Not chkHidden.Checked And ffrmConnect.varFreeze) = True Then
                For i = 0 To UBound(varFreeze)
                    Me.txtStoredFaults.Text = txtStoredFaults.Text & _
                        msgData.Columns.Item(i).HeaderText & " = " & varFreeze(i, N) & ",  "
                Next i
            End If
            N = N + 1
            Me.txtStoredFaults.Text = txtStoredFaults.Text & ControlChars.NewLine
        Loop
    End Sub

    ''' <summary>
    ''' Splits 99 percent of each grid's width evenly among its columns; msgData at 857 wide with 10
    ''' columns gives 848.43/10, which rounds to 85 each.
    ''' </summary>
    Private Sub Resizer_ResizeComplete()
        Dim i%
        For i = 0 To msgData.ColumnCount - 1
            msgData.Columns.Item(i).Width = msgData.Width * 0.99 / msgData.ColumnCount
        Next i

        For i = 0 To msgFaults.ColumnCount - 1
            msgFaults.Columns.Item(i).Width = msgFaults.Width * 0.99 / msgFaults.ColumnCount
        Next i

    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        If blnClose Then Exit Sub

        SetFormFonts(Me)
        intSelection = 0
        ' Tag 0 lets FormClosing save the layout and cancel the first close; Poll stops once Tag
        ' becomes 1.
        Me.Tag = 0
        ' Makes the first poll lay out and load the form.
        FirstTime = True
        ' Cleared here, so Poll and chkHidden_CheckedChanged check it for Nothing before use.
        cmdClrHidden = Nothing


    End Sub

    ''' <summary>
    ''' Switching views forces a full rebuild on the next poll, because the array shape and columns
    ''' differ; the hidden-clear button appears only when blnAuthLevel(6) is set and the inhibited
    ''' view is on.
    ''' </summary>
    Private Sub chkHidden_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkHidden.CheckedChanged
        FirstTime = True
        If blnAuthLevel(6) And chkHidden.Checked Then

            If cmdClrHidden IsNot Nothing Then
                cmdClrHidden.Visible = True
            End If
            cmdClrStored.Visible = False
        Else

            If cmdClrHidden IsNot Nothing Then
                cmdClrHidden.Visible = False
            End If
            cmdClrStored.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Two-step clear: a user click only arms the button (Tag 1), and the next Poll performs the
    ''' click again, which passes this check and runs the clear.
    ''' </summary>
    Private Sub cmdClrStored_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClrStored.Click
        Dim bRetVal As Byte
        If cmdClrStored.Tag <> 1 Then
            cmdClrStored.Tag = 1
            Exit Sub
        End If
        ' Refused while the reported rpm is above zero; the button is disarmed so the poll does
        ' not retry.
        If Val(ffrmConnect.oPARAMS.rpm) > 0 Then
            MsgBoxEx(My.Resources.Snipe_Diagnostics._2004, 2, MsgBoxStyle.OkOnly, My.Resources.Snipe_Diagnostics._2020)
            cmdClrStored.Tag = 0
            Exit Sub
        End If
        cmdClrStored.Enabled = False

        bRetVal = InitActionCode(&H2, True, True, True)

        ' The button is re-enabled and disarmed either way. Only a return of 1 counts as success,
        ' which forces a refresh on the next poll.
        cmdClrStored.Tag = 0
        cmdClrStored.Enabled = True
        If bRetVal <> 1 Then Exit Sub
        FirstTime = True

    End Sub

    Private Sub imgcboFaults_DropDown1(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgcboFaults.DropDown
        ' While the list is dropped down, Tag "1" pauses Poll; losing focus or choosing an item
        ' resumes it.
        imgcboFaults.Tag = "1"
    End Sub

    Private Sub imgcboFaults_LostFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgcboFaults.LostFocus
        imgcboFaults.Tag = ""
    End Sub

    Private Sub imgcboFaults_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgcboFaults.SelectedIndexChanged
        intSelection = imgcboFaults.SelectedIndex
        ' Requests a refresh on the next poll so the grids show the newly selected slot.
        FirstTime = True
        imgcboFaults.Tag = ""
    End Sub

    Private Sub frmStorFlt2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Focus()
    End Sub

    ''' <summary>
    ''' The first close request (Tag 0) saves position and size unless the form is minimized, then
    ''' cancels the close; Tag then becomes 1, which stops Poll and lets a later close go through.
    ''' </summary>
    Private Sub frmStorFlt2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.Tag = 0 Then
            ' Tag 1 signify's Reset Form.

            If (WindowState <> FormWindowState.Minimized) Then
                SaveSetting(My.Application.Info.Title, "Settings", "StorFlt2Left", CStr(Me.Left))
                SaveSetting(My.Application.Info.Title, "Settings", "StorFlt2Top", CStr(Me.Top))
                SaveSetting(My.Application.Info.Title, "Settings", "StorFlt2Width", CStr(Me.Width))
                SaveSetting(My.Application.Info.Title, "Settings", "StorFlt2Height", CStr(Me.Height))
            End If

            e.Cancel = True
        End If
        Me.Tag = 1
    End Sub

    ''' <summary>
    ''' Scales fonts and control geometry by the smaller of width/875 and height/255; a 1750 by 600
    ''' form gives ratios 2 and 2.35, so the scale is 2, the font is 24 points and msgData is 1714
    ''' wide.
    ''' </summary>
    Private Sub frmStorFlt2_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

        Dim wRatio As Double = Me.Width / 875
        Dim hRatio As Double = Me.Height / 255

        Dim FontScale As Double
        If wRatio < hRatio Then
            FontScale = wRatio
        Else
            FontScale = hRatio
        End If

        Dim TheSize As Integer = CInt(12 * FontScale)
        ' Keeps the font size at least 1 for very small windows.
        If TheSize < 1 Then TheSize = 1
        Dim fntOld As Font = Nothing
        fntScaled = ScaledFont(fntScaled, CSng(TheSize), fntOld)
        Me.Font = fntScaled

        imgcboFaults.Font = fntScaled
        imgcboFaults.Width = CInt(FontScale * 413)

        msgFaults.Font = fntScaled
        msgFaults.Width = CInt(492 * FontScale)
        msgFaults.Height = CInt(88 * FontScale)
        msgFaults.Top = CInt(33 * FontScale)

        msgData.Font = fntScaled
        msgData.Width = CInt(857 * FontScale)
        msgData.Height = CInt(88 * FontScale)
        msgData.Top = CInt(127 * FontScale)

        cmdClrStored.Font = fntScaled
        cmdClrStored.Width = CInt(129 * FontScale)
        cmdClrStored.Height = CInt(57 * FontScale)
        cmdClrStored.Left = CInt(633 * FontScale)
        cmdClrStored.Top = CInt(12 * FontScale)

        chkHidden.Font = fntScaled
        chkHidden.Left = CInt(504 * FontScale)
        chkHidden.Top = CInt(80 * FontScale)
        ' fntOld, when ScaledFont sets it, is disposed only after every control has moved to the
        ' new font.
        If fntOld IsNot Nothing Then fntOld.Dispose()

    End Sub

End Class
