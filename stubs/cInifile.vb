' Stand-in for the INI-file class cInifile that frmLdSoft and modExtractMap use and the project
' leaves out (clsINI is not the same: it reads and writes single keys by name and cannot list
' sections or keys). Built on the profile functions of the kernel32 stand-in.
Public Class cInifile

    Private Const BufferSize As Integer = 32767

    ' The INI file, the section and the key that value reads.
    Public Property path As String
    Public Property Section As String
    Public Property Key As String

    Public ReadOnly Property value As String
        Get
            Dim buffer As String = Space(BufferSize)
            Dim length As Long = GetPrivateProfileString(Section, Key, "", buffer, BufferSize, path)
            Return Left(buffer, CInt(length))
        End Get
    End Property

    ' Fills sections with the names of the file's sections and count with their number.
    Public Sub EnumerateAllSections(ByRef sections() As String, ByRef count As Long)
        sections = NameList(Nothing)
        count = sections.Length
    End Sub

    ' Fills keys with the names of the keys in Section and count with their number.
    Public Sub EnumerateCurrentSection(ByRef keys() As String, ByRef count As Long)
        keys = NameList(Section)
        count = keys.Length
    End Sub

    Private Function NameList(ByVal sectionName As String) As String()
        Dim buffer As String = Space(BufferSize)
        Dim length As Long = GetPrivateProfileString(sectionName, Nothing, "", buffer, BufferSize, path)
        If length = 0 Then Return New String() {}
        Return Split(Left(buffer, CInt(length) - 1), Chr(0))
    End Function

End Class
