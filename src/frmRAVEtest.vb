''' <summary>
''' Declares a class whose body here defines no members or behavior.
''' </summary>
Class frmRAVEtest

End Class
