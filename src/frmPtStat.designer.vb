<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPtStat
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPtStat))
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
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.StartDateLabel = New System.Windows.Forms.Label
        Me.StartDatePicker = New System.Windows.Forms.DateTimePicker
        Me.EndDatePicker = New System.Windows.Forms.DateTimePicker
        Me.RangeLabel = New System.Windows.Forms.Label
        Me.ExitButton = New System.Windows.Forms.Button
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MainTabs = New System.Windows.Forms.TabControl
        Me.ChartsTab = New System.Windows.Forms.TabPage
        Me.MonthlyGrid = New System.Windows.Forms.DataGridView
        Me.MonthlyFirmColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MonthlyPeriodColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MonthlyComplColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MonthlyIncomeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MonthlyExpenseColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MonthlyChart = New ChartDirector.WinChartViewer
        Me.YearlyGrid = New System.Windows.Forms.DataGridView
        Me.YearlyFirmColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.YearlyPeriodColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.YearlyComplColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.YearlyIncomeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.YearlyExpenseColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.YearlyChart = New ChartDirector.WinChartViewer
        Me.FilterTab = New System.Windows.Forms.TabPage
        Me.PurchaseGrid = New System.Windows.Forms.DataGridView
        Me.PurchasePeriodColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PurchaseTotalColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FilterButton = New System.Windows.Forms.Button
        Me.InquiryGrid = New System.Windows.Forms.DataGridView
        Me.InquiryIdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InquiryTotalColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SupplierGrid = New System.Windows.Forms.DataGridView
        Me.SupplierNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SupplierTotalColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ClientGrid = New System.Windows.Forms.DataGridView
        Me.ClientNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ClientTotalColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MainTabs.SuspendLayout()
        Me.ChartsTab.SuspendLayout()
        CType(Me.MonthlyGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MonthlyChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YearlyGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YearlyChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterTab.SuspendLayout()
        CType(Me.PurchaseGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InquiryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSize = True
        Me.StartDateLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartDateLabel.Location = New System.Drawing.Point(6, 9)
        Me.StartDateLabel.Name = "StartDateLabel"
        Me.StartDateLabel.Size = New System.Drawing.Size(138, 16)
        Me.StartDateLabel.TabIndex = 23
        Me.StartDateLabel.Text = "Фірма(и): Значна участь"
        '
        'StartDatePicker
        '
        Me.StartDatePicker.CustomFormat = "dd.MM.yyyy"
        Me.StartDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.StartDatePicker.Location = New System.Drawing.Point(144, 8)
        Me.StartDatePicker.Name = "StartDatePicker"
        Me.StartDatePicker.Size = New System.Drawing.Size(80, 20)
        Me.StartDatePicker.TabIndex = 0
        '
        'EndDatePicker
        '
        Me.EndDatePicker.CustomFormat = "dd.MM.yyyy"
        Me.EndDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.EndDatePicker.Location = New System.Drawing.Point(251, 8)
        Me.EndDatePicker.Name = "EndDatePicker"
        Me.EndDatePicker.Size = New System.Drawing.Size(80, 20)
        Me.EndDatePicker.TabIndex = 1
        '
        'RangeLabel
        '
        Me.RangeLabel.AutoSize = True
        Me.RangeLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RangeLabel.Location = New System.Drawing.Point(227, 10)
        Me.RangeLabel.Name = "RangeLabel"
        Me.RangeLabel.Size = New System.Drawing.Size(27, 16)
        Me.RangeLabel.TabIndex = 26
        Me.RangeLabel.Text = "по:"
        '
        'ExitButton
        '
        Me.ExitButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ExitButton.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.ExitButton.Location = New System.Drawing.Point(912, 1)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(80, 26)
        Me.ExitButton.TabIndex = 0
        Me.ExitButton.Text = "Изход  "
        Me.ExitButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ExitButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Enabled = True
        Me.RefreshTimer.Interval = 1000
        '
        'MainTabs
        '
        Me.MainTabs.Controls.Add(Me.ChartsTab)
        Me.MainTabs.Controls.Add(Me.FilterTab)
        Me.MainTabs.Location = New System.Drawing.Point(2, 8)
        Me.MainTabs.Name = "MainTabs"
        Me.MainTabs.SelectedIndex = 0
        Me.MainTabs.Size = New System.Drawing.Size(995, 563)
        Me.MainTabs.TabIndex = 31
        '
        'ChartsTab
        '
        Me.ChartsTab.Controls.Add(Me.MonthlyGrid)
        Me.ChartsTab.Controls.Add(Me.MonthlyChart)
        Me.ChartsTab.Controls.Add(Me.YearlyGrid)
        Me.ChartsTab.Controls.Add(Me.YearlyChart)
        Me.ChartsTab.Location = New System.Drawing.Point(4, 22)
        Me.ChartsTab.Name = "ChartsTab"
        Me.ChartsTab.Padding = New System.Windows.Forms.Padding(3)
        Me.ChartsTab.Size = New System.Drawing.Size(987, 537)
        Me.ChartsTab.TabIndex = 0
        Me.ChartsTab.Text = "Годишни Обороти"
        Me.ChartsTab.UseVisualStyleBackColor = True
        '
        'MonthlyGrid
        '
        Me.MonthlyGrid.AllowUserToAddRows = False
        Me.MonthlyGrid.AllowUserToDeleteRows = False
        Me.MonthlyGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.AntiqueWhite
        Me.MonthlyGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.MonthlyGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MonthlyGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.MonthlyGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.MonthlyGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.MonthlyGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MonthlyFirmColumn, Me.MonthlyPeriodColumn, Me.MonthlyComplColumn, Me.MonthlyIncomeColumn, Me.MonthlyExpenseColumn})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.MonthlyGrid.DefaultCellStyle = DataGridViewCellStyle3
        Me.MonthlyGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.MonthlyGrid.EnableHeadersVisualStyles = False
        Me.MonthlyGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MonthlyGrid.Location = New System.Drawing.Point(499, 3)
        Me.MonthlyGrid.MultiSelect = False
        Me.MonthlyGrid.Name = "MonthlyGrid"
        Me.MonthlyGrid.RowHeadersVisible = False
        Me.MonthlyGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.MonthlyGrid.ShowCellToolTips = False
        Me.MonthlyGrid.Size = New System.Drawing.Size(486, 239)
        Me.MonthlyGrid.StandardTab = True
        Me.MonthlyGrid.TabIndex = 27
        '
        'MonthlyFirmColumn
        '
        Me.MonthlyFirmColumn.DataPropertyName = "Firma"
        Me.MonthlyFirmColumn.HeaderText = "Фирма"
        Me.MonthlyFirmColumn.Name = "MonthlyFirmColumn"
        Me.MonthlyFirmColumn.Width = 110
        '
        'MonthlyPeriodColumn
        '
        Me.MonthlyPeriodColumn.DataPropertyName = "Period"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.MonthlyPeriodColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.MonthlyPeriodColumn.HeaderText = "Пер-д"
        Me.MonthlyPeriodColumn.Name = "MonthlyPeriodColumn"
        Me.MonthlyPeriodColumn.Width = 90
        '
        'MonthlyComplColumn
        '
        Me.MonthlyComplColumn.DataPropertyName = "Compl"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.MonthlyComplColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.MonthlyComplColumn.HeaderText = "Компл"
        Me.MonthlyComplColumn.Name = "MonthlyComplColumn"
        Me.MonthlyComplColumn.Width = 70
        '
        'MonthlyIncomeColumn
        '
        Me.MonthlyIncomeColumn.DataPropertyName = "TotPr"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.MonthlyIncomeColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.MonthlyIncomeColumn.HeaderText = "Прих"
        Me.MonthlyIncomeColumn.Name = "MonthlyIncomeColumn"
        Me.MonthlyIncomeColumn.Width = 80
        '
        'MonthlyExpenseColumn
        '
        Me.MonthlyExpenseColumn.DataPropertyName = "TotEx"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.MonthlyExpenseColumn.DefaultCellStyle = DataGridViewCellStyle7
        Me.MonthlyExpenseColumn.HeaderText = "Разх"
        Me.MonthlyExpenseColumn.Name = "MonthlyExpenseColumn"
        Me.MonthlyExpenseColumn.Width = 80
        '
        'MonthlyChart
        '
        Me.MonthlyChart.Location = New System.Drawing.Point(496, 245)
        Me.MonthlyChart.Name = "MonthlyChart"
        Me.MonthlyChart.Size = New System.Drawing.Size(495, 290)
        Me.MonthlyChart.TabIndex = 26
        Me.MonthlyChart.TabStop = False
        '
        'YearlyGrid
        '
        Me.YearlyGrid.AllowUserToAddRows = False
        Me.YearlyGrid.AllowUserToDeleteRows = False
        Me.YearlyGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.AntiqueWhite
        Me.YearlyGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.YearlyGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.YearlyGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.YearlyGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.YearlyGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.YearlyGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.YearlyFirmColumn, Me.YearlyPeriodColumn, Me.YearlyComplColumn, Me.YearlyIncomeColumn, Me.YearlyExpenseColumn})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.YearlyGrid.DefaultCellStyle = DataGridViewCellStyle10
        Me.YearlyGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.YearlyGrid.EnableHeadersVisualStyles = False
        Me.YearlyGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.YearlyGrid.Location = New System.Drawing.Point(0, 3)
        Me.YearlyGrid.MultiSelect = False
        Me.YearlyGrid.Name = "YearlyGrid"
        Me.YearlyGrid.RowHeadersVisible = False
        Me.YearlyGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.YearlyGrid.ShowCellToolTips = False
        Me.YearlyGrid.Size = New System.Drawing.Size(492, 239)
        Me.YearlyGrid.StandardTab = True
        Me.YearlyGrid.TabIndex = 24
        '
        'YearlyFirmColumn
        '
        Me.YearlyFirmColumn.DataPropertyName = "Firma"
        Me.YearlyFirmColumn.HeaderText = "Фирма"
        Me.YearlyFirmColumn.Name = "YearlyFirmColumn"
        Me.YearlyFirmColumn.Width = 110
        '
        'YearlyPeriodColumn
        '
        Me.YearlyPeriodColumn.DataPropertyName = "Period"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.YearlyPeriodColumn.DefaultCellStyle = DataGridViewCellStyle11
        Me.YearlyPeriodColumn.HeaderText = "Пер-д"
        Me.YearlyPeriodColumn.Name = "YearlyPeriodColumn"
        Me.YearlyPeriodColumn.Width = 90
        '
        'YearlyComplColumn
        '
        Me.YearlyComplColumn.DataPropertyName = "Compl"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.YearlyComplColumn.DefaultCellStyle = DataGridViewCellStyle12
        Me.YearlyComplColumn.HeaderText = "Компл"
        Me.YearlyComplColumn.Name = "YearlyComplColumn"
        Me.YearlyComplColumn.Width = 70
        '
        'YearlyIncomeColumn
        '
        Me.YearlyIncomeColumn.DataPropertyName = "TotPr"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.YearlyIncomeColumn.DefaultCellStyle = DataGridViewCellStyle13
        Me.YearlyIncomeColumn.HeaderText = "Прих"
        Me.YearlyIncomeColumn.Name = "YearlyIncomeColumn"
        Me.YearlyIncomeColumn.Width = 80
        '
        'YearlyExpenseColumn
        '
        Me.YearlyExpenseColumn.DataPropertyName = "TotEx"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.YearlyExpenseColumn.DefaultCellStyle = DataGridViewCellStyle14
        Me.YearlyExpenseColumn.HeaderText = "Разх"
        Me.YearlyExpenseColumn.Name = "YearlyExpenseColumn"
        Me.YearlyExpenseColumn.Width = 80
        '
        'YearlyChart
        '
        Me.YearlyChart.Location = New System.Drawing.Point(-1, 245)
        Me.YearlyChart.Name = "YearlyChart"
        Me.YearlyChart.Size = New System.Drawing.Size(497, 290)
        Me.YearlyChart.TabIndex = 19
        Me.YearlyChart.TabStop = False
        '
        'FilterTab
        '
        Me.FilterTab.Controls.Add(Me.PurchaseGrid)
        Me.FilterTab.Controls.Add(Me.FilterButton)
        Me.FilterTab.Controls.Add(Me.InquiryGrid)
        Me.FilterTab.Controls.Add(Me.EndDatePicker)
        Me.FilterTab.Controls.Add(Me.RangeLabel)
        Me.FilterTab.Controls.Add(Me.SupplierGrid)
        Me.FilterTab.Controls.Add(Me.ClientGrid)
        Me.FilterTab.Controls.Add(Me.StartDateLabel)
        Me.FilterTab.Controls.Add(Me.StartDatePicker)
        Me.FilterTab.Location = New System.Drawing.Point(4, 22)
        Me.FilterTab.Name = "FilterTab"
        Me.FilterTab.Size = New System.Drawing.Size(987, 537)
        Me.FilterTab.TabIndex = 2
        Me.FilterTab.Text = "Разработка на данни"
        Me.FilterTab.UseVisualStyleBackColor = True
        '
        'PurchaseGrid
        '
        Me.PurchaseGrid.AllowUserToAddRows = False
        Me.PurchaseGrid.AllowUserToDeleteRows = False
        Me.PurchaseGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.AntiqueWhite
        Me.PurchaseGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle15
        Me.PurchaseGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PurchaseGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PurchaseGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.PurchaseGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.PurchaseGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PurchasePeriodColumn, Me.PurchaseTotalColumn})
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PurchaseGrid.DefaultCellStyle = DataGridViewCellStyle17
        Me.PurchaseGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.PurchaseGrid.EnableHeadersVisualStyles = False
        Me.PurchaseGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PurchaseGrid.Location = New System.Drawing.Point(645, 405)
        Me.PurchaseGrid.MultiSelect = False
        Me.PurchaseGrid.Name = "PurchaseGrid"
        Me.PurchaseGrid.RowHeadersVisible = False
        Me.PurchaseGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.PurchaseGrid.ShowCellToolTips = False
        Me.PurchaseGrid.Size = New System.Drawing.Size(295, 121)
        Me.PurchaseGrid.StandardTab = True
        Me.PurchaseGrid.TabIndex = 6
        '
        'PurchasePeriodColumn
        '
        Me.PurchasePeriodColumn.DataPropertyName = "Период"
        Me.PurchasePeriodColumn.HeaderText = "Период"
        Me.PurchasePeriodColumn.Name = "PurchasePeriodColumn"
        Me.PurchasePeriodColumn.Width = 200
        '
        'PurchaseTotalColumn
        '
        Me.PurchaseTotalColumn.DataPropertyName = "Total"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.PurchaseTotalColumn.DefaultCellStyle = DataGridViewCellStyle18
        Me.PurchaseTotalColumn.HeaderText = "Общо"
        Me.PurchaseTotalColumn.Name = "PurchaseTotalColumn"
        Me.PurchaseTotalColumn.Width = 70
        '
        'FilterButton
        '
        Me.FilterButton.Image = ImageResources.Image22
        Me.FilterButton.Location = New System.Drawing.Point(337, 6)
        Me.FilterButton.Name = "FilterButton"
        Me.FilterButton.Size = New System.Drawing.Size(75, 24)
        Me.FilterButton.TabIndex = 2
        Me.FilterButton.Text = "Филтър"
        Me.FilterButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.FilterButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.FilterButton.UseVisualStyleBackColor = True
        '
        'InquiryGrid
        '
        Me.InquiryGrid.AllowUserToAddRows = False
        Me.InquiryGrid.AllowUserToDeleteRows = False
        Me.InquiryGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.AntiqueWhite
        Me.InquiryGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle19
        Me.InquiryGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.InquiryGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.InquiryGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.InquiryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.InquiryGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.InquiryIdColumn, Me.InquiryTotalColumn})
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.InquiryGrid.DefaultCellStyle = DataGridViewCellStyle21
        Me.InquiryGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.InquiryGrid.EnableHeadersVisualStyles = False
        Me.InquiryGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.InquiryGrid.Location = New System.Drawing.Point(645, 36)
        Me.InquiryGrid.MultiSelect = False
        Me.InquiryGrid.Name = "InquiryGrid"
        Me.InquiryGrid.RowHeadersVisible = False
        Me.InquiryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.InquiryGrid.ShowCellToolTips = False
        Me.InquiryGrid.Size = New System.Drawing.Size(295, 354)
        Me.InquiryGrid.StandardTab = True
        Me.InquiryGrid.TabIndex = 5
        '
        'InquiryIdColumn
        '
        Me.InquiryIdColumn.DataPropertyName = "SPravID"
        Me.InquiryIdColumn.HeaderText = "Справка ID"
        Me.InquiryIdColumn.Name = "InquiryIdColumn"
        Me.InquiryIdColumn.Width = 200
        '
        'InquiryTotalColumn
        '
        Me.InquiryTotalColumn.DataPropertyName = "Total"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.InquiryTotalColumn.DefaultCellStyle = DataGridViewCellStyle22
        Me.InquiryTotalColumn.HeaderText = "Общо"
        Me.InquiryTotalColumn.Name = "InquiryTotalColumn"
        Me.InquiryTotalColumn.Width = 70
        '
        'SupplierGrid
        '
        Me.SupplierGrid.AllowUserToAddRows = False
        Me.SupplierGrid.AllowUserToDeleteRows = False
        Me.SupplierGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.AntiqueWhite
        Me.SupplierGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle23
        Me.SupplierGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SupplierGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SupplierGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.SupplierGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.SupplierGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SupplierNameColumn, Me.SupplierTotalColumn})
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SupplierGrid.DefaultCellStyle = DataGridViewCellStyle25
        Me.SupplierGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.SupplierGrid.EnableHeadersVisualStyles = False
        Me.SupplierGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SupplierGrid.Location = New System.Drawing.Point(346, 36)
        Me.SupplierGrid.MultiSelect = False
        Me.SupplierGrid.Name = "SupplierGrid"
        Me.SupplierGrid.RowHeadersVisible = False
        Me.SupplierGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.SupplierGrid.ShowCellToolTips = False
        Me.SupplierGrid.Size = New System.Drawing.Size(295, 490)
        Me.SupplierGrid.StandardTab = True
        Me.SupplierGrid.TabIndex = 4
        '
        'SupplierNameColumn
        '
        Me.SupplierNameColumn.DataPropertyName = "SupplName"
        Me.SupplierNameColumn.HeaderText = "Име на доставчик"
        Me.SupplierNameColumn.Name = "SupplierNameColumn"
        Me.SupplierNameColumn.Width = 200
        '
        'SupplierTotalColumn
        '
        Me.SupplierTotalColumn.DataPropertyName = "Total"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SupplierTotalColumn.DefaultCellStyle = DataGridViewCellStyle26
        Me.SupplierTotalColumn.HeaderText = "Общо"
        Me.SupplierTotalColumn.Name = "SupplierTotalColumn"
        Me.SupplierTotalColumn.Width = 70
        '
        'ClientGrid
        '
        Me.ClientGrid.AllowUserToAddRows = False
        Me.ClientGrid.AllowUserToDeleteRows = False
        Me.ClientGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.AntiqueWhite
        Me.ClientGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle27
        Me.ClientGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ClientGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ClientGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.ClientGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.ClientGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ClientNameColumn, Me.ClientTotalColumn})
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ClientGrid.DefaultCellStyle = DataGridViewCellStyle29
        Me.ClientGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.ClientGrid.EnableHeadersVisualStyles = False
        Me.ClientGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientGrid.Location = New System.Drawing.Point(47, 36)
        Me.ClientGrid.MultiSelect = False
        Me.ClientGrid.Name = "ClientGrid"
        Me.ClientGrid.RowHeadersVisible = False
        Me.ClientGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.ClientGrid.ShowCellToolTips = False
        Me.ClientGrid.Size = New System.Drawing.Size(295, 490)
        Me.ClientGrid.StandardTab = True
        Me.ClientGrid.TabIndex = 3
        '
        'ClientNameColumn
        '
        Me.ClientNameColumn.DataPropertyName = "ClientName"
        Me.ClientNameColumn.HeaderText = "Име на клиент"
        Me.ClientNameColumn.Name = "ClientNameColumn"
        Me.ClientNameColumn.Width = 200
        '
        'ClientTotalColumn
        '
        Me.ClientTotalColumn.DataPropertyName = "Total"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ClientTotalColumn.DefaultCellStyle = DataGridViewCellStyle30
        Me.ClientTotalColumn.HeaderText = "Общо"
        Me.ClientTotalColumn.Name = "ClientTotalColumn"
        Me.ClientTotalColumn.Width = 70
        '
        'frmPtStat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CancelButton = Me.ExitButton
        Me.ClientSize = New System.Drawing.Size(994, 568)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.MainTabs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPtStat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Статистика (Пазарни Дялове)"
        Me.MainTabs.ResumeLayout(False)
        Me.ChartsTab.ResumeLayout(False)
        CType(Me.MonthlyGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MonthlyChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YearlyGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YearlyChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterTab.ResumeLayout(False)
        Me.FilterTab.PerformLayout()
        CType(Me.PurchaseGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InquiryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents StartDateLabel As System.Windows.Forms.Label
    Friend WithEvents StartDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents EndDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents RangeLabel As System.Windows.Forms.Label
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents MainTabs As System.Windows.Forms.TabControl
    Friend WithEvents ChartsTab As System.Windows.Forms.TabPage
    Friend WithEvents FilterTab As System.Windows.Forms.TabPage
    Friend WithEvents YearlyChart As ChartDirector.WinChartViewer
    Friend WithEvents YearlyGrid As System.Windows.Forms.DataGridView
    Friend WithEvents MonthlyChart As ChartDirector.WinChartViewer
    Friend WithEvents InquiryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SupplierGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ClientGrid As System.Windows.Forms.DataGridView
    Friend WithEvents FilterButton As System.Windows.Forms.Button
    Friend WithEvents InquiryIdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InquiryTotalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SupplierNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SupplierTotalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClientNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClientTotalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MonthlyGrid As System.Windows.Forms.DataGridView
    Friend WithEvents MonthlyFirmColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MonthlyPeriodColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MonthlyComplColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MonthlyIncomeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MonthlyExpenseColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents YearlyFirmColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents YearlyPeriodColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents YearlyComplColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents YearlyIncomeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents YearlyExpenseColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PurchaseGrid As System.Windows.Forms.DataGridView
    Friend WithEvents PurchasePeriodColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PurchaseTotalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
