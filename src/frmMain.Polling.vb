' Keeps the main window's child windows refreshed from one timer and opens the fault windows on
' request. Each tmrPoll tick turns the timer off and updates the clock panes. It then either tears
' the session down when the receive-buffer flag is set, or asks every open child window to Poll,
' picking the window by its Name. After that it checks the battery and the USB scanner list, and
' turns the timer back on. cn and co hold Timer() readings that space out the battery and scanner
' checks. Closing the main window stops the timer through MDIForm_QueryUnload.
Option Explicit On
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports System.IO.Ports
Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Timer() reading (seconds since midnight) taken at the last battery check; while it is 0 the
    ''' first tick after 00:02 runs the check.
    ''' </summary>
    Private cn As Double
    ''' <summary>
    ''' Timer() reading that the registry scanner scan is spaced against; the scan runs only when
    ''' Timer() is more than 5 seconds past it.
    ''' </summary>
    Private co As Double

    ''' <summary>
    ''' Runs one polling pass. The timer is off for the whole pass, so DoEvents, message boxes and
    ''' slow Poll calls cannot start a second tick inside this one. The exits taken while the loader
    ''' or log window is open, or while the buffer flag is set, leave tmrPoll disabled.
    ''' </summary>
    Private Sub tmrPoll_Tick(sender As Object, e As EventArgs) Handles tmrPoll.Tick
        Dim vsVersion, vsAC As Double
        Dim frmItem As Form
        Dim intSts, z As Integer
        Dim valueCount As Long
        Dim intXA As Integer
        ' The clock panes are refreshed before any early exit, so they update even on ticks that
        ' poll nothing.
        sbStatusBar.Items(3).Text = Today
        sbStatusBar.Items(4).Text = TimeOfDay.ToShortTimeString
        tmrPoll.Enabled = False

        ' While either of these windows is open, no child window is polled, closed or checked on
        ' this tick.
        For z = Application.OpenForms.Count - 1 To 0 Step -1
            frmItem = Application.OpenForms(z)
            If frmItem.Name = "frmLdSoft" Or frmItem.Name = "frmLog" Then Exit Sub
        Next z

        ' From here on a failing statement is skipped and the next one runs, so one window's Poll
        ' error does not stop the rest of the sweep.
        On Error Resume Next
        If g_blnRxBufferMT Then
            ' Counts down because Close removes the form from OpenForms, and the indices still to
            ' be visited then stay valid.
            For z = Application.OpenForms.Count - 1 To 0 Step -1
                frmItem = Application.OpenForms(z)
                If frmItem.Name = "frmMain" Or frmItem.Name = "frmConnect" Then
                    'do nothing
                Else
                    frmItem.Close()
                End If
            Next z
            ffrmMain.tbToolBar.Enabled = False
            ' The bus is connected only if its button is not already green. The flag is read again
            ' before disconnecting because that click may have changed it.
            If ffrmConnect.cmdConnectBus.BackColor <> Color.Green Then ffrmConnect.cmdConnectBus.PerformClick()
            If g_blnRxBufferMT Then ffrmConnect.cmdDisconnectDevice.PerformClick()
            ffrmConnect.BringToFront()
            Exit Sub
        End If

        ' poll all forms - update readings
        For z = Application.OpenForms.Count - 1 To 0 Step -1
            ' Pending messages are handled before each window is polled, and handlers run here can
            ' open or close forms while the loop is walking OpenForms.
            Application.DoEvents()
            frmItem = Application.OpenForms(z)
            frmItem.Enabled = True
            ' A Tag of "1" marks a window for closing, so it is closed here instead of polled. The
            ' fault windows opened below set Tag to 0 so they are polled.
            If frmItem.Tag = "1" Then
                frmItem.Close()
                frmItem = Nothing
            Else
                ' The match is on the Name string, not the type, so a window whose Name differs
                ' from these is never polled. frmConnect is polled through the ffrmConnect
                ' instance and not through frmItem.
                If frmItem.Name = "frmCAN" Then DirectCast(frmItem, frmCAN).Poll()
                If frmItem.Name = "frmCH_Config" Then DirectCast(frmItem, frmCH_Config).Poll()
                If frmItem.Name = "frmCH_Faults" Then DirectCast(frmItem, frmCH_Faults).Poll()
                If frmItem.Name = "frmCH_Information" Then DirectCast(frmItem, frmCH_Information).Poll()
                If frmItem.Name = "frmCH_Monitor" Then DirectCast(frmItem, frmCH_Monitor).Poll()
                If frmItem.Name = "frmConnect" Then ffrmConnect.Poll()
                If frmItem.Name = "frmEMMProf" Then DirectCast(frmItem, frmEMMProf).Poll(False)
                If frmItem.Name = "frmEngHistry" Then DirectCast(frmItem, frmEngHistry).Poll()
                If frmItem.Name = "frmEngProfile" Then DirectCast(frmItem, frmEngProfile).Poll(False)
                If frmItem.Name = "frmFluidLevels" Then DirectCast(frmItem, frmFluidLevels).Poll()
                If frmItem.Name = "frmFluidLevels" Then DirectCast(frmItem, frmFluidLevels).Poll()  'Poll Twice !
                If frmItem.Name = "frmFuelTrim" Then DirectCast(frmItem, frmFuelTrim).Poll()
                If frmItem.Name = "frmHrdFlt" Then DirectCast(frmItem, frmHrdFlt).Poll(0)
                If frmItem.Name = "frmInformation" Then DirectCast(frmItem, frmInformation).Poll()
                If frmItem.Name = "frmKnockProfile" Then DirectCast(frmItem, frmKnockProfile).Poll(False)
                If frmItem.Name = "frmMCM_Config" Then DirectCast(frmItem, frmMCM_Config).Poll()
                If frmItem.Name = "frmMCM_Monitor" Then DirectCast(frmItem, frmMCM_Monitor).Poll()
                If frmItem.Name = "frmMCMTests" Then DirectCast(frmItem, frmMCMTests).Poll()
                If frmItem.Name = "frmMonitor" Then DirectCast(frmItem, frmMonitor).Poll()
                If frmItem.Name = "frmOBKnock" Then DirectCast(frmItem, frmOBKnock).Poll()
                If frmItem.Name = "frmOffsets" Then DirectCast(frmItem, frmOffsets).Poll()
                If frmItem.Name = "frmOptions" Then DirectCast(frmItem, frmOptions).Poll()
                If frmItem.Name = "frmReport" Then DirectCast(frmItem, frmReport).Poll()
                If frmItem.Name = "frmRPMProf" Then DirectCast(frmItem, frmRPMProf).Poll(False)
                If frmItem.Name = "frmSettings" Then DirectCast(frmItem, frmSettings).Poll()
                If frmItem.Name = "frmShift_Throt" Then DirectCast(frmItem, frmShift_Throt).Poll()
                If frmItem.Name = "frmStorFlt2" Then DirectCast(frmItem, frmStorFlt2).Poll()
                If frmItem.Name = "frmTests" Then DirectCast(frmItem, frmTests).Poll()
                If frmItem.Name = "frmVCLU" Then DirectCast(frmItem, frmVCLU).Poll()
                If frmItem.Name = "frmIPS" Then DirectCast(frmItem, frmIPS).Poll()

                ' This sits inside the loop, so a pending screenshot request is clicked once for
                ' each window that was not closed on this pass.
                If btnScreenShot.Tag = 1 Then btnScreenShot.PerformClick()

            End If
        Next z

        'low battery power check
        If Timer() - cn > 120 Or Timer() < cn Then
            ' Runs at most once every 120 seconds of Timer(), and also once after Timer() wraps at midnight.
            vsVersion = BatteryStatus.GetBatteryTime(1)
            vsAC = BatteryStatus.GetACStatus()
            ' cn is stored before the prompt, so after a cancel the prompt does not return for
            ' another 120 seconds.
            cn = Timer()
            ' The battery value is acted on only when the AC status reads 0. Values of 0 or less
            ' are ignored and values below 5 raise the prompt. For example, 3 prompts the user
            ' while 7 or -1 pass silently.
            Select Case vsAC
                Case 0 'running on dc
                    Select Case vsVersion
                        Case Is <= 0 'do nothing
                        Case Is < 5
                            intSts = TimedMsgBox.MsgBoxEx("This program will now shut down due to low PC battery power", 10, MsgBoxStyle.OkCancel, "CAN Diagnostics")
                            If intSts = 2 Then 'cancel
                            Else
                                ' Unless the user cancels, the window is closed and End then stops
                                ' the whole process.
                                Me.Close()
                                End
                            End If
                    End Select
            End Select
        End If

        ' This setting forces the scanner to count as present and skips the registry read
        ' entirely.
        If blnIgnoreScanPresent Then
            blnScannerPresent = True
        Else
            If Timer() - co > 5 Then
                ' When the Count value is missing, Nothing converts to 0 in the Long, so the else
                ' branch marks no scanner.
                valueCount = My.Computer.Registry.GetValue( _
                        "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\HidUsb\Enum", _
                         "Count", Nothing)
                If valueCount > 0 Then
                    ' Entries are named "0" to Count-1. Each is upper-cased and its first 21
                    ' characters are compared with four device ID prefixes. With Count 3 and a
                    ' match at entry 1, the flag is set True and the loop stops. With no match,
                    ' the last entry leaves it False.
                    For intXA = 0 To valueCount - 1
                        Dim value As Object = My.Computer.Registry.GetValue( _
                            "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\HidUsb\Enum", _
                            CStr(intXA), 0)
                        If UCase(Strings.Left(value, 21)) = "USB\VID_0536&PID_01C1" Or _
                            UCase(Strings.Left(value, 21)) = "USB\VID_0536&PID_0461" Or _
                            UCase(Strings.Left(value, 21)) = "USB\VID_05E0&PID_1200" Or _
                            UCase(Strings.Left(value, 21)) = "USB\VID_046D&PID_C016" Then
                            blnScannerPresent = True
                            Exit For 'set to true if any one scanner connected
                        Else
                            blnScannerPresent = False
                        End If
                    Next intXA
                Else
                    blnScannerPresent = False
                End If
            End If
        End If

        ' This is the only place the timer is turned back on.
        tmrPoll.Enabled = True
    End Sub

    ''' <summary>
    ''' Cancel is passed as a literal 0 and e.Cancel is never set, so this handler never stops the
    ''' close.
    ''' </summary>
    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        MDIForm_QueryUnload(0, e.CloseReason)
    End Sub

    ''' <summary>
    ''' Stops the polling timer, then handles pending messages so that no further polling tick
    ''' starts while the window is closing.
    ''' </summary>
    Public Sub MDIForm_QueryUnload(ByRef Cancel As Integer, ByVal UnloadMode As Integer)
        ' stop polling for receipt of characters
        tmrPoll.Enabled = False
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Opens the fault window that matches g_strDeviceType, or brings an existing one forward if it
    ''' is already open. Any other device type does nothing.
    ''' </summary>
    Private Sub faults_ButtonClick(sender As Object, e As EventArgs)
        Select Case g_strDeviceType
            Case Is = "CH" 'Pinpoint
                For Each objForm As Object In Application.OpenForms
                    If objForm.Name = "frmCH_Faults" Then
                        objForm.BringToFront()
                        objForm.Focus()
                        Exit Sub
                    End If
                Next
                Dim ffrmCH_Faults As New frmCH_Faults
                ' The window must stop being top-level before it can be added to Controls and
                ' shown inside the main window.
                ffrmCH_Faults.TopLevel = False
                Me.Controls.Add(ffrmCH_Faults)
                ffrmCH_Faults.Show()
                ' A Tag of 0 tells the polling sweep to poll this window and not close it.
                ffrmCH_Faults.Tag = 0
                ffrmCH_Faults.MdiParent = Me
                ffrmCH_Faults.BringToFront()
                ffrmCH_Faults.Focus()
                ' The size comes from saved settings, falling back to the current size. The
                ' position falls back to 0,0. A window saved beyond the main window's bounds is
                ' moved to 0,0; for example, a saved Top of 900 with a main Height of 700 resets
                ' it.
                ffrmCH_Faults.Height = GetSetting(My.Application.Info.Title, "Settings", "CH_faultsHeight", CStr(ffrmCH_Faults.Height))
                ffrmCH_Faults.Width = GetSetting(My.Application.Info.Title, "Settings", "CH_faultsWidth", CStr(ffrmCH_Faults.Width))
                ffrmCH_Faults.Height = GetSetting(My.Application.Info.Title, "Settings", "CH_faultsHeight", CStr(ffrmCH_Faults.Height))
                ffrmCH_Faults.Width = GetSetting(My.Application.Info.Title, "Settings", "CH_faultsWidth", CStr(ffrmCH_Faults.Width))
                ffrmCH_Faults.Left = GetSetting(My.Application.Info.Title, "Settings", "CH_FaultsLeft", CStr(0))
                ffrmCH_Faults.Top = GetSetting(My.Application.Info.Title, "Settings", "CH_FaultsTop", CStr(0))
                If ffrmCH_Faults.Top > ffrmMain.Height Or ffrmCH_Faults.Left > ffrmMain.Width Then
                    ffrmCH_Faults.Left = 0
                    ffrmCH_Faults.Top = 0
                End If
            Case Is = "EMM" 'EMM
                For Each objForm As Object In Application.OpenForms
                    If objForm.Name = "frmHrdFlt" Then
                        objForm.BringToFront()
                        objForm.Focus()
                        Exit Sub
                    End If
                Next
                Dim ffrmHrdFlt As New frmHrdFlt
                ffrmHrdFlt.TopLevel = False
                Me.Controls.Add(ffrmHrdFlt)
                ffrmHrdFlt.Show()
                ffrmHrdFlt.Tag = 0
                ffrmHrdFlt.MdiParent = Me
                ffrmHrdFlt.BringToFront()
                ffrmHrdFlt.Focus()
                ' The size falls back to 347 by 185 when nothing is saved. Position and reset
                ' behave the same as in the CH branch.
                ffrmHrdFlt.Height = GetSetting(My.Application.Info.Title, "Settings", "HrdFltHeight", CStr(347))
                ffrmHrdFlt.Width = GetSetting(My.Application.Info.Title, "Settings", "HrdFltWidth", CStr(185))
                ffrmHrdFlt.Height = GetSetting(My.Application.Info.Title, "Settings", "HrdFltHeight", CStr(347))
                ffrmHrdFlt.Width = GetSetting(My.Application.Info.Title, "Settings", "HrdFltWidth", CStr(185))
                ffrmHrdFlt.Left = GetSetting(My.Application.Info.Title, "Settings", "HrdFltLeft", CStr(0))
                ffrmHrdFlt.Top = GetSetting(My.Application.Info.Title, "Settings", "HrdFltTop", CStr(0))
                If ffrmHrdFlt.Top > ffrmMain.Height Or ffrmHrdFlt.Left > ffrmMain.Width Then
                    ffrmHrdFlt.Left = 0
                    ffrmHrdFlt.Top = 0
                End If
            ' This matches the EMM branch, plus a storage fault window. When frmHrdFlt is already
            ' open, the Exit Sub below returns before the storage window is considered.
            Case Is = "MCM" 'IHPC
                For Each objForm As Object In Application.OpenForms
                    If objForm.Name = "frmHrdFlt" Then
                        objForm.BringToFront()
                        objForm.Focus()
                        Exit Sub
                    End If
                Next
                Dim ffrmHrdFlt As New frmHrdFlt
                ffrmHrdFlt.TopLevel = False
                Me.Controls.Add(ffrmHrdFlt)
                ffrmHrdFlt.Show()
                ffrmHrdFlt.Tag = 0
                ffrmHrdFlt.MdiParent = Me
                ffrmHrdFlt.BringToFront()
                ffrmHrdFlt.Focus()
                ffrmHrdFlt.Height = GetSetting(My.Application.Info.Title, "Settings", "HrdFltHeight", CStr(347))
                ffrmHrdFlt.Width = GetSetting(My.Application.Info.Title, "Settings", "HrdFltWidth", CStr(185))
                ffrmHrdFlt.Height = GetSetting(My.Application.Info.Title, "Settings", "HrdFltHeight", CStr(347))
                ffrmHrdFlt.Width = GetSetting(My.Application.Info.Title, "Settings", "HrdFltWidth", CStr(185))
                ffrmHrdFlt.Left = GetSetting(My.Application.Info.Title, "Settings", "HrdFltLeft", CStr(0))
                ffrmHrdFlt.Top = GetSetting(My.Application.Info.Title, "Settings", "HrdFltTop", CStr(0))
                If ffrmHrdFlt.Top > ffrmMain.Height Or ffrmHrdFlt.Left > ffrmMain.Width Then
                    ffrmHrdFlt.Left = 0
                    ffrmHrdFlt.Top = 0
                End If
                'Open up the Storage faults form if IHPC is set yo NL code.
                If ffrmConnect.varCodeType <> 0 Or ffrmConnect.varCodeType = Nothing Then
                    For Each objForm As Object In Application.OpenForms
                        If objForm.Name = "frmStorFlt2" Then
                            objForm.BringToFront()
                            objForm.Focus()
                            Exit Sub
                        End If
                    Next
                    Dim ffrmStorFlt As New frmStorFlt2
                    ffrmStorFlt.TopLevel = False
                    Me.Controls.Add(ffrmStorFlt)
                    ffrmStorFlt.Show()
                    ffrmStorFlt.Tag = 0
                    ffrmStorFlt.MdiParent = Me
                    ffrmStorFlt.BringToFront()
                    ffrmStorFlt.Focus()
                    ' The size falls back to 255 by 875. The same position rules as the other
                    ' windows apply.
                    ffrmStorFlt.Height = GetSetting(My.Application.Info.Title, "Settings", "StorFlt2Height", CStr(255))
                    ffrmStorFlt.Width = GetSetting(My.Application.Info.Title, "Settings", "StorFlt2Width", CStr(875))
                    ffrmStorFlt.Height = GetSetting(My.Application.Info.Title, "Settings", "StorFlt2Height", CStr(255))
                    ffrmStorFlt.Width = GetSetting(My.Application.Info.Title, "Settings", "StorFlt2Width", CStr(875))
                    ffrmStorFlt.Left = GetSetting(My.Application.Info.Title, "Settings", "StorFlt2Left", CStr(0))
                    ffrmStorFlt.Top = GetSetting(My.Application.Info.Title, "Settings", "StorFlt2Top", CStr(0))
                    If ffrmStorFlt.Top > ffrmMain.Height Or ffrmStorFlt.Left > ffrmMain.Width Then
                        ffrmStorFlt.Left = 0
                        ffrmStorFlt.Top = 0
                    End If
                End If
        End Select
    End Sub
End Class
