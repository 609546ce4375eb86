Option Explicit On

''' <summary>
''' Shows the identity of the connected EMM, read once by Poll from ffrmConnect.oIDENT (cIdentity)
''' and ffrmConnect.oFam (CFamily). The EMM counterpart of frmCH_Information.
''' </summary>
Public Class frmInformation
    ''' <summary>
    ''' Indexed by field number, so txtInfo(n) is txtInfoN.
    ''' </summary>
    Public txtInfo() As TextBox

    ''' <summary>
    ''' Set by each Poll while the form is open and cleared by FormClosing; while True, one close
    ''' request is cancelled.
    ''' </summary>
    Private blnActive As Boolean
    Private FirstTime As Boolean

    Public Sub Poll()
        ' Tag "1" marks a form that is closing, so it is neither refreshed nor marked active
        ' again.
        If Not Tag = "1" And Not WindowState = FormWindowState.Minimized Then
            blnActive = True

            ' Identity values are read only on the first poll; later polls only keep blnActive
            ' set.
            If FirstTime Then
                txtInfo(0).Text = ffrmConnect.oFam.model
                With ffrmConnect.oIDENT
                    txtInfo(1).Text = .Eng_SN
                    txtInfo(2).Text = .Emm_SN
                    txtInfo(3).Text = .EMM_Assy_PN
                    txtInfo(4).Text = .EMM_Brd_PN
                    txtInfo(5).Text = .Soft_Ver
                    txtInfo(6).Text = .Soft_Rev
                    txtInfo(7).Text = .Boot_Ver
                    txtInfo(8).Text = .Coproc_Soft_Rev
                    txtInfo(9).Text = .Cal_Map
                    txtInfo(10).Text = .Cal_Chksum
                    txtInfo(11).Text = .Date_Code
                End With

                FirstTime = False
            End If
        End If
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        txtInfo = New TextBox() {txtInfo0, txtInfo1, txtInfo2, txtInfo3, txtInfo4, txtInfo5, txtInfo6, txtInfo7, txtInfo8, txtInfo9, txtInfo10, txtInfo11}
        SetFormFonts(Me)
        FirstTime = True

    End Sub

    ''' <summary>
    ''' Also runs on Move, so dragging the window raises it as well.
    ''' </summary>
    Private Sub frmInformation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, Me.Move
        Me.Focus()
        Me.BringToFront()
    End Sub

    ''' <summary>
    ''' Tag is set before the cancel, so Poll no longer sets blnActive and the next close goes
    ''' through.
    ''' </summary>
    Private Sub frmInformation_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A minimized window's bounds are not stored, so the saved values stay those of the last
        ' normal window.
        If Tag = 0 AndAlso Not WindowState = FormWindowState.Minimized Then
            SaveSetting(My.Application.Info.Title, "Settings", "infoLeft", CStr(Left))
            SaveSetting(My.Application.Info.Title, "Settings", "infoTop", CStr(Top))
            SaveSetting(My.Application.Info.Title, "Settings", "infoWidth", CStr(Width))
            SaveSetting(My.Application.Info.Title, "Settings", "infoHeight", CStr(Height))
        End If

        Tag = 1
        If blnActive Then
            blnActive = False
            e.Cancel = True
        End If
    End Sub

End Class
