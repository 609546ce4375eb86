Imports System.Windows.Forms
Imports PritaNia

Public Class MainWindowTests
    ''' <summary>
    ''' Returns the first open form whose Name matches, or Nothing when none is open, so callers
    ''' must see the form opened before using the result.
    ''' </summary>
    Private Shared Function OpenForm(name As String) As Form
        Return Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Name = name)
    End Function

    ''' <summary>
    ''' The click target is typed Object, so PerformClick is bound at run time and both buttons and
    ''' menu items can be passed. Clearing first and then waiting 700 ms, more than two ticks of
    ''' Ui's 300 ms closer timer, leaves in Dialogs only what this click raised; an empty string
    ''' means no modal dialog appeared.
    ''' </summary>
    Private Shared Function Dialog(click As Object) As String
        Ui.Dialogs.Clear()
        click.PerformClick()
        Ui.Wait(700)
        Return String.Join(vbLf, Ui.Dialogs)
    End Function

    <Fact>
    Public Sub EachDeviceSessionShowsItsOwnToolbarAndScreenSelection_AndDisconnectHidesIt()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   Assert.True(App.Main.mnuDisplay3.Available)
                   App.OpenSession(App.ControlHead)
                   Assert.Equal("CH", modCode.g_strDeviceType)
                   Assert.Equal("Create CH Report", App.Main.mnuReport.Text)
                   Assert.False(App.Main.tests.Available)
                   App.OpenSession(App.MCM)
                   Assert.Equal("MCM", modCode.g_strDeviceType)
                   Assert.True(App.Main.tests.Available)
                   ' Monitor, Software, Identification, Faults, Tests, Config and History only
                   Assert.Equal({"mnuDisplay1", "mnuDisplay6", "mnuDisplay7", "mnuDisplay8", "mnuDisplay9", "mnuDisplay10", "mnuDisplay13"},
                                App.Main.mnuDisplayDropdown.DropDownItems.Cast(Of ToolStripItem).Where(Function(i) i.Available).Select(Function(i) i.Name))
                   ' After disconnecting, the device toolbar button must be hidden while the
                   ' history button stays available.
                   App.Connect.cmdDisconnectDevice.PerformClick()
                   Assert.False(App.Main.monitor.Available)
                   Assert.True(App.Main.history.Available)
               End Sub)
    End Sub

    <Fact>
    Public Sub ScreenSelectionItemsOpenOneWindowEach()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   App.Main.mnuDisplay13.PerformClick()
                   ' mnuDisplay13 is the History entry of the screen selection; clicking it and
                   ' then the toolbar history button must still leave exactly one frmHistory, so
                   ' the second click reuses the open window.
                   App.Main.history.PerformClick()
                   Assert.Equal(1, Application.OpenForms.Cast(Of Form).Count(Function(f) f.Name = "frmHistory"))
                   App.Main.mnuDisplay1.PerformClick()
                   Assert.NotNull(OpenForm("frmMonitor"))
                   App.Main.IPS.PerformClick()
                   Assert.NotNull(OpenForm("frmIPS"))
                   ' Ui keeps one message loop for the whole run, so forms opened here stay open
                   ' for later tests unless closed.
                   For Each name In {"frmHistory", "frmMonitor", "frmIPS"}
                       OpenForm(name).Close()
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub EditMenu_OpensOptionsAndDealerInformation_AndCopiesAndPastes()
        Ui.Run(Sub()
                   App.Main.mnuEditDealerInfo.PerformClick()
                   Dim dealerForm = DirectCast(OpenForm("frmDealerNumber"), frmDealerNumber)
                   Assert.Equal(App.Dealer, dealerForm.txtDealerNumber.Text)
                   dealerForm.Activate()
                   ' The text box is made the active control so the Edit menu's Copy and Paste act
                   ' on it, and Select All gives Copy the whole number.
                   dealerForm.ActiveControl = dealerForm.txtDealerNumber
                   dealerForm.txtDealerNumber.SelectAll()
                   App.Main.mnuEditCopy.PerformClick()
                   dealerForm.txtDealerNumber.Text = ""
                   App.Main.mnuEditPaste.PerformClick()
                   Assert.Equal(App.Dealer, dealerForm.txtDealerNumber.Text)
                   ' Five digits must be refused with a message about six digits, and the stored
                   ' setting must still hold the old dealer number.
                   dealerForm.txtDealerNumber.Text = "12345"
                   Assert.Contains("six digits", Dialog(dealerForm.cmdOK))
                   Assert.Equal(App.Dealer, GetSetting(App.Title, "Options", "Dealer Number", ""))
                   dealerForm.Close()
                   App.Main.mnuEditOptions.PerformClick()
                   Assert.NotNull(OpenForm("frmOptions"))
                   OpenForm("frmOptions").Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub LicenseMenu_IsAlwaysRefused()
        Ui.Run(Sub()
                   Dim main = App.Main
                   Assert.Contains("An error occurred while attempting to transfer the license", Dialog(main.ExportToolStripMenuItem))
                   main.mnuActivate.PerformClick()
                   Dim activate = DirectCast(OpenForm("frmActivate"), frmActivate)
                   Assert.True(activate.Visible)
                   Assert.Equal(0, cryp2007.GetRuns())
                   ' The third wrong code lets the user past, into the connect window already open.
                   Dim connect = App.Connect
                   activate.txtActivation.Text = "1234-5678"
                   For attempt = 1 To 3
                       activate.cmdEnter.PerformClick()
                   Next
                   ' After the third attempt the activation form must be disposed, with the same
                   ' connect instance still in place and no second frmConnect opened.
                   Assert.True(activate.IsDisposed)
                   Assert.Same(connect, Module1.ffrmConnect)
                   Assert.Equal(1, Application.OpenForms.OfType(Of frmConnect).Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpMenu_ShowsAboutChangeLogTipsBatteryAndOffersANewerUpdate()
        Ui.Run(Sub()
                   Dim main = App.Main
                   Assert.Contains("Version", Dialog(main.mnuHelpAbout))
                   Assert.Contains("change log", Dialog(main.mnuChangeLog))
                   Assert.Contains("Battery time remaining", Dialog(main.mnuBatteryLife))
                   main.mnuTips.PerformClick()
                   Assert.NotNull(OpenForm("frmTip"))
                   OpenForm("frmTip").Close()
                   ' A package file is placed in an Updates folder beside the test binaries for
                   ' the updater to offer as newer; the Finally block removes it even if an
                   ' assertion fails.
                   Dim updates = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Updates")
                   IO.Directory.CreateDirectory(updates)
                   IO.File.WriteAllText(IO.Path.Combine(updates, "99.0.0.0.exe"), "package")
                   Try
                       Assert.Contains("A new update is available", Dialog(main.mnuUpdater))
                       ' accepted, but the package is gone from the server: the program goes on
                       Dim taken As Form = Nothing
                       ' Takes the first dialog captioned New Update, deletes the package folder
                       ' and answers Yes, then keeps claiming that form on later ticks so the
                       ' closer never cancels it; any other dialog is left to the closer to
                       ' record.
                       Ui.Answerer = Function(f)
                                         If f Is taken Then Return True
                                         If Not f.Text.StartsWith("New Update") Then Return False
                                         taken = f
                                         IO.Directory.Delete(updates, True)
                                         f.DialogResult = DialogResult.Yes
                                         Return True
                                     End Function
                       Assert.Contains("Unable to connect to update server", Dialog(main.mnuUpdater))
                   Finally
                       Ui.Answerer = Nothing
                       If IO.Directory.Exists(updates) Then IO.Directory.Delete(updates, True)
                   End Try
                   Assert.DoesNotContain("A new update is available", Dialog(main.mnuUpdater))
               End Sub)
    End Sub

    <Fact>
    Public Sub WindowMenu_OpensAnotherCopyAndArrangesTheWindows()
        Ui.Run(Sub()
                   Dim main = App.Main
                   main.mnuEditOptions.PerformClick()
                   ' Activating the options form makes it the MDI child that New Window copies, so
                   ' two frmOptions children are expected afterwards.
                   OpenForm("frmOptions").Activate()
                   main.mnuWindowNewWindow.PerformClick()
                   Dim copies = main.MdiChildren.Where(Function(f) f.Name = "frmOptions").ToList
                   Assert.Equal(2, copies.Count)
                   main.mnuWindowTileVertical.PerformClick()
                   ' Tiling vertically places windows side by side, so the first copy must share
                   ' the smallest Top of all visible children.
                   Assert.Equal(main.MdiChildren.Where(Function(f) f.Visible).Min(Function(f) f.Top), copies(0).Top)
                   main.mnuWindowCascade.PerformClick()
                   Assert.NotEqual(copies(0).Location, copies(1).Location)
                   copies.ForEach(Sub(f) f.Close())
               End Sub)
    End Sub

    <Fact>
    Public Sub FileMenu_AsksForThePrinterBeforePrinting()
        Ui.Run(Sub()
                   Dim main = App.Main
                   ' Each item must raise some modal dialog before printing; a non-empty result
                   ' only shows that the closer recorded one.
                   Assert.NotEmpty(Dialog(main.mnuFilePrint))
                   Assert.NotEmpty(Dialog(main.mnuFilePageSetup))
               End Sub)
    End Sub

    <Fact>
    Public Sub BatteryIsCheckedWhilePolling()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   ' cn is a private frmMain field reached by reflection; resetting it to zero
                   ' means only a fresh write by the polling code can bring it within five seconds
                   ' of Module1.Timer() after the wait.
                   Dim lastCheck = GetType(frmMain).GetField("cn", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                   lastCheck.SetValue(App.Main, 0.0)
                   Ui.Wait(1500)
                   Assert.InRange(CDbl(lastCheck.GetValue(App.Main)), Module1.Timer() - 5, Module1.Timer())
               End Sub)
    End Sub
End Class
