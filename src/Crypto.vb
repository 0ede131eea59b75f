Imports System.Security.Cryptography

''' <summary>
''' AES encryption of the database's text fields. The key string is hashed into the cipher's
''' key; the output is Base64 (never an apostrophe, so it goes straight into SQL literals) of
''' IV, cipher text and an HMAC that makes Decrypt under another key fail.
''' </summary>
Module Crypto

    Public Function Encrypt(ByVal sText As String, ByVal sKey As String) As String
        Dim bytKey() As Byte = HashKey(sKey)
        Using aes As Aes = Aes.Create(), hmac As New HMACSHA256(bytKey)
            aes.Key = bytKey
            aes.GenerateIV()
            Dim bytPlain() As Byte = Text.Encoding.UTF8.GetBytes(sText)
            Dim bytData() As Byte = aes.IV.Concat(aes.CreateEncryptor().TransformFinalBlock(bytPlain, 0, bytPlain.Length)).ToArray()
            Return Convert.ToBase64String(bytData.Concat(hmac.ComputeHash(bytData)).ToArray())
        End Using
    End Function

    ''' <summary>Throws a CryptographicException when the text was not encrypted under sKey.</summary>
    Public Function Decrypt(ByVal sText As String, ByVal sKey As String) As String
        Dim bytKey() As Byte = HashKey(sKey)
        Dim bytAll() As Byte = Convert.FromBase64String(sText)
        Using aes As Aes = Aes.Create(), hmac As New HMACSHA256(bytKey)
            Dim bytData() As Byte = bytAll.Take(bytAll.Length - 32).ToArray()
            If bytData.Length < 32 OrElse Not hmac.ComputeHash(bytData).SequenceEqual(bytAll.Skip(bytData.Length)) Then
                Throw New CryptographicException("Wrong key or damaged data.")
            End If
            aes.Key = bytKey
            aes.IV = bytData.Take(16).ToArray()
            Return Text.Encoding.UTF8.GetString(aes.CreateDecryptor().TransformFinalBlock(bytData, 16, bytData.Length - 16))
        End Using
    End Function

    Private Function HashKey(ByVal sKey As String) As Byte()
        Using sha As SHA256 = SHA256.Create()
            Return sha.ComputeHash(Text.Encoding.UTF8.GetBytes(sKey))
        End Using
    End Function

End Module
