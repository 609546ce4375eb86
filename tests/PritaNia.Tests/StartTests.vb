Imports PritaNia

Public Class StartTests
    <Fact>
    Public Sub Start_AsksTheDealerNumber_ThenShowsTheConnectWindowWithTheAdapter()
        Ui.Run(Sub()
                   Dim main = App.Main
                   Assert.Equal(App.Dealer, GetSetting(App.Title, "Options", "Dealer Number", ""))
                   Assert.True(App.Connect.Visible)
                   Assert.Equal("CAN interface ready to connect", App.Connect.lblResponse.Text)
                   Assert.True(App.Connect.cmdConnectBus.Enabled)
               End Sub)
    End Sub
End Class
