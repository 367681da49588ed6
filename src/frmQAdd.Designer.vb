<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQAdd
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
        Me.NameTextBox = New System.Windows.Forms.TextBox()
        Me.GenreComboBox = New System.Windows.Forms.ComboBox()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.GenreLabel = New System.Windows.Forms.Label()
        Me.Theme1ComboBox = New System.Windows.Forms.ComboBox()
        Me.Theme1Label = New System.Windows.Forms.Label()
        Me.cmbCNam = New System.Windows.Forms.ComboBox()
        Me.CNamLabel = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.DetailsGroupBox = New System.Windows.Forms.GroupBox()
        Me.Field5Panel = New System.Windows.Forms.Panel()
        Me.Field5LinkLabel = New System.Windows.Forms.LinkLabel()
        Me.Field5Label = New System.Windows.Forms.Label()
        Me.Field5TitleLabel = New System.Windows.Forms.Label()
        Me.Detail5TextBox = New System.Windows.Forms.TextBox()
        Me.Field5ComboBox = New System.Windows.Forms.ComboBox()
        Me.Field4Panel = New System.Windows.Forms.Panel()
        Me.Field4LinkLabel = New System.Windows.Forms.LinkLabel()
        Me.Field4Label = New System.Windows.Forms.Label()
        Me.Field4TitleLabel = New System.Windows.Forms.Label()
        Me.Detail4TextBox = New System.Windows.Forms.TextBox()
        Me.Field4ComboBox = New System.Windows.Forms.ComboBox()
        Me.Field3Panel = New System.Windows.Forms.Panel()
        Me.Field3LinkLabel = New System.Windows.Forms.LinkLabel()
        Me.Field3Label = New System.Windows.Forms.Label()
        Me.Field3TitleLabel = New System.Windows.Forms.Label()
        Me.Detail3TextBox = New System.Windows.Forms.TextBox()
        Me.Field3ComboBox = New System.Windows.Forms.ComboBox()
        Me.Field2Panel = New System.Windows.Forms.Panel()
        Me.Field2LinkLabel = New System.Windows.Forms.LinkLabel()
        Me.Field2Label = New System.Windows.Forms.Label()
        Me.Field2TitleLabel = New System.Windows.Forms.Label()
        Me.Detail2TextBox = New System.Windows.Forms.TextBox()
        Me.Field2ComboBox = New System.Windows.Forms.ComboBox()
        Me.Field1Panel = New System.Windows.Forms.Panel()
        Me.Field1Label = New System.Windows.Forms.Label()
        Me.Field1TitleLabel = New System.Windows.Forms.Label()
        Me.Detail1TextBox = New System.Windows.Forms.TextBox()
        Me.Field1ComboBox = New System.Windows.Forms.ComboBox()
        Me.FieldLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.ThemeGroupBox = New System.Windows.Forms.GroupBox()
        Me.ThemeLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.Theme1Panel = New System.Windows.Forms.Panel()
        Me.Theme2Panel = New System.Windows.Forms.Panel()
        Me.Theme2LinkLabel = New System.Windows.Forms.LinkLabel()
        Me.Theme2ComboBox = New System.Windows.Forms.ComboBox()
        Me.Theme2Label = New System.Windows.Forms.Label()
        Me.SearchLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.CategoriesLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.AddButton = New System.Windows.Forms.Button()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.DetailsGroupBox.SuspendLayout()
        Me.Field5Panel.SuspendLayout()
        Me.Field4Panel.SuspendLayout()
        Me.Field3Panel.SuspendLayout()
        Me.Field2Panel.SuspendLayout()
        Me.Field1Panel.SuspendLayout()
        Me.ThemeGroupBox.SuspendLayout()
        Me.Theme1Panel.SuspendLayout()
        Me.Theme2Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'NameTextBox
        '
        Me.NameTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameTextBox.Location = New System.Drawing.Point(19, 32)
        Me.NameTextBox.MaxLength = 50
        Me.NameTextBox.Name = "NameTextBox"
        Me.NameTextBox.Size = New System.Drawing.Size(272, 22)
        Me.NameTextBox.TabIndex = 0
        '
        'GenreComboBox
        '
        Me.GenreComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.GenreComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.GenreComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GenreComboBox.FormattingEnabled = True
        Me.GenreComboBox.Items.AddRange(New Object() {"Essay", "Short Answer", "True or False"})
        Me.GenreComboBox.Location = New System.Drawing.Point(19, 75)
        Me.GenreComboBox.MaxLength = 100
        Me.GenreComboBox.Name = "GenreComboBox"
        Me.GenreComboBox.Size = New System.Drawing.Size(272, 24)
        Me.GenreComboBox.TabIndex = 1
        '
        'NameLabel
        '
        Me.NameLabel.AutoSize = True
        Me.NameLabel.BackColor = System.Drawing.Color.Transparent
        Me.NameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameLabel.Location = New System.Drawing.Point(19, 17)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(84, 13)
        Me.NameLabel.TabIndex = 114
        Me.NameLabel.Text = "Question Type"
        '
        'GenreLabel
        '
        Me.GenreLabel.AutoSize = True
        Me.GenreLabel.BackColor = System.Drawing.Color.Transparent
        Me.GenreLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GenreLabel.Location = New System.Drawing.Point(19, 60)
        Me.GenreLabel.Name = "GenreLabel"
        Me.GenreLabel.Size = New System.Drawing.Size(95, 13)
        Me.GenreLabel.TabIndex = 115
        Me.GenreLabel.Text = "Question Group"
        '
        'Theme1ComboBox
        '
        Me.Theme1ComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.Theme1ComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Theme1ComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Theme1ComboBox.FormattingEnabled = True
        Me.Theme1ComboBox.Items.AddRange(New Object() {"Essay", "Short Answer", "True or False"})
        Me.Theme1ComboBox.Location = New System.Drawing.Point(5, 37)
        Me.Theme1ComboBox.MaxLength = 50
        Me.Theme1ComboBox.Name = "Theme1ComboBox"
        Me.Theme1ComboBox.Size = New System.Drawing.Size(267, 24)
        Me.Theme1ComboBox.TabIndex = 0
        '
        'Theme1Label
        '
        Me.Theme1Label.AutoSize = True
        Me.Theme1Label.BackColor = System.Drawing.Color.Transparent
        Me.Theme1Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Theme1Label.Location = New System.Drawing.Point(6, 22)
        Me.Theme1Label.Name = "Theme1Label"
        Me.Theme1Label.Size = New System.Drawing.Size(113, 13)
        Me.Theme1Label.TabIndex = 117
        Me.Theme1Label.Text = "Question Category :"
        '
        'cmbCNam
        '
        Me.cmbCNam.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbCNam.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCNam.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCNam.FormattingEnabled = True
        Me.cmbCNam.Items.AddRange(New Object() {"Essay", "Short Answer", "True or False"})
        Me.cmbCNam.Location = New System.Drawing.Point(19, 121)
        Me.cmbCNam.MaxLength = 50
        Me.cmbCNam.Name = "cmbCNam"
        Me.cmbCNam.Size = New System.Drawing.Size(272, 24)
        Me.cmbCNam.TabIndex = 2
        '
        'CNamLabel
        '
        Me.CNamLabel.AutoSize = True
        Me.CNamLabel.BackColor = System.Drawing.Color.Transparent
        Me.CNamLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CNamLabel.Location = New System.Drawing.Point(19, 106)
        Me.CNamLabel.Name = "CNamLabel"
        Me.CNamLabel.Size = New System.Drawing.Size(94, 13)
        Me.CNamLabel.TabIndex = 121
        Me.CNamLabel.Text = "Question Name"
        '
        'StatusLabel
        '
        Me.StatusLabel.BackColor = System.Drawing.Color.Transparent
        Me.StatusLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StatusLabel.Location = New System.Drawing.Point(0, 429)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(363, 38)
        Me.StatusLabel.TabIndex = 122
        Me.StatusLabel.Text = "« Click Here for Main Menu"
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DetailsGroupBox
        '
        Me.DetailsGroupBox.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.DetailsGroupBox.Controls.Add(Me.Field5Panel)
        Me.DetailsGroupBox.Controls.Add(Me.Field4Panel)
        Me.DetailsGroupBox.Controls.Add(Me.Field3Panel)
        Me.DetailsGroupBox.Controls.Add(Me.Field2Panel)
        Me.DetailsGroupBox.Controls.Add(Me.Field1Panel)
        Me.DetailsGroupBox.Controls.Add(Me.FieldLinkLabel)
        Me.DetailsGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailsGroupBox.ForeColor = System.Drawing.Color.Black
        Me.DetailsGroupBox.Location = New System.Drawing.Point(308, 16)
        Me.DetailsGroupBox.Name = "DetailsGroupBox"
        Me.DetailsGroupBox.Size = New System.Drawing.Size(189, 350)
        Me.DetailsGroupBox.TabIndex = 4
        Me.DetailsGroupBox.TabStop = False
        Me.DetailsGroupBox.Text = "Fill In This Part"
        '
        'Field5Panel
        '
        Me.Field5Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Field5Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Field5Panel.Controls.Add(Me.Field5LinkLabel)
        Me.Field5Panel.Controls.Add(Me.Field5Label)
        Me.Field5Panel.Controls.Add(Me.Field5TitleLabel)
        Me.Field5Panel.Controls.Add(Me.Detail5TextBox)
        Me.Field5Panel.Controls.Add(Me.Field5ComboBox)
        Me.Field5Panel.Location = New System.Drawing.Point(3, 283)
        Me.Field5Panel.Name = "Field5Panel"
        Me.Field5Panel.Size = New System.Drawing.Size(183, 64)
        Me.Field5Panel.TabIndex = 4
        Me.Field5Panel.Visible = False
        '
        'Field5LinkLabel
        '
        Me.Field5LinkLabel.AutoSize = True
        Me.Field5LinkLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field5LinkLabel.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Field5LinkLabel.Location = New System.Drawing.Point(164, -3)
        Me.Field5LinkLabel.Name = "Field5LinkLabel"
        Me.Field5LinkLabel.Size = New System.Drawing.Size(21, 21)
        Me.Field5LinkLabel.TabIndex = 2
        Me.Field5LinkLabel.TabStop = True
        Me.Field5LinkLabel.Text = "X"
        '
        'Field5Label
        '
        Me.Field5Label.AutoSize = True
        Me.Field5Label.BackColor = System.Drawing.Color.Transparent
        Me.Field5Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field5Label.Location = New System.Drawing.Point(3, 41)
        Me.Field5Label.Name = "Field5Label"
        Me.Field5Label.Size = New System.Drawing.Size(44, 13)
        Me.Field5Label.TabIndex = 118
        Me.Field5Label.Text = "Format"
        '
        'Field5TitleLabel
        '
        Me.Field5TitleLabel.AutoSize = True
        Me.Field5TitleLabel.BackColor = System.Drawing.Color.Transparent
        Me.Field5TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field5TitleLabel.Location = New System.Drawing.Point(5, 10)
        Me.Field5TitleLabel.Name = "Field5TitleLabel"
        Me.Field5TitleLabel.Size = New System.Drawing.Size(42, 13)
        Me.Field5TitleLabel.TabIndex = 119
        Me.Field5TitleLabel.Text = "Name"
        '
        'Detail5TextBox
        '
        Me.Detail5TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Detail5TextBox.Location = New System.Drawing.Point(47, 37)
        Me.Detail5TextBox.MaxLength = 50
        Me.Detail5TextBox.Name = "Detail5TextBox"
        Me.Detail5TextBox.Size = New System.Drawing.Size(111, 22)
        Me.Detail5TextBox.TabIndex = 1
        '
        'Field5ComboBox
        '
        Me.Field5ComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.Field5ComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Field5ComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field5ComboBox.FormattingEnabled = True
        Me.Field5ComboBox.Items.AddRange(New Object() {"Essay", "Short Answer", "True or False"})
        Me.Field5ComboBox.Location = New System.Drawing.Point(47, 5)
        Me.Field5ComboBox.Name = "Field5ComboBox"
        Me.Field5ComboBox.Size = New System.Drawing.Size(111, 24)
        Me.Field5ComboBox.TabIndex = 0
        '
        'Field4Panel
        '
        Me.Field4Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Field4Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Field4Panel.Controls.Add(Me.Field4LinkLabel)
        Me.Field4Panel.Controls.Add(Me.Field4Label)
        Me.Field4Panel.Controls.Add(Me.Field4TitleLabel)
        Me.Field4Panel.Controls.Add(Me.Detail4TextBox)
        Me.Field4Panel.Controls.Add(Me.Field4ComboBox)
        Me.Field4Panel.Location = New System.Drawing.Point(3, 216)
        Me.Field4Panel.Name = "Field4Panel"
        Me.Field4Panel.Size = New System.Drawing.Size(183, 64)
        Me.Field4Panel.TabIndex = 3
        Me.Field4Panel.Visible = False
        '
        'Field4LinkLabel
        '
        Me.Field4LinkLabel.AutoSize = True
        Me.Field4LinkLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field4LinkLabel.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Field4LinkLabel.Location = New System.Drawing.Point(163, -4)
        Me.Field4LinkLabel.Name = "Field4LinkLabel"
        Me.Field4LinkLabel.Size = New System.Drawing.Size(21, 21)
        Me.Field4LinkLabel.TabIndex = 2
        Me.Field4LinkLabel.TabStop = True
        Me.Field4LinkLabel.Text = "X"
        '
        'Field4Label
        '
        Me.Field4Label.AutoSize = True
        Me.Field4Label.BackColor = System.Drawing.Color.Transparent
        Me.Field4Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field4Label.Location = New System.Drawing.Point(3, 41)
        Me.Field4Label.Name = "Field4Label"
        Me.Field4Label.Size = New System.Drawing.Size(44, 13)
        Me.Field4Label.TabIndex = 118
        Me.Field4Label.Text = "Format"
        '
        'Field4TitleLabel
        '
        Me.Field4TitleLabel.AutoSize = True
        Me.Field4TitleLabel.BackColor = System.Drawing.Color.Transparent
        Me.Field4TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field4TitleLabel.Location = New System.Drawing.Point(5, 10)
        Me.Field4TitleLabel.Name = "Field4TitleLabel"
        Me.Field4TitleLabel.Size = New System.Drawing.Size(42, 13)
        Me.Field4TitleLabel.TabIndex = 119
        Me.Field4TitleLabel.Text = "Name"
        '
        'Detail4TextBox
        '
        Me.Detail4TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Detail4TextBox.Location = New System.Drawing.Point(47, 37)
        Me.Detail4TextBox.MaxLength = 50
        Me.Detail4TextBox.Name = "Detail4TextBox"
        Me.Detail4TextBox.Size = New System.Drawing.Size(111, 22)
        Me.Detail4TextBox.TabIndex = 1
        '
        'Field4ComboBox
        '
        Me.Field4ComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.Field4ComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Field4ComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field4ComboBox.FormattingEnabled = True
        Me.Field4ComboBox.Items.AddRange(New Object() {"Essay", "Short Answer", "True or False"})
        Me.Field4ComboBox.Location = New System.Drawing.Point(47, 5)
        Me.Field4ComboBox.Name = "Field4ComboBox"
        Me.Field4ComboBox.Size = New System.Drawing.Size(111, 24)
        Me.Field4ComboBox.TabIndex = 0
        '
        'Field3Panel
        '
        Me.Field3Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Field3Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Field3Panel.Controls.Add(Me.Field3LinkLabel)
        Me.Field3Panel.Controls.Add(Me.Field3Label)
        Me.Field3Panel.Controls.Add(Me.Field3TitleLabel)
        Me.Field3Panel.Controls.Add(Me.Detail3TextBox)
        Me.Field3Panel.Controls.Add(Me.Field3ComboBox)
        Me.Field3Panel.Location = New System.Drawing.Point(3, 149)
        Me.Field3Panel.Name = "Field3Panel"
        Me.Field3Panel.Size = New System.Drawing.Size(183, 64)
        Me.Field3Panel.TabIndex = 2
        Me.Field3Panel.Visible = False
        '
        'Field3LinkLabel
        '
        Me.Field3LinkLabel.AutoSize = True
        Me.Field3LinkLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field3LinkLabel.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Field3LinkLabel.Location = New System.Drawing.Point(163, -3)
        Me.Field3LinkLabel.Name = "Field3LinkLabel"
        Me.Field3LinkLabel.Size = New System.Drawing.Size(21, 21)
        Me.Field3LinkLabel.TabIndex = 2
        Me.Field3LinkLabel.TabStop = True
        Me.Field3LinkLabel.Text = "X"
        '
        'Field3Label
        '
        Me.Field3Label.AutoSize = True
        Me.Field3Label.BackColor = System.Drawing.Color.Transparent
        Me.Field3Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field3Label.Location = New System.Drawing.Point(3, 41)
        Me.Field3Label.Name = "Field3Label"
        Me.Field3Label.Size = New System.Drawing.Size(44, 13)
        Me.Field3Label.TabIndex = 118
        Me.Field3Label.Text = "Format"
        '
        'Field3TitleLabel
        '
        Me.Field3TitleLabel.AutoSize = True
        Me.Field3TitleLabel.BackColor = System.Drawing.Color.Transparent
        Me.Field3TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field3TitleLabel.Location = New System.Drawing.Point(5, 10)
        Me.Field3TitleLabel.Name = "Field3TitleLabel"
        Me.Field3TitleLabel.Size = New System.Drawing.Size(42, 13)
        Me.Field3TitleLabel.TabIndex = 119
        Me.Field3TitleLabel.Text = "Name"
        '
        'Detail3TextBox
        '
        Me.Detail3TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Detail3TextBox.Location = New System.Drawing.Point(47, 37)
        Me.Detail3TextBox.MaxLength = 50
        Me.Detail3TextBox.Name = "Detail3TextBox"
        Me.Detail3TextBox.Size = New System.Drawing.Size(111, 22)
        Me.Detail3TextBox.TabIndex = 1
        '
        'Field3ComboBox
        '
        Me.Field3ComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.Field3ComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Field3ComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field3ComboBox.FormattingEnabled = True
        Me.Field3ComboBox.Items.AddRange(New Object() {"Essay", "Short Answer", "True or False"})
        Me.Field3ComboBox.Location = New System.Drawing.Point(47, 5)
        Me.Field3ComboBox.Name = "Field3ComboBox"
        Me.Field3ComboBox.Size = New System.Drawing.Size(111, 24)
        Me.Field3ComboBox.TabIndex = 0
        '
        'Field2Panel
        '
        Me.Field2Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Field2Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Field2Panel.Controls.Add(Me.Field2LinkLabel)
        Me.Field2Panel.Controls.Add(Me.Field2Label)
        Me.Field2Panel.Controls.Add(Me.Field2TitleLabel)
        Me.Field2Panel.Controls.Add(Me.Detail2TextBox)
        Me.Field2Panel.Controls.Add(Me.Field2ComboBox)
        Me.Field2Panel.Location = New System.Drawing.Point(3, 82)
        Me.Field2Panel.Name = "Field2Panel"
        Me.Field2Panel.Size = New System.Drawing.Size(183, 64)
        Me.Field2Panel.TabIndex = 1
        Me.Field2Panel.Visible = False
        '
        'Field2LinkLabel
        '
        Me.Field2LinkLabel.AutoSize = True
        Me.Field2LinkLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field2LinkLabel.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Field2LinkLabel.Location = New System.Drawing.Point(163, -3)
        Me.Field2LinkLabel.Name = "Field2LinkLabel"
        Me.Field2LinkLabel.Size = New System.Drawing.Size(21, 21)
        Me.Field2LinkLabel.TabIndex = 2
        Me.Field2LinkLabel.TabStop = True
        Me.Field2LinkLabel.Text = "X"
        '
        'Field2Label
        '
        Me.Field2Label.AutoSize = True
        Me.Field2Label.BackColor = System.Drawing.Color.Transparent
        Me.Field2Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field2Label.Location = New System.Drawing.Point(3, 41)
        Me.Field2Label.Name = "Field2Label"
        Me.Field2Label.Size = New System.Drawing.Size(44, 13)
        Me.Field2Label.TabIndex = 118
        Me.Field2Label.Text = "Format"
        '
        'Field2TitleLabel
        '
        Me.Field2TitleLabel.AutoSize = True
        Me.Field2TitleLabel.BackColor = System.Drawing.Color.Transparent
        Me.Field2TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field2TitleLabel.Location = New System.Drawing.Point(5, 10)
        Me.Field2TitleLabel.Name = "Field2TitleLabel"
        Me.Field2TitleLabel.Size = New System.Drawing.Size(42, 13)
        Me.Field2TitleLabel.TabIndex = 119
        Me.Field2TitleLabel.Text = "Name"
        '
        'Detail2TextBox
        '
        Me.Detail2TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Detail2TextBox.Location = New System.Drawing.Point(47, 37)
        Me.Detail2TextBox.MaxLength = 50
        Me.Detail2TextBox.Name = "Detail2TextBox"
        Me.Detail2TextBox.Size = New System.Drawing.Size(111, 22)
        Me.Detail2TextBox.TabIndex = 1
        '
        'Field2ComboBox
        '
        Me.Field2ComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.Field2ComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Field2ComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field2ComboBox.FormattingEnabled = True
        Me.Field2ComboBox.Items.AddRange(New Object() {"Essay", "Short Answer", "True or False"})
        Me.Field2ComboBox.Location = New System.Drawing.Point(47, 5)
        Me.Field2ComboBox.Name = "Field2ComboBox"
        Me.Field2ComboBox.Size = New System.Drawing.Size(111, 24)
        Me.Field2ComboBox.TabIndex = 0
        '
        'Field1Panel
        '
        Me.Field1Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Field1Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Field1Panel.Controls.Add(Me.Field1Label)
        Me.Field1Panel.Controls.Add(Me.Field1TitleLabel)
        Me.Field1Panel.Controls.Add(Me.Detail1TextBox)
        Me.Field1Panel.Controls.Add(Me.Field1ComboBox)
        Me.Field1Panel.Location = New System.Drawing.Point(3, 15)
        Me.Field1Panel.Name = "Field1Panel"
        Me.Field1Panel.Size = New System.Drawing.Size(183, 64)
        Me.Field1Panel.TabIndex = 0
        '
        'Field1Label
        '
        Me.Field1Label.AutoSize = True
        Me.Field1Label.BackColor = System.Drawing.Color.Transparent
        Me.Field1Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field1Label.Location = New System.Drawing.Point(3, 41)
        Me.Field1Label.Name = "Field1Label"
        Me.Field1Label.Size = New System.Drawing.Size(44, 13)
        Me.Field1Label.TabIndex = 118
        Me.Field1Label.Text = "Format"
        '
        'Field1TitleLabel
        '
        Me.Field1TitleLabel.AutoSize = True
        Me.Field1TitleLabel.BackColor = System.Drawing.Color.Transparent
        Me.Field1TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field1TitleLabel.Location = New System.Drawing.Point(5, 10)
        Me.Field1TitleLabel.Name = "Field1TitleLabel"
        Me.Field1TitleLabel.Size = New System.Drawing.Size(42, 13)
        Me.Field1TitleLabel.TabIndex = 119
        Me.Field1TitleLabel.Text = "Name"
        '
        'Detail1TextBox
        '
        Me.Detail1TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Detail1TextBox.Location = New System.Drawing.Point(47, 37)
        Me.Detail1TextBox.MaxLength = 50
        Me.Detail1TextBox.Name = "Detail1TextBox"
        Me.Detail1TextBox.Size = New System.Drawing.Size(111, 22)
        Me.Detail1TextBox.TabIndex = 1
        '
        'Field1ComboBox
        '
        Me.Field1ComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.Field1ComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Field1ComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Field1ComboBox.FormattingEnabled = True
        Me.Field1ComboBox.Items.AddRange(New Object() {"Essay", "Short Answer", "True or False"})
        Me.Field1ComboBox.Location = New System.Drawing.Point(47, 5)
        Me.Field1ComboBox.Name = "Field1ComboBox"
        Me.Field1ComboBox.Size = New System.Drawing.Size(112, 24)
        Me.Field1ComboBox.TabIndex = 0
        '
        'FieldLinkLabel
        '
        Me.FieldLinkLabel.AutoSize = True
        Me.FieldLinkLabel.Location = New System.Drawing.Point(46, -5)
        Me.FieldLinkLabel.Name = "FieldLinkLabel"
        Me.FieldLinkLabel.Size = New System.Drawing.Size(142, 13)
        Me.FieldLinkLabel.TabIndex = 120
        Me.FieldLinkLabel.TabStop = True
        Me.FieldLinkLabel.Text = "Click Here For More Options"
        '
        'ThemeGroupBox
        '
        Me.ThemeGroupBox.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ThemeGroupBox.Controls.Add(Me.ThemeLinkLabel)
        Me.ThemeGroupBox.Controls.Add(Me.Theme1Panel)
        Me.ThemeGroupBox.Controls.Add(Me.Theme2Panel)
        Me.ThemeGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThemeGroupBox.ForeColor = System.Drawing.Color.Black
        Me.ThemeGroupBox.Location = New System.Drawing.Point(8, 157)
        Me.ThemeGroupBox.Name = "ThemeGroupBox"
        Me.ThemeGroupBox.Size = New System.Drawing.Size(283, 209)
        Me.ThemeGroupBox.TabIndex = 3
        Me.ThemeGroupBox.TabStop = False
        Me.ThemeGroupBox.Text = "Select Which Part"
        '
        'ThemeLinkLabel
        '
        Me.ThemeLinkLabel.AutoSize = True
        Me.ThemeLinkLabel.Location = New System.Drawing.Point(168, -2)
        Me.ThemeLinkLabel.Name = "ThemeLinkLabel"
        Me.ThemeLinkLabel.Size = New System.Drawing.Size(112, 13)
        Me.ThemeLinkLabel.TabIndex = 121
        Me.ThemeLinkLabel.TabStop = True
        Me.ThemeLinkLabel.Text = "Add New Category"
        '
        'Theme1Panel
        '
        Me.Theme1Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Theme1Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Theme1Panel.Controls.Add(Me.Theme1ComboBox)
        Me.Theme1Panel.Controls.Add(Me.Theme1Label)
        Me.Theme1Panel.ForeColor = System.Drawing.Color.Black
        Me.Theme1Panel.Location = New System.Drawing.Point(3, 18)
        Me.Theme1Panel.Name = "Theme1Panel"
        Me.Theme1Panel.Size = New System.Drawing.Size(277, 92)
        Me.Theme1Panel.TabIndex = 0
        '
        'Theme2Panel
        '
        Me.Theme2Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Theme2Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Theme2Panel.Controls.Add(Me.Theme2LinkLabel)
        Me.Theme2Panel.Controls.Add(Me.Theme2ComboBox)
        Me.Theme2Panel.Controls.Add(Me.Theme2Label)
        Me.Theme2Panel.ForeColor = System.Drawing.Color.Black
        Me.Theme2Panel.Location = New System.Drawing.Point(3, 113)
        Me.Theme2Panel.Name = "Theme2Panel"
        Me.Theme2Panel.Size = New System.Drawing.Size(277, 92)
        Me.Theme2Panel.TabIndex = 1
        Me.Theme2Panel.Visible = False
        '
        'Theme2LinkLabel
        '
        Me.Theme2LinkLabel.AutoSize = True
        Me.Theme2LinkLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Theme2LinkLabel.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Theme2LinkLabel.Location = New System.Drawing.Point(256, -4)
        Me.Theme2LinkLabel.Name = "Theme2LinkLabel"
        Me.Theme2LinkLabel.Size = New System.Drawing.Size(21, 21)
        Me.Theme2LinkLabel.TabIndex = 132
        Me.Theme2LinkLabel.TabStop = True
        Me.Theme2LinkLabel.Text = "X"
        '
        'Theme2ComboBox
        '
        Me.Theme2ComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.Theme2ComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Theme2ComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Theme2ComboBox.FormattingEnabled = True
        Me.Theme2ComboBox.Items.AddRange(New Object() {"Essay", "Short Answer", "True or False"})
        Me.Theme2ComboBox.Location = New System.Drawing.Point(5, 37)
        Me.Theme2ComboBox.MaxLength = 50
        Me.Theme2ComboBox.Name = "Theme2ComboBox"
        Me.Theme2ComboBox.Size = New System.Drawing.Size(267, 24)
        Me.Theme2ComboBox.TabIndex = 0
        '
        'Theme2Label
        '
        Me.Theme2Label.AutoSize = True
        Me.Theme2Label.BackColor = System.Drawing.Color.Transparent
        Me.Theme2Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Theme2Label.Location = New System.Drawing.Point(6, 22)
        Me.Theme2Label.Name = "Theme2Label"
        Me.Theme2Label.Size = New System.Drawing.Size(113, 13)
        Me.Theme2Label.TabIndex = 117
        Me.Theme2Label.Text = "Question Category :"
        '
        'SearchLinkLabel
        '
        Me.SearchLinkLabel.AutoSize = True
        Me.SearchLinkLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchLinkLabel.ForeColor = System.Drawing.Color.Maroon
        Me.SearchLinkLabel.LinkColor = System.Drawing.Color.Purple
        Me.SearchLinkLabel.Location = New System.Drawing.Point(217, 431)
        Me.SearchLinkLabel.Name = "SearchLinkLabel"
        Me.SearchLinkLabel.Size = New System.Drawing.Size(105, 17)
        Me.SearchLinkLabel.TabIndex = 125
        Me.SearchLinkLabel.TabStop = True
        Me.SearchLinkLabel.Text = "Advance Search"
        '
        'CategoriesLinkLabel
        '
        Me.CategoriesLinkLabel.AutoSize = True
        Me.CategoriesLinkLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoriesLinkLabel.ForeColor = System.Drawing.Color.Maroon
        Me.CategoriesLinkLabel.LinkColor = System.Drawing.Color.Purple
        Me.CategoriesLinkLabel.Location = New System.Drawing.Point(79, 447)
        Me.CategoriesLinkLabel.Name = "CategoriesLinkLabel"
        Me.CategoriesLinkLabel.Size = New System.Drawing.Size(86, 17)
        Me.CategoriesLinkLabel.TabIndex = 126
        Me.CategoriesLinkLabel.TabStop = True
        Me.CategoriesLinkLabel.Text = "Categories"
        '
        'AddButton
        '
        Me.AddButton.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.AddButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddButton.ForeColor = System.Drawing.Color.Purple
        Me.AddButton.Image = ImageResources.Image03()
        Me.AddButton.Location = New System.Drawing.Point(190, 377)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(126, 43)
        Me.AddButton.TabIndex = 5
        Me.AddButton.Text = "   Save"
        Me.AddButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AddButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AddButton.UseVisualStyleBackColor = True
        '
        'ExitButton
        '
        Me.ExitButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExitButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ExitButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.Image = ImageResources.Image02()
        Me.ExitButton.Location = New System.Drawing.Point(421, 432)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(77, 27)
        Me.ExitButton.TabIndex = 6
        Me.ExitButton.Text = "   Close"
        Me.ExitButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ExitButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'frmQAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ExitButton
        Me.ClientSize = New System.Drawing.Size(506, 467)
        Me.Controls.Add(Me.CategoriesLinkLabel)
        Me.Controls.Add(Me.SearchLinkLabel)
        Me.Controls.Add(Me.ThemeGroupBox)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.AddButton)
        Me.Controls.Add(Me.CNamLabel)
        Me.Controls.Add(Me.NameLabel)
        Me.Controls.Add(Me.GenreLabel)
        Me.Controls.Add(Me.cmbCNam)
        Me.Controls.Add(Me.NameTextBox)
        Me.Controls.Add(Me.GenreComboBox)
        Me.Controls.Add(Me.DetailsGroupBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmQAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Question Form Details"
        Me.DetailsGroupBox.ResumeLayout(False)
        Me.DetailsGroupBox.PerformLayout()
        Me.Field5Panel.ResumeLayout(False)
        Me.Field5Panel.PerformLayout()
        Me.Field4Panel.ResumeLayout(False)
        Me.Field4Panel.PerformLayout()
        Me.Field3Panel.ResumeLayout(False)
        Me.Field3Panel.PerformLayout()
        Me.Field2Panel.ResumeLayout(False)
        Me.Field2Panel.PerformLayout()
        Me.Field1Panel.ResumeLayout(False)
        Me.Field1Panel.PerformLayout()
        Me.ThemeGroupBox.ResumeLayout(False)
        Me.ThemeGroupBox.PerformLayout()
        Me.Theme1Panel.ResumeLayout(False)
        Me.Theme1Panel.PerformLayout()
        Me.Theme2Panel.ResumeLayout(False)
        Me.Theme2Panel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GenreComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents GenreLabel As System.Windows.Forms.Label
    Friend WithEvents Theme1ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Theme1Label As System.Windows.Forms.Label
    Friend WithEvents cmbCNam As System.Windows.Forms.ComboBox
    Friend WithEvents CNamLabel As System.Windows.Forms.Label
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents DetailsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents FieldLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents Field1Label As System.Windows.Forms.Label
    Friend WithEvents Field1TitleLabel As System.Windows.Forms.Label
    Friend WithEvents Detail1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Field1ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ThemeGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ThemeLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents Theme1Panel As System.Windows.Forms.Panel
    Friend WithEvents Theme2Panel As System.Windows.Forms.Panel
    Friend WithEvents Theme2ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Theme2Label As System.Windows.Forms.Label
    Friend WithEvents Field1Panel As System.Windows.Forms.Panel
    Friend WithEvents Field5Panel As System.Windows.Forms.Panel
    Friend WithEvents Field5Label As System.Windows.Forms.Label
    Friend WithEvents Field5TitleLabel As System.Windows.Forms.Label
    Friend WithEvents Detail5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Field5ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Field4Panel As System.Windows.Forms.Panel
    Friend WithEvents Field4Label As System.Windows.Forms.Label
    Friend WithEvents Field4TitleLabel As System.Windows.Forms.Label
    Friend WithEvents Detail4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Field4ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Field3Panel As System.Windows.Forms.Panel
    Friend WithEvents Field3Label As System.Windows.Forms.Label
    Friend WithEvents Field3TitleLabel As System.Windows.Forms.Label
    Friend WithEvents Detail3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Field3ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Field2Panel As System.Windows.Forms.Panel
    Friend WithEvents Field2Label As System.Windows.Forms.Label
    Friend WithEvents Field2TitleLabel As System.Windows.Forms.Label
    Friend WithEvents Detail2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Field2ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Theme2LinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents Field5LinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents Field4LinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents Field3LinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents Field2LinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents SearchLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents CategoriesLinkLabel As System.Windows.Forms.LinkLabel
End Class
