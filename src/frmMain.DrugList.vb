Partial Public Class frmMain
    Inherits Form

#Region " Methods "

    Private Shared Function SqlText(ByVal value As String) As String
        'Doubles the single quotes so that the value can stand between quotes in SQL
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Saves the inputs as a new row in tblBill and in the grid, stores the barcode tokens, then
    ''' records the board and class in tblBordroja.
    ''' </summary>
    Private Sub AddDrug(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'If there is no current record then do not save
        If _patientId = 0 Then Exit Sub

        'Remove the markers from both controls
        txtDAdv.Text = txtDAdv.Text.Replace(StringTable.GetString(609250616), String.Empty).Replace("No Selection", String.Empty).Trim

        ' The marker is removed before the emptiness test below, so a control holding only the
        ' marker counts as empty.
        cmbDrug.Text = cmbDrug.Text.Replace(StringTable.GetString(609250616), String.Empty)

        'If both controls are empty then ask the user to select or create a new board and board
        If cmbDrug.Text.Trim = String.Empty And txtDAdv.Text.Trim = String.Empty Then
            MsgBox("Zgjidhni shkollen dhe dërgueseun.", vbInformation)
            Exit Sub
        End If


        Dim value As Integer = 0

        ' Text that is not in the list and is longer than one character counts as a new board and
        ' opens NewBoardForm filled from the inputs.
        If cmbDrug.SelectedIndex < 0 And cmbDrug.Text.Trim.Length > 1 Then

            Me.Cursor = Cursors.WaitCursor
            My.Forms.frmMQAdd.txtDNam.Text = cmbDrug.Text
            My.Forms.frmMQAdd.txtForm.Text = cmbForm.Text
            My.Forms.frmMQAdd.txtDose.Text = txtDose.Text
            My.Forms.frmMQAdd.txtAdv.Text = txtDAdv.Text

            My.Forms.frmMQAdd.ShowDialog()
            ' The value left in AppHelpers.PassedValue after the dialog closes is used as the board
            ' id, and zero or less counts as failure.
            value = AppHelpers.PassedValue
            Me.Cursor = Cursors.Default

            If value <= 0 Then
                MsgBox("Diçka shkoi keq.", vbCritical)
                Exit Sub
            End If

            ' The new board is added with its id so it can be picked from the list and
            ' autocompleted later.
            cmbDrug.Items.Add(New ComboItem(value, cmbDrug.Text))
            cmbDrug.AutoCompleteCustomSource.Add(cmbDrug.Text)

        ElseIf TypeOf cmbDrug.SelectedItem Is ComboItem Then
            value = DirectCast(cmbDrug.SelectedItem, ComboItem).Id
        End If

        Try

            Dim strSQL As String = String.Concat("INSERT INTO tblBill (NumriCertifikates,BordroID,KlasaID,SubjectID,ISBN,[Date],NoOfBook) VALUES (", CStr(_visitId), ",'", SqlText(cmbDrug.Text.Trim), "','", SqlText(cmbForm.Text.Trim), "','", SqlText(txtDose.Text.Trim), "','", SqlText(txtDAdv.Text), StringTable.GetString(609247311))
            ' The id returned by the insert becomes the row's CertificateID, and update, delete
            ' and move reach the database record only through that value.
            AppHelpers.PassIndex = CInt(AppHelpers.ExecuteInsertAndGetId(strSQL))

            'Sets the row field values into cell values
            AppHelpers.CurrentRow = _dataTable.NewRow
            AppHelpers.CurrentRow("Board") = cmbForm.Text.Trim
            AppHelpers.CurrentRow("School") = cmbDrug.Text.Trim
            AppHelpers.CurrentRow("Subject") = txtDose.Text.Trim
            AppHelpers.CurrentRow("ISBN") = txtDAdv.Text
            AppHelpers.CurrentRow("CountRow") = _visitId
            AppHelpers.CurrentRow("CertificateID") = AppHelpers.PassIndex

            'Add the row to the table
            _dataTable.Rows.Add(AppHelpers.CurrentRow)

            'Accept the changes in the table
            _dataTable.AcceptChanges()

            Dim strBarCode As String = txtDAdv.Text

            'Check the barcode if it is a combination of barcode and quantity
            'Takes all the "-" and "/" out from the ISBN
            strBarCode = strBarCode.Replace("-", String.Empty).Replace("/", String.Empty).Replace(StringTable.GetString(609236131), String.Empty).Replace(StringTable.GetString(609236139), String.Empty).Replace(StringTable.GetString(609250616), String.Empty)

            'Checks all the remianing values in the barcode
            strBarCode = strBarCode.Replace(AppHelpers.LineBreak, StringTable.GetString(609250638)).Replace("SET EN", String.Empty).Replace("ENTIRE SET", String.Empty).Replace("SET ENTIRE", String.Empty)

            'Get all the values for each different space, so ISBN and quantity separate
            ' Only the space character separates tokens.
            Dim arrSplit() As String = strBarCode.Split(" "c)

            'str holds the value for each field.
            For Each str As String In arrSplit

                AppHelpers.PendingText = str

                ' A failure on one token is swallowed so the remaining tokens are still processed.
                ' The token is added to _wordTable before the command runs, so it stays there even
                ' when the command fails.
                Try
                    'If the lenght is more than 2 digits and it is not numeric then treat it as a barcode
                    If AppHelpers.PendingText.Length > 2 And IsNumeric(AppHelpers.PendingText) = False Then

                        'Sets the row field values into cell values
                        AppHelpers.CurrentRow = _wordTable.NewRow
                        AppHelpers.CurrentRow(0) = AppHelpers.PendingText

                        'Add the row to the table
                        _wordTable.Rows.Add(AppHelpers.CurrentRow)

                        AppHelpers.ExecuteCommand("Barcode '" & SqlText(AppHelpers.PendingText) & StringTable.GetString(609247311))

                    End If
                Catch tokenError As Exception
                End Try

            Next

            'If not subject or board is specified, no bils can be saved
            If cmbDrug.Text.Trim = String.Empty Or value = 0 Or _
            cmbForm.Text.Trim = String.Empty Then GoTo SKIPBILINSERT

            '-- NOW saving into tbl Bordroja/Klasa
            Try

                ' The lookup uses the board id, the class id from cmbForm and the txtDose text.
                ' If it finds a match, the second command runs with the ISBN text and the same
                ' three keys; otherwise a new row is inserted.
                strSQL = String.Concat(StringTable.GetString(609236401), CStr(value), StringTable.GetString(609242505), CStr(DirectCast(cmbForm.SelectedItem, ComboItem).Id), StringTable.GetString(609242521), SqlText(txtDose.Text), StringTable.GetString(609250616))

                If Not AppHelpers.RecordExists(strSQL) Then
                    AppHelpers.ExecuteCommand(String.Concat("INSERT INTO tblBordroja (BordroID,KlasaID,NrCertifikates) VALUES (", CStr(value), StringTable.GetString(609254666), CStr(DirectCast(cmbForm.SelectedItem, ComboItem).Id), ",'", SqlText(txtDose.Text), "','", SqlText(txtDAdv.Text), StringTable.GetString(609236270)))
                Else
                    AppHelpers.ExecuteCommand(String.Concat(StringTable.GetString(609236274), SqlText(txtDAdv.Text), StringTable.GetString(609236241), CStr(value), StringTable.GetString(609242505), CStr(DirectCast(cmbForm.SelectedItem, ComboItem).Id), StringTable.GetString(609242521), SqlText(txtDose.Text), StringTable.GetString(609250616)))
                End If

            Catch ex As Exception
                MsgBox(ex.Message, vbInformation)
            End Try

' The label lies inside the outer Try, so the jump skips only the tblBordroja step. Failures in
' that step are shown and the saved row stays.
SKIPBILINSERT:

        Catch ex As Exception
            ' The reset below runs after any failure as well, so the entered text is cleared even
            ' when nothing was saved.
            MsgBox(ex.Message, vbInformation)
        End Try

        'Reset the controls to the original state
        cmbDrug.SelectedIndex = 0
        ' Setting SelectedIndex to 0 requires both lists to hold at least one item.
        cmbForm.SelectedIndex = 0
        txtDAdv.Text = String.Empty
        txtDose.Text = String.Empty
        btnClear.Visible = False
    End Sub

    ''' <summary>
    ''' Writes the inputs back to the grid's current row and to its database record, which is
    ''' addressed by CertificateID.
    ''' </summary>
    Private Sub UpdateDrug(ByVal sender As Object, ByVal e As EventArgs)

        'If there is no record in the grid then do not save
        If DGV.RowCount = 0 Then Exit Sub

        'Remove the markers from both controls
        cmbDrug.Text = cmbDrug.Text.Replace(StringTable.GetString(609250616), String.Empty)

        txtDAdv.Text = txtDAdv.Text.Replace(StringTable.GetString(609250616), String.Empty).Replace("No Selection", String.Empty).Trim

        'If both controls are empty then cancel the update
        If cmbDrug.Text.Trim = String.Empty And txtDAdv.Text.Trim = String.Empty Then

            ' An empty update is abandoned by raising btnCancel's click, so whatever that
            ' button does on cancel happens here too.
            btnCancel.PerformClick()

            Exit Sub

        End If


        Dim value As Integer = 0

        If cmbDrug.SelectedIndex < 0 And cmbDrug.Text.Trim.Length > 1 Then

            Me.Cursor = Cursors.WaitCursor
            My.Forms.frmMQAdd.txtDNam.Text = cmbDrug.Text
            My.Forms.frmMQAdd.txtForm.Text = cmbForm.Text
            My.Forms.frmMQAdd.txtDose.Text = txtDose.Text
            My.Forms.frmMQAdd.txtAdv.Text = txtDAdv.Text

            My.Forms.frmMQAdd.ShowDialog()
            value = AppHelpers.PassedValue
            Me.Cursor = Cursors.Default

            If value <= 0 Then
                MsgBox("Diçka shkoi keq.", vbCritical)
                Exit Sub
            End If

            cmbDrug.Items.Add(New ComboItem(value, cmbDrug.Text))
            cmbDrug.AutoCompleteCustomSource.Add(cmbDrug.Text)

        ElseIf TypeOf cmbDrug.SelectedItem Is ComboItem Then
            value = DirectCast(cmbDrug.SelectedItem, ComboItem).Id
        End If

        Try

            AppHelpers.ExecuteCommand(StringTable.GetString(609235699) & SqlText(cmbDrug.Text) & StringTable.GetString(609247347) & StringTable.GetString(609235669) & SqlText(cmbForm.Text) & StringTable.GetString(609247347) & StringTable.GetString(609235673) & SqlText(txtDose.Text) & StringTable.GetString(609247347) & StringTable.GetString(609235628) & SqlText(txtDAdv.Text) & StringTable.GetString(609235632) & DGV("CertificateID", DGV.CurrentRow.Index).Value)

            'Sets the row field values into cell values
            AppHelpers.CurrentRow = _dataTable.DefaultView.Item(DGV.CurrentRow.Index).Row

            AppHelpers.CurrentRow("School") = cmbDrug.Text.Trim
            AppHelpers.CurrentRow("Board") = cmbForm.Text.Trim
            AppHelpers.CurrentRow("Subject") = txtDose.Text.Trim
            AppHelpers.CurrentRow("ISBN") = txtDAdv.Text.Trim

            'Accept the changes in the table
            _dataTable.AcceptChanges()

            ' The barcode tokens are stored again on every update, even when the ISBN text did not
            ' change.
            Dim strBarCode As String = txtDAdv.Text

            'Check the barcode if it is a combination of barcode and quantity
            'Takes all the "-" and "/" out from the ISBN
            strBarCode = strBarCode.Replace("-", String.Empty).Replace("/", String.Empty).Replace(StringTable.GetString(609236131), String.Empty).Replace(StringTable.GetString(609236139), String.Empty).Replace(StringTable.GetString(609250616), String.Empty)

            'Checks all the remianing values in the barcode
            strBarCode = strBarCode.Replace(AppHelpers.LineBreak, StringTable.GetString(609250638)).Replace("SET EN", String.Empty).Replace("ENTIRE SET", String.Empty).Replace("SET ENTIRE", String.Empty)

            'Get all the values for each different space, so ISBN and quantity separate
            Dim arrSplit() As String = strBarCode.Split(" "c)

            'str holds the value for each field.
            For Each str As String In arrSplit

                AppHelpers.PendingText = str

                Try
                    'If the lenght is more than 2 digits and it is not numeric then treat it as a barcode
                    If AppHelpers.PendingText.Length > 2 And IsNumeric(AppHelpers.PendingText) = False Then

                        'Sets the row field values into cell values
                        AppHelpers.CurrentRow = _wordTable.NewRow
                        AppHelpers.CurrentRow(0) = AppHelpers.PendingText

                        'Add the row to the table
                        _wordTable.Rows.Add(AppHelpers.CurrentRow)

                        AppHelpers.ExecuteCommand("Barcode '" & SqlText(AppHelpers.PendingText) & StringTable.GetString(609247311))

                    End If
                Catch tokenError As Exception
                End Try

            Next

            'If not subject or board is specified, no bils can be saved
            If cmbDrug.Text.Trim = String.Empty Or value = 0 Or cmbForm.Text.Trim = String.Empty Then GoTo SKIPBILINSERT

            '-- NOW saving into tbl Bordroja/Klasa
            Try

                Dim strSQL As String = String.Concat(StringTable.GetString(609236401), CStr(value), StringTable.GetString(609242505), CStr(DirectCast(cmbForm.SelectedItem, ComboItem).Id), StringTable.GetString(609242521), SqlText(txtDose.Text), StringTable.GetString(609250616))

                If Not AppHelpers.RecordExists(strSQL) Then
                    AppHelpers.ExecuteCommand(String.Concat("INSERT INTO tblBordroja (BordroID,KlasaID,NrCertifikates) VALUES (", CStr(value), StringTable.GetString(609254666), CStr(DirectCast(cmbForm.SelectedItem, ComboItem).Id), ",'", SqlText(txtDose.Text), "','", SqlText(txtDAdv.Text), StringTable.GetString(609236270)))
                Else
                    AppHelpers.ExecuteCommand(String.Concat(StringTable.GetString(609236274), SqlText(txtDAdv.Text), StringTable.GetString(609236241), CStr(value), StringTable.GetString(609242505), CStr(DirectCast(cmbForm.SelectedItem, ComboItem).Id), StringTable.GetString(609242521), SqlText(txtDose.Text), StringTable.GetString(609250616)))
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try

SKIPBILINSERT:

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

        'Reset the controls to the original state

        btnChng.Enabled = False
        btnCancel.Visible = False
        btnAdd.Visible = True
        TabControl2.Enabled = True

        cmbDrug.SelectedIndex = 0
        cmbForm.SelectedIndex = 0
        txtDAdv.Text = String.Empty
        txtDose.Text = String.Empty
        btnClear.Visible = False

    End Sub

    ''' <summary>
    ''' Parameter e is a grid row index. The inputs are filled from that row and the form enters
    ''' edit mode.
    ''' </summary>
    Private Sub ShowRowForEdit(ByVal e As Integer)

        'Sets the content of each cell if not null else empty
        cmbDrug.Text = String.Empty & DGV("School", e).Value
        cmbForm.Text = String.Empty & DGV("Board", e).Value
        txtDose.Text = String.Empty & DGV("Subject", e).Value
        txtDAdv.Text = String.Empty & DGV("ISBN", e).Value

        'Enable the editing controls
        btnChng.Enabled = True
        'Show the button to cancel the update
        btnCancel.Visible = True
        'Hide the save button
        btnAdd.Visible = False
        'Disable the tabs while editing
        TabControl2.Enabled = False

    End Sub


    Private Sub EditCurrentRow(ByVal sender As Object, ByVal e As EventArgs)
        'Go to update mode
        ShowRowForEdit(DGV.CurrentRow.Index)
    End Sub

    Private Sub EditDoubleClickedRow(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        If e.RowIndex < 0 Then Exit Sub
        ShowRowForEdit(e.RowIndex)
    End Sub

    Private Sub ClearInputs(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Reset the controls
        cmbDrug.Text = StringTable.GetString(609250638)
        cmbForm.Text = StringTable.GetString(609250638)
        txtDose.Text = String.Empty
        txtDAdv.Text = String.Empty
        'Leave the update mode
        btnChng.Enabled = False
        btnCancel.Visible = False
        btnAdd.Visible = True
        TabControl2.Enabled = True
        btnClear.Visible = False
    End Sub

    Private Sub DeleteRow(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'If there are no records in the grid then nothing is deleted
        If DGV.RowCount = 0 Then Exit Sub

        'Ask the user if he wants the row to be deleted, if not then exit the sub
        If MsgBox("Jeni duke shkuar të fshini Bilendin nr. ." & DGV("School", DGV.CurrentRow.Index).Value & ". A jeni të sigurt?", vbYesNo Or vbInformation) = MsgBoxResult.No Then Exit Sub

        Try

            ' The database record is deleted first, so if that command raises, the grid row stays.
            AppHelpers.ExecuteCommand(StringTable.GetString(609235521) & DGV("CertificateID", DGV.CurrentRow.Index).Value)

            'Sets the row field values into cell values
            AppHelpers.CurrentRow = _dataTable.DefaultView.Item(DGV.CurrentRow.Index).Row

            'Delete the row from the table
            AppHelpers.CurrentRow.Delete()
            'Accept the changes in the table
            _dataTable.AcceptChanges()

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
        End Try


    End Sub

    ''' <summary>
    ''' Swaps the field values of the current row with the row below for btnDown or the row above
    ''' for btnUp.
    ''' </summary>
    Private Sub MoveRow(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Dim drTempFill As DataRow
        Try

            'Takes the current row and the row it is exchanged with, based on the button that is clicked
            If sender Is btnDown Then
                ' Rows.Count can stand for the view count because deletions are accepted at once
                ' and the deleted rows leave the table.
                If DGV.CurrentRow.Index + 1 >= _dataTable.Rows.Count Then Exit Sub
                drTempFill = _dataTable.DefaultView.Item(DGV.CurrentRow.Index + 1).Row
                AppHelpers.CurrentRow = _dataTable.DefaultView.Item(DGV.CurrentRow.Index).Row
            ElseIf sender Is btnUp Then
                If DGV.CurrentRow.Index = 0 Then Exit Sub
                AppHelpers.CurrentRow = _dataTable.DefaultView.Item(DGV.CurrentRow.Index - 1).Row
                drTempFill = _dataTable.DefaultView.Item(DGV.CurrentRow.Index).Row
            End If

            ' The current row's values are kept here before it is overwritten, because the second
            ' update and the other row need them afterwards.
            Dim saveinfo(5) As String

            'Keeps the values of the row
            saveinfo(0) = String.Empty & AppHelpers.CurrentRow.Item("CertificateID")
            saveinfo(1) = String.Empty & AppHelpers.CurrentRow.Item("Board")
            saveinfo(2) = String.Empty & AppHelpers.CurrentRow.Item("School")
            saveinfo(3) = String.Empty & AppHelpers.CurrentRow.Item("Subject")
            saveinfo(4) = String.Empty & AppHelpers.CurrentRow.Item("ISBN")

            ' Each record is updated under its own CertificateID, so the ids stay in place and
            ' only Board, School, Subject and ISBN trade places. If the second command below
            ' raises, this record already holds the other's values in both the database and the
            ' table, and the two rows show the same content.
            AppHelpers.ExecuteCommand(StringTable.GetString(609235699) & SqlText(String.Empty & drTempFill.Item("School")) & StringTable.GetString(609247347) & StringTable.GetString(609235669) & SqlText(String.Empty & drTempFill.Item("Board")) & StringTable.GetString(609247347) & StringTable.GetString(609235673) & SqlText(String.Empty & drTempFill.Item("Subject")) & StringTable.GetString(609247347) & StringTable.GetString(609235628) & SqlText(String.Empty & drTempFill.Item("ISBN")) & StringTable.GetString(609235632) & AppHelpers.CurrentRow.Item("CertificateID"))

            'Copies the values of the other row into the row
            AppHelpers.CurrentRow.Item("Board") = drTempFill.Item("Board")
            AppHelpers.CurrentRow.Item("School") = drTempFill.Item("School")
            AppHelpers.CurrentRow.Item("Subject") = drTempFill.Item("Subject")
            AppHelpers.CurrentRow.Item("ISBN") = drTempFill.Item("ISBN")

            AppHelpers.ExecuteCommand(StringTable.GetString(609235699) & SqlText(saveinfo(2)) & StringTable.GetString(609247347) & StringTable.GetString(609235669) & SqlText(saveinfo(1)) & StringTable.GetString(609247347) & StringTable.GetString(609235673) & SqlText(saveinfo(3)) & StringTable.GetString(609247347) & StringTable.GetString(609235628) & SqlText(saveinfo(4)) & StringTable.GetString(609235632) & drTempFill.Item("CertificateID"))

            'Exchange the rows
            'sets the kept values into the other row
            drTempFill.Item("Board") = saveinfo(1)
            drTempFill.Item("School") = saveinfo(2)
            drTempFill.Item("Subject") = saveinfo(3)
            drTempFill.Item("ISBN") = saveinfo(4)


            'Accept all the changes in the table
            _dataTable.AcceptChanges()

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
        End Try

        'Moves the current cell so that the moved row is highlighted
        Try
            ' The current cell is moved so the highlight follows the moved content. It still moves
            ' when the swap above failed, and errors here are swallowed.
            If sender Is btnDown Then
                'Moves the current cell into the next row
                DGV.CurrentCell = DGV.Rows.Item(DGV.CurrentRow.Index + 1).Cells(3)
                DGV.Rows.Item(DGV.CurrentRow.Index).Selected = True
            ElseIf sender Is btnUp Then
                'Moves the current cell into the previous row
                DGV.CurrentCell = DGV.Rows.Item(DGV.CurrentRow.Index - 1).Cells(3)
                DGV.Rows.Item(DGV.CurrentRow.Index).Selected = True
            End If
        Catch ex As Exception
        End Try

    End Sub

#End Region

End Class
