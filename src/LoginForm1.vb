Imports System.IO
Imports System.ComponentModel
Imports System.Security.Cryptography
Public Class LoginForm1
    Dim enckey As String = ""

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click

        Dim hash As SHA512Managed = New SHA512Managed
        ' The key source is "user;password" encoded as big-endian UTF-16, so changing the
        ' separator or encoding changes the key for every permission file.
        Dim formatedCredentail = UsernameTextBox.Text + ";" + PasswordTextBox.Text
        hash.ComputeHash(System.Text.Encoding.BigEndianUnicode.GetBytes(formatedCredentail))
        Dim prekey As String = Convert.ToBase64String(hash.Hash)
        ' SHA-512 gives 64 bytes, which is 88 Base64 characters ending in "=="; stripping the
        ' padding and uppercasing leaves an 86-character key.
        prekey = prekey.Replace("=", "")
        prekey = prekey.ToUpper
        Try
            Dim permisionKeyCont = System.Text.Encoding.UTF32.GetString(Crypto.Decrypt(File.ReadAllBytes(TextBox1.Text), prekey))
            enckey = permisionKeyCont
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        ' The output folder is the archive path cut at its first dot, e.g. C:\in\pack.graaf gives
        ' C:\in\pack.
        If Not Directory.Exists(My.Application.CommandLineArgs(0).Split(".")(0)) Then
            Directory.CreateDirectory(My.Application.CommandLineArgs(0).Split(".")(0))
        End If
        ' The archive is unpacked off the UI thread, and completion opens Explorer or the OnGo
        ' window, or shows the error.
        decry.RunWorkerAsync()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        OpenFileDialog1.Filter = "Permision Files|*.permission"
        OpenFileDialog1.Multiselect = False
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then TextBox1.Text = OpenFileDialog1.FileName
    End Sub

    Private Sub OpenFileDialog1_FileOk(sender As Object, e As CancelEventArgs) Handles OpenFileDialog1.FileOk

    End Sub

    Private Sub decry_DoWork(sender As Object, e As DoWorkEventArgs) Handles decry.DoWork
        engraaf.degraaf(My.Application.CommandLineArgs(0), enckey)

        Dim naem = My.Application.CommandLineArgs(0).Split(".")(0)

        ' naame is indexed by the count of non-empty entries, not by ai, so empty entries are
        ' skipped and take no name.
        Dim walk As Integer = 0

        If Not CheckBox1.Checked Then
            For ai = 0 To engraaf.fills.Count - 1
                If engraaf.fills(ai).Length > 0 Then
                    Try
                        Dim target = ResolveEntryPath(naem, engraaf.naame(walk))
                        If Directory.Exists(Directory.GetParent(target).ToString) Then
                            Dim fss = File.Create(target)
                            fss.Write(engraaf.fills(ai), 0, engraaf.fills(ai).Length)
                            fss.Close()
                        Else
                            Directory.CreateDirectory(Directory.GetParent(target).ToString)
                            Dim fss = File.Create(target)
                            fss.Write(engraaf.fills(ai), 0, engraaf.fills(ai).Length)
                            fss.Close()
                        End If
                    Catch ex As Exception
                        ' Any failure, including an entry outside the folder, stores the content
                        ' as UnnamedFile[ai].txt in the base folder.
                        Dim fss = File.Create(naem + "\" + "UnnamedFile[" + ai.ToString() + "].txt")
                        fss.Write(engraaf.fills(ai), 0, engraaf.fills(ai).Length)
                        fss.Close()
                    End Try
                End If
                If engraaf.fills(ai).Length > 0 Then
                    walk = walk + 1
                End If
            Next
        End If

    End Sub

    Private Shared Function ResolveEntryPath(baseDir As String, entryName As String) As String
        ' The trailing separator stops a sibling such as C:\out\pack2 from matching the root
        ' C:\out\pack\.
        Dim root = Path.GetFullPath(baseDir).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) + Path.DirectorySeparatorChar
        Dim target = Path.GetFullPath(baseDir + "\" + entryName)
        If Not target.StartsWith(root, System.StringComparison.OrdinalIgnoreCase) Then
            Throw New IOException("Entry path is outside the extraction folder.")
        End If
        Return target
    End Function

    Private Sub decry_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles decry.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message, MsgBoxStyle.Critical)
        ElseIf CheckBox1.Checked Then
            OnGo.TextBox1.Text = My.Application.CommandLineArgs(0)
            OnGo.Show()
            Me.Close()
        Else
            System.Diagnostics.Process.Start("explorer.exe", String.Format("/n, /e, {0}", My.Application.CommandLineArgs(0).Split(".")(0)))
            Me.Close()
        End If
    End Sub

    Private Sub LoginForm1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim axe = Directory.GetFiles(Directory.GetParent(My.Application.CommandLineArgs(0)).ToString)
        For Each af In axe
            ' Any extension containing "permission" matches, and when several match, the last one
            ' listed wins.
            If Path.GetExtension(af).Contains("permission") Then
                TextBox1.Text = af
            End If
        Next
    End Sub
End Class
