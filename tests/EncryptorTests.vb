''' <summary>
''' Round-trips a password through Encryptor with an email as the key, then checks that a different
''' email cannot recover it, whether by throwing CryptographicException or by yielding other text.
''' </summary>
Public Class EncryptorTests
    <Fact>
    Sub DecryptWithTheSameKeyGivesTheTextBackAndAnotherKeyDoesNot()
        Dim encryptor As New Enrollment.Encryptor()
        Dim stored = encryptor.Encrypt("Secret_123", "juan@gmail.com")
        Assert.NotEqual("Secret_123", stored)
        Assert.Equal("Secret_123", encryptor.Decrypt(stored, "juan@gmail.com"))
        Dim other As String = Nothing
        Try
            other = encryptor.Decrypt(stored, "maria@gmail.com")
        Catch ex As Security.Cryptography.CryptographicException
        End Try
        Assert.NotEqual("Secret_123", other)
    End Sub
End Class
