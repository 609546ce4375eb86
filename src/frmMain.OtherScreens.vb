Option Strict Off
Option Explicit On
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Forms"

    ''' <summary>
    ''' Only one device configuration window may be open at a time. If any of the three is already
    ''' open, it is brought forward, even when g_strDeviceType now names a different device, and no
    ''' new form is created.
    ''' </summary>
    Private Sub can_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles can.Click, mnuDisplay10.Click
        ' Open forms are matched on their Name property, so these strings must equal the Name each
        ' form gives itself.
        For Each frmTemp In Application.OpenForms
            If frmTemp.Name = "frmCAN" Or frmTemp.Name = "frmCH_Config" Or frmTemp.Name = "frmMCM_Config" Then
                frmTemp.BringToFront()
                frmTemp.Focus()
                Exit Sub
            End If
        Next frmTemp
        ' Any device type other than "EMM", "CH" or "MCM" falls through and opens nothing.
        Select Case g_strDeviceType
            Case "EMM"
                With New frmCAN
                    ' The form is made a non-top-level MDI child before Show, so it appears inside
                    ' this window's workspace.
                    .TopLevel = False
                    .MdiParent = Me
                    ' Show runs before the saved size and position are read, so the form first
                    ' appears at its designed size and location and then moves.
                    .Show()
                    .Tag = 0
                    .BringToFront()
                    .Focus()

                    ' GetSetting returns a String, and Option Strict Off converts it to Integer
                    ' here. A stored value that is not numeric throws an InvalidCastException. The
                    ' defaults, such as 425 by 610, apply only when no value has been saved.
                    .Height = GetSetting(My.Application.Info.Title, "Settings", "CANHeight", 425)
                    .Width = GetSetting(My.Application.Info.Title, "Settings", "CANWidth", 610)
                    .Height = GetSetting(My.Application.Info.Title, "Settings", "CANHeight", 425)
                    .Width = GetSetting(My.Application.Info.Title, "Settings", "CANWidth", 610)
                    ' A missing position defaults to 0, 0, the top-left corner of the MDI client
                    ' area.
                    .Left = GetSetting(My.Application.Info.Title, "Settings", "CANLeft", 0)
                    .Top = GetSetting(My.Application.Info.Title, "Settings", "CANTop", 0)
                End With
            Case "CH"
                With New frmCH_Config
                    .TopLevel = False  ' Set the Form as a child of the MDI form.
                    .MdiParent = Me ' Set this form to be the parent form (MDI form). 
                    .Show()           ' Show the form on top of this forms workspace.
                    .Tag = 0
                    .BringToFront()
                    .Focus()

                    ' These key names must match the ones used when the sizes are saved, or the
                    ' defaults of 291 by 715 are always used.
                    .Height = GetSetting(My.Application.Info.Title, "Settings", "CH_ConfigHeight", 291)
                    .Width = GetSetting(My.Application.Info.Title, "Settings", "CH_ConfigWidth", 715)
                    .Height = GetSetting(My.Application.Info.Title, "Settings", "CH_ConfigHeight", 291)
                    .Width = GetSetting(My.Application.Info.Title, "Settings", "CH_ConfigWidth", 715)
                    .Left = GetSetting(My.Application.Info.Title, "Settings", "CH_ConfigLeft", 0)
                    .Top = GetSetting(My.Application.Info.Title, "Settings", "CH_ConfigTop", 0)

                End With
            Case "MCM"
                With New frmMCM_Config
                    .TopLevel = False  ' Set the Form as a child of the MDI form.
                    .MdiParent = Me ' Set this form to be the parent form (MDI form). 
                    .Show()           ' Show the form on top of this forms workspace.
                    .Tag = 0
                    .BringToFront()
                    .Focus()

                    ' With no saved size, this form opens at 492 high by 410 wide.
                    .Height = GetSetting(My.Application.Info.Title, "Settings", "MCM_ConfigHeight", 492)
                    .Width = GetSetting(My.Application.Info.Title, "Settings", "MCM_ConfigWidth", 410)
                    .Height = GetSetting(My.Application.Info.Title, "Settings", "MCM_ConfigHeight", 492)
                    .Width = GetSetting(My.Application.Info.Title, "Settings", "MCM_ConfigWidth", 410)
                    .Left = GetSetting(My.Application.Info.Title, "Settings", "MCM_ConfigLeft", 0)
                    .Top = GetSetting(My.Application.Info.Title, "Settings", "MCM_ConfigTop", 0)
                End With
        End Select

    End Sub
    Private Sub Dess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dess.Click, mnuDisplay12.Click
    End Sub
    Private Sub history_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles history.Click, mnuDisplay13.Click
        For Each frmTemp In Application.OpenForms
            If frmTemp.Name = "frmHistory" Then
                frmTemp.BringToFront()
                frmTemp.Focus()
                Exit Sub
            End If
        Next frmTemp
        With New frmHistory
            .TopLevel = False  ' Set the Form as a child of the MDI form.
            .MdiParent = Me ' Set this form to be the parent form (MDI form). 
            .Show()           ' Show the form on top of this forms workspace.
            .Tag = 0
            .Top = tbToolBar.Bottom
            .Left = 10
            .BringToFront()
            .Focus()

            ' The "Histroy" key spelling must stay exactly as written to keep reading previously
            ' saved values.
            .Height = GetSetting(My.Application.Info.Title, "Settings", "HistroyHeight", 505)
            .Width = GetSetting(My.Application.Info.Title, "Settings", "HistroyWidth", 852)
            .Height = GetSetting(My.Application.Info.Title, "Settings", "HistroyHeight", 505)
            .Width = GetSetting(My.Application.Info.Title, "Settings", "HistroyWidth", 852)
            .Left = GetSetting(My.Application.Info.Title, "Settings", "HistroyLeft", 0)
            .Top = GetSetting(My.Application.Info.Title, "Settings", "HistroyTop", 0)

        End With
    End Sub
    Private Sub knock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles knock.Click, mnuDisplay14.Click
        For Each frmTemp In Application.OpenForms
            If frmTemp.Name = "frmOBKnock" Then
                frmTemp.BringToFront()
                frmTemp.Focus()
                Exit Sub
            End If
        Next frmTemp
        With New frmOBKnock
            .TopLevel = False  ' Set the Form as a child of the MDI form.
            .MdiParent = Me ' Set this form to be the parent form (MDI form). 
            .Show()           ' Show the form on top of this forms workspace.
            .Tag = 0
            .BringToFront()
            .Focus()
            ' With the form's current size as the default, a missing setting leaves the designed
            ' size unchanged.
            .Height = GetSetting(My.Application.Info.Title, "Settings", "KnockHeight", .Height)
            .Width = GetSetting(My.Application.Info.Title, "Settings", "KnockWidth", .Width)
            .Height = GetSetting(My.Application.Info.Title, "Settings", "KnockHeight", .Height)
            .Width = GetSetting(My.Application.Info.Title, "Settings", "KnockWidth", .Width)
            ' Position keys use the "OBKnock" prefix while size keys use "Knock". Each must match
            ' the name under which it is saved.
            .Left = GetSetting(My.Application.Info.Title, "Settings", "OBKnockLeft", 0)
            .Top = GetSetting(My.Application.Info.Title, "Settings", "OBKnockTop", 0)
        End With
    End Sub
    Private Sub SSR_SandT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SSR_SandT.Click, mnuDisplay20.Click
        For Each frmTemp In Application.OpenForms
            If frmTemp.Name = "frmShift_Throt" Then
                frmTemp.BringToFront()
                frmTemp.Focus()
                Exit Sub
            End If
        Next frmTemp
        With New frmShift_Throt
            .TopLevel = False  ' Set the Form as a child of the MDI form.
            .MdiParent = Me ' Set this form to be the parent form (MDI form). 
            .Show()           ' Show the form on top of this forms workspace.
            .Tag = 0
            .BringToFront()
            .Focus()
            ' As with the knock screen, a missing size keeps the designed size.
            .Height = GetSetting(My.Application.Info.Title, "Settings", "Shift_ThrotHeight", .Height)
            .Width = GetSetting(My.Application.Info.Title, "Settings", "Shift_ThrotWidth", .Width)
            .Height = GetSetting(My.Application.Info.Title, "Settings", "Shift_ThrotHeight", .Height)
            .Width = GetSetting(My.Application.Info.Title, "Settings", "Shift_ThrotWidth", .Width)
            .Left = GetSetting(My.Application.Info.Title, "Settings", "Shift_ThrotLeft", 0)
            .Top = GetSetting(My.Application.Info.Title, "Settings", "Shift_ThrotTop", 0)

        End With
    End Sub
    Private Sub Fluids_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fluids.Click, mnuDisplay23.Click
        For Each frmTemp In Application.OpenForms
            If frmTemp.Name = "frmFluidLevels" Then
                frmTemp.BringToFront()
                frmTemp.Focus()
                Exit Sub
            End If
        Next frmTemp
        With New frmFluidLevels
            .TopLevel = False  ' Set the Form as a child of the MDI form.
            .MdiParent = Me ' Set this form to be the parent form (MDI form). 
            .Show()           ' Show the form on top of this forms workspace.
            .Tag = 0
            .BringToFront()
            .Focus()
            .Height = GetSetting(My.Application.Info.Title, "Settings", "FluidLevelsHeight", .Height)
            .Width = GetSetting(My.Application.Info.Title, "Settings", "FluidLevelsWidth", .Width)
            .Height = GetSetting(My.Application.Info.Title, "Settings", "FluidLevelsHeight", .Height)
            .Width = GetSetting(My.Application.Info.Title, "Settings", "FluidLevelsWidth", .Width)
            .Left = GetSetting(My.Application.Info.Title, "Settings", "FluidLevelsLeft", 0)
            .Top = GetSetting(My.Application.Info.Title, "Settings", "FluidLevelsTop", 0)
        End With
    End Sub
#End Region

End Class
