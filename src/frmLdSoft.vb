' Hosts the software-loading dialog, where each burn button runs one device operation through
' CmdBurn_Common: programming from S-record files, EMM update, co-processor and steering firmware
' loads, and EMM data transfer. The constructor decides which buttons and instruction text appear
' from the global device type, bootloader flag and authorisation levels, and it builds the CmdBurn
' array. That array maps a button's position to the operation index that CmdBurn_Common selects
' on. While an operation runs, the main form's toolbar and poll timer are disabled. Every path
' that reaches the Errorpoint label re-enables them and closes this form. The resize handler
' scales fonts and the button layout from a design size of 438 x 533.
Imports System.IO

Public Class frmLdSoft
    Public m_file As cInifile
    ''' <summary>
    ''' The slot position is the Index passed to CmdBurn_Common. Slots 1 and 4 hold Nothing, so
    ''' every loop over the array must skip them. The array is only assigned in New when
    ''' g_blnRxBufferMT is False; otherwise it stays Nothing.
    ''' </summary>
    Public CmdBurn() As System.Windows.Forms.Button
    ''' <summary>
    ''' The current scaled form and button font, replaced on every resize by frmLdSoft_SizeChanged.
    ''' </summary>
    Private fntScaled As System.Drawing.Font
    ''' <summary>
    ''' The font for rtfInstruct, kept one point smaller than fntScaled and replaced on every
    ''' resize.
    ''' </summary>
    Private fntInstruct As System.Drawing.Font
    ''' <summary>
    ''' Runs the operation chosen by Index (0 program, 2 update EMM, 3 transfer, 5 co-processor, 6
    ''' steering; 1 and 4 do nothing). Control leaves through three labels: FileError reports a
    ''' runtime error, Stan pauses and re-enables the connect controls, and Errorpoint does the
    ''' final reset. Stan falls straight through into Errorpoint, so every path that ends at either
    ''' label also closes the form.
    ''' </summary>
    Sub CmdBurn_Common(ByVal Index As Integer)
        'struct: USER INPUT, COMMON COMMS, SPECIFIC COMMS STUFF
        Dim filenum%, i%, strInputStr$, strDevice$
        Dim buttonpushed As Integer
        ' These values are passed as the second argument of OpenFile, one per file dialog used
        ' below.
        Const PROG As Integer = 6
        Const CALIB As Integer = 7
        Const Copro As Integer = 10
        Const PwrAss As Integer = 12
        Dim intUpdateHDR As Integer
        Dim intBurnResult As Integer
        strInputStr$ = ""
        Dim oMouse As cMouse = New cMouse
        Dim strTempCustFileName As String

        ' This pair stays disabled until Errorpoint turns it back on. The Cancel branch of the
        ' transfer case re-enables only the burn buttons before it leaves with Exit Sub.
        ffrmMain.tbToolBar.Enabled = False
        EnableCmdBurnButtons(False)

        Select Case Index

            Case 0 '0 = program

                ' For MCM and CH devices, the part number is refreshed from the connected unit.
                ' UNKNOWN becomes "BLANK", which later falls into the unsupported-device message.
                ' Any other type keeps whatever g_strDevicePN already holds.
                Select Case g_strDeviceType
                    Case "MCM", "CH"
                        g_strDevicePN = ffrmConnect.oCH_IDENT.CustPN
                    Case "UNKNOWN"
                        g_strDevicePN = "BLANK"
                End Select

reopenBurnProgramDialog:
                ' Errorpoint sets strUpdateFileChoice to Nothing, and VB compares Nothing equal to
                ' "". A fresh run therefore always shows the dialog. A path set elsewhere before
                ' this call skips the dialog.
                If strUpdateFileChoice = "" Then 'then nothing already selected for programming, either above or in a previous run through

                    If OpenFile(ffrmMain.dlgOpen, PROG, GetSetting(My.Application.Info.Title, _
                                    "Dialog", "BurnProg", App_Path & "Calibration_files\Engine_Software"), "", "Select Program File", "", 0, False) = False Then GoTo Errorpoint

                    strUpdateFileChoice = ffrmMain.dlgOpen.FileName
                    'Remember this location
                    intUpdateHDR = InStr(ffrmMain.dlgOpen.FileName, IO.Path.GetFileName(ffrmMain.dlgOpen.FileName))
                    strTempCustFileName = Microsoft.VisualBasic.Left(ffrmMain.dlgOpen.FileName, intUpdateHDR - 2)
                    Call SaveSetting(My.Application.Info.Title, "Dialog", "BurnProg", strTempCustFileName)

                End If


                'Begin burning program:

                Application.DoEvents()
                ' Polling stays off for the whole burn and is re-enabled only at Errorpoint.
                ffrmMain.tmrPoll.Enabled = False

                Application.DoEvents()

                ' In this case, only a CH device is unlocked when a key is required. Other device
                ' types go straight to the file checks.
                If blnKey_Reqd Then

                    Select Case g_strDeviceType

                        Case "CH"
                            If Not Unlock_CH(64) Then
                                GoTo Errorpoint
                            End If

                    End Select

                End If

                'Open source data file
                On Error GoTo FileError
                filenum% = FreeFile()
                FileOpen(filenum%, strUpdateFileChoice, OpenMode.Input)
                ' EOF directly after opening means the file has no content.
                If EOF(filenum%) Then
                    FileClose(filenum%)
                    MessageBox.Show("the file is corrupt (empty)", "Load Program", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    GoTo Errorpoint
                End If

                oMouse.SetPointer(Cursors.WaitCursor)

                ffrmMain.sbStatusBar.Items.Item(0).Text = "Checking Data Records"
                Call Prog_Update(0, 1)

                'Check to see if file has any data records in it
                i% = 0
                ' Each Input call reads one delimited field. The scan stops at the first field
                ' starting with S1 or S2 (S-record data records), so i ends at 0 or 1 and acts
                ' only as a found flag.
                Do Until EOF(filenum%)
                    Input(filenum%, strInputStr)
                    If Microsoft.VisualBasic.Left(strInputStr, 2) = "S1" Or (Microsoft.VisualBasic.Left(strInputStr, 2) = "S2") Then
                        i = i + 1
                        Exit Do
                    End If
                Loop
                FileClose(filenum%)
                If i = 0 Then
                    MessageBox.Show("No data records in file!", "Load program", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    GoTo Errorpoint
                End If
                'open the file again for burning
                filenum% = FreeFile()
                FileOpen(filenum%, strUpdateFileChoice, OpenMode.Input)

                'LOAD PROGRAM SECTION:

                'check current device PN
                Select Case g_strDevicePN

                    ' The device part number picks the burn routine. The first group also checks
                    ' file compatibility; the second group burns without a name check.
                    Case "5008402", "5008400", "5008401", "5008403", "5009378", "5009377" 'S12X CH100 stages

                        ' Only the first six characters of the device reply are kept, and they
                        ' must appear somewhere in the chosen file's full path. For example, a
                        ' reply starting "ABC123" accepts "...\ABC123_v2.s19" and rejects any path
                        ' lacking that text.
                        strDevice = ffrmConnect.oComm.CCP_EXCHANGE_ID(2, 2) 'call CCP upload command, purportedly sw version
                        strDevice = Microsoft.VisualBasic.Left(strDevice, 6) 'Trim P/N from string.

                        If InStr(strUpdateFileChoice, strDevice) = 0 Then
                            MessageBox.Show("Chosen file is not compatible with this device", "Load Program", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            FileClose(filenum%)
                            GoTo Errorpoint
                        End If

                        intBurnResult = BurnCheadProg(filenum%)
                    Case "587072", "587248", "587237" 'S12X EMM and MCM
                        intBurnResult = BurnXgateProg(filenum%)
                    Case Else
                        MessageBox.Show("Device not supported. Unable to program." & vbNewLine & "Device P/N reported as " & g_strDevicePN, "Load Program", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        FileClose(filenum%)
                        GoTo Errorpoint
                End Select

                FileClose(filenum%)
                Application.DoEvents()
                ' The burn routines return 0 for failure (no message here), 1 for success and 2
                ' for a result that still goes through Stan's settle delay. Any other value is
                ' reported as unhandled.
                Select Case intBurnResult
                    Case 0
                        GoTo Errorpoint
                    Case 1
                        'Success
                        ffrmMain.sbStatusBar.Items.Item(0).Text = "Complete"
                        ffrmMain.ToolStripProgressBar1.Value = 100
                        oMouse.SetPointer(Cursors.Default)
                        ' Clearing this flag after a successful burn is also done at the end of
                        ' the EMM update.
                        blnPriorConnect = False
                        GoTo Stan
                    Case 2
                        GoTo Stan
                    Case Else
                        MessageBox.Show("Unhandled intBurnResult Status", "Load Program", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        GoTo Errorpoint
                End Select

            ' Load Calibration and Extract Map have no buttons in CmdBurn, so these indexes only
            ' reach the reset.
            Case 1, 4 'Load Calibration, Extract Map
                GoTo Errorpoint
            Case 2 ' 2 = Update EMM
                'Update EMM not allowed if rpm is not zero
                If Val(ffrmConnect.oPARAMS.rpm) > 0 Then
                    MsgBoxEx(My.Resources.Snipe_Diagnostics._2004, 1, MsgBoxStyle.OkOnly, "Update EMM")
                    GoTo Errorpoint
                Else
                    ' On a cancelled dialog, this case re-enables the buttons itself before
                    ' Errorpoint does the same.
                    If OpenFile(ffrmMain.dlgOpen, CALIB, GetSetting(My.Application.Info.Title, _
                                "Dialog", "BurnECT", App_Path & "Calibration_files\Engine_Software"), "*.ect", "Open EMM update file", "", 0, False) = False Then
                        EnableCmdBurnButtons(True)
                        GoTo Errorpoint

                    End If

                    oMouse.SetPointer(Cursors.WaitCursor)
                    If blnKey_Reqd Then
                        If Not Unlock_Device(64) Then
                            GoTo Errorpoint
                        End If
                    End If
                    ' ECT_Update runs after the optional unlock. The file path to remember is read
                    ' from dlgOpen only after it returns.
                    ECT_Update()
                    ' Errors while deriving or saving the folder are ignored for the rest of this
                    ' case.
                    On Error Resume Next
                    intUpdateHDR = InStr(ffrmMain.dlgOpen.FileName, IO.Path.GetFileName(ffrmMain.dlgOpen.FileName))
                    strTempCustFileName = Microsoft.VisualBasic.Left(ffrmMain.dlgOpen.FileName, intUpdateHDR - 2)
                    Call SaveSetting(My.Application.Info.Title, _
                       "Dialog", "BurnECT", strTempCustFileName)
                    'save location of path

                    oMouse.SetPointer(Cursors.Default)
                    blnPriorConnect = False
                    ' A finished EMM update exits through Errorpoint, so it skips Stan's delay and
                    ' connect-button re-enabling.
                    GoTo Errorpoint
                End If

            Case 5 'Load Co-Processor firmware (P64100xx)
                ' The rpm text must match exactly. "0" proceeds, "ERR" aborts through Stan, and
                ' any other text (including a non-zero number) is refused as engine running.
                Select Case ffrmConnect.oPARAMS.rpm
                    Case "0"
                        'Engine not running
                    Case "ERR"
                        MsgBoxEx("Communications lost - Aborting", 1, MsgBoxStyle.Critical, "Load Co-Processor firmware")
                        GoTo Stan
                    Case Else
                        MsgBoxEx(My.Resources.Snipe_Diagnostics._2004, 1, MsgBoxStyle.OkOnly, "Load Co-Processor firmware")
                        GoTo Errorpoint

                End Select
                If OpenFile(ffrmMain.dlgOpen, Copro, GetSetting(My.Application.Info.Title, _
                  "Dialog", "BurnCoProc", App_Path & "Calibration_files\Engine_Software"), "", "Select Program File", "", 0, False) = False Then
                    GoTo Errorpoint

                End If
                ' Unlike case 0, the choice is not reused from a previous run; the dialog is shown
                ' every time.
                strUpdateFileChoice = ffrmMain.dlgOpen.FileName
                'Remember this location
                intUpdateHDR = InStr(ffrmMain.dlgOpen.FileName, IO.Path.GetFileName(ffrmMain.dlgOpen.FileName))
                strTempCustFileName = Microsoft.VisualBasic.Left(ffrmMain.dlgOpen.FileName, intUpdateHDR - 2)
                Call SaveSetting(My.Application.Info.Title, "Dialog", "BurnCoProc", strTempCustFileName)

                Application.DoEvents()
reopenCoProcBurnProgramDialog:
                ' Unlike case 0, the unlock here applies to any device type when a key is
                ' required.
                If blnKey_Reqd Then
                    If Not Unlock_Device(64) Then
                        GoTo Errorpoint
                    End If
                End If

                ffrmMain.tmrPoll.Enabled = False

                On Error GoTo FileError
                filenum% = FreeFile()
                FileOpen(filenum%, strUpdateFileChoice, OpenMode.Input)

                If EOF(filenum%) Then
                    FileClose(filenum%)
                    MessageBox.Show("The file is corrupt (empty)", "Load program", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    GoTo Errorpoint
                End If

                oMouse.SetPointer(Cursors.WaitCursor)

                ffrmMain.sbStatusBar.Items(0).Text = "Checking Data Records"
                ' Prog_Update(0, 1) resets progress before the record scan, as in case 0.
                Call Prog_Update(0, 1)
                i% = 0
                ' This is the same single-hit S1/S2 scan as in case 0: i% is 0 or 1.
                Do Until EOF(filenum%)
                    Input(filenum%, strInputStr)
                    If Microsoft.VisualBasic.Left(strInputStr, 2) = "S1" Or (Microsoft.VisualBasic.Left(strInputStr, 2) = "S2") Then
                        i% = i% + 1
                        Exit Do
                    End If
                Loop

                FileClose(filenum%)

                If i% = 0 Then
                    MessageBox.Show("No data records in file!", "Load program", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    GoTo Errorpoint
                End If

                filenum% = FreeFile()
                FileOpen(filenum%, strUpdateFileChoice, OpenMode.Input)

                ' BurnP64Prog receives the freshly reopened handle; the caller closes it
                ' afterwards.
                intBurnResult = BurnP64Prog(filenum%)
                FileClose(filenum%)
                ffrmMain.ToolStripProgressBar1.Value = 100
                oMouse.SetPointer(Cursors.Default)

                Application.DoEvents()
                ' Code 0 ends at Errorpoint, while 2 ends at Stan, so only code 2 gets the
                ' post-burn delay and connect re-enabling. Both codes show the same message.
                Select Case intBurnResult
                    Case 0
                        ffrmMain.sbStatusBar.Items(0).Text = Nothing
                        MessageBox.Show("Programming failed - Comm error", "Load Co-Processor", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        GoTo Errorpoint
                    Case 1 'success
                        GoTo Stan
                    Case 2 'Checksum invalid
                        ffrmMain.sbStatusBar.Items(0).Text = Nothing
                        MessageBox.Show("Programming failed - Comm error", "Load Co-Processor", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        GoTo Stan
                    Case Else
                        GoTo Errorpoint
                End Select

            Case 6 'Load Power Steering Co-Processor firmware (P18400xx)

                ' The rpm gate here matches the co-processor case: exact "0" proceeds, "ERR" ends
                ' through Stan, and anything else ends through Errorpoint.
                Select Case ffrmConnect.oPARAMS.rpm
                    Case "0"
                        'Engine not running
                    Case "ERR"
                        MsgBoxEx("Communications lost - Aborting", 2, MsgBoxStyle.Critical, "Load Steering firmware")
                        GoTo Stan
                    Case Else
                        MsgBoxEx(My.Resources.Snipe_Diagnostics._2004, 3, MsgBoxStyle.OkOnly, "Load Steering firmware")
                        GoTo Errorpoint

                End Select
                If OpenFile(ffrmMain.dlgOpen, PwrAss, GetSetting(My.Application.Info.Title, _
                        "Dialog", "BurnIPS", App_Path & "\Calibration_files\Engine_Software"), "", "Select Program File", "", 0, False) = False Then
                    GoTo Errorpoint
                End If
                strUpdateFileChoice = ffrmMain.dlgOpen.FileName
                'Remember this location
                intUpdateHDR = InStr(ffrmMain.dlgOpen.FileName, IO.Path.GetFileName(ffrmMain.dlgOpen.FileName))
                strTempCustFileName = Microsoft.VisualBasic.Left(ffrmMain.dlgOpen.FileName, intUpdateHDR - 2)
                Call SaveSetting(My.Application.Info.Title, "Dialog", "BurnIPS", strTempCustFileName)

                Application.DoEvents()
reopenPwrAssBurnProgramDialog:
                If blnKey_Reqd Then
                    If Not Unlock_Device(64) Then
                        GoTo Errorpoint
                    End If
                End If

                ' Polling is stopped only after the file is chosen and the device unlocked, just
                ' before the file checks.
                ffrmMain.tmrPoll.Enabled = False
                On Error GoTo FileError
                filenum% = FreeFile()
                FileOpen(filenum%, strUpdateFileChoice, OpenMode.Input)

                If EOF(filenum%) Then
                    FileClose(filenum%)
                    MessageBox.Show("The file is corrupt (empty)", "Load Power Steering firmware", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    GoTo Errorpoint
                End If

                oMouse.SetPointer(Cursors.WaitCursor)

                ffrmMain.sbStatusBar.Items(0).Text = "Checking Data Records"
                Call Prog_Update(0, 1)
                i% = 0
                ' The data-record scan and reopen follow the same pattern as the other burn cases.
                Do Until EOF(filenum%)
                    Input(filenum%, strInputStr)
                    If Microsoft.VisualBasic.Left(strInputStr, 2) = "S1" Or (Microsoft.VisualBasic.Left(strInputStr, 2) = "S2") Then
                        i% = i% + 1
                        Exit Do
                    End If
                Loop
                FileClose(filenum%)

                If i% = 0 Then
                    MessageBox.Show("No data records in file!", "Load Power Steering firmware", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    GoTo Errorpoint
                End If

                filenum% = FreeFile()
                FileOpen(filenum%, strUpdateFileChoice, OpenMode.Input)

                ' BurnIPSprog uses the same result codes as the co-processor burn: 0 fails, 1
                ' succeeds, and 2 still ends through Stan.
                intBurnResult = BurnIPSprog(filenum%)
                FileClose(filenum%)
                ffrmMain.ToolStripProgressBar1.Value = 100


                oMouse.SetPointer(Cursors.Default)
                Application.DoEvents()
                Select Case intBurnResult
                    Case 0
                        ffrmMain.sbStatusBar.Items(0).Text = Nothing
                        MessageBox.Show("Programming failed - Comm error", "Load Power Steering firmware", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        GoTo Errorpoint
                    Case 1 'success
                        GoTo Stan
                    Case 2
                        'Checksum invalid. Recommend Reburn.
                        ffrmMain.sbStatusBar.Items(0).Text = Nothing
                        MessageBox.Show("Programming failed - Comm error", "Load Power Steering firmware", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        GoTo Stan
                    Case Else
                        GoTo Errorpoint
                End Select

            Case 3 'Extraction process
                ' "ERR" is tested before Val, because Val("ERR") is 0 and would otherwise look
                ' like a stopped engine. Any non-zero Val result is treated as True, meaning the
                ' engine is running.
                If ffrmConnect.oPARAMS.rpm = "ERR" Then    'no response from donor device, operation failed
                    MsgBoxEx("Unable to communicate with donor EMM", 2, MsgBoxStyle.Critical, "CAN Diagnostics")
                    GoTo Stan
                ElseIf Val(ffrmConnect.oPARAMS.rpm) Then 'engine running
                    MsgBoxEx(My.Resources.Snipe_Diagnostics._2004, 2, MsgBoxStyle.OkOnly, My.Resources.Snipe_Diagnostics._2025)
                    GoTo Stan
                Else 'PROCEED
                    ' MsgBox returns 2 when Cancel is pressed, which is the value tested below.
                    buttonpushed = MsgBox("Extraction of data from the donor EMM is about to commence.  OK to proceed?", MsgBoxStyle.OkCancel, My.Resources.Snipe_Diagnostics._2025)
                    If buttonpushed = 2 Then 'Cancel
                        EnableCmdBurnButtons(True)
                        Exit Sub
                    ElseIf EXTRACT_DATA(False) Then
                        buttonpushed = MsgBox("Extraction of data successful. Connect recipient EMM and power up and select emm from device list to continue.", MsgBoxStyle.OkCancel, My.Resources.Snipe_Diagnostics._2025)
                        If buttonpushed = 2 Then
                            GoTo Errorpoint
                        Else
                            GoTo TheNext
                        End If

                    Else
                        MsgBoxEx("Extraction failure! Please verify connections and power before trying again.", 2, MsgBoxStyle.Exclamation, My.Resources.Snipe_Diagnostics._2025)
                        GoTo Stan
                    End If
TheNext:
                    ' The donor is disconnected and the bus reconnected, so the user can pick the
                    ' recipient from the device tree.
                    ffrmConnect.cmdDisconnectDevice_ClickCode()
                    ffrmConnect.cmdConnectBus_ClickCode()
                    'wait for the user to select the recipient device
                    On Error Resume Next
                    ' The first loop waits until the tree has no selected node. After
                    ' reconnecting, the second loop waits until the user selects one. Errors
                    ' during the waits are ignored.
                    While ffrmConnect.TreeDevices.SelectedNode IsNot Nothing
                        Application.DoEvents()
                    End While

                    ffrmConnect.cmdConnectBus_ClickCode()
                    While ffrmConnect.TreeDevices.SelectedNode Is Nothing
                        Application.DoEvents()
                    End While
                    On Error GoTo 0
                    ' EMBED_DATA is retried for as long as it fails and the user answers Retry.
                    ' Any other answer leaves through Errorpoint.
                    Do While (EMBED_DATA() = False)
                        buttonpushed = MsgBox("Replacement failure! Please verify setup and repeat process.", _
                        MsgBoxStyle.RetryCancel, My.Resources.Snipe_Diagnostics._2025)
                        If buttonpushed <> MsgBoxResult.Retry Then GoTo Errorpoint
                    Loop
                    MsgBoxEx("Replacement of data successful. Procedure completed.", 1, MsgBoxStyle.Information, My.Resources.Snipe_Diagnostics._2025)
                    GoTo Errorpoint
                End If
            Case Else
                GoTo Errorpoint
        End Select

FileError:
        ' Every error number takes the Case Else branch and shows its description.
        Select Case Err

            Case Else
                MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        End Select
        ' Err.Number is cleared before the shared reset, so a stale error does not carry into
        ' later handlers.
        Err.Number = 0
        ffrmMain.sbStatusBar.Items.Item(0).Text = "Status"
        ffrmMain.ToolStripProgressBar1.Value = 0
        FileClose(filenum%)
        GoTo Errorpoint

' Stan is reached after a burn or an aborted check. Errors are ignored from here, and the connect
' form is disabled during the settle delay.
Stan: 'clean up after program
        On Error Resume Next
        FileClose(filenum%)
        ffrmConnect.Enabled = False

        ' The length of the pause depends on the device part number. Part numbers not listed, such
        ' as "BLANK", get no pause.
        Select Case g_strDevicePN
            Case "587072", "587248", "587237"
                Delay(1)
            Case "5008402", "5008401", "5008403", "5009377" 'S12X CH100 stages
                Delay(4)
            Case "5008400", "5009378" 'S12X CH100 stages
                Delay(4)
        End Select

        ffrmConnect.Enabled = True
        ffrmConnect.cmdDisconnectDevice.Enabled = True
        ffrmConnect.cmdConnectBus.Enabled = True
        ' Stan sets this flag to True. When it is True, New skips building the button layout.
        g_blnRxBufferMT = True

' This is the common exit for every case. It clears the chosen file so the next program run asks
' again, resets the status bar and progress, restores buttons, polling and toolbar, and closes the
' form.
Errorpoint:
        strUpdateFileChoice = Nothing
        ffrmMain.dlgOpen.FileName = Nothing
        oMouse = Nothing
        ffrmMain.sbStatusBar.Items.Item(0).Text = "Status"
        ffrmMain.ToolStripProgressBar1.Value = 0
        EnableCmdBurnButtons(True)


        're-enable comms
        Me.BringToFront()

        ffrmMain.tmrPoll.Enabled = True

        ffrmMain.tbToolBar.Enabled = True


        On Error Resume Next
        Me.Close()

    End Sub

    ''' <summary>
    ''' Steps over the Nothing slots at 1 and 4. With True, each remaining button is enabled and
    ''' made visible. With False, each is disabled and its visibility is left as is.
    ''' </summary>
    Public Sub EnableCmdBurnButtons(Optional ByVal Mode As Boolean = True)
        Dim i As Int32

        For i = LBound(CmdBurn) To UBound(CmdBurn)
            If Mode = True Then
                If CmdBurn(i) IsNot Nothing Then CmdBurn(i).Enabled = True
                If CmdBurn(i) IsNot Nothing Then CmdBurn(i).Visible = True
            Else
                If CmdBurn(i) IsNot Nothing Then CmdBurn(i).Enabled = False
                If CmdBurn(i) IsNot Nothing Then CmdBurn(i).Enabled = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Restores the window position, then builds the visible buttons and instruction text from
    ''' g_blnBootloader, g_strDeviceType and the authorisation levels. This happens only when
    ''' g_blnRxBufferMT is False; otherwise the form keeps its designer state and CmdBurn stays
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetFormFonts(Me)
        ' Defaults to 1000 pixels when no saved position exists. Width and height are saved on
        ' close but not read back here.
        Me.Left = GetSetting(My.Application.Info.Title, "Settings", "softLeft", 1000)
        Me.Top = GetSetting(My.Application.Info.Title, "Settings", "softTop", 1000)

        ' This is the combo's only item, so index 0 is the only selection
        ' cboEmmType_SelectedIndexChanged accepts.
        cboEmmType.Items.Add(New MyListItem("Snipe (S12X 587072/587248)", "1"))

krnlcoef_load:
        ' While this block runs, the toolbar, poll timer and display menu are disabled.
        ' FormClosing re-enables all three.
        If g_blnRxBufferMT = False Then

            ffrmMain.tmrPoll.Enabled = False
            ffrmMain.tbToolBar.Enabled = False
            frmMain.mnuDisplayDropdown.Enabled = False
            BtnPrepEMM.Visible = False

            ' Slots 1 and 4 are Nothing, and those designer buttons are hidden and released, so
            ' their click events never reach CmdBurn_Common.
            CmdBurn = {CmdBurn_0, Nothing, CmdBurn_2, CmdBurn_3, Nothing, CmdBurn_5, CmdBurn_6}
            CmdBurn_1.Visible = False
            CmdBurn_1 = Nothing
            CmdBurn_4.Visible = False
            CmdBurn_4 = Nothing
            chkFromDataFile.Visible = False 'not required for now
            Dim i As Integer
            ' Every available button starts hidden; the branches below reveal only those allowed
            ' for the device and authorisation level.
            For i = LBound(CmdBurn) To UBound(CmdBurn)
                If CmdBurn(i) IsNot Nothing Then CmdBurn(i).Visible = False
            Next i
            cboEmmType.Visible = False
            rtfInstruct.Text = ""


            ' In bootloader mode, only Load Program and the combo can be shown. Level 4
            ' authorisation decides whether an EMM or an unknown device gets the program button.
            If g_blnBootloader Then
                Select Case g_strDeviceType
                    Case "EMM"
                        cboEmmType.Visible = True
                        If blnAuthLevel(4) Then
                            CmdBurn(0).Visible = True
                            rtfInstruct.Text = "EMM is in Bootloader mode" & vbNewLine & _
                              "Choose appropriate Coldtest from dropdown list or load engine code by pressing Load Program button"
                        Else
                            rtfInstruct.Text = "Select appropriate EMM type from dropdown list to proceed"
                        End If
                    Case "MCM"
                        CmdBurn(0).Visible = True
                        rtfInstruct.Text = "MCM is in Bootloader mode" & vbNewLine & _
                                "Choose appropriate firmware by pressing Load Program button"
                    Case Else
                        If blnAuthLevel(4) Then
                            CmdBurn(0).Visible = True
                            cboEmmType.Visible = True
                            rtfInstruct.Text = "Unknown device in Bootloader mode" & vbNewLine & _
                            "Choose appropriate Coldtest from dropdown list or load code by pressing Load Program button"
                        Else
                            rtfInstruct.Text = "Unknown device in Bootloader mode" & vbNewLine & _
                            "Device is no longer usable"
                        End If
                End Select
                rtfInstruct.Visible = True

            Else

                Select Case g_strDeviceType
                    Case "EMM"
                        ' When varCodeType is 0, only Update EMM is offered, plus the co-processor
                        ' button at level 4. Any other code type shows the co-processor button
                        ' and, when reported, the steering button.
                        If Module1.ffrmConnect.varCodeType = 0 Then
                            If blnAuthLevel(3) Then
                                cboEmmType.Visible = True
                                rtfInstruct.Text = "Update EMM utilizes .ECT files which contain the operating system and engine calibration maps. " & _
                                    "The .ECT file examines the current EMM contents and verifies compatability prior to uploading." & vbNewLine & _
                                My.Resources.Snipe_Diagnostics._2022
                            Else
                                rtfInstruct.Text = "Update EMM utilizes .ECT files which contain the operating system and engine calibration maps. " & _
                                    "The .ECT file examines the current EMM contents and verifies compatability prior to uploading."
                            End If

                            CmdBurn_2.Visible = True
                            If blnAuthLevel(4) Then

                                CmdBurn_5.Visible = True
                            End If
                        Else
                            CmdBurn(5).Visible = True
                            ' The steering button appears only when the first IPS_Status element
                            ' is exactly the lower-case text "true".
                            Dim Control_Details() As String = ffrmConnect.oIDENT.IPS_Status 'get the control type
                            If Control_Details(0) = "true" Then
                                CmdBurn(6).Visible = True 'IPS button
                            End If

                            ' Level 1 is required for any further buttons. With level 4,
                            ' EnableCmdBurnButtons(True) shows and enables every non-Nothing slot;
                            ' levels 1 and 3 add Update EMM and Transfer. Without level 1, only a
                            ' timed message is shown.
                            If blnAuthLevel(1) Then
                                If blnAuthLevel(3) Then
                                    If blnAuthLevel(4) Then
                                        EnableCmdBurnButtons(True)
                                        rtfInstruct.Text = "Load Calibration utilizes .MAP files and is used to update engine calibration." _
                                          & " The EMM must be Key on, Engine off to update.  Communication must be established prior to attempting update." & vbNewLine & vbLf _
                                          & My.Resources.Snipe_Diagnostics._2022 & vbNewLine & vbLf & My.Resources.Snipe_Diagnostics._2023 & vbNewLine & vbLf & My.Resources.Snipe_Diagnostics._2024
                                    Else
                                        CmdBurn_2.Visible = True
                                        CmdBurn_3.Visible = True
                                        rtfInstruct.Text = My.Resources.Snipe_Diagnostics._2022 & vbNewLine & vbLf & My.Resources.Snipe_Diagnostics._2023 & vbNewLine & vbLf & My.Resources.Snipe_Diagnostics._2024
                                    End If
                                Else
                                    CmdBurn_2.Visible = True
                                    CmdBurn_3.Visible = True
                                    rtfInstruct.Text = "Update EMM utilizes .ECT files which contain the operating system and engine calibration maps. " & _
                                        "The .ECT file examines the current EMM contents and verifies compatability prior to uploading." & vbNewLine & _
                                        "Transfer EMM creates a clone of an existing EMM. Program and data, such as injector information, operating hours, etc. is transferred. Key on, engine off. Establish communications first."
                                End If
                            Else
                                TimedMsgBox.MsgBoxEx(My.Resources.Snipe_Diagnostics._2026, 5, MsgBoxStyle.Information, "CAN Diagnostics")

                            End If
                        End If
                        rtfInstruct.Visible = True

                    ' MCM, UNKNOWN and CH devices outside bootloader mode get only Load Program,
                    ' and only at level 1. The combo and instruction box stay hidden.
                    Case "MCM", "UNKNOWN"
                        If blnAuthLevel(1) Then
                            If CmdBurn(0) IsNot Nothing Then CmdBurn(0).Visible = True
                            rtfInstruct.Text = "Press Load Program button and Select appropriate program"
                        End If

                    Case "CH"

                        If blnAuthLevel(1) Then
                            If CmdBurn(0) IsNot Nothing Then CmdBurn(0).Visible = True
                            rtfInstruct.Text = "Press Load Program button and Select appropriate program"
                        End If
                End Select
            End If
        End If

    End Sub


    Private Sub frmLdSoft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Focus()
    End Sub


    ''' <summary>
    ''' Window geometry is not saved while the form is minimized, so a minimized position is never
    ''' restored. The main form's toolbar, polling and display menu are always restored.
    ''' </summary>
    Private Sub frmLdSoft_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If Me.WindowState <> FormWindowState.Minimized Then
            Call SaveSetting(My.Application.Info.Title, "Settings", "softLeft", Me.Left)
            Call SaveSetting(My.Application.Info.Title, "Settings", "softTop", Me.Top)
            Call SaveSetting(My.Application.Info.Title, "Settings", "softWidth", Me.Width)
            Call SaveSetting(My.Application.Info.Title, "Settings", "softHeight", Me.Height)
        End If

        ffrmMain.tbToolBar.Enabled = True
        ffrmMain.tmrPoll.Enabled = True
        frmMain.mnuDisplayDropdown.Enabled = True
    End Sub

    ''' <summary>
    ''' Only the first combo entry is supported. It sets the EMM family and boot version, writes the
    ''' binary from coldTestBin to a file in the application folder, runs ECT_Update, then deletes
    ''' that file.
    ''' </summary>
    Private Sub cboEmmType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEmmType.SelectedIndexChanged
        Dim cEMMtypeFamily As Integer = cboEmmType.SelectedIndex
        Dim offset As Integer, answer As Integer, filenumber As Integer
        Dim bytes As Byte()
        Select Case cEMMtypeFamily
            Case 0
                ffrmConnect.oFam.EmmType = "generic SSR"
                strEmmType = "generic SSR"
                offset = &H65
                g_strBootVer = "5.00"
            Case Else
                MessageBox.Show("That selection is not supported" & vbNewLine & _
                                "at the moment. Please make another selection.", "EMM/Coldtest selection", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
        End Select
        ' Only level 4 users are asked to confirm. Other users proceed straight to the load.
        If blnAuthLevel(4) Then
        answer = MsgBox("Ready to load Coldtest." & vbNewLine & _
                        "Are you sure you wish to proceed?", MsgBoxStyle.YesNo)
        If answer <> vbYes Then Exit Sub
        End If

        ' The bootloader flag is set before the file is written and before ECT_Update runs.
        g_blnBootloader = True
        filenumber% = FreeFile()
        ' The file is opened write-only in binary mode, and the whole byte array is written with
        ' one FilePut call.
        FileOpen(filenumber%, App_Path() & "coldtest.dll", OpenMode.Binary, OpenAccess.Write)
        bytes = coldTestBin.getBin()

        FilePut(filenumber%, bytes)
        FileClose(filenumber%)

        ECT_Update()
        ' Kill runs only if ECT_Update returns normally; an exception there leaves the file in
        ' place.
        FileSystem.Kill(App_Path() & "coldtest.dll") 'delete this file
        cboEmmType.Visible = False
    End Sub

    ''' <summary>
    ''' Handles all five live burn buttons. The sender's position in CmdBurn, found by getIndex,
    ''' becomes the operation index.
    ''' </summary>
    Private Sub CmdBurn_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdBurn_0.Click, _
                                                                                                    CmdBurn_2.Click, CmdBurn_3.Click, CmdBurn_5.Click, CmdBurn_6.Click
        CmdBurn_Common(getIndex(sender, CmdBurn))
    End Sub

    ''' <summary>
    ''' Scales fonts and layout by the smaller of the width and height ratios to the 438 x 533
    ''' design size. For a form of 876 x 1066, the factor is min(2.0, 2.0) = 2. The font becomes 24
    ''' and the buttons 348 x 98, while the instruction box uses font 23.
    ''' </summary>
    Private Sub frmLdSoft_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Dim i As Integer, new_X As Double, new_Y As Double, new_fontsize As Integer, new_fac As Double
        Const wid As Integer = 438
        Const hit As Integer = 533
        new_X = (Me.Width) / wid
        new_Y = (Me.Height) / hit
        If new_X < new_Y Then
            new_fac = new_X
        Else
            new_fac = new_Y
        End If
        ' Assigning the product to an Integer rounds it. The floor of 1 keeps the font valid on a
        ' very small form.
        new_fontsize = 12 * new_fac
        If new_fontsize < 1 Then new_fontsize = 1
        Dim fntOld As System.Drawing.Font = Nothing
        fntScaled = ScaledFont(fntScaled, new_fontsize, fntOld)
        Me.Font = fntScaled
        ' CmdBurn is Nothing when New skipped the layout block, so only the fixed positions below
        ' are applied then.
        If Not CmdBurn Is Nothing Then
            For i = 0 To UBound(CmdBurn)
                If CmdBurn(i) IsNot Nothing Then
                    CmdBurn(i).Font = fntScaled
                    CmdBurn(i).Width = 174 * new_fac
                    CmdBurn(i).Height = 49 * new_fac
                End If
            Next i
        End If

        ' These positions are set directly on the designer fields, so they apply even when CmdBurn
        ' was never built.
        CmdBurn_5.Top = 139 * new_fac
        CmdBurn_2.Left = 248 * new_fac
        CmdBurn_5.Left = 248 * new_fac
        CmdBurn_6.Top = 194 * new_fac
        CmdBurn_6.Left = 248 * new_fac
        cboEmmType.Top = 247 * new_fac
        cboEmmType.Font = fntScaled

        cboEmmType.Width = 320 * new_fac
        cboEmmType.Height = 27 * new_fac
        rtfInstruct.Top = 268 * new_fac
        ' The instruction box font is one point smaller than the form font, with the same floor of
        ' 1.
        new_fontsize = new_fontsize - 1
        If new_fontsize < 1 Then new_fontsize = 1
        Dim fntOldInstruct As System.Drawing.Font = Nothing
        fntInstruct = ScaledFont(fntInstruct, new_fontsize, fntOldInstruct)
        rtfInstruct.Font = fntInstruct
        rtfInstruct.Width = 422 * new_fac
        rtfInstruct.Height = 257 * new_fac
        ' Old fonts, if ScaledFont supplied them, are disposed only after the new ones are
        ' assigned to every control.
        If fntOld IsNot Nothing Then fntOld.Dispose()
        If fntOldInstruct IsNot Nothing Then fntOldInstruct.Dispose()

    End Sub

    ''' <summary>
    ''' Lets the user pick an EDF file, remembers its folder, and shows the first two entries of the
    ''' map that Get_EDF_Map returns. New hides this button whenever it builds the layout.
    ''' </summary>
    Private Sub BtnPrepEMM_Click(sender As Object, e As EventArgs) Handles BtnPrepEMM.Click
        If OpenFile(ffrmMain.dlgOpen, 14, GetSetting(My.Application.Info.Title, "Dialog", "EDFLocation", App_Path() & "Calibration_files\EDFs"), "", "Select EDF File", "", 0, False) = False Then Exit Sub
        ' The check is on the last three characters and is case-sensitive, so a name ending in
        ' "EDF" is ignored silently.
        If Microsoft.VisualBasic.Right(ffrmMain.dlgOpen.FileName, 3) <> "edf" Then Exit Sub
        ' The folder is derived the same way as the burn dialogs: the text before the file name,
        ' without its trailing backslash.
        Dim pos As Integer = InStr(ffrmMain.dlgOpen.FileName, IO.Path.GetFileName(ffrmMain.dlgOpen.FileName))
        Dim FilePath As String = Microsoft.VisualBasic.Left(ffrmMain.dlgOpen.FileName, pos - 2)
        SaveSetting(My.Application.Info.Title, "Dialog", "EDFLocation", FilePath)
        Dim ParidMap() As String
        ParidMap = Get_EDF_Map(ffrmMain.dlgOpen.FileName)
        ' Indexes 0 and 1 are read without a length check, so the returned array must hold at
        ' least two entries.
        MessageBox.Show(ParidMap(0))
        MessageBox.Show(ParidMap(1))
    End Sub
End Class
