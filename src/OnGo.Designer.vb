<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OnGo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ArchiveTextBox = New System.Windows.Forms.TextBox()
        Me.EntriesListBox = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'ArchiveTextBox
        '
        Me.ArchiveTextBox.Location = New System.Drawing.Point(12, 12)
        Me.ArchiveTextBox.Name = "ArchiveTextBox"
        Me.ArchiveTextBox.Size = New System.Drawing.Size(360, 20)
        Me.ArchiveTextBox.TabIndex = 0
        '
        'EntriesListBox
        '
        Me.EntriesListBox.Location = New System.Drawing.Point(12, 38)
        Me.EntriesListBox.Name = "EntriesListBox"
        Me.EntriesListBox.Size = New System.Drawing.Size(360, 212)
        Me.EntriesListBox.TabIndex = 1
        '
        'OnGo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 262)
        Me.Controls.Add(Me.EntriesListBox)
        Me.Controls.Add(Me.ArchiveTextBox)
        Me.Name = "OnGo"
        Me.Text = "OnGo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ArchiveTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EntriesListBox As System.Windows.Forms.ListBox

End Class
