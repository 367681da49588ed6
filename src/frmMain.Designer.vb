Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.GetFirstTabPage = New System.Windows.Forms.TabPage()
        Me.GetFirstTextBox = New System.Windows.Forms.TextBox()
        Me.GetSecondTextBox = New System.Windows.Forms.TextBox()
        Me.GetThirdTextBox = New System.Windows.Forms.TextBox()
        Me.GetFourthTextBox = New System.Windows.Forms.TextBox()
        Me.GetFifthTextBox = New System.Windows.Forms.TextBox()
        Me.txtTemp = New System.Windows.Forms.TextBox()
        Me.txtBP = New System.Windows.Forms.TextBox()
        Me.txtWt = New System.Windows.Forms.TextBox()
        Me.GetThirdGrid = New System.Windows.Forms.DataGridView()
        Me.GetNinthTextBox = New System.Windows.Forms.TextBox()
        Me.lblID = New System.Windows.Forms.Label()
        Me.txtTk = New System.Windows.Forms.TextBox()
        Me.GetFirstComboBox = New System.Windows.Forms.ComboBox()
        Me.txtMob = New System.Windows.Forms.TextBox()
        Me.GetNumberTextBox = New System.Windows.Forms.TextBox()
        Me.GetThirteenthTextBox = New System.Windows.Forms.TextBox()
        Me.txtMail = New System.Windows.Forms.TextBox()
        Me.GetSecondComboBox = New System.Windows.Forms.ComboBox()
        Me.lblSex = New System.Windows.Forms.Label()
        Me.GetSeventeenthLabel = New System.Windows.Forms.Label()
        Me.btnDocRem = New System.Windows.Forms.Button()
        Me.btnDocAdd = New System.Windows.Forms.Button()
        Me.GetFirstListBox = New System.Windows.Forms.ListBox()
        Me.lblTst = New System.Windows.Forms.Label()
        Me.GetFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.GetFirstRadioButton = New System.Windows.Forms.RadioButton()
        Me.optPnt5Rt = New System.Windows.Forms.RadioButton()
        Me.btnDocShow = New System.Windows.Forms.Button()
        Me.GetFifteenthTextBox = New System.Windows.Forms.TextBox()
        Me.GetThirdComboBox = New System.Windows.Forms.ComboBox()
        Me.cmbPntS4 = New System.Windows.Forms.ComboBox()
        Me.TargetComboBox = New System.Windows.Forms.ComboBox()
        Me.cmbPntS2 = New System.Windows.Forms.ComboBox()
        Me.SortComboBox = New System.Windows.Forms.ComboBox()
        Me.cmbSex = New System.Windows.Forms.ComboBox()
        Me.NameTextBox = New System.Windows.Forms.TextBox()
        Me.ValueTextBox = New System.Windows.Forms.TextBox()
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.PathTextBox = New System.Windows.Forms.TextBox()
        Me.CommentTextBox = New System.Windows.Forms.TextBox()
        Me.cmbVisit = New System.Windows.Forms.ComboBox()
        Me.SearchTextBox = New System.Windows.Forms.TextBox()
        Me.PreviewControl = New RichTextEditor()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.BrowseButton = New System.Windows.Forms.Button()
        Me.cmdClearClipboard = New System.Windows.Forms.Button()
        Me.ApplyButton = New System.Windows.Forms.Button()
        Me.clmnDid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnvID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnForm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnTNam = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnDose = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnAdv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.mnHelp = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.TypeSomethingInTheSearchTextBoxOnTheLeftSideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectFundamentalDataEntryPrescriptionPointsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnHelp2 = New System.Windows.Forms.Button()
        Me.ThemeComboBox = New System.Windows.Forms.ComboBox()
        Me.btnDxRem = New System.Windows.Forms.Button()
        Me.btnDxAdd = New System.Windows.Forms.Button()
        Me.ItemListBox = New System.Windows.Forms.ListBox()
        Me.GetEnableCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetModeComboBox = New System.Windows.Forms.ComboBox()
        Me.btnDDRem = New System.Windows.Forms.Button()
        Me.btnDDAdd = New System.Windows.Forms.Button()
        Me.GetItemsListBox = New System.Windows.Forms.ListBox()
        Me.GetOptionCheckBox = New System.Windows.Forms.CheckBox()
        Me.btnGen = New System.Windows.Forms.Button()
        Me.btnPrevFinal = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GetProgressGauge = New RichTextEditor()
        Me.GetLevelGauge = New RichTextEditor()
        Me.btnSet1 = New System.Windows.Forms.Button()
        Me.btnSet4 = New System.Windows.Forms.Button()
        Me.btnSet3 = New System.Windows.Forms.Button()
        Me.btnSet2 = New System.Windows.Forms.Button()
        Me.btnSet5 = New System.Windows.Forms.Button()
        Me.btnEdSet = New System.Windows.Forms.Button()
        Me.btnEdSet2 = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.GetFilterListBox = New System.Windows.Forms.ListBox()
        Me.GetSearchTextBox = New System.Windows.Forms.TextBox()
        Me.GetIdleTimer = New System.Windows.Forms.Timer(Me._components)
        Me.btnRefSet = New System.Windows.Forms.Button()
        Me.GetNextButton = New System.Windows.Forms.Button()
        Me.GetPreviousButton = New System.Windows.Forms.Button()
        Me.GetLinkLabel = New System.Windows.Forms.Label()
        Me.btnDSet = New System.Windows.Forms.Button()
        Me.GetAnimationTimer = New System.Windows.Forms.Timer(Me._components)
        Me.tmrEtoB = New System.Windows.Forms.Timer(Me._components)
        Me.GetPathTextBox = New System.Windows.Forms.TextBox()
        Me.GetLogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.clmnNickDet2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnfID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnNickDet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnNick = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DegreeSymbolTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetLabel1 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmntID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetPanel1 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.GetLabel3 = New System.Windows.Forms.Label()
        Me.dgvBrief = New System.Windows.Forms.DataGridView()
        Me.GetRadio1 = New System.Windows.Forms.RadioButton()
        Me.GetRadio2 = New System.Windows.Forms.RadioButton()
        Me.clmnNam = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnGen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnCNam = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnbDAdv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnBTh = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblLit = New System.Windows.Forms.Label()
        Me.GetTextBox1 = New System.Windows.Forms.TextBox()
        Me.AvroKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GotoOptionsInAvroToolsMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectLocaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckAutomaticallyChangeInputLocaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetGrid2 = New System.Windows.Forms.DataGridView()
        Me.clmnGNam = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnggID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.clmngfID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clFrm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clDose = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clAdv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSvProf = New System.Windows.Forms.Button()
        Me.btnOpProf = New System.Windows.Forms.Button()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me._components)
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.SearchTabPage = New System.Windows.Forms.TabPage()
        Me.cmbIsbnClipboard = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabDrug = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.btnSvList = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.btnOpList = New System.Windows.Forms.Button()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.tabSugg = New System.Windows.Forms.TabPage()
        Me.DataGridView5 = New System.Windows.Forms.DataGridView()
        Me.DGVGNam = New System.Windows.Forms.DataGridView()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.lblTh = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.btnGoog = New System.Windows.Forms.Button()
        Me.GetBrowserProgressBar = New System.Windows.Forms.ProgressBar()
        Me.btnFresh = New System.Windows.Forms.Button()
        Me.btnStp = New System.Windows.Forms.Button()
        Me.GetUrlTextBox = New System.Windows.Forms.TextBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.GetGoButton = New System.Windows.Forms.Button()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnFwd = New System.Windows.Forms.Button()
        Me.brwTNam = New System.Windows.Forms.Button()
        Me.lblDAdv = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GetFirstGrid = New System.Windows.Forms.DataGridView()
        Me.GetSuggestionGrid = New System.Windows.Forms.DataGridView()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GetFirstTabControl = New System.Windows.Forms.TabControl()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.AddSetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveSetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertSetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindSetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TypeTextsInTextBoxesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PressF5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnInputBoxWillPromptForNickNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DoubleClickOnSetInGridOrToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TypeSetNickNameThePressF3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SameAppliesForDrugAdviceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HowToAddHeadingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GotoMainMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SameAppliesForDrugAdviceToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HowToAddDrugAdviceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DoubleClickOnDosageAdviceSetInGridToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HowToInsertFormulationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DoubleClickOnFormulationInGridToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClickOnEditSetButtonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.NickNameCtrlSpaceMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SymbolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncreasedArrowTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DecreasedArrowTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WithSymbolTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToAddDrugAdviceHeadingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TypeBeforeDrugAdviceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EgMenuItemOne = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel7.SuspendLayout()
        Me.GetFirstTabControl.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GetFirstTabPage.SuspendLayout()
        Me.SearchTabPage.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GetPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabDrug.SuspendLayout()
        Me.tabSugg.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.GetThirdGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetFirstGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvBrief, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSuggestionGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVGNam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        ' In the form
        Me.Button1.Location = New System.Drawing.Point(8, 8)
        Me.Button1.Size = New System.Drawing.Size(80, 26)
        Me.Button1.Text = "Save"
        Me.btnOpen.Location = New System.Drawing.Point(92, 8)
        Me.btnOpen.Size = New System.Drawing.Size(80, 26)
        Me.btnOpen.Text = "Open"
        Me.btnPreview.Location = New System.Drawing.Point(176, 8)
        Me.btnPreview.Size = New System.Drawing.Size(80, 26)
        Me.btnPreview.Text = "Preview"
        Me.btnSvProf.Location = New System.Drawing.Point(260, 8)
        Me.btnSvProf.Size = New System.Drawing.Size(90, 26)
        Me.btnSvProf.Text = "Save profile"
        Me.btnOpProf.Location = New System.Drawing.Point(354, 8)
        Me.btnOpProf.Size = New System.Drawing.Size(90, 26)
        Me.btnOpProf.Text = "Open profile"
        Me.GetNextButton.Location = New System.Drawing.Point(448, 8)
        Me.GetNextButton.Size = New System.Drawing.Size(80, 26)
        Me.GetNextButton.Text = "Upload"
        Me.btnExit.Location = New System.Drawing.Point(532, 8)
        Me.btnExit.Size = New System.Drawing.Size(80, 26)
        Me.btnExit.Text = "Close"
        Me.GetLabel1.Location = New System.Drawing.Point(620, 14)
        Me.GetLabel1.Text = "Saved"
        Me.GetLabel1.Visible = False
        Me.GetLabel1.AutoSize = True
        Me.Panel7.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label18, Me.GetSearchTextBox, Me.GetFilterListBox})
        Me.Panel7.Location = New System.Drawing.Point(580, 530)
        Me.Panel7.Size = New System.Drawing.Size(260, 120)
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Visible = False
        ' In Panel7
        Me.Label18.Location = New System.Drawing.Point(4, 4)
        Me.Label18.Text = "Words"
        Me.Label18.AutoSize = True
        Me.GetSearchTextBox.Location = New System.Drawing.Point(4, 22)
        Me.GetSearchTextBox.Size = New System.Drawing.Size(250, 20)
        Me.GetFilterListBox.Location = New System.Drawing.Point(4, 48)
        Me.GetFilterListBox.Size = New System.Drawing.Size(250, 30)
        Me.GetFilterListBox.IntegralHeight = False
        ' In the form
        Me.GetFirstTabControl.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage6, Me.GetFirstTabPage, Me.SearchTabPage, Me.TabPage7})
        Me.GetFirstTabControl.Location = New System.Drawing.Point(0, 40)
        Me.GetFirstTabControl.Size = New System.Drawing.Size(1100, 680)
        Me.GetFirstTabControl.Anchor = CType(15, System.Windows.Forms.AnchorStyles)
        ' In GetFirstTabControl
        Me.TabPage6.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label33, Me.GetNinthTextBox, Me.lblID, Me.Label13, Me.GetNumberTextBox, Me.GetFirstComboBox, Me.lblSex, Me.cmbSex, Me.Label11, Me.SearchTextBox, Me.Label29, Me.GetThirteenthTextBox, Me.Label14, Me.txtMob, Me.Label21, Me.txtMail, Me.Label12, Me.GetSecondComboBox, Me.Label27, Me.GetSeventeenthLabel, Me.Label42, Me.cmbVisit, Me.Label17, Me.txtTemp, Me.Label16, Me.txtBP, Me.Label8, Me.txtWt, Me.Label9, Me.txtTk, Me.Label7, Me.PreviewControl, Me.Label122, Me.GetFirstListBox, Me.btnDocAdd, Me.btnDocShow, Me.btnDocRem, Me.GetLogoPictureBox, Me.lblTst})
        Me.TabPage6.Text = "Patient"
        Me.GetFirstTabPage.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label6, Me.CommentTextBox, Me.SortComboBox, Me.btnSet1, Me.GetFourthTextBox, Me.PathTextBox, Me.cmbPntS2, Me.btnSet2, Me.GetFifteenthTextBox, Me.DescriptionTextBox, Me.TargetComboBox, Me.btnSet3, Me.GetThirdTextBox, Me.ValueTextBox, Me.cmbPntS4, Me.btnSet4, Me.GetFifthTextBox, Me.NameTextBox, Me.GetThirdComboBox, Me.btnSet5, Me.GetSecondTextBox, Me.GetFirstRadioButton, Me.optPnt5Rt, Me.Label25, Me.GetFirstTextBox, Me.btnRefSet, Me.btnEdSet, Me.btnHelp, Me.GetThirdGrid, Me.Panel1})
        Me.GetFirstTabPage.Text = "History"
        Me.SearchTabPage.Controls.AddRange(New System.Windows.Forms.Control() {Me.GetPanel1, Me.Label23, Me.ComboBox5, Me.brwTNam, Me.Label24, Me.ComboBox4, Me.Label22, Me.TextBox2, Me.lblDAdv, Me.cmbIsbnClipboard, Me.BrowseButton, Me.ApplyButton, Me.GetPreviousButton, Me.cmdClearClipboard, Me.btnEdit, Me.btnDel, Me.Button9, Me.Button8, Me.btnSvList, Me.btnOpList, Me.btnHelp2, Me.DataGridView2, Me.Label20, Me.GetPathTextBox, Me.btnDSet, Me.btnEdSet2, Me.GetSuggestionGrid, Me.TabControl1})
        Me.SearchTabPage.Text = "Treatment"
        Me.TabPage7.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnGen, Me.btnPrevFinal, Me.HintLabel, Me.Label26, Me.GetLevelGauge, Me.Label30, Me.GetProgressGauge})
        Me.TabPage7.Text = "Prescription"
        ' In TabPage6
        Me.Label33.Location = New System.Drawing.Point(8, 11)
        Me.Label33.Text = "Name"
        Me.Label33.AutoSize = True
        Me.GetNinthTextBox.Location = New System.Drawing.Point(90, 8)
        Me.GetNinthTextBox.Width = 250
        Me.lblID.Location = New System.Drawing.Point(350, 11)
        Me.lblID.Text = "ID"
        Me.lblID.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 39)
        Me.Label13.Text = "Age"
        Me.Label13.AutoSize = True
        Me.GetNumberTextBox.Location = New System.Drawing.Point(90, 36)
        Me.GetNumberTextBox.Width = 60
        Me.GetFirstComboBox.Location = New System.Drawing.Point(154, 36)
        Me.GetFirstComboBox.Width = 96
        Me.GetFirstComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetFirstComboBox.Items.AddRange(New Object() {"Years", "Months", "Days"})
        Me.lblSex.Location = New System.Drawing.Point(8, 67)
        Me.lblSex.Text = "Sex"
        Me.lblSex.AutoSize = True
        Me.cmbSex.Location = New System.Drawing.Point(90, 64)
        Me.cmbSex.Width = 120
        Me.cmbSex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSex.Items.AddRange(New Object() {"Male", "Female", "Common"})
        Me.Label11.Location = New System.Drawing.Point(8, 95)
        Me.Label11.Text = "C/O"
        Me.Label11.AutoSize = True
        Me.SearchTextBox.Location = New System.Drawing.Point(90, 92)
        Me.SearchTextBox.Width = 250
        Me.Label29.Location = New System.Drawing.Point(8, 123)
        Me.Label29.Text = "Address"
        Me.Label29.AutoSize = True
        Me.GetThirteenthTextBox.Location = New System.Drawing.Point(90, 120)
        Me.GetThirteenthTextBox.Width = 250
        Me.Label14.Location = New System.Drawing.Point(8, 151)
        Me.Label14.Text = "Mobile"
        Me.Label14.AutoSize = True
        Me.txtMob.Location = New System.Drawing.Point(90, 148)
        Me.txtMob.Width = 150
        Me.Label21.Location = New System.Drawing.Point(8, 179)
        Me.Label21.Text = "E-mail"
        Me.Label21.AutoSize = True
        Me.txtMail.Location = New System.Drawing.Point(90, 176)
        Me.txtMail.Width = 250
        Me.Label12.Location = New System.Drawing.Point(8, 207)
        Me.Label12.Text = "Occupation"
        Me.Label12.AutoSize = True
        Me.GetSecondComboBox.Location = New System.Drawing.Point(90, 204)
        Me.GetSecondComboBox.Width = 250
        Me.GetSecondComboBox.Items.AddRange(New Object() {"No Occupation", "Not Specified", "Answered N/A", "Assembly Line worker", "Bulldozer Operator", "Butcher", "Car Mechanic", "Car Washer", "Cleaner", "Cook", "Dish Washer", "Doctor", "Domestic Help", "Driver", "Farmer", "Guard", "Housewife", "Information Technology (IT)", "Jeweler", "Laboratoty Technician", "Laborer", "Licensed Practical Nurse", "Masseur", "N/A", "Nurse", "Nurse Aid", "Office Boy", "Plumber", "Researcher", "Shopkeeper", "Tailor", "Vendor"})
        Me.Label27.Location = New System.Drawing.Point(8, 235)
        Me.Label27.Text = "Visit type"
        Me.Label27.AutoSize = True
        Me.GetSeventeenthLabel.Location = New System.Drawing.Point(90, 235)
        Me.GetSeventeenthLabel.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(8, 263)
        Me.Label42.Text = "Visit"
        Me.Label42.AutoSize = True
        Me.cmbVisit.Location = New System.Drawing.Point(90, 260)
        Me.cmbVisit.Width = 150
        Me.Label17.Location = New System.Drawing.Point(380, 39)
        Me.Label17.Text = "Temp"
        Me.Label17.AutoSize = True
        Me.txtTemp.Location = New System.Drawing.Point(460, 36)
        Me.txtTemp.Width = 60
        Me.Label16.Location = New System.Drawing.Point(380, 67)
        Me.Label16.Text = "BP"
        Me.Label16.AutoSize = True
        Me.txtBP.Location = New System.Drawing.Point(460, 64)
        Me.txtBP.Width = 80
        Me.Label8.Location = New System.Drawing.Point(380, 95)
        Me.Label8.Text = "Weight"
        Me.Label8.AutoSize = True
        Me.txtWt.Location = New System.Drawing.Point(460, 92)
        Me.txtWt.Width = 60
        Me.Label9.Location = New System.Drawing.Point(380, 123)
        Me.Label9.Text = "Fee"
        Me.Label9.AutoSize = True
        Me.txtTk.Location = New System.Drawing.Point(460, 120)
        Me.txtTk.Width = 60
        Me.Label7.Location = New System.Drawing.Point(8, 295)
        Me.Label7.Text = "Note"
        Me.Label7.AutoSize = True
        Me.PreviewControl.Location = New System.Drawing.Point(90, 292)
        Me.PreviewControl.Size = New System.Drawing.Size(450, 200)
        Me.Label122.Location = New System.Drawing.Point(600, 11)
        Me.Label122.Text = "Documents"
        Me.Label122.AutoSize = True
        Me.GetFirstListBox.Location = New System.Drawing.Point(600, 30)
        Me.GetFirstListBox.Size = New System.Drawing.Size(300, 160)
        Me.btnDocAdd.Location = New System.Drawing.Point(904, 30)
        Me.btnDocAdd.Size = New System.Drawing.Size(80, 26)
        Me.btnDocAdd.Text = "Add"
        Me.btnDocShow.Location = New System.Drawing.Point(904, 58)
        Me.btnDocShow.Size = New System.Drawing.Size(80, 26)
        Me.btnDocShow.Text = "Show"
        Me.btnDocRem.Location = New System.Drawing.Point(904, 86)
        Me.btnDocRem.Size = New System.Drawing.Size(80, 26)
        Me.btnDocRem.Text = "Remove"
        Me.GetLogoPictureBox.Location = New System.Drawing.Point(600, 196)
        Me.GetLogoPictureBox.Size = New System.Drawing.Size(384, 280)
        Me.GetLogoPictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetLogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.lblTst.Location = New System.Drawing.Point(600, 484)
        Me.lblTst.AutoSize = True
        ' In GetFirstTabPage
        Me.Label6.Location = New System.Drawing.Point(8, 8)
        Me.Label6.Text = "Points"
        Me.Label6.AutoSize = True
        Me.CommentTextBox.Location = New System.Drawing.Point(8, 28)
        Me.CommentTextBox.Size = New System.Drawing.Size(200, 24)
        Me.SortComboBox.Location = New System.Drawing.Point(212, 28)
        Me.SortComboBox.Width = 130
        Me.SortComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SortComboBox.Items.AddRange(New Object() {"Heading and text", "Text only", "Not printed"})
        Me.SortComboBox.SelectedIndex = 0
        Me.btnSet1.Location = New System.Drawing.Point(346, 27)
        Me.btnSet1.Size = New System.Drawing.Size(60, 26)
        Me.btnSet1.Text = "Set"
        Me.GetFourthTextBox.Location = New System.Drawing.Point(8, 56)
        Me.GetFourthTextBox.Size = New System.Drawing.Size(500, 66)
        Me.GetFourthTextBox.Multiline = True
        Me.GetFourthTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.PathTextBox.Location = New System.Drawing.Point(8, 128)
        Me.PathTextBox.Size = New System.Drawing.Size(200, 24)
        Me.cmbPntS2.Location = New System.Drawing.Point(212, 128)
        Me.cmbPntS2.Width = 130
        Me.cmbPntS2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPntS2.Items.AddRange(New Object() {"Heading and text", "Text only", "Not printed"})
        Me.cmbPntS2.SelectedIndex = 0
        Me.btnSet2.Location = New System.Drawing.Point(346, 127)
        Me.btnSet2.Size = New System.Drawing.Size(60, 26)
        Me.btnSet2.Text = "Set"
        Me.GetFifteenthTextBox.Location = New System.Drawing.Point(8, 156)
        Me.GetFifteenthTextBox.Size = New System.Drawing.Size(500, 66)
        Me.GetFifteenthTextBox.Multiline = True
        Me.GetFifteenthTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DescriptionTextBox.Location = New System.Drawing.Point(8, 228)
        Me.DescriptionTextBox.Size = New System.Drawing.Size(200, 24)
        Me.TargetComboBox.Location = New System.Drawing.Point(212, 228)
        Me.TargetComboBox.Width = 130
        Me.TargetComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TargetComboBox.Items.AddRange(New Object() {"Heading and text", "Text only", "Not printed"})
        Me.TargetComboBox.SelectedIndex = 0
        Me.btnSet3.Location = New System.Drawing.Point(346, 227)
        Me.btnSet3.Size = New System.Drawing.Size(60, 26)
        Me.btnSet3.Text = "Set"
        Me.GetThirdTextBox.Location = New System.Drawing.Point(8, 256)
        Me.GetThirdTextBox.Size = New System.Drawing.Size(500, 66)
        Me.GetThirdTextBox.Multiline = True
        Me.GetThirdTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ValueTextBox.Location = New System.Drawing.Point(8, 328)
        Me.ValueTextBox.Size = New System.Drawing.Size(200, 24)
        Me.cmbPntS4.Location = New System.Drawing.Point(212, 328)
        Me.cmbPntS4.Width = 130
        Me.cmbPntS4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPntS4.Items.AddRange(New Object() {"Heading and text", "Text only", "Not printed"})
        Me.cmbPntS4.SelectedIndex = 0
        Me.btnSet4.Location = New System.Drawing.Point(346, 327)
        Me.btnSet4.Size = New System.Drawing.Size(60, 26)
        Me.btnSet4.Text = "Set"
        Me.GetFifthTextBox.Location = New System.Drawing.Point(8, 356)
        Me.GetFifthTextBox.Size = New System.Drawing.Size(500, 66)
        Me.GetFifthTextBox.Multiline = True
        Me.GetFifthTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.NameTextBox.Location = New System.Drawing.Point(8, 428)
        Me.NameTextBox.Size = New System.Drawing.Size(200, 24)
        Me.GetThirdComboBox.Location = New System.Drawing.Point(212, 428)
        Me.GetThirdComboBox.Width = 130
        Me.GetThirdComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetThirdComboBox.Items.AddRange(New Object() {"Heading and text", "Text only", "Not printed"})
        Me.GetThirdComboBox.SelectedIndex = 0
        Me.btnSet5.Location = New System.Drawing.Point(346, 427)
        Me.btnSet5.Size = New System.Drawing.Size(60, 26)
        Me.btnSet5.Text = "Set"
        Me.GetSecondTextBox.Location = New System.Drawing.Point(8, 456)
        Me.GetSecondTextBox.Size = New System.Drawing.Size(500, 66)
        Me.GetSecondTextBox.Multiline = True
        Me.GetSecondTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GetFirstRadioButton.Location = New System.Drawing.Point(412, 430)
        Me.GetFirstRadioButton.Size = New System.Drawing.Size(50, 20)
        Me.GetFirstRadioButton.Text = "Left"
        Me.GetFirstRadioButton.Checked = True
        Me.optPnt5Rt.Location = New System.Drawing.Point(462, 430)
        Me.optPnt5Rt.Size = New System.Drawing.Size(56, 20)
        Me.optPnt5Rt.Text = "Right"
        Me.Label25.Location = New System.Drawing.Point(520, 11)
        Me.Label25.Text = "Sets"
        Me.Label25.AutoSize = True
        Me.GetFirstTextBox.Location = New System.Drawing.Point(560, 8)
        Me.GetFirstTextBox.Width = 150
        Me.btnRefSet.Location = New System.Drawing.Point(714, 7)
        Me.btnRefSet.Size = New System.Drawing.Size(80, 26)
        Me.btnRefSet.Text = "Refresh"
        Me.btnEdSet.Location = New System.Drawing.Point(798, 7)
        Me.btnEdSet.Size = New System.Drawing.Size(80, 26)
        Me.btnEdSet.Text = "Edit sets"
        Me.btnHelp.Location = New System.Drawing.Point(882, 7)
        Me.btnHelp.Size = New System.Drawing.Size(30, 26)
        Me.btnHelp.Text = "?"
        Me.GetThirdGrid.AllowUserToAddRows = False
        Me.GetThirdGrid.ReadOnly = True
        Me.GetThirdGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clmnNick, Me.clmnNickDet, Me.clmnfID})
        Me.GetThirdGrid.Location = New System.Drawing.Point(520, 36)
        Me.GetThirdGrid.Size = New System.Drawing.Size(560, 250)
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label10, Me.ThemeComboBox, Me.btnDxAdd, Me.btnDxRem, Me.ItemListBox, Me.GetEnableCheckBox, Me.Label15, Me.GetModeComboBox, Me.btnDDAdd, Me.btnDDRem, Me.GetItemsListBox, Me.GetOptionCheckBox})
        Me.Panel1.Location = New System.Drawing.Point(520, 292)
        Me.Panel1.Size = New System.Drawing.Size(560, 165)
        ' In Panel1
        Me.Label10.Location = New System.Drawing.Point(4, 7)
        Me.Label10.Text = "Dx"
        Me.Label10.AutoSize = True
        Me.ThemeComboBox.Location = New System.Drawing.Point(30, 4)
        Me.ThemeComboBox.Width = 150
        Me.btnDxAdd.Location = New System.Drawing.Point(184, 3)
        Me.btnDxAdd.Size = New System.Drawing.Size(40, 24)
        Me.btnDxAdd.Text = "+"
        Me.btnDxRem.Location = New System.Drawing.Point(228, 3)
        Me.btnDxRem.Size = New System.Drawing.Size(40, 24)
        Me.btnDxRem.Text = "-"
        Me.ItemListBox.Location = New System.Drawing.Point(4, 30)
        Me.ItemListBox.Size = New System.Drawing.Size(264, 108)
        Me.GetEnableCheckBox.Location = New System.Drawing.Point(4, 142)
        Me.GetEnableCheckBox.Size = New System.Drawing.Size(120, 20)
        Me.GetEnableCheckBox.Text = "Not printed"
        Me.Label15.Location = New System.Drawing.Point(284, 7)
        Me.Label15.Text = "DD"
        Me.Label15.AutoSize = True
        Me.GetModeComboBox.Location = New System.Drawing.Point(310, 4)
        Me.GetModeComboBox.Width = 150
        Me.btnDDAdd.Location = New System.Drawing.Point(464, 3)
        Me.btnDDAdd.Size = New System.Drawing.Size(40, 24)
        Me.btnDDAdd.Text = "+"
        Me.btnDDRem.Location = New System.Drawing.Point(508, 3)
        Me.btnDDRem.Size = New System.Drawing.Size(40, 24)
        Me.btnDDRem.Text = "-"
        Me.GetItemsListBox.Location = New System.Drawing.Point(284, 30)
        Me.GetItemsListBox.Size = New System.Drawing.Size(264, 108)
        Me.GetOptionCheckBox.Location = New System.Drawing.Point(284, 142)
        Me.GetOptionCheckBox.Size = New System.Drawing.Size(120, 20)
        Me.GetOptionCheckBox.Text = "Not printed"
        ' In SearchTabPage
        Me.GetPanel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.GetLabel3, Me.GetRadio1, Me.GetRadio2, Me.Label31, Me.GetFirstGrid, Me.dgvBrief})
        Me.GetPanel1.Location = New System.Drawing.Point(45, 30)
        Me.GetPanel1.Size = New System.Drawing.Size(620, 300)
        Me.GetPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetPanel1.Visible = False
        ' In GetPanel1
        Me.GetLabel3.Location = New System.Drawing.Point(4, 6)
        Me.GetLabel3.AutoSize = True
        Me.GetRadio1.Location = New System.Drawing.Point(400, 4)
        Me.GetRadio1.Size = New System.Drawing.Size(96, 20)
        Me.GetRadio1.Text = "Trade name"
        Me.GetRadio1.Checked = True
        Me.GetRadio2.Location = New System.Drawing.Point(500, 4)
        Me.GetRadio2.Size = New System.Drawing.Size(110, 20)
        Me.GetRadio2.Text = "Generic name"
        Me.Label31.Location = New System.Drawing.Point(4, 28)
        Me.Label31.Text = "Formulations"
        Me.Label31.AutoSize = True
        Me.GetFirstGrid.AllowUserToAddRows = False
        Me.GetFirstGrid.ReadOnly = True
        Me.GetFirstGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clFrm, Me.clDose, Me.clAdv})
        Me.GetFirstGrid.Location = New System.Drawing.Point(4, 46)
        Me.GetFirstGrid.Size = New System.Drawing.Size(610, 120)
        Me.dgvBrief.AllowUserToAddRows = False
        Me.dgvBrief.ReadOnly = True
        Me.dgvBrief.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clmnNam, Me.clmnGen, Me.DataGridViewTextBoxColumn3, Me.clmnCNam, Me.clmnbDAdv, Me.clmnBTh})
        Me.dgvBrief.Location = New System.Drawing.Point(4, 170)
        Me.dgvBrief.Size = New System.Drawing.Size(610, 124)
        ' In SearchTabPage
        Me.Label23.Location = New System.Drawing.Point(8, 11)
        Me.Label23.Text = "Drug"
        Me.Label23.AutoSize = True
        Me.ComboBox5.Location = New System.Drawing.Point(60, 8)
        Me.ComboBox5.Width = 220
        Me.brwTNam.Location = New System.Drawing.Point(284, 7)
        Me.brwTNam.Size = New System.Drawing.Size(26, 24)
        Me.brwTNam.Text = "..."
        Me.Label24.Location = New System.Drawing.Point(318, 11)
        Me.Label24.Text = "Form"
        Me.Label24.AutoSize = True
        Me.ComboBox4.Location = New System.Drawing.Point(360, 8)
        Me.ComboBox4.Width = 120
        Me.Label22.Location = New System.Drawing.Point(488, 11)
        Me.Label22.Text = "Dose"
        Me.Label22.AutoSize = True
        Me.TextBox2.Location = New System.Drawing.Point(530, 8)
        Me.TextBox2.Width = 150
        Me.lblDAdv.Location = New System.Drawing.Point(8, 39)
        Me.lblDAdv.Text = "Advice"
        Me.lblDAdv.AutoSize = True
        Me.cmbIsbnClipboard.Location = New System.Drawing.Point(60, 36)
        Me.cmbIsbnClipboard.Size = New System.Drawing.Size(620, 44)
        Me.cmbIsbnClipboard.Multiline = True
        Me.cmbIsbnClipboard.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.BrowseButton.Location = New System.Drawing.Point(8, 86)
        Me.BrowseButton.Size = New System.Drawing.Size(58, 26)
        Me.BrowseButton.Text = "Add"
        Me.ApplyButton.Location = New System.Drawing.Point(70, 86)
        Me.ApplyButton.Size = New System.Drawing.Size(58, 26)
        Me.ApplyButton.Text = "Update"
        Me.ApplyButton.Enabled = False
        Me.GetPreviousButton.Location = New System.Drawing.Point(132, 86)
        Me.GetPreviousButton.Size = New System.Drawing.Size(58, 26)
        Me.GetPreviousButton.Text = "Cancel"
        Me.GetPreviousButton.Visible = False
        Me.cmdClearClipboard.Location = New System.Drawing.Point(194, 86)
        Me.cmdClearClipboard.Size = New System.Drawing.Size(58, 26)
        Me.cmdClearClipboard.Text = "Clear"
        Me.btnEdit.Location = New System.Drawing.Point(256, 86)
        Me.btnEdit.Size = New System.Drawing.Size(58, 26)
        Me.btnEdit.Text = "Edit"
        Me.btnDel.Location = New System.Drawing.Point(318, 86)
        Me.btnDel.Size = New System.Drawing.Size(58, 26)
        Me.btnDel.Text = "Delete"
        Me.Button9.Location = New System.Drawing.Point(380, 86)
        Me.Button9.Size = New System.Drawing.Size(58, 26)
        Me.Button9.Text = "Up"
        Me.Button8.Location = New System.Drawing.Point(442, 86)
        Me.Button8.Size = New System.Drawing.Size(58, 26)
        Me.Button8.Text = "Down"
        Me.btnSvList.Location = New System.Drawing.Point(504, 86)
        Me.btnSvList.Size = New System.Drawing.Size(58, 26)
        Me.btnSvList.Text = "Save set"
        Me.btnOpList.Location = New System.Drawing.Point(566, 86)
        Me.btnOpList.Size = New System.Drawing.Size(58, 26)
        Me.btnOpList.Text = "Open set"
        Me.btnHelp2.Location = New System.Drawing.Point(628, 86)
        Me.btnHelp2.Size = New System.Drawing.Size(30, 26)
        Me.btnHelp2.Text = "?"
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clmnDid, Me.clmnvID, Me.clmnForm, Me.clmnTNam, Me.clmnDose, Me.clmnAdv})
        Me.DataGridView2.Location = New System.Drawing.Point(8, 116)
        Me.DataGridView2.Size = New System.Drawing.Size(680, 200)
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Label20.Location = New System.Drawing.Point(8, 325)
        Me.Label20.Text = "Advice sets"
        Me.Label20.AutoSize = True
        Me.GetPathTextBox.Location = New System.Drawing.Point(90, 322)
        Me.GetPathTextBox.Width = 150
        Me.btnDSet.Location = New System.Drawing.Point(244, 321)
        Me.btnDSet.Size = New System.Drawing.Size(90, 26)
        Me.btnDSet.Text = "Save as set"
        Me.btnEdSet2.Location = New System.Drawing.Point(338, 321)
        Me.btnEdSet2.Size = New System.Drawing.Size(90, 26)
        Me.btnEdSet2.Text = "Edit sets"
        Me.GetSuggestionGrid.AllowUserToAddRows = False
        Me.GetSuggestionGrid.ReadOnly = True
        Me.GetSuggestionGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn6, Me.clmnNickDet2})
        Me.GetSuggestionGrid.Location = New System.Drawing.Point(8, 350)
        Me.GetSuggestionGrid.Size = New System.Drawing.Size(680, 165)
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.tabDrug, Me.tabSugg, Me.TabPage5})
        Me.TabControl1.Location = New System.Drawing.Point(696, 8)
        Me.TabControl1.Size = New System.Drawing.Size(388, 636)
        Me.TabControl1.Anchor = CType(15, System.Windows.Forms.AnchorStyles)
        ' In TabControl1
        Me.tabDrug.Controls.AddRange(New System.Windows.Forms.Control() {Me.GetLinkLabel, Me.DataGridView1, Me.lblLit, Me.GetTextBox1})
        Me.tabDrug.Text = "Drug"
        Me.tabSugg.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label32, Me.ComboBox1, Me.DGVGNam, Me.DataGridView3, Me.lblTh, Me.ComboBox2, Me.Label5, Me.GetGrid2, Me.DataGridView5})
        Me.tabSugg.Text = "Suggestion"
        Me.TabPage5.Controls.AddRange(New System.Windows.Forms.Control() {Me.ComboBox3, Me.GetUrlTextBox, Me.GetGoButton, Me.btnGoog, Me.btnBack, Me.btnFwd, Me.btnFresh, Me.btnStp, Me.GetBrowserProgressBar, Me.WebBrowser1})
        Me.TabPage5.Text = "Browser"
        ' In tabDrug
        Me.GetLinkLabel.Location = New System.Drawing.Point(8, 8)
        Me.GetLinkLabel.AutoSize = True
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn10, Me.clmntID})
        Me.DataGridView1.Location = New System.Drawing.Point(8, 30)
        Me.DataGridView1.Size = New System.Drawing.Size(364, 300)
        Me.lblLit.Location = New System.Drawing.Point(8, 338)
        Me.lblLit.Text = "Literature"
        Me.lblLit.AutoSize = True
        Me.GetTextBox1.Location = New System.Drawing.Point(8, 356)
        Me.GetTextBox1.Size = New System.Drawing.Size(364, 240)
        Me.GetTextBox1.Multiline = True
        Me.GetTextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        ' In tabSugg
        Me.Label32.Location = New System.Drawing.Point(8, 11)
        Me.Label32.Text = "Generic"
        Me.Label32.AutoSize = True
        Me.ComboBox1.Location = New System.Drawing.Point(70, 8)
        Me.ComboBox1.Width = 300
        Me.DGVGNam.AllowUserToAddRows = False
        Me.DGVGNam.ReadOnly = True
        Me.DGVGNam.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn4})
        Me.DGVGNam.Location = New System.Drawing.Point(8, 36)
        Me.DGVGNam.Size = New System.Drawing.Size(364, 110)
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn15})
        Me.DataGridView3.Location = New System.Drawing.Point(8, 150)
        Me.DataGridView3.Size = New System.Drawing.Size(364, 130)
        Me.lblTh.Location = New System.Drawing.Point(8, 291)
        Me.lblTh.Text = "Class"
        Me.lblTh.AutoSize = True
        Me.ComboBox2.Location = New System.Drawing.Point(70, 288)
        Me.ComboBox2.Width = 300
        Me.Label5.Location = New System.Drawing.Point(8, 316)
        Me.Label5.Text = "Generics"
        Me.Label5.AutoSize = True
        Me.GetGrid2.AllowUserToAddRows = False
        Me.GetGrid2.ReadOnly = True
        Me.GetGrid2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clmnGNam, Me.clmnggID, Me.clmngfID})
        Me.GetGrid2.Location = New System.Drawing.Point(8, 334)
        Me.GetGrid2.Size = New System.Drawing.Size(364, 130)
        Me.DataGridView5.AllowUserToAddRows = False
        Me.DataGridView5.ReadOnly = True
        Me.DataGridView5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn9})
        Me.DataGridView5.Location = New System.Drawing.Point(8, 470)
        Me.DataGridView5.Size = New System.Drawing.Size(364, 130)
        ' In TabPage5
        Me.ComboBox3.Location = New System.Drawing.Point(8, 8)
        Me.ComboBox3.Width = 120
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetUrlTextBox.Location = New System.Drawing.Point(132, 8)
        Me.GetUrlTextBox.Width = 240
        Me.GetGoButton.Location = New System.Drawing.Point(8, 34)
        Me.GetGoButton.Size = New System.Drawing.Size(58, 26)
        Me.GetGoButton.Text = "Go"
        Me.btnGoog.Location = New System.Drawing.Point(69, 34)
        Me.btnGoog.Size = New System.Drawing.Size(58, 26)
        Me.btnGoog.Text = "Search"
        Me.btnBack.Location = New System.Drawing.Point(130, 34)
        Me.btnBack.Size = New System.Drawing.Size(58, 26)
        Me.btnBack.Text = "<"
        Me.btnFwd.Location = New System.Drawing.Point(191, 34)
        Me.btnFwd.Size = New System.Drawing.Size(58, 26)
        Me.btnFwd.Text = ">"
        Me.btnFresh.Location = New System.Drawing.Point(252, 34)
        Me.btnFresh.Size = New System.Drawing.Size(58, 26)
        Me.btnFresh.Text = "Refresh"
        Me.btnStp.Location = New System.Drawing.Point(313, 34)
        Me.btnStp.Size = New System.Drawing.Size(58, 26)
        Me.btnStp.Text = "Stop"
        Me.GetBrowserProgressBar.Location = New System.Drawing.Point(8, 64)
        Me.GetBrowserProgressBar.Size = New System.Drawing.Size(364, 10)
        Me.GetBrowserProgressBar.Visible = False
        Me.WebBrowser1.Location = New System.Drawing.Point(8, 78)
        Me.WebBrowser1.Size = New System.Drawing.Size(364, 520)
        Me.WebBrowser1.Anchor = CType(15, System.Windows.Forms.AnchorStyles)
        ' In TabPage7
        Me.btnGen.Location = New System.Drawing.Point(8, 8)
        Me.btnGen.Size = New System.Drawing.Size(90, 26)
        Me.btnGen.Text = "Generate"
        Me.btnPrevFinal.Location = New System.Drawing.Point(102, 8)
        Me.btnPrevFinal.Size = New System.Drawing.Size(90, 26)
        Me.btnPrevFinal.Text = "Preview"
        Me.HintLabel.Location = New System.Drawing.Point(200, 14)
        Me.HintLabel.Text = "Generate fills both panes from the saved visit; Preview saves them and prints."
        Me.HintLabel.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(8, 42)
        Me.Label26.Text = "Left"
        Me.Label26.AutoSize = True
        Me.GetLevelGauge.Location = New System.Drawing.Point(8, 58)
        Me.GetLevelGauge.Size = New System.Drawing.Size(530, 560)
        Me.Label30.Location = New System.Drawing.Point(548, 42)
        Me.Label30.Text = "Right"
        Me.Label30.AutoSize = True
        Me.GetProgressGauge.Location = New System.Drawing.Point(548, 58)
        Me.GetProgressGauge.Size = New System.Drawing.Size(530, 560)
        ' Columns of DataGridView2
        Me.clmnDid.HeaderText = "Id"
        Me.clmnDid.Name = "CertificateID"
        Me.clmnDid.DataPropertyName = "CertificateID"
        Me.clmnDid.Visible = False
        Me.clmnvID.HeaderText = "Visit"
        Me.clmnvID.Name = "CountRow"
        Me.clmnvID.DataPropertyName = "CountRow"
        Me.clmnvID.Visible = False
        Me.clmnForm.HeaderText = "Form"
        Me.clmnForm.Name = "Board"
        Me.clmnForm.DataPropertyName = "Board"
        Me.clmnTNam.HeaderText = "Drug"
        Me.clmnTNam.Name = "School"
        Me.clmnTNam.DataPropertyName = "School"
        Me.clmnDose.HeaderText = "Dose"
        Me.clmnDose.Name = "Subject"
        Me.clmnDose.DataPropertyName = "Subject"
        Me.clmnAdv.HeaderText = "Advice"
        Me.clmnAdv.Name = "ISBN"
        Me.clmnAdv.DataPropertyName = "ISBN"
        ' Columns of GetFirstGrid
        Me.clFrm.HeaderText = "Form"
        Me.clFrm.Name = StringTable.GetString(609244787)
        Me.clDose.HeaderText = "Dose"
        Me.clDose.Name = StringTable.GetString(609244743)
        Me.clAdv.HeaderText = "Advice"
        Me.clAdv.Name = StringTable.GetString(609244746)
        ' Columns of GetThirdGrid
        Me.clmnNick.HeaderText = "Set"
        Me.clmnNick.Name = "clmnNick"
        Me.clmnNickDet.HeaderText = "Text"
        Me.clmnNickDet.Name = StringTable.GetString(609246239)
        Me.clmnfID.HeaderText = "Point"
        Me.clmnfID.Name = StringTable.GetString(609246701)
        Me.clmnfID.Visible = False
        ' Columns of GetSuggestionGrid
        Me.DataGridViewTextBoxColumn1.HeaderText = "Set"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Point"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.clmnNickDet2.HeaderText = "Text"
        Me.clmnNickDet2.Name = StringTable.GetString(609245338)
        ' Columns of DataGridView1
        Me.DataGridViewTextBoxColumn10.HeaderText = "Brand"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.clmntID.HeaderText = "Id"
        Me.clmntID.Name = "clmntID"
        ' Columns of DataGridView3
        Me.DataGridViewTextBoxColumn5.HeaderText = "Trade name"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Company"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        ' Columns of DataGridView5
        Me.DataGridViewTextBoxColumn7.HeaderText = "Trade name"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Company"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        ' Columns of DGVGNam
        Me.DataGridViewTextBoxColumn2.HeaderText = "Generic"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Details"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        ' Columns of GetGrid2
        Me.clmnGNam.HeaderText = "Generic"
        Me.clmnGNam.Name = StringTable.GetString(609243645)
        Me.clmnggID.HeaderText = "Id"
        Me.clmnggID.Name = StringTable.GetString(609243598)
        Me.clmnggID.Visible = False
        Me.clmngfID.HeaderText = "Group"
        Me.clmngfID.Name = "clmngfID"
        Me.clmngfID.Visible = False
        ' Columns of dgvBrief
        Me.clmnNam.HeaderText = "Name"
        Me.clmnNam.Name = "clmnNam"
        Me.clmnGen.HeaderText = "Generic"
        Me.clmnGen.Name = "clmnGen"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Form"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.clmnCNam.HeaderText = "Company"
        Me.clmnCNam.Name = "clmnCNam"
        Me.clmnbDAdv.HeaderText = "Advice"
        Me.clmnbDAdv.Name = "clmnbDAdv"
        Me.clmnBTh.HeaderText = "Class"
        Me.clmnBTh.Name = "clmnBTh"
        ' The help menu
        Me.mnHelp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TypeSomethingInTheSearchTextBoxOnTheLeftSideToolStripMenuItem, Me.SelectFundamentalDataEntryPrescriptionPointsToolStripMenuItem, Me.DegreeSymbolTypeToolStripMenuItem, Me.AvroKToolStripMenuItem, Me.GotoOptionsInAvroToolsMenuToolStripMenuItem, Me.SelectLocaleToolStripMenuItem, Me.UncheckAutomaticallyChangeInputLocaleToolStripMenuItem, Me.AddSetToolStripMenuItem, Me.RemoveSetToolStripMenuItem, Me.InsertSetToolStripMenuItem, Me.FindSetToolStripMenuItem, Me.TypeTextsInTextBoxesToolStripMenuItem, Me.PressF5ToolStripMenuItem, Me.AnInputBoxWillPromptForNickNameToolStripMenuItem, Me.DoubleClickOnSetInGridOrToolStripMenuItem, Me.TypeSetNickNameThePressF3ToolStripMenuItem, Me.SameAppliesForDrugAdviceToolStripMenuItem, Me.ToolStripMenuItem1, Me.HowToAddHeadingsToolStripMenuItem, Me.GotoMainMenuToolStripMenuItem, Me.ToolStripMenuItem2, Me.SameAppliesForDrugAdviceToolStripMenuItem1, Me.HowToAddDrugAdviceToolStripMenuItem, Me.DoubleClickOnDosageAdviceSetInGridToolStripMenuItem, Me.HowToInsertFormulationToolStripMenuItem, Me.DoubleClickOnFormulationInGridToolStripMenuItem, Me.ClickOnEditSetButtonToolStripMenuItem, Me.NickNameCtrlSpaceMenuItem, Me.SymbolsToolStripMenuItem, Me.IncreasedArrowTypeToolStripMenuItem, Me.DecreasedArrowTypeToolStripMenuItem, Me.WithSymbolTypeToolStripMenuItem, Me.ToAddDrugAdviceHeadingToolStripMenuItem, Me.TypeBeforeDrugAdviceToolStripMenuItem, Me.EgMenuItemOne})
        Me.TypeSomethingInTheSearchTextBoxOnTheLeftSideToolStripMenuItem.Text = "Type something in the search text box on the left side"
        Me.SelectFundamentalDataEntryPrescriptionPointsToolStripMenuItem.Text = "Select fundamental data entry prescription points"
        Me.DegreeSymbolTypeToolStripMenuItem.Text = "Degree symbol type"
        Me.AvroKToolStripMenuItem.Text = "Avro K"
        Me.GotoOptionsInAvroToolsMenuToolStripMenuItem.Text = "Goto options in Avro tools menu"
        Me.SelectLocaleToolStripMenuItem.Text = "Select locale"
        Me.UncheckAutomaticallyChangeInputLocaleToolStripMenuItem.Text = "Uncheck automatically change input locale"
        Me.AddSetToolStripMenuItem.Text = "Add set"
        Me.RemoveSetToolStripMenuItem.Text = "Remove set"
        Me.InsertSetToolStripMenuItem.Text = "Insert set"
        Me.FindSetToolStripMenuItem.Text = "Find set"
        Me.TypeTextsInTextBoxesToolStripMenuItem.Text = "Type texts in text boxes"
        Me.PressF5ToolStripMenuItem.Text = "Press F5"
        Me.AnInputBoxWillPromptForNickNameToolStripMenuItem.Text = "An input box will prompt for nick name"
        Me.DoubleClickOnSetInGridOrToolStripMenuItem.Text = "Double click on set in grid or"
        Me.TypeSetNickNameThePressF3ToolStripMenuItem.Text = "Type set nick name the press F3"
        Me.SameAppliesForDrugAdviceToolStripMenuItem.Text = "Same applies for drug advice"
        Me.HowToAddHeadingsToolStripMenuItem.Text = "How to add headings"
        Me.GotoMainMenuToolStripMenuItem.Text = "Goto main menu"
        Me.SameAppliesForDrugAdviceToolStripMenuItem1.Text = "Same applies for drug advice"
        Me.HowToAddDrugAdviceToolStripMenuItem.Text = "How to add drug advice"
        Me.DoubleClickOnDosageAdviceSetInGridToolStripMenuItem.Text = "Double click on dosage advice set in grid"
        Me.HowToInsertFormulationToolStripMenuItem.Text = "How to insert formulation"
        Me.DoubleClickOnFormulationInGridToolStripMenuItem.Text = "Double click on formulation in grid"
        Me.ClickOnEditSetButtonToolStripMenuItem.Text = "Click on edit set button"
        Me.NickNameCtrlSpaceMenuItem.Text = "Nick name Ctrl space"
        Me.SymbolsToolStripMenuItem.Text = "Symbols"
        Me.IncreasedArrowTypeToolStripMenuItem.Text = "Increased arrow type"
        Me.DecreasedArrowTypeToolStripMenuItem.Text = "Decreased arrow type"
        Me.WithSymbolTypeToolStripMenuItem.Text = "With symbol type"
        Me.ToAddDrugAdviceHeadingToolStripMenuItem.Text = "To add drug advice heading"
        Me.TypeBeforeDrugAdviceToolStripMenuItem.Text = "Type before drug advice"
        Me.EgMenuItemOne.Text = "Eg menu item one"
        Me.GetIdleTimer.Interval = 1000
        Me.GetAnimationTimer.Interval = 200
        Me.tmrEtoB.Interval = 200
        ' frmMain
        Me.ClientSize = New System.Drawing.Size(1100, 720)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button1, Me.btnOpen, Me.btnPreview, Me.btnSvProf, Me.btnOpProf, Me.GetNextButton, Me.btnExit, Me.GetLabel1, Me.Panel7, Me.GetFirstTabControl})
        Me.KeyPreview = True
        Me.Name = "frmMain"
        Me.Text = "Prescription"
        ' Handlers the code files name without a Handles clause.
        AddHandler Me.btnOpen.MouseMove, AddressOf OnSplitterMouseMove
        AddHandler Me.btnOpen.Click, AddressOf OnFormLoadOpenSettings
        AddHandler Me.btnExit.Click, AddressOf OnExitClicked
        AddHandler Me.GetFourthTextBox.KeyDown, AddressOf HandleKeyDown
        AddHandler Me.GetFifteenthTextBox.KeyDown, AddressOf HandleKeyDown
        AddHandler Me.GetThirdTextBox.KeyDown, AddressOf HandleKeyDown
        AddHandler Me.GetFifthTextBox.KeyDown, AddressOf HandleKeyDown
        AddHandler Me.GetSecondTextBox.KeyDown, AddressOf HandleKeyDown
        AddHandler Me.btnSet1.Click, AddressOf HandleSearchButtonClick
        AddHandler Me.btnSet2.Click, AddressOf HandleSearchButtonClick
        AddHandler Me.btnSet3.Click, AddressOf HandleSearchButtonClick
        AddHandler Me.btnSet4.Click, AddressOf HandleSearchButtonClick
        AddHandler Me.btnSet5.Click, AddressOf HandleSearchButtonClick
        AddHandler Me.btnDSet.Click, AddressOf HandleSearchTextClick
        AddHandler Me.GetSuggestionGrid.Leave, AddressOf ResizeResultGrid
        AddHandler Me.GetSuggestionGrid.CellMouseDoubleClick, AddressOf HandleCellMouseClick
        AddHandler Me.Button1.Click, AddressOf SaveRecord
        AddHandler Me.BrowseButton.Click, AddressOf SaveButtonClick
        AddHandler Me.ApplyButton.Click, AddressOf UpdateButtonClick
        AddHandler Me.btnEdit.Click, AddressOf EditCurrentRow
        AddHandler Me.DataGridView2.CellDoubleClick, AddressOf GridCellClick
        AddHandler Me.GetPreviousButton.Click, AddressOf ClearInputs
        AddHandler Me.cmdClearClipboard.Click, AddressOf ClearInputs
        AddHandler Me.btnDel.Click, AddressOf DeleteRow
        AddHandler Me.Button9.Click, AddressOf MoveRow
        AddHandler Me.Button8.Click, AddressOf MoveRow
        AddHandler Me.btnSvList.Click, AddressOf AddEntry
        AddHandler Me.btnOpList.Click, AddressOf CopyRecords
        AddHandler Me.btnSvProf.Click, AddressOf SaveRecord2
        AddHandler Me.btnOpProf.Click, AddressOf LoadRecord
        AddHandler Me.DataGridView1.CellDoubleClick, AddressOf ApplyCellEdit
        AddHandler Me.DataGridView2.CellClick, AddressOf RefreshGrid
        AddHandler Me.btnPreview.Click, AddressOf OpenEditor
        AddHandler Me.ComboBox4.Enter, AddressOf EnableActionButtons
        AddHandler Me.TextBox2.Enter, AddressOf EnableActionButtons
        AddHandler Me.ComboBox5.Enter, AddressOf ShowPopup
        AddHandler Me.ComboBox5.TextChanged, AddressOf ShowPopupIfText
        AddHandler Me.GetFirstTabControl.SelectedIndexChanged, AddressOf HidePopup
        AddHandler Me.SearchTabPage.Click, AddressOf HidePopupAndSuggestions
        AddHandler Me.DataGridView2.Enter, AddressOf HidePanel
        AddHandler Me.GetFilterListBox.Leave, AddressOf HideSuggestions
        AddHandler Me.GetFirstTabPage.Click, AddressOf HidePopupAndReset
        AddHandler Me.GetPanel1.Leave, AddressOf HidePanelOnLeave
        AddHandler Me.GetFirstGrid.CellMouseDoubleClick, AddressOf FillDetailsFromRow
        AddHandler Me.ComboBox5.Leave, AddressOf SearchAndShow
        AddHandler Me.DataGridView3.CellDoubleClick, AddressOf OpenLinkInBrowser
        AddHandler Me.ComboBox5.TextChanged, AddressOf FilterByText
        AddHandler Me.GetRadio1.CheckedChanged, AddressOf FilterBriefTable
        AddHandler Me.ComboBox5.SelectedIndexChanged, AddressOf OnTableComboChanged
        AddHandler Me.brwTNam.Click, AddressOf OnScanTablesClick
        AddHandler Me.txtTemp.KeyPress, AddressOf OnDecimalKeyPress
        AddHandler Me.txtWt.KeyPress, AddressOf OnDecimalKeyPress
        AddHandler Me.GetNumberTextBox.KeyPress, AddressOf OnIntegerKeyPress
        AddHandler Me.txtTk.KeyPress, AddressOf OnIntegerKeyPress
        AddHandler Me.GetGoButton.Click, AddressOf OnBrowserButtonClick
        AddHandler Me.btnGoog.Click, AddressOf OnBrowserButtonClick
        AddHandler Me.btnBack.Click, AddressOf OnBrowserButtonClick
        AddHandler Me.btnFwd.Click, AddressOf OnBrowserButtonClick
        AddHandler Me.btnFresh.Click, AddressOf OnBrowserButtonClick
        AddHandler Me.btnStp.Click, AddressOf OnBrowserButtonClick
        AddHandler Me.WebBrowser1.ProgressChanged, AddressOf OnBrowserProgressChanged
        AddHandler Me.WebBrowser1.DocumentCompleted, AddressOf OnBrowserDocumentCompleted
        AddHandler Me.GetUrlTextBox.KeyUp, AddressOf OnUrlKeyUp
        AddHandler Me.ComboBox3.SelectedIndexChanged, AddressOf OnNavigateStyleClick
        AddHandler Me.ComboBox2.SelectedIndexChanged, AddressOf OnFieldComboChanged
        AddHandler Me.ComboBox1.SelectedIndexChanged, AddressOf OnTreeComboChanged
        AddHandler Me.GetGrid2.CellDoubleClick, AddressOf OnGridCellDoubleClick
        AddHandler Me.GetGrid2.CellClick, AddressOf LoadFieldGrid
        AddHandler Me.GetNinthTextBox.Leave, AddressOf OnCapitalizeText
        AddHandler Me.SearchTextBox.Leave, AddressOf OnCapitalizeText
        AddHandler Me.GetThirteenthTextBox.Leave, AddressOf OnCapitalizeText
        AddHandler Me.GetNinthTextBox.TextChanged, AddressOf OnMarkLoaded
        AddHandler Me.GetNumberTextBox.TextChanged, AddressOf OnMarkLoaded
        AddHandler Me.SearchTextBox.TextChanged, AddressOf OnMarkLoaded
        AddHandler Me.GetThirteenthTextBox.TextChanged, AddressOf OnMarkLoaded
        AddHandler Me.txtMob.TextChanged, AddressOf OnMarkLoaded
        AddHandler Me.txtMail.TextChanged, AddressOf OnMarkLoaded
        AddHandler Me.txtTk.TextChanged, AddressOf OnMarkLoaded
        AddHandler Me.txtBP.TextChanged, AddressOf OnMarkLoaded
        AddHandler Me.txtTemp.TextChanged, AddressOf OnMarkLoaded
        AddHandler Me.txtWt.TextChanged, AddressOf OnMarkLoaded
        AddHandler Me.CommentTextBox.TextChanged, AddressOf OnMarkLoaded
        AddHandler Me.PathTextBox.TextChanged, AddressOf OnMarkLoaded
        AddHandler Me.DescriptionTextBox.TextChanged, AddressOf OnMarkLoaded
        AddHandler Me.ValueTextBox.TextChanged, AddressOf OnMarkLoaded
        AddHandler Me.NameTextBox.TextChanged, AddressOf OnMarkLoaded
        AddHandler Me.GetFirstComboBox.SelectionChangeCommitted, AddressOf OnMarkLoaded
        AddHandler Me.cmbSex.SelectionChangeCommitted, AddressOf OnMarkLoaded
        AddHandler Me.GetSecondComboBox.SelectionChangeCommitted, AddressOf OnMarkLoaded
        AddHandler Me.SortComboBox.SelectionChangeCommitted, AddressOf OnMarkLoaded
        AddHandler Me.cmbPntS2.SelectionChangeCommitted, AddressOf OnMarkLoaded
        AddHandler Me.TargetComboBox.SelectionChangeCommitted, AddressOf OnMarkLoaded
        AddHandler Me.cmbPntS4.SelectionChangeCommitted, AddressOf OnMarkLoaded
        AddHandler Me.GetThirdComboBox.SelectionChangeCommitted, AddressOf OnMarkLoaded
        AddHandler Me.GetFirstRadioButton.CheckedChanged, AddressOf OnMarkLoaded
        AddHandler Me.GetEnableCheckBox.CheckedChanged, AddressOf OnMarkLoaded
        AddHandler Me.GetOptionCheckBox.CheckedChanged, AddressOf OnMarkLoaded
        AddHandler Me.DataGridView5.CellMouseClick, AddressOf OnFieldGridCellMouseMove
        AddHandler Me.DataGridView3.CellMouseClick, AddressOf OnTreeGridCellMouseMove
        AddHandler Me.GetFirstTextBox.TextChanged, AddressOf FilterTableGrid
        AddHandler Me.GetFirstTextBox.Enter, AddressOf OnQueryFilterChanged
        AddHandler Me.GetPathTextBox.Enter, AddressOf OnQueryFilterChanged
        AddHandler Me.GetPathTextBox.TextChanged, AddressOf FilterQueryGrid
        AddHandler Me.btnRefSet.Click, AddressOf Refreshtablelist
        AddHandler Me.btnEdSet.Click, AddressOf Refreshtablelist
        AddHandler Me.btnEdSet2.Click, AddressOf Refreshtablelist
        AddHandler Me.btnDocAdd.Click, AddressOf OnAddImageClick
        AddHandler Me.btnDocRem.Click, AddressOf OnDeleteImageClick
        AddHandler Me.btnDocShow.Click, AddressOf OnOpenImageClick
        AddHandler Me.GetFirstListBox.KeyUp, AddressOf OnImageListKeyUp
        AddHandler Me.GetFirstListBox.MouseDoubleClick, AddressOf OnImageListDoubleClick
        AddHandler Me.GetFirstListBox.SelectedIndexChanged, AddressOf OnImageSelected
        AddHandler Me.btnDxAdd.Click, AddressOf OnAddItemClick
        AddHandler Me.btnDDAdd.Click, AddressOf OnAddItemClick
        AddHandler Me.btnDxRem.Click, AddressOf OnRemoveItemClick
        AddHandler Me.btnDDRem.Click, AddressOf OnRemoveItemClick
        AddHandler Me.btnHelp.Click, AddressOf ShowGridMenu
        AddHandler Me.btnHelp2.Click, AddressOf ShowGridMenu
        AddHandler Me.btnGen.Click, AddressOf OnPasteClick
        AddHandler Me.btnPrevFinal.Click, AddressOf OnEditClick
        AddHandler Me.GetSearchTextBox.TextChanged, AddressOf OnSearchTextChanged
        AddHandler Me.GetFilterListBox.DoubleClick, AddressOf FocusActiveBox
        AddHandler Me.GetFourthTextBox.TextChanged, AddressOf OnEditorTextChanged
        AddHandler Me.GetFifteenthTextBox.TextChanged, AddressOf OnEditorTextChanged
        AddHandler Me.GetThirdTextBox.TextChanged, AddressOf OnEditorTextChanged
        AddHandler Me.GetFifthTextBox.TextChanged, AddressOf OnEditorTextChanged
        AddHandler Me.GetSecondTextBox.TextChanged, AddressOf OnEditorTextChanged
        AddHandler Me.GetIdleTimer.Tick, AddressOf OnIdleTick
        AddHandler Me.GetFourthTextBox.Enter, AddressOf OnPanelEnter
        AddHandler Me.GetFifteenthTextBox.Enter, AddressOf OnPanelEnter
        AddHandler Me.GetThirdTextBox.Enter, AddressOf OnPanelEnter
        AddHandler Me.GetFifthTextBox.Enter, AddressOf OnPanelEnter
        AddHandler Me.GetSecondTextBox.Enter, AddressOf OnPanelEnter
        AddHandler Me.cmbIsbnClipboard.Enter, AddressOf OnPanelEnter
        AddHandler Me.GetFourthTextBox.Leave, AddressOf OnPanelLeave
        AddHandler Me.GetFifteenthTextBox.Leave, AddressOf OnPanelLeave
        AddHandler Me.GetThirdTextBox.Leave, AddressOf OnPanelLeave
        AddHandler Me.GetFifthTextBox.Leave, AddressOf OnPanelLeave
        AddHandler Me.GetSecondTextBox.Leave, AddressOf OnPanelLeave
        AddHandler Me.cmbIsbnClipboard.Leave, AddressOf OnPanelLeave
        AddHandler Me.GetFilterListBox.KeyDown, AddressOf OnEditorKeyDown2
        AddHandler Me.cmbIsbnClipboard.TextChanged, AddressOf OnEditorActivated
        AddHandler Me.GetNextButton.Click, AddressOf OnExportClick
        AddHandler Me.DataGridView2.KeyDown, AddressOf OnButtonKeyDown
        AddHandler Me.GetAnimationTimer.Tick, AddressOf OnStartClick
        AddHandler Me.tmrEtoB.Tick, AddressOf OnStopClick
        AddHandler Me.GetFirstGrid.KeyDown, AddressOf OnGridKeyDown
        AddHandler Me.TextBox2.Leave, AddressOf OnCloseClick
        CType(Me.GetThirdGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetFirstGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvBrief, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSuggestionGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVGNam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.GetFirstTabControl.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.GetFirstTabPage.ResumeLayout(False)
        Me.SearchTabPage.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GetPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tabDrug.ResumeLayout(False)
        Me.tabSugg.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSvProf As System.Windows.Forms.Button
    Friend WithEvents btnOpProf As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents SearchTabPage As System.Windows.Forms.TabPage
    Friend WithEvents cmbIsbnClipboard As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabDrug As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents btnSvList As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents btnOpList As System.Windows.Forms.Button
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents tabSugg As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents DGVGNam As System.Windows.Forms.DataGridView
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblTh As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents btnGoog As System.Windows.Forms.Button
    Friend WithEvents GetBrowserProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents btnFresh As System.Windows.Forms.Button
    Friend WithEvents btnStp As System.Windows.Forms.Button
    Friend WithEvents GetUrlTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents GetGoButton As System.Windows.Forms.Button
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnFwd As System.Windows.Forms.Button
    Friend WithEvents brwTNam As System.Windows.Forms.Button
    Friend WithEvents lblDAdv As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
End Class
