' Stand-in for wininet.dll's InternetGetConnectedStateEx (modCode.IsConnected, on the way to
' mailing the licence serialization file): connected when a network interface other than the
' loopback is up, told through System.Net.NetworkInformation.
Imports System.Net.NetworkInformation

Module wininet

    Private Const INTERNET_CONNECTION_LAN As Long = 2

    ' Returns 1 and sets lpdwFlags to INTERNET_CONNECTION_LAN when connected, else 0 and no flags.
    Public Function InternetGetConnectedStateEx(ByRef lpdwFlags As Long, ByVal lpszConnectionName As String, ByVal dwNameLen As Integer, ByVal dwReserved As Long) As Long
        If NetworkInterface.GetIsNetworkAvailable() Then
            lpdwFlags = INTERNET_CONNECTION_LAN
            Return 1
        End If
        lpdwFlags = 0
        Return 0
    End Function

End Module
