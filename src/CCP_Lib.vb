''' <summary>
''' Holds the CCP command codes and reply status codes, checks a device reply, and grants resource
''' access by seed. Verify_CCPRxMsg reads the status byte at Data(1) and the command counter at
''' Data(2), and writes a message to the connect form's response label. It sets the global g_failure
''' to the value it returns. Unlock_Device calls the comm object's CCP_GET_SEED and then relies on
''' g_failure having been set by that call rather than checking the reply itself.
''' </summary>
Module CCP_Lib

    Public Const CONNECT = 1
    Public Const GET_CCP_VERSION = 27
    Public Const EXCHANGE_ID = 23
    Public Const Get_Seed = 18
    Public Const UN_LOCK = 19
    Public Const SET_MTA = 2
    Public Const test = 5
    Public Const DIAG_SERVICE = 32
    Public Const ACTION_SERVICE = 33
    Public Const UPLOAD = 4
    Public Const DNLOAD = 3
    Public Const DNLOAD_6 As Long = 35
    Public Const DISCONNECT = 7
    Public Const CLEAR_MEMORY = 16
    Public Const BUILD_CHKSUM = 14
    Public Const PROGRAM = 24
    Public Const PROGRAM_6 = 34
    Public Const SELECT_TABLE As Long = &H0
    Public Const BACKUP_TABLE As Long = &H1
    Public Const BACKUP_ALL_TABLE As Long = &H2
    ''' <summary>
    ''' These are resource mask bits and can be combined with Or, so CAL Or DAQ = 3 selects both
    ''' resources for Unlock_Device.
    ''' </summary>
    Public Const CAL = &H1
    Public Const DAQ = &H2
    Public Const PGM = &H40

    ''' <summary>
    ''' A reply with this status byte and a matching counter is the only case in which
    ''' Verify_CCPRxMsg returns 0.
    ''' </summary>
    Public Const ACK = &H0    'Syntax = &H0
    ' Error Codes
    Public Const DAQ_OVERLOAD = &H1
    Public Const CMD_PROC_BUSY = &H10
    Public Const DAQ_PROC_BUSY = &H11
    Public Const TIMEOUT = &H12
    Public Const KEY_REQUEST = &H18
    Public Const SESS_STATUS_REQ = &H19
    Public Const COLD_START_REQ = &H20
    Public Const CAL_DATA_INIT_REQ = &H21
    Public Const DAQ_LIST_INIT_REQ = &H22
    Public Const CODE_UPDTE_REQ = &H23
    Public Const UNKNOWN_CMD = &H30
    Public Const CMD_SYNTAX = &H31
    Public Const PARAM_RANGE = &H32
    Public Const ACCESS_DENIED = &H33
    Public Const OVERLOAD = &H34
    Public Const ACCESS_LOCKED = &H35
    Public Const RES_UNAVAILABLE = &H36

    ' Verify Response
    Public Function Verify_CCPRxMsg(ByVal Address As String, ByVal CmdCntr As Byte, ByVal Data() As Byte) As Integer
        'Receive Complete Message
        'Verify Receive Message
        '  Response OK  - Syntax = 0 and Cmd ctr
        '  Set frmcon Msg and return Nonzero syntax value on error

        Dim Results As Integer
        ' &HFF is kept as the result when there is no reply, or when the counter or status does
        ' not match in the next test.
        Results = &HFF
        g_failure = 0
        ' The flag is tested first, so when it is True the Data array is never indexed and may be
        ' empty.
        If g_blnRxBufferMT = True Then
            ffrmConnect.lblResponse.Text = "No response from address " & Address & " to command"
        ElseIf Data(2) <> CmdCntr Or Data(1) <> 0 Then
            ffrmConnect.lblResponse.Text = "No response from address " & Address & " to command"
        ElseIf Data(2) <> CmdCntr Then
            frmConnect.lblResponse.Text = "Command counter incorrect value returned from " & Address & " to command"
            Results = &HFE
            g_failure = 0
        ElseIf Data(1) <> 0 Then
            Results = Data(1)
            g_failure = 0
            Select Case Data(1)
                Case ACK
                    ffrmConnect.lblResponse.Text = "Command counter incorrect value returned from " & Address & " to command"
                Case DAQ_OVERLOAD
                    ffrmConnect.lblResponse.Text = "DAQ processor overload response from Address " & Address & " to command"

                Case CMD_PROC_BUSY
                    ffrmConnect.lblResponse.Text = "Command processor busy response from Address " & Address & " to command"
                Case DAQ_PROC_BUSY
                    ffrmConnect.lblResponse.Text = "DAQ processor busy response from Address " & Address & " to command"
                Case TIMEOUT
                    ffrmConnect.lblResponse.Text = "Internal timeout response from Address " & Address & " to command"
                Case KEY_REQUEST
                    ffrmConnect.lblResponse.Text = "Key request from Address " & Address & " to command"
                Case SESS_STATUS_REQ
                    ffrmConnect.lblResponse.Text = "Session status request from Address " & Address & " to command"
                Case COLD_START_REQ
                    ffrmConnect.lblResponse.Text = "Cold start request from Address " & Address & " to command"
                Case CAL_DATA_INIT_REQ
                    ffrmConnect.lblResponse.Text = "Cal data init request from Address " & Address & " to command"
                Case DAQ_LIST_INIT_REQ
                    ffrmConnect.lblResponse.Text = "DAQ list init request from Address " & Address & " to command"
                Case CODE_UPDTE_REQ
                    ffrmConnect.lblResponse.Text = "Code update request from Address " & Address & " to command"
                Case UNKNOWN_CMD
                    ffrmConnect.lblResponse.Text = "Unknown command response from Address " & Address & " to command"
                Case CMD_SYNTAX
                    ffrmConnect.lblResponse.Text = "Command syntax response from Address " & Address & " to command"
                Case PARAM_RANGE
                    ffrmConnect.lblResponse.Text = "Parameters out of range response from Address " & Address & " to command"
                Case ACCESS_DENIED
                    ffrmConnect.lblResponse.Text = "Access denied response from Address " & Address & " to command"
                Case OVERLOAD
                    ffrmConnect.lblResponse.Text = "Overload response from Address " & Address & " to command"
                Case ACCESS_LOCKED
                    frmConnect.lblResponse.Text = "Access locked response from Address " & Address & " to command"
                Case RES_UNAVAILABLE
                    ffrmConnect.lblResponse.Text = "Resource/function not available response from Address " & Address & " to command"

                Case Else
                    frmConnect.lblResponse.Text = "Unhandled response from Address " & Address & " to command"

            End Select
        Else
            ' This branch is reached only when the counter matches and the status is zero; Results
            ' becomes 0.
            ffrmConnect.lblResponse.Text = "ACK reply address: " & Address
            Results = 0
            g_failure = 1
        End If

        ' g_failure ends up equal to the returned value. This lets callers that receive only the
        ' reply bytes, such as Unlock_Device after CCP_GET_SEED, test the outcome.
        g_failure = Results
        ' Only a nonzero result pauses with Delay(1) and then clears pending messages; a success
        ' returns at once.
        Select Case Results
            Case 0
            Case Else
                Delay(1)
                Clear_Messages()
        End Select
        Verify_CCPRxMsg = Results

    End Function

    ''' <summary>
    ''' Seed/key access of the selected device to the resources in mask (CAL 1, DAQ 2, PGM &amp;H40).
    ''' Byte 3 of the GET_SEED reply is the protection status: 0 means the resource is free, so
    ''' access is granted without UN_LOCK. Otherwise a key would be needed, computed from the seed
    ''' (blnKey_Reqd True) or received from the device (False); no key algorithm is held here, so
    ''' access is refused.
    ''' </summary>
    Public Function Unlock_Device(ByVal mask As Byte) As Boolean
        Dim bytSeed() As Byte

        bytSeed = ffrmConnect.oComm.CCP_GET_SEED(mask, 2)
        ' CCP_GET_SEED returns the reply unchecked; g_failure holds its verification result.
        If Not IsArrayAllocated(bytSeed) OrElse g_failure <> 0 Then Return False
        ' The reply must hold at least four bytes for index 3 to be read; any nonzero protection
        ' status returns False.
        Unlock_Device = (bytSeed(3) = 0)
    End Function

    ''' <summary>
    ''' The same access for a control head.
    ''' </summary>
    Public Function Unlock_CH(ByVal mask As Byte) As Boolean
        ' Delegates unchanged, so the same mask bits and GET_SEED checks apply.
        Unlock_CH = Unlock_Device(mask)
    End Function

End Module
