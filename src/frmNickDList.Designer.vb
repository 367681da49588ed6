<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNickDList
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle
        Me.lstNick = New System.Windows.Forms.ListBox
        Me.btnDel = New System.Windows.Forms.Button
        Me.btnExport = New System.Windows.Forms.Button
        Me.btnRen = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOpn = New System.Windows.Forms.Button
        Me.dgvNick = New System.Windows.Forms.DataGridView
        Me.CaptionLabel = New System.Windows.Forms.Label
        Me.btnImport = New System.Windows.Forms.Button
        Me.dlgFolder = New System.Windows.Forms.FolderBrowserDialog
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.clmnFrm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clmnTNam = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clmnDose = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clmnAdv = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgvNick, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstNick
        '
        Me.lstNick.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstNick.FormattingEnabled = True
        Me.lstNick.HorizontalScrollbar = True
        Me.lstNick.ItemHeight = 16
        Me.lstNick.Location = New System.Drawing.Point(6, 5)
        Me.lstNick.Name = "lstNick"
        Me.lstNick.Size = New System.Drawing.Size(150, 276)
        Me.lstNick.TabIndex = 0
        '
        'btnOpn
        '
        Me.btnOpn.Image = ImageResources.Image36()
        Me.btnOpn.Location = New System.Drawing.Point(434, 287)
        Me.btnOpn.Name = "btnOpn"
        Me.btnOpn.Size = New System.Drawing.Size(144, 25)
        Me.btnOpn.TabIndex = 2
        Me.btnOpn.Text = "Applica"
        Me.btnOpn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOpn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnOpn.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = ImageResources.Image48()
        Me.btnCancel.Location = New System.Drawing.Point(758, 287)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(81, 25)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "Annulla"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnExport
        '
        Me.btnExport.Image = ImageResources.Image49()
        Me.btnExport.Location = New System.Drawing.Point(419, -7)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(101, 25)
        Me.btnExport.TabIndex = 6
        Me.btnExport.Text = "Esporta"
        Me.btnExport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnExport.UseVisualStyleBackColor = True
        Me.btnExport.Visible = False
        '
        'btnRen
        '
        Me.btnRen.Image = ImageResources.Image22()
        Me.btnRen.Location = New System.Drawing.Point(81, 287)
        Me.btnRen.Name = "btnRen"
        Me.btnRen.Size = New System.Drawing.Size(75, 25)
        Me.btnRen.TabIndex = 4
        Me.btnRen.Text = "Rinomina"
        Me.btnRen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnRen.UseVisualStyleBackColor = True
        '
        'btnDel
        '
        Me.btnDel.Image = ImageResources.Image16()
        Me.btnDel.Location = New System.Drawing.Point(5, 287)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(75, 25)
        Me.btnDel.TabIndex = 3
        Me.btnDel.Text = "Elimina Nickname"
        Me.btnDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'dgvNick
        '
        Me.dgvNick.AllowUserToAddRows = False
        Me.dgvNick.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgvNick.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvNick.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvNick.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvNick.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvNick.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvNick.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvNick.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clmnFrm, Me.clmnTNam, Me.clmnDose, Me.clmnAdv})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvNick.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvNick.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvNick.EnableHeadersVisualStyles = False
        Me.dgvNick.GridColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.dgvNick.Location = New System.Drawing.Point(161, 19)
        Me.dgvNick.MultiSelect = False
        Me.dgvNick.Name = "dgvNick"
        Me.dgvNick.RowHeadersVisible = False
        Me.dgvNick.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvNick.Size = New System.Drawing.Size(678, 262)
        Me.dgvNick.TabIndex = 9
        '
        'Label2
        '
        Me.CaptionLabel.AutoSize = True
        Me.CaptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel.Location = New System.Drawing.Point(161, 5)
        Me.CaptionLabel.Name = "Label2"
        Me.CaptionLabel.Size = New System.Drawing.Size(52, 13)
        Me.CaptionLabel.TabIndex = 86
        Me.CaptionLabel.Text = "Elenco :"
        Me.CaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnImport
        '
        Me.btnImport.Image = ImageResources.Image17()
        Me.btnImport.Location = New System.Drawing.Point(500, -7)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(101, 25)
        Me.btnImport.TabIndex = 7
        Me.btnImport.Text = "Importa"
        Me.btnImport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnImport.UseVisualStyleBackColor = True
        Me.btnImport.Visible = False
        '
        'dlgFolder
        '
        '
        'dlgOpen
        '
        Me.dlgOpen.FileName = "JELLY.DAT"
        '
        'clmnFrm
        '
        Me.clmnFrm.DataPropertyName = "CODICE_F"
        Me.clmnFrm.HeaderText = "Forma"
        Me.clmnFrm.Name = "clmnFrm"
        Me.clmnFrm.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.clmnFrm.Width = 85
        '
        'clmnTNam
        '
        Me.clmnTNam.DataPropertyName = "PRINC_ATT"
        Me.clmnTNam.HeaderText = "Principio Attivo"
        Me.clmnTNam.Name = "clmnTNam"
        Me.clmnTNam.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.clmnTNam.Width = 130
        '
        'clmnDose
        '
        Me.clmnDose.DataPropertyName = "DOSE_TOT"
        Me.clmnDose.HeaderText = "DOSE_TOT"
        Me.clmnDose.Name = "clmnDose"
        Me.clmnDose.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.clmnDose.Width = 130
        '
        'clmnAdv
        '
        Me.clmnAdv.DataPropertyName = "DES_PREP"
        DataGridViewCellStyle4.Font = New System.Drawing.Font(StringTable.GetString(609252431), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clmnAdv.DefaultCellStyle = DataGridViewCellStyle4
        Me.clmnAdv.HeaderText = "Descrizione Preparazione"
        Me.clmnAdv.Name = "clmnAdv"
        Me.clmnAdv.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.clmnAdv.Width = 310
        '
        'frmNickDList
        '
        Me.AcceptButton = Me.btnOpn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(845, 317)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.CaptionLabel)
        Me.Controls.Add(Me.btnOpn)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnRen)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.lstNick)
        Me.Controls.Add(Me.dgvNick)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNickDList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GESTIONE NICKNAME ELENCHI"
        CType(Me.dgvNick, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstNick As System.Windows.Forms.ListBox
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnRen As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOpn As System.Windows.Forms.Button
    Friend WithEvents dgvNick As System.Windows.Forms.DataGridView
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents dlgFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents clmnFrm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnTNam As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnDose As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnAdv As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
