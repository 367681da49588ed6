Partial Class frmNew
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me._components)
        Me.imageList1 = New System.Windows.Forms.ImageList(Me._components)
        Me.tabControl1 = New System.Windows.Forms.TabControl()
        Me.tabPage1 = New System.Windows.Forms.TabPage()
        Me.tabPage2 = New System.Windows.Forms.TabPage()
        Me.tabPage3 = New System.Windows.Forms.TabPage()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtp1 = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtp2 = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtOpNam = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtAddr = New System.Windows.Forms.TextBox()
        Me.btnShowAll = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbPresPoint = New System.Windows.Forms.ComboBox()
        Me.txtFilter = New System.Windows.Forms.TextBox()
        Me.btnFilter = New System.Windows.Forms.Button()
        Me.chkPreview = New System.Windows.Forms.CheckBox()
        Me.lblRec = New System.Windows.Forms.Label()
        Me.spltCont = New System.Windows.Forms.SplitContainer()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.clpID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnNam = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnMob = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnAge1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clvDt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnDx = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnDD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnAddr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnEMail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnSex1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clvID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtLPan = New RichTextEditor()
        Me.txtRPan = New RichTextEditor()
        Me.btnOpn = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.dtpVisit = New System.Windows.Forms.DateTimePicker()
        Me.btnNVisit = New System.Windows.Forms.Button()
        Me.btnFVisit = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.dtpVDt = New System.Windows.Forms.DateTimePicker()
        Me.btnDFind = New System.Windows.Forms.Button()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.dgvAppn = New System.Windows.Forms.DataGridView()
        Me.dataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnApNam = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnvDt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnSex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnvTyp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnpID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnAg1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnAge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnAgeU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnMail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnCO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmnOccu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnNAVisit = New System.Windows.Forms.Button()
        Me.btnFAVisit = New System.Windows.Forms.Button()
        Me.btnDelAp = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtNam = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCO = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtAge = New System.Windows.Forms.TextBox()
        Me.cmbAge = New System.Windows.Forms.ComboBox()
        Me.lblSex = New System.Windows.Forms.Label()
        Me.cmbSex = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtMobile = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.tabControl1.SuspendLayout()
        Me.tabPage1.SuspendLayout()
        Me.tabPage2.SuspendLayout()
        Me.tabPage3.SuspendLayout()
        CType(Me.spltCont, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spltCont.Panel1.SuspendLayout()
        Me.spltCont.Panel2.SuspendLayout()
        Me.spltCont.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvAppn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabControl1
        '
        Me.tabControl1.Controls.Add(Me.tabPage1)
        Me.tabControl1.Controls.Add(Me.tabPage2)
        Me.tabControl1.Controls.Add(Me.tabPage3)
        Me.tabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabControl1.ImageList = Me.imageList1
        Me.tabControl1.Location = New System.Drawing.Point(0, 0)
        Me.tabControl1.Name = "tabControl1"
        Me.tabControl1.SelectedIndex = 0
        Me.tabControl1.Size = New System.Drawing.Size(1000, 632)
        Me.tabControl1.TabIndex = 0
        '
        'tabPage1
        '
        Me.tabPage1.Controls.Add(Me.Label5)
        Me.tabPage1.Controls.Add(Me.dtp1)
        Me.tabPage1.Controls.Add(Me.Label6)
        Me.tabPage1.Controls.Add(Me.dtp2)
        Me.tabPage1.Controls.Add(Me.Label8)
        Me.tabPage1.Controls.Add(Me.txtID)
        Me.tabPage1.Controls.Add(Me.Label3)
        Me.tabPage1.Controls.Add(Me.txtOpNam)
        Me.tabPage1.Controls.Add(Me.Label9)
        Me.tabPage1.Controls.Add(Me.txtAddr)
        Me.tabPage1.Controls.Add(Me.btnShowAll)
        Me.tabPage1.Controls.Add(Me.Label4)
        Me.tabPage1.Controls.Add(Me.cmbPresPoint)
        Me.tabPage1.Controls.Add(Me.txtFilter)
        Me.tabPage1.Controls.Add(Me.btnFilter)
        Me.tabPage1.Controls.Add(Me.chkPreview)
        Me.tabPage1.Controls.Add(Me.lblRec)
        Me.tabPage1.Controls.Add(Me.spltCont)
        Me.tabPage1.Controls.Add(Me.btnOpn)
        Me.tabPage1.Controls.Add(Me.btnExit)
        Me.tabPage1.Controls.Add(Me.dtpVisit)
        Me.tabPage1.Controls.Add(Me.btnNVisit)
        Me.tabPage1.Controls.Add(Me.btnFVisit)
        Me.tabPage1.Controls.Add(Me.btnDel)
        Me.tabPage1.Controls.Add(Me.btnSend)
        Me.tabPage1.Location = New System.Drawing.Point(4, 22)
        Me.tabPage1.Name = "tabPage1"
        Me.tabPage1.Size = New System.Drawing.Size(992, 606)
        Me.tabPage1.TabIndex = 0
        Me.tabPage1.Text = "Visits"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Visits from"
        '
        'dtp1
        '
        Me.dtp1.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtp1.Location = New System.Drawing.Point(70, 6)
        Me.dtp1.Name = "dtp1"
        Me.dtp1.Size = New System.Drawing.Size(100, 20)
        Me.dtp1.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(176, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "to"
        '
        'dtp2
        '
        Me.dtp2.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtp2.Location = New System.Drawing.Point(196, 6)
        Me.dtp2.Name = "dtp2"
        Me.dtp2.Size = New System.Drawing.Size(100, 20)
        Me.dtp2.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(310, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "ID"
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(332, 6)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(70, 20)
        Me.txtID.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(412, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Name"
        '
        'txtOpNam
        '
        Me.txtOpNam.Location = New System.Drawing.Point(452, 6)
        Me.txtOpNam.Name = "txtOpNam"
        Me.txtOpNam.Size = New System.Drawing.Size(150, 20)
        Me.txtOpNam.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(612, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Address"
        '
        'txtAddr
        '
        Me.txtAddr.Location = New System.Drawing.Point(664, 6)
        Me.txtAddr.Name = "txtAddr"
        Me.txtAddr.Size = New System.Drawing.Size(150, 20)
        Me.txtAddr.TabIndex = 5
        '
        'btnShowAll
        '
        Me.btnShowAll.Location = New System.Drawing.Point(824, 4)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(100, 24)
        Me.btnShowAll.TabIndex = 6
        Me.btnShowAll.Text = "Show all"
        Me.ToolTip1.SetToolTip(Me.btnShowAll, "Clears the filters and shows the visits of the last year")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Search in"
        '
        'cmbPresPoint
        '
        Me.cmbPresPoint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPresPoint.Location = New System.Drawing.Point(70, 34)
        Me.cmbPresPoint.Name = "cmbPresPoint"
        Me.cmbPresPoint.Size = New System.Drawing.Size(180, 21)
        Me.cmbPresPoint.TabIndex = 7
        '
        'txtFilter
        '
        Me.txtFilter.Location = New System.Drawing.Point(256, 34)
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(250, 20)
        Me.txtFilter.TabIndex = 8
        '
        'btnFilter
        '
        Me.btnFilter.Location = New System.Drawing.Point(512, 32)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(90, 24)
        Me.btnFilter.TabIndex = 9
        Me.btnFilter.Text = "Search"
        '
        'chkPreview
        '
        Me.chkPreview.AutoSize = True
        Me.chkPreview.Checked = True
        Me.chkPreview.Location = New System.Drawing.Point(612, 36)
        Me.chkPreview.Name = "chkPreview"
        Me.chkPreview.TabIndex = 10
        Me.chkPreview.Text = "Preview"
        '
        'lblRec
        '
        Me.lblRec.AutoSize = True
        Me.lblRec.Location = New System.Drawing.Point(700, 40)
        Me.lblRec.Name = "lblRec"
        '
        'spltCont
        '
        Me.spltCont.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spltCont.Location = New System.Drawing.Point(6, 62)
        Me.spltCont.Name = "spltCont"
        Me.spltCont.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.spltCont.Panel1.Controls.Add(Me.dgv)
        Me.spltCont.Panel2.Controls.Add(Me.txtRPan)
        Me.spltCont.Panel2.Controls.Add(Me.txtLPan)
        Me.spltCont.Size = New System.Drawing.Size(976, 500)
        Me.spltCont.SplitterDistance = 280
        Me.spltCont.TabIndex = 11
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clpID, Me.clmnNam, Me.clmnMob, Me.clmnAge1, Me.clvDt, Me.clmnDx, Me.clmnDD, Me.clmnAddr, Me.clmnEMail, Me.clmnSex1, Me.clvID})
        Me.dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgv.MultiSelect = False
        Me.dgv.Name = "dgv"
        Me.dgv.RowHeadersVisible = False
        Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv.TabIndex = 0
        '
        'clpID
        '
        Me.clpID.HeaderText = "Patient ID"
        Me.clpID.Name = "clpID"
        '
        'clmnNam
        '
        Me.clmnNam.HeaderText = "Name"
        Me.clmnNam.Name = "clmnNam"
        '
        'clmnMob
        '
        Me.clmnMob.HeaderText = "Mobile"
        Me.clmnMob.Name = "clmnMob"
        '
        'clmnAge1
        '
        Me.clmnAge1.HeaderText = "Age"
        Me.clmnAge1.Name = "clmnAge1"
        '
        'clvDt
        '
        Me.clvDt.HeaderText = "Visit date"
        Me.clvDt.Name = "clvDt"
        '
        'clmnDx
        '
        Me.clmnDx.HeaderText = "Dx"
        Me.clmnDx.Name = "clmnDx"
        '
        'clmnDD
        '
        Me.clmnDD.HeaderText = "DD"
        Me.clmnDD.Name = "clmnDD"
        '
        'clmnAddr
        '
        Me.clmnAddr.HeaderText = "Address"
        Me.clmnAddr.Name = "clmnAddr"
        '
        'clmnEMail
        '
        Me.clmnEMail.HeaderText = "Email"
        Me.clmnEMail.Name = "clmnEMail"
        '
        'clmnSex1
        '
        Me.clmnSex1.HeaderText = "Sex"
        Me.clmnSex1.Name = "clmnSex1"
        '
        'clvID
        '
        Me.clvID.HeaderText = "Visit ID"
        Me.clvID.Name = "clvID"
        '
        'txtLPan
        '
        Me.txtLPan.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtLPan.Name = "txtLPan"
        Me.txtLPan.Size = New System.Drawing.Size(488, 216)
        Me.txtLPan.TabIndex = 0
        '
        'txtRPan
        '
        Me.txtRPan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRPan.Name = "txtRPan"
        Me.txtRPan.TabIndex = 1
        '
        'btnOpn
        '
        Me.btnOpn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOpn.Location = New System.Drawing.Point(6, 570)
        Me.btnOpn.Name = "btnOpn"
        Me.btnOpn.Size = New System.Drawing.Size(90, 26)
        Me.btnOpn.TabIndex = 12
        Me.btnOpn.Text = "Open"
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Location = New System.Drawing.Point(102, 570)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(90, 26)
        Me.btnExit.TabIndex = 13
        Me.btnExit.Text = "Exit"
        '
        'dtpVisit
        '
        Me.dtpVisit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dtpVisit.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpVisit.Location = New System.Drawing.Point(220, 573)
        Me.dtpVisit.Name = "dtpVisit"
        Me.dtpVisit.Size = New System.Drawing.Size(100, 20)
        Me.dtpVisit.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.dtpVisit, "Date of the new visit")
        '
        'btnNVisit
        '
        Me.btnNVisit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNVisit.Location = New System.Drawing.Point(326, 570)
        Me.btnNVisit.Name = "btnNVisit"
        Me.btnNVisit.Size = New System.Drawing.Size(110, 26)
        Me.btnNVisit.TabIndex = 15
        Me.btnNVisit.Text = "New visit"
        '
        'btnFVisit
        '
        Me.btnFVisit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnFVisit.Location = New System.Drawing.Point(442, 570)
        Me.btnFVisit.Name = "btnFVisit"
        Me.btnFVisit.Size = New System.Drawing.Size(110, 26)
        Me.btnFVisit.TabIndex = 16
        Me.btnFVisit.Text = "Follow-up visit"
        '
        'btnDel
        '
        Me.btnDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDel.Location = New System.Drawing.Point(580, 570)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(100, 26)
        Me.btnDel.TabIndex = 17
        Me.btnDel.Text = "Delete visit"
        '
        'btnSend
        '
        Me.btnSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSend.Location = New System.Drawing.Point(686, 570)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(100, 26)
        Me.btnSend.TabIndex = 18
        Me.btnSend.Text = "SMS"
        '
        'tabPage2
        '
        Me.tabPage2.Controls.Add(Me.Label12)
        Me.tabPage2.Controls.Add(Me.dtpVDt)
        Me.tabPage2.Controls.Add(Me.btnDFind)
        Me.tabPage2.Controls.Add(Me.lblInfo)
        Me.tabPage2.Controls.Add(Me.dgvAppn)
        Me.tabPage2.Controls.Add(Me.Label13)
        Me.tabPage2.Controls.Add(Me.btnNAVisit)
        Me.tabPage2.Controls.Add(Me.btnFAVisit)
        Me.tabPage2.Controls.Add(Me.btnDelAp)
        Me.tabPage2.Location = New System.Drawing.Point(4, 22)
        Me.tabPage2.Name = "tabPage2"
        Me.tabPage2.Size = New System.Drawing.Size(992, 606)
        Me.tabPage2.TabIndex = 1
        Me.tabPage2.Text = "Appointments"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Appointments on"
        '
        'dtpVDt
        '
        Me.dtpVDt.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpVDt.Location = New System.Drawing.Point(100, 6)
        Me.dtpVDt.Name = "dtpVDt"
        Me.dtpVDt.Size = New System.Drawing.Size(100, 20)
        Me.dtpVDt.TabIndex = 0
        '
        'btnDFind
        '
        Me.btnDFind.Location = New System.Drawing.Point(206, 4)
        Me.btnDFind.Name = "btnDFind"
        Me.btnDFind.Size = New System.Drawing.Size(90, 24)
        Me.btnDFind.TabIndex = 1
        Me.btnDFind.Text = "Refresh"
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Location = New System.Drawing.Point(310, 10)
        Me.lblInfo.Name = "lblInfo"
        '
        'dgvAppn
        '
        Me.dgvAppn.AllowUserToAddRows = False
        Me.dgvAppn.AllowUserToDeleteRows = False
        Me.dgvAppn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvAppn.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dataGridViewTextBoxColumn1, Me.clmnApNam, Me.dataGridViewTextBoxColumn3, Me.clmnvDt, Me.clmnSex, Me.clmnvTyp, Me.clmnpID, Me.DataGridViewTextBoxColumn4, Me.clmnAg1, Me.clmnAge, Me.clmnAgeU, Me.clmnMail, Me.DataGridViewTextBoxColumn5, Me.clmnCO, Me.clmnOccu})
        Me.dgvAppn.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvAppn.Location = New System.Drawing.Point(6, 34)
        Me.dgvAppn.MultiSelect = False
        Me.dgvAppn.Name = "dgvAppn"
        Me.dgvAppn.RowHeadersVisible = False
        Me.dgvAppn.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAppn.Size = New System.Drawing.Size(976, 528)
        Me.dgvAppn.TabIndex = 2
        '
        'dataGridViewTextBoxColumn1
        '
        Me.dataGridViewTextBoxColumn1.DataPropertyName = "ID"
        Me.dataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.dataGridViewTextBoxColumn1.Name = "dataGridViewTextBoxColumn1"
        '
        'clmnApNam
        '
        Me.clmnApNam.DataPropertyName = "Name"
        Me.clmnApNam.HeaderText = "Name"
        Me.clmnApNam.Name = "clmnApNam"
        '
        'dataGridViewTextBoxColumn3
        '
        Me.dataGridViewTextBoxColumn3.DataPropertyName = "DateLog"
        Me.dataGridViewTextBoxColumn3.HeaderText = "ID Date"
        Me.dataGridViewTextBoxColumn3.Name = "dataGridViewTextBoxColumn3"
        '
        'clmnvDt
        '
        Me.clmnvDt.DataPropertyName = "DOB"
        Me.clmnvDt.HeaderText = "DOB"
        Me.clmnvDt.Name = "clmnvDt"
        '
        'clmnSex
        '
        Me.clmnSex.DataPropertyName = "Sex"
        Me.clmnSex.HeaderText = "Sex"
        Me.clmnSex.Name = "clmnSex"
        '
        'clmnvTyp
        '
        Me.clmnvTyp.DataPropertyName = "EntryType"
        Me.clmnvTyp.HeaderText = "Entry Type"
        Me.clmnvTyp.Name = "clmnvTyp"
        '
        'clmnpID
        '
        Me.clmnpID.DataPropertyName = "PatientID"
        Me.clmnpID.HeaderText = "Patient ID"
        Me.clmnpID.Name = "clmnpID"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Mobile"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Mobile"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'clmnAg1
        '
        Me.clmnAg1.DataPropertyName = "Index"
        Me.clmnAg1.HeaderText = "Age"
        Me.clmnAg1.Name = "clmnAg1"
        '
        'clmnAge
        '
        Me.clmnAge.DataPropertyName = "Age"
        Me.clmnAge.HeaderText = "Age"
        Me.clmnAge.Name = "clmnAge"
        Me.clmnAge.Visible = False
        '
        'clmnAgeU
        '
        Me.clmnAgeU.DataPropertyName = "AgeUnit"
        Me.clmnAgeU.HeaderText = "AgeUnit"
        Me.clmnAgeU.Name = "clmnAgeU"
        Me.clmnAgeU.Visible = False
        '
        'clmnMail
        '
        Me.clmnMail.DataPropertyName = "Email"
        Me.clmnMail.HeaderText = "Email"
        Me.clmnMail.Name = "clmnMail"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Address"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Address"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'clmnCO
        '
        Me.clmnCO.DataPropertyName = "CampOffice"
        Me.clmnCO.HeaderText = "CampOffice"
        Me.clmnCO.Name = "clmnCO"
        '
        'clmnOccu
        '
        Me.clmnOccu.DataPropertyName = "Occupation"
        Me.clmnOccu.HeaderText = "Occupation"
        Me.clmnOccu.Name = "clmnOccu"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 576)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Chosen appointment:"
        '
        'btnNAVisit
        '
        Me.btnNAVisit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNAVisit.Location = New System.Drawing.Point(130, 570)
        Me.btnNAVisit.Name = "btnNAVisit"
        Me.btnNAVisit.Size = New System.Drawing.Size(110, 26)
        Me.btnNAVisit.TabIndex = 3
        Me.btnNAVisit.Text = "New visit"
        '
        'btnFAVisit
        '
        Me.btnFAVisit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnFAVisit.Location = New System.Drawing.Point(246, 570)
        Me.btnFAVisit.Name = "btnFAVisit"
        Me.btnFAVisit.Size = New System.Drawing.Size(110, 26)
        Me.btnFAVisit.TabIndex = 4
        Me.btnFAVisit.Text = "Follow-up visit"
        '
        'btnDelAp
        '
        Me.btnDelAp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDelAp.Location = New System.Drawing.Point(362, 570)
        Me.btnDelAp.Name = "btnDelAp"
        Me.btnDelAp.Size = New System.Drawing.Size(130, 26)
        Me.btnDelAp.TabIndex = 5
        Me.btnDelAp.Text = "Delete appointment"
        '
        'tabPage3
        '
        Me.tabPage3.Controls.Add(Me.Label10)
        Me.tabPage3.Controls.Add(Me.txtNam)
        Me.tabPage3.Controls.Add(Me.Label1)
        Me.tabPage3.Controls.Add(Me.txtCO)
        Me.tabPage3.Controls.Add(Me.Label14)
        Me.tabPage3.Controls.Add(Me.txtAge)
        Me.tabPage3.Controls.Add(Me.cmbAge)
        Me.tabPage3.Controls.Add(Me.lblSex)
        Me.tabPage3.Controls.Add(Me.cmbSex)
        Me.tabPage3.Controls.Add(Me.Label29)
        Me.tabPage3.Controls.Add(Me.txtMobile)
        Me.tabPage3.Controls.Add(Me.Label11)
        Me.tabPage3.Controls.Add(Me.txtAddress)
        Me.tabPage3.Controls.Add(Me.btnSave)
        Me.tabPage3.Location = New System.Drawing.Point(4, 22)
        Me.tabPage3.Name = "tabPage3"
        Me.tabPage3.Size = New System.Drawing.Size(992, 606)
        Me.tabPage3.TabIndex = 2
        Me.tabPage3.Text = "New patient"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Name"
        '
        'txtNam
        '
        Me.txtNam.Location = New System.Drawing.Point(100, 16)
        Me.txtNam.Name = "txtNam"
        Me.txtNam.Size = New System.Drawing.Size(300, 20)
        Me.txtNam.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "C/O"
        '
        'txtCO
        '
        Me.txtCO.Location = New System.Drawing.Point(100, 46)
        Me.txtCO.Name = "txtCO"
        Me.txtCO.Size = New System.Drawing.Size(300, 20)
        Me.txtCO.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 79)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Age"
        '
        'txtAge
        '
        Me.txtAge.Location = New System.Drawing.Point(100, 76)
        Me.txtAge.Name = "txtAge"
        Me.txtAge.Size = New System.Drawing.Size(60, 20)
        Me.txtAge.TabIndex = 2
        '
        'cmbAge
        '
        Me.cmbAge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAge.Items.AddRange(New Object() {"Years", "Months", "Days"})
        Me.cmbAge.Location = New System.Drawing.Point(166, 76)
        Me.cmbAge.Name = "cmbAge"
        Me.cmbAge.Size = New System.Drawing.Size(100, 21)
        Me.cmbAge.TabIndex = 3
        '
        'lblSex
        '
        Me.lblSex.AutoSize = True
        Me.lblSex.Location = New System.Drawing.Point(12, 109)
        Me.lblSex.Name = "lblSex"
        Me.lblSex.Text = "Sex"
        '
        'cmbSex
        '
        Me.cmbSex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSex.Items.AddRange(New Object() {"Male", "Female", "Common"})
        Me.cmbSex.Location = New System.Drawing.Point(100, 106)
        Me.cmbSex.Name = "cmbSex"
        Me.cmbSex.Size = New System.Drawing.Size(100, 21)
        Me.cmbSex.TabIndex = 4
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(12, 139)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "Mobile"
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(100, 136)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(160, 20)
        Me.txtMobile.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 169)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Address"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(100, 166)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(300, 20)
        Me.txtAddress.TabIndex = 6
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(100, 200)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(160, 28)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "Save with a first visit"
        '
        'frmNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1000, 632)
        Me.Controls.Add(Me.tabControl1)
        Me.Name = "frmNew"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Visits and appointments"
        Me.tabControl1.ResumeLayout(False)
        Me.tabPage1.ResumeLayout(False)
        Me.tabPage1.PerformLayout()
        Me.tabPage2.ResumeLayout(False)
        Me.tabPage2.PerformLayout()
        Me.tabPage3.ResumeLayout(False)
        Me.tabPage3.PerformLayout()
        Me.spltCont.Panel1.ResumeLayout(False)
        Me.spltCont.Panel2.ResumeLayout(False)
        CType(Me.spltCont, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spltCont.ResumeLayout(False)
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvAppn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

        ' The handlers, joined to the controls whose events they serve.
        AddHandler txtNam.Leave, AddressOf CapitalizeOnLeave
        AddHandler txtCO.Leave, AddressOf CapitalizeOnLeave
        AddHandler txtAddress.Leave, AddressOf CapitalizeOnLeave
        AddHandler btnSave.Click, AddressOf SaveRecord
        AddHandler btnNVisit.Click, AddressOf AddVisit
        AddHandler btnFVisit.Click, AddressOf AddVisit
        AddHandler dgv.CellPainting, AddressOf PaintCellBorder
        AddHandler dgv.CellFormatting, AddressOf FormatRepeatedCell
        AddHandler dgv.CellMouseDoubleClick, AddressOf ForwardCellClick
        AddHandler btnOpn.Click, AddressOf CaptureSelectionAndClose
        AddHandler btnExit.Click, AddressOf CaptureSelectionAndClose
        AddHandler dtp1.ValueChanged, AddressOf OnFilterChanged
        AddHandler dtp2.ValueChanged, AddressOf OnFilterChanged
        AddHandler txtID.TextChanged, AddressOf OnFilterChanged
        AddHandler txtOpNam.TextChanged, AddressOf OnFilterChanged
        AddHandler txtAddr.TextChanged, AddressOf OnFilterChanged
        AddHandler dgv.RowEnter, AddressOf ShowVisitInPanes
        AddHandler btnDel.Click, AddressOf DeleteSelectedRecord
        AddHandler btnDFind.Click, AddressOf OnRefreshClick
        AddHandler dtpVDt.ValueChanged, AddressOf OnAppointmentDateChanged
        AddHandler btnDelAp.Click, AddressOf DeleteAppointment
        AddHandler btnNAVisit.Click, AddressOf NewVisitFromAppointment
        AddHandler btnFAVisit.Click, AddressOf FollowUpFromAppointment
        AddHandler dgvAppn.KeyDown, AddressOf HandleDeleteKey
        AddHandler dgvAppn.RowEnter, AddressOf UpdateActionButtonVisibility
        AddHandler btnFilter.Click, AddressOf OnSearchClick
        AddHandler btnShowAll.Click, AddressOf OnResetClick
        AddHandler txtID.KeyPress, AddressOf HandleKeyPress
        AddHandler txtAge.KeyPress, AddressOf HandleKeyPress
        AddHandler chkPreview.CheckedChanged, AddressOf OnDetailsToggled
        AddHandler btnSend.Click, AddressOf OpenSmsForSelected

    End Sub

    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents tabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents tabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents imageList1 As System.Windows.Forms.ImageList
    Friend WithEvents spltCont As System.Windows.Forms.SplitContainer
    Friend WithEvents lblRec As System.Windows.Forms.Label
    Friend WithEvents txtAddr As System.Windows.Forms.TextBox
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents dtp2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnOpn As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents dtp1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtOpNam As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents dtpVisit As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnNVisit As System.Windows.Forms.Button
    Friend WithEvents btnFVisit As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents tabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents txtCO As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbSex As System.Windows.Forms.ComboBox
    Friend WithEvents txtNam As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbAge As System.Windows.Forms.ComboBox
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents txtAge As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblSex As System.Windows.Forms.Label
    Friend WithEvents btnDFind As System.Windows.Forms.Button
    Friend WithEvents dtpVDt As System.Windows.Forms.DateTimePicker
    Friend WithEvents dgvAppn As System.Windows.Forms.DataGridView
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnNAVisit As System.Windows.Forms.Button
    Friend WithEvents btnFAVisit As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnDelAp As System.Windows.Forms.Button
    Friend WithEvents dataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnApNam As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnvDt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnSex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnvTyp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnpID As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
