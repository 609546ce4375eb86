''' <summary>
''' Filters text by character class. IsCharType looks up a character's code in a lazily built
''' 256-entry table of bit flags and tests it against a mask. VerifyCoeff keeps only the characters
''' that pass, by default the digits, signs and decimal point of a number.
''' </summary>
Module textentrycheck


    Public Function IsCharType(CharString As String, chartype As Integer) As Boolean
        ' The bits are 1 uppercase, 2 lowercase, 4 digit, 8 numeric entry, 16 hex digit, 32
        ' whitespace or NUL, and 64 punctuation.
        Static myCharMap(255) As Integer
        
        ' Entry 0 gets bit 32 below, so the table is filled only on the first call.
        If (myCharMap(0) = 0) Then
            
            Dim ch As Integer
            Dim entry As Object
            
            For ch = Asc("A") To Asc("Z")
                myCharMap(ch) = 1
            Next
            
            For ch = Asc("a") To Asc("z")
                myCharMap(ch) = 2
            Next
            
            For ch = Asc("0") To Asc("9")
                myCharMap(ch) = 4 Or 8 Or 16
            Next
            
            myCharMap(Asc("+")) = 8
            myCharMap(Asc("-")) = 8
            myCharMap(Asc(".")) = 8
            
            Dim oh(11) As Integer
            oh = {AscW("A"), AscW("B"), AscW("C"), AscW("D"), AscW("E"), AscW("F"), AscW("a"), AscW("b"), AscW("c"), AscW("d"), AscW("e"), AscW("f")}
            For Each entry In oh
                myCharMap(entry) = myCharMap(entry) Or 16
            Next
            
            Dim ohh(4) As Integer
            ohh = {0, 9, 10, 13, 32}
            For Each entry In ohh
                myCharMap(entry) = myCharMap(entry) Or 32
            Next
            
            
            
            Dim asd(12) As Integer
            asd = {AscW("."), AscW(","), AscW(";"), AscW(":"), AscW("?"), AscW("!"), AscW("-"), AscW("'"), AscW("("), AscW(")"), AscW("{"), AscW("}"), AscW("_")}
            For Each entry In asd
                myCharMap(entry) = myCharMap(entry) Or 64
            Next
        End If
        
        ' Only the first character counts, and an empty string makes Asc throw; any shared bit is
        ' enough: "5" maps to 28, so mask 8 gives True, while "e" maps to 18 and gives False.
        IsCharType = (myCharMap(Asc(CharString)) And chartype) <> 0
        Return IsCharType
    End Function


    Public Function VerifyCoeff(ByRef textbox As String, Optional chartype As Integer = 8) As String

        Dim temp As String = Nothing

        Dim count As Integer
        
        For count = 1 To Len(textbox)
            Dim x As String = Mid(textbox, count, 1)

            Dim boolcheck As Boolean = IsCharType(x, chartype)

            ' With the default mask, "1.5e-3x" becomes "1.5-3"; if nothing passes, temp stays
            ' Nothing.
            If boolcheck = True Then temp = temp + x
        Next
        
        VerifyCoeff = temp
        
        Return VerifyCoeff
    End Function
End Module
