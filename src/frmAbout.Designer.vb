<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PasswordBox = New System.Windows.Forms.TextBox()
        Me.LogButton = New System.Windows.Forms.Button()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.UserNameBox = New System.Windows.Forms.TextBox()
        Me.UserNameLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'PasswordBox
        '
        Me.PasswordBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordBox.Location = New System.Drawing.Point(48, 259)
        Me.PasswordBox.MaxLength = 12
        Me.PasswordBox.Name = "txtPass"
        Me.PasswordBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordBox.Size = New System.Drawing.Size(85, 20)
        Me.PasswordBox.TabIndex = 1
        Me.PasswordBox.Visible = False
        '
        'LogButton
        '
        Me.LogButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LogButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LogButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogButton.ForeColor = System.Drawing.Color.DarkGreen
        Me.LogButton.Location = New System.Drawing.Point(136, 256)
        Me.LogButton.Name = "btnLog"
        Me.LogButton.Size = New System.Drawing.Size(65, 25)
        Me.LogButton.TabIndex = 2
        Me.LogButton.Text = "Login"
        Me.LogButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LogButton.UseVisualStyleBackColor = False
        Me.LogButton.Visible = False
        '
        'PasswordLabel
        '
        Me.PasswordLabel.AutoSize = True
        Me.PasswordLabel.BackColor = System.Drawing.Color.Transparent
        Me.PasswordLabel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PasswordLabel.Location = New System.Drawing.Point(3, 261)
        Me.PasswordLabel.Name = "lblPass"
        Me.PasswordLabel.Size = New System.Drawing.Size(47, 16)
        Me.PasswordLabel.TabIndex = 63
        Me.PasswordLabel.Text = "Pass :"
        Me.PasswordLabel.Visible = False
        '
        'UserNameBox
        '
        Me.UserNameBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserNameBox.Location = New System.Drawing.Point(48, 233)
        Me.UserNameBox.MaxLength = 12
        Me.UserNameBox.Name = "txtUsr"
        Me.UserNameBox.Size = New System.Drawing.Size(85, 20)
        Me.UserNameBox.TabIndex = 0
        Me.UserNameBox.Visible = False
        '
        'UserNameLabel
        '
        Me.UserNameLabel.AutoSize = True
        Me.UserNameLabel.BackColor = System.Drawing.Color.Transparent
        Me.UserNameLabel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserNameLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UserNameLabel.Location = New System.Drawing.Point(5, 234)
        Me.UserNameLabel.Name = "lblUsr"
        Me.UserNameLabel.Size = New System.Drawing.Size(45, 16)
        Me.UserNameLabel.TabIndex = 66
        Me.UserNameLabel.Text = "User :"
        Me.UserNameLabel.Visible = False
        '
        'frmAbout
        '
        Me.AcceptButton = Me.LogButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = ImageResources.Image26()
        Me.ClientSize = New System.Drawing.Size(429, 289)
        Me.Controls.Add(Me.UserNameBox)
        Me.Controls.Add(Me.UserNameLabel)
        Me.Controls.Add(Me.PasswordBox)
        Me.Controls.Add(Me.LogButton)
        Me.Controls.Add(Me.PasswordLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login Corestation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PasswordBox As System.Windows.Forms.TextBox
    Friend WithEvents LogButton As System.Windows.Forms.Button
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents UserNameBox As System.Windows.Forms.TextBox
    Friend WithEvents UserNameLabel As System.Windows.Forms.Label
End Class
