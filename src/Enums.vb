''' <summary>
''' Device classes that frmConnect.GetDeviceInfo selects on.
''' </summary>
Public Enum eDeviceType
    EMM = 0
    ControlHead = 1
    Motor_Control_Module = 3
    EMMBootloader = 4
    MCMBootloader = 5
    UnknownBootloader = 6
    UnknownDevice = 7
End Enum

''' <summary>
''' Authorization levels for blnAuthLevel, on the scale of License's level constants.
''' </summary>
Public Enum eAuthLevel
    Dealer = License.DEALER
    Warranty = License.TSR
    Factory = License.FACTORY
End Enum

Public Enum SecurityLevel
    Engineering = License.ENGINEERING
End Enum

Module Levels
    ' Level of the service password that shows the profile clear buttons.
    Public Const ServicePasswordLevel As Integer = eAuthLevel.Warranty
End Module
