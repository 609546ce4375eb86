''' <summary>
''' Runs command-and-reply exchanges with the device selected in ffrmConnect.TreeDevices, each
''' carried in an eight-byte frame whose identifier is built from "18EF", the node's Tag and
''' g_strSource. Command methods fill a buffer with a command code in byte 0 and a counter in byte
''' 1, send it through NMEAsend, wait for one reply with NMEArecv, and in most cases accept it only
''' when Verify_CCPRxMsg returns 0. Data longer than one frame moves in several request and reply
''' rounds: uploads read up to five bytes per reply, while downloads and programming write six per
''' full frame plus a shorter final frame. NMEArecv polls the receive queue, records the outcome in
''' g_intRxStatus and g_blnRxBufferMT, and raises BufferMT and CanError when nothing arrives.
''' CCP_CLEAR_MEMORY, and CCP_BUILD_CHKSUM by default, send CCP_SET_MTA before their own request, so
''' their result depends on that step succeeding first.
''' </summary>
Public Class Ccomm
    ''' <summary>
    ''' Holds the result of the most recent VCI_TransmitObj call made by NMEAsend; CCP_BLOCK_PROGRAM
    ''' also stores its own send and verify results here, so the value reflects whichever ran last.
    ''' </summary>
    Private intRetVal As Integer
    Private mlClassDebugID As Long
    ''' <summary>
    ''' Untyped property over mlClassDebugID; the setter converts whatever object it receives to
    ''' Long, so a non-numeric value fails at assignment.
    ''' </summary>
    Property ClassDebugID
        Get
            ClassDebugID = mlClassDebugID
        End Get
        Set(l As Object)
            mlClassDebugID = l
        End Set
    End Property
    '----------------------------------------------------------
    'CCP Support
    '----------------------------------------------------------
    Public Function NMEArecv(ByVal Optional blnDelay As Boolean = False, ByVal Optional wait_time As Single = 2) As Byte()
        Dim lngMsgID As Long
        Dim bytRemoteFormat As Byte
        Dim bData As Object = Nothing
        Dim bytRxData() As Byte
        Dim bytStatus As Byte
        Dim bFrmsg As Boolean
        Dim bytTtl As Byte
        Dim timer_start As Single

        NMEArecv = Nothing
        'Set timer for 2 seconds (2+ seconds fails)
        bytStatus = 0
        ' Timer() counts seconds since midnight as a Single, so elapsed time is measured as the
        ' difference from this start value.
        timer_start = Timer()
        ' Ends as soon as the queue status reports one or more messages; if oVCI is Nothing the
        ' status stays 0 and the loop only ends on timeout.
        Do Until Timer() - timer_start >= wait_time Or bytStatus >= 1
            ' Window messages are pumped only for waits longer than one second, so short polls do
            ' not process window events while waiting.
            If wait_time > 1 Then
                System.Windows.Forms.Application.DoEvents()
            End If
            'check buffer status for RX
            If Not ffrmConnect.oVCI Is Nothing Then
                bytStatus = ffrmConnect.oVCI.VCI_ReadQueStatus(g_intBoardHdl, g_lngInitRxHdl)
            End If
            ' Timer() restarts at zero at midnight; pulling the start back by one day (86400
            ' seconds) keeps the difference correct. Example: start 86399.5, now 0.5, start
            ' becomes -0.5 and elapsed is 1.0.
            If Timer() < timer_start Then timer_start = timer_start - 86400
        Loop
        If bytStatus > 0 Then
            ' Reads one queued message; the code then takes the message bytes from bData, and the
            ' returned status replaces bytStatus.
            bytStatus = ffrmConnect.oVCI.VCI_ReadQueObj(g_intBoardHdl, g_lngInitRxHdl, lngMsgID, g_lngCanId, bytRemoteFormat, bFrmsg, bData, bytStatus)
            bytRxData = bData
            If blnDelay = True Then Delay(1)
            'Check to see if we missed a packet
            bytStatus = ffrmConnect.oVCI.VCI_ReadQueStatus(g_intBoardHdl, g_lngInitRxHdl)
            g_intRxStatus = bytStatus
            g_blnRxBufferMT = False
        Else
            ' Only reached on timeout, where bytStatus is a Byte that did not exceed 0, so
            ' g_intRxStatus and the CanError argument are both 0.
            g_intRxStatus = bytStatus
            g_blnRxBufferMT = True
            bytRxData = Nothing
            RaiseEvent BufferMT()
            RaiseEvent CanError(g_intRxStatus)
        End If

        NMEArecv = bytRxData
    End Function
    'Send a CCP Message to default node
    'Data is pre-formated as a byte array
    Public Function NMEAsend(ByVal PGN As String, ByVal destination As String, ByVal Myaddress As String, ByVal Data As Object, ByVal Optional Length As Byte = 8) As Integer
        Dim Msgid As String
        Dim Sa As Boolean
        Dim SendID As Double
        Msgid = PGN & destination & Myaddress
        SendID = Val("&H" & Msgid)
        intRetVal = ffrmConnect.oVCI.VCI_TransmitObj(g_intBoardHdl, g_lngInitTxHdl, SendID, Length, Data)
        NMEAsend = intRetVal
    End Function

    ''' <summary>
    ''' Sends command &amp;H21 with a 16-bit action code in big-endian order and up to four
    ''' parameter bytes, then returns the verified reply bytes, or Nothing when sending, receiving
    ''' or verification fails. ActionCode must lie in 0 to 65535 so both halves fit a byte; example:
    ''' 772 (&amp;H0304) becomes bytes 3 and 4.
    ''' </summary>
    Function CCP_ACTION_SERVICE(ByVal ActionCode As Integer, Optional ByVal cmd_cntr As Byte = 2, Optional ByVal param1 As Byte = 0, _
                                Optional ByVal param2 As Byte = 0, Optional ByVal param3 As Byte = 0, Optional ByVal param4 As Byte = 0) As Byte()
        Dim bSendData(7) As Byte
        Dim received() As Byte
        Dim rv As Integer
        Dim CCP_A As Byte()

        CCP_A = Nothing

        bSendData(0) = &H21
        bSendData(1) = cmd_cntr
        bSendData(2) = ActionCode \ 256
        bSendData(3) = ActionCode Mod 256
        bSendData(4) = param1
        bSendData(5) = param2
        bSendData(6) = param3
        bSendData(7) = param4



        rv = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSendData, 8)
        If rv = 1 Then 'TX Success
            ' Passing True makes NMEArecv pause one Delay period after the read before checking
            ' the queue again.
            received = NMEArecv(True, 2)
            If Not ffrmConnect.TreeDevices.SelectedNode Is Nothing Then
                rv = Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode.Tag, bSendData(1), received)
            ElseIf Not rv = 0 Then
                GoTo JumpToEnd
            Else
            End If
            If rv = 0 Then
                CCP_A = received 'return true
            End If
        End If
JumpToEnd:
        CCP_ACTION_SERVICE = CCP_A
    End Function
    'blocksize is the number of elements in the array to calc the chksum on
    Function CCP_BUILD_CHKSUM(ByVal lngAddress As Long, ByVal block_size As Long, Optional ByVal cntr As Byte = 2, Optional ByVal index_mode As Boolean = False, Optional ByVal mta_pntr As Byte = 0, Optional ByVal mta_ext As Byte = 0, Optional ByVal use_mta As Boolean = True)
        Dim bSendData(7) As Byte, bRtn As Byte, ccp As Object
        Dim received() As Byte
        Dim rv As Integer
        Dim CCP_A As Object
        CCP_A = Nothing
        'Set MTA pointer to the start of the memory block if requested
        If use_mta Then
            If index_mode = False Then
                rv = CCP_SET_MTA(lngAddress, 2, mta_pntr, mta_ext)
                ' A failed SET_MTA skips the jump, falls out of the If block and leaves the result
                ' Nothing.
                If rv = 1 Then GoTo build_chksum_jump
            Else
                bRtn = CCP_DIAG_SERVICE(lngAddress And &HFF&, 0, 0, cmd_cntr:=2)
                If bRtn = 1 Then GoTo build_chksum_jump
            End If
        Else
build_chksum_jump:
            'Build checksum message
            bSendData(0) = &HE
            bSendData(1) = cntr
            ' block_size goes out as four big-endian bytes and must lie in 0 to &HFFFFFFFF;
            ' example: 70000 (&H11170) is sent as 00 01 11 70.
            bSendData(2) = block_size \ &H1000000
            bSendData(3) = (block_size Mod &H1000000) \ &H10000
            bSendData(4) = (block_size Mod &H10000) \ &H100&
            bSendData(5) = block_size Mod &H100
            rv = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSendData, 8)
            If rv = 1 Then 'TX Success
                received = NMEArecv(False, 2)
                rv = Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode.Tag, bSendData(1), received)
                If rv = 0 Then
                    ' Reply byte 3 gives the checksum size and bytes 4 and 5 the value, high byte
                    ' first; example: &H12, &H34 yields 4660. Any other size shows a message box
                    ' and leaves the result Nothing.
                    If received(3) <> 2 Then
                        MsgBoxEx("Connected device is using " & received(3) & " bytes for CCP checksum calculation" & vbCrLf & "This program only supports 2 byte checksum", 3, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "CCP_BUILD_CHECKSUM")
                    Else
                        CCP_A = (received(4) * 256&) + received(5)
                    End If
                End If
            End If
        End If

        CCP_BUILD_CHKSUM = CCP_A
    End Function
    ''' <summary>
    ''' Sets the MTA to lngAddress, then sends command &amp;H10 with lngSize as four big-endian
    ''' bytes; returns 1 only when both the MTA step and the clear reply verify, otherwise 0. The
    ''' reply wait is 10 seconds instead of the usual 2, and the MTA is always set with counter 2
    ''' whatever cntr is.
    ''' </summary>
    Function CCP_CLEAR_MEMORY(ByVal lngAddress As Long, ByVal lngSize As Long, Optional ByVal cntr As Byte = 2, Optional ByVal mta_pntr As Byte = 0, Optional ByVal mta_ext As Byte = 0) As Integer
        Dim bSendData(7) As Byte
        Dim received() As Byte
        Dim a As Integer
        Dim b As Integer
        'Do MTA
        b = 0
        a = CCP_SET_MTA(lngAddress, 2, mta_pntr, mta_ext)
        If a = 1 Then
            bSendData(0) = &H10
            bSendData(1) = cntr
            bSendData(2) = lngSize \ &H1000000
            bSendData(3) = (lngSize Mod &H1000000) \ &H10000
            bSendData(4) = (lngSize Mod &H10000) \ &H100&
            bSendData(5) = lngSize Mod &H100
            a = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSendData, 8)
            If a = 1 Then
                received = NMEArecv(False, 10)
                If Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode.Tag, bSendData(1), received) = 0 Then
                    b = 1 'TX Success
                End If
            End If
        End If
        CCP_CLEAR_MEMORY = b
    End Function
    'The calling function MUST use the EcuAddress global var
    '   to avoid trying to connect to all ECU's
    Function CCP_CONNECT(Optional ByVal cmd_cntr As Byte = 2, Optional ByVal MSB_Address As Byte = 255, Optional ByVal LSB_Address As Byte = 255) As Integer
        Dim bSendData(7) As Byte
        Dim received() As Byte
        Dim rv As Integer

        CCP_CONNECT = 0

        bSendData(0) = &H1
        bSendData(1) = cmd_cntr
        bSendData(2) = LSB_Address
        bSendData(3) = MSB_Address

        rv = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSendData, 8)
        If rv = 1 Then 'TX Success
            received = NMEArecv(False, 2) 'New with J1939
            rv = Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode.Tag, bSendData(1), received)
            If rv = 0 Then
                CCP_CONNECT = 1 'return true
            End If
        Else
            CCP_CONNECT = 0
        End If
    End Function

    ''' <summary>
    ''' Works in two phases: a diagnostic service request (&amp;H20) selects the service bytes,
    ''' table and 16-bit Index, and once that reply verifies, repeated upload requests (&amp;H04)
    ''' each read up to five bytes from reply bytes 3 to 7 into one buffer. Returns exactly numbytes
    ''' bytes, or Nothing if any send, receive or verification fails, so partial data is never
    ''' returned. ReadDelay affects only the first reply.
    ''' </summary>
    Function CCP_DIAG_SVC_UPLOAD(ByVal Index As Integer, ByVal numbytes As Integer, Optional ByVal msb_service As Byte = 0, Optional ByVal lsb_service As Byte = 0, Optional ByVal cmd_cntr As Byte = 2, Optional ByVal Table As Byte = 0, Optional ByVal ReadDelay As Boolean = False) As Byte()
        Dim bSendData(7) As Byte, bSetFuncCode(7) As Byte
        Dim bFuncRxData() As Byte
        Dim bFuncRxData_Dummy() As Byte
        Dim bytRtnData() As Byte
        Dim bytRtnData_Dummy() As Byte
        Dim bytRxData() As Byte
        Dim bytRxData_Dummy() As Byte
        Dim i As Integer
        Dim j As Integer
        Dim bMsgCntr As Integer
        Dim intAddrPointer As Integer
        Dim bytOffSet As Byte
        Dim bytNumbytes As Byte 'Total number of CCP messages
        Dim bytStatus As Byte
        Dim bytRxDataLen As Byte
        Dim rv As Integer
        Dim CCP_A() As Byte

        CCP_A = Nothing
        'Set the service function code (0xCC000000) or (0xCD0000XX) 
        bSetFuncCode(0) = &H20
        bSetFuncCode(1) = cmd_cntr
        bSetFuncCode(2) = msb_service
        bSetFuncCode(3) = lsb_service
        bSetFuncCode(4) = Table 'Table designator
        bSetFuncCode(5) = Index \ &H100
        bSetFuncCode(6) = Index Mod &H100
        If Not ffrmConnect.TreeDevices.SelectedNode Is Nothing Then
            rv = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSetFuncCode, 8)
        Else

        End If
        If rv = 1 Then 'TX Success

            If ReadDelay Then
                bFuncRxData = NMEArecv(True, 2)
            Else
                bFuncRxData = NMEArecv(False, 2)
            End If
            If Not ffrmConnect.TreeDevices.SelectedNode Is Nothing Then
                rv = Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode.Tag, bSetFuncCode(1), bFuncRxData)
            End If
            If rv = 0 Then
                'Clean up the array
                bSetFuncCode = Nothing
                'Setup data to get the packets
                bSetFuncCode = New Byte(7) {}

                bSetFuncCode(0) = &H4
                bSetFuncCode(1) = cmd_cntr
                ' bytNumbytes ends up as the index of the last upload round, not a byte count.
                ' Example: numbytes 12 gives 12\5-1 = 1, plus 1 for the remainder 2, so rounds 0,
                ' 1 and 2 request 5, 5 and 2 bytes. For numbytes 10 there is no remainder, and the
                ' last round keeps the 5 set by the round before it.
                If numbytes <= 5 Then
                    bSetFuncCode(2) = numbytes
                    bytNumbytes = 0
                Else
                    bytNumbytes = (numbytes \ 5) - 1
                    bytOffSet = 0
                    If (numbytes Mod 5) <> 0 Then
                        bytNumbytes = bytNumbytes + 1
                        bytOffSet = (numbytes Mod 5)
                    End If
                End If
                ' Sized for five bytes per round plus one spare element; the ReDim Preserve after
                ' the loop trims it to numbytes.
                ReDim bytRtnData_Dummy((bytNumbytes + 1) * 5)
                For bMsgCntr = 0 To bytNumbytes
                    If bMsgCntr = bytNumbytes Then
                        If bytOffSet = 0 Then
                            'leave it alone (send all 5 bytes)
                        Else
                            bSetFuncCode(2) = bytOffSet
                        End If
                    Else
                        bSetFuncCode(2) = 5
                    End If
                    'Send the Request
                    If Not ffrmConnect.TreeDevices.SelectedNode Is Nothing Then
                        rv = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSetFuncCode, 8)
                    Else

                    End If
                    If rv = 1 Then
                        bytRxData = NMEArecv(False, 2)
                        If Not bytRxData Is Nothing Then
                            If Not ffrmConnect.TreeDevices.SelectedNode Is Nothing Then
                                rv = Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode.Tag, bSetFuncCode(1), bytRxData)
                            End If
                            If rv = 0 Then
                                For j = 0 To 4
                                    ' All five reply data bytes are copied even in a short final
                                    ' round; the extra bytes lie past numbytes and are cut off by
                                    ' the trim.
                                    bytRtnData_Dummy(j + bMsgCntr * 5) = bytRxData(j + 3)
                                Next
                            Else
                                GoTo jumptoend
                            End If
                        Else
                            GoTo jumptoend
                        End If
                    Else
                        GoTo jumptoend
                    End If
                Next
                'added this to handle returning only the number of bytes requested
                ReDim Preserve bytRtnData_Dummy(numbytes - 1)
                'return true
                bytRtnData = bytRtnData_Dummy
            End If

            CCP_DIAG_SVC_UPLOAD = bytRtnData
        Else
            bytRtnData = Nothing
        End If
jumptoend:
        CCP_DIAG_SVC_UPLOAD = bytRtnData
    End Function

    'used to configure the DAQ **TBD
    Function CCP_DIAG_SERVICE(ByVal Table As Byte, Optional ByVal service_number As Long = 0&, Optional ByVal byte_offset As Long = 0&, Optional ByVal cmd_cntr As Byte = 2) As Byte
        Dim bSendData(7) As Byte, rv As Integer
        Dim received() As Byte

        bSendData(0) = &H20
        bSendData(1) = cmd_cntr
        bSendData(2) = service_number \ &H100
        bSendData(3) = service_number Mod &H100
        bSendData(4) = Table
        bSendData(5) = byte_offset \ &H100
        bSendData(6) = byte_offset Mod &H100

        CCP_DIAG_SERVICE = 0
        rv = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSendData, 8)
        If rv = 1 Then 'TX Success
            received = NMEArecv(False, 2)
            rv = Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode.Tag, bSendData(1), received)
            If rv = 0 Then
                CCP_DIAG_SERVICE = 1 'return true
            End If
        End If
    End Function
    'download data to be used by diagnostic routines
    Function CCP_DIAG_SVC_DNLOAD(ByVal Index As Integer, ByVal numbytes As Byte, ByVal bSendData() As Byte, Optional ByVal msb_service As Byte = 0, Optional ByVal lsb_service As Byte = 0, Optional ByVal cmd_cntr As Byte = 2, Optional ByVal Table As Byte = 0) As Byte
        Dim bSetFuncCode() As Byte, bRtnVal As Byte
        Dim bFuncRxData() As Byte
        Dim bytFuncRxLen As Byte
        Dim bytData() As Byte
        Dim bMsgCntr As Integer
        Dim j As Integer
        Dim bytNumbytes As Byte
        Dim rv As Integer
        Dim i As Integer

        ReDim bSetFuncCode(7)
        bRtnVal = 0
        'Set the service function code (0xCC000000) or (0xCD0000XX)
        'Table ccp.h
        bSetFuncCode(0) = &H20 'Diag Service
        bSetFuncCode(1) = cmd_cntr
        bSetFuncCode(2) = msb_service        'M.S.Byte - Set Address
        bSetFuncCode(3) = lsb_service        'L.S.Byte - Set Address
        bSetFuncCode(4) = Table        'Table designator
        bSetFuncCode(5) = Index \ &H100 'M.S.Byte
        bSetFuncCode(6) = Index Mod &H100 'L.S.Byte

        rv = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSetFuncCode, 8)
        If rv = 1 Then 'TX Success
            bFuncRxData = NMEArecv(False, 2)
            rv = Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode.Tag, bSetFuncCode(1), bFuncRxData)
            If rv = 0 Then
                'Calc num of packets to loop through
                bytNumbytes = numbytes \ 6
                If bytNumbytes > 0 Then
                    For bMsgCntr = 0 To bytNumbytes - 1
                        bSetFuncCode = Nothing
                        bSetFuncCode = New Byte(7) {}
                        bSetFuncCode(0) = &H23
                        bSetFuncCode(1) = cmd_cntr
                        For i = 0 To 5
                            bSetFuncCode(i + 2) = bSendData(i + (bMsgCntr * 6))
                        Next
                        rv = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSetFuncCode, 8)
                        If rv = 1 Then
                            bFuncRxData = NMEArecv(False, 2)
                            rv = Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode.Tag, bSetFuncCode(1), bFuncRxData)
                            If rv = 0 Then
                            Else
                                GoTo jumptoend
                            End If
                        Else
                            GoTo jumptoend
                        End If
                    Next
                End If
                If numbytes Mod 6 <> 0 Then

                    bSetFuncCode = Nothing
                    bSetFuncCode = New Byte(7) {}
                    bSetFuncCode(0) = &H3
                    bSetFuncCode(1) = cmd_cntr
                    bSetFuncCode(2) = numbytes Mod 6
                    For j = 0 To bSetFuncCode(2) - 1
                        ' bMsgCntr is read after the For loop, where it equals bytNumbytes (one
                        ' past the last index), so the remainder starts at bytNumbytes*6; when no
                        ' full frame was sent it stays 0 and the remainder starts at index 0.
                        bSetFuncCode(j + 3) = bSendData(j + (bMsgCntr * 6))
                    Next
                    rv = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSetFuncCode, 8)
                    If rv = 1 Then
                        bFuncRxData = NMEArecv(False, 2)
                        rv = Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode.Tag, bSetFuncCode(1), bFuncRxData)
                        If rv = 0 Then
                        Else
                            GoTo jumptoend
                        End If
                    Else
                        GoTo jumptoend
                    End If
                End If
                ' Also reached when numbytes is 0, in which case only the service request was sent
                ' and 1 is returned.
                bRtnVal = 1
            Else

            End If
        Else

        End If
jumptoend:
        CCP_DIAG_SVC_DNLOAD = bRtnVal
    End Function

    'The calling function MUST use the EcuAddress global var
    '   to avoid trying to connect to all ECU's
    '----------------------------------------------------------
    'Disconnect from Ecu
    '----------------------------------------------------------
    'not tested with J1939 connection
    Function CCP_DISCONNECT(Optional ByVal Permanent As Byte = 0, Optional ByVal cmd_cntr As Byte = 2, Optional ByVal MSB_Address As Byte = 255, Optional ByVal LSB_Address As Byte = 255) As Integer

        Dim bSendData(7) As Byte, received() As Byte
        Dim rv As Integer
        CCP_DISCONNECT = 0
        'fill sendmsg with disconnect message
        bSendData(0) = 7
        bSendData(1) = cmd_cntr
        bSendData(2) = Permanent
        bSendData(4) = LSB_Address
        bSendData(5) = MSB_Address

        If ffrmConnect.TreeDevices.SelectedNode Is Nothing Then
            ' With no node selected the destination string is Nothing, which joins as an empty
            ' string, so the identifier text holds only the PGN and source parts.
            rv = NMEAsend("18EF", Nothing, g_strSource, bSendData, 8)
        Else
            rv = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSendData, 8)
        End If
    ' recieve the data
        If rv = 1 Then 'TX Success
            received = NMEArecv(False, 2) 'New with J1939
            ' The null-conditional passes Nothing as the node tag when no node is selected instead
            ' of throwing.
            rv = Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode?.Tag, bSendData(1), received)
            If rv = 0 Then
                CCP_DISCONNECT = 1 'return true
            End If
        Else
            CCP_DISCONNECT = 0
        End If
    End Function
    ''' <summary>
    ''' Sends command &amp;H17 with string_ptr, reads the length of the identification data from
    ''' reply byte 3, then uploads that many bytes five at a time with the same round logic as
    ''' CCP_DIAG_SVC_UPLOAD. Returns "FAILED" when the first exchange fails to send or verify, "N/A"
    ''' when Verify_CCPRxMsg returns 50, "0" for zero length, and vbNullString if a later upload
    ''' round fails. For string_ptr 11 the first four bytes come back as a decimal number; otherwise
    ''' as text.
    ''' </summary>
    Function CCP_EXCHANGE_ID(ByVal string_ptr As Byte, Optional ByVal cmd_cntr As Byte = 2) As String
        Dim bSendData(7) As Byte, retval As Integer
        Dim received() As Byte
        Dim i As Integer

        CCP_EXCHANGE_ID = vbNullString

        bSendData(0) = &H17
        bSendData(1) = cmd_cntr
        bSendData(2) = string_ptr
        retval = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSendData, 8)
        If retval <> 1 Then 'TX Error
            CCP_EXCHANGE_ID = "FAILED"
            GoTo CCP_EXCHANGE_ID_EXIT
        End If
        received = NMEArecv(False, 2)
        retval = Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode.Tag, bSendData(1), received)
        If retval <> 0 Then
            Select Case retval
                Case 50
                    CCP_EXCHANGE_ID = "N/A"
                Case Else
                    CCP_EXCHANGE_ID = "FAILED"
            End Select
            GoTo CCP_EXCHANGE_ID_EXIT
        End If
        'Need to handle 600 bytes (120 messages)
        'How many data bytes?
        'This is the size in bytes, the memory stores bytes
        Dim numbytes As Byte
        Dim bMsgCntr As Integer
        Dim j As Integer
        Dim bytNumbytes As Byte
        Dim bytOffSet As Byte
        Dim rxtitle As Byte
        Dim bReadMemory() As Byte
        Dim mta_pntr As Byte, mta_ext As Byte

        ' numbytes is a Byte, so the announced length is limited to 255.
        numbytes = received(3)
        If numbytes < 1 Then
            CCP_EXCHANGE_ID = CStr(0)
            GoTo CCP_EXCHANGE_ID_EXIT
        End If

        'Build packet
        bSendData = Nothing
        ReDim bSendData(7)
        bSendData(0) = &H4
        bSendData(1) = cmd_cntr
        If numbytes <= 5 Then
            bSendData(2) = numbytes
            bytNumbytes = 0
        Else
            bytNumbytes = (numbytes \ 5) - 1
            bytOffSet = 0
            If (numbytes Mod 5) <> 0 Then
                bytNumbytes = bytNumbytes + 1
                bytOffSet = (numbytes Mod 5)
            End If
        End If
        'Setup for data array

        ReDim bReadMemory((bytNumbytes + 1) * 5)
        For bMsgCntr = 0 To bytNumbytes
            If bMsgCntr = bytNumbytes Then
                If bytOffSet <> 0 Then
                    bSendData(2) = bytOffSet
                End If
            Else
                bSendData(2) = 5
            End If

            retval = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSendData, 8)
            If retval = 1 Then
                received = NMEArecv(False, 2)
                retval = Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode.Tag, bSendData(1), received)
                If retval = 0 Then
                    'Now move the memory to an array
                    For j = 0 To 4
                        bReadMemory(j + bMsgCntr * 5) = received(j + 3)
                    Next
                Else
                    GoTo CCP_EXCHANGE_ID_EXIT
                End If
            Else
                GoTo CCP_EXCHANGE_ID_EXIT
            End If

        Next


        ' Trims the round buffer to the announced length; the string_ptr 11 branch then needs at
        ' least four bytes to be present.
        ReDim Preserve bReadMemory(numbytes - 1)

        If string_ptr = 11 Then
            ' A first byte above &HF yields "0"; otherwise the four bytes are combined big-endian.
            ' Example: 01 02 03 04 gives 16909060.
            If bReadMemory(0) > &HF Then
                'Big error occured
                CCP_EXCHANGE_ID = CStr(0)
            Else
                'Hack to return the ID as a long
                CCP_EXCHANGE_ID = CStr(CLng(CLng(bReadMemory(0)) * &H1000000 + CLng(bReadMemory(1)) * &H10000 + CLng(bReadMemory(2)) * &H100 + CLng(bReadMemory(3))))
            End If
        Else
            Dim s As String = ""
            For j = LBound(bReadMemory) To UBound(bReadMemory)
                ' Bytes &HFF and 0 are dropped wherever they appear, not only at the end; the
                ' remaining bytes are taken as character codes.
                If Not bReadMemory(j) = &HFF And Not bReadMemory(j) = 0 Then
                    s = s & CChar(Chr(bReadMemory(j)))
                End If
            Next
            CCP_EXCHANGE_ID = s
        End If
CCP_EXCHANGE_ID_EXIT:

    End Function
    ''' <summary>
    ''' Reads numbytes bytes through repeated &amp;H04 requests and returns them, or Nothing on any
    ''' failure. Unlike the other upload loops, every round asks for five bytes, including the last;
    ''' the surplus is cut by the final trim. Example: numbytes 7 gives a = 1, so two rounds read 10
    ''' bytes into an 11-element buffer that is then trimmed to 7.
    ''' </summary>
    Public Function CCP_UPLOAD(ByVal numbytes As Byte, Optional ByVal cntr As Byte = 2) As Byte()
        Dim bSendData(7) As Byte
        Dim received() As Byte
        Dim a As Byte
        Dim bytRtnData() As Byte
        CCP_UPLOAD = Nothing
        bytRtnData = Nothing
        'setup the send data
        bSendData = Nothing
        ReDim bSendData(7)
        bSendData(0) = &H4
        bSendData(1) = cntr
        If numbytes <= 5 Then
            bSendData(2) = numbytes
            a = 0
        Else
            bSendData(2) = &H5
            a = (numbytes \ 5) - 1
            If (numbytes Mod 5) <> 0 Then
                a = a + 1
            End If
        End If
        Dim b As Integer
        Dim c As Integer
        Dim d As Integer
        Dim j As Integer
        Dim e As Integer

        ReDim bytRtnData((a + 1) * 5)
        For b = 0 To a
            c = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSendData, 8)
            If c = 1 Then
                received = NMEArecv(False, 2)
                e = Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode.Tag, bSendData(1), received)
                If e = 0 Then
                    'Now move the memory to an array
                    For d = 0 To 4
                        bytRtnData(d + b * 5) = received(d + 3)
                    Next
                Else
                    GoTo exitcgg_up
                End If
            Else
                GoTo exitcgg_up
            End If
        Next
        'added this to handle scr request
        ReDim Preserve bytRtnData(numbytes - 1)
        'return true
        CCP_UPLOAD = bytRtnData
exitcgg_up:

    End Function
    ''' <summary>
    ''' Writes numbytes bytes from bSendData: full groups of six in &amp;H23 frames, then a final
    ''' &amp;H03 frame with the remainder count in byte 2. The final frame is sent even when
    ''' numbytes is a multiple of six, carrying a count of 0. Returns 1 only when that last reply
    ''' verifies; an earlier failure exits with the default 0.
    ''' </summary>
    Public Function CCP_DNLOAD(ByVal numbytes As Byte, ByVal bSendData() As Byte, Optional ByVal cmd_cntr As Byte = 2) As Byte
        Dim bSetFuncCode() As Byte, bRtnVal As Byte
        Dim j As Integer
        Dim bytData() As Byte
        Dim bMsgCntr As Integer
        Dim bytNumbytes As Byte
        Dim rv As Integer

        ReDim bSetFuncCode(7)
        bytNumbytes = numbytes \ 6
        If bytNumbytes > 0 Then
            For bMsgCntr = 0 To bytNumbytes - 1
                bSetFuncCode = Nothing
                bSetFuncCode = New Byte(7) {}
                bSetFuncCode(0) = &H23
                bSetFuncCode(1) = cmd_cntr
                For j = 0 To 5
                    bSetFuncCode(j + 2) = bSendData(j + (bMsgCntr * 6))
                Next
                rv = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSetFuncCode, 8)
                If rv = 1 Then
                    bytData = NMEArecv(False, 2)
                    rv = Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode.Tag, bSetFuncCode(1), bytData)
                    If rv = 0 Then
                    Else
                        GoTo CCP_DNLOAD_EXIT
                    End If
                Else
                    GoTo CCP_DNLOAD_EXIT
                End If
            Next
        End If
        'Handle last packet
        bSetFuncCode = Nothing
        ReDim bSetFuncCode(7)
        bSetFuncCode(0) = &H3
        bSetFuncCode(1) = cmd_cntr
        bSetFuncCode(2) = numbytes Mod 6
        For j = 0 To bSetFuncCode(2) - 1
            ' As in CCP_DIAG_SVC_DNLOAD, bMsgCntr here is one past the last full frame, or 0 if
            ' none ran, so the remainder starts at bytNumbytes*6.
            bSetFuncCode(j + 3) = bSendData(j + (bMsgCntr * 6))
        Next
        rv = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSetFuncCode, 8)
        If rv = 1 Then 'TX Success
            bytData = NMEArecv(False, 2) 'New with J1939
            rv = Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode.Tag, bSetFuncCode(1), bytData)
            If rv = 0 Then
                CCP_DNLOAD = 1 'return true
            End If
        End If
CCP_DNLOAD_EXIT:

    End Function

    ''' <summary>
    ''' Sends command &amp;H12 with Req_Function in byte 2 and, once sent, returns the raw reply
    ''' bytes; the verification result is not used, so callers must judge the reply themselves.
    ''' Returns Nothing when the transmit fails or no reply arrives.
    ''' </summary>
    Function CCP_GET_SEED(ByVal Req_Function As Byte, Optional ByVal cntr As Byte = 2) As Byte()
        Dim bSetFuncCode(7) As Byte
        Dim bytData() As Byte
        Dim ccpNothing() As Byte
        Dim rv As Integer
        CCP_GET_SEED = Nothing

        bSetFuncCode(0) = &H12
        bSetFuncCode(1) = cntr
        bSetFuncCode(2) = Req_Function

        rv = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSetFuncCode, 8)
        If rv = 1 Then 'TX Success
            bytData = NMEArecv(False, 2) 'New with J1939
            rv = Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode.Tag, bSetFuncCode(1), bytData)
            CCP_GET_SEED = bytData
        Else
            CCP_GET_SEED = ccpNothing
            Exit Function
        End If


    End Function

    ''' <summary>
    ''' Sends command &amp;H13 with the first four bytes of bKey, which must hold at least four
    ''' elements. The reply is returned whether or not it verifies; Nothing comes back when bKey is
    ''' unallocated, the transmit fails or no reply arrives.
    ''' </summary>
    Function CCP_UN_LOCK(ByVal bKey() As Byte, Optional ByVal cntr As Byte = 2) As Byte()
        Dim bSetFuncCode(7) As Byte
        Dim bytData() As Byte
        Dim ccpNothing() As Byte
        Dim rv As Integer

        CCP_UN_LOCK = Nothing

        If ArrayAllocated(bKey) = True Then
            bSetFuncCode(0) = &H13
            bSetFuncCode(1) = cntr
            bSetFuncCode(2) = bKey(0)
            bSetFuncCode(3) = bKey(1)
            bSetFuncCode(4) = bKey(2)
            bSetFuncCode(5) = bKey(3)

            rv = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSetFuncCode, 8)
            If rv = 1 Then 'TX Success
                bytData = NMEArecv(False, 2) 'New with J1939
                rv = Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode.Tag, bSetFuncCode(1), bytData)
                If rv = 0 Then
                    CCP_UN_LOCK = bytData
                    Exit Function
                End If
                CCP_UN_LOCK = bytData
            Else
                CCP_UN_LOCK = ccpNothing
                Exit Function
            End If
        Else
            CCP_UN_LOCK = ccpNothing
        End If


    End Function

    ''' <summary>
    ''' Sends command &amp;H18 with block_size in byte 2 and five bytes from bProgData in bytes 3 to
    ''' 7; an unallocated array sends zeros there, and an allocated one needs at least five
    ''' elements. Returns 1 when the reply verifies, otherwise 0.
    ''' </summary>
    Function CCP_PROGRAM(ByVal block_size As Byte, ByVal bProgData() As Byte, Optional ByVal cntr As Byte = 2) As Byte
        Dim bSendData(7) As Byte
        Dim bytData() As Byte
        Dim aTmp As Long
        Dim bTmp As Byte
        Dim rv As Integer

        CCP_PROGRAM = 0

        bSendData(0) = &H18
        bSendData(1) = cntr
        bSendData(2) = block_size
        If ArrayAllocated(bProgData) Then
            bSendData(3) = bProgData(0)
            bSendData(4) = bProgData(1)
            bSendData(5) = bProgData(2)
            bSendData(6) = bProgData(3)
            bSendData(7) = bProgData(4)
        End If

        rv = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSendData, 8)
        If rv = 1 Then 'TX Success
            bytData = NMEArecv(False, 2) 'New with J1939
            rv = Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode.Tag, bSendData(1), bytData)
            If rv = 0 Then
                bTmp = bytData(3)
                aTmp = bytData(4) * &H1000000& + bytData(5) * &H10000 + bytData(6) * &H100& + bytData(7)
                CCP_PROGRAM = 1
            End If
        End If
    End Function

    ''' <summary>
    ''' Sends command &amp;H22 with six bytes from bProgData in bytes 2 to 7, zero-filled when the
    ''' array is unallocated; an allocated array needs at least six elements. Returns 1 when the
    ''' reply verifies, otherwise 0.
    ''' </summary>
    Function CCP_PROGRAM_6(ByVal bProgData() As Byte, Optional ByVal cntr As Byte = 2) As Byte
        Dim bSendData(7) As Byte
        Dim bytData() As Byte
        Dim aTmp As Long
        Dim bTmp As Byte
        Dim rv As Integer

        CCP_PROGRAM_6 = 0

        bSendData(0) = &H22 '34 decimal
        bSendData(1) = cntr
        If ArrayAllocated(bProgData) Then
            bSendData(2) = bProgData(0)
            bSendData(3) = bProgData(1)
            bSendData(4) = bProgData(2)
            bSendData(5) = bProgData(3)
            bSendData(6) = bProgData(4)
            bSendData(7) = bProgData(5)
        End If

        rv = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSendData, 8)
        If rv = 1 Then 'TX Success
            bytData = NMEArecv(False, 2) 'New with J1939
            rv = Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode.Tag, bSendData(1), bytData)
            If rv = 0 Then
                bTmp = bytData(3)
                aTmp = bytData(4) * &H1000000& + bytData(5) * &H10000 + bytData(6) * &H100& + bytData(7)
                CCP_PROGRAM_6 = 1
            End If
        End If
    End Function

    'This functions blocks program up to 6 byte CCP PROGRAM_6 cmd
    'It assumes that the MTA has been set
    Function CCP_BLOCK_PROGRAM(ByVal block_size As Integer, ByVal bProgData() As Byte, Optional ByVal cntr As Byte = 2) As Byte
        Dim bSendData(7) As Byte
        Dim bytData() As Byte
        Dim aTmp As Long
        Dim bTmp As Byte
        Dim i As Long, j As Long
        Dim blocks As Long

        CCP_BLOCK_PROGRAM = 0

        blocks = block_size \ 6
        If blocks > 0 Then
            For j = 0 To blocks - 1
                bSendData = Nothing
                ReDim bSendData(7)
                bSendData(0) = &H22 '34 decimal
                bSendData(1) = cntr

                For i = 0 To 5
                    bSendData(i + 2) = bProgData((i + j * 6))
                Next i

                intRetVal = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSendData, 8)
                If intRetVal = 1 Then 'TX Success
                    bytData = NMEArecv(False, 2) 'New with J1939
                    intRetVal = Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode.Tag, bSendData(1), bytData)
                    If intRetVal = 0 Then 'Success - no errors
                        bTmp = bytData(3)
                        aTmp = bytData(4) * &H1000000& + bytData(5) * &H10000 + bytData(6) * &H100& + bytData(7)
                    Else
                        GoTo blk_prog6_exit
                    End If
                Else
                    GoTo blk_prog6_exit
                End If
            Next j
        End If

        'do last few bytes
        If (block_size Mod 6) <> 0 Then
            bSendData = Nothing
            ReDim bSendData(7)
            bSendData(0) = &H18
            bSendData(1) = cntr
            bSendData(2) = block_size Mod 6

            For i = 0 To bSendData(2) - 1
                ' j is one past the last full frame after the loop, or 0 when none ran, so the
                ' remainder starts right after the bytes already sent.
                bSendData(i + 3) = bProgData((i + j * 6))
            Next
            intRetVal = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSendData, 8)
            If intRetVal = 1 Then 'TX Success
                bytData = NMEArecv(False, 2) 'New with J1939
                intRetVal = Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode.Tag, bSendData(1), bytData)
                If intRetVal = 0 Then
                    bTmp = bytData(3)
                    aTmp = bytData(4) * &H1000000& + bytData(5) * &H10000 + bytData(6) * &H100& + bytData(7)
                Else
                    GoTo blk_prog6_exit
                End If
            Else
                GoTo blk_prog6_exit
            End If
        End If

        CCP_BLOCK_PROGRAM = 1

blk_prog6_exit:

    End Function

    ''' <summary>
    ''' Sends command &amp;H02 with mta_pntr and mta_ext in bytes 2 and 3 and lngAddress as four
    ''' big-endian bytes in 4 to 7; example: &amp;H401000 is sent as 00 40 10 00. lngAddress must
    ''' lie in 0 to &amp;HFFFFFFFF. Returns 1 when the reply verifies, otherwise 0.
    ''' </summary>
    Function CCP_SET_MTA(ByVal lngAddress As Long, Optional ByVal cntr As Byte = 2, Optional ByVal mta_pntr As Byte = 0, Optional ByVal mta_ext As Byte = 0) As Integer
        Dim bSendData(7) As Byte, rv As Integer
        Dim received() As Byte

        CCP_SET_MTA = 0
        'Build the set mta message
        bSendData(0) = &H2 'Set MTA Command code
        bSendData(1) = cntr
        bSendData(2) = mta_pntr
        bSendData(3) = mta_ext
        bSendData(4) = lngAddress \ &H1000000
        bSendData(5) = (lngAddress Mod &H1000000) \ &H10000
        bSendData(6) = (lngAddress Mod &H10000) \ &H100&
        bSendData(7) = lngAddress Mod &H100

        rv = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSendData, 8)
        If rv = 1 Then 'TX Success
            received = NMEArecv(False, 2)
            rv = Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode.Tag, bSendData(1), received)
            If rv = 0 Then
                CCP_SET_MTA = 1
            End If
        End If

    End Function

    ''' <summary>
    ''' Sends command &amp;H05 with the station address low byte first, like CCP_CONNECT, and writes
    ''' "TX Error" to ffrmConnect.lblResponse on a transmit failure. Returns 1 when the reply
    ''' verifies, otherwise 0.
    ''' </summary>
    Function CCP_TEST(Optional ByVal cmd_cntr As Byte = 2, Optional ByVal MSB_Address As Byte = 255, Optional ByVal LSB_Address As Byte = 255) As Integer
        Dim bSendData(7) As Byte
        Dim received() As Byte
        Dim rv As Integer

        CCP_TEST = 0

        bSendData(0) = &H5
        bSendData(1) = cmd_cntr
        bSendData(2) = LSB_Address
        bSendData(3) = MSB_Address

        rv = NMEAsend("18EF", ffrmConnect.TreeDevices.SelectedNode.Tag, g_strSource, bSendData, 8)
        If rv <> 1 Then 'TX Error
            ffrmConnect.lblResponse.Text = "TX Error"
            CCP_TEST = 0
        Else
            received = NMEArecv(False, 2) 'New with J1939
            If Not ffrmConnect.TreeDevices.SelectedNode Is Nothing Then
                rv = Verify_CCPRxMsg(ffrmConnect.TreeDevices.SelectedNode.Tag, bSendData(1), received)
            End If
            ' If the node selection vanished after sending, rv keeps the transmit result 1 and the
            ' result stays 0.
            If rv = 0 Then
                CCP_TEST = 1 'return true
            Else

            End If
        End If
    End Function

    ''' <summary>
    ''' Same exchange as CCP_TEST, but addressed to the given node's Tag instead of the tree
    ''' selection, so a node can be probed without selecting it.
    ''' </summary>
    Function CCP_TEST2(ByVal node As TreeNode, Optional ByVal cmd_cntr As Byte = 2, Optional ByVal MSB_Address As Byte = 255, Optional ByVal LSB_Address As Byte = 255) As Integer
        Dim bSendData(7) As Byte
        Dim received() As Byte
        Dim rv As Integer

        CCP_TEST2 = 0

        bSendData(0) = &H5
        bSendData(1) = cmd_cntr
        bSendData(2) = LSB_Address
        bSendData(3) = MSB_Address

        rv = NMEAsend("18EF", node.Tag, g_strSource, bSendData, 8)
        If rv <> 1 Then 'TX Error
            ffrmConnect.lblResponse.Text = "TX Error"
            CCP_TEST2 = 0
        Else
            received = NMEArecv(False, 2) 'New with J1939
            If Not node Is Nothing Then
                rv = Verify_CCPRxMsg(node.Tag, bSendData(1), received)
            End If
            If rv = 0 Then
                CCP_TEST2 = 1 'return true
            Else

            End If
        End If
    End Function
    ''' <summary>
    ''' Returns True only for an array with at least one element; Nothing gives False, and a
    ''' zero-length array fails the LBound &lt;= UBound test (0 against -1).
    ''' </summary>
    Private Function ArrayAllocated(ByVal Arr As Object) As Boolean
        'Determine if the passed array is allocated
        On Error Resume Next

        'uninitialized variant (not an array)
        If Arr Is Nothing Then
            Return False
        End If

        'a valid array has a positive number
        'of dimensions. This test will cause an
        'error if the array is NOT initialized:
        Return IsArray(Arr) And Not IsError(LBound(Arr)) And LBound(Arr) <= UBound(Arr)
    End Function
    ''' <summary>
    ''' Raised by NMEArecv on timeout, right after BufferMT, with the receive status.
    ''' </summary>
    Public Event CanError(ByVal status As Integer)
    ''' <summary>
    ''' Raised by NMEArecv when the wait ends with nothing queued.
    ''' </summary>
    Public Event BufferMT()

    ''' <summary>
    ''' Takes its debug ID from GetNextClassDebugID when the instance is created.
    ''' </summary>
    Sub New()
        mlClassDebugID = GetNextClassDebugID()
    End Sub

End Class
