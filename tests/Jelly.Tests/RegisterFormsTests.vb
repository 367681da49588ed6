' The register and lookup forms (frmAppn, frmPtFind, frmDrug2, frmSingle, frmGenericConnect), run
' through their own handlers on forms that are created but not shown.
Public Class RegisterFormsTests

    Public Sub New()
        TestDb.Open()
    End Sub

    ' Runs a job as the user does, answering its message boxes with Yes, and returns what they said.
    ' frmAppn's and frmDrug2's Load stop at hidden string 609275927 (CreateBorderedPictureBox); then
    ' frmAppn's list stops in RowEnter (ShowRow reads the frames Load was to name with hidden string
    ' 609254987) and frmDrug2's Add at hidden string 609276383 (the new id). What a job did before
    ' its stop stays, and the tests read that.
    Private Shared Function Run(ByVal job As Action) As List(Of String)
        Try
            ' Any exception the job throws at its stop is swallowed here, so the messages shown
            ' before it are still returned from Dialogs.Said.
            Dialogs.Answering(DialogResult.Yes, job)
        Catch ex As Exception
        End Try
        Return Dialogs.Said
    End Function

    Private Shared Function Names(ByVal grid As DataGridView) As String()
        ' Column 1 holds the name in each grid these tests read.
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToArray()
    End Function

    Private Shared Sub AddPatient(ByVal name As String, ByVal entered As String, ByVal visit As String, Optional ByVal pid As Integer = 0)
        ' entered fills DateLog and visit fills DOB, both as dd/MM/yyyy text; age 30 and EntryType
        ' 'Entry' are fixed, and pid defaults to 0.
        AppHelpers.ExecuteCommand("INSERT INTO Patient (DateLog, DOB, Name, Sex, Age, AgeUnit, Address, Mobile, Email, Occupation, EntryType, PatientID, CampOffice)" &
            " VALUES ('" & entered & "', '" & visit & "', '" & name & "', 'Male', 30, 'Years', 'Camp Road', '0300', '', 'Cook', 'Entry', " & pid & ", 'C1')")
    End Sub

    ' A register loaded as the menu opens it, listing the entries of one day (a fresh form each
    ' time: after the list's stop, Mono's grid lists no more rows).
    Private Shared Function Register(ByVal day As Date, Optional ByVal byVisit As Boolean = False) As frmAppn
        Dim form As New frmAppn
        Run(Sub() Events.Raise(form, "Load"))
        ' VisitOption is set before the date, so the date change lists by visit date (DOB) rather
        ' than by entry date (DateLog).
        form.VisitOption.Checked = byVisit
        ' Setting the picker value fills the list; it goes through Run because the fill stops in
        ' RowEnter.
        Run(Sub() form.EntryDatePicker.Value = day)
        Return form
    End Function

    <Fact>
    Public Sub AppnListsOneDaysEntriesByEntryDateOrByVisitDate()
        ' Worked case: Day Entry was entered on 3 March with a visit on 4 March, and Day Visit is
        ' the other way round, so 3 March by entry lists Day Entry and by visit lists Day Visit.
        AddPatient("Day Entry", "03/03/2031", "04/03/2031")
        AddPatient("Day Visit", "04/03/2031", "03/03/2031")
        Assert.Equal({"Day Entry"}, Names(Register(#3/3/2031#).RecordGrid))
        Assert.Equal({"Day Visit"}, Names(Register(#3/3/2031#, True).RecordGrid))
        ' A day of 12 or less is taken as the day, not as the month.
        AddPatient("Ninth April", "09/04/2031", "09/04/2031")
        AddPatient("Fourth September", "04/09/2031", "04/09/2031")
        ' #4/9/2031# is VB's month/day literal, 9 April; only "09/04/2031" read day first gives 9
        ' April, so Fourth September, "04/09/2031", is left out.
        Assert.Equal({"Ninth April"}, Names(Register(#4/9/2031#).RecordGrid))
    End Sub

    <Fact>
    Public Sub AppnAddInsertsAPerson()
        Dim form As New frmAppn
        Run(Sub() Events.Raise(form, "Load"))
        Run(Sub() Events.Raise(form.NewButton, "Click"))
        Assert.Equal({"Invalid Name"}, Run(Sub() Events.Raise(form.AddButton, "Click")))
        form.NameTextBox.Text = "Added Camper" : form.MobileTextBox.Text = "0301"
        Assert.Equal({"Record added"}, Run(Sub() Events.Raise(form.AddButton, "Click")))
        ' The inserted row is expected to carry age 45, entry type Entry and today's date as
        ' DateLog, none of which the test typed.
        Assert.True(AppHelpers.RecordExists("SELECT COUNT(*) FROM Patient WHERE Name = 'Added Camper' AND Mobile = '0301' AND Age = 45" &
            " AND EntryType = 'Entry' AND DateLog = #" & Format(Today, "yyyy-MM-dd") & "#"))
    End Sub

    <Fact>
    Public Sub AppnEditAndSaveUpdateTheSelectedRow()
        AddPatient("Before Edit", "05/03/2031", "05/03/2031")
        ' The register lists the row entered on 5 March, which makes it the selected row that Edit
        ' and Save act on.
        Dim form As frmAppn = Register(#3/5/2031#)
        Run(Sub() Events.Raise(form.EditButton, "Click"))
        form.NameTextBox.Text = "After Edit"
        Run(Sub() Events.Raise(form.SaveButton, "Click"))
        Assert.True(AppHelpers.RecordExists("SELECT COUNT(*) FROM Patient WHERE Name = 'After Edit'"))
        Assert.False(AppHelpers.RecordExists("SELECT COUNT(*) FROM Patient WHERE Name = 'Before Edit'"))
    End Sub

    <Fact>
    Public Sub AppnDeleteRemovesTheRowAfterTheQuestion()
        AddPatient("To Delete", "06/03/2031", "06/03/2031")
        Dim form As frmAppn = Register(#3/6/2031#)
        ' No leaves the row; the second click goes through Run and answers Yes, giving the
        ' question and then the deletion message.
        Dialogs.Answering(DialogResult.No, Sub() Events.Raise(form.DeleteButton, "Click"))
        Assert.True(AppHelpers.RecordExists("SELECT COUNT(*) FROM Patient WHERE Name = 'To Delete'"))
        Assert.Equal({"Do you want to delete record of 'To Delete' ?", "Record deleted"}, Run(Sub() Events.Raise(form.DeleteButton, "Click")))
        Assert.False(AppHelpers.RecordExists("SELECT COUNT(*) FROM Patient WHERE Name = 'To Delete'"))
    End Sub

    <Fact>
    Public Sub AppnChoosingAPidFillsTheFieldsFromTheEarlierEntry()
        AddPatient("Earlier Entry", "07/03/2031", "07/03/2031", 7001)
        Dim form As New frmAppn
        Run(Sub() Events.Raise(form, "Load"))
        ' Choosing pid 7001, expected at index 0, copies the earlier entry's name and occupation
        ' into the form.
        form.PidCombo.SelectedIndex = 0
        Assert.Equal("Earlier Entry", form.NameTextBox.Text)
        Assert.Equal("Cook", form.OccupationCombo.Text)
    End Sub

    <Fact>
    Public Sub AppnFindTakesTheIdChosenInThePatientPicker()
        ' Viewed 0 days ago writes a ptjanch row dated today, so the picker's date range lists
        ' Picked Patient.
        Viewed(7002, "Picked Patient", "0399", "Hill", 0)
        AddPatient("Camp Visit Of Picked", "08/03/2031", "08/03/2031", 7002)
        Dim form As New frmAppn
        Run(Sub() Events.Raise(form, "Load"))
        ' FindButton's handler waits on the picker, so a timer polls every 50 ms for an open
        ' frmPtFind, stops itself, filters to the patient and clicks Open; the handler then gets
        ' id 7002 and fills the form from the camp entry.
        Dim pick As New Timer With {.Interval = 50}
        AddHandler pick.Tick, Sub()
                                  ' ToList copies OpenForms first, because clicking Open can close
                                  ' the picker and change the collection during the loop.
                                  For Each picker As frmPtFind In Application.OpenForms.OfType(Of frmPtFind)().ToList()
                                      pick.Stop()
                                      picker.txtNam.Text = "Picked Patient"
                                      Events.Raise(picker.btnOpn, "Click")
                                  Next
                              End Sub
        pick.Start()
        Events.Raise(form.FindButton, "Click")
        Assert.Equal("7002", form.PidCombo.Text)
        Assert.Equal("Camp Visit Of Picked", form.NameTextBox.Text)
    End Sub

    <Fact>
    Public Sub AppnMobileAndAgeTakeDigitsOnly()
        Dim form As New frmAppn
        For Each box As TextBox In {form.MobileTextBox, form.AgeTextBox}
            ' Tries 5, a, -, . and backspace; only the digit and backspace (ChrW(8)) are let
            ' through, and the rest are marked Handled.
            For Each key As Char In "5a-." & ChrW(8)
                Dim e As New KeyPressEventArgs(key)
                Events.Raise(box, "KeyPress", e)
                Assert.Equal(Not (Char.IsDigit(key) OrElse key = ChrW(8)), e.Handled)
            Next
        Next
    End Sub

    ' A patient of ptmaster, viewed the given numbers of days ago.
    Private Shared Sub Viewed(ByVal id As Integer, ByVal name As String, ByVal mobile As String, ByVal address As String, ByVal ParamArray daysAgo() As Integer)
        ' LastViewed is written as dd/MM/yyyy text, one ptjanch row per days value, with 0 meaning
        ' today.
        AppHelpers.ExecuteCommand("INSERT INTO ptmaster (ID, Name, Mobile, Address) VALUES (" & id & ", '" & name & "', '" & mobile & "', '" & address & "')")
        For Each days As Integer In daysAgo
            AppHelpers.ExecuteCommand("INSERT INTO ptjanch (ptID, LastViewed) VALUES (" & id & ", '" & Format(Today.AddDays(-days), "dd/MM/yyyy") & "')")
        Next
    End Sub

    ' The date listed for a patient: the latest of his viewings in the range.
    Private Shared Function LastViewed(ByVal grid As DataGridView, ByVal name As String) As Date
        ' Single also fails the test if the name is missing or listed twice; clmnDt is read by
        ' column name.
        Return CDate(grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(1).Value) = name).Cells("clmnDt").Value)
    End Function

    <Fact>
    Public Sub PtFindListsThePatientsLastViewedInTheDateRange()
        ' Recent Viewer has viewings 10 and 5 days ago and is listed once, dated 5 days ago; Old
        ' Viewer's one viewing, 2000 days ago, lies outside Load's range.
        Viewed(7101, "Recent Viewer", "0311", "Lake", 10, 5)
        Viewed(7102, "Old Viewer", "0312", "Lake", 2000)
        Dim form As New frmPtFind
        Events.Raise(form, "Load")
        ' This overload counts the rows named Recent Viewer, not the whole list.
        Assert.Single(Names(form.DGV), "Recent Viewer")
        Assert.Equal(Today.AddDays(-5), LastViewed(form.DGV, "Recent Viewer"))
        Assert.DoesNotContain("Old Viewer", Names(form.DGV))
        Assert.Equal("कुल रिकॉर्ड्स = " & form.DGV.Rows.Count, form.lblRec.Text)
    End Sub

    <Fact>
    Public Sub PtFindNameMobileAndAddressBoxesNarrowTheList()
        Viewed(7201, "Narrow Alpha", "0355501", "River Bank", 8, 3)
        Viewed(7202, "Narrow Beta", "0355502", "River Side", 3)
        Viewed(7203, "Narrow Gamma", "0355501", "Hill Top", 3)
        Dim form As New frmPtFind
        Events.Raise(form, "Load")
        ' The boxes narrow together: Narrow matches all three, mobile 55501 matches inside 0355501
        ' for Alpha and Gamma, and River then leaves Alpha, whose date is the later of its
        ' viewings 8 and 3 days ago.
        form.txtNam.Text = "Narrow"
        Assert.Equal({"Narrow Alpha", "Narrow Beta", "Narrow Gamma"}, Names(form.DGV))
        form.txtMob.Text = "55501"
        Assert.Equal({"Narrow Alpha", "Narrow Gamma"}, Names(form.DGV))
        form.txtAddr.Text = "River"
        Assert.Equal({"Narrow Alpha"}, Names(form.DGV))
        Assert.Equal(Today.AddDays(-3), LastViewed(form.DGV, "Narrow Alpha"))
    End Sub

    <Fact>
    Public Sub PtFindOpenReturnsTheChosenIdAndExitReturnsZero()
        Viewed(7301, "Open Me", "0366", "Port", 1)
        Dim form As New frmPtFind
        Events.Raise(form, "Load")
        ' The name filter leaves one row, which Open returns as PatientId 7301; Exit on a fresh,
        ' unloaded form sets it back to 0.
        form.txtNam.Text = "Open Me"
        Events.Raise(form.btnOpn, "Click")
        Assert.Equal(7301, AppHelpers.PatientId)
        Events.Raise(New frmPtFind().btnExit, "Click")
        Assert.Equal(0, AppHelpers.PatientId)
    End Sub

    Private Shared Function Item(ByVal combo As ComboBox, ByVal text As String) As ComboItem
        ' Selects by display text; First throws if Load did not list that text.
        combo.SelectedItem = combo.Items.Cast(Of ComboItem).First(Function(i) i.Text = text)
        Return combo.SelectedItem
    End Function

    <Fact>
    Public Sub Drug2CombosListTheGenericNamesAndCompaniesAndAddInsertsAVisibleDrug()
        AppHelpers.ExecuteCommand("INSERT INTO drug_generic_name (drug_generic_name) VALUES ('Addgenericum')")
        AppHelpers.ExecuteCommand("INSERT INTO drug_company (drug_company_name) VALUES ('Add Pharma')")
        Dim form As New frmDrug2
        Run(Sub() Events.Raise(form, "Load"))
        Dim generic As ComboItem = Item(form.GenericNameCombo, "Addgenericum")
        Dim company As ComboItem = Item(form.CompanyCombo, "Add Pharma")
        Run(Sub() Events.Raise(form.NewButton, "Click"))
        form.TradeNameTextBox.Text = "Addol"
        Run(Sub() Events.Raise(form.AddButton, "Click"))
        ' The ids of the chosen combo items are compared as text in the _ar columns; the row is
        ' written before Add stops at the new-id lookup.
        Assert.True(AppHelpers.RecordExists("SELECT COUNT(*) FROM drug_name WHERE drug_name = 'Addol' AND drug_generic_name_ar = '" & generic.Id &
            "' AND drug_company_name_ar = '" & company.Id & "' AND drug_name_visible = 1"))
    End Sub

    ' With the limit reached Load lists nothing; the find box and Add then find no list to change.
    <Fact>
    Public Sub Drug2LimitReachedFindAndAddLeaveTheEmptyList()
        ' The flag is reset in Finally so that a failed assertion does not leave the limit set for
        ' later tests.
        AppHelpers.IsLimitReached = True
        Try
            Dim form As New frmDrug2
            Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form, "Load"))
            form.FindTextBox.Text = "Limited"
            Events.Raise(form.NewButton, "Click")
            form.TradeNameTextBox.Text = "Limited Drug"
            ' Add shows one message, and with no list loaded the grid's DataSource stays null.
            Assert.Single(Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.AddButton, "Click")))
            Assert.Null(form.RecordGrid.DataSource)
        Finally
            AppHelpers.IsLimitReached = False
        End Try
    End Sub

    <Fact>
    Public Sub Drug2BrowseButtonsOpenTheLookupsInsideFrmMDI()
        AppHelpers.ExecuteCommand("INSERT INTO drug_generic_name (drug_generic_name) VALUES ('Browsegenericum')")
        ' Each button is clicked on a fresh, unloaded frmDrug2; the two clicks leave
        ' LookupTableNumber at 4 and open one frmSingle and one frmGenericConnect inside frmMDI.
        Events.Raise(New frmDrug2().CompanyBrowseButton, "Click")
        Events.Raise(New frmDrug2().GenericBrowseButton, "Click")
        Dim children As Form() = Jelly.My.MyProject.Forms.frmMDI.MdiChildren
        Assert.Equal(4, AppHelpers.LookupTableNumber)
        Assert.Single(children.OfType(Of frmSingle)())
        ' Their Load runs when frmMDI is shown; here it is raised as that would.
        Dim generics As frmGenericConnect = children.OfType(Of frmGenericConnect)().Single()
        Events.Raise(generics, "Load")
        Assert.Contains("Browsegenericum", generics.lstGNam.Items.Cast(Of String))
        ' Closing the children keeps them out of frmMDI for later tests.
        For Each child As Form In children
            child.Close()
        Next
    End Sub

    <Fact>
    Public Sub SingleListsTheTableChosenByRetries()
        ' Each entry gives the table number, the table and the column; the number is set before
        ' Load because Load reads it to choose the table, so 5, for example, lists TabOfferName's
        ' OfferNam.
        For Each table As String() In {({"2", "TabSabu", "Sabu"}), ({"3", "TabBrandCategory", "BrandCat"}), ({"4", "TabGMType", "GMType"}), ({"5", "TabOfferName", "OfferNam"})}
            AppHelpers.ExecuteCommand("INSERT INTO " & table(1) & " (" & table(2) & ") VALUES ('Listed in " & table(1) & "')")
            AppHelpers.LookupTableNumber = table(0)
            Dim form As New frmSingle
            Events.Raise(form, "Load")
            Assert.Contains("Listed in " & table(1), Names(form.DGV))
        Next
    End Sub

    Private Shared Function Lookup(ByVal ParamArray names() As String) As frmSingle
        For Each name As String In names
            AppHelpers.ExecuteCommand("INSERT INTO TabOfferName (OfferNam) VALUES ('" & name & "')")
        Next
        AppHelpers.LookupTableNumber = 5
        Dim form As New frmSingle
        Events.Raise(form, "Load")
        Return form
    End Function

    <Fact>
    Public Sub SingleSaveUpdatesTheSelectedRow()
        Dim form As frmSingle = Lookup("Before Save", "Second Save")
        ' Column 1 of the row named Before Save becomes current, so Edit loads that row.
        form.DGV.CurrentCell = form.DGV(1, Array.IndexOf(Names(form.DGV), "Before Save"))
        Events.Raise(form.btnEdit, "Click")
        form.txtNam.Text = "After Save"
        ' OK closes the save's message; the renamed row is written and the list is refreshed.
        Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.btnSave, "Click"))
        Assert.True(AppHelpers.RecordExists("SELECT COUNT(*) FROM TabOfferName WHERE OfferNam = 'After Save'"))
        Assert.Contains("After Save", Names(form.DGV))

        ' A later save refused as a duplicate keeps the list as the table holds it.
        form.DGV.CurrentCell = form.DGV(1, Array.IndexOf(Names(form.DGV), "Second Save"))
        Events.Raise(form.btnEdit, "Click")
        form.txtNam.Text = "After Save"
        Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.btnSave, "Click"))
        Assert.Contains("After Save", Names(form.DGV))
        Assert.DoesNotContain("Before Save", Names(form.DGV))
    End Sub

    ' Delete, New then Cancel, and a double-click on the column header, with no row current. The
    ' header's double-click comes with row -1, which Mono's grid refuses before the form's own
    ' handler; here that handler is given it as Windows gives it.
    <Fact>
    Public Sub SingleWithNoCurrentRowDeleteCancelAndHeaderDoubleClickDoNothing()
        Dim form As frmSingle = Lookup("Listed Offer")
        ' A find text that matches nothing empties the list and leaves no current row; Delete then
        ' asks nothing.
        form.txtFind.Text = "No Such Offer"
        Assert.Empty(Dialogs.Answering(DialogResult.Yes, Sub() Events.Raise(form.btnDel, "Click")))
        Events.Raise(form.btnNew, "Click")
        form.txtNam.Text = "Not Added"
        Events.Raise(form.btnCancel, "Click")
        ' Cancel after New puts txtNam back to read-only.
        Assert.True(form.txtNam.ReadOnly)
        form.txtFind.Text = String.Empty
        ' Calls the private handler by reflection with row -1; the test passes if it returns
        ' without throwing.
        GetType(frmSingle).GetMethod("DGV_CellDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form, {form.DGV, New DataGridViewCellEventArgs(1, -1)})
    End Sub

    <Fact>
    Public Sub SingleFindBoxFilters()
        Dim form As frmSingle = Lookup("Filter Kiwi", "Filter Plum")
        ' "KIW" finds Filter Kiwi, so the filter ignores case; clearing the box lists all rows
        ' again.
        form.txtFind.Text = "KIW"
        Assert.Equal({"Filter Kiwi"}, Names(form.DGV))
        form.txtFind.Text = String.Empty
        Assert.Contains("Filter Plum", Names(form.DGV))
    End Sub
End Class
