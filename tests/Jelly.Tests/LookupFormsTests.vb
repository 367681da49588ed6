Imports System.Reflection

' The drug search (frmDrugBask), the generic-name coding dialog (frmMQAdd) and the statistics
' (frmPtStat), each created as frmMDI's menu creates it and driven through its own handlers.
Public Class LookupFormsTests

    Public Sub New()
        TestDb.Open()
    End Sub

    Private Shared Function Column(ByVal grid As DataGridView, ByVal index As Integer) As Object()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(index).Value).ToArray()
    End Function

    Private Shared Sub AddDrug(ByVal name As String, ByVal generic As String, ByVal company As String)
        AppHelpers.ExecuteCommand("INSERT INTO Drug ([نام], [نام_ژنریک], [نام_شرکت_تجارت]) VALUES ('" & name & "', '" & generic & "', '" & company & "')")
    End Sub

    Private Shared Function OpenDrugSearch() As frmDrugBask
        Dim form As New frmDrugBask
        Events.Raise(form, "Load")
        Return form
    End Function

    <Fact>
    Public Sub DrugSearchListsTableDrugAndCountsItsRows()
        AddDrug("Listed Drug", "listed generic", "Listed Co")
        Dim form = OpenDrugSearch()
        Assert.Contains("Listed Drug", Column(form.ResultsGrid, form.NameColumn.Index))
        Assert.Equal("تعداد:" & form.ResultsGrid.RowCount, form.StatusLabel.Text)
    End Sub

    <Fact>
    Public Sub DrugSearchLimitReachedShowsNoList()
        AppHelpers.IsLimitReached = True
        Try
            Dim form As New frmDrugBask
            Assert.Single(Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form, "Load")))
            Assert.Null(form.ResultsGrid.DataSource)
        Finally
            AppHelpers.IsLimitReached = False
        End Try
    End Sub

    ' Each box filters its own column; "starts with" or "contains" as the option says, the boxes
    ' joined with AND, wildcards typed in a box taken as plain text, empty boxes showing all rows.
    <Fact>
    Public Sub DrugSearchBoxesFilterByStartOrContainedText()
        AddDrug("QxAlpha", "acid Qx 5%", "Pharma QxCo")
        AddDrug("Beta Qx", "QxGeneric", "QxCo Ltd")
        AddDrug("Gamma Qx", "Qx 50", "Other")
        Dim form = OpenDrugSearch()
        Dim names = Function() Column(form.ResultsGrid, form.NameColumn.Index)

        form.TradeNameBox.Text = "qx"
        Assert.Equal({"QxAlpha", "Beta Qx", "Gamma Qx"}, names())
        form.StartsWithOption.Checked = True
        form.TradeNameBox.Text = "Qx"
        Assert.Equal({"QxAlpha"}, names())
        form.TradeNameBox.Text = String.Empty
        form.GenericNameBox.Text = "Qx"
        Assert.Equal({"Beta Qx", "Gamma Qx"}, names())
        form.CompanyNameBox.Text = "QxCo"
        Assert.Equal({"Beta Qx"}, names())

        form.ContainsOption.Checked = True
        form.CompanyNameBox.Text = String.Empty
        form.GenericNameBox.Text = "Qx 5%"
        Assert.Equal({"QxAlpha"}, names())
        form.GenericNameBox.Text = String.Empty
        Assert.Equal("تعداد:" & form.ResultsGrid.RowCount, form.StatusLabel.Text)
        Assert.True(form.ResultsGrid.RowCount > 3)
    End Sub

    ' The stand-in Jel_Single.exe (stubs/Jel_Single), built beside the program, is started with
    ' the clicked cell's value as its one argument, an empty cell's as empty text; Mono runs it,
    ' and its command line says so.
    <Fact>
    Public Sub DrugSearchDoubleClickStartsJelSingleWithTheClickedValue()
        AddDrug("Clicked Drug", "clicked generic", "Clicked Co")
        AppHelpers.ExecuteCommand("INSERT INTO Drug ([نام]) VALUES ('Clicked Bare Drug')")
        Dim form = OpenDrugSearch()
        For Each clicked As String() In {({"Clicked Drug", "clicked generic"}), ({"Clicked Bare Drug", ""})}
            form.TradeNameBox.Text = clicked(0)
            Events.Raise(form.ResultsGrid, "CellDoubleClick", New DataGridViewCellEventArgs(form.GenericColumn.Index, 0))
            Assert.Equal(clicked(1), AppHelpers.PendingText)
            Dim started As Process = Nothing
            Threading.SpinWait.SpinUntil(Function()
                                             started = Process.GetProcesses().FirstOrDefault(Function(p) IO.File.Exists("/proc/" & p.Id & "/cmdline") AndAlso IO.File.ReadAllText("/proc/" & p.Id & "/cmdline").EndsWith("Jel_Single.exe" & ChrW(0) & clicked(1) & ChrW(0)))
                                             Return started IsNot Nothing
                                         End Function, 5000)
            Assert.NotNull(started)
            started.Kill()
        Next
    End Sub

    ' frmMain fills the four boxes before the dialog opens; Load stops at hidden string 609251528
    ' (the generic groups' query) and leaves them as they are.
    <Fact>
    Public Sub GenericNameDialogOpensWithTheCallersDrug()
        Dim form As New frmMQAdd
        form.txtDNam.Text = "Ibuprofen"
        form.txtForm.Text = "tab"
        form.txtDose.Text = "200 mg"
        form.txtAdv.Text = "after food"
        Assert.Contains("[609251528]", Assert.Throws(Of TargetInvocationException)(Sub() Events.Raise(form, "Load")).InnerException.Message)
        Assert.Equal({"Ibuprofen", "tab", "200 mg", "after food"}, {form.txtDNam.Text, form.txtForm.Text, form.txtDose.Text, form.txtAdv.Text})
    End Sub

    <Fact>
    Public Sub GenericNameDialogCancelReturnsNoId()
        AppHelpers.PassedValue = 5
        Events.Raise(New frmMQAdd().btnExit, "Click")
        Assert.Equal(0, AppHelpers.PassedValue)
    End Sub

    ' Confirmed, a typed generic group is looked up through ExecuteInsertAndGetId, whose id query
    ' is hidden string 609276383: no id comes back and the save stops there.
    <Fact>
    Public Sub GenericNameDialogAddStopsWhereNoIdComesBack()
        Dim form As New frmMQAdd
        form.txtDNam.Text = "Ibuprofen"
        form.cmbGen.Text = "Propionic"
        form.cmbTh1.Text = "NSAID"
        form.cmbCNam.Text = "Pain"
        AppHelpers.PassedValue = 5
        Dim said = Dialogs.Answering(DialogResult.Yes, Sub() Events.Raise(form.btnAdd, "Click"))
        Assert.Equal(2, said.Count)
        Assert.Contains("Propionic", said(0))
        Assert.Equal("Није могуће наћи или креирати ИД за унешену генерички облик лека!", said(1))
        Assert.Equal(5, AppHelpers.PassedValue)
    End Sub

    Private Shared Sub Choose(ByVal combo As ComboBox, ByVal item As ComboItem)
        combo.Items.Add(item)
        combo.SelectedItem = item
    End Sub

    ' Chosen from the lists, the group is linked to the category by the group's own id. The drug's
    ' record is written with hidden string 609254750; where that fails, the dialog says so and
    ' returns no id.
    <Fact>
    Public Sub GenericNameDialogAddLinksTheChosenGroupAndTellsAFailedSave()
        Dim form As New frmMQAdd
        form.txtDNam.Text = "Ibuprofen"
        Choose(form.cmbGen, New ComboItem(8101, "Propionic"))
        Choose(form.cmbCNam, New ComboItem(8202, "Pain"))
        Choose(form.cmbTh1, New ComboItem(8303, "NSAID"))
        AppHelpers.PassedValue = 0
        Dim said = Dialogs.Answering(DialogResult.Yes, Sub() Events.Raise(form.btnAdd, "Click"))
        Assert.True(AppHelpers.RecordExists("SELECT COUNT(*) FROM SifCNTG WHERE TGrpID = 8202 AND TGrID = 8303"))
        Assert.Equal(2, said.Count)
        Assert.Contains("[609254750]", said(1))
        Assert.Equal(0, AppHelpers.PassedValue)
    End Sub

    ' A name shorter than two characters closes with no id; a group shorter than three keeps the
    ' dialog open and asks nothing further.
    <Fact>
    Public Sub GenericNameDialogAddRefusesShortNames()
        Dim form As New frmMQAdd
        form.txtDNam.Text = "Ibuprofen"
        form.cmbGen.Text = "Propionic"
        form.cmbTh1.Text = "NS"
        Assert.Equal({"Ime terapijske kategorije mora sadržati barem 2 karaktera!"}, Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.btnAdd, "Click")))
        Assert.False(form.IsDisposed)

        form.txtDNam.Text = "I"
        AppHelpers.PassedValue = 5
        Assert.Equal({"Ime lijeka ne sme ostati prazno. Nema dodavanja. Obavezan unos!"}, Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.btnAdd, "Click")))
        Assert.Equal(0, AppHelpers.PassedValue)
    End Sub

    <Fact>
    Public Sub StatisticsChartsAndGridsFillFromTheirViews()
        AppHelpers.ExecuteCommand("INSERT INTO PtAnCr (Firma, Period, Compl, TotPr, TotEx) VALUES ('Yearly Firm', '2025', 10, 20, 5)")
        AppHelpers.ExecuteCommand("INSERT INTO PtAnMo (Firma, Period, Compl, TotPr, TotEx) VALUES ('Monthly Firm', '2025-03', 7, 3, 1)")
        Dim form As New frmPtStat
        Events.Raise(form, "Load")

        Assert.Contains("Yearly Firm", Column(form.YearlyGrid, form.YearlyFirmColumn.Index))
        Assert.Contains("Monthly Firm", Column(form.MonthlyGrid, form.MonthlyFirmColumn.Index))
        Assert.Contains("title='Yearly Firm: Прих 20'", form.YearlyChart.ImageMap)
        Assert.Contains("title='Monthly Firm: Компл 7'", form.MonthlyChart.ImageMap)
        Assert.Equal(form.YearlyChart.Size, form.YearlyChart.Image.Size)
    End Sub

    <Fact>
    Public Sub StatisticsDateRangeFillsItsFourGrids()
        Dim day As String = Format(Today.AddDays(-1), "yyyy-MM-dd")
        AppHelpers.ExecuteCommand("INSERT INTO PtStatTrd (SupplName, Total, SPravTime) VALUES ('Range Supplier', 1, '" & day & "')")
        AppHelpers.ExecuteCommand("INSERT INTO PtStatSpr (SPravID, Total, SPravTime) VALUES (4711, 2, '" & day & "')")
        AppHelpers.ExecuteCommand("INSERT INTO PtStatDlv (ClientName, Total, DELTIME) VALUES ('Range Client', 3, '" & day & "')")
        AppHelpers.ExecuteCommand("INSERT INTO PtStatPur ([Период], Total, PUDelTime) VALUES ('Range Period', 4, '" & day & "')")
        Dim form As New frmPtStat
        Events.Raise(form, "Load")
        Events.Raise(form.FilterButton, "Click")

        Assert.Contains("Range Supplier", Column(form.SupplierGrid, form.SupplierNameColumn.Index))
        Assert.Contains(4711, Column(form.InquiryGrid, form.InquiryIdColumn.Index))
        Assert.Contains("Range Client", Column(form.ClientGrid, form.ClientNameColumn.Index))
        Assert.Contains("Range Period", Column(form.PurchaseGrid, form.PurchasePeriodColumn.Index))
    End Sub

    ' Both bounds are whole days and inclusive, whatever the pickers' time of day and the record's
    ' hour, and a day of 12 or less is the day; Load's range is the last 1095 days.
    <Fact>
    Public Sub StatisticsDateRangeTakesWholeDaysInclusive()
        For Each offset As Integer In {-1096, -1095, -600, -500, -400, -399}
            AppHelpers.ExecuteCommand("INSERT INTO PtStatTrd (SupplName, Total, SPravTime) VALUES ('Bound " & offset & "', 1, '" & Format(Today.AddDays(offset), "yyyy-MM-dd") & "')")
        Next
        For Each stamp As String In {"2031-03-01 23:00:00", "2031-03-02", "2031-03-10 18:30:00", "2031-03-11", "2031-06-01"}
            AppHelpers.ExecuteCommand("INSERT INTO PtStatTrd (SupplName, Total, SPravTime) VALUES ('Bound " & stamp & "', 1, '" & stamp & "')")
        Next
        Dim form As New frmPtStat
        Dim bounds = Function() Column(form.SupplierGrid, form.SupplierNameColumn.Index).Where(Function(n) CStr(n).StartsWith("Bound")).ToArray()
        Events.Raise(form, "Load")
        Events.Raise(form.FilterButton, "Click")
        Assert.Equal({"Bound -1095", "Bound -600", "Bound -500", "Bound -400", "Bound -399"}, bounds())

        form.StartDatePicker.Value = Today.AddDays(-500).AddHours(15)
        form.EndDatePicker.Value = Today.AddDays(-400).AddHours(15)
        Events.Raise(form.FilterButton, "Click")
        Assert.Equal({"Bound -500", "Bound -400"}, bounds())

        form.StartDatePicker.Value = #3/2/2031#
        form.EndDatePicker.Value = #3/10/2031#
        Events.Raise(form.FilterButton, "Click")
        Assert.Equal({"Bound 2031-03-02", "Bound 2031-03-10 18:30:00"}, bounds())
    End Sub
End Class
