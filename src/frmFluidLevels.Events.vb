' Handles the events of a form with four parallel groups of fluid-level controls, indexed 0 to 3.
' The constructor gathers the designer's individually named controls into arrays. Each shared
' handler finds the sender's position by comparing names, then either acts on that group or passes
' the index to an Integer overload of the same name. Editing a group's capacity, alarm levels,
' alarm options or type enables that group's Save Config button, which serves as an
' unsaved-changes flag; choosing a calibration point enables Set Level only while that button is
' disabled. Closing the form saves its window bounds once, and the close is cancelled while
' blnActive is set.
Partial Public Class frmFluidLevels
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The arrays are filled after InitializeComponent, once the controls exist. Array order fixes
    ''' the index each handler sees, so Text1_2 is element 2. The radio arrays hold several buttons
    ''' per group: the 20 calibration points are five per group, and the 8 buttons in each alarm or
    ''' type array are two per group.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization code after InitializeComponent().
        cmdDefault = New Button() {cmdDefault_0, cmdDefault_1, cmdDefault_2, cmdDefault_3}
        Text1 = New TextBox() {Text1_0, Text1_1, Text1_2, Text1_3}
        cmdSaveConfig = New Button() {cmdSaveConfig_0, cmdSaveConfig_1, cmdSaveConfig_2, cmdSaveConfig_3}
        txtCapacity = New TextBox() {txtCapacity_0, txtCapacity_1, txtCapacity_2, txtCapacity_3}
        lblCapacity = New Label() {lblCapacity_0, lblCapacity_1, lblCapacity_2, lblCapacity_3}
        lblUnits = New Label() {lblUnits_0, lblUnits_1, lblUnits_2, lblUnits_3}
        lbltype = New Label() {lblType_0, lblType_1, lblType_2, lblType_3}
        cmdSetLevel = New Button() {cmdSetLevel_0, cmdSetLevel_1, cmdSetLevel_2, cmdSetLevel_3}
        txtHiLvl = New TextBox() {txtHiLvl_0, txtHiLvl_1, txtHiLvl_2, txtHiLvl_3}
        txtLoLvl = New TextBox() {txtLoLvl_0, txtLoLvl_1, txtLoLvl_2, txtLoLvl_3}
        optNumPts = New RadioButton() {optNumPts_0, optNumPts_1, optNumPts_2, optNumPts_3, optNumPts_4, optNumPts_5, optNumPts_6, optNumPts_7, optNumPts_8, optNumPts_9, optNumPts_10, optNumPts_11}
        optLoArm = New RadioButton() {optLoArm_0, optLoArm_1, optLoArm_2, optLoArm_3, optLoArm_4, optLoArm_5, optLoArm_6, optLoArm_7}
        optHiArm = New RadioButton() {optHiArm_0, optHiArm_1, optHiArm_2, optHiArm_3, optHiArm_4, optHiArm_5, optHiArm_6, optHiArm_7}
        optType = New RadioButton() {optType_0, optType_1, optType_2, optType_3, optType_4, optType_5, optType_6, optType_7}
        optCalPts = New RadioButton() {optCalPts_0, optCalPts_1, optCalPts_2, optCalPts_3, optCalPts_4, optCalPts_5, optCalPts_6, optCalPts_7, optCalPts_8, optCalPts_9, optCalPts_10, optCalPts_11, optCalPts_12, optCalPts_13, optCalPts_14, optCalPts_15, optCalPts_16, optCalPts_17, optCalPts_18, optCalPts_19}
        fraAlarmHi = New Panel() {fraAlarmHi_0, fraAlarmHi_1, fraAlarmHi_2, fraAlarmHi_3}
        fraAlarmLo = New Panel() {fraAlarmLo_0, fraAlarmLo_1, fraAlarmLo_2, fraAlarmLo_3}
        frmCal = New Panel() {frmCal_0, frmCal_1, frmCal_2, frmCal_3}
        lblActLvl = New Label() {lblActLvl_0, lblActLvl_1, lblActLvl_2, lblActLvl_3}
        lblPct = New Label() {lblPct_0, lblPct_1, lblPct_2, lblPct_3}
        SetFormFonts(Me)
        FirstTime = True
    End Sub

#Region "Control_Click"

#End Region

#Region "Command_Click"

    ''' <summary>
    ''' Finds which of the four Default buttons was clicked by matching the sender's Name against
    ''' the array, then hands that index to the Integer overload. Index stays -1 if no name matches.
    ''' </summary>
    Private Sub cmdDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefault_0.Click, cmdDefault_1.Click, cmdDefault_2.Click, cmdDefault_3.Click
        Dim Index As Integer = -1
        Dim i As Integer
        For i = 0 To UBound(cmdDefault)
            If cmdDefault(i) IsNot Nothing Then
                If cmdDefault(i).Name = sender.Name Then Index = i
            End If
        Next i
        cmdDefault_Click(Index)
    End Sub

    ''' <summary>
    ''' Uses the same name lookup as cmdDefault_Click, so button n passes index n to the Integer
    ''' overload.
    ''' </summary>
    Private Sub cmdSaveConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveConfig_0.Click, cmdSaveConfig_1.Click, cmdSaveConfig_2.Click, cmdSaveConfig_3.Click
        Dim Index As Integer = -1
        Dim i As Integer
        For i = 0 To UBound(cmdSaveConfig)
            If cmdSaveConfig(i) IsNot Nothing Then
                If cmdSaveConfig(i).Name = sender.Name Then Index = i
            End If
        Next i
        cmdSaveConfig_Click(Index)
    End Sub

    ''' <summary>
    ''' Uses the same name lookup, passing the clicked Set Level button's array position to the
    ''' Integer overload.
    ''' </summary>
    Private Sub cmdSetLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetLevel_0.Click, cmdSetLevel_1.Click, cmdSetLevel_2.Click, cmdSetLevel_3.Click
        Dim Index As Integer = -1
        Dim i As Integer
        For i = 0 To UBound(cmdSetLevel)
            If cmdSetLevel(i) IsNot Nothing Then
                If cmdSetLevel(i).Name = sender.Name Then Index = i
            End If
        Next i
        cmdSetLevel_Click(Index)
    End Sub

#End Region

#Region "TextBox_Changed"

    ''' <summary>
    ''' Any capacity edit re-enables the matching Save Config button, marking that group unsaved.
    ''' txtCapacity and cmdSaveConfig share indices 0 to 3, so capacity box 2 enables save button 2.
    ''' </summary>
    Private Sub txtCapacity_0_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCapacity_0.TextChanged, txtCapacity_1.TextChanged, txtCapacity_2.TextChanged, txtCapacity_3.TextChanged
        Dim Index As Integer = -1
        Dim i As Integer
        For i = 0 To UBound(txtCapacity)
            If txtCapacity(i) IsNot Nothing Then
                If txtCapacity(i).Name = sender.Name Then Index = i
            End If
        Next i
        cmdSaveConfig(Index).Enabled = True
    End Sub

#End Region


#Region "OptionButton_Change"

    Private Sub optCalPts_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCalPts_0.CheckedChanged, optCalPts_1.CheckedChanged, optCalPts_2.CheckedChanged, optCalPts_3.CheckedChanged, optCalPts_4.CheckedChanged, optCalPts_5.CheckedChanged, optCalPts_6.CheckedChanged, optCalPts_7.CheckedChanged, optCalPts_8.CheckedChanged, optCalPts_9.CheckedChanged, optCalPts_10.CheckedChanged, optCalPts_11.CheckedChanged, optCalPts_12.CheckedChanged, optCalPts_13.CheckedChanged, optCalPts_14.CheckedChanged, optCalPts_15.CheckedChanged, optCalPts_16.CheckedChanged, optCalPts_17.CheckedChanged, optCalPts_18.CheckedChanged, optCalPts_19.CheckedChanged

        Dim Index As Integer = -1
        Dim i As Integer
        For i = 0 To UBound(optCalPts)
            If optCalPts(i) IsNot Nothing Then
                If optCalPts(i).Name = sender.Name Then Index = i
            End If
        Next i
        ' CheckedChanged fires for the button being cleared as well as the one being set, so only
        ' the newly checked button continues past this point.
        If Not CType(sender, RadioButton).Checked Then Exit Sub
        ' Save Config disabled indicates Config is already saved, if we're here, the config is already saved.
        If Not cmdSaveConfig(Index \ 5).Enabled Then
            ' The configuration is saved, so this group may be calibrated. Index \ 5 groups the 20
            ' points five at a time, so point 13 gives 13 \ 5 = 2, the third group.
            cmdSetLevel(Index \ 5).Enabled = True
        Else
            ' An unsaved configuration blocks calibration, and the user is told through
            ' TimedMsgBox with an OK button only.
            TimedMsgBox.MsgBoxEx("Save Configuration data before performing Calibration", 4, MsgBoxStyle.OkOnly, "Fluid Level Calibration")
        End If
    End Sub

    Private Sub optHiArm_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optHiArm_0.CheckedChanged, optHiArm_1.CheckedChanged, optHiArm_2.CheckedChanged, optHiArm_3.CheckedChanged, optHiArm_4.CheckedChanged, optHiArm_5.CheckedChanged, optHiArm_6.CheckedChanged, optHiArm_7.CheckedChanged
        Dim Index As Integer = -1
        Dim i As Integer
        For i = 0 To UBound(optHiArm)
            If optHiArm(i) IsNot Nothing Then
                If optHiArm(i).Name = sender.Name Then Index = i
            End If
        Next i
        ' There are two high-alarm buttons per group, so Index \ 2 picks the group: button 5 gives
        ' 5 \ 2 = 2. This handler has no Checked test, so the cleared and the newly checked button
        ' both run it, and both map to the same group.
        cmdSaveConfig(Index \ 2).Enabled = True
    End Sub

    Private Sub optLoArm_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLoArm_0.CheckedChanged, optLoArm_1.CheckedChanged, optLoArm_2.CheckedChanged, optLoArm_3.CheckedChanged, optLoArm_4.CheckedChanged, optLoArm_5.CheckedChanged, optLoArm_6.CheckedChanged, optLoArm_7.CheckedChanged
        Dim Index As Integer = -1
        Dim i As Integer
        For i = 0 To UBound(optLoArm)
            If optLoArm(i) IsNot Nothing Then
                If optLoArm(i).Name = sender.Name Then Index = i
            End If
        Next i
        ' Uses the same two-per-group mapping as the high-alarm buttons, so low-alarm button 3
        ' enables save button 1.
        cmdSaveConfig(Index \ 2).Enabled = True
    End Sub

    Private Sub optType_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optType_0.CheckedChanged, optType_1.CheckedChanged, optType_2.CheckedChanged, optType_3.CheckedChanged, optType_4.CheckedChanged, optType_5.CheckedChanged, optType_6.CheckedChanged, optType_7.CheckedChanged
        Dim Index As Integer = -1
        Dim i As Integer
        For i = 0 To UBound(optType)
            If optType(i) IsNot Nothing Then
                If optType(i).Name = sender.Name Then Index = i
            End If
        Next i
        ' The type buttons also come two per group, so any type change marks that group's
        ' configuration unsaved.
        cmdSaveConfig(Index \ 2).Enabled = True
    End Sub


    ''' <summary>
    ''' The order of the Handles list does not matter, because the index comes from the array
    ''' position, 0 to 11. That index is passed on unchanged, and with no Checked test the overload
    ''' runs for both the cleared and the newly checked button.
    ''' </summary>
    Private Sub optNumPts_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optNumPts_11.CheckedChanged, optNumPts_9.CheckedChanged, optNumPts_8.CheckedChanged, optNumPts_7.CheckedChanged, optNumPts_6.CheckedChanged, optNumPts_5.CheckedChanged, optNumPts_4.CheckedChanged, optNumPts_3.CheckedChanged, optNumPts_2.CheckedChanged, optNumPts_10.CheckedChanged, optNumPts_1.CheckedChanged, optNumPts_0.CheckedChanged
        Dim Index As Integer = -1
        Dim i As Integer
        For i = 0 To UBound(optNumPts)
            If optNumPts(i) IsNot Nothing Then
                If optNumPts(i).Name = sender.Name Then Index = i
            End If
        Next i
        optNumPts_Click(Index)
    End Sub

#End Region

#Region "GotGotFocus"

    Private Sub txtLoLvl_0_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLoLvl_0.GotFocus, txtLoLvl_1.GotFocus, txtLoLvl_2.GotFocus, txtLoLvl_3.GotFocus, txtCapacity_0.GotFocus, txtCapacity_1.GotFocus, txtCapacity_2.GotFocus, txtCapacity_3.GotFocus, txtHiLvl_0.GotFocus, txtHiLvl_1.GotFocus, txtHiLvl_2.GotFocus, txtHiLvl_3.GotFocus
        With sender
            ' Selecting all the text on focus lets typing replace the old value. The sender is
            ' used late-bound, so the low-level, capacity and high-level boxes all share this
            ' handler.
            .SelectionStart = 0
            .SelectionLength = Len(sender.Text)
        End With
    End Sub

#End Region

#Region "TextChanged"

    Private Sub txtLoLvl_0_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLoLvl_0.TextChanged, txtLoLvl_1.TextChanged, txtLoLvl_2.TextChanged, txtLoLvl_3.TextChanged
        Dim Index As Integer = -1
        Dim i As Integer
        For i = 0 To UBound(txtLoLvl)
            If txtLoLvl(i) IsNot Nothing Then
                If txtLoLvl(i).Name = sender.Name Then Index = i
            End If
        Next i
        ' A low alarm level edit marks its group unsaved in the same way as a capacity edit, with
        ' index n enabling save button n.
        cmdSaveConfig(Index).Enabled = True
    End Sub

    Private Sub txtHiLvl_0_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHiLvl_0.TextChanged, txtHiLvl_1.TextChanged, txtHiLvl_2.TextChanged, txtHiLvl_3.TextChanged
        Dim Index As Integer = -1
        Dim i As Integer
        For i = 0 To UBound(txtHiLvl)
            If txtHiLvl(i) IsNot Nothing Then
                If txtHiLvl(i).Name = sender.Name Then Index = i
            End If
        Next i
        ' A high alarm level edit enables the save button with the same index as the edited box.
        cmdSaveConfig(Index).Enabled = True
    End Sub


#End Region

#Region "Validating"

    Private Sub txtCapacity_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCapacity_0.Validating, txtCapacity_1.Validating, txtCapacity_2.Validating, txtCapacity_3.Validating
        ' Val reads the leading number, so "1500" becomes 1000 and "-3" becomes 0. Text with no
        ' leading number evaluates to 0 and is left as typed. The event is never cancelled, so
        ' focus always moves on.
        If Val(sender.Text) > 1000 Then
            sender.Text = 1000
        ElseIf Val(sender.Text) < 0 Then
            sender.Text = 0
        End If
    End Sub

    Private Sub txtHiLvl_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtHiLvl_0.Validating, txtHiLvl_1.Validating, txtHiLvl_2.Validating, txtHiLvl_3.Validating, txtLoLvl_0.Validating, txtLoLvl_1.Validating, txtLoLvl_2.Validating, txtLoLvl_3.Validating
        ' The high and low level boxes are clamped the same way, to 0 through 124, so "130"
        ' becomes 124.
        If Val(sender.text) > 124 Then
            sender.Text = 124
        ElseIf Val(sender.text) < 0 Then
            sender.Text = 0
        End If
    End Sub

#End Region

#Region "Form_Click"
    ''' <summary>
    ''' Moving the form, or clicking it or any of the four panels, gives the form focus and raises
    ''' it above other windows.
    ''' </summary>
    Private Sub frmFluidLevels_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move, Me.Click, Panel1.Click, Panel2.Click, Panel3.Click, Panel4.Click
        Me.Focus()
        Me.BringToFront()
    End Sub
#End Region

#Region "Form Unload"
    Private Sub frmFluidLevels_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Tag 0 means the bounds have not yet been saved during this close. Tag is set to 1
        ' afterward, so a repeated close, such as one after the cancel below, skips saving.
        If Me.Tag = 0 Then
            ' A minimized window's Left and Top do not show its normal placement, so nothing is
            ' stored in that state.
            If Me.WindowState <> FormWindowState.Minimized Then
                ' Each bound is stored as a string under the application title and the Settings
                ' section.
                SaveSetting(My.Application.Info.Title, "Settings", "FluidLevelsLeft", CStr(Me.Left))
                SaveSetting(My.Application.Info.Title, "Settings", "FluidLevelsTop", CStr(Me.Top))
                SaveSetting(My.Application.Info.Title, "Settings", "FluidLevelsWidth", CStr(Me.Width))
                SaveSetting(My.Application.Info.Title, "Settings", "FluidLevelsHeight", CStr(Me.Height))
            End If
        End If
        Me.Tag = 1
        ' While blnActive is set, the first close only clears the flag and cancels the close. A
        ' later close then goes through.
        If blnActive Then
            blnActive = False
            e.Cancel = True
        End If
    End Sub
#End Region

End Class
