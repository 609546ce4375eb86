Option Strict Off
Option Explicit On

Imports System.IO

Module modCode

    Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Integer) As Integer

    Public Declare Function ReleaseCapture Lib "user32" () As Long
    Public Declare Function GetCapture Lib "user32" () As Long

    Public g_lngInitTxHdl As Long
    Public g_lngInitRxHdl As Long
    Public g_intRxStatus As Integer
    Public g_lngCanId As Long
    Public g_intBoardHdl As Integer
    Public g_strSource As String


    Public g_bDestination As Byte    ' destination device for CCP polling
    Public g_blnBootloader As Boolean ' flag to indicate that CCP server functions are being used to update a device memory
    Public g_blnRxBufferMT As Boolean ' flag to indicate whether the Rx buffer for interrupt is ready for data to be written to it
    ''' <summary>
    ''' Array bounds are upper bounds, so g_msg holds 9 bytes (0–8) and g_SendData holds 256.
    ''' </summary>
    Public g_msg(8) As Byte 'CAN message block
    Public g_SendData(255) As Byte ' block of bytes in data field of CAN msg
    Public g_failure As Integer
    Public active As Boolean  'logic flag: program running in active mode?
    Public blnPriorConnect As Boolean
    Public FaultCode() As String
    Public blnScannerPresent As Boolean
    Public blnUseScanner As Boolean
    Public blnIgnoreScanPresent As Boolean
    Public blnAllData As Boolean
    Public blnLargeMem As Boolean
    Public g_strDevicePN As String  'Storage location for the part number of the vehicle being diag-ed
    Public strEmmType As String 'storage for the variant of the EMM used
    Public g_strBootVer As String 'storage for the version of the current bootloader
    Public blnSplTest As Boolean
    Public blnNBOE As Boolean   'Flag to indicate that EMM configuration is NBOE


    'seed key direction
    Public blnKey_Reqd As Boolean 'True = key to be calculated and send; false = key to be received

    Public Const IDX As String = "I"    'Flag for device type
    Public Const DRT As String = "D"    'Flag for device type
    Public Const XDRT As String = "XD"  'flag for device type with EMM serial number


    Public g_strDeviceType As String    'flag whether connected to IDX, IDR, DRT
    Public Const cSnowEtec As String = "Com Snow ETEC"  'DRT device
    Public Const SnowEtec As String = "Snow ETEC"      'IDX device
    Public Const cIEtec As String = "Com I ETEC"      'DRT device
    Public Const IEtec As String = "I ETEC"          'IDX device
    Public Const VEtec As String = "V ETEC"          'IDX device
    Public Const AtvEtec As String = "ATV ETEC"      'IDX device
    Public Const Hawk As String = "Hawk"            'IDX device
    Public Const Gateway1 As String = "Gateway1"    'IDX device
    Public Const bigcI As String = "2008 Com I ETEC"  'DRT device
    Public Const bigV As String = "2008 V ETEC"       'DRT device
    Public Const Geagle As String = "Golden Eagle"  'DRT device
    Public Const TBird As String = "Thunderbird" 'IDX/IDR device
    Public Const VPP As String = "Variable Pitch Prop" 'DRT/XDRT device
    Public Const SSRGE As String = "SSR Golden Eagle" 'XDRT device
    Public Const SSRBAT As String = "SSR Bat"   'XDRT device
    Public Const SSR As String = "generic SSR"  'generic XDRT device

    Public Const SN_low As Integer = 100000000
    Public Const SN_span As Integer = 10000

    Public Const TRIM_HI As Integer = 12000
    Public Const TRIM_LO As Integer = 1000

    Public EMMsn As String

    Public intOrigOffset As Integer
    ''' <summary>
    ''' Eight entries, 0–7.
    ''' </summary>
    Public origDcoeff(7) As String

    Public Const VER_PLATFORM_WIN32s As Integer = 0
    Public Const VER_PLATFORM_WIN32_WINDOWS As Integer = 1
    Public Const VER_PLATFORM_WIN32_NT As Integer = 2

    Public Const HKEY_CLASSES_ROOT As Integer = &H80000000
    Public Const HKEY_CURRENT_USER As Integer = &H80000001
    Public Const HKEY_LOCAL_MACHINE As Integer = &H80000002
    Public Const HKEY_USERS As Integer = &H80000003

    Public Const SYNCHRONIZE As Integer = &H100000

    Public Const STANDARD_RIGHTS_READ As Integer = &H20000
    Public Const STANDARD_RIGHTS_WRITE As Integer = &H20000
    Public Const STANDARD_RIGHTS_EXECUTE As Integer = &H20000
    Public Const STANDARD_RIGHTS_REQUIRED As Integer = &HF0000
    Public Const STANDARD_RIGHTS_ALL As Integer = &H1F0000

    Public Const KEY_QUERY_VALUE As Integer = &H1
    Public Const KEY_SET_VALUE As Integer = &H2
    Public Const KEY_CREATE_SUB_KEY As Integer = &H4
    Public Const KEY_ENUMERATE_SUB_KEYS As Integer = &H8
    Public Const KEY_NOTIFY As Integer = &H10
    Public Const KEY_CREATE_LINK As Integer = &H20
    ''' <summary>
    ''' &amp;H20000 Or 1 Or 8 Or &amp;H10 = &amp;H20019. SYNCHRONIZE is not among those bits, so
    ''' masking it leaves &amp;H20019.
    ''' </summary>
    Public Const KEY_READ As Integer = ((STANDARD_RIGHTS_READ Or KEY_QUERY_VALUE Or KEY_ENUMERATE_SUB_KEYS Or KEY_NOTIFY) And (Not SYNCHRONIZE))
    Public Const KEY_ALL_ACCESS As Integer = &H2003F

    Public Const REG_SZ As Integer = (1)
    Public Const REG_EXPAND_SZ As Integer = (2)
    Public Const REG_BINARY As Integer = (3)
    Public Const REG_DWORD As Integer = (4)
    Public Const REG_MULTI_SZ As Integer = (7)

    Public Const ERROR_MORE_DATA As Integer = 234
    Public Const ERROR_SUCCESS As Long = 0

    Public Structure OSVERSIONINFO
        Public dwOSVersionInfoSize As Long
        Public dwMajorVersion As Long
        Public dwMinorVersion As Long
        Public dwBuildNumber As Long
        Public PlatformID As Long
        Public szCSDVersion As String
    End Structure


    Private Declare Function InternetGetConnectedState Lib "wininet" (ByRef dwflags As Long, ByVal dwReserved As Long) As Long


    Public Declare Function RegOpenKeyEx Lib "advapi32.dll" Alias "RegOpenKeyExA" (ByVal hKey As IntPtr, ByVal lpSubKey As String, ByVal ulOptions As Integer, ByVal samDesired As Integer, ByRef phkResult As Integer) As Integer
    Public Declare Function RegCloseKey Lib "advapi32.dll" (ByVal hKey As Long) As Long

    Public Declare Function RegQueryValueEx Lib "advapi32.dll" Alias "RegQueryValueExA" (ByVal hKey As IntPtr, ByVal lpValueName As String, ByVal lpReserved As Integer, ByRef lpType As Integer, ByRef lpData() As Byte, ByRef lpcbData As Integer) As Integer
    Public Declare Function RegEnumValue Lib "advapi32.dll" Alias "RegEnumValueA" (ByVal hKey As Long, ByVal dwIndex As Long, ByVal lpValueName As String, ByVal lpcbValueName As Long, ByVal lpReserved As Long, ByVal lpType As Long, ByVal lpData As Object, ByVal lpcbData As Long) As Long

    Public Function base26(ByVal strData As String) As String
        'changes between modern "A-B" style serial numbers and mainframe 100 style serial numbers
        'input can be A-B or 100, return is opposite

        If strData Like "[0-9]" Or strData Like "[0-9][0-9]" Then 'convert 100 to A-B
            base26 = strData
        ElseIf strData = "" Then
            ' The number 100 is converted to the string "100" because Option Strict is off.
            base26 = 100    'for generic parts without serial number
        ElseIf strData Like "[A-Z][A-Z]" Then 'convert A-B to 100
            Dim strTemp As String
            strTemp = strData
            ' Letters count from A = 1, and 100 is added. For example, "AB" gives (1 × 26) + 2 +
            ' 100 = 128, and a single "C" gives 103.
            strData = ((Asc(Left(strData, 1)) - 64) * 26) + (Asc(Right(strData, 1)) - 64) + (100)
            base26 = strData
        ElseIf strData Like "[A-Z]" Then
            strData = (Asc(strData) - 64) + (100)
            base26 = strData
        End If
    End Function

    Public Function Bin(ByVal value As Long, Optional ByVal digits As Long = -1) As String
        Dim res As String, bit As Integer
        Dim digitsused As Integer
        res = New String("0", 32)
        Do
            If value And Power2(bit) Then
                ' Bit 0 goes in character 32, the rightmost, and bit 31 in character 1.
                Mid(res, 32 - bit, 1) = "1"
                value = value Xor Power2(bit)
            End If
            bit = bit + 1
        Loop Until value = 0
        ' bit ends one past the highest set bit, so Mid from 33 - bit keeps only significant
        ' digits. For value 5, bits 0 and 2 are cleared, bit ends at 3, and Mid(res, 30) gives
        ' "101". Value 0 still runs the loop once and gives "0".
        digitsused = 33 - bit
        If digits < 0 Then
            Bin = Mid(res, digitsused)
        Else
            ' A fixed width keeps leading zeros. For example, Bin(5, 8) gives "00000101".
            Bin = Right(res, digits)
        End If
    End Function

    Public Function BinToDec(ByVal value As String) As Long
        Dim bit As Integer, i As Integer
        Dim res As Long

        'Ensure that value is a binary string.
        For i = Len(value) To 1 Step -1
            Select Case Asc(Mid(value, i, 1))
                Case 48
                    '0
                Case 49
                    '1
                    res = res Or Power2(bit)
                Case Else
                    Err.Raise(5)
            End Select
            bit = bit + 1
        Next i

        BinToDec = res

    End Function

    Public Function Byte2(ByVal msb As Byte, ByVal lsb As Byte, Optional ByVal Signed As Boolean = False) As Long
        'Converts two bytes to a Long value

        If Not Signed Then
            ' Unsigned result, 0–65535.
            Byte2 = CLng(msb) * 256 + CLng(lsb)
        Else
            ' In signed mode an msb of 128 or more means negative, by two's complement. For
            ' example, (&HFF, &HFE) gives 65534 - 65536 = -2.
            If msb < 128 Then
                Byte2 = CLng(msb) * 256 + CLng(lsb)
            Else
                Byte2 = CLng(msb) * 256 + CLng(lsb) - 65536
            End If
        End If
    End Function

    Public Function Byte3(ByVal msb As Byte, ByVal b2 As Byte, ByVal lsb As Byte) As Long
        ' For example, (1, 2, 3) gives 65536 + 512 + 3 = 66051.
        Byte3 = msb * 65536 + CLng(b2) * 256 + lsb
    End Function

    Public Function Byte4(ByVal msb As Byte, ByVal b2 As Byte, ByVal b3 As Byte, ByVal lsb As Byte) As Long
        'Converts four bytes to a Long
        Byte4 = CLng(msb) * 16777216 + b2 * 65536 + CLng(b3) * 256 + lsb
    End Function

    Public Function Byte4_FP(ByVal MSB As Byte, ByVal b2 As Byte, ByVal b3 As Byte, ByVal LSB As Byte) As Double
        'Converts four bytes to a floating point value
        Byte4_FP = CDbl(MSB) * 16777216 + b2 * 65536 + CLng(b3) * 256 + LSB
    End Function

    Public Function CheckNumeric(ByVal Text As String, ByVal DecValue As Boolean, ByVal PosNeg As Boolean) As Boolean
        ' Checks a given text string to make sure that it only contains numeric
        ' characters. This is used for validating data that has just been input
        ' into a text control.

        'Text        string to validate
        'DecValue    flag to allow decimal characters
        'PosNeg      flag to allow for + or - characters

        'Function returns TRUE if validation passes, FALSE if validation fails

        Dim TextNum As String
        Dim i As Integer
        Dim decfound As Boolean

        CheckNumeric = False

        TextNum = Text

        ' Empty text returns False. A lone "-", "+" or "." passes, because only the characters are
        ' checked, not that a digit is present.
        If TextNum = vbNullString Then

        Else
            ' Check that the textstring is not empty

            For i = 1 To Len(TextNum)

                Select Case Mid(TextNum, i, 1)
                    Case "0" To "9"
                        '0 to 9 are always OK
                    Case "-", "+"
                        'maybe + or -
                        If PosNeg = True Then
                            ' A sign is accepted only as the first character, never after digits
                            ' or a point.
                            If i > 1 Then
                                Exit Function 'misplaced -/+ is bad
                            Else
                                'this is good place for -/+
                            End If
                        Else
                            Exit Function 'cannot accept -/+ if PosNeg is false
                        End If
                    Case "."
                        'maybe a decimal point
                        If DecValue = False Then
                            'Function was called with DecValue false:
                            'decimals are not allowed
                            Exit Function 'cannot allow decimal point
                        End If

                        'If it's being called again having already been
                        'called with DecValue TRUE, then don't have
                        'multiple decimal points
                        If InStr(Text, ".") < i Then
                            Exit Function 'don't allow another decimal point
                        End If
                    Case Else
                        Exit Function 'invalid character
                End Select
            Next i

            'Set function return value to TRUE as code hasn't exited yet so
            'is valid result
            CheckNumeric = True

        End If

    End Function

    Public Function CheckRegistryKey(ByVal hKey As Long, ByVal KeyName As String) As Boolean
        'Description: Checks whether a key exists in the Windows registry

        Dim lRtnCode As Long
        Dim lKeyHandle As Long

        CheckRegistryKey = False
        lRtnCode = RegOpenKeyEx(hKey, KeyName, 0, KEY_READ, lKeyHandle)
        ' The handle is closed only when the open succeeded. A failed open leaves nothing to
        ' close.
        If (lRtnCode = ERROR_SUCCESS) Then
            CheckRegistryKey = True
            RegCloseKey(lKeyHandle)
        End If
    End Function

    Public Sub Clear_Messages()
        ffrmConnect.lblRequest.Text = vbNullString
        ffrmConnect.lblResponse.Text = vbNullString
    End Sub

    Public Sub Post_Messages(ByVal Req As String, ByVal Resp As String, Optional ByVal time As Single = 0)
        'posts the given request and response text to lblRequest and lblResponse labels in ffrmConnect
        'pauses for a duration of "time" before allowing a new message

        Select Case Req
            ' An empty string clears the label, "*" leaves it unchanged, and any other text
            ' replaces it. Resp below follows the same rule.
            Case ""
                ffrmConnect.lblRequest.Text = vbNullString  'clear the box
            Case "*"
                'don't change anything in the box
            Case Else
                ffrmConnect.lblRequest.Text = Req
        End Select

        Select Case Resp
            Case ""
                ffrmConnect.lblResponse.Text = vbNullString  'clear the box
            Case "*"
                'don't change anything in the box
            Case Else
                ffrmConnect.lblResponse.Text = Resp
        End Select

        ' DoEvents lets the labels repaint before Delay starts. Delay takes seconds.
        If time <> 0 Then 'only want a time if time<>, otherwise just posting message and continuing.
            Application.DoEvents()
            Delay(time)
        End If

    End Sub

    Public Function Dec2Any(ByVal number As Long, ByVal base As Integer) As String
        '   Dec2Any(number, bas) - Return a string of a number in Decimal ' / 'base', 2 <= 'base' <= 36

        '   This function allows creation of a string of a number in a different
        '   base from decimal.

        '         number       - A Long variable to be expressed as a string in
        '                        another base

        '         base         - An Integer variable that specifies the base

        Dim v As Long ' Work area

        Dim s As String   ' Work area

        Dim ret As String   ' Returned value

        If base < 2 Or base > 36 Then

            '   Specified 'base' is out of range

            Err.Raise(5)
        End If

        ' Digits come from the first base characters of the table. Base 16 uses 0–9 and A–F, so
        ' Dec2Any(255, 16) gives "FF".
        s = Left("0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", base)

        Do While number <> 0

            ' A negative number gives a negative remainder, which Mid cannot take as a start
            ' position, so number must be zero or more.
            v = number Mod base

            number = number \ base

            ret = Mid(s, v + 1, 1) & ret

        Loop

        ' Zero never enters the loop and returns "0".
        If ret = "" Then ret = 0

        Dec2Any = ret

    End Function

    Public Sub Delay(ByVal sngTime As Single)
        'this routine is exactly the same as the one in HelpString.dll
        'the problem with HelpString.dll is that every time it is changed
        'the license is automatically re-issued and the value matching the
        'EMM number is changed, so that the license no longer matches.

        Dim sngStart As Single  'define the timer start variable

        ' This loop is a busy wait that pumps messages, so clicks and other UI events run during
        ' the delay. A time of 0 or less returns after one pass.
        sngStart = Timer() 'set the timer variable to the current system time

        'test whether the current time minus the start time is less than the required delay.
        Do
            Application.DoEvents()
            If Timer() < sngStart Then sngStart = sngStart - 86400
        Loop Until Timer() - sngStart >= sngTime
    End Sub

    Public Function EMM_Brd_Rev() As String

        Dim bytResp() As Byte                  'storage for response bytes
        Dim strBoard As String
        Dim i As Integer
        Dim intHyphen As Integer

        bytResp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(7, 16, 0, 0, 2, 0, False)
        If IsArrayAllocated(bytResp) = False Then
            EMM_Brd_Rev = 0
            Exit Function
        End If

        ' The reply must hold 16 bytes unless a 0 or 255 ends the text sooner. 0 and 255 both end
        ' the text.
        For i = 0 To 15
            If bytResp(i) = 0 Or bytResp(i) = 255 Then Exit For
            strBoard &= UCase(Chr(bytResp(i)))
        Next

        intHyphen = InStr(strBoard, "-")
        ' With no reply or no hyphen, 0 is returned and converted to "0". Otherwise the text after
        ' the first hyphen goes to base26. For example, "X-AB" gives "128" and "X-3" gives "3".
        If intHyphen = 0 Then
            EMM_Brd_Rev = 0
        Else
            strBoard = Right(strBoard, Len(strBoard) - intHyphen)
            EMM_Brd_Rev = base26(strBoard)
        End If

        Exit Function
    End Function

    Public Function FileExists(ByVal filename As String) As Boolean
        'Same as def function

        Return File.Exists(filename)
    End Function

    Public Function GetCommandLine(Optional ByVal MaxArgs As Object = 5) As Object
        'Returns an array containing the application's command-line arguments.
        Dim intCount As Integer             'Loop control variable.
        Dim lngLen As Long              'Length of the command-line.
        Dim intNumArgs As Integer           'Number of arguments.
        Dim blnInArg As Boolean             'Flag to indicate when end of argument is reached.
        Dim strCmdLine As String            'The command line.
        Dim strChar As String           'Current character being examined.
        Dim strArg As String            'String to hold current argument.
        Dim varArgs() As Object             'Array variable to return.
        Dim i As Integer

        ReDim varArgs(CInt(MaxArgs))
        intNumArgs = 0
        blnInArg = False
        strCmdLine = Command()
        lngLen = Len(strCmdLine)

        ' Arguments are split on spaces and tabs only. Quotes are not handled, so a quoted path
        ' containing spaces becomes several arguments.
        For i = 1 To lngLen   'Walk through command-line.
            strChar = Mid(strCmdLine, i, 1)
            If strChar = " " Or strChar = vbTab Then 'Check for space or tab
                blnInArg = False    'It's a space, so we're not in an argument any more.
            Else  'If we're not in argument, 
                If blnInArg = False Then
                    ' Argument numbering starts at 1, and element 0 is left empty. Once MaxArgs
                    ' arguments are collected, the start of another ends the scan.
                    If intNumArgs = MaxArgs Then Exit For ' we've reached a new argument. If we're at the max
                    intNumArgs = intNumArgs + 1    'already, exit the loop.
                    'Otherwise, bump arg counter and set flag.
                    blnInArg = True
                End If
                'Add character to current argument
                varArgs(intNumArgs) = varArgs(intNumArgs) & strChar
            End If
        Next
        'Resize array just enough to hold arguments.
        ReDim Preserve varArgs(intNumArgs)
        'Return Array in Function name.
        GetCommandLine = varArgs
    End Function

    Public Function GetRegistryValue(ByVal hKey As Long, ByVal KeyName As String, ByVal ValueName As String, Optional ByVal DefaultValue As Object = Nothing) As Object
        Dim intRetVal As Integer
        Dim hVLKey As Long
        Dim lngType As Long
        Dim bytVLValue() As Byte
        Dim strVLValue As String
        Dim lngDataLen As Long
        Dim lngVLValue As Long
        Dim lngRetVal As Long

        ' Under late binding, a default of 0 or "" also compares equal to Nothing, so each gives
        ' back "".
        GetRegistryValue = IIf(DefaultValue = Nothing, "", DefaultValue)

        intRetVal = RegOpenKeyEx(hKey, KeyName, 0, KEY_READ, hVLKey)

        If intRetVal <> 0 Then Exit Function

        ' The first query uses 1024 bytes. On ERROR_MORE_DATA, lngDataLen holds the size required,
        ' and the second query uses exactly that.
        lngDataLen = 1024
        ReDim bytVLValue(lngDataLen - 1)
        lngRetVal = RegQueryValueEx(hVLKey, ValueName, 0, lngType, bytVLValue, lngDataLen) 'First, try reading using a large buffer

        If lngRetVal = ERROR_MORE_DATA Then
            ReDim bytVLValue(lngDataLen - 1) 'Then read again with required length
            lngRetVal = RegQueryValueEx(hVLKey, ValueName, 0, lngType, bytVLValue, lngDataLen)
        End If

        If lngRetVal <> ERROR_SUCCESS Then
            RegCloseKey(hVLKey)
            Exit Function
        End If

        Select Case lngType
            Case REG_DWORD
                lngVLValue = BitConverter.ToUInt32(bytVLValue, 0)
                GetRegistryValue = lngVLValue
            Case REG_SZ, REG_EXPAND_SZ
                ' Registry string data ends in a null. Dropping one byte removes it, and
                ' REG_MULTI_SZ drops two for its double terminator.
                strVLValue = System.Text.Encoding.Default.GetString(bytVLValue, 0, CInt(lngDataLen - 1)) 'Omit trailing null character.
                GetRegistryValue = strVLValue
            Case REG_BINARY
                ' The buffer is trimmed to the byte count the query reported. For example, 1024
                ' bytes shrink to 16 for a 16-byte value.
                If lngDataLen <> UBound(bytVLValue) + 1 Then 'This should never happen.
                    ReDim Preserve bytVLValue(lngDataLen - 1) 'Pad with a null character.
                End If
                GetRegistryValue = bytVLValue
            Case REG_MULTI_SZ
                'Remove obvious double null at end of value data returned.
                strVLValue = System.Text.Encoding.Default.GetString(bytVLValue, 0, CInt(lngDataLen - 2))
                GetRegistryValue = strVLValue
            Case Else
                ' The key is closed before raising, because the RegCloseKey after End Select is
                ' skipped by the error.
                RegCloseKey(hVLKey)
                Err.Raise(1001, , "Unsupported value type - " & lngType)
        End Select

        RegCloseKey(hVLKey)

    End Function

    Public Function InitActionCode(ByVal intActionCode As Integer, Optional ByVal checkAvail As Boolean = False, Optional ByVal Verify As Boolean = True, Optional ByVal Bar As Boolean = False) As Byte
        'Send the specified action code to the EMM
        'Checking can be forced by setting Verify = True
        'added arguments for progress bar and status updates.
        'rewrite to Dispatch, returning condition variables .NET

        'Returns:
        ' 0             - comm subsystem failed to send message
        ' 1             - Validation passed.  Requested configuration not identical to current configuration
        ' 2             - EMM responded but did not validate properly (ie not a valid configuration)
        ' 3             - Program excecuting action code already
        ' 4             - EMM is protected by password or kearn key protection (not used)

        'Set up variables
        Dim objRetVal As Object                'used to hold return value from called function
        Dim bytResp() As Byte                  'storage for response bytes

        ' Only when checkAvail is set does a busy EMM block the send, with return 3. Otherwise the
        ' action code goes out regardless of state.
        If checkAvail = True Then
            If Ready() = False Then
                InitActionCode = 3
                GoTo InitActionCode_Fail
            End If
        End If

        If Bar Then ffrmMain.ToolStripProgressBar1.Value = 0

        bytResp = ffrmConnect.oComm.CCP_ACTION_SERVICE(intActionCode, 2, 0, 0, 0, 0)

        If IsArrayAllocated(bytResp) = False Then
            ' Failed to send a message
            InitActionCode = 0

        Else


            InitActionCode = 1  'Prepare to return success code

            If Bar Then
                ffrmMain.sbStatusBar.Items(0).Text = "Write EEPROM"
                ffrmMain.ToolStripProgressBar1.Value = 50
            End If


            If Verify Then
                ' The EMM is given 0.1 s before Ready polls it, and Ready then waits up to 3 s
                ' more. Total worst case is about 3.1 s, plus 0.5 s when Bar is set.
                Delay(0.1)  'Need time for the EMM to erase the EEPROM (note: may be faster on SSR...)

                'now test to see if EMM has responded
                If Ready() = False Then
                    'Failed to get positive acknowledgement
                    InitActionCode = 2
                    GoTo InitActionCode_Fail
                End If
            End If

            If Bar Then
                ffrmMain.ToolStripProgressBar1.Value = 100
                Delay(0.5)
                ffrmMain.sbStatusBar.Items(0).Text = "Status"
                ffrmMain.ToolStripProgressBar1.Value = 0
            End If

            ' g_failure is 1 on success and equals the return code on failure. The two always
            ' agree on exit.
            g_failure = 1
            Exit Function

        End If

' Reached by GoTo for codes 2 and 3, and by falling out of the If for code 0. Success has already
' exited above. The status bar and progress bar are reset here even when Bar is False.
InitActionCode_Fail:
        ffrmMain.sbStatusBar.Items(0).Text = "Status"
        ffrmMain.ToolStripProgressBar1.Value = 0

        'translate failure codes to dispatch codes and display error messages
        g_failure = InitActionCode

        Select Case InitActionCode
            Case 0  'comm failure
                TimedMsgBox.MsgBoxEx("Comm failure during Read/Write process.", 2, MsgBoxStyle.Critical, "InitActionCode")
            Case 2  'Failed Verify, read/write error
                TimedMsgBox.MsgBoxEx("No acknowledgement from EMM to EEPROM memory write!", 2, MsgBoxStyle.Critical, "InitActionCode")
            Case 3 'action code executing
                TimedMsgBox.MsgBoxEx("An Action Code is currently executing.", 2, MsgBoxStyle.Information, "InitActionCode")
        End Select

    End Function

    Public Function IsArrayAllocated(ByVal Arr As Object) As Boolean
        On Error Resume Next
        If Arr Is Nothing Then Return False
        ' An empty array has UBound -1 and counts as unallocated. Any error in the bound checks is
        ' skipped, leaving the result False.
        IsArrayAllocated = _
            IsArray(Arr) And Not IsError(LBound(Arr, 1)) And LBound(Arr, 1) <= UBound(Arr, 1)
    End Function

    Public Function IsConnected() As Boolean
        'Returns 'True' if an internet connection is active.

        Dim DialConStatus As Long
        Dim Ret As Long
        Dim LinkName As String

        LinkName = Space(254)

        Ret = InternetGetConnectedStateEx(DialConStatus, LinkName, 254, 0)

        ' Only a return of exactly 1 counts as connected. The flags and link name are not
        ' examined.
        If Ret = 1 Then IsConnected = True Else IsConnected = False

    End Function

    Public Function KnockTimeTotal(ByVal Index As Integer, ByVal Bytes As Integer) As Double

        Dim data() As Byte
        Dim intCount As Integer                 'loop control variable
        Dim lngValue As Long                    'long to hold a value
        Dim lngTotal As Double                    'total for times
        Dim j As Byte

        ' With no reply the total is 0, the same as an EMM holding all zeros.
        data = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(Index, Bytes, 0, 0, 2, 0, False)

        If IsArrayAllocated(data) = False Then
            KnockTimeTotal = 0
            Exit Function
        End If

        ' Each group of four bytes is one big-endian value. A group whose top byte exceeds 1 adds
        ' 0, so each accepted value is below 2 × 16777216 = 33554432. Bytes left over after the
        ' last full group are ignored. For example, bytes 00 00 0E 10 add 3600.
        For j = 0 To (Bytes \ 4) - 1
            'Create Long, any value more than 16 million hours is bad data
            If data((j * 4)) > 1 Then
                lngValue = 0
            Else
                lngValue = CLng(data((j * 4))) * 16777216 + CLng(data((j * 4) + 1)) * 65536 + CLng(data((j * 4) + 2)) * 256 + CLng(data((j * 4) + 3))
                lngTotal += lngValue
            End If
        Next j

        KnockTimeTotal = lngTotal

    End Function

    Public Function Min(ByVal intA As Integer, ByVal intB As Integer) As Byte
        'Returns the minimum of intA and intB
        '   e.g. Min (3, 5) = 3
        '        Min (3, 2) = 2

        If intA >= intB Then Min = intB Else Min = intA

    End Function

    Public Sub Msg_Hdlr(ByVal ReqMsg As String, ByVal RespMsg As String, Optional ByVal Wait As Single = 0, Optional ByVal Clear As Boolean = False)
        'posts the given request and response text to lblRequest and lblResponse labels in ffrmConnect
        'pauses for a duration of "time" before allowing a new message
        'optionally clears the messages at the end of the call
        'Sample call:  Msg_Hdlr("rest please", "OK", 2, False)
        'Pauses for 2 seconds to give user time to read the response.

        ffrmConnect.lblRequest.Text = ReqMsg
        ffrmConnect.lblResponse.Text = RespMsg

        If Wait <> 0 Then
            Delay(Wait)
        End If

        If Clear = True Then
            ffrmConnect.lblRequest.Text = vbNullString  'clear the box
            ffrmConnect.lblResponse.Text = vbNullString  'clear the box
        End If

    End Sub

    Public Function OpenFile(ByVal CD As OpenFileDialog, ByVal FiltIdx As Integer, ByVal strInitDir As String, ByVal strDefExt As String, Optional ByVal Dialog As String = "Open File", Optional ByVal filename As String = "", Optional ByVal flag As Long = 0, Optional ByVal limittypes As Boolean = False) As Boolean
        'This code provides the basis for all of the file actions defined in this application
        '
        '       limittypes allows the user to restrict the file type to unintelligent file types

        Dim intChoices As Integer
        On Error GoTo OpenFilehdl
        ' The levels are tested in the order 4, 2, 3, 1 and the first match wins, so a licence
        ' holding both 2 and 3 gets the level-2 filter.
        If limittypes Then
            'If authentication not allowed, force to use limited access
            If License.blnAuthLevel(4) Then
                'With ability to modify models, we have access to all file types
                CD.Filter = "EMM files|*.s19;*.bin;*.sx;*.ect;*.dat;*.map|All files|*.*"
            ElseIf License.blnAuthLevel(2) Then
                'To perform Updates, we have access to binary files
                CD.Filter = "EMM files|*.s19;*.sx;*.ect;*.dat"
            ElseIf License.blnAuthLevel(3) Then
                'To Read/Write EEPROM, we have access to EMM data files
                CD.Filter = "EMM files|*.s19;*.ect;*.dat"
            ElseIf License.blnAuthLevel(1) Then
                'To Move Data between Devices, we can only use transfer files
                CD.Filter = "EMM files|*.ect;*.dat"
            Else
                'No valid license, no data access
                CD.Filter = Nothing
            End If
        Else
            'Default:  show all files
            CD.Filter = "All files (*.*)|*.*|log files|*.log|Reports|*.pdf;*.txt|Injector or Data Transfer files|*.dat; *.inj|Maps|*.map|EMM files|*.sx;*.bin|EMM updates|*.ect|Model files|*.mod|INI files|*.ini|Co-proc files|*P64.S19|Trim Assist Cal files|*.trm|EDF Files|*.edf"
        End If

        'If you select model files for the open dialog then override the filter to look only for model files
        If FiltIdx = 8 Then CD.Filter = "Model files|*.mod"
        If FiltIdx = 9 Then CD.Filter = "INI files|*.ini"
        If FiltIdx = 10 Then CD.Filter = "Co-proc files|*P64.S19"
        If FiltIdx = 11 Then CD.Filter = "Trim Assist Cal files|*.trm"
        If FiltIdx = 12 Then CD.Filter = "PS files|*IPS.S19"
        If FiltIdx = 13 Then CD.Filter = "MSI files|*.msi"
        If FiltIdx = 14 Then CD.Filter = "EDF Files|*.edf"

        CD.FilterIndex = FiltIdx
        CD.DefaultExt = strDefExt
        CD.CheckFileExists = True
        CD.CheckPathExists = True
        CD.Title = Dialog
        CD.InitialDirectory = strInitDir
        CD.FileName = filename

        ' Cancel shows a message and returns False. An error while showing the dialog jumps to
        ' OpenFilehdl and also returns False.
        If CD.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            MsgBox("Error: No File Selected")
            OpenFile = False
            Exit Function
        Else
            ' filename is passed ByVal, so the selected path reaches the caller only through
            ' CD.FileName.
            filename = CD.FileName
            OpenFile = True
            Exit Function
        End If
OpenFilehdl:
    End Function

    Public Function Power2(ByVal exponent As Long) As Long
        'Returns an exact power of two, i.e. Power2(n) = 2 ^ n
        'The limits is 0 <= exponent <= 31
        Static Constants(0 To 31) As Long
        Dim i As Long
        ' Error 5 is raised outside 0–31, so BinToDec raises on strings longer than 32 digits.
        If exponent < 0 Or exponent > 31 Then Err.Raise(5)
        ' The table is filled on first use. Entry 0 being zero marks it as not yet built.
        If Constants(0) = 0 Then
            Constants(0) = 1
            For i = 1 To 30
                Constants(i) = Constants(i - 1) * 2
            Next i
            ' &H80000000 is an Integer literal, so entry 31 holds -2147483648, the 32-bit sign
            ' bit, not +2147483648. Bin and BinToDec rely on this for the top bit.
            Constants(31) = &H80000000
        End If
        Power2 = Constants(exponent)
    End Function

    Public Sub Prog_Update(ByVal x As Single, ByVal factor As Single)
        'Updates progress bar with the value provided

        If factor < 0 Then factor = 0
        ' A negative factor is treated as 0 and the bar is capped at 100. For example, x = 40 with
        ' factor 2.5 shows 100. x × factor must not be negative.
        If (x * factor) > 100 Then
            ffrmMain.ToolStripProgressBar1.Value = 100
        Else
            ffrmMain.ToolStripProgressBar1.Value = CInt(x * factor)
        End If

    End Sub

    Public Function Ready() As Boolean
        'Validates CCP communication has been established
        Dim bytResp() As Byte
        Dim timeout As Single

        'NOTE: Factory flashed EMMs seem to respond to a ready now with a 70, no status bytes (i.e.-not in a poll)
        'NOTE: When the EMM goes down it doesn't respond to a read in a poll

        Ready = False
        timeout = Timer() 'wait up to 3 seconds
        Do
            ' Index 103 returns one status byte, and 0 means ready. A failed upload returns False
            ' at once instead of waiting out the 3 s.
            bytResp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(103, 1, 0, 0, 2, 0, False)
            If IsArrayAllocated(bytResp) = False Then Exit Function
            ' Messages are pumped only when input is pending, which keeps the polling loop tight.
            If GetInputState() Then Application.DoEvents()
            If Timer() < timeout Then timeout = timeout - 86400
        Loop Until bytResp(0) = 0 Or (Timer() - timeout) >= 3

        If bytResp(0) = 0 Then Ready = True

    End Function

    Public Function RunTimeSecondsTotal(ByVal Index As Integer, ByVal Bytes As Integer) As Double

        Dim data() As Byte
        Dim intCount As Integer                 'loop control variable
        Dim lngValue As Long                    'long to hold a value
        Dim lngTotal As Double                  'total for times
        Dim j As Byte

        data = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(Index, Bytes, 0, 0, 2, 0, False)
        If IsArrayAllocated(data) = False Then
            RunTimeSecondsTotal = 0
            Exit Function
        End If

        ' Same grouping as KnockTimeTotal. Each accepted group of four adds its big-endian value,
        ' a top byte above 1 adds 0, and trailing bytes under four are ignored.
        For j = 0 To (Bytes \ 4) - 1
            'Create Long, any value more than 16 million hours is bad data
            If data((j * 4)) > 1 Then
                lngValue = 0
            Else
                lngValue = CLng(data((j * 4))) * 16777216 + CLng(data((j * 4) + 1)) * 65536 + CLng(data((j * 4) + 2)) * 256 + CLng(data((j * 4) + 3))
                lngTotal += lngValue
            End If
        Next j

        RunTimeSecondsTotal = lngTotal

    End Function

    Public Function Sec_Time(ByVal secs As Long) As String
        'this function takes in secs as a long, and returns a string formatted in hh:mm:ss

        Dim hour As Long
        Dim mins As Long
        Dim sec As Long
        On Error Resume Next
        hour = secs \ 3600   'get number of hours in secs
        ' Under an hour, hour * 3600 would be 0 as a Mod divisor, so minutes and seconds are taken
        ' directly.
        If hour = 0 Then mins = secs \ 60 : sec = secs Mod 60 : GoTo cont 'under an hour: no division by zero
        mins = (secs Mod (hour * 3600)) \ 60        'then get number of minutes
        sec = secs - (hour * 3600) - (mins * 60)    'the rest must be sec
cont:
        ' Hours are not wrapped at 24. For example, 3725 gives "1:02:05" and 90061 gives
        ' "25:01:01".
        Sec_Time = hour & ":" & Format(mins, "00") & ":" & Format(sec, "00") '3600 secs in hour, 60 secs in min, put in format h:m:s
    End Function

    Public Function SaveFile(ByVal CD As SaveFileDialog, ByVal FiltIdx As Integer, ByVal strInitDir As String, ByVal strDefExt As String, Optional ByVal Dialog As String = "Save File", Optional ByVal filename As String = "", Optional ByVal flag As Long = 0, Optional ByVal limittypes As Boolean = False) As Boolean
        'This code provides the basis for all of the file actions defined in this application

        Dim intChoices As Integer
        On Error GoTo SaveFilehdl

        If limittypes Then
            'If authentication not allowed, force to use limited access
            If License.blnAuthLevel(4) Then
                'With ability to modify models, we have access to all file types
                CD.Filter = "EMM files|*.s19;*.bin;*.sx;*.ect;*.dat;*.map|All files|*.*"
            ElseIf License.blnAuthLevel(2) Then
                'To perform Updates, we have access to binary files
                CD.Filter = "EMM files|*.s19;*.sx;*.ect;*.dat"
            ElseIf License.blnAuthLevel(3) Then
                'To Read/Write EEPROM, we have access to EMM data files
                CD.Filter = "EMM files|*.s19;*.ect;*.dat"
            ElseIf License.blnAuthLevel(1) Then
                'To Move Data between Devices, we can only use transfer files
                CD.Filter = "EMM files|*.ect;*.dat"
            Else
                'No valid license, no data access
                CD.Filter = Nothing
            End If
        Else
            'Default:  show all files
            CD.Filter = "All files (*.*)|*.*|log files|*.log|Reports|*.txt;*.pdf|Injector or Data Transfer files|*.dat;*.inj|Maps|*.map|EMM files|*.s19;*.sx;*.bin|EMM updates|*.ect|Model files|*.mod|Trim Assist Cal files|*.trm"
        End If

        'If you select model files for the open dialog then override the filter to look only for model files
        If FiltIdx = 8 Then CD.Filter = "Model files|*.mod"    'Allows to output model data to model files
        If FiltIdx = 9 Then CD.Filter = "Trim Assist Cal files|*.trm"

        CD.FilterIndex = FiltIdx
        CD.DefaultExt = strDefExt
        ' Unlike OpenFile, the name need not exist, so a new file can be chosen.
        CD.CheckFileExists = False
        CD.CheckPathExists = True
        CD.Title = Dialog
        CD.InitialDirectory = strInitDir
        CD.FileName = filename

        If CD.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            MsgBox("Error: No File Selected")
            SaveFile = False
            Exit Function
        Else
            filename = CD.FileName
            SaveFile = True
            Exit Function
        End If
SaveFilehdl:
    End Function

    Public Function SignInt(ByVal msb As Integer, ByVal lsb As Integer) As Long
        'This function accepts two bytes and converts them into a
        'signed integer between -32768 and 32767

        If msb > 127 Then
            SignInt = (msb * 256) + lsb - 65536
        Else
            SignInt = (msb * 256) + lsb
        End If
    End Function

    Public Function ValidModel(ByVal model As String) As Boolean
        'Determines if the model number entered is a valid model number according to EMM spec
        Dim i As Integer
        Dim DigitPos As Integer
        Dim FinDigitPos As Integer
        Dim teststring As String

        model = UCase(model)

        'Check for invalid length.
        If Len(model) < 7 Or Len(model) > 12 Then
            ValidModel = False
            GoTo L_ValidModel
        End If

        'Find first digit
        For i = 1 To Len(model)
            If textentrycheck.IsCharType(Mid(model, i, 1), 4) = True Then
                DigitPos = i
                Exit For
            End If
        Next i

        'From the first digit, find last digit.
        For i = DigitPos + 1 To Len(model)
            If textentrycheck.IsCharType(Mid(model, i, 1), 4) = False Then
                'i is equal to the position after the last digit.
                FinDigitPos = i - 1

                'Verify that 1 <= (Num Digits) <= 3.
                If (FinDigitPos - DigitPos + 1 > 3) Or (FinDigitPos - DigitPos + 1 < 1) Then
                    ValidModel = False
                    GoTo L_ValidModel
                End If
                Exit For
            End If
        Next i

        'Verify that designated letters are valid.
        teststring = Left(model, DigitPos - 1)
        ' The characters before the class-4 run form the prefix. One must be E or R, two must be B
        ' or D followed by E or R, and none or more than two are rejected.
        Select Case DigitPos - 1
            Case 1
                If Not (teststring Like "[ER]") Then
                    ValidModel = False
                    GoTo L_ValidModel
                End If
            Case 2
                If Not (teststring Like "[BD][ER]") Then
                    ValidModel = False
                    GoTo L_ValidModel
                End If
            Case Else
                'Can't have more than 2 letters.
                ValidModel = False
                GoTo L_ValidModel
        End Select

        'Verify next three characters are valid letters.
        teststring = Right(model, 3)
        ' Matching either pattern continues, and only a tail matching neither is rejected.
        If teststring Like "[INTRODUCES][INTRODUCES][SCRAMBEDFGHJKNPUV]" Then
            'conditions that would not be valid engines
        ElseIf teststring Like "[ABFGHJKLMPQVWXYZ][ABFGHJKLMPQVWXYZ][ABCDEFGHIJKLMNOPQRSTUVWXYZ]" Then
            'These are the only combinations that can possibly represent a valid engine
        Else
            ValidModel = False
            GoTo L_ValidModel
        End If

        'Verify that Digits are of the form X, XX, XXX, XXXX
        teststring = Mid(model, FinDigitPos + 1, Len(model) - 3 - FinDigitPos)
        Select Case Len(teststring)
            Case 1
                If Not (teststring Like "[A-Z]") Then
                    ValidModel = False
                    GoTo L_ValidModel
                End If
            Case 2
                If Not (teststring Like "[A-Z][A-Z]") Then
                    ValidModel = False
                    GoTo L_ValidModel
                End If
            Case 3
                If Not (teststring Like "[A-Z][A-Z][A-Z]") Then
                    ValidModel = False
                    GoTo L_ValidModel
                End If
            Case 4
                If Not (teststring Like "[A-Z][A-Z][A-Z][A-Z]") Then
                    ValidModel = False
                    GoTo L_ValidModel
                End If
            Case Else
                ValidModel = False
                GoTo L_ValidModel
        End Select

        ValidModel = True
L_ValidModel:
    End Function

    Public Sub Update_Last_Serviced()
        Dim data() As Byte 'space to hold values
        Dim resp As Byte
        Dim strDealerNumber As String
        Dim strLast_Serv As String
        Dim strLast_Servby As String
        Dim I As Byte
        Dim bytLastServiced(5) As Byte

        strDealerNumber = GetSetting(My.Application.Info.Title, "options", "Dealer Number", "")

        'read the last serviced value
        data = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(188, 12, 0, 0, 2, 0, False)

        If IsArrayAllocated(data) = False Then
            TimedMsgBox.MsgBoxEx("Unable to obtain Last Servicing Dealer info", 3, MsgBoxStyle.Information, "CAN Diagnostics")
            Exit Sub
        End If

        'Get Last_Serviced_by value
        For I = 0 To 5
            ' Bytes 48–57 are the ASCII digits 0–9. One byte outside that range empties the whole
            ' field rather than truncating it.
            If (data(I) > 47) And (data(I) < 58) Then
                strLast_Servby = strLast_Servby & Chr(data(I))
            Else
                strLast_Servby = vbNullString
                Exit For
            End If
        Next

        'Get Last_Serviced value
        For I = 6 To 11
            If (data(I) > 47) And (data(I) < 58) Then
                strLast_Serv = strLast_Serv & Chr(data(I))
            Else
                strLast_Serv = vbNullString
                Exit For
            End If
        Next

        'compare the data that is in EMM and that in the Dealer Number stored value
        If Len(strDealerNumber) >= 6 And Not (strDealerNumber = strLast_Servby) Then 'data not present

            'move the previous servicing dealer number to the last serviced value
            For I = 0 To 5
                data(I + 6) = data(I)
            Next

            'write the servicing dealer number to the EMM
            For I = 0 To 5
                ' strDealerNumber must hold at least six characters. Mid past the end returns an
                ' empty string, and Asc of an empty string raises. Only the first six characters
                ' are written.
                data(I) = CByte(Asc(Mid(strDealerNumber, I + 1, 1)))
            Next

            ' The RAM copy is written first, and action code 245 then commits it to EEPROM.
            ' Exiting after a failed RAM write leaves EEPROM unchanged.
            resp = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(188, 12, data, 0, 0, 2, 0)
            If resp <> 1 Then
                TimedMsgBox.MsgBoxEx("Error writing to RAM", 3, MsgBoxStyle.Critical, "Update last service by")
                Exit Sub
            End If

            'write the new values to EEPROM
            resp = InitActionCode(245)
            If resp <> 1 Then
                TimedMsgBox.MsgBoxEx("Error writing to EEPROM", 3, MsgBoxStyle.Critical, "Update last service by")
                Exit Sub
            End If

        Else
            'If matched, then do nothing.
        End If

    End Sub

    Public Function Last_Serviced() As String()
        'Purpose - Determines when the last servicing was performed
        Dim data() As Byte 'space to hold values
        Dim arr(1) As String
        Dim strLast_Serv As String
        Dim strLast_Servby As String
        Dim I As Byte
        Dim bytLastServiced(5) As Byte


        strLast_Serv = ""

        data = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(188, 12, 0, 0, 2, 0, False)

        If IsArrayAllocated(data) = False Then
            arr(0) = vbNullString
            arr(1) = vbNullString
            ' With no reply, the function exits before Last_Serviced is assigned, so the result is
            ' Nothing and arr is never returned. Callers must test for Nothing before indexing.
            Exit Function
        End If

        'Get Last_Serviced_by value
        For I = 0 To 5
            If (data(I) > 47) And (data(I) < 58) Then
                strLast_Servby = strLast_Servby & Chr(data(I))
            Else
                strLast_Servby = vbNullString
                Exit For
            End If
        Next
        ' The EMM stores six digit characters with no hyphen, so the display form is built here.
        ' For example, 123456 becomes "12-3456". An empty field comes out as "-", because Left and
        ' Right of an empty string are both empty.
        strLast_Servby = Left(strLast_Servby, 2) & "-" & Right(strLast_Servby, 4)
        arr(0) = strLast_Servby

        'Get Last_Serviced value
        For I = 6 To 11
            If (data(I) > 47) And (data(I) < 58) Then
                strLast_Serv = strLast_Serv & Chr(data(I))
            Else
                strLast_Serv = vbNullString
                Exit For
            End If
        Next
        strLast_Serv = Left(strLast_Serv, 2) & "-" & Right(strLast_Serv, 4)
        arr(1) = strLast_Serv

        Last_Serviced = arr
        Exit Function
    End Function

End Module
