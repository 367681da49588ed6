<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMailSnd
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
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMailSnd))
    Me.Label1 = New System.Windows.Forms.Label()
    Me.txtPMail = New System.Windows.Forms.TextBox()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.txtSub = New System.Windows.Forms.TextBox()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.txtBody = New System.Windows.Forms.TextBox()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.btnExit = New System.Windows.Forms.Button()
    Me.btnSend = New System.Windows.Forms.Button()
    Me.lblAttach = New System.Windows.Forms.LinkLabel()
    Me.lblClear = New System.Windows.Forms.LinkLabel()
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.SuspendLayout()
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.ForeColor = System.Drawing.Color.Navy
    Me.Label1.Location = New System.Drawing.Point(12, 17)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(364, 13)
    Me.Label1.TabIndex = 53
    Me.Label1.Text = "Enter receivers BelriLin Systems Email Addresses (Separate multiple entries with " & _
        "comma)"
    '
    'txtPMail
    '
    Me.txtPMail.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtPMail.Location = New System.Drawing.Point(15, 33)
    Me.txtPMail.Name = "txtPMail"
    Me.txtPMail.Size = New System.Drawing.Size(346, 22)
    Me.txtPMail.TabIndex = 1
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.Location = New System.Drawing.Point(12, 62)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(50, 13)
    Me.Label3.TabIndex = 67
    Me.Label3.Text = "Subject"
    '
    'txtSub
    '
    Me.txtSub.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtSub.Location = New System.Drawing.Point(15, 78)
    Me.txtSub.Name = "txtSub"
    Me.txtSub.Size = New System.Drawing.Size(346, 22)
    Me.txtSub.TabIndex = 2
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label4.Location = New System.Drawing.Point(12, 135)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(35, 13)
    Me.Label4.TabIndex = 69
    Me.Label4.Text = "Body"
    '
    'txtBody
    '
    Me.txtBody.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtBody.Location = New System.Drawing.Point(15, 151)
    Me.txtBody.Multiline = True
    Me.txtBody.Name = "txtBody"
    Me.txtBody.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.txtBody.Size = New System.Drawing.Size(346, 127)
    Me.txtBody.TabIndex = 3
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label5.Location = New System.Drawing.Point(12, 111)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(71, 13)
    Me.Label5.TabIndex = 70
    Me.Label5.Text = "Attachement"
    '
    'btnExit
    '
    Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnExit.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnExit.ForeColor = System.Drawing.Color.Maroon
    Me.btnExit.Image = ImageResources.Image02
    Me.btnExit.Location = New System.Drawing.Point(204, 290)
    Me.btnExit.Name = "btnExit"
    Me.btnExit.Size = New System.Drawing.Size(89, 29)
    Me.btnExit.TabIndex = 6
    Me.btnExit.Text = "Close"
    Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.btnExit.UseVisualStyleBackColor = True
    '
    'btnSend
    '
    Me.btnSend.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.btnSend.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnSend.ForeColor = System.Drawing.Color.Green
    Me.btnSend.Image = ImageResources.Image09
    Me.btnSend.Location = New System.Drawing.Point(85, 290)
    Me.btnSend.Name = "btnSend"
    Me.btnSend.Size = New System.Drawing.Size(89, 29)
    Me.btnSend.TabIndex = 5
    Me.btnSend.Text = "Send"
    Me.btnSend.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnSend.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.btnSend.UseVisualStyleBackColor = False
    '
    'lblAttach
    '
    Me.lblAttach.Location = New System.Drawing.Point(89, 111)
    Me.lblAttach.Name = "lblAttach"
    Me.lblAttach.Size = New System.Drawing.Size(238, 37)
    Me.lblAttach.TabIndex = 4
    Me.lblAttach.TabStop = True
    Me.lblAttach.Text = "Attachement"
    '
    'lblClear
    '
    Me.lblClear.Location = New System.Drawing.Point(333, 111)
    Me.lblClear.Name = "lblClear"
    Me.lblClear.Size = New System.Drawing.Size(47, 19)
    Me.lblClear.TabIndex = 77
    Me.lblClear.TabStop = True
    Me.lblClear.Text = "Clear"
    Me.ToolTip1.SetToolTip(Me.lblClear, "Click for clear attachments")
    '
    'frmMailSnd
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.CancelButton = Me.btnExit
    Me.ClientSize = New System.Drawing.Size(378, 331)
    Me.Controls.Add(Me.lblClear)
    Me.Controls.Add(Me.lblAttach)
    Me.Controls.Add(Me.Label5)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.txtBody)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.txtSub)
    Me.Controls.Add(Me.btnExit)
    Me.Controls.Add(Me.btnSend)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.txtPMail)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.Name = "frmMailSnd"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Email Notification"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents txtPMail As System.Windows.Forms.TextBox
  Friend WithEvents btnExit As System.Windows.Forms.Button
  Friend WithEvents btnSend As System.Windows.Forms.Button
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents txtSub As System.Windows.Forms.TextBox
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents txtBody As System.Windows.Forms.TextBox
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents lblAttach As System.Windows.Forms.LinkLabel
  Friend WithEvents lblClear As System.Windows.Forms.LinkLabel
  Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
