' Collects a question's name, type, question text, one or two categories and up to five
' field/detail pairs, then writes them as rows into tblCore. Load fills the combos and builds
' suggestions from the distinct NAME values. It also takes in and then clears values left in
' AppHelpers.StatusText and FieldBuffer. Picking a type reads that type's rows to prefill the
' themes and field pairs, with lookupLocked stopping that lookup while code sets controls itself.
' AddButton validates, confirms, resolves each id and inserts rows one after another; the link
' labels show or hide panels, which StackFieldPanels stacks.
Imports System.Data.OleDb
Public Class frmQAdd
    ''' <summary>
    ''' Set True around any code that sets controls itself, so GenreComboBox_SelectedIndexChanged
    ''' exits at once instead of running its queries and overwriting the theme and field boxes.
    ''' </summary>
    Dim lookupLocked As Boolean = False
    Dim sTbl As String
    ''' <summary>
    ''' Suggestion list handed to SetupAutoComplete for NameTextBox.
    ''' </summary>
    Dim iColTexts As New System.Windows.Forms.AutoCompleteStringCollection()
    ''' <summary>
    ''' One collection shared by all five detail text boxes, so they all offer the same suggestions,
    ''' taken from the distinct NAME values read at load.
    ''' </summary>
    Dim iColNames As New System.Windows.Forms.AutoCompleteStringCollection()
    ''' <summary>
    ''' Tracks which optional field panel FieldLinkLabel shows next; 0 means only Field1Panel is in
    ''' use. StackFieldPanels recomputes it after each show or hide.
    ''' </summary>
    Dim counter As Integer = 0
    Private Sub frmQAdd_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' NameTextBox.Tag holds either the name handed in at load or the last name saved by
        ' AddButton_Click. Load clears StatusText after reading it, so writing it back here keeps
        ' that name once this form is gone.
        AppHelpers.StatusText = NameTextBox.Tag
    End Sub
    Private Sub frmQAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Locks lookups while every combo is populated, in case populating raises
        ' SelectedIndexChanged on GenreComboBox.
        lookupLocked = True
        AppHelpers.PopulateNamedValues(GenreComboBox, "Essay", String.Empty, False)
        AppHelpers.PopulateNamedValues(Theme1ComboBox, "Essay", String.Empty, False)
        AppHelpers.PopulateNamedValues(Theme2ComboBox, "Essay", String.Empty, False)
        AppHelpers.PopulateNamedValues(cmbCNam, "No data found in stored database.", String.Empty, False)
        AppHelpers.PopulateNamedValues(Field1ComboBox, "Essay", String.Empty, False)
        AppHelpers.PopulateNamedValues(Field2ComboBox, "Essay", String.Empty, False)
        AppHelpers.PopulateNamedValues(Field3ComboBox, "Essay", String.Empty, False)
        AppHelpers.PopulateNamedValues(Field4ComboBox, "Essay", String.Empty, False)
        AppHelpers.PopulateNamedValues(Field5ComboBox, "Essay", String.Empty, False)

        ' Set after population so the question combo opens on this text; AddButton_Click puts the
        ' same text back after each save.
        cmbCNam.Text = "No data found in stored database."

        AppHelpers.SetupAutoComplete(NameTextBox, "The Name of The Question you want to add.", "000000", iColTexts)

        AppHelpers.Reader = AppHelpers.ExecuteReader("select distinct NAME from tblCore")

        If AppHelpers.Reader.HasRows Then
            Do While AppHelpers.Reader.Read
                ' Concatenating with String.Empty turns the field value into a String before it is
                ' added to the suggestion list.
                iColNames.Add(String.Empty & AppHelpers.Reader("NAME"))
            Loop
        End If
        ' Closes the shared reader before anything else in the form uses AppHelpers.Reader.
        AppHelpers.Reader.Close()

        Detail1TextBox.AutoCompleteSource = AutoCompleteSource.CustomSource
        Detail1TextBox.AutoCompleteMode = AutoCompleteMode.Suggest
        Detail1TextBox.AutoCompleteCustomSource = iColNames

        Detail2TextBox.AutoCompleteSource = AutoCompleteSource.CustomSource
        Detail2TextBox.AutoCompleteMode = AutoCompleteMode.Suggest
        Detail2TextBox.AutoCompleteCustomSource = iColNames

        Detail3TextBox.AutoCompleteSource = AutoCompleteSource.CustomSource
        Detail3TextBox.AutoCompleteMode = AutoCompleteMode.Suggest
        Detail3TextBox.AutoCompleteCustomSource = iColNames

        Detail4TextBox.AutoCompleteSource = AutoCompleteSource.CustomSource
        Detail4TextBox.AutoCompleteMode = AutoCompleteMode.Suggest
        Detail4TextBox.AutoCompleteCustomSource = iColNames

        Detail5TextBox.AutoCompleteSource = AutoCompleteSource.CustomSource
        Detail5TextBox.AutoCompleteMode = AutoCompleteMode.Suggest
        Detail5TextBox.AutoCompleteCustomSource = iColNames

        ' The lock is released before the handed-in values are applied below.
        lookupLocked = False

        ' The incoming name also goes into Tag, so closing without saving passes the same name
        ' back through FormClosing.
        If AppHelpers.StatusText <> String.Empty Then
            NameTextBox.Text = AppHelpers.StatusText
            NameTextBox.Tag = AppHelpers.StatusText
        End If
        ' FieldBuffer(0) prefills the first field type and FieldBuffer(1) the first detail box.
        ' Each is applied only when not empty.
        If AppHelpers.FieldBuffer(0) <> String.Empty Then
            Field1ComboBox.Text = AppHelpers.FieldBuffer(0)
        End If
        If AppHelpers.FieldBuffer(1) <> String.Empty Then
            Detail1TextBox.Text = AppHelpers.FieldBuffer(1)
        End If

        ' Clearing the hand-off values means a later load does not apply them again.
        AppHelpers.StatusText = String.Empty
        AppHelpers.FieldBuffer(0) = String.Empty
        AppHelpers.FieldBuffer(1) = String.Empty


        Theme1ComboBox.Text = "Essay"
        Theme2ComboBox.Text = "Essay"

        ' Places each link label 5 pixels below the first panel of its group, which is where it
        ' sits while the optional panels are hidden.
        ThemeLinkLabel.Top = Theme1Panel.Top + Theme1Panel.Height + 5
        FieldLinkLabel.Top = Field1Panel.Top + Field1Panel.Height + 5

    End Sub
    ''' <summary>
    ''' On losing focus, the name box and the four combos pass themselves to CapitalizeWords.
    ''' </summary>
    Private Sub CapitalizeEntry(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            NameTextBox.LostFocus, GenreComboBox.LostFocus, Theme1ComboBox.LostFocus, cmbCNam.LostFocus, Theme2ComboBox.LostFocus
        AppHelpers.CapitalizeWords(sender)
    End Sub
    Private Sub GenreComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenreComboBox.SelectedIndexChanged
        If lookupLocked Then Exit Sub
        ' Uses the Id of the selected ComboItem, plus a fixed suffix from StringTable, to read
        ' methodD values. The first row feeds Theme1 and the second feeds Theme2.
        Dim da As New OleDb.OleDbDataAdapter("Select methodD From tblCore Where ID = " & CType(GenreComboBox.SelectedItem, ComboItem).Id & StringTable.GetString(609241427), AppHelpers.ConnectionString)
        Dim ds As New DataTable
        da.Fill(ds)

        lookupLocked = True
        ' The Try acts as a row check. If there is no such row, or the value can't become a String
        ' (such as DBNull), the box falls back to "Essay". For example, one row sets Theme1 from
        ' it and leaves Theme2 on "Essay".
        Try
            Theme1ComboBox.Text = ds.Rows(0).Item("methodD")
        Catch ex As Exception
            Theme1ComboBox.Text = "Essay"
        End Try

        Try
            Theme2ComboBox.Text = ds.Rows(1).Item("methodD")
        Catch ex As Exception
            Theme2ComboBox.Text = "Essay"
        End Try


        ' All five pairs are cleared first, so values from an earlier type can't remain when the
        ' new type returns fewer rows.
        Field1ComboBox.Text = String.Empty
        Field2ComboBox.Text = String.Empty
        Field3ComboBox.Text = String.Empty
        Field4ComboBox.Text = String.Empty
        Field5ComboBox.Text = String.Empty

        Detail1TextBox.Text = String.Empty
        Detail2TextBox.Text = String.Empty
        Detail3TextBox.Text = String.Empty
        Detail4TextBox.Text = String.Empty
        Detail5TextBox.Text = String.Empty

        ' Second query for the same ID with a different suffix. Row i fills field pair i+1, so at
        ' most five rows are used and any further rows are ignored.
        da = New OleDb.OleDbDataAdapter("Select * From tblCore Where ID = " & CType(GenreComboBox.SelectedItem, ComboItem).Id & StringTable.GetString(609274135), AppHelpers.ConnectionString)
        ds = New DataTable
        da.Fill(ds)
        ' If either column of a row fails, both boxes of that pair are cleared. A methodName that
        ' was set just before a failed NAME read is blanked as well.
        Try
            Field1ComboBox.Text = ds.Rows(0).Item("methodName")
            Detail1TextBox.Text = ds.Rows(0).Item("NAME")
        Catch ex As Exception
            Field1ComboBox.Text = String.Empty
            Detail1TextBox.Text = String.Empty
        End Try

        Try
            Field2ComboBox.Text = ds.Rows(1).Item("methodName")
            Detail2TextBox.Text = ds.Rows(1).Item("NAME")
        Catch ex As Exception
            Field2ComboBox.Text = String.Empty
            Detail2TextBox.Text = String.Empty
        End Try
        Try
            Field3ComboBox.Text = ds.Rows(2).Item("methodName")
            Detail3TextBox.Text = ds.Rows(2).Item("NAME")
        Catch ex As Exception
            Field3ComboBox.Text = String.Empty
            Detail3TextBox.Text = String.Empty
        End Try
        Try
            Field4ComboBox.Text = ds.Rows(3).Item("methodName")
            Detail4TextBox.Text = ds.Rows(3).Item("NAME")
        Catch ex As Exception
            Field4ComboBox.Text = String.Empty
            Detail4TextBox.Text = String.Empty
        End Try

        Try
            Field5ComboBox.Text = ds.Rows(4).Item("methodName")
            Detail5TextBox.Text = ds.Rows(4).Item("NAME")
        Catch ex As Exception
            Field5ComboBox.Text = String.Empty
            Detail5TextBox.Text = String.Empty
        End Try

        lookupLocked = False
    End Sub


    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal, and turns Nothing
    ''' into an empty string. For example, it's becomes it''s.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return If(value, String.Empty).Replace("'", "''")
    End Function
    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        ' Checks run in this order and stop at the first failure, moving focus to the control at
        ' fault. The name needs 2 characters and the other required boxes need 3. The second theme
        ' and fields 2 to 5 are not checked here.
        If NameTextBox.Text.Length < 2 Then
            MsgBox("Write the Name of The Question", MsgBoxStyle.Critical)
            NameTextBox.Focus()
            Exit Sub
        End If
        If GenreComboBox.Text.Length < 3 Then
            MsgBox("Select Question Type", MsgBoxStyle.Critical)
            GenreComboBox.Focus()
            Exit Sub
        End If
        If Theme1ComboBox.Text.Length < 3 Then
            MsgBox("Select Question Category", MsgBoxStyle.Critical)
            Theme1ComboBox.Focus()
            Exit Sub
        End If
        If cmbCNam.Text.Length < 3 Then
            MsgBox("Write The Question", MsgBoxStyle.Critical)
            cmbCNam.Focus()
            Exit Sub
        End If
        If Field1ComboBox.Text.Length < 3 Then
            MsgBox("Write The Format Type.", MsgBoxStyle.Critical)
            Field1ComboBox.Focus()
            Exit Sub
        End If

        ' Text of the confirmation prompt, built from the name, type and question values.
        AppHelpers.PendingText = "This Action can't be reverse and you cant edit later." + vbCrLf + _
                "Are you sure you want to add this?" + vbCrLf + _
                "Information to be Add:" & AppHelpers.LineBreak & _
                "Question Name : " & NameTextBox.Text & AppHelpers.LineBreak & _
                "Typr            : " & GenreComboBox.Text & AppHelpers.LineBreak & _
                "Question Name : " & cmbCNam.Text

        ' Answering No returns before any database command runs.
        If MsgBox(AppHelpers.PendingText, MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Confirm Details To enter") = vbNo Then
            Exit Sub
        End If

        ' Each id is found in one of two ways. A selected list item gives its ComboItem Id. Typed
        ' text is looked up through ExecuteInsertAndGetId, and a negative result stops the save.
        Dim idGen, idCNam, iTh1, idF1, idF2, idF3, idF4, idF5, iTh2 As Integer

        If GenreComboBox.SelectedIndex >= 0 Then
            idGen = CType(GenreComboBox.SelectedItem, ComboItem).Id
        Else
            ' A type typed in by hand is looked up by methodName. If found, it is also added as a
            ' row through the two commands below.
            idGen = CInt(AppHelpers.ExecuteInsertAndGetId("select ID from tblCore where methodName = '" & SqlText(GenreComboBox.Text) & "'"))
            If idGen < 0 Then
                MsgBox("Invalid or Empty Format Type", MsgBoxStyle.Critical)
                Exit Sub
            Else
                ' The new entry lets later saves in this window pick it from the list. It stays
                ' even if the commands below fail.
                GenreComboBox.Items.Add(New ComboItem(idGen, GenreComboBox.Text))
                Try
                    AppHelpers.ExecuteCommand("insert into tblCore (methodName) Values('" & SqlText(GenreComboBox.Text) & StringTable.GetString(609247347) & idGen & "')")
                    ' The methodD text is built from General_, the new id and a fixed StringTable
                    ' suffix. A failure here ends the save after the insert above has already run.
                    AppHelpers.ExecuteCommand("update tblCore set methodD = 'General_" & idGen & StringTable.GetString(609228805))
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Exit Sub
                End Try
            End If
        End If

        ' The question combo is resolved by methodName, the same way as the type.
        If cmbCNam.SelectedIndex >= 0 Then
            idCNam = CType(cmbCNam.SelectedItem, ComboItem).Id
        Else
            idCNam = CInt(AppHelpers.ExecuteInsertAndGetId("select ID from tblCore where methodName = '" & SqlText(cmbCNam.Text) & "'"))
            If idCNam < 0 Then
                MsgBox("Invalid or Empty Question Name Type", MsgBoxStyle.Critical)
                Exit Sub
            Else
                cmbCNam.Items.Add(New ComboItem(idCNam, cmbCNam.Text))
            End If
        End If

        ' Categories are looked up by the NAME column, not by methodName.
        If Theme1ComboBox.SelectedIndex >= 0 Then
            iTh1 = CType(Theme1ComboBox.SelectedItem, ComboItem).Id
        Else
            iTh1 = CInt(AppHelpers.ExecuteInsertAndGetId("select ID from tblCore where NAME = '" & SqlText(Theme1ComboBox.Text) & "'"))
            If iTh1 < 0 Then
                MsgBox("Invalid or Empty Question Category Type", MsgBoxStyle.Critical)
                Exit Sub
            Else
                Theme1ComboBox.Items.Add(New ComboItem(iTh1, Theme1ComboBox.Text))
            End If
        End If

        ' Links the first category to the type. For example, idGen 12 and iTh1 4 give
        ' ('Child_12','4'). This row is written before the core row, so a later failure leaves it
        ' in place.
        Try
            AppHelpers.ExecuteCommand("insert into tblCore (methodD,methodName) Values('" & "Child_" & idGen & "','" & iTh1 & "')")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        ' The second category is saved only when its panel is shown, its text has at least 3
        ' characters and it is not the default "Essay".
        If Theme2Panel.Visible = True And Theme2ComboBox.Text.Length >= 3 And Theme2ComboBox.Text <> "Essay" Then
            If Theme2ComboBox.SelectedIndex >= 0 Then
                iTh2 = CType(Theme2ComboBox.SelectedItem, ComboItem).Id
            Else
                iTh2 = CInt(AppHelpers.ExecuteInsertAndGetId("select ID from tblCore where NAME = '" & SqlText(Theme2ComboBox.Text) & "'"))
                ' If the second category can't be resolved, its row is skipped with no message and
                ' the save goes on to the core row.
                If iTh2 < 0 Then GoTo final_core
                Theme2ComboBox.Items.Add(New ComboItem(iTh2, Theme2ComboBox.Text))
            End If
            Try
                AppHelpers.ExecuteCommand("insert into tblCore (methodD,methodName) Values('" & "Child_" & idGen & "','" & iTh2 & "')")
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                Exit Sub
            End Try
        End If

final_core:

        Try
            ' Core row, built from the escaped question name, a StringTable suffix, idGen and
            ' idCNam. A failure here stops the save with the category rows already written.
            AppHelpers.ExecuteCommand("insert into tblCore (methodD,methodName,NAME) Values('Core_" & SqlText(NameTextBox.Text) & StringTable.GetString(609247347) & idGen & "','" & idCNam & "')")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try

        ' Field 1 is required, so failing to resolve it stops the save. The category and core rows
        ' written above stay.
        If Field1ComboBox.SelectedIndex >= 0 Then
            idF1 = CType(Field1ComboBox.SelectedItem, ComboItem).Id
        Else
            idF1 = CInt(AppHelpers.ExecuteInsertAndGetId("select ID from tblCore where methodName = '" & SqlText(Field1ComboBox.Text) & "'"))
            If idF1 < 0 Then
                MsgBox("Invalid Menu Item Selected", MsgBoxStyle.Information)
                Exit Sub
            Else
                Field1ComboBox.Items.Add(New ComboItem(idF1, Field1ComboBox.Text))
            End If
        End If
        Try
            ' One row per field pair. For example, idGen 12, idF1 7 and the detail Width give
            ' ('Full_12','7','Width'). The detail text is not checked, so an empty detail is
            ' stored as an empty string.
            AppHelpers.ExecuteCommand("insert into tblCore (methodD,methodName,NAME) Values('Full_" & idGen & "','" & idF1 & "','" & SqlText(Detail1TextBox.Text) & "')")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try

        ' Optional pairs are saved only while their panel is visible and the field text has at
        ' least 3 characters. An unresolved field 2 ends the save without the Done message.
        If Field2Panel.Visible = True And Field2ComboBox.Text.Length >= 3 Then
            If Field2ComboBox.SelectedIndex >= 0 Then
                idF2 = CType(Field2ComboBox.SelectedItem, ComboItem).Id
            Else
                idF2 = CInt(AppHelpers.ExecuteInsertAndGetId("select ID from tblCore where methodName = '" & SqlText(Field2ComboBox.Text) & "'"))
                If idF2 < 0 Then
                    MsgBox("Invalid Menu Item Selected", MsgBoxStyle.Information)
                    Exit Sub
                Else
                    Field2ComboBox.Items.Add(New ComboItem(idF2, Field2ComboBox.Text))
                End If
            End If

            Try
                AppHelpers.ExecuteCommand("insert into tblCore (methodD,methodName,NAME) Values('Full_" & idGen & "','" & idF2 & "','" & SqlText(Detail2TextBox.Text) & "')")
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                Exit Sub
            End Try

        End If
        If Field3Panel.Visible = True And Field3ComboBox.Text.Length >= 3 Then
            If Field3ComboBox.SelectedIndex >= 0 Then
                idF3 = CType(Field3ComboBox.SelectedItem, ComboItem).Id
            Else
                idF3 = CInt(AppHelpers.ExecuteInsertAndGetId("select ID from tblCore where methodName = '" & SqlText(Field3ComboBox.Text) & "'"))
                ' For fields 3 to 5, an unresolved field jumps to done_adding. Any later fields
                ' are skipped and Done Adding is still shown.
                If idF3 < 0 Then GoTo done_adding
                Field3ComboBox.Items.Add(New ComboItem(idF3, Field3ComboBox.Text))
            End If

            Try
                AppHelpers.ExecuteCommand("insert into tblCore (methodD,methodName,NAME) Values('Full_" & idGen & "','" & idF3 & "','" & SqlText(Detail3TextBox.Text) & "')")
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                Exit Sub
            End Try

        End If
        If Field4Panel.Visible = True And Field4ComboBox.Text.Length >= 3 Then
            If Field4ComboBox.SelectedIndex >= 0 Then
                idF4 = CType(Field4ComboBox.SelectedItem, ComboItem).Id
            Else
                idF4 = CInt(AppHelpers.ExecuteInsertAndGetId("select ID from tblCore where methodName = '" & SqlText(Field4ComboBox.Text) & "'"))
                If idF4 < 0 Then GoTo done_adding
                Field4ComboBox.Items.Add(New ComboItem(idF4, Field4ComboBox.Text))
            End If

            Try
                AppHelpers.ExecuteCommand("insert into tblCore (methodD,methodName,NAME) Values('Full_" & idGen & "','" & idF4 & "','" & SqlText(Detail4TextBox.Text) & "')")
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                Exit Sub
            End Try

        End If
        If Field5Panel.Visible = True And Field5ComboBox.Text.Length >= 3 Then
            If Field5ComboBox.SelectedIndex >= 0 Then
                idF5 = CType(Field5ComboBox.SelectedItem, ComboItem).Id
            Else
                idF5 = CInt(AppHelpers.ExecuteInsertAndGetId("select ID from tblCore where methodName = '" & SqlText(Field5ComboBox.Text) & "'"))
                If idF5 < 0 Then GoTo done_adding
                Field5ComboBox.Items.Add(New ComboItem(idF5, Field5ComboBox.Text))
            End If

            Try
                AppHelpers.ExecuteCommand("insert into tblCore (methodD,methodName,NAME) Values('Full_" & idGen & "','" & idF5 & "','" & SqlText(Detail5TextBox.Text) & "')")
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                Exit Sub
            End Try

        End If
done_adding:
        MsgBox("Done Adding", MsgBoxStyle.Information)

        ' Keeps the saved name in Tag so FormClosing can hand it back through StatusText.
        NameTextBox.Tag = NameTextBox.Text

        ' Locked while GenreComboBox is cleared, so the change does not start a lookup that would
        ' refill the theme and field boxes.
        lookupLocked = True
        NameTextBox.Text = String.Empty
        GenreComboBox.Text = String.Empty
        cmbCNam.Text = "No data found in stored database."
        lookupLocked = False
        ' Puts the form back in its starting layout: default themes, optional panels hidden and
        ' both link labels shown.
        Theme1ComboBox.Text = "Essay"
        Theme2ComboBox.Text = "Essay"
        Theme2Panel.Visible = False
        ThemeLinkLabel.Visible = True
        Field2Panel.Visible = False
        Field3Panel.Visible = False
        Field4Panel.Visible = False
        Field5Panel.Visible = False
        FieldLinkLabel.Visible = True
        FieldLinkLabel.Top = Field1Panel.Top + Field1Panel.Height + 5
        ' Zero matches the state in which every optional field panel is hidden.
        counter = 0
    End Sub
    Private Sub ThemeLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ThemeLinkLabel.LinkClicked
        ' Shows the second category panel and moves the link label below it. AddButton_Click reads
        ' the panel's Visible flag to decide whether to save it.
        Theme2Panel.Visible = True
        ThemeLinkLabel.Top = Theme2Panel.Top + Theme2Panel.Height + 5
    End Sub
    Private Sub FieldLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles FieldLinkLabel.LinkClicked
        ' counter picks which hidden panel the next click shows, in order 2, 3, 4, 5. The case for
        ' panel 5 leaves it unchanged, and StackFieldPanels recomputes it after every click.
        Select Case counter
            Case 0
                counter = 1
                Field2Panel.Visible = True
            Case 1
                counter = 2
                Field3Panel.Visible = True
            Case 2
                counter = 3
                Field4Panel.Visible = True
            ' With counter 3, panel 5 is shown and counter stays 3. When every panel is visible,
            ' StackFieldPanels leaves it at 3, so further clicks change nothing.
            Case 3
                Field5Panel.Visible = True
        End Select
        ' Re-stacks the panels so a newly shown panel sits just below the last visible one.
        Call StackFieldPanels()
    End Sub
    Private Sub Theme2LinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Theme2LinkLabel.LinkClicked
        ' Once hidden, the second category is left out of the next save, because AddButton_Click
        ' checks Theme2Panel.Visible.
        Theme2Panel.Visible = False
        ThemeLinkLabel.Top = Theme1Panel.Top + Theme2Panel.Height + 5
    End Sub
    ''' <summary>
    ''' One handler serves the four close links; it compares sender with each link to choose which
    ''' panel to hide.
    ''' </summary>
    Private Sub HideFieldPanel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Field2LinkLabel.LinkClicked, Field3LinkLabel.LinkClicked, Field4LinkLabel.LinkClicked, Field5LinkLabel.LinkClicked
        If sender Is Field2LinkLabel Then
            Field2Panel.Visible = False
        ElseIf sender Is Field3LinkLabel Then
            Field3Panel.Visible = False
        ElseIf sender Is Field4LinkLabel Then
            Field4Panel.Visible = False
        ElseIf sender Is Field5LinkLabel Then
            Field5Panel.Visible = False
        End If
        Call StackFieldPanels()
    End Sub
    Private Sub StackFieldPanels()
        ' Stacks the visible optional panels from Field1Panel's bottom edge, 3 pixels apart, and
        ' puts FieldLinkLabel under the last one shown.
        Dim iH As Integer = Field1Panel.Bottom + 3
        If Field2Panel.Visible = True Then
            Field2Panel.Top = iH
            iH = Field2Panel.Bottom + 3
            FieldLinkLabel.Top = iH
        End If
        If Field3Panel.Visible = True Then
            Field3Panel.Top = iH
            iH = Field3Panel.Bottom + 3
            FieldLinkLabel.Top = iH
        End If
        If Field4Panel.Visible = True Then
            Field4Panel.Top = iH
            iH = Field4Panel.Bottom + 3
            FieldLinkLabel.Top = iH
        End If
        If Field5Panel.Visible = True Then
            Field5Panel.Top = iH
            iH = Field5Panel.Bottom + 3
            FieldLinkLabel.Top = iH
        End If
        ' With every optional panel hidden, the link returns under Field1Panel and counter resets
        ' to 0.
        If Field2Panel.Visible = False And Field3Panel.Visible = False And Field4Panel.Visible = False And Field5Panel.Visible = False Then
            FieldLinkLabel.Top = Field1Panel.Top + Field1Panel.Height + 3
            counter = 0
        End If
        ' The checks run from panel 5 down to panel 2, so the lowest-numbered hidden panel sets
        ' counter last. For example, with 2 and 4 visible and 3 and 5 hidden, counter ends at 1,
        ' and the next click shows panel 3.
        If Field5Panel.Visible = False Then
            counter = 3
        End If

        If Field4Panel.Visible = False Then
            counter = 2
        End If

        If Field3Panel.Visible = False Then
            counter = 1
        End If
        If Field2Panel.Visible = False Then
            counter = 0
        End If
    End Sub

    Private Sub CleanDetailText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail1TextBox.LostFocus _
        , Detail2TextBox.LostFocus, Detail3TextBox.LostFocus, Detail4TextBox.LostFocus, Detail5TextBox.LostFocus
        ' Each detail box passes itself to CleanTextBoxText when it loses focus.
        AppHelpers.CleanTextBoxText(CType(sender, TextBox))
    End Sub
    Private Sub SearchLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles SearchLinkLabel.LinkClicked
        ' Opens the default instance of frmQA as a child of frmMDI, restores it from minimized or
        ' maximized, and brings it to the front.
        frmQA.MdiParent = frmMDI
        frmQA.Show()
        frmQA.WindowState = FormWindowState.Normal
        frmQA.BringToFront()
    End Sub
    Private Sub CategoriesLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles CategoriesLinkLabel.LinkClicked
        ' Opens frmQC the same way, as a restored MDI child brought to the front.
        frmQC.MdiParent = frmMDI
        frmQC.Show()
        frmQC.WindowState = FormWindowState.Normal
        frmQC.BringToFront()
    End Sub
End Class
