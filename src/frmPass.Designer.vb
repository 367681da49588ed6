<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPass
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.txtPass1 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtPass2 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.txtNam = New System.Windows.Forms.TextBox
        Me.cmbLevel = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnDel = New System.Windows.Forms.Button
        Me.DGV = New System.Windows.Forms.DataGridView
        Me.clmnNam = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clmnLevel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clmnPass = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnCan = New System.Windows.Forms.Button
        Me.lblRec = New System.Windows.Forms.Label
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtPass1
        '
        Me.txtPass1.Font = New System.Drawing.Font(StringTable.GetString(609251285), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPass1.Location = New System.Drawing.Point(162, 42)
        Me.txtPass1.MaxLength = 12
        Me.txtPass1.Name = StringTable.GetString(609285726)
        Me.txtPass1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass1.Size = New System.Drawing.Size(121, 20)
        Me.txtPass1.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font(StringTable.GetString(609251285), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(90, 46)
        Me.Label6.Name = StringTable.GetString(609252040)
        Me.Label6.Size = New System.Drawing.Size(69, 13)
        Me.Label6.TabIndex = 58
        Me.Label6.Text = StringTable.GetString(609285679)
        '
        'txtPass2
        '
        Me.txtPass2.Font = New System.Drawing.Font(StringTable.GetString(609251285), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPass2.Location = New System.Drawing.Point(162, 70)
        Me.txtPass2.MaxLength = 12
        Me.txtPass2.Name = StringTable.GetString(609285694)
        Me.txtPass2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass2.Size = New System.Drawing.Size(121, 20)
        Me.txtPass2.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font(StringTable.GetString(609251285), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(102, 73)
        Me.Label4.Name = StringTable.GetString(609248918)
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = StringTable.GetString(609285647)
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Image = ImageResources.Image02()
        Me.btnExit.Location = New System.Drawing.Point(261, 146)
        Me.btnExit.Name = StringTable.GetString(609248580)
        Me.btnExit.Size = New System.Drawing.Size(72, 24)
        Me.btnExit.TabIndex = 7
        Me.btnExit.Text = StringTable.GetString(609252154)
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = ImageResources.Image40()
        Me.btnSave.Location = New System.Drawing.Point(32, 146)
        Me.btnSave.Name = StringTable.GetString(609248674)
        Me.btnSave.Size = New System.Drawing.Size(72, 24)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = StringTable.GetString(609248277)
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'txtNam
        '
        Me.txtNam.Location = New System.Drawing.Point(162, 14)
        Me.txtNam.MaxLength = 12
        Me.txtNam.Name = StringTable.GetString(609249980)
        Me.txtNam.Size = New System.Drawing.Size(121, 20)
        Me.txtNam.TabIndex = 0
        '
        'cmbLevel
        '
        Me.cmbLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLevel.FormattingEnabled = True
        Me.cmbLevel.Items.AddRange(New Object() {StringTable.GetString(609230503), StringTable.GetString(609285663)})
        Me.cmbLevel.Location = New System.Drawing.Point(162, 98)
        Me.cmbLevel.Name = StringTable.GetString(609286127)
        Me.cmbLevel.Size = New System.Drawing.Size(121, 21)
        Me.cmbLevel.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(StringTable.GetString(609251285), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(82, 17)
        Me.Label2.Name = StringTable.GetString(609252607)
        Me.Label2.Size = New System.Drawing.Size(77, 13)
        Me.Label2.TabIndex = 62
        Me.Label2.Text = StringTable.GetString(609286128)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(StringTable.GetString(609251285), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(83, 102)
        Me.Label3.Name = StringTable.GetString(609249849)
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 63
        Me.Label3.Text = StringTable.GetString(609286094)
        '
        'btnDel
        '
        Me.btnDel.Image = ImageResources.Image16()
        Me.btnDel.Location = New System.Drawing.Point(189, 146)
        Me.btnDel.Name = StringTable.GetString(609248567)
        Me.btnDel.Size = New System.Drawing.Size(72, 24)
        Me.btnDel.TabIndex = 6
        Me.btnDel.Text = StringTable.GetString(609248570)
        Me.btnDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.AntiqueWhite
        Me.DGV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle2.Font = New System.Drawing.Font(StringTable.GetString(609251285), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clmnNam, Me.clmnLevel, Me.clmnPass})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font(StringTable.GetString(609251285), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV.DefaultCellStyle = DataGridViewCellStyle3
        Me.DGV.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DGV.EnableHeadersVisualStyles = False
        Me.DGV.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DGV.Location = New System.Drawing.Point(6, 175)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = StringTable.GetString(609248862)
        Me.DGV.RowHeadersVisible = False
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DGV.Size = New System.Drawing.Size(355, 171)
        Me.DGV.StandardTab = True
        Me.DGV.TabIndex = 8
        '
        'clmnNam
        '
        Me.clmnNam.DataPropertyName = StringTable.GetString(609248787)
        DataGridViewCellStyle4.Font = New System.Drawing.Font(StringTable.GetString(609251285), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clmnNam.DefaultCellStyle = DataGridViewCellStyle4
        Me.clmnNam.Frozen = True
        Me.clmnNam.HeaderText = StringTable.GetString(609250110)
        Me.clmnNam.Name = StringTable.GetString(609248793)
        Me.clmnNam.Width = 180
        '
        'clmnLevel
        '
        Me.clmnLevel.DataPropertyName = StringTable.GetString(609250581)
        DataGridViewCellStyle5.Font = New System.Drawing.Font(StringTable.GetString(609251285), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clmnLevel.DefaultCellStyle = DataGridViewCellStyle5
        Me.clmnLevel.HeaderText = StringTable.GetString(609286107)
        Me.clmnLevel.Name = StringTable.GetString(609286058)
        Me.clmnLevel.Width = 150
        '
        'clmnPass
        '
        Me.clmnPass.DataPropertyName = StringTable.GetString(609250560)
        DataGridViewCellStyle6.Font = New System.Drawing.Font(StringTable.GetString(609251285), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clmnPass.DefaultCellStyle = DataGridViewCellStyle6
        Me.clmnPass.HeaderText = StringTable.GetString(609250560)
        Me.clmnPass.Name = StringTable.GetString(609286074)
        Me.clmnPass.Visible = False
        Me.clmnPass.Width = 90
        '
        'btnCan
        '
        Me.btnCan.Image = ImageResources.Image48()
        Me.btnCan.Location = New System.Drawing.Point(104, 146)
        Me.btnCan.Name = StringTable.GetString(609286027)
        Me.btnCan.Size = New System.Drawing.Size(72, 24)
        Me.btnCan.TabIndex = 5
        Me.btnCan.Text = StringTable.GetString(609248708)
        Me.btnCan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCan.UseVisualStyleBackColor = True
        Me.btnCan.Visible = False
        '
        'lblRec
        '
        Me.lblRec.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblRec.BackColor = System.Drawing.SystemColors.ControlText
        Me.lblRec.Font = New System.Drawing.Font(StringTable.GetString(609251285), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRec.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRec.Location = New System.Drawing.Point(1, 347)
        Me.lblRec.Name = StringTable.GetString(609248375)
        Me.lblRec.Size = New System.Drawing.Size(366, 20)
        Me.lblRec.TabIndex = 113
        Me.lblRec.Text = StringTable.GetString(609248378)
        Me.lblRec.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmPass
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(365, 367)
        Me.Controls.Add(Me.lblRec)
        Me.Controls.Add(Me.btnCan)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbLevel)
        Me.Controls.Add(Me.txtNam)
        Me.Controls.Add(Me.txtPass1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtPass2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = StringTable.GetString(609286046)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringTable.GetString(609285984)
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtPass1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPass2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtNam As System.Windows.Forms.TextBox
    Friend WithEvents cmbLevel As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents clmnNam As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnLevel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnPass As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnCan As System.Windows.Forms.Button
    Friend WithEvents lblRec As System.Windows.Forms.Label
End Class
