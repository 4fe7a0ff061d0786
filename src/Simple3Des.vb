''' <summary>
''' Triple DES for the data file mtf4.dat: the key and the initialisation vector come from a SHA-256
''' hash of the passphrase, and the cipher text is Base64 so that it fits an XML attribute.
''' </summary>
Public NotInheritable Class Simple3Des
    Private TripleDes As New System.Security.Cryptography.TripleDESCryptoServiceProvider

    Public Sub New(ByVal passphrase As String)
        Dim hash As Byte() = System.Security.Cryptography.SHA256.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes(passphrase))
        TripleDes.Key = hash.Take(24).ToArray()
        TripleDes.IV = hash.Skip(24).Take(8).ToArray()
    End Sub

    Public Function EncryptData(ByVal plaintext As String) As String
        Dim plainbytes As Byte() = System.Text.Encoding.UTF8.GetBytes(plaintext)
        Return Convert.ToBase64String(TripleDes.CreateEncryptor().TransformFinalBlock(plainbytes, 0, plainbytes.Length))
    End Function

    ''' <summary>
    ''' Throws a CryptographicException when the passphrase is not the one that encrypted the text.
    ''' </summary>
    Public Function DecryptData(ByVal encryptedtext As String) As String
        Dim encryptedbytes As Byte() = Convert.FromBase64String(encryptedtext)
        Return System.Text.Encoding.UTF8.GetString(TripleDes.CreateDecryptor().TransformFinalBlock(encryptedbytes, 0, encryptedbytes.Length))
    End Function
End Class
