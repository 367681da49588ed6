Partial Class frmMain
    Inherits System.Windows.Forms.Form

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
End Class
