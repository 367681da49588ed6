<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSOpt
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnOpn = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.lstNick = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'btnOpn
        '
        Me.btnOpn.Image = ImageResources.Image01()
        Me.btnOpn.Location = New System.Drawing.Point(5, 448)
        Me.btnOpn.Name = "btnOpn"
        Me.btnOpn.Size = New System.Drawing.Size(71, 25)
        Me.btnOpn.TabIndex = 1
        Me.btnOpn.Text = "Open"
        Me.btnOpn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnOpn.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = ImageResources.Image48()
        Me.btnCancel.Location = New System.Drawing.Point(147, 448)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(71, 25)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnDel
        '
        Me.btnDel.Image = ImageResources.Image16()
        Me.btnDel.Location = New System.Drawing.Point(76, 448)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(71, 25)
        Me.btnDel.TabIndex = 2
        Me.btnDel.Text = "Delete"
        Me.btnDel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'lstNick
        '
        Me.lstNick.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstNick.FormattingEnabled = True
        Me.lstNick.ItemHeight = 16
        Me.lstNick.Location = New System.Drawing.Point(11, 7)
        Me.lstNick.Name = "lstNick"
        Me.lstNick.Size = New System.Drawing.Size(198, 436)
        Me.lstNick.TabIndex = 0
        '
        'frmSOpt
        '
        Me.AcceptButton = Me.btnOpn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(221, 476)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOpn)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.lstNick)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSOpt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Saved Queries"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOpn As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents lstNick As System.Windows.Forms.ListBox
End Class
