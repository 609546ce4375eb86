Class frmTrimAssist

    ''' <summary>
    ''' Only builds the designer layout and loads no calibration data.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
End Class
