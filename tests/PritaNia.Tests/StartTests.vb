Imports PritaNia

Public Class StartTests
    <Fact>
    Public Sub Start_AsksTheDealerNumber_ThenShowsTheConnectWindowWithTheAdapter()
        Ui.Run(Sub()
                   Dim main = App.Main
                   ' By the time any test runs, the dealer number must already be saved under
                   ' Options and the connect window shown with an adapter serial number.
                   Assert.Equal(App.Dealer, GetSetting(App.Title, "Options", "Dealer Number", ""))
                   Assert.True(App.Connect.Visible)
                   Assert.NotEmpty(App.Connect.strSerial_Number)
                   Assert.True(App.Connect.cmdConnectBus.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub PrevInstance_PassesOverProcessesThatEndWhileTheListIsRead()
        Dim stopping = False
        ' A background thread keeps starting and awaiting short-lived processes, so the process
        ' list changes while PrevInstance reads it; each of the 100 calls must return False
        ' without throwing.
        Dim churn As New Threading.Thread(Sub()
                                              While Not stopping
                                                  Diagnostics.Process.Start("true").WaitForExit()
                                              End While
                                          End Sub)
        churn.Start()
        Try
            For attempt = 1 To 100
                Assert.False(PrevInstance())
            Next
        Finally
            stopping = True
            churn.Join()
        End Try
    End Sub
End Class
