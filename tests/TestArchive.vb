Imports System.Security.Cryptography

Module TestArchive
    Public Const User = "ann", Password = "pw secret", ArchiveKey = "test archive key"

    ' Encrypts as Crypto.Decrypt decrypts, with a zero IV so that a test gives the same bytes each run.
    Function Encrypt(data As Byte(), key As String) As Byte()
        Using aes As Aes = Aes.Create(), sha As SHA256 = SHA256.Create()
            aes.Key = sha.ComputeHash(Text.Encoding.UTF8.GetBytes(key))
            aes.IV = New Byte(15) {}
            Return aes.IV.Concat(aes.CreateEncryptor().TransformFinalBlock(data, 0, data.Length)).ToArray()
        End Using
    End Function

    ' Writes folder/pack.graaf with the entries (name, content, name, content, ...) and its
    ' permission file for User and Password into permissionFolder.
    Sub Write(folder As String, permissionFolder As String, ParamArray entries As String())
        Directory.CreateDirectory(permissionFolder)
        Using hash = SHA512.Create()
            Dim permissionKey = Convert.ToBase64String(hash.ComputeHash(Text.Encoding.BigEndianUnicode.GetBytes(User + ";" + Password)))
            File.WriteAllBytes(permissionFolder + "/pack.permission", Encrypt(Text.Encoding.UTF32.GetBytes(ArchiveKey), permissionKey.Replace("=", "").ToUpper()))
        End Using
        Dim content As New MemoryStream()
        Using writer As New BinaryWriter(content)
            For i = 0 To entries.Length - 1 Step 2
                writer.Write(entries(i))
                writer.Write(entries(i + 1).Length)
                writer.Write(Text.Encoding.UTF8.GetBytes(entries(i + 1)))
            Next
        End Using
        File.WriteAllBytes(folder + "/pack.graaf", Encrypt(content.ToArray(), ArchiveKey))
    End Sub
End Module
