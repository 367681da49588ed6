Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMain
    Inherits Form

    Private _dataAdapter As OleDbDataAdapter
    Private _dataTable As DataTable
    Private _historyAdapter As OleDbDataAdapter

#Region " Designer Code "
    ''' <summary>
    ''' This region belongs to the Windows Forms designer, which may rewrite it when the form is
    ''' edited. Put hand-written members outside it.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    Friend WithEvents GetFirstTabPage As TabPage
    Friend WithEvents GetFirstTextBox As TextBox
    Friend WithEvents GetSecondTextBox As TextBox
    Friend WithEvents GetThirdTextBox As TextBox
    Friend WithEvents GetFourthTextBox As TextBox
    Friend WithEvents GetFifthTextBox As TextBox
    Friend WithEvents txtTemp As TextBox
    Friend WithEvents txtBP As TextBox
    Friend WithEvents txtWt As TextBox
    Friend WithEvents GetThirdGrid As DataGridView
    Friend WithEvents GetNinthTextBox As TextBox
    Friend WithEvents lblID As Label
    Friend WithEvents txtTk As TextBox
    Friend WithEvents GetFirstComboBox As ComboBox
    Friend WithEvents txtMob As TextBox
    Friend WithEvents GetNumberTextBox As TextBox
    Friend WithEvents GetThirteenthTextBox As TextBox
    Friend WithEvents txtMail As TextBox
    Friend WithEvents GetSecondComboBox As ComboBox
    Friend WithEvents lblSex As Label
    Friend WithEvents GetSeventeenthLabel As Label
    Friend WithEvents btnDocRem As Button
    Friend WithEvents btnDocAdd As Button
    Friend WithEvents GetFirstListBox As ListBox
    Friend WithEvents lblTst As Label
    Friend WithEvents GetFileDialog As OpenFileDialog
    ''' <summary>
    ''' Radio buttons that share a parent container are mutually exclusive, so checking one of this
    ''' pair clears the other. Moving one into a different container breaks that coupling.
    ''' </summary>
    Friend WithEvents GetFirstRadioButton As RadioButton
    Friend WithEvents optPnt5Rt As RadioButton
    Friend WithEvents btnDocShow As Button
    Friend WithEvents GetFifteenthTextBox As TextBox
    Friend WithEvents GetThirdComboBox As ComboBox
    Friend WithEvents cmbPntS4 As ComboBox
    Friend WithEvents TargetComboBox As ComboBox
    Friend WithEvents cmbPntS2 As ComboBox
    Friend WithEvents SortComboBox As ComboBox
    Friend WithEvents cmbSex As ComboBox
    ''' <summary>
    ''' These five headings are declared as TextBox, so they have no Items, SelectedIndex or
    ''' SelectedItem. The matching drop-downs are SortComboBox, cmbPntS2, TargetComboBox, cmbPntS4
    ''' and GetThirdComboBox.
    ''' </summary>
    Friend WithEvents NameTextBox As TextBox
    Friend WithEvents ValueTextBox As TextBox
    Friend WithEvents DescriptionTextBox As TextBox
    Friend WithEvents PathTextBox As TextBox
    Friend WithEvents CommentTextBox As TextBox
    Friend WithEvents cmbVisit As ComboBox
    Friend WithEvents SearchTextBox As TextBox
    Friend WithEvents PreviewControl As RichTextEditor
    Friend WithEvents btnEdit As Button
    Friend WithEvents btnDel As Button
    Friend WithEvents BrowseButton As Button
    Friend WithEvents cmdClearClipboard As Button
    Friend WithEvents ApplyButton As Button
    Friend WithEvents clmnDid As DataGridViewTextBoxColumn
    Friend WithEvents clmnvID As DataGridViewTextBoxColumn
    Friend WithEvents clmnForm As DataGridViewTextBoxColumn
    Friend WithEvents clmnTNam As DataGridViewTextBoxColumn
    Friend WithEvents clmnDose As DataGridViewTextBoxColumn
    Friend WithEvents clmnAdv As DataGridViewTextBoxColumn
    Friend WithEvents btnHelp As Button
    Friend WithEvents mnHelp As ContextMenuStrip
    Friend WithEvents TypeSomethingInTheSearchTextBoxOnTheLeftSideToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SelectFundamentalDataEntryPrescriptionPointsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents btnHelp2 As Button
    Friend WithEvents ThemeComboBox As ComboBox
    Friend WithEvents btnDxRem As Button
    Friend WithEvents btnDxAdd As Button
    Friend WithEvents ItemListBox As ListBox
    Friend WithEvents GetEnableCheckBox As CheckBox
    Friend WithEvents GetModeComboBox As ComboBox
    Friend WithEvents btnDDRem As Button
    Friend WithEvents btnDDAdd As Button
    Friend WithEvents GetItemsListBox As ListBox
    Friend WithEvents GetOptionCheckBox As CheckBox
    Friend WithEvents btnGen As Button
    Friend WithEvents btnPrevFinal As Button
    Friend WithEvents Label20 As Label
    Friend WithEvents GetProgressGauge As RichTextEditor
    Friend WithEvents GetLevelGauge As RichTextEditor
    Friend WithEvents btnSet1 As Button
    Friend WithEvents btnSet4 As Button
    Friend WithEvents btnSet3 As Button
    Friend WithEvents btnSet2 As Button
    Friend WithEvents btnSet5 As Button
    Friend WithEvents btnEdSet As Button
    Friend WithEvents btnEdSet2 As Button
    Friend WithEvents Panel7 As Panel
    Friend WithEvents GetFilterListBox As ListBox
    Friend WithEvents GetSearchTextBox As TextBox
    Friend WithEvents GetIdleTimer As Timer
    Friend WithEvents btnRefSet As Button
    Friend WithEvents GetNextButton As Button
    Friend WithEvents GetPreviousButton As Button
    Friend WithEvents GetLinkLabel As Label
    Friend WithEvents btnDSet As Button
    Friend WithEvents GetAnimationTimer As Timer
    Friend WithEvents tmrEtoB As Timer
    Friend WithEvents GetPathTextBox As TextBox
    Friend WithEvents GetLogoPictureBox As PictureBox
    Friend WithEvents clmnNickDet2 As DataGridViewTextBoxColumn
    Friend WithEvents clmnfID As DataGridViewTextBoxColumn
    Friend WithEvents clmnNickDet As DataGridViewTextBoxColumn
    Friend WithEvents clmnNick As DataGridViewTextBoxColumn
    Friend WithEvents DegreeSymbolTypeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GetLabel1 As Label
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents clmntID As DataGridViewTextBoxColumn
    Friend WithEvents GetPanel1 As Panel
    Friend WithEvents Label31 As Label
    Friend WithEvents GetLabel3 As Label
    Friend WithEvents dgvBrief As DataGridView
    ''' <summary>
    ''' Like GetFirstRadioButton and optPnt5Rt, this pair stays exclusive only while both sit in the same
    ''' container.
    ''' </summary>
    Friend WithEvents GetRadio1 As RadioButton
    Friend WithEvents GetRadio2 As RadioButton
    Friend WithEvents clmnNam As DataGridViewTextBoxColumn
    Friend WithEvents clmnGen As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents clmnCNam As DataGridViewTextBoxColumn
    Friend WithEvents clmnbDAdv As DataGridViewTextBoxColumn
    Friend WithEvents clmnBTh As DataGridViewTextBoxColumn
    Friend WithEvents lblLit As Label
    Friend WithEvents GetTextBox1 As TextBox
    Friend WithEvents AvroKToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GotoOptionsInAvroToolsMenuToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SelectLocaleToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UncheckAutomaticallyChangeInputLocaleToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GetGrid2 As DataGridView
    Friend WithEvents clmnGNam As DataGridViewTextBoxColumn
    Friend WithEvents clmnggID As DataGridViewTextBoxColumn
    Friend WithEvents Label5 As Label
    Friend WithEvents clmngfID As DataGridViewTextBoxColumn
    Friend WithEvents clFrm As DataGridViewTextBoxColumn
    Friend WithEvents clDose As DataGridViewTextBoxColumn
    Friend WithEvents clAdv As DataGridViewTextBoxColumn
#End Region

    ''' <summary>
    ''' Fills _dataTable with the open visit's drug list and shows it in DataGridView2, with the
    ''' statement AppHelpers.FillReportSectionsWithFlag reads the same rows with.
    ''' </summary>
    Private Sub LoadGrid()
        _dataAdapter = New OleDbDataAdapter(StringTable.GetString(609237897) & _currentId2 & StringTable.GetString(609237876), ConnectionString)
        _dataTable = New DataTable
        _dataAdapter.Fill(_dataTable)
        DataGridView2.DataSource = _dataTable
    End Sub

    ''' <summary>
    ''' The inverse of JoinListItems: splits at its separator, after giving back the first
    ''' character of the leading separator that JoinListItems cuts off.
    ''' </summary>
    Private Sub FillListBox(ByVal text As String, ByVal list As ListBox)
        Dim separator As String = StringTable.GetString(609236179)
        list.Items.Clear()
        If text = String.Empty Then Exit Sub
        list.Items.AddRange((separator.Substring(0, 1) & text).Split({separator}, StringSplitOptions.None).Skip(1).ToArray())
    End Sub

    ''' <summary>
    ''' The id of a point heading, from the heading list frmNickEdit lists them by. A heading not
    ''' there yet is added first (create) with SaveRecord's heading statement.
    ''' </summary>
    Private Function LookupId(ByVal heading As String, ByVal create As Boolean) As Integer
        Dim ids As New Dictionary(Of String, String)
        AppHelpers.LoadDictionaryPairs(ids, StringTable.GetString(609280560))
        If ids.ContainsKey(heading) Then Return CInt(ids(heading))
        If create Then Return CInt(AppHelpers.ExecuteInsertAndGetId(StringTable.GetString(609237779) & SqlText(heading) & StringTable.GetString(609247311)))
        Return 0
    End Function

End Class
