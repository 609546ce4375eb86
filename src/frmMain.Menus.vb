' Menu and toolbar handlers for the main MDI window. Most handlers open a screen only once: they
' search Application.OpenForms by form name, raise a copy that is already open, and otherwise
' create the form as a non-top-level MDI child and restore its saved size and position from the
' application's "Settings" section. g_strDeviceType chooses which fault screens open, and
' ffrmConnect supplies the serial number used to name screenshots. Forms added to Controls become
' MDI children through OnControlAdded. Printing, editing, help, licence and window-layout commands
' act on this window or on its active child.
Imports System.Data.OleDb
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Declarations"

#End Region

#Region "FAULT CODES"

    ''' <summary>
    ''' One handler serves three menu items. The device type picks the screens: CH gets
    ''' frmCH_Faults, EMM gets frmHrdFlt, and MCM gets frmHrdFlt and may also get frmStorFlt2. Any
    ''' other device type opens nothing.
    ''' </summary>
    Private Sub faults_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles faults.Click, hard.Click, mnuDisplay8.Click
        Select Case g_strDeviceType
            Case "CH"
                ' Only one copy may exist, so an open copy is raised and focused, and the handler
                ' returns.
                For Each ofrmExisting In Application.OpenForms
                    If ofrmExisting.Name = "frmCH_Faults" Then
                        ofrmExisting.BringToFront()
                        ofrmExisting.Focus()
                        Exit Sub
                    End If
                Next


                Dim mdiChild = New frmCH_Faults
                mdiChild.TopLevel = False
                mdiChild.MdiParent = Me
                mdiChild.Show()
                mdiChild.Tag = 0
                mdiChild.BringToFront()
                mdiChild.Focus()

                ' The saved size falls back to the size the form already has. When nothing has
                ' been saved, the size is left unchanged.
                mdiChild.Height = GetSetting(My.Application.Info.Title, "Settings", "CH_faultsHeight", mdiChild.Height)
                mdiChild.Width = GetSetting(My.Application.Info.Title, "Settings", "CH_faultsWidth", mdiChild.Width)

                'FIXES CRASH WHEN FORM DRAGGED OFF

                mdiChild.Height = GetSetting(My.Application.Info.Title, "Settings", "CH_faultsHeight", mdiChild.Height)
                mdiChild.Width = GetSetting(My.Application.Info.Title, "Settings", "CH_faultsWidth", mdiChild.Width)

                ' The saved position defaults to the top-left corner of the MDI client area.
                mdiChild.Left = GetSetting(My.Application.Info.Title, "Settings", "CH_FaultsLeft", 0)
                mdiChild.Top = GetSetting(My.Application.Info.Title, "Settings", "CH_FaultsTop", 0)

                ' The window is sent back to the corner when its saved top-left lies beyond
                ' ffrmMain's height or width. For example, with ffrmMain 800 high, a saved Top of
                ' 950 sets Left and Top to 0, so the screen stays reachable.
                If mdiChild.Top > ffrmMain.Height Or mdiChild.Left > ffrmMain.Width Then
                    mdiChild.Left = 0
                    mdiChild.Top = 0
                End If

            Case "EMM"
                For Each ofrmExisting In Application.OpenForms
                    If ofrmExisting.Name = "frmHrdFlt" Then
                        ofrmExisting.BringToFront()
                        ofrmExisting.Focus()
                        Exit Sub
                    End If
                Next


                Dim mdi = New frmHrdFlt
                mdi.TopLevel = False
                mdi.MdiParent = Me
                mdi.Show()
                mdi.Tag = 0
                mdi.BringToFront()
                mdi.Focus()

                ' EMM and MCM use fixed defaults (347 high, 185 wide) instead of the form's own
                ' size. Both device types share the same HrdFlt keys.
                mdi.Height = GetSetting(My.Application.Info.Title, "Settings", "HrdFltHeight", 347)
                mdi.Width = GetSetting(My.Application.Info.Title, "Settings", "HrdFltWidth", 185)

                'FIXES CRASH WHEN FORM DRAGGED OFF 

                mdi.Height = GetSetting(My.Application.Info.Title, "Settings", "HrdFltHeight", 347)
                mdi.Width = GetSetting(My.Application.Info.Title, "Settings", "HrdFltWidth", 185)

                mdi.Left = GetSetting(My.Application.Info.Title, "Settings", "HrdFltLeft", 0)
                mdi.Top = GetSetting(My.Application.Info.Title, "Settings", "HrdFltTop", 0)

                If mdi.Top > ffrmMain.Height Or mdi.Left > ffrmMain.Width Then
                    mdi.Left = 0
                    mdi.Top = 0
                End If

            Case "MCM"

                ' An open frmHrdFlt makes the handler return here, so frmStorFlt2 is neither
                ' opened nor raised in that case.
                For Each ofrmExisting In Application.OpenForms
                    If ofrmExisting.Name = "frmHrdFlt" Then
                        ofrmExisting.BringToFront()
                        ofrmExisting.Focus()
                        Exit Sub
                    End If
                Next

                Dim mdi = New frmHrdFlt
                mdi.TopLevel = False
                mdi.MdiParent = Me
                mdi.Show()
                mdi.Tag = 0
                mdi.BringToFront()
                mdi.Focus()

                mdi.Height = GetSetting(My.Application.Info.Title, "Settings", "HrdFltHeight", 347)
                mdi.Width = GetSetting(My.Application.Info.Title, "Settings", "HrdFltWidth", 185)

                'FIXES CRASH WHEN FORM DRAGGED OFF

                mdi.Height = GetSetting(My.Application.Info.Title, "Settings", "HrdFltHeight", 347)
                mdi.Width = GetSetting(My.Application.Info.Title, "Settings", "HrdFltWidth", 185)

                mdi.Left = GetSetting(My.Application.Info.Title, "Settings", "HrdFltLeft", 0)
                mdi.Top = GetSetting(My.Application.Info.Title, "Settings", "HrdFltTop", 0)

                If mdi.Top > ffrmMain.Height Or mdi.Left > ffrmMain.Width Then
                    mdi.Left = 0
                    mdi.Top = 0
                End If

                ' When this holds, frmStorFlt2 opens next to the hard-fault screen. An open
                ' frmStorFlt2 is raised instead, after the hard-fault window has already been
                ' created.
                If ffrmConnect.varCodeType <> 0 Or ffrmConnect.varCodeType = Nothing Then

                    For Each ofrmExisting In Application.OpenForms
                        If ofrmExisting.Name = "frmStorFlt2" Then
                            ofrmExisting.BringToFront()
                            ofrmExisting.Focus()
                            Exit Sub
                        End If
                    Next

                    Dim mdi2 = New frmStorFlt2
                    mdi2.TopLevel = False
                    ' Adding the form to Controls runs OnControlAdded, which makes it an MDI child
                    ' before MdiParent is set again below.
                    Me.Controls.Add(mdi2)
                    mdi2.Show()
                    mdi2.Tag = 0
                    mdi2.MdiParent = Me
                    mdi2.BringToFront()
                    mdi2.Focus()

                    mdi2.Height = GetSetting(My.Application.Info.Title, "Settings", "StorFlt2Height", 255)
                    mdi2.Width = GetSetting(My.Application.Info.Title, "Settings", "StorFlt2Width", 875)

                    'FIXES CRASH WHEN FORM DRAGGED OFF POSITION

                    mdi2.Height = GetSetting(My.Application.Info.Title, "Settings", "StorFlt2Height", 255)
                    mdi2.Width = GetSetting(My.Application.Info.Title, "Settings", "StorFlt2Width", 875)

                    mdi2.Left = GetSetting(My.Application.Info.Title, "Settings", "StorFlt2Left", 0)
                    mdi2.Top = GetSetting(My.Application.Info.Title, "Settings", "StorFlt2Top", 0)

                    If mdi2.Top > ffrmMain.Height Or mdi2.Left > ffrmMain.Width Then
                        mdi2.Left = 0
                        mdi2.Top = 0
                    End If
                End If
        End Select
    End Sub

#End Region

    Private Sub btnScreenShot_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnScreenShot.Click
        On Error Resume Next
        ' The button works in two steps. The first call only sets Tag to 1 and returns, and the
        ' next call captures the active MDI child. Tag goes back to 0 after a capture and whenever
        ' there is nothing to capture.
        If btnScreenShot.Tag <> 1 Then
            btnScreenShot.Tag = 1
            Exit Sub
        Else

            ' Under On Error Resume Next, a failing statement is skipped and the handler carries
            ' on. Tag is therefore still reset at the end.
            Dim mchild As Form = Me.ActiveMdiChild

            If mchild Is Nothing Then
                TimedMsgBox.MsgBoxEx("Please click the form you want to save as a screenshot.", 2, MsgBoxStyle.OkOnly, "Take Screenshot")
                btnScreenShot.Tag = 0
                Exit Sub
            End If

            ' The connection screen is never captured. It is treated the same as having no active
            ' child.
            If mchild.Name = "frmConnect" Then
                TimedMsgBox.MsgBoxEx("Please click the form you want to save as a screenshot.", 2, MsgBoxStyle.OkOnly, "Take Screenshot")
                btnScreenShot.Tag = 0
                Exit Sub
            End If

            ' The click sound plays where its file is. Under Mono the player takes only a full
            ' path and reports a failure on another thread, where Resume Next cannot catch it.
            If FileExists("camera-click-1.wav") Then My.Computer.Audio.Play(IO.Path.GetFullPath("camera-click-1.wav"), AudioPlayMode.Background)
            Dim intCounter As Integer
            Dim filename As String = ""
            Dim startname As String = ""

            ' EMM devices name the file from the engine serial number; every other device type
            ' uses the charger identity's serial number.
            ' The image is saved by GDI+, which takes the name as it stands (libgdiplus under Mono
            ' too), so the folder is joined with the system's own separator.
            Select Case g_strDeviceType 'ensure PCM and others use serial number
                Case "EMM"
                    ' Pending window messages are processed before the EMM serial number is read.
                    Application.DoEvents()
                    startname = "Export" & IO.Path.DirectorySeparatorChar & ffrmConnect.oIDENT.Eng_SN
                Case Else
                    startname = "Export" & IO.Path.DirectorySeparatorChar & ffrmConnect.oCH_IDENT.SN
            End Select

            filename = startname & ".jpg"

            ' Existing files are never overwritten. With serial 123, the first name tried is
            ' Export\123.jpg, then Export\123_1.jpg, Export\123_2.jpg and so on until a free name
            ' is found. The path is relative to the current directory.
            intCounter = 1
            Do While FileExists(filename)
                'advance the counter until a unique filename is found
                filename = startname & "_" & intCounter & ".jpg"
                intCounter = intCounter + 1
            Loop

            'save image to file
            ControlBmpToFile(mchild, filename)
        End If
        btnScreenShot.Tag = 0
    End Sub

    ''' <summary>
    ''' Reuses the four profile handlers in this order and passes the same sender and arguments, so
    ''' each profile screen opens or is raised in turn.
    ''' </summary>
    Private Sub ShowAllProfilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowAllProfilesToolStripMenuItem.Click
        rpm_Click(sender, e)
        profileKnock_Click(sender, e)
        emmtemp_Click(sender, e)
        engtemp_Click(sender, e)
    End Sub

    Private Sub DataLogging_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataLogging.Click, mnuLog.Click
        For Each ofrmExisting In Application.OpenForms
            If ofrmExisting.Name = "frmLog" Then
                ofrmExisting.BringToFront()
                ofrmExisting.Focus()
                Exit Sub
            End If
        Next

        ' Same single-instance pattern as the fault screens. Only the size is restored, so the log
        ' window keeps the position it was shown at.
        Dim mdiChild As New frmLog
        mdiChild.TopLevel = False
        Me.Controls.Add(mdiChild)
        mdiChild.Show()
        mdiChild.Tag = 0
        mdiChild.MdiParent = Me
        mdiChild.BringToFront()
        mdiChild.Focus()

        mdiChild.Height = GetSetting(My.Application.Info.Title, "Settings", "LogHeight", mdiChild.Height)
        mdiChild.Width = GetSetting(My.Application.Info.Title, "Settings", "LogWidth", mdiChild.Width)
        mdiChild.Height = GetSetting(My.Application.Info.Title, "Settings", "LogHeight", mdiChild.Height)
        mdiChild.Width = GetSetting(My.Application.Info.Title, "Settings", "LogWidth", mdiChild.Width)

    End Sub


    Private Sub mnuViewExports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewExports.Click
        ' Opens the export folder beside the program in a file-explorer window.
        Process.Start("explorer.exe", App_Path() & "Export")
    End Sub

    Private Sub mnuViewMaps_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewMaps.Click
        Process.Start("explorer.exe", App_Path() & "Calibration_files\MAPS")
    End Sub

    Private Sub IPS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPS.Click, mnudisplay_24.Click
        For Each frmTemp In Application.OpenForms
            If frmTemp.Name = "frmIPS" Then
                frmTemp.BringToFront()
                frmTemp.Focus()
                Exit Sub
            End If
        Next frmTemp
        ' The saved position is applied without the off-screen reset used by the fault screens.
        With New frmIPS
            .TopLevel = False
            .MdiParent = Me
            .Show()
            .Tag = 0
            .BringToFront()
            .Focus()
            .Height = GetSetting(My.Application.Info.Title, "Settings", "IPSHeight", .Height)
            .Width = GetSetting(My.Application.Info.Title, "Settings", "IPSWidth", .Width)
            .Left = GetSetting(My.Application.Info.Title, "Settings", "IPSLeft", 0)
            .Top = GetSetting(My.Application.Info.Title, "Settings", "IPSTop", 0)
        End With
    End Sub

    ' The toolbar flows its buttons onto as many rows as the new width needs.
    Private Sub frmMain_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Layout runs first so each item's Bounds reflect the new width before they are measured.
        tbToolBar.PerformLayout()
        Dim bottom As Integer = 0
        For Each item As ToolStripItem In tbToolBar.Items
            ' Hidden or unavailable items are skipped, so they do not add height.
            If item.Available Then bottom = Math.Max(bottom, item.Bounds.Bottom + item.Margin.Bottom)
        Next
        ' Example: if the lowest visible item ends at 50 with a bottom margin of 2, and the
        ' toolbar's bottom padding is 1, the toolbar becomes 53 high.
        tbToolBar.Height = bottom + tbToolBar.Padding.Bottom
    End Sub

    ' A screen that is added to this window's Controls becomes one of its MDI children, as on
    ' Windows; Mono cannot make a form in the container's Controls an MDI child afterwards.
    Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
        ' The base handler runs first so ControlAdded subscribers still see the control arrive.
        MyBase.OnControlAdded(e)
        Dim child = TryCast(e.Control, Form)
        ' Only forms that are not top-level are moved. Ordinary controls and top-level forms stay
        ' in Controls.
        If child IsNot Nothing AndAlso Not child.TopLevel Then
            ' The form is taken out of Controls before MdiParent is set, so it ends up in the MDI
            ' client area.
            Controls.Remove(child)
            child.MdiParent = Me
        End If
    End Sub

#Region "Menus"

    Private Sub mnuFilePageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilePageSetup.Click
        ' Page setup and printing share one PrinterSettings object, created on first use, so
        ' choices made here carry over to printing.
        If PrintForm1.PrinterSettings Is Nothing Then PrintForm1.PrinterSettings = New Printing.PrinterSettings
        Using dlgPageSetup As New PageSetupDialog
            dlgPageSetup.PrinterSettings = PrintForm1.PrinterSettings
            ' The dialog edits the default page settings of that shared object in place.
            dlgPageSetup.PageSettings = PrintForm1.PrinterSettings.DefaultPageSettings
            dlgPageSetup.ShowDialog(Me)
        End Using
    End Sub

    Private Sub mnuFilePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilePrint.Click
        If PrintForm1.PrinterSettings Is Nothing Then PrintForm1.PrinterSettings = New Printing.PrinterSettings
        dlgPrint.PrinterSettings = PrintForm1.PrinterSettings
        ' Cancelling the print dialog prints nothing.
        If dlgPrint.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        Try
            PrintForm1.Print()
        Catch ex As Printing.InvalidPrinterException
            MessageBox.Show(ex.Message, "Print")
        End Try
    End Sub

    Private Sub mnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click
        Me.Close()
    End Sub

    Private Sub mnuEditCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditCopy.Click
        ' Copy and Paste act only when the focused control in the active child is a text box.
        ' Otherwise they do nothing.
        If ActiveMdiChild Is Nothing Then Exit Sub
        Dim box = TryCast(ActiveMdiChild.ActiveControl, TextBoxBase)
        If box IsNot Nothing Then box.Copy()
    End Sub

    Private Sub mnuEditPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditPaste.Click
        If ActiveMdiChild Is Nothing Then Exit Sub
        Dim box = TryCast(ActiveMdiChild.ActiveControl, TextBoxBase)
        If box IsNot Nothing Then box.Paste()
    End Sub

    Private Sub mnuEditOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditOptions.Click
        For Each frmTemp In Application.OpenForms
            If frmTemp.Name = "frmOptions" Then
                frmTemp.BringToFront()
                frmTemp.Focus()
                Exit Sub
            End If
        Next frmTemp
        ' The Options screen gets no saved size or position and keeps the form's own defaults.
        Dim ffrmOptions As New frmOptions
        ffrmOptions.TopLevel = False
        ffrmOptions.MdiParent = Me
        ffrmOptions.Show()
        ffrmOptions.BringToFront()
    End Sub

    Private Sub mnuEditDealerInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditDealerInfo.Click
        For Each frmTemp In Application.OpenForms
            If frmTemp.Name = "frmDealerNumber" Then
                frmTemp.BringToFront()
                frmTemp.Focus()
                Exit Sub
            End If
        Next frmTemp
        Dim ffrmDealerNumber As New frmDealerNumber
        ffrmDealerNumber.TopLevel = False
        ' Adding the form to Controls runs OnControlAdded, which makes it an MDI child. It is then
        ' placed just below the toolbar.
        Me.Controls.Add(ffrmDealerNumber)
        ffrmDealerNumber.Show()
        ffrmDealerNumber.Top = Me.tbToolBar.Bottom
        ffrmDealerNumber.MdiParent = Me
        ffrmDealerNumber.BringToFront()
    End Sub

    ' The constructor runs the licence check and shows the window while no valid licence is found.
    Private Sub mnuActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuActivate.Click
        Dim ffrmActivate As New frmActivate
    End Sub

    Private Sub mnuTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTransfer.Click
        Dim ffrmActivate As New frmActivate
        ' Selecting the prepare button happens only while the form has not been disposed by its
        ' own constructor.
        If Not ffrmActivate.IsDisposed Then ffrmActivate.cmdPrepare.Select()
    End Sub

    Private Sub ExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem.Click
        License.Export()
    End Sub

    Private Sub mnuHelpContents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpContents.Click
        ' When no help file is at strHelpPath, an information message is shown instead of help.
        If FileExists(strHelpPath) Then
            Help.ShowHelp(Me, strHelpPath)
        Else
            MessageBox.Show("The help file " & strHelpPath & " was not found.", "Help", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub mnuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpAbout.Click
        With My.Application.Info
            MessageBox.Show(.Title & vbCrLf & "Version " & .Version.ToString & vbCrLf & .Copyright & vbCrLf & .Description, "About " & .Title)
        End With
    End Sub

    Private Sub mnuChangeLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChangeLog.Click
        ' Shows the whole ChangeLog.txt from the program folder in one message box.
        MessageBox.Show(My.Computer.FileSystem.ReadAllText(App_Path() & "ChangeLog.txt"), "Change Log")
    End Sub

    Private Sub mnuTips_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTips.Click
        Dim ffrmTips As New frmTip
        ' The tip window's top is kept below the toolbar before it becomes an MDI child.
        If ffrmTips.Top < Me.tbToolBar.Bottom Then ffrmTips.Top = Me.tbToolBar.Bottom
        ffrmTips.TopLevel = False
        Me.Controls.Add(ffrmTips)
        ffrmTips.Show()
        ffrmTips.BringToFront()
    End Sub

    ' As at start-up, the program ends when the user chooses to install an update.
    Private Sub mnuUpdater_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUpdater.Click
        If UpdateCheck() Then End
    End Sub

    Private Sub mnuBatteryLife_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBatteryLife.Click
        ' A battery time of "-1" is shown as "unknown".
        Dim strTime As String = GetBatteryTime(2)
        If strTime = "-1" Then strTime = "unknown"
        Dim strAC As String
        ' An AC status of 0 means off line and 1 means on line. Any other value is shown as
        ' "unknown".
        Select Case GetACStatus()
            Case 0 : strAC = "off line"
            Case 1 : strAC = "on line"
            Case Else : strAC = "unknown"
        End Select
        MessageBox.Show("Battery time remaining (h:mm): " & strTime & vbCrLf & "AC power: " & strAC, "Battery Life")
    End Sub

    ' Opens another copy of the active screen.
    Private Sub mnuWindowNewWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowNewWindow.Click
        If ActiveMdiChild Is Nothing Then Exit Sub
        ' The new copy is built through the form type's parameterless constructor. It gets no
        ' saved size or position.
        Dim child As Form = Activator.CreateInstance(ActiveMdiChild.GetType)
        child.TopLevel = False
        child.MdiParent = Me
        child.Show()
        child.Tag = 0
    End Sub

    Private Sub mnuWindowCascade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowCascade.Click
        ' The four layout commands pass the matching MdiLayout value to arrange the MDI children.
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub mnuWindowTileHorizontal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowTileHorizontal.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub mnuWindowTileVertical_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowTileVertical.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub mnuWindowArrangeIcons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowArrangeIcons.Click
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

#End Region

End Class
