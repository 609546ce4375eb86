''' <summary>
''' Splits a string on a separator and returns one piece per nextToken call, then Nothing once all
''' are used; init must run first.
''' </summary>
Public Class cParser
    Private S As String, i As Integer, sep As String = ","
    Private strTokens() As String

    Public Sub setSeparator(sp As String)
        sep = sp
    End Sub

    Public Function nextToken() As String
        If i < UBound(strTokens) Then
            i = i + 1
            Return strTokens(i)
        Else
            Return Nothing
        End If
    End Function
    Public Sub init(strng As String, Optional separater As String = ",")
        S = strng
        ' A comma argument leaves sep unchanged, so an earlier setSeparator value still applies.
        If separater <> "," Then setSeparator(separater)
        ''tokenise using separater
        Parse()
    End Sub
    Private Sub Parse()
        strTokens = Split(S, sep)
        i = -1
    End Sub
End Class
