''' <summary>
''' AES with key and IV derived from the passphrase; the encrypted text is Base64.
''' A wrong passphrase makes Decrypt throw a CryptographicException.
''' </summary>
Public Class cCrypt
    Public Property EncryptedString As String
    Public Property DecryptedString As String

    Private Shared ReadOnly Salz As Byte() = Encoding.UTF8.GetBytes("cCrypt-Salz")

    Private Shared Function Erstellen(keySize As Integer, passphrase As String) As Aes
        Dim aes As Aes = Aes.Create()
        aes.KeySize = keySize
        Using ableitung As New Rfc2898DeriveBytes(passphrase, Salz, 1000)
            aes.Key = ableitung.GetBytes(keySize \ 8)
            aes.IV = ableitung.GetBytes(16)
        End Using
        Return aes
    End Function

    Public Sub Encrypt(keySize As Integer, text As String, passphrase As String)
        Using aes As Aes = Erstellen(keySize, passphrase), enc As ICryptoTransform = aes.CreateEncryptor()
            Dim daten As Byte() = Encoding.UTF8.GetBytes(text)
            EncryptedString = Convert.ToBase64String(enc.TransformFinalBlock(daten, 0, daten.Length))
        End Using
    End Sub

    Public Sub Decrypt(keySize As Integer, text As String, passphrase As String)
        Using aes As Aes = Erstellen(keySize, passphrase), dec As ICryptoTransform = aes.CreateDecryptor()
            Dim daten As Byte() = Convert.FromBase64String(text)
            DecryptedString = Encoding.UTF8.GetString(dec.TransformFinalBlock(daten, 0, daten.Length))
        End Using
    End Sub
End Class
