''' <summary>
''' Maintains Patient records through a grid and a panel of entry fields. The grid lists rows whose
''' DateLog or DOB equals EntryDatePicker's date. Entering a row copies it into the fields through
''' ShowRow. SetEditMode switches the form between browsing and editing. Add inserts a row, Save
''' updates the row picked by the grid's clmnID and Delete removes one; each then calls LoadRecords
''' to rebind the grid. The ignoreChanges flag is raised around code-driven value changes so that
''' the date-picker and PidCombo handlers neither reload the grid nor query a patient. Choosing a
''' Patient ID, from the combo or the Find dialog, fills the fields from that patient's stored row
''' through FillFromPatient.
''' </summary>
Public Class frmAppn
    ''' <summary>
    ''' While True, EntryDatePicker_ValueChanged and PidCombo_SelectedIndexChanged return at once,
    ''' so values set in code don't trigger LoadRecords or FillFromPatient.
    ''' </summary>
    Dim ignoreChanges As Boolean = False
    Dim rn As Int32 = 0
    ''' <summary>
    ''' Filled from the Patient table by AppHelpers.SetupAutoComplete during Load; nameSuggestions
    ''' is passed for both NameTextBox and CoTextBox.
    ''' </summary>
    Dim addressSuggestions, nameSuggestions As New AutoCompleteStringCollection
    Private Sub frmAppn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        AgeCombo.SelectedIndex = 0 : SexCombo.SelectedIndex = 0 : OccupationCombo.SelectedIndex = 0 : VisitTypeCombo.SelectedIndex = 0
        ' Setting the pickers to Today raises EntryDatePicker.ValueChanged, and filling PidCombo
        ' can raise its SelectedIndexChanged; the flag stops both handlers from running before
        ' LoadRecords is called below.
        ignoreChanges = True
        EntryDatePicker.Value = Today : VisitDatePicker.Value = Today
        ' The query orders by ID descending with limit 1, so PidCombo is filled with only the
        ' PatientID of the newest row.
        AppHelpers.PopulateListItems(PidCombo, "SELECT PatientID from Patient order by ID Desc limit 1", String.Empty, False, False, Nothing)
        ignoreChanges = False
        ' SetEditMode hides every PictureBox in Me.Controls while editing and shows them again
        ' when browsing, so these six overlays appear only in browse mode.
        AppHelpers.CreateBorderedPictureBox(Me, VisitTypeCombo, 3) : AppHelpers.CreateBorderedPictureBox(Me, SexCombo, 3)
        AppHelpers.CreateBorderedPictureBox(Me, AgeCombo, 3) : AppHelpers.CreateBorderedPictureBox(Me, OccupationCombo, 3)
        AppHelpers.CreateBorderedPictureBox(Me, VisitDatePicker, 3) : AppHelpers.CreateBorderedPictureBox(Me, PidCombo, 3)
        LoadRecords()
        AppHelpers.SetupAutoComplete(AddressTextBox, "SELECT Address from Patient order by Address", "Address", addressSuggestions)
        AppHelpers.SetupAutoComplete(NameTextBox, "SELECT Name from Patient order by Name", "Name", nameSuggestions)
        AppHelpers.SetupAutoComplete(CoTextBox, "SELECT CampOffice from Patient order by CampOffice", "CampOffice", nameSuggestions)
    End Sub
    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Close()
    End Sub
    Private Sub FindButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindButton.Click
        ' The flag is raised before PidCombo.Text is assigned so its change handler stays quiet;
        ' FillFromPatient is then called directly. A PatientId of 0 returns early.
        frmPtFind.ShowDialog() : ignoreChanges = True
        If AppHelpers.PatientId = 0 Then Exit Sub
        PidCombo.Text = AppHelpers.PatientId : ignoreChanges = False : FillFromPatient(PidCombo.Text)
    End Sub
    ''' <summary>
    ''' With edit True, the fields are unlocked and the grid and date filter are locked; isNew
    ''' decides whether Save stays visible and which button Enter triggers. With edit False, all of
    ''' this is reversed and the Escape and Enter keys go to Exit and New.
    ''' </summary>
    Private Sub SetEditMode(ByVal edit As Boolean, ByVal isNew As Boolean)
        For Each ctl As Object In Me.Controls
            ' Only top-level controls are scanned, so a PictureBox inside a container is not
            ' affected.
            If TypeOf ctl Is PictureBox Then ctl.Visible = Not edit
        Next
        EditButton.Visible = Not edit
        EntryOption.Enabled = Not edit
        VisitOption.Enabled = Not edit
        DeleteButton.Visible = Not edit
        NewButton.Visible = Not edit
        RecordGrid.Enabled = Not edit
        SaveButton.Visible = edit
        CancelEditButton.Visible = edit
        AddButton.Visible = edit
        NameTextBox.ReadOnly = Not edit
        CoTextBox.ReadOnly = Not edit
        AddressTextBox.ReadOnly = Not edit
        MobileTextBox.ReadOnly = Not edit
        MailTextBox.ReadOnly = Not edit
        SexCombo.Enabled = edit
        AgeTextBox.ReadOnly = Not edit
        AgeCombo.Enabled = edit
        OccupationCombo.Enabled = edit
        VisitDatePicker.Enabled = edit
        EntryDatePicker.Enabled = Not edit
        DateFindButton.Enabled = Not edit
        VisitTypeCombo.Enabled = edit
        If edit Then
            ' For a new record Save is hidden and only Add remains. When editing an existing
            ' record, both Save and Add are visible (AddButton.Visible was set to edit above),
            ' with Save as the default.
            SaveButton.Visible = Not isNew
            AcceptButton = SaveButton
            If isNew Then AcceptButton = AddButton
            CancelButton = CancelEditButton
            NameTextBox.Focus()
            ' The Patient ID controls are needed only for visit types other than the first
            ' ("Entry").
            If VisitTypeCombo.SelectedIndex > 0 Then
                PidCombo.Visible = True : FindButton.Visible = True : PidLabel.Visible = True
            End If
        Else
            ' For non-Entry rows the Patient ID controls keep whatever visibility ShowRow gave
            ' them.
            If VisitTypeCombo.SelectedIndex = 0 Then
                PidCombo.Visible = False : PidLabel.Visible = False
            End If
            FindButton.Visible = False
            CancelButton = ExitButton
            AcceptButton = NewButton
            ' This replaces the "Records : n" text written by LoadRecords with the "n record(s)."
            ' form.
            RecordCountLabel.Text = RecordGrid.RowCount & " record(s)."
            RecordGrid.Focus()
        End If
    End Sub

    Private Sub EditButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditButton.Click
        If RecordGrid.RowCount = 0 Then Exit Sub
        SetEditMode(True, False)
    End Sub
    Private Sub NewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewButton.Click
        ClearFields() : SetEditMode(True, True)
    End Sub
    Private Sub CancelEditButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelEditButton.Click
        ' CurrentRow is Nothing on an empty grid; Resume Next skips the failing ShowRow call so
        ' that SetEditMode still returns the form to browse mode.
        On Error Resume Next
        ShowRow(RecordGrid.CurrentRow.Index) : SetEditMode(False, False) : rn = 0
    End Sub
    ''' <summary>
    ''' Doubles each apostrophe so the text stays inside a quoted SQL literal, e.g. it's becomes
    ''' it''s.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function
    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        ' Val reads leading digits only, so "12y" passes as 12, while blank or non-numeric text
        ' gives 0 and is rejected.
        If Val(AgeTextBox.Text) = 0 Then MsgBox("Invalid Age", MsgBoxStyle.Information) : AgeTextBox.Focus() : Exit Sub
        NameTextBox.Text = NameTextBox.Text.Trim
        If NameTextBox.Text = String.Empty Then MsgBox("Invalid Name", MsgBoxStyle.Information) : NameTextBox.Focus() : Exit Sub
        ' For non-Entry visits an item must be selected in PidCombo; typed text that matches no
        ' list item leaves SelectedIndex at -1.
        If VisitTypeCombo.SelectedIndex > 0 AndAlso PidCombo.SelectedIndex < 0 Then MsgBox("Invalid Patient ID Number", MsgBoxStyle.Information) : PidCombo.Focus() : Exit Sub
        If VisitDatePicker.Value < Today Then MsgBox("Invalid Entry Date", MsgBoxStyle.Information) : VisitDatePicker.Focus() : Exit Sub
        ' Choose is 1-based, so index 0, 1, 2 maps to "Entry", "In Camp", "Follow Up", the same
        ' strings ShowRow maps back to indexes.
        AppHelpers.SelectedValue = Choose(VisitTypeCombo.SelectedIndex + 1, "Entry", "In Camp", "Follow Up")
        Try
            ' DateLog receives today's date and the DOB column receives the visit date, both as
            ' dd/MM/yyyy text. Age and PatientID are unquoted numbers, and PatientID is 0 for
            ' Entry visits.
            AppHelpers.ExecuteCommand("insert into Patient (DateLog, DOB, Name, Sex, Age, AgeUnit, Address, Mobile, Email, Occupation, EntryType, PatientID, CampOffice)" & _
            " values ('" & Format(Today, "dd/MM/yyyy") & "','" & Format(VisitDatePicker.Value, "dd/MM/yyyy") & "','" & SqlText(NameTextBox.Text) & "','" & SexCombo.Text & _
            "'," & Val(AgeTextBox.Text) & ",'" & AgeCombo.Text & "','" & SqlText(AddressTextBox.Text) & "','" & SqlText(MobileTextBox.Text) & "','" & SqlText(MailTextBox.Text) & _
            "','" & SqlText(OccupationCombo.Text) & "','" & AppHelpers.SelectedValue & "'," & IIf(VisitTypeCombo.SelectedIndex = 0, 0, PidCombo.Text) & ",'" & SqlText(CoTextBox.Text) & "')")
        Catch ex As Exception
            ' On failure the form stays in edit mode with the typed values intact.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        ' Switching the filter to entry date and today under the flag means LoadRecords runs once
        ' at the end, and the new row, whose DateLog is today, is listed.
        ignoreChanges = True : EntryOption.Checked = True : EntryDatePicker.Value = Today : ignoreChanges = False : AppHelpers.PauseMilliseconds(1000) : MsgBox("Record added", MsgBoxStyle.Information)
        SetEditMode(False, False) : LoadRecords()
    End Sub
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        If Val(AgeTextBox.Text) = 0 Then MsgBox("Invalid Age", MsgBoxStyle.Information) : AgeTextBox.Focus() : Exit Sub
        NameTextBox.Text = NameTextBox.Text.Trim
        If NameTextBox.Text = String.Empty Then MsgBox("Invalid Name", MsgBoxStyle.Information) : NameTextBox.Focus() : Exit Sub
        AppHelpers.SelectedValue = Choose(VisitTypeCombo.SelectedIndex + 1, "Entry", "In Camp", "Follow Up")
        Try
            ' Writes the same columns as the insert, so DateLog is reset to today. The target row
            ' is the grid's current row, which can't change during editing because the grid is
            ' disabled.
            AppHelpers.ExecuteCommand("update Patient set DateLog = '" & Format(Today, "dd/MM/yyyy") & "', DOB = '" & Format(VisitDatePicker.Value, "dd/MM/yyyy") & "', Name = '" & SqlText(NameTextBox.Text) & _
            "', Sex = '" & SexCombo.Text & "'," & " Age = " & Val(AgeTextBox.Text) & ", AgeUnit = '" & AgeCombo.Text & "', Address = '" & SqlText(AddressTextBox.Text) & _
            "', Mobile = '" & SqlText(MobileTextBox.Text) & "'," & " Email = '" & SqlText(MailTextBox.Text) & "', Occupation = '" & SqlText(OccupationCombo.Text) & _
            "', EntryType = '" & AppHelpers.SelectedValue & "', PatientID = " & IIf(VisitTypeCombo.SelectedIndex = 0, 0, PidCombo.Text) & ", CampOffice = '" & SqlText(CoTextBox.Text) & _
            "' where ID = " & RecordGrid.Item("clmnID", RecordGrid.CurrentRow.Index).Value)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        ignoreChanges = True : EntryOption.Checked = True : EntryDatePicker.Value = Today : ignoreChanges = False : AppHelpers.PauseMilliseconds(1000) : SetEditMode(False, False) : MsgBox("Record added", MsgBoxStyle.Information) : LoadRecords()
    End Sub

    Private Sub DeleteButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        If RecordGrid.RowCount = 0 Then Exit Sub
        ' The prompt shows the clmnNam cell of the current row.
        If MsgBox("Do you want to delete record of '" & RecordGrid.Item("clmnNam", RecordGrid.CurrentRow.Index).Value & "' ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
            ' No Try here, so a failing delete raises the exception to the caller.
            AppHelpers.ExecuteCommand("delete from Patient where ID = " & RecordGrid.Item("clmnID", RecordGrid.CurrentRow.Index).Value)
            AppHelpers.PauseMilliseconds(1000) : MsgBox("Record deleted", MsgBoxStyle.Information) : LoadRecords()
        End If
    End Sub

    ''' <summary>
    ''' Also handles DateFindButton.Click, so the button reloads the grid for the picker's current
    ''' date.
    ''' </summary>
    Private Sub EntryDatePicker_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EntryDatePicker.ValueChanged, DateFindButton.Click
        If ignoreChanges = True Then Exit Sub
        LoadRecords()
    End Sub
    Private Sub LoadRecords()
        ' EntryOption picks the filter column, DateLog or DOB. The date is written as a
        ' #yyyy-MM-dd# literal.
        Dim dad As New OleDb.OleDbDataAdapter("select * from Patient where " & _
        IIf(EntryOption.Checked = True, "DateLog", "DOB") & " = #" & Format(EntryDatePicker.Value, "yyyy-MM-dd") & "# order by ID", AppHelpers.ConnectionString)
        Dim dt As New DataTable
        ' After filling, an Int32 expression column named Index is added to the table, with the
        ' expression "Rowindex".
        dt.Rows.Clear() : dad.Fill(dt) : dt.Columns.Add(New DataColumn("Index", Type.GetType("System.Int32"), "Rowindex"))
        ' Rebinding raises RowEnter, which makes ShowRow show the first row.
        RecordGrid.DataSource = dt : RecordCountLabel.Text = "Records : " & RecordGrid.RowCount
    End Sub
    Private Sub VisitTypeCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VisitTypeCombo.SelectedIndexChanged
        ' CancelEditButton is visible only in edit mode, so changes made in code while browsing
        ' (e.g. by ShowRow) are ignored here.
        If CancelEditButton.Visible = False Then Exit Sub
        ' For non-Entry visits Name becomes read-only, since FillFromPatient fills it from the
        ' selected patient.
        If VisitTypeCombo.SelectedIndex > 0 Then PidLabel.Visible = True : PidCombo.Visible = True : FindButton.Visible = True : NameTextBox.ReadOnly = True Else PidLabel.Visible = False : PidCombo.Visible = False : FindButton.Visible = False : NameTextBox.ReadOnly = False
    End Sub
    Private Sub PidCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PidCombo.SelectedIndexChanged
        If ignoreChanges = True Then Exit Sub
        FillFromPatient(PidCombo.Text)
    End Sub
    Private Sub FillFromPatient(ByVal id As String)
        ' The id is inserted unquoted into the SQL. Only the first matching row is read, and the
        ' visit date and visit type fields are left as they are.
        AppHelpers.Reader = AppHelpers.ExecuteReader("SELECT Name, CampOffice, Mobile, Email, Sex, Occupation, Address, Age, AgeUnit, EntryType from Patient where PatientID = " & id)
        If AppHelpers.Reader.HasRows Then
            ' Prefixing String.Empty makes the & concatenation give an empty string when a column
            ' holds DBNull.
            AppHelpers.Reader.Read() : NameTextBox.Text = AppHelpers.Reader.Item("Name") : CoTextBox.Text = String.Empty & AppHelpers.Reader.Item("CampOffice") : AddressTextBox.Text = String.Empty & AppHelpers.Reader.Item("Address") : MobileTextBox.Text = String.Empty & AppHelpers.Reader.Item("Mobile") : MailTextBox.Text = String.Empty & AppHelpers.Reader.Item("Email") : SexCombo.Text = String.Empty & AppHelpers.Reader.Item("Sex") : AgeTextBox.Text = String.Empty & AppHelpers.Reader.Item("Age") : AgeCombo.Text = String.Empty & AppHelpers.Reader.Item("AgeUnit") : OccupationCombo.Text = String.Empty & AppHelpers.Reader.Item("Occupation")
        End If
        ' The shared AppHelpers.Reader is closed whether or not a row was found.
        AppHelpers.Reader.Close()
    End Sub
    Private Sub MobileTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MobileTextBox.KeyPress, AgeTextBox.KeyPress
        ' Shared by Mobile and Age, so both accept only what FilterIntegerInput lets through.
        AppHelpers.FilterIntegerInput(e)
    End Sub
    Private Sub RecordGrid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RecordGrid.CellDoubleClick
        ' Routing through EditButton reuses its empty-grid check.
        EditButton.PerformClick()
    End Sub
    Private Sub RecordGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RecordGrid.KeyDown
        If e.KeyCode = Keys.Delete Then DeleteButton.PerformClick()
    End Sub
    Private Sub RecordGrid_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RecordGrid.RowEnter
        ShowRow(e.RowIndex)
    End Sub
    ''' <summary>
    ''' Copies the grid cells, by column name, into the fields and maps the stored visit type text
    ''' back to a combo index; unknown text leaves the index unchanged. It then sets the Patient ID
    ''' controls and redraws the "lbl" companions of the combos.
    ''' </summary>
    Private Sub ShowRow(ByVal index As Int32)
        NameTextBox.Text = RecordGrid.Item("clmnNam", index).Value
        CoTextBox.Text = RecordGrid.Item("clmnCO", index).Value
        AddressTextBox.Text = RecordGrid.Item("clmnAddr", index).Value
        MobileTextBox.Text = RecordGrid.Item("clmnMob", index).Value
        MailTextBox.Text = RecordGrid.Item("clmnMail", index).Value
        SexCombo.Text = RecordGrid.Item("clmnSex", index).Value
        AgeTextBox.Text = RecordGrid.Item("clmnAge", index).Value
        AgeCombo.Text = RecordGrid.Item("clmnAgeU", index).Value
        OccupationCombo.Text = RecordGrid.Item("clmnOccu", index).Value
        VisitDatePicker.Value = RecordGrid.Item("clmnvDt", index).Value
        Select Case RecordGrid.Item("clmnvTyp", index).Value
            Case "Entry" : VisitTypeCombo.SelectedIndex = 0
            Case "In Camp" : VisitTypeCombo.SelectedIndex = 1
            Case "Follow Up" : VisitTypeCombo.SelectedIndex = 2
        End Select
        If VisitTypeCombo.SelectedIndex > 0 Then
            PidCombo.Visible = True
            PidLabel.Visible = True
            ' The companion control is found by the name PidCombo.Name & "lbl" in Me.Controls.
            Controls(PidCombo.Name & "lbl").Visible = True
            Try
                ' Errors from the clmnpID value, such as a DBNull cell, are swallowed and PidCombo
                ' keeps its previous text.
                PidCombo.Text = RecordGrid.Item("clmnpID", index).Value
            Catch ex As Exception
            End Try
        Else
            PidCombo.Visible = False : PidLabel.Visible = False
            Controls(PidCombo.Name & "lbl").Visible = False
            FindButton.Visible = False
        End If
        Try
            ' All six renders share one Try, so the first failure silently skips the rest.
            AppHelpers.RenderTextImage(Controls(VisitTypeCombo.Name & "lbl"), VisitTypeCombo)
            AppHelpers.RenderTextImage(Controls(SexCombo.Name & "lbl"), SexCombo)
            AppHelpers.RenderTextImage(Controls(AgeCombo.Name & "lbl"), AgeCombo)
            AppHelpers.RenderTextImage(Controls(OccupationCombo.Name & "lbl"), OccupationCombo)
            AppHelpers.RenderTextImage(Controls(VisitDatePicker.Name & "lbl"), VisitDatePicker)
            AppHelpers.RenderTextImage(Controls(PidCombo.Name & "lbl"), PidCombo)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ClearFields()
        ' Defaults for a new record: age 45, the first sex and age unit, "No Occupation", a visit
        ' today and the Entry type.
        NameTextBox.Text = String.Empty : CoTextBox.Text = String.Empty : AddressTextBox.Text = String.Empty : MobileTextBox.Text = String.Empty : MailTextBox.Text = String.Empty : SexCombo.SelectedIndex = 0 : AgeTextBox.Text = 45 : AgeCombo.SelectedIndex = 0
        OccupationCombo.Text = "No Occupation" : VisitDatePicker.Value = Today : VisitTypeCombo.SelectedIndex = 0
    End Sub
    Private Sub TextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NameTextBox.LostFocus, AddressTextBox.LostFocus, CoTextBox.LostFocus
        ' sender is whichever of the three text boxes lost focus.
        AppHelpers.CapitalizeWords(sender)
    End Sub
End Class
