''' <summary>
''' Reads the system power status through SystemInformation.PowerStatus and returns the remaining
''' battery time, as text in a chosen unit, or the AC line status as a number.
''' </summary>
Module BatteryStatus

    Private Const BATTERY_FLAG_CHARGING = &H8&
    Private Const BATTERY_FLAG_CRITICAL = &H4&
    Private Const BATTERY_FLAG_HIGH = &H1&
    Private Const BATTERY_FLAG_LOW = &H2&
    Private Const BATTERY_FLAG_NO_BATTERY = &H80&
    Private Const BATTERY_FLAG_UNKNOWN = &HFF&

    Public Function GetBatteryTime(Optional ByVal ResultFormat As Integer = 0) As String
        Dim sTime As String

        Dim dRemainingTime As Double
        Dim lHours As Integer
        Dim PowerSt As PowerStatus
        PowerSt = SystemInformation.PowerStatus
        dRemainingTime = PowerSt.BatteryLifeRemaining
        ' BatteryLifeRemaining is -1 when the time is unknown, so "-1" is returned whatever
        ' ResultFormat asks for.
        If dRemainingTime = -1 Then
            sTime = "-1"
        Else
            Select Case ResultFormat
                Case 1  'Return time in minutes
                    sTime = CStr(CLng(dRemainingTime) \ 60)
                Case 2  'Return as hh:mm
                    lHours = CInt(Math.Floor(dRemainingTime / 3600))
                    ' For 7800 seconds, hours is 2 and minutes is (7800 - 7200) / 60 = 10, giving
                    ' "2:10". Minutes are not zero-padded, so 3660 seconds gives "1:1".
                    sTime = CStr(lHours) & ":" & CStr(Math.Floor((dRemainingTime - CDbl(lHours * 3600)) / 60))
                Case 3  'return as decimal hours (e.g. 2 hrs and 10mins = 2.17 hrs)
                    ' For 7800 seconds, 7800 / 3600 = 2.1666… is formatted to "2.17".
                    sTime = Format$(dRemainingTime / 3600, "#0.0#")
                Case Else   'return as seconds
                    sTime = CStr(dRemainingTime)
            End Select
        End If
        GetBatteryTime = sTime
    End Function

    Public Function GetACStatus() As Double
        Dim dACStatus As Double
        Dim PowerSt As PowerStatus
        PowerSt = SystemInformation.PowerStatus
        dACStatus = PowerSt.PowerLineStatus
        GetACStatus = dACStatus
    End Function

End Module
