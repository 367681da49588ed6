<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPage
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer
    Friend WithEvents ColorLabelB As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Me.label1 = New System.Windows.Forms.Label
        Me.topTextBox = New System.Windows.Forms.TextBox
        Me.label2 = New System.Windows.Forms.Label
        Me.leftTextBox = New System.Windows.Forms.TextBox
        Me.label3 = New System.Windows.Forms.Label
        Me.bottomTextBox = New System.Windows.Forms.TextBox
        Me.label4 = New System.Windows.Forms.Label
        Me.rightTextBox = New System.Windows.Forms.TextBox
        Me.groupBox1 = New System.Windows.Forms.GroupBox
        Me.MarginLabelF = New System.Windows.Forms.Label
        Me.MarginLabelG = New System.Windows.Forms.Label
        Me.MarginLabelH = New System.Windows.Forms.Label
        Me.MarginLabelI = New System.Windows.Forms.Label
        Me.label5 = New System.Windows.Forms.Label
        Me.leftCheckBox = New System.Windows.Forms.CheckBox
        Me.rightCheckBox = New System.Windows.Forms.CheckBox
        Me.fontDialog = New System.Windows.Forms.FontDialog
        Me.groupBox2 = New System.Windows.Forms.GroupBox
        Me.nameTopTextBox = New System.Windows.Forms.TextBox
        Me.ColorLabelA = New System.Windows.Forms.Label
        Me.ColorLabelB = New System.Windows.Forms.Label
        Me.nameCheckBox = New System.Windows.Forms.CheckBox
        Me.nameLeftTextBox = New System.Windows.Forms.TextBox
        Me.label7 = New System.Windows.Forms.Label
        Me.label6 = New System.Windows.Forms.Label
        Me.groupBox3 = New System.Windows.Forms.GroupBox
        Me.MarginLabelB = New System.Windows.Forms.Label
        Me.MarginLabelC = New System.Windows.Forms.Label
        Me.ageLeftTextBox = New System.Windows.Forms.TextBox
        Me.ageTopTextBox = New System.Windows.Forms.TextBox
        Me.ageCheckBox = New System.Windows.Forms.CheckBox
        Me.label8 = New System.Windows.Forms.Label
        Me.label9 = New System.Windows.Forms.Label
        Me.groupBox4 = New System.Windows.Forms.GroupBox
        Me.sexTopTextBox = New System.Windows.Forms.TextBox
        Me.sexLeftTextBox = New System.Windows.Forms.TextBox
        Me.MarginLabelD = New System.Windows.Forms.Label
        Me.MarginLabelE = New System.Windows.Forms.Label
        Me.sexCheckBox = New System.Windows.Forms.CheckBox
        Me.label10 = New System.Windows.Forms.Label
        Me.label11 = New System.Windows.Forms.Label
        Me.sexSCheckBox = New System.Windows.Forms.CheckBox
        Me.groupBox5 = New System.Windows.Forms.GroupBox
        Me.dateTopTextBox = New System.Windows.Forms.TextBox
        Me.dateLeftTextBox = New System.Windows.Forms.TextBox
        Me.MarginLabelJ = New System.Windows.Forms.Label
        Me.MarginLabelK = New System.Windows.Forms.Label
        Me.dateCheckBox = New System.Windows.Forms.CheckBox
        Me.label12 = New System.Windows.Forms.Label
        Me.label13 = New System.Windows.Forms.Label
        Me.label14 = New System.Windows.Forms.Label
        Me.exitButton = New System.Windows.Forms.Button
        Me.saveButton = New System.Windows.Forms.Button
        Me.groupBox6 = New System.Windows.Forms.GroupBox
        Me.addressTopTextBox = New System.Windows.Forms.TextBox
        Me.MarginLabelL = New System.Windows.Forms.Label
        Me.MarginLabelM = New System.Windows.Forms.Label
        Me.addressSCheckBox = New System.Windows.Forms.CheckBox
        Me.addressCheckBox = New System.Windows.Forms.CheckBox
        Me.addressLeftTextBox = New System.Windows.Forms.TextBox
        Me.label16 = New System.Windows.Forms.Label
        Me.label15 = New System.Windows.Forms.Label
        Me.footerCheckBox = New System.Windows.Forms.CheckBox
        Me.label17 = New System.Windows.Forms.Label
        Me.paperComboBox = New System.Windows.Forms.ComboBox
        Me.label18 = New System.Windows.Forms.Label
        Me.line1CheckBox = New System.Windows.Forms.CheckBox
        Me.line2CheckBox = New System.Windows.Forms.CheckBox
        Me.line3CheckBox = New System.Windows.Forms.CheckBox
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox
        Me.footerGroupBox = New System.Windows.Forms.GroupBox
        Me.MarginLabelN = New System.Windows.Forms.Label
        Me.MarginLabelO = New System.Windows.Forms.Label
        Me.footerLeftLabel = New System.Windows.Forms.Label
        Me.footerLeftTextBox = New System.Windows.Forms.TextBox
        Me.footerTopLabel = New System.Windows.Forms.Label
        Me.footerTopTextBox = New System.Windows.Forms.TextBox
        Me.mediumFontSizeComboBox = New System.Windows.Forms.ComboBox
        Me.entryFontSizeComboBox = New System.Windows.Forms.ComboBox
        Me.MarginLabelP = New System.Windows.Forms.Label
        Me.entryFontGroupBox = New System.Windows.Forms.GroupBox
        Me.MarginLabelQ = New System.Windows.Forms.Label
        Me.reportFontGroupBox = New System.Windows.Forms.GroupBox
        Me.OptionLabelA = New System.Windows.Forms.Label
        Me.reportFontSizeComboBox = New System.Windows.Forms.ComboBox
        Me.ColorPicker = New System.Windows.Forms.ColorDialog
        Me.ForeColorLabel = New System.Windows.Forms.Label
        Me.BackColorLabel = New System.Windows.Forms.Label
        Me.TextColorLabel = New System.Windows.Forms.Label
        Me.HintToolTip = New System.Windows.Forms.ToolTip(Me._components)
        Me.reportFontList = New ImageComboBox
        Me.entryFontList = New ImageComboBox
        Me.footerEditor = New RichTextEditor
        Me.leftEditor = New RichTextEditor
        Me.rightEditor = New RichTextEditor
        Me.ColorGroupBox = New System.Windows.Forms.GroupBox
        Me.groupBox1.SuspendLayout()
        Me.groupBox2.SuspendLayout()
        Me.groupBox3.SuspendLayout()
        Me.groupBox4.SuspendLayout()
        Me.groupBox5.SuspendLayout()
        Me.groupBox6.SuspendLayout()
        Me.footerGroupBox.SuspendLayout()
        Me.entryFontGroupBox.SuspendLayout()
        Me.reportFontGroupBox.SuspendLayout()
        Me.ColorGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(5, 25)
        Me.label1.Name = StringTable.GetString(609250091)
        Me.label1.Size = New System.Drawing.Size(26, 13)
        Me.label1.TabIndex = 51
        Me.label1.Text = "Links"
        '
        'topTextBox
        '
        Me.topTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.topTextBox.Location = New System.Drawing.Point(34, 22)
        Me.topTextBox.Name = "txtGrafikPosX"
        Me.topTextBox.Size = New System.Drawing.Size(31, 20)
        Me.topTextBox.TabIndex = 0
        Me.topTextBox.Text = "0"
        Me.topTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(5, 56)
        Me.label2.Name = StringTable.GetString(609252607)
        Me.label2.Size = New System.Drawing.Size(25, 13)
        Me.label2.TabIndex = 57
        Me.label2.Text = StringTable.GetString(609243749)
        '
        'leftTextBox
        '
        Me.leftTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.leftTextBox.Location = New System.Drawing.Point(34, 53)
        Me.leftTextBox.Name = "txtGrafikPosY"
        Me.leftTextBox.Size = New System.Drawing.Size(31, 20)
        Me.leftTextBox.TabIndex = 1
        Me.leftTextBox.Text = "0"
        Me.leftTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(86, 25)
        Me.label3.Name = StringTable.GetString(609249849)
        Me.label3.Size = New System.Drawing.Size(40, 13)
        Me.label3.TabIndex = 59
        Me.label3.Text = StringTable.GetString(609288036)
        '
        'bottomTextBox
        '
        Me.bottomTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bottomTextBox.Location = New System.Drawing.Point(126, 22)
        Me.bottomTextBox.Name = "txtGrafikBreedte"
        Me.bottomTextBox.Size = New System.Drawing.Size(31, 20)
        Me.bottomTextBox.TabIndex = 2
        Me.bottomTextBox.Text = "0"
        Me.bottomTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.Location = New System.Drawing.Point(94, 55)
        Me.label4.Name = StringTable.GetString(609248918)
        Me.label4.Size = New System.Drawing.Size(32, 13)
        Me.label4.TabIndex = 61
        Me.label4.Text = StringTable.GetString(609243770)
        '
        'rightTextBox
        '
        Me.rightTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rightTextBox.Location = New System.Drawing.Point(126, 52)
        Me.rightTextBox.Name = "txtGrafikHoogte"
        Me.rightTextBox.Size = New System.Drawing.Size(31, 20)
        Me.rightTextBox.TabIndex = 3
        Me.rightTextBox.Text = "0"
        Me.rightTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.rightTextBox)
        Me.groupBox1.Controls.Add(Me.MarginLabelF)
        Me.groupBox1.Controls.Add(Me.MarginLabelG)
        Me.groupBox1.Controls.Add(Me.bottomTextBox)
        Me.groupBox1.Controls.Add(Me.MarginLabelH)
        Me.groupBox1.Controls.Add(Me.MarginLabelI)
        Me.groupBox1.Controls.Add(Me.label4)
        Me.groupBox1.Controls.Add(Me.label3)
        Me.groupBox1.Controls.Add(Me.label2)
        Me.groupBox1.Controls.Add(Me.leftTextBox)
        Me.groupBox1.Controls.Add(Me.label1)
        Me.groupBox1.Controls.Add(Me.topTextBox)
        Me.groupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox1.Location = New System.Drawing.Point(709, 205)
        Me.groupBox1.Name = "GroupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(178, 79)
        Me.groupBox1.TabIndex = 62
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Tekst"
        '
        'MarginLabelF
        '
        Me.MarginLabelF.AutoSize = True
        Me.MarginLabelF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarginLabelF.Location = New System.Drawing.Point(157, 56)
        Me.MarginLabelF.Name = "Label87"
        Me.MarginLabelF.Size = New System.Drawing.Size(15, 13)
        Me.MarginLabelF.TabIndex = 65
        Me.MarginLabelF.Text = "%"
        '
        'MarginLabelG
        '
        Me.MarginLabelG.AutoSize = True
        Me.MarginLabelG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarginLabelG.Location = New System.Drawing.Point(65, 57)
        Me.MarginLabelG.Name = "Label86"
        Me.MarginLabelG.Size = New System.Drawing.Size(15, 13)
        Me.MarginLabelG.TabIndex = 64
        Me.MarginLabelG.Text = "%"
        '
        'MarginLabelH
        '
        Me.MarginLabelH.AutoSize = True
        Me.MarginLabelH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarginLabelH.Location = New System.Drawing.Point(157, 26)
        Me.MarginLabelH.Name = "Label83"
        Me.MarginLabelH.Size = New System.Drawing.Size(15, 13)
        Me.MarginLabelH.TabIndex = 63
        Me.MarginLabelH.Text = "%"
        '
        'MarginLabelI
        '
        Me.MarginLabelI.AutoSize = True
        Me.MarginLabelI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarginLabelI.Location = New System.Drawing.Point(65, 26)
        Me.MarginLabelI.Name = "Label82"
        Me.MarginLabelI.Size = New System.Drawing.Size(15, 13)
        Me.MarginLabelI.TabIndex = 62
        Me.MarginLabelI.Text = "%"
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label5.Location = New System.Drawing.Point(11, 4)
        Me.label5.Name = StringTable.GetString(609255300)
        Me.label5.Size = New System.Drawing.Size(131, 13)
        Me.label5.TabIndex = 64
        Me.label5.Text = StringTable.GetString(609287953)
        '
        'leftCheckBox
        '
        Me.leftCheckBox.AutoSize = True
        Me.leftCheckBox.Checked = True
        Me.leftCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.leftCheckBox.Location = New System.Drawing.Point(240, 3)
        Me.leftCheckBox.Name = "chkGrafikBreedte"
        Me.leftCheckBox.Size = New System.Drawing.Size(95, 17)
        Me.leftCheckBox.TabIndex = 1
        Me.leftCheckBox.Text = StringTable.GetString(609287367)
        Me.leftCheckBox.UseVisualStyleBackColor = True
        '
        'rightCheckBox
        '
        Me.rightCheckBox.AutoSize = True
        Me.rightCheckBox.Checked = True
        Me.rightCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rightCheckBox.Location = New System.Drawing.Point(578, 3)
        Me.rightCheckBox.Name = "chkGrafikWeekNummers"
        Me.rightCheckBox.Size = New System.Drawing.Size(95, 17)
        Me.rightCheckBox.TabIndex = 4
        Me.rightCheckBox.Text = StringTable.GetString(609287367)
        Me.rightCheckBox.UseVisualStyleBackColor = True
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.nameTopTextBox)
        Me.groupBox2.Controls.Add(Me.ColorLabelA)
        Me.groupBox2.Controls.Add(Me.ColorLabelB)
        Me.groupBox2.Controls.Add(Me.nameCheckBox)
        Me.groupBox2.Controls.Add(Me.nameLeftTextBox)
        Me.groupBox2.Controls.Add(Me.label7)
        Me.groupBox2.Controls.Add(Me.label6)
        Me.groupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.groupBox2.Location = New System.Drawing.Point(5, 297)
        Me.groupBox2.Name = "GroupBox6"
        Me.groupBox2.Size = New System.Drawing.Size(178, 74)
        Me.groupBox2.TabIndex = 73
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Marges"
        '
        'nameTopTextBox
        '
        Me.nameTopTextBox.Enabled = False
        Me.nameTopTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nameTopTextBox.Location = New System.Drawing.Point(34, 44)
        Me.nameTopTextBox.Name = "txtGrafikHoogte2"
        Me.nameTopTextBox.Size = New System.Drawing.Size(32, 20)
        Me.nameTopTextBox.TabIndex = 0
        Me.nameTopTextBox.Text = "0"
        Me.nameTopTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColorLabelA
        '
        Me.ColorLabelA.AutoSize = True
        Me.ColorLabelA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColorLabelA.Location = New System.Drawing.Point(154, 48)
        Me.ColorLabelA.Name = "Label35"
        Me.ColorLabelA.Size = New System.Drawing.Size(15, 13)
        Me.ColorLabelA.TabIndex = 59
        Me.ColorLabelA.Text = "%"
        '
        'ColorLabelB
        '
        Me.ColorLabelB.AutoSize = True
        Me.ColorLabelB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColorLabelB.Location = New System.Drawing.Point(65, 48)
        Me.ColorLabelB.Name = "Label34"
        Me.ColorLabelB.Size = New System.Drawing.Size(15, 13)
        Me.ColorLabelB.TabIndex = 58
        Me.ColorLabelB.Text = "%"
        '
        'nameCheckBox
        '
        Me.nameCheckBox.AutoSize = True
        Me.nameCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nameCheckBox.Location = New System.Drawing.Point(10, 18)
        Me.nameCheckBox.Name = "Label44"
        Me.nameCheckBox.Size = New System.Drawing.Size(159, 17)
        Me.nameCheckBox.TabIndex = 2
        Me.nameCheckBox.Text = "Marges gelijk houden"
        Me.nameCheckBox.UseVisualStyleBackColor = True
        '
        'nameLeftTextBox
        '
        Me.nameLeftTextBox.Enabled = False
        Me.nameLeftTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nameLeftTextBox.Location = New System.Drawing.Point(122, 44)
        Me.nameLeftTextBox.Name = "Label47"
        Me.nameLeftTextBox.Size = New System.Drawing.Size(32, 20)
        Me.nameLeftTextBox.TabIndex = 1
        Me.nameLeftTextBox.Text = "0"
        Me.nameLeftTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.Location = New System.Drawing.Point(8, 47)
        Me.label7.Name = "Label51"
        Me.label7.Size = New System.Drawing.Size(26, 13)
        Me.label7.TabIndex = 51
        Me.label7.Text = "Links"
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.Location = New System.Drawing.Point(98, 47)
        Me.label6.Name = "chkGlobalMargins"
        Me.label6.Size = New System.Drawing.Size(25, 13)
        Me.label6.TabIndex = 57
        Me.label6.Text = StringTable.GetString(609243749)
        '
        'groupBox3
        '
        Me.groupBox3.Controls.Add(Me.MarginLabelB)
        Me.groupBox3.Controls.Add(Me.MarginLabelC)
        Me.groupBox3.Controls.Add(Me.ageLeftTextBox)
        Me.groupBox3.Controls.Add(Me.ageTopTextBox)
        Me.groupBox3.Controls.Add(Me.ageCheckBox)
        Me.groupBox3.Controls.Add(Me.label8)
        Me.groupBox3.Controls.Add(Me.label9)
        Me.groupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.groupBox3.Location = New System.Drawing.Point(188, 297)
        Me.groupBox3.Name = "GroupBox30"
        Me.groupBox3.Size = New System.Drawing.Size(178, 74)
        Me.groupBox3.TabIndex = 74
        Me.groupBox3.TabStop = False
        Me.groupBox3.Text = "Andere"
        '
        'MarginLabelB
        '
        Me.MarginLabelB.AutoSize = True
        Me.MarginLabelB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarginLabelB.Location = New System.Drawing.Point(154, 48)
        Me.MarginLabelB.Name = StringTable.GetString(609244305)
        Me.MarginLabelB.Size = New System.Drawing.Size(15, 13)
        Me.MarginLabelB.TabIndex = 60
        Me.MarginLabelB.Text = "%"
        '
        'MarginLabelC
        '
        Me.MarginLabelC.AutoSize = True
        Me.MarginLabelC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarginLabelC.Location = New System.Drawing.Point(65, 48)
        Me.MarginLabelC.Name = StringTable.GetString(609244070)
        Me.MarginLabelC.Size = New System.Drawing.Size(15, 13)
        Me.MarginLabelC.TabIndex = 59
        Me.MarginLabelC.Text = "%"
        '
        'ageLeftTextBox
        '
        Me.ageLeftTextBox.Enabled = False
        Me.ageLeftTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ageLeftTextBox.Location = New System.Drawing.Point(122, 44)
        Me.ageLeftTextBox.Name = StringTable.GetString(609287246)
        Me.ageLeftTextBox.Size = New System.Drawing.Size(31, 20)
        Me.ageLeftTextBox.TabIndex = 1
        Me.ageLeftTextBox.Text = "100%"
        Me.ageLeftTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ageTopTextBox
        '
        Me.ageTopTextBox.Enabled = False
        Me.ageTopTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ageTopTextBox.Location = New System.Drawing.Point(34, 44)
        Me.ageTopTextBox.Name = StringTable.GetString(609287258)
        Me.ageTopTextBox.Size = New System.Drawing.Size(31, 20)
        Me.ageTopTextBox.TabIndex = 0
        Me.ageTopTextBox.Text = "0"
        Me.ageTopTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ageCheckBox
        '
        Me.ageCheckBox.AutoSize = True
        Me.ageCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ageCheckBox.Location = New System.Drawing.Point(15, 18)
        Me.ageCheckBox.Name = StringTable.GetString(609287214)
        Me.ageCheckBox.Size = New System.Drawing.Size(150, 17)
        Me.ageCheckBox.TabIndex = 2
        Me.ageCheckBox.Text = StringTable.GetString(609287217)
        Me.ageCheckBox.UseVisualStyleBackColor = True
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label8.Location = New System.Drawing.Point(98, 47)
        Me.label8.Name = StringTable.GetString(609244179)
        Me.label8.Size = New System.Drawing.Size(25, 13)
        Me.label8.TabIndex = 57
        Me.label8.Text = StringTable.GetString(609243749)
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label9.Location = New System.Drawing.Point(9, 47)
        Me.label9.Name = StringTable.GetString(609244523)
        Me.label9.Size = New System.Drawing.Size(26, 13)
        Me.label9.TabIndex = 51
        Me.label9.Text = "Links"
        '
        'groupBox4
        '
        Me.groupBox4.Controls.Add(Me.sexTopTextBox)
        Me.groupBox4.Controls.Add(Me.sexLeftTextBox)
        Me.groupBox4.Controls.Add(Me.MarginLabelD)
        Me.groupBox4.Controls.Add(Me.MarginLabelE)
        Me.groupBox4.Controls.Add(Me.sexCheckBox)
        Me.groupBox4.Controls.Add(Me.label10)
        Me.groupBox4.Controls.Add(Me.label11)
        Me.groupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.groupBox4.Location = New System.Drawing.Point(371, 297)
        Me.groupBox4.Name = "GroupBox18"
        Me.groupBox4.Size = New System.Drawing.Size(178, 74)
        Me.groupBox4.TabIndex = 75
        Me.groupBox4.TabStop = False
        Me.groupBox4.Text = "Verdelingen"
        '
        'sexTopTextBox
        '
        Me.sexTopTextBox.Enabled = False
        Me.sexTopTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sexTopTextBox.Location = New System.Drawing.Point(34, 44)
        Me.sexTopTextBox.Name = "txtGrafikHoogte4"
        Me.sexTopTextBox.Size = New System.Drawing.Size(31, 20)
        Me.sexTopTextBox.TabIndex = 0
        Me.sexTopTextBox.Text = "0"
        Me.sexTopTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'sexLeftTextBox
        '
        Me.sexLeftTextBox.Enabled = False
        Me.sexLeftTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sexLeftTextBox.Location = New System.Drawing.Point(122, 44)
        Me.sexLeftTextBox.Name = "txtGrafikBreedte4"
        Me.sexLeftTextBox.Size = New System.Drawing.Size(31, 20)
        Me.sexLeftTextBox.TabIndex = 1
        Me.sexLeftTextBox.Text = "100"
        Me.sexLeftTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MarginLabelD
        '
        Me.MarginLabelD.AutoSize = True
        Me.MarginLabelD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarginLabelD.Location = New System.Drawing.Point(154, 48)
        Me.MarginLabelD.Name = "Label62"
        Me.MarginLabelD.Size = New System.Drawing.Size(15, 13)
        Me.MarginLabelD.TabIndex = 61
        Me.MarginLabelD.Text = "%"
        '
        'MarginLabelE
        '
        Me.MarginLabelE.AutoSize = True
        Me.MarginLabelE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarginLabelE.Location = New System.Drawing.Point(65, 48)
        Me.MarginLabelE.Name = "Label63"
        Me.MarginLabelE.Size = New System.Drawing.Size(15, 13)
        Me.MarginLabelE.TabIndex = 60
        Me.MarginLabelE.Text = "%"
        '
        'sexCheckBox
        '
        Me.sexCheckBox.AutoSize = True
        Me.sexCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sexCheckBox.Location = New System.Drawing.Point(17, 18)
        Me.sexCheckBox.Name = "Label64"
        Me.sexCheckBox.Size = New System.Drawing.Size(149, 17)
        Me.sexCheckBox.TabIndex = 2
        Me.sexCheckBox.Text = "Verdelingen gelijk houden"
        Me.sexCheckBox.UseVisualStyleBackColor = True
        '
        'label10
        '
        Me.label10.AutoSize = True
        Me.label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label10.Location = New System.Drawing.Point(98, 47)
        Me.label10.Name = "Label65"
        Me.label10.Size = New System.Drawing.Size(25, 13)
        Me.label10.TabIndex = 57
        Me.label10.Text = StringTable.GetString(609243749)
        '
        'label11
        '
        Me.label11.AutoSize = True
        Me.label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label11.Location = New System.Drawing.Point(9, 47)
        Me.label11.Name = "Label66"
        Me.label11.Size = New System.Drawing.Size(26, 13)
        Me.label11.TabIndex = 51
        Me.label11.Text = "Links"
        '
        'sexSCheckBox
        '
        Me.sexSCheckBox.AutoSize = True
        Me.sexSCheckBox.Location = New System.Drawing.Point(409, 296)
        Me.sexSCheckBox.Name = "chkGrafikHoogte"
        Me.sexSCheckBox.Size = New System.Drawing.Size(87, 17)
        Me.sexSCheckBox.TabIndex = 3
        Me.sexSCheckBox.Text = "Alle Gedeeld"
        Me.sexSCheckBox.UseVisualStyleBackColor = True
        '
        'groupBox5
        '
        Me.groupBox5.Controls.Add(Me.dateTopTextBox)
        Me.groupBox5.Controls.Add(Me.dateLeftTextBox)
        Me.groupBox5.Controls.Add(Me.MarginLabelJ)
        Me.groupBox5.Controls.Add(Me.MarginLabelK)
        Me.groupBox5.Controls.Add(Me.dateCheckBox)
        Me.groupBox5.Controls.Add(Me.label12)
        Me.groupBox5.Controls.Add(Me.label13)
        Me.groupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.groupBox5.Location = New System.Drawing.Point(554, 297)
        Me.groupBox5.Name = "GroupBox25"
        Me.groupBox5.Size = New System.Drawing.Size(178, 74)
        Me.groupBox5.TabIndex = 76
        Me.groupBox5.TabStop = False
        Me.groupBox5.Text = "Achtergrondfiguur"
        '
        'dateTopTextBox
        '
        Me.dateTopTextBox.Enabled = False
        Me.dateTopTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateTopTextBox.Location = New System.Drawing.Point(34, 44)
        Me.dateTopTextBox.Name = "txtGrafikHoogte1"
        Me.dateTopTextBox.Size = New System.Drawing.Size(31, 20)
        Me.dateTopTextBox.TabIndex = 0
        Me.dateTopTextBox.Text = "0"
        Me.dateTopTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dateLeftTextBox
        '
        Me.dateLeftTextBox.Enabled = False
        Me.dateLeftTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateLeftTextBox.Location = New System.Drawing.Point(122, 44)
        Me.dateLeftTextBox.Name = "txtGrafikBreedte1"
        Me.dateLeftTextBox.Size = New System.Drawing.Size(31, 20)
        Me.dateLeftTextBox.TabIndex = 1
        Me.dateLeftTextBox.Text = "10"
        Me.dateLeftTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MarginLabelJ
        '
        Me.MarginLabelJ.AutoSize = True
        Me.MarginLabelJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarginLabelJ.Location = New System.Drawing.Point(152, 48)
        Me.MarginLabelJ.Name = StringTable.GetString(609287538)
        Me.MarginLabelJ.Size = New System.Drawing.Size(15, 13)
        Me.MarginLabelJ.TabIndex = 61
        Me.MarginLabelJ.Text = "%"
        '
        'MarginLabelK
        '
        Me.MarginLabelK.AutoSize = True
        Me.MarginLabelK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarginLabelK.Location = New System.Drawing.Point(64, 48)
        Me.MarginLabelK.Name = StringTable.GetString(609250155)
        Me.MarginLabelK.Size = New System.Drawing.Size(15, 13)
        Me.MarginLabelK.TabIndex = 60
        Me.MarginLabelK.Text = "%"
        '
        'dateCheckBox
        '
        Me.dateCheckBox.AutoSize = True
        Me.dateCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateCheckBox.Location = New System.Drawing.Point(13, 18)
        Me.dateCheckBox.Name = StringTable.GetString(609287492)
        Me.dateCheckBox.Size = New System.Drawing.Size(154, 17)
        Me.dateCheckBox.TabIndex = 2
        Me.dateCheckBox.Text = StringTable.GetString(609287496)
        Me.dateCheckBox.UseVisualStyleBackColor = True
        '
        'label12
        '
        Me.label12.AutoSize = True
        Me.label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label12.Location = New System.Drawing.Point(98, 47)
        Me.label12.Name = "Label74"
        Me.label12.Size = New System.Drawing.Size(25, 13)
        Me.label12.TabIndex = 57
        Me.label12.Text = StringTable.GetString(609243749)
        '
        'label13
        '
        Me.label13.AutoSize = True
        Me.label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label13.Location = New System.Drawing.Point(9, 47)
        Me.label13.Name = "Label13"
        Me.label13.Size = New System.Drawing.Size(26, 13)
        Me.label13.TabIndex = 51
        Me.label13.Text = "Links"
        '
        'label14
        '
        Me.label14.AutoSize = True
        Me.label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label14.Location = New System.Drawing.Point(347, 4)
        Me.label14.Name = "Label67"
        Me.label14.Size = New System.Drawing.Size(139, 13)
        Me.label14.TabIndex = 81
        Me.label14.Text = "Gelijkmatige verdeling van"
        '
        'exitButton
        '
        Me.exitButton.Image = ImageResources.Image02()
        Me.exitButton.Location = New System.Drawing.Point(838, 391)
        Me.exitButton.Name = StringTable.GetString(609248580)
        Me.exitButton.Size = New System.Drawing.Size(76, 26)
        Me.exitButton.TabIndex = 15
        Me.exitButton.Text = StringTable.GetString(609252154)
        Me.exitButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.exitButton.UseVisualStyleBackColor = True
        '
        'saveButton
        '
        Me.saveButton.Image = ImageResources.Image40()
        Me.saveButton.Location = New System.Drawing.Point(756, 391)
        Me.saveButton.Name = StringTable.GetString(609248674)
        Me.saveButton.Size = New System.Drawing.Size(76, 26)
        Me.saveButton.TabIndex = 14
        Me.saveButton.Text = StringTable.GetString(609287446)
        Me.saveButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.saveButton.UseVisualStyleBackColor = True
        '
        'groupBox6
        '
        Me.groupBox6.Controls.Add(Me.addressTopTextBox)
        Me.groupBox6.Controls.Add(Me.MarginLabelL)
        Me.groupBox6.Controls.Add(Me.MarginLabelM)
        Me.groupBox6.Controls.Add(Me.addressSCheckBox)
        Me.groupBox6.Controls.Add(Me.addressCheckBox)
        Me.groupBox6.Controls.Add(Me.addressLeftTextBox)
        Me.groupBox6.Controls.Add(Me.label16)
        Me.groupBox6.Controls.Add(Me.label15)
        Me.groupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.groupBox6.Location = New System.Drawing.Point(737, 297)
        Me.groupBox6.Name = "GroupBox5"
        Me.groupBox6.Size = New System.Drawing.Size(178, 74)
        Me.groupBox6.TabIndex = 86
        Me.groupBox6.TabStop = False
        Me.groupBox6.Text = "Elementen van de tijdreeksgrafiek"
        '
        'addressTopTextBox
        '
        Me.addressTopTextBox.Enabled = False
        Me.addressTopTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addressTopTextBox.Location = New System.Drawing.Point(32, 45)
        Me.addressTopTextBox.Name = "txtGrafikBreedte2"
        Me.addressTopTextBox.Size = New System.Drawing.Size(31, 20)
        Me.addressTopTextBox.TabIndex = 0
        Me.addressTopTextBox.Text = "15000"
        Me.addressTopTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MarginLabelL
        '
        Me.MarginLabelL.AutoSize = True
        Me.MarginLabelL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarginLabelL.Location = New System.Drawing.Point(151, 49)
        Me.MarginLabelL.Name = "Label36"
        Me.MarginLabelL.Size = New System.Drawing.Size(15, 13)
        Me.MarginLabelL.TabIndex = 61
        Me.MarginLabelL.Text = "%"
        '
        'MarginLabelM
        '
        Me.MarginLabelM.AutoSize = True
        Me.MarginLabelM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarginLabelM.Location = New System.Drawing.Point(64, 49)
        Me.MarginLabelM.Name = "Label33"
        Me.MarginLabelM.Size = New System.Drawing.Size(15, 13)
        Me.MarginLabelM.TabIndex = 60
        Me.MarginLabelM.Text = "%"
        '
        'addressSCheckBox
        '
        Me.addressSCheckBox.AutoSize = True
        Me.addressSCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addressSCheckBox.Location = New System.Drawing.Point(61, 0)
        Me.addressSCheckBox.Name = "Label40"
        Me.addressSCheckBox.Size = New System.Drawing.Size(87, 17)
        Me.addressSCheckBox.TabIndex = 3
        Me.addressSCheckBox.Text = "Alle Gedeeld"
        Me.addressSCheckBox.UseVisualStyleBackColor = True
        '
        'addressCheckBox
        '
        Me.addressCheckBox.AutoSize = True
        Me.addressCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addressCheckBox.Location = New System.Drawing.Point(7, 19)
        Me.addressCheckBox.Name = "Label41"
        Me.addressCheckBox.Size = New System.Drawing.Size(169, 17)
        Me.addressCheckBox.TabIndex = 2
        Me.addressCheckBox.Text = "Tijdreeks corrigeren t.o.v. trend"
        Me.addressCheckBox.UseVisualStyleBackColor = True
        '
        'addressLeftTextBox
        '
        Me.addressLeftTextBox.Enabled = False
        Me.addressLeftTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addressLeftTextBox.Location = New System.Drawing.Point(120, 45)
        Me.addressLeftTextBox.Name = "txtDurboven"
        Me.addressLeftTextBox.Size = New System.Drawing.Size(31, 20)
        Me.addressLeftTextBox.TabIndex = 1
        Me.addressLeftTextBox.Text = "0"
        Me.addressLeftTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'label16
        '
        Me.label16.AutoSize = True
        Me.label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label16.Location = New System.Drawing.Point(7, 48)
        Me.label16.Name = "chkVPConstanteSprong"
        Me.label16.Size = New System.Drawing.Size(26, 13)
        Me.label16.TabIndex = 51
        Me.label16.Text = "Links"
        '
        'label15
        '
        Me.label15.AutoSize = True
        Me.label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label15.Location = New System.Drawing.Point(95, 48)
        Me.label15.Name = StringTable.GetString(609244225)
        Me.label15.Size = New System.Drawing.Size(25, 13)
        Me.label15.TabIndex = 57
        Me.label15.Text = StringTable.GetString(609243749)
        '
        'footerCheckBox
        '
        Me.footerCheckBox.AutoSize = True
        Me.footerCheckBox.Checked = True
        Me.footerCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.footerCheckBox.Location = New System.Drawing.Point(110, 158)
        Me.footerCheckBox.Name = StringTable.GetString(609286799)
        Me.footerCheckBox.Size = New System.Drawing.Size(95, 17)
        Me.footerCheckBox.TabIndex = 7
        Me.footerCheckBox.Text = StringTable.GetString(609287367)
        Me.footerCheckBox.UseVisualStyleBackColor = True
        '
        'label17
        '
        Me.label17.AutoSize = True
        Me.label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label17.Location = New System.Drawing.Point(11, 159)
        Me.label17.Name = StringTable.GetString(609244636)
        Me.label17.Size = New System.Drawing.Size(85, 13)
        Me.label17.TabIndex = 91
        Me.label17.Text = StringTable.GetString(609286801)
        '
        'paperComboBox
        '
        Me.paperComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.paperComboBox.FormattingEnabled = True
        Me.paperComboBox.Location = New System.Drawing.Point(79, 254)
        Me.paperComboBox.Name = StringTable.GetString(609286765)
        Me.paperComboBox.Size = New System.Drawing.Size(286, 21)
        Me.paperComboBox.TabIndex = 9
        '
        'label18
        '
        Me.label18.AutoSize = True
        Me.label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label18.Location = New System.Drawing.Point(11, 258)
        Me.label18.Name = StringTable.GetString(609245026)
        Me.label18.Size = New System.Drawing.Size(68, 13)
        Me.label18.TabIndex = 93
        Me.label18.Text = StringTable.GetString(609286768)
        '
        'line1CheckBox
        '
        Me.line1CheckBox.AutoSize = True
        Me.line1CheckBox.Location = New System.Drawing.Point(500, 395)
        Me.line1CheckBox.Name = "cmdStandaardWaarden"
        Me.line1CheckBox.Size = New System.Drawing.Size(77, 17)
        Me.line1CheckBox.TabIndex = 11
        Me.line1CheckBox.Text = "Standaard"
        Me.line1CheckBox.UseVisualStyleBackColor = True
        '
        'line2CheckBox
        '
        Me.line2CheckBox.AutoSize = True
        Me.line2CheckBox.Location = New System.Drawing.Point(587, 395)
        Me.line2CheckBox.Name = "cmdOk"
        Me.line2CheckBox.Size = New System.Drawing.Size(77, 17)
        Me.line2CheckBox.TabIndex = 12
        Me.line2CheckBox.Text = "OK"
        Me.line2CheckBox.UseVisualStyleBackColor = True
        '
        'line3CheckBox
        '
        Me.line3CheckBox.AutoSize = True
        Me.line3CheckBox.Location = New System.Drawing.Point(674, 395)
        Me.line3CheckBox.Name = StringTable.GetString(609286659)
        Me.line3CheckBox.Size = New System.Drawing.Size(77, 17)
        Me.line3CheckBox.TabIndex = 13
        Me.line3CheckBox.Text = StringTable.GetString(609286678)
        Me.line3CheckBox.UseVisualStyleBackColor = True
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(377, 258)
        Me.TitleLabel.Name = StringTable.GetString(609287141)
        Me.TitleLabel.Size = New System.Drawing.Size(123, 13)
        Me.TitleLabel.TabIndex = 99
        Me.TitleLabel.Text = StringTable.GetString(609287159)
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionTextBox.Location = New System.Drawing.Point(503, 255)
        Me.DescriptionTextBox.MaxLength = 50
        Me.DescriptionTextBox.Name = StringTable.GetString(609287117)
        Me.DescriptionTextBox.Size = New System.Drawing.Size(170, 20)
        Me.DescriptionTextBox.TabIndex = 10
        Me.DescriptionTextBox.Text = StringTable.GetString(609287121)
        '
        'footerGroupBox
        '
        Me.footerGroupBox.Controls.Add(Me.MarginLabelN)
        Me.footerGroupBox.Controls.Add(Me.MarginLabelO)
        Me.footerGroupBox.Controls.Add(Me.footerLeftLabel)
        Me.footerGroupBox.Controls.Add(Me.footerLeftTextBox)
        Me.footerGroupBox.Controls.Add(Me.footerTopLabel)
        Me.footerGroupBox.Controls.Add(Me.footerTopTextBox)
        Me.footerGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.footerGroupBox.Location = New System.Drawing.Point(306, 377)
        Me.footerGroupBox.Name = "GroupBox29"
        Me.footerGroupBox.Size = New System.Drawing.Size(178, 46)
        Me.footerGroupBox.TabIndex = 100
        Me.footerGroupBox.TabStop = False
        Me.footerGroupBox.Text = "Grootte"
        '
        'MarginLabelN
        '
        Me.MarginLabelN.AutoSize = True
        Me.MarginLabelN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarginLabelN.Location = New System.Drawing.Point(153, 23)
        Me.MarginLabelN.Name = StringTable.GetString(609287080)
        Me.MarginLabelN.Size = New System.Drawing.Size(15, 13)
        Me.MarginLabelN.TabIndex = 61
        Me.MarginLabelN.Text = "%"
        '
        'MarginLabelO
        '
        Me.MarginLabelO.AutoSize = True
        Me.MarginLabelO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarginLabelO.Location = New System.Drawing.Point(66, 23)
        Me.MarginLabelO.Name = StringTable.GetString(609287098)
        Me.MarginLabelO.Size = New System.Drawing.Size(15, 13)
        Me.MarginLabelO.TabIndex = 60
        Me.MarginLabelO.Text = "%"
        '
        'footerLeftLabel
        '
        Me.footerLeftLabel.AutoSize = True
        Me.footerLeftLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.footerLeftLabel.Location = New System.Drawing.Point(95, 22)
        Me.footerLeftLabel.Name = StringTable.GetString(609249020)
        Me.footerLeftLabel.Size = New System.Drawing.Size(25, 13)
        Me.footerLeftLabel.TabIndex = 57
        Me.footerLeftLabel.Text = StringTable.GetString(609243749)
        '
        'footerLeftTextBox
        '
        Me.footerLeftTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.footerLeftTextBox.Location = New System.Drawing.Point(121, 19)
        Me.footerLeftTextBox.Name = "txtGrafikGrafiekHoogte"
        Me.footerLeftTextBox.Size = New System.Drawing.Size(31, 20)
        Me.footerLeftTextBox.TabIndex = 1
        Me.footerLeftTextBox.Text = "100%"
        Me.footerLeftTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'footerTopLabel
        '
        Me.footerTopLabel.AutoSize = True
        Me.footerTopLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.footerTopLabel.Location = New System.Drawing.Point(5, 22)
        Me.footerTopLabel.Name = StringTable.GetString(609250115)
        Me.footerTopLabel.Size = New System.Drawing.Size(26, 13)
        Me.footerTopLabel.TabIndex = 51
        Me.footerTopLabel.Text = "Links"
        '
        'footerTopTextBox
        '
        Me.footerTopTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.footerTopTextBox.Location = New System.Drawing.Point(33, 19)
        Me.footerTopTextBox.Name = "txtGrafikGrafiekBreedte"
        Me.footerTopTextBox.Size = New System.Drawing.Size(31, 20)
        Me.footerTopTextBox.TabIndex = 0
        Me.footerTopTextBox.Text = "100%"
        Me.footerTopTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'mediumFontSizeComboBox
        '
        Me.mediumFontSizeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.mediumFontSizeComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mediumFontSizeComboBox.FormattingEnabled = True
        Me.mediumFontSizeComboBox.Items.AddRange(New Object() {"Januari", "Februari", "Maart", "April", "Mei", "Juni", "Juli", "Augustus", "September", "Oktober", "November", "December"})
        Me.mediumFontSizeComboBox.Location = New System.Drawing.Point(168, 67)
        Me.mediumFontSizeComboBox.Name = "ComboBox3"
        Me.mediumFontSizeComboBox.Size = New System.Drawing.Size(56, 21)
        Me.mediumFontSizeComboBox.TabIndex = 107
        '
        'entryFontSizeComboBox
        '
        Me.entryFontSizeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.entryFontSizeComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.entryFontSizeComboBox.FormattingEnabled = True
        Me.entryFontSizeComboBox.Items.AddRange(New Object() {"Januari", "Februari", "Maart", "April", "Mei", "Juni", "Juli", "Augustus", "September", "Oktober", "November", "December"})
        Me.entryFontSizeComboBox.Location = New System.Drawing.Point(168, 42)
        Me.entryFontSizeComboBox.Name = StringTable.GetString(609286374)
        Me.entryFontSizeComboBox.Size = New System.Drawing.Size(56, 21)
        Me.entryFontSizeComboBox.TabIndex = 106
        '
        'MarginLabelP
        '
        Me.MarginLabelP.AutoSize = True
        Me.MarginLabelP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarginLabelP.Location = New System.Drawing.Point(10, 47)
        Me.MarginLabelP.Name = "IntLabel99"
        Me.MarginLabelP.Size = New System.Drawing.Size(156, 13)
        Me.MarginLabelP.TabIndex = 110
        Me.MarginLabelP.Text = "Boren uit gegevens overnemen"
        '
        'entryFontGroupBox
        '
        Me.entryFontGroupBox.Controls.Add(Me.entryFontList)
        Me.entryFontGroupBox.Controls.Add(Me.MarginLabelQ)
        Me.entryFontGroupBox.Controls.Add(Me.entryFontSizeComboBox)
        Me.entryFontGroupBox.Controls.Add(Me.mediumFontSizeComboBox)
        Me.entryFontGroupBox.Controls.Add(Me.MarginLabelP)
        Me.entryFontGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.entryFontGroupBox.Location = New System.Drawing.Point(686, 22)
        Me.entryFontGroupBox.Name = "GroupBox20"
        Me.entryFontGroupBox.Size = New System.Drawing.Size(230, 96)
        Me.entryFontGroupBox.TabIndex = 117
        Me.entryFontGroupBox.TabStop = False
        Me.entryFontGroupBox.Text = "Traditionele Boortechniek"
        '
        'MarginLabelQ
        '
        Me.MarginLabelQ.AutoSize = True
        Me.MarginLabelQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarginLabelQ.Location = New System.Drawing.Point(50, 71)
        Me.MarginLabelQ.Name = "CheckBox11"
        Me.MarginLabelQ.Size = New System.Drawing.Size(116, 13)
        Me.MarginLabelQ.TabIndex = 117
        Me.MarginLabelQ.Text = "Uickstaande Westerlijn"
        '
        'reportFontGroupBox
        '
        Me.reportFontGroupBox.Controls.Add(Me.reportFontList)
        Me.reportFontGroupBox.Controls.Add(Me.OptionLabelA)
        Me.reportFontGroupBox.Controls.Add(Me.reportFontSizeComboBox)
        Me.reportFontGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reportFontGroupBox.Location = New System.Drawing.Point(686, 126)
        Me.reportFontGroupBox.Name = "GroupBox2"
        Me.reportFontGroupBox.Size = New System.Drawing.Size(230, 72)
        Me.reportFontGroupBox.TabIndex = 118
        Me.reportFontGroupBox.TabStop = False
        Me.reportFontGroupBox.Text = "Assen"
        '
        'OptionLabelA
        '
        Me.OptionLabelA.AutoSize = True
        Me.OptionLabelA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionLabelA.Location = New System.Drawing.Point(50, 47)
        Me.OptionLabelA.Name = "Label50"
        Me.OptionLabelA.Size = New System.Drawing.Size(116, 13)
        Me.OptionLabelA.TabIndex = 117
        Me.OptionLabelA.Text = "Uickstaande Westerlijn"
        '
        'reportFontSizeComboBox
        '
        Me.reportFontSizeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.reportFontSizeComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reportFontSizeComboBox.FormattingEnabled = True
        Me.reportFontSizeComboBox.Items.AddRange(New Object() {"Januari", "Februari", "Maart", "April", "Mei", "Juni", "Juli", "Augustus", "September", "Oktober", "November", "December"})
        Me.reportFontSizeComboBox.Location = New System.Drawing.Point(168, 43)
        Me.reportFontSizeComboBox.Name = "chkGrafikHorzAssen"
        Me.reportFontSizeComboBox.Size = New System.Drawing.Size(56, 21)
        Me.reportFontSizeComboBox.TabIndex = 107
        '
        'ForeColorLabel
        '
        Me.ForeColorLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ForeColorLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ForeColorLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColorLabel.Location = New System.Drawing.Point(17, 17)
        Me.ForeColorLabel.Name = "VertLabel4"
        Me.ForeColorLabel.Size = New System.Drawing.Size(67, 23)
        Me.ForeColorLabel.TabIndex = 119
        Me.ForeColorLabel.Text = "Ja"
        Me.ForeColorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HintToolTip.SetToolTip(Me.ForeColorLabel, StringTable.GetString(609286203))
        '
        'BackColorLabel
        '
        Me.BackColorLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BackColorLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackColorLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackColorLabel.Location = New System.Drawing.Point(90, 17)
        Me.BackColorLabel.Name = "VertLabel6"
        Me.BackColorLabel.Size = New System.Drawing.Size(67, 23)
        Me.BackColorLabel.TabIndex = 120
        Me.BackColorLabel.Text = "Nee"
        Me.BackColorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HintToolTip.SetToolTip(Me.BackColorLabel, StringTable.GetString(609286203))
        '
        'TextColorLabel
        '
        Me.TextColorLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextColorLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextColorLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextColorLabel.Location = New System.Drawing.Point(163, 17)
        Me.TextColorLabel.Name = "VertLabel7"
        Me.TextColorLabel.Size = New System.Drawing.Size(67, 23)
        Me.TextColorLabel.TabIndex = 121
        Me.TextColorLabel.Text = "Alle"
        Me.TextColorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HintToolTip.SetToolTip(Me.TextColorLabel, StringTable.GetString(609286203))
        '
        'reportFontList
        '
        Me.reportFontList.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.reportFontList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.reportFontList.FormattingEnabled = True
        Me.reportFontList.IntegralHeight = False
        Me.reportFontList.Location = New System.Drawing.Point(11, 16)
        Me.reportFontList.MaxDropDownItems = 20
        Me.reportFontList.Name = "ComboBox1"
        Me.reportFontList.Size = New System.Drawing.Size(212, 21)
        Me.reportFontList.TabIndex = 119
        '
        'entryFontList
        '
        Me.entryFontList.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.entryFontList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.entryFontList.FormattingEnabled = True
        Me.entryFontList.IntegralHeight = False
        Me.entryFontList.Location = New System.Drawing.Point(11, 16)
        Me.entryFontList.MaxDropDownItems = 20
        Me.entryFontList.Name = "ComboBox2"
        Me.entryFontList.Size = New System.Drawing.Size(212, 21)
        Me.entryFontList.TabIndex = 118
        '
        'footerEditor
        '
        Me.footerEditor.SetSelectionBold(False)
        Me.footerEditor.ApplyFontToSelection(New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Me.footerEditor.Location = New System.Drawing.Point(11, 175)
        Me.footerEditor.Name = "ListBox3"
        Me.footerEditor.SetEditorFont(New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Me.footerEditor.Size = New System.Drawing.Size(662, 73)
        Me.footerEditor.SetSelectedText(String.Empty)
        Me.footerEditor.TabIndex = 103
        Me.footerEditor.SetEditorText(String.Empty)
        '
        'leftEditor
        '
        Me.leftEditor.SetSelectionBold(False)
        Me.leftEditor.ApplyFontToSelection(New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Me.leftEditor.Location = New System.Drawing.Point(11, 22)
        Me.leftEditor.Name = "ListBox2"
        Me.leftEditor.SetEditorFont(New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Me.leftEditor.Size = New System.Drawing.Size(324, 130)
        Me.leftEditor.SetSelectedText(String.Empty)
        Me.leftEditor.TabIndex = 102
        Me.leftEditor.SetEditorText(String.Empty)
        '
        'rightEditor
        '
        Me.rightEditor.SetSelectionBold(False)
        Me.rightEditor.ApplyFontToSelection(New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Me.rightEditor.Location = New System.Drawing.Point(349, 22)
        Me.rightEditor.Name = "ListBox1"
        Me.rightEditor.SetEditorFont(New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Me.rightEditor.Size = New System.Drawing.Size(324, 130)
        Me.rightEditor.SetSelectedText(String.Empty)
        Me.rightEditor.TabIndex = 101
        Me.rightEditor.SetEditorText(String.Empty)
        '
        'ColorGroupBox
        '
        Me.ColorGroupBox.Controls.Add(Me.TextColorLabel)
        Me.ColorGroupBox.Controls.Add(Me.BackColorLabel)
        Me.ColorGroupBox.Controls.Add(Me.ForeColorLabel)
        Me.ColorGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColorGroupBox.Location = New System.Drawing.Point(5, 377)
        Me.ColorGroupBox.Name = StringTable.GetString(609286509)
        Me.ColorGroupBox.Size = New System.Drawing.Size(248, 46)
        Me.ColorGroupBox.TabIndex = 122
        Me.ColorGroupBox.TabStop = False
        Me.ColorGroupBox.Text = "Gescheiden tijdgrafieken"
        '
        'frmPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(921, 426)
        Me.Controls.Add(Me.ColorGroupBox)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.reportFontGroupBox)
        Me.Controls.Add(Me.entryFontGroupBox)
        Me.Controls.Add(Me.sexSCheckBox)
        Me.Controls.Add(Me.footerEditor)
        Me.Controls.Add(Me.leftEditor)
        Me.Controls.Add(Me.rightEditor)
        Me.Controls.Add(Me.footerGroupBox)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.DescriptionTextBox)
        Me.Controls.Add(Me.line3CheckBox)
        Me.Controls.Add(Me.line2CheckBox)
        Me.Controls.Add(Me.line1CheckBox)
        Me.Controls.Add(Me.label18)
        Me.Controls.Add(Me.paperComboBox)
        Me.Controls.Add(Me.label17)
        Me.Controls.Add(Me.footerCheckBox)
        Me.Controls.Add(Me.groupBox6)
        Me.Controls.Add(Me.label14)
        Me.Controls.Add(Me.groupBox5)
        Me.Controls.Add(Me.groupBox4)
        Me.Controls.Add(Me.groupBox3)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.rightCheckBox)
        Me.Controls.Add(Me.leftCheckBox)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.exitButton)
        Me.Controls.Add(Me.saveButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pagina aanpassen"
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        Me.groupBox3.ResumeLayout(False)
        Me.groupBox3.PerformLayout()
        Me.groupBox4.ResumeLayout(False)
        Me.groupBox4.PerformLayout()
        Me.groupBox5.ResumeLayout(False)
        Me.groupBox5.PerformLayout()
        Me.groupBox6.ResumeLayout(False)
        Me.groupBox6.PerformLayout()
        Me.footerGroupBox.ResumeLayout(False)
        Me.footerGroupBox.PerformLayout()
        Me.entryFontGroupBox.ResumeLayout(False)
        Me.entryFontGroupBox.PerformLayout()
        Me.reportFontGroupBox.ResumeLayout(False)
        Me.reportFontGroupBox.PerformLayout()
        Me.ColorGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
