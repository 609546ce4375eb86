''' <summary>
''' Declares a class visible only within its own assembly, with an empty body.
''' </summary>
Friend Class frmMemOp2
End Class
