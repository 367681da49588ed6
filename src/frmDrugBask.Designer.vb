<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDrugBask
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDrugBask))
        Me.TradeNameLabel = New System.Windows.Forms.Label()
        Me.TradeNameBox = New System.Windows.Forms.TextBox()
        Me.ResultsGrid = New System.Windows.Forms.DataGridView()
        Me.IdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GenericColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FormColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CompanyColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ManufacturerColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TherapyColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UsageFormColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.GenericNameBox = New System.Windows.Forms.TextBox()
        Me.CompanyNameBox = New System.Windows.Forms.TextBox()
        Me.StartsWithOption = New System.Windows.Forms.RadioButton()
        Me.ContainsOption = New System.Windows.Forms.RadioButton()
        Me.FilterLabel = New System.Windows.Forms.Label()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.HintToolTip = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TradeNameLabel
        '
        Me.TradeNameLabel.AutoSize = True
        Me.TradeNameLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TradeNameLabel.Location = New System.Drawing.Point(34, 10)
        Me.TradeNameLabel.Name = "Label5"
        Me.TradeNameLabel.Size = New System.Drawing.Size(47, 13)
        Me.TradeNameLabel.TabIndex = 148
        Me.TradeNameLabel.Text = "Trade:"
        Me.TradeNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TradeNameBox
        '
        Me.TradeNameBox.BackColor = System.Drawing.Color.White
        Me.TradeNameBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TradeNameBox.Location = New System.Drawing.Point(85, 6)
        Me.TradeNameBox.MaxLength = 100
        Me.TradeNameBox.Name = "txtTNam"
        Me.TradeNameBox.Size = New System.Drawing.Size(153, 22)
        Me.TradeNameBox.TabIndex = 0
        '
        'ResultsGrid
        '
        Me.ResultsGrid.AllowUserToAddRows = False
        Me.ResultsGrid.AllowUserToDeleteRows = False
        Me.ResultsGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ResultsGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.ResultsGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ResultsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.ResultsGrid.ColumnHeadersHeight = 22
        Me.ResultsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.ResultsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdColumn, Me.NameColumn, Me.GenericColumn, Me.FormColumn, Me.CompanyColumn, Me.ManufacturerColumn, Me.TherapyColumn, Me.UsageFormColumn})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ResultsGrid.DefaultCellStyle = DataGridViewCellStyle9
        Me.ResultsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.ResultsGrid.EnableHeadersVisualStyles = False
        Me.ResultsGrid.GridColor = System.Drawing.Color.Maroon
        Me.ResultsGrid.Location = New System.Drawing.Point(1, 31)
        Me.ResultsGrid.MultiSelect = False
        Me.ResultsGrid.Name = "DGV"
        Me.ResultsGrid.ReadOnly = True
        Me.ResultsGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.ResultsGrid.RowHeadersVisible = False
        Me.ResultsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ResultsGrid.ShowCellToolTips = False
        Me.ResultsGrid.Size = New System.Drawing.Size(1013, 468)
        Me.ResultsGrid.TabIndex = 6
        Me.HintToolTip.SetToolTip(Me.ResultsGrid, "ابتدا روی نام ماده مخدر در لیست کلیک نمایید ، سپس روی دکمه «جزئیات» کلیک نمایید " & _
                "تا وارد صفحه جزئیات ماده مخدر مربوطه شوید.")
        '
        'IdColumn
        '
        Me.IdColumn.DataPropertyName = "دارو_آی_دی"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.IdColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.IdColumn.HeaderText = "دارو_آی_دی"
        Me.IdColumn.Name = "clmnID"
        Me.IdColumn.ReadOnly = True
        Me.IdColumn.ToolTipText = "برای مرتب کردن لیست ، روی عنوان هر ستون کلیک نمایید."
        Me.IdColumn.Width = 80
        '
        'NameColumn
        '
        Me.NameColumn.DataPropertyName = "نام"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NameColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.NameColumn.HeaderText = "نام"
        Me.NameColumn.Name = "clmnNam"
        Me.NameColumn.ReadOnly = True
        Me.NameColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NameColumn.ToolTipText = "برای مرتب کردن لیست ، روی عنوان هر ستون کلیک نمایید."
        Me.NameColumn.Width = 240
        '
        'GenericColumn
        '
        Me.GenericColumn.DataPropertyName = "نام_ژنریک"
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.GenericColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.GenericColumn.HeaderText = "نام ژنریک"
        Me.GenericColumn.Name = "clmnGen"
        Me.GenericColumn.ReadOnly = True
        Me.GenericColumn.ToolTipText = "برای مرتب کردن لیست ، روی عنوان هر ستون کلیک نمایید."
        Me.GenericColumn.Width = 400
        '
        'FormColumn
        '
        Me.FormColumn.DataPropertyName = "فرم_دارویی"
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.FormColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.FormColumn.HeaderText = "فرم دارویی"
        Me.FormColumn.Name = "clmnForm"
        Me.FormColumn.ReadOnly = True
        Me.FormColumn.ToolTipText = "برای مرتب کردن لیست ، روی عنوان هر ستون کلیک نمایید."
        Me.FormColumn.Width = 120
        '
        'CompanyColumn
        '
        Me.CompanyColumn.DataPropertyName = "نام_شرکت_تجارت"
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.CompanyColumn.DefaultCellStyle = DataGridViewCellStyle7
        Me.CompanyColumn.HeaderText = "نام شرکت تجارت"
        Me.CompanyColumn.Name = "clmnCNam"
        Me.CompanyColumn.ReadOnly = True
        Me.CompanyColumn.ToolTipText = "برای مرتب کردن لیست ، روی عنوان هر ستون کلیک نمایید."
        Me.CompanyColumn.Width = 200
        '
        'ManufacturerColumn
        '
        Me.ManufacturerColumn.DataPropertyName = "نام_سازنده"
        Me.ManufacturerColumn.HeaderText = "نام سازنده"
        Me.ManufacturerColumn.Name = "clmnbDAdv"
        Me.ManufacturerColumn.ReadOnly = True
        Me.ManufacturerColumn.Width = 200
        '
        'TherapyColumn
        '
        Me.TherapyColumn.DataPropertyName = "گروه_درد"
        Me.TherapyColumn.HeaderText = "گروه درد"
        Me.TherapyColumn.Name = "clmnBTh"
        Me.TherapyColumn.ReadOnly = True
        Me.TherapyColumn.ToolTipText = "برای مرتب کردن لیست ، روی عنوان هر ستون کلیک نمایید."
        Me.TherapyColumn.Width = 120
        '
        'UsageFormColumn
        '
        Me.UsageFormColumn.DataPropertyName = "فرم_مصرف"
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.UsageFormColumn.DefaultCellStyle = DataGridViewCellStyle8
        Me.UsageFormColumn.HeaderText = "فرم مصرف"
        Me.UsageFormColumn.Name = "clmnHum"
        Me.UsageFormColumn.ReadOnly = True
        Me.UsageFormColumn.ToolTipText = "برای مرتب کردن لیست ، روی عنوان هر ستون کلیک نمایید."
        '
        'StatusLabel
        '
        Me.StatusLabel.BackColor = System.Drawing.Color.Black
        Me.StatusLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StatusLabel.Location = New System.Drawing.Point(2, 501)
        Me.StatusLabel.Name = "lblStatus"
        Me.StatusLabel.Size = New System.Drawing.Size(1024, 16)
        Me.StatusLabel.TabIndex = 158
        Me.StatusLabel.Text = "تعداد:"
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GenericNameBox
        '
        Me.GenericNameBox.BackColor = System.Drawing.Color.White
        Me.GenericNameBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GenericNameBox.Location = New System.Drawing.Point(323, 6)
        Me.GenericNameBox.MaxLength = 100
        Me.GenericNameBox.Name = "txtGNam"
        Me.GenericNameBox.Size = New System.Drawing.Size(153, 22)
        Me.GenericNameBox.TabIndex = 1
        '
        'CompanyNameBox
        '
        Me.CompanyNameBox.BackColor = System.Drawing.Color.White
        Me.CompanyNameBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CompanyNameBox.Location = New System.Drawing.Point(842, 6)
        Me.CompanyNameBox.MaxLength = 100
        Me.CompanyNameBox.Name = "txtCNam"
        Me.CompanyNameBox.Size = New System.Drawing.Size(97, 22)
        Me.CompanyNameBox.TabIndex = 4
        '
        'StartsWithOption
        '
        Me.StartsWithOption.AutoSize = True
        Me.StartsWithOption.BackColor = System.Drawing.Color.Black
        Me.StartsWithOption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartsWithOption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StartsWithOption.Location = New System.Drawing.Point(631, 7)
        Me.StartsWithOption.Name = "optStart"
        Me.StartsWithOption.Size = New System.Drawing.Size(100, 20)
        Me.StartsWithOption.TabIndex = 2
        Me.StartsWithOption.Text = "شروع با کلمه"
        Me.StartsWithOption.UseVisualStyleBackColor = False
        '
        'ContainsOption
        '
        Me.ContainsOption.AutoSize = True
        Me.ContainsOption.BackColor = System.Drawing.Color.Black
        Me.ContainsOption.Checked = True
        Me.ContainsOption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContainsOption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ContainsOption.Location = New System.Drawing.Point(732, 7)
        Me.ContainsOption.Name = "optAny"
        Me.ContainsOption.Size = New System.Drawing.Size(52, 20)
        Me.ContainsOption.TabIndex = 3
        Me.ContainsOption.TabStop = True
        Me.ContainsOption.Text = "شامل"
        Me.ContainsOption.UseVisualStyleBackColor = False
        '
        'FilterLabel
        '
        Me.FilterLabel.BackColor = System.Drawing.Color.Black
        Me.FilterLabel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FilterLabel.Location = New System.Drawing.Point(521, 7)
        Me.FilterLabel.Name = "Label1"
        Me.FilterLabel.Size = New System.Drawing.Size(108, 20)
        Me.FilterLabel.TabIndex = 163
        Me.FilterLabel.Text = "نمایش اطلاعات:"
        Me.FilterLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExitButton
        '
        Me.ExitButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ExitButton.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.ExitButton.Location = New System.Drawing.Point(952, 4)
        Me.ExitButton.Name = "btnExit"
        Me.ExitButton.Size = New System.Drawing.Size(61, 25)
        Me.ExitButton.TabIndex = 5
        Me.ExitButton.Text = "بستن"
        Me.ExitButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ExitButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'HintToolTip
        '
        Me.HintToolTip.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HintToolTip.ShowAlways = True
        '
        'frmDrugBask
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1014, 518)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.FilterLabel)
        Me.Controls.Add(Me.ContainsOption)
        Me.Controls.Add(Me.StartsWithOption)
        Me.Controls.Add(Me.CompanyNameBox)
        Me.Controls.Add(Me.GenericNameBox)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.ResultsGrid)
        Me.Controls.Add(Me.TradeNameLabel)
        Me.Controls.Add(Me.TradeNameBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDrugBask"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "جستجوی ماده مخدر مورد نظر در لیست داروخانه"
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TradeNameLabel As System.Windows.Forms.Label
    Friend WithEvents TradeNameBox As System.Windows.Forms.TextBox
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents ResultsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents GenericNameBox As System.Windows.Forms.TextBox
    Friend WithEvents CompanyNameBox As System.Windows.Forms.TextBox
    Friend WithEvents StartsWithOption As System.Windows.Forms.RadioButton
    Friend WithEvents ContainsOption As System.Windows.Forms.RadioButton
    Friend WithEvents FilterLabel As System.Windows.Forms.Label
    Friend WithEvents HintToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents IdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GenericColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FormColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompanyColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ManufacturerColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TherapyColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UsageFormColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
