Friend Class frmGen

    ''' <summary>
    ''' Controls stay Nothing until InitializeComponent runs, so touch them only after it.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
