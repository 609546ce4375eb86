' Stand-in for cryp2007.dll, the licence server frmActivate and License.Export talk to. There is
' no licence to be had here, so it refuses everything: nothing is licensed, no activation or
' transfer code is taken, no serialization code is given, no runs or days are left, and it calls
' no outside server.
Module cryp2007

    Private Const Refused As Integer = 0

    Public Function SetGlobals(ByVal pkey As Integer, ByVal CF As String) As Integer
        Return Refused
    End Function

    Public Function SetTrialSettings(ByVal rn As Short, ByVal DA As Short, ByVal us As Short, ByVal NE As Short) As Short
        Return Refused
    End Function

    Public Function LicenseCheck(ByVal x As Short) As Integer
        Return Refused
    End Function

    Public Function IsLicensed(ByVal x As Short) As Integer
        Return Refused
    End Function

    Public Function ResetControlFile() As Integer
        Return Refused
    End Function

    Public Function CheckActivationCode(ByVal NE As Short) As Integer
        Return Refused
    End Function

    Public Function SetActivationCode(ByVal activa1 As String) As Integer
        Return Refused
    End Function

    Public Function GetEncryptedInfo(ByVal SCode As String) As Integer
        Return Refused
    End Function

    Public Function GetRuns() As Integer
        Return 0
    End Function

    Public Function GetDaysLeft() As Short
        Return 0
    End Function

    Public Function TransferHardwareID() As Integer
        Return Refused
    End Function

    Public Function SetTransferCode(ByVal NE As Short) As Integer
        Return Refused
    End Function

    Public Function GetTransferCode() As Integer
        Return Refused
    End Function

    Public Function InetSendCode(ByVal URL As String, ByVal path As String, ByVal PORT As UInteger, ByVal SCode As String, ByVal PassWord As String) As Integer
        Return Refused
    End Function

    Public Function InetGetCode(ByVal inetcode As String) As Integer
        Return Refused
    End Function

    Public Function UsersUpdate() As Integer
        Return Refused
    End Function

End Module
