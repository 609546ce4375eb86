Option Explicit On

''' <summary>
''' Warns that the licence runs out soon. frmActivate shows the default instance and closes it
''' straight after, so the warning is a modal message raised from Load, which Show runs before it
''' returns. The form only reports GetDaysLeft and GetRuns; it changes nothing in the licence.
''' </summary>
Public Class Expire

    Private Sub Expire_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        MsgBox("This license expires soon." & vbCrLf & vbCrLf & _
               "Days left:" & vbTab & GetDaysLeft() & vbCrLf & _
               "Runs left:" & vbTab & GetRuns() & vbCrLf & vbCrLf & _
               "Use License > Activate to keep using the program.", MsgBoxStyle.Exclamation, "License")
    End Sub

End Class
