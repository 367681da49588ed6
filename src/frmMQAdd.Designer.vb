<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMQAdd
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents txtDNam As System.Windows.Forms.TextBox
    Friend WithEvents cmbGen As System.Windows.Forms.ComboBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmbTh1 As System.Windows.Forms.ComboBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbCNam As System.Windows.Forms.ComboBox
	Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
	Friend WithEvents txtForm As System.Windows.Forms.TextBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents txtDose As System.Windows.Forms.TextBox
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents txtAdv As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtDNam = New System.Windows.Forms.TextBox
        Me.cmbGen = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.cmbTh1 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbCNam = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.txtForm = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtDose = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtAdv = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'txtDNam
        '
        Me.txtDNam.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDNam.Location = New System.Drawing.Point(16, 66)
        Me.txtDNam.MaxLength = 50
        Me.txtDNam.Name = "txtDNam"
        Me.txtDNam.ReadOnly = True
        Me.txtDNam.Size = New System.Drawing.Size(272, 22)
        Me.txtDNam.TabIndex = 0
        '
        'cmbGen
        '
        Me.cmbGen.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbGen.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbGen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGen.FormattingEnabled = True
        Me.cmbGen.Items.AddRange(New Object() {"Muški", "Ženski", "Bez razlike"})
        Me.cmbGen.Location = New System.Drawing.Point(16, 267)
        Me.cmbGen.MaxLength = 100
        Me.cmbGen.Name = "cmbGen"
        Me.cmbGen.Size = New System.Drawing.Size(272, 24)
        Me.cmbGen.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 114
        Me.Label1.Text = "Generičko ime:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(16, 252)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(95, 13)
        Me.Label20.TabIndex = 115
        Me.Label20.Text = "Spol pacijenata:"
        '
        'cmbTh1
        '
        Me.cmbTh1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbTh1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTh1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTh1.FormattingEnabled = True
        Me.cmbTh1.Items.AddRange(New Object() {"Muški", "Ženski", "Bez razlike"})
        Me.cmbTh1.Location = New System.Drawing.Point(16, 365)
        Me.cmbTh1.MaxLength = 50
        Me.cmbTh1.Name = "cmbTh1"
        Me.cmbTh1.Size = New System.Drawing.Size(273, 24)
        Me.cmbTh1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 351)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 13)
        Me.Label2.TabIndex = 117
        Me.Label2.Text = "Terapijska kategorija:"
        '
        'cmbCNam
        '
        Me.cmbCNam.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbCNam.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCNam.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCNam.FormattingEnabled = True
        Me.cmbCNam.Items.AddRange(New Object() {"Muški", "Ženski", "Bez razlike"})
        Me.cmbCNam.Location = New System.Drawing.Point(16, 316)
        Me.cmbCNam.MaxLength = 50
        Me.cmbCNam.Name = "cmbCNam"
        Me.cmbCNam.Size = New System.Drawing.Size(272, 24)
        Me.cmbCNam.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 301)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 13)
        Me.Label4.TabIndex = 121
        Me.Label4.Text = "Kontra-indikacije:"
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.Purple
        Me.btnAdd.Image = ImageResources.Image03()
        Me.btnAdd.Location = New System.Drawing.Point(28, 405)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(118, 41)
        Me.btnAdd.TabIndex = 3
        Me.btnAdd.Text = "Dodaj"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Image = ImageResources.Image48()
        Me.btnExit.Location = New System.Drawing.Point(160, 405)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(118, 41)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "Odustani"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'txtForm
        '
        Me.txtForm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtForm.Location = New System.Drawing.Point(16, 107)
        Me.txtForm.MaxLength = 50
        Me.txtForm.Name = "txtForm"
        Me.txtForm.ReadOnly = True
        Me.txtForm.Size = New System.Drawing.Size(114, 22)
        Me.txtForm.TabIndex = 122
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 123
        Me.Label3.Text = "Forma:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(177, 93)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 13)
        Me.Label5.TabIndex = 125
        Me.Label5.Text = "Doza:"
        '
        'txtDose
        '
        Me.txtDose.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDose.Location = New System.Drawing.Point(177, 107)
        Me.txtDose.MaxLength = 50
        Me.txtDose.Name = "txtDose"
        Me.txtDose.ReadOnly = True
        Me.txtDose.Size = New System.Drawing.Size(114, 22)
        Me.txtDose.TabIndex = 124
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(1, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(306, 34)
        Me.Label6.TabIndex = 126
        Me.Label6.Text = "Unos šifarnika generičkih imena"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 136)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 13)
        Me.Label7.TabIndex = 128
        Me.Label7.Text = "Napomena:"
        '
        'txtAdv
        '
        Me.txtAdv.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdv.Location = New System.Drawing.Point(16, 151)
        Me.txtAdv.MaxLength = 500
        Me.txtAdv.Multiline = True
        Me.txtAdv.Name = "txtAdv"
        Me.txtAdv.ReadOnly = True
        Me.txtAdv.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAdv.Size = New System.Drawing.Size(272, 92)
        Me.txtAdv.TabIndex = 127
        '
        'frmMQAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(306, 455)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtAdv)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtDose)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtForm)
        Me.Controls.Add(Me.cmbTh1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.cmbCNam)
        Me.Controls.Add(Me.txtDNam)
        Me.Controls.Add(Me.cmbGen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMQAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Unos šifarnika generičkih imena"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
