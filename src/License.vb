Module License
    Public Const Address = "activation.desk@vendor.example"
    Public Const ADDRESS_CC = "A"
    Public Const Header As String = "CAN Diag" + Chr(32) + Chr(32) + "A C T I V A T I O N"

    Public Const SERNAME = "serial.txt"
    Public Const ACTNAME = "activate.txt"


    Public Const URL As String = "activation.example"
    Public Const path As String = "/cgi-bin/crypto2007.cgi"

    Public Const PORT As Integer = 80



    'Modulemask(0) = Steering Injector Trimming               Group1
    '===============================================================================================
    'Define each Bit position for modulemask                       i
    Public Const DEMO As Integer = 0 '- License used for Demonstration.
    Public Const DEALER As Integer = 1 '- Can compensate dealer A/B engine.
    Public Const TSR As Integer = 2 '- Can compensate Flash and Perform.+
    Public Const DISTRIBUTOR As Integer = 3
    Public Const ENGINEERING As Integer = 4
    Public Const FACTORY As Integer = 5
    Public Const ALMIGHTY As Integer = 6 '- God only knows.  Not for sale.
    Public Const UNLIMITED As Integer = 11000
    Public Const CLEAN As Integer = 1
    Public Const DIRTY As Integer = 0
    Public Const EMAIL As Boolean = True
    Public Const INET As Boolean = True
    Public Const TRANSFER As Boolean = True

    Public RU As Long
    Public DA As Long
    Public USR As Long
    Public PK As Long
    Public NE As Long

    Public CF As String
    Public CI As String

    Public blnDemo As Boolean
    Public strLevelAuthorized As String
    Public intLevelAuthorized As Integer
    Public blnOverride As Boolean
    Public DealerNumber As String

    Public Declare Function Crypto Lib "cryp2007.dll" (ByVal re As Short, ByVal rn As Short, ByVal DA As Short, ByVal us As Short, ByVal NE As Short, ByVal pkey As Short, ByVal CF As String, ByVal CI As String, ByVal DF As Short) As Short
    Public Declare Function SetModuleMask Lib "cryp2007.dll" (ByVal x As Short) As Integer
    Public Declare Function CheckModuleMask Lib "cryp2007.dll" (ByVal x As Short) As Integer
    Public Declare Function UsersCheck Lib "cryp2007.dll" () As Integer
    Public Function blnAuthLevel(ByVal intReqLevl As Integer) As Boolean
        Dim blnAuth As Boolean
        blnAuth = False
        intLevelAuthorized = DEALER
        strLevelAuthorized = "Dealer"
        If intReqLevl <= intLevelAuthorized Then blnAuth = True
        blnAuthLevel = blnAuth
    End Function

    Public Sub UnloadCleanup(ByVal Mode As Integer)

        If Mode = CLEAN Then
            Dim q As Integer = UsersUpdate()
        End If

    End Sub

    Public Sub Export()
        Dim x As Integer
        MsgBox("Upon successfully transferring the license to the transfer.dat file," & vbCrLf & _
        "The file must be moved to the PC you intend to license.", 64, "Export License")
        x = SetTransferCode(UNLIMITED)
        If (x = 1) Then
            UnloadCleanup(CLEAN)
        Else
            MsgBox("An error occurred while attempting to transfer the license." & vbCrLf & _
                   " Please verify the transfer.dat file is in the " & vbCrLf & _
                   App_Path() & " folder & try again.", vbOKOnly, "Transfer License")
        End If
    End Sub

End Module
