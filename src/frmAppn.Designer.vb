<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAppn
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAppn))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.SexCombo = New System.Windows.Forms.ComboBox
        Me.NameTextBox = New System.Windows.Forms.TextBox
        Me.VisitTypeCombo = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.AgeCombo = New System.Windows.Forms.ComboBox
        Me.MobileTextBox = New System.Windows.Forms.TextBox
        Me.AgeTextBox = New System.Windows.Forms.TextBox
        Me.AddressTextBox = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.MailTextBox = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.OccupationCombo = New System.Windows.Forms.ComboBox
        Me.SexLabel = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.PidCombo = New System.Windows.Forms.ComboBox
        Me.PidLabel = New System.Windows.Forms.Label
        Me.CoTextBox = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.FindButton = New System.Windows.Forms.Button
        Me.RecordGrid = New System.Windows.Forms.DataGridView
        Me.IdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VisitDateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SexColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VisitTypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PidColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MobileColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AgeValueColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AgeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AgeUnitColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MailColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AddressColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OccupationColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EntryDatePicker = New System.Windows.Forms.DateTimePicker
        Me.RecordCountLabel = New System.Windows.Forms.Label
        Me.VisitDatePicker = New System.Windows.Forms.DateTimePicker
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.AddButton = New System.Windows.Forms.Button
        Me.CancelEditButton = New System.Windows.Forms.Button
        Me.SaveButton = New System.Windows.Forms.Button
        Me.EditButton = New System.Windows.Forms.Button
        Me.ExitButton = New System.Windows.Forms.Button
        Me.DeleteButton = New System.Windows.Forms.Button
        Me.NewButton = New System.Windows.Forms.Button
        Me.InfoToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.EntryOption = New System.Windows.Forms.RadioButton
        Me.VisitOption = New System.Windows.Forms.RadioButton
        Me.DateFindButton = New System.Windows.Forms.Button
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SexCombo
        '
        Me.SexCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SexCombo.DropDownWidth = 75
        Me.SexCombo.Enabled = False
        Me.SexCombo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SexCombo.FormattingEnabled = True
        Me.SexCombo.Items.AddRange(New Object() {"Male", "Female", "Common"})
        Me.SexCombo.Location = New System.Drawing.Point(65, 96)
        Me.SexCombo.Name = "cmbSex"
        Me.SexCombo.Size = New System.Drawing.Size(68, 24)
        Me.SexCombo.TabIndex = 5
        '
        'NameTextBox
        '
        Me.NameTextBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameTextBox.Location = New System.Drawing.Point(65, 41)
        Me.NameTextBox.MaxLength = 70
        Me.NameTextBox.Name = "txtNam"
        Me.NameTextBox.ReadOnly = True
        Me.NameTextBox.Size = New System.Drawing.Size(342, 22)
        Me.NameTextBox.TabIndex = 3
        '
        'VisitTypeCombo
        '
        Me.VisitTypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VisitTypeCombo.Enabled = False
        Me.VisitTypeCombo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VisitTypeCombo.FormattingEnabled = True
        Me.VisitTypeCombo.Items.AddRange(New Object() {"Entry", "In Camp", "Follow Up"})
        Me.VisitTypeCombo.Location = New System.Drawing.Point(66, 12)
        Me.VisitTypeCombo.Name = "cmbvTyp"
        Me.VisitTypeCombo.Size = New System.Drawing.Size(192, 24)
        Me.VisitTypeCombo.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 159)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 90
        Me.Label3.Text = "Address"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(491, 73)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 13)
        Me.Label13.TabIndex = 94
        Me.Label13.Text = "Occupation"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(19, 130)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 13)
        Me.Label14.TabIndex = 95
        Me.Label14.Text = "Mobile"
        '
        'AgeCombo
        '
        Me.AgeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AgeCombo.DropDownWidth = 70
        Me.AgeCombo.Enabled = False
        Me.AgeCombo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AgeCombo.FormattingEnabled = True
        Me.AgeCombo.Items.AddRange(New Object() {"Years", "Months", "Days"})
        Me.AgeCombo.Location = New System.Drawing.Point(228, 96)
        Me.AgeCombo.Name = "cmbAge"
        Me.AgeCombo.Size = New System.Drawing.Size(51, 24)
        Me.AgeCombo.TabIndex = 7
        '
        'MobileTextBox
        '
        Me.MobileTextBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MobileTextBox.Location = New System.Drawing.Point(65, 126)
        Me.MobileTextBox.MaxLength = 11
        Me.MobileTextBox.Name = "txtMob"
        Me.MobileTextBox.ReadOnly = True
        Me.MobileTextBox.Size = New System.Drawing.Size(214, 22)
        Me.MobileTextBox.TabIndex = 8
        '
        'AgeTextBox
        '
        Me.AgeTextBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AgeTextBox.Location = New System.Drawing.Point(185, 97)
        Me.AgeTextBox.MaxLength = 3
        Me.AgeTextBox.Name = "txtAge"
        Me.AgeTextBox.ReadOnly = True
        Me.AgeTextBox.Size = New System.Drawing.Size(41, 22)
        Me.AgeTextBox.TabIndex = 6
        Me.AgeTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AddressTextBox
        '
        Me.AddressTextBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.AddressTextBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddressTextBox.Location = New System.Drawing.Point(65, 154)
        Me.AddressTextBox.MaxLength = 70
        Me.AddressTextBox.Name = "txtAddress"
        Me.AddressTextBox.ReadOnly = True
        Me.AddressTextBox.Size = New System.Drawing.Size(342, 22)
        Me.AddressTextBox.TabIndex = 9
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(154, 101)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(29, 13)
        Me.Label29.TabIndex = 100
        Me.Label29.Text = "Age"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(525, 45)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(38, 13)
        Me.Label21.TabIndex = 96
        Me.Label21.Text = "E-mail"
        '
        'MailTextBox
        '
        Me.MailTextBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MailTextBox.Location = New System.Drawing.Point(565, 40)
        Me.MailTextBox.MaxLength = 40
        Me.MailTextBox.Name = "txtMail"
        Me.MailTextBox.ReadOnly = True
        Me.MailTextBox.Size = New System.Drawing.Size(222, 22)
        Me.MailTextBox.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(23, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 99
        Me.Label1.Text = "Name"
        '
        'OccupationCombo
        '
        Me.OccupationCombo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.OccupationCombo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.OccupationCombo.Enabled = False
        Me.OccupationCombo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OccupationCombo.FormattingEnabled = True
        Me.OccupationCombo.Items.AddRange(New Object() {"No Occupation", "Not Specified", "Answered N/A", "Assembly Line worker", "Bulldozer Operator", "Butcher", "Car Mechanic", "Car Washer", "Cleaner", "Cook", "Dish Washer", "Doctor", "Domestic Help", "Driver", "Farmer", "Guard", "Housewife", "Information Technology (IT)", "Jeweler", "Laboratoty Technician", "Laborer", "Licensed Practical Nurse", "Masseur", "N/A", "Nurse", "Nurse Aid", "Office Boy", "Plumber", "Researcher", "Shopkeeper", "Tailor", "Vendor"})
        Me.OccupationCombo.Location = New System.Drawing.Point(565, 68)
        Me.OccupationCombo.Name = "cmbOccu"
        Me.OccupationCombo.Size = New System.Drawing.Size(222, 24)
        Me.OccupationCombo.TabIndex = 11
        '
        'SexLabel
        '
        Me.SexLabel.AutoSize = True
        Me.SexLabel.BackColor = System.Drawing.Color.Transparent
        Me.SexLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SexLabel.ForeColor = System.Drawing.Color.Black
        Me.SexLabel.Location = New System.Drawing.Point(34, 101)
        Me.SexLabel.Name = "lblSex"
        Me.SexLabel.Size = New System.Drawing.Size(28, 13)
        Me.SexLabel.TabIndex = 98
        Me.SexLabel.Text = "Sex"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(500, 101)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 13)
        Me.Label12.TabIndex = 97
        Me.Label12.Text = "DOB"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(1, 17)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(63, 13)
        Me.Label20.TabIndex = 101
        Me.Label20.Text = "Entry Type"
        '
        'PidCombo
        '
        Me.PidCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PidCombo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PidCombo.FormattingEnabled = True
        Me.PidCombo.Location = New System.Drawing.Point(326, 11)
        Me.PidCombo.Name = "cmbPID"
        Me.PidCombo.Size = New System.Drawing.Size(123, 24)
        Me.PidCombo.TabIndex = 1
        Me.PidCombo.Visible = False
        '
        'PidLabel
        '
        Me.PidLabel.AutoSize = True
        Me.PidLabel.BackColor = System.Drawing.Color.Transparent
        Me.PidLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PidLabel.ForeColor = System.Drawing.Color.Black
        Me.PidLabel.Location = New System.Drawing.Point(261, 16)
        Me.PidLabel.Name = "lblpID"
        Me.PidLabel.Size = New System.Drawing.Size(64, 13)
        Me.PidLabel.TabIndex = 103
        Me.PidLabel.Text = "Patient ID"
        '
        'CoTextBox
        '
        Me.CoTextBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoTextBox.Location = New System.Drawing.Point(65, 68)
        Me.CoTextBox.MaxLength = 70
        Me.CoTextBox.Name = "txtCO"
        Me.CoTextBox.ReadOnly = True
        Me.CoTextBox.Size = New System.Drawing.Size(342, 22)
        Me.CoTextBox.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 108
        Me.Label4.Text = "Camp No"
        '
        'FindButton
        '
        Me.FindButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FindButton.Image = CType(resources.GetObject("btnFind.Image"), System.Drawing.Image)
        Me.FindButton.Location = New System.Drawing.Point(450, 10)
        Me.FindButton.Name = "btnFind"
        Me.FindButton.Size = New System.Drawing.Size(62, 25)
        Me.FindButton.TabIndex = 2
        Me.FindButton.Text = "Find"
        Me.FindButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.FindButton.UseVisualStyleBackColor = True
        Me.FindButton.Visible = False
        '
        'RecordGrid
        '
        Me.RecordGrid.AllowUserToAddRows = False
        Me.RecordGrid.AllowUserToDeleteRows = False
        Me.RecordGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.AntiqueWhite
        Me.RecordGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.RecordGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RecordGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.RecordGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RecordGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.RecordGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.RecordGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdColumn, Me.NameColumn, Me.DateColumn, Me.VisitDateColumn, Me.SexColumn, Me.VisitTypeColumn, Me.PidColumn, Me.MobileColumn, Me.AgeValueColumn, Me.AgeColumn, Me.AgeUnitColumn, Me.MailColumn, Me.AddressColumn, Me.CoColumn, Me.OccupationColumn})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RecordGrid.DefaultCellStyle = DataGridViewCellStyle3
        Me.RecordGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.RecordGrid.EnableHeadersVisualStyles = False
        Me.RecordGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RecordGrid.Location = New System.Drawing.Point(-1, 216)
        Me.RecordGrid.MultiSelect = False
        Me.RecordGrid.Name = "DGV"
        Me.RecordGrid.RowHeadersVisible = False
        Me.RecordGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.RecordGrid.ShowCellToolTips = False
        Me.RecordGrid.Size = New System.Drawing.Size(793, 268)
        Me.RecordGrid.StandardTab = True
        Me.RecordGrid.TabIndex = 23
        Me.InfoToolTip.SetToolTip(Me.RecordGrid, "Records list")
        '
        'IdColumn
        '
        Me.IdColumn.DataPropertyName = "ID"
        Me.IdColumn.Frozen = True
        Me.IdColumn.HeaderText = "ID"
        Me.IdColumn.Name = "clmnID"
        Me.IdColumn.Visible = False
        Me.IdColumn.Width = 44
        '
        'NameColumn
        '
        Me.NameColumn.DataPropertyName = "Name"
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.NameColumn.Frozen = True
        Me.NameColumn.HeaderText = "Name"
        Me.NameColumn.Name = "clmnNam"
        Me.NameColumn.Width = 63
        '
        'DateColumn
        '
        Me.DateColumn.DataPropertyName = "DateLog"
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.Format = "dd/MM/yyyy"
        Me.DateColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.DateColumn.Frozen = True
        Me.DateColumn.HeaderText = "ID Date"
        Me.DateColumn.Name = "clmnDt"
        Me.DateColumn.Width = 58
        '
        'VisitDateColumn
        '
        Me.VisitDateColumn.DataPropertyName = "DOB"
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.Format = "dd/MM/yyyy"
        Me.VisitDateColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.VisitDateColumn.Frozen = True
        Me.VisitDateColumn.HeaderText = "DOB"
        Me.VisitDateColumn.Name = "clmnvDt"
        Me.VisitDateColumn.Width = 86
        '
        'SexColumn
        '
        Me.SexColumn.DataPropertyName = "Sex"
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SexColumn.DefaultCellStyle = DataGridViewCellStyle7
        Me.SexColumn.HeaderText = "Sex"
        Me.SexColumn.Name = "clmnSex"
        Me.SexColumn.Width = 52
        '
        'VisitTypeColumn
        '
        Me.VisitTypeColumn.DataPropertyName = "EntryType"
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VisitTypeColumn.DefaultCellStyle = DataGridViewCellStyle8
        Me.VisitTypeColumn.HeaderText = "Entry Type"
        Me.VisitTypeColumn.Name = "clmnvTyp"
        Me.VisitTypeColumn.Width = 59
        '
        'PidColumn
        '
        Me.PidColumn.DataPropertyName = "PatientID"
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PidColumn.DefaultCellStyle = DataGridViewCellStyle9
        Me.PidColumn.HeaderText = "Patient ID"
        Me.PidColumn.Name = "clmnpID"
        Me.PidColumn.Width = 51
        '
        'MobileColumn
        '
        Me.MobileColumn.DataPropertyName = "Mobile"
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MobileColumn.DefaultCellStyle = DataGridViewCellStyle10
        Me.MobileColumn.HeaderText = "Mobile"
        Me.MobileColumn.Name = "clmnMob"
        Me.MobileColumn.Width = 67
        '
        'AgeValueColumn
        '
        Me.AgeValueColumn.DataPropertyName = "Index"
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AgeValueColumn.DefaultCellStyle = DataGridViewCellStyle11
        Me.AgeValueColumn.HeaderText = "Age"
        Me.AgeValueColumn.Name = "clmnAg1"
        Me.AgeValueColumn.Width = 53
        '
        'AgeColumn
        '
        Me.AgeColumn.DataPropertyName = "Age"
        Me.AgeColumn.HeaderText = "Age"
        Me.AgeColumn.Name = "clmnAge"
        Me.AgeColumn.Visible = False
        Me.AgeColumn.Width = 60
        '
        'AgeUnitColumn
        '
        Me.AgeUnitColumn.DataPropertyName = "AgeUnit"
        Me.AgeUnitColumn.HeaderText = "AgeUnit"
        Me.AgeUnitColumn.Name = "clmnAgeU"
        Me.AgeUnitColumn.Visible = False
        Me.AgeUnitColumn.Width = 62
        '
        'MailColumn
        '
        Me.MailColumn.DataPropertyName = "Email"
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MailColumn.DefaultCellStyle = DataGridViewCellStyle12
        Me.MailColumn.HeaderText = "Email"
        Me.MailColumn.Name = "clmnMail"
        Me.MailColumn.Width = 54
        '
        'AddressColumn
        '
        Me.AddressColumn.DataPropertyName = "Address"
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddressColumn.DefaultCellStyle = DataGridViewCellStyle13
        Me.AddressColumn.HeaderText = "Address"
        Me.AddressColumn.Name = "clmnAddr"
        Me.AddressColumn.Width = 76
        '
        'CoColumn
        '
        Me.CoColumn.DataPropertyName = "CampOffice"
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoColumn.DefaultCellStyle = DataGridViewCellStyle14
        Me.CoColumn.HeaderText = "CampOffice"
        Me.CoColumn.Name = "clmnCO"
        Me.CoColumn.Width = 48
        '
        'OccupationColumn
        '
        Me.OccupationColumn.DataPropertyName = "Occupation"
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OccupationColumn.DefaultCellStyle = DataGridViewCellStyle15
        Me.OccupationColumn.HeaderText = "Occupation"
        Me.OccupationColumn.Name = "clmnOccu"
        Me.OccupationColumn.Width = 96
        '
        'EntryDatePicker
        '
        Me.EntryDatePicker.CustomFormat = "dd/MM/yyyy"
        Me.EntryDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.EntryDatePicker.Location = New System.Drawing.Point(145, 191)
        Me.EntryDatePicker.Name = "dtpEnDt"
        Me.EntryDatePicker.Size = New System.Drawing.Size(96, 20)
        Me.EntryDatePicker.TabIndex = 21
        '
        'RecordCountLabel
        '
        Me.RecordCountLabel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.RecordCountLabel.BackColor = System.Drawing.SystemColors.ControlText
        Me.RecordCountLabel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecordCountLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RecordCountLabel.Location = New System.Drawing.Point(296, 191)
        Me.RecordCountLabel.Name = "lblRec"
        Me.RecordCountLabel.Size = New System.Drawing.Size(424, 20)
        Me.RecordCountLabel.TabIndex = 112
        Me.RecordCountLabel.Text = "0 record(s)."
        Me.RecordCountLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'VisitDatePicker
        '
        Me.VisitDatePicker.CustomFormat = "dd/MM/yyyy"
        Me.VisitDatePicker.Enabled = False
        Me.VisitDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.VisitDatePicker.Location = New System.Drawing.Point(565, 97)
        Me.VisitDatePicker.Name = "dtpVDt"
        Me.VisitDatePicker.Size = New System.Drawing.Size(132, 20)
        Me.VisitDatePicker.TabIndex = 12
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(0, 178)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(798, 9)
        Me.GroupBox1.TabIndex = 114
        Me.GroupBox1.TabStop = False
        '
        'AddButton
        '
        Me.AddButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddButton.ForeColor = System.Drawing.Color.Navy
        Me.AddButton.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.AddButton.Location = New System.Drawing.Point(463, 144)
        Me.AddButton.Name = "btnAdd"
        Me.AddButton.Size = New System.Drawing.Size(78, 28)
        Me.AddButton.TabIndex = 13
        Me.AddButton.Text = "Add"
        Me.AddButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AddButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AddButton.UseVisualStyleBackColor = True
        Me.AddButton.Visible = False
        '
        'CancelEditButton
        '
        Me.CancelEditButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelEditButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CancelEditButton.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.CancelEditButton.Location = New System.Drawing.Point(619, 144)
        Me.CancelEditButton.Name = "btnCancel"
        Me.CancelEditButton.Size = New System.Drawing.Size(78, 28)
        Me.CancelEditButton.TabIndex = 15
        Me.CancelEditButton.Text = "Cancel"
        Me.CancelEditButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CancelEditButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CancelEditButton.UseVisualStyleBackColor = True
        Me.CancelEditButton.Visible = False
        '
        'SaveButton
        '
        Me.SaveButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SaveButton.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.SaveButton.Location = New System.Drawing.Point(541, 144)
        Me.SaveButton.Name = "btnSave"
        Me.SaveButton.Size = New System.Drawing.Size(78, 28)
        Me.SaveButton.TabIndex = 14
        Me.SaveButton.Text = "Save"
        Me.SaveButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SaveButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SaveButton.UseVisualStyleBackColor = True
        Me.SaveButton.Visible = False
        '
        'EditButton
        '
        Me.EditButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EditButton.Image = CType(resources.GetObject("btnEdit.Image"), System.Drawing.Image)
        Me.EditButton.Location = New System.Drawing.Point(541, 144)
        Me.EditButton.Name = "btnEdit"
        Me.EditButton.Size = New System.Drawing.Size(78, 28)
        Me.EditButton.TabIndex = 17
        Me.EditButton.Text = "Edit"
        Me.EditButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EditButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.EditButton.UseVisualStyleBackColor = True
        '
        'ExitButton
        '
        Me.ExitButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ExitButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.ExitButton.Location = New System.Drawing.Point(717, 189)
        Me.ExitButton.Name = "btnExit"
        Me.ExitButton.Size = New System.Drawing.Size(75, 24)
        Me.ExitButton.TabIndex = 24
        Me.ExitButton.Text = "Exit"
        Me.ExitButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ExitButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'DeleteButton
        '
        Me.DeleteButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DeleteButton.Image = CType(resources.GetObject("btnDel.Image"), System.Drawing.Image)
        Me.DeleteButton.Location = New System.Drawing.Point(619, 144)
        Me.DeleteButton.Name = "btnDel"
        Me.DeleteButton.Size = New System.Drawing.Size(78, 28)
        Me.DeleteButton.TabIndex = 18
        Me.DeleteButton.Text = "Delete"
        Me.DeleteButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.DeleteButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.DeleteButton.UseVisualStyleBackColor = True
        '
        'NewButton
        '
        Me.NewButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewButton.ForeColor = System.Drawing.Color.Navy
        Me.NewButton.Image = CType(resources.GetObject("btnNew.Image"), System.Drawing.Image)
        Me.NewButton.Location = New System.Drawing.Point(463, 144)
        Me.NewButton.Name = "btnNew"
        Me.NewButton.Size = New System.Drawing.Size(78, 28)
        Me.NewButton.TabIndex = 16
        Me.NewButton.Text = "New"
        Me.NewButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.NewButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.NewButton.UseVisualStyleBackColor = True
        '
        'EntryOption
        '
        Me.EntryOption.AutoSize = True
        Me.EntryOption.Checked = True
        Me.EntryOption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EntryOption.Location = New System.Drawing.Point(3, 193)
        Me.EntryOption.Name = "optEntry"
        Me.EntryOption.Size = New System.Drawing.Size(54, 17)
        Me.EntryOption.TabIndex = 19
        Me.EntryOption.TabStop = True
        Me.EntryOption.Text = "Entry"
        Me.EntryOption.UseVisualStyleBackColor = True
        '
        'VisitOption
        '
        Me.VisitOption.AutoSize = True
        Me.VisitOption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VisitOption.Location = New System.Drawing.Point(56, 193)
        Me.VisitOption.Name = "optVisit"
        Me.VisitOption.Size = New System.Drawing.Size(92, 17)
        Me.VisitOption.TabIndex = 20
        Me.VisitOption.Text = "Check-in Date"
        Me.VisitOption.UseVisualStyleBackColor = True
        '
        'DateFindButton
        '
        Me.DateFindButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateFindButton.Image = CType(resources.GetObject("btnDFind.Image"), System.Drawing.Image)
        Me.DateFindButton.Location = New System.Drawing.Point(242, 189)
        Me.DateFindButton.Name = "btnDFind"
        Me.DateFindButton.Size = New System.Drawing.Size(59, 24)
        Me.DateFindButton.TabIndex = 22
        Me.DateFindButton.Text = "Find"
        Me.DateFindButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.DateFindButton.UseVisualStyleBackColor = True
        '
        'frmAppn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 485)
        Me.Controls.Add(Me.DateFindButton)
        Me.Controls.Add(Me.EntryDatePicker)
        Me.Controls.Add(Me.VisitOption)
        Me.Controls.Add(Me.EntryOption)
        Me.Controls.Add(Me.AddButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.EditButton)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.NewButton)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.VisitDatePicker)
        Me.Controls.Add(Me.RecordGrid)
        Me.Controls.Add(Me.FindButton)
        Me.Controls.Add(Me.CoTextBox)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PidCombo)
        Me.Controls.Add(Me.PidLabel)
        Me.Controls.Add(Me.SexCombo)
        Me.Controls.Add(Me.NameTextBox)
        Me.Controls.Add(Me.VisitTypeCombo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.AgeCombo)
        Me.Controls.Add(Me.MobileTextBox)
        Me.Controls.Add(Me.AgeTextBox)
        Me.Controls.Add(Me.AddressTextBox)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.MailTextBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.OccupationCombo)
        Me.Controls.Add(Me.SexLabel)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.RecordCountLabel)
        Me.Controls.Add(Me.CancelEditButton)
        Me.Controls.Add(Me.DeleteButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmAppn"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Camp Register Entry Window"
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SexCombo As System.Windows.Forms.ComboBox
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VisitTypeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents AgeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents MobileTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AgeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents MailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OccupationCombo As System.Windows.Forms.ComboBox
    Friend WithEvents SexLabel As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents PidCombo As System.Windows.Forms.ComboBox
    Friend WithEvents PidLabel As System.Windows.Forms.Label
    Friend WithEvents CoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents FindButton As System.Windows.Forms.Button
    Friend WithEvents RecordGrid As System.Windows.Forms.DataGridView
    Friend WithEvents EntryDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents RecordCountLabel As System.Windows.Forms.Label
    Friend WithEvents VisitDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents CancelEditButton As System.Windows.Forms.Button
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents EditButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents NewButton As System.Windows.Forms.Button
    Friend WithEvents InfoToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents EntryOption As System.Windows.Forms.RadioButton
    Friend WithEvents VisitOption As System.Windows.Forms.RadioButton
    Friend WithEvents DateFindButton As System.Windows.Forms.Button
    Friend WithEvents IdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VisitDateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SexColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VisitTypeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PidColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MobileColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgeValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AgeUnitColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MailColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AddressColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OccupationColumn As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
