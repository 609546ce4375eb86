''' <summary>
''' Records a timed log of engine parameters chosen with check boxes, then writes it as a CSV file
''' in the Export folder. The constructor loads the check boxes into the chkParam array and restores
''' the saved interval, period and selection. The CheckedChanged and interval handlers keep the
''' number of checked boxes within a limit set for each interval. Pressing Sample sizes the Data
''' grid from the two sliders and starts tmrSample, whose handler copies one row of current values
''' from ffrmConnect.oPARAMS on each tick until Tick passes SamLength, and then calls WriteFile. A
''' comm-loss flag checked on every tick closes the form instead, and closing saves the settings and
''' turns back on the main form's poll timer, which the constructor turned off.
''' </summary>
Public Class frmLog
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' When True at closing, that close is cancelled once and the flag is cleared.
    ''' </summary>
    Private blnActive As Boolean
    ''' <summary>
    ''' Row of Data that the next timer tick fills; it runs from 0 to SamLength, and a value above
    ''' SamLength ends the run.
    ''' </summary>
    Private Tick As Integer
    ''' <summary>
    ''' Count of boxes that are both checked and enabled, recounted from scratch by the constructor
    ''' and by the CheckedChanged handler; ListLength uses it for the Data column count and
    ''' maxSelection tests it.
    ''' </summary>
    Private intNumParams As Integer
    ''' <summary>
    ''' Seconds between samples, sldInterval.Value / 10, set by ListLength.
    ''' </summary>
    Private SamRate As Single
    ''' <summary>
    ''' Highest row index of Data, which is the whole number of samples that fit in the period; set
    ''' by ListLength.
    ''' </summary>
    Private SamLength As Single
    ''' <summary>
    ''' Sample grid with one row per tick and one column per selected box in slot order, holding
    ''' values as text until WriteFile writes them.
    ''' </summary>
    Private Data(,) As String
    ''' <summary>
    ''' Number of runs started since the form opened; set to 0 in New and raised by each Sample
    ''' press.
    ''' </summary>
    Private Seq As Integer
    ''' <summary>
    ''' Timer() readings taken at the start and the end of a run.
    ''' </summary>
    Private Time1, Time2 As Single
    ''' <summary>
    ''' Check boxes by slot 0 to 64; slots 37 to 41 are Nothing, so every loop over the array skips
    ''' Nothing entries. Slot order gives both the column order of a run and the character order of
    ''' the saved selection string.
    ''' </summary>
    Dim chkParam() As CheckBox
    ''' <summary>
    ''' Selection buttons by index; index 0 holds Nothing and index 1 holds cmdSelection_1.
    ''' </summary>
    Dim cmdSelection() As Button

    ''' <summary>
    ''' Compares intNumParams with a limit for the interval position (6 at 2, 7 at 3, 9 at 4, 14 at
    ''' 5, 24 at 6, 39 at 7 and 8) and returns True once the count has reached that limit, so a
    ''' caller may add a box only while it returns False. For example, with the slider at 4 and 9
    ''' boxes checked it returns True; a slider value outside 2 to 8 gives False.
    ''' </summary>
    Public Function maxSelection() As Boolean
        ' This function returns a boolean value indicating whether the form has reached the maximum
        ' number of allowed elements for the sample time and HSC rates.  Returns TRUE if maximum is not exceeded
        maxSelection = False

        Select Case sldInterval.Value
            Case 2
                If intNumParams >= 6 Then maxSelection = True
            Case 3
                If intNumParams >= 7 Then maxSelection = True
            Case 4
                If intNumParams >= 9 Then maxSelection = True
            Case 5
                If intNumParams >= 14 Then maxSelection = True
            Case 6
                If intNumParams >= 24 Then maxSelection = True
            Case 7
                If intNumParams >= 39 Then maxSelection = True
            Case 8
                If intNumParams >= 39 Then maxSelection = True
        End Select
    End Function

    ''' <summary>
    ''' Index 0 checks every enabled box in slot order and index 1 clears them all. Each Checked =
    ''' True fires the CheckedChanged handler, which recounts intNumParams, so maxSelection is
    ''' tested afresh for each box and no more boxes are added once the limit is reached. A box
    ''' skipped that way sets blnCheck, so the loop shows one message at the end instead of one per
    ''' box.
    ''' </summary>
    Private Sub cmdSelection_Click(ByVal Index As Integer)
        Dim intIndex As Integer
        Dim blnCheck As Boolean

        blnCheck = False

        For intIndex = LBound(chkParam) To UBound(chkParam)
            If Not chkParam(intIndex) Is Nothing Then
                If chkParam(intIndex).Enabled = True Then
                    Select Case Index
                        Case 0
                            If maxSelection = False Then
                                chkParam(intIndex).Checked = True
                            Else
                                blnCheck = True
                            End If
                        Case 1
                            chkParam(intIndex).Checked = False
                    End Select
                End If
            End If
        Next intIndex
        If blnCheck Then MessageBox.Show("Unable to select all fields for selected interval. Increase the interval to select more fields.")

    End Sub

    Private Sub ListLength()
        '################################################################
        ' PURPOSE: SETTING DATA ARRAY SIZE
        ' DESCRIPTION: "Forces" number of data item list to be inserted
        '               at the sample rate within the maximum time specified
        '               by the sample period.
        ' ARGUMENTS: none
        ' RETURNS: none
        '################################################################
        SamRate = sldInterval.Value / 10
        ' Worked example: slider at 5 and period 60 give SamRate 0.5 s and SamLength Int(60 / 0.5)
        ' = 120, so Data gets rows 0 to 120 (121 samples).
        SamLength = Int(sldPeriod.Value / SamRate)

        ' ReDim without Preserve rebuilds the grid empty, so moving either slider throws away
        ' earlier samples; there is one more column than intNumParams, and WriteFile writes only
        ' the first intNumParams of them.
        ReDim Data(SamLength, intNumParams)
    End Sub

    ''' <summary>
    ''' Releases a COM object's runtime wrapper, ignores any error from the release, and forces a
    ''' garbage collection in Finally whether or not the release worked.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub
    ''' <summary>
    ''' Builds the whole CSV in memory, header first and then rows, and writes it with a single
    ''' Print call. The header loop here and the sampling loop in tmrSample_Tick walk chkParam in
    ''' the same order with the same Checked and Enabled test, and that is what lines the labels up
    ''' with the Data columns, so the selection must not change between a run and this call.
    ''' </summary>
    Public Function WriteFile() As Boolean
        ' This function writes the DATA array of parameters to a CSV file.
        ' Returns TRUE if logging was successful.

        Dim RowIndex As Integer
        Dim ColIndex As Integer
        Dim i As Integer
        Dim sCurrentParam As String

        Dim csvHeader As String = ""
        Dim csvDetails As String = ""

        'Add headers
        Dim Index As Integer = 1
        ' From here on any runtime error jumps to ExitWriteFile with the return value still False,
        ' which shows the failure message instead of raising the error.
        On Error GoTo ExitWriteFile

        For i = LBound(chkParam) To UBound(chkParam)
            If Not chkParam(i) Is Nothing Then
                If chkParam(i).Checked = True And chkParam(i).Enabled() Then
                    Dim label As String = ""
                    ' Text without a semicolon is used whole as the label. Otherwise the label is
                    ' the text from the second character after the first ']' to the end, then a
                    ' space, then the text before the first ';'; for example 'x;y] Name' gives
                    ' 'Name x'.
                    If InStr(chkParam(i).Text, ";") = 0 Then
                        sCurrentParam = ""
                        label = chkParam(i).Text
                    Else
                        sCurrentParam = Mid(chkParam(i).Text, 1, InStr(chkParam(i).Text, ";") - 1)
                        Dim idx As Integer = InStr(chkParam(i).Text, "]") + 1
                        label = chkParam(i).Text.Substring(idx, chkParam(i).Text.Length - idx) + " " + sCurrentParam

                    End If
                    ' Each label is quoted and followed by a comma, and the fixed Interval column
                    ' ends the header row.
                    csvHeader += """" & label & ""","
                    Index = Index + 1
                End If
            End If
        Next i
        csvHeader += """Interval""" + ControlChars.CrLf


        ' A row is left out when every cell in it is empty, as happens to the rows skipped by an
        ' abort; an empty cell in a kept row is written as a quoted space so the columns stay
        ' aligned.
        For RowIndex = LBound(Data) To UBound(Data)
            Dim bAdd As Boolean = False
            Dim line As String = ""

            ' Stops one short of the upper bound because ListLength sizes Data with one column
            ' more than intNumParams.
            For ColIndex = LBound(Data, 2) To UBound(Data, 2) - 1

                If LenB(Data(RowIndex, ColIndex)) <> 0 Then
                    line = line + """" + Data(RowIndex, ColIndex) + ""","
                    bAdd = True
                Else
                    line = line + """ "","
                End If
            Next ColIndex
            If bAdd = True Then
                csvDetails += line
                ' The last cell is computed from the row index, not measured: interval position
                ' times 0.1 times the row, so at slider 5 row 10 gives 5 seconds.
                csvDetails += """" & sldInterval.Value * 0.1 * RowIndex & """" & ControlChars.CrLf
            End If

        Next RowIndex

        ' Get next free file handle
        Dim FileHandle As Integer = FreeFile()
        'log to file
        Dim fileName As String = App_Path() + "Export\" + CStr(ffrmConnect.oIDENT.Eng_SN) + " " + CStr(Replace(Replace(Now(), "/", "_"), ":", "_")) + ".csv"


        'create file
        IO.File.Create(fileName).Dispose()

        'open file.
        FileOpen(FileHandle, fileName, OpenMode.Output, OpenAccess.Write)
        ' The file name is App_Path, the Export folder, the engine serial number and the current
        ' date and time with '/' and ':' replaced by '_'. The file is first created empty, then
        ' opened for output, and the whole text goes out in this one Print.
        Print(FileHandle, csvHeader & csvDetails)

        FileClose(FileHandle)

        ' Success is shown on the main form's status bar; reaching ExitWriteFile with True skips
        ' the error message.
        ffrmMain.sbStatusBar.Items.Item(0).Text = "Log Complete."
        WriteFile = True
ExitWriteFile:
        If Not WriteFile Then MessageBox.Show("Unable to write the log file to the Export folder.")
    End Function

    ''' <summary>
    ''' Reads numbytes bytes at Address from the controller, by a diagnostic upload in mode 0, or by
    ''' setting the CCP memory transfer address and uploading in mode 1. It returns the bytes as
    ''' decimal numbers, each followed by a space; for example bytes 12 and 255 give '12 255 '. If
    ''' the address set or the upload fails, it returns Nothing and shows a timed error naming the
    ''' address.
    ''' </summary>
    Private Function UserDefined(ByVal ReadMode As Integer, ByVal Address As String, _
                         ByVal numbytes As String) As String
        ' This function allows the user to obtains the value of an address from the
        ' USER DEFINED control settings on this form.  The "Address" cannot be Nothing.
        ' Returns a string value indicating the data fetched from the controller.
        ' ARGUMENTS:    Read Mode (0 = DIAG READ, 1 = CCP READ), 2 bytes
        Dim abytValue() As Byte = Nothing
        Dim intRetVal As Integer
        Dim intIndex As Integer
        Dim strTemp As String = ""


        Select Case ReadMode

            Case 0 'DIAG READ

                ' The byte count goes through Val, so text that does not start with a number asks
                ' for 0 bytes.
                abytValue = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(CInt(Address), CInt(Val(numbytes)), 0, 0, 2, 0, False)
                If Not IsArrayAllocated(abytValue) Then GoTo ExitUserDefined

            Case 1 'CCP READ

                ' CCP_SET_MTA must return 1 before the upload can run; any other value is handled
                ' as a read failure.
                intRetVal = ffrmConnect.oComm.CCP_SET_MTA(CInt(Address), 2, 0, 0)
                If intRetVal <> 1 Then GoTo ExitUserDefined
                ' If not allocated or communication error occurred
                abytValue = ffrmConnect.oComm.CCP_UPLOAD(CByte(Val(numbytes)), 2)
                If Not IsArrayAllocated(abytValue) Then GoTo ExitUserDefined

        End Select

        For intIndex = LBound(abytValue) To UBound(abytValue)
            strTemp += (abytValue(intIndex) & " ")
        Next

        UserDefined = strTemp
        Exit Function

' Reached only by GoTo from a failed step; the normal path leaves by Exit Function above.
ExitUserDefined:
        UserDefined = Nothing
        TimedMsgBox.MsgBoxEx("Read error - Address " + Address, _
                    2, MsgBoxStyle.Critical, "Memory Read")
    End Function


    ''' <summary>
    ''' Starts a run. Hiding TabControl1 keeps the selection fixed while Data fills, because the
    ''' column order depends on it. ListLength must run before the first tick so that Data matches
    ''' the current sliders and selection.
    ''' </summary>
    Private Sub cmdSample_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles cmdSample.Click
        cmdSample.Enabled = False
        TabControl1.Visible = False
        cmdAbort.Enabled = True
        ListLength()

        ffrmMain.sbStatusBar.Items.Item(0).Text = "Logging"

        Tick = 0
        Seq = Seq + 1
        tmrSample.Enabled = True
        Time1 = Timer()

        ' Calls the tick handler directly so that row 0 is taken at once instead of one timer
        ' interval later; Tick is 1 on return.
        Call tmrSample_Tick(sender, e)
        ' Progress in percent; for example Tick 1 of SamLength 120 shows about 0.8.
        Prog_Update(Tick / SamLength * 100, 1)


    End Sub

    Private Sub cmdAbort_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                               Handles cmdAbort.Click

        ' Moves Tick to the last row, so the next tick writes that row, pushes Tick past SamLength
        ' and ends the run the normal way, still writing the file with the rows filled so far.
        Tick = SamLength
    End Sub

    ''' <summary>
    ''' Takes one sample row: for each checked and enabled box, in slot order, it stores the
    ''' matching oPARAMS value as the next column of row Tick, then advances Tick and updates the
    ''' progress bar. The comm-loss flag is checked both before and after the row, so a loss stops
    ''' the timer and closes the form without writing a file. When Tick passes SamLength the
    ''' controls are restored and WriteFile runs; with SamLength 120 that happens after the 121st
    ''' row.
    ''' </summary>
    Private Sub tmrSample_Tick(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles tmrSample.Tick
        ' SampleStart is local and starts at 0 on every tick, so it counts the column within the
        ' current row.
        Dim intIndex, SampleStart As Integer
        Dim ReadTime As Single

        tmrSample.Enabled = True

        ReadTime = Timer()

        ' ensure no current message is being processed through the COM port
        If g_blnRxBufferMT Then
            tmrSample.Enabled = False
            TimedMsgBox.MsgBoxEx("Aborting log", 2, MsgBoxStyle.Critical, _
                        "Comm loss during log operation")
            Me.Close()
            Exit Sub
        End If

        For intIndex = LBound(chkParam) To UBound(chkParam)
            If Not chkParam(intIndex) Is Nothing Then
                If chkParam(intIndex).Checked = True And chkParam(intIndex).Enabled() Then
                    ' array slots from 42 on hold the check boxes one place past their parameter number
                    Select Case If(intIndex > 41, intIndex - 1, intIndex)
                        Case 0
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.clock_PO
                        Case 1
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.rpm
                        Case 2
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.TPS_pct
                        Case 3
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.TPS_AD
                        Case 4
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.ETC_Commanded
                        Case 5
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.ETC_position
                        Case 6
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.ETC_Setpoint
                        Case 7
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.ETC_Checked
                        Case 8
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Injang_TimeBase
                        Case 9
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Injang_AngBase
                        Case 10
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Injquan_TimeBase
                        Case 11
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Injquan_AngBase
                        Case 12
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.FUEL_FLOW
                        Case 13
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Ign_Equiv_Ang
                        Case 14
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Ign_Ang
                        Case 15
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Temp_air
                        Case 16
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Temp_Muff_OB
                        Case 17
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Temp_EMM
                        Case 18
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Temp_port
                        Case 19
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Temp_Stbd
                        Case 20
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.press_water
                        Case 21
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Volt_sys
                        Case 22
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Analog_voltage
                        Case 23
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Volt_bat_main
                        Case 24
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Current_Main
                        Case 25
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Trim_Pos
                        Case 26
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Shift_Pos
                        Case 27
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Shift_Pos_AD
                        Case 28
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Shift_Pos_DC
                        Case 29
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Shift_Pos_Req
                        Case 30
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Press_baro
                        Case 31
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Press_exh
                        Case 32
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.MAIN_OIL_PERIOD
                        Case 33
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.CYL_OIL_FREQ
                        Case 34
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.RAVE_Oil_Freq
                        Case 35
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Oil_Since_Low
                        Case 36
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Oil_Pw
                        Case 37
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.TORQUE
                        Case 38
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Torque_Corrected
                        Case 42
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Helm_Pressure
                        Case 43
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Pump_Pressure
                        Case 44
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.IPS_Effort
                        Case 45
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.IPS_Current
                        Case 46
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.IPS_Duty_Cycle
                        Case 47
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.IPS_Temperature
                        Case 48
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.IPS_Current_Integrator
                        Case 49
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Boat_Speed
                        Case 50
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.IPS_PK_Current
                        Case 51
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Shift_Pos_Cntl_State
                        Case 52
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.SHT_Fwd_Lim
                        Case 53
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.SHT_Rev_Lim
                        Case 54
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.NSWITCH_POS_A
                        Case 55
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.NSWITCH_POS_B
                        Case 56
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.NSWITCH_POS_C
                        Case 57
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.NSWITCH_POS_D
                        Case 58
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.NSWITCH_FAULT_COUNT
                        Case 59
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.Throttle_Current
                        Case 60
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.ETC_A_Ref
                        Case 61
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.ETC_B_Ref
                        Case 62
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.ETC_A_Val
                        Case 63
                            Data(Tick, SampleStart) = ffrmConnect.oPARAMS.ETC_B_Val
                        ' A slot with no matching case stores nothing but still takes up its
                        ' column, so that cell stays empty and later values keep their positions.
                        Case Else
                            TimedMsgBox.MsgBoxEx("Please report this bug", _
                                        2, MsgBoxStyle.Information, "Unknown log parameter")
                    End Select
                    SampleStart = SampleStart + 1
                End If
            End If
        Next intIndex

        Tick = Tick + 1
        Prog_Update(Tick / SamLength * 100, 1)

        ' ensure no current message is being processed through the COM port
        If g_blnRxBufferMT Then
            tmrSample.Enabled = False
            TimedMsgBox.MsgBoxEx("Aborting log", 2, MsgBoxStyle.Critical, _
                        "Comm loss during log operation")
            Me.Close()
            Exit Sub
        End If

        ' The test is greater-than because rows 0 to SamLength all exist and all get filled.
        If Tick > SamLength Then

            Time2 = Timer()

            tmrSample.Enabled = False

            ffrmMain.sbStatusBar.Items.Item(0).Text = "Status"
            ffrmMain.ToolStripProgressBar1.Value = 0

            cmdSample.Enabled = True
            TabControl1.Visible = True
            cmdAbort.Enabled = False

            ' The status text set just above is replaced here, and it stays until WriteFile
            ' reports the result.
            ffrmMain.sbStatusBar.Items.Item(0).Text = "Writing Log to File"
            WriteFile()
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds Data, shows the interval in milliseconds and sets the timer to match (position 5
    ''' gives 500 ms). It then walks the boxes from the last slot back and unchecks each checked one
    ''' while maxSelection is True. Each uncheck fires CheckedChanged, which lowers intNumParams, so
    ''' the unchecking stops once the count is below the new limit. For example, 10 checked boxes
    ''' moved to position 3 (limit 7) leave the 6 lowest-slot boxes checked.
    ''' </summary>
    Private Sub sldInterval_Scroll(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) _
                                   Handles sldInterval.Scroll
        Dim intIndex As Integer

        ListLength()
        CurrentIntervalMS.Text = sldInterval.Value * 100 & " MS"

        tmrSample.Interval = sldInterval.Value * 100

        For intIndex = UBound(chkParam) To LBound(chkParam) Step -1
            If Not chkParam(intIndex) Is Nothing Then
                If (chkParam(intIndex).Checked = True) And (maxSelection = True) Then
                    chkParam(intIndex).Checked = False
                End If
            End If
        Next intIndex
    End Sub

    ''' <summary>
    ''' Recounts intNumParams from scratch on every change, so the count is right no matter which
    ''' box changed or what code changed it. If a box was just checked and the count is now over the
    ''' limit for the current interval, a message names the limit and the box is unchecked again.
    ''' That uncheck runs this handler once more, which finds the sender unchecked and sets
    ''' cmdSample.Enabled from the new count.
    ''' </summary>
    Private Sub chkParam_X_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                                          Handles chkParam_42.CheckedChanged, chkParam_43.CheckedChanged, chkParam_44.CheckedChanged, chkParam_45.CheckedChanged, chkParam_46.CheckedChanged, chkParam_47.CheckedChanged, chkParam_48.CheckedChanged, chkParam_49.CheckedChanged, chkParam_50.CheckedChanged, chkParam_51.CheckedChanged, chkParam_52.CheckedChanged, chkParam_53.CheckedChanged, chkParam_54.CheckedChanged, chkParam_55.CheckedChanged, chkParam_56.CheckedChanged, chkParam_57.CheckedChanged, chkParam_58.CheckedChanged, chkParam_59.CheckedChanged, chkParam_60.CheckedChanged, chkParam_61.CheckedChanged, chkParam_62.CheckedChanged, chkParam_63.CheckedChanged, chkParam_31.CheckedChanged, _
                                          chkParam_41.CheckedChanged, chkParam_40.CheckedChanged, chkParam_39.CheckedChanged, _
                                          chkParam_38.CheckedChanged, chkParam_37.CheckedChanged, chkParam_36.CheckedChanged, _
                                          chkParam_35.CheckedChanged, chkParam_34.CheckedChanged, chkParam_33.CheckedChanged, _
                                          chkParam_32.CheckedChanged, chkParam_30.CheckedChanged, chkParam_29.CheckedChanged, _
                                          chkParam_28.CheckedChanged, chkParam_27.CheckedChanged, chkParam_26.CheckedChanged, _
                                          chkParam_25.CheckedChanged, chkParam_24.CheckedChanged, chkParam_23.CheckedChanged, _
                                          chkParam_22.CheckedChanged, chkParam_21.CheckedChanged, chkParam_20.CheckedChanged, _
                                          chkParam_19.CheckedChanged, chkParam_18.CheckedChanged, chkParam_17.CheckedChanged, _
                                          chkParam_16.CheckedChanged, chkParam_15.CheckedChanged, chkParam_14.CheckedChanged, _
                                          chkParam_13.CheckedChanged, chkParam_12.CheckedChanged, chkParam_11.CheckedChanged, _
                                           chkParam_10.CheckedChanged, chkParam_9.CheckedChanged, chkParam_8.CheckedChanged, _
                                           chkParam_7.CheckedChanged, chkParam_6.CheckedChanged, chkParam_5.CheckedChanged, _
                                           chkParam_4.CheckedChanged, chkParam_3.CheckedChanged, chkParam_2.CheckedChanged, _
                                            chkParam_1.CheckedChanged, chkParam_0.CheckedChanged

        Dim intIndex As Integer


        intNumParams = 0
        ' count the number of parameters selected
        For intIndex = LBound(chkParam) To UBound(chkParam)
            If Not chkParam(intIndex) Is Nothing Then
                If chkParam(intIndex).Checked And chkParam(intIndex).Enabled Then intNumParams += 1
            End If
        Next intIndex

        ' Each case statement has logic to compare the number of allowable parameters to
        ' the number selected for the corresponding interval.
        If (intNumParams > 0) And sender.Checked Then
            ' Only checking a box is limited; an uncheck goes to the Else branch, which leaves
            ' Sample enabled only while at least one box stays counted.
            Select Case sldInterval.Value
                Case 2
                    If intNumParams <= 6 Then
                        cmdSample.Enabled = True
                    Else
                        MsgBox("No more than 6 fields can be logged at 200 ms intervals")
                        chkParam(getIndex(sender, chkParam)).Checked = False
                    End If

                Case 3
                    If intNumParams <= 7 Then
                        cmdSample.Enabled = True
                    Else
                        MsgBox("No more than 7 fields can be logged at 300 ms intervals")
                        chkParam(getIndex(sender, chkParam)).Checked = False
                    End If

                Case 4
                    If intNumParams <= 9 Then
                        cmdSample.Enabled = True
                    Else
                        MsgBox("No more than 9 fields can be logged at 400 ms intervals")
                        chkParam(getIndex(sender, chkParam)).Checked = False
                    End If

                Case 5
                    If intNumParams <= 14 Then
                        cmdSample.Enabled = True
                    Else
                        MsgBox("No more than 14 fields can be logged at 500 ms intervals")
                        chkParam(getIndex(sender, chkParam)).Checked = False
                    End If

                Case 6
                    If intNumParams <= 24 Then
                        cmdSample.Enabled = True
                    Else
                        MsgBox("No more than 24 fields can be logged at 600 ms intervals")
                        chkParam(getIndex(sender, chkParam)).Checked = False
                    End If

                Case 7
                    If intNumParams <= 39 Then
                        cmdSample.Enabled = True
                    Else
                        MsgBox("No more than 39 fields can be logged at 700 ms intervals")
                        chkParam(getIndex(sender, chkParam)).Checked = False
                    End If

                Case 8
                    If intNumParams <= 39 Then
                        cmdSample.Enabled = True
                    Else
                        MsgBox("No more than 39 fields can be logged at 800 ms intervals")
                        chkParam(getIndex(sender, chkParam)).Checked = False
                    End If
            End Select
            ' After any check, at least one box is counted, so Sample is enabled.
            cmdSample.Enabled = True
        Else
            cmdSample.Enabled = (intNumParams > 0)
        End If

    End Sub

    ''' <summary>
    ''' Only the clear-all button is wired; it calls cmdSelection_Click with index 1.
    ''' </summary>
    Private Sub cmdSelection_1_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) Handles cmdSelection_1.Click
        cmdSelection_Click(1)
    End Sub

    ''' <summary>
    ''' The order of steps here matters. The arrays are filled before anything reads chkParam. The
    ''' interval slider is restored before the saved selection, so each restored box that fires
    ''' CheckedChanged is held to that interval's limit. The count at the end decides whether Sample
    ''' starts enabled.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Dim intIndex As Integer
        Dim intInterval As Integer
        Dim intPeriod As Integer
        Dim strSelect As String
        Dim i As Integer
        Dim strChecked As String

        ' Add any initialization after the InitializeComponent() call.
        ReDim cmdSelection(1)

        cmdSelection(0) = Nothing
        cmdSelection(1) = cmdSelection_1

        ' ReDim chkParam(64) gives 65 slots, 0 to 64, and the saved selection string and the
        ' sizing and sampling loops all index by these slots.
        ReDim chkParam(64)

        chkParam(0) = chkParam_0
        chkParam(1) = chkParam_1
        chkParam(2) = chkParam_2
        chkParam(3) = chkParam_3
        chkParam(4) = chkParam_4
        chkParam(5) = chkParam_5
        chkParam(6) = chkParam_6
        chkParam(7) = chkParam_7
        chkParam(8) = chkParam_8
        chkParam(9) = chkParam_9
        chkParam(10) = chkParam_10
        chkParam(11) = chkParam_11
        chkParam(12) = chkParam_12
        chkParam(13) = chkParam_13
        chkParam(14) = chkParam_14
        chkParam(15) = chkParam_15
        chkParam(16) = chkParam_16
        chkParam(17) = chkParam_17
        chkParam(18) = chkParam_18
        chkParam(19) = chkParam_19
        chkParam(20) = chkParam_20
        chkParam(21) = chkParam_21
        chkParam(22) = chkParam_22
        chkParam(23) = chkParam_23
        chkParam(24) = chkParam_24
        chkParam(25) = chkParam_25
        chkParam(26) = chkParam_26
        chkParam(27) = chkParam_27
        chkParam(28) = chkParam_28
        chkParam(29) = chkParam_29
        chkParam(30) = chkParam_30
        chkParam(31) = chkParam_31
        chkParam(32) = chkParam_32
        chkParam(33) = chkParam_33
        chkParam(34) = chkParam_34
        chkParam(35) = chkParam_35
        chkParam(36) = chkParam_36
        ' Slots 37 to 41 stay empty; loops skip them, and the saved selection writes a 0 in their
        ' places.
        chkParam(37) = Nothing
        chkParam(38) = Nothing
        chkParam(39) = Nothing
        chkParam(40) = Nothing
        chkParam(41) = Nothing
        ' From here on, each slot holds the box whose name carries a number one lower.
        chkParam(42) = chkParam_41
        chkParam(43) = chkParam_42
        chkParam(44) = chkParam_43
        chkParam(45) = chkParam_44
        chkParam(46) = chkParam_45
        chkParam(47) = chkParam_46
        chkParam(48) = chkParam_47
        chkParam(49) = chkParam_48
        chkParam(50) = chkParam_49
        chkParam(51) = chkParam_50
        chkParam(52) = chkParam_51
        chkParam(53) = chkParam_52
        chkParam(54) = chkParam_53
        chkParam(55) = chkParam_54
        chkParam(56) = chkParam_55
        chkParam(57) = chkParam_56
        chkParam(58) = chkParam_57
        chkParam(59) = chkParam_58
        chkParam(60) = chkParam_59
        chkParam(61) = chkParam_60
        chkParam(62) = chkParam_61
        chkParam(63) = chkParam_62
        chkParam(64) = chkParam_63

        'Remove unused HSC controls
        cmdSelection_0.Visible = False
        chkParam_39.Visible = False
        chkParam_40.Visible = False
        chkParam_41.Visible = False
        chkDrt_1.Visible = False
        chkDrt_2.Visible = False
        chkDrt_3.Visible = False
        txtAddr_1.Visible = False
        txtAddr_2.Visible = False
        txtBytes_1.Visible = False
        txtBytes_2.Visible = False
        txtAddr_3.Visible = False
        txtBytes_3.Visible = False
        chkParam_37.Visible = False
        chkParam_38.Visible = False


        ' The hidden controls' fields are cleared after hiding, so code after this point must not
        ' use those field names directly.
        cmdSelection_0 = Nothing
        chkParam_39 = Nothing
        chkParam_40 = Nothing
        chkParam_41 = Nothing
        chkDrt_1 = Nothing
        chkDrt_2 = Nothing
        chkDrt_3 = Nothing
        txtAddr_1 = Nothing
        txtAddr_2 = Nothing
        txtBytes_1 = Nothing
        txtBytes_2 = Nothing
        txtAddr_3 = Nothing
        txtBytes_3 = Nothing

        ' Tab page 1 can be used only while the main form's IPS toolbar button is visible; if it
        ' is not, slots 42 to 51 are unchecked here.
        If ffrmMain.tbToolBar.Items.Item("IPS").Visible Then
            TabControl1.TabPages(1).Enabled = True

        Else
            TabControl1.TabPages(1).Enabled = False
            For i = 42 To 51
                chkParam(i).Checked = False
            Next i
        End If

        ' Modify any font references to screen resolutions settings occur at the end of form load

        SetFormFonts(Me)

        ' Polling on the main form stays off while this form is open; FormClosing turns it back
        ' on.
        ffrmMain.tmrPoll.Enabled = False

        ' The saved position defaults to 0, 0.
        Me.Left = GetSetting(My.Application.Info.Title, "Settings", "LogLeft", 0)
        Me.Top = GetSetting(My.Application.Info.Title, "Settings", "LogTop", 0)

        ' The saved interval position defaults to 5 and is clamped to the slider's range before
        ' use, so a stored value above the maximum becomes the maximum.
        intInterval = GetSetting(My.Application.Info.Title, "Options", "Interval", 5)
        If intInterval < sldInterval.Minimum Then intInterval = sldInterval.Minimum
        If intInterval > sldInterval.Maximum Then intInterval = sldInterval.Maximum
        sldInterval.Value = intInterval

        ' The saved period defaults to 60 seconds.
        intPeriod = GetSetting(My.Application.Info.Title, "Options", "Period", 60)
        If intPeriod < sldPeriod.Minimum Then intPeriod = sldPeriod.Minimum
        If intPeriod > sldPeriod.Maximum Then intPeriod = sldPeriod.Maximum
        sldPeriod.Value = GetSetting(My.Application.Info.Title, "Options", "Period", 60)

        ' One character per chkParam slot, '1' for checked and '0' for not, in the form
        ' FormClosing writes.
        strSelect = GetSetting(My.Application.Info.Title, "Options", "Selection", "")

        tmrSample.Interval = sldInterval.Value * 100
        CurrentIntervalMS.Text = sldInterval.Value * 100 & " MS"
        Label2.Text = "Sample Period" & ControlChars.CrLf & _
                      " (" & sldPeriod.Value & " Seconds)"

        ' Errors from here on are skipped, so a character that CBool cannot convert leaves its box
        ' as it was.
        On Error Resume Next
        If strSelect <> "" Then
            For intIndex = LBound(chkParam) To UBound(chkParam)
                If Not chkParam(intIndex) Is Nothing Then
                    strChecked = Mid(strSelect, intIndex + 1, 1)
                    ' A string shorter than the slot count leaves the later boxes unchecked.
                    If strChecked = "" Then strChecked = "0"
                    chkParam(intIndex).Checked = CBool(strChecked)
                End If
            Next intIndex
        End If

        ' the menu system will disable the input screen when throttle control is active
        For intIndex = LBound(chkParam) To UBound(chkParam)
            If Not chkParam(intIndex) Is Nothing Then
                chkParam(intIndex).Enabled = True
            End If
        Next intIndex

        ' determine if coolant sensors are installed before enabling the check boxes
        On Error Resume Next
        ' Of all the boxes, only chkParam_20 depends on this reading; it is enabled only when
        ' oPARAMS.Water_Xducer begins with 'Installed'.
        If Strings.Left(ffrmConnect.oPARAMS.Water_Xducer, 9) = "Installed" Then
            chkParam_20.Enabled = True
        Else
            chkParam_20.Enabled = False
        End If

        Seq = 0
        intNumParams = 0

        ' Counts only boxes that are both checked and enabled, the same test the sampler uses, so
        ' a box that is checked but disabled does not enable Sample.
        For intIndex = LBound(chkParam) To UBound(chkParam)
            If Not chkParam(intIndex) Is Nothing Then
                If chkParam(intIndex).Checked = True And chkParam(intIndex).Enabled() = True Then intNumParams += 1
            End If
        Next intIndex

        If intNumParams > 0 Then cmdSample.Enabled = True


    End Sub

    ''' <summary>
    ''' Shows the new period and rebuilds Data empty through ListLength.
    ''' </summary>
    Private Sub sldPeriod_Scroll(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles sldPeriod.Scroll
        Label2.Text = "Sample Period (" & sldPeriod.Value & " Seconds)"
        ListLength()
    End Sub

    Private Sub frmLog_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                             Handles Me.Click
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Settings are saved only on the first close attempt, which sets Tag to 1, and only when the
    ''' form is not minimized. Every close attempt then resets the main status text and progress bar
    ''' and restarts the main poll timer.
    ''' </summary>
    Private Sub frmLog_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim intIndex As Integer
        Dim strSelectionSave As String = ""
        Dim strTemp As String

        ' Save form settings (once only) when attempting to close - used to allow user to edit log in the
        ' event of a system failure, comm loss, etc.
        If Me.Tag = 0 Then
            If Me.WindowState <> FormWindowState.Minimized Then
                SaveSetting(My.Application.Info.Title, "Settings", "LogLeft", Me.Left)
                SaveSetting(My.Application.Info.Title, "Settings", "LogTop", Me.Top)
                SaveSetting(My.Application.Info.Title, "Settings", "LogWidth", Me.Width)
                SaveSetting(My.Application.Info.Title, "Settings", "LogHeight", Me.Height)

                SaveSetting(My.Application.Info.Title, "Options", "Interval", sldInterval.Value)
                SaveSetting(My.Application.Info.Title, "Options", "Period", sldPeriod.Value)
                ' Writes one character for each slot from 0 to 64, with '0' for empty slots, so
                ' character i + 1 matches slot i when the constructor reads the string back.
                For intIndex = LBound(chkParam) To UBound(chkParam)
                    If Not chkParam(intIndex) Is Nothing Then
                        If chkParam(intIndex).Checked = True Then

                            strTemp = "1"

                        Else
                            strTemp = "0"
                        End If
                        strSelectionSave = strSelectionSave & strTemp
                    Else
                        strSelectionSave = strSelectionSave & "0"
                    End If
                Next
                SaveSetting(My.Application.Info.Title, "Options", "Selection", strSelectionSave)
            End If
        End If
        Me.Tag = 1

        ' When blnActive is set, this close is cancelled and the flag cleared, so the next close
        ' goes through.
        If blnActive = True Then
            blnActive = False
            e.Cancel = 1
        End If

        ffrmMain.sbStatusBar.Items.Item(0).Text = "Status"
        ffrmMain.ToolStripProgressBar1.Value = 0

        ffrmMain.tmrPoll.Enabled = True
    End Sub

    ''' <summary>
    ''' Scales the layout and fonts from a base size of 1001 by 545, using the smaller of the two
    ''' ratios so everything fits in both directions. For example, a 1502 by 818 form gives a ratio
    ''' of about 1.50 and a font size of 18.
    ''' </summary>
    Private Sub frmLog_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Dim intWidthRatio As Double
        Dim intHeightRatio As Double
        Dim intRatio As Double
        Dim intIndex As Integer
        Dim intFontSize As Integer


        intWidthRatio = Me.Width / 1001
        intHeightRatio = Me.Height / 545

        If intWidthRatio < intHeightRatio Then
            intRatio = intWidthRatio
        Else
            intRatio = intHeightRatio
        End If
        ' Assigning to an Integer rounds to the nearest whole size, and the floor of 1 stops a
        ' size of 0 from reaching the Font constructor, which does not accept it.
        intFontSize = 12 * intRatio
        If intFontSize < 1 Then intFontSize = 1

        Me.Font = New Drawing.Font("Tahoma", intFontSize)


        ' Modify any fonts to fit changing screen resolution settings

        ' Note - Font scroll items and labels automatically adjust via parent form assignment

        TabControl1.Width = intRatio * 706
        TabControl1.Height = intRatio * 458

        ' chkParam can still be Nothing if the form is resized before the constructor has built
        ' the array.
        If chkParam Is Nothing Then
        Else
            ' The first tab has three columns, slots 0 to 13, 14 to 27 and 28 to 39, at x 6, 248
            ' and 483, with each row 29 units below the one before; slot 14 therefore sits at the
            ' top of the second column.
            For intIndex = 0 To 13
                If Not chkParam(intIndex) Is Nothing Then
                    chkParam(intIndex).Left = intRatio * 6
                    chkParam(intIndex).Top = intRatio * (6 + (intIndex * 29))
                End If
            Next

            For intIndex = 14 To 27
                If Not chkParam(intIndex) Is Nothing Then
                    chkParam(intIndex).Left = intRatio * 248
                    chkParam(intIndex).Top = intRatio * (6 + ((intIndex - 14) * 29))
                End If
            Next

            For intIndex = 28 To 39
                If Not chkParam(intIndex) Is Nothing Then
                    chkParam(intIndex).Left = intRatio * 483
                    chkParam(intIndex).Top = intRatio * (6 + ((intIndex - 28) * 29))
                End If
            Next


            ' Slots 42 onward are placed starting again from the top: 42 to 51 and 52 to 58 both
            ' at x 8, and 59 to 63 at x 288.
            For intIndex = 42 To 51
                If Not chkParam(intIndex) Is Nothing Then
                    chkParam(intIndex).Left = intRatio * 8
                    chkParam(intIndex).Top = intRatio * (6 + ((intIndex - 42) * 29))
                End If
            Next

            For intIndex = 52 To 58
                If Not chkParam(intIndex) Is Nothing Then
                    chkParam(intIndex).Left = intRatio * 8
                    chkParam(intIndex).Top = intRatio * (6 + ((intIndex - 52) * 29))
                End If
            Next

            For intIndex = 59 To 63
                If Not chkParam(intIndex) Is Nothing Then
                    chkParam(intIndex).Left = intRatio * 288
                    chkParam(intIndex).Top = intRatio * (6 + ((intIndex - 59) * 29))
                End If
            Next

        End If


        If chkParam Is Nothing Then
        Else
            ' Sets the font on every slot up to 64, including slots that the placement loops above
            ' do not move.
            For intIndex = 0 To UBound(chkParam)
                If Not chkParam(intIndex) Is Nothing Then chkParam(intIndex).Font = New Drawing.Font("Tahoma", intFontSize)
            Next
        End If

        ' The controls on the right share a left edge of 715 scaled by the ratio; sldPeriod and
        ' Label2 sit further right, at 891 and 835.
        lblLog_1.Font = New Drawing.Font("Tahoma", intFontSize)
        lblLog_1.Left = 715 * intRatio
        lblLog_1.Width = 267 * intRatio
        lblLog_1.Height = 42 * intRatio

        sldInterval.Left = 715 * intRatio
        sldInterval.Top = 45 * intRatio
        sldInterval.Width = 267 * intRatio
        sldInterval.Height = 45 * intRatio

        cmdSample.Font = New Drawing.Font("Tahoma", intFontSize)
        cmdSample.Width = 114 * intRatio
        cmdSample.Height = 54 * intRatio
        cmdSample.Left = 715 * intRatio
        cmdSample.Top = 182 * intRatio

        cmdAbort.Font = New Drawing.Font("Tahoma", intFontSize)
        cmdAbort.Width = 114 * intRatio
        cmdAbort.Height = 54 * intRatio
        cmdAbort.Left = 715 * intRatio
        cmdAbort.Top = 242 * intRatio

        cmdSelection_1.Font = New Drawing.Font("Tahoma", intFontSize)
        cmdSelection_1.Width = 114 * intRatio
        cmdSelection_1.Height = 54 * intRatio
        cmdSelection_1.Left = 715 * intRatio
        cmdSelection_1.Top = 367 * intRatio

        sldPeriod.Left = 891 * intRatio
        sldPeriod.Top = 126 * intRatio
        sldPeriod.Width = 45 * intRatio
        sldPeriod.Height = 287 * intRatio

        Label2.Font = New Drawing.Font("Tahoma", intFontSize)
        Label2.Left = 835 * intRatio
        Label2.Top = 417 * intRatio
        Label2.Width = 147 * intRatio
        Label2.Height = 62 * intRatio

        CurrentIntervalMS.Left = intRatio * 817
        CurrentIntervalMS.Top = intRatio * 93

        Label1.Font = New Drawing.Font("Tahoma", intFontSize)
        Label1.Left = 64 * intRatio
        Label1.Top = 469 * intRatio

    End Sub

End Class
