Imports PritaNia

Public Class StartTests
    <Fact>
    Public Sub Start_AsksTheDealerNumber_ThenShowsTheConnectWindowWithTheAdapter()
        Ui.Run(Sub()
                   Dim main = App.Main
                   Assert.Equal(App.Dealer, GetSetting(App.Title, "Options", "Dealer Number", ""))
                   Assert.True(App.Connect.Visible)
                   Assert.NotEmpty(App.Connect.strSerial_Number)
                   Assert.True(App.Connect.cmdConnectBus.Enabled)
               End Sub)
    End Sub
End Class
