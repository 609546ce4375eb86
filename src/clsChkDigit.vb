''' <summary>
''' Computes and checks one trailing decimal check digit with three lookup tables built in the
''' constructor. Both AddCheck and Validate reverse the string and fold its characters from the
''' right into a running value c, replacing each digit with the entry of the Pos row chosen by its
''' position and combining it with c through mult. Validate includes the existing last digit in the
''' fold and accepts when c ends at 0; AddCheck folds only the given digits, each one position
''' further along, and appends Inv(c).
''' </summary>
Public Class clsChkDigit

    'This script performs a Verhoeff check digit calculation
    Dim mult(9, 9), Pos(7, 9), Inv(9) As Integer

    ''' <summary>
    ''' Folds the digits right to left, check digit first, and accepts when the running value ends
    ''' at 0. Each character is read with Val, so any non-digit counts as 0, and an empty string
    ''' passes because c stays 0.
    ''' </summary>
    Public Function Validate(ByVal characters As String) As Boolean
        Dim mychar, I, c, invc As Integer
        Dim strReverse As String = ""
        'Reverse the characters
        For I = Len(characters) To 1 Step -1
            ' Builds the reversed copy so that index 1 holds the last, check-digit character.
            strReverse = strReverse & Mid(characters, I, 1)
        Next
        'Work through each digit, starting with the check digit
        c = 0
        For I = 1 To Len(strReverse)
            mychar = Val(Mid(strReverse, I, 1))
            ' Row (I - 1) Mod 8: the check digit uses row 0, the identity, and the eight rows
            ' repeat every eight digits. Worked case "15": 5 gives Pos(0,5) = 5 and c = mult(0,5)
            ' = 5, then 1 gives Pos(1,1) = 5 and c = mult(5,5) = 0, so it is valid.
            invc = Pos((I - 1) Mod 8, mychar)
            c = mult(c, invc)
        Next

        If c = 0 Then
            Validate = True
        Else
            Validate = False
        End If

    End Function

    ''' <summary>
    ''' Returns the input with one check digit appended, computed from the same tables Validate
    ''' uses.
    ''' </summary>
    Public Function AddCheck(ByVal characters As String) As String
        Dim strReverse As String = ""
        Dim c, i, mychar, invc As Integer
        'Reverse the characters
        For i = Len(characters) To 1 Step -1
            strReverse = strReverse & Mid(characters, i, 1)
        Next

        c = 0
        For i = 1 To Len(strReverse)
            mychar = Val(Mid(strReverse, i, 1))
            ' Row i Mod 8 rather than (i - 1) Mod 8, because the appended digit will take position
            ' 0 and move each existing digit one row along.
            invc = Pos(i Mod 8, mychar)
            c = mult(c, invc)
        Next
        ' Inv gives the digit that brings the validation fold back to 0. Worked case "1": Pos(1,1)
        ' = 5, c = mult(0,5) = 5, Inv(5) = 5, giving "15", which Validate accepts.
        c = Inv(c)
        ' The & operator turns the Integer into its single-digit text.
        AddCheck = characters & c
    End Function

    ''' <summary>
    ''' Fills the multiplication table mult, the eight position rows of Pos and the inverse list
    ''' Inv; both methods only read them, so they are complete before any call.
    ''' </summary>
    Sub New()
        'Handles the setup of the multiplication and inverse tables
        'Multiplication tables
        mult(0, 0) = 0
        mult(0, 1) = 1
        mult(0, 2) = 2
        mult(0, 3) = 3
        mult(0, 4) = 4
        mult(0, 5) = 5
        mult(0, 6) = 6
        mult(0, 7) = 7
        mult(0, 8) = 8
        mult(0, 9) = 9

        mult(1, 0) = 1
        mult(1, 1) = 2
        mult(1, 2) = 3
        mult(1, 3) = 4
        mult(1, 4) = 0
        mult(1, 5) = 6
        mult(1, 6) = 7
        mult(1, 7) = 8
        mult(1, 8) = 9
        mult(1, 9) = 5

        mult(2, 0) = 2
        mult(2, 1) = 3
        mult(2, 2) = 4
        mult(2, 3) = 0
        mult(2, 4) = 1
        mult(2, 5) = 7
        mult(2, 6) = 8
        mult(2, 7) = 9
        mult(2, 8) = 5
        mult(2, 9) = 6

        mult(3, 0) = 3
        mult(3, 1) = 4
        mult(3, 2) = 0
        mult(3, 3) = 1
        mult(3, 4) = 2
        mult(3, 5) = 8
        mult(3, 6) = 9
        mult(3, 7) = 5
        mult(3, 8) = 6
        mult(3, 9) = 7

        mult(4, 0) = 4
        mult(4, 1) = 0
        mult(4, 2) = 1
        mult(4, 3) = 2
        mult(4, 4) = 3
        mult(4, 5) = 9
        mult(4, 6) = 5
        mult(4, 7) = 6
        mult(4, 8) = 7
        mult(4, 9) = 8

        mult(5, 0) = 5
        mult(5, 1) = 9
        mult(5, 2) = 8
        mult(5, 3) = 7
        mult(5, 4) = 6
        mult(5, 5) = 0
        mult(5, 6) = 4
        mult(5, 7) = 3
        mult(5, 8) = 2
        mult(5, 9) = 1

        mult(6, 0) = 6
        mult(6, 1) = 5
        mult(6, 2) = 9
        mult(6, 3) = 8
        mult(6, 4) = 7
        mult(6, 5) = 1
        mult(6, 6) = 0
        mult(6, 7) = 4
        mult(6, 8) = 3
        mult(6, 9) = 2

        mult(7, 0) = 7
        mult(7, 1) = 6
        mult(7, 2) = 5
        mult(7, 3) = 9
        mult(7, 4) = 8
        mult(7, 5) = 2
        mult(7, 6) = 1
        mult(7, 7) = 0
        mult(7, 8) = 4
        mult(7, 9) = 3

        mult(8, 0) = 8
        mult(8, 1) = 7
        mult(8, 2) = 6
        mult(8, 3) = 5
        mult(8, 4) = 9
        mult(8, 5) = 3
        mult(8, 6) = 2
        mult(8, 7) = 1
        mult(8, 8) = 0
        mult(8, 9) = 4

        mult(9, 0) = 9
        mult(9, 1) = 8
        mult(9, 2) = 7
        mult(9, 3) = 6
        mult(9, 4) = 5
        mult(9, 5) = 4
        mult(9, 6) = 3
        mult(9, 7) = 2
        mult(9, 8) = 1
        mult(9, 9) = 0

        'Position Tables
        Pos(0, 0) = 0
        Pos(0, 1) = 1
        Pos(0, 2) = 2
        Pos(0, 3) = 3
        Pos(0, 4) = 4
        Pos(0, 5) = 5
        Pos(0, 6) = 6
        Pos(0, 7) = 7
        Pos(0, 8) = 8
        Pos(0, 9) = 9

        Pos(1, 0) = 1
        Pos(1, 1) = 5
        Pos(1, 2) = 7
        Pos(1, 3) = 6
        Pos(1, 4) = 2
        Pos(1, 5) = 8
        Pos(1, 6) = 3
        Pos(1, 7) = 0
        Pos(1, 8) = 9
        Pos(1, 9) = 4

        Pos(2, 0) = 5
        Pos(2, 1) = 8
        Pos(2, 2) = 0
        Pos(2, 3) = 3
        Pos(2, 4) = 7
        Pos(2, 5) = 9
        Pos(2, 6) = 6
        Pos(2, 7) = 1
        Pos(2, 8) = 4
        Pos(2, 9) = 2

        Pos(3, 0) = 8
        Pos(3, 1) = 9
        Pos(3, 2) = 1
        Pos(3, 3) = 6
        Pos(3, 4) = 0
        Pos(3, 5) = 4
        Pos(3, 6) = 3
        Pos(3, 7) = 5
        Pos(3, 8) = 2
        Pos(3, 9) = 7

        Pos(4, 0) = 9
        Pos(4, 1) = 4
        Pos(4, 2) = 5
        Pos(4, 3) = 3
        Pos(4, 4) = 1
        Pos(4, 5) = 2
        Pos(4, 6) = 6
        Pos(4, 7) = 8
        Pos(4, 8) = 7
        Pos(4, 9) = 0

        Pos(5, 0) = 4
        Pos(5, 1) = 2
        Pos(5, 2) = 8
        Pos(5, 3) = 6
        Pos(5, 4) = 5
        Pos(5, 5) = 7
        Pos(5, 6) = 3
        Pos(5, 7) = 9
        Pos(5, 8) = 0
        Pos(5, 9) = 1

        Pos(6, 0) = 2
        Pos(6, 1) = 7
        Pos(6, 2) = 9
        Pos(6, 3) = 3
        Pos(6, 4) = 8
        Pos(6, 5) = 0
        Pos(6, 6) = 6
        Pos(6, 7) = 4
        Pos(6, 8) = 1
        Pos(6, 9) = 5

        Pos(7, 0) = 7
        Pos(7, 1) = 0
        Pos(7, 2) = 4
        Pos(7, 3) = 6
        Pos(7, 4) = 9
        Pos(7, 5) = 1
        Pos(7, 6) = 3
        Pos(7, 7) = 2
        Pos(7, 8) = 5
        Pos(7, 9) = 8

        'Inverse table
        Inv(0) = 0
        Inv(1) = 4
        Inv(2) = 3
        Inv(3) = 2
        Inv(4) = 1
        Inv(5) = 5
        Inv(6) = 6
        Inv(7) = 7
        Inv(8) = 8
        Inv(9) = 9

    End Sub

End Class
