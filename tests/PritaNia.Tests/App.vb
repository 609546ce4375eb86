Imports System.Windows.Forms
Imports PritaNia

''' <summary>
''' Starts the program once, as a user does on a first run: frmMain (through My.Forms, as
''' My.Application makes it) asks for the dealer number, which is typed in and confirmed.
''' </summary>
Public Module App
    ' The settings are kept under the title that the program's own My.Application reads.
    Public ReadOnly Title As String = Global.PritaNia.My.MyProject.Application.Info.Title
    Public Const Dealer As String = "4711"

    Public ReadOnly Property Main As frmMain
        Get
            If Module1.ffrmMain Is Nothing Then
                If GetSetting(Title, "Options", "Dealer Number", "") <> "" Then DeleteSetting(Title, "Options", "Dealer Number")
                Dim answer As New Timer With {.Interval = 200}
                AddHandler answer.Tick, Sub()
                                            For Each f As Form In Application.OpenForms
                                                Dim dealerForm = TryCast(f, frmDealerNumber)
                                                If dealerForm IsNot Nothing Then
                                                    answer.Stop()
                                                    dealerForm.txtDealerNumber.Text = Dealer
                                                    dealerForm.cmdOK.PerformClick()
                                                    Exit For
                                                End If
                                            Next
                                        End Sub
                answer.Start()
                Dim startup = Global.PritaNia.My.MyProject.Forms.frmMain
            End If
            Return Module1.ffrmMain
        End Get
    End Property

    Public ReadOnly Property Connect As frmConnect
        Get
            Dim started = Main
            Return Module1.ffrmConnect
        End Get
    End Property
End Module
