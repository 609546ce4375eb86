''' <summary>
''' Declares an assembly-visible class with no members, fields or behavior.
''' </summary>
Friend Class frmCylStrength

End Class
