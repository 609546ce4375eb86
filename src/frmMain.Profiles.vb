' Opens the fault window and the profile windows as child windows of this form, keeping one
' instance of each. Every handler first walks Application.OpenForms for a form whose Name matches;
' if it finds one, it raises and focuses that form and returns. Otherwise it builds a new
' instance, makes it an MDI child of this form, shows it and restores its size from values read
' with GetSetting under the application title and the "Settings" section. Some handlers also
' restore the position. The knock profile window is created only when ffrmConnect.varKnock is
' True.
Imports Microsoft.Win32
Imports System.Runtime.InteropServices


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks the fault window by the current device type: "CH" opens frmCH_Faults, "EMM" or "MCM"
    ''' opens frmHrdFlt, and any other value falls through the Select Case and does nothing.
    ''' </summary>
    Private Sub hard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Select Case g_strDeviceType
            Case "CH"
                ' ChildForm is typed Object, so Name, BringToFront and Focus are bound late at run
                ' time; the match is on the form's Name property, not its type, so a form whose
                ' Name differs from this string is missed and a second copy is created.
                For Each ChildForm As Object In Application.OpenForms
                    If ChildForm.Name = "frmCH_Faults" Then
                        ChildForm.BringToFront()
                        ChildForm.Focus()
                        Exit Sub
                    End If
                Next
                Dim NewMDIChild_3 As New frmCH_Faults
                ' TopLevel is cleared before Controls.Add because WinForms throws an
                ' ArgumentException when a top-level form is added to another control's Controls
                ' collection.
                NewMDIChild_3.TopLevel = False
                Me.Controls.Add(NewMDIChild_3)
                NewMDIChild_3.Show()
                NewMDIChild_3.Tag = 0
                NewMDIChild_3.MdiParent = Me
                NewMDIChild_3.BringToFront()
                NewMDIChild_3.Focus()
                ' GetSetting returns a String, and passing the current size as the default leaves
                ' the size unchanged when no key is stored (a Height of 300 comes back as "300"
                ' and converts to 300); a stored non-numeric value would fail the implicit
                ' conversion to Integer and throw.
                NewMDIChild_3.Height = GetSetting(My.Application.Info.Title, "Settings", "CH_faultsHeight", NewMDIChild_3.Height)
                NewMDIChild_3.Width = GetSetting(My.Application.Info.Title, "Settings", "CH_faultsWidth", NewMDIChild_3.Width)
                NewMDIChild_3.Height = GetSetting(My.Application.Info.Title, "Settings", "CH_faultsHeight", NewMDIChild_3.Height)
                ' This branch restores only Height and Width; Left and Top are not read, so the
                ' window stays where the framework placed it.
                NewMDIChild_3.Width = GetSetting(My.Application.Info.Title, "Settings", "CH_faultsWidth", NewMDIChild_3.Width)
            ' EMM and MCM share one hard-fault window and one set of saved keys, so a size saved
            ' under either device type is what the other restores.
            Case "EMM", "MCM"
                For Each ChildForm As Object In Application.OpenForms
                    If ChildForm.Name = "frmHrdFlt" Then
                        ChildForm.BringToFront()
                        ChildForm.Focus()
                        Exit Sub
                    End If
                Next
                Dim NewMDIChild_1 As New frmHrdFlt
                NewMDIChild_1.TopLevel = False
                Me.Controls.Add(NewMDIChild_1)
                NewMDIChild_1.Show()
                NewMDIChild_1.Tag = 0
                NewMDIChild_1.MdiParent = Me
                NewMDIChild_1.BringToFront()
                NewMDIChild_1.Focus()
                NewMDIChild_1.Height = GetSetting(My.Application.Info.Title, "Settings", "HrdFltHeight", NewMDIChild_1.Height)
                NewMDIChild_1.Width = GetSetting(My.Application.Info.Title, "Settings", "HrdFltWidth", NewMDIChild_1.Width)
                NewMDIChild_1.Height = GetSetting(My.Application.Info.Title, "Settings", "HrdFltHeight", NewMDIChild_1.Height)
                NewMDIChild_1.Width = GetSetting(My.Application.Info.Title, "Settings", "HrdFltWidth", NewMDIChild_1.Width)
                ' Position defaults to 0, which puts the window at the top-left of the parent's
                ' client area when nothing was saved.
                NewMDIChild_1.Left = GetSetting(My.Application.Info.Title, "Settings", "HrdFltLeft", 0)
                NewMDIChild_1.Top = GetSetting(My.Application.Info.Title, "Settings", "HrdFltTop", 0)

        End Select

    End Sub

#Region "Profiles"


    ''' <summary>
    ''' Opens the RPM, EMM, engine and knock profile windows in that order from one menu item. Each
    ''' existence check ends in Exit Sub, so an already open window raises itself and stops the
    ''' handler before any later window is created. With only the EMM profile open, RPM is created,
    ''' EMM is raised, and the engine and knock windows stay closed.
    ''' </summary>
    Private Sub profiles_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDisplay11.Click

        For Each ChildForm As Object In Application.OpenForms
            If ChildForm.Name = "frmRPMProf" Then
                ChildForm.BringToFront()
                ChildForm.Focus()
                Exit Sub
            End If
        Next

        Dim rpm_1 As New frmRPMProf
        rpm_1.TopLevel = False
        ' Unlike hard_Click, these profile windows are not added to Me.Controls; setting MdiParent
        ' is what places them inside this form.
        rpm_1.MdiParent = Me
        rpm_1.Show()
        rpm_1.Tag = 0
        rpm_1.BringToFront()
        rpm_1.Focus()
        rpm_1.Height = GetSetting(My.Application.Info.Title, "Settings", "RPMProfHeight", rpm_1.Height)
        rpm_1.Width = GetSetting(My.Application.Info.Title, "Settings", "RPMProfWidth", rpm_1.Width)
        rpm_1.Height = GetSetting(My.Application.Info.Title, "Settings", "RPMProfHeight", rpm_1.Height)
        rpm_1.Width = GetSetting(My.Application.Info.Title, "Settings", "RPMProfWidth", rpm_1.Width)
        rpm_1.Left = GetSetting(My.Application.Info.Title, "Settings", "RPMProfLeft", 0)
        rpm_1.Top = GetSetting(My.Application.Info.Title, "Settings", "RPMProftop", 0)

        For Each ChildForm As Object In Application.OpenForms
            If ChildForm.Name = "frmEMMProf" Then
                ChildForm.BringToFront()
                ChildForm.Focus()
                Exit Sub
            End If
        Next

        Dim emm_1 As New frmEMMProf
        emm_1.TopLevel = False
        emm_1.MdiParent = Me
        emm_1.Show()
        emm_1.Tag = 0
        emm_1.BringToFront()
        emm_1.Focus()
        emm_1.Height = GetSetting(My.Application.Info.Title, "Settings", "EMMProfHeight", emm_1.Height)
        emm_1.Width = GetSetting(My.Application.Info.Title, "Settings", "EMMProfWidth", emm_1.Width)
        emm_1.Height = GetSetting(My.Application.Info.Title, "Settings", "EMMProfHeight", emm_1.Height)
        emm_1.Width = GetSetting(My.Application.Info.Title, "Settings", "EMMProfWidth", emm_1.Width)
        emm_1.Left = GetSetting(My.Application.Info.Title, "Settings", "EMMProfLeft", 0)
        emm_1.Top = GetSetting(My.Application.Info.Title, "Settings", "EMMProfTop", 0)

        For Each ChildForm As Object In Application.OpenForms
            If ChildForm.Name = "frmEngProfile" Then
                ChildForm.BringToFront()
                ChildForm.Focus()
                Exit Sub
            End If
        Next

        Dim eng_1 As New frmEngProfile
        eng_1.TopLevel = False
        eng_1.MdiParent = Me
        eng_1.Show()
        eng_1.Tag = 0
        eng_1.BringToFront()
        eng_1.Focus()
        eng_1.Height = GetSetting(My.Application.Info.Title, "Settings", "ENGProfHeight", eng_1.Height)
        eng_1.Width = GetSetting(My.Application.Info.Title, "Settings", "ENGProfWidth", eng_1.Width)
        eng_1.Height = GetSetting(My.Application.Info.Title, "Settings", "ENGProfHeight", eng_1.Height)
        eng_1.Width = GetSetting(My.Application.Info.Title, "Settings", "ENGProfWidth", eng_1.Width)
        eng_1.Left = GetSetting(My.Application.Info.Title, "Settings", "ENGProfLeft", 0)
        eng_1.Top = GetSetting(My.Application.Info.Title, "Settings", "ENGProfTop", 0)

        For Each ChildForm As Object In Application.OpenForms
            If ChildForm.Name = "frmKnockProfile" Then
                ChildForm.BringToFront()
                ChildForm.Focus()
                Exit Sub
            End If
        Next

        ' When ffrmConnect.varKnock is False the handler ends after the first three windows and no
        ' knock window is opened.
        If ffrmConnect.varKnock Then
            Dim NewMDIChild_14 As New frmKnockProfile
            NewMDIChild_14.TopLevel = False
            NewMDIChild_14.MdiParent = Me
            NewMDIChild_14.Show()
            NewMDIChild_14.Tag = 0
            NewMDIChild_14.BringToFront()
            NewMDIChild_14.Focus()
            NewMDIChild_14.Height = GetSetting(My.Application.Info.Title, "Settings", "KnockProfHeight", NewMDIChild_14.Height)
            NewMDIChild_14.Width = GetSetting(My.Application.Info.Title, "Settings", "KnockProfWidth", NewMDIChild_14.Width)
            NewMDIChild_14.Height = GetSetting(My.Application.Info.Title, "Settings", "KnockProfHeight", NewMDIChild_14.Height)
            NewMDIChild_14.Width = GetSetting(My.Application.Info.Title, "Settings", "KnockProfWidth", NewMDIChild_14.Width)
            NewMDIChild_14.Left = GetSetting(My.Application.Info.Title, "Settings", "KnockProfLeft", 0)
            NewMDIChild_14.Top = GetSetting(My.Application.Info.Title, "Settings", "KnockProfTop", 0)
        End If

    End Sub


    ''' <summary>
    ''' Opens or raises only the RPM profile; it restores Height and Width but not Left and Top,
    ''' unlike the combined handler.
    ''' </summary>
    Private Sub rpm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rpm.Click

        For Each ChildForm As Object In Application.OpenForms
            If ChildForm.Name = "frmRPMProf" Then
                ChildForm.BringToFront()
                ChildForm.Focus()
                Exit Sub
            End If
        Next

        Dim rpm_1 As New frmRPMProf
        rpm_1.TopLevel = False
        rpm_1.MdiParent = Me
        rpm_1.Show()
        rpm_1.Tag = 0
        rpm_1.BringToFront()
        rpm_1.Focus()
        rpm_1.Height = GetSetting(My.Application.Info.Title, "Settings", "RPMProfHeight", rpm_1.Height)
        rpm_1.Width = GetSetting(My.Application.Info.Title, "Settings", "RPMProfWidth", rpm_1.Width)
        rpm_1.Height = GetSetting(My.Application.Info.Title, "Settings", "RPMProfHeight", rpm_1.Height)
        rpm_1.Width = GetSetting(My.Application.Info.Title, "Settings", "RPMProfWidth", rpm_1.Width)

    End Sub

    ''' <summary>
    ''' Handles the EMM profile alone and reads the same EMMProf size keys as profiles_ButtonClick,
    ''' so both entry points restore one shared saved size.
    ''' </summary>
    Private Sub emmtemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles emmtemp.Click

        For Each ChildForm As Object In Application.OpenForms
            If ChildForm.Name = "frmEMMProf" Then
                ChildForm.BringToFront()
                ChildForm.Focus()
                Exit Sub
            End If
        Next

        Dim emm_1 As New frmEMMProf
        emm_1.TopLevel = False
        emm_1.MdiParent = Me
        emm_1.Show()
        emm_1.Tag = 0
        emm_1.BringToFront()
        emm_1.Focus()
        emm_1.Height = GetSetting(My.Application.Info.Title, "Settings", "EMMProfHeight", emm_1.Height)
        emm_1.Width = GetSetting(My.Application.Info.Title, "Settings", "EMMProfWidth", emm_1.Width)
        emm_1.Height = GetSetting(My.Application.Info.Title, "Settings", "EMMProfHeight", emm_1.Height)
        emm_1.Width = GetSetting(My.Application.Info.Title, "Settings", "EMMProfWidth", emm_1.Width)

    End Sub


    ''' <summary>
    ''' Same pattern for the engine profile.
    ''' </summary>
    Private Sub engtemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles engtemp.Click

        ' Only the size is restored on this path; the ENGProfLeft and ENGProfTop keys read by
        ' profiles_ButtonClick are not used here.
        For Each ChildForm As Object In Application.OpenForms
            If ChildForm.Name = "frmEngProfile" Then
                ChildForm.BringToFront()
                ChildForm.Focus()
                Exit Sub
            End If
        Next

        Dim eng_1 As New frmEngProfile
        eng_1.TopLevel = False
        eng_1.MdiParent = Me
        eng_1.Show()
        eng_1.Tag = 0
        eng_1.BringToFront()
        eng_1.Focus()
        eng_1.Height = GetSetting(My.Application.Info.Title, "Settings", "ENGProfHeight", eng_1.Height)
        eng_1.Width = GetSetting(My.Application.Info.Title, "Settings", "ENGProfWidth", eng_1.Width)
        eng_1.Height = GetSetting(My.Application.Info.Title, "Settings", "ENGProfHeight", eng_1.Height)
        eng_1.Width = GetSetting(My.Application.Info.Title, "Settings", "ENGProfWidth", eng_1.Width)

    End Sub

    ''' <summary>
    ''' Raises an open knock profile window, or creates one only when ffrmConnect.varKnock is True;
    ''' if it is False and no knock window is open, the click has no effect.
    ''' </summary>
    Private Sub profileKnock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles profileKnock.Click

        For Each ChildForm As Object In Application.OpenForms
            If ChildForm.Name = "frmKnockProfile" Then
                ChildForm.BringToFront()
                ChildForm.Focus()
                Exit Sub
            End If
        Next

        If ffrmConnect.varKnock Then
            Dim knock_1 As New frmKnockProfile
            knock_1.TopLevel = False
            knock_1.MdiParent = Me
            knock_1.Show()
            knock_1.Tag = 0
            knock_1.BringToFront()
            knock_1.Focus()
            ' Shares the KnockProf size keys with profiles_ButtonClick, but position is not
            ' restored on this path.
            knock_1.Height = GetSetting(My.Application.Info.Title, "Settings", "KnockProfHeight", knock_1.Height)
            knock_1.Width = GetSetting(My.Application.Info.Title, "Settings", "KnockProfWidth", knock_1.Width)
        End If

    End Sub

#End Region

End Class
