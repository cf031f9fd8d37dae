''' <summary>
''' Lists, on load, the names engraaf kept for non-empty entries.
''' </summary>
Public Class OnGo

    Private Sub OnGo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        EntriesListBox.Items.AddRange(engraaf.names.ToArray())
    End Sub
End Class
