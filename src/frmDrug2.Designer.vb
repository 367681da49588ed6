<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDrug2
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
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDrug2))
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Me.GenericNameCombo = New System.Windows.Forms.ComboBox
    Me.TradeNameLabel = New System.Windows.Forms.Label
    Me.GenericNameLabel = New System.Windows.Forms.Label
    Me.CompanyLabel = New System.Windows.Forms.Label
    Me.CompanyCombo = New System.Windows.Forms.ComboBox
    Me.GenericBrowseButton = New System.Windows.Forms.Button
    Me.TradeNameTextBox = New System.Windows.Forms.TextBox
    Me.FindLabel = New System.Windows.Forms.Label
    Me.FindTextBox = New System.Windows.Forms.TextBox
    Me.CompanyBrowseButton = New System.Windows.Forms.Button
    Me.AddButton = New System.Windows.Forms.Button
    Me.CancelEditButton = New System.Windows.Forms.Button
    Me.SaveButton = New System.Windows.Forms.Button
    Me.EditButton = New System.Windows.Forms.Button
    Me.ExitButton = New System.Windows.Forms.Button
    Me.DeleteButton = New System.Windows.Forms.Button
    Me.NewButton = New System.Windows.Forms.Button
    Me.RecordGrid = New System.Windows.Forms.DataGridView
    Me.IdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.GenericColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.CompanyColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.StatusLabel = New System.Windows.Forms.Label
    Me.HintTooltip = New System.Windows.Forms.ToolTip(Me.components)
    CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'GenericNameCombo
    '
    Me.GenericNameCombo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
    Me.GenericNameCombo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
    Me.GenericNameCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.GenericNameCombo.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GenericNameCombo.FormattingEnabled = True
    Me.GenericNameCombo.Items.AddRange(New Object() {"Y", "N"})
    Me.GenericNameCombo.Location = New System.Drawing.Point(254, 21)
    Me.GenericNameCombo.Name = "GenericNameCombo"
    Me.GenericNameCombo.Size = New System.Drawing.Size(230, 24)
    Me.GenericNameCombo.TabIndex = 1
    '
    'TradeNameLabel
    '
    Me.TradeNameLabel.AutoSize = True
    Me.TradeNameLabel.Location = New System.Drawing.Point(9, 7)
    Me.TradeNameLabel.Name = "TradeNameLabel"
    Me.TradeNameLabel.Size = New System.Drawing.Size(66, 13)
    Me.TradeNameLabel.TabIndex = 51
    Me.TradeNameLabel.Text = "الدواء بالعربى"
    '
    'GenericNameLabel
    '
    Me.GenericNameLabel.AutoSize = True
    Me.GenericNameLabel.Location = New System.Drawing.Point(251, 6)
    Me.GenericNameLabel.Name = "GenericNameLabel"
    Me.GenericNameLabel.Size = New System.Drawing.Size(75, 13)
    Me.GenericNameLabel.TabIndex = 79
    Me.GenericNameLabel.Text = "الاسم العلمى"
    '
    'CompanyLabel
    '
    Me.CompanyLabel.AutoSize = True
    Me.CompanyLabel.Location = New System.Drawing.Point(518, 7)
    Me.CompanyLabel.Name = "CompanyLabel"
    Me.CompanyLabel.Size = New System.Drawing.Size(82, 13)
    Me.CompanyLabel.TabIndex = 87
    Me.CompanyLabel.Text = "الشركة المنتجة"
    '
    'CompanyCombo
    '
    Me.CompanyCombo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
    Me.CompanyCombo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
    Me.CompanyCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.CompanyCombo.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CompanyCombo.FormattingEnabled = True
    Me.CompanyCombo.Items.AddRange(New Object() {"Y", "N"})
    Me.CompanyCombo.Location = New System.Drawing.Point(521, 22)
    Me.CompanyCombo.Name = "CompanyCombo"
    Me.CompanyCombo.Size = New System.Drawing.Size(174, 24)
    Me.CompanyCombo.TabIndex = 3
    '
    'GenericBrowseButton
    '
    Me.GenericBrowseButton.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GenericBrowseButton.Location = New System.Drawing.Point(486, 20)
    Me.GenericBrowseButton.Name = "GenericBrowseButton"
    Me.GenericBrowseButton.Size = New System.Drawing.Size(27, 23)
    Me.GenericBrowseButton.TabIndex = 2
    Me.GenericBrowseButton.Text = "..."
    Me.HintTooltip.SetToolTip(Me.GenericBrowseButton, "بحث")
    Me.GenericBrowseButton.UseVisualStyleBackColor = True
    '
    'TradeNameTextBox
    '
    Me.TradeNameTextBox.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TradeNameTextBox.Location = New System.Drawing.Point(12, 21)
    Me.TradeNameTextBox.MaxLength = 50
    Me.TradeNameTextBox.Name = "TradeNameTextBox"
    Me.TradeNameTextBox.ReadOnly = True
    Me.TradeNameTextBox.Size = New System.Drawing.Size(231, 22)
    Me.TradeNameTextBox.TabIndex = 0
    '
    'FindLabel
    '
    Me.FindLabel.AutoSize = True
    Me.FindLabel.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FindLabel.Location = New System.Drawing.Point(13, 436)
    Me.FindLabel.Name = "FindLabel"
    Me.FindLabel.Size = New System.Drawing.Size(47, 13)
    Me.FindLabel.TabIndex = 148
    Me.FindLabel.Text = "كود البحث"
    Me.FindLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'FindTextBox
    '
    Me.FindTextBox.BackColor = System.Drawing.Color.White
    Me.FindTextBox.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FindTextBox.Location = New System.Drawing.Point(62, 432)
    Me.FindTextBox.MaxLength = 100
    Me.FindTextBox.Name = "FindTextBox"
    Me.FindTextBox.Size = New System.Drawing.Size(153, 22)
    Me.FindTextBox.TabIndex = 13
    '
    'CompanyBrowseButton
    '
    Me.CompanyBrowseButton.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CompanyBrowseButton.Location = New System.Drawing.Point(697, 21)
    Me.CompanyBrowseButton.Name = "CompanyBrowseButton"
    Me.CompanyBrowseButton.Size = New System.Drawing.Size(27, 23)
    Me.CompanyBrowseButton.TabIndex = 4
    Me.CompanyBrowseButton.Text = "..."
    Me.HintTooltip.SetToolTip(Me.CompanyBrowseButton, "بحث")
    Me.CompanyBrowseButton.UseVisualStyleBackColor = True
    '
    'AddButton
    '
    Me.AddButton.Image = ImageResources.Image40
    Me.AddButton.Location = New System.Drawing.Point(252, 60)
    Me.AddButton.Name = "AddButton"
    Me.AddButton.Size = New System.Drawing.Size(75, 26)
    Me.AddButton.TabIndex = 6
    Me.AddButton.Text = "جديد"
    Me.AddButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.AddButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.AddButton.UseVisualStyleBackColor = True
    Me.AddButton.Visible = False
    '
    'CancelEditButton
    '
    Me.CancelEditButton.Image = ImageResources.Image48
    Me.CancelEditButton.Location = New System.Drawing.Point(402, 60)
    Me.CancelEditButton.Name = "CancelEditButton"
    Me.CancelEditButton.Size = New System.Drawing.Size(75, 26)
    Me.CancelEditButton.TabIndex = 10
    Me.CancelEditButton.Text = "تراجع"
    Me.CancelEditButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.CancelEditButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.CancelEditButton.UseVisualStyleBackColor = True
    Me.CancelEditButton.Visible = False
    '
    'SaveButton
    '
    Me.SaveButton.Image = ImageResources.Image22
    Me.SaveButton.Location = New System.Drawing.Point(327, 60)
    Me.SaveButton.Name = "SaveButton"
    Me.SaveButton.Size = New System.Drawing.Size(75, 26)
    Me.SaveButton.TabIndex = 8
    Me.SaveButton.Text = "حفظ"
    Me.SaveButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.SaveButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.SaveButton.UseVisualStyleBackColor = True
    Me.SaveButton.Visible = False
    '
    'EditButton
    '
    Me.EditButton.Image = ImageResources.Image18
    Me.EditButton.Location = New System.Drawing.Point(327, 60)
    Me.EditButton.Name = "EditButton"
    Me.EditButton.Size = New System.Drawing.Size(75, 26)
    Me.EditButton.TabIndex = 7
    Me.EditButton.Text = "تعديل"
    Me.EditButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.EditButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.EditButton.UseVisualStyleBackColor = True
    '
    'ExitButton
    '
    Me.ExitButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.ExitButton.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
    Me.ExitButton.Location = New System.Drawing.Point(649, 60)
    Me.ExitButton.Name = "ExitButton"
    Me.ExitButton.Size = New System.Drawing.Size(75, 26)
    Me.ExitButton.TabIndex = 11
    Me.ExitButton.Text = "خروج"
    Me.ExitButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ExitButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.ExitButton.UseVisualStyleBackColor = True
    '
    'DeleteButton
    '
    Me.DeleteButton.Image = CType(resources.GetObject("btnDel.Image"), System.Drawing.Image)
    Me.DeleteButton.Location = New System.Drawing.Point(402, 60)
    Me.DeleteButton.Name = "DeleteButton"
    Me.DeleteButton.Size = New System.Drawing.Size(75, 26)
    Me.DeleteButton.TabIndex = 9
    Me.DeleteButton.Text = "حذف"
    Me.DeleteButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.DeleteButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.DeleteButton.UseVisualStyleBackColor = True
    '
    'NewButton
    '
    Me.NewButton.Image = CType(resources.GetObject("btnNew.Image"), System.Drawing.Image)
    Me.NewButton.Location = New System.Drawing.Point(252, 60)
    Me.NewButton.Name = "NewButton"
    Me.NewButton.Size = New System.Drawing.Size(75, 26)
    Me.NewButton.TabIndex = 5
    Me.NewButton.Text = "جديد"
    Me.NewButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.NewButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.NewButton.UseVisualStyleBackColor = True
    '
    'RecordGrid
    '
    Me.RecordGrid.AllowUserToAddRows = False
    Me.RecordGrid.AllowUserToDeleteRows = False
    Me.RecordGrid.AllowUserToResizeColumns = False
    Me.RecordGrid.AllowUserToResizeRows = False
    Me.RecordGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.RecordGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
    DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle1.BackColor = System.Drawing.Color.NavajoWhite
    DataGridViewCellStyle1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Blue
    DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.RecordGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
    Me.RecordGrid.ColumnHeadersHeight = 22
    Me.RecordGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdColumn, Me.NameColumn, Me.GenericColumn, Me.CompanyColumn})
    DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle5.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.RecordGrid.DefaultCellStyle = DataGridViewCellStyle5
    Me.RecordGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
    Me.RecordGrid.EnableHeadersVisualStyles = False
    Me.RecordGrid.GridColor = System.Drawing.Color.Maroon
    Me.RecordGrid.Location = New System.Drawing.Point(12, 95)
    Me.RecordGrid.MultiSelect = False
    Me.RecordGrid.Name = "RecordGrid"
    Me.RecordGrid.ReadOnly = True
    Me.RecordGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    Me.RecordGrid.RowHeadersVisible = False
    Me.RecordGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.RecordGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.RecordGrid.ShowCellToolTips = False
    Me.RecordGrid.Size = New System.Drawing.Size(712, 330)
    Me.RecordGrid.TabIndex = 12
    Me.HintTooltip.SetToolTip(Me.RecordGrid, "اضغط للتعديل")
    '
    'IdColumn
    '
    Me.IdColumn.DataPropertyName = "drug_name_id"
    Me.IdColumn.HeaderText = "drug_name_id"
    Me.IdColumn.Name = "IdColumn"
    Me.IdColumn.ReadOnly = True
    Me.IdColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.IdColumn.Visible = False
    '
    'NameColumn
    '
    Me.NameColumn.DataPropertyName = "drug_name"
    DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle2.Font = New System.Drawing.Font("Simplified Arabic Fixed", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.NameColumn.DefaultCellStyle = DataGridViewCellStyle2
    Me.NameColumn.HeaderText = "الدواء بالعربى"
    Me.NameColumn.Name = "NameColumn"
    Me.NameColumn.ReadOnly = True
    Me.NameColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.NameColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.NameColumn.Width = 200
    '
    'GenericColumn
    '
    Me.GenericColumn.DataPropertyName = "drug_generic_name"
    DataGridViewCellStyle3.Font = New System.Drawing.Font("Simplified Arabic Fixed", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GenericColumn.DefaultCellStyle = DataGridViewCellStyle3
    Me.GenericColumn.HeaderText = "الاسم العلمى"
    Me.GenericColumn.Name = "GenericColumn"
    Me.GenericColumn.ReadOnly = True
    Me.GenericColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.GenericColumn.Width = 300
    '
    'CompanyColumn
    '
    Me.CompanyColumn.DataPropertyName = "drug_company"
    DataGridViewCellStyle4.Font = New System.Drawing.Font("Simplified Arabic Fixed", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CompanyColumn.DefaultCellStyle = DataGridViewCellStyle4
    Me.CompanyColumn.HeaderText = "الشركة"
    Me.CompanyColumn.Name = "CompanyColumn"
    Me.CompanyColumn.ReadOnly = True
    Me.CompanyColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.CompanyColumn.Width = 180
    '
    'StatusLabel
    '
    Me.StatusLabel.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.StatusLabel.Location = New System.Drawing.Point(406, 437)
    Me.StatusLabel.Name = "StatusLabel"
    Me.StatusLabel.Size = New System.Drawing.Size(318, 13)
    Me.StatusLabel.TabIndex = 158
    Me.StatusLabel.Text = "الأدوية المسجلة"
    Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'HintTooltip
    '
    Me.HintTooltip.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
    '
    'frmDrug2
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(736, 458)
    Me.Controls.Add(Me.StatusLabel)
    Me.Controls.Add(Me.RecordGrid)
    Me.Controls.Add(Me.EditButton)
    Me.Controls.Add(Me.ExitButton)
    Me.Controls.Add(Me.DeleteButton)
    Me.Controls.Add(Me.NewButton)
    Me.Controls.Add(Me.CompanyBrowseButton)
    Me.Controls.Add(Me.FindLabel)
    Me.Controls.Add(Me.FindTextBox)
    Me.Controls.Add(Me.TradeNameTextBox)
    Me.Controls.Add(Me.GenericBrowseButton)
    Me.Controls.Add(Me.CompanyLabel)
    Me.Controls.Add(Me.CompanyCombo)
    Me.Controls.Add(Me.GenericNameLabel)
    Me.Controls.Add(Me.GenericNameCombo)
    Me.Controls.Add(Me.TradeNameLabel)
    Me.Controls.Add(Me.SaveButton)
    Me.Controls.Add(Me.AddButton)
    Me.Controls.Add(Me.CancelEditButton)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmDrug2"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "فورم الاسماء التجارية"
    CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents GenericNameCombo As System.Windows.Forms.ComboBox
  Friend WithEvents TradeNameLabel As System.Windows.Forms.Label
  Friend WithEvents GenericNameLabel As System.Windows.Forms.Label
  Friend WithEvents CompanyLabel As System.Windows.Forms.Label
  Friend WithEvents CompanyCombo As System.Windows.Forms.ComboBox
  Friend WithEvents GenericBrowseButton As System.Windows.Forms.Button
  Friend WithEvents TradeNameTextBox As System.Windows.Forms.TextBox
  Friend WithEvents FindLabel As System.Windows.Forms.Label
  Friend WithEvents FindTextBox As System.Windows.Forms.TextBox
  Friend WithEvents CompanyBrowseButton As System.Windows.Forms.Button
  Friend WithEvents AddButton As System.Windows.Forms.Button
  Friend WithEvents CancelEditButton As System.Windows.Forms.Button
  Friend WithEvents SaveButton As System.Windows.Forms.Button
  Friend WithEvents EditButton As System.Windows.Forms.Button
  Friend WithEvents ExitButton As System.Windows.Forms.Button
  Friend WithEvents DeleteButton As System.Windows.Forms.Button
  Friend WithEvents NewButton As System.Windows.Forms.Button
  Friend WithEvents RecordGrid As System.Windows.Forms.DataGridView
  Friend WithEvents StatusLabel As System.Windows.Forms.Label
  Friend WithEvents IdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents GenericColumn As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents CompanyColumn As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents HintTooltip As System.Windows.Forms.ToolTip
End Class
