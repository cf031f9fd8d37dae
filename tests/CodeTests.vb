Imports System.Security.Cryptography

Public Class CodeTests
    <Fact>
    Sub GetFilesRecursiveFindsTheFilesOfNestedFoldersAndNoneOfAMissingOne()
        ' A fresh GUID-named folder under the temp path keeps runs from sharing files.
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Directory.CreateDirectory(folder + "/sub/deeper")
        For Each name In {"a.txt", "sub/b.txt", "sub/deeper/c.txt"}
            File.WriteAllText(Path.Combine(folder, name), name)
        Next
        ' Cutting the folder and one separator leaves relative paths, and sorting them frees the
        ' assertion from the enumeration order.
        Dim found = FileHelper.GetFilesRecursive(folder).Select(Function(f) f.Substring(folder.Length + 1)).OrderBy(Function(f) f)
        Assert.Equal({"a.txt", "sub/b.txt", "sub/deeper/c.txt"}, found)
        ' The result for a folder that does not exist must be empty, not an exception.
        Assert.Empty(FileHelper.GetFilesRecursive(folder + "/missing"))
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Sub DecryptWithAWrongKeyThrows()
        ' Encrypt uses the same SHA-256 key derivation and IV-first layout as Decrypt.
        Dim data = Encrypt(Text.Encoding.UTF8.GetBytes("some content"), "right key")
        Assert.Equal("some content", Text.Encoding.UTF8.GetString(Crypto.Decrypt(data, "right key")))
        ' A different key string yields a different AES key, so the padding check fails and
        ' decryption throws.
        Assert.ThrowsAny(Of CryptographicException)(Function() Crypto.Decrypt(data, "wrong key"))
    End Sub
End Class
