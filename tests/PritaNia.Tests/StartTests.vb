Public Class StartTests
    <Fact>
    Public Sub Placeholder()
        Assert.True(True)
    End Sub
End Class
