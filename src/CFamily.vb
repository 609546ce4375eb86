''' <summary>
''' Reads an engine module's five-digit diagnostic family code and its model string from the
''' connected device through ffrmConnect.oComm, caches both, and derives engine attributes from
''' them. DiagFamily and the model getter are the only reads from the device; the other properties
''' work on the cached mvarDiagFamily and mvarModel, so one of those reads must come first (the
''' constructor does this via Query when devices exist). Feature flags come from six Boolean tables
''' indexed by family, sub-family and family-feature digits. Problems are reported through the
''' FamError and FamWarning events rather than exceptions, except where RaiseError is called.
''' </summary>
Public Class CFamily

    Public Event FamError(ByVal message As String)
    Public Event FamWarning(ByVal message As String)


    ''' <summary>
    ''' Each feature table is indexed (family, sub-family, family features), the 4th, 3rd and 2nd
    ''' digits of the diagnostic code; only the entries set True in New are enabled, every other
    ''' combination reads False.
    ''' </summary>
    Private LUFtrim(9, 9, 9) As Boolean
    Private RevKey(9, 9, 9) As Boolean
    Private OB_Knock(9, 9, 9) As Boolean
    Private Eng_History(9, 9, 9) As Boolean
    Private Freeze_Frame(9, 9, 9) As Boolean
    Private Has_Rave(9, 9, 9) As Boolean
    ''' <summary>
    ''' Five ASCII digits as read by DiagFamily: cylinders, family features, sub-family, family,
    ''' code type. For example "40221" gives 4 cylinders, features 0, sub-family 2, family 2, code
    ''' type 1.
    ''' </summary>
    Private mvarDiagFamily As String
    Private mvarvarNumCyl
    Private mvarvarFamily
    Private mvarvarSubFamily
    Private mvarvarCodeType
    Private mvarEmmType As String
    Private mvarMod_suffix As String
    ''' <summary>
    ''' Cached model string, filled only by the model getter or setter; Mod_yr, Mod_suffix, HP and
    ''' Mod_Features read it without going to the device.
    ''' </summary>
    Private mvarModel As String
    Private mvarHP As Integer
    Private mvarMod_yr
    Private mvarMod_Features
    Private mvarvarFamily_Features As Integer
    Private mvarFuel_Trim As Boolean
    Private mvarRev_Key As Boolean
    Private mvarOBKnock As Boolean
    Private mvarEngHistory As Boolean
    Private mvarFreezeFrame As Boolean
    Private mvarHasRave As Boolean


    Public Sub New()
        RevKey(3, 1, 1) = True
        RevKey(3, 2, 1) = True
        LUFtrim(1, 1, 1) = True
        LUFtrim(1, 1, 2) = True
        LUFtrim(2, 0, 1) = True
        LUFtrim(2, 0, 2) = True
        LUFtrim(2, 0, 3) = True
        LUFtrim(2, 1, 1) = True
        LUFtrim(2, 2, 0) = True
        LUFtrim(2, 3, 0) = True
        LUFtrim(2, 2, 1) = True
        LUFtrim(2, 3, 1) = True
        LUFtrim(5, 0, 1) = True
        OB_Knock(2, 0, 2) = True
        OB_Knock(2, 0, 3) = True
        OB_Knock(2, 2, 0) = True
        OB_Knock(2, 3, 0) = True
        OB_Knock(2, 2, 1) = True
        OB_Knock(2, 3, 1) = True
        Eng_History(2, 0, 2) = True
        Eng_History(2, 0, 3) = True
        Eng_History(2, 1, 2) = True
        Eng_History(2, 2, 0) = True
        Eng_History(2, 3, 0) = True
        Eng_History(2, 2, 1) = True
        Eng_History(2, 3, 1) = True
        Eng_History(3, 1, 0) = True
        Eng_History(3, 1, 1) = True
        Eng_History(3, 2, 1) = True
        Eng_History(1, 1, 2) = True
        Eng_History(5, 0, 1) = True
        Freeze_Frame(2, 0, 3) = True
        Freeze_Frame(2, 0, 2) = True
        Freeze_Frame(2, 1, 2) = True
        Freeze_Frame(2, 2, 0) = True
        Freeze_Frame(2, 3, 0) = True
        Freeze_Frame(2, 2, 1) = True
        Freeze_Frame(2, 3, 1) = True
        Freeze_Frame(3, 1, 0) = True
        Freeze_Frame(3, 1, 1) = True
        Freeze_Frame(3, 2, 1) = True
        Freeze_Frame(1, 1, 2) = True
        Freeze_Frame(5, 0, 1) = True
        Has_Rave(2, 2, 0) = True
        ' Query reads DiagFamily and then model, so both caches are filled when a device tree is
        ' already populated at construction.
        If ffrmConnect.TreeDevices.Nodes.Count > 0 Then
            Dim response As Integer
            response = Query()
        End If
    End Sub


    Public ReadOnly Property HasRave() As Boolean
        Get
            ' For the code "40221" this reads Has_Rave(2, 2, 0), which New sets True.
            mvarHasRave = Has_Rave(varFamily, varSubFamily, varFamily_Features)
            If mvarHasRave Then HasRave = True Else HasRave = False
        End Get
    End Property


    Public ReadOnly Property EngHistory() As Boolean
        Get
            mvarEngHistory = Eng_History(varFamily, varSubFamily, varFamily_Features)
            If mvarEngHistory Then EngHistory = True Else EngHistory = False
        End Get
    End Property


    Public ReadOnly Property FreezeFrame() As Boolean
        Get
            mvarFreezeFrame = Freeze_Frame(varFamily, varSubFamily, varFamily_Features)
            If mvarFreezeFrame Then FreezeFrame = True Else FreezeFrame = False
        End Get
    End Property


    Public ReadOnly Property OBKnock() As Boolean
        Get
            mvarOBKnock = OB_Knock(varFamily, varSubFamily, varFamily_Features)
            If mvarOBKnock Then OBKnock = True Else OBKnock = False
        End Get
    End Property


    Public ReadOnly Property Rev_Key() As Boolean
        Get
            mvarRev_Key = RevKey(varFamily, varSubFamily, varFamily_Features)
            If mvarRev_Key Then Rev_Key = True Else Rev_Key = False
        End Get
    End Property


    ''' <summary>
    ''' Looks up LUFtrim with the current code; with "40221" the index is (2, 2, 0), which is
    ''' enabled.
    ''' </summary>
    Public Property Fuel_Trim() As Boolean
        Get
            mvarFuel_Trim = LUFtrim(varFamily, varSubFamily, varFamily_Features)
            If mvarFuel_Trim Then Fuel_Trim = True Else Fuel_Trim = False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Property varFamily_Features() As Integer
        Get
            On Error GoTo PropertyError
            ' The second digit is converted to Integer on assignment; a non-digit there jumps to
            ' PropertyError.
            mvarvarFamily_Features = Mid(mvarDiagFamily, 2, 1)
            ' Out of range returns 0, the default property value, after raising FamError.
            If mvarvarFamily_Features < 0 Or mvarvarFamily_Features > 3 Then
                RaiseEvent FamError("Family Feature in Diagnostic Family description is not valid")
                mvarvarFamily_Features = Nothing
                Exit Property
            End If
            varFamily_Features = mvarvarFamily_Features
            Exit Property
PropertyError:
            RaiseError(1998, "CFamily:varFamily_Features Property Get")
        End Get
        Set(ByVal value As Integer)
        End Set
    End Property

    Property Mod_Features()
        Get
            On Error Resume Next
            ' Reading model here goes to the device and refreshes mvarModel; the next line then
            ' works on that refreshed cache.
            mvarMod_Features = model
            Dim K As Integer
            Dim Punctuation As Integer
            mvarMod_Features = mvarModel
            ' Counts trailing non-digits (IsTypeChar type 4 matches digits only), stopping at the
            ' first digit from the right.
            For K = Len(mvarMod_Features) To 1 Step -1
                If IsTypeChar(Mid(mvarMod_Features, K, 1), 4) = False Then
                    Punctuation = Punctuation + 1
                Else
                    Exit For
                End If
            Next K
            ' With more than three trailing non-digits, the last three are dropped and the rest of
            ' the tail kept; for "E150DPLXINX" the tail is "DPLXINX" (7), giving "DPLX". With
            ' three or fewer, the whole model string is kept.
            If Punctuation > 3 Then
                mvarMod_Features = Left(Right(mvarMod_Features, Punctuation), Punctuation - 3)
            End If
            ' Nothing compares equal to an empty string here, so an empty model also lands in this
            ' branch.
            If mvarMod_Features = Nothing Then
                RaiseEvent FamWarning("Model number is not valid")
                Mod_Features = Nothing
                Exit Property
            End If
            Mod_Features = UCase(mvarMod_Features)
        End Get
        Set(ByVal value)
        End Set
    End Property

    ReadOnly Property Mod_yr()
        Get
            Dim Obj As Object
            Dim acount As Integer
            Dim PosNumber As Integer
            Dim yr As String = ""
            Dim nfld As New Collection
            Dim lfld As New Collection
            Dim myear
            myear = Nothing
            nfld.Add("S")
            nfld.Add("I")
            nfld.Add("N")
            nfld.Add("T")
            nfld.Add("R")
            nfld.Add("O")
            nfld.Add("D")
            nfld.Add("U")
            nfld.Add("C")
            nfld.Add("E")
            lfld.Add("A")
            lfld.Add("B")
            lfld.Add("F")
            lfld.Add("G")
            lfld.Add("H")
            lfld.Add("J")
            lfld.Add("K")
            lfld.Add("L")
            lfld.Add("M")
            lfld.Add("P")
            lfld.Add("Q")
            lfld.Add("V")
            lfld.Add("W")
            lfld.Add("X")
            lfld.Add("Y")
            lfld.Add("Z")
            ' Uses the two characters before the last one of the cached model; for a model ending
            ' "INX" this is "IN".
            mvarMod_yr = Left(Right(mvarModel, 3), 2)
            ' Letters in nfld stand for digits by position (S=0, I=1, N=2, T=3, R=4, O=5, D=6,
            ' U=7, C=8, E=9), so "IN" builds "12" and the year 2012.
            If mvarMod_yr Like "[INTRODUCES][INTRODUCES]" Then
                acount = 0
                For Each Obj In nfld
                    If Obj = UCase(Mid(mvarMod_yr, 1, 1)) Then
                        yr = CStr(acount)
                    End If
                    acount = acount + 1
                Next
                acount = 0
                For Each Obj In nfld
                    If Obj = UCase(Mid(mvarMod_yr, 2, 1)) Then
                        yr = yr & CStr(acount)
                    End If
                    acount = acount + 1
                Next
                myear = 2000 + Val(yr)
            ElseIf mvarMod_yr Like "[ABFGHJKLMPQVWXYZ][ABFGHJKLMPQVWXYZ]" Then
                acount = 0
                For Each Obj In lfld
                    If Obj = UCase(Mid(mvarMod_yr, 1, 1)) Then
                        PosNumber = acount * 16
                    End If
                    acount = acount + 1
                Next
                acount = 0
                For Each Obj In lfld
                    If Obj = UCase(Mid(mvarMod_yr, 2, 1)) Then
                        PosNumber = PosNumber + acount
                    End If
                    acount = acount + 1
                Next
                myear = 3000 + PosNumber
            Else
                ' With neither pattern the result stays Nothing; the warning is suppressed when
                ' the code type digit is 0.
                If varCodeType <> 0 Then
                    RaiseEvent FamWarning("Model year suffix contains invalid characters")
                End If
            End If
            nfld = Nothing
            lfld = Nothing
            Mod_yr = myear
        End Get
    End Property


    Public Property EmmType() As String
        Get
            On Error GoTo PropertyError
            ' Driven only by the cached code, so a value stored by the setter is replaced on the
            ' next read. In family "2", only sub-families 2 and 3 give a name; any other
            ' sub-family warns and returns Nothing.
            Select Case varFamily
                Case "2"
                    mvarEmmType = "V ETEC"
                    Select Case varSubFamily
                        Case 2
                            mvarEmmType = "SSR Bat"
                        Case 3
                            mvarEmmType = "SSR Golden Eagle"
                        Case Else
                            RaiseEvent FamWarning("Family Sub-Type (" & varSubFamily & ") is unknown")
                            mvarEmmType = Nothing
                    End Select
                ' An empty family (no code read yet) returns Nothing without raising an event.
                Case ""
                    mvarEmmType = Nothing
                Case Else
                    RaiseEvent FamError("Family Type (" & varFamily & ") is unknown")
                    mvarEmmType = Nothing
            End Select
            EmmType = mvarEmmType
            Exit Property
PropertyError:
            RaiseError(1999, "CFamily:EmmType Property Get")
        End Get
        Set(ByVal valEmmType As String)
            Dim IsSet As Boolean
            Dim emName
            Dim emColl As New Collection
            On Error GoTo PropertyError
            IsSet = False
            emColl.Add("SSR Golden Eagle")
            emColl.Add("SSR Bat")
            emColl.Add("generic SSR")
            ' The value must exactly match one of the three listed names, case included, or error
            ' 1006 is raised and the field is left unchanged.
            For Each emName In emColl
                If emName = valEmmType Then
                    IsSet = True
                End If
            Next
            emColl = Nothing
            If IsSet = True Then
                mvarEmmType = valEmmType
            Else
                RaiseError(1006, "CFamily:EmmType Property Set")
            End If
            Exit Property
PropertyError:
            RaiseError(1999, "CFamily:EmmType Property Set")
        End Set
    End Property

    Public ReadOnly Property varCodeType()
        Get
            On Error GoTo PropertyError
            ' The fifth digit; Val of it must be 0 through 3, otherwise FamError is raised and the
            ' property returns Nothing.
            mvarvarCodeType = Right(mvarDiagFamily, 1)
            If Val(mvarvarCodeType) < 0 Or Val(mvarvarCodeType) > 3 Then
                RaiseEvent FamError("Engine code type is not valid")
                mvarvarCodeType = Nothing
            Else
                varCodeType = mvarvarCodeType
            End If
            Exit Property
PropertyError:
            RaiseError(1998, "CFamily:varCodeType Property Get")
        End Get
    End Property

    Public ReadOnly Property varSubFamily()
        Get
            On Error GoTo PropertyError
            ' Preset to Nothing so the early exit on an out-of-range digit returns Nothing.
            varSubFamily = Nothing
            mvarvarSubFamily = Mid(mvarDiagFamily, 3, 1)
            If Val(mvarvarSubFamily) < 0 Or Val(mvarvarSubFamily) > 3 Then
                RaiseEvent FamError("Sub-Family engine type unknown")
                Exit Property
            End If
            varSubFamily = mvarvarSubFamily
            Exit Property
PropertyError:
            RaiseError(1999, "CFamily:varSubFamily Property Get")

        End Get
    End Property


    Public ReadOnly Property varFamily()
        Get
            On Error GoTo PropertyError
            If mvarDiagFamily = vbNullString Then
                MsgBox("ISSUE")
            End If
            ' The fourth digit is returned as a string with no range check; the feature tables
            ' receive it as their first index.
            mvarvarFamily = Mid(mvarDiagFamily, 4, 1)
            varFamily = mvarvarFamily
            Exit Property
PropertyError:

        End Get
    End Property

    Public ReadOnly Property varNumCyl()
        Get
            On Error GoTo PropertyError
            varNumCyl = Nothing
            mvarvarNumCyl = Left(mvarDiagFamily, 1)
            ' The first digit must be 1 through 6; otherwise the property returns Nothing after
            ' FamError.
            If Val(mvarvarNumCyl) < 1 Or Val(mvarvarNumCyl) > 6 Then
                RaiseEvent FamError("# of cylinders is invalid in EMM code")
                Exit Property
            End If
            varNumCyl = mvarvarNumCyl
            Exit Property
PropertyError:
            RaiseError(1999, "CFamily:varNumCyl Property Get")

        End Get
    End Property

    Public ReadOnly Property DiagFamily() As String
        Get
            Dim i As Integer
            Dim a() As Byte
            Dim tcode As String
            tcode = ""
            ' This and the model getter are the only places that read from the device.
            a = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(2, 5, 0, 0, &H2, 0, False)
            If IsArrayAllocated(a) = True Then
                For i = LBound(a) To UBound(a)
                    ' Any byte outside ASCII '0'–'9' abandons the read, so a partly numeric reply
                    ' never replaces the cached code.
                    If (a(i) < 48) Or (a(i) > 57) Then GoTo ComFail
                    tcode = tcode & Chr(a(i))
                Next
                ' Only exactly five digits are stored; any other length falls through to the
                ' failure path.
                If Len(tcode) = 5 Then
                    mvarDiagFamily = tcode
                    DiagFamily = mvarDiagFamily
                    Exit Property
                End If
            End If
ComFail:
            ' On failure the previously cached code is kept and returned, but FamError is raised
            ' either way; with no cached code the result is Nothing, which Query reports as 1.
            If mvarDiagFamily = vbNullString Then
                mvarDiagFamily = Nothing
                DiagFamily = Nothing
            Else
                DiagFamily = mvarDiagFamily
            End If
            RaiseEvent FamError("Comm Failure")
        End Get
    End Property

    Public ReadOnly Property HP() As Integer
        Get
            Dim cnt As Integer
            Dim Task As String
            Task = mvarModel
            HP = 0
            If LenB(Task) = 0 Then
                If varCodeType <> 0 Then
                    RaiseEvent FamWarning("Unable to obtain model HP")
                End If
            Else
                mvarHP = Nothing
                ' Characters 2 to 5 accepted by IsCharType type 4 are appended. mvarHP is an
                ' Integer, so each append is string concatenation converted back to a number:
                ' starting at 0, "1", "5", "0" give 1, 15, 150.
                For cnt = 2 To 5
                    If IsCharType(Mid(Task, cnt, 1), 4) Then
                        mvarHP = mvarHP & Mid(Task, cnt, 1)
                    End If
                Next cnt
                ' Fewer than two accepted characters leaves HP at 0; the warning is raised only
                ' for a nonzero code type.
                If Len(CStr(mvarHP)) < 2 Then
                    If varCodeType <> 0 Then
                        RaiseEvent FamWarning("Model HP is invalid - less than 2 digits")
                    End If
                Else
                    HP = mvarHP
                End If
            End If
        End Get
    End Property

    Public Property model() As String
        Get
            Dim Contents As String
            Dim charstr As String
            Dim cnt As Integer
            Dim a() As Byte
            a = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(110, 16, 0, 0, &H2, 0, False)
            If IsArrayAllocated(a) = True Then
                mvarModel = Nothing
                For cnt = 0 To UBound(a)
                    charstr = Chr(a(cnt))
                    ' Type 7 keeps only ASCII letters and digits, so padding and other bytes in
                    ' the reply are dropped.
                    If IsTypeChar(charstr, 7) Then
                        mvarModel = mvarModel & Chr(a(cnt))
                    End If
                Next cnt
                If Len(mvarModel) = 0 Then
                    If varCodeType <> 0 Then
                        RaiseEvent FamWarning("Model number is blank")
                    End If
                    mvarModel = Nothing
                Else
                    ' Reading EmmType here uses the cached diagnostic code, so DiagFamily should
                    ' be read first for the ValidModel check to apply.
                    Select Case EmmType
                        Case "SSR Golden Eagle", "SSR Bat"
                            If ValidModel(mvarModel) = False Then
                                RaiseEvent FamWarning("Model number is not valid!")
                            End If
                    End Select
                End If
                Contents = mvarModel
            Else
                ' On a failed read mvarModel keeps its previous value while the property returns
                ' Nothing.
                Contents = Nothing
                RaiseEvent FamError("Comm failure")
            End If
            model = Contents
        End Get
        Set(ByVal newvalue As String)
            Dim ortCode As Byte
            Dim i As Integer
            Dim x As Integer
            mvarModel = Nothing
            ' Input is filtered to letters and digits, upper-cased and cut to 16 characters, so
            ' "e-150 dpl" becomes "E150DPL".
            For i = 0 To Len(newvalue) - 1
                If IsTypeChar(Mid(newvalue, i + 1, 1), 7) Then
                    mvarModel = mvarModel & UCase(Mid(newvalue, i + 1, 1))
                End If
            Next i
            If Len(mvarModel) > 16 Then mvarModel = Left(mvarModel, 16)
            For x = 0 To Len(mvarModel) - 1
                g_SendData(x) = Asc(Mid(mvarModel, x + 1, 1))
            Next x
            ' Positions after the model are zeroed so all 16 bytes are sent; for "E150DPL" bytes 7
            ' to 15 are 0.
            For x = Len(mvarModel) To 15
                g_SendData(x) = Nothing
            Next x
            ' Both the download and the following InitActionCode must return 1; on the first
            ' failure a warning is raised and the setter stops, with mvarModel already holding the
            ' new text.
            ortCode = ffrmConnect.oComm.CCP_DIAG_SVC_DNLOAD(110, 16, g_SendData, 0, 0, &H2, 0)
            If ortCode <> 1 Then
                RaiseEvent FamWarning("RAM write error - Engine Model")
                Exit Property
            End If
            ortCode = InitActionCode(&H73, False, False, False)
            If ortCode <> 1 Then
                RaiseEvent FamWarning("EEPROM write error - Engine Model")
                Exit Property
            End If
        End Set
    End Property

    Property Mod_suffix() As String
        Get

            ' Last three characters of the cached model; the model getter must have run to refresh
            ' it.
            mvarMod_suffix = Right(mvarModel, 3)
            Mod_suffix = UCase(mvarMod_suffix)
        End Get
        Set(ByVal newvalue As String)

        End Set
    End Property

    ''' <summary>
    ''' Bit-mask lookup: 1 upper case, 2 lower case, 4 digit, 8 digit or + - ., 16 hex digit, 32
    ''' NUL/tab/LF/CR/space, 64 punctuation. A chartype combines bits, and any match returns True,
    ''' so 7 accepts letters and digits.
    ''' </summary>
    Private Function IsTypeChar(ByVal CharString As String, ByVal chartype As Integer) As Boolean
        Static is_table(0 To 255) As Integer
        Dim i As Integer
        Dim c As Object
        ' Once built, entry 0 holds 32, so the table is filled only on the first call.
        If is_table(0) = 0 Then
            For i = Asc("A") To Asc("Z")
                is_table(i) = 1
            Next i
            For i = Asc("a") To Asc("z")
                is_table(i) = 2
            Next i
            For i = Asc("0") To Asc("9")
                is_table(i) = 28
            Next i
            is_table(Asc("+")) = 8
            is_table(Asc("-")) = 8
            is_table(Asc(".")) = 8
            For Each c In New Integer() {Asc("A"), Asc("B"), Asc("C"), Asc("D"), Asc("E"), Asc("F"), Asc("a"), Asc("b"), Asc("c"), Asc("d"), Asc("e"), Asc("f")}
                is_table(CInt(c)) = is_table(CInt(c)) Or 16
            Next c
            For Each c In New Integer() {0, 9, 10, 13, 32}
                is_table(CInt(c)) = is_table(CInt(c)) Or 32
            Next c
            For Each c In New Integer() {Asc("."), Asc(","), Asc(";"), Asc(":"), Asc("?"), Asc("!"), Asc("-"), Asc("'"), Asc("("), Asc(")"), Asc("{"), Asc("}")}
                is_table(CInt(c)) = is_table(CInt(c)) Or 64
            Next c

        End If
        ' Only the first character is tested; its code must be below 256 to index the table.
        IsTypeChar = (is_table(Asc(CharString)) And chartype) <> 0
    End Function

    ''' <summary>
    ''' Returns 0 when both reads succeed, 1 when no diagnostic code is available, 2 when the model
    ''' read gives Nothing or an empty string; the model is read only after a code is available.
    ''' </summary>
    Public Function Query() As Integer
        Query = 0
        Select Case DiagFamily

            ' In a string Select Case, Nothing matches both Nothing and an empty string.
            Case Nothing
                Query = 1
            Case Else
                Select Case model
                    Case Nothing
                        Query = 2
                End Select
        End Select
    End Function

    ''' <summary>
    ''' Clears cached values only; the feature tables built in New are kept, and the next DiagFamily
    ''' and model reads refill the caches.
    ''' </summary>
    Public Sub Reset()

        mvarModel = Nothing
        mvarMod_suffix = Nothing
        mvarHP = Nothing
        mvarvarNumCyl = Nothing
        mvarvarFamily = Nothing
        mvarvarSubFamily = Nothing
        mvarvarCodeType = Nothing
        mvarEmmType = Nothing
        mvarMod_yr = Nothing
        mvarMod_Features = Nothing
        mvarvarFamily_Features = Nothing
        mvarDiagFamily = Nothing
    End Sub

End Class
