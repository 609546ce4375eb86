' Stand-in for kernel32.dll's profile (INI file) functions GetPrivateProfileString and
' WritePrivateProfileString (clsINI.vb, cInifile), reading and writing the INI file itself.
' As in Windows: section and key names match without regard to case, blanks around names and
' values are dropped, lines starting with ";" are comments, and a Nothing section or key lists
' the section or key names, each ended by Chr(0).
Imports System.IO
Imports System.Text

Module kernel32

    ' Copies the value (or the list of names) into lpReturnedString, at most nSize - 1 characters
    ' and a Chr(0), and returns the number of characters copied before that Chr(0).
    Public Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByRef lpReturnedString As String, ByVal nSize As Long, ByVal lpFileName As String) As Long
        Dim result As String = If(lpDefault, "")
        Dim lines() As String = If(File.Exists(lpFileName), File.ReadAllLines(lpFileName, Encoding.Default), New String() {})
        Dim names As New StringBuilder
        Dim inSection As Boolean = False
        Dim found As Boolean = False
        For Each line As String In lines
            Dim text As String = line.Trim
            If text.StartsWith("[") AndAlso text.EndsWith("]") Then
                Dim name As String = text.Substring(1, text.Length - 2).Trim
                inSection = lpApplicationName IsNot Nothing AndAlso String.Equals(name, lpApplicationName, StringComparison.OrdinalIgnoreCase)
                If lpApplicationName Is Nothing Then names.Append(name).Append(Chr(0))
            ElseIf inSection AndAlso Not found AndAlso text.Length > 0 AndAlso Not text.StartsWith(";") Then
                Dim equals As Integer = text.IndexOf("="c)
                Dim name As String = If(equals < 0, text, text.Substring(0, equals).Trim)
                If lpKeyName Is Nothing Then
                    names.Append(name).Append(Chr(0))
                ElseIf equals >= 0 AndAlso String.Equals(name, lpKeyName, StringComparison.OrdinalIgnoreCase) Then
                    result = text.Substring(equals + 1).Trim
                    If result.Length > 1 AndAlso (result.StartsWith("""") AndAlso result.EndsWith("""") OrElse result.StartsWith("'") AndAlso result.EndsWith("'")) Then
                        result = result.Substring(1, result.Length - 2)
                    End If
                    found = True
                End If
            End If
        Next
        If lpApplicationName Is Nothing OrElse lpKeyName Is Nothing Then
            ' A list ends with a second Chr(0); a list too long for the buffer is cut at nSize - 2.
            If names.Length > nSize - 2 Then names.Length = CInt(Math.Max(nSize - 2, 0))
            result = names.ToString
            Dim copied As String = result & Chr(0) & Chr(0)
            lpReturnedString = Left(copied, CInt(nSize)) & Mid(lpReturnedString, CInt(Math.Min(copied.Length, nSize)) + 1)
            Return result.Length
        End If
        If result.Length > nSize - 1 Then result = result.Substring(0, CInt(Math.Max(nSize - 1, 0)))
        lpReturnedString = result & Chr(0) & Mid(lpReturnedString, result.Length + 2)
        Return result.Length
    End Function

    ' Sets lpKeyName in section lpSectionName to lpValue, adding the section or key where it is
    ' missing; a Nothing value removes the key, a Nothing key the whole section. Returns 1 when the
    ' file was written, 0 when it could not be.
    Public Function WritePrivateProfileString(ByVal lpSectionName As String, ByVal lpKeyName As String, ByVal lpValue As String, ByVal lpFilename As String) As Long
        Try
            Dim lines As New List(Of String)
            If File.Exists(lpFilename) Then lines.AddRange(File.ReadAllLines(lpFilename, Encoding.Default))
            Dim sectionStart As Integer = -1
            Dim sectionEnd As Integer = lines.Count
            Dim keyLine As Integer = -1
            For i As Integer = 0 To lines.Count - 1
                Dim text As String = lines(i).Trim
                If text.StartsWith("[") AndAlso text.EndsWith("]") Then
                    If sectionStart >= 0 Then sectionEnd = i : Exit For
                    If String.Equals(text.Substring(1, text.Length - 2).Trim, lpSectionName, StringComparison.OrdinalIgnoreCase) Then sectionStart = i
                ElseIf sectionStart >= 0 AndAlso keyLine < 0 AndAlso text.IndexOf("="c) > 0 AndAlso Not text.StartsWith(";") Then
                    If String.Equals(text.Substring(0, text.IndexOf("="c)).Trim, lpKeyName, StringComparison.OrdinalIgnoreCase) Then keyLine = i
                End If
            Next
            If lpKeyName Is Nothing Then
                If sectionStart >= 0 Then lines.RemoveRange(sectionStart, sectionEnd - sectionStart)
            ElseIf lpValue Is Nothing Then
                If keyLine >= 0 Then lines.RemoveAt(keyLine)
            ElseIf keyLine >= 0 Then
                lines(keyLine) = lpKeyName & "=" & lpValue
            ElseIf sectionStart >= 0 Then
                ' After the section's last entry, ahead of the blank lines that part it from the next one.
                Dim at As Integer = sectionEnd
                While at > sectionStart + 1 AndAlso lines(at - 1).Trim.Length = 0
                    at -= 1
                End While
                lines.Insert(at, lpKeyName & "=" & lpValue)
            Else
                lines.Add("[" & lpSectionName & "]")
                lines.Add(lpKeyName & "=" & lpValue)
            End If
            File.WriteAllBytes(lpFilename, Encoding.Default.GetBytes(String.Join(vbCrLf, lines) & vbCrLf))
            Return 1
        Catch ex As Exception
            Return 0
        End Try
    End Function

End Module
