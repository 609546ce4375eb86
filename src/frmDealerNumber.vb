Option Explicit On

''' <summary>
''' Asks for the dealer number and saves it under Options\Dealer Number. Start-up (frmMain
''' finishLoad) waits until that setting holds a number; Edit > Dealer Information opens the same
''' form to change it.
''' </summary>
Public Class frmDealerNumber

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetFormFonts(Me)
        ' The stored number, if any, is shown so it can be changed.
        txtDealerNumber.Text = GetSetting(My.Application.Info.Title, "Options", "Dealer Number", "")

    End Sub

    ''' <summary>
    ''' Only a six-digit number is saved: the EMM keeps the last servicing dealer as six digits
    ''' (Update_Last_Serviced). Anything else saves nothing, so a waiting start-up keeps waiting.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If Not Trim(txtDealerNumber.Text) Like "######" Then
            MessageBox.Show("The dealer number has six digits.", "Dealer Number")
            Exit Sub
        End If

        DealerNumber = Trim(txtDealerNumber.Text)
        SaveSetting(My.Application.Info.Title, "Options", "Dealer Number", DealerNumber)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing without a saved number makes finishLoad open a new copy.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmDealerNumber_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Focus()
    End Sub

End Class
