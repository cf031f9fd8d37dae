' Unlocks an archive named by the first command-line argument and unpacks it into a folder named
' after the archive path up to its first dot. On load the form pre-fills a permission file found
' beside the archive. OK hashes the username and password into a key, decrypts the permission file
' with it into archiveKey, and starts UnpackWorker. The worker passes the archive path and
' archiveKey to engraaf.degraaf, then reads engraaf.contents and engraaf.names to write each
' non-empty entry unless OnGo mode is checked. archiveKey is shared between OK_Click and the
' worker, so it must be set before RunWorkerAsync.
Imports System.IO
Imports System.ComponentModel
Imports System.Security.Cryptography
Public Class LoginForm1
    ''' <summary>
    ''' Set only after the permission file decrypts; on failure OK_Click returns before the worker
    ''' starts.
    ''' </summary>
    Dim archiveKey As String = ""

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click

        Dim hash As SHA512Managed = New SHA512Managed
        ' The two fields are joined with a semicolon, so user "a" and password "b" are hashed as
        ' "a;b".
        Dim credentials = UsernameTextBox.Text + ";" + PasswordTextBox.Text
        hash.ComputeHash(System.Text.Encoding.BigEndianUnicode.GetBytes(credentials))
        ' SHA-512 yields 64 bytes, which Base64 renders as 88 characters ending in two "=" pads.
        Dim permissionKey As String = Convert.ToBase64String(hash.Hash)
        ' With the pads removed and letters upper-cased, the key is 86 characters.
        permissionKey = permissionKey.Replace("=", "")
        permissionKey = permissionKey.ToUpper
        Try
            ' The decrypted bytes are read as UTF-32 text.
            archiveKey = System.Text.Encoding.UTF32.GetString(Crypto.Decrypt(File.ReadAllBytes(PermissionFileTextBox.Text), permissionKey))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        ' The output folder is the path before its first dot, so "C:\Data\pack.arc" unpacks into
        ' "C:\Data\pack".
        If Not Directory.Exists(My.Application.CommandLineArgs(0).Split(".")(0)) Then
            Directory.CreateDirectory(My.Application.CommandLineArgs(0).Split(".")(0))
        End If
        ' The archive is unpacked off the UI thread, and completion opens Explorer or the OnGo
        ' window, or shows the error.
        UnpackWorker.RunWorkerAsync()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub SelectButton_Click(sender As Object, e As EventArgs) Handles SelectButton.Click
        PermissionFileDialog.Filter = "Permision Files|*.permission"
        PermissionFileDialog.Multiselect = False
        If PermissionFileDialog.ShowDialog() = DialogResult.OK Then PermissionFileTextBox.Text = PermissionFileDialog.FileName
    End Sub

    Private Sub PermissionFileDialog_FileOk(sender As Object, e As CancelEventArgs) Handles PermissionFileDialog.FileOk

    End Sub

    Private Sub UnpackWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles UnpackWorker.DoWork
        engraaf.degraaf(My.Application.CommandLineArgs(0), archiveKey)

        Dim outputFolder = My.Application.CommandLineArgs(0).Split(".")(0)

        ' names is indexed by the count of non-empty entries, not by entryIndex, so empty entries
        ' are skipped and take no name.
        Dim nameIndex As Integer = 0

        If Not OnGoModeCheckBox.Checked Then
            For entryIndex = 0 To engraaf.contents.Count - 1
                If engraaf.contents(entryIndex).Length > 0 Then
                    Try
                        Dim target = ResolveEntryPath(outputFolder, engraaf.names(nameIndex))
                        ' Both branches write the entry the same way; this one skips creating the
                        ' parent folder because it already exists.
                        If Directory.Exists(Directory.GetParent(target).ToString) Then
                            Dim entryFile = File.Create(target)
                            entryFile.Write(engraaf.contents(entryIndex), 0, engraaf.contents(entryIndex).Length)
                            entryFile.Close()
                        Else
                            Directory.CreateDirectory(Directory.GetParent(target).ToString)
                            Dim entryFile = File.Create(target)
                            entryFile.Write(engraaf.contents(entryIndex), 0, engraaf.contents(entryIndex).Length)
                            entryFile.Close()
                        End If
                    Catch ex As Exception
                        ' Any failure, including an entry outside the folder, stores the content
                        ' as UnnamedFile[entryIndex].txt in the base folder.
                        Dim entryFile = File.Create(outputFolder + "\UnnamedFile[" + entryIndex.ToString() + "].txt")
                        entryFile.Write(engraaf.contents(entryIndex), 0, engraaf.contents(entryIndex).Length)
                        entryFile.Close()
                    End Try
                End If
                If engraaf.contents(entryIndex).Length > 0 Then
                    nameIndex = nameIndex + 1
                End If
            Next
        End If

    End Sub

    Private Shared Function ResolveEntryPath(baseDir As String, entryName As String) As String
        ' The trailing separator stops a sibling such as "C:\out2" from matching a root of
        ' "C:\out".
        Dim root = Path.GetFullPath(baseDir).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) + Path.DirectorySeparatorChar
        ' GetFullPath resolves ".." segments, so base "C:\out" with entry "..\x.txt" becomes
        ' "C:\x.txt", fails the prefix check and throws.
        Dim target = Path.GetFullPath(baseDir + "\" + entryName)
        If Not target.StartsWith(root, System.StringComparison.OrdinalIgnoreCase) Then
            Throw New IOException("Entry path is outside the extraction folder.")
        End If
        Return target
    End Function

    Private Sub UnpackWorker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles UnpackWorker.RunWorkerCompleted
        ' Exceptions thrown in DoWork, including from degraaf, arrive here rather than on the
        ' worker thread.
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message, MsgBoxStyle.Critical)
        ElseIf OnGoModeCheckBox.Checked Then
            OnGo.ArchiveTextBox.Text = My.Application.CommandLineArgs(0)
            OnGo.Show()
            Me.Close()
        Else
            ' Explorer opens the same folder DoWork computed from the text before the first dot.
            System.Diagnostics.Process.Start("explorer.exe", String.Format("/n, /e, {0}", My.Application.CommandLineArgs(0).Split(".")(0)))
            Me.Close()
        End If
    End Sub

    Private Sub LoginForm1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each file beside the archive is checked, so when several extensions contain "permission"
        ' the last one listed is kept.
        For Each filePath In Directory.GetFiles(Directory.GetParent(My.Application.CommandLineArgs(0)).ToString)
            If Path.GetExtension(filePath).Contains("permission") Then
                PermissionFileTextBox.Text = filePath
            End If
        Next
    End Sub
End Class
