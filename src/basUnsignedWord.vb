''' <summary>
''' Treats 32-bit values held in signed Integer or Long variables as unsigned words: packing and
''' splitting bytes, shifting, and adding or subtracting modulo 2^32. Arithmetic converts through
''' LongToUnsigned, which lifts negatives into 0 to 4294967295 as a Double. UnsignedToLong then maps
''' results above MAXINT_4 back to negatives.
''' </summary>
Friend Module basUnsignedWord

    'upper and lower limit constants for int
    Private Const OFFSET_4 As Double = 4294967296.0#
    Private Const MAXINT_4 As Integer = 2147483647

    Public Function uwJoin(ByVal a As Byte, ByVal b As Byte, ByVal C As Byte, ByVal d As Byte) As Integer

        'Combines 4 bytes into 1 integer
        Dim ret As Integer

        ret = ((a And &H7F) * &H1000000) Or b * &H10000 Or CLng(C) * &H100 Or d

        ' The top bit of a becomes the sign bit, so a=&H80, b=0, C=0, d=1 gives -2147483647.
        If a And &H80 Then ret = ret Or &H80000000

        uwJoin = ret

    End Function

    ''' <summary>
    ''' For w = &amp;HFF000000 (-16777216), the \ division truncates to -1 and And &amp;HFF turns
    ''' that into 255, so a=255 and b, C and d are 0.
    ''' </summary>
    Public Sub uwSplit(ByVal w As Integer, ByRef a As Byte, ByRef b As Byte, ByRef C As Byte, ByRef d As Byte)

        'Breaks an integer into 4 bytes

        a = CByte((CInt(w And &HFF000000)) \ &H1000000 And &HFF)

        b = CByte((CInt(w And &HFF0000)) \ &H10000 And &HFF)

        C = CByte((CInt(w And &HFF00)) \ &H100 And &HFF)

        d = CByte(w And &HFF And &HFF)

    End Sub
    Public Function uw_ShiftLeftBy8(ByVal wordX As Long) As Long

        ' left shift by 8 bits
        Dim ret As Long

        'shift bottom 23 bits up by 8
        ret = (wordX And &H7FFFFF&) * &H100&
        'then check bit 24
        If (wordX And &H800000) <> 0 Then
            ' For &H800001, the low 23 bits give 256, and bit 23 sets the sign, so the result is
            ' -2147483392; bits above 23 are dropped.
            ret = ret Or &H80000000      ' or in bit 31 (i.e. the sign bit)
        End If
        Return ret

    End Function
    Public Function uw_WordAdd(ByVal wordA As Long, ByVal wordB As Long) As Long
        Dim wordX As Double
        Dim ret As Long

        'Returns wordA + wordB
        wordX = LongToUnsigned(wordA) + LongToUnsigned(wordB)

        ' For -1 + 1, 4294967295 + 1 reaches OFFSET_4 and wraps to 0.
        If wordX >= OFFSET_4 Then wordX = wordX - OFFSET_4

        ret = UnsignedToLong(wordX)
        Return ret

    End Function
    Public Function uw_WordSub(ByVal wordA As Long, ByVal wordB As Long) As Long

        'Returns wordA - wordB
        Dim wordX As Double
        Dim ret As Long
        Dim wordA1 As Double
        Dim wordb1 As Double
        'convert to unsigned for arithmetic
        wordA1 = LongToUnsigned(wordA)
        wordb1 = LongToUnsigned(wordB)

        wordX = wordA1 - wordb1

        ' For 0 - 1, -1 + OFFSET_4 = 4294967295, which UnsignedToLong returns as -1.
        If wordX < 0 Then wordX = wordX + OFFSET_4

        ret = UnsignedToLong(wordX)
        Return ret

    End Function

    Public Function UnsignedToLong(ByVal value As Double) As Long

        Dim lngv As Long
        ' Error 6 raises an overflow at run time for values outside 0 to 4294967295.
        If (value < 0) Or (value >= OFFSET_4) Then Error 6   ' Overflow
        If value <= MAXINT_4 Then
            lngv = CLng(value)
        Else
            ' For 3000000000, subtracting OFFSET_4 gives -1294967296.
            lngv = CLng(value - OFFSET_4)
        End If
        UnsignedToLong = lngv

    End Function
    Public Function LongToUnsigned(ByVal value As Long) As Double
        Dim ret As Double

        If value < 0 Then
            ret = value + OFFSET_4
        Else
            ret = value
        End If
        LongToUnsigned = ret
    End Function

End Module
