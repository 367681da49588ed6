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
        Me.MonthlyLabelColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MonthlyAmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MonthlyFirstValueColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MonthlySecondValueColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MonthlyTotalColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MonthlyChart = New ChartDirector.WinChartViewer
        Me.YearlyGrid = New System.Windows.Forms.DataGridView
        Me.YearlyLabelColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.YearlyAmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.YearlyFirstValueColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.YearlySecondValueColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.YearlyTotalColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.YearlyChart = New ChartDirector.WinChartViewer
        Me.FilterTab = New System.Windows.Forms.TabPage
        Me.SummaryGrid = New System.Windows.Forms.DataGridView
        Me.SummaryNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SummaryValueColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ChangeButton = New System.Windows.Forms.Button
        Me.ComparisonGrid = New System.Windows.Forms.DataGridView
        Me.ComparisonNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ComparisonValueColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GeneralGrid = New System.Windows.Forms.DataGridView
        Me.GeneralNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GeneralValueColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TrendGrid = New System.Windows.Forms.DataGridView
        Me.TrendNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TrendValueColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MainTabs.SuspendLayout()
        Me.ChartsTab.SuspendLayout()
        CType(Me.MonthlyGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MonthlyChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YearlyGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YearlyChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterTab.SuspendLayout()
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComparisonGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrendGrid, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.MonthlyGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MonthlyLabelColumn, Me.MonthlyAmountColumn, Me.MonthlyFirstValueColumn, Me.MonthlySecondValueColumn, Me.MonthlyTotalColumn})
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
        'MonthlyLabelColumn
        '
        Me.MonthlyLabelColumn.DataPropertyName = "Firma"
        Me.MonthlyLabelColumn.HeaderText = "Фирма"
        Me.MonthlyLabelColumn.Name = "MonthlyLabelColumn"
        Me.MonthlyLabelColumn.Width = 110
        '
        'MonthlyAmountColumn
        '
        Me.MonthlyAmountColumn.DataPropertyName = "Period"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.MonthlyAmountColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.MonthlyAmountColumn.HeaderText = "Пер-д"
        Me.MonthlyAmountColumn.Name = "MonthlyAmountColumn"
        Me.MonthlyAmountColumn.Width = 90
        '
        'MonthlyFirstValueColumn
        '
        Me.MonthlyFirstValueColumn.DataPropertyName = "Compl"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.MonthlyFirstValueColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.MonthlyFirstValueColumn.HeaderText = "Компл"
        Me.MonthlyFirstValueColumn.Name = "MonthlyFirstValueColumn"
        Me.MonthlyFirstValueColumn.Width = 70
        '
        'MonthlySecondValueColumn
        '
        Me.MonthlySecondValueColumn.DataPropertyName = "TotPr"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.MonthlySecondValueColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.MonthlySecondValueColumn.HeaderText = "Прих"
        Me.MonthlySecondValueColumn.Name = "MonthlySecondValueColumn"
        Me.MonthlySecondValueColumn.Width = 80
        '
        'MonthlyTotalColumn
        '
        Me.MonthlyTotalColumn.DataPropertyName = "TotEx"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.MonthlyTotalColumn.DefaultCellStyle = DataGridViewCellStyle7
        Me.MonthlyTotalColumn.HeaderText = "Разх"
        Me.MonthlyTotalColumn.Name = "MonthlyTotalColumn"
        Me.MonthlyTotalColumn.Width = 80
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
        Me.YearlyGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.YearlyLabelColumn, Me.YearlyAmountColumn, Me.YearlyFirstValueColumn, Me.YearlySecondValueColumn, Me.YearlyTotalColumn})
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
        'YearlyLabelColumn
        '
        Me.YearlyLabelColumn.DataPropertyName = "Firma"
        Me.YearlyLabelColumn.HeaderText = "Фирма"
        Me.YearlyLabelColumn.Name = "YearlyLabelColumn"
        Me.YearlyLabelColumn.Width = 110
        '
        'YearlyAmountColumn
        '
        Me.YearlyAmountColumn.DataPropertyName = "Period"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.YearlyAmountColumn.DefaultCellStyle = DataGridViewCellStyle11
        Me.YearlyAmountColumn.HeaderText = "Пер-д"
        Me.YearlyAmountColumn.Name = "YearlyAmountColumn"
        Me.YearlyAmountColumn.Width = 90
        '
        'YearlyFirstValueColumn
        '
        Me.YearlyFirstValueColumn.DataPropertyName = "Compl"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.YearlyFirstValueColumn.DefaultCellStyle = DataGridViewCellStyle12
        Me.YearlyFirstValueColumn.HeaderText = "Компл"
        Me.YearlyFirstValueColumn.Name = "YearlyFirstValueColumn"
        Me.YearlyFirstValueColumn.Width = 70
        '
        'YearlySecondValueColumn
        '
        Me.YearlySecondValueColumn.DataPropertyName = "TotPr"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.YearlySecondValueColumn.DefaultCellStyle = DataGridViewCellStyle13
        Me.YearlySecondValueColumn.HeaderText = "Прих"
        Me.YearlySecondValueColumn.Name = "YearlySecondValueColumn"
        Me.YearlySecondValueColumn.Width = 80
        '
        'YearlyTotalColumn
        '
        Me.YearlyTotalColumn.DataPropertyName = "TotEx"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.YearlyTotalColumn.DefaultCellStyle = DataGridViewCellStyle14
        Me.YearlyTotalColumn.HeaderText = "Разх"
        Me.YearlyTotalColumn.Name = "YearlyTotalColumn"
        Me.YearlyTotalColumn.Width = 80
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
        Me.FilterTab.Controls.Add(Me.SummaryGrid)
        Me.FilterTab.Controls.Add(Me.ChangeButton)
        Me.FilterTab.Controls.Add(Me.ComparisonGrid)
        Me.FilterTab.Controls.Add(Me.EndDatePicker)
        Me.FilterTab.Controls.Add(Me.RangeLabel)
        Me.FilterTab.Controls.Add(Me.GeneralGrid)
        Me.FilterTab.Controls.Add(Me.TrendGrid)
        Me.FilterTab.Controls.Add(Me.StartDateLabel)
        Me.FilterTab.Controls.Add(Me.StartDatePicker)
        Me.FilterTab.Location = New System.Drawing.Point(4, 22)
        Me.FilterTab.Name = "FilterTab"
        Me.FilterTab.Size = New System.Drawing.Size(987, 537)
        Me.FilterTab.TabIndex = 2
        Me.FilterTab.Text = "Разработка на данни"
        Me.FilterTab.UseVisualStyleBackColor = True
        '
        'SummaryGrid
        '
        Me.SummaryGrid.AllowUserToAddRows = False
        Me.SummaryGrid.AllowUserToDeleteRows = False
        Me.SummaryGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.AntiqueWhite
        Me.SummaryGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle15
        Me.SummaryGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SummaryGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SummaryGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.SummaryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.SummaryGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SummaryNameColumn, Me.SummaryValueColumn})
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SummaryGrid.DefaultCellStyle = DataGridViewCellStyle17
        Me.SummaryGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.SummaryGrid.EnableHeadersVisualStyles = False
        Me.SummaryGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SummaryGrid.Location = New System.Drawing.Point(645, 405)
        Me.SummaryGrid.MultiSelect = False
        Me.SummaryGrid.Name = "SummaryGrid"
        Me.SummaryGrid.RowHeadersVisible = False
        Me.SummaryGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.SummaryGrid.ShowCellToolTips = False
        Me.SummaryGrid.Size = New System.Drawing.Size(295, 121)
        Me.SummaryGrid.StandardTab = True
        Me.SummaryGrid.TabIndex = 6
        '
        'SummaryNameColumn
        '
        Me.SummaryNameColumn.DataPropertyName = "Период"
        Me.SummaryNameColumn.HeaderText = "Период"
        Me.SummaryNameColumn.Name = "SummaryNameColumn"
        Me.SummaryNameColumn.Width = 200
        '
        'SummaryValueColumn
        '
        Me.SummaryValueColumn.DataPropertyName = "Total"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SummaryValueColumn.DefaultCellStyle = DataGridViewCellStyle18
        Me.SummaryValueColumn.HeaderText = "Общо"
        Me.SummaryValueColumn.Name = "SummaryValueColumn"
        Me.SummaryValueColumn.Width = 70
        '
        'ChangeButton
        '
        Me.ChangeButton.Image = CType(ImageResources.Image22, System.Drawing.Image)
        Me.ChangeButton.Location = New System.Drawing.Point(337, 6)
        Me.ChangeButton.Name = "ChangeButton"
        Me.ChangeButton.Size = New System.Drawing.Size(75, 24)
        Me.ChangeButton.TabIndex = 2
        Me.ChangeButton.Text = "Филтър"
        Me.ChangeButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChangeButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ChangeButton.UseVisualStyleBackColor = True
        '
        'ComparisonGrid
        '
        Me.ComparisonGrid.AllowUserToAddRows = False
        Me.ComparisonGrid.AllowUserToDeleteRows = False
        Me.ComparisonGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.AntiqueWhite
        Me.ComparisonGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle19
        Me.ComparisonGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComparisonGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ComparisonGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.ComparisonGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.ComparisonGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ComparisonNameColumn, Me.ComparisonValueColumn})
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ComparisonGrid.DefaultCellStyle = DataGridViewCellStyle21
        Me.ComparisonGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.ComparisonGrid.EnableHeadersVisualStyles = False
        Me.ComparisonGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ComparisonGrid.Location = New System.Drawing.Point(645, 36)
        Me.ComparisonGrid.MultiSelect = False
        Me.ComparisonGrid.Name = "ComparisonGrid"
        Me.ComparisonGrid.RowHeadersVisible = False
        Me.ComparisonGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.ComparisonGrid.ShowCellToolTips = False
        Me.ComparisonGrid.Size = New System.Drawing.Size(295, 354)
        Me.ComparisonGrid.StandardTab = True
        Me.ComparisonGrid.TabIndex = 5
        '
        'ComparisonNameColumn
        '
        Me.ComparisonNameColumn.DataPropertyName = "SPravID"
        Me.ComparisonNameColumn.HeaderText = "Справка ID"
        Me.ComparisonNameColumn.Name = "ComparisonNameColumn"
        Me.ComparisonNameColumn.Width = 200
        '
        'ComparisonValueColumn
        '
        Me.ComparisonValueColumn.DataPropertyName = "Total"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ComparisonValueColumn.DefaultCellStyle = DataGridViewCellStyle22
        Me.ComparisonValueColumn.HeaderText = "Общо"
        Me.ComparisonValueColumn.Name = "ComparisonValueColumn"
        Me.ComparisonValueColumn.Width = 70
        '
        'GeneralGrid
        '
        Me.GeneralGrid.AllowUserToAddRows = False
        Me.GeneralGrid.AllowUserToDeleteRows = False
        Me.GeneralGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.AntiqueWhite
        Me.GeneralGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle23
        Me.GeneralGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GeneralGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GeneralGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.GeneralGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GeneralGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GeneralNameColumn, Me.GeneralValueColumn})
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GeneralGrid.DefaultCellStyle = DataGridViewCellStyle25
        Me.GeneralGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GeneralGrid.EnableHeadersVisualStyles = False
        Me.GeneralGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GeneralGrid.Location = New System.Drawing.Point(346, 36)
        Me.GeneralGrid.MultiSelect = False
        Me.GeneralGrid.Name = "GeneralGrid"
        Me.GeneralGrid.RowHeadersVisible = False
        Me.GeneralGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GeneralGrid.ShowCellToolTips = False
        Me.GeneralGrid.Size = New System.Drawing.Size(295, 490)
        Me.GeneralGrid.StandardTab = True
        Me.GeneralGrid.TabIndex = 4
        '
        'GeneralNameColumn
        '
        Me.GeneralNameColumn.DataPropertyName = "SupplName"
        Me.GeneralNameColumn.HeaderText = "Име на доставчик"
        Me.GeneralNameColumn.Name = "GeneralNameColumn"
        Me.GeneralNameColumn.Width = 200
        '
        'GeneralValueColumn
        '
        Me.GeneralValueColumn.DataPropertyName = "Total"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GeneralValueColumn.DefaultCellStyle = DataGridViewCellStyle26
        Me.GeneralValueColumn.HeaderText = "Общо"
        Me.GeneralValueColumn.Name = "GeneralValueColumn"
        Me.GeneralValueColumn.Width = 70
        '
        'TrendGrid
        '
        Me.TrendGrid.AllowUserToAddRows = False
        Me.TrendGrid.AllowUserToDeleteRows = False
        Me.TrendGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.AntiqueWhite
        Me.TrendGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle27
        Me.TrendGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TrendGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TrendGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.TrendGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.TrendGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TrendNameColumn, Me.TrendValueColumn})
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TrendGrid.DefaultCellStyle = DataGridViewCellStyle29
        Me.TrendGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.TrendGrid.EnableHeadersVisualStyles = False
        Me.TrendGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TrendGrid.Location = New System.Drawing.Point(47, 36)
        Me.TrendGrid.MultiSelect = False
        Me.TrendGrid.Name = "TrendGrid"
        Me.TrendGrid.RowHeadersVisible = False
        Me.TrendGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.TrendGrid.ShowCellToolTips = False
        Me.TrendGrid.Size = New System.Drawing.Size(295, 490)
        Me.TrendGrid.StandardTab = True
        Me.TrendGrid.TabIndex = 3
        '
        'TrendNameColumn
        '
        Me.TrendNameColumn.DataPropertyName = "ClientName"
        Me.TrendNameColumn.HeaderText = "Име на клиент"
        Me.TrendNameColumn.Name = "TrendNameColumn"
        Me.TrendNameColumn.Width = 200
        '
        'TrendValueColumn
        '
        Me.TrendValueColumn.DataPropertyName = "Total"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TrendValueColumn.DefaultCellStyle = DataGridViewCellStyle30
        Me.TrendValueColumn.HeaderText = "Общо"
        Me.TrendValueColumn.Name = "TrendValueColumn"
        Me.TrendValueColumn.Width = 70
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
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComparisonGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrendGrid, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents ComparisonGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GeneralGrid As System.Windows.Forms.DataGridView
    Friend WithEvents TrendGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ChangeButton As System.Windows.Forms.Button
    Friend WithEvents ComparisonNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComparisonValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GeneralNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GeneralValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrendNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrendValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MonthlyGrid As System.Windows.Forms.DataGridView
    Friend WithEvents MonthlyLabelColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MonthlyAmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MonthlyFirstValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MonthlySecondValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MonthlyTotalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents YearlyLabelColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents YearlyAmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents YearlyFirstValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents YearlySecondValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents YearlyTotalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SummaryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SummaryNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SummaryValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
