''' <summary>
''' A list entry that shows its text and carries a value.
''' </summary>
Public Class MyListItem
    Public ReadOnly Text As String
    Public ReadOnly Value As String

    Public Sub New(ByVal text As String, ByVal value As String)
        Me.Text = text
        Me.Value = value
    End Sub

    Public Overrides Function ToString() As String
        Return Text
    End Function
End Class
