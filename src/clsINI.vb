' Reads and writes single key values in INI files through the Windows profile API, using the path
' in INIFile when no filename is given. Writes refuse overlong values, and reads fill a
' 128-character buffer and cut it at the first null. Both methods skip runtime errors under On
' Error Resume Next.
Imports System.Runtime.InteropServices
Public Class clsINI

    Private Declare Ansi Function GetPrivateProfileSection Lib "kernel32" Alias "GetPrivateProfileSectionA" (ByVal lpAppName As String,
     ByVal lpReturnedString As String, ByVal nSize As Long, ByVal lpFileName As String) As Long
    Private Declare Ansi Function WritePrivateProfileSection Lib "kernel32" Alias "WritePrivateProfileSectionA" (ByVal lpAppName As String, ByVal lpString As String, ByVal lpFileName As String) As Long
    Private tINIFile As String
    Property INIFile As String
        Get
            INIFile = tINIFile
        End Get
        Set
            tINIFile = Value
        End Set
    End Property
    Public Function WriteIni(Section As String, Key As String, value As String, Optional filename As String = Nothing) As Boolean
        On Error Resume Next
        If filename = Nothing Then filename = tINIFile
        Dim lstring As String
        lstring = String.Concat(value, Chr(0))
        ' The null adds one character, so a 127-character value (length 128) passes and a
        ' 128-character one fails.
        If lstring.Length > 128 Then
            WriteIni = False
            MsgBox("Buffer Overflow")
            Exit Function
        End If
        Dim temp As Long

        temp = WritePrivateProfileString(Section, Key, value, filename)
        WriteIni = (temp)
    End Function
    Public Function ReadIni(Section As String, Key As String, Optional filename As String = Nothing) As String
        On Error Resume Next
        If filename = Nothing Then filename = tINIFile
        Dim rString As String
        Dim temp As Long
        rString = Space(128)

        Dim x As Integer
        temp = GetPrivateProfileString(Section, Key, "", rString, 128, filename)
        x = InStr(rString, Chr(0))
        ' Keeps only the text the API wrote before its terminating null, then trims spaces.
        ReadIni = Trim(Left$(rString, x - 1))


    End Function

End Class
