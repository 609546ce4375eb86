' Stand-in for PDSEncryption.dll, the DES the injector .dat files (frmVCLU) and the .ect software
' files (modECTupdate) are enciphered with: DESKey sets up a key schedule for one direction and
' DESEncrypt enciphers or deciphers one 8-byte block in place with it. The DES is the framework's;
' the framework refuses the weak keys (the all-zero key of modECTupdate among them), and those go
' through BouncyCastle's DesEngine.
Imports System.Security.Cryptography
Imports Org.BouncyCastle.Crypto.Engines
Imports Org.BouncyCastle.Crypto.Parameters

Module PDSEncryption

    ' The schedule holds the key in lKeySchedule(0, 0) and the direction (0 encipher,
    ' 1 decipher) in lKeySchedule(1, 0).
    Public Sub DESKey(ByVal lKeySchedule(,) As Long, ByVal pcKey() As Byte, ByVal nEncryptDecrypt As Integer)
        lKeySchedule(0, 0) = BitConverter.ToInt64(pcKey, 0)
        lKeySchedule(1, 0) = nEncryptDecrypt
    End Sub

    ' Enciphers or deciphers pcPlainText(0 To 7) in place.
    Public Sub DESEncrypt(ByVal lKeySchedule(,) As Long, ByVal pcPlainText() As Byte)
        Dim key() As Byte = BitConverter.GetBytes(lKeySchedule(0, 0))
        Dim decipher As Boolean = lKeySchedule(1, 0) = 1
        If DES.IsWeakKey(key) OrElse DES.IsSemiWeakKey(key) Then
            Dim engine As New DesEngine()
            engine.Init(Not decipher, New KeyParameter(key))
            engine.ProcessBlock(pcPlainText, 0, pcPlainText, 0)
            Return
        End If
        Using algorithm As DES = DES.Create()
            algorithm.Mode = CipherMode.ECB
            algorithm.Padding = PaddingMode.None
            Dim transform As ICryptoTransform = If(decipher, algorithm.CreateDecryptor(key, New Byte(7) {}), algorithm.CreateEncryptor(key, New Byte(7) {}))
            Array.Copy(transform.TransformFinalBlock(pcPlainText, 0, 8), pcPlainText, 8)
            transform.Dispose()
        End Using
    End Sub

End Module
