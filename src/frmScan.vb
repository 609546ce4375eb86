''' <summary>
''' Runs a two-pass label scan, with scanState carrying the step between Enter presses. On the first
''' Enter, ParameterData checks the entry, which is then copied into txtResponse. On the second
''' Enter, the new entry is compared with txtResponse and the form closes. The shared strSN is
''' cleared on every failure path, and the closing handler clears it too unless both scans matched.
''' </summary>
Public Class frmScan

    Private scanState As Integer
    Const idle_state As Integer = 0
    Const FIRST_SCAN_STATE As Integer = 1
    Const SECOND_SCAN_STATE As Integer = 2

    Private Sub Form_QueryUnload(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only a matching second scan reaches SECOND_SCAN_STATE, so any other close discards
        ' strSN.
        If (scanState <> SECOND_SCAN_STATE) Then strSN = Nothing
    End Sub

    Private Sub frmScan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Focus()
    End Sub

    Private Sub frmScan_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        txtEntry.Focus()

        If e.KeyCode = Keys.Enter Then
            If scanState = idle_state Then
                If ParameterData(txtEntry.Text) Then
                    txtResponse.Text = txtEntry.Text
                    txtEntry.Text = Nothing
                    txtEntry.Focus()
                    lblScan.Text = "Scan the label again for verification"
                    scanState = FIRST_SCAN_STATE
                Else ' invalid code
                    strSN = Nothing
                    ' Hide does not raise FormClosing, so strSN is cleared here directly and
                    ' scanState stays idle.
                    Hide()
                End If
            ElseIf scanState = FIRST_SCAN_STATE Then
                If txtResponse.Text = txtEntry.Text Then 'if they match
                    txtEntry.Text = Nothing
                    lblScan.Text = "Transferring data...please wait"
                    scanState = SECOND_SCAN_STATE
                Else
                    strSN = Nothing
                    txtEntry.Text = Nothing
                    MsgBoxEx("Scan data does not match", 1, MsgBoxStyle.Information, "Scan Injector Tag")
                End If
                ' Close runs on both outcomes; after a mismatch scanState is still FIRST, so the
                ' closing handler also clears strSN.
                Close()
            End If

        End If

    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        scanState = idle_state
        txtEntry.Text = Nothing

    End Sub

    Private Sub txtEntry_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEntry.MouseClick
        MsgBox("got a click")
    End Sub

    Private Sub txtEntry_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEntry.TextChanged
        ' On empty text Right returns an empty string, so the test is false.
        If Microsoft.VisualBasic.Right(txtEntry.Text, 1) = Chr(13) Then
            MsgBox("got a CR")
        End If
    End Sub
End Class
