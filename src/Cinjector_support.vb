Imports VB = Microsoft.VisualBasic

''' <summary>
''' Globals filled by ParameterData from one comma-separated injector line. Each call overwrites
''' only the entries its layout uses, so other entries keep values from an earlier call.
''' </summary>
Module Cinjector_support

    Public LUVC_PDS_TYPE As Collection
    Public strPW(11) As String
    Public VC_PDS_TYPE As Collection
    Public MULT_PT_LUVC_PDS_TYPE As Collection
    Public strSN As String
    Public Const LLIM = 249
    Public Const ULIM = 6001
    Public strA(2) As String
    Public strB(2) As String
    Public CylNum As Integer
    Public strDelay As String
    Public strPress As String
    Public strCycCount As String
    Public strDLY(3) As String
    Public strF(11) As String
    Public strPWD(3) As String
    Public strCoeff(3) As String
    ''' <summary>
    ''' New collections are built on every call, so calling this before each parse never duplicates
    ''' the site numbers.
    ''' </summary>
    Public Sub SetInjTypes()
        LUVC_PDS_TYPE = New Collection
        VC_PDS_TYPE = New Collection
        MULT_PT_LUVC_PDS_TYPE = New Collection

        LUVC_PDS_TYPE.Add(71)
        '"Light Duty Stick" - when refeshing read and write lookup table data
        LUVC_PDS_TYPE.Add(72)
        '"Mid Duty Stack" - when refeshing read and write lookup table data
        LUVC_PDS_TYPE.Add(73)
        '"Heavy Duty Screw" - when refeshing read and write lookup table data
        LUVC_PDS_TYPE.Add(76)
        '"Secondary for DES" - when refeshing read and write lookup table data
        LUVC_PDS_TYPE.Add(82)
        ' "Differential Secondary" - when refeshing read and write lookup table data

        VC_PDS_TYPE.Add(75)
        '"K_Site", - when refeshing read and write voice coil coeff's
        VC_PDS_TYPE.Add(78)
        '"N_Site", - when refeshing read and write voice coil coeff's
        VC_PDS_TYPE.Add(80)
        '"P_Site", - when refeshing read and write voice coil coeff's
        VC_PDS_TYPE.Add(85)
        '"U_Site" - when refeshing read and write voice coil coeff's

        MULT_PT_LUVC_PDS_TYPE.Add(86)
        '"LUT_V_Site" - when refeshing read and write voice coil coeff's
    End Sub

    ''' <summary>
    ''' The field count picks the layout: 5 is DI and rejected, 7 or 8 is voice coil, 33 or 34 is
    ''' four-point look-up, 41 or 42 is twelve-point look-up. The extra field in each pair is the
    ''' cycle count. True is returned only when the S/N site number is in that layout's collection
    ''' and the S/N has 14 characters.
    ''' </summary>
    Public Function ParameterData(ByVal sline As String) As Boolean
        '// Read the parameter block contained in sline and parse to provide seperate variables
        '//	for each parameter located in globals in this module.  This parsing and default values
        '// based on S/N prefix of letter.
        'Returns true for OK, false for problems (in which case, calling program should exit with popup application ends)

        Dim sp As cParser   '//		//for parsing turn-on string
        Dim c As Collection
        Dim n As Object
        Dim i As Integer
        Dim ok As Boolean

        sp = New cParser
        c = New Collection
        SetInjTypes() 'Sets values for site numbers for LUVC_PDS_TYPE, VC_PDS_TYPE, and MULT_PT_LUVC_PDS_TYPE
        sp.init(sline, ",")

        Dim s2 As String = sp.nextToken
        ' Collecting stops at the first zero-length token, so fields after it are not counted.
        While Len(s2) > 0
            c.Add(s2)
            s2 = sp.nextToken
        End While

        Select Case c.Count

            'Check for correct S/N and obtain the parameters in it
            Case 5      '///////////////////////////// DI STYLE INJECTORS!!!!!!!!!!!!!!!!!!!!!
                TimedMsgBox.MsgBoxEx("DI style injectors are not supported", 1, MsgBoxStyle.Information, "Injector Data")
                GoTo InvalidInjector
            Case 7, 8 '///////////////////////// Voice Coil ///////////////////////
                'check for and read in old style S/N and parameters. 7 elements in all, according to old style
                'Map new style to old so everything can be treated the same.

                'extract those field values
                For i = 0 To 3

                    ' Collection indexes from 1: c(1) to c(4) are coefficients, c(5) the S/N, c(6)
                    ' delay, c(7) pressure, c(8) the optional cycle count.
                    strCoeff(i) = CStr(c(i + 1))

                Next

                strSN = CStr(c(5))
                strDelay = CStr(c(6))
                strPress = CStr(c(7))
                ' For a 7-field line strCycCount is cleared.
                strCycCount = Nothing
                If c.Count = 8 Then strCycCount = CStr(c(8))

                'strip out the injector ID from the serial number
                ok = False
                For Each n In VC_PDS_TYPE
                    ' Characters 12 and 13 of the S/N hold the site number, e.g. "78" matches. Val
                    ' gives 0 for a short or non-numeric S/N, which matches no listed type.
                    If Val(Mid(strSN, 12, 2)) = n Then ok = True
                Next
                If Not ok Then
                    TimedMsgBox.MsgBoxEx("S/N indicates something other than a Voice Coil Injector", 2, MsgBoxStyle.Critical, "Injector Data")
                    GoTo InvalidInjector
                End If

            ' Layout: c(1) S/N, c(2) to c(9) PW, c(10) delay, c(11) pressure, c(12) to c(15) A0,
            ' B0, A1, B1 interleaved, c(16) to c(19) DLY, c(20) and c(21) A2 and B2, c(22) to
            ' c(29) F, c(30) to c(33) PWD, c(34) optional cycle count.
            Case 33, 34  '///////////////////////// Look-Up Voice Coil, 4 point ///////////////////////
                'read in old style S/N and parameters.
                'Map new style to old so everything can be treated the same.

                strSN = CStr(c(1))

                'extract those field values
                For i = 0 To 7

                    strPW(i) = CStr(c(i + 2))

                Next

                strDelay = CStr(c(10))
                strPress = CStr(c(11))

                For i = 0 To 1
                    strA(i) = CStr(c(i * 2 + 12))
                    strB(i) = CStr(c(i * 2 + 13))
                Next

                For i = 0 To 3
                    strDLY(i) = CStr(c(i + 16))
                Next

                strA(2) = CStr(c(20))
                strB(2) = CStr(c(21))

                For i = 0 To 7
                    strF(i) = CStr(c(i + 22))
                Next

                For i = 0 To 3
                    strPWD(i) = CStr(c(i + 30))
                Next

                strCycCount = Nothing
                If c.Count = 34 Then strCycCount = c(34)

                'strip out the injector ID from the serial number
                ok = False
                For Each n In LUVC_PDS_TYPE
                    'n values showing as Long if both sides are cast to int before comp
                    If Val(VB.Mid(strSN, 12, 2)) = n Then ok = True
                Next

                If Not ok Then
                    TimedMsgBox.MsgBoxEx("S/N indicates something other than a Look-Up Table Voice Coil Injector", 2, MsgBoxStyle.Critical, "Injector Data")
                    GoTo InvalidInjector
                End If

            ' Same order as the four-point layout but with 12 PW and 12 F entries: PW c(2) to
            ' c(13), delay c(14), pressure c(15), A and B c(16) to c(19), DLY c(20) to c(23), A2
            ' and B2 c(24) and c(25), F c(26) to c(37), PWD c(38) to c(41), cycle count c(42).
            Case 41, 42 '///////////////////////// Look-Up Voice Coil, 12 points ///////////////////////

                'read in old style S/N and parameters. 
                'Map new style to old so everything can be treated the same.

                strSN = CStr(c(1))

                'extract those field values
                For i = 0 To 11

                    strPW(i) = CStr(c(i + 2))

                Next

                strDelay = CStr(c(14))
                strPress = CStr(c(15))

                For i = 0 To 1
                    strA(i) = CStr(c(i * 2 + 16))
                    strB(i) = CStr(c(i * 2 + 17))
                Next

                For i = 0 To 3
                    strDLY(i) = CStr(c(i + 20))
                Next

                strA(2) = CStr(c(24))
                strB(2) = CStr(c(25))

                For i = 0 To 11
                    strF(i) = CStr(c(i + 26))
                Next

                For i = 0 To 3
                    strPWD(i) = CStr(c(i + 38))
                Next

                strCycCount = Nothing
                If c.Count = 42 Then strCycCount = c(42)

                'strip out the injector ID from the serial number
                ok = False
                For Each n In MULT_PT_LUVC_PDS_TYPE
                    'n values showing as Long if both sides are cast to int before comp
                    If Val(VB.Mid(strSN, 12, 2)) = n Then ok = True
                Next

                If Not ok Then
                    TimedMsgBox.MsgBoxEx("S/N indicates something other than a 12 point Look-Up Table Voice Coil Injector", 2, MsgBoxStyle.Critical, "Injector Data")
                    GoTo InvalidInjector
                End If

            Case Else                               '///////////////////////////////// ERROR//////////////////////////////
                TimedMsgBox.MsgBoxEx("The injector data does not contain a valid" & vbCrLf & "number of parameters (" & CStr(c.Count) & ")", 2, MsgBoxStyle.Critical, "Injector data")
                GoTo InvalidInjector

        End Select

        'check that serial number is 14 chars long
        If Len(strSN) <> 14 Then
            ' The length check runs only after the type check passes. A wrong length shows this
            ' warning and then falls through to return False.
            TimedMsgBox.MsgBoxEx("CAUTION" & vbCrLf & "The S/N does not contain 14 digits" & vbCrLf & "Injector data is not usable", 2, MsgBoxStyle.Critical, "Injector data")
        Else
            ParameterData = True                    ' success
            Exit Function
        End If

InvalidInjector:
        On Error Resume Next
        ParameterData = False

    End Function

End Module
