' Builds the list of engine values shown on the monitor form and handles resets of individual
' rows. pollSSbat adds one row per parameter to colMon, in a fixed order, under a string key. Each
' row is an object array holding a display index, a flag, a caption, a numeric code, the current
' value read from ffrmConnect.oPARAMS, a background colour and a second flag. Between groups of
' rows it checks g_blnRxBufferMT; when that is set it clears blnActive and stops, and it calls
' Application.DoEvents so the form keeps repainting while the list is built. The PARAMS ParamError
' handler also clears blnActive, and right-clicking any txtMon box empties that row's two
' varMinMax slots.
Imports Ev_DiagLib
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class frmMonitor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rows are appended in display order, but the first array element is the row's own index, and
    ''' that sequence has gaps (13, 20, 25, 32 to 35, 42 and more are never added). Some rows depend
    ''' on board revision or engine family, so the number of rows varies. Each key string is used
    ''' once per call, and the two revision-dependent rows reuse one key in both branches.
    ''' </summary>
    Public Sub pollSSbat()
        Dim tLog As New cTracer
        tLog.Enter("pollSSbat")
        ' Element layout for every row: index, True, caption, numeric code, live value, background
        ' colour, then a per-row Boolean. Plain numeric rows use SystemColors.Window, while status
        ' rows pass a colour property from oPARAMS instead.
        colMon.Add(New Object() {0, True, "RPM", 3000, ffrmConnect.oPARAMS.rpm, SystemColors.Window, True}, "RPM")
        colMon.Add(New Object() {1, True, "Engine load", 3001, ffrmConnect.oPARAMS.TPS_pct, SystemColors.Window, True}, "TPS_pct")
        ' g_blnRxBufferMT is polled after every one or two adds. When it is set, the method
        ' returns at once and colMon keeps only the rows added so far, so callers cannot assume
        ' the list is complete.
        If g_blnRxBufferMT Then
            blnActive = False
            Exit Sub
        End If
        colMon.Add(New Object() {2, True, "Throttle Position", 3076, ffrmConnect.oPARAMS.ETC_position, SystemColors.Window, True}, "TPS_AD")
        ' DoEvents lets pending window messages run partway through the build. Those messages can
        ' include events that set g_blnRxBufferMT, which the following checks then see.
        Application.DoEvents()
        colMon.Add(New Object() {3, True, "Air Temp", 3004, ffrmConnect.oPARAMS.Temp_air, SystemColors.Window, True}, "Temp_air")
        If g_blnRxBufferMT Then
            blnActive = False
            Exit Sub
        End If
        colMon.Add(New Object() {4, True, "Port Head Temp", 3039, ffrmConnect.oPARAMS.Temp_port, SystemColors.Window, True}, "Temp_port")
        colMon.Add(New Object() {5, True, "Exhaust Pressure", 3033, ffrmConnect.oPARAMS.Press_exh, SystemColors.Window, True}, "Press_exh")
        If g_blnRxBufferMT Then
            blnActive = False
            Exit Sub
        End If
        Application.DoEvents()
        colMon.Add(New Object() {6, True, "Barometric Press.", 3005, ffrmConnect.oPARAMS.Press_baro, SystemColors.Window, True}, "Press_baro")
        colMon.Add(New Object() {7, True, "Sys Voltage", 3006, ffrmConnect.oPARAMS.Volt_sys, SystemColors.Window, True}, "Volt_sys")
        If g_blnRxBufferMT Then
            blnActive = False
            Exit Sub
        End If
        colMon.Add(New Object() {8, True, "Battery Voltage", 3007, ffrmConnect.oPARAMS.Volt_bat_main, SystemColors.Window, True}, "Volt_bat_main")
        Application.DoEvents()
        colMon.Add(New Object() {9, True, "EMM Temp", 3008, ffrmConnect.oPARAMS.Temp_EMM, SystemColors.Window, True}, "Temp_EMM")
        If g_blnRxBufferMT Then
            blnActive = False
            Exit Sub
        End If
        colMon.Add(New Object() {10, True, "Inj Angle", 3009, ffrmConnect.oPARAMS.Injang_TimeBase, SystemColors.Window, False}, "Injang_TimeBase")
        colMon.Add(New Object() {11, True, "Inj Qty", 3010, ffrmConnect.oPARAMS.Injquan_TimeBase, SystemColors.Window, True}, "Injquan_TimeBase")
        If g_blnRxBufferMT Then
            blnActive = False
            Exit Sub
        End If
        Application.DoEvents()
        colMon.Add(New Object() {12, True, "Ign Delay", 3011, ffrmConnect.oPARAMS.IGN_DLY, SystemColors.Window, False}, "IGN_DLY")
        ' The caption repeats row 10's "Inj Angle", but the key differs, so both rows coexist.
        ' Captions are not unique; the keys are.
        colMon.Add(New Object() {14, True, "Inj Angle", 3013, ffrmConnect.oPARAMS.Injang_AngBase, SystemColors.Window, False}, "Injang_AngBase")
        If g_blnRxBufferMT Then
            blnActive = False
            Exit Sub
        End If
        Application.DoEvents()
        colMon.Add(New Object() {15, True, "Inj Qty", 3014, ffrmConnect.oPARAMS.Injquan_AngBase, SystemColors.Window, False}, "Injquan_AngBase")
        colMon.Add(New Object() {16, True, "Ign Angle", 3015, ffrmConnect.oPARAMS.Ign_Ang, SystemColors.Window, False}, "Ign_Ang")
        If g_blnRxBufferMT Then
            blnActive = False
            Exit Sub
        End If
        Application.DoEvents()
        ' Only rows 17 to 19 sit inside this Nothing test. Every other row reads oPARAMS with no
        ' such check.
        If Not ffrmConnect.oPARAMS Is Nothing Then
            colMon.Add(New Object() {17, True, "Rate Shape", 3016, ffrmConnect.oPARAMS.Rate_shape, SystemColors.Window, False}, "Rate_shape")
            colMon.Add(New Object() {18, True, "Main Oil Rate", 3017, ffrmConnect.oPARAMS.MAIN_OIL_PERIOD, SystemColors.Window, False}, "MAIN_OIL_PERIOD")
            If g_blnRxBufferMT Then
                blnActive = False
                Exit Sub
            End If
            ' Break-In takes its background from Oil_Breakin_bColor, so its colour can change with
            ' the parameter's state rather than staying at the window default.
            colMon.Add(New Object() {19, True, "Break-In", 3018, ffrmConnect.oPARAMS.Oil_Breakin, ffrmConnect.oPARAMS.Oil_Breakin_bColor, _
                False}, "Oil_Breakin")
        End If
        Application.DoEvents()
        ' The charge-current caption and code depend on board revision. At 6.5 this row is "Aux
        ' Charge Current" with code 3034, and row 27 is "Main Charge Current" with 3037. At 5.9
        ' they become "Charge Current #2" with 3084 and "Charge Current #1" with 3085. The same
        ' key and value are used either way.
        If IDENT.EMM_Brd_Rev >= 6.0 Then
            colMon.Add(New Object() {21, True, "Aux Charge Current", 3034, ffrmConnect.oPARAMS.Current_Iso, SystemColors.Window, True}, "Current_Iso")
        Else
            colMon.Add(New Object() {21, True, "Charge Current #2", 3084, ffrmConnect.oPARAMS.Current_Iso, SystemColors.Window, True}, "Current_Iso")
        End If
        If g_blnRxBufferMT Then
            blnActive = False
            Exit Sub
        End If
        colMon.Add(New Object() {22, True, "Water In Fuel", 3035, ffrmConnect.oPARAMS.Fuel_H2o, ffrmConnect.oPARAMS.Fuel_H2o_bColor, _
         False}, "Fuel_H2o")
        Application.DoEvents()
        ' The digital-input rows read AUX_IN_LO or AUX_IN_HI with a distinct power-of-two argument
        ' per row (32, 4, 8, 1, 2). They share one colour property per group.
        colMon.Add(New Object() {23, True, "Stop", 3087, ffrmConnect.oPARAMS.AUX_IN_LO(32), ffrmConnect.oPARAMS.AUX_IN_LO_bcolor, _
         False}, "Kill")
        colMon.Add(New Object() {24, True, "Bootstrap", 3021, ffrmConnect.oPARAMS.Bootstrap, ffrmConnect.oPARAMS.Bootstrap_bColor, _
         False}, "Bootstrap")
        If g_blnRxBufferMT Then
            blnActive = False
            Exit Sub
        End If
        Application.DoEvents()
        colMon.Add(New Object() {26, True, "Oil PW", 3023, ffrmConnect.oPARAMS.Oil_Pw, SystemColors.Window, True}, "Oil_Pw")
        If IDENT.EMM_Brd_Rev >= 6.0 Then
            colMon.Add(New Object() {27, True, "Main Charge Current", 3037, ffrmConnect.oPARAMS.Current_Main, SystemColors.Window, True}, "Current_Main")
        Else
            colMon.Add(New Object() {27, True, "Charge Current #1", 3085, ffrmConnect.oPARAMS.Current_Main, SystemColors.Window, True}, "Current_Main")
        End If
        colMon.Add(New Object() {28, True, "Low Oil Pulses", 3083, ffrmConnect.oPARAMS.Oil_Since_Low, SystemColors.Window, False}, "Oil_Since_Low")
        If g_blnRxBufferMT Then
            blnActive = False
            Exit Sub
        End If
        Application.DoEvents()
        colMon.Add(New Object() {29, True, "Stbd Head Temp", 3038, ffrmConnect.oPARAMS.Temp_Stbd, SystemColors.Window, True}, "Temp_Stbd")
        ' This row has no else branch, so below revision 7.0 index 30 and key "Volt_bat_aux" are
        ' absent from colMon entirely.
        If IDENT.EMM_Brd_Rev >= 7.0 Then                'introduced at B.7
            colMon.Add(New Object() {30, True, "Aux Battery Voltage", 3040, ffrmConnect.oPARAMS.Volt_bat_aux, SystemColors.Window, True}, "Volt_bat_aux")
        End If
        colMon.Add(New Object() {31, True, "Fuel Flow", 3041, ffrmConnect.oPARAMS.FUEL_FLOW, SystemColors.Window, True}, "Fuel_Flow")
        If g_blnRxBufferMT Then
            blnActive = False
            Exit Sub
        End If
        Application.DoEvents()
        ' Engine families without RAVE get neither this row nor rows 48, 56 and 57, which are
        ' gated by the same HasRave test.
        If ffrmConnect.oFam.HasRave Then
            colMon.Add(New Object() {36, True, "RAVE Posn", 3082, ffrmConnect.oPARAMS.RAVE_Pos_Act, ffrmConnect.oPARAMS.RAVE_bColor, _
             False}, "RAVE_Pos_Act")
        End If
        colMon.Add(New Object() {37, True, "Time Based", 3026, ffrmConnect.oPARAMS.Ign_Equiv_Ang, SystemColors.Window, False}, "Ign_Equiv_Ang")
        If g_blnRxBufferMT Then
            blnActive = False
            Exit Sub
        End If
        Application.DoEvents()
        colMon.Add(New Object() {38, True, "Angle Based", 3027, ffrmConnect.oPARAMS.Ign_Equiv_Dly, SystemColors.Window, False}, "Ign_Equiv_Dly")
        colMon.Add(New Object() {39, True, "Key On Hours", 3028, ffrmConnect.oPARAMS.clock_PO, SystemColors.Window, False}, "clock_PO")
        If g_blnRxBufferMT Then
            blnActive = False
            Exit Sub
        End If
        colMon.Add(New Object() {40, True, "Engine Hours", 3029, ffrmConnect.oPARAMS.clock_eng, SystemColors.Window, False}, "clock_eng")
        Application.DoEvents()
        colMon.Add(New Object() {41, True, "EMM Hours", 3030, ffrmConnect.oPARAMS.clock_emm, SystemColors.Window, False}, "clock_emm")

        If g_blnRxBufferMT Then
            blnActive = False
            Exit Sub
        End If

        colMon.Add(New Object() {43, True, "Low Oil", 3053, ffrmConnect.oPARAMS.Oil_Level_Low, ffrmConnect.oPARAMS.Oil_Level_Low_bColor, _
         False}, "Oil_Level_Low")
        Application.DoEvents()
        colMon.Add(New Object() {46, True, "Muffler Temp", 3050, ffrmConnect.oPARAMS.Temp_Muff_OB, SystemColors.Window, True}, "Temp_Muff_OB")
        If g_blnRxBufferMT Then
            blnActive = False
            Exit Sub
        End If

        colMon.Add(New Object() {47, True, "Cyl Oil Rate", 3066, ffrmConnect.oPARAMS.CYL_OIL_FREQ, SystemColors.Window, True}, "Cyl_oil_rate")
        If ffrmConnect.oFam.HasRave Then
            colMon.Add(New Object() {48, True, "RAVE Oil Rate", 3067, ffrmConnect.oPARAMS.RAVE_Oil_Freq, SystemColors.Window, True}, "RAVE_Oil_Rate")
        End If
        If g_blnRxBufferMT Then
            blnActive = False
            Exit Sub
        End If

        Application.DoEvents()


        colMon.Add(New Object() {50, True, "Shift Pos", 3070, ffrmConnect.oPARAMS.Shift_Pos, ffrmConnect.oPARAMS.Shift_Pos_bcolor, _
         False}, "Shift_Pos")
        If g_blnRxBufferMT Then
            blnActive = False
            Exit Sub
        End If
        Application.DoEvents()

        colMon.Add(New Object() {52, True, "Analog Voltage", 3073, ffrmConnect.oPARAMS.Analog_voltage, SystemColors.Window, True}, "Analog_voltage")
        If g_blnRxBufferMT Then
            blnActive = False
            Exit Sub
        End If
        colMon.Add(New Object() {53, True, "Onboard Oil", 3074, ffrmConnect.oPARAMS.ONBOARD_OIL_LEVEL, SystemColors.Window, True}, "Onboard_Oil_Level")

        Application.DoEvents()
        ' The digital-input frame is made visible only when the build gets this far without an
        ' abort. An early return leaves its visibility unchanged.
        fraDinputs.Visible = True
        ' Rows 54 and 55 share code 3077 and differ only in the AUX_IN_LO argument. Rows 56 and
        ' 57, 58 to 60, and 63 and 64 likewise share one code per pair or group.
        colMon.Add(New Object() {54, True, "Upper Fuel", 3077, ffrmConnect.oPARAMS.AUX_IN_LO(4), ffrmConnect.oPARAMS.AUX_IN_LO_bcolor, _
         False}, "Upper_Fuel_Level")
        colMon.Add(New Object() {55, True, "Lower Fuel", 3077, ffrmConnect.oPARAMS.AUX_IN_LO(8), ffrmConnect.oPARAMS.AUX_IN_LO_bcolor, _
         False}, "Lower_Fuel_Level")
        If g_blnRxBufferMT Then
            blnActive = False
            Exit Sub

        End If
        If ffrmConnect.oFam.HasRave Then
            colMon.Add(New Object() {56, True, "H RAVE", 3078, ffrmConnect.oPARAMS.AUX_IN_LO(1), ffrmConnect.oPARAMS.AUX_IN_LO_bcolor, _
             False}, "Port_RAVE_Switch")
            colMon.Add(New Object() {57, True, "L RAVE", 3078, ffrmConnect.oPARAMS.AUX_IN_LO(2), ffrmConnect.oPARAMS.AUX_IN_LO_bcolor, _
             False}, "Stbd_RAVE_Switch")
        End If
        If g_blnRxBufferMT Then
            blnActive = False
            Exit Sub
        End If
        Application.DoEvents()
        colMon.Add(New Object() {58, True, "Upper Trim", 3079, ffrmConnect.oPARAMS.AUX_IN_HI(2), ffrmConnect.oPARAMS.AUX_IN_HI_bcolor, _
         False}, "Up_Trim")
        colMon.Add(New Object() {59, True, "Down Trim", 3079, ffrmConnect.oPARAMS.AUX_IN_HI(1), ffrmConnect.oPARAMS.AUX_IN_HI_bcolor, _
         False}, "Dn_Trim")
        If g_blnRxBufferMT Then
            blnActive = False
            Exit Sub

        End If
        ' Neutral shares code 3079 with the trim rows but reads its own flag and colour rather
        ' than AUX_IN_HI.
        colMon.Add(New Object() {60, True, "Neutral", 3079, ffrmConnect.oPARAMS.NEUTRAL_SW_FLAG, ffrmConnect.oPARAMS.NEUTRAL_SW_FLAG_bcolor, _
         False}, "Neutral_Flag")
        If g_blnRxBufferMT Then
            blnActive = False
            Exit Sub

        End If
        colMon.Add(New Object() {63, True, "Water Pressure", 3081, ffrmConnect.oPARAMS.press_water, SystemColors.Window, True}, "Water_Pressure")
        ' Lever Position is the last row and is added after the final abort check, so no check
        ' follows rows 63 and 64.
        colMon.Add(New Object() {64, True, "Lever Position", 3081, ffrmConnect.oPARAMS.Shift_Pos_Req, SystemColors.Window, True}, "Lever_Position")

    End Sub

    Private Sub lblMon_Click(ByVal Index As Integer)
    End Sub
    ''' <summary>
    ''' Any parameter error stops monitoring through the same blnActive flag that the aborts in
    ''' pollSSbat clear. The message text is not used.
    ''' </summary>
    Private Sub PARAMS_ParamError(ByVal message As String) Handles PARAMS.ParamError
        blnActive = False
    End Sub
    ''' <summary>
    ''' One handler serves all 65 txtMon boxes, numbered 0 to 64. Left and middle clicks do nothing.
    ''' </summary>
    Private Sub txtMon_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles _
        txtMon_0.MouseDown, txtMon_1.MouseDown, txtMon_2.MouseDown, txtMon_3.MouseDown, txtMon_4.MouseDown, txtMon_5.MouseDown, txtMon_6.MouseDown, txtMon_7.MouseDown, txtMon_8.MouseDown, _
        txtMon_9.MouseDown, txtMon_10.MouseDown, txtMon_11.MouseDown, txtMon_12.MouseDown, txtMon_13.MouseDown, txtMon_14.MouseDown, txtMon_15.MouseDown, txtMon_16.MouseDown, txtMon_17.MouseDown, _
        txtMon_18.MouseDown, txtMon_19.MouseDown, txtMon_20.MouseDown, txtMon_21.MouseDown, txtMon_22.MouseDown, txtMon_23.MouseDown, txtMon_24.MouseDown, txtMon_25.MouseDown, txtMon_26.MouseDown, _
        txtMon_27.MouseDown, txtMon_28.MouseDown, txtMon_29.MouseDown, txtMon_30.MouseDown, txtMon_31.MouseDown, txtMon_32.MouseDown, txtMon_33.MouseDown, txtMon_34.MouseDown, txtMon_35.MouseDown, _
        txtMon_36.MouseDown, txtMon_37.MouseDown, txtMon_38.MouseDown, txtMon_39.MouseDown, txtMon_40.MouseDown, txtMon_41.MouseDown, txtMon_42.MouseDown, txtMon_43.MouseDown, txtMon_44.MouseDown, _
        txtMon_45.MouseDown, txtMon_46.MouseDown, txtMon_47.MouseDown, txtMon_48.MouseDown, txtMon_49.MouseDown, txtMon_50.MouseDown, txtMon_51.MouseDown, txtMon_52.MouseDown, txtMon_53.MouseDown, _
        txtMon_54.MouseDown, txtMon_55.MouseDown, txtMon_56.MouseDown, txtMon_57.MouseDown, txtMon_58.MouseDown, txtMon_59.MouseDown, txtMon_60.MouseDown, txtMon_61.MouseDown, txtMon_62.MouseDown, _
        txtMon_63.MouseDown, txtMon_64.MouseDown
        ' getIndex turns the clicked control into its position in txtMon. That position is used
        ' directly as the first subscript of varMinMax.
        Dim Index As Integer = getIndex(sender, txtMon)
        If e.Button = MouseButtons.Right Then
            ' Mouse capture goes to the main form's window, not to the clicked text box.
            SetCapture(ffrmMain.Handle)
            ' Error trapping starts only after SetCapture, so a failure there still raises. Any
            ' error in the two clearing assignments, such as an index outside varMinMax, is
            ' silently skipped.
            On Error Resume Next
            ' Both slots for the row are reset to Nothing, so the next values recorded for that
            ' row start a fresh pair.
            varMinMax(Index, 1) = Nothing
            varMinMax(Index, 0) = Nothing
        End If
    End Sub


End Class
