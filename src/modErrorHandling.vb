Module modErrorHandling

    Public Const MyUnhandledError As Integer = 1999

    'This functions returns a string based on the error number passed to it
    Private Function GetErrorTextFromResource(ByVal ErrorNum As Long) As String
        On Error GoTo NoResource
        'use the current resource manager to fetch the resource string if possible
        'notice all out resource keys have an underscore so we can remain VB Friendly!!!!
        Dim strText As String = My.Resources.Snipe_Diagnostics.ResourceManager.GetString("_" & CStr(ErrorNum))
        If strText Is Nothing Then strText = "An unknown error has occurred!"
        Return (strText)
NoResource: 'we end up here if the resource manager fails while fetching the string! 
        If Err.Number <> 0 Then
            GetErrorTextFromResource = "An unknown error has occurred!"
        End If
    End Function

    'Raise a standard error from our Error Array given an error number and source string
    Public Sub RaiseError(ByVal ErrorNumber As Long, ByVal Source As String)

        Dim strDescription As String

        strDescription = GetErrorTextFromResource(ErrorNumber)
        Err.Raise(vbObjectError + ErrorNumber, Source, strDescription)

    End Sub
End Module
