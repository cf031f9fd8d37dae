<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginForm1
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

    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents UsernameLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents UsernameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LoginForm1))
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.UsernameLabel = New System.Windows.Forms.Label()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.UsernameTextBox = New System.Windows.Forms.TextBox()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.OK = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.PermissionFileTextBox = New System.Windows.Forms.TextBox()
        Me.PermissionFileLabel = New System.Windows.Forms.Label()
        Me.SelectButton = New System.Windows.Forms.Button()
        Me.PermissionFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.UnpackWorker = New System.ComponentModel.BackgroundWorker()
        Me.OnGoModeCheckBox = New System.Windows.Forms.CheckBox()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.BackColor = System.Drawing.Color.Transparent
        Me.LogoPictureBox.Image = My.Resources.Resources.Unlocked
        Me.LogoPictureBox.Location = New System.Drawing.Point(-1, -1)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(167, 173)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.LogoPictureBox.TabIndex = 0
        Me.LogoPictureBox.TabStop = False
        '
        'UsernameLabel
        '
        Me.UsernameLabel.Location = New System.Drawing.Point(169, 51)
        Me.UsernameLabel.Name = "UsernameLabel"
        Me.UsernameLabel.Size = New System.Drawing.Size(221, 23)
        Me.UsernameLabel.TabIndex = 0
        Me.UsernameLabel.Text = "&User name"
        Me.UsernameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Location = New System.Drawing.Point(170, 94)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(220, 23)
        Me.PasswordLabel.TabIndex = 2
        Me.PasswordLabel.Text = "&Password"
        Me.PasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UsernameTextBox
        '
        Me.UsernameTextBox.Location = New System.Drawing.Point(172, 71)
        Me.UsernameTextBox.Name = "UsernameTextBox"
        Me.UsernameTextBox.Size = New System.Drawing.Size(220, 20)
        Me.UsernameTextBox.TabIndex = 1
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.Location = New System.Drawing.Point(172, 114)
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.Size = New System.Drawing.Size(220, 20)
        Me.PasswordTextBox.TabIndex = 3
        Me.PasswordTextBox.UseSystemPasswordChar = True
        '
        'OK
        '
        Me.OK.Location = New System.Drawing.Point(194, 140)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(94, 23)
        Me.OK.TabIndex = 4
        Me.OK.Text = "&OK"
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(297, 140)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(94, 23)
        Me.Cancel.TabIndex = 5
        Me.Cancel.Text = "&Cancel"
        '
        'PermissionFileTextBox
        '
        Me.PermissionFileTextBox.Location = New System.Drawing.Point(172, 28)
        Me.PermissionFileTextBox.Name = "PermissionFileTextBox"
        Me.PermissionFileTextBox.Size = New System.Drawing.Size(219, 20)
        Me.PermissionFileTextBox.TabIndex = 6
        '
        'PermissionFileLabel
        '
        Me.PermissionFileLabel.AutoSize = True
        Me.PermissionFileLabel.Location = New System.Drawing.Point(171, 9)
        Me.PermissionFileLabel.Name = "PermissionFileLabel"
        Me.PermissionFileLabel.Size = New System.Drawing.Size(71, 13)
        Me.PermissionFileLabel.TabIndex = 7
        Me.PermissionFileLabel.Text = "Permision File"
        '
        'SelectButton
        '
        Me.SelectButton.Location = New System.Drawing.Point(344, 9)
        Me.SelectButton.Name = "SelectButton"
        Me.SelectButton.Size = New System.Drawing.Size(48, 19)
        Me.SelectButton.TabIndex = 8
        Me.SelectButton.Text = "Select"
        Me.SelectButton.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.SelectButton.UseVisualStyleBackColor = True
        '
        'PermissionFileDialog
        '
        Me.PermissionFileDialog.FileName = "OpenFileDialog1"
        '
        'OnGoModeCheckBox
        '
        Me.OnGoModeCheckBox.AutoSize = True
        Me.OnGoModeCheckBox.Location = New System.Drawing.Point(310, 94)
        Me.OnGoModeCheckBox.Name = "OnGoModeCheckBox"
        Me.OnGoModeCheckBox.Size = New System.Drawing.Size(84, 17)
        Me.OnGoModeCheckBox.TabIndex = 9
        Me.OnGoModeCheckBox.Text = "OnGo Mode"
        Me.OnGoModeCheckBox.UseVisualStyleBackColor = True
        '
        'LoginForm1
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(401, 172)
        Me.Controls.Add(Me.OnGoModeCheckBox)
        Me.Controls.Add(Me.SelectButton)
        Me.Controls.Add(Me.PermissionFileLabel)
        Me.Controls.Add(Me.PermissionFileTextBox)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.PasswordTextBox)
        Me.Controls.Add(Me.UsernameTextBox)
        Me.Controls.Add(Me.PasswordLabel)
        Me.Controls.Add(Me.UsernameLabel)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LoginForm1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "GRAAF"
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PermissionFileTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PermissionFileLabel As System.Windows.Forms.Label
    Friend WithEvents SelectButton As System.Windows.Forms.Button
    Friend WithEvents PermissionFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents UnpackWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents OnGoModeCheckBox As System.Windows.Forms.CheckBox

End Class
