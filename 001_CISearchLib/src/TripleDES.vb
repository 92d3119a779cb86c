Imports System.Text
Imports Org.BouncyCastle.Crypto.Engines
Imports Org.BouncyCastle.Crypto.Modes
Imports Org.BouncyCastle.Crypto.Paddings
Imports Org.BouncyCastle.Crypto.Parameters

'encrypts and decrypts text with triple DES (CBC, PKCS7) under any key the caller gives; the cipher text is Base64
Public Class TripleDES
    Private key() As Byte
    Private iv() As Byte

    ''' <summary>
    ''' The arrays are kept by reference, so later changes by the caller affect this object. The key
    ''' must be 16 or 24 bytes and the IV 8, the DES block size, or Init throws.
    ''' </summary>
    Public Sub New(ByVal key() As Byte, ByVal iv() As Byte)
        Me.key = key
        Me.iv = iv
    End Sub

    Public Function Encrypt(ByVal plainText As String) As String
        Return Convert.ToBase64String(Transform(Encoding.UTF8.GetBytes(plainText), True))
    End Function

    Public Function Decrypt(ByVal cipherText As String) As String
        Return Encoding.UTF8.GetString(Transform(Convert.FromBase64String(cipherText), False))
    End Function

    Private Function Transform(ByVal input() As Byte, ByVal forEncryption As Boolean) As Byte()
        ' A fresh cipher on each call means no state is carried between calls. Decrypting with the
        ' wrong key or damaged text usually makes DoFinal throw on bad padding.
        Dim cipher As New PaddedBufferedBlockCipher(New CbcBlockCipher(New DesEdeEngine()), New Pkcs7Padding())
        cipher.Init(forEncryption, New ParametersWithIV(New KeyParameter(key), iv))
        Return cipher.DoFinal(input)
    End Function
End Class
