''' <summary>
''' Declares an assembly-internal class that has no members, state or behavior.
''' </summary>
Friend Class frmIdle

End Class
