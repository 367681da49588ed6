Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.tabHist = New System.Windows.Forms.TabPage()
        Me.txtFSet = New System.Windows.Forms.TextBox()
        Me.txtPnt5 = New System.Windows.Forms.TextBox()
        Me.txtPnt3 = New System.Windows.Forms.TextBox()
        Me.txtPnt1 = New System.Windows.Forms.TextBox()
        Me.txtPnt4 = New System.Windows.Forms.TextBox()
        Me.txtTemp = New System.Windows.Forms.TextBox()
        Me.txtBP = New System.Windows.Forms.TextBox()
        Me.txtWt = New System.Windows.Forms.TextBox()
        Me.dgvNick = New System.Windows.Forms.DataGridView()
        Me.txtNam = New System.Windows.Forms.TextBox()
        Me.lblID = New System.Windows.Forms.Label()
        Me.txtTk = New System.Windows.Forms.TextBox()
        Me.cmbAge = New System.Windows.Forms.ComboBox()
        Me.txtMob = New System.Windows.Forms.TextBox()
        Me.txtAge = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtMail = New System.Windows.Forms.TextBox()
        Me.cmbOccu = New System.Windows.Forms.ComboBox()
        Me.lblSex = New System.Windows.Forms.Label()
        Me.lblVTyp = New System.Windows.Forms.Label()
        Me.btnDocRem = New System.Windows.Forms.Button()
        Me.btnDocAdd = New System.Windows.Forms.Button()
        Me.lstDocs = New System.Windows.Forms.ListBox()
        Me.lblTst = New System.Windows.Forms.Label()
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.optPnt5Lt = New System.Windows.Forms.RadioButton()
        Me.optPnt5Rt = New System.Windows.Forms.RadioButton()
        Me.btnDocShow = New System.Windows.Forms.Button()
        Me.txtPnt2 = New System.Windows.Forms.TextBox()
        Me.cmbPntS5 = New System.Windows.Forms.ComboBox()
        Me.cmbPntS4 = New System.Windows.Forms.ComboBox()
        Me.cmbPntS3 = New System.Windows.Forms.ComboBox()
        Me.cmbPntS2 = New System.Windows.Forms.ComboBox()
        Me.cmbPntS1 = New System.Windows.Forms.ComboBox()
        Me.cmbSex = New System.Windows.Forms.ComboBox()
        Me.cmbPnt5 = New System.Windows.Forms.TextBox()
        Me.cmbPnt4 = New System.Windows.Forms.TextBox()
        Me.cmbPnt3 = New System.Windows.Forms.TextBox()
        Me.cmbPnt2 = New System.Windows.Forms.TextBox()
        Me.cmbPnt1 = New System.Windows.Forms.TextBox()
        Me.cmbVisit = New System.Windows.Forms.ComboBox()
        Me.txtCO = New System.Windows.Forms.TextBox()
        Me.txtNote = New RichTextEditor()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnChng = New System.Windows.Forms.Button()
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
        Me.cmbDx = New System.Windows.Forms.ComboBox()
        Me.btnDxRem = New System.Windows.Forms.Button()
        Me.btnDxAdd = New System.Windows.Forms.Button()
        Me.lstDx = New System.Windows.Forms.ListBox()
        Me.chkDx = New System.Windows.Forms.CheckBox()
        Me.cmbDD = New System.Windows.Forms.ComboBox()
        Me.btnDDRem = New System.Windows.Forms.Button()
        Me.btnDDAdd = New System.Windows.Forms.Button()
        Me.lstDD = New System.Windows.Forms.ListBox()
        Me.chkDD = New System.Windows.Forms.CheckBox()
        Me.btnGen = New System.Windows.Forms.Button()
        Me.btnPrevFinal = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtRPan = New RichTextEditor()
        Me.txtLPan = New RichTextEditor()
        Me.btnSet1 = New System.Windows.Forms.Button()
        Me.btnSet4 = New System.Windows.Forms.Button()
        Me.btnSet3 = New System.Windows.Forms.Button()
        Me.btnSet2 = New System.Windows.Forms.Button()
        Me.btnSet5 = New System.Windows.Forms.Button()
        Me.btnEdSet = New System.Windows.Forms.Button()
        Me.btnEdSet2 = New System.Windows.Forms.Button()
        Me.panAuto = New System.Windows.Forms.Panel()
        Me.lstWord = New System.Windows.Forms.ListBox()
        Me.txtWord = New System.Windows.Forms.TextBox()
        Me.tmrAuto = New System.Windows.Forms.Timer(Me._components)
        Me.btnRefSet = New System.Windows.Forms.Button()
        Me.btnUpload = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblGNam = New System.Windows.Forms.Label()
        Me.btnDSet = New System.Windows.Forms.Button()
        Me.tmrBtoE = New System.Windows.Forms.Timer(Me._components)
        Me.tmrEtoB = New System.Windows.Forms.Timer(Me._components)
        Me.txtFSet2 = New System.Windows.Forms.TextBox()
        Me.picPrev = New System.Windows.Forms.PictureBox()
        Me.clmnNickDet2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnfID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnNickDet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnNick = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DegreeSymbolTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmntID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panForm = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.lblPanForm = New System.Windows.Forms.Label()
        Me.dgvBrief = New System.Windows.Forms.DataGridView()
        Me.rbTNam = New System.Windows.Forms.RadioButton()
        Me.rbGNam = New System.Windows.Forms.RadioButton()
        Me.clmnNam = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnGen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnCNam = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnbDAdv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnBTh = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblLit = New System.Windows.Forms.Label()
        Me.txtLit = New System.Windows.Forms.TextBox()
        Me.AvroKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GotoOptionsInAvroToolsMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectLocaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckAutomaticallyChangeInputLocaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DGVview = New System.Windows.Forms.DataGridView()
        Me.clmnGNam = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnggID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.clmngfID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clFrm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clDose = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clAdv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSaveAll = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSvProf = New System.Windows.Forms.Button()
        Me.btnOpProf = New System.Windows.Forms.Button()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.ToolTip12 = New System.Windows.Forms.ToolTip(Me._components)
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.tabTreat = New System.Windows.Forms.TabPage()
        Me.txtDAdv = New System.Windows.Forms.TextBox()
        Me.txtDose = New System.Windows.Forms.TextBox()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.tabDrug = New System.Windows.Forms.TabPage()
        Me.DGVBrand = New System.Windows.Forms.DataGridView()
        Me.btnSvList = New System.Windows.Forms.Button()
        Me.btnDown = New System.Windows.Forms.Button()
        Me.btnUp = New System.Windows.Forms.Button()
        Me.btnOpList = New System.Windows.Forms.Button()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.tabSugg = New System.Windows.Forms.TabPage()
        Me.DGVT2 = New System.Windows.Forms.DataGridView()
        Me.DGVGNam = New System.Windows.Forms.DataGridView()
        Me.cmbVGNam = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.DGVT1 = New System.Windows.Forms.DataGridView()
        Me.cmbView = New System.Windows.Forms.ComboBox()
        Me.lblTh = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.btnGoog = New System.Windows.Forms.Button()
        Me.Prg1 = New System.Windows.Forms.ProgressBar()
        Me.btnFresh = New System.Windows.Forms.Button()
        Me.btnStp = New System.Windows.Forms.Button()
        Me.txtAdd = New System.Windows.Forms.TextBox()
        Me.WB = New System.Windows.Forms.WebBrowser()
        Me.btnGo = New System.Windows.Forms.Button()
        Me.cmbAdd = New System.Windows.Forms.ComboBox()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnFwd = New System.Windows.Forms.Button()
        Me.brwTNam = New System.Windows.Forms.Button()
        Me.lblDAdv = New System.Windows.Forms.Label()
        Me.cmbForm = New System.Windows.Forms.ComboBox()
        Me.cmbDrug = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.DGVForm = New System.Windows.Forms.DataGridView()
        Me.DGVNick2 = New System.Windows.Forms.DataGridView()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabControl12 = New System.Windows.Forms.TabControl()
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
        Me.panAuto.SuspendLayout()
        Me.TabControl12.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.tabHist.SuspendLayout()
        Me.tabTreat.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.panForm.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.tabDrug.SuspendLayout()
        Me.tabSugg.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.dgvNick, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvBrief, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVNick2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVBrand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVGNam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVT2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        ' In the form
        Me.btnSaveAll.Location = New System.Drawing.Point(8, 8)
        Me.btnSaveAll.Size = New System.Drawing.Size(80, 26)
        Me.btnSaveAll.Text = "Save"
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
        Me.btnUpload.Location = New System.Drawing.Point(448, 8)
        Me.btnUpload.Size = New System.Drawing.Size(80, 26)
        Me.btnUpload.Text = "Upload"
        Me.btnExit.Location = New System.Drawing.Point(532, 8)
        Me.btnExit.Size = New System.Drawing.Size(80, 26)
        Me.btnExit.Text = "Close"
        Me.lblMsg.Location = New System.Drawing.Point(620, 14)
        Me.lblMsg.Text = "Saved"
        Me.lblMsg.Visible = False
        Me.lblMsg.AutoSize = True
        Me.panAuto.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label18, Me.txtWord, Me.lstWord})
        Me.panAuto.Location = New System.Drawing.Point(580, 530)
        Me.panAuto.Size = New System.Drawing.Size(260, 120)
        Me.panAuto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panAuto.Visible = False
        ' In panAuto
        Me.Label18.Location = New System.Drawing.Point(4, 4)
        Me.Label18.Text = "Words"
        Me.Label18.AutoSize = True
        Me.txtWord.Location = New System.Drawing.Point(4, 22)
        Me.txtWord.Size = New System.Drawing.Size(250, 20)
        Me.lstWord.Location = New System.Drawing.Point(4, 48)
        Me.lstWord.Size = New System.Drawing.Size(250, 30)
        Me.lstWord.IntegralHeight = False
        ' In the form
        Me.TabControl12.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage6, Me.tabHist, Me.tabTreat, Me.TabPage7})
        Me.TabControl12.Location = New System.Drawing.Point(0, 40)
        Me.TabControl12.Size = New System.Drawing.Size(1100, 680)
        Me.TabControl12.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        ' In TabControl12
        Me.TabPage6.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label33, Me.txtNam, Me.lblID, Me.Label13, Me.txtAge, Me.cmbAge, Me.lblSex, Me.cmbSex, Me.Label11, Me.txtCO, Me.Label29, Me.txtAddress, Me.Label14, Me.txtMob, Me.Label21, Me.txtMail, Me.Label12, Me.cmbOccu, Me.Label27, Me.lblVTyp, Me.Label42, Me.cmbVisit, Me.Label17, Me.txtTemp, Me.Label16, Me.txtBP, Me.Label8, Me.txtWt, Me.Label9, Me.txtTk, Me.Label7, Me.txtNote, Me.Label122, Me.lstDocs, Me.btnDocAdd, Me.btnDocShow, Me.btnDocRem, Me.picPrev, Me.lblTst})
        Me.TabPage6.Text = "Patient"
        Me.tabHist.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label6, Me.cmbPnt1, Me.cmbPntS1, Me.btnSet1, Me.txtPnt1, Me.cmbPnt2, Me.cmbPntS2, Me.btnSet2, Me.txtPnt2, Me.cmbPnt3, Me.cmbPntS3, Me.btnSet3, Me.txtPnt3, Me.cmbPnt4, Me.cmbPntS4, Me.btnSet4, Me.txtPnt4, Me.cmbPnt5, Me.cmbPntS5, Me.btnSet5, Me.txtPnt5, Me.optPnt5Lt, Me.optPnt5Rt, Me.Label25, Me.txtFSet, Me.btnRefSet, Me.btnEdSet, Me.btnHelp, Me.dgvNick, Me.Panel1})
        Me.tabHist.Text = "History"
        Me.tabTreat.Controls.AddRange(New System.Windows.Forms.Control() {Me.panForm, Me.Label23, Me.cmbDrug, Me.brwTNam, Me.Label24, Me.cmbForm, Me.Label22, Me.txtDose, Me.lblDAdv, Me.txtDAdv, Me.btnAdd, Me.btnChng, Me.btnCancel, Me.btnClear, Me.btnEdit, Me.btnDel, Me.btnUp, Me.btnDown, Me.btnSvList, Me.btnOpList, Me.btnHelp2, Me.DGV, Me.Label20, Me.txtFSet2, Me.btnDSet, Me.btnEdSet2, Me.DGVNick2, Me.TabControl2})
        Me.tabTreat.Text = "Treatment"
        Me.TabPage7.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnGen, Me.btnPrevFinal, Me.HintLabel, Me.Label26, Me.txtLPan, Me.Label30, Me.txtRPan})
        Me.TabPage7.Text = "Prescription"
        ' In TabPage6
        Me.Label33.Location = New System.Drawing.Point(8, 11)
        Me.Label33.Text = "Name"
        Me.Label33.AutoSize = True
        Me.txtNam.Location = New System.Drawing.Point(90, 8)
        Me.txtNam.Width = 250
        Me.lblID.Location = New System.Drawing.Point(350, 11)
        Me.lblID.Text = "ID"
        Me.lblID.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 39)
        Me.Label13.Text = "Age"
        Me.Label13.AutoSize = True
        Me.txtAge.Location = New System.Drawing.Point(90, 36)
        Me.txtAge.Width = 60
        Me.cmbAge.Location = New System.Drawing.Point(154, 36)
        Me.cmbAge.Width = 96
        Me.cmbAge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAge.Items.AddRange(New Object() {"Years", "Months", "Days"})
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
        Me.txtCO.Location = New System.Drawing.Point(90, 92)
        Me.txtCO.Width = 250
        Me.Label29.Location = New System.Drawing.Point(8, 123)
        Me.Label29.Text = "Address"
        Me.Label29.AutoSize = True
        Me.txtAddress.Location = New System.Drawing.Point(90, 120)
        Me.txtAddress.Width = 250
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
        Me.cmbOccu.Location = New System.Drawing.Point(90, 204)
        Me.cmbOccu.Width = 250
        Me.cmbOccu.Items.AddRange(New Object() {"No Occupation", "Not Specified", "Answered N/A", "Assembly Line worker", "Bulldozer Operator", "Butcher", "Car Mechanic", "Car Washer", "Cleaner", "Cook", "Dish Washer", "Doctor", "Domestic Help", "Driver", "Farmer", "Guard", "Housewife", "Information Technology (IT)", "Jeweler", "Laboratoty Technician", "Laborer", "Licensed Practical Nurse", "Masseur", "N/A", "Nurse", "Nurse Aid", "Office Boy", "Plumber", "Researcher", "Shopkeeper", "Tailor", "Vendor"})
        Me.Label27.Location = New System.Drawing.Point(8, 235)
        Me.Label27.Text = "Visit type"
        Me.Label27.AutoSize = True
        Me.lblVTyp.Location = New System.Drawing.Point(90, 235)
        Me.lblVTyp.AutoSize = True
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
        Me.txtNote.Location = New System.Drawing.Point(90, 292)
        Me.txtNote.Size = New System.Drawing.Size(450, 200)
        Me.Label122.Location = New System.Drawing.Point(600, 11)
        Me.Label122.Text = "Documents"
        Me.Label122.AutoSize = True
        Me.lstDocs.Location = New System.Drawing.Point(600, 30)
        Me.lstDocs.Size = New System.Drawing.Size(300, 160)
        Me.btnDocAdd.Location = New System.Drawing.Point(904, 30)
        Me.btnDocAdd.Size = New System.Drawing.Size(80, 26)
        Me.btnDocAdd.Text = "Add"
        Me.btnDocShow.Location = New System.Drawing.Point(904, 58)
        Me.btnDocShow.Size = New System.Drawing.Size(80, 26)
        Me.btnDocShow.Text = "Show"
        Me.btnDocRem.Location = New System.Drawing.Point(904, 86)
        Me.btnDocRem.Size = New System.Drawing.Size(80, 26)
        Me.btnDocRem.Text = "Remove"
        Me.picPrev.Location = New System.Drawing.Point(600, 196)
        Me.picPrev.Size = New System.Drawing.Size(384, 280)
        Me.picPrev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPrev.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.lblTst.Location = New System.Drawing.Point(600, 484)
        Me.lblTst.AutoSize = True
        ' In tabHist
        Me.Label6.Location = New System.Drawing.Point(8, 8)
        Me.Label6.Text = "Points"
        Me.Label6.AutoSize = True
        Me.cmbPnt1.Location = New System.Drawing.Point(8, 28)
        Me.cmbPnt1.Size = New System.Drawing.Size(200, 24)
        Me.cmbPntS1.Location = New System.Drawing.Point(212, 28)
        Me.cmbPntS1.Width = 130
        Me.cmbPntS1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPntS1.Items.AddRange(New Object() {"Heading and text", "Text only", "Not printed"})
        Me.cmbPntS1.SelectedIndex = 0
        Me.btnSet1.Location = New System.Drawing.Point(346, 27)
        Me.btnSet1.Size = New System.Drawing.Size(60, 26)
        Me.btnSet1.Text = "Set"
        Me.txtPnt1.Location = New System.Drawing.Point(8, 56)
        Me.txtPnt1.Size = New System.Drawing.Size(500, 66)
        Me.txtPnt1.Multiline = True
        Me.txtPnt1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.cmbPnt2.Location = New System.Drawing.Point(8, 128)
        Me.cmbPnt2.Size = New System.Drawing.Size(200, 24)
        Me.cmbPntS2.Location = New System.Drawing.Point(212, 128)
        Me.cmbPntS2.Width = 130
        Me.cmbPntS2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPntS2.Items.AddRange(New Object() {"Heading and text", "Text only", "Not printed"})
        Me.cmbPntS2.SelectedIndex = 0
        Me.btnSet2.Location = New System.Drawing.Point(346, 127)
        Me.btnSet2.Size = New System.Drawing.Size(60, 26)
        Me.btnSet2.Text = "Set"
        Me.txtPnt2.Location = New System.Drawing.Point(8, 156)
        Me.txtPnt2.Size = New System.Drawing.Size(500, 66)
        Me.txtPnt2.Multiline = True
        Me.txtPnt2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.cmbPnt3.Location = New System.Drawing.Point(8, 228)
        Me.cmbPnt3.Size = New System.Drawing.Size(200, 24)
        Me.cmbPntS3.Location = New System.Drawing.Point(212, 228)
        Me.cmbPntS3.Width = 130
        Me.cmbPntS3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPntS3.Items.AddRange(New Object() {"Heading and text", "Text only", "Not printed"})
        Me.cmbPntS3.SelectedIndex = 0
        Me.btnSet3.Location = New System.Drawing.Point(346, 227)
        Me.btnSet3.Size = New System.Drawing.Size(60, 26)
        Me.btnSet3.Text = "Set"
        Me.txtPnt3.Location = New System.Drawing.Point(8, 256)
        Me.txtPnt3.Size = New System.Drawing.Size(500, 66)
        Me.txtPnt3.Multiline = True
        Me.txtPnt3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.cmbPnt4.Location = New System.Drawing.Point(8, 328)
        Me.cmbPnt4.Size = New System.Drawing.Size(200, 24)
        Me.cmbPntS4.Location = New System.Drawing.Point(212, 328)
        Me.cmbPntS4.Width = 130
        Me.cmbPntS4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPntS4.Items.AddRange(New Object() {"Heading and text", "Text only", "Not printed"})
        Me.cmbPntS4.SelectedIndex = 0
        Me.btnSet4.Location = New System.Drawing.Point(346, 327)
        Me.btnSet4.Size = New System.Drawing.Size(60, 26)
        Me.btnSet4.Text = "Set"
        Me.txtPnt4.Location = New System.Drawing.Point(8, 356)
        Me.txtPnt4.Size = New System.Drawing.Size(500, 66)
        Me.txtPnt4.Multiline = True
        Me.txtPnt4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.cmbPnt5.Location = New System.Drawing.Point(8, 428)
        Me.cmbPnt5.Size = New System.Drawing.Size(200, 24)
        Me.cmbPntS5.Location = New System.Drawing.Point(212, 428)
        Me.cmbPntS5.Width = 130
        Me.cmbPntS5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPntS5.Items.AddRange(New Object() {"Heading and text", "Text only", "Not printed"})
        Me.cmbPntS5.SelectedIndex = 0
        Me.btnSet5.Location = New System.Drawing.Point(346, 427)
        Me.btnSet5.Size = New System.Drawing.Size(60, 26)
        Me.btnSet5.Text = "Set"
        Me.txtPnt5.Location = New System.Drawing.Point(8, 456)
        Me.txtPnt5.Size = New System.Drawing.Size(500, 66)
        Me.txtPnt5.Multiline = True
        Me.txtPnt5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.optPnt5Lt.Location = New System.Drawing.Point(412, 430)
        Me.optPnt5Lt.Size = New System.Drawing.Size(50, 20)
        Me.optPnt5Lt.Text = "Left"
        Me.optPnt5Lt.Checked = True
        Me.optPnt5Rt.Location = New System.Drawing.Point(462, 430)
        Me.optPnt5Rt.Size = New System.Drawing.Size(56, 20)
        Me.optPnt5Rt.Text = "Right"
        Me.Label25.Location = New System.Drawing.Point(520, 11)
        Me.Label25.Text = "Sets"
        Me.Label25.AutoSize = True
        Me.txtFSet.Location = New System.Drawing.Point(560, 8)
        Me.txtFSet.Width = 150
        Me.btnRefSet.Location = New System.Drawing.Point(714, 7)
        Me.btnRefSet.Size = New System.Drawing.Size(80, 26)
        Me.btnRefSet.Text = "Refresh"
        Me.btnEdSet.Location = New System.Drawing.Point(798, 7)
        Me.btnEdSet.Size = New System.Drawing.Size(80, 26)
        Me.btnEdSet.Text = "Edit sets"
        Me.btnHelp.Location = New System.Drawing.Point(882, 7)
        Me.btnHelp.Size = New System.Drawing.Size(30, 26)
        Me.btnHelp.Text = "?"
        Me.dgvNick.AllowUserToAddRows = False
        Me.dgvNick.ReadOnly = True
        Me.dgvNick.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clmnNick, Me.clmnNickDet, Me.clmnfID})
        Me.dgvNick.Location = New System.Drawing.Point(520, 36)
        Me.dgvNick.Size = New System.Drawing.Size(560, 250)
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label10, Me.cmbDx, Me.btnDxAdd, Me.btnDxRem, Me.lstDx, Me.chkDx, Me.Label15, Me.cmbDD, Me.btnDDAdd, Me.btnDDRem, Me.lstDD, Me.chkDD})
        Me.Panel1.Location = New System.Drawing.Point(520, 292)
        Me.Panel1.Size = New System.Drawing.Size(560, 165)
        ' In Panel1
        Me.Label10.Location = New System.Drawing.Point(4, 7)
        Me.Label10.Text = "Dx"
        Me.Label10.AutoSize = True
        Me.cmbDx.Location = New System.Drawing.Point(30, 4)
        Me.cmbDx.Width = 150
        Me.btnDxAdd.Location = New System.Drawing.Point(184, 3)
        Me.btnDxAdd.Size = New System.Drawing.Size(40, 24)
        Me.btnDxAdd.Text = "+"
        Me.btnDxRem.Location = New System.Drawing.Point(228, 3)
        Me.btnDxRem.Size = New System.Drawing.Size(40, 24)
        Me.btnDxRem.Text = "-"
        Me.lstDx.Location = New System.Drawing.Point(4, 30)
        Me.lstDx.Size = New System.Drawing.Size(264, 108)
        Me.chkDx.Location = New System.Drawing.Point(4, 142)
        Me.chkDx.Size = New System.Drawing.Size(120, 20)
        Me.chkDx.Text = "Not printed"
        Me.Label15.Location = New System.Drawing.Point(284, 7)
        Me.Label15.Text = "DD"
        Me.Label15.AutoSize = True
        Me.cmbDD.Location = New System.Drawing.Point(310, 4)
        Me.cmbDD.Width = 150
        Me.btnDDAdd.Location = New System.Drawing.Point(464, 3)
        Me.btnDDAdd.Size = New System.Drawing.Size(40, 24)
        Me.btnDDAdd.Text = "+"
        Me.btnDDRem.Location = New System.Drawing.Point(508, 3)
        Me.btnDDRem.Size = New System.Drawing.Size(40, 24)
        Me.btnDDRem.Text = "-"
        Me.lstDD.Location = New System.Drawing.Point(284, 30)
        Me.lstDD.Size = New System.Drawing.Size(264, 108)
        Me.chkDD.Location = New System.Drawing.Point(284, 142)
        Me.chkDD.Size = New System.Drawing.Size(120, 20)
        Me.chkDD.Text = "Not printed"
        ' In tabTreat
        Me.panForm.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblPanForm, Me.rbTNam, Me.rbGNam, Me.Label31, Me.DGVForm, Me.dgvBrief})
        Me.panForm.Location = New System.Drawing.Point(45, 30)
        Me.panForm.Size = New System.Drawing.Size(620, 300)
        Me.panForm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panForm.Visible = False
        ' In panForm
        Me.lblPanForm.Location = New System.Drawing.Point(4, 6)
        Me.lblPanForm.AutoSize = True
        Me.rbTNam.Location = New System.Drawing.Point(400, 4)
        Me.rbTNam.Size = New System.Drawing.Size(96, 20)
        Me.rbTNam.Text = "Trade name"
        Me.rbTNam.Checked = True
        Me.rbGNam.Location = New System.Drawing.Point(500, 4)
        Me.rbGNam.Size = New System.Drawing.Size(110, 20)
        Me.rbGNam.Text = "Generic name"
        Me.Label31.Location = New System.Drawing.Point(4, 28)
        Me.Label31.Text = "Formulations"
        Me.Label31.AutoSize = True
        Me.DGVForm.AllowUserToAddRows = False
        Me.DGVForm.ReadOnly = True
        Me.DGVForm.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clFrm, Me.clDose, Me.clAdv})
        Me.DGVForm.Location = New System.Drawing.Point(4, 46)
        Me.DGVForm.Size = New System.Drawing.Size(610, 120)
        Me.dgvBrief.AllowUserToAddRows = False
        Me.dgvBrief.ReadOnly = True
        Me.dgvBrief.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clmnNam, Me.clmnGen, Me.DataGridViewTextBoxColumn3, Me.clmnCNam, Me.clmnbDAdv, Me.clmnBTh})
        Me.dgvBrief.Location = New System.Drawing.Point(4, 170)
        Me.dgvBrief.Size = New System.Drawing.Size(610, 124)
        ' In tabTreat
        Me.Label23.Location = New System.Drawing.Point(8, 11)
        Me.Label23.Text = "Drug"
        Me.Label23.AutoSize = True
        Me.cmbDrug.Location = New System.Drawing.Point(60, 8)
        Me.cmbDrug.Width = 220
        Me.brwTNam.Location = New System.Drawing.Point(284, 7)
        Me.brwTNam.Size = New System.Drawing.Size(26, 24)
        Me.brwTNam.Text = "..."
        Me.Label24.Location = New System.Drawing.Point(318, 11)
        Me.Label24.Text = "Form"
        Me.Label24.AutoSize = True
        Me.cmbForm.Location = New System.Drawing.Point(360, 8)
        Me.cmbForm.Width = 120
        Me.Label22.Location = New System.Drawing.Point(488, 11)
        Me.Label22.Text = "Dose"
        Me.Label22.AutoSize = True
        Me.txtDose.Location = New System.Drawing.Point(530, 8)
        Me.txtDose.Width = 150
        Me.lblDAdv.Location = New System.Drawing.Point(8, 39)
        Me.lblDAdv.Text = "Advice"
        Me.lblDAdv.AutoSize = True
        Me.txtDAdv.Location = New System.Drawing.Point(60, 36)
        Me.txtDAdv.Size = New System.Drawing.Size(620, 44)
        Me.txtDAdv.Multiline = True
        Me.txtDAdv.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.btnAdd.Location = New System.Drawing.Point(8, 86)
        Me.btnAdd.Size = New System.Drawing.Size(58, 26)
        Me.btnAdd.Text = "Add"
        Me.btnChng.Location = New System.Drawing.Point(70, 86)
        Me.btnChng.Size = New System.Drawing.Size(58, 26)
        Me.btnChng.Text = "Update"
        Me.btnChng.Enabled = False
        Me.btnCancel.Location = New System.Drawing.Point(132, 86)
        Me.btnCancel.Size = New System.Drawing.Size(58, 26)
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.Visible = False
        Me.btnClear.Location = New System.Drawing.Point(194, 86)
        Me.btnClear.Size = New System.Drawing.Size(58, 26)
        Me.btnClear.Text = "Clear"
        Me.btnEdit.Location = New System.Drawing.Point(256, 86)
        Me.btnEdit.Size = New System.Drawing.Size(58, 26)
        Me.btnEdit.Text = "Edit"
        Me.btnDel.Location = New System.Drawing.Point(318, 86)
        Me.btnDel.Size = New System.Drawing.Size(58, 26)
        Me.btnDel.Text = "Delete"
        Me.btnUp.Location = New System.Drawing.Point(380, 86)
        Me.btnUp.Size = New System.Drawing.Size(58, 26)
        Me.btnUp.Text = "Up"
        Me.btnDown.Location = New System.Drawing.Point(442, 86)
        Me.btnDown.Size = New System.Drawing.Size(58, 26)
        Me.btnDown.Text = "Down"
        Me.btnSvList.Location = New System.Drawing.Point(504, 86)
        Me.btnSvList.Size = New System.Drawing.Size(58, 26)
        Me.btnSvList.Text = "Save set"
        Me.btnOpList.Location = New System.Drawing.Point(566, 86)
        Me.btnOpList.Size = New System.Drawing.Size(58, 26)
        Me.btnOpList.Text = "Open set"
        Me.btnHelp2.Location = New System.Drawing.Point(628, 86)
        Me.btnHelp2.Size = New System.Drawing.Size(30, 26)
        Me.btnHelp2.Text = "?"
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.ReadOnly = True
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clmnDid, Me.clmnvID, Me.clmnForm, Me.clmnTNam, Me.clmnDose, Me.clmnAdv})
        Me.DGV.Location = New System.Drawing.Point(8, 116)
        Me.DGV.Size = New System.Drawing.Size(680, 200)
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Label20.Location = New System.Drawing.Point(8, 325)
        Me.Label20.Text = "Advice sets"
        Me.Label20.AutoSize = True
        Me.txtFSet2.Location = New System.Drawing.Point(90, 322)
        Me.txtFSet2.Width = 150
        Me.btnDSet.Location = New System.Drawing.Point(244, 321)
        Me.btnDSet.Size = New System.Drawing.Size(90, 26)
        Me.btnDSet.Text = "Save as set"
        Me.btnEdSet2.Location = New System.Drawing.Point(338, 321)
        Me.btnEdSet2.Size = New System.Drawing.Size(90, 26)
        Me.btnEdSet2.Text = "Edit sets"
        Me.DGVNick2.AllowUserToAddRows = False
        Me.DGVNick2.ReadOnly = True
        Me.DGVNick2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn6, Me.clmnNickDet2})
        Me.DGVNick2.Location = New System.Drawing.Point(8, 350)
        Me.DGVNick2.Size = New System.Drawing.Size(680, 165)
        Me.TabControl2.Controls.AddRange(New System.Windows.Forms.Control() {Me.tabDrug, Me.tabSugg, Me.TabPage5})
        Me.TabControl2.Location = New System.Drawing.Point(696, 8)
        Me.TabControl2.Size = New System.Drawing.Size(388, 636)
        Me.TabControl2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        ' In TabControl2
        Me.tabDrug.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblGNam, Me.DGVBrand, Me.lblLit, Me.txtLit})
        Me.tabDrug.Text = "Drug"
        Me.tabSugg.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label32, Me.cmbVGNam, Me.DGVGNam, Me.DGVT1, Me.lblTh, Me.cmbView, Me.Label5, Me.DGVview, Me.DGVT2})
        Me.tabSugg.Text = "Suggestion"
        Me.TabPage5.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmbAdd, Me.txtAdd, Me.btnGo, Me.btnGoog, Me.btnBack, Me.btnFwd, Me.btnFresh, Me.btnStp, Me.Prg1, Me.WB})
        Me.TabPage5.Text = "Browser"
        ' In tabDrug
        Me.lblGNam.Location = New System.Drawing.Point(8, 8)
        Me.lblGNam.AutoSize = True
        Me.DGVBrand.AllowUserToAddRows = False
        Me.DGVBrand.ReadOnly = True
        Me.DGVBrand.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn10, Me.clmntID})
        Me.DGVBrand.Location = New System.Drawing.Point(8, 30)
        Me.DGVBrand.Size = New System.Drawing.Size(364, 300)
        Me.lblLit.Location = New System.Drawing.Point(8, 338)
        Me.lblLit.Text = "Literature"
        Me.lblLit.AutoSize = True
        Me.txtLit.Location = New System.Drawing.Point(8, 356)
        Me.txtLit.Size = New System.Drawing.Size(364, 240)
        Me.txtLit.Multiline = True
        Me.txtLit.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        ' In tabSugg
        Me.Label32.Location = New System.Drawing.Point(8, 11)
        Me.Label32.Text = "Generic"
        Me.Label32.AutoSize = True
        Me.cmbVGNam.Location = New System.Drawing.Point(70, 8)
        Me.cmbVGNam.Width = 300
        Me.DGVGNam.AllowUserToAddRows = False
        Me.DGVGNam.ReadOnly = True
        Me.DGVGNam.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn4})
        Me.DGVGNam.Location = New System.Drawing.Point(8, 36)
        Me.DGVGNam.Size = New System.Drawing.Size(364, 110)
        Me.DGVT1.AllowUserToAddRows = False
        Me.DGVT1.ReadOnly = True
        Me.DGVT1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn15})
        Me.DGVT1.Location = New System.Drawing.Point(8, 150)
        Me.DGVT1.Size = New System.Drawing.Size(364, 130)
        Me.lblTh.Location = New System.Drawing.Point(8, 291)
        Me.lblTh.Text = "Class"
        Me.lblTh.AutoSize = True
        Me.cmbView.Location = New System.Drawing.Point(70, 288)
        Me.cmbView.Width = 300
        Me.Label5.Location = New System.Drawing.Point(8, 316)
        Me.Label5.Text = "Generics"
        Me.Label5.AutoSize = True
        Me.DGVview.AllowUserToAddRows = False
        Me.DGVview.ReadOnly = True
        Me.DGVview.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clmnGNam, Me.clmnggID, Me.clmngfID})
        Me.DGVview.Location = New System.Drawing.Point(8, 334)
        Me.DGVview.Size = New System.Drawing.Size(364, 130)
        Me.DGVT2.AllowUserToAddRows = False
        Me.DGVT2.ReadOnly = True
        Me.DGVT2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn9})
        Me.DGVT2.Location = New System.Drawing.Point(8, 470)
        Me.DGVT2.Size = New System.Drawing.Size(364, 130)
        ' In TabPage5
        Me.cmbAdd.Location = New System.Drawing.Point(8, 8)
        Me.cmbAdd.Width = 120
        Me.cmbAdd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtAdd.Location = New System.Drawing.Point(132, 8)
        Me.txtAdd.Width = 240
        Me.btnGo.Location = New System.Drawing.Point(8, 34)
        Me.btnGo.Size = New System.Drawing.Size(58, 26)
        Me.btnGo.Text = "Go"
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
        Me.Prg1.Location = New System.Drawing.Point(8, 64)
        Me.Prg1.Size = New System.Drawing.Size(364, 10)
        Me.Prg1.Visible = False
        Me.WB.Location = New System.Drawing.Point(8, 78)
        Me.WB.Size = New System.Drawing.Size(364, 520)
        Me.WB.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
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
        Me.txtLPan.Location = New System.Drawing.Point(8, 58)
        Me.txtLPan.Size = New System.Drawing.Size(530, 560)
        Me.Label30.Location = New System.Drawing.Point(548, 42)
        Me.Label30.Text = "Right"
        Me.Label30.AutoSize = True
        Me.txtRPan.Location = New System.Drawing.Point(548, 58)
        Me.txtRPan.Size = New System.Drawing.Size(530, 560)
        ' Columns of DGV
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
        ' Columns of DGVForm
        Me.clFrm.HeaderText = "Form"
        Me.clFrm.Name = StringTable.GetString(609244787)
        Me.clDose.HeaderText = "Dose"
        Me.clDose.Name = StringTable.GetString(609244743)
        Me.clAdv.HeaderText = "Advice"
        Me.clAdv.Name = StringTable.GetString(609244746)
        ' Columns of dgvNick
        Me.clmnNick.HeaderText = "Set"
        Me.clmnNick.Name = "clmnNick"
        Me.clmnNickDet.HeaderText = "Text"
        Me.clmnNickDet.Name = StringTable.GetString(609246239)
        Me.clmnfID.HeaderText = "Point"
        Me.clmnfID.Name = StringTable.GetString(609246701)
        Me.clmnfID.Visible = False
        ' Columns of DGVNick2
        Me.DataGridViewTextBoxColumn1.HeaderText = "Set"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Point"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.clmnNickDet2.HeaderText = "Text"
        Me.clmnNickDet2.Name = StringTable.GetString(609245338)
        ' Columns of DGVBrand
        Me.DataGridViewTextBoxColumn10.HeaderText = "Brand"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.clmntID.HeaderText = "Id"
        Me.clmntID.Name = "clmntID"
        ' Columns of DGVT1
        Me.DataGridViewTextBoxColumn5.HeaderText = "Trade name"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Company"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        ' Columns of DGVT2
        Me.DataGridViewTextBoxColumn7.HeaderText = "Trade name"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Company"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        ' Columns of DGVGNam
        Me.DataGridViewTextBoxColumn2.HeaderText = "Generic"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Details"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        ' Columns of DGVview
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
        Me.tmrAuto.Interval = 1000
        Me.tmrBtoE.Interval = 200
        Me.tmrEtoB.Interval = 200
        ' frmMain
        Me.ClientSize = New System.Drawing.Size(1100, 720)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnSaveAll, Me.btnOpen, Me.btnPreview, Me.btnSvProf, Me.btnOpProf, Me.btnUpload, Me.btnExit, Me.lblMsg, Me.panAuto, Me.TabControl12})
        Me.KeyPreview = True
        Me.Name = "frmMain"
        Me.Text = "Prescription"
        ' Handlers the code files name without a Handles clause.
        AddHandler Me.btnOpen.MouseMove, AddressOf OnOpenButtonMouseMove
        AddHandler Me.btnOpen.Click, AddressOf OpenVisit
        AddHandler Me.btnExit.Click, AddressOf OnExitClicked
        AddHandler Me.txtPnt1.KeyDown, AddressOf OnPointKeyDown
        AddHandler Me.txtPnt2.KeyDown, AddressOf OnPointKeyDown
        AddHandler Me.txtPnt3.KeyDown, AddressOf OnPointKeyDown
        AddHandler Me.txtPnt4.KeyDown, AddressOf OnPointKeyDown
        AddHandler Me.txtPnt5.KeyDown, AddressOf OnPointKeyDown
        AddHandler Me.btnSet1.Click, AddressOf OnSetButtonClick
        AddHandler Me.btnSet2.Click, AddressOf OnSetButtonClick
        AddHandler Me.btnSet3.Click, AddressOf OnSetButtonClick
        AddHandler Me.btnSet4.Click, AddressOf OnSetButtonClick
        AddHandler Me.btnSet5.Click, AddressOf OnSetButtonClick
        AddHandler Me.btnDSet.Click, AddressOf OnAdviceSetClick
        AddHandler Me.DGVNick2.Leave, AddressOf ResizeResultGrid
        AddHandler Me.DGVNick2.CellMouseDoubleClick, AddressOf InsertAdviceSet
        AddHandler Me.btnSaveAll.Click, AddressOf SaveVisit
        AddHandler Me.btnAdd.Click, AddressOf AddDrug
        AddHandler Me.btnChng.Click, AddressOf UpdateDrug
        AddHandler Me.btnEdit.Click, AddressOf EditCurrentRow
        AddHandler Me.DGV.CellDoubleClick, AddressOf EditDoubleClickedRow
        AddHandler Me.btnCancel.Click, AddressOf ClearInputs
        AddHandler Me.btnClear.Click, AddressOf ClearInputs
        AddHandler Me.btnDel.Click, AddressOf DeleteRow
        AddHandler Me.btnUp.Click, AddressOf MoveRow
        AddHandler Me.btnDown.Click, AddressOf MoveRow
        AddHandler Me.btnSvList.Click, AddressOf SaveDrugList
        AddHandler Me.btnOpList.Click, AddressOf OpenDrugList
        AddHandler Me.btnSvProf.Click, AddressOf SaveProfile
        AddHandler Me.btnOpProf.Click, AddressOf LoadProfile
        AddHandler Me.DGVBrand.CellDoubleClick, AddressOf ReplaceDrugByBrand
        AddHandler Me.DGV.CellClick, AddressOf LoadBrands
        AddHandler Me.btnPreview.Click, AddressOf ShowPreview
        AddHandler Me.cmbForm.Enter, AddressOf OnFormOrDoseEnter
        AddHandler Me.txtDose.Enter, AddressOf OnFormOrDoseEnter
        AddHandler Me.cmbDrug.Enter, AddressOf ShowPopup
        AddHandler Me.cmbDrug.TextChanged, AddressOf ShowPopupIfText
        AddHandler Me.TabControl12.SelectedIndexChanged, AddressOf HidePopup
        AddHandler Me.tabTreat.Click, AddressOf HidePopupAndSuggestions
        AddHandler Me.DGV.Enter, AddressOf HidePanel
        AddHandler Me.lstWord.Leave, AddressOf HideSuggestions
        AddHandler Me.tabHist.Click, AddressOf HidePopupAndReset
        AddHandler Me.panForm.Leave, AddressOf HidePanelOnLeave
        AddHandler Me.DGVForm.CellMouseDoubleClick, AddressOf FillDetailsFromRow
        AddHandler Me.cmbDrug.Leave, AddressOf OnDrugLeave
        AddHandler Me.DGVT1.CellDoubleClick, AddressOf OpenLinkInBrowser
        AddHandler Me.cmbDrug.TextChanged, AddressOf FilterByText
        AddHandler Me.rbTNam.CheckedChanged, AddressOf FilterBriefTable
        AddHandler Me.cmbDrug.SelectedIndexChanged, AddressOf OnDrugChanged
        AddHandler Me.brwTNam.Click, AddressOf OnBrowseDrugClick
        AddHandler Me.txtTemp.KeyPress, AddressOf OnDecimalKeyPress
        AddHandler Me.txtWt.KeyPress, AddressOf OnDecimalKeyPress
        AddHandler Me.txtAge.KeyPress, AddressOf OnIntegerKeyPress
        AddHandler Me.txtTk.KeyPress, AddressOf OnIntegerKeyPress
        AddHandler Me.btnGo.Click, AddressOf OnBrowserButtonClick
        AddHandler Me.btnGoog.Click, AddressOf OnBrowserButtonClick
        AddHandler Me.btnBack.Click, AddressOf OnBrowserButtonClick
        AddHandler Me.btnFwd.Click, AddressOf OnBrowserButtonClick
        AddHandler Me.btnFresh.Click, AddressOf OnBrowserButtonClick
        AddHandler Me.btnStp.Click, AddressOf OnBrowserButtonClick
        AddHandler Me.WB.ProgressChanged, AddressOf OnBrowserProgressChanged
        AddHandler Me.WB.DocumentCompleted, AddressOf OnBrowserDocumentCompleted
        AddHandler Me.txtAdd.KeyUp, AddressOf OnUrlKeyUp
        AddHandler Me.cmbAdd.SelectedIndexChanged, AddressOf OnSiteChanged
        AddHandler Me.cmbView.SelectedIndexChanged, AddressOf OnClassChanged
        AddHandler Me.cmbVGNam.SelectedIndexChanged, AddressOf OnGenericChanged
        AddHandler Me.DGVview.CellDoubleClick, AddressOf PickGeneric
        AddHandler Me.DGVview.CellClick, AddressOf LoadGenericBrands
        AddHandler Me.txtNam.Leave, AddressOf OnCapitalizeText
        AddHandler Me.txtCO.Leave, AddressOf OnCapitalizeText
        AddHandler Me.txtAddress.Leave, AddressOf OnCapitalizeText
        AddHandler Me.txtNam.TextChanged, AddressOf MarkChanged
        AddHandler Me.txtAge.TextChanged, AddressOf MarkChanged
        AddHandler Me.txtCO.TextChanged, AddressOf MarkChanged
        AddHandler Me.txtAddress.TextChanged, AddressOf MarkChanged
        AddHandler Me.txtMob.TextChanged, AddressOf MarkChanged
        AddHandler Me.txtMail.TextChanged, AddressOf MarkChanged
        AddHandler Me.txtTk.TextChanged, AddressOf MarkChanged
        AddHandler Me.txtBP.TextChanged, AddressOf MarkChanged
        AddHandler Me.txtTemp.TextChanged, AddressOf MarkChanged
        AddHandler Me.txtWt.TextChanged, AddressOf MarkChanged
        AddHandler Me.cmbPnt1.TextChanged, AddressOf MarkChanged
        AddHandler Me.cmbPnt2.TextChanged, AddressOf MarkChanged
        AddHandler Me.cmbPnt3.TextChanged, AddressOf MarkChanged
        AddHandler Me.cmbPnt4.TextChanged, AddressOf MarkChanged
        AddHandler Me.cmbPnt5.TextChanged, AddressOf MarkChanged
        AddHandler Me.cmbAge.SelectionChangeCommitted, AddressOf MarkChanged
        AddHandler Me.cmbSex.SelectionChangeCommitted, AddressOf MarkChanged
        AddHandler Me.cmbOccu.SelectionChangeCommitted, AddressOf MarkChanged
        AddHandler Me.cmbPntS1.SelectionChangeCommitted, AddressOf MarkChanged
        AddHandler Me.cmbPntS2.SelectionChangeCommitted, AddressOf MarkChanged
        AddHandler Me.cmbPntS3.SelectionChangeCommitted, AddressOf MarkChanged
        AddHandler Me.cmbPntS4.SelectionChangeCommitted, AddressOf MarkChanged
        AddHandler Me.cmbPntS5.SelectionChangeCommitted, AddressOf MarkChanged
        AddHandler Me.optPnt5Lt.CheckedChanged, AddressOf MarkChanged
        AddHandler Me.chkDx.CheckedChanged, AddressOf MarkChanged
        AddHandler Me.chkDD.CheckedChanged, AddressOf MarkChanged
        AddHandler Me.DGVT2.CellMouseClick, AddressOf PickClassBrand
        AddHandler Me.DGVT1.CellMouseClick, AddressOf PickGenericBrand
        AddHandler Me.txtFSet.TextChanged, AddressOf FilterSets
        AddHandler Me.txtFSet.Enter, AddressOf OnSetFilterEnter
        AddHandler Me.txtFSet2.Enter, AddressOf OnSetFilterEnter
        AddHandler Me.txtFSet2.TextChanged, AddressOf FilterAdviceSets
        AddHandler Me.btnRefSet.Click, AddressOf RefreshSets
        AddHandler Me.btnEdSet.Click, AddressOf RefreshSets
        AddHandler Me.btnEdSet2.Click, AddressOf RefreshSets
        AddHandler Me.btnDocAdd.Click, AddressOf AddDocument
        AddHandler Me.btnDocRem.Click, AddressOf RemoveDocument
        AddHandler Me.btnDocShow.Click, AddressOf ShowDocument
        AddHandler Me.lstDocs.KeyUp, AddressOf OnDocumentKeyUp
        AddHandler Me.lstDocs.MouseDoubleClick, AddressOf OnDocumentDoubleClick
        AddHandler Me.lstDocs.SelectedIndexChanged, AddressOf OnDocumentSelected
        AddHandler Me.btnDxAdd.Click, AddressOf OnAddItemClick
        AddHandler Me.btnDDAdd.Click, AddressOf OnAddItemClick
        AddHandler Me.btnDxRem.Click, AddressOf OnRemoveItemClick
        AddHandler Me.btnDDRem.Click, AddressOf OnRemoveItemClick
        AddHandler Me.btnHelp.Click, AddressOf ShowHelpMenu
        AddHandler Me.btnHelp2.Click, AddressOf ShowHelpMenu
        AddHandler Me.btnGen.Click, AddressOf GeneratePrescription
        AddHandler Me.btnPrevFinal.Click, AddressOf PreviewPrescription
        AddHandler Me.txtWord.TextChanged, AddressOf FilterWords
        AddHandler Me.lstWord.DoubleClick, AddressOf OnWordDoubleClick
        AddHandler Me.txtPnt1.TextChanged, AddressOf OnPointTextChanged
        AddHandler Me.txtPnt2.TextChanged, AddressOf OnPointTextChanged
        AddHandler Me.txtPnt3.TextChanged, AddressOf OnPointTextChanged
        AddHandler Me.txtPnt4.TextChanged, AddressOf OnPointTextChanged
        AddHandler Me.txtPnt5.TextChanged, AddressOf OnPointTextChanged
        AddHandler Me.tmrAuto.Tick, AddressOf OnIdleTick
        AddHandler Me.txtPnt1.Enter, AddressOf OnCompletionBoxEnter
        AddHandler Me.txtPnt2.Enter, AddressOf OnCompletionBoxEnter
        AddHandler Me.txtPnt3.Enter, AddressOf OnCompletionBoxEnter
        AddHandler Me.txtPnt4.Enter, AddressOf OnCompletionBoxEnter
        AddHandler Me.txtPnt5.Enter, AddressOf OnCompletionBoxEnter
        AddHandler Me.txtDAdv.Enter, AddressOf OnCompletionBoxEnter
        AddHandler Me.txtPnt1.Leave, AddressOf OnCompletionBoxLeave
        AddHandler Me.txtPnt2.Leave, AddressOf OnCompletionBoxLeave
        AddHandler Me.txtPnt3.Leave, AddressOf OnCompletionBoxLeave
        AddHandler Me.txtPnt4.Leave, AddressOf OnCompletionBoxLeave
        AddHandler Me.txtPnt5.Leave, AddressOf OnCompletionBoxLeave
        AddHandler Me.txtDAdv.Leave, AddressOf OnCompletionBoxLeave
        AddHandler Me.lstWord.KeyDown, AddressOf OnWordListKeyDown
        AddHandler Me.txtDAdv.TextChanged, AddressOf OnAdviceTextChanged
        AddHandler Me.btnUpload.Click, AddressOf OnUploadClick
        AddHandler Me.DGV.KeyDown, AddressOf OnDrugGridKeyDown
        AddHandler Me.tmrBtoE.Tick, AddressOf SwitchToEnglishKeyboard
        AddHandler Me.tmrEtoB.Tick, AddressOf SwitchBackKeyboard
        AddHandler Me.DGVForm.KeyDown, AddressOf OnFormGridKeyDown
        AddHandler Me.txtDose.Leave, AddressOf OnDoseLeave
        CType(Me.dgvNick, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvBrief, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVNick2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVBrand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVGNam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVT1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVT2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPrev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panAuto.ResumeLayout(False)
        Me.TabControl12.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.tabHist.ResumeLayout(False)
        Me.tabTreat.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.panForm.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.tabDrug.ResumeLayout(False)
        Me.tabSugg.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents btnSaveAll As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSvProf As System.Windows.Forms.Button
    Friend WithEvents btnOpProf As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents ToolTip12 As System.Windows.Forms.ToolTip
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents tabTreat As System.Windows.Forms.TabPage
    Friend WithEvents txtDAdv As System.Windows.Forms.TextBox
    Friend WithEvents txtDose As System.Windows.Forms.TextBox
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents tabDrug As System.Windows.Forms.TabPage
    Friend WithEvents DGVBrand As System.Windows.Forms.DataGridView
    Friend WithEvents btnSvList As System.Windows.Forms.Button
    Friend WithEvents btnDown As System.Windows.Forms.Button
    Friend WithEvents btnUp As System.Windows.Forms.Button
    Friend WithEvents btnOpList As System.Windows.Forms.Button
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents tabSugg As System.Windows.Forms.TabPage
    Friend WithEvents DGVT2 As System.Windows.Forms.DataGridView
    Friend WithEvents DGVGNam As System.Windows.Forms.DataGridView
    Friend WithEvents cmbVGNam As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents DGVT1 As System.Windows.Forms.DataGridView
    Friend WithEvents cmbView As System.Windows.Forms.ComboBox
    Friend WithEvents lblTh As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents btnGoog As System.Windows.Forms.Button
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnFresh As System.Windows.Forms.Button
    Friend WithEvents btnStp As System.Windows.Forms.Button
    Friend WithEvents txtAdd As System.Windows.Forms.TextBox
    Friend WithEvents WB As System.Windows.Forms.WebBrowser
    Friend WithEvents btnGo As System.Windows.Forms.Button
    Friend WithEvents cmbAdd As System.Windows.Forms.ComboBox
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnFwd As System.Windows.Forms.Button
    Friend WithEvents brwTNam As System.Windows.Forms.Button
    Friend WithEvents lblDAdv As System.Windows.Forms.Label
    Friend WithEvents cmbForm As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDrug As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents DGVForm As System.Windows.Forms.DataGridView
    Friend WithEvents DGVNick2 As System.Windows.Forms.DataGridView
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TabControl12 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents AddSetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveSetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsertSetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindSetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TypeTextsInTextBoxesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PressF5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnInputBoxWillPromptForNickNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DoubleClickOnSetInGridOrToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TypeSetNickNameThePressF3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SameAppliesForDrugAdviceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HowToAddHeadingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GotoMainMenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SameAppliesForDrugAdviceToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HowToAddDrugAdviceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DoubleClickOnDosageAdviceSetInGridToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HowToInsertFormulationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DoubleClickOnFormulationInGridToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClickOnEditSetButtonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents NickNameCtrlSpaceMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SymbolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IncreasedArrowTypeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DecreasedArrowTypeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WithSymbolTypeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToAddDrugAdviceHeadingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TypeBeforeDrugAdviceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EgMenuItemOne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
