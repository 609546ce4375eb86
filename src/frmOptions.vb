''' <summary>
''' Shows the option settings stored with SaveSetting/GetSetting under the application title and
''' lets the user change them. The constructor loads each stored value into the checkboxes and radio
''' buttons. Apply, which OK also runs, copies the checkbox states into in-memory flags and writes
''' them and the update frequency back. Cancel closes without writing. Unit is saved as soon as
''' either unit option changes, so it is kept even after Cancel.
''' </summary>
Public Class frmOptions

    Public Sub Poll()
        ' Processes any pending window messages on the calling thread before returning.
        Application.DoEvents()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Runs the Apply logic first, so OK saves exactly what Apply would before the form closes.
        cmdApply_Click(sender, e)
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdApply.Click
        blnUseScanner = chkScanner.Checked
        SaveSetting(My.Application.Info.Title, "Options", "Scanner", CStr(chkScanner.Checked))

        blnIgnoreScanPresent = chkIgnoreScanner.Checked
        SaveSetting(My.Application.Info.Title, "Options", "NoEnum", CStr(chkIgnoreScanner.Checked))

        blnAllData = chkProfData.Checked
        SaveSetting(My.Application.Info.Title, "Options", "AllData", CStr(chkProfData.Checked))

        Dim ud As Integer

        ' If no button is checked, ud keeps its default 0. For example, RadioButton3 checked saves
        ' "2".
        If RadioButton1.Checked Then ud = 0
        If RadioButton2.Checked Then ud = 1
        If RadioButton3.Checked Then ud = 2
        SaveSetting(My.Application.Info.Title, "Options", "UpdateFrequency", CStr(ud))
    End Sub

    Private Sub frmOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Focus()
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        SetFormFonts(Me)

        ' Stored strings convert implicitly to Boolean. Apply writes "True" or "False", and the
        ' first-run defaults "1" and "0" become True and False.
        chkScanner.Checked = GetSetting(My.Application.Info.Title, "Options", "Scanner", CStr(1))
        chkIgnoreScanner.Checked = GetSetting(My.Application.Info.Title, "Options", "NoEnum", CStr(0))
        chkProfData.Checked = GetSetting(My.Application.Info.Title, "Options", "AllData", CStr(0))

        Dim c1 As String = GetSetting(My.Application.Info.Title, "Options", "UpdateFrequency", CStr(0))
        ' Any stored value other than "0", "1" or "2" leaves all three frequency buttons
        ' unchecked.
        If c1 = CStr(0) Then
            RadioButton1.Checked = True
        ElseIf c1 = CStr(1) Then
            RadioButton2.Checked = True
        ElseIf c1 = CStr(2) Then
            RadioButton3.Checked = True
        End If

        Dim t As String = GetSetting(My.Application.Info.Title, "Settings", "Unit", CStr(0))
        ' Setting these can raise the unit CheckedChanged handlers, which write Unit back during
        ' construction.
        If t = CStr(0) Then
            unitOpt0.Checked = True
            unitOpt1.Checked = False
        Else
            unitOpt0.Checked = False
            unitOpt1.Checked = True
        End If

    End Sub


    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' Exclusion is kept by hand. Unchecking the other two re-enters their handlers, which then
        ' do nothing because those buttons are no longer checked.
        If RadioButton1.Checked Then
            RadioButton2.Checked = False
            RadioButton3.Checked = False
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked Then
            RadioButton1.Checked = False
            RadioButton3.Checked = False
        End If
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked Then
            RadioButton1.Checked = False
            RadioButton2.Checked = False
        End If
    End Sub

    Private Sub unitOpt1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles unitOpt1.CheckedChanged
        ' Runs on any change of Checked, including being unchecked, and saves at once rather than
        ' waiting for Apply.
        SaveSetting(My.Application.Info.Title, "Settings", "Unit", CStr(1))
    End Sub

    Private Sub unitOpt0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles unitOpt0.CheckedChanged
        SaveSetting(My.Application.Info.Title, "Settings", "Unit", CStr(0))
    End Sub
End Class
