' Stand-in for the Blowfish routines of the .edf file format (transfer_functions.vb: Create_EDF,
' Get_EDF_Map), handing on to BouncyCastle's BlowfishEngine. blf_KeyInit takes the key;
' blf_EncryptBytes and blf_DecryptBytes encipher and decipher a whole byte array in place, block
' by block (ECB). The callers hand any length, so enciphering pads the data to whole 8-byte
' blocks (PKCS#7) and deciphering takes the padding off again.
Imports Org.BouncyCastle.Crypto.Engines
Imports Org.BouncyCastle.Crypto.Paddings
Imports Org.BouncyCastle.Crypto.Parameters

Module Blowfish

    Private blfKey As KeyParameter

    Public Sub blf_KeyInit(ByVal key() As Byte)
        blfKey = New KeyParameter(key)
    End Sub

    Public Sub blf_EncryptBytes(ByRef data() As Byte)
        data = Run(True, data)
    End Sub

    Public Sub blf_DecryptBytes(ByRef data() As Byte)
        data = Run(False, data)
    End Sub

    Private Function Run(ByVal encipher As Boolean, ByVal data() As Byte) As Byte()
        Dim cipher As New PaddedBufferedBlockCipher(New BlowfishEngine(), New Pkcs7Padding())
        cipher.Init(encipher, blfKey)
        Return cipher.DoFinal(data)
    End Function

End Module
