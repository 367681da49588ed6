Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.CompilerServices

' frmMain, the prescription window, created as frmAbout opens it, on the tests' connection. Its
' Load stops at a hidden string, so the jobs run on the created form; the open visit (_patientId)
' is set as opening one sets it.
Public Class frmMainTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance for each test, so each test gets its own frmMain, which Dispose
    ''' releases when the test ends.
    ''' </summary>
    Private ReadOnly form As New frmMain

    Public Sub New()
        TestDb.Open()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ''' <summary>
    ''' GetField returns Nothing for an unknown name, so a misspelt field fails with
    ''' NullReferenceException at the GetValue or SetValue that follows.
    ''' </summary>
    Private Function Member(ByVal name As String) As FieldInfo
        Return GetType(frmMain).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic)
    End Function

    ''' <summary>
    ''' Invoke wraps any exception thrown inside the handler in a TargetInvocationException, which a
    ''' test would see in place of the handler's own error.
    ''' </summary>
    Private Function Run(ByVal name As String, ParamArray args() As Object) As Object
        Return GetType(frmMain).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, args)
    End Function

    ' The visit's drug list as frmMain.DrugList.vb names its columns, bound to the grid.
    Private Function DrugList(ParamArray drugs() As String) As DataTable
        Dim table As New DataTable
        ' The columns take the names that the form's drug-list code uses, and School holds the
        ' drug name.
        For Each column As String In {"CertificateID", "CountRow", "Board", "School", "Subject", "ISBN"}
            table.Columns.Add(column)
        Next
        For index As Integer = 0 To drugs.Length - 1
            ' Row index i gets id i+1, the 70, "Tab", the drug, dose "1+0+1" and advice "after
            ' meal i", so with two drugs row 1 holds Seclo and "after meal 1".
            table.Rows.Add(index + 1, 70, "Tab", drugs(index), "1+0+1", "after meal " & index)
        Next
        ' Both the form's private table and the grid's DataSource are set, so the handlers that
        ' read _dataTable see what the grid shows.
        Member("_dataTable").SetValue(form, table)
        form.DGV.DataSource = table
        Return table
    End Function

    <Fact>
    Public Sub EveryDeclaredControlIsPlacedAndEveryButtonClickReachesItsHandler()
        ' The key Control keeps its Click handlers under (Mono's name, then .NET's).
        Dim clickKey As Object = If(GetType(Control).GetField("ClickEvent", BindingFlags.NonPublic Or BindingFlags.Static), GetType(Control).GetField("EventClick", BindingFlags.NonPublic Or BindingFlags.Static)).GetValue(Nothing)
        ' clickOf reads the component's protected Events list and returns the delegate stored
        ' under the Click key, or Nothing when no handler is attached.
        Dim clickOf = Function(button As Object) CType(GetType(Component).GetProperty("Events", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(button), EventHandlerList)(clickKey)
        ' VB marks the backing field of each WithEvents member with
        ' AccessedThroughPropertyAttribute, so the loop visits every control declared WithEvents.
        For Each field As FieldInfo In GetType(frmMain).GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(f) f.IsDefined(GetType(AccessedThroughPropertyAttribute), False))
            Dim value As Object = field.GetValue(form)
            Assert.True(value IsNot Nothing, field.Name)
            ' A ContextMenuStrip is not placed inside a parent control, so it is left out of the
            ' parent check.
            If TypeOf value Is Control AndAlso Not TypeOf value Is ContextMenuStrip Then Assert.True(CType(value, Control).Parent IsNot Nothing, field.Name)
            If TypeOf value Is Button Then Assert.True(clickOf(value) IsNot Nothing AndAlso clickOf(value).Target Is form, field.Name)
        Next
        Assert.True(form.KeyPreview)
        ' Method gives the handler each button's Click delegate points to, read in the order of
        ' the button array.
        Assert.Equal({"SaveVisit", "OpenVisit", "ShowPreview", "SaveDrugList", "OpenDrugList", "SaveProfile", "LoadProfile"},
                     {form.btnSaveAll, form.btnOpen, form.btnPreview, form.btnSvList, form.btnOpList, form.btnSvProf, form.btnOpProf}.Select(Function(b) clickOf(b).Method.Name))
    End Sub

    <Fact>
    Public Sub EditFillsTheInputsFromTheRowAndCancelLeavesEditMode()
        DrugList("Napa", "Seclo")
        ' Cell (3, 1) is the School column of the second row, so the edit loads Seclo and its dose
        ' and advice.
        Events.Raise(form.DGV, "CellDoubleClick", New DataGridViewCellEventArgs(3, 1))
        Assert.Equal({"Seclo", "Tab", "1+0+1", "after meal 1"}, {form.cmbDrug.Text, form.cmbForm.Text, form.txtDose.Text, form.txtDAdv.Text})
        Assert.True(form.btnChng.Enabled)
        Assert.False(form.TabControl2.Enabled)

        Events.Raise(form.btnCancel, "Click")
        ' Cancel puts the empty-choice text into both combos and clears dose and advice.
        Dim none As String = StringTable.GetString(609250638)
        Assert.Equal({none, none, "", ""}, {form.cmbDrug.Text, form.cmbForm.Text, form.txtDose.Text, form.txtDAdv.Text})
        Assert.False(form.btnChng.Enabled)
        Assert.True(form.TabControl2.Enabled)
    End Sub

    <Fact>
    Public Sub MoveStopsAtTheEndsOfTheList()
        Dim table As DataTable = DrugList("Napa", "Seclo")
        ' Down on the last row and then Up on the first row: neither shows a box nor moves a row,
        ' so the table keeps its order.
        Dim said = Dialogs.Answering(DialogResult.OK, Sub()
                                                          form.DGV.CurrentCell = form.DGV(3, 1)
                                                          Events.Raise(form.btnDown, "Click")
                                                          form.DGV.CurrentCell = form.DGV(3, 0)
                                                          Events.Raise(form.btnUp, "Click")
                                                      End Sub)
        Assert.Empty(said)
        Assert.Equal({"Napa", "Seclo"}, table.Rows.Cast(Of DataRow).Select(Function(row) row("School")))
    End Sub

    <Fact>
    Public Sub AddAsksForADrugAndSendsANewOneToFrmMQAdd()
        Member("_patientId").SetValue(form, 5)
        ' With a visit open but no drug typed, Add asks for a drug first.
        Assert.Equal({"Zgjidhni shkollen dhe dërgueseun."}, Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.btnAdd, "Click")))

        form.cmbDrug.Text = "Napa Extra"
        form.cmbForm.Text = "Tab"
        form.txtDose.Text = "1+0+1"
        form.txtDAdv.Text = "after meal"
        AppHelpers.PassedValue = 0
        ' Cancel answers every box: two appear, the last being the error text asserted below.
        Dim said = Dialogs.Answering(DialogResult.Cancel, Sub() Events.Raise(form.btnAdd, "Click"))
        ' My.Forms gives the default instance, the same frmMQAdd that the Add handler filled with
        ' the typed drug.
        Dim board = Jelly.My.Forms.frmMQAdd
        Assert.Equal({"Napa Extra", "Tab", "1+0+1", "after meal"}, {board.txtDNam.Text, board.txtForm.Text, board.txtDose.Text, board.txtAdv.Text})
        Assert.Equal({2, "Diçka shkoi keq."}, {said.Count, said.Last()})
    End Sub

    <Fact>
    Public Sub ClicksOnAGridsHeaderRowDoNothing()
        ' .NET's grid raises its cell events for the header row with row index -1; Mono's reads
        ' the cell first, so the handlers are called here as .NET's grid calls them.
        DrugList("Napa")
        ' Row index -1 is the header row, and the arguments carry a left double-click.
        Dim header As New DataGridViewCellMouseEventArgs(0, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Assert.Empty(Dialogs.Answering(DialogResult.OK, Sub()
                                                            ' These four handlers take cell mouse arguments and
                                                            ' the next five take cell arguments; each is called
                                                            ' with a Nothing sender and must return without a
                                                            ' box or an exception.
                                                            For Each handler As String In {"InsertAdviceSet", "FillDetailsFromRow", "PickClassBrand", "PickGenericBrand"}
                                                                Run(handler, Nothing, header)
                                                            Next
                                                            For Each handler As String In {"EditDoubleClickedRow", "PickGeneric", "OpenLinkInBrowser", "LoadGenericBrands", "ReplaceDrugByBrand"}
                                                                Run(handler, Nothing, New DataGridViewCellEventArgs(0, -1))
                                                            Next
                                                        End Sub))
        ' btnChng stays disabled, so no handler went into edit mode from the header row.
        Assert.False(form.btnChng.Enabled)
    End Sub

    ' The drug and form lists as the window's Load fills them: the empty choice first, then the
    ' list's entries.
    Private Sub DrugChoices()
        Dim none As String = StringTable.GetString(609250638)
        ' Index 0 is the empty choice and index 1 a ComboItem, so a later test selects the drug at
        ' index 1 and expects index 0 when no drug is chosen.
        form.cmbDrug.Items.AddRange({none, New ComboItem(3, "Napa")})
        form.cmbForm.Items.AddRange({none, New ComboItem(1, "Tab")})
    End Sub

    <Fact>
    Public Sub AddGoesOnWithNoDrugChosenAndTellsWhenTheFormIsNotRecorded()
        Member("_patientId").SetValue(form, 5)
        ' With no drugs the table starts empty, so one added row shows exactly what Add wrote.
        Dim table As DataTable = DrugList()
        DrugChoices()
        form.cmbDrug.Text = ""
        form.txtDAdv.Text = "after meal"
        ' An empty drug text brings no box and still adds a row that carries only the advice.
        Assert.Empty(Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.btnAdd, "Click")))
        Assert.Equal({"after meal"}, table.Rows.Cast(Of DataRow).Select(Function(row) row("ISBN")))

        ' A form typed, not chosen from its list, can't be recorded with the drug: the user is told.
        Member("_ignoreComboChange").SetValue(form, True)
        ' _ignoreComboChange is raised around the selection so that choosing the drug does not run
        ' the combo's change handling, then lowered again.
        form.cmbDrug.SelectedIndex = 1
        Member("_ignoreComboChange").SetValue(form, False)
        form.cmbForm.Text = "Syrup"
        form.txtDAdv.Text = "before meal"
        ' One box is shown, yet the table gains its second row: the drug is added while the typed
        ' form is not recorded.
        Assert.Single(Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.btnAdd, "Click")))
        Assert.Equal(2, table.Rows.Count)
    End Sub

    <Fact>
    Public Sub UpdateGoesOnWithNoDrugChosen()
        DrugList("Napa")
        DrugChoices()
        ' The change works on the current row, so row 0 is made current first.
        form.DGV.CurrentCell = form.DGV(3, 0)
        form.cmbDrug.Text = ""
        form.txtDAdv.Text = "after meal"
        ' The boxes are answered but not checked; afterwards both combos point at index 0, the
        ' empty choice.
        Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.btnChng, "Click"))
        Assert.Equal({0, 0}, {form.cmbDrug.SelectedIndex, form.cmbForm.SelectedIndex})
    End Sub

    <Fact>
    Public Sub ChoosingADrugsEntryTellsWhenItIsNotWritten()
        Dim table As DataTable = DrugList("Napa")
        form.DGV.CurrentCell = form.DGV(3, 0)
        Dim entries As New DataTable
        entries.Columns.Add("Name")
        entries.Rows.Add("Napa Extra")
        form.DGVBrand.DataSource = entries
        ' One box is shown and the table still holds Napa, so choosing the entry did not write it
        ' into the row.
        Assert.Single(Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.DGVBrand, "CellDoubleClick", New DataGridViewCellEventArgs(0, 0))))
        Assert.Equal("Napa", table.Rows(0)("School"))
    End Sub

    <Fact>
    Public Sub FillListBoxGivesBackWhatJoinListItemsJoined()
        Dim list As New ListBox
        Dim back As New ListBox
        ' Three cases: an empty list, one item, and three items with spaces inside them.
        For Each items As String() In New String()() {New String() {}, New String() {"Fever"}, New String() {"Fever", "Dry cough", "Head ache"}}
            list.Items.Clear()
            list.Items.AddRange(items)
            ' A left-over item is added to back on each pass, so the assert also shows that
            ' FillListBox clears the list before filling it.
            back.Items.Add("left over")
            ' The string JoinListItems returns goes straight to FillListBox, and the round trip
            ' must give back the same items.
            Run("FillListBox", Run("JoinListItems", list), back)
            Assert.Equal(items, back.Items.Cast(Of String)())
        Next
    End Sub

    <Fact>
    Public Sub DxAndDDRemoveTheirSelectedItem()
        Member("_patientId").SetValue(form, 5)
        form.lstDx.Items.AddRange({"Typhoid", "Malaria"})
        form.lstDx.SelectedIndex = 0
        form.lstDD.Items.AddRange({"Dengue", "Flu"})
        form.lstDD.SelectedIndex = 1
        ' Each remove button removes its own list's selected item: Typhoid at index 0 from lstDx
        ' and Flu at index 1 from lstDD.
        Events.Raise(form.btnDxRem, "Click")
        Events.Raise(form.btnDDRem, "Click")
        Assert.Equal({"Malaria"}, form.lstDx.Items.Cast(Of String)())
        Assert.Equal({"Dengue"}, form.lstDD.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub TypingInAPointListsItsLineAndCtrlSpaceWritesTheChosenWordThere()
        Member("_patientId").SetValue(form, 5)
        form.lstWord.Items.AddRange({"Paracetamol", "Pantoprazole"})
        Dim box As TextBox = form.txtPnt1
        box.Text = "Fever" & vbLf & "Pan"
        ' With the caret at the end of the text, it sits on the last line, Pan, which TextChanged
        ' copies into txtWord.
        box.SelectionStart = box.TextLength
        Events.Raise(box, "TextChanged")
        Assert.Equal("Pan", form.txtWord.Text)

        Events.Raise(box, "KeyDown", New KeyEventArgs(Keys.Right))
        Events.Raise(box, "KeyDown", New KeyEventArgs(Keys.Right))
        ' After the two Right keys, Ctrl+Space writes Pantoprazole over the line Pan and leaves
        ' Fever as it was.
        Events.Raise(box, "KeyDown", New KeyEventArgs(Keys.Control Or Keys.Space))
        Assert.Equal({"Fever", "Pantoprazole"}, box.Lines)

        ' A line with more lines after it: only that line is listed and replaced.
        box.Text = "Fever" & vbCrLf & "Pan" & vbCrLf & "Cough"
        ' In "Fever" CrLf "Pan" CrLf "Cough", Fever takes 0 to 4, the CrLf 5 and 6, Pan 7 to 9, so
        ' position 10 is just after Pan and the middle line is the one listed.
        box.SelectionStart = 10
        Events.Raise(box, "TextChanged")
        Assert.Equal("Pan", form.txtWord.Text)
        Events.Raise(box, "KeyDown", New KeyEventArgs(Keys.Control Or Keys.Space))
        ' Only the middle line changes, and both CrLf separators are kept.
        Assert.Equal("Fever" & vbCrLf & "Pantoprazole" & vbCrLf & "Cough", box.Text)
    End Sub

    <Fact>
    Public Sub SaveAsksForTheAgeAndTheName()
        Member("_patientId").SetValue(form, 5)
        ' On an empty form the save stops at the first check, the age; once the age is typed, the
        ' next box is the name check.
        Assert.Equal({StringTable.GetString(609248144)}, Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.btnSaveAll, "Click")))
        form.txtAge.Text = "40"
        Assert.Equal({StringTable.GetString(609248104)}, Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.btnSaveAll, "Click")))
    End Sub

    <Fact>
    Public Sub ClosingAsksToSaveOnlyAChangedOpenVisit()
        ' The same closing arguments, with Cancel False, serve both raises.
        Dim closing As New FormClosingEventArgs(CloseReason.UserClosing, False)
        Member("_patientId").SetValue(form, 5)
        ' With a visit open but nothing typed, closing asks nothing; once a name is typed, one
        ' question appears.
        Assert.Empty(Dialogs.Answering(DialogResult.No, Sub() Events.Raise(form, "FormClosing", closing)))
        form.txtNam.Text = "Rahim"
        Assert.Equal({StringTable.GetString(609230993)}, Dialogs.Answering(DialogResult.No, Sub() Events.Raise(form, "FormClosing", closing)))
    End Sub

    <Fact>
    Public Sub OpenShowsFrmNewAndTakesTheVisitChosenThere()
        ' These are the values frmNew leaves when a visit is chosen there; Open copies PatientId
        ' and VisitId into the form's private fields.
        AppHelpers.PatientId = 7
        AppHelpers.VisitId = 70
        AppHelpers.VisitDate = "14/12/2026"
        ' frmNew, then the profile list LoadProfile opens for the visit (frmSOpt).
        Assert.Equal(2, Dialogs.Answering(DialogResult.Cancel, Sub() Events.Raise(form.btnOpen, "Click")).Count)
        Assert.Equal({7, 70}, {Member("_patientId").GetValue(form), Member("_visitId").GetValue(form)})
    End Sub

    <Fact>
    Public Sub SetAndProfileOpenTheirLists()
        Member("_patientId").SetValue(form, 7)
        ' Each button opens one list, answered with Cancel, so two boxes appear in all.
        Assert.Equal(2, Dialogs.Answering(DialogResult.Cancel, Sub()
                                                                   Events.Raise(form.btnOpList, "Click")
                                                                   Events.Raise(form.btnOpProf, "Click")
                                                               End Sub).Count)
    End Sub

    <Fact>
    Public Sub PreviewHandsTheVisitToThePrintPreview()
        ' Preview copies the form's visit fields into AppHelpers for frmPreview, the reverse of
        ' what Open does.
        Member("_patientId").SetValue(form, 7)
        Member("_visitId").SetValue(form, 70)
        Member("_visitDate").SetValue(form, "14/12/2026")
        Events.Raise(form.btnPreview, "Click")
        Dim preview As Form = Jelly.My.Forms.frmPreview
        Assert.True(preview.Visible)
        ' The preview is closed so the default instance does not stay shown after the test.
        preview.Close()
        Assert.Equal({7, 70}, {AppHelpers.PatientId, AppHelpers.VisitId})
        Assert.Equal("14/12/2026", AppHelpers.VisitDate)
    End Sub
End Class
