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
        Me.NickList = New System.Windows.Forms.ListBox
        Me.DeleteButton = New System.Windows.Forms.Button
        Me.ExportButton = New System.Windows.Forms.Button
        Me.RenameButton = New System.Windows.Forms.Button
        Me.CancelButton = New System.Windows.Forms.Button
        Me.OpenButton = New System.Windows.Forms.Button
        Me.NickGrid = New System.Windows.Forms.DataGridView
        Me.CaptionLabel = New System.Windows.Forms.Label
        Me.ImportButton = New System.Windows.Forms.Button
        Me.FolderDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.OpenDialog = New System.Windows.Forms.OpenFileDialog
        Me.FormColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TemplateNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DoseColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AdvisorColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.NickGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstNick
        '
        Me.NickList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NickList.FormattingEnabled = True
        Me.NickList.HorizontalScrollbar = True
        Me.NickList.ItemHeight = 16
        Me.NickList.Location = New System.Drawing.Point(6, 5)
        Me.NickList.Name = "lstNick"
        Me.NickList.Size = New System.Drawing.Size(150, 276)
        Me.NickList.TabIndex = 0
        '
        'btnOpn
        '
        Me.OpenButton.Image = CType(ImageResources.Image36(), System.Drawing.Image)
        Me.OpenButton.Location = New System.Drawing.Point(434, 287)
        Me.OpenButton.Name = "btnOpn"
        Me.OpenButton.Size = New System.Drawing.Size(144, 25)
        Me.OpenButton.TabIndex = 2
        Me.OpenButton.Text = "Applica"
        Me.OpenButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OpenButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.OpenButton.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = CType(ImageResources.Image48(), System.Drawing.Image)
        Me.CancelButton.Location = New System.Drawing.Point(758, 287)
        Me.CancelButton.Name = "btnCancel"
        Me.CancelButton.Size = New System.Drawing.Size(81, 25)
        Me.CancelButton.TabIndex = 8
        Me.CancelButton.Text = "Annulla"
        Me.CancelButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CancelButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'btnExport
        '
        Me.ExportButton.Image = CType(ImageResources.Image49(), System.Drawing.Image)
        Me.ExportButton.Location = New System.Drawing.Point(419, -7)
        Me.ExportButton.Name = "btnExport"
        Me.ExportButton.Size = New System.Drawing.Size(101, 25)
        Me.ExportButton.TabIndex = 6
        Me.ExportButton.Text = "Esporta"
        Me.ExportButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ExportButton.UseVisualStyleBackColor = True
        Me.ExportButton.Visible = False
        '
        'btnRen
        '
        Me.RenameButton.Image = CType(ImageResources.Image22(), System.Drawing.Image)
        Me.RenameButton.Location = New System.Drawing.Point(81, 287)
        Me.RenameButton.Name = "btnRen"
        Me.RenameButton.Size = New System.Drawing.Size(75, 25)
        Me.RenameButton.TabIndex = 4
        Me.RenameButton.Text = "Rinomina"
        Me.RenameButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RenameButton.UseVisualStyleBackColor = True
        '
        'btnDel
        '
        Me.DeleteButton.Image = CType(ImageResources.Image16(), System.Drawing.Image)
        Me.DeleteButton.Location = New System.Drawing.Point(5, 287)
        Me.DeleteButton.Name = "btnDel"
        Me.DeleteButton.Size = New System.Drawing.Size(75, 25)
        Me.DeleteButton.TabIndex = 3
        Me.DeleteButton.Text = "Elimina Nickname"
        Me.DeleteButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.DeleteButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.DeleteButton.UseVisualStyleBackColor = True
        '
        'dgvNick
        '
        Me.NickGrid.AllowUserToAddRows = False
        Me.NickGrid.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NickGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.NickGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.NickGrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.NickGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NickGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.NickGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.NickGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FormColumn, Me.TemplateNameColumn, Me.DoseColumn, Me.AdvisorColumn})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NickGrid.DefaultCellStyle = DataGridViewCellStyle3
        Me.NickGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.NickGrid.EnableHeadersVisualStyles = False
        Me.NickGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NickGrid.Location = New System.Drawing.Point(161, 19)
        Me.NickGrid.MultiSelect = False
        Me.NickGrid.Name = "dgvNick"
        Me.NickGrid.RowHeadersVisible = False
        Me.NickGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.NickGrid.Size = New System.Drawing.Size(678, 262)
        Me.NickGrid.TabIndex = 9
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
        Me.ImportButton.Image = CType(ImageResources.Image17(), System.Drawing.Image)
        Me.ImportButton.Location = New System.Drawing.Point(500, -7)
        Me.ImportButton.Name = "btnImport"
        Me.ImportButton.Size = New System.Drawing.Size(101, 25)
        Me.ImportButton.TabIndex = 7
        Me.ImportButton.Text = "Importa"
        Me.ImportButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ImportButton.UseVisualStyleBackColor = True
        Me.ImportButton.Visible = False
        '
        'dlgFolder
        '
        '
        'dlgOpen
        '
        Me.OpenDialog.FileName = "JELLY.DAT"
        '
        'clmnFrm
        '
        Me.FormColumn.DataPropertyName = "CODICE_F"
        Me.FormColumn.HeaderText = "Forma"
        Me.FormColumn.Name = "clmnFrm"
        Me.FormColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FormColumn.Width = 85
        '
        'clmnTNam
        '
        Me.TemplateNameColumn.DataPropertyName = "PRINC_ATT"
        Me.TemplateNameColumn.HeaderText = "Principio Attivo"
        Me.TemplateNameColumn.Name = "clmnTNam"
        Me.TemplateNameColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TemplateNameColumn.Width = 130
        '
        'clmnDose
        '
        Me.DoseColumn.DataPropertyName = "DOSE_TOT"
        Me.DoseColumn.HeaderText = "DOSE_TOT"
        Me.DoseColumn.Name = "clmnDose"
        Me.DoseColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DoseColumn.Width = 130
        '
        'clmnAdv
        '
        Me.AdvisorColumn.DataPropertyName = "DES_PREP"
        DataGridViewCellStyle4.Font = New System.Drawing.Font(StringTable.GetString(609252431), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdvisorColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.AdvisorColumn.HeaderText = "Descrizione Preparazione"
        Me.AdvisorColumn.Name = "clmnAdv"
        Me.AdvisorColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AdvisorColumn.Width = 310
        '
        'frmNickDList
        '
        Me.AcceptButton = Me.OpenButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        MyBase.CancelButton = Me.CancelButton
        Me.ClientSize = New System.Drawing.Size(845, 317)
        Me.ControlBox = False
        Me.Controls.Add(Me.ImportButton)
        Me.Controls.Add(Me.CaptionLabel)
        Me.Controls.Add(Me.OpenButton)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.ExportButton)
        Me.Controls.Add(Me.RenameButton)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.NickList)
        Me.Controls.Add(Me.NickGrid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNickDList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GESTIONE NICKNAME ELENCHI"
        CType(Me.NickGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NickList As System.Windows.Forms.ListBox
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents ExportButton As System.Windows.Forms.Button
    Friend WithEvents RenameButton As System.Windows.Forms.Button
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents OpenButton As System.Windows.Forms.Button
    Friend WithEvents NickGrid As System.Windows.Forms.DataGridView
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents ImportButton As System.Windows.Forms.Button
    Friend WithEvents FolderDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FormColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TemplateNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DoseColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdvisorColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
