Imports System.Windows.Forms
Imports PritaNia

''' <summary>
''' Starts the program once, as a user does on a first run: frmMain (through My.Forms, as
''' My.Application makes it) asks for the dealer number, which is typed in and confirmed.
''' </summary>
Public Module App
    ' The settings are kept under the title that the program's own My.Application reads.
    Public ReadOnly Title As String = Global.PritaNia.My.MyProject.Application.Info.Title
    Public Const Dealer As String = "123456"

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

    ' Addresses of the simulated EMM, control head and MCM (stubs/devices.txt).
    Public Const EMM As String = "10", ControlHead As String = "20", MCM As String = "30"

    ''' <summary>
    ''' Opens a session with the simulated device at the given address as a user does: Go On Bus
    ''' (when off the bus), then a click on its entry in the device list. An open session with
    ''' another device is disconnected first.
    ''' </summary>
    Public Sub OpenSession(address As String)
        Dim window = Connect
        Dim node As TreeNode = window.TreeDevices.SelectedNode
        If window.cmdDisconnectDevice.Enabled AndAlso node IsNot Nothing AndAlso node.Tag = address Then Exit Sub
        If window.cmdDisconnectDevice.Enabled Then window.cmdDisconnectDevice.PerformClick()
        If window.TreeDevices.Nodes.Count = 0 Then window.cmdConnectBus.PerformClick()
        For Each device As TreeNode In window.TreeDevices.Nodes
            If device.Tag = address Then
                ' A click with the mouse on the entry, as only a user's selection opens a session.
                Dim click As New MouseEventArgs(MouseButtons.Left, 1, device.Bounds.X + 2, device.Bounds.Y + 2, 0)
                For Each handler In {"OnMouseDown", "OnMouseUp"}
                    GetType(Control).GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(window.TreeDevices, {click})
                Next
                Exit Sub
            End If
        Next
        Throw New Exception("No device at address " & address & " on the bus")
    End Sub

    Public ReadOnly Property Connect As frmConnect
        Get
            Dim started = Main
            Return Module1.ffrmConnect
        End Get
    End Property
End Module
