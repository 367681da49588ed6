' Lists text entries from an OleDb database with their translation and category, and lets the user
' add, edit, delete and filter them, and export or import them as a delimited archive file. The
' Load handler fills the DataTable dta, which the grid is bound to. Every other handler then works
' through the grid's current row and the matching row of dta.DefaultView. RowEnter copies the
' selected row into the text boxes and combo box; Add and Save read those controls back into both
' the database and dta. EditMode switches the form between browsing and editing, and the shared
' AppHelpers.CurrentRow and PassIndex members are reused as scratch state throughout.
Imports System.Data.OleDb

Public Class frmNickEdit
    Dim NotNew As Boolean = True
    ''' <summary>
    ''' Holds the joined rows shown in the grid; in-memory edits are made here alongside each SQL
    ''' command, so the grid updates without a reload.
    ''' </summary>
    Dim dta As DataTable
    Dim dads As OleDbDataAdapter
    Dim Saving As Boolean = False
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmNickEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtDet.Font = New Font(AppHelpers.EntryFontName, AppHelpers.EntryFontSize)
        cmbPoint.Font = New Font(AppHelpers.EntryFontName, AppHelpers.EntryFontSize)

        DGV.Columns("clmnDet").DefaultCellStyle.Font = New Font(AppHelpers.EntryFontName, AppHelpers.EntryFontSize)
        DGV.Columns("clmnpDet").DefaultCellStyle.Font = New Font(AppHelpers.EntryFontName, AppHelpers.EntryFontSize)

        ' The two fixed choices are inserted at index 0 one after the other, so they end up in
        ' reverse order: Id 0 becomes item 0 and Id -1 becomes item 1, ahead of the loaded values.
        AppHelpers.PopulateNamedValues(cmbPoint, StringTable.GetString(609280560), String.Empty, False)

        cmbPoint.Items.Insert(0, New ComboItem(-1, "Սեփական փոփոխությունների չափորոշիչ"))
        cmbPoint.Items.Insert(0, New ComboItem(0, "Ստանդարտ մենյու"))

        ' Inner joins keep only entries whose file id and translator id both have matching rows.
        ' The left join supplies the translator's file translation, which stays null when that
        ' file row is absent.
        dads = New OleDbDataAdapter("Select nn.[ID], nn.[Տեքստ], nn.[Թարգմանություն], nn.[Թարգմանչող],fl.[Թարգմանություն] as [Թարգմ․], nn.[ֆ․ID] as [Ֆայլային ID] FROM (([ԲԱՌԱՐԱՆ ԳԸՆԴ Տեքստ] AS nn INNER JOIN [ԲԱՌԱՐԱՆ ԳԸՆԴ Ֆայլեր] AS f ON nn.[ֆ․ID] = f.ID) INNER JOIN [ԽՄԲ Ծրագրի բաղադրիչներ] AS pk ON nn.Թարգմանչող = pk.ID) LEFT JOIN [ԲԱՌԱՐԱՆ ԳԸՆԴ Ֆայլեր] AS fl ON pk.Ֆայլ = fl.ID Order By nn.[կարգ], nn.[Տեքստ]", AppHelpers.ConnectionString)
        dta = New DataTable
        dads.Fill(dta)
        ' Rows whose file id is one of the two fixed combo ids get that combo item's label in the
        ' translator column, so the grid shows the same text the combo box does.
        For Each AppHelpers.CurrentRow In dta.Rows

            If AppHelpers.CurrentRow("Ֆայլային ID") = 0 Then
                AppHelpers.CurrentRow("Թարգմանչող") = "Ստանդարտ մենյու"
            End If
            If AppHelpers.CurrentRow("Ֆայլային ID") = -1 Then
                AppHelpers.CurrentRow("Թարգմանչող") = "Սեփական փոփոխությունների չափորոշիչ"
            End If

            ' Concatenating with String.Empty turns a DBNull value into an empty string before the
            ' comparison. An entry with no translator is reset to file id 0, both in dta and in
            ' the database.
            If (String.Empty & AppHelpers.CurrentRow("Թարգմանչող")) = String.Empty Then
                AppHelpers.CurrentRow("Ֆայլային ID") = 0
                AppHelpers.ExecuteCommand("Update [ԲԱՌԱՐԱՆ ԳԸՆԴ Տեքստ] set Թարգմանչող = 0 where ID = " & AppHelpers.CurrentRow("ID"))
            End If
        Next

        DGV.DataSource = dta
        lblStatus.Text = "Համատեղ արժեքների ընդհանուր քանակը`" & DGV.Rows.Count
    End Sub

    ''' <summary>
    ''' fVal True enters editing and False returns to browsing. fNew only matters when editing: for
    ''' a new entry it hides Save and leaves Add, while editing an existing entry shows both.
    ''' </summary>
    Private Sub EditMode(ByVal fVal As Boolean, Optional ByVal fNew As Boolean = False)
        btnEdit.Visible = Not fVal
        btnDel.Visible = Not fVal
        btnNew.Visible = Not fVal
        DGV.Enabled = Not fVal
        txtNick.ReadOnly = Not fVal
        txtDet.ReadOnly = Not fVal

        cmbPoint.Enabled = fVal
        btnSave.Visible = fVal
        btnCancel.Visible = fVal
        btnAdd.Visible = fVal

        If fVal Then

            btnSave.Visible = Not fNew

            ' Escape cancels the edit while editing and closes the form while browsing.
            Me.CancelButton = btnCancel

            txtNick.Focus()
        Else
            Me.CancelButton = btnExit

            lblStatus.Text = DGV.RowCount & " արժեքներ"

        End If
    End Sub
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        txtNick.Text = String.Empty
        txtDet.Text = String.Empty
        ' Index 0 is the fixed item with Id 0, so a new entry starts in that category.
        cmbPoint.SelectedIndex = 0
        EditMode(True, True)
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        EditMode(True, False)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Reloads the boxes from the current row to discard typed changes. With no row listed
        ' there is none to reload.
        If DGV.CurrentRow IsNot Nothing Then DGV_RowEnter(DGV.CurrentRow.Index)
        EditMode(False)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Apostrophes are removed from the text, while the translation below is escaped with
        ' SqlText instead.
        txtNick.Text = txtNick.Text.Replace("'", String.Empty)

        If txtNick.Text = String.Empty Then
            MsgBox("Խնդրում եմ, գրեք տեքստային արժեքը․․․", MsgBoxStyle.Critical)
            txtNick.Focus()
            Exit Sub
        End If
        If txtDet.Text = String.Empty Then
            MsgBox("Խնդրում եմ գրեք օբյեկտի թարգմանությունը․․․", MsgBoxStyle.Critical)
            txtDet.Focus()
            Exit Sub
        End If

        ' Stored texts always begin with a tab. For example, "Open" is saved as a tab followed by
        ' "Open", and text that already starts with a tab is kept as is. Substring is reached only
        ' after the empty check, so it always has a character to read.
        If txtNick.Text.Substring(0, 1) <> vbTab Then
            txtNick.Text = vbTab & txtNick.Text
        End If
        Try
            ' The category stored is the Id of the selected combo item, for example 0 for the
            ' first fixed item.
            AppHelpers.PassIndex = CInt(AppHelpers.ExecuteInsertAndGetId("Insert Into [ԲԱՌԱՐԱՆ ԳԸՆԴ Տեքստ] ([կարգ],[Տեքստ],[Թարգմանություն]) values(" & CType(cmbPoint.SelectedItem, ComboItem).Id & ",'" & txtNick.Text & "','" & SqlText(txtDet.Text) & "')"))

            ' A returned id of -1 is treated as a failed insert and sent to the Catch block.
            If AppHelpers.PassIndex = -1 Then
                Throw New Exception(StringTable.GetString(609254681))
            End If

            AppHelpers.CurrentRow = dta.NewRow
            AppHelpers.CurrentRow("ID") = AppHelpers.PassIndex
            AppHelpers.CurrentRow("Ֆայլային ID") = CType(cmbPoint.SelectedItem, ComboItem).Id
            AppHelpers.CurrentRow("Տեքստ") = txtNick.Text
            AppHelpers.CurrentRow("Թարգմանություն") = txtDet.Text
            ' The translator column shows the combo text, matching what Load writes for the fixed
            ' ids.
            AppHelpers.CurrentRow("Թարգմանչող") = cmbPoint.Text

            dta.Rows.Add(AppHelpers.CurrentRow)
            MsgBox("Տվյալները ծրագրին ավելացված են․․․", MsgBoxStyle.Information)
        Catch ex As Exception
            ' On a duplicate-value message the form stays in edit mode so the user can change the
            ' text.
            If ex.Message.ToLower.IndexOf("duplicate value") > 0 Then
                MsgBox("Ներմուծված տեքստային արժեքը կա տվյալների շտեմարանում․․․", MsgBoxStyle.Information)
                Exit Sub
            Else
                MsgBox(ex.Message)
                ' RejectChanges reverts every pending change in dta, not only the row being added.
                dta.RejectChanges()
            End If
        End Try

        EditMode(False)
        If DGV.RowCount = 0 Then Exit Sub
        DGV.Rows(DGV.Rows.Count - 1).Selected = True
        ' Column index 2 is made current so the new last row is both selected and scrolled into
        ' view.
        DGV.CurrentCell = DGV(2, DGV.Rows.Count - 1)
        DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1
        DGV.Focus()
    End Sub

    ''' <summary>
    ''' Updates the entry under the grid's current row, with the same text rules as Add: apostrophes
    ''' removed and a leading tab added.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        txtNick.Text = txtNick.Text.Replace("'", String.Empty)

        If txtNick.Text = String.Empty Then
            MsgBox("Խնդրում եմ, գրեք ուղեցույցի տեքստային արժեքը․․․", MsgBoxStyle.Information)
            txtNick.Focus()
            Exit Sub
        End If
        If txtDet.Text = String.Empty Then
            MsgBox("Խնդրում եմ գրեք օբյեկտի թարգմանությունը․․․", MsgBoxStyle.Information)
            txtDet.Focus()
            Exit Sub
        End If

        Try

            If txtNick.Text.Substring(0, 1) <> vbTab Then
                txtNick.Text = vbTab & txtNick.Text
            End If
            ' The database row is found by the value in grid column 0, which must hold the entry's
            ' ID.
            AppHelpers.ExecuteCommand("Update [ԲԱՌԱՐԱՆ ԳԸՆԴ Տեքստ] set կարգ = " & CType(cmbPoint.SelectedItem, ComboItem).Id & ", Տեքստ='" & txtNick.Text & "', [Թարգմանություն]='" & SqlText(txtDet.Text) & "' where ID = " & DGV(0, DGV.CurrentRow.Index).Value)
            ' Grid row indexes match dta.DefaultView, not dta.Rows, because the grid follows the
            ' view's filter. Indexing the view keeps the right row when a search filter is active.
            AppHelpers.CurrentRow = dta.DefaultView.Item(DGV.CurrentRow.Index).Row
            AppHelpers.CurrentRow("Տեքստ") = txtNick.Text
            AppHelpers.CurrentRow("Թարգմանություն") = txtDet.Text
            AppHelpers.CurrentRow("Ֆայլային ID") = CType(cmbPoint.SelectedItem, ComboItem).Id
            AppHelpers.CurrentRow("Թարգմանչող") = cmbPoint.Text
            ' Marks all rows in dta as unchanged, so a later RejectChanges cannot undo this edit.
            dta.AcceptChanges()
            AppHelpers.PauseMilliseconds(1000)
            MsgBox("Տվյալները փոխված են․․․", MsgBoxStyle.Information)

        Catch ex As Exception
            ' Both error branches exit while still in edit mode, leaving the typed values in
            ' place.
            If ex.Message.IndexOf("duplicate value") > 0 Then
                MsgBox("Ներմուծած տեքստային արժեքը կա տվյալների շտեմարանում․․․", MsgBoxStyle.Critical)
                Exit Sub
            Else
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                Exit Sub
            End If
        End Try

        EditMode(False)

        If DGV.RowCount = 0 Then Exit Sub
        DGV.Rows(DGV.CurrentRow.Index).Selected = True
        DGV.CurrentCell = DGV(2, DGV.CurrentRow.Index)
        DGV.Focus()
    End Sub

    ''' <summary>
    ''' The database row is deleted first, then the matching view row. Row.Delete removes the row
    ''' from the view, and the grid with it.
    ''' </summary>
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If DGV.CurrentRow Is Nothing Then Exit Sub
        ' "No" cancels the delete; closing the box any other way counts as confirmation.
        If MsgBox("Դուք համոզա՞ծ եք որ ուզում եք ջնջել «" & DGV("clmnNick", DGV.CurrentRow.Index).Value & "»-ը տվյալների բազայից․․․", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Հաստատում․․․") = MsgBoxResult.No Then Exit Sub
        AppHelpers.ExecuteCommand("Delete From [ԲԱՌԱՐԱՆ ԳԸՆԴ Տեքստ] where ID = " & DGV(0, DGV.CurrentRow.Index).Value)
        AppHelpers.CurrentRow = dta.DefaultView.Item(DGV.CurrentRow.Index).Row
        AppHelpers.CurrentRow.Delete()
        DGV.Focus()
        lblStatus.Text = "Համատեղ արժեքների ընդհանուր քանակը`" & DGV.Rows.Count
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub txtNick_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNick.GotFocus
        txtNick.SelectAll()
    End Sub

    Private Sub DGV_RowEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.RowEnter
        DGV_RowEnter(e.RowIndex)
    End Sub

    ''' <summary>
    ''' Fills the editing controls from grid row ind; both the RowEnter event and Cancel use it.
    ''' </summary>
    Private Sub DGV_RowEnter(ByVal ind As Integer)
        txtNick.Text = String.Empty & DGV("clmnNick", ind).Value
        txtDet.Text = String.Empty & DGV("clmnDet", ind).Value
        ' A failure while setting the combo text is ignored, so the text boxes still show the row.
        Try
            cmbPoint.Text = String.Empty & DGV("clmnpDet", ind).Value
        Catch ex As Exception
        End Try

    End Sub

    Private Sub txtFind_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFind.TextChanged
        If txtFind.Text = String.Empty Then
            dta.DefaultView.RowFilter = String.Empty
            lblStatus.Text = "Համատեղ արժեքների ընդհանուր քանակը`" & DGV.Rows.Count
        Else
            ' Filters on the text column with a LIKE pattern that matches anywhere in the text.
            ' Apostrophes are removed so the filter's quoted literal cannot be broken. For
            ' example, typing "ab" keeps rows whose text contains "ab".
            dta.DefaultView.RowFilter = "Տեքստ LIKE '%" & txtFind.Text.Replace("'", String.Empty) & "%'"
            lblStatus.Text = "Համատեղ արժեքների ընդհանուր քանակը`" & DGV.Rows.Count
        End If
    End Sub

    Private Sub DGV_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGV.KeyDown
        ' Runs the same confirmation and delete path as the Delete button.
        If e.KeyCode = Keys.Delete Then btnDel.PerformClick()
    End Sub

    ''' <summary>
    ''' Writes three tables into one text file. Each table's values are joined with "&lt;#&gt;", and
    ''' the sections are marked with "&lt;FileSep&gt;" headers and ended with "[eof]".
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        If dlgFolder.ShowDialog = Windows.Forms.DialogResult.Cancel Then Return
        Dim dir As String = dlgFolder.SelectedPath
        ' Makes sure the folder path ends with a backslash so the file name can be appended
        ' directly.
        If dir.EndsWith("\") = False Then dir += "\"
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim q(4) As String
            Dim Davta As OleDbDataAdapter
            Dim dtputs As DataTable

            Davta = New OleDbDataAdapter("Select * From[ԲԱՌԱՐԱՆ ԳԸՆԴ Տեքստ] Order By ID", AppHelpers.ConnectionString)
            dtputs = New DataTable
            Davta.Fill(dtputs)
            If dtputs.Rows.Count <> 0 Then
                For Each rwTptr As DataRow In dtputs.Rows
                    ' Exports columns 0 to 3 of each entry row, four values per row, in the order
                    ' the import reads back.
                    For w As Integer = 0 To 3
                        q(2) = q(2) & "<#>" & rwTptr(w)
                    Next
                Next
                ' Removes the leading "<#>" (three characters). For example, "<#>a<#>b" becomes
                ' "a<#>b". An empty table leaves the section empty.
                q(2) = q(2).Substring(3)
            End If

            Davta = New OleDbDataAdapter("Select * From[ԲԱՌԱՐԱՆ ԳԸՆԴ Ֆայլեր] Order By ID", AppHelpers.ConnectionString)
            dtputs.Clear()
            dtputs = New DataTable
            Davta.Fill(dtputs)
            If dtputs.Rows.Count <> 0 Then
                For Each rwTptr As DataRow In dtputs.Rows
                    ' Exports columns 1 to 6, six values per row, skipping column 0.
                    For w As Integer = 1 To 6
                        q(3) = q(3) & "<#>" & rwTptr(w)
                    Next
                Next
                q(3) = q(3).Substring(3)
            End If

            Davta = New OleDbDataAdapter("Select * From[ԲԱՌԱՐԱՆ ԳԸՆԴ Մաս․] Order By ID", AppHelpers.ConnectionString)
            dtputs.Clear()
            dtputs = New DataTable
            Davta.Fill(dtputs)
            If dtputs.Rows.Count <> 0 Then
                For Each rwTptr As DataRow In dtputs.Rows
                    ' Exports columns 1 to 23, twenty-three values per row, skipping column 0.
                    For w As Integer = 1 To 23
                        q(4) = q(4) & "<#>" & rwTptr(w)
                    Next
                Next
                q(4) = q(4).Substring(3)
            End If

            ' The date and time parts are not zero-padded, so the file name length varies.
            Dim n As String = "NickName-" & Now.Year & Now.Month & Now.Day & Now.Hour & Now.Minute & Now.Second & ".ahry"
            ' Header "JELv" followed by the client version, then the sections in the order
            ' [Tputs], [Targ], [Parts], which the import extracts by the same markers.
            System.IO.File.WriteAllText(dir & n, "JELv" & AppHelpers.ClientVersion & "<FileSep>[Tputs]" & q(2) & "<FileSep>[Targ]" & q(3) & "<FileSep>[Parts]" & q(4) & "[eof]")
            Me.Cursor = Cursors.Default
            MsgBox("Տվյալները արտահանված են` " & dir & n & "․․․")
            Davta.Dispose()
            dtputs.Dispose()


        Catch ex As Exception
            ' Restores the cursor on failure too, because the success path resets it only after
            ' the write.
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Information)

        End Try
    End Sub

    ''' <summary>
    ''' Merges an archive written by Export into the database. Text entries are inserted or updated;
    ''' file and part rows are only inserted when their first field is not already an ID.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        If MsgBox("Բավարար ուշադրություն դարձրե՞ցիք «Instloze Message»-ի նախազգուշացումներին․․․", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        dlgOpen.FileName = String.Empty
        dlgOpen.Filter = "Կարգաբերումների արխիվները (*.ahry)|*.ahry"
        If dlgOpen.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

        Dim f As String = dlgOpen.FileName
        Me.Cursor = Cursors.WaitCursor
        Try
            If IO.File.Exists(f) = False Then Throw New Exception("Ներմուծվող Ֆայլը չի գտնվել")

            Dim Turcpts As New Dictionary(Of String, String)
            Dim Tpts As New Dictionary(Of String, String)

            ' The lookup built from the files table's ID and translation columns resolves an
            ' entry's fourth field to a category id.
            AppHelpers.LoadDictionaryPairs(Turcpts, "Select ID, [Թարգմանություն] From [ԲԱՌԱՐԱՆ ԳԸՆԴ Ֆայլեր]")
            ' Tpts holds the texts already stored, so each entry decides between insert and
            ' update, and texts added during this import are recorded too.
            AppHelpers.LoadKeyedDictionary(Tpts, "Select [Տեքստ] From [ԲԱՌԱՐԱՆ ԳԸՆԴ Տեքստ]")

            Dim tmp As String = IO.File.ReadAllText(f)
            ' Each section is taken between its own marker and the next one, so the markers must
            ' appear in the order Export writes them.
            Dim ver As String = String.Empty & AppHelpers.ExtractBetween(tmp, 0, "JELv", "<FileSep>", String.Empty, False, False, False)
            Dim Tputs As String = AppHelpers.ExtractBetween(tmp, 0, "<FileSep>[Tputs]", "<FileSep>[Targ]", String.Empty, False, False, False)
            Dim targ As String = AppHelpers.ExtractBetween(tmp, 0, "<FileSep>[Targ]", "<FileSep>[Parts]", String.Empty, False, False, False)
            Dim dParts As String = AppHelpers.ExtractBetween(tmp, 0, "<FileSep>[Parts]", "[eof]", String.Empty, False, False, False)

            ' Splitting an empty section gives one empty element, so lastIndex is 0 and the loop
            ' bound is negative, and no row is added.
            Dim fTputs() As String = Split(Tputs, "<#>")
            Dim fTarg() As String = Split(targ, "<#>")
            Dim fParts() As String = Split(dParts, "<#>")
            Dim kindId As Integer
            Dim lastIndex As Integer

            lastIndex = fTputs.Length - 1
            ' The archive stores four fields per text entry: category, text, translation, and a
            ' file value used as the lookup key. The loop takes whole entries of four only, so an
            ' empty section adds nothing and a short last entry is skipped.
            For AppHelpers.PassIndex = 0 To lastIndex - 3 Step 4
                ' Category "0" or "-1" is one of the two fixed choices; these entries skip the
                ' files table and keep their category on update.
                If fTputs(AppHelpers.PassIndex) = "0" Or fTputs(AppHelpers.PassIndex) = "-1" Then
                    If Tpts.ContainsKey(fTputs(AppHelpers.PassIndex + 1)) = False Then
                        AppHelpers.ExecuteCommand("Insert Into [ԲԱՌԱՐԱՆ ԳԸՆԴ Տեքստ] ([կարգ],[Տեքստ],[Թարգմանություն]) values(" & fTputs(AppHelpers.PassIndex) & ",'" & SqlText(fTputs(AppHelpers.PassIndex + 1)) & "','" & SqlText(fTputs(AppHelpers.PassIndex + 2)) & "')")
                        Tpts.Add(fTputs(AppHelpers.PassIndex + 1), String.Empty)

                    Else
                        AppHelpers.ExecuteCommand("Update [ԲԱՌԱՐԱՆ ԳԸՆԴ Տեքստ] Set [Թարգմանություն] = '" & SqlText(fTputs(AppHelpers.PassIndex + 2)) & "' WHERE Տեքստ='" & SqlText(fTputs(AppHelpers.PassIndex + 1)) & "'")

                    End If
                Else
                    ' Any other category is resolved by the fourth field. A value not yet known is
                    ' inserted into the files table and cached, so later entries with the same
                    ' value reuse the new id.
                    If Turcpts.ContainsKey(fTputs(AppHelpers.PassIndex + 3)) Then
                        kindId = CInt(Turcpts(fTputs(AppHelpers.PassIndex + 3)))
                    Else
                        kindId = CInt(AppHelpers.ExecuteInsertAndGetId("Insert Into [ԲԱՌԱՐԱՆ ԳԸՆԴ Ֆայլեր] ([Թարգմանություն]) values('" & SqlText(fTputs(AppHelpers.PassIndex + 3)) & "')"))
                        Turcpts.Add(fTputs(AppHelpers.PassIndex + 3), CStr(kindId))
                    End If

                    If Tpts.ContainsKey(fTputs(AppHelpers.PassIndex + 1)) = False Then
                        AppHelpers.ExecuteCommand("Insert Into [ԲԱՌԱՐԱՆ ԳԸՆԴ Տեքստ] ([կարգ],[Տեքստ],[Թարգմանություն]) values(" & kindId & ",'" & SqlText(fTputs(AppHelpers.PassIndex + 1)) & "','" & SqlText(fTputs(AppHelpers.PassIndex + 2)) & "')")

                        Tpts.Add(fTputs(AppHelpers.PassIndex + 1), String.Empty)
                    Else
                        ' Updating an existing text also moves it to the resolved category.
                        AppHelpers.ExecuteCommand("Update [ԲԱՌԱՐԱՆ ԳԸՆԴ Տեքստ] Set [կարգ] = " & kindId & ", [Թարգմանություն] = '" & SqlText(fTputs(AppHelpers.PassIndex + 2)) & "' WHERE Տեքստ='" & SqlText(fTputs(AppHelpers.PassIndex + 1)) & "'")


                    End If
                End If
            Next
            Turcpts.Clear()
            ' Tpts is reused here, filled from the files table's IDs, for the insert-only checks
            ' below.
            AppHelpers.LoadKeyedDictionary(Tpts, "Select ID From [ԲԱՌԱՐԱՆ ԳԸՆԴ Ֆայլեր]")

            lastIndex = fTarg.Length - 1
            ' Takes six fields per row. For example, 13 fields give lastIndex 12 and starts 0 and
            ' 6, so the lone 13th field is ignored.
            For AppHelpers.PassIndex = 0 To lastIndex - 5 Step 6
                ' The sixth field goes through SqlLiteral and must be a boolean or number. The
                ' last two columns are written as empty strings.
                AppHelpers.PendingText = "Insert Into [ԲԱՌԱՐԱՆ ԳԸՆԴ Ֆայլեր] (ID,[Տեսակ],[Կողմ],[Տարի],[Թարգմանություն],[Ծրագիր],[Ֆ․Անուն],Սքրինշոթ) values ('" &
                    SqlText(fTarg(AppHelpers.PassIndex)) & "','" & SqlText(fTarg(AppHelpers.PassIndex + 1)) & "','" & SqlText(fTarg(AppHelpers.PassIndex + 2)) & "','" &
                    SqlText(fTarg(AppHelpers.PassIndex + 3)) & "','" & SqlText(fTarg(AppHelpers.PassIndex + 4)) & "'," & SqlLiteral(fTarg(AppHelpers.PassIndex + 5)) & ",'','')"
                ' A row whose ID already exists is left as it is; it is never updated.
                If Tpts.ContainsKey(fTarg(AppHelpers.PassIndex)) = False Then AppHelpers.ExecuteCommand(AppHelpers.PendingText)
            Next


            ' Part IDs get the same insert-only check as the file rows.
            AppHelpers.LoadKeyedDictionary(Tpts, "Select ID From [ԲԱՌԱՐԱՆ ԳԸՆԴ Մաս․]")

            lastIndex = fParts.Length - 1
            For AppHelpers.PassIndex = 0 To lastIndex - 22 Step 23

                ' Twenty-three fields per part row. The fields passed to SqlLiteral must parse as
                ' a boolean or number, or the import stops in the Catch block, and statements
                ' already run stay applied.
                AppHelpers.PendingText = "Insert Into [ԲԱՌԱՐԱՆ ԳԸՆԴ Մաս․] (ID,[Տեսակ],[Ֆ․ID],[Կարգ],[Գլուխ],[Մաս],[Թեկունդ],[Խոսք],[Բառ],[Գծանկար],[Անուն], [Հնարավորություն],[Գործելակերպ],[Շարժում],[Հարձակող],[Պաշտպան],[Նկարագրություն],[Պաշտպան Կադր],[Հարձ․ կադր]) values ('" &
                    SqlText(fParts(AppHelpers.PassIndex)) & "','" & SqlText(fParts(AppHelpers.PassIndex + 1)) & "','" & SqlText(fParts(AppHelpers.PassIndex + 2)) & "','" &
                    SqlText(fParts(AppHelpers.PassIndex + 3)) & "','" & SqlText(fParts(AppHelpers.PassIndex + 4)) & "','" & SqlText(fParts(AppHelpers.PassIndex + 5)) & "'," &
                    SqlLiteral(fParts(AppHelpers.PassIndex + 6)) & "," & SqlLiteral(fParts(AppHelpers.PassIndex + 7)) & "," & SqlLiteral(fParts(AppHelpers.PassIndex + 8)) & "," & SqlLiteral(fParts(AppHelpers.PassIndex + 9)) & "," &
                    SqlLiteral(fParts(AppHelpers.PassIndex + 10)) & ",'" & SqlText(fParts(AppHelpers.PassIndex + 11)) & "','" & SqlText(fParts(AppHelpers.PassIndex + 12)) & "','" &
                    SqlText(fParts(AppHelpers.PassIndex + 13)) & "','" & SqlText(fParts(AppHelpers.PassIndex + 14)) & "','" & SqlText(fParts(AppHelpers.PassIndex + 15)) & "'," &
                    SqlLiteral(fParts(AppHelpers.PassIndex + 16)) & ",'" & SqlText(fParts(AppHelpers.PassIndex + 17)) & "'," & SqlLiteral(fParts(AppHelpers.PassIndex + 18)) & ",'" &
                    SqlText(fParts(AppHelpers.PassIndex + 19)) & "'," & SqlLiteral(fParts(AppHelpers.PassIndex + 20)) & ",'" & SqlText(fParts(AppHelpers.PassIndex + 21)) & "','" &
                    SqlText(fParts(AppHelpers.PassIndex + 22)) & "')"

                If Tpts.ContainsKey(fParts(AppHelpers.PassIndex)) = False Then
                    AppHelpers.ExecuteCommand(AppHelpers.PendingText)
                End If

            Next
            MsgBox("Ներմուծումը կատարված է․․․", MsgBoxStyle.Information)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)

        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Doubles each apostrophe so the value fits inside a quoted SQL literal. For example, O'Neil
    ''' becomes O''Neil; Nothing is returned unchanged.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Turns an archive field into an unquoted SQL boolean or number. "true" in any case gives
    ''' True, "1.5" gives 1.5 in invariant form, and anything else, including an empty field,
    ''' throws.
    ''' </summary>
    Private Function SqlLiteral(ByVal value As String) As String
        Dim b As Boolean
        Dim d As Double
        If Boolean.TryParse(value, b) Then Return If(b, "True", "False")
        If Double.TryParse(value, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then
            ' The "R" format with the invariant culture keeps every digit and always uses a dot as
            ' the decimal separator.
            Return d.ToString("R", Globalization.CultureInfo.InvariantCulture)
        End If
        Throw New FormatException("Ներմուծվող ֆայլի արժեքը ճիշտ չէ․․․")
    End Function
End Class
