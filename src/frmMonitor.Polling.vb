' Refreshes the monitor form from the connected engine data each time Poll is called. It marks the
' form busy through blnActive, reads the unit preference, empties colMon and lays out the
' per-cylinder combustion-mode boxes from ffrmConnect. It then sets the check engine banner from
' oPARAMS and walks colMon, where each entry is an array holding a control index, a show flag,
' label text, a tooltip resource key, the value text, a back color and a min/max flag. Temperature
' and pressure values are converted for display when the stored Unit setting is not 0, and running
' minima and maxima are kept per index in varMinMax. Finally the tooltip of the control at
' tooltipIndex is rewritten with its min, max and delta.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class frmMonitor
    Inherits System.Windows.Forms.Form

    Public Sub Poll()

        Dim tr As cTracer = New cTracer
        tr.Enter("Monitor_Poll")
        Dim x As Byte
        Dim tmpDeviceValue
        Dim temp1 As Decimal
        Dim temp2 As Decimal
        Dim temp3 As Decimal
        Dim temp4 As Decimal
        Dim temp5 As Decimal
        Dim temp6 As Decimal
        Dim temp7 As Decimal
        Dim temp8 As Decimal
        Dim varNumCyl As Integer
        Dim varCombMode As String

        ' Polling is skipped when the form's Tag is "1" or the form is minimized; in that case the
        ' only work done is the final clearing of blnActive.
        If Me.Tag <> "1" And Me.WindowState <> FormWindowState.Minimized Then
            'Take Me out of future access
            blnActive = True
            ' The Unit setting defaults to 0 when nothing is stored, which selects °C and KPA; any
            ' other value selects °F and PSI. The same setting is read again below for every
            ' converted value.
            Select Case GetSetting(My.Application.Info.Title, "Settings", "Unit", 0)
                Case 0
                    unitOpt0.Checked = True
                    unitOpt1.Checked = False
                Case Else
                    unitOpt0.Checked = False
                    unitOpt1.Checked = True
            End Select
            'Clear and Reset Collection
            colMon = Nothing
            ' Entries read by the display loop below must be added after this reset, so values
            ' from earlier polls are never redrawn.
            colMon = New Collection
            varNumCyl = ffrmConnect.varNumCyl
            varCombMode = ffrmConnect.oPARAMS.comb_mode
            ' A Tag of 1 on KillBTN runs its click handler before any display work is done.
            If KillBTN.Tag = 1 Then
                KillBTN_Click(KillBTN, New System.EventArgs())
            End If

            ' If blnActive has been cleared by the time the handler returns, Poll stops here and
            ' does not reach the final reset of blnActive at the end.
            If blnActive = False Then Exit Sub
            ' Lets pending window messages and event handlers run before the layout, so form state
            ' can change at this point.
            System.Windows.Forms.Application.DoEvents()


            For x = 0 To varNumCyl - 1
                txtCombMode(x).Visible = True
                ' Mid is 1-based, so box x shows character x+1 of comb_mode: with 4 cylinders,
                ' boxes 0 to 3 show characters 1 to 4, and the next loop hides box 4 up to the
                ' last box. Missing characters give an empty box.
                txtCombMode(x).Text = Mid(varCombMode, x + 1, 1)
                lblCombMode(x).Visible = True
            Next
            For x = varNumCyl To UBound(txtCombMode)
                txtCombMode(x).Visible = False
                lblCombMode(x).Visible = False
            Next
            ' pollSSbat is the only call here that can add entries to colMon after its reset, and
            ' it runs only for these two device types.
            Select Case ffrmConnect.varEmmType
                Case "SSR Golden Eagle", "SSR Bat"
                    pollSSbat()
            End Select

            '-----------------------------------
            '--Check Engine light
            txtMon_33.Visible = True
            With txtMon_33
                ' The ATAC text can be overwritten below. It survives only when Faults differs
                ' from SystemColors.Control and the family is neither 2 nor 5.
                If ffrmConnect.oPARAMS.ATAC = True Then
                    .BackColor = Color.Red
                    .ForeColor = Color.White
                    .Text = "A T A C  - ENGINE SHUTDOWN"
                    Delay(0.1)
                End If
                If Not ffrmConnect.oPARAMS Is Nothing Then
                    ' Faults is a color, and SystemColors.Control means no fault. A fault changes
                    ' the banner only for families 2 and 5, where SAFE = "Yes" gives the yellow
                    ' banner and anything else gives the red one.
                    If ffrmConnect.oPARAMS.Faults <> SystemColors.Control Then
                        Select Case ffrmConnect.varEmmFamily
                            Case 2, 5
                                If ffrmConnect.oPARAMS.SAFE = "Yes" Then
                                    .BackColor = Color.Yellow
                                    .ForeColor = Color.Black
                                    .Text = "S  A  F  E"
                                Else
                                    .BackColor = Color.Red
                                    .ForeColor = Color.White
                                    .Text = "C H E C K  E N G I N E"
                                End If
                        End Select
                    Else
                        ' No fault: the text is cleared and the back color is set to Faults, which
                        ' here equals the normal control color.
                        .Text = vbNullString
                        If Not ffrmConnect.oPARAMS Is Nothing Then
                            .BackColor = ffrmConnect.oPARAMS.Faults
                        End If
                    End If
                End If
            End With
            ' Slot 0 indexes lblMon, txtMon and tooltip. Slot 1 decides between showing and
            ' hiding. Slots 2 to 5 supply label text, resource key, value text and back color, and
            ' slot 6 enables min/max tracking.
            For Each tmpDeviceValue In colMon
                Select Case tmpDeviceValue(1)
                    Case True
                        lblMon(tmpDeviceValue(0)).Text = tmpDeviceValue(2)
                        lblMon(tmpDeviceValue(0)).Visible = True
                        txtMon(tmpDeviceValue(0)).BackColor = CType(tmpDeviceValue(5), System.Drawing.Color)
                        Select Case tmpDeviceValue(0)
                            Case 3, 4, 9, 29, 46
                                If Decimal.TryParse(tmpDeviceValue(4), temp1) Then
                                    If GetSetting(My.Application.Info.Title, "Settings", "Unit", 0) = 0 Then
                                        txtMon(tmpDeviceValue(0)).Text = CStr(temp1)
                                    Else
                                        ' Celsius to Fahrenheit as C × 1.8 + 32, so 90 is shown as
                                        ' "194". Text that does not parse as a number is shown
                                        ' unchanged.
                                        txtMon(tmpDeviceValue(0)).Text = Format(Convert.ToDouble(temp1) * 1.8 + 32, "###0.##")
                                    End If
                                Else
                                    txtMon(tmpDeviceValue(0)).Text = tmpDeviceValue(4)
                                End If
                            Case 5, 6, 32, 63
                                If Decimal.TryParse(tmpDeviceValue(4), temp2) Then
                                    If GetSetting(My.Application.Info.Title, "Settings", "Unit", 0) = 0 Then
                                        txtMon(tmpDeviceValue(0)).Text = CStr(temp2)
                                    Else
                                        ' kPa to psi by 0.145037738. For example, 100 becomes
                                        ' 14.5037738, which the "###0.##" format shows as "14.5".
                                        txtMon(tmpDeviceValue(0)).Text = Format(Convert.ToDouble(temp2) * 0.145037738, "###0.##")
                                    End If
                                Else
                                    txtMon(tmpDeviceValue(0)).Text = tmpDeviceValue(4)
                                End If
                            Case 62
                                txtMon(tmpDeviceValue(0)).Text = tmpDeviceValue(4)
                            Case Else
                                txtMon(tmpDeviceValue(0)).Text = tmpDeviceValue(4)
                        End Select
                        ' Unit captions are rewritten for every shown entry, and each caption's
                        ' visibility follows its own value box.
                        If GetSetting(My.Application.Info.Title, "Settings", "Unit", 0) = 0 Then
                            LblMon_3_Unit.Text = "°C"
                            LblMon_4_Unit.Text = "°C"
                            LblMon_29_Unit.Text = "°C"
                            LblMon_9_Unit.Text = "°C"
                            LblMon_46_Unit.Text = "°C"
                            LblMon_5_Unit.Text = "KPA"
                            LblMon_6_Unit.Text = "KPA"
                            LblMon_32_Unit.Text = "KPA"
                            LblMon_63_Unit.Text = "KPA"
                        Else
                            LblMon_3_Unit.Text = "°F"
                            LblMon_4_Unit.Text = "°F"
                            LblMon_29_Unit.Text = "°F"
                            LblMon_9_Unit.Text = "°F"
                            LblMon_46_Unit.Text = "°F"
                            LblMon_5_Unit.Text = "PSI"
                            LblMon_6_Unit.Text = "PSI"
                            LblMon_32_Unit.Text = "PSI"
                            LblMon_63_Unit.Text = "PSI"
                        End If
                        LblMon_3_Unit.Visible = txtMon_3.Visible
                        LblMon_4_Unit.Visible = txtMon_4.Visible
                        LblMon_29_Unit.Visible = txtMon_29.Visible
                        LblMon_9_Unit.Visible = txtMon_9.Visible
                        LblMon_46_Unit.Visible = txtMon_46.Visible
                        LblMon_5_Unit.Visible = txtMon_5.Visible
                        LblMon_6_Unit.Visible = txtMon_6.Visible
                        LblMon_32_Unit.Visible = txtMon_32.Visible
                        LblMon_63_Unit.Visible = txtMon_63.Visible

                        txtMon(tmpDeviceValue(0)).Visible = True
                        ' The tooltip text is looked up in the resources under "_" followed by
                        ' slot 3.
                        tooltip(tmpDeviceValue(0)).SetToolTip(txtMon(tmpDeviceValue(0)), My.Resources.Snipe_Diagnostics.ResourceManager.GetString("_" & tmpDeviceValue(3)))

                        'Add Max and Min Values
                        On Error Resume Next
                        ' The On Error Resume Next just above is reached only when some entry is
                        ' shown, and it then stays in force for the rest of Poll. A failing CSng
                        ' here, or a failing CDec in the tooltip block, skips that statement
                        ' instead of raising an error.
                        If tmpDeviceValue(6) = True Then
                            If IsNumeric(Replace(tmpDeviceValue(4), "#", "")) Then
                                ' Comparing a string with Nothing also matches an empty string, so
                                ' an empty slot counts as unset. Both slots are then seeded with
                                ' the raw text, including any "#".
                                If varMinMax(tmpDeviceValue(0), 1) = Nothing Or varMinMax(tmpDeviceValue(0), 0) = Nothing Then
                                    varMinMax(tmpDeviceValue(0), 1) = tmpDeviceValue(4)
                                    varMinMax(tmpDeviceValue(0), 0) = tmpDeviceValue(4)
                                Else
                                    ' Values are compared with "#" stripped but stored as
                                    ' received. With min "10" and max "20", a value of "25"
                                    ' replaces the max and "5" replaces the min.
                                    If CSng(Replace(tmpDeviceValue(4), "#", "")) > CSng(Replace(varMinMax(tmpDeviceValue(0), 1), "#", "")) Then
                                        varMinMax(tmpDeviceValue(0), 1) = tmpDeviceValue(4)
                                    Else
                                        If CSng(Replace(tmpDeviceValue(4), "#", "")) < CSng(Replace(varMinMax(tmpDeviceValue(0), 0), "#", "")) Then
                                            varMinMax(tmpDeviceValue(0), 0) = tmpDeviceValue(4)
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Case Else
                        ' Entries with a False flag hide their label and box and skip min/max
                        ' tracking.
                        lblMon(tmpDeviceValue(0)).Visible = False
                        txtMon(tmpDeviceValue(0)).Visible = False
                End Select
                ' Keeps the form responsive while the collection is walked.
                System.Windows.Forms.Application.DoEvents()
            Next

            '--------Max Min values in ToolTip-----------------
            Select Case tooltipIndex
                ' temp5 gets the stored minimum for tooltipIndex, converted in the same way as the
                ' displayed values. The conversion returns a Double, which is implicitly stored
                ' into the Decimal because Option Strict is off.
                Case 3, 4, 9, 29, 46
                    If Decimal.TryParse(varMinMax(tooltipIndex, 0), temp3) Then
                        If GetSetting(My.Application.Info.Title, "Settings", "Unit", 0) = 0 Then
                            temp5 = temp3
                        Else
                            temp5 = Convert.ToDouble(temp3) * 1.8 + 32
                        End If
                    Else
                        ' Non-numeric text makes CDec fail; under the active error handler temp5
                        ' then stays 0.
                        temp5 = CDec(varMinMax(tooltipIndex, 0))
                    End If
                Case 5, 6, 32, 63
                    If Decimal.TryParse(varMinMax(tooltipIndex, 0), temp4) Then
                        If GetSetting(My.Application.Info.Title, "Settings", "Unit", 0) = 0 Then
                            temp5 = temp4
                        Else
                            temp5 = Convert.ToDouble(temp4) * 0.145037738
                        End If
                    Else
                        temp5 = CDec(varMinMax(tooltipIndex, 0))
                    End If
                Case Else
                    temp5 = CDec(varMinMax(tooltipIndex, 0))
            End Select
            ' temp6 gets the stored maximum, following the same rules as the minimum above.
            Select Case tooltipIndex
                Case 3, 4, 9, 29, 46
                    If Decimal.TryParse(varMinMax(tooltipIndex, 1), temp7) Then
                        If GetSetting(My.Application.Info.Title, "Settings", "Unit", 0) = 0 Then
                            temp6 = temp7
                        Else
                            temp6 = Convert.ToDouble(temp7) * 1.8 + 32
                        End If
                    Else
                        temp6 = CDec(varMinMax(tooltipIndex, 1))
                    End If
                Case 5, 6, 32, 63
                    If Decimal.TryParse(varMinMax(tooltipIndex, 1), temp8) Then
                        If GetSetting(My.Application.Info.Title, "Settings", "Unit", 0) = 0 Then
                            temp6 = temp8
                        Else
                            temp6 = Convert.ToDouble(temp8) * 0.145037738
                        End If
                    Else
                        temp6 = CDec(varMinMax(tooltipIndex, 1))
                    End If
                Case Else
                    temp6 = CDec(varMinMax(tooltipIndex, 1))
            End Select
            ' With minimum 80 and maximum 95 °C in Fahrenheit mode, the tooltip reads "176 / 203 /
            ' 27". A minimum of "ERR" leaves the previous tooltip in place.
            If varMinMax(tooltipIndex, 0) <> "ERR" Then
                tooltip(tooltipIndex).SetToolTip(txtMon(tooltipIndex), lblMon(tooltipIndex).Text & vbCrLf & "Min/Max/Delta" & vbCrLf & Format(temp5, "###0.##") & " / " & Format(temp6, "###0.##") & " / " & Format((temp6 - temp5), "###0.##"))
            End If
        End If
        ' Marks polling finished so other code can see the form is no longer busy.
        blnActive = False

    End Sub
End Class
