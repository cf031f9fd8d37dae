Imports System.Security.Cryptography

Public Class Crypto
    ''' <summary>
    ''' Decrypts data whose first 16 bytes are the IV and whose rest is AES-256-CBC ciphertext with
    ''' PKCS7 padding; the AES key is the SHA-256 of the key string's UTF-8 bytes.
    ''' </summary>
    Public Shared Function Decrypt(data As Byte(), key As String) As Byte()
        Using aes As Aes = Aes.Create(), sha As SHA256 = SHA256.Create()
            aes.Key = sha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(key))
            aes.IV = data.Take(16).ToArray()
            Using decryptor = aes.CreateDecryptor()
                Return decryptor.TransformFinalBlock(data, 16, data.Length - 16)
            End Using
        End Using
    End Function
End Class
