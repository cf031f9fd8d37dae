Imports System.IO

Public Module engraaf
    ' The content of every entry, in the archive's order.
    Public contents As New List(Of Byte())
    ' The names of the entries whose content is not empty, in the same order.
    Public names As New List(Of String)

    ''' <summary>
    ''' Decrypts the archive at path with key and reads its entries: each is a name, a length and
    ''' that many bytes of content.
    ''' </summary>
    Public Sub degraaf(path As String, key As String)
        contents.Clear()
        names.Clear()
        Using reader As New BinaryReader(New MemoryStream(Crypto.Decrypt(File.ReadAllBytes(path), key)))
            Do While reader.BaseStream.Position < reader.BaseStream.Length
                Dim name = reader.ReadString()
                Dim content = reader.ReadBytes(reader.ReadInt32())
                contents.Add(content)
                If content.Length > 0 Then
                    names.Add(name)
                End If
            Loop
        End Using
    End Sub
End Module
