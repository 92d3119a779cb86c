Imports System.Security.Cryptography
Imports System.Text

'encrypts and decrypts text with triple DES; the cipher text is Base64
Public Class TripleDES
    Private key() As Byte
    Private iv() As Byte
    Private des As New TripleDESCryptoServiceProvider

    Public Sub New(ByVal key() As Byte, ByVal iv() As Byte)
        Me.key = key
        Me.iv = iv
    End Sub

    Public Function Encrypt(ByVal plainText As String) As String
        Return Convert.ToBase64String(Transform(Encoding.UTF8.GetBytes(plainText), des.CreateEncryptor(key, iv)))
    End Function

    Public Function Decrypt(ByVal cipherText As String) As String
        Return Encoding.UTF8.GetString(Transform(Convert.FromBase64String(cipherText), des.CreateDecryptor(key, iv)))
    End Function

    Private Function Transform(ByVal input() As Byte, ByVal cryptoTransform As ICryptoTransform) As Byte()
        Using memStream As New IO.MemoryStream, cryptStream As New CryptoStream(memStream, cryptoTransform, CryptoStreamMode.Write)
            cryptStream.Write(input, 0, input.Length)
            cryptStream.FlushFinalBlock()
            Return memStream.ToArray()
        End Using
    End Function
End Class
