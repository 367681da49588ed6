' frmQAdd, and the question search (frmQA) and categories (frmQC) it opens.
Public Class QuestionFormsTests

    Public Sub New()
        ' A new instance runs for each test, so every test starts with the test database open.
        TestDb.Open()
    End Sub

    ' Shows frmQAdd. Its Load stops at its first list fill (the text "Essay" given as SQL) with
    ' its guard raised, so picking a type runs no lookup; the error is taken (TestDb) as the
    ' error window's Continue does, and the form shows.
    Private Function Opened() As frmQAdd
        Dim form As New frmQAdd
        form.Show()
        Return form
    End Function

    Private Sub Pick(ByVal box As ComboBox, ByVal id As Integer, ByVal text As String)
        ' Items.Add returns the new item's index, so setting SelectedIndex to it raises the
        ' combo's change events as a user's pick would; the ComboItem carries the id that the save
        ' writes.
        box.SelectedIndex = box.Items.Add(New ComboItem(id, text))
    End Sub

    Private Sub Click(ByVal link As LinkLabel)
        Events.Raise(link, "LinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
    End Sub

    ' methodName/NAME of the rows whose methodD is given, in the order written.
    Private Function Rows(ByVal methodD As String) As String()
        Dim found As New List(Of String)
        Dim reader = AppHelpers.ExecuteReader("SELECT methodName, NAME FROM tblCore WHERE methodD = '" & methodD & "' ORDER BY ID")
        Do While reader.Read
            found.Add(reader(0) & "/" & reader(1))
        Loop
        ' The reader is closed here because the caller gets only the strings and has no way to
        ' close it.
        reader.Close()
        Return found.ToArray()
    End Function

    Private Function FillIn(ByVal genreId As Integer) As frmQAdd
        ' The genre id goes into the methodD keys (Child_9101, Full_9101), so each test reads only
        ' its own rows; theme 9121 and field 31 fill the first category and format.
        Dim form As frmQAdd = Opened()
        form.NameTextBox.Text = "Question " & genreId
        Pick(form.GenreComboBox, genreId, "Type " & genreId)
        Pick(form.cmbCNam, 11, "Name " & genreId)
        Pick(form.Theme1ComboBox, 9121, "Category A")
        Pick(form.Field1ComboBox, 31, "Format A")
        form.Detail1TextBox.Text = "Detail A"
        Return form
    End Function

    ' The question's own row (Core_) stops at hidden string 609247347: the save shows the error
    ' and stops there, before the format rows, and keeps what was typed.
    <Fact>
    Public Sub SaveWritesTheCategoryRowsThenStopsAtTheCoreRowAndKeepsTheForm()
        Dim form As frmQAdd = FillIn(9101)
        Click(form.ThemeLinkLabel)
        Pick(form.Theme2ComboBox, 9122, "Category B")
        Click(form.FieldLinkLabel)
        Pick(form.Field2ComboBox, 32, "Format B")
        form.Detail2TextBox.Text = "Detail B"

        Dim said = Dialogs.Answering(DialogResult.Yes, Sub() Events.Raise(form.AddButton, "Click"))

        ' Before the stop, both theme ids were written as Child_ rows in order and no Full_ format
        ' rows were written; the name and the second format panel are kept for a retry.
        Assert.DoesNotContain("Done Adding", said)
        Assert.Equal({"9121/", "9122/"}, Rows("Child_9101"))
        Assert.Empty(Rows("Full_9101"))
        Assert.StartsWith("Question 9101", form.NameTextBox.Text)
        Assert.True(form.Field2Panel.Visible)
        form.Close()
    End Sub

    <Fact>
    Public Sub SaveNeedsANameAndSkipsThePlaceholderCategory()
        Dim form As frmQAdd = FillIn(9102)
        form.NameTextBox.Text = String.Empty
        ' An empty name is refused before anything is written, so no Child_9102 row exists yet.
        Assert.Equal({"Write the Name of The Question"}, Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.AddButton, "Click")))
        Assert.Empty(Rows("Child_9102"))

        form.NameTextBox.Text = "Question 9102"
        Click(form.ThemeLinkLabel)
        ' Typing "Essay" into the second category leaves it as the placeholder, so only the first
        ' category, 9121, is written.
        form.Theme2ComboBox.Text = "Essay"
        Dialogs.Answering(DialogResult.Yes, Sub() Events.Raise(form.AddButton, "Click"))
        Assert.Equal({"9121/"}, Rows("Child_9102"))
        form.Close()
    End Sub

    <Fact>
    Public Sub MoreOptionsShowsFormatPanelsInTurnStackedUnderTheFirstAndXHidesThem()
        Dim form As frmQAdd = Opened()
        ' Each More click shows the first hidden format panel, here 2, 3, 4 and then 5.
        For Each shown As Panel In {form.Field2Panel, form.Field3Panel, form.Field4Panel, form.Field5Panel}
            Assert.False(shown.Visible)
            Click(form.FieldLinkLabel)
            Assert.True(shown.Visible)
        Next
        ' Hiding panel 3 moves panel 4 up to 3 pixels under panel 2 and the More link to 3 pixels
        ' under panel 5; the next More click shows panel 3 again under panel 2.
        Click(form.Field3LinkLabel)
        Assert.False(form.Field3Panel.Visible)
        Assert.Equal(form.Field2Panel.Bottom + 3, form.Field4Panel.Top)
        Assert.Equal(form.Field5Panel.Bottom + 3, form.FieldLinkLabel.Top)
        Click(form.FieldLinkLabel)
        Assert.True(form.Field3Panel.Visible)
        Assert.Equal(form.Field2Panel.Bottom + 3, form.Field3Panel.Top)

        Click(form.ThemeLinkLabel)
        Assert.True(form.Theme2Panel.Visible)
        Click(form.Theme2LinkLabel)
        Assert.False(form.Theme2Panel.Visible)
        form.Close()
    End Sub

    <Fact>
    Public Sub AdvanceSearchAndCategoriesOpenInsideFrmMDI()
        ' The form is never shown; clicking the links opens frmQA and frmQC as children of the
        ' default frmMDI instance.
        Dim form As New frmQAdd
        Click(form.SearchLinkLabel)
        Click(form.CategoriesLinkLabel)
        Assert.Same(Jelly.My.MyProject.Forms.frmMDI, Jelly.My.MyProject.Forms.frmQA.MdiParent)
        Assert.Same(Jelly.My.MyProject.Forms.frmMDI, Jelly.My.MyProject.Forms.frmQC.MdiParent)
        Jelly.My.MyProject.Forms.frmQA.Dispose()
        Jelly.My.MyProject.Forms.frmQC.Dispose()
    End Sub

    <Fact>
    Public Sub QuestionSearchListsTheSavedQuestionsHoldingTheSearchText()
        AppHelpers.ExecuteCommand("INSERT INTO tblCore (methodD) VALUES ('Core_Fever Chart')")
        AppHelpers.ExecuteCommand("INSERT INTO tblCore (methodD) VALUES ('Core_Cough Note')")
        Dim search As New frmQA
        Events.Raise(search, "Load")
        ' names is a lazy query, so it reads lstQ again after the search text changes; the Core_
        ' prefix is dropped in the list.
        Dim names = search.lstQ.Items.Cast(Of Object).Select(Function(q) q.ToString())
        Assert.Superset(New HashSet(Of String)({"Fever Chart", "Cough Note"}), New HashSet(Of String)(names))
        ' "ever ch" matches inside "Fever Chart" despite the capital C, so the search is a
        ' case-insensitive contains match.
        search.txtSearch.Text = "ever ch"
        Assert.Equal({"Fever Chart"}, names)
    End Sub

    <Fact>
    Public Sub CategoriesListsTheRowsThatAQuestionTypeLinks()
        AppHelpers.ExecuteCommand("INSERT INTO tblCore (NAME) VALUES ('Linked Category')")
        AppHelpers.ExecuteCommand("INSERT INTO tblCore (NAME) VALUES ('Loose Category')")
        ' Copies the Linked Category row's ID into the methodName of a Child_9103 row, linking it
        ' to question type 9103; Loose Category gets no such row and must stay off the list.
        AppHelpers.ExecuteCommand("INSERT INTO tblCore (methodD, methodName) SELECT 'Child_9103', ID FROM tblCore WHERE NAME = 'Linked Category'")
        Dim categories As New frmQC
        Events.Raise(categories, "Load")
        Dim names = categories.lstCat.Items.Cast(Of Object).Select(Function(c) c.ToString())
        Assert.Contains("Linked Category", names)
        Assert.DoesNotContain("Loose Category", names)
    End Sub
End Class
