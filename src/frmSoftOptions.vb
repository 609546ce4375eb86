''' <summary>
''' Declares a class reachable only within its own assembly; its body defines no members.
''' </summary>
Friend Class frmSoftOptions
End Class
