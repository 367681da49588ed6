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
        Me.GetLabel1 = New System.Windows.Forms.Label
        Me.GetTextBox1 = New System.Windows.Forms.TextBox
        Me.GetLabel2 = New System.Windows.Forms.Label
        Me.GetTextBox2 = New System.Windows.Forms.TextBox
        Me.GetLabel3 = New System.Windows.Forms.Label
        Me.GetTextBox3 = New System.Windows.Forms.TextBox
        Me.GetLabel4 = New System.Windows.Forms.Label
        Me.GetTextBox4 = New System.Windows.Forms.TextBox
        Me.GetGroupBox1 = New System.Windows.Forms.GroupBox
        Me.MarginLabelF = New System.Windows.Forms.Label
        Me.MarginLabelG = New System.Windows.Forms.Label
        Me.MarginLabelH = New System.Windows.Forms.Label
        Me.MarginLabelI = New System.Windows.Forms.Label
        Me.GetLabel5 = New System.Windows.Forms.Label
        Me.GetCheckBox1 = New System.Windows.Forms.CheckBox
        Me.GetCheckBox2 = New System.Windows.Forms.CheckBox
        Me.SetFontDialog1 = New System.Windows.Forms.FontDialog
        Me.GetGroupBox2 = New System.Windows.Forms.GroupBox
        Me.GetTextBox6 = New System.Windows.Forms.TextBox
        Me.ColorLabelA = New System.Windows.Forms.Label
        Me.ColorLabelB = New System.Windows.Forms.Label
        Me.GetCheckBox3 = New System.Windows.Forms.CheckBox
        Me.GetTextBox5 = New System.Windows.Forms.TextBox
        Me.GetLabel7 = New System.Windows.Forms.Label
        Me.GetLabel6 = New System.Windows.Forms.Label
        Me.GetGroupBox3 = New System.Windows.Forms.GroupBox
        Me.MarginLabelB = New System.Windows.Forms.Label
        Me.MarginLabelC = New System.Windows.Forms.Label
        Me.GetTextBox7 = New System.Windows.Forms.TextBox
        Me.GetTextBox8 = New System.Windows.Forms.TextBox
        Me.GetCheckBox4 = New System.Windows.Forms.CheckBox
        Me.GetLabel8 = New System.Windows.Forms.Label
        Me.GetLabel9 = New System.Windows.Forms.Label
        Me.GetGroupBox4 = New System.Windows.Forms.GroupBox
        Me.GetTextBox10 = New System.Windows.Forms.TextBox
        Me.GetTextBox9 = New System.Windows.Forms.TextBox
        Me.MarginLabelD = New System.Windows.Forms.Label
        Me.MarginLabelE = New System.Windows.Forms.Label
        Me.SetCheckBox6 = New System.Windows.Forms.CheckBox
        Me.GetLabel10 = New System.Windows.Forms.Label
        Me.GetLabel11 = New System.Windows.Forms.Label
        Me.GetCheckBox5 = New System.Windows.Forms.CheckBox
        Me.GetGroupBox5 = New System.Windows.Forms.GroupBox
        Me.SetTextBox12 = New System.Windows.Forms.TextBox
        Me.GetTextBox11 = New System.Windows.Forms.TextBox
        Me.MarginLabelJ = New System.Windows.Forms.Label
        Me.MarginLabelK = New System.Windows.Forms.Label
        Me.GetCheckBox7 = New System.Windows.Forms.CheckBox
        Me.GetLabel12 = New System.Windows.Forms.Label
        Me.GetLabel13 = New System.Windows.Forms.Label
        Me.GetLabel14 = New System.Windows.Forms.Label
        Me.GetButton1 = New System.Windows.Forms.Button
        Me.GetButton2 = New System.Windows.Forms.Button
        Me.SetGroupBox6 = New System.Windows.Forms.GroupBox
        Me.SetTextBox14 = New System.Windows.Forms.TextBox
        Me.MarginLabelL = New System.Windows.Forms.Label
        Me.MarginLabelM = New System.Windows.Forms.Label
        Me.GetCheckBox8 = New System.Windows.Forms.CheckBox
        Me.GetCheckBox9 = New System.Windows.Forms.CheckBox
        Me.GetTextBox13 = New System.Windows.Forms.TextBox
        Me.GetLabel16 = New System.Windows.Forms.Label
        Me.GetLabel15 = New System.Windows.Forms.Label
        Me.GetCheckBox10 = New System.Windows.Forms.CheckBox
        Me.GetLabel17 = New System.Windows.Forms.Label
        Me.GetComboBox1 = New System.Windows.Forms.ComboBox
        Me.GetLabel18 = New System.Windows.Forms.Label
        Me.SetCheckBox11 = New System.Windows.Forms.CheckBox
        Me.DefaultCheckBox = New System.Windows.Forms.CheckBox
        Me.LastCheckBox = New System.Windows.Forms.CheckBox
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox
        Me.PaperGroupBox = New System.Windows.Forms.GroupBox
        Me.MarginLabelN = New System.Windows.Forms.Label
        Me.MarginLabelO = New System.Windows.Forms.Label
        Me.WidthLabel = New System.Windows.Forms.Label
        Me.WidthTextBox = New System.Windows.Forms.TextBox
        Me.HeightLabel = New System.Windows.Forms.Label
        Me.HeightTextBox = New System.Windows.Forms.TextBox
        Me.UnitComboBox = New System.Windows.Forms.ComboBox
        Me.OrientationComboBox = New System.Windows.Forms.ComboBox
        Me.MarginLabelP = New System.Windows.Forms.Label
        Me.MarginGroupBox = New System.Windows.Forms.GroupBox
        Me.MarginLabelQ = New System.Windows.Forms.Label
        Me.OptionsGroupBox = New System.Windows.Forms.GroupBox
        Me.OptionLabelA = New System.Windows.Forms.Label
        Me.OptionComboBox = New System.Windows.Forms.ComboBox
        Me.ColorPicker = New System.Windows.Forms.ColorDialog
        Me.ForeColorLabel = New System.Windows.Forms.Label
        Me.BackColorLabel = New System.Windows.Forms.Label
        Me.TextColorLabel = New System.Windows.Forms.Label
        Me.HintToolTip = New System.Windows.Forms.ToolTip(Me._components)
        Me.OrientationList = New ImageComboBox
        Me.PaperSizeList = New ImageComboBox
        Me.RightValueEditor = New RichTextEditor
        Me.LeftValueEditor = New RichTextEditor
        Me.TopValueEditor = New RichTextEditor
        Me.ColorGroupBox = New System.Windows.Forms.GroupBox
        Me.GetGroupBox1.SuspendLayout()
        Me.GetGroupBox2.SuspendLayout()
        Me.GetGroupBox3.SuspendLayout()
        Me.GetGroupBox4.SuspendLayout()
        Me.GetGroupBox5.SuspendLayout()
        Me.SetGroupBox6.SuspendLayout()
        Me.PaperGroupBox.SuspendLayout()
        Me.MarginGroupBox.SuspendLayout()
        Me.OptionsGroupBox.SuspendLayout()
        Me.ColorGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'GetLabel1
        '
        Me.GetLabel1.AutoSize = True
        Me.GetLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel1.Location = New System.Drawing.Point(5, 25)
        Me.GetLabel1.Name = StringTable.GetString(609250091)
        Me.GetLabel1.Size = New System.Drawing.Size(26, 13)
        Me.GetLabel1.TabIndex = 51
        Me.GetLabel1.Text = "Links"
        '
        'GetTextBox1
        '
        Me.GetTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox1.Location = New System.Drawing.Point(34, 22)
        Me.GetTextBox1.Name = "txtGrafikPosX"
        Me.GetTextBox1.Size = New System.Drawing.Size(31, 20)
        Me.GetTextBox1.TabIndex = 0
        Me.GetTextBox1.Text = "0"
        Me.GetTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GetLabel2
        '
        Me.GetLabel2.AutoSize = True
        Me.GetLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel2.Location = New System.Drawing.Point(5, 56)
        Me.GetLabel2.Name = StringTable.GetString(609252607)
        Me.GetLabel2.Size = New System.Drawing.Size(25, 13)
        Me.GetLabel2.TabIndex = 57
        Me.GetLabel2.Text = StringTable.GetString(609243749)
        '
        'GetTextBox2
        '
        Me.GetTextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox2.Location = New System.Drawing.Point(34, 53)
        Me.GetTextBox2.Name = "txtGrafikPosY"
        Me.GetTextBox2.Size = New System.Drawing.Size(31, 20)
        Me.GetTextBox2.TabIndex = 1
        Me.GetTextBox2.Text = "0"
        Me.GetTextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GetLabel3
        '
        Me.GetLabel3.AutoSize = True
        Me.GetLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel3.Location = New System.Drawing.Point(86, 25)
        Me.GetLabel3.Name = StringTable.GetString(609249849)
        Me.GetLabel3.Size = New System.Drawing.Size(40, 13)
        Me.GetLabel3.TabIndex = 59
        Me.GetLabel3.Text = StringTable.GetString(609288036)
        '
        'GetTextBox3
        '
        Me.GetTextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox3.Location = New System.Drawing.Point(126, 22)
        Me.GetTextBox3.Name = "txtGrafikBreedte"
        Me.GetTextBox3.Size = New System.Drawing.Size(31, 20)
        Me.GetTextBox3.TabIndex = 2
        Me.GetTextBox3.Text = "0"
        Me.GetTextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GetLabel4
        '
        Me.GetLabel4.AutoSize = True
        Me.GetLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel4.Location = New System.Drawing.Point(94, 55)
        Me.GetLabel4.Name = StringTable.GetString(609248918)
        Me.GetLabel4.Size = New System.Drawing.Size(32, 13)
        Me.GetLabel4.TabIndex = 61
        Me.GetLabel4.Text = StringTable.GetString(609243770)
        '
        'GetTextBox4
        '
        Me.GetTextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox4.Location = New System.Drawing.Point(126, 52)
        Me.GetTextBox4.Name = "txtGrafikHoogte"
        Me.GetTextBox4.Size = New System.Drawing.Size(31, 20)
        Me.GetTextBox4.TabIndex = 3
        Me.GetTextBox4.Text = "0"
        Me.GetTextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GetGroupBox1
        '
        Me.GetGroupBox1.Controls.Add(Me.GetTextBox4)
        Me.GetGroupBox1.Controls.Add(Me.MarginLabelF)
        Me.GetGroupBox1.Controls.Add(Me.MarginLabelG)
        Me.GetGroupBox1.Controls.Add(Me.GetTextBox3)
        Me.GetGroupBox1.Controls.Add(Me.MarginLabelH)
        Me.GetGroupBox1.Controls.Add(Me.MarginLabelI)
        Me.GetGroupBox1.Controls.Add(Me.GetLabel4)
        Me.GetGroupBox1.Controls.Add(Me.GetLabel3)
        Me.GetGroupBox1.Controls.Add(Me.GetLabel2)
        Me.GetGroupBox1.Controls.Add(Me.GetTextBox2)
        Me.GetGroupBox1.Controls.Add(Me.GetLabel1)
        Me.GetGroupBox1.Controls.Add(Me.GetTextBox1)
        Me.GetGroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetGroupBox1.Location = New System.Drawing.Point(709, 205)
        Me.GetGroupBox1.Name = "GroupBox1"
        Me.GetGroupBox1.Size = New System.Drawing.Size(178, 79)
        Me.GetGroupBox1.TabIndex = 62
        Me.GetGroupBox1.TabStop = False
        Me.GetGroupBox1.Text = "Tekst"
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
        'GetLabel5
        '
        Me.GetLabel5.AutoSize = True
        Me.GetLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel5.Location = New System.Drawing.Point(11, 4)
        Me.GetLabel5.Name = StringTable.GetString(609255300)
        Me.GetLabel5.Size = New System.Drawing.Size(131, 13)
        Me.GetLabel5.TabIndex = 64
        Me.GetLabel5.Text = StringTable.GetString(609287953)
        '
        'GetCheckBox1
        '
        Me.GetCheckBox1.AutoSize = True
        Me.GetCheckBox1.Checked = True
        Me.GetCheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GetCheckBox1.Location = New System.Drawing.Point(240, 3)
        Me.GetCheckBox1.Name = "chkGrafikBreedte"
        Me.GetCheckBox1.Size = New System.Drawing.Size(95, 17)
        Me.GetCheckBox1.TabIndex = 1
        Me.GetCheckBox1.Text = StringTable.GetString(609287367)
        Me.GetCheckBox1.UseVisualStyleBackColor = True
        '
        'GetCheckBox2
        '
        Me.GetCheckBox2.AutoSize = True
        Me.GetCheckBox2.Checked = True
        Me.GetCheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GetCheckBox2.Location = New System.Drawing.Point(578, 3)
        Me.GetCheckBox2.Name = "chkGrafikWeekNummers"
        Me.GetCheckBox2.Size = New System.Drawing.Size(95, 17)
        Me.GetCheckBox2.TabIndex = 4
        Me.GetCheckBox2.Text = StringTable.GetString(609287367)
        Me.GetCheckBox2.UseVisualStyleBackColor = True
        '
        'GetGroupBox2
        '
        Me.GetGroupBox2.Controls.Add(Me.GetTextBox6)
        Me.GetGroupBox2.Controls.Add(Me.ColorLabelA)
        Me.GetGroupBox2.Controls.Add(Me.ColorLabelB)
        Me.GetGroupBox2.Controls.Add(Me.GetCheckBox3)
        Me.GetGroupBox2.Controls.Add(Me.GetTextBox5)
        Me.GetGroupBox2.Controls.Add(Me.GetLabel7)
        Me.GetGroupBox2.Controls.Add(Me.GetLabel6)
        Me.GetGroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetGroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GetGroupBox2.Location = New System.Drawing.Point(5, 297)
        Me.GetGroupBox2.Name = "GroupBox6"
        Me.GetGroupBox2.Size = New System.Drawing.Size(178, 74)
        Me.GetGroupBox2.TabIndex = 73
        Me.GetGroupBox2.TabStop = False
        Me.GetGroupBox2.Text = "Marges"
        '
        'GetTextBox6
        '
        Me.GetTextBox6.Enabled = False
        Me.GetTextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox6.Location = New System.Drawing.Point(34, 44)
        Me.GetTextBox6.Name = "txtGrafikHoogte2"
        Me.GetTextBox6.Size = New System.Drawing.Size(32, 20)
        Me.GetTextBox6.TabIndex = 0
        Me.GetTextBox6.Text = "0"
        Me.GetTextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        'GetCheckBox3
        '
        Me.GetCheckBox3.AutoSize = True
        Me.GetCheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetCheckBox3.Location = New System.Drawing.Point(10, 18)
        Me.GetCheckBox3.Name = "Label44"
        Me.GetCheckBox3.Size = New System.Drawing.Size(159, 17)
        Me.GetCheckBox3.TabIndex = 2
        Me.GetCheckBox3.Text = "Marges gelijk houden"
        Me.GetCheckBox3.UseVisualStyleBackColor = True
        '
        'GetTextBox5
        '
        Me.GetTextBox5.Enabled = False
        Me.GetTextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox5.Location = New System.Drawing.Point(122, 44)
        Me.GetTextBox5.Name = "Label47"
        Me.GetTextBox5.Size = New System.Drawing.Size(32, 20)
        Me.GetTextBox5.TabIndex = 1
        Me.GetTextBox5.Text = "0"
        Me.GetTextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GetLabel7
        '
        Me.GetLabel7.AutoSize = True
        Me.GetLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel7.Location = New System.Drawing.Point(8, 47)
        Me.GetLabel7.Name = "Label51"
        Me.GetLabel7.Size = New System.Drawing.Size(26, 13)
        Me.GetLabel7.TabIndex = 51
        Me.GetLabel7.Text = "Links"
        '
        'GetLabel6
        '
        Me.GetLabel6.AutoSize = True
        Me.GetLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel6.Location = New System.Drawing.Point(98, 47)
        Me.GetLabel6.Name = "chkGlobalMargins"
        Me.GetLabel6.Size = New System.Drawing.Size(25, 13)
        Me.GetLabel6.TabIndex = 57
        Me.GetLabel6.Text = StringTable.GetString(609243749)
        '
        'GetGroupBox3
        '
        Me.GetGroupBox3.Controls.Add(Me.MarginLabelB)
        Me.GetGroupBox3.Controls.Add(Me.MarginLabelC)
        Me.GetGroupBox3.Controls.Add(Me.GetTextBox7)
        Me.GetGroupBox3.Controls.Add(Me.GetTextBox8)
        Me.GetGroupBox3.Controls.Add(Me.GetCheckBox4)
        Me.GetGroupBox3.Controls.Add(Me.GetLabel8)
        Me.GetGroupBox3.Controls.Add(Me.GetLabel9)
        Me.GetGroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetGroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GetGroupBox3.Location = New System.Drawing.Point(188, 297)
        Me.GetGroupBox3.Name = "GroupBox30"
        Me.GetGroupBox3.Size = New System.Drawing.Size(178, 74)
        Me.GetGroupBox3.TabIndex = 74
        Me.GetGroupBox3.TabStop = False
        Me.GetGroupBox3.Text = "Andere"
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
        'GetTextBox7
        '
        Me.GetTextBox7.Enabled = False
        Me.GetTextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox7.Location = New System.Drawing.Point(122, 44)
        Me.GetTextBox7.Name = StringTable.GetString(609287246)
        Me.GetTextBox7.Size = New System.Drawing.Size(31, 20)
        Me.GetTextBox7.TabIndex = 1
        Me.GetTextBox7.Text = "100%"
        Me.GetTextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GetTextBox8
        '
        Me.GetTextBox8.Enabled = False
        Me.GetTextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox8.Location = New System.Drawing.Point(34, 44)
        Me.GetTextBox8.Name = StringTable.GetString(609287258)
        Me.GetTextBox8.Size = New System.Drawing.Size(31, 20)
        Me.GetTextBox8.TabIndex = 0
        Me.GetTextBox8.Text = "0"
        Me.GetTextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GetCheckBox4
        '
        Me.GetCheckBox4.AutoSize = True
        Me.GetCheckBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetCheckBox4.Location = New System.Drawing.Point(15, 18)
        Me.GetCheckBox4.Name = StringTable.GetString(609287214)
        Me.GetCheckBox4.Size = New System.Drawing.Size(150, 17)
        Me.GetCheckBox4.TabIndex = 2
        Me.GetCheckBox4.Text = StringTable.GetString(609287217)
        Me.GetCheckBox4.UseVisualStyleBackColor = True
        '
        'GetLabel8
        '
        Me.GetLabel8.AutoSize = True
        Me.GetLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel8.Location = New System.Drawing.Point(98, 47)
        Me.GetLabel8.Name = StringTable.GetString(609244179)
        Me.GetLabel8.Size = New System.Drawing.Size(25, 13)
        Me.GetLabel8.TabIndex = 57
        Me.GetLabel8.Text = StringTable.GetString(609243749)
        '
        'GetLabel9
        '
        Me.GetLabel9.AutoSize = True
        Me.GetLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel9.Location = New System.Drawing.Point(9, 47)
        Me.GetLabel9.Name = StringTable.GetString(609244523)
        Me.GetLabel9.Size = New System.Drawing.Size(26, 13)
        Me.GetLabel9.TabIndex = 51
        Me.GetLabel9.Text = "Links"
        '
        'GetGroupBox4
        '
        Me.GetGroupBox4.Controls.Add(Me.GetTextBox10)
        Me.GetGroupBox4.Controls.Add(Me.GetTextBox9)
        Me.GetGroupBox4.Controls.Add(Me.MarginLabelD)
        Me.GetGroupBox4.Controls.Add(Me.MarginLabelE)
        Me.GetGroupBox4.Controls.Add(Me.SetCheckBox6)
        Me.GetGroupBox4.Controls.Add(Me.GetLabel10)
        Me.GetGroupBox4.Controls.Add(Me.GetLabel11)
        Me.GetGroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetGroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GetGroupBox4.Location = New System.Drawing.Point(371, 297)
        Me.GetGroupBox4.Name = "GroupBox18"
        Me.GetGroupBox4.Size = New System.Drawing.Size(178, 74)
        Me.GetGroupBox4.TabIndex = 75
        Me.GetGroupBox4.TabStop = False
        Me.GetGroupBox4.Text = "Verdelingen"
        '
        'GetTextBox10
        '
        Me.GetTextBox10.Enabled = False
        Me.GetTextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox10.Location = New System.Drawing.Point(34, 44)
        Me.GetTextBox10.Name = "txtGrafikHoogte4"
        Me.GetTextBox10.Size = New System.Drawing.Size(31, 20)
        Me.GetTextBox10.TabIndex = 0
        Me.GetTextBox10.Text = "0"
        Me.GetTextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GetTextBox9
        '
        Me.GetTextBox9.Enabled = False
        Me.GetTextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox9.Location = New System.Drawing.Point(122, 44)
        Me.GetTextBox9.Name = "txtGrafikBreedte4"
        Me.GetTextBox9.Size = New System.Drawing.Size(31, 20)
        Me.GetTextBox9.TabIndex = 1
        Me.GetTextBox9.Text = "100"
        Me.GetTextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        'SetCheckBox6
        '
        Me.SetCheckBox6.AutoSize = True
        Me.SetCheckBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetCheckBox6.Location = New System.Drawing.Point(17, 18)
        Me.SetCheckBox6.Name = "Label64"
        Me.SetCheckBox6.Size = New System.Drawing.Size(149, 17)
        Me.SetCheckBox6.TabIndex = 2
        Me.SetCheckBox6.Text = "Verdelingen gelijk houden"
        Me.SetCheckBox6.UseVisualStyleBackColor = True
        '
        'GetLabel10
        '
        Me.GetLabel10.AutoSize = True
        Me.GetLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel10.Location = New System.Drawing.Point(98, 47)
        Me.GetLabel10.Name = "Label65"
        Me.GetLabel10.Size = New System.Drawing.Size(25, 13)
        Me.GetLabel10.TabIndex = 57
        Me.GetLabel10.Text = StringTable.GetString(609243749)
        '
        'GetLabel11
        '
        Me.GetLabel11.AutoSize = True
        Me.GetLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel11.Location = New System.Drawing.Point(9, 47)
        Me.GetLabel11.Name = "Label66"
        Me.GetLabel11.Size = New System.Drawing.Size(26, 13)
        Me.GetLabel11.TabIndex = 51
        Me.GetLabel11.Text = "Links"
        '
        'GetCheckBox5
        '
        Me.GetCheckBox5.AutoSize = True
        Me.GetCheckBox5.Location = New System.Drawing.Point(409, 296)
        Me.GetCheckBox5.Name = "chkGrafikHoogte"
        Me.GetCheckBox5.Size = New System.Drawing.Size(87, 17)
        Me.GetCheckBox5.TabIndex = 3
        Me.GetCheckBox5.Text = "Alle Gedeeld"
        Me.GetCheckBox5.UseVisualStyleBackColor = True
        '
        'GetGroupBox5
        '
        Me.GetGroupBox5.Controls.Add(Me.SetTextBox12)
        Me.GetGroupBox5.Controls.Add(Me.GetTextBox11)
        Me.GetGroupBox5.Controls.Add(Me.MarginLabelJ)
        Me.GetGroupBox5.Controls.Add(Me.MarginLabelK)
        Me.GetGroupBox5.Controls.Add(Me.GetCheckBox7)
        Me.GetGroupBox5.Controls.Add(Me.GetLabel12)
        Me.GetGroupBox5.Controls.Add(Me.GetLabel13)
        Me.GetGroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetGroupBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetGroupBox5.Location = New System.Drawing.Point(554, 297)
        Me.GetGroupBox5.Name = "GroupBox25"
        Me.GetGroupBox5.Size = New System.Drawing.Size(178, 74)
        Me.GetGroupBox5.TabIndex = 76
        Me.GetGroupBox5.TabStop = False
        Me.GetGroupBox5.Text = "Achtergrondfiguur"
        '
        'SetTextBox12
        '
        Me.SetTextBox12.Enabled = False
        Me.SetTextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetTextBox12.Location = New System.Drawing.Point(34, 44)
        Me.SetTextBox12.Name = "txtGrafikHoogte1"
        Me.SetTextBox12.Size = New System.Drawing.Size(31, 20)
        Me.SetTextBox12.TabIndex = 0
        Me.SetTextBox12.Text = "0"
        Me.SetTextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GetTextBox11
        '
        Me.GetTextBox11.Enabled = False
        Me.GetTextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox11.Location = New System.Drawing.Point(122, 44)
        Me.GetTextBox11.Name = "txtGrafikBreedte1"
        Me.GetTextBox11.Size = New System.Drawing.Size(31, 20)
        Me.GetTextBox11.TabIndex = 1
        Me.GetTextBox11.Text = "10"
        Me.GetTextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        'GetCheckBox7
        '
        Me.GetCheckBox7.AutoSize = True
        Me.GetCheckBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetCheckBox7.Location = New System.Drawing.Point(13, 18)
        Me.GetCheckBox7.Name = StringTable.GetString(609287492)
        Me.GetCheckBox7.Size = New System.Drawing.Size(154, 17)
        Me.GetCheckBox7.TabIndex = 2
        Me.GetCheckBox7.Text = StringTable.GetString(609287496)
        Me.GetCheckBox7.UseVisualStyleBackColor = True
        '
        'GetLabel12
        '
        Me.GetLabel12.AutoSize = True
        Me.GetLabel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel12.Location = New System.Drawing.Point(98, 47)
        Me.GetLabel12.Name = "Label74"
        Me.GetLabel12.Size = New System.Drawing.Size(25, 13)
        Me.GetLabel12.TabIndex = 57
        Me.GetLabel12.Text = StringTable.GetString(609243749)
        '
        'GetLabel13
        '
        Me.GetLabel13.AutoSize = True
        Me.GetLabel13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel13.Location = New System.Drawing.Point(9, 47)
        Me.GetLabel13.Name = "Label13"
        Me.GetLabel13.Size = New System.Drawing.Size(26, 13)
        Me.GetLabel13.TabIndex = 51
        Me.GetLabel13.Text = "Links"
        '
        'GetLabel14
        '
        Me.GetLabel14.AutoSize = True
        Me.GetLabel14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel14.Location = New System.Drawing.Point(347, 4)
        Me.GetLabel14.Name = "Label67"
        Me.GetLabel14.Size = New System.Drawing.Size(139, 13)
        Me.GetLabel14.TabIndex = 81
        Me.GetLabel14.Text = "Gelijkmatige verdeling van"
        '
        'GetButton1
        '
        Me.GetButton1.Image = ImageResources.Image02()
        Me.GetButton1.Location = New System.Drawing.Point(838, 391)
        Me.GetButton1.Name = StringTable.GetString(609248580)
        Me.GetButton1.Size = New System.Drawing.Size(76, 26)
        Me.GetButton1.TabIndex = 15
        Me.GetButton1.Text = StringTable.GetString(609252154)
        Me.GetButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.GetButton1.UseVisualStyleBackColor = True
        '
        'GetButton2
        '
        Me.GetButton2.Image = ImageResources.Image40()
        Me.GetButton2.Location = New System.Drawing.Point(756, 391)
        Me.GetButton2.Name = StringTable.GetString(609248674)
        Me.GetButton2.Size = New System.Drawing.Size(76, 26)
        Me.GetButton2.TabIndex = 14
        Me.GetButton2.Text = StringTable.GetString(609287446)
        Me.GetButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.GetButton2.UseVisualStyleBackColor = True
        '
        'SetGroupBox6
        '
        Me.SetGroupBox6.Controls.Add(Me.SetTextBox14)
        Me.SetGroupBox6.Controls.Add(Me.MarginLabelL)
        Me.SetGroupBox6.Controls.Add(Me.MarginLabelM)
        Me.SetGroupBox6.Controls.Add(Me.GetCheckBox8)
        Me.SetGroupBox6.Controls.Add(Me.GetCheckBox9)
        Me.SetGroupBox6.Controls.Add(Me.GetTextBox13)
        Me.SetGroupBox6.Controls.Add(Me.GetLabel16)
        Me.SetGroupBox6.Controls.Add(Me.GetLabel15)
        Me.SetGroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetGroupBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SetGroupBox6.Location = New System.Drawing.Point(737, 297)
        Me.SetGroupBox6.Name = "GroupBox5"
        Me.SetGroupBox6.Size = New System.Drawing.Size(178, 74)
        Me.SetGroupBox6.TabIndex = 86
        Me.SetGroupBox6.TabStop = False
        Me.SetGroupBox6.Text = "Elementen van de tijdreeksgrafiek"
        '
        'SetTextBox14
        '
        Me.SetTextBox14.Enabled = False
        Me.SetTextBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetTextBox14.Location = New System.Drawing.Point(32, 45)
        Me.SetTextBox14.Name = "txtGrafikBreedte2"
        Me.SetTextBox14.Size = New System.Drawing.Size(31, 20)
        Me.SetTextBox14.TabIndex = 0
        Me.SetTextBox14.Text = "15000"
        Me.SetTextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        'GetCheckBox8
        '
        Me.GetCheckBox8.AutoSize = True
        Me.GetCheckBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetCheckBox8.Location = New System.Drawing.Point(61, 0)
        Me.GetCheckBox8.Name = "Label40"
        Me.GetCheckBox8.Size = New System.Drawing.Size(87, 17)
        Me.GetCheckBox8.TabIndex = 3
        Me.GetCheckBox8.Text = "Alle Gedeeld"
        Me.GetCheckBox8.UseVisualStyleBackColor = True
        '
        'GetCheckBox9
        '
        Me.GetCheckBox9.AutoSize = True
        Me.GetCheckBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetCheckBox9.Location = New System.Drawing.Point(7, 19)
        Me.GetCheckBox9.Name = "Label41"
        Me.GetCheckBox9.Size = New System.Drawing.Size(169, 17)
        Me.GetCheckBox9.TabIndex = 2
        Me.GetCheckBox9.Text = "Tijdreeks corrigeren t.o.v. trend"
        Me.GetCheckBox9.UseVisualStyleBackColor = True
        '
        'GetTextBox13
        '
        Me.GetTextBox13.Enabled = False
        Me.GetTextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox13.Location = New System.Drawing.Point(120, 45)
        Me.GetTextBox13.Name = "txtDurboven"
        Me.GetTextBox13.Size = New System.Drawing.Size(31, 20)
        Me.GetTextBox13.TabIndex = 1
        Me.GetTextBox13.Text = "0"
        Me.GetTextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GetLabel16
        '
        Me.GetLabel16.AutoSize = True
        Me.GetLabel16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel16.Location = New System.Drawing.Point(7, 48)
        Me.GetLabel16.Name = "chkVPConstanteSprong"
        Me.GetLabel16.Size = New System.Drawing.Size(26, 13)
        Me.GetLabel16.TabIndex = 51
        Me.GetLabel16.Text = "Links"
        '
        'GetLabel15
        '
        Me.GetLabel15.AutoSize = True
        Me.GetLabel15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel15.Location = New System.Drawing.Point(95, 48)
        Me.GetLabel15.Name = StringTable.GetString(609244225)
        Me.GetLabel15.Size = New System.Drawing.Size(25, 13)
        Me.GetLabel15.TabIndex = 57
        Me.GetLabel15.Text = StringTable.GetString(609243749)
        '
        'GetCheckBox10
        '
        Me.GetCheckBox10.AutoSize = True
        Me.GetCheckBox10.Checked = True
        Me.GetCheckBox10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GetCheckBox10.Location = New System.Drawing.Point(110, 158)
        Me.GetCheckBox10.Name = StringTable.GetString(609286799)
        Me.GetCheckBox10.Size = New System.Drawing.Size(95, 17)
        Me.GetCheckBox10.TabIndex = 7
        Me.GetCheckBox10.Text = StringTable.GetString(609287367)
        Me.GetCheckBox10.UseVisualStyleBackColor = True
        '
        'GetLabel17
        '
        Me.GetLabel17.AutoSize = True
        Me.GetLabel17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel17.Location = New System.Drawing.Point(11, 159)
        Me.GetLabel17.Name = StringTable.GetString(609244636)
        Me.GetLabel17.Size = New System.Drawing.Size(85, 13)
        Me.GetLabel17.TabIndex = 91
        Me.GetLabel17.Text = StringTable.GetString(609286801)
        '
        'GetComboBox1
        '
        Me.GetComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetComboBox1.FormattingEnabled = True
        Me.GetComboBox1.Location = New System.Drawing.Point(79, 254)
        Me.GetComboBox1.Name = StringTable.GetString(609286765)
        Me.GetComboBox1.Size = New System.Drawing.Size(286, 21)
        Me.GetComboBox1.TabIndex = 9
        '
        'GetLabel18
        '
        Me.GetLabel18.AutoSize = True
        Me.GetLabel18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel18.Location = New System.Drawing.Point(11, 258)
        Me.GetLabel18.Name = StringTable.GetString(609245026)
        Me.GetLabel18.Size = New System.Drawing.Size(68, 13)
        Me.GetLabel18.TabIndex = 93
        Me.GetLabel18.Text = StringTable.GetString(609286768)
        '
        'SetCheckBox11
        '
        Me.SetCheckBox11.AutoSize = True
        Me.SetCheckBox11.Location = New System.Drawing.Point(500, 395)
        Me.SetCheckBox11.Name = "cmdStandaardWaarden"
        Me.SetCheckBox11.Size = New System.Drawing.Size(77, 17)
        Me.SetCheckBox11.TabIndex = 11
        Me.SetCheckBox11.Text = "Standaard"
        Me.SetCheckBox11.UseVisualStyleBackColor = True
        '
        'DefaultCheckBox
        '
        Me.DefaultCheckBox.AutoSize = True
        Me.DefaultCheckBox.Location = New System.Drawing.Point(587, 395)
        Me.DefaultCheckBox.Name = "cmdOk"
        Me.DefaultCheckBox.Size = New System.Drawing.Size(77, 17)
        Me.DefaultCheckBox.TabIndex = 12
        Me.DefaultCheckBox.Text = "OK"
        Me.DefaultCheckBox.UseVisualStyleBackColor = True
        '
        'LastCheckBox
        '
        Me.LastCheckBox.AutoSize = True
        Me.LastCheckBox.Location = New System.Drawing.Point(674, 395)
        Me.LastCheckBox.Name = StringTable.GetString(609286659)
        Me.LastCheckBox.Size = New System.Drawing.Size(77, 17)
        Me.LastCheckBox.TabIndex = 13
        Me.LastCheckBox.Text = StringTable.GetString(609286678)
        Me.LastCheckBox.UseVisualStyleBackColor = True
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
        'PaperGroupBox
        '
        Me.PaperGroupBox.Controls.Add(Me.MarginLabelN)
        Me.PaperGroupBox.Controls.Add(Me.MarginLabelO)
        Me.PaperGroupBox.Controls.Add(Me.WidthLabel)
        Me.PaperGroupBox.Controls.Add(Me.WidthTextBox)
        Me.PaperGroupBox.Controls.Add(Me.HeightLabel)
        Me.PaperGroupBox.Controls.Add(Me.HeightTextBox)
        Me.PaperGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaperGroupBox.Location = New System.Drawing.Point(306, 377)
        Me.PaperGroupBox.Name = "GroupBox29"
        Me.PaperGroupBox.Size = New System.Drawing.Size(178, 46)
        Me.PaperGroupBox.TabIndex = 100
        Me.PaperGroupBox.TabStop = False
        Me.PaperGroupBox.Text = "Grootte"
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
        'WidthLabel
        '
        Me.WidthLabel.AutoSize = True
        Me.WidthLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WidthLabel.Location = New System.Drawing.Point(95, 22)
        Me.WidthLabel.Name = StringTable.GetString(609249020)
        Me.WidthLabel.Size = New System.Drawing.Size(25, 13)
        Me.WidthLabel.TabIndex = 57
        Me.WidthLabel.Text = StringTable.GetString(609243749)
        '
        'WidthTextBox
        '
        Me.WidthTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WidthTextBox.Location = New System.Drawing.Point(121, 19)
        Me.WidthTextBox.Name = "txtGrafikGrafiekHoogte"
        Me.WidthTextBox.Size = New System.Drawing.Size(31, 20)
        Me.WidthTextBox.TabIndex = 1
        Me.WidthTextBox.Text = "100%"
        Me.WidthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HeightLabel
        '
        Me.HeightLabel.AutoSize = True
        Me.HeightLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeightLabel.Location = New System.Drawing.Point(5, 22)
        Me.HeightLabel.Name = StringTable.GetString(609250115)
        Me.HeightLabel.Size = New System.Drawing.Size(26, 13)
        Me.HeightLabel.TabIndex = 51
        Me.HeightLabel.Text = "Links"
        '
        'HeightTextBox
        '
        Me.HeightTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeightTextBox.Location = New System.Drawing.Point(33, 19)
        Me.HeightTextBox.Name = "txtGrafikGrafiekBreedte"
        Me.HeightTextBox.Size = New System.Drawing.Size(31, 20)
        Me.HeightTextBox.TabIndex = 0
        Me.HeightTextBox.Text = "100%"
        Me.HeightTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'UnitComboBox
        '
        Me.UnitComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UnitComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitComboBox.FormattingEnabled = True
        Me.UnitComboBox.Items.AddRange(New Object() {"Januari", "Februari", "Maart", "April", "Mei", "Juni", "Juli", "Augustus", "September", "Oktober", "November", "December"})
        Me.UnitComboBox.Location = New System.Drawing.Point(168, 67)
        Me.UnitComboBox.Name = "ComboBox3"
        Me.UnitComboBox.Size = New System.Drawing.Size(56, 21)
        Me.UnitComboBox.TabIndex = 107
        '
        'OrientationComboBox
        '
        Me.OrientationComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OrientationComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrientationComboBox.FormattingEnabled = True
        Me.OrientationComboBox.Items.AddRange(New Object() {"Januari", "Februari", "Maart", "April", "Mei", "Juni", "Juli", "Augustus", "September", "Oktober", "November", "December"})
        Me.OrientationComboBox.Location = New System.Drawing.Point(168, 42)
        Me.OrientationComboBox.Name = StringTable.GetString(609286374)
        Me.OrientationComboBox.Size = New System.Drawing.Size(56, 21)
        Me.OrientationComboBox.TabIndex = 106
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
        'MarginGroupBox
        '
        Me.MarginGroupBox.Controls.Add(Me.PaperSizeList)
        Me.MarginGroupBox.Controls.Add(Me.MarginLabelQ)
        Me.MarginGroupBox.Controls.Add(Me.OrientationComboBox)
        Me.MarginGroupBox.Controls.Add(Me.UnitComboBox)
        Me.MarginGroupBox.Controls.Add(Me.MarginLabelP)
        Me.MarginGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarginGroupBox.Location = New System.Drawing.Point(686, 22)
        Me.MarginGroupBox.Name = "GroupBox20"
        Me.MarginGroupBox.Size = New System.Drawing.Size(230, 96)
        Me.MarginGroupBox.TabIndex = 117
        Me.MarginGroupBox.TabStop = False
        Me.MarginGroupBox.Text = "Traditionele Boortechniek"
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
        'OptionsGroupBox
        '
        Me.OptionsGroupBox.Controls.Add(Me.OrientationList)
        Me.OptionsGroupBox.Controls.Add(Me.OptionLabelA)
        Me.OptionsGroupBox.Controls.Add(Me.OptionComboBox)
        Me.OptionsGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionsGroupBox.Location = New System.Drawing.Point(686, 126)
        Me.OptionsGroupBox.Name = "GroupBox2"
        Me.OptionsGroupBox.Size = New System.Drawing.Size(230, 72)
        Me.OptionsGroupBox.TabIndex = 118
        Me.OptionsGroupBox.TabStop = False
        Me.OptionsGroupBox.Text = "Assen"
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
        'OptionComboBox
        '
        Me.OptionComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OptionComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionComboBox.FormattingEnabled = True
        Me.OptionComboBox.Items.AddRange(New Object() {"Januari", "Februari", "Maart", "April", "Mei", "Juni", "Juli", "Augustus", "September", "Oktober", "November", "December"})
        Me.OptionComboBox.Location = New System.Drawing.Point(168, 43)
        Me.OptionComboBox.Name = "chkGrafikHorzAssen"
        Me.OptionComboBox.Size = New System.Drawing.Size(56, 21)
        Me.OptionComboBox.TabIndex = 107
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
        'OrientationList
        '
        Me.OrientationList.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.OrientationList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OrientationList.FormattingEnabled = True
        Me.OrientationList.IntegralHeight = False
        Me.OrientationList.Location = New System.Drawing.Point(11, 16)
        Me.OrientationList.MaxDropDownItems = 20
        Me.OrientationList.Name = "ComboBox1"
        Me.OrientationList.Size = New System.Drawing.Size(212, 21)
        Me.OrientationList.TabIndex = 119
        '
        'PaperSizeList
        '
        Me.PaperSizeList.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.PaperSizeList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PaperSizeList.FormattingEnabled = True
        Me.PaperSizeList.IntegralHeight = False
        Me.PaperSizeList.Location = New System.Drawing.Point(11, 16)
        Me.PaperSizeList.MaxDropDownItems = 20
        Me.PaperSizeList.Name = "ComboBox2"
        Me.PaperSizeList.Size = New System.Drawing.Size(212, 21)
        Me.PaperSizeList.TabIndex = 118
        '
        'RightValueEditor
        '
        Me.RightValueEditor.SetSelectionBold(False)
        Me.RightValueEditor.ApplyFontToSelection(New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Me.RightValueEditor.Location = New System.Drawing.Point(11, 175)
        Me.RightValueEditor.Name = "ListBox3"
        Me.RightValueEditor.SetEditorFont(New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Me.RightValueEditor.Size = New System.Drawing.Size(662, 73)
        Me.RightValueEditor.SetSelectedText(String.Empty)
        Me.RightValueEditor.TabIndex = 103
        Me.RightValueEditor.SetEditorText(String.Empty)
        '
        'LeftValueEditor
        '
        Me.LeftValueEditor.SetSelectionBold(False)
        Me.LeftValueEditor.ApplyFontToSelection(New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Me.LeftValueEditor.Location = New System.Drawing.Point(11, 22)
        Me.LeftValueEditor.Name = "ListBox2"
        Me.LeftValueEditor.SetEditorFont(New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Me.LeftValueEditor.Size = New System.Drawing.Size(324, 130)
        Me.LeftValueEditor.SetSelectedText(String.Empty)
        Me.LeftValueEditor.TabIndex = 102
        Me.LeftValueEditor.SetEditorText(String.Empty)
        '
        'TopValueEditor
        '
        Me.TopValueEditor.SetSelectionBold(False)
        Me.TopValueEditor.ApplyFontToSelection(New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Me.TopValueEditor.Location = New System.Drawing.Point(349, 22)
        Me.TopValueEditor.Name = "ListBox1"
        Me.TopValueEditor.SetEditorFont(New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Me.TopValueEditor.Size = New System.Drawing.Size(324, 130)
        Me.TopValueEditor.SetSelectedText(String.Empty)
        Me.TopValueEditor.TabIndex = 101
        Me.TopValueEditor.SetEditorText(String.Empty)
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
        Me.Controls.Add(Me.GetGroupBox1)
        Me.Controls.Add(Me.OptionsGroupBox)
        Me.Controls.Add(Me.MarginGroupBox)
        Me.Controls.Add(Me.GetCheckBox5)
        Me.Controls.Add(Me.RightValueEditor)
        Me.Controls.Add(Me.LeftValueEditor)
        Me.Controls.Add(Me.TopValueEditor)
        Me.Controls.Add(Me.PaperGroupBox)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.DescriptionTextBox)
        Me.Controls.Add(Me.LastCheckBox)
        Me.Controls.Add(Me.DefaultCheckBox)
        Me.Controls.Add(Me.SetCheckBox11)
        Me.Controls.Add(Me.GetLabel18)
        Me.Controls.Add(Me.GetComboBox1)
        Me.Controls.Add(Me.GetLabel17)
        Me.Controls.Add(Me.GetCheckBox10)
        Me.Controls.Add(Me.SetGroupBox6)
        Me.Controls.Add(Me.GetLabel14)
        Me.Controls.Add(Me.GetGroupBox5)
        Me.Controls.Add(Me.GetGroupBox4)
        Me.Controls.Add(Me.GetGroupBox3)
        Me.Controls.Add(Me.GetGroupBox2)
        Me.Controls.Add(Me.GetCheckBox2)
        Me.Controls.Add(Me.GetCheckBox1)
        Me.Controls.Add(Me.GetLabel5)
        Me.Controls.Add(Me.GetButton1)
        Me.Controls.Add(Me.GetButton2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pagina aanpassen"
        Me.GetGroupBox1.ResumeLayout(False)
        Me.GetGroupBox1.PerformLayout()
        Me.GetGroupBox2.ResumeLayout(False)
        Me.GetGroupBox2.PerformLayout()
        Me.GetGroupBox3.ResumeLayout(False)
        Me.GetGroupBox3.PerformLayout()
        Me.GetGroupBox4.ResumeLayout(False)
        Me.GetGroupBox4.PerformLayout()
        Me.GetGroupBox5.ResumeLayout(False)
        Me.GetGroupBox5.PerformLayout()
        Me.SetGroupBox6.ResumeLayout(False)
        Me.SetGroupBox6.PerformLayout()
        Me.PaperGroupBox.ResumeLayout(False)
        Me.PaperGroupBox.PerformLayout()
        Me.MarginGroupBox.ResumeLayout(False)
        Me.MarginGroupBox.PerformLayout()
        Me.OptionsGroupBox.ResumeLayout(False)
        Me.OptionsGroupBox.PerformLayout()
        Me.ColorGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
