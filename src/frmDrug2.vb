''' <summary>
''' Shows the visible drug records from an OLE DB database in a grid bound to the DataTable dt, and
''' lets the user add, edit, soft-delete and filter them. Load fills the generic-name and company
''' combos, loads the grid, and may select the row given by AppHelpers.PassedValue. Entering a row
''' copies its cells into the name box and both combos, and redraws the combo text onto bitmaps.
''' EnableButtons switches between browse mode and edit mode. Add and Save write to the database
''' first, then copy the change into dt and call AcceptChanges, so the grid updates without a
''' reload; Delete hides the record and drops its local row.
''' </summary>
Public Class frmDrug2

#Region "Fields"
  ''' <summary>
  ''' Set True while Load fills the combos and False once they are filled.
  ''' </summary>
  Private fill As Boolean = True
  ''' <summary>
  ''' Add, Save, Delete and the filter all work on this table. They reach rows through
  ''' dt.DefaultView, whose index matches the grid row index because the grid is bound to dt.
  ''' </summary>
  Dim dt As DataTable
  Dim da As OleDb.OleDbDataAdapter

  Private FirstVisit As Boolean = False

  'Defined to be used with ComboBoxes text drawing
  Private BC_GName As New Bitmap(230, 24)
  ''' <summary>
  ''' SetText redraws these bitmaps in place on every row change and assigns them as picture box
  ''' images, so the same two objects are reused each time.
  ''' </summary>
  Private BC_Comp As New Bitmap(174, 24)

#End Region

#Region "Form Events"

  Private Sub frmDrug2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    ' When the limit is reached, Load returns before anything is filled, and the form stays open
    ' with empty combos and an empty grid.
    If AppHelpers.IsLimitReached Then
      MsgBox("معذرة...يرجى حفظ البيانات أولا", MsgBoxStyle.Information)
      Exit Sub
    End If
    fill = True
    AppHelpers.PopulateNamedValues(GenericNameCombo, "SELECT drug_generic_name_ID, drug_generic_name FROM drug_generic_name  ORDER BY drug_generic_name", String.Empty, True)
    AppHelpers.PopulateNamedValues(CompanyCombo, "SELECT drug_company_id, drug_company_name FROM drug_company  ORDER BY drug_company_name", String.Empty, True)
    AppHelpers.CreateBorderedPictureBox(Me, GenericNameCombo, 3)
    AppHelpers.CreateBorderedPictureBox(Me, CompanyCombo, 3)
    fill = False
    ' The LEFT OUTER JOINs keep drugs that have no matching company or generic name. Rows whose
    ' drug_name_visible is 0, as set by DeleteButton, are left out.
    da = New OleDb.OleDbDataAdapter("SELECT drug_name_id, drug_name, drug_name_ar, drug_generic_name_ar, drug_company_name_ar FROM (drug_name LEFT OUTER JOIN drug_company ON drug_name.drug_company_id = drug_company.drug_company_id) LEFT OUTER JOIN drug_generic_name ON drug_name.drug_generic_name_id = drug_generic_name.drug_generic_name_ID WHERE drug_name_visible <> 0 ORDER BY drug_name_ar", AppHelpers.ConnectionString)
    dt = New DataTable
    da.Fill(dt)
    RecordGrid.DataSource = dt
    StatusLabel.Text = "الأدوية المسجلة " & RecordGrid.Rows.Count
    Try
      ' The test is > 0, so a PassedValue of 0 selects nothing. For example, a PassedValue of 5
      ' makes row 5 current and scrolls it to the top.
      If (AppHelpers.PassedValue > 0) Then
        ' PassedValue is used as a row index; an index outside the grid throws, and the empty Catch
        ' ignores it.
        RecordGrid.CurrentCell = RecordGrid(1, AppHelpers.PassedValue)
        RecordGrid(1, AppHelpers.PassedValue).Selected = True
        RecordGrid.FirstDisplayedScrollingRowIndex = AppHelpers.PassedValue
      End If
    Catch ex As Exception
    End Try

  End Sub

  ''' <summary>
  ''' vis True means edit mode, and Add True means a new record is being entered; grid, Edit, Delete
  ''' and New are locked while editing.
  ''' </summary>
  Private Sub EnableButtons(ByVal vis As Boolean, ByVal Add As Boolean)

    For Each ctrl As Object In Me.Controls
      If TypeOf ctrl Is PictureBox Then
        ctrl.Enabled = Not vis
      End If

    Next
    EditButton.Visible = Not vis
    DeleteButton.Visible = Not vis
    NewButton.Visible = Not vis
    RecordGrid.Enabled = Not vis
    TradeNameTextBox.ReadOnly = Not vis
    SaveButton.Visible = vis
    CancelEditButton.Visible = vis
    AddButton.Visible = vis
    FindTextBox.ReadOnly = vis

    ' In edit mode (Add False) both Save and Add are visible and Enter presses Save. In add mode
    ' (Add True) Save is hidden and Enter presses Add. Esc presses Cancel in both.
    If vis Then
      SaveButton.Visible = Not Add
      Me.AcceptButton = SaveButton
      If Add Then Me.AcceptButton = AddButton
      MyBase.CancelButton = CancelEditButton
      TradeNameTextBox.Focus()
    Else
      MyBase.CancelButton = ExitButton
      Me.AcceptButton = NewButton
      StatusLabel.Text = RecordGrid.RowCount & " دواء"
    End If

  End Sub

  Private Sub EditButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditButton.Click

    EnableButtons(True, False)

  End Sub

  Private Sub NewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewButton.Click

    TradeNameTextBox.Text = String.Empty
    EnableButtons(True, True)

  End Sub

  Private Sub CancelEditButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelEditButton.Click

    ' Nothing has been written yet, so reloading the fields from the current row throws away
    ' whatever was typed.
    If RecordGrid.CurrentRow IsNot Nothing Then SetText(RecordGrid.CurrentRow.Index)

    EnableButtons(False, False)

  End Sub

  Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
    If TradeNameTextBox.Text = String.Empty Then
      MsgBox("اكتب أسم الدواء أولاً", MsgBoxStyle.Critical)
      TradeNameTextBox.Focus()
      Exit Sub
    End If
    Try
      ' If a combo has no selected item, the cast gives Nothing and reading Id throws, which the
      ' Catch reports. A returned id of -1 is treated as a failed insert.
      AppHelpers.PassIndex = CInt(AppHelpers.ExecuteInsertAndGetId("INSERT INTO drug_name (drug_name, drug_generic_name_ar, drug_company_name_ar) VALUES ('" & TradeNameTextBox.Text.Replace("'", "''") & "', '" & CType(GenericNameCombo.SelectedItem, ComboItem).Id & "', '" & CType(CompanyCombo.SelectedItem, ComboItem).Id & "')"))
      If AppHelpers.PassIndex = -1 Then Throw New Exception("لم يتم إدخال الدواء لقاعدة البيانات")
      ' The local row stores the combo texts rather than the ids, so the grid shows names without
      ' a new query. AcceptChanges leaves dt with no pending changes.
      AppHelpers.CurrentRow = dt.NewRow
      AppHelpers.CurrentRow(IdColumn.DataPropertyName) = AppHelpers.PassIndex
      AppHelpers.CurrentRow(NameColumn.DataPropertyName) = TradeNameTextBox.Text
      AppHelpers.CurrentRow(GenericColumn.DataPropertyName) = GenericNameCombo.Text
      AppHelpers.CurrentRow(CompanyColumn.DataPropertyName) = CompanyCombo.Text
      dt.Rows.Add(AppHelpers.CurrentRow)
      dt.AcceptChanges()

      MsgBox("تم إدخال البيانات لقاعدة البيانات", MsgBoxStyle.Information)
    Catch ex As Exception
      ' On a duplicate-key error the method returns while still in edit mode, so the user can
      ' change the name and try again.
      If ex.Message.ToLower.IndexOf("duplicate value") > 0 Then
        MsgBox("هذا الدواء مدرج بالفعل", MsgBoxStyle.Information)
        Exit Sub
      End If
      MsgBox(ex.Message, MsgBoxStyle.OkOnly)
      ' Any other error discards uncommitted rows in dt and then falls through to browse mode.
      If dt IsNot Nothing Then dt.RejectChanges()

    End Try

    EnableButtons(False, False)

    If RecordGrid.RowCount = 0 Then Exit Sub

    ' A row added to dt appears last in its view, so the new drug is selected and scrolled into
    ' view.
    RecordGrid.Rows(RecordGrid.Rows.Count - 1).Selected = True
    RecordGrid.CurrentCell = RecordGrid(1, RecordGrid.Rows.Count - 1)
    RecordGrid.FirstDisplayedScrollingRowIndex = RecordGrid.Rows.Count - 1
    RecordGrid.Focus()

  End Sub

  Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
    If TradeNameTextBox.Text = String.Empty Then
      MsgBox("أكتب أسماً جديداً للدواء", MsgBoxStyle.Information)
      TradeNameTextBox.Focus()
      Exit Sub
    End If
    Try
      ' The record id comes from column 0 of the current grid row. The combo ids are saved into
      ' the *_ar columns, while the local row gets the display text.
      AppHelpers.ExecuteCommand("UPDATE drug_name SET drug_name= '" & TradeNameTextBox.Text.Replace("'", "''") & "', drug_generic_name_ar='" & CType(GenericNameCombo.SelectedItem, ComboItem).Id & "', drug_company_name_ar='" & CType(CompanyCombo.SelectedItem, ComboItem).Id & "' WHERE drug_name_id = " & RecordGrid.Item(0, RecordGrid.CurrentRow.Index).Value)
      ' Using the DefaultView index, not dt.Rows, finds the right row even while a filter is
      ' active.
      AppHelpers.CurrentRow = dt.DefaultView(RecordGrid.CurrentRow.Index).Row
      AppHelpers.CurrentRow(NameColumn.DataPropertyName) = TradeNameTextBox.Text
      AppHelpers.CurrentRow(GenericColumn.DataPropertyName) = GenericNameCombo.Text
      AppHelpers.CurrentRow(CompanyColumn.DataPropertyName) = CompanyCombo.Text
      dt.AcceptChanges()
      AppHelpers.PauseMilliseconds(1000)

      MsgBox("تم تعديل البيانات بنجاح", MsgBoxStyle.Information)
    Catch ex As Exception
      ' Both branches return without leaving edit mode, so the user can retry or cancel.
      If ex.Message.IndexOf("duplicate value") > 0 Then
        MsgBox("هذا الاسم التجارى مدرج بالقائمة بالفعل", MsgBoxStyle.Critical)
        Exit Sub
      Else
        MsgBox(ex.Message, MsgBoxStyle.Critical)
        Exit Sub
      End If
    End Try

    EnableButtons(False, False)

    If RecordGrid.RowCount = 0 Then Exit Sub

    RecordGrid.Rows(RecordGrid.CurrentRow.Index).Selected = True
    RecordGrid.CurrentCell = RecordGrid(1, RecordGrid.CurrentRow.Index)
    RecordGrid.Focus()

  End Sub

  Private Sub DeleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
    If RecordGrid.CurrentRow Is Nothing Then Exit Sub
    If MsgBox("هل تريد حذف الدواء " & RecordGrid.Item(1, RecordGrid.CurrentRow.Index).Value & " ؟  ", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "الجلسة") = MsgBoxResult.No Then Exit Sub

    ' The record stays in the database with drug_name_visible set to 0, which the Load query
    ' filters out.
    AppHelpers.ExecuteCommand("UPDATE drug_name SET drug_name_visible = 0 WHERE drug_name_id= " & RecordGrid.Item(0, RecordGrid.CurrentRow.Index).Value)
    AppHelpers.CurrentRow = dt.DefaultView(RecordGrid.CurrentRow.Index).Row
    ' Delete followed by AcceptChanges removes the row from dt outright, so the grid drops it.
    AppHelpers.CurrentRow.Delete()
    dt.AcceptChanges()
    RecordGrid.Focus()
    StatusLabel.Text = RecordGrid.RowCount & " دواء"

  End Sub

  Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click

    Me.Close()

  End Sub

  Private Sub TradeNameTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TradeNameTextBox.GotFocus

    TradeNameTextBox.SelectAll()

  End Sub

#End Region

#Region "RecordGrid"

  Private Sub RecordGrid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RecordGrid.CellDoubleClick

    ' Double-clicking goes through EditButton, so it has the same effect as pressing Edit.
    EditButton.PerformClick()

  End Sub

  Private Sub RecordGrid_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RecordGrid.RowEnter

    SetText(e.RowIndex)

  End Sub

  Private Sub RecordGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RecordGrid.KeyDown
    ' The Delete key goes through the same confirmation prompt as the button.
    If e.KeyCode = Keys.Delete Then DeleteButton.PerformClick()

  End Sub

#End Region

#Region "Sub for text"

  ''' <summary>
  ''' Joining with String.Empty turns DBNull cell values into empty text.
  ''' </summary>
  Private Sub SetText(ByVal i As Integer)
    TradeNameTextBox.Text = String.Empty & RecordGrid(1, i).Value
    GenericNameCombo.Text = String.Empty & RecordGrid(2, i).Value
    CompanyCombo.Text = String.Empty & RecordGrid(3, i).Value
    Try
      Dim oGraphics As Graphics
      ' If no control with this name exists, pb is Nothing and the empty Catch swallows the error.
      ' The text fields are already set by then.
      Dim pb As PictureBox = CType(Me.Controls(GenericNameCombo.Name & "_AutoCompleteComboBox"), PictureBox)
      oGraphics = Graphics.FromImage(BC_GName)
      oGraphics.Clear(pb.BackColor)
      oGraphics.DrawString(GenericNameCombo.Text, New Font("Times New Roman", 9.75, FontStyle.Regular, GraphicsUnit.Point), Brushes.Black, 0, 2)

      pb.Image = BC_GName

      Dim pb2 As PictureBox = CType(Me.Controls(CompanyCombo.Name & "_AutoCompleteComboBox"), PictureBox)
      oGraphics = Graphics.FromImage(BC_Comp)
      oGraphics.Clear(pb2.BackColor)
      oGraphics.DrawString(CompanyCombo.Text, New Font("Times New Roman", 9.75, FontStyle.Regular, GraphicsUnit.Point), Brushes.Black, 0, 2)

      pb2.Image = BC_Comp
    Catch ex As Exception
    End Try
  End Sub

  Private Sub FindTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindTextBox.TextChanged

    If dt Is Nothing Then Exit Sub
    If FindTextBox.Text = String.Empty Then
      dt.DefaultView.RowFilter = String.Empty
      StatusLabel.Text = RecordGrid.RowCount & " دواء"
      Exit Sub
    End If
    ' Single quotes are removed because they would end the RowFilter literal; for example, O'Neil
    ' is searched as ONeil. Rows with a null drug_name_ar never match.
    dt.DefaultView.RowFilter = "drug_name_ar IS NOT NULL AND drug_name_ar LIKE '%" & FindTextBox.Text.Replace("'", String.Empty) & "%'"

    ' RowCount is read after the filter is applied, so the status shows the number of matching
    ' rows.
    StatusLabel.Text = RecordGrid.RowCount & " دواء"

  End Sub

#End Region

  Private Sub CompanyBrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanyBrowseButton.Click
    ' LookupTableNumber is set to 4 before frmSingle is created and shown.
    AppHelpers.LookupTableNumber = 4
    Dim frm As New frmSingle
    frm.MdiParent = frmMDI
    frm.Show()
    ' This form closes once the other form has been opened under frmMDI.
    Me.Close()
  End Sub

  Private Sub GenericBrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenericBrowseButton.Click
    ' frmGenericConnect is used through its default instance, so it is shown under frmMDI before
    ' this form closes.
    frmGenericConnect.MdiParent = frmMDI
    frmGenericConnect.Show()
    Me.Close()

  End Sub
End Class
