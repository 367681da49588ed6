' The form loads a visit's drug rows into a grid through an OLE DB adapter, turns separator-joined
' text back into list box items, and maps point headings to numeric ids, creating a heading row
' when asked. LoadGrid replaces both the adapter and the table on each call and binds the new
' table to DGV, so edits made in the grid land in that fresh table. FillListBox and LookupId keep
' no state between calls: each one reads its separator or its heading list again from StringTable
' and AppHelpers every time. The WithEvents fields are the form's controls.
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMain
    Inherits Form

    ''' <summary>
    ''' Rebuilt by every LoadGrid call; it keeps the select statement that filled _dataTable, so the
    ''' two always belong to the same load.
    ''' </summary>
    Private _dataAdapter As OleDbDataAdapter
    ''' <summary>
    ''' This is the table DGV is bound to. LoadGrid replaces it instead of clearing it, so a
    ''' reference kept from an earlier call still points at the old rows.
    ''' </summary>
    Private _dataTable As DataTable
    Private _historyAdapter As OleDbDataAdapter

#Region " Designer Code "
    Private _components As System.ComponentModel.IContainer
    Friend WithEvents tabHist As TabPage
    Friend WithEvents txtFSet As TextBox
    Friend WithEvents txtPnt5 As TextBox
    Friend WithEvents txtPnt3 As TextBox
    Friend WithEvents txtPnt1 As TextBox
    Friend WithEvents txtPnt4 As TextBox
    Friend WithEvents txtTemp As TextBox
    Friend WithEvents txtBP As TextBox
    Friend WithEvents txtWt As TextBox
    Friend WithEvents dgvNick As DataGridView
    Friend WithEvents txtNam As TextBox
    Friend WithEvents lblID As Label
    Friend WithEvents txtTk As TextBox
    Friend WithEvents cmbAge As ComboBox
    Friend WithEvents txtMob As TextBox
    Friend WithEvents txtAge As TextBox
    Friend WithEvents txtAddress As TextBox
    Friend WithEvents txtMail As TextBox
    Friend WithEvents cmbOccu As ComboBox
    Friend WithEvents lblSex As Label
    Friend WithEvents lblVTyp As Label
    Friend WithEvents btnDocRem As Button
    Friend WithEvents btnDocAdd As Button
    Friend WithEvents lstDocs As ListBox
    Friend WithEvents lblTst As Label
    Friend WithEvents dlgOpen As OpenFileDialog
    Friend WithEvents optPnt5Lt As RadioButton
    Friend WithEvents optPnt5Rt As RadioButton
    Friend WithEvents btnDocShow As Button
    Friend WithEvents txtPnt2 As TextBox
    Friend WithEvents cmbPntS5 As ComboBox
    Friend WithEvents cmbPntS4 As ComboBox
    Friend WithEvents cmbPntS3 As ComboBox
    Friend WithEvents cmbPntS2 As ComboBox
    Friend WithEvents cmbPntS1 As ComboBox
    Friend WithEvents cmbSex As ComboBox
    Friend WithEvents cmbPnt5 As TextBox
    Friend WithEvents cmbPnt4 As TextBox
    Friend WithEvents cmbPnt3 As TextBox
    Friend WithEvents cmbPnt2 As TextBox
    Friend WithEvents cmbPnt1 As TextBox
    Friend WithEvents cmbVisit As ComboBox
    Friend WithEvents txtCO As TextBox
    Friend WithEvents txtNote As RichTextEditor
    Friend WithEvents btnEdit As Button
    Friend WithEvents btnDel As Button
    Friend WithEvents btnAdd As Button
    Friend WithEvents btnClear As Button
    Friend WithEvents btnChng As Button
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
    Friend WithEvents cmbDx As ComboBox
    Friend WithEvents btnDxRem As Button
    Friend WithEvents btnDxAdd As Button
    Friend WithEvents lstDx As ListBox
    Friend WithEvents chkDx As CheckBox
    Friend WithEvents cmbDD As ComboBox
    Friend WithEvents btnDDRem As Button
    Friend WithEvents btnDDAdd As Button
    Friend WithEvents lstDD As ListBox
    Friend WithEvents chkDD As CheckBox
    Friend WithEvents btnGen As Button
    Friend WithEvents btnPrevFinal As Button
    Friend WithEvents Label20 As Label
    Friend WithEvents txtRPan As RichTextEditor
    Friend WithEvents txtLPan As RichTextEditor
    Friend WithEvents btnSet1 As Button
    Friend WithEvents btnSet4 As Button
    Friend WithEvents btnSet3 As Button
    Friend WithEvents btnSet2 As Button
    Friend WithEvents btnSet5 As Button
    Friend WithEvents btnEdSet As Button
    Friend WithEvents btnEdSet2 As Button
    Friend WithEvents panAuto As Panel
    Friend WithEvents lstWord As ListBox
    Friend WithEvents txtWord As TextBox
    Friend WithEvents tmrAuto As Timer
    Friend WithEvents btnRefSet As Button
    Friend WithEvents btnUpload As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents lblGNam As Label
    Friend WithEvents btnDSet As Button
    Friend WithEvents tmrBtoE As Timer
    Friend WithEvents tmrEtoB As Timer
    Friend WithEvents txtFSet2 As TextBox
    Friend WithEvents picPrev As PictureBox
    Friend WithEvents clmnNickDet2 As DataGridViewTextBoxColumn
    Friend WithEvents clmnfID As DataGridViewTextBoxColumn
    Friend WithEvents clmnNickDet As DataGridViewTextBoxColumn
    Friend WithEvents clmnNick As DataGridViewTextBoxColumn
    Friend WithEvents DegreeSymbolTypeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents lblMsg As Label
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents clmntID As DataGridViewTextBoxColumn
    Friend WithEvents panForm As Panel
    Friend WithEvents Label31 As Label
    Friend WithEvents lblPanForm As Label
    Friend WithEvents dgvBrief As DataGridView
    Friend WithEvents rbTNam As RadioButton
    Friend WithEvents rbGNam As RadioButton
    Friend WithEvents clmnNam As DataGridViewTextBoxColumn
    Friend WithEvents clmnGen As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents clmnCNam As DataGridViewTextBoxColumn
    Friend WithEvents clmnbDAdv As DataGridViewTextBoxColumn
    Friend WithEvents clmnBTh As DataGridViewTextBoxColumn
    Friend WithEvents lblLit As Label
    Friend WithEvents txtLit As TextBox
    Friend WithEvents AvroKToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GotoOptionsInAvroToolsMenuToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SelectLocaleToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UncheckAutomaticallyChangeInputLocaleToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DGVview As DataGridView
    Friend WithEvents clmnGNam As DataGridViewTextBoxColumn
    Friend WithEvents clmnggID As DataGridViewTextBoxColumn
    Friend WithEvents Label5 As Label
    Friend WithEvents clmngfID As DataGridViewTextBoxColumn
    Friend WithEvents clFrm As DataGridViewTextBoxColumn
    Friend WithEvents clDose As DataGridViewTextBoxColumn
    Friend WithEvents clAdv As DataGridViewTextBoxColumn
#End Region

    ''' <summary>
    ''' Fills _dataTable with the open visit's drug list and shows it in DGV, with the
    ''' statement AppHelpers.FillReportSectionsWithFlag reads the same rows with.
    ''' </summary>
    Private Sub LoadGrid()
        ' The statement is one StringTable fragment, then _visitId as text, then a closing
        ' fragment. _visitId must therefore hold the open visit before this runs.
        _dataAdapter = New OleDbDataAdapter(StringTable.GetString(609237897) & _visitId & StringTable.GetString(609237876), ConnectionString)
        _dataTable = New DataTable
        ' Fill opens and closes the adapter's own connection when that connection is not already
        ' open. It adds rows to a table that was just created empty, so rows never double up
        ' across repeated loads.
        _dataAdapter.Fill(_dataTable)
        ' Assigning a new table makes the grid regenerate its rows from it, so the grid shows
        ' exactly the latest query result.
        DGV.DataSource = _dataTable
    End Sub

    ''' <summary>
    ''' The inverse of JoinListItems: splits at its separator, after giving back the first
    ''' character of the leading separator that JoinListItems cuts off.
    ''' </summary>
    Private Sub FillListBox(ByVal text As String, ByVal list As ListBox)
        ' The separator may be longer than one character; only its first character is put back in
        ' front of the text below.
        Dim separator As String = StringTable.GetString(609236179)
        list.Items.Clear()
        ' Without this check, an empty string would split into one blank item. Here it leaves the
        ' list empty instead.
        If text = String.Empty Then Exit Sub
        ' Example: if the separator were "|#" and the text arrived as "#a|#b", prepending "|"
        ' gives "|#a|#b". Splitting that gives "", "a" and "b", and Skip(1) drops the empty first
        ' piece, leaving "a" and "b". StringSplitOptions.None keeps empty pieces between adjacent
        ' separators, so blank entries survive the round trip.
        list.Items.AddRange((separator.Substring(0, 1) & text).Split({separator}, StringSplitOptions.None).Skip(1).ToArray())
    End Sub

    ''' <summary>
    ''' The id of a point heading, from the heading list frmNickEdit lists them by. A heading not
    ''' there yet is added first (create) with SaveVisit's heading statement.
    ''' </summary>
    Private Function LookupId(ByVal heading As String, ByVal create As Boolean) As Integer
        ' Keys are heading texts and values are id texts. The default comparer makes lookups exact
        ' and case-sensitive.
        Dim ids As New Dictionary(Of String, String)
        ' The pairs are reloaded on every call, so a heading inserted by an earlier call is found
        ' the next time without any cache.
        AppHelpers.LoadDictionaryPairs(ids, StringTable.GetString(609280560))
        ' CInt throws if the stored value is not numeric text, so a bad row in the heading list
        ' surfaces here as an exception.
        If ids.ContainsKey(heading) Then Return CInt(ids(heading))
        ' The heading goes through SqlText and sits between two StringTable fragments. The id
        ' returned by the insert is converted to Integer and handed back directly, without
        ' reloading the list.
        If create Then Return CInt(AppHelpers.ExecuteInsertAndGetId(StringTable.GetString(609237779) & SqlText(heading) & StringTable.GetString(609247311)))
        ' 0 means the heading was not found and create was False. Callers have to treat 0 as no id
        ' rather than as a real key.
        Return 0
    End Function

End Class
