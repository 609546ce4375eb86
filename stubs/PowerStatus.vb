' Stand-in for System.Windows.Forms.SystemInformation.PowerStatus, which Mono's Windows Forms does
' not implement ("Has not been implemented yet for this platform"). It reads the battery and mains
' state that Linux shows under /sys/class/power_supply.
Imports System.IO

Friend NotInheritable Class SystemInformation
    Public Shared ReadOnly Property PowerStatus As PowerStatus
        Get
            Return New PowerStatus("/sys/class/power_supply")
        End Get
    End Property
End Class

Friend NotInheritable Class PowerStatus
    ''' <summary>Seconds of battery left while discharging, -1 when not known.</summary>
    Public ReadOnly BatteryLifeRemaining As Integer = -1
    Public ReadOnly PowerLineStatus As PowerLineStatus = PowerLineStatus.Unknown

    Friend Sub New(ByVal folder As String)
        If Not Directory.Exists(folder) Then Exit Sub
        For Each supply As String In Directory.GetDirectories(folder)
            Select Case Read(supply, "type")
                Case "Mains"
                    PowerLineStatus = If(Read(supply, "online") = "1", PowerLineStatus.Online, PowerLineStatus.Offline)
                Case "Battery"
                    ' Energy in uWh over power in uW, or charge in uAh over current in uA, gives hours.
                    Dim stored = Val(Read(supply, "energy_now")), rate = Val(Read(supply, "power_now"))
                    If stored = 0 Then stored = Val(Read(supply, "charge_now")) : rate = Val(Read(supply, "current_now"))
                    If Read(supply, "status") = "Discharging" AndAlso rate > 0 Then BatteryLifeRemaining = CInt(stored / rate * 3600)
            End Select
        Next
    End Sub

    Private Shared Function Read(ByVal supply As String, ByVal name As String) As String
        Dim file As String = IO.Path.Combine(supply, name)
        Return If(IO.File.Exists(file), IO.File.ReadAllText(file).Trim, "")
    End Function
End Class
