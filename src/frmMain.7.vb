Imports System.Data.OleDb
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub FilterBriefTable(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Filtering runs only while the panel is shown and not while the combo is being refilled.
        If Not GetPanel1().Visible Then Exit Sub
        If _ignoreComboChange Then Exit Sub

        ' Text that is blank or whitespace-only clears the filter and shows every row.
        If ComboBox5().Text.Trim = String.Empty Then
            _briefTable.DefaultView.RowFilter = String.Empty
        Else
            Dim str As String = String.Empty
            ' If neither radio is checked, str stays empty and the filter is cleared.
            If GetRadio2().Checked Then
                ' The characters given by these two entries are stripped from the typed text
                ' before it is placed inside the filter expression.
                str = StringTable.GetString(609226575) & ComboBox5().Text.Replace(StringTable.GetString(609250616), String.Empty).Replace(StringTable.GetString(609226588), String.Empty) & _
                    StringTable.GetString(609254296)
            ElseIf GetRadio1().Checked Then
                str = StringTable.GetString(609226532) & ComboBox5().Text.Replace(StringTable.GetString(609250616), String.Empty).Replace(StringTable.GetString(609226588), String.Empty) & _
                    StringTable.GetString(609254296)
            End If
            _briefTable.DefaultView.RowFilter = str
        End If
    End Sub

    Private Sub OnTableComboChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If _ignoreComboChange Then Exit Sub
        If ComboBox5().Text = StringTable.GetString(609250638) Then
            GetLinkLabel().Text = String.Empty
            Exit Sub
        End If

        GetLabel3().Text = StringTable.GetString(609226654) & ComboBox5().Text
        ' This needs a ComboItem selected in ComboBox5, because its Id is appended to the query.
        AppHelpers.PendingText = StringTable.GetString(609226545) & CType(ComboBox5().SelectedItem, ComboItem).Id & StringTable.GetString(609225903)
        Dim _dta As OleDbDataAdapter
        Dim _da As New OleDbDataAdapter(AppHelpers.PendingText, AppHelpers.ConnectionString)
        Dim _dt As New DataTable
        _dt.Rows.Clear()
        _da.Fill(_dt)
        GetFirstGrid().DataSource = _dt
        ComboBox1().Text = String.Empty & AppHelpers.ScalarLookup(StringTable.GetString(609255227), StringTable.GetString(609225859), StringTable.GetString(609242981) & CType(ComboBox5().SelectedItem, ComboItem).Id)
        GetLinkLabel().Text = ComboBox1().Text
        GetTextBox1().Text = String.Empty & AppHelpers.ScalarLookup(StringTable.GetString(609242565), StringTable.GetString(609242571), StringTable.GetString(609242981) & CType(ComboBox5().SelectedItem, ComboItem).Id)
        Dim _dtt As New DataTable
        _dtt.Rows.Clear()
        ' Single quotes are doubled so a name containing one stays a single SQL literal; ab'c
        ' becomes ab''c.
        _dta = New OleDbDataAdapter(StringTable.GetString(609226352) & ComboBox5().Text.Replace("'", "''") & StringTable.GetString(609250616), AppHelpers.ConnectionString)
        _dta.Fill(_dtt)
        DataGridView1().DataSource = _dtt

        _da.Dispose()
        _dt.Dispose()
        _dtt.Dispose()
        _dta.Dispose()
    End Sub

    Private Sub OnScanTablesClick(ByVal sender As Object, ByVal e As System.EventArgs)
        AppHelpers.StatusText = ComboBox5().Text
        AppHelpers.FieldBuffer(0) = ComboBox4().Text
        AppHelpers.FieldBuffer(1) = TextBox2().Text
        ' The list is locked to DropDownList while the dialog is open. Both the failure path and
        ' the success path set it back to DropDown.
        ComboBox5().DropDownStyle = ComboBoxStyle.DropDownList
        Try
            My.Forms.frmQAdd.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
            ComboBox5().DropDownStyle = ComboBoxStyle.DropDown
            Exit Sub
        End Try
        ' While this flag is set, the combo change handlers return at once, so rebuilding the item
        ' list does not fire a query for every inserted item. It is cleared before the text is
        ' assigned below, so that assignment does trigger a normal load.
        _ignoreComboChange = True
        AppHelpers.PopulateRecordItems(ComboBox5(), StringTable.GetString(609225879), False)
        ' The entry at index 0 is the same string OnTableComboChanged treats as no table: picking
        ' it clears the link label and loads nothing.
        ComboBox5().Items.Insert(0, StringTable.GetString(609250638))
        ComboBox5().DropDownStyle = ComboBoxStyle.DropDown
        _ignoreComboChange = False
        ' If StatusText is still non-empty after the dialog, the previous table name is restored
        ' and the field is cleared so a later scan does not reuse it. Otherwise the placeholder
        ' entry is selected.
        If AppHelpers.StatusText <> String.Empty Then
            ComboBox5().Text = AppHelpers.StatusText
            AppHelpers.StatusText = String.Empty
        Else
            ComboBox5().SelectedIndex = 0
        End If

    End Sub

    Private Sub OnDecimalKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        AppHelpers.FilterDecimalInput(e)
    End Sub

    Private Sub OnIntegerKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        AppHelpers.FilterIntegerInput(e)
    End Sub

    Private Sub OnBrowserButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim _url As String = GetUrlTextBox().Text
        Try
            ' One handler serves six buttons, chosen by sender. Every branch, and an unmatched
            ' sender, still shows the progress bar. OnBrowserDocumentCompleted hides it again.
            If sender Is GetGoButton() Then
                WebBrowser1().Navigate(_url)
            ElseIf sender Is btnGoog() Then
                WebBrowser1().Navigate(StringTable.GetString(609253065) & _url)
            ElseIf sender Is btnBack() Then
                WebBrowser1().GoBack()
            ElseIf sender Is btnFwd() Then
                WebBrowser1().GoForward()
            ElseIf sender Is btnFresh() Then
                WebBrowser1().Refresh()
            ElseIf sender Is btnStp() Then
                WebBrowser1().Stop()
            End If
            GetBrowserProgressBar().Visible = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub OnBrowserProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs)
        ' Maximum is set before Value because a ProgressBar rejects a value outside Minimum to
        ' Maximum.
        GetBrowserProgressBar().Maximum = CInt(e.MaximumProgress)
        GetBrowserProgressBar().Minimum = 0
        GetBrowserProgressBar().Value = CInt(e.CurrentProgress)
    End Sub

    Private Sub OnBrowserDocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
        GetUrlTextBox().Text = e.Url.ToString
        GetBrowserProgressBar().Visible = False
    End Sub

    Private Sub OnUrlKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' Enter in the address box follows the same path as the Go button.
            GetGoButton().PerformClick()
        End If
    End Sub

    Private Sub OnNavigateStyleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' A ComboBox3 text missing from the map throws. The empty Catch below absorbs it, so
            ' no navigation happens.
            AppHelpers.PendingText = _nicknameMap(ComboBox3().Text)
            ' Index 0 appends the looked-up value to the base text, and index 1 substitutes it for
            ' a token. Any other index navigates to the base text unchanged.
            If ComboBox3().SelectedIndex = 0 Then
                AppHelpers.Reader = AppHelpers.ExecuteReader(StringTable.GetString(609225792) & CType(ComboBox5().SelectedItem, ComboItem).Id)
                If AppHelpers.Reader.HasRows Then
                    AppHelpers.Reader.Read()
                    AppHelpers.PendingText &= AppHelpers.Reader.Item(StringTable.GetString(609255227))
                End If
                ' The shared reader is closed in each branch before anything else reuses it.
                AppHelpers.Reader.Close()
            ElseIf ComboBox3().SelectedIndex = 1 Then
                AppHelpers.Reader = AppHelpers.ExecuteReader(StringTable.GetString(609225792) & CType(ComboBox5().SelectedItem, ComboItem).Id)
                If AppHelpers.Reader.HasRows Then
                    AppHelpers.Reader.Read()
                    AppHelpers.PendingText = AppHelpers.PendingText.Replace(StringTable.GetString(609225768), AppHelpers.Reader.Item(StringTable.GetString(609255227)))
                End If
                AppHelpers.Reader.Close()
            End If
            GetUrlTextBox().Text = AppHelpers.PendingText
            GetGoButton().PerformClick()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnFieldComboChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If _ignoreComboChange Then Exit Sub
        Dim _da As New OleDbDataAdapter(StringTable.GetString(609225790) &
                    CType(ComboBox2().SelectedItem, ComboItem).Id & StringTable.GetString(609226157), AppHelpers.ConnectionString)
        Dim _dt As New DataTable
        _da.Fill(_dt)
        GetGrid2().DataSource = _dt
        ToolTip1().SetToolTip(GetGrid2(), StringTable.GetString(609238421))
    End Sub

    Private Sub OnTreeComboChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If _ignoreComboChange Then Exit Sub
        Dim _da As New OleDbDataAdapter(StringTable.GetString(609242938) & CType(ComboBox1().SelectedItem, ComboItem).Id, AppHelpers.ConnectionString)
        Dim _dta As OleDbDataAdapter
        Dim _dt As New DataTable
        _da.Fill(_dt)
        DGVGNam().DataSource = _dt

        _dta = New OleDbDataAdapter(StringTable.GetString(609226114) & CType(ComboBox1().SelectedItem, ComboItem).Id & StringTable.GetString(609225447), AppHelpers.ConnectionString)
        Dim _dtt As New DataTable
        _dta.Fill(_dtt)
        DataGridView3().DataSource = _dtt
        GetTextBox1().Text = String.Empty & AppHelpers.ScalarLookup(StringTable.GetString(609242565), StringTable.GetString(609242571), StringTable.GetString(609242981) & CType(ComboBox1().SelectedItem, ComboItem).Id)
    End Sub

    Private Sub OnGridCellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' A double-click copies the row's cell into ComboBox1's text.
        If e.RowIndex < 0 Then Exit Sub
        ComboBox1().Text = GetGrid2().Item(StringTable.GetString(609243645), e.RowIndex).Value
    End Sub

    Private Sub LoadFieldGrid(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If e.RowIndex < 0 Then Exit Sub
        Try
            Dim _da As New OleDbDataAdapter(StringTable.GetString(609226114) & GetGrid2().Item(StringTable.GetString(609243598), e.RowIndex).Value & StringTable.GetString(609225447), AppHelpers.ConnectionString)
            Dim _dt As New DataTable
            _da.Fill(_dt)
            DataGridView5().DataSource = _dt
            GetTextBox1().Text = String.Empty & AppHelpers.ScalarLookup(StringTable.GetString(609242565), StringTable.GetString(609242571), StringTable.GetString(609242981) & GetGrid2().Item(StringTable.GetString(609243598), e.RowIndex).Value)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try

    End Sub

    Private Sub OnCapitalizeText(ByVal sender As Object, ByVal e As System.EventArgs)
        AppHelpers.CapitalizeWords(sender)
    End Sub

    Private Sub OnMarkLoaded(ByVal sender As Object, ByVal e As System.EventArgs)
        _hasLoaded = True
    End Sub

    Private Sub OnFieldGridCellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        If e.RowIndex < 0 Then Exit Sub
        ComboBox5().Text = String.Empty & DataGridView5().Item(0, e.RowIndex).Value
    End Sub

    Private Sub OnTreeGridCellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        If e.RowIndex < 0 Then Exit Sub
        ComboBox5().Text = String.Empty & DataGridView3().Item(0, e.RowIndex).Value
    End Sub

    Private Sub FilterTableGrid(ByVal sender As Object, ByVal e As System.EventArgs)
        ' This assumes the grid is bound to a DataTable. Refreshtablelist binds it that way.
        Dim _dt As DataTable = CType(GetThirdGrid().DataSource, DataTable)
        If GetFirstTextBox().Text = String.Empty Then
            _dt.DefaultView.RowFilter = String.Empty
        Else
            _dt.DefaultView.RowFilter = StringTable.GetString(609241575) & _
                GetFirstTextBox().Text.Replace(StringTable.GetString(609250616), String.Empty) & StringTable.GetString(609254296)
        End If
    End Sub

    Private Sub OnQueryFilterChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' No filtering is done here; only the timer is enabled.
        GetAnimationTimer().Enabled = True
    End Sub

    Private Sub FilterQueryGrid(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim _dt As DataTable = CType(GetSuggestionGrid().DataSource, DataTable)
        If GetPathTextBox().Text = String.Empty Then
            _dt.DefaultView.RowFilter = String.Empty
        Else
            _dt.DefaultView.RowFilter = StringTable.GetString(609241575) & _
                GetPathTextBox().Text.Replace(StringTable.GetString(609250616), String.Empty) & StringTable.GetString(609254296)
        End If
    End Sub

    Private Sub Refreshtablelist(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The clear button reloads the table list without a dialog. Every other sender shows the
        ' import dialog first, and after it the close button reloads the table list while the exit
        ' button reloads the query grid.
        If sender Is btnRefSet() Then
            AppHelpers.PendingText = StringTable.GetString(609237158)
            Dim _da As New OleDbDataAdapter(AppHelpers.PendingText, AppHelpers.ConnectionString)
            Dim _dt As New DataTable
            _dt.Rows.Clear()
            _da.Fill(_dt)
            GetThirdGrid().DataSource = _dt
            GetThirdGrid().Columns(StringTable.GetString(609246701)).Visible = True
        Else
            My.Forms.frmNickEdit.ShowDialog()
            If sender Is btnEdSet() Then
                AppHelpers.PendingText = StringTable.GetString(609237158)
                Dim _da As New OleDbDataAdapter(AppHelpers.PendingText, AppHelpers.ConnectionString)
                Dim _dt As New DataTable
                _dt.Rows.Clear()
                _da.Fill(_dt)
                GetThirdGrid().DataSource = _dt
                GetThirdGrid().Columns(StringTable.GetString(609246701)).Visible = True
            ElseIf sender Is btnEdSet2() Then
                AppHelpers.PendingText = StringTable.GetString(609225467)
                Dim _da As New OleDbDataAdapter(AppHelpers.PendingText, AppHelpers.ConnectionString)
                Dim _dt As New DataTable
                _dt.Rows.Clear()
                _da.Fill(_dt)
                GetSuggestionGrid().DataSource = _dt

            End If
        End If
    End Sub

    Private Sub OnAddImageClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' An Id of 0 means no record is current, so add, delete, paste and edit all do nothing.
        If _currentId = 0 Then Exit Sub
        Dim dr As DialogResult = GetFileDialog().ShowDialog
        Dim _strin As String = String.Empty
        If dr = Windows.Forms.DialogResult.OK Then
            If GetFileDialog().FileName = String.Empty Then Exit Sub
            ' The upload folder is created on first use so File.Copy has a target.
            If Not Directory.Exists(AppHelpers.DataFolder & StringTable.GetString(609225401)) Then Directory.CreateDirectory(AppHelpers.DataFolder & StringTable.GetString(609225401))
            Try
                _strin = AppHelpers.DataFolder & StringTable.GetString(609225352) & _currentId & StringTable.GetString(609236114) &
                GetFileDialog().SafeFileName
                ' Overwrite is on, so adding the same file name again for this record replaces the
                ' copy on disk.
                File.Copy(GetFileDialog().FileName, _strin, True)
                ' The stored path has its quotes doubled for the SQL literal. The list receives
                ' the undoubled path.
                AppHelpers.ExecuteCommand(StringTable.GetString(609225318) & _currentId & StringTable.GetString(609247353) & _strin.Replace("'", "''") & StringTable.GetString(609247311))
                AppHelpers.UpdateListBoxSelection(GetFirstListBox(), _strin, 0, -1, True)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try

        End If
    End Sub

    Private Sub OnDeleteImageClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If _currentId = 0 Then Exit Sub
        Try
            Try
                ' Image.FromFile keeps the file locked until the image is disposed, so the picture
                ' is released here before File.Delete runs on the same path.
                If GetLogoPictureBox().Image IsNot Nothing Then
                    GetLogoPictureBox().Image.Dispose()
                    GetLogoPictureBox().Image = Nothing
                    GetLogoPictureBox().Invalidate()
                End If
            Catch imageError As Exception

            End Try
            ' The list text is the stored full path. It drives both the row delete and the file
            ' delete, and it is skipped when nothing is selected.
            If GetFirstListBox().SelectedIndex >= 0 Then
                AppHelpers.ExecuteCommand(StringTable.GetString(609225303) & _currentId & StringTable.GetString(609225266) & GetFirstListBox().Text.Replace("'", "''") & StringTable.GetString(609250616))
                File.Delete(GetFirstListBox().Text)
            End If
            AppHelpers.UpdateListBoxSelection(GetFirstListBox(), String.Empty, 0, GetFirstListBox().SelectedIndex, False)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnOpenImageClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            System.Diagnostics.Process.Start(GetFirstListBox().Text)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnImageListKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Enter opens the selected file and Delete removes it, both through their buttons.
        If e.KeyCode = Keys.Enter Then btnDocShow().PerformClick()
        If e.KeyCode = Keys.Delete Then btnDocRem().PerformClick()
    End Sub

    Private Sub OnImageListDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            System.Diagnostics.Process.Start(GetFirstListBox().Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OnImageSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Everything from the last separator onward, lowercased, is compared against five accepted
        ' entries. With no separator, nothing is shown.
        AppHelpers.RecordIndex = GetFirstListBox().Text.LastIndexOf(StringTable.GetString(609236131))
        If AppHelpers.RecordIndex < 0 Then Exit Sub
        Dim sExt As String = GetFirstListBox().Text.Substring(AppHelpers.RecordIndex, GetFirstListBox().Text.Length - AppHelpers.RecordIndex).ToLower
        If sExt = StringTable.GetString(609225216) Or sExt = StringTable.GetString(609225237) Or sExt = StringTable.GetString(609225242) Or sExt = StringTable.GetString(609225711) Or sExt = StringTable.GetString(609225716) Then
            GetLogoPictureBox().Image = Nothing
            ' Any load failure is ignored. Because the image was set to Nothing first, a failed
            ' load leaves the box empty rather than showing the previous picture.
            On Error Resume Next
            GetLogoPictureBox().Image = System.Drawing.Image.FromFile(GetFirstListBox().Text)
        End If
    End Sub

    Private Sub OnAddItemClick(ByVal sender As Object, ByVal e As System.EventArgs)

        If _currentId = 0 Then Exit Sub
        ' A property of a property of the sender is read by name and must be at least 2. Otherwise
        ' nothing is added.
        If CallByName(CallByName(sender, StringTable.GetString(609237007), CallType.Get), StringTable.GetString(609225720), CallType.Get) < 2 Then Exit Sub

        ' Each add button feeds its own list from its own combo. The list is updated before the
        ' insert, and a failed insert is ignored.
        If sender Is btnDxAdd() Then
            AppHelpers.UpdateListBoxSelection(ItemListBox(), ThemeComboBox().Text, 0, -1, True)
            _hasLoaded = True
            Try
                AppHelpers.ExecuteCommand(StringTable.GetString(609225675) & ThemeComboBox().Text.Replace("'", "''") & StringTable.GetString(609247311))
            Catch ex As Exception

            End Try

            ThemeComboBox().Text = String.Empty
        ElseIf sender Is btnDDAdd() Then
            AppHelpers.UpdateListBoxSelection(GetItemsListBox(), GetModeComboBox().Text, 0, -1, True)
            _hasLoaded = True
            Try
                AppHelpers.ExecuteCommand(StringTable.GetString(609225675) & GetModeComboBox().Text.Replace("'", "''") & StringTable.GetString(609247311))
            Catch ex As Exception

            End Try

            GetModeComboBox().Text = String.Empty
        End If

    End Sub

    Private Sub OnRemoveItemClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If _currentId = 0 Then Exit Sub
        ' Removal only changes the list; no database command is sent here.
        If sender Is btnDxRem() Then
            AppHelpers.UpdateListBoxSelection(ItemListBox(), String.Empty, 0, ItemListBox().SelectedIndex, False)
        ElseIf sender Is btnDDRem() Then
            AppHelpers.UpdateListBoxSelection(GetItemsListBox(), String.Empty, 0, GetItemsListBox().SelectedIndex, False)
        End If

    End Sub

    Private Sub ShowGridMenu(ByVal sender As Object, ByVal e As System.EventArgs)

        ' RecordIndex and LastRecordIndex serve only as scratch coordinates here. The Y value adds
        ' a third sender property plus 1, so the menu opens one unit past that sum.
        AppHelpers.RecordIndex = CInt(GetFirstTabControl().Left + GetFirstTabPage().Left + CallByName(sender, StringTable.GetString(609237191), CallType.Get))
        AppHelpers.LastRecordIndex = CInt(GetFirstTabControl().Top + GetFirstTabPage().Top + CallByName(sender, StringTable.GetString(609237196), CallType.Get) + CallByName(sender, StringTable.GetString(609225650), CallType.Get) + 1)
        mnHelp().Show(Me, New Point(AppHelpers.RecordIndex, AppHelpers.LastRecordIndex))
    End Sub

    Private Sub OnPasteClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If _currentId = 0 Then Exit Sub
        ' Pending changes are confirmed first. If either section still holds text, answering No
        ' keeps it as it is.
        ConfirmSaveChanges()
        If GetLevelGauge().GetEditorText() <> String.Empty Or GetProgressGauge().GetEditorText() <> String.Empty Then
            If MsgBox(StringTable.GetString(609225605), MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.No Then Exit Sub
        End If
        ' Both sections are emptied before being refilled for the current pair of Ids.
        GetLevelGauge().SetEditorText(String.Empty)
        GetProgressGauge().SetEditorText(String.Empty)
        AppHelpers.FillReportSectionsWithFlag(GetLevelGauge(), GetProgressGauge(), _currentId, _currentId2, False)
    End Sub

    Private Sub OnEditClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If _currentId = 0 Then Exit Sub
        Try
            ' Both sections are exported with quotes doubled and saved against _currentId2. The
            ' Ids and name are then handed through shared fields before the form opens. On failure
            ' the message is shown and the form does not open.
            AppHelpers.ExecuteCommand(StringTable.GetString(609225573) & GetLevelGauge().GetValue(True).Replace("'", "''") & StringTable.GetString(609225543) & _
                GetProgressGauge().GetValue(True).Replace("'", "''") & StringTable.GetString(609225559) & _currentId2)
            AppHelpers.VisitId = _currentId2
            AppHelpers.PatientId = _currentId
            AppHelpers.VisitDate = _currentName
            AppHelpers.IsReprint = True
            My.Forms.frmPreview.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try

    End Sub

    Private Sub OnSearchTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' An empty search removes the filter and leaves the list selection as it is.
        If GetSearchTextBox().Text = String.Empty Then
            _wordTable.DefaultView.RowFilter = String.Empty
            Exit Sub
        End If
        Try
            _wordTable.DefaultView.RowFilter = StringTable.GetString(609225508) & _
                GetSearchTextBox().Text.Replace(StringTable.GetString(609250616), StringTable.GetString(609236906)) & StringTable.GetString(609254296)
            ' The first match is selected whenever the filter leaves any rows.
            If GetFilterListBox().Items.Count > 0 Then GetFilterListBox().SelectedIndex = 0
        Catch ex As Exception

        End Try
        ' A list shorter than 36 grows to twice its height plus 5, for example 30 becomes 65. Once
        ' it is 36 or taller it is never resized again here.
        If GetFilterListBox().Height < 36 Then
            AppHelpers.RecordIndex = GetFilterListBox().Height
            GetFilterListBox().Height = AppHelpers.RecordIndex * 2 + 5
        End If
    End Sub

End Class
