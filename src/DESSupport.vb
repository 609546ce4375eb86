Module DESSupport
    Public strSoftwareFileName As String
    Public bKey(7) As Byte
    Public lKeySched(1, 15) As Long
    Public bData(7) As Byte
    Dim n As Integer
    Const sMainHead As String = "Injector Serial Number and Compensation Type"
    Public Const DECRYPT = 1
    Public Const ENCRYPT = 0

    Public Sub ProcessDES()
        DESEncrypt(lKeySched, bData)
    End Sub

    Public Sub SetKey(ByVal Mode As Integer)
        For n As Integer = 1 To 8
            bKey(n - 1) = Asc(Mid(sMainHead, n, 1)) - 1
        Next n
        DESKey(lKeySched, bKey, Mode)
    End Sub


End Module
