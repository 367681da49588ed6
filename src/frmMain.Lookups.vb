' Event handlers for the main form's drug lookup, web browser, document list and prescription
' areas. Most handlers build OleDb command text by joining StringTable strings with the Id of the
' selected ComboItem or with typed text, fill a new DataTable and bind it to a grid, or set a
' DataView RowFilter on a table already bound. The _ignoreComboChange flag is shared:
' OnBrowseDrugClick raises it while it rebuilds cmbDrug, and FilterBriefTable, OnDrugChanged,
' OnClassChanged and OnGenericChanged return early while it is set. AppHelpers fields such as
' PendingText, StatusText, FieldBuffer, Reader and RecordIndex serve as shared scratch values
' between handlers and dialogs. Handlers that write patient data return at once while _patientId
' is 0.
Imports System.Data.OleDb
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filters the view of _briefTable by the text in cmbDrug. It runs only while panForm is
    ''' visible and not while cmbDrug is being rebuilt.
    ''' </summary>
    Private Sub FilterBriefTable(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not panForm.Visible Then Exit Sub
        If _ignoreComboChange Then Exit Sub

        ' Trim makes whitespace-only text count as empty, so the filter is removed and every row
        ' shows.
        If cmbDrug.Text.Trim = String.Empty Then
            _briefTable.DefaultView.RowFilter = String.Empty
        Else
            Dim str As String = String.Empty
            ' rbGNam and rbTNam choose different StringTable prefixes. Both strip the same two
            ' substrings from the typed text and add the same closing suffix.
            If rbGNam.Checked Then
                str = StringTable.GetString(609226575) & cmbDrug.Text.Replace(StringTable.GetString(609250616), String.Empty).Replace(StringTable.GetString(609226588), String.Empty) & _
                    StringTable.GetString(609254296)
            ElseIf rbTNam.Checked Then
                str = StringTable.GetString(609226532) & cmbDrug.Text.Replace(StringTable.GetString(609250616), String.Empty).Replace(StringTable.GetString(609226588), String.Empty) & _
                    StringTable.GetString(609254296)
            End If
            ' If neither radio button is checked, str is still empty here, so the filter is
            ' cleared just as it is for blank text.
            _briefTable.DefaultView.RowFilter = str
        End If
    End Sub

    ''' <summary>
    ''' Loads what is shown for the drug in cmbDrug: the form grid, the generic name in cmbVGNam and
    ''' lblGNam, the text in txtLit and the brand grid. The placeholder entry clears lblGNam and
    ''' leaves the grids and the other fields as they were.
    ''' </summary>
    Private Sub OnDrugChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If _ignoreComboChange Then Exit Sub
        If cmbDrug.Text = StringTable.GetString(609250638) Then
            lblGNam.Text = String.Empty
            Exit Sub
        End If

        ' The label changes before any query runs, so it shows the new name even if a later step
        ' throws.
        lblPanForm.Text = StringTable.GetString(609226654) & cmbDrug.Text
        ' This needs a ComboItem selected in cmbDrug, because its Id is appended to the query.
        AppHelpers.PendingText = StringTable.GetString(609226545) & CType(cmbDrug.SelectedItem, ComboItem).Id & StringTable.GetString(609225903)
        Dim brandAdapter As OleDbDataAdapter
        Dim formAdapter As New OleDbDataAdapter(AppHelpers.PendingText, AppHelpers.ConnectionString)
        Dim formRows As New DataTable
        formRows.Rows.Clear()
        formAdapter.Fill(formRows)
        DGVForm.DataSource = formRows
        ' ScalarLookup takes two StringTable strings and a condition that ends in the selected Id.
        ' Joining the result to String.Empty turns a Nothing result into empty text.
        cmbVGNam.Text = String.Empty & AppHelpers.ScalarLookup(StringTable.GetString(609255227), StringTable.GetString(609225859), StringTable.GetString(609242981) & CType(cmbDrug.SelectedItem, ComboItem).Id)
        lblGNam.Text = cmbVGNam.Text
        txtLit.Text = String.Empty & AppHelpers.ScalarLookup(StringTable.GetString(609242565), StringTable.GetString(609242571), StringTable.GetString(609242981) & CType(cmbDrug.SelectedItem, ComboItem).Id)
        Dim brandRows As New DataTable
        brandRows.Rows.Clear()
        ' The brand query is keyed by the drug's text, not its Id. Single quotes are doubled so
        ' that a name with a quote stays inside the literal. After the name comes the same
        ' StringTable string that FilterBriefTable strips from typed text.
        brandAdapter = New OleDbDataAdapter(StringTable.GetString(609226352) & cmbDrug.Text.Replace("'", "''") & StringTable.GetString(609250616), AppHelpers.ConnectionString)
        brandAdapter.Fill(brandRows)
        DGVBrand.DataSource = brandRows

        formAdapter.Dispose()
        formRows.Dispose()
        brandRows.Dispose()
        brandAdapter.Dispose()
    End Sub

    ''' <summary>
    ''' Opens frmQAdd modally and then reloads cmbDrug. The current drug, form and dose are placed
    ''' in StatusText and FieldBuffer before the dialog opens. DropDownList style holds the combo
    ''' fixed while the dialog is up. If ShowDialog throws, the style is put back and the list is
    ''' not reloaded.
    ''' </summary>
    Private Sub OnBrowseDrugClick(ByVal sender As Object, ByVal e As System.EventArgs)
        AppHelpers.StatusText = cmbDrug.Text
        AppHelpers.FieldBuffer(0) = cmbForm.Text
        AppHelpers.FieldBuffer(1) = txtDose.Text
        cmbDrug.DropDownStyle = ComboBoxStyle.DropDownList
        Try
            My.Forms.frmQAdd.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
            cmbDrug.DropDownStyle = ComboBoxStyle.DropDown
            Exit Sub
        End Try
        ' The flag keeps the guarded change handlers from running on each item change while the
        ' list is rebuilt. It is lowered before the text is restored or index 0 is selected below,
        ' so that change does run them.
        _ignoreComboChange = True
        AppHelpers.PopulateRecordItems(cmbDrug, StringTable.GetString(609225879), False)
        ' The entry at index 0 is the same string OnDrugChanged treats as no drug: picking
        ' it clears the generic label and loads nothing.
        cmbDrug.Items.Insert(0, StringTable.GetString(609250638))
        cmbDrug.DropDownStyle = ComboBoxStyle.DropDown
        _ignoreComboChange = False
        ' If StatusText is still non-empty after the dialog, the previous drug name is restored
        ' and the field is cleared so a later browse does not reuse it. Otherwise the placeholder
        ' entry is selected.
        If AppHelpers.StatusText <> String.Empty Then
            cmbDrug.Text = AppHelpers.StatusText
            AppHelpers.StatusText = String.Empty
        Else
            cmbDrug.SelectedIndex = 0
        End If

    End Sub

    Private Sub OnDecimalKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        AppHelpers.FilterDecimalInput(e)
    End Sub

    Private Sub OnIntegerKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        AppHelpers.FilterIntegerInput(e)
    End Sub

    ''' <summary>
    ''' One handler serves every browser button, and the sender decides the action. txtAdd is read
    ''' first: btnGo navigates to it as typed, and btnGoog puts a StringTable prefix in front of it.
    ''' </summary>
    Private Sub OnBrowserButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim url As String = txtAdd.Text
        Try
            If sender Is btnGo Then
                WB.Navigate(url)
            ElseIf sender Is btnGoog Then
                WB.Navigate(StringTable.GetString(609253065) & url)
            ElseIf sender Is btnBack Then
                WB.GoBack()
            ElseIf sender Is btnFwd Then
                WB.GoForward()
            ElseIf sender Is btnFresh Then
                WB.Refresh()
            ElseIf sender Is btnStp Then
                WB.Stop()
            End If
            ' The bar is shown after any branch that does not throw, including a sender that
            ' matches no button. OnBrowserDocumentCompleted hides it again.
            Prg1.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub OnBrowserProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs)
        ' Maximum is set before Value, so the new value is checked against this event's range and
        ' not the previous one. CInt narrows the Long progress figures.
        Prg1.Maximum = CInt(e.MaximumProgress)
        Prg1.Minimum = 0
        Prg1.Value = CInt(e.CurrentProgress)
    End Sub

    Private Sub OnBrowserDocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
        ' The address box is overwritten with the URL of the completed document, so it shows the
        ' page that actually loaded.
        txtAdd.Text = e.Url.ToString
        Prg1.Visible = False
    End Sub

    Private Sub OnUrlKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' Enter in the address box takes the same path as clicking btnGo.
            btnGo.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Builds an address from the site chosen in cmbAdd and navigates by writing it to txtAdd and
    ''' clicking btnGo. For the first entry, a value looked up for cmbDrug's Id is appended. For the
    ''' second, it replaces a StringTable placeholder inside the mapped address. Other entries use
    ''' the mapped address unchanged.
    ''' </summary>
    Private Sub OnSiteChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' A cmbAdd text missing from the map throws. The empty Catch below absorbs it, so
            ' no navigation happens.
            AppHelpers.PendingText = _siteUrls(cmbAdd.Text)
            If cmbAdd.SelectedIndex = 0 Then
                AppHelpers.Reader = AppHelpers.ExecuteReader(StringTable.GetString(609225792) & CType(cmbDrug.SelectedItem, ComboItem).Id)
                ' When the query returns no rows, the mapped address is used as it is. If cmbDrug
                ' has no ComboItem selected, reading Id fails and the empty Catch skips
                ' navigation.
                If AppHelpers.Reader.HasRows Then
                    AppHelpers.Reader.Read()
                    AppHelpers.PendingText &= AppHelpers.Reader.Item(StringTable.GetString(609255227))
                End If
                AppHelpers.Reader.Close()
            ElseIf cmbAdd.SelectedIndex = 1 Then
                AppHelpers.Reader = AppHelpers.ExecuteReader(StringTable.GetString(609225792) & CType(cmbDrug.SelectedItem, ComboItem).Id)
                If AppHelpers.Reader.HasRows Then
                    AppHelpers.Reader.Read()
                    AppHelpers.PendingText = AppHelpers.PendingText.Replace(StringTable.GetString(609225768), AppHelpers.Reader.Item(StringTable.GetString(609255227)))
                End If
                AppHelpers.Reader.Close()
            End If
            txtAdd.Text = AppHelpers.PendingText
            btnGo.PerformClick()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Fills DGVview with rows for the class chosen in cmbView, keyed by its ComboItem Id between
    ''' two StringTable strings. Each call binds a new table, then sets the grid's tooltip.
    ''' </summary>
    Private Sub OnClassChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If _ignoreComboChange Then Exit Sub
        Dim adapter As New OleDbDataAdapter(StringTable.GetString(609225790) &
                    CType(cmbView.SelectedItem, ComboItem).Id & StringTable.GetString(609226157), AppHelpers.ConnectionString)
        Dim generics As New DataTable
        adapter.Fill(generics)
        DGVview.DataSource = generics
        ToolTip12.SetToolTip(DGVview, StringTable.GetString(609238421))
    End Sub

    ''' <summary>
    ''' For the generic chosen in cmbVGNam, this fills DGVGNam and then fills DGVT1 with brands,
    ''' using the same query form as LoadGenericBrands. It then loads txtLit with the same
    ''' ScalarLookup call as OnDrugChanged, keyed by this Id.
    ''' </summary>
    Private Sub OnGenericChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If _ignoreComboChange Then Exit Sub
        Dim adapter As New OleDbDataAdapter(StringTable.GetString(609242938) & CType(cmbVGNam.SelectedItem, ComboItem).Id, AppHelpers.ConnectionString)
        Dim brandAdapter As OleDbDataAdapter
        Dim generics As New DataTable
        adapter.Fill(generics)
        DGVGNam.DataSource = generics

        brandAdapter = New OleDbDataAdapter(StringTable.GetString(609226114) & CType(cmbVGNam.SelectedItem, ComboItem).Id & StringTable.GetString(609225447), AppHelpers.ConnectionString)
        Dim brandRows As New DataTable
        brandAdapter.Fill(brandRows)
        DGVT1.DataSource = brandRows
        txtLit.Text = String.Empty & AppHelpers.ScalarLookup(StringTable.GetString(609242565), StringTable.GetString(609242571), StringTable.GetString(609242981) & CType(cmbVGNam.SelectedItem, ComboItem).Id)
    End Sub

    Private Sub PickGeneric(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' A double-click copies the row's cell into cmbVGNam's text.
        If e.RowIndex < 0 Then Exit Sub
        cmbVGNam.Text = DGVview.Item(StringTable.GetString(609243645), e.RowIndex).Value
    End Sub

    ''' <summary>
    ''' A cell of the clicked DGVview row, read by a StringTable column name, is the key for both
    ''' the DGVT2 brand grid and the txtLit lookup. Errors appear in an information box. A failure
    ''' in Fill leaves DGVT2 bound to its previous table.
    ''' </summary>
    Private Sub LoadGenericBrands(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If e.RowIndex < 0 Then Exit Sub
        Try
            Dim adapter As New OleDbDataAdapter(StringTable.GetString(609226114) & DGVview.Item(StringTable.GetString(609243598), e.RowIndex).Value & StringTable.GetString(609225447), AppHelpers.ConnectionString)
            Dim brandRows As New DataTable
            adapter.Fill(brandRows)
            DGVT2.DataSource = brandRows
            txtLit.Text = String.Empty & AppHelpers.ScalarLookup(StringTable.GetString(609242565), StringTable.GetString(609242571), StringTable.GetString(609242981) & DGVview.Item(StringTable.GetString(609243598), e.RowIndex).Value)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try

    End Sub

    Private Sub OnCapitalizeText(ByVal sender As Object, ByVal e As System.EventArgs)
        AppHelpers.CapitalizeWords(sender)
    End Sub

    Private Sub MarkChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' _hasChanges is only raised here, never cleared.
        _hasChanges = True
    End Sub

    Private Sub PickClassBrand(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        If e.RowIndex < 0 Then Exit Sub
        ' Column 0 of the clicked DGVT2 row becomes cmbDrug's text. Joining it to String.Empty
        ' turns a Nothing cell into empty text. PickGenericBrand does the same for DGVT1.
        cmbDrug.Text = String.Empty & DGVT2.Item(0, e.RowIndex).Value
    End Sub

    Private Sub PickGenericBrand(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        If e.RowIndex < 0 Then Exit Sub
        cmbDrug.Text = String.Empty & DGVT1.Item(0, e.RowIndex).Value
    End Sub

    Private Sub FilterSets(ByVal sender As Object, ByVal e As System.EventArgs)
        ' This assumes the grid is bound to a DataTable. RefreshSets binds it that way.
        Dim sets As DataTable = CType(dgvNick.DataSource, DataTable)
        ' Unlike FilterBriefTable, the text is not trimmed, so spaces alone still build a filter.
        If txtFSet.Text = String.Empty Then
            sets.DefaultView.RowFilter = String.Empty
        Else
            ' FilterAdviceSets uses the same prefix and suffix, so both nickname grids are
            ' filtered on the same expression form.
            sets.DefaultView.RowFilter = StringTable.GetString(609241575) & _
                txtFSet.Text.Replace(StringTable.GetString(609250616), String.Empty) & StringTable.GetString(609254296)
        End If
    End Sub

    Private Sub OnSetFilterEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        tmrBtoE.Enabled = True
    End Sub

    Private Sub FilterAdviceSets(ByVal sender As Object, ByVal e As System.EventArgs)
        ' This cast relies on the btnEdSet2 branch of RefreshSets having bound DGVNick2 to a
        ' DataTable.
        Dim sets As DataTable = CType(DGVNick2.DataSource, DataTable)
        If txtFSet2.Text = String.Empty Then
            sets.DefaultView.RowFilter = String.Empty
        Else
            sets.DefaultView.RowFilter = StringTable.GetString(609241575) & _
                txtFSet2.Text.Replace(StringTable.GetString(609250616), String.Empty) & StringTable.GetString(609254296)
        End If
    End Sub

    Private Sub RefreshSets(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The refresh button reloads the nickname list without a dialog. Every other sender shows the
        ' nickname editor first; after it the btnEdSet button reloads the nickname list and the btnEdSet2
        ' button reloads the advice grid.
        If sender Is btnRefSet Then
            AppHelpers.PendingText = StringTable.GetString(609237158)
            Dim adapter As New OleDbDataAdapter(AppHelpers.PendingText, AppHelpers.ConnectionString)
            Dim sets As New DataTable
            sets.Rows.Clear()
            adapter.Fill(sets)
            dgvNick.DataSource = sets
            ' The column named by this StringTable string is made visible again after each rebind
            ' of dgvNick. DGVNick2 gets no such step.
            dgvNick.Columns(StringTable.GetString(609246701)).Visible = True
        Else
            ' ShowDialog blocks, so the reload below starts only after frmNickEdit closes.
            My.Forms.frmNickEdit.ShowDialog()
            If sender Is btnEdSet Then
                AppHelpers.PendingText = StringTable.GetString(609237158)
                Dim adapter As New OleDbDataAdapter(AppHelpers.PendingText, AppHelpers.ConnectionString)
                Dim sets As New DataTable
                sets.Rows.Clear()
                adapter.Fill(sets)
                dgvNick.DataSource = sets
                dgvNick.Columns(StringTable.GetString(609246701)).Visible = True
            ElseIf sender Is btnEdSet2 Then
                AppHelpers.PendingText = StringTable.GetString(609225467)
                Dim adapter As New OleDbDataAdapter(AppHelpers.PendingText, AppHelpers.ConnectionString)
                Dim sets As New DataTable
                sets.Rows.Clear()
                adapter.Fill(sets)
                DGVNick2.DataSource = sets

            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies a chosen file into patient storage under AppHelpers.DataFolder, records the copy path
    ''' against _patientId and adds it to lstDocs. File.Copy overwrites, so adding the same file
    ''' name twice replaces the earlier copy, and the record command runs again.
    ''' </summary>
    Private Sub AddDocument(ByVal sender As Object, ByVal e As System.EventArgs)
        If _patientId = 0 Then Exit Sub
        Dim dr As DialogResult = dlgOpen.ShowDialog
        Dim copyPath As String = String.Empty
        If dr = Windows.Forms.DialogResult.OK Then
            If dlgOpen.FileName = String.Empty Then Exit Sub
            If Not Directory.Exists(AppHelpers.DataFolder & StringTable.GetString(609225401)) Then Directory.CreateDirectory(AppHelpers.DataFolder & StringTable.GetString(609225401))
            Try
                ' The path joins DataFolder, a StringTable string, the patient Id, another
                ' StringTable string and the file name without its folder. For example, patient 42
                ' and C:\scans\xray.png give the folder parts, then 42, then xray.png.
                copyPath = AppHelpers.DataFolder & StringTable.GetString(609225352) & _patientId & StringTable.GetString(609236114) &
                dlgOpen.SafeFileName
                File.Copy(dlgOpen.FileName, copyPath, True)
                AppHelpers.ExecuteCommand(StringTable.GetString(609225318) & _patientId & StringTable.GetString(609247353) & copyPath.Replace("'", "''") & StringTable.GetString(609247311))
                ' Across this file, adding to a list uses the True form with index -1, and
                ' removing uses the False form with the selected index.
                AppHelpers.UpdateListBoxSelection(lstDocs, copyPath, 0, -1, True)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try

        End If
    End Sub

    Private Sub RemoveDocument(ByVal sender As Object, ByVal e As System.EventArgs)
        If _patientId = 0 Then Exit Sub
        Try
            ' The preview image is disposed first because Image.FromFile keeps its file open, and
            ' File.Delete below would fail on the file being previewed.
            Try
                If picPrev.Image IsNot Nothing Then
                    picPrev.Image.Dispose()
                    picPrev.Image = Nothing
                    picPrev.Invalidate()
                End If
            Catch imageError As Exception

            End Try
            If lstDocs.SelectedIndex >= 0 Then
                ' The record is deleted before the file. The list text is the full path, since
                ' AddDocument puts the copy path itself in lstDocs. With nothing selected, nothing
                ' is deleted but the list call still receives index -1, and any error is
                ' swallowed.
                AppHelpers.ExecuteCommand(StringTable.GetString(609225303) & _patientId & StringTable.GetString(609225266) & lstDocs.Text.Replace("'", "''") & StringTable.GetString(609250616))
                File.Delete(lstDocs.Text)
            End If
            AppHelpers.UpdateListBoxSelection(lstDocs, String.Empty, 0, lstDocs.SelectedIndex, False)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ShowDocument(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Opens the selected path with its associated program. Failures, including an empty
            ' selection, are ignored. OnDocumentDoubleClick does the same.
            System.Diagnostics.Process.Start(lstDocs.Text)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnDocumentKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Enter and Delete click the show and remove buttons, so the keyboard runs the same
        ' handlers as the mouse.
        If e.KeyCode = Keys.Enter Then btnDocShow.PerformClick()
        If e.KeyCode = Keys.Delete Then btnDocRem.PerformClick()
    End Sub

    Private Sub OnDocumentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            System.Diagnostics.Process.Start(lstDocs.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OnDocumentSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The extension is taken from the last occurrence of a StringTable separator and
        ' lower-cased. If the separator is at index 10 of a 14-character path, Substring(10, 4)
        ' takes the last four characters, separator included.
        AppHelpers.RecordIndex = lstDocs.Text.LastIndexOf(StringTable.GetString(609236131))
        If AppHelpers.RecordIndex < 0 Then Exit Sub
        Dim sExt As String = lstDocs.Text.Substring(AppHelpers.RecordIndex, lstDocs.Text.Length - AppHelpers.RecordIndex).ToLower
        ' Only five StringTable extensions load a preview. For any other selection, the previous
        ' preview stays.
        If sExt = StringTable.GetString(609225216) Or sExt = StringTable.GetString(609225237) Or sExt = StringTable.GetString(609225242) Or sExt = StringTable.GetString(609225711) Or sExt = StringTable.GetString(609225716) Then
            picPrev.Image = Nothing
            ' Resume Next means an unreadable file leaves the preview empty instead of raising an
            ' error.
            On Error Resume Next
            picPrev.Image = System.Drawing.Image.FromFile(lstDocs.Text)
        End If
    End Sub

    Private Sub OnAddItemClick(ByVal sender As Object, ByVal e As System.EventArgs)

        If _patientId = 0 Then Exit Sub
        ' Reads a property of a property of the sender by late binding, through two StringTable
        ' names, and stops when the value is below 2.
        If CallByName(CallByName(sender, StringTable.GetString(609237007), CallType.Get), StringTable.GetString(609225720), CallType.Get) < 2 Then Exit Sub

        If sender Is btnDxAdd Then
            AppHelpers.UpdateListBoxSelection(lstDx, cmbDx.Text, 0, -1, True)
            _hasChanges = True
            Try
                ' Both lists save their text with the same command, with quotes doubled. A failed
                ' save is ignored, so the new list entry stays.
                AppHelpers.ExecuteCommand(StringTable.GetString(609225675) & cmbDx.Text.Replace("'", "''") & StringTable.GetString(609247311))
            Catch ex As Exception

            End Try

            cmbDx.Text = String.Empty
        ElseIf sender Is btnDDAdd Then
            AppHelpers.UpdateListBoxSelection(lstDD, cmbDD.Text, 0, -1, True)
            _hasChanges = True
            Try
                AppHelpers.ExecuteCommand(StringTable.GetString(609225675) & cmbDD.Text.Replace("'", "''") & StringTable.GetString(609247311))
            Catch ex As Exception

            End Try

            cmbDD.Text = String.Empty
        End If

    End Sub

    Private Sub OnRemoveItemClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If _patientId = 0 Then Exit Sub
        ' Removal changes only the list on screen. No command runs and _hasChanges is not set,
        ' unlike in OnAddItemClick.
        If sender Is btnDxRem Then
            AppHelpers.UpdateListBoxSelection(lstDx, String.Empty, 0, lstDx.SelectedIndex, False)
        ElseIf sender Is btnDDRem Then
            AppHelpers.UpdateListBoxSelection(lstDD, String.Empty, 0, lstDD.SelectedIndex, False)
        End If

    End Sub

    Private Sub ShowHelpMenu(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The menu point is the sum of the Lefts of TabControl12 and tabHist plus one late-bound
        ' sender property. For example, Lefts of 10 and 4 and a sender value of 30 give x = 44.
        ' The y sum adds the Tops, two sender properties and 1.
        AppHelpers.RecordIndex = CInt(TabControl12.Left + tabHist.Left + CallByName(sender, StringTable.GetString(609237191), CallType.Get))
        AppHelpers.LastRecordIndex = CInt(TabControl12.Top + tabHist.Top + CallByName(sender, StringTable.GetString(609237196), CallType.Get) + CallByName(sender, StringTable.GetString(609225650), CallType.Get) + 1)
        mnHelp.Show(Me, New Point(AppHelpers.RecordIndex, AppHelpers.LastRecordIndex))
    End Sub

    Private Sub GeneratePrescription(ByVal sender As Object, ByVal e As System.EventArgs)
        If _patientId = 0 Then Exit Sub
        ' ConfirmSaveChanges runs before anything else. If either editor already holds text,
        ' answering No leaves both editors unchanged. Otherwise both are cleared and refilled for
        ' the current patient and visit.
        ConfirmSaveChanges()
        If txtLPan.GetEditorText() <> String.Empty Or txtRPan.GetEditorText() <> String.Empty Then
            If MsgBox(StringTable.GetString(609225605), MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.No Then Exit Sub
        End If
        txtLPan.SetEditorText(String.Empty)
        txtRPan.SetEditorText(String.Empty)
        AppHelpers.FillReportSectionsWithFlag(txtLPan, txtRPan, _patientId, _visitId, False)
    End Sub

    Private Sub PreviewPrescription(ByVal sender As Object, ByVal e As System.EventArgs)
        If _patientId = 0 Then Exit Sub
        Try
            ' Both sections are exported with quotes doubled and saved against _visitId. The
            ' Ids and name are then handed through shared fields before the form opens. On failure
            ' the message is shown and the form does not open.
            AppHelpers.ExecuteCommand(StringTable.GetString(609225573) & txtLPan.GetValue(True).Replace("'", "''") & StringTable.GetString(609225543) & _
                txtRPan.GetValue(True).Replace("'", "''") & StringTable.GetString(609225559) & _visitId)
            AppHelpers.VisitId = _visitId
            AppHelpers.PatientId = _patientId
            AppHelpers.VisitDate = _visitDate
            AppHelpers.IsReprint = True
            My.Forms.frmPreview.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Filters _wordTable by txtWord. Unlike the other filters, a StringTable substring is replaced
    ''' with another one rather than removed. An expression that throws is ignored and the previous
    ''' filter stays.
    ''' </summary>
    Private Sub FilterWords(ByVal sender As Object, ByVal e As System.EventArgs)
        If txtWord.Text = String.Empty Then
            _wordTable.DefaultView.RowFilter = String.Empty
            Exit Sub
        End If
        Try
            _wordTable.DefaultView.RowFilter = StringTable.GetString(609225508) & _
                txtWord.Text.Replace(StringTable.GetString(609250616), StringTable.GetString(609236906)) & StringTable.GetString(609254296)
            ' After filtering, the first remaining entry is selected so there is always a current
            ' word when any entry matches.
            If lstWord.Items.Count > 0 Then lstWord.SelectedIndex = 0
        Catch ex As Exception

        End Try
        ' Runs even when the filter threw. For example, a height of 20 becomes 20 * 2 + 5 = 45,
        ' which is past 36, so later calls leave it. A height of 15 becomes 35 and grows once more
        ' on the next call.
        If lstWord.Height < 36 Then
            AppHelpers.RecordIndex = lstWord.Height
            lstWord.Height = AppHelpers.RecordIndex * 2 + 5
        End If
    End Sub

End Class
