Option Explicit On

''' <summary>
''' ETOS offset list: the per-cylinder EMM offsets (cParameters.EMM_Offset, cylinders 1 to the
''' family's cylinder count) and the engine offsets beside them that no other screen shows
''' (Ign_Offset, CPS_Offset, Idle_Offset). Values are read through ffrmConnect.oPARAMS on the first
''' Poll; Save Changes writes each changed value back through the same cParameters property, and
''' the values are then read again.
''' </summary>
Public Class frmOffsets
    ''' <summary>
    ''' txtOffset(n) holds cylinder n + 1.
    ''' </summary>
    Public txtOffset() As TextBox
    Public lblCyl() As Label

    ''' <summary>
    ''' The text each box held when last read, so only values the user changed are written.
    ''' Index 0 to 5 are the cylinders, 6 ignition, 7 crank sensor and 8 idle offset.
    ''' </summary>
    Private strRead(8) As String
    Private intNumCyl As Integer

    Private blnActive As Boolean
    Private FirstTime As Boolean

    Public Sub Poll()
        If Not Tag = "1" And Not WindowState = FormWindowState.Minimized Then
            blnActive = True

            If cmdSave.Tag = 1 Then
                cmdSave.Tag = 0
                WriteOffsets()
                FirstTime = True
                cmdSave.Enabled = True
            End If

            If FirstTime Then
                ReadOffsets()
                FirstTime = False
            End If
        End If
    End Sub

    Private Sub ReadOffsets()
        Dim i, j As Integer
        Dim varOffset As Object

        intNumCyl = CInt(Val(ffrmConnect.oFam.varNumCyl))

        For i = 0 To UBound(txtOffset)
            txtOffset(i).Visible = (i < intNumCyl)
            lblCyl(i).Visible = (i < intNumCyl)
            strRead(i) = ""
        Next

        With ffrmConnect.oPARAMS
            For i = 0 To intNumCyl - 1
                varOffset = .EMM_Offset(i + 1)
                ' Nothing means the EMM family or boot version has no offset table (EMM_Offset has
                ' already said so), so the other cylinders are not asked.
                If varOffset Is Nothing Then
                    For j = 0 To UBound(txtOffset)
                        txtOffset(j).Enabled = False
                    Next
                    Exit For
                End If
                strRead(i) = CStr(varOffset)
            Next

            strRead(6) = .Ign_Offset
            strRead(7) = .CPS_Offset
            strRead(8) = .Idle_Offset
        End With

        For i = 0 To UBound(txtOffset)
            txtOffset(i).Text = strRead(i)
        Next
        txtIgnOffset.Text = strRead(6)
        txtCPSOffset.Text = strRead(7)
        txtIdleOffset.Text = strRead(8)
    End Sub

    ''' <summary>
    ''' Writes only the values whose text differs from what was read. A value a setter cannot take
    ''' is reported and the rest are still written.
    ''' </summary>
    Private Sub WriteOffsets()
        Dim i As Integer

        On Error GoTo Err_Handler

        With ffrmConnect.oPARAMS
            For i = 0 To intNumCyl - 1
                If txtOffset(i).Enabled And txtOffset(i).Text <> strRead(i) Then .EMM_Offset(i + 1) = txtOffset(i).Text
            Next
            If txtIgnOffset.Text <> strRead(6) Then .Ign_Offset = txtIgnOffset.Text
            If txtCPSOffset.Text <> strRead(7) Then .CPS_Offset = txtCPSOffset.Text
            If txtIdleOffset.Text <> strRead(8) Then .Idle_Offset = txtIdleOffset.Text
        End With
        Exit Sub
Err_Handler:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "EMM Offsets")
        Resume Next
    End Sub

    ''' <summary>
    ''' The click only marks the request; the next Poll writes it.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        cmdSave.Tag = 1
        cmdSave.Enabled = False
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        txtOffset = New TextBox() {txtOffset0, txtOffset1, txtOffset2, txtOffset3, txtOffset4, txtOffset5}
        lblCyl = New Label() {lblCyl0, lblCyl1, lblCyl2, lblCyl3, lblCyl4, lblCyl5}
        SetFormFonts(Me)
        FirstTime = True

    End Sub

    Private Sub frmOffsets_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, Me.Move
        Me.Focus()
        Me.BringToFront()
    End Sub

    Private Sub frmOffsets_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Tag = 0 AndAlso Not WindowState = FormWindowState.Minimized Then
            SaveSetting(My.Application.Info.Title, "Settings", "offsetsLeft", CStr(Left))
            SaveSetting(My.Application.Info.Title, "Settings", "offsetsTop", CStr(Top))
            SaveSetting(My.Application.Info.Title, "Settings", "offsetsWidth", CStr(Width))
            SaveSetting(My.Application.Info.Title, "Settings", "offsetsHeight", CStr(Height))
        End If

        Tag = 1
        If blnActive Then
            blnActive = False
            e.Cancel = True
        End If
    End Sub

End Class
