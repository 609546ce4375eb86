' Reads identity data from a connected controller through ffrmConnect.oComm, and writes some of it
' back. Each getter issues a new diagnostic upload, given an index and a byte count. It decodes
' the returned bytes into text or a big-endian number, stores the result in the matching mvar
' field and returns it. Writable properties fill the shared g_SendData buffer and download it with
' CCP_DIAG_SVC_DNLOAD. Only if that returns 1 do they call InitActionCode to burn EEPROM. Cal_Map
' reads Map_Type first to choose its length, and EMM_Brd_Rev relies on base26 to turn revision
' letters into numbers.
Imports System.Math

Public Class cIdentity
    '_________ *** IDENTITY *** _________
    Private mvarBoot_Ver As String
    ''' <summary>
    ''' The getters overwrite these fields on every read, but no getter returns a stored value
    ''' without doing a new upload first.
    ''' </summary>
    Private mvarCal_Chksum As String
    Private mvarCal_Map As String
    Private mvarDate_Code As String
    Private mvarEmm_SN As String
    Private mvarEng_SN As String
    Private mvarMap_Type As Integer
    Private mvarMfg_Data As String
    Private mvarSoft_Rev As String
    Private mvarSoft_Ver As String
    Private mvarCoproc_Soft_Rev As String
    Private mvarEMM_Brd_PN As String
    Private mvarEMM_Brd_Rev As String
    Private mvarEMM_Assy_PN As String
    Private mvarDEVICE_PN As String
    Private mvarIPS_Rev As String
    '_______ *** IDENTITY CLASS *** _________

    Public Property [Boot_Ver]() As String
        Get
            Dim m_sp As Byte()
            ' Index 4, 4 bytes; every returned byte, zeros included, becomes a character, with no
            ' terminator check as in Cal_Map.
            m_sp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(4, 4)
            If IsArrayAllocated(m_sp) = True Then 'all good so far, continute
                mvarBoot_Ver = vbNullString
                Dim MHGVAR As Integer
                ' LBound to UBound lets the string length follow whatever the upload actually
                ' returned.
                For MHGVAR = LBound(m_sp) To UBound(m_sp)
                    mvarBoot_Ver = mvarBoot_Ver & Chr(m_sp(MHGVAR))
                Next
                Return mvarBoot_Ver
            Else 'is null
                mvarBoot_Ver = vbNullString
                Return vbNullString
            End If
        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Public Property [Cal_Chksum]() As String
        Get
            Dim m_sp As Byte()
            m_sp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(80, 2)
            If IsArrayAllocated(m_sp) = True Then 'all good so far, continute
                mvarCal_Chksum = vbNullString
                ' Big-endian 16-bit value turned into its decimal text, e.g. bytes 18 and 52 give
                ' 18*256+52 = "4660".
                mvarCal_Chksum = m_sp(0) * 256 + m_sp(1)
                Return mvarCal_Chksum
            Else 'is null
                mvarCal_Chksum = vbNullString
                Return vbNullString
            End If
        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Public Property [Cal_Map]() As String
        Get
            Dim m_sp As Byte()
            ' Map_Type is the property, so this line does a separate upload of index 3 first; a
            ' map type of 501 or more reads 16 bytes, anything lower (including 0 on a failed
            ' read) reads 8.
            If Map_Type >= 501 Then  'COMING FROM THE 500 SERIES
                m_sp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(115, 16)
            Else             'COMING FROM THE 100/400 SERIES
                m_sp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(115, 8)
            End If
            If IsArrayAllocated(m_sp) = True Then 'all good so far, continute
                mvarCal_Map = vbNullString
                Dim MHGVAR As Integer
                For MHGVAR = 0 To UBound(m_sp)
                    ' A 0 or 255 byte ends the text, so bytes "A","B",0,"C" yield "AB".
                    If m_sp(MHGVAR) = 0 Or m_sp(MHGVAR) = 255 Then Exit For
                    mvarCal_Map = mvarCal_Map & Chr(m_sp(MHGVAR))
                Next
                Return mvarCal_Map
            Else 'is null
                mvarCal_Map = vbNullString
                Return vbNullString
            End If
        End Get
        Set(ByVal value As String)

        End Set
    End Property
    Public Property [Coproc_Soft_Rev]() As String
        Get
            Dim m_sp As Byte()
            m_sp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(5, 3)
            If IsArrayAllocated(m_sp) = True Then '**all good so far, continute
                ' Big-endian 24-bit value returned as decimal text, e.g. 1,2,3 gives 65536+512+3 =
                ' "66051".
                mvarCoproc_Soft_Rev = m_sp(0) * 65536 + m_sp(1) * 256 + m_sp(2)
                Return mvarCoproc_Soft_Rev
            Else '**is null
                mvarCoproc_Soft_Rev = vbNullString
                Return vbNullString
            End If
        End Get
        Set(ByVal value As String)

        End Set
    End Property
    Public Property [Date_Code]() As String
        Get
            Dim m_sp As Byte()
            ' Index 114, 6 bytes, decoded the same way as Cal_Map, stopping at the first 0 or 255.
            m_sp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(114, 6)
            If IsArrayAllocated(m_sp) = True Then '**all good so far, continute
                mvarDate_Code = vbNullString
                Dim MHGVAR As Integer
                For MHGVAR = 0 To UBound(m_sp)
                    If m_sp(MHGVAR) = 0 Or m_sp(MHGVAR) = 255 Then Exit For
                    mvarDate_Code = mvarDate_Code & Chr(m_sp(MHGVAR))
                Next MHGVAR
                Return mvarDate_Code
            Else '**is null
                mvarDate_Code = vbNullString
                Return vbNullString
            End If
        End Get
        Set(ByVal value As String)
            '- fill the g_SendData array with blanks, then load value
            Dim MHGVAR As Integer
            ' Printable ASCII (codes 32 to 126) is uppercased and stored; any other character
            ' becomes 0, which the getter then treats as the end of the text.
            For MHGVAR = 0 To Len(value) - 1
                If Asc(Mid(value, MHGVAR + 1, 1)) > 31 And Asc(Mid(value, MHGVAR + 1, 1)) < 127 Then
                    g_SendData(MHGVAR) = Asc(UCase(Mid(value, MHGVAR + 1, 1)))
                Else
                    g_SendData(MHGVAR) = 0
                End If
            Next MHGVAR
            ' Zero-pads the remainder so that exactly 6 bytes are defined for the download below.
            For MHGVAR = Len(value) To 6 - 1
                g_SendData(MHGVAR) = 0
            Next MHGVAR
            '- verify and write contents
            Dim pbResult As Byte
            ' The RAM download has to return 1 before the EEPROM burn is attempted; on any other
            ' result the property exits without burning.
            pbResult = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(114, 6, g_SendData)
            If pbResult <> 1 Then Err_Handle("RAM write error", "EMM Date Code") : Exit Property
            '- burn to EEPROM
            pbResult = InitActionCode(119, False, True)
            ' InitActionCode 119 is used here, while the other EMM fields use 118.
            If pbResult <> 1 Then Err_Handle("EEPROM write error", "EMM Date Code")
        End Set
    End Property
    Public Property [DEVICE_PN]() As String
        Get
            Dim m_sp As Byte()
            ' Unlike the other fields, this reads memory directly: the transfer address is set
            ' first, and if that call does not return 1 the getter falls through to "ERR".
            If ffrmConnect.oComm.CCP_SET_MTA(&H1001D4, 2) = 1 Then '**set the mta for next call
                m_sp = ffrmConnect.oComm.CCP_UPLOAD(16, 2)
                If IsArrayAllocated(m_sp) = True Then '**all good so far, continute
                    mvarDEVICE_PN = vbNullString
                    Dim MHGVAR As Integer = 0
                    For MHGVAR = 0 To 15
                        ' 255 bytes are skipped wherever they occur, but zero bytes are kept as
                        ' characters.
                        If m_sp(MHGVAR) <> 255 Then mvarDEVICE_PN = mvarDEVICE_PN & Chr(m_sp(MHGVAR))
                    Next MHGVAR
                    ' When there is no "-", InStr gives 0 and Left with length -1 raises an error;
                    ' Resume Next swallows it, so the full string is kept.
                    On Error Resume Next
                    ' Keeps only the text before the first dash, e.g. "12345-A" becomes "12345".
                    mvarDEVICE_PN = Left(mvarDEVICE_PN, InStr(mvarDEVICE_PN, "-") - 1)
                    On Error GoTo 0
                    ' An empty result, from all-255 data or a leading dash, is reported as
                    ' "BLANK".
                    If mvarDEVICE_PN = "" Then mvarDEVICE_PN = "BLANK"
                    Return mvarDEVICE_PN
                End If
            End If
            ' Reached when setting the address fails or the upload returns nothing.
            Return "ERR"
        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Public Property [EMM_Assy_PN]() As String
        Get
            Dim m_sp As Byte()
            ' Index 6, 16 bytes.
            m_sp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(6, 16)
            If IsArrayAllocated(m_sp) = True Then 'all good so far, continute
                mvarEMM_Assy_PN = vbNullString
                Dim MHGVAR As Integer
                For MHGVAR = 0 To 15
                    ' Both 0 and 255 are dropped wherever they appear, so a zero inside the data
                    ' is removed instead of ending the text.
                    If m_sp(MHGVAR) <> 255 And m_sp(MHGVAR) <> 0 Then mvarEMM_Assy_PN = mvarEMM_Assy_PN & Chr(m_sp(MHGVAR))
                Next MHGVAR
                Return mvarEMM_Assy_PN
            Else 'is null
                ' On a failed read this returns "ERR", not an empty string.
                Return "ERR"
            End If
        End Get
        Set(ByVal value As String)
            '**fill the g_SendData array with blanks, then load value
            Dim MHGVAR As Integer
            For MHGVAR = 0 To Len(value) - 1
                ' Every character is uppercased and stored with no printable-range filter, unlike
                ' Date_Code.
                g_SendData(MHGVAR) = Asc(UCase(Mid(value, MHGVAR + 1, 1)))
            Next MHGVAR
            For MHGVAR = Len(value) To 16 - 1
                ' Pads with 255, which the getter drops, so short values read back unchanged.
                g_SendData(MHGVAR) = 255
            Next MHGVAR
            '**verify and write contents
            Dim pbResult As Byte
            pbResult = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(6, 16, g_SendData)
            If pbResult <> 1 Then Err_Handle("RAM write error", "EMM_Brd_PN") : Exit Property
            '**burn to EEPROM
            pbResult = InitActionCode(118, False, True)
            If pbResult <> 1 Then Err_Handle("EEPROM write error", "EMM_Brd_PN")
        End Set
    End Property
    Public Property [EMM_Brd_PN]() As String
        Get
            Dim m_sp As Byte()
            ' Index 7, 16 bytes; 255 bytes are dropped but zeros are kept.
            m_sp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(7, 16)
            If IsArrayAllocated(m_sp) = True Then '**all good so far, continute
                mvarEMM_Brd_PN = vbNullString
                Dim MHGVAR As Integer
                For MHGVAR = 0 To 15
                    If m_sp(MHGVAR) <> 255 Then mvarEMM_Brd_PN = mvarEMM_Brd_PN & Chr(m_sp(MHGVAR))
                Next MHGVAR
                Return mvarEMM_Brd_PN
            Else '**is null
                Return "ERR"
            End If
        End Get
        Set(ByVal value As String)
            '**fill the g_SendData array with blanks, then load value
            Dim MHGVAR As Integer
            For MHGVAR = 0 To Len(value) - 1
                g_SendData(MHGVAR) = Asc(UCase(Mid(value, MHGVAR + 1, 1)))
            Next MHGVAR
            For MHGVAR = Len(value) To 16 - 1
                g_SendData(MHGVAR) = 255
            Next MHGVAR
            '**verify and write contents
            Dim pbResult As Byte
            ' Same download-then-burn order as EMM_Assy_PN, on index 7.
            pbResult = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(7, 16, g_SendData)
            If pbResult <> 1 Then Err_Handle("RAM write error", "EMM_Brd_PN") : Exit Property
            '**burn to EEPROM
            pbResult = InitActionCode(118, False, True)
            If pbResult <> 1 Then Err_Handle("EEPROM write error", "EMM_Brd_PN")
        End Set
    End Property


    Public Property [EMM_Brd_Rev]() As String
        Get
            Dim m_sp As Byte()
            ' Reads the same index 7 block as EMM_Brd_PN; the revision is the suffix after its
            ' first dash.
            m_sp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(7, 16)
            If IsArrayAllocated(m_sp) = True Then '**all good so far, continute
                mvarEMM_Brd_Rev = vbNullString
                Dim MHGVAR As Integer
                For MHGVAR = 0 To 15
                    If m_sp(MHGVAR) = 0 Or m_sp(MHGVAR) = 255 Then Exit For
                    ' Uppercasing here makes letters reach base26 in the A to Z form its patterns
                    ' expect.
                    mvarEMM_Brd_Rev = mvarEMM_Brd_Rev & UCase(Chr(m_sp(MHGVAR)))
                Next MHGVAR
                Dim iTemp As Integer = InStr(mvarEMM_Brd_Rev, "-")
                ' No dash means revision "0"; assigning to EMM_Brd_Rev inside its own getter sets
                ' the value the getter returns.
                If iTemp = 0 Then
                    EMM_Brd_Rev = 0
                Else
                    mvarEMM_Brd_Rev = Right(mvarEMM_Brd_Rev, Len(mvarEMM_Brd_Rev) - iTemp)
                    ' E.g. "ABC-B" gives suffix "B", which base26 turns into 66-64+100 = "102".
                    EMM_Brd_Rev = base26(mvarEMM_Brd_Rev)
                End If
                '**check if we have returned null.. if so, return 0
                If EMM_Brd_Rev.Trim = "" Then EMM_Brd_Rev = "0"
            Else       '**is null
                ' The integer 0 is converted to "0" for the String return.
                Return 0
            End If
        End Get
        Set(ByVal value As String)
            '**this one is easier done in the main code than in the class
        End Set
    End Property

    Public Property [Emm_SN]() As String
        Get
            Dim m_sp As Byte()
            m_sp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(113, 4)
            If IsArrayAllocated(m_sp) = True Then '**all good so far, continute
                mvarEmm_SN = vbNullString
                ' The top bit of the first byte is masked off, giving a 31-bit value; e.g.
                ' 128,0,1,0 gives 256. Str adds a leading space for non-negative numbers, giving "
                ' 256".
                mvarEmm_SN = Str((m_sp(0) And 127) * 16777216 + m_sp(1) * 65536 + m_sp(2) * 256 + m_sp(3))
                Return mvarEmm_SN
            Else '**is null
                mvarEmm_SN = vbNullString
                Return vbNullString
            End If
        End Get
        Set(ByVal value As String)
            ' Splits Val(value) into four big-endian bytes, e.g. 66051 gives 0,1,2,3; the high bit
            ' the getter masks is written from the value itself.
            g_SendData(0) = Val(value) \ (256 ^ 3)
            g_SendData(1) = (Val(value) Mod 256 ^ 3) \ 65536
            g_SendData(2) = (Val(value) Mod 65536) \ 256
            g_SendData(3) = (Val(value) Mod 256)
            Dim pbResult As Byte
            pbResult = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(113, 4, g_SendData)
            If pbResult <> 1 Then Err_Handle("RAM write error", "EMM S/N") : Exit Property
            ' The EMM serial is burned with InitActionCode 118.
            pbResult = InitActionCode(118, False, True)
            If pbResult <> 1 Then Err_Handle("EEPROM write error", "EMM S/N")
        End Set
    End Property
    Public Property [Eng_SN]() As String
        Get
            Dim m_sp As Byte()
            m_sp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(112, 4)
            If IsArrayAllocated(m_sp) = True Then '**all good so far, continute
                ' Same 31-bit decode as Emm_SN, but with no Str call, so there is no leading
                ' space.
                mvarEng_SN = (m_sp(0) And 127) * 16777216 + m_sp(1) * 65536 + m_sp(2) * 256 + m_sp(3)
                Return mvarEng_SN
            Else '**is null
                mvarEng_SN = vbNullString
                Return vbNullString
            End If
        End Get
        Set(ByVal value As String)
            ' Same four-byte big-endian split as the Emm_SN setter.
            g_SendData(0) = Val(value) \ (256 ^ 3)
            g_SendData(1) = (Val(value) Mod 256 ^ 3) \ 65536
            g_SendData(2) = (Val(value) Mod 65536) \ 256
            g_SendData(3) = (Val(value) Mod 256)
            Dim pbResult As Byte
            pbResult = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(112, 4, g_SendData)
            If pbResult <> 1 Then Err_Handle("RAM write error", "Engine S/N") : Exit Property
            ' The engine serial uses InitActionCode 83 instead of 118.
            pbResult = InitActionCode(83, False, True)
            If pbResult <> 1 Then Err_Handle("EEPROM write error", "Engine S/N")
        End Set
    End Property

    Public ReadOnly Property [IPS_Rev]() As String
        Get
            Dim m_sp As Byte()
            m_sp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(8, 3)
            If IsArrayAllocated(m_sp) = True Then '**all good so far, continute
                ' 24-bit big-endian value returned as decimal text, as in Coproc_Soft_Rev.
                mvarIPS_Rev = m_sp(0) * 65536 + m_sp(1) * 256 + m_sp(2)
                Return mvarIPS_Rev
            Else '**is null
                mvarIPS_Rev = vbNullString
                Return vbNullString
            End If
        End Get
    End Property
    Public ReadOnly Property [IPS_Status]() As String()
        Get
            ' Always returns three strings; each one stays "" if the upload fails or its byte has
            ' no mapping below.
            Dim m_sp() As Byte, Res(2) As String
            Res(0) = "" : Res(1) = "" : Res(2) = ""
            IPS_Status = Res
            m_sp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(170, 3)
            If IsArrayAllocated(m_sp) = True Then '**all good so far, continute
                ' Bytes 0 and 1 map to "false"/"true"; any other value leaves the entry empty.
                Select Case m_sp(0)
                    Case 0
                        Res(0) = "false"
                    Case 1
                        Res(0) = "true"
                End Select
                Select Case m_sp(1)
                    Case 0
                        Res(1) = "false"
                    Case 1
                        Res(1) = "true"
                End Select
                Select Case m_sp(2)
                    ' Third byte: 12 is high, 14 medium, 15 low and 0 manual; other values give
                    ' "".
                    Case 12
                        Res(2) = "high"
                    Case 14
                        Res(2) = "medium"
                    Case 15
                        Res(2) = "low"
                    Case 0
                        Res(2) = "manual"
                End Select
                IPS_Status = Res
            End If
        End Get
    End Property
    Public Property [Map_Type]() As Integer
        '_________*** MAP_TYPE ***
        Get
            Dim m_sp As Byte()
            m_sp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(3, 2)
            If IsArrayAllocated(m_sp) = True Then '**all good so far, continute
                ' 16-bit big-endian, e.g. 1 and 245 give 501; a failed read gives 0, which sends
                ' Cal_Map to its 8-byte read.
                mvarMap_Type = m_sp(0) * 256 + m_sp(1)
                Return mvarMap_Type
            Else '**is null
                mvarMap_Type = 0
                Return 0
            End If
        End Get
        Set(ByVal value As Integer)

        End Set
    End Property
    Public Property [Mfg_Data]() As String
        Get
            Dim m_sp As Byte()
            ' Index 117, 6 bytes, ending at the first 0 or 255.
            m_sp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(117, 6)
            If IsArrayAllocated(m_sp) = True Then '**all good so far, continute
                mvarMfg_Data = vbNullString
                Dim MHGVAR As Integer
                For MHGVAR = 0 To 5
                    If m_sp(MHGVAR) = 0 Or m_sp(MHGVAR) = 255 Then Exit For
                    mvarMfg_Data = mvarMfg_Data & Chr(m_sp(MHGVAR))
                Next MHGVAR
                Return mvarMfg_Data
            Else '**is null
                Return vbNullString
            End If
        End Get
        Set(ByVal value As String)
            '**fill the g_SendData array with blanks, then load value
            Dim MHGVAR As Integer
            For MHGVAR = 0 To Len(value) - 1
                If Asc(Mid(value, MHGVAR + 1, 1)) > 31 And Asc(Mid(value, MHGVAR + 1, 1)) < &H7F Then
                    ' Same printable filter as Date_Code, but the case is preserved here.
                    g_SendData(MHGVAR) = Asc(Mid(value, MHGVAR + 1, 1))
                Else
                    g_SendData(MHGVAR) = 0
                End If
            Next MHGVAR
            For MHGVAR = Len(value) To 6 - 1
                g_SendData(MHGVAR) = 0
            Next MHGVAR
            '**Verify and write contents
            Dim pbResult As Byte
            ' The RAM download has to succeed before the InitActionCode 118 burn.
            pbResult = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(117, 6, g_SendData)
            If pbResult <> 1 Then Err_Handle("RAM write error", "Mfg Data") : Exit Property
            '**Burn to EEPROM
            pbResult = InitActionCode(118, False, True)
            If pbResult <> 1 Then Err_Handle("EEPROM write error", "Mfg Data")
        End Set
    End Property
    Public Property [Soft_Rev]() As String
        Get
            Dim m_sp As Byte()
            m_sp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(1, 3)
            If IsArrayAllocated(m_sp) = True Then '**all good so far, continute
                ' Index 1, decoded as a 24-bit big-endian number.
                mvarSoft_Rev = m_sp(0) * 65536 + m_sp(1) * 256 + m_sp(2)
                Return mvarSoft_Rev
            Else '**is null
                mvarSoft_Rev = vbNullString
                Return vbNullString
            End If
        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Public Property [Soft_Ver]() As String
        Get
            Dim m_sp As Byte()
            m_sp = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(111, 3)
            If IsArrayAllocated(m_sp) = True Then '**all good so far, continute
                ' Index 111, with the same 24-bit decode as Soft_Rev.
                mvarSoft_Ver = m_sp(0) * 65536 + m_sp(1) * 256 + m_sp(2)
                Return mvarSoft_Ver
            Else '**is null
                mvarSoft_Ver = vbNullString
                Return vbNullString
            End If
        End Get
        Set(ByVal value As String)

        End Set
    End Property
    ''' <summary>
    ''' Maps a revision suffix to text: one or two digits pass through, letters become 100 plus
    ''' their position, an empty input gives "100", and anything else, such as three characters or
    ''' mixed letters and digits, returns "", which EMM_Brd_Rev then reports as "0".
    ''' </summary>
    Function base26(ByVal strData As String) As String
        '**Function to take a string of up to two characters
        '**and convert it to a "Base 26" value
        Dim strTemp As String = ""
        If strData Like "[0-9]" Or strData Like "[0-9][0-9]" Then
            strTemp = strData
        ElseIf strData = "" Then
            ' The integer 100 is stored as the text "100".
            strTemp = 100  '**just in case someone leaves the brd rev field blank
        ElseIf strData Like "[A-Z][A-Z]" Then
            strTemp = strData
            ' Two letters: (first-64)*26 + (second-64) + 100, so "AB" gives 1*26+2+100 = 128 and
            ' "ZZ" gives 802.
            strData = (Asc(Left(strData, 1)) - 64) * 26 + (Asc(Right(strData, 1)) - 64) + 100
            strTemp = strData
        ElseIf strData Like "[A-Z]" Then
            ' One letter: "A" gives 101 and "Z" gives 126, so single letters sort below every
            ' two-letter value.
            strData = Asc(strData) - 64 + 100
            strTemp = strData
        End If
        Return strTemp
    End Function
    '_______ *** end of section *** ___________

    Sub New()

    End Sub
    ''' <summary>
    ''' Shows Msg in a timed message box titled Hdr; time is passed on to TimedMsgBox as given and
    ''' defaults to 1.
    ''' </summary>
    Private Sub Err_Handle(ByVal Msg As String, ByVal Hdr As String, Optional ByVal time As Long = 1)
        TimedMsgBox.MsgBoxEx(Msg, time, , Hdr)
        Exit Sub
    End Sub
End Class
