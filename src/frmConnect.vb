' Finds a USB-CAN adapter, brings the CAN bus online, lists the devices that answer on the network
' and opens a diagnostic session with the one the user selects. Form_Load runs into
' InitializeCANHardware, which prepares the board and configures its transmit and receive queues.
' That routine enables the connect button only for an accepted adapter serial number.
' cmdConnectBus_ClickCode claims an address, broadcasts a request and feeds each reply through
' NMEA_Product_Info into the device tree. Selecting a node in TreeDevices_AfterSelect runs a CCP
' test, connect and ID exchange, classifies the device with SupportedType and hands off to
' GetDeviceInfo and the ConfigProg routines, which build the main form's menus and toolbar. State
' is shared through globals such as the board handle, receive queue handle, g_msg, the receive
' flags and the device-type strings, and cmdDisconnectDevice_ClickCode undoes a session.
Option Strict Off
Option Explicit On

Public Class frmConnect
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Identity of the connected engine controller; GetDeviceInfo creates it and ConfigProg reads
    ''' Map_Type and IPS_Status from it, so it must exist before ConfigProg runs.
    ''' </summary>
    Public oIDENT As cIdentity
    ''' <summary>
    ''' Created for control-head and MCM sessions; its Query(255) result decides whether the session
    ''' continues.
    ''' </summary>
    Public oCH_IDENT As cCH_Identity
    ''' <summary>
    ''' Family data for the engine controller; its FamWarning and FamError events are handled below,
    ''' and FamError ends the session.
    ''' </summary>
    Public WithEvents oFam As CFamily
    ''' <summary>
    ''' Its ParamError event ends the session through the disconnect button.
    ''' </summary>
    Public WithEvents oPARAMS As cParameters
    ''' <summary>
    ''' Message layer used for every bus send, receive and CCP command; its BufferMT event is what
    ''' sets g_blnRxBufferMT after a receive finds no data.
    ''' </summary>
    Public WithEvents oComm As Ccomm
    Public WithEvents oVCI As VCIWRAPPERLib.CVCIWrap                            'holds VCI ActiveX control
    Public WithEvents oBoardCollection As VCIWRAPPERLib.BoardCollection         'allows enumeration of USB-CAN adapters available
    ''' <summary>
    ''' One injector object per cylinder; all six are created for an EMM session but only as many as
    ''' the cylinder count are loaded from the controller.
    ''' </summary>
    Public WithEvents INJ1 As CInjector
    Public WithEvents INJ2 As CInjector
    Public WithEvents INJ3 As CInjector
    Public WithEvents INJ4 As CInjector
    Public WithEvents INJ5 As CInjector
    Public WithEvents INJ6 As CInjector
    ''' <summary>
    ''' Copies of family and identity properties taken in ConfigProg; varCodeType 0 is the case that
    ''' hides most screens behind the Warranty or Dealer authorization level.
    ''' </summary>
    Public varCodeType As Object
    Public varDESSType As Object
    Public varEmmFamily As Object
    Public varEmmSubFamily As Object
    Public varEmmType As Object
    Public varMod_yr As Object
    Public varNumCyl As Object
    Public varFamilyFeatures As Object
    Public varFreeze As Object
    Public varKnock As Object
    Public varMapType As Object

    ''' <summary>
    ''' Cleared while frmConnect_SizeChanged bumps the form size, so the nested SizeChanged events
    ''' that bump raises skip the bump and only rescale.
    ''' </summary>
    Private autoresize As Boolean  'Whether or not to resize the form automatically.

    Private lngBoardNum As Long 'holds USBCAN adapter board number
    Private lngBoardType As Long 'holds USBCAN adapter board type

    ''' <summary>
    ''' Board details filled either from the default board or by VCI_SelectHardware in
    ''' InitializeCANHardware; strAddInfo must be non-empty before the board is prepared.
    ''' </summary>
    Private strBoardName As String
    Private strManufacturer As String
    Private strBoardInfo As String
    Private strAddInfo As String
    ''' <summary>
    ''' Handle from VCI2_PrepareBoard; -1 means no board, and both that value and &amp;HFFFF stop
    ''' FormClosing from cancelling the board. It is copied into g_intBoardHdl for the session code.
    ''' </summary>
    Private intBoardHdl As Short
    ''' <summary>
    ''' Filled by VCI_ReadBoardInfo; of these, only strSerial_Number is examined here, for the
    ''' serial-number range check.
    ''' </summary>
    Private lngHW_Version As Long
    Private lngFW_Version As Long
    Private lngDD_Version As Long
    Private lngSW_Version As Long
    Private bytCan_Num As Byte
    Private lngTime_Stamp As Long
    Private lngTimeout_res As Long
    Private lngMem_Pool_Size As Long
    Private bytIRQ_Num As Byte
    Private lngBoard_Seg As Long
    Public strSerial_Number As String
    Private strHW_Type As String
    Private blnChannel As Boolean
    ''' <summary>
    ''' Current scaled font shared by the labels, buttons and tree; replaced on every resize through
    ''' ScaledFont.
    ''' </summary>
    Private fntScaled As System.Drawing.Font

    ''' <summary>
    ''' True between a successful VCI_StartCan and the next reset; decides whether the bus button
    ''' goes on or off the network.
    ''' </summary>
    Dim blnBusOnline As Boolean
    ''' <summary>
    ''' Device description written by SupportedType and shown in the 'Session Started' message.
    ''' </summary>
    Dim strTxtDevDesc As String
    ''' <summary>
    ''' Display name of the last device added to the tree.
    ''' </summary>
    Dim strDevice As String

    ''' <summary>
    ''' Order matters: the connect button and tree start disabled, and InitializeCANHardware, run
    ''' last after the comm object and fonts exist, is what may enable the button. The VCI wrapper
    ''' made in New is replaced here by a fresh one; the board collection from New is kept.
    ''' </summary>
    Public Sub Form_Load()
        InitializeVariables()
        cmdConnectBus.Enabled = False
        TreeDevices.Enabled = False
        oVCI = New VCIWRAPPERLib.CVCIWrap                           'define VCI object

        oComm = New Ccomm
        blnChannel = True
        SetFormFonts(Me)
        InitializeCANHardware()
    End Sub

    Private Sub Form_Activate()
        Me.Show()
    End Sub

    ''' <summary>
    ''' Toggles the bus. Going online sets the receive filter, starts CAN, claims an address, sends
    ''' a request to all devices and builds the tree from the replies; going offline first ends any
    ''' device session, then falls into CloseBus. Failures of the filter or CAN start leave the
    ''' button and blnBusOnline untouched, while failures after going online unwind through CloseBus
    ''' or ConnectException.
    ''' </summary>
    Public Sub cmdConnectBus_ClickCode()
        Dim ResData As Byte()
        Dim lngRetVal As Integer, intIndex As Integer
        Dim strInfo As String()

        Dim Trace As New cTracer()
        Trace.Enter("cmdConnectbus")

        If Not blnBusOnline Then

            MePost_Messages("Claiming network address", "")

            lngRetVal = oVCI.VCI_AssignRxQueObj(intBoardHdl, g_lngInitRxHdl, 1, &H18EE0000, &HFFF80000)    ' (don't change this!!)
            ' VCI calls return 1 on success in this code; any other value stops here before the UI
            ' shows the bus as online.
            If lngRetVal <> 1 Then
                MePost_Messages("*", "Error: Unable to set filter", 2)
                Exit Sub
            End If
            lngRetVal = oVCI.VCI_StartCan(intBoardHdl, 0)
            If lngRetVal <> 1 Then
                MePost_Messages("*", "Error: Start Can", 2)
                Exit Sub
            End If

            ' The UI is switched to online before the address claim so that the failure paths
            ' below have a state to undo.
            cmdConnectBus.Text = "Go Off Network"
            cmdConnectBus.BackColor = System.Drawing.Color.Green
            blnBusOnline = True
            TreeDevices.Nodes.Clear()
            g_msg = Nothing
            ' g_msg is reallocated as an 8-byte frame (indexes 0 to 7); only the first three bytes
            ' are set for the request, the rest stay zero.
            ReDim g_msg(7)

            ' A failed address claim skips CloseBus and goes to ConnectException, which resets the
            ' UI and the CAN channel together.
            If Not AddressClaim() Then
                MePost_Messages("*", "Unable to claim address on network", 2)
                GoTo ConnectException
            End If

            ' These three bytes form the payload of the request broadcast to address FF below.
            g_msg(0) = &H0S
            g_msg(1) = &HEES
            g_msg(2) = &H0S

            MePost_Messages("Interrogating Bus", "")
            ' Cleared before sending so that a set flag after NMEArecv can only come from the
            ' BufferMT event raised during this receive.
            g_blnRxBufferMT = False
            lngRetVal = oComm.NMEAsend("18EA", "FF", g_strSource, g_msg, 8)
            If lngRetVal <> 1 Then
                MePost_Messages("*", "Error - Message Tx. Closing bus connection", 2)
                GoTo CloseBus
            Else
                ' The first receive passes True and the loop below passes False; the loop keeps
                ' reading while g_intRxStatus reports more frames, and each frame goes through
                ' NMEA_Product_Info, which adds a node or ignores a duplicate.
                ResData = oComm.NMEArecv(True, 2)
                If g_blnRxBufferMT Then
                    MePost_Messages("*", "No network reply. Check bus connection", 2)
                    GoTo CloseBus
                Else
                    NMEA_Product_Info(ResData)

                    While g_intRxStatus <> 0
                        ResData = oComm.NMEArecv(False, 2)
                        NMEA_Product_Info(ResData)
                    End While

                    MePost_Messages("Obtaining product info", "")
                    Dim j, k As Integer

                    ' Product information is requested per listed device using the two-digit hex
                    ' address kept in its Tag, and eight detail lines, array indexes 0 to 7, are
                    ' added under it.
                    For intIndex = 0 To TreeDevices.Nodes.Count - 1
                        strInfo = Prod_Info(TreeDevices.Nodes.Item(intIndex).Tag)
                        ' Nodes are filled only when Prod_Info returned an allocated array with
                        ' more than one entry; otherwise the device stays without detail lines.
                        If IsArrayAllocated(strInfo) AndAlso strInfo.Length > 1 Then
                            Dim n1 As TreeNode = TreeDevices.Nodes.Item(intIndex).Nodes.Add("NMEA 2000 database version: " _
                                                  & strInfo(0))
                            Dim n2 As TreeNode = TreeDevices.Nodes.Item(intIndex).Nodes.Add("Manufacturer's Product Code: " _
                                                  & strInfo(1))
                            Dim n3 As TreeNode = TreeDevices.Nodes.Item(intIndex).Nodes.Add("Manufacturer's Model ID: " _
                                                  & strInfo(2))
                            Dim n4 As TreeNode = TreeDevices.Nodes.Item(intIndex).Nodes.Add("Manufacturer's Software Version Code: " _
                                                  & strInfo(3))
                            Dim n5 As TreeNode = TreeDevices.Nodes.Item(intIndex).Nodes.Add("Manufacturer's Model Version: " _
                                                  & strInfo(4))
                            Dim n6 As TreeNode = TreeDevices.Nodes.Item(intIndex).Nodes.Add("Manufacturer's Model Serial Code: " _
                                                  & strInfo(5))
                            Dim n7 As TreeNode = TreeDevices.Nodes.Item(intIndex).Nodes.Add("NMEA 2000 Certification Level: " _
                                                  & strInfo(6))
                            Dim n8 As TreeNode = TreeDevices.Nodes.Item(intIndex).Nodes.Add("Load Equivalency: " _
                                                  & strInfo(7))
                        End If
                    Next
                    MePost_Messages("", "Network Interrogation Complete")
                    TreeDevices.Enabled = True
                    ' When only one device answers, its session is opened at once, without waiting
                    ' for a click: selecting it raises TreeDevices_AfterSelect.
                    If TreeDevices.Nodes.Count = 1 Then
                        g_blnRxBufferMT = False
                        ' The AfterSelect guard lets this programmatic selection through because
                        ' only one node is listed.
                        TreeDevices.SelectedNode = TreeDevices.Nodes.Item(0)
                    End If
                    ' Setting the size to 1000 and back raises SizeChanged, which rescales the
                    ' fonts of the nodes just added to the current scale.
                    j = Me.Width
                    k = Me.Height
                    Me.Width = 1000
                    Me.Height = 1000
                    Me.Width = j
                    Me.Height = k
                    Exit Sub
                End If
            End If
        ElseIf cmdDisconnectDevice.Enabled Then
            'Disconnect from control head
            cmdDisconnectDevice_ClickCode()
        End If
' Reached when going offline or when a send or the first receive fails. A successful reset
' restores the offline UI and exits; a failed reset shows an error for half a second and falls
' through to ConnectException, which clears the UI and tries the reset once more.
CloseBus:
        lngRetVal = oVCI.VCI_ResetCan(intBoardHdl, 0)
        If lngRetVal <> 1 Then
            MePost_Messages("*", "Error: Stop Can", 0.5)
        Else
            cmdConnectBus.Text = "Go On Bus"
            cmdConnectBus.BackColor = System.Drawing.SystemColors.Control
            cmdDisconnectDevice.Enabled = False
            ffrmMain.mnuDisplayDropdown.Enabled = False
            TreeDevices.Nodes.Clear()
            blnBusOnline = False
            Clear_Messages()
            Exit Sub
        End If
' Also the target of a failed address claim; blnBusOnline ends False here even if the reset below
' fails.
ConnectException:
        cmdConnectBus.Text = "Go On Bus"
        cmdConnectBus.BackColor = System.Drawing.SystemColors.Control
        TreeDevices.Nodes.Clear()
        Clear_Messages()
        blnBusOnline = False
        lngRetVal = oVCI.VCI_ResetCan(intBoardHdl, 0)
        If lngRetVal <> 1 Then
            MePost_Messages("", "FATAL ERROR: Unable to reset CAN")
        End If
    End Sub

    ''' <summary>
    ''' Ends the device session: sends CCP disconnect (a missing answer is only reported), hides the
    ''' device menus and toolbar buttons, stops polling, closes every other child form and releases
    ''' the per-device objects. The toolbar is disabled while forms close and enabled again at the
    ''' end.
    ''' </summary>
    Public Sub cmdDisconnectDevice_ClickCode()
        Dim ResponseMessage As Integer = -1
        Dim intIndex As Integer
        Dim ffrmTemp As Form

        ResponseMessage = oComm.CCP_DISCONNECT(&H1, &H2, &HFF, &HFF)
        If ResponseMessage <> 1 Then
            lblRequest.Text = vbNullString
            lblResponse.Text = "No response to Disconnect"
        End If

        TreeDevices.Enabled = True
        ' The tree is re-enabled so another device can be chosen.
        TreeDevices.SelectedNode = Nothing

        'Hide all the menus
        For intIndex = LBound(ffrmMain.mnuDisplay) To UBound(ffrmMain.mnuDisplay)
            ffrmMain.mnuDisplay(intIndex).Visible = False
        Next

        Dim ctlToolBar As ToolStripItem

        ' Only the history and screen-shot buttons stay visible between sessions.
        For Each ctlToolBar In ffrmMain.tbToolBar.Items
            If ctlToolBar.Name = "history" Or ctlToolBar.Name = "btnScreenShot" Then
                ctlToolBar.Visible = True
            Else
                ctlToolBar.Visible = False
            End If
        Next

        With ffrmMain
            .tbToolBar.Enabled = False
            .mnuReport.Enabled = False
            .mnuDisplayDropdown.Enabled = False
            ' The poll timer is stopped here and restarted only by GetDeviceInfo when the next
            ' session starts.
            .tmrPoll.Enabled = False
        End With

        'Unload all forms except the two we want to keep

        cmdDisconnectDevice.Enabled = False

        On Error Resume Next
        ' Walks OpenForms from the end because each Close removes a form from the collection,
        ' which would shift the indexes of forms not yet visited. Errors from closing are passed
        ' over by On Error Resume Next.
        For intIndex = Application.OpenForms.Count - 1 To 0 Step -1
            ffrmTemp = Application.OpenForms.Item(intIndex)

            ' Keeps this form, matched by handle, and the main form, matched by name.
            If ffrmTemp.Handle <> Me.Handle And ffrmTemp.Name <> "frmMain" Then
                ffrmTemp.Close()
                ffrmTemp = Nothing
            End If
        Next
        On Error GoTo 0

        ' Releases the session objects; WithEvents fields also stop receiving their events once
        ' set to Nothing.
        oIDENT = Nothing
        oFam = Nothing
        oPARAMS = Nothing
        INJ1 = Nothing
        INJ2 = Nothing
        INJ3 = Nothing
        INJ4 = Nothing
        INJ5 = Nothing
        INJ6 = Nothing

        Clear_Messages()

        ffrmMain.tbToolBar.Enabled = True
    End Sub

    Private Sub cmdConnectBus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdConnectBus.Click
        cmdConnectBus_ClickCode()
    End Sub


    Private Sub cmdDisconnectDevice_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDisconnectDevice.Click
        cmdDisconnectDevice_ClickCode()
    End Sub

    ''' <summary>
    ''' Session start for a clicked node, close to TreeDevices_AfterSelect but with a fixed Tahoma
    ''' 12 font on failure, an EMM unlock that also runs when blnKey_Reqd is already True from an
    ''' earlier session, and no report window.
    ''' </summary>
    Private Sub TreeDevices_NodeClick(ByVal Node As TreeNode)
        Dim Authorized As Boolean
        Dim lngRetVal As Integer
        Dim Device_type As String

        Dim Trace As New cTracer()
        Trace.Enter("Treedevices_nodeclick")

        ' Product-info child nodes get no Tag, and a Nothing Tag compares equal to an empty string
        ' here, so selecting them does nothing.
        If Node.Tag = "" Then Exit Sub    'top nodes have null tags

        TreeDevices.Enabled = False
        If Not TreeDevices.SelectedNode Is Nothing Then
            MePost_Messages("Negotiating CCP session with device address: " & TreeDevices.SelectedNode.Tag, "")
        End If

        g_blnRxBufferMT = False
        lngRetVal = oVCI.VCI_AssignRxQueObj(g_intBoardHdl, g_lngInitRxHdl, 1, CLng("&H18EF" & g_strSource & "00"), &HFFFFFF00)    ' (don't change this!!)

        lngRetVal = oComm.CCP_TEST(2, &HFF, &HFF)
        If lngRetVal <> 1 Then
            If Not TreeDevices.SelectedNode Is Nothing Then
                TreeDevices.SelectedNode.NodeFont = New System.Drawing.Font("Tahoma", 12, FontStyle.Regular)
                MePost_Messages("", TreeDevices.SelectedNode.Tag & " does not support CCP", 1)
            End If
            TreeDevices.SelectedNode = Nothing
            Clear_Messages()
            TreeDevices.Enabled = True
            Exit Sub
        End If

        g_msg = Nothing
        lngRetVal = oComm.CCP_CONNECT(2, &HFF, &HFF)
        If lngRetVal <> 1 Then
            TreeDevices.SelectedNode = Nothing
            TreeDevices.Enabled = True
            Exit Sub
        End If

        Device_type = oComm.CCP_EXCHANGE_ID(7, 2)                   'Exchange ID string with device - tells type of unit connected
        ' 'FAILED' is treated as a bootloader; an empty ID becomes 'BLANK' only at Warranty level.
        If Device_type = "FAILED" Then
            Device_type = "BOOTLOADER"
        ElseIf Device_type = vbNullString Then
            If blnAuthLevel(eAuthLevel.Warranty) Then
                Device_type = "BLANK"
            End If
        End If

        oIDENT = New cIdentity
        lngRetVal = SupportedType(Device_type)           'What type of device are we talking to?
        oIDENT = Nothing

        Select Case lngRetVal
            Case 0    'EMM
                g_strDeviceType = "EMM"

                Dim ident As String
                ident = EMM_Brd_Rev()
                ' Val of an empty or non-numeric revision is 0, which forces the unlock.
                If Val(ident) = 0 Or blnKey_Reqd Then
                    blnKey_Reqd = True
                    Authorized = Unlock_Device(1)       'Get CCP seed/key access to EMM
                    If Not Authorized Then
                        TimedMsgBox.MsgBoxEx("Unable to Unlock EMM for session", 3, MsgBoxStyle.Critical, "CAN Diagnostics")
                        GoTo Exception
                    End If
                Else
                    blnKey_Reqd = False
                End If

                g_blnBootloader = False
                GetDeviceInfo(eDeviceType.EMM)
                MePost_Messages("", "Session Started with " & strTxtDevDesc)

                If Not blnAuthLevel(eAuthLevel.Warranty) Then Update_Last_Serviced()

            Case 1   ' Control Head
                g_strDeviceType = "CH"
                blnKey_Reqd = True
                Authorized = Unlock_CH(1)       'Get CCP seed/key access to Control Head
                If Not Authorized Then
                    TimedMsgBox.MsgBoxEx("Unable to Unlock Control Head for session", 3, MsgBoxStyle.Critical, "CAN Diagnostics")
                    GoTo Exception
                End If
                g_blnBootloader = False
                GetDeviceInfo(eDeviceType.ControlHead)
                MePost_Messages("", "Session Started with " & strTxtDevDesc)

            Case 2   ' Icon Control Head
                MePost_Messages("", "ICON control heads are not currently supported")
                GoTo Exception

            Case 3   'MCM
                g_strDeviceType = "MCM"
                blnKey_Reqd = True
                Authorized = Unlock_Device(1)       'Get CCP seed/key access to MCM
                If Not Authorized Then
                    TimedMsgBox.MsgBoxEx("Unable to Unlock MCM for session", 3, MsgBoxStyle.Critical, "CAN Diagnostics")
                    GoTo Exception
                End If
                g_blnBootloader = False
                GetDeviceInfo(eDeviceType.Motor_Control_Module)
                MePost_Messages("", "Session Started with " & strTxtDevDesc)
                If Not blnAuthLevel(eAuthLevel.Warranty) Then Update_Last_Serviced()

            Case 4    'EMM with Bootloader only
                g_strDeviceType = "EMM"
                g_blnBootloader = True
                blnKey_Reqd = False
                GetDeviceInfo(eDeviceType.EMMBootloader)
                MePost_Messages("", "Session Started with EMM w/Bootloader")

            Case 5    'MCM with Bootloader only (16KB)
                g_strDeviceType = "MCM"
                g_blnBootloader = True
                blnKey_Reqd = False
                GetDeviceInfo(eDeviceType.MCMBootloader)
                MePost_Messages("", "Session Started with MCM w/Bootloader")

            Case 6    'Device with Bootloader and no recognized software loaded
                g_strDeviceType = "UNKNOWN"
                g_blnBootloader = True
                blnKey_Reqd = False
                GetDeviceInfo(eDeviceType.UnknownBootloader)
                MePost_Messages("", "Session Started with Unknown device w/Bootloader")

            Case 7    'Unprogrammed device (no software or bootloader loaded)
                g_strDeviceType = "UNKNOWN"
                g_blnBootloader = False
                blnKey_Reqd = True
                GetDeviceInfo(eDeviceType.UnknownDevice)
                MePost_Messages("", "Session Started with Unknown device w/OS")

            Case Else
                g_blnBootloader = False
                lngRetVal = TimedMsgBox.MsgBoxEx("Unknown device part number - " & TreeDevices.SelectedNode.Text, 3, MsgBoxStyle.Exclamation, "CAN Diagnostics")
                Clear_Messages()
                GoTo Exception
        End Select
        cmdDisconnectDevice.Enabled = True
        Exit Sub
Exception:
        TreeDevices.SelectedNode.NodeFont = New System.Drawing.Font("Tahoma", 12, FontStyle.Regular)
        TreeDevices.SelectedNode = Nothing
        TreeDevices.Enabled = True
    End Sub


    Private Sub TreeDevices_Click()
        Clear_Messages()
    End Sub

    ''' <summary>
    ''' Finds and prepares the adapter, then initializes CAN and its queues. With one board its
    ''' default entry is used; with several, VCI_SelectHardware fills the board fields; with none a
    ''' message is shown and the routine exits with intRetVal still 0. On Error Resume Next covers
    ''' everything after it, so a failing call moves on to the next line instead of stopping.
    ''' </summary>
    Public Sub InitializeCANHardware()
        Dim lngToAddr As Long
        Dim lngFromAddr As Long
        Dim intRetVal As Integer
        Dim intCount As Integer
        Dim strSerialNum As String = ""
        ' -1 marks 'no board' for the checks below and in FormClosing.
        intBoardHdl = -1

        Me.Show()

        On Error Resume Next

        If oBoardCollection.Count = 1 Then
            lngBoardNum = oBoardCollection.DefaultBoard.Index
            lngBoardType = oBoardCollection.DefaultBoard.Type
            strBoardName = oBoardCollection.DefaultBoard.Name
            strManufacturer = oBoardCollection.DefaultBoard.Manufacturer
            strBoardInfo = oBoardCollection.DefaultBoard.Info

            ' A non-empty placeholder, needed because VCI2_PrepareBoard is only called when
            ' strAddInfo is not empty.
            strAddInfo = "Not initialized"

            intRetVal = 1
        End If

        If oBoardCollection.Count > 1 Then
            intRetVal = oVCI.VCI_SelectHardware(lngBoardNum, lngBoardType, strBoardName, strManufacturer, strBoardInfo, strAddInfo)
        End If

        If oBoardCollection.Count = 0 Then
            MessageBox.Show("No Can Adapter Detected")

        End If

        If intRetVal = 1 Then
            If oBoardCollection.Count > 0 And strAddInfo <> "" Then
                intBoardHdl = oVCI.VCI2_PrepareBoard(lngBoardType, lngBoardNum, strAddInfo)
            End If

            'Catch the case where someone unplugged the USB adapter
            If intBoardHdl = -1 Then
                MessageBox.Show("No valid USB-CAN adapter found.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ffrmConnect.Hide()
                Application.DoEvents()
                cmdConnectBus.Enabled = False
                Exit Sub
            End If

            ' The session code uses the global copy; this form's own calls keep using intBoardHdl.
            g_intBoardHdl = intBoardHdl

            intRetVal = oVCI.VCI_ReadBoardInfo(g_intBoardHdl, lngHW_Version, lngFW_Version, lngDD_Version, lngSW_Version, bytCan_Num, lngTime_Stamp, lngTimeout_res, lngMem_Pool_Size, bytIRQ_Num, lngBoard_Seg, strSerial_Number, strHW_Type)
        ElseIf intRetVal = 0 Then
            Exit Sub
        End If

        ' Keeps only the ASCII digits 0 to 9 (codes 48 to 57) of the board serial number, so
        ' letters and dashes around 100005000 reduce it to 100005000.
        For intCount = 1 To Len(strSerial_Number)
            If Asc(Mid(strSerial_Number, intCount, 1)) < 48 Or Asc(Mid(strSerial_Number, intCount, 1)) > 57 Then
            Else
                strSerialNum = strSerialNum & Mid(strSerial_Number, intCount, 1)
            End If
        Next

        If strSerialNum = "" Then
            cmdConnectBus.Enabled = False
        Else
            ' Only serials above 100000000 and up to 100010000 enable the connect button:
            ' 100005000 enables it, 100000000 itself does not, and a serial with no digits
            ' disables it before CDbl is reached.
            If CDbl(strSerialNum) <= 100000000 Or CDbl(strSerialNum) > 100010000 Then
                cmdConnectBus.Enabled = False
            Else
                cmdConnectBus.Enabled = True
            End If
        End If

        ' Shows the authorization level in the third status-bar item.
        If ffrmMain.sbStatusBar.Items.Count > 0 Then ffrmMain.sbStatusBar.Items(2).Text = strLevelAuthorized

        MePost_Messages("Setting 250kB Extended Addressing", "")
        ' Here only a negative return counts as failure; the main form's unload routine is then
        ' called.
        intRetVal = oVCI.VCI_InitCan(intBoardHdl, 0, 1, &H1C, 1)  ' 250kB baud rate, extended addressing
        If intRetVal < 0 Then
            MePost_Messages("*", "Error: InitCan", 2)
            ffrmMain.MDIForm_QueryUnload(0, 1)
        Else
            MePost_Messages("", "CAN initialized")
        End If

        MePost_Messages("Configuring queues", "")
        ' The transmit queue handle comes back in lngToAddr and is kept in g_lngInitTxHdl.
        intRetVal = oVCI.VCI_ConfigQueue(intBoardHdl, 0, 0, 20, 0, 0, 10, lngToAddr)  'set up CAN transmit queue
        If intRetVal < 0 Then
            MePost_Messages("*", "Error: Config Tx Queue", 2)
            ffrmMain.MDIForm_QueryUnload(0, 1)
        End If

        g_lngInitTxHdl = lngToAddr

        ' The receive queue handle goes to g_lngInitRxHdl, which every later VCI_AssignRxQueObj
        ' call uses to change the receive filter.
        intRetVal = oVCI.VCI_ConfigQueue(intBoardHdl, 0, 1, 40, 1, 0, 10, lngFromAddr)
        If intRetVal < 0 Then
            MePost_Messages("*", "Error: Config Rx Queue", 2)
            ffrmMain.MDIForm_QueryUnload(0, 1)
        End If

        g_lngInitRxHdl = lngFromAddr
        MePost_Messages("", "CAN interface ready to connect")

        ' Initial filter for the receive queue; cmdConnectBus_ClickCode and the tree-selection
        ' handlers replace it with narrower filters.
        intRetVal = oVCI.VCI_AssignRxQueObj(intBoardHdl, g_lngInitRxHdl, 1, 0, &HFFFFFFFF)  'set up CAN receive buffer


    End Sub

    ''' <summary>
    ''' Builds the main form's screens for MCM, bootloader-only and unknown devices. Fault text is
    ''' loaded first: 64 entries read from resources named '_4500' to '_4563' (i = 5 gives '_' &amp;
    ''' 4505, since + binds tighter than &amp;).
    ''' </summary>
    Private Sub ConfigProg_MCM()
        ' Configure for MCM
        Dim i As Integer
        Dim Trace As New cTracer()
        Trace.Enter("configprog_MCM")

        ResetMenu(False)

        ReDim FaultCode(63)
        For i = 0 To 63
            FaultCode(i) = My.Resources.Snipe_Diagnostics.ResourceManager.GetString("_" & i + 4500)
        Next

        ' A bootloader or unknown device only gets the code entry; a running MCM also gets info,
        ' configuration, monitor, faults, history, screen shot and tests.
        If g_blnBootloader Or g_strDeviceType = "UNKNOWN" Then
            ffrmMain.code.Visible = True
            ffrmMain.mnuDisplay6.Visible = True
        Else
            ffrmMain.info.Visible = True
            ffrmMain.mnuDisplay7.Visible = True

            ffrmMain.tbToolBar.Items("can").Text = "Config"
            ffrmMain.can.Visible = True
            ffrmMain.mnuDisplay10.Visible = True
            ffrmMain.monitor.Visible = True
            ffrmMain.mnuDisplay1.Visible = True
            ffrmMain.faults.Visible = True
            ffrmMain.mnuDisplay8.Visible = True
            ffrmMain.history.Visible = True
            ffrmMain.mnuDisplay13.Visible = True
            ffrmMain.btnScreenShot.Visible = True

            ffrmMain.code.Visible = True
            ffrmMain.mnuDisplay6.Visible = True

            ffrmMain.tbToolBar.Items("tests").Visible = True
            ffrmMain.mnuDisplay9.Visible = True
        End If
        ffrmMain.mnuReport.Text = "Create MCM Report"
        ffrmMain.mnuReport.Visible = True
        ffrmMain.tbToolBar.Visible = True
    End Sub
    ''' <summary>
    ''' Control heads get every menu entry and dropdown item hidden. Only the info, live-data,
    ''' fault, code, history and fluid-level entries are then shown.
    ''' </summary>
    Private Sub ConfigProg_CH()
        ' Configure for Control Head
        Dim intIndex As Integer
        Dim ctlMenuDisplay As Object

        Dim Trace As New cTracer()
        Trace.Enter("configprog_CH")

        ResetMenu(False)     '(Hide menu items & reset toolbar)
        ffrmMain.mnuReport.Text = "Create CH Report"
        ffrmMain.mnuReport.Visible = True

        'Control heads are configured slightly differently than engine controllers
        'Don't allow options
        For intIndex = 0 To UBound(ffrmMain.mnuDisplay)
            ffrmMain.mnuDisplay(intIndex).Visible = False
        Next intIndex

        For Each ctlMenuDisplay In ffrmMain.mnuDisplayDropdown.DropDownItems
            ctlMenuDisplay.visible = False
        Next ctlMenuDisplay

        'Allow control head specific options (live data & faults)

        ffrmMain.info.Visible = True
        ffrmMain.mnuDisplay7.Visible = True

        ' Same 'Config' relabel as for MCM; unlike ConfigProg, ResetMenu(1) is not called here, so
        ' the log and data-logging entries stay hidden while the report entry is shown.
        ffrmMain.tbToolBar.Items("can").Text = "Config"
        ffrmMain.can.Visible = True
        ffrmMain.mnuDisplay10.Visible = True
        ffrmMain.monitor.Visible = True
        ffrmMain.mnuDisplay1.Visible = True
        ffrmMain.faults.Visible = True
        ffrmMain.mnuDisplay8.Visible = True
        ffrmMain.code.Visible = True
        ffrmMain.mnuDisplay6.Visible = True
        ffrmMain.history.Visible = True
        ffrmMain.mnuDisplay13.Visible = True
        ffrmMain.Fluids.Visible = True
        ffrmMain.mnuDisplay23.Visible = True
        ffrmMain.btnScreenShot.Visible = True

        ffrmMain.tbToolBar.Visible = True

    End Sub

    ''' <summary>
    ''' Builds the menus for an EMM session. ResetMenu(False) hides everything and ResetMenu(1) then
    ''' shows the report, log and data-logging entries. Outside the bootloader, a zero varCodeType
    ''' shows monitor, mnuDisplay4 and tests only at Warranty level and info and faults only at
    ''' Dealer level, while a non-zero code type shows them all plus settings, profiles and
    ''' mnuDisplay10.
    ''' </summary>
    Private Sub ConfigProg()
        Dim intIndex As Integer
        Dim Ident() As String

        Dim Trace As New cTracer()
        Trace.Enter("configprog")

        ResetMenu(False)     '(Hide menu items & reset toolbar)
        ResetMenu(1)

        ' 257 entries, indexes 0 to 256, from resources '_4000' to '_4256'.
        ReDim FaultCode(256)
        For intIndex = 0 To 256
            FaultCode(intIndex) = My.Resources.Snipe_Diagnostics.ResourceManager.GetString("_" & intIndex + 4000)
        Next

        If (g_blnBootloader) Then
            ffrmMain.code.Visible = True
            ffrmMain.mnuDisplay6.Visible = True
        Else
            ' oFam and oIDENT must already exist; GetDeviceInfo creates them before calling here.
            varEmmType = oFam.EmmType
            varEmmFamily = oFam.varFamily
            varDESSType = oFam.Rev_Key
            varCodeType = oFam.varCodeType
            varEmmSubFamily = oFam.varSubFamily
            varMod_yr = oFam.Mod_yr
            varNumCyl = oFam.varNumCyl
            varFamilyFeatures = oFam.varFamily_Features
            varFreeze = oFam.FreezeFrame
            varKnock = oFam.OBKnock
            varMapType = oIDENT.Map_Type

            If varCodeType = 0 Then
                If blnAuthLevel(eAuthLevel.Warranty) Then
                    ffrmMain.monitor.Visible = True
                    ffrmMain.mnuDisplay1.Visible = True
                End If
            Else
                ffrmMain.monitor.Visible = True
                ffrmMain.mnuDisplay1.Visible = True
            End If

            ' Factory-level screens also need a non-zero code type.
            If blnAuthLevel(eAuthLevel.Factory) Then
                If Not oFam.varCodeType = 0 Then
                    ffrmMain.mnuDisplay2.Visible = True
                End If
            End If

            If Not varCodeType = 0 Then
                ffrmMain.settings.Visible = True
                ffrmMain.mnuDisplay3.Visible = True
            End If

            If varCodeType = 0 Then
                If blnAuthLevel(eAuthLevel.Warranty) Then
                    ffrmMain.mnuDisplay4.Visible = True
                End If
            Else
                ffrmMain.mnuDisplay4.Visible = True
            End If

            ' mnuDisplay5 appears only for code type 2 with the fuel-trim feature.
            If (oFam.varCodeType = 2) AndAlso oFam.Fuel_Trim Then
                ffrmMain.mnuDisplay5.Visible = True
            End If

            ffrmMain.code.Visible = True
            ffrmMain.mnuDisplay6.Visible = True

            If varCodeType = 0 Then
                If blnAuthLevel(eAuthLevel.Dealer) Then
                    ffrmMain.info.Visible = True
                    ffrmMain.mnuDisplay7.Visible = True
                End If
            Else
                ffrmMain.info.Visible = True
                ffrmMain.mnuDisplay7.Visible = True
            End If

            If varCodeType = 0 Then
                If blnAuthLevel(eAuthLevel.Dealer) Then
                    ffrmMain.faults.Visible = True
                    ffrmMain.mnuDisplay8.Visible = True
                End If
            Else
                ffrmMain.faults.Visible = True
                ffrmMain.mnuDisplay8.Visible = True
            End If

            If varCodeType = 0 Then
                If blnAuthLevel(eAuthLevel.Warranty) Then
                    ffrmMain.tests.Visible = True
                    ffrmMain.mnuDisplay9.Visible = True
                End If
            Else
                ffrmMain.tests.Visible = True
                ffrmMain.mnuDisplay9.Visible = True
            End If

            If Not oFam.varCodeType = 0 Then
                ffrmMain.mnuDisplay10.Visible = True
            End If

            If Not varCodeType = 0 Then
                ffrmMain.profiles.Visible = True
                ffrmMain.mnuDisplay11.Visible = True

                ' The knock profile follows the OBKnock flag, but only once profiles are shown.
                If varKnock = True Then
                    ffrmMain.profileKnock.Visible = True
                Else
                    ffrmMain.profileKnock.Visible = False
                End If
            End If

            ffrmMain.history.Visible = True
            ffrmMain.mnuDisplay13.Visible = True
            ffrmMain.btnScreenShot.Visible = True

            ' The knock screen needs Dealer level, a non-zero code type and OBKnock.
            If blnAuthLevel(eAuthLevel.Dealer) And (Not varCodeType = 0) Then
                If oFam.OBKnock Then
                    ffrmMain.knock.Visible = True
                    ffrmMain.mnuDisplay14.Visible = True
                End If
            End If

            If blnAuthLevel(eAuthLevel.Factory) AndAlso oFam.varCodeType <> 0 Then
                ffrmMain.SSR_SandT.Visible = True
                ffrmMain.mnuDisplay20.Visible = True
            End If

            ' IPS entries appear when the first element of IPS_Status is the text 'true'.
            Ident = oIDENT.IPS_Status
            If Ident(0) = "true" Then
                ffrmMain.tbToolBar.Items("IPS").Visible = True
                ffrmMain.mnudisplay_24.Visible = True
            End If
        End If

        ffrmMain.mnuReport.Text = "Create Engine Report"
        ffrmMain.mnuReport.Visible = True
        ffrmMain.tbToolBar.Visible = True
    End Sub

    ''' <summary>
    ''' Creates the device objects for the session type chosen by the selection handler, calls the
    ''' matching ConfigProg routine, then enables the main toolbar, report menu, display dropdown
    ''' and poll timer. Cases are matched against eDeviceType.EMM and the literals 1 and 3 to 7, so
    ''' those literals must line up with the eDeviceType members the callers pass. Early exits
    ''' (unsupported EMM family, failed Query) skip the enabling at the end.
    ''' </summary>
    Sub GetDeviceInfo(ByVal DeviceType As Integer)

        Dim Trace As New cTracer()
        Trace.Enter("GetDeviceInfo")

        Dim varReturn As Boolean
        Dim varArgument As Object()
        Dim intCount As Integer

        Select Case DeviceType
            Case eDeviceType.EMM   'EMM
                If Not g_blnBootloader Then     ' Skip if we are in bootloader
                    oIDENT = New cIdentity
                    oFam = New CFamily
                    oPARAMS = New cParameters
                    INJ1 = New CInjector
                    INJ2 = New CInjector
                    INJ3 = New CInjector
                    INJ4 = New CInjector
                    INJ5 = New CInjector
                    INJ6 = New CInjector

                    ' Only the two named families or an empty EmmType continue; any other value
                    ' ends here before ConfigProg, so no menus are built.
                    Dim EMM_SSR_Type As String = oFam.EmmType

                    Select Case EMM_SSR_Type
                        Case "SSR Golden Eagle", "SSR Bat", ""
                        Case Else
                            MessageBox.Show(My.Application.Info.Title & " does not support this version engine controller", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                    End Select

                    blnNBOE = False
                    blnSplTest = False

                    ' NBOE is set from the module features when they contain 'M'; only otherwise
                    ' are command-line arguments read, where 'NBOE' and 'TEST' in any letter case
                    ' set the flags.
                    If InStr(oFam.Mod_Features, "M") <> 0 Then ' we have an NBOE mod installed, flag as such.
                        blnNBOE = True
                    Else
                        varArgument = GetCommandLine(5)
                        For intCount = 0 To UBound(varArgument)
                            If UCase(varArgument(intCount)) = "NBOE" Then
                                blnNBOE = True
                            ElseIf UCase(varArgument(intCount)) = "TEST" Then
                                blnSplTest = True
                            End If
                        Next intCount
                    End If

                    ' Coefficients are read for as many cylinders as varNumCyl gives: 1 always, 2
                    ' to 4 one by one, 5 and 6 together. With varNumCyl '3', INJ1 to INJ3 are
                    ' loaded and INJ4 to INJ6 remain fresh objects with origDcoeff(4) to (6)
                    ' unchanged; a non-numeric count is 0 to Val, which still loads INJ1.
                    INJ1.From_EMM(1, False) ' NBOE injector coeffecients disabled
                    INJ1.Cyl_num = 1
                    origDcoeff(1) = CStr(INJ1.CD)                     'flow coeff  (original values for comparing/writing new .cal file)
                    If Val(oFam.varNumCyl) > 1 Then
                        INJ2.From_EMM(2, False)
                        INJ2.Cyl_num = 2
                        origDcoeff(2) = CStr(INJ2.CD)
                    End If
                    If Val(oFam.varNumCyl) > 2 Then
                        INJ3.From_EMM(3, False)
                        INJ3.Cyl_num = 3
                        origDcoeff(3) = CStr(INJ3.CD)
                    End If
                    If Val(oFam.varNumCyl) > 3 Then
                        INJ4.From_EMM(4, False)
                        INJ4.Cyl_num = 4
                        origDcoeff(4) = CStr(INJ4.CD)
                    End If
                    If Val(oFam.varNumCyl) > 4 Then
                        INJ5.From_EMM(5, False)
                        INJ5.Cyl_num = 5
                        origDcoeff(5) = CStr(INJ5.CD)
                        INJ6.From_EMM(6, False)
                        INJ6.Cyl_num = 6
                        origDcoeff(6) = CStr(INJ6.CD)
                    End If
                    ' The ATAC flag only triggers a warning; the session continues.
                    If oPARAMS.ATAC Then ' HSLT & Output module present via FuelTrim/Acceleration feature
                        MessageBox.Show("This EMM has shut down due to a" & vbCrLf & "High Speed Low Throttle (HSLT) condition" & vbCrLf & "The fault code must be addressed before the engine will be allowed to start", "Stored code #57", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else 'In Bootloader - assign dummy objects so that code requring objects exist will work
                    oFam = New CFamily
                    oIDENT = New cIdentity
                End If

                ConfigProg()

            Case 1   ' Control Head
                oCH_IDENT = New cCH_Identity
                ' A false Query disconnects at once; cmdDisconnectDevice_ClickCode re-enables the
                ' toolbar itself.
                varReturn = oCH_IDENT.Query(255)
                If Not varReturn Then   'abort if return is false (control head not responding correctly)
                    Call cmdDisconnectDevice_ClickCode()
                    Exit Sub
                End If
                ConfigProg_CH()

            Case 3   'MCM
                oCH_IDENT = New cCH_Identity
                ' MCM sessions also create oPARAMS, so a ParamError from it ends the session.
                oPARAMS = New cParameters
                varReturn = oCH_IDENT.Query(255)
                If Not varReturn Then    'abort if return is false (MCM not responding correctly)
                    MePost_Messages("Disconnected", "")
                    Call cmdDisconnectDevice_ClickCode()
                    Exit Sub
                End If
                ConfigProg_MCM()

            Case 4    'EMM with Bootloader only
                oFam = New CFamily
                oIDENT = New cIdentity
                ConfigProg()

            Case 5    'MCM with Bootloader only (16KB)
                ' These cases create no objects and go straight to the MCM menu builder, which
                ' shows only the code entry when g_blnBootloader is set or the device type is
                ' 'UNKNOWN'.
                ConfigProg_MCM()

            Case 6    'Device with Bootloader and software
                ConfigProg_MCM()

            Case 7    'Device with bootloader only
                ConfigProg_MCM()

        End Select

        ffrmMain.tbToolBar.Enabled = True
        ffrmMain.mnuReport.Enabled = True
        ffrmMain.mnuDisplayDropdown.Enabled = True
        ffrmMain.tmrPoll.Enabled = True
    End Sub

    Sub Poll()
    End Sub

    ''' <summary>
    ''' Raised by oComm when a receive finds no data; callers clear the flag before each send and
    ''' test it after the receive.
    ''' </summary>
    Private Sub oComm_BufferMT() Handles oComm.BufferMT
        g_blnRxBufferMT = True
    End Sub

    Private Sub ofam_famwarning(ByVal message As String) Handles oFam.FamWarning
        Dim intRetVal As Integer

        intRetVal = TimedMsgBox.MsgBoxEx(message, 2, MsgBoxStyle.Critical, "CAN Diagnostics")
    End Sub

    ''' <summary>
    ''' After the timed message, PerformClick runs the disconnect handler; it has effect only while
    ''' that button is enabled and visible, that is, during a session.
    ''' </summary>
    Private Sub oFAM_FamError(ByVal message As String) Handles oFam.FamError
        Dim lngRetVal As Integer

        lngRetVal = TimedMsgBox.MsgBoxEx(message, 2, MsgBoxStyle.Critical, "CAN Diagnostics")

        cmdDisconnectDevice.PerformClick()

    End Sub

    Private Sub oPARAMS_ParamError(ByVal message As String) Handles oPARAMS.ParamError
        cmdDisconnectDevice.PerformClick()
    End Sub

    Private Sub Resizer_ResizeComplete()
        Me.Show()

    End Sub

    ''' <summary>
    ''' Returns True when the device name starts with one of five fixed product texts, which makes
    ''' its node bold. Each Select Case returns only for InStr = 1, so the text must sit at the very
    ''' start: a name beginning with a space gives position 2 and False. The third text is compared
    ''' against the upper-cased name, so only that one ignores letter case.
    ''' </summary>
    Private Function PossibleSupport(ByVal IDENT As String) As Boolean
        Dim Trace As New cTracer()

        Trace.Enter("PossibleSupport")

        Select Case InStr(IDENT, "Teleflex Propulsion System Throttle/Shift Control")
            Case 0
                PossibleSupport = False
            Case 1
                PossibleSupport = True
                Exit Function
            Case Else
                PossibleSupport = False
        End Select

        Select Case InStr(IDENT, "LANBEREX Propulsion System engine controller")
            Case 0
                PossibleSupport = False
            Case 1
                PossibleSupport = True
                Exit Function
            Case Else
                PossibleSupport = False
        End Select

        Select Case InStr(IDENT.ToUpper, "LANBEREX ENGINE CONTROLLER (EMM)")
            Case 0
                PossibleSupport = False
            Case 1
                PossibleSupport = True
                Exit Function
            Case Else
                PossibleSupport = False
        End Select

        Select Case InStr(IDENT, "LANBEREX Throttle/Shift Control")
            Case 0
                PossibleSupport = False
            Case 1
                PossibleSupport = True
                Exit Function
            Case Else
                PossibleSupport = False
        End Select

        Select Case InStr(IDENT, "Teleflex Throttle/Shift Control")
            Case 0
                PossibleSupport = False
            Case 1
                PossibleSupport = True
                Exit Function
            Case Else
                PossibleSupport = False
        End Select

    End Function

    ''' <summary>
    ''' Maps the exchanged ID string to the case number used by the selection handlers: 0 for the
    ''' first number list, 1 for the second, 3 for the MCM number, 4 or 5 for a 'BOOTLOADER' or
    ''' 'BLANK' string whose identity part number matches, 7 for such a string without a match, and
    ''' 6 when nothing matched at all. Matching is by substring, so a number may appear anywhere in
    ''' the ID.
    ''' </summary>
    Private Function SupportedType(ByVal CCP_PID As String) As Integer
        ' Decodes PID Field sent when device is interrogated with Exchange ID command
        ' If the PID is one supported by this software, returns with the appropriate device type

        Dim Trace As New cTracer()
        ' Ten rows of number and description; only the first row whose number occurs in the ID
        ' sets strTxtDevDesc, so an ID containing 587248 gives '587248 EMM'. The blank path below
        ' replaces it.
        Dim DeviceInfo(9, 1)
        Dim Somebody As Object
        Dim Candidate As Object
        Dim oBootloader As Collection
        Dim oDealer As Collection
        Dim oWarranty As Collection
        Dim oMCM As Collection
        Dim oBlank As Collection
        Dim intreturn As Integer
        Dim intIndex As Integer

        Trace.Enter("SupportedType")

        oBootloader = New Collection
        oDealer = New Collection
        oWarranty = New Collection
        oMCM = New Collection
        oBlank = New Collection

        ' 255 survives only if no list matched; it becomes 6 at the end.
        intreturn = 255 ' Set to a nonmatching value

        oBootloader.Add(587072)
        oBootloader.Add(587248)
        oWarranty.Add(5008400)
        oWarranty.Add(5008401)
        oWarranty.Add(5008402)
        oWarranty.Add(5008403)
        oWarranty.Add(5009377)
        oWarranty.Add(5009378)
        oBlank.Add("BOOTLOADER")
        oBlank.Add("BLANK")
        oMCM.Add(587237)

        DeviceInfo(0, 0) = 587072
        DeviceInfo(0, 1) = "EMM"
        DeviceInfo(1, 0) = 587248
        DeviceInfo(1, 1) = "EMM"
        DeviceInfo(2, 0) = 5008400
        DeviceInfo(2, 1) = "DTM"
        DeviceInfo(3, 0) = 5008401
        DeviceInfo(3, 1) = "STM"
        DeviceInfo(4, 0) = 5008402
        DeviceInfo(4, 1) = "de-featured STM"
        DeviceInfo(5, 0) = 5008403
        DeviceInfo(5, 1) = "CSM"
        DeviceInfo(6, 0) = "BLANK"
        DeviceInfo(6, 1) = "DEVICE"
        DeviceInfo(7, 0) = 587237
        DeviceInfo(7, 1) = "MCM"
        DeviceInfo(8, 0) = 5009377
        DeviceInfo(8, 1) = "STM"
        DeviceInfo(9, 0) = 5009378
        DeviceInfo(9, 1) = "DTM"

        For intIndex = LBound(DeviceInfo) To UBound(DeviceInfo)
            ' InStr turns the numeric entries into their decimal text before searching.
            If InStr(CCP_PID, DeviceInfo(intIndex, 0)) >= 1 Then
                strTxtDevDesc = CStr(DeviceInfo(intIndex, 0) & " " & DeviceInfo(intIndex, 1))
                Exit For
            End If
        Next

        ' The lists are tried in order and the first hit jumps to RETURN_IT, so an ID containing
        ' numbers from two lists gets the earlier list's code.
        For Each Somebody In oBootloader
            If InStr(CCP_PID, Somebody) >= 1 Then
                intreturn = 0
                GoTo RETURN_IT
            End If
        Next Somebody

        For Each Somebody In oWarranty
            If InStr(CCP_PID, Somebody) >= 1 Then
                intreturn = 1
                GoTo RETURN_IT
            End If
        Next Somebody

        For Each Somebody In oMCM
            If InStr(CCP_PID, Somebody) >= 1 Then
                intreturn = 3
                GoTo RETURN_IT
            End If
        Next Somebody

        ' Reached for the strings substituted by the selection handler: 'BOOTLOADER' after a
        ' failed exchange or 'BLANK' for an empty one at Warranty level. The part number is then
        ' read from a new cIdentity and checked against the first list (4) and the MCM number (5).
        For Each Somebody In oBlank
            If InStr(CCP_PID, Somebody) >= 1 Then
                intreturn = 7
                strTxtDevDesc = "Unknown device w/OS (no EEPROM data)"
                ' This replaces the oIDENT the caller created; the caller sets oIDENT to Nothing
                ' after the call either way.
                oIDENT = New cIdentity
                For Each Candidate In oBootloader
                    If InStr(oIDENT.DEVICE_PN, Candidate) >= 1 Then
                        intreturn = 4
                        strTxtDevDesc = "EMM w/Bootloader"
                        GoTo RETURN_IT
                    End If
                Next Candidate
                For Each Candidate In oMCM
                    If InStr(oIDENT.DEVICE_PN, Candidate) >= 1 Then
                        intreturn = 5
                        strTxtDevDesc = "MCM w/Bootloader"
                        GoTo RETURN_IT
                    End If
                Next Candidate
            End If
        Next Somebody

        ' An empty ID matches nothing, since InStr on an empty string returns 0, so it ends here
        ' as 6.
        If intreturn = 255 Then
            intreturn = 6      'This should handle one of the cases detected by the first One
            strTxtDevDesc = "Unknown device running Bootloader"
        End If

RETURN_IT:
        Return intreturn

    End Function

    ''' <summary>
    ''' Adds a device node for one received frame, using g_lngCanId as the frame's identifier. An
    ''' identifier containing all bits of &amp;H18EEFF00 is treated as an address claim: the name
    ''' comes from ISOAddress and the node is added unless one already carries the same two-digit
    ''' address in Tag. An identifier whose upper three bytes equal &amp;H18E8 followed by
    ''' g_strSource, with a first data byte of 1, adds a yellow node for a non-programmed device.
    ''' </summary>
    Private Sub NMEA_Product_Info(ByVal Data() As Byte)
        Dim Trace As New cTracer()

        Trace.Enter("ISO_Address_Claim")

        Dim lngIncomingID_2 As Long
        Dim intCount As Integer
        Dim strReqAddr As String
        lngIncomingID_2 = CLng("&H18E8" & g_strSource & "00")

        If (g_lngCanId And &H18EEFF00) = &H18EEFF00 Then
            strDevice = ISOAddress(Data, g_lngCanId)
            If TreeDevices.Nodes.Count > 0 Then
                ' Exit if already in list
                For intCount = 0 To TreeDevices.Nodes.Count - 1
                    ' The low byte of the identifier is the device address; Hex drops leading
                    ' zeros, so 5 gives '5', padded to '05' to match the stored Tags.
                    strReqAddr = Hex(g_lngCanId And &HFF)
                    If Val("&H" & strReqAddr) < 16 Then
                        strReqAddr = "0" + strReqAddr
                    End If
                    If TreeDevices.Nodes.Item(intCount).Tag = strReqAddr Then
                        Exit Sub
                    End If
                Next intCount
            End If
            Dim n As TreeNode = TreeDevices.Nodes.Add(strDevice)
            ' Bold marks names PossibleSupport recognises; the session handlers reset the font to
            ' regular when the device rejects CCP.
            If PossibleSupport(strDevice) Then
                n.NodeFont = New System.Drawing.Font("Tahoma", 12, FontStyle.Bold)
            Else
                n.NodeFont = New System.Drawing.Font("Tahoma", 12, FontStyle.Regular)
            End If
            ' An identifier ending in 0A gives Tag '0A' after padding; one ending in 2C gives '2C'
            ' unchanged.
            n.Tag = Hex(g_lngCanId And &HFF)
            If Val("&H" & n.Tag) < 16 Then n.Tag = "0" & n.Tag

        ElseIf (g_lngCanId And &HFFFFFF00) = lngIncomingID_2 Then
            ' Non-programmed nodes get no NodeFont, so the resize handler leaves their size to the
            ' tree's font, and this path makes no duplicate check. Any other first byte adds
            ' nothing.
            If Data(0) = 1 Then
                'This is a code for non-programmed devices
                strDevice = "Non-programmed device Instance: ??, Address: 0x" + Hex(CByte(g_lngCanId And &HFF))
                Dim n As TreeNode = TreeDevices.Nodes.Add(strDevice)
                n.BackColor = System.Drawing.Color.Yellow
                n.Tag = Hex(g_lngCanId And &HFF)
                If Val("&H" & n.Tag) < 16 Then n.Tag = "0" & n.Tag
            End If

        End If

    End Sub

    ''' <summary>
    ''' Called first in Form_Load; copies the scanner and profile-data options from frmOptions into
    ''' globals after SetInjTypes.
    ''' </summary>
    Public Sub InitializeVariables()
        Call SetInjTypes()

        blnUseScanner = frmOptions.chkScanner.Checked
        blnIgnoreScanPresent = frmOptions.chkIgnoreScanner.Checked
        blnAllData = frmOptions.chkProfData.Checked

    End Sub

    ''' <summary>
    ''' False arrives as 0, which selects the hide branch; any non-zero value, as in ResetMenu(1),
    ''' takes the other branch and only shows the report, log and data-logging entries without
    ''' hiding anything.
    ''' </summary>
    Public Sub ResetMenu(ByVal VisibleState As Byte)
        ' When a device disconnects, wipe out the display menu and toolbar
        Dim i As Integer
        With ffrmMain
            If VisibleState = False Then
                For i = LBound(.mnuDisplay) To UBound(.mnuDisplay)
                    If .tbToolBar.Items(i).Name <> "code" Then
                        .tbToolBar.Items(i).Visible = False
                    End If
                Next i
                .mnuReport.Visible = False
                .mnuLog.Visible = False
                .DataLogging.Visible = False

                Dim ctlToolBar As ToolStripItem

                ' Every toolbar item ends up hidden; the ConfigProg routines show the ones a
                ' device needs.
                For Each ctlToolBar In .tbToolBar.Items
                    ctlToolBar.Visible = False
                Next ctlToolBar

                For i = LBound(.mnuDisplay) To UBound(.mnuDisplay)
                    .mnuDisplay(i).Visible = False
                Next i

                For Each ctlMenuDisplay As ToolStripItem In .mnuDisplayDropdown.DropDownItems
                    ctlMenuDisplay.Visible = False
                Next ctlMenuDisplay
            Else
                .mnuReport.Visible = True
                .mnuLog.Visible = True
                .DataLogging.Visible = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' The VCI wrapper and board collection are created before InitializeComponent;
    ''' InitializeCANHardware later reads the board collection, which must exist by then.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.oVCI = New VCIWRAPPERLib.CVCIWrap         'define VCI object
        Me.oBoardCollection = New VCIWRAPPERLib.BoardCollection         'define adapter enumeration object

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        autoresize = True
    End Sub

    ''' <summary>
    ''' '' clears a label, '*' leaves it as it is and any other text replaces it, so
    ''' MePost_Messages("*", "Error...", 2) keeps the request line and shows the error. A non-zero
    ''' time pumps pending window messages so the text is painted, then waits through Delay; the
    ''' default Nothing is 0 for Single, which skips the wait.
    ''' </summary>
    Public Sub MePost_Messages(ByVal Req As String, ByVal Resp As String, Optional ByVal time As Single = Nothing)
        ' Displays request and responses on control form

        Select Case Req
            Case ""
                lblRequest.Text = vbNullString
            Case "*"
            Case Else
                lblRequest.Text = Req
        End Select

        Select Case Resp
            Case ""
                lblResponse.Text = vbNullString
            Case "*"
            Case Else
                lblResponse.Text = Resp
        End Select
        If Not time = Nothing Then
            Application.DoEvents()
            Delay(time)
        End If
    End Sub

    ''' <summary>
    ''' Starts a CCP session with the selected device: narrows the receive filter, tests and
    ''' connects via CCP, exchanges the ID, classifies it with SupportedType and sets
    ''' g_strDeviceType, g_blnBootloader and blnKey_Reqd per case before GetDeviceInfo. The tree
    ''' stays disabled during negotiation and is enabled again on every failure path; on success it
    ''' stays disabled and cmdDisconnectDevice is enabled.
    ''' </summary>
    Private Sub TreeDevices_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeDevices.AfterSelect
        Dim Authorized As Boolean
        Dim lngRetVal As Integer
        Dim Tempstr As String
        Dim Device_type As String

        Dim Trace As New cTracer()
        Trace.Enter("Treedevices_nodeclick")

        ' A node selected by no user action (the tree selects its first node when it takes the
        ' focus) opens no session while several devices are listed; the click goes on to select.
        If e.Action = TreeViewAction.Unknown AndAlso TreeDevices.Nodes.Count > 1 Then
            TreeDevices.SelectedNode = Nothing
            Exit Sub
        End If
        ' Product-info child nodes get no Tag, and a Nothing Tag compares equal to an empty string
        ' here, so selecting them opens no session.
        If TreeDevices.SelectedNode.Tag = "" Then Exit Sub    'top nodes have null tags

        TreeDevices.Enabled = False

        MePost_Messages("Negotiating CCP session with device address: " & TreeDevices.SelectedNode.Tag, "")

        g_blnRxBufferMT = False
        ' The acceptance code is built from g_strSource: with g_strSource 'F9' the string
        ' '&H18EFF900' is converted to a Long; the last byte of the mask is zero.
        lngRetVal = oVCI.VCI_AssignRxQueObj(g_intBoardHdl, g_lngInitRxHdl, 1, CLng("&H18EF" & g_strSource & "00"), &HFFFFFF00)    ' (don't change this!!)

        lngRetVal = oComm.CCP_TEST(2, &HFF, &HFF)
        ' A device that fails CCP_TEST stays listed but loses its bold font, and the tree becomes
        ' usable again for another choice.
        If lngRetVal <> 1 Then
            If Not TreeDevices.SelectedNode Is Nothing Then
                TreeDevices.SelectedNode.NodeFont = New System.Drawing.Font(If(TreeDevices.SelectedNode.NodeFont, TreeDevices.Font), FontStyle.Regular)
                MePost_Messages("", TreeDevices.SelectedNode.Tag & " does not support CCP", 1)
            End If

            Clear_Messages()
            TreeDevices.Enabled = True
            Exit Sub
        End If

        g_msg = Nothing
        ' g_msg is reallocated as nine bytes, indexes 0 to 8, before the CCP commands.
        ReDim g_msg(8)

        lngRetVal = oComm.CCP_CONNECT(2, &HFF, &HFF)
        If lngRetVal <> 1 Then
            TreeDevices.SelectedNode = Nothing
            TreeDevices.Enabled = True
            Exit Sub
        End If

        Device_type = oComm.CCP_EXCHANGE_ID(7, 2)                   'Exchange ID string with device - tells type of unit connected
        ' 'FAILED' is treated as a bootloader; an empty ID becomes 'BLANK' only at Warranty level
        ' and otherwise stays empty, which SupportedType turns into case 6.
        If Device_type = "FAILED" Then
            Device_type = "BOOTLOADER"
        ElseIf Device_type = vbNullString Then
            If blnAuthLevel(eAuthLevel.Warranty) Then
                Device_type = "BLANK"
            End If
        End If

        oIDENT = New cIdentity
        lngRetVal = SupportedType(Device_type)           'What type of device are we talking to?
        oIDENT = Nothing

        Select Case lngRetVal
            Case 0    'EMM
                g_strDeviceType = "EMM"

                Tempstr = EMM_Brd_Rev()
                ' A non-zero board revision means no key is needed; an empty or zero revision
                ' requires the seed/key unlock.
                If Val(Tempstr) <> 0 Then
                    blnKey_Reqd = False
                Else
                    blnKey_Reqd = True
                    Authorized = Unlock_Device(1)       'Get CCP seed/key access to EMM
                    If Not Authorized Then
                        MessageBox.Show("Unable to Unlock EMM for session", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        GoTo Exception
                    End If
                End If
                g_blnBootloader = False
                GetDeviceInfo(eDeviceType.EMM)
                MePost_Messages("", "Session Started with " & strTxtDevDesc)

                If Not blnAuthLevel(eAuthLevel.Warranty) Then Update_Last_Serviced()
                ' EMM sessions also create the EDF and open a report window as a child of the main
                ' form, tagged '0', brought to the front.
                Create_EDF()
                Dim ffrmReport As New frmReport

                ffrmReport.Tag = "0"
                ffrmReport.MdiParent = ffrmMain
                ffrmReport.Show()
                ffrmReport.BringToFront()
                ffrmReport.Focus()

            Case 1   ' Control Head
                g_strDeviceType = "CH"
                blnKey_Reqd = True
                Authorized = Unlock_CH(1)       'Get CCP seed/key access to Control Head
                If Not Authorized Then
                    TimedMsgBox.MsgBoxEx("Unable to Unlock Control Head for session", 3, MsgBoxStyle.Critical, "CAN Diagnostics")
                    GoTo Exception
                End If
                g_blnBootloader = False
                GetDeviceInfo(eDeviceType.ControlHead)
                MePost_Messages("", "Session Started with " & strTxtDevDesc)

            Case 2   ' Icon Control Head
                MePost_Messages("", "ICON control heads are not currently supported")
                GoTo Exception

            Case 3   'MCM
                g_strDeviceType = "MCM"
                blnKey_Reqd = True
                Authorized = Unlock_Device(1)       'Get CCP seed/key access to MCM
                If Not Authorized Then
                    TimedMsgBox.MsgBoxEx("Unable to Unlock MCM for session", 3, MsgBoxStyle.Critical, "CAN Diagnostics")
                    GoTo Exception
                End If
                g_blnBootloader = False
                GetDeviceInfo(eDeviceType.Motor_Control_Module)
                MePost_Messages("", "Session Started with " & strTxtDevDesc)
                If Not blnAuthLevel(eAuthLevel.Warranty) Then Update_Last_Serviced()

            Case 4    'EMM with Bootloader only
                g_strDeviceType = "EMM"
                g_blnBootloader = True
                blnKey_Reqd = False
                GetDeviceInfo(eDeviceType.EMMBootloader)
                MePost_Messages("", "Session Started with EMM w/Bootloader")

            Case 5    'MCM with Bootloader only (16KB)
                g_strDeviceType = "MCM"
                g_blnBootloader = True
                blnKey_Reqd = False
                GetDeviceInfo(eDeviceType.MCMBootloader)
                MePost_Messages("", "Session Started with MCM w/Bootloader")

            Case 6    'Device with Bootloader and no recognized software loaded
                g_strDeviceType = "UNKNOWN"
                g_blnBootloader = True
                blnKey_Reqd = False
                GetDeviceInfo(eDeviceType.UnknownBootloader)
                MePost_Messages("", "Session Started with Unknown device w/Bootloader")

            Case 7    'Unprogrammed device (no software or bootloader loaded)
                g_strDeviceType = "UNKNOWN"
                g_blnBootloader = False
                blnKey_Reqd = True
                GetDeviceInfo(eDeviceType.UnknownDevice)
                MePost_Messages("", "Session Started with Unknown device w/OS")

            Case Else
                g_blnBootloader = False
                lngRetVal = TimedMsgBox.MsgBoxEx("Unknown device part number - " & TreeDevices.SelectedNode.Text, 3, MsgBoxStyle.Exclamation, "CAN Diagnostics")
                Clear_Messages()
                GoTo Exception
        End Select
        ' Enabled only on success; this is what lets cmdConnectBus_ClickCode end the session
        ' before taking the bus offline.
        cmdDisconnectDevice.Enabled = True
        Exit Sub
Exception:
        ' Keeps the node's font family and size (the tree's for a node without its own) and drops
        ' only the bold style.
        TreeDevices.SelectedNode.NodeFont = New System.Drawing.Font(If(TreeDevices.SelectedNode.NodeFont, TreeDevices.Font), FontStyle.Regular)
        TreeDevices.SelectedNode = Nothing
        TreeDevices.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs on both Move and Click, so dragging the window also brings it to the front.
    ''' </summary>
    Private Sub frmConnect_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Me.Move, Me.Click
        'Allows other windows to be moved if this is not the active form
        Me.Focus()
        Me.BringToFront()
    End Sub

    ''' <summary>
    ''' Saves the window size under the application title, then cancels the board only when a handle
    ''' was obtained.
    ''' </summary>
    Private Sub frmConnect_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SaveSetting(My.Application.Info.Title, "Settings", "ConnWidth", Me.Width)
        SaveSetting(My.Application.Info.Title, "Settings", "ConnHeight", Me.Height)

        If intBoardHdl <> &HFFFF And intBoardHdl <> -1 Then
            Dim lngRetVal As Integer
            lngRetVal = oVCI.VCI_CancelBoard(intBoardHdl)
        End If
    End Sub

    ''' <summary>
    ''' Scales fonts and control positions to the form size against a 701 by 405 layout, using the
    ''' smaller of the two ratios. With autoresize set, it first bumps the size by 50 and restores
    ''' it and the position, which raises this event again; autoresize is cleared around that so the
    ''' nested calls only rescale.
    ''' </summary>
    Private Sub frmConnect_SizeChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.SizeChanged
        Dim ratio_x, ratio_y, ratio As Double
        Dim new_Font As Integer
        Dim ctlChild As TreeNode
        Dim ctlLeftOffset, ctlTopOffset, ctlwidth, ctlheight As Integer

        If autoresize Then
            autoresize = False

            ctlLeftOffset = Me.Left
            ctlTopOffset = Me.Top
            ctlwidth = Me.Width
            ctlheight = Me.Height

            Me.Width = Me.Width + 50
            Me.Height = Me.Height + 50

            Me.Width = ctlwidth
            Me.Height = ctlheight
            Me.Left = ctlLeftOffset
            Me.Top = ctlTopOffset

            autoresize = True
        End If

        ' Example: 1402 by 810 gives ratios 2 and 2, so fonts become 24; 701 by 300 gives 1 and
        ' about 0.74, so ratio 0.74 and font CInt(8.9) = 9. When the ratios are equal the second
        ' test picks ratio_y, the same value.
        ratio_x = Me.Width / 701
        ratio_y = Me.Height / 405

        If ratio_x < ratio_y Then ratio = ratio_x
        If ratio_y <= ratio_x Then ratio = ratio_y

        new_Font = CInt(12 * ratio)
        ' Font size never drops below 1 point, so a tiny form still creates a valid font.
        If new_Font < 1 Then new_Font = 1

        Dim fntOld As System.Drawing.Font = Nothing
        ' ScaledFont returns the new font and passes out the one it replaces in fntOld, which is
        ' disposed only after every control has switched to the new one.
        fntScaled = ScaledFont(fntScaled, new_Font, fntOld)
        Me.Font = fntScaled

        lblRequest.Font = fntScaled
        lblRequest.Top = CInt(312 * ratio)

        lblResponse.Font = fntScaled
        lblResponse.Top = CInt(339 * ratio)

        cmdConnectBus.Font = fntScaled
        cmdConnectBus.Left = CInt(4 * ratio)
        cmdConnectBus.Top = CInt(12 * ratio)
        cmdConnectBus.Width = CInt(209 * ratio)
        cmdConnectBus.Height = CInt(38 * ratio)

        cmdDisconnectDevice.Left = CInt(468 * ratio)
        cmdDisconnectDevice.Top = CInt(12 * ratio)
        cmdDisconnectDevice.Width = CInt(209 * ratio)
        cmdDisconnectDevice.Height = CInt(38 * ratio)
        cmdDisconnectDevice.Font = fntScaled

        TreeDevices.Font = fntScaled
        TreeDevices.Width = CInt(1000 * ratio)
        TreeDevices.Width = CInt(685 * ratio)
        TreeDevices.Height = CInt(245 * ratio)
        TreeDevices.Top = CInt(56 * ratio)

        ' Only nodes with their own font are rescaled, keeping family and style; their
        ' product-info children take the parent's family and style at the new size. Nodes without
        ' a NodeFont, such as non-programmed ones, follow TreeDevices.Font.
        For Each ctlChild In TreeDevices.Nodes
            If Not ctlChild.NodeFont Is Nothing Then
                ctlChild.NodeFont = New System.Drawing.Font(ctlChild.NodeFont.FontFamily, new_Font, ctlChild.NodeFont.Style)

                Dim s As TreeNode

                For Each s In ctlChild.Nodes
                    s.NodeFont = New System.Drawing.Font(ctlChild.NodeFont.FontFamily, new_Font, ctlChild.NodeFont.Style)
                Next s
            End If


        Next ctlChild
        If fntOld IsNot Nothing Then fntOld.Dispose()


    End Sub

End Class
