Imports System.Security.Cryptography
Imports System.Text
Public Class Encryptor

    'AES keyed by the SHA-256 of the key; the random IV leads the Base64 text
    Public Function Encrypt(ByVal text As String, ByVal key As String) As String
        Using aes As Aes = Aes.Create()
            ' SHA-256 always yields 32 bytes, so any key string becomes an AES-256 key.
            aes.Key = SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(key))
            Dim plain As Byte() = Encoding.UTF8.GetBytes(text)
            Dim cipher As Byte() = aes.CreateEncryptor().TransformFinalBlock(plain, 0, plain.Length)
            ' The 16-byte IV goes first; a 10-character ASCII text pads to 16 cipher bytes, so 32
            ' bytes become 44 Base64 characters.
            Return Convert.ToBase64String(aes.IV.Concat(cipher).ToArray())
        End Using
    End Function

    Public Function Decrypt(ByVal text As String, ByVal key As String) As String
        Dim data As Byte() = Convert.FromBase64String(text)
        Using aes As Aes = Aes.Create()
            aes.Key = SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(key))
            ' Decrypt splits what Encrypt wrote into 16 IV bytes and the ciphertext after them; a
            ' wrong key can throw CryptographicException on the padding.
            aes.IV = data.Take(16).ToArray()
            Return Encoding.UTF8.GetString(aes.CreateDecryptor().TransformFinalBlock(data, 16, data.Length - 16))
        End Using
    End Function
End Class
