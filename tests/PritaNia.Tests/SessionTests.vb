Imports PritaNia

Public Class SessionTests
    <Fact>
    Public Sub GoOnBus_ListsTheThreeSimulatedDevices_AndAnEmmSessionShowsItsToolbar()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   ' The bus must list exactly three simulated devices, and the EMM session must
                   ' show its monitor toolbar button and enable disconnect.
                   Assert.Equal(3, App.Connect.TreeDevices.Nodes.Count)
                   Assert.Equal("EMM", modCode.g_strDeviceType)
                   Assert.True(App.Main.monitor.Available)
                   Assert.True(App.Connect.cmdDisconnectDevice.Enabled)
               End Sub)
    End Sub
End Class
