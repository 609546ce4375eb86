' Computes running 16-bit or 32-bit CRCs over byte arrays, strings and files by running small
' native routines stored as hex text. Selecting an algorithm builds its 256-entry table and code
' bytes once, then resets both registers; the constructor selects CRC32. AddBytes pins the
' register, data and table, and RunAsm copies the code into fresh executable memory, calls it with
' those addresses and frees the memory. The value property turns the stored register into the
' reported CRC; the Calculate methods clear first, the Add methods keep accumulating. Option
' Strict is off because members return untyped Object and assign Object or Double values to Long
' and Byte fields.
Option Strict Off

Option Explicit On
Public Class clsCRC

    'Global Variables
    Dim strMyCRC, strReadCRC As String

    ''' <summary>
    ''' Holds a CRCAlgorithms value as Integer; AddBytes and value branch on it with Select Case, so
    ''' any number other than 0 or 1 matches no branch: AddBytes then leaves both registers
    ''' untouched and value returns Nothing.
    ''' </summary>
    Private m_Algorithm As Integer

    Public Enum CRCAlgorithms
        CRC16 = 0
        CRC32 = 1
    End Enum

    ''' <summary>
    ''' CallWindowProc calls the function at its first argument's address, passing the remaining
    ''' four integers as that function's arguments and returning its result; here hWnd, Msg, wParam
    ''' and lParam carry the register, data and table addresses and the byte count.
    ''' </summary>
    Private Declare Function CallWindowProc Lib "user32" Alias "CallWindowProcA" (ByVal lpPrevWndFunc As Integer, ByVal hWnd As Integer, ByVal Msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Declare Function VarPtr Lib "msvbvm60.dll" (ByVal lpObject As Object) As Long
    ''' <summary>
    ''' VirtualAlloc and VirtualFree supply and release the executable memory that RunAsm places the
    ''' code bytes in for each call.
    ''' </summary>
    Private Declare Function VirtualAlloc Lib "kernel32" (ByVal lpAddress As IntPtr, ByVal dwSize As IntPtr, ByVal flAllocationType As Integer, ByVal flProtect As Integer) As IntPtr
    Private Declare Function VirtualFree Lib "kernel32" (ByVal lpAddress As IntPtr, ByVal dwSize As IntPtr, ByVal dwFreeType As Integer) As Integer

    ''' <summary>
    ''' CRC16 state: the running register, the native code bytes built from hex text, a flag that
    ''' the table and code exist, and the lookup table whose address is passed to the code; bounds 0
    ''' to 255 give one entry per byte value.
    ''' </summary>
    Private m_CRC16 As Long
    Private m_CRC16Asm() As Byte
    Private m_CRC16Init As Boolean
    Private m_CRC16Table(255) As Integer

    ''' <summary>
    ''' The same four pieces for CRC32, kept separately, so switching algorithms never rebuilds a
    ''' table already made; Clear resets both registers together.
    ''' </summary>
    Private m_CRC32 As Long
    Private m_CRC32Asm() As Byte
    Private m_CRC32Init As Boolean
    Private m_CRC32Table(255) As Integer

    ''' <summary>
    ''' Adds the bytes to the running CRC of the selected algorithm and returns the value property.
    ''' Nothing is cleared first, so successive calls continue one CRC across several arrays;
    ''' CalculateBytes is the clearing variant.
    ''' </summary>
    Public Function AddBytes(ByVal ByteArray() As Byte)
        'Calculates the 16/32 bit CRC for the byte array,
        'using the specified algorithm

        Dim lngFrom As Integer
        Dim lngLength As Long

        ' Only the bound lookups are guarded: if ByteArray is Nothing, LBound raises and control
        ' jumps straight to Errfunc, so no CRC work happens and the current value is returned
        ' unchanged.
        On Error GoTo Errfunc

        lngFrom = LBound(ByteArray)
        ' Byte count from the bounds, e.g. bounds 0 and 4 give 5; an empty array has UBound -1, so
        ' the count is 0 and RunAsm returns without touching the register.
        lngLength = UBound(ByteArray) - LBound(ByteArray) + 1

        ' Turns the handler off so that failures during pinning or the native call raise to the
        ' caller instead of being routed to Errfunc.
        On Error GoTo 0

        Select Case m_Algorithm
            Case CRCAlgorithms.CRC16
                ' The register travels in a one-element array so the native code can update it
                ' through a pointer; each object is pinned so the garbage collector cannot move it
                ' while the code reads or writes its address.
                Dim crc16Reg() As Long = {m_CRC16}
                Dim h16Val As System.Runtime.InteropServices.GCHandle = System.Runtime.InteropServices.GCHandle.Alloc(crc16Reg, System.Runtime.InteropServices.GCHandleType.Pinned)
                Dim h16Data As System.Runtime.InteropServices.GCHandle = System.Runtime.InteropServices.GCHandle.Alloc(ByteArray, System.Runtime.InteropServices.GCHandleType.Pinned)
                Dim h16Table As System.Runtime.InteropServices.GCHandle = System.Runtime.InteropServices.GCHandle.Alloc(m_CRC16Table, System.Runtime.InteropServices.GCHandleType.Pinned)
                ' Argument order register, data, table, length is the order RunAsm forwards to the
                ' native code.
                RunAsm(m_CRC16Asm, h16Val.AddrOfPinnedObject().ToInt32(), h16Data.AddrOfPinnedObject().ToInt32(), h16Table.AddrOfPinnedObject().ToInt32(), lngLength)
                ' The updated register is copied back into the field before the pins are released;
                ' the native code changes crcReg's element, not m_CRC16 itself.
                m_CRC16 = crc16Reg(0)
                h16Val.Free()
                h16Data.Free()
                h16Table.Free()

            Case CRCAlgorithms.CRC32
                Dim hValHandle As System.Runtime.InteropServices.GCHandle
                Dim hDataHandle As System.Runtime.InteropServices.GCHandle
                Dim TableHandle As System.Runtime.InteropServices.GCHandle
                Dim pVal As Integer
                Dim pData As Integer
                Dim pTable As Integer

                ' Same sequence as the CRC16 branch, with the addresses taken step by step into
                ' pVal, pData and pTable.
                Dim crcReg() As Long = {m_CRC32}
                hValHandle = System.Runtime.InteropServices.GCHandle.Alloc(crcReg, System.Runtime.InteropServices.GCHandleType.Pinned)
                Dim add1 As System.IntPtr = hValHandle.AddrOfPinnedObject()
                pVal = add1.ToInt32()
                hDataHandle = System.Runtime.InteropServices.GCHandle.Alloc(ByteArray, System.Runtime.InteropServices.GCHandleType.Pinned)
                add1 = hDataHandle.AddrOfPinnedObject()
                pData = add1.ToInt32()
                TableHandle = System.Runtime.InteropServices.GCHandle.Alloc(m_CRC32Table, System.Runtime.InteropServices.GCHandleType.Pinned)
                add1 = TableHandle.AddrOfPinnedObject()
                pTable = add1.ToInt32()

                RunAsm(m_CRC32Asm, pVal, pData, pTable, lngLength)
                ' As for CRC16, the field only changes by copying back from the pinned array after
                ' the call.
                m_CRC32 = crcReg(0)
                hValHandle.Free()
                hDataHandle.Free()
                TableHandle.Free()
        End Select

    ' Reached after a normal pass as well as after an error in the bound lookups, so every
    ' completed call ends by returning value for the current algorithm.
    Errfunc:
        AddBytes = value
    End Function

    ''' <summary>
    ''' Returns the native code's result, which AddBytes ignores; the useful output is what the code
    ''' writes through pReg. Memory is allocated and released anew on every call.
    ''' </summary>
    Private Function RunAsm(ByVal Asm() As Byte, ByVal pReg As Integer, ByVal pData As Integer, ByVal pTable As Integer, ByVal lngLength As Integer) As Integer
        ' Runs the code from memory that allows execution, then releases that memory. An empty
        ' input leaves the register as it is.
        If lngLength <= 0 Then Exit Function
        ' &H3000 asks VirtualAlloc to reserve and commit in one step, and &H40 makes the pages
        ' readable, writable and executable, which the copy and the call both need.
        Dim pCode As IntPtr = VirtualAlloc(IntPtr.Zero, New IntPtr(Asm.Length), &H3000, &H40)
        Try
            System.Runtime.InteropServices.Marshal.Copy(Asm, 0, pCode, Asm.Length)
            RunAsm = CallWindowProc(pCode.ToInt32(), pReg, pData, pTable, lngLength)
        Finally
            ' In Finally so the memory is released even if the copy or the call throws; &H8000
            ' releases the whole allocation, which requires the size argument to be zero.
            VirtualFree(pCode, IntPtr.Zero, &H8000)
        End Try
    End Function

    ''' <summary>
    ''' Adds the text to the running CRC without clearing, like AddBytes.
    ''' </summary>
    Public Function AddString(ByVal Text As String)
        Dim Temp() As Byte

        ' Encoding.Default determines the bytes, so the same text can give different CRCs where
        ' the default encoding differs.
        Temp = System.Text.Encoding.Default.GetBytes(Text)

        AddString = AddBytes(Temp)

    End Function

    ''' <summary>
    ''' Reading returns the stored algorithm; setting it also resets the running CRC, so set it
    ''' before adding data, not between additions.
    ''' </summary>
    Public Property Algorithm() As CRCAlgorithms
        'Retrieves and Sets the CRC algorithm we're using.
        Get
            Algorithm = m_Algorithm
        End Get
        Set(ByVal NewValue As CRCAlgorithms)
            m_Algorithm = NewValue

            Select Case m_Algorithm
                Case CRCAlgorithms.CRC16
                    ' Tables and code are built lazily, once per algorithm per instance, guarded
                    ' by the Init flags set at the end of each builder.
                    If m_CRC16Init = False Then
                        InitializeCRC16()
                    End If

                Case CRCAlgorithms.CRC32
                    If m_CRC32Init = False Then
                        InitializeCRC32()
                    End If
            End Select

            ' Clear runs on every assignment, even when the algorithm is unchanged, so
            ' re-assigning the same algorithm still discards the running CRC.
            Clear()
        End Set
    End Property

    ''' <summary>
    ''' One-shot CRC: Clear then AddBytes, so earlier additions never leak into the result.
    ''' </summary>
    Public Function CalculateBytes(ByVal ByteArray() As Byte) As Object
        'Resets the current CRC, adds the bytes in the array
        'ByteArray, then returns the result.
        Clear()
        CalculateBytes = AddBytes(ByteArray)
    End Function

    ''' <summary>
    ''' Reads the whole file into memory and returns its CRC via CalculateBytes. A zero-length file
    ''' returns Nothing and leaves the registers as they were rather than cleared; a missing file
    ''' makes FileLen throw.
    ''' </summary>
    Public Function CalculateFile(ByVal filename As String)

        'Resets the current CRC, adds the file specified by
        'the filename FileName, then returns the result.

        Dim intHandle As Integer
        Dim btData() As Byte
        Dim varResult As Object

        varResult = Nothing
        If FileLen(filename) <> 0 Then
            intHandle = FreeFile()
            ' The file is opened for shared reading and closed in Finally, so the handle is
            ' released even if sizing or reading fails.
            FileOpen(intHandle, filename, OpenMode.Binary, OpenAccess.Read, OpenShare.Shared, -1)
            Try
                ReDim btData((LOF(intHandle) - 1))
                ' The bytes that reach CalculateBytes are those ReadAllBytes returns; they replace
                ' the array just sized from LOF.
                btData = System.IO.File.ReadAllBytes(filename)
            Finally
                FileClose(intHandle)
            End Try

            varResult = CalculateBytes(btData)
        End If

        CalculateFile = varResult

    End Function

    Public Function CalculateString(ByVal Text As String)
        Dim Temp() As Byte

        Temp = System.Text.Encoding.Default.GetBytes(Text)

        CalculateString = CalculateBytes(Temp)

    End Function

    ''' <summary>
    ''' Reports the CRC of the selected algorithm from its raw register; the setter writes the raw
    ''' register with no conversion.
    ''' </summary>
    Public Property value() As Object
        'Returns the current CRC.

        Get
            Dim varNewCRC As Object
            varNewCRC = Nothing

            Select Case m_Algorithm
                Case CRCAlgorithms.CRC16
                    ' &HFFFF& is a Long literal, so the mask keeps exactly the low 16 bits with no
                    ' sign extension; after Clear the register is 0 and this yields 0.
                    varNewCRC = m_CRC16 And &HFFFF&

                Case CRCAlgorithms.CRC32
                    ' Inverts every bit of the Long register. After Clear it holds -1, so an empty
                    ' input reports Not -1 = 0.
                    varNewCRC = Not m_CRC32
            End Select

            value = varNewCRC

        End Get
        Set(ByVal NewValue As Object)
            ' Writes the raw register. For CRC32 the getter reports its complement, so to resume
            ' from a reported value v assign Not v; e.g. assigning Not 0 = -1 restores the cleared
            ' state, which the getter reports as 0.
            Select Case m_Algorithm
                Case CRCAlgorithms.CRC16
                    m_CRC16 = NewValue
                Case CRCAlgorithms.CRC32
                    m_CRC32 = NewValue
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Builds the CRC16 lookup table by passing each byte value through eight shift steps, then
    ''' turns the hex text into m_CRC16Asm.
    ''' </summary>
    Private Sub InitializeCRC16()

        'stores the 16-bit CRC calculating assembler code in m_CRC16Asm()
        Dim CoeffCalc As Long
        Dim B As Long
        Dim CRC16 As Long
        Dim I As Long

        For B = 0 To 255
            ' The byte goes into the upper half of a 16-bit word, so its top bit is the first one
            ' tested at &H8000.
            CoeffCalc = B * 256
            CRC16 = 0
            For I = 0 To 7
                ' Each step compares the top bit of the register with that of the shifted byte;
                ' when they differ the doubled register is XORed with &H1021.
                If ((CRC16 Xor CoeffCalc) And &H8000) = &H8000 Then
                    CRC16 = (CRC16 * 2) Xor &H1021
                Else
                    CRC16 = CRC16 * 2
                End If
                CoeffCalc = CoeffCalc * 2
            Next
            ' Worked case B = 1: CoeffCalc starts at &H100 and doubles, reaching &H8000 only at I
            ' = 7, so the register stays 0 until that last step, which gives 0 * 2 Xor &H1021 =
            ' &H1021 for entry 1.
            m_CRC16Table(B) = CRC16
        Next

        Dim strAssembly As String

        ' Two hex digits per byte of native code; the length must stay even, since an odd length
        ' would make the loop below index one past the array.
        strAssembly = "5589E55756505351528B45088B008B750C8B7D108B4D1431DB8A1E30E3668B149F30C66689D0464975EF25FFFF00008B4D0889015A595B585E5F89EC5DC21000"

        ReDim m_CRC16Asm(Len(strAssembly) \ 2 - 1)
        For B = 1 To Len(strAssembly) Step 2
            ' B runs 1, 3, 5 and B \ 2 maps these to 0, 1, 2, so characters 1-2 fill byte 0 and
            ' 3-4 fill byte 1; Val returns a Double that Option Strict Off narrows to Byte.
            m_CRC16Asm(B \ 2) = Val("&H" & Mid(strAssembly, B, 2))
        Next

        ' Set last so the Algorithm setter runs this only once per instance.
        m_CRC16Init = True

    End Sub

    ''' <summary>
    ''' Resets both registers, whatever the selected algorithm, to their starting values.
    ''' </summary>
    Public Sub Clear()
        'clears the current CRC.
        m_CRC16 = 0
        ' &HFFFFFFFF is an Integer literal equal to -1, so the Long register gets -1 with all 64
        ' bits set, not 4294967295.
        m_CRC32 = &HFFFFFFFF
    End Sub

    ''' <summary>
    ''' Loads the CRC32 lookup table from fixed constants, one per byte value 0 to 255, then turns
    ''' the hex text into m_CRC32Asm.
    ''' </summary>
    Private Sub InitializeCRC32()

        'stores the 32-bit CRC calculating assembler code in
        'm_CRC32Asm()

        m_CRC32Table(0) = 0
        m_CRC32Table(1) = &H77073096
        m_CRC32Table(2) = &HEE0E612C
        m_CRC32Table(3) = &H990951BA
        m_CRC32Table(4) = &H76DC419
        m_CRC32Table(5) = &H706AF48F
        m_CRC32Table(6) = &HE963A535
        m_CRC32Table(7) = &H9E6495A3
        m_CRC32Table(8) = &HEDB8832
        m_CRC32Table(9) = &H79DCB8A4
        m_CRC32Table(10) = &HE0D5E91E
        m_CRC32Table(11) = &H97D2D988
        m_CRC32Table(12) = &H9B64C2B
        m_CRC32Table(13) = &H7EB17CBD
        m_CRC32Table(14) = &HE7B82D07
        m_CRC32Table(15) = &H90BF1D91
        m_CRC32Table(16) = &H1DB71064
        m_CRC32Table(17) = &H6AB020F2
        m_CRC32Table(18) = &HF3B97148
        m_CRC32Table(19) = &H84BE41DE
        m_CRC32Table(20) = &H1ADAD47D
        m_CRC32Table(21) = &H6DDDE4EB
        m_CRC32Table(22) = &HF4D4B551
        m_CRC32Table(23) = &H83D385C7
        m_CRC32Table(24) = &H136C9856
        m_CRC32Table(25) = &H646BA8C0
        m_CRC32Table(26) = &HFD62F97A
        m_CRC32Table(27) = &H8A65C9EC
        m_CRC32Table(28) = &H14015C4F
        m_CRC32Table(29) = &H63066CD9
        m_CRC32Table(30) = &HFA0F3D63
        m_CRC32Table(31) = &H8D080DF5
        m_CRC32Table(32) = &H3B6E20C8
        m_CRC32Table(33) = &H4C69105E
        m_CRC32Table(34) = &HD56041E4
        m_CRC32Table(35) = &HA2677172
        m_CRC32Table(36) = &H3C03E4D1
        m_CRC32Table(37) = &H4B04D447
        m_CRC32Table(38) = &HD20D85FD
        m_CRC32Table(39) = &HA50AB56B
        m_CRC32Table(40) = &H35B5A8FA
        m_CRC32Table(41) = &H42B2986C
        m_CRC32Table(42) = &HDBBBC9D6
        m_CRC32Table(43) = &HACBCF940
        m_CRC32Table(44) = &H32D86CE3
        m_CRC32Table(45) = &H45DF5C75
        m_CRC32Table(46) = &HDCD60DCF
        m_CRC32Table(47) = &HABD13D59
        m_CRC32Table(48) = &H26D930AC
        m_CRC32Table(49) = &H51DE003A
        m_CRC32Table(50) = &HC8D75180
        m_CRC32Table(51) = &HBFD06116
        m_CRC32Table(52) = &H21B4F4B5
        m_CRC32Table(53) = &H56B3C423
        m_CRC32Table(54) = &HCFBA9599
        m_CRC32Table(55) = &HB8BDA50F
        m_CRC32Table(56) = &H2802B89E
        m_CRC32Table(57) = &H5F058808
        m_CRC32Table(58) = &HC60CD9B2
        m_CRC32Table(59) = &HB10BE924
        m_CRC32Table(60) = &H2F6F7C87
        m_CRC32Table(61) = &H58684C11
        m_CRC32Table(62) = &HC1611DAB
        m_CRC32Table(63) = &HB6662D3D
        m_CRC32Table(64) = &H76DC4190
        m_CRC32Table(65) = &H1DB7106
        m_CRC32Table(66) = &H98D220BC
        m_CRC32Table(67) = &HEFD5102A
        m_CRC32Table(68) = &H71B18589
        m_CRC32Table(69) = &H6B6B51F
        m_CRC32Table(70) = &H9FBFE4A5
        m_CRC32Table(71) = &HE8B8D433
        m_CRC32Table(72) = &H7807C9A2
        m_CRC32Table(73) = &HF00F934
        m_CRC32Table(74) = &H9609A88E
        m_CRC32Table(75) = &HE10E9818
        m_CRC32Table(76) = &H7F6A0DBB
        m_CRC32Table(77) = &H86D3D2D
        m_CRC32Table(78) = &H91646C97
        m_CRC32Table(79) = &HE6635C01
        m_CRC32Table(80) = &H6B6B51F4
        m_CRC32Table(81) = &H1C6C6162
        m_CRC32Table(82) = &H856530D8
        m_CRC32Table(83) = &HF262004E
        m_CRC32Table(84) = &H6C0695ED
        m_CRC32Table(85) = &H1B01A57B
        m_CRC32Table(86) = &H8208F4C1
        m_CRC32Table(87) = &HF50FC457
        m_CRC32Table(88) = &H65B0D9C6
        m_CRC32Table(89) = &H12B7E950
        m_CRC32Table(90) = &H8BBEB8EA
        m_CRC32Table(91) = &HFCB9887C
        m_CRC32Table(92) = &H62DD1DDF
        m_CRC32Table(93) = &H15DA2D49
        m_CRC32Table(94) = &H8CD37CF3
        m_CRC32Table(95) = &HFBD44C65
        m_CRC32Table(96) = &H4DB26158
        m_CRC32Table(97) = &H3AB551CE
        m_CRC32Table(98) = &HA3BC0074
        m_CRC32Table(99) = &HD4BB30E2
        m_CRC32Table(100) = &H4ADFA541
        m_CRC32Table(101) = &H3DD895D7
        m_CRC32Table(102) = &HA4D1C46D
        m_CRC32Table(103) = &HD3D6F4FB
        m_CRC32Table(104) = &H4369E96A
        m_CRC32Table(105) = &H346ED9FC
        m_CRC32Table(106) = &HAD678846
        m_CRC32Table(107) = &HDA60B8D0
        m_CRC32Table(108) = &H44042D73
        m_CRC32Table(109) = &H33031DE5
        m_CRC32Table(110) = &HAA0A4C5F
        m_CRC32Table(111) = &HDD0D7CC9
        m_CRC32Table(112) = &H5005713C
        m_CRC32Table(113) = &H270241AA
        m_CRC32Table(114) = &HBE0B1010
        m_CRC32Table(115) = &HC90C2086
        m_CRC32Table(116) = &H5768B525
        m_CRC32Table(117) = &H206F85B3
        m_CRC32Table(118) = &HB966D409
        m_CRC32Table(119) = &HCE61E49F
        m_CRC32Table(120) = &H5EDEF90E
        m_CRC32Table(121) = &H29D9C998
        m_CRC32Table(122) = &HB0D09822
        m_CRC32Table(123) = &HC7D7A8B4
        m_CRC32Table(124) = &H59B33D17
        m_CRC32Table(125) = &H2EB40D81
        m_CRC32Table(126) = &HB7BD5C3B
        m_CRC32Table(127) = &HC0BA6CAD
        m_CRC32Table(128) = &HEDB88320
        m_CRC32Table(129) = &H9ABFB3B6
        m_CRC32Table(130) = &H3B6E20C
        m_CRC32Table(131) = &H74B1D29A
        m_CRC32Table(132) = &HEAD54739
        m_CRC32Table(133) = &H9DD277AF
        m_CRC32Table(134) = &H4DB2615
        m_CRC32Table(135) = &H73DC1683
        m_CRC32Table(136) = &HE3630B12
        m_CRC32Table(137) = &H94643B84
        m_CRC32Table(138) = &HD6D6A3E
        m_CRC32Table(139) = &H7A6A5AA8
        m_CRC32Table(140) = &HE40ECF0B
        m_CRC32Table(141) = &H9309FF9D
        m_CRC32Table(142) = &HA00AE27
        m_CRC32Table(143) = &H7D079EB1
        m_CRC32Table(144) = &HF00F9344
        m_CRC32Table(145) = &H8708A3D2
        m_CRC32Table(146) = &H1E01F268
        m_CRC32Table(147) = &H6906C2FE
        m_CRC32Table(148) = &HF762575D
        m_CRC32Table(149) = &H806567CB
        m_CRC32Table(150) = &H196C3671
        m_CRC32Table(151) = &H6E6B06E7
        m_CRC32Table(152) = &HFED41B76
        m_CRC32Table(153) = &H89D32BE0
        m_CRC32Table(154) = &H10DA7A5A
        m_CRC32Table(155) = &H67DD4ACC
        m_CRC32Table(156) = &HF9B9DF6F
        m_CRC32Table(157) = &H8EBEEFF9
        m_CRC32Table(158) = &H17B7BE43
        m_CRC32Table(159) = &H60B08ED5
        m_CRC32Table(160) = &HD6D6A3E8
        m_CRC32Table(161) = &HA1D1937E
        m_CRC32Table(162) = &H38D8C2C4
        m_CRC32Table(163) = &H4FDFF252
        m_CRC32Table(164) = &HD1BB67F1
        m_CRC32Table(165) = &HA6BC5767
        m_CRC32Table(166) = &H3FB506DD
        m_CRC32Table(167) = &H48B2364B
        m_CRC32Table(168) = &HD80D2BDA
        m_CRC32Table(169) = &HAF0A1B4C
        m_CRC32Table(170) = &H36034AF6
        m_CRC32Table(171) = &H41047A60
        m_CRC32Table(172) = &HDF60EFC3
        m_CRC32Table(173) = &HA867DF55
        m_CRC32Table(174) = &H316E8EEF
        m_CRC32Table(175) = &H4669BE79
        m_CRC32Table(176) = &HCB61B38C
        m_CRC32Table(177) = &HBC66831A
        m_CRC32Table(178) = &H256FD2A0
        m_CRC32Table(179) = &H5268E236
        m_CRC32Table(180) = &HCC0C7795
        m_CRC32Table(181) = &HBB0B4703
        m_CRC32Table(182) = &H220216B9
        m_CRC32Table(183) = &H5505262F
        m_CRC32Table(184) = &HC5BA3BBE
        m_CRC32Table(185) = &HB2BD0B28
        m_CRC32Table(186) = &H2BB45A92
        m_CRC32Table(187) = &H5CB36A04
        m_CRC32Table(188) = &HC2D7FFA7
        m_CRC32Table(189) = &HB5D0CF31
        m_CRC32Table(190) = &H2CD99E8B
        m_CRC32Table(191) = &H5BDEAE1D
        m_CRC32Table(192) = &H9B64C2B0
        m_CRC32Table(193) = &HEC63F226
        m_CRC32Table(194) = &H756AA39C
        m_CRC32Table(195) = &H26D930A
        m_CRC32Table(196) = &H9C0906A9
        m_CRC32Table(197) = &HEB0E363F
        m_CRC32Table(198) = &H72076785
        m_CRC32Table(199) = &H5005713
        m_CRC32Table(200) = &H95BF4A82
        m_CRC32Table(201) = &HE2B87A14
        m_CRC32Table(202) = &H7BB12BAE
        m_CRC32Table(203) = &HCB61B38
        m_CRC32Table(204) = &H92D28E9B
        m_CRC32Table(205) = &HE5D5BE0D
        m_CRC32Table(206) = &H7CDCEFB7
        m_CRC32Table(207) = &HBDBDF21
        m_CRC32Table(208) = &H86D3D2D4
        m_CRC32Table(209) = &HF1D4E242
        m_CRC32Table(210) = &H68DDB3F8
        m_CRC32Table(211) = &H1FDA836E
        m_CRC32Table(212) = &H81BE16CD
        m_CRC32Table(213) = &HF6B9265B
        m_CRC32Table(214) = &H6FB077E1
        m_CRC32Table(215) = &H18B74777
        m_CRC32Table(216) = &H88085AE6
        m_CRC32Table(217) = &HFF0F6A70
        m_CRC32Table(218) = &H66063BCA
        m_CRC32Table(219) = &H11010B5C
        m_CRC32Table(220) = &H8F659EFF
        m_CRC32Table(221) = &HF862AE69
        m_CRC32Table(222) = &H616BFFD3
        m_CRC32Table(223) = &H166CCF45
        m_CRC32Table(224) = &HA00AE278
        m_CRC32Table(225) = &HD70DD2EE
        m_CRC32Table(226) = &H4E048354
        m_CRC32Table(227) = &H3903B3C2
        m_CRC32Table(228) = &HA7672661
        m_CRC32Table(229) = &HD06016F7
        m_CRC32Table(230) = &H4969474D
        m_CRC32Table(231) = &H3E6E77DB
        m_CRC32Table(232) = &HAED16A4A
        m_CRC32Table(233) = &HD9D65ADC
        m_CRC32Table(234) = &H40DF0B66
        m_CRC32Table(235) = &H37D83BF0
        m_CRC32Table(236) = &HA9BCAE53
        m_CRC32Table(237) = &HDEBB9EC5
        m_CRC32Table(238) = &H47B2CF7F
        m_CRC32Table(239) = &H30B5FFE9
        m_CRC32Table(240) = &HBDBDF21C
        m_CRC32Table(241) = &HCABAC28A
        m_CRC32Table(242) = &H53B39330
        m_CRC32Table(243) = &H24B4A3A6
        m_CRC32Table(244) = &HBAD03605
        m_CRC32Table(245) = &HCDD70693
        m_CRC32Table(246) = &H54DE5729
        m_CRC32Table(247) = &H23D967BF
        m_CRC32Table(248) = &HB3667A2E
        m_CRC32Table(249) = &HC4614AB8
        m_CRC32Table(250) = &H5D681B02
        m_CRC32Table(251) = &H2A6F2B94
        m_CRC32Table(252) = &HB40BBE37
        m_CRC32Table(253) = &HC30C8EA1
        m_CRC32Table(254) = &H5A05DF1B
        m_CRC32Table(255) = &H2D02EF8D
        Dim I As Long
        Dim strAssembly As String

        ' Same two-digits-per-byte encoding as the CRC16 code; its length must stay even for the
        ' parsing loop below.
        strAssembly = "5589E557565053518B45088B008B750C8B7D108B4D1431DB8A1E30C3C1E80833049F464975F28B4D088901595B585E5F89EC5DC21000"

        ReDim m_CRC32Asm(Len(strAssembly) \ 2 - 1)
        For I = 1 To Len(strAssembly) Step 2
            ' Same index mapping as in InitializeCRC16: I \ 2 turns 1, 3, 5 into 0, 1, 2.
            m_CRC32Asm(I \ 2) = Val("&H" & Mid(strAssembly, I, 2))
        Next

        ' Set last so the Algorithm setter runs this only once per instance.
        m_CRC32Init = True

    End Sub

    Public ReadOnly Property ReadCRC() As String
        Get
            ReadCRC = strReadCRC
        End Get
    End Property
    Public ReadOnly Property MyCRC() As String
        Get
            MyCRC = strMyCRC
        End Get
    End Property

    Public Sub New()
        ' Assigning through the property builds the CRC32 table and code and clears the registers,
        ' so a new instance can take AddBytes immediately.
        Algorithm = CRCAlgorithms.CRC32
    End Sub

End Class
