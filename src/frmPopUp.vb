''' <summary>
''' Has no control box, so the caller must close it.
''' </summary>
Public Class frmPopUp

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
End Class
