' Opens the program's child windows from toolbar buttons and menu items, one handler per window.
' Wherever a handler opens a window, it first walks Application.OpenForms; if a form with the
' wanted Name is already open, it raises and focuses that form and stops, so no second copy is
' made. Otherwise it creates the form as a non-top-level MDI child of this form and shows it. It
' then restores the form's size and position from per-user values that GetSetting reads under the
' application title and the "Settings" section. Which form opens depends on g_strDeviceType or
' ffrmConnect.varCodeType.
Imports System.ServiceModel
Imports Microsoft.VisualBasic.PowerPacks.Vs

Partial Public Class frmMain

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles both the settings button and a menu item, so either one leads to the same single
    ''' settings window.
    ''' </summary>
    Private Sub settings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles settings.Click, mnuDisplay3.Click

        ' The match is on the Name string, not the type, and Exit Sub leaves the found window's
        ' size and position untouched.
        For Each FRM In Application.OpenForms
            If FRM.Name = "frmSettings" Then
                FRM.BringToFront()
                FRM.Focus()
                Exit Sub
            End If
        Next

        Dim frmSets As New frmSettings

        ' TopLevel must be False before a form can sit inside another; setting MdiParent then
        ' places it in this form's MDI area.
        frmSets.TopLevel = False
        frmSets.MdiParent = Me

        frmSets.Show()
        frmSets.Tag = 0
        frmSets.BringToFront()
        frmSets.Focus()

        ' GetSetting returns the stored text, or the default when the key is absent, and CInt
        ' turns it into pixels; on a first run with no saved keys the window is 440 by 379.
        frmSets.Height = CInt(GetSetting(My.Application.Info.Title, "Settings", "settingsHeight", CInt(379)))
        frmSets.Width = CInt(GetSetting(My.Application.Info.Title, "Settings", "settingsWidth", CInt(440)))

        frmSets.Height = CInt(GetSetting(My.Application.Info.Title, "Settings", "settingsHeight", CInt(379)))
        frmSets.Width = CInt(GetSetting(My.Application.Info.Title, "Settings", "settingsWidth", CInt(440)))
        ''' WINDOW DIMENSIONS
        frmSets.Left = GetSetting(My.Application.Info.Title, "Settings", "settingsLeft", 0)
        ' Left and Top take GetSetting's string through VB's implicit conversion; a missing key
        ' gives 0, the top-left corner.
        frmSets.Top = GetSetting(My.Application.Info.Title, "Settings", "settingsTop", 0)

        ' For example, a saved Left of 1500 against a ffrmMain width of 1280 puts the window back
        ' at 0,0. Only the top-left corner is checked, so negative values, or a corner inside with
        ' the body running past the edge, keep the saved position.
        If frmSets.Top > ffrmMain.Height Or frmSets.Left > ffrmMain.Width Then
            frmSets.Left = 0
            frmSets.Top = 0
        End If

    End Sub

    ''' <summary>
    ''' Opens the offsets list with the same find-or-create steps.
    ''' </summary>
    Private Sub offsets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDisplay4.Click
        ' ETOS OFFSET LIST
        For Each FRM In Application.OpenForms
            If FRM.Name = "frmOffsets" Then
                FRM.BringToFront()
                FRM.Focus()
                Exit Sub
            End If
        Next

        Dim frmOffs As New frmOffsets

        frmOffs.TopLevel = False
        Me.Controls.Add(frmOffs)
        frmOffs.Show()
        frmOffs.Tag = 0
        frmOffs.Focus()
        frmOffs.MdiParent = Me
        frmOffs.BringToFront()


        ''' WINDOW DIMENSIONS
        frmOffs.Height = CInt(GetSetting(My.Application.Info.Title, "Settings", "offsetsHeight", CInt(frmOffs.Height)))
        ' Both size fallbacks are the form's current size, so with no saved keys it keeps the size
        ' it was created with.
        frmOffs.Width = CInt(GetSetting(My.Application.Info.Title, "Settings", "offsetsWidth", CInt(frmOffs.Width)))

        frmOffs.Height = CInt(GetSetting(My.Application.Info.Title, "Settings", "offsetsHeight", CInt(frmOffs.Height)))
        frmOffs.Width = CInt(GetSetting(My.Application.Info.Title, "Settings", "offsetsWidth", CInt(frmOffs.Width)))
        ''' WINDOW DIMENSIONS
        frmOffs.Left = GetSetting(My.Application.Info.Title, "Settings", "offsetsLeft", 0)
        frmOffs.Top = GetSetting(My.Application.Info.Title, "Settings", "offsetsTop", 0)

        If frmOffs.Top > ffrmMain.Height Or frmOffs.Left > ffrmMain.Width Then
            frmOffs.Left = 0
            frmOffs.Top = 0
        End If

    End Sub

    ''' <summary>
    ''' Only code types "2" and "3" open the injector window; "0" and "1" do nothing, and any other
    ''' value shows a message instead.
    ''' </summary>
    Private Sub Injectors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDisplay2.Click

        Select Case ffrmConnect.varCodeType
            Case "0"

            Case "1"
            Case "2", "3"
                ' All in one form
                For Each FRM In Application.OpenForms
                    If FRM.Name = "frmVCLU" Then
                        FRM.BringToFront()
                        FRM.Focus()
                        Exit Sub
                    End If

                Next
                Dim GR33 As New frmVCLU
                GR33.TopLevel = False
                Me.Controls.Add(GR33)
                GR33.Show()
                GR33.Tag = 0
                ' This placement under the toolbar holds only until the saved position, defaulting
                ' to 0,0, replaces it a few lines below.
                GR33.Top = tbToolBar.Bottom
                GR33.Left = 10
                GR33.MdiParent = Me
                GR33.BringToFront()
                GR33.Focus()
                ''' WINDOW DIMENSIONS
                ' adjust size
                GR33.Height = CInt(GetSetting(My.Application.Info.Title, "Settings", "VCLUHeight", 511))
                GR33.Width = CInt(GetSetting(My.Application.Info.Title, "Settings", "VCLUWidth", 549))
                GR33.Height = CInt(GetSetting(My.Application.Info.Title, "Settings", "VCLUHeight", 511))
                GR33.Width = CInt(GetSetting(My.Application.Info.Title, "Settings", "VCLUWidth", 549))
                ' adjust position
                GR33.Left = GetSetting(My.Application.Info.Title, "Settings", "VCLULeft", 0)
                GR33.Top = GetSetting(My.Application.Info.Title, "Settings", "VCLUTop", 0)

                If (GR33.Top > ffrmMain.Height) Or (GR33.Left > ffrmMain.Width) Then
                    GR33.Left = 0 : GR33.Top = 0
                End If

            Case Else
                ' The message names the type taken from ffrmConnect.oFam and is passed the number
                ' 4, an exclamation style and a title.
                TimedMsgBox.MsgBoxEx("Unsupported diagnostic family injector type" & vbCrLf & "TYPE - " & ffrmConnect.oFam.varCodeType & vbCrLf & "Please report.", 4, MsgBoxStyle.Exclamation, "CAN Diagnostics")
        End Select
    End Sub

    ''' <summary>
    ''' "EMM" opens frmInformation, "CH" and "MCM" open frmCH_Information, and any other device type
    ''' opens nothing.
    ''' </summary>
    Private Sub info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles info.Click, mnuDisplay7.Click

        For Each FRM In Application.OpenForms
            ' Either information window counts as open, so one that is already showing is raised
            ' even when the device type now calls for the other.
            If FRM.Name = "frmInformation" Or FRM.Name = "frmCH_Information" Then
                FRM.BringToFront()
                FRM.Focus()
                Exit Sub
            End If
        Next

        Select Case g_strDeviceType
            Case "EMM"
                Dim frmInfo As New frmInformation
                frmInfo.TopLevel = False
                frmInfo.MdiParent = Me
                frmInfo.Show()
                frmInfo.Tag = 0
                frmInfo.Top = tbToolBar.Bottom
                frmInfo.Left = 10
                frmInfo.BringToFront()
                frmInfo.Focus()
                ''' WINDOW DIMENSIONS
                ' adjust size
                frmInfo.Height = CInt(GetSetting(My.Application.Info.Title, "Settings", "infoHeight", 521))
                frmInfo.Width = CInt(GetSetting(My.Application.Info.Title, "Settings", "infoWidth", 683))
                frmInfo.Height = CInt(GetSetting(My.Application.Info.Title, "Settings", "infoHeight", 521))
                frmInfo.Width = CInt(GetSetting(My.Application.Info.Title, "Settings", "infoWidth", 683))
                ' adjust position
                frmInfo.Left = GetSetting(My.Application.Info.Title, "Settings", "infoLeft", 0)
                frmInfo.Top = GetSetting(My.Application.Info.Title, "Settings", "infoTop", 0)

                If (frmInfo.Top > ffrmMain.Height) Or (frmInfo.Left > ffrmMain.Width) Then
                    frmInfo.Left = 0 : frmInfo.Top = 0
                End If

            ' This branch restores only the size from the "CH_info" keys, so the window stays
            ' below the toolbar, 10 pixels in, with no bounds check.
            Case "CH", "MCM"
                Dim frmInfo As New frmCH_Information
                frmInfo.TopLevel = False
                frmInfo.MdiParent = Me
                frmInfo.Show()
                frmInfo.Tag = 0
                frmInfo.Top = tbToolBar.Bottom
                frmInfo.Left = 10
                frmInfo.BringToFront()
                frmInfo.Focus()
                ''' WINDOW DIMENSIONS
                ' adjust size
                frmInfo.Height = CInt(GetSetting(My.Application.Info.Title, "Settings", "CH_infoHeight", 234))
                frmInfo.Width = CInt(GetSetting(My.Application.Info.Title, "Settings", "CH_infoWidth", 819))
                frmInfo.Height = CInt(GetSetting(My.Application.Info.Title, "Settings", "CH_infoHeight", 234))
                frmInfo.Width = CInt(GetSetting(My.Application.Info.Title, "Settings", "CH_infoWidth", 819))
        End Select

    End Sub

    ''' <summary>
    ''' "EMM" opens frmTests and "MCM" opens frmMCMTests; any other device type, "CH" included, gets
    ''' no tests window.
    ''' </summary>
    Private Sub tests_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tests.Click, mnuDisplay9.Click

        For Each FRM In Application.OpenForms
            ' As with the information windows, either open tests window blocks opening the other.
            If FRM.Name = "frmTests" Or FRM.Name = "frmMCMTests" Then
                FRM.BringToFront()
                FRM.Focus()
                Exit Sub
            End If
        Next


        Select Case g_strDeviceType
            Case "EMM"
                Dim frmTests As New frmTests
                frmTests.TopLevel = False
                frmTests.MdiParent = Me
                frmTests.Show()
                frmTests.Tag = 0
                frmTests.BringToFront()
                frmTests.Focus()
                ''' WINDOW DIMENSIONS
                ' adjust size
                frmTests.Height = CInt(GetSetting(My.Application.Info.Title, "Settings", "testsHeight", 545))
                frmTests.Width = CInt(GetSetting(My.Application.Info.Title, "Settings", "testsWidth", 619))
                frmTests.Height = CInt(GetSetting(My.Application.Info.Title, "Settings", "testsHeight", 545))
                frmTests.Width = CInt(GetSetting(My.Application.Info.Title, "Settings", "testsWidth", 619))
                ' adjust position
                frmTests.Left = GetSetting(My.Application.Info.Title, "Settings", "testsLeft", 0)
                ' The tests windows use their saved position as stored, without comparing it to
                ' ffrmMain's size.
                frmTests.Top = GetSetting(My.Application.Info.Title, "Settings", "testsTop", 0)

            Case "MCM"
                Dim frmMCMTests As New frmMCMTests
                frmMCMTests.TopLevel = False
                frmMCMTests.MdiParent = Me
                frmMCMTests.Show()
                frmMCMTests.Tag = 0
                frmMCMTests.BringToFront()
                frmMCMTests.Focus()
                ''' WINDOW DIMENSIONS
                ' adjust size
                frmMCMTests.Height = CInt(GetSetting(My.Application.Info.Title, "Settings", "MCMtestsHeight", 545))
                ' The MCMtests keys are separate from the tests keys, so each window remembers its
                ' own size and position, though both default to 619 by 545.
                frmMCMTests.Width = CInt(GetSetting(My.Application.Info.Title, "Settings", "MCMtestsWidth", 619))
                frmMCMTests.Height = CInt(GetSetting(My.Application.Info.Title, "Settings", "MCMtestsHeight", 545))
                frmMCMTests.Width = CInt(GetSetting(My.Application.Info.Title, "Settings", "MCMtestsWidth", 619))

                ' adjust position
                frmMCMTests.Left = GetSetting(My.Application.Info.Title, "Settings", "MCMtestsLeft", 0)
                frmMCMTests.Top = GetSetting(My.Application.Info.Title, "Settings", "MCMtestsTop", 0)
        End Select

    End Sub

    ''' <summary>
    ''' Opens the fuel trim window, assigning GetSetting's strings without CInt and falling back to
    ''' the form's own size.
    ''' </summary>
    Private Sub ftrim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ftrim.Click, mnuDisplay5.Click
        For Each F In Application.OpenForms
            If F.Name = "frmFuelTrim" Then
                F.BringToFront()
                F.Focus()
                Exit Sub
            End If
        Next
        Dim myfrm As New frmFuelTrim
        myfrm.TopLevel = False
        myfrm.MdiParent = Me
        myfrm.Show()
        myfrm.Tag = 0
        myfrm.BringToFront()
        myfrm.Focus()
        myfrm.Height = GetSetting(My.Application.Info.Title, "Settings", "ftrimHeight", myfrm.Height)
        myfrm.Width = GetSetting(My.Application.Info.Title, "Settings", "ftrimWidth", myfrm.Width)
        myfrm.Left = GetSetting(My.Application.Info.Title, "Settings", "ftrimLeft", 0)
        myfrm.Top = GetSetting(My.Application.Info.Title, "Settings", "ftrimTop", 0)
        ' In a single-line If, every statement joined by colons after Then belongs to the
        ' condition, so Left and Top are reset together.
        If myfrm.Top > ffrmMain.Height Or myfrm.Left > ffrmMain.Width Then myfrm.Left = 0 : myfrm.Top = 0
    End Sub

End Class
