Imports System.Reflection

' frmNickDList, frmNickEdit and frmSOpt, driven through their own handlers on created forms.
Public Class ListFormsTests

    ''' <summary>
    ''' xUnit creates a new instance for each test, so each test starts with the shared connection
    ''' opened by TestDb.Open.
    ''' </summary>
    Public Sub New()
        TestDb.Open()
    End Sub

    ' Answers each message box with Yes and each other modal window with OK, as Dialogs.Answering
    ' does, but first types the text into an InputBox, or into an open dialog's file name box and
    ' presses Open (Mono's file dialogs return Cancel otherwise).
    Private Shared Function Typing(ByVal text As String, ByVal job As Action) As List(Of String)
        Dim said As New List(Of String)
        ' This timer runs on the UI thread, so its Tick fires inside the modal loop of any window
        ' the job opens and can answer it from there.
        Dim ticker As New Timer With {.Interval = 20}
        AddHandler ticker.Tick,
            Sub()
                For Each open As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                    ' The file name box is the last control whose type is exactly ComboBox, so any
                    ' subclass of ComboBox in the dialog is passed over.
                    Dim fileName = open.Controls.OfType(Of ComboBox)().LastOrDefault(Function(c) c.GetType() Is GetType(ComboBox))
                    Dim box = open.Controls.OfType(Of TextBox)().FirstOrDefault()
                    Dim message = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If fileName IsNot Nothing Then
                        ' The dialog stays open until the posted click is handled, so later ticks
                        ' find the text already typed and skip it rather than posting another
                        ' click.
                        If fileName.Text = text Then Continue For
                        fileName.Text = text
                        Dim accept = open.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open")
                        ' BeginInvoke posts the click to run after this Tick handler returns,
                        ' instead of pressing Open from inside it.
                        open.BeginInvoke(New Action(AddressOf accept.PerformClick))
                        Continue For
                    End If
                    If box IsNot Nothing Then box.Text = text
                    ' Only message box texts are kept; unlike Dialogs.Answering, other modal
                    ' windows add nothing to the list.
                    If message IsNot Nothing Then said.Add(message.GetValue(open))
                    ' Message boxes get Yes, so confirmations go ahead; every other modal window
                    ' gets OK.
                    open.DialogResult = If(message Is Nothing, DialogResult.OK, DialogResult.Yes)
                Next
            End Sub
        ticker.Start()
        Try
            job()
        Finally
            ' Finally stops the timer even when the job throws, so it cannot answer windows opened
            ' after this call.
            ticker.Stop()
        End Try
        Return said
    End Function

    Private Shared Function Rows(ByVal table As String) As String
        ' Each row becomes its fields joined by "|" and the rows are joined by ";"; an empty table
        ' gives an empty string, so two snapshots compare as plain strings.
        Return String.Join(";", AppHelpers.LoadSortedView("SELECT * FROM " & table, String.Empty).Table.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
    End Function

    Private Shared Function NewFolder() As String
        ' The extra "x" level also leaves a fresh parent folder, so a file found beside the
        ' selected folder can only be one the form wrote.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName(), "x")
        IO.Directory.CreateDirectory(folder)
        Return folder
    End Function

    ' Load stops at hidden string 609282883 (the query of the lists) before it turns the selection
    ' on; the test lists one list of its own and turns the selection on as Load would.
    Private Shared Function NickDListWith(ByVal list As String) As frmNickDList
        ' The list is a table named after it, with four text columns and one known row for the
        ' grid to show.
        AppHelpers.ExecuteCommand("CREATE TABLE " & list & " (CODICE_F TEXT, PRINC_ATT TEXT, DOSE_TOT TEXT, DES_PREP TEXT)")
        AppHelpers.ExecuteCommand("INSERT INTO " & list & " VALUES ('1', 'Tab', '2x', 'after meals')")
        Dim form As New frmNickDList
        form.lstNick.Items.Add(list)
        GetType(frmNickDList).GetField("mudalock", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, False)
        ' Selecting the list once mudalock is False is what fills dgvNick with the table's row, as
        ' the next assertion checks.
        form.lstNick.SelectedIndex = 0
        Return form
    End Function

    <Fact>
    Public Sub NickDListShowsTheChosenListAndApplyDoubleClickOrCancelReturnIt()
        Dim form = NickDListWith("NickShown")
        Assert.Equal("after meals", CType(form.dgvNick.DataSource, DataTable).Rows(0)("DES_PREP"))

        ' Open puts the list's name in AppHelpers.StatusText, Cancel clears it, and a left
        ' double-click on the list returns the name as Open does.
        Events.Raise(form.btnOpn, "Click")
        Assert.Equal("NickShown", AppHelpers.StatusText)
        Assert.Equal("Annulla", form.btnCancel.Text)
        Events.Raise(form.btnCancel, "Click")
        Assert.Equal(String.Empty, AppHelpers.StatusText)
        Events.Raise(form.lstNick, "MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Assert.Equal("NickShown", AppHelpers.StatusText)
    End Sub

    <Fact>
    Public Sub NickDListDeleteEmptiesTheListThenStopsReloadingIt()
        Dim form = NickDListWith("NickEmptied")
        ' Events.Raise calls the handler through reflection, which wraps what it throws, so the
        ' error from reloading the lists is the InnerException; its message contains the id
        ' 609282883.
        Dim stopped = Assert.ThrowsAny(Of Exception)(Sub() Dialogs.Answering(DialogResult.Yes, Sub() Events.Raise(form.btnDel, "Click")))
        Assert.Contains("609282883", stopped.InnerException.Message)
        ' The rows were already deleted when the reload failed.
        Assert.Equal(String.Empty, Rows("NickEmptied"))
    End Sub

    ' A new name, without ; [ ], must be 2 to 20 characters long and not yet taken.
    <Fact>
    Public Sub NickDListRenameTakesTwoToTwentyCharactersAndRefusesATakenName()
        Dim form = NickDListWith("NickKept")
        ' This second list is made only for its table; its 20-character name is the one the rename
        ' tries to take.
        NickDListWith("NickRenameTaken12345")
        ' "[N;]" leaves one character once ; [ ] are removed, and the other name has 21
        ' characters; each is refused with a single warning starting "Attenzione".
        For Each name As String In {"[N;]", "NickRenameTaken123456"}
            Dim said = Typing(name, Sub() Events.Raise(form.btnRen, "Click"))
            Assert.StartsWith("Attenzione", Assert.Single(said))
        Next
        ' With ; [ ] removed, this 23-character input is the 20-character taken name, so it passes
        ' the length check and is refused as taken.
        Assert.Equal({"Esiste già un nickname con questo nome."}, Typing("[NickRenameTaken12345;]", Sub() Events.Raise(form.btnRen, "Click")))
        Assert.Equal("1|Tab|2x|after meals", Rows("NickKept"))
    End Sub

    ' JELLY.DAT: version, then each table's rows field by field under its marker, all joined by |.
    <Fact>
    Public Sub NickDListExportWritesJellyDatThatImportReadsBack()
        Dim tables = {"[001]", "[002]", "[005]", "[006]"}
        For Each name In tables
            ' The four tables are emptied so the expected file depends only on the rows written
            ' below.
            AppHelpers.ExecuteCommand("DELETE * FROM " & name)
        Next
        AppHelpers.ExecuteCommand("INSERT INTO [001] VALUES ('Nick1', 'Caps', '1x', 2, '')")
        AppHelpers.ExecuteCommand("INSERT INTO [001] VALUES ('Nick2', 'Syrup', '5ml', 3, '')")
        AppHelpers.ExecuteCommand("INSERT INTO [002] VALUES ('a', 'b', 'c', 'd', 'e', 'f', 4, '')")
        AppHelpers.ExecuteCommand("INSERT INTO [005] VALUES ('r', 5, 6, '')")
        AppHelpers.ExecuteCommand("INSERT INTO [006] VALUES (7, 'p', 8, '')")
        Dim before = tables.Select(AddressOf Rows).ToArray()
        Dim form As New frmNickDList
        form.dlgFolder.SelectedPath = NewFolder()
        Typing(String.Empty, Sub() Events.Raise(form.btnExport, "Click"))

        Dim file As String = form.dlgFolder.SelectedPath & "\JELLY.DAT"
        ' Each [001] row has five values but only four are written; [002] likewise writes 7 of 8,
        ' and [005] and [006] 3 of 4; "#" ends the file.
        Assert.Equal("JELLY.DAT|" & AppHelpers.ClientVersion & "|[001]|Nick1|Caps|1x|2|Nick2|Syrup|5ml|3|[002]|a|b|c|d|e|f|4|[005]|r|5|6|[006]|7|p|8|#", IO.File.ReadAllText(file))
        For Each name In tables
            AppHelpers.ExecuteCommand("DELETE * FROM " & name)
        Next
        ' Typing puts the file's path in the open dialog's file name box and presses Open.
        Typing(file, Sub() Events.Raise(form.btnImport, "Click"))
        Assert.Equal(before, tables.Select(AddressOf Rows).ToArray())

        ' An empty list is written as an empty section, which the import takes as no rows.
        For Each name In tables.Skip(1)
            AppHelpers.ExecuteCommand("DELETE * FROM " & name)
        Next
        Typing(String.Empty, Sub() Events.Raise(form.btnExport, "Click"))
        ' An empty table is its marker followed straight by the next separator, as in
        ' "[002]||[005]".
        Assert.EndsWith("|[001]|Nick1|Caps|1x|2|Nick2|Syrup|5ml|3|[002]||[005]||[006]||#", IO.File.ReadAllText(file))
        Dim said = Typing(file, Sub() Events.Raise(form.btnImport, "Click"))
        ' The first message is passed over; exactly one follows it, and it is the success text.
        Assert.Equal("I Nickname sono stati importati con successo.", Assert.Single(said.Skip(1)))
        Assert.Equal({before(0), String.Empty, String.Empty, String.Empty}, tables.Select(AddressOf Rows).ToArray())
    End Sub

    ' A JELLY.DAT without the list markers, as the export wrote it before it had them.
    <Fact>
    Public Sub NickDListImportRefusesAFileWithoutTheListsAndKeepsTheLists()
        AppHelpers.ExecuteCommand("DELETE * FROM [001]")
        AppHelpers.ExecuteCommand("INSERT INTO [001] VALUES ('Kept', 'Caps', '1x', 2, '')")
        Dim before = Rows("[001]")
        Dim file As String = IO.Path.Combine(NewFolder(), "JELLY.DAT")
        ' The file holds the version and a row but no section marker.
        IO.File.WriteAllText(file, "JELLY.DAT|1.0|Kept|Caps|1x|2|#")
        Dim said = Typing(file, Sub() Events.Raise(New frmNickDList().btnImport, "Click"))
        ' The last message is the refusal and [001] keeps its row, so the check comes before any
        ' rows are deleted.
        Assert.Equal("Il File non contiene Nickname validi da importare.", said.Last())
        Assert.Equal(before, Rows("[001]"))
    End Sub

    ' Load stops at hidden string 609280560 (the categories) before it lists the entries; the
    ' test gives the form a category and the entries as Load would.
    Private Shared Function NickEditListing() As frmNickEdit
        Dim form As New frmNickEdit
        form.cmbPoint.Items.Add(New ComboItem(0, "Standard"))
        Dim list = AppHelpers.LoadSortedView("SELECT ID, [Տեքստ], [Թարգմանություն], [Թարգմանչող], [կարգ] AS [Ֆայլային ID] FROM [ԲԱՌԱՐԱՆ ԳԸՆԴ Տեքստ]", String.Empty).Table
        ' The same DataTable goes into the form's dta field and becomes the grid's source.
        GetType(frmNickEdit).GetField("dta", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, list)
        form.DGV.DataSource = list
        Return form
    End Function

    Private Shared Function NickEditRow(ByVal form As frmNickEdit, ByVal text As String) As Integer
        ' Entries are stored with a leading tab, so the row is found by the tab followed by the
        ' text; First throws if no row matches.
        Return form.DGV.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("clmnNick").Value = vbTab & text).Index
    End Function

    Private Shared Function Translation(ByVal text As String) As String
        ' No matching entry gives Nothing, which the tests read as the entry being absent.
        Dim reader = AppHelpers.ExecuteReader("SELECT [Թարգմանություն] FROM [ԲԱՌԱՐԱՆ ԳԸՆԴ Տեքստ] WHERE [Տեքստ] = '" & vbTab & text & "'")
        Translation = If(reader.Read(), reader(0), Nothing)
        reader.Close()
    End Function

    <Fact>
    Public Sub NickEditNewAndAddWriteTheEntryThenStopAtItsId()
        Dim form = NickEditListing()
        Events.Raise(form.btnNew, "Click")
        form.txtNick.Text = "Added"
        ' With no translation typed, Add shows one message and writes nothing.
        Dim said = Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.btnAdd, "Click"))
        Assert.Equal({"Խնդրում եմ գրեք օբյեկտի թարգմանությունը․․․"}, said)
        Assert.Null(Translation("Added"))

        form.txtDet.Text = "Ավելացված"
        ' With the translation filled in the entry is written, and the one message is the text
        ' StringTable gives for 609254681.
        said = Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.btnAdd, "Click"))
        Assert.Equal("Ավելացված", Translation("Added"))
        Assert.Equal({"[609254681]"}, said)
    End Sub

    <Fact>
    Public Sub NickEditEditAndSaveChangeTheEntry()
        AppHelpers.ExecuteCommand("INSERT INTO [ԲԱՌԱՐԱՆ ԳԸՆԴ Տեքստ] ([կարգ], [Տեքստ], [Թարգմանություն]) VALUES (0, '" & vbTab & "Before', 'Հին')")
        Dim form = NickEditListing()
        form.DGV.CurrentCell = form.DGV("clmnNick", NickEditRow(form, "Before"))
        Events.Raise(form.btnEdit, "Click")
        ' Index 0 is the only category, the one NickEditListing adds.
        form.cmbPoint.SelectedIndex = 0
        form.txtNick.Text = "After"
        form.txtDet.Text = "Նոր"
        Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.btnSave, "Click"))
        ' Save replaces the entry rather than adding one: the old text is gone and the new text
        ' carries the new translation.
        Assert.Null(Translation("Before"))
        Assert.Equal("Նոր", Translation("After"))
        Assert.Equal(vbTab & "After", form.DGV("clmnNick", NickEditRow(form, "After")).Value)
    End Sub

    <Fact>
    Public Sub NickEditFindFiltersAndDeleteRemovesTheEntry()
        For Each entry In {"Find one", "Find two"}
            AppHelpers.ExecuteCommand("INSERT INTO [ԲԱՌԱՐԱՆ ԳԸՆԴ Տեքստ] ([կարգ], [Տեքստ], [Թարգմանություն]) VALUES (0, '" & vbTab & entry & "', 'x')")
        Next
        Dim form = NickEditListing()
        ' Typing in txtFind filters the grid at once; "d tw" occurs, across the space, only in
        ' "Find two", so one row remains.
        form.txtFind.Text = "d tw"
        Assert.Equal(vbTab & "Find two", Assert.Single(form.DGV.Rows.Cast(Of DataGridViewRow)).Cells("clmnNick").Value)

        form.DGV.CurrentCell = form.DGV("clmnNick", 0)
        ' Only the current row's entry is deleted; the filter still hides "Find one", so the grid
        ' ends empty.
        Dialogs.Answering(DialogResult.Yes, Sub() Events.Raise(form.btnDel, "Click"))
        Assert.Null(Translation("Find two"))
        Assert.Equal("x", Translation("Find one"))
        Assert.Empty(form.DGV.Rows)
    End Sub

    ' With no entry listed (here a search that finds none) Delete and a New's Cancel do nothing.
    <Fact>
    Public Sub NickEditDeleteAndCancelWithNoEntryListedDoNothing()
        Dim form = NickEditListing()
        Dim before = Rows("[ԲԱՌԱՐԱՆ ԳԸՆԴ Տեքստ]")
        form.txtFind.Text = "No entry holds this"
        ' The search hides every row, so Delete has no current entry to act on.
        Dialogs.Answering(DialogResult.Yes, Sub() Events.Raise(form.btnDel, "Click"))
        Events.Raise(form.btnNew, "Click")
        Events.Raise(form.btnCancel, "Click")
        ' Cancel after New leaves the grid enabled and the table unchanged.
        Assert.True(form.DGV.Enabled)
        Assert.Equal(before, Rows("[ԲԱՌԱՐԱՆ ԳԸՆԴ Տեքստ]"))
    End Sub

    ' The .ahry file: texts (4 fields a row), files (6) and parts (23), joined by <#>.
    <Fact>
    Public Sub NickEditExportWritesAhryThatImportReadsBackTextsAndFiles()
        AppHelpers.ExecuteCommand("INSERT INTO [ԲԱՌԱՐԱՆ ԳԸՆԴ Տեքստ] ([կարգ], [Տեքստ], [Թարգմանություն]) VALUES (0, '" & vbTab & "Exported', 'Արտահանված')")
        AppHelpers.ExecuteCommand("INSERT INTO [ԲԱՌԱՐԱՆ ԳԸՆԴ Ֆայլեր] (ID, [Տեսակ], [Կողմ], [Տարի], [Թարգմանություն], [Ծրագիր]) VALUES (900, 'k', 's', '2020', 'file', 1)")
        Dim files = Rows("[ԲԱՌԱՐԱՆ ԳԸՆԴ Ֆայլեր]")
        Dim form As New frmNickEdit
        form.dlgFolder.SelectedPath = NewFolder()
        Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.btnExport, "Click"))
        ' NewFolder's fresh parent holds nothing else, so the export's file is the single file
        ' found there.
        Dim file As String = IO.Directory.GetFiles(IO.Path.GetDirectoryName(form.dlgFolder.SelectedPath)).Single()
        Dim text As String = IO.File.ReadAllText(file)
        ' The text row begins with the [կարգ] value 0 and the tab-prefixed text, and its fourth
        ' field follows the last separator.
        Assert.Contains("0<#>" & vbTab & "Exported<#>Արտահանված<#>", text)
        Assert.Contains("900<#>k<#>s<#>2020<#>file<#>1", text)

        AppHelpers.ExecuteCommand("DELETE * FROM [ԲԱՌԱՐԱՆ ԳԸՆԴ Տեքստ] WHERE [Տեքստ] = '" & vbTab & "Exported'")
        AppHelpers.ExecuteCommand("DELETE * FROM [ԲԱՌԱՐԱՆ ԳԸՆԴ Ֆայլեր] WHERE ID = 900")
        ' There are no parts: their section is empty, and the import still ends as done.
        Dim said = Typing(file, Sub() Events.Raise(form.btnImport, "Click"))
        Assert.Equal("Ներմուծումը կատարված է․․․", said.Last())
        Assert.Equal("Արտահանված", Translation("Exported"))
        ' The whole files table matches the snapshot, so the import brings back row 900 without
        ' adding or losing other rows.
        Assert.Equal(files, Rows("[ԲԱՌԱՐԱՆ ԳԸՆԴ Ֆայլեր]"))
    End Sub

    <Fact>
    Public Sub SOptListsSavedQueriesAndOpenCancelOrDoubleClickReturnTheName()
        ' Only names whose nick is '1' are expected, in name order, although B was inserted before
        ' A.
        For Each row In {"'SOpt B', '1'", "'SOpt A', '1'", "'SOpt C', '0'"}
            AppHelpers.ExecuteCommand("INSERT INTO ADN (name, nick) VALUES (" & row & ")")
        Next
        Dim form As New frmSOpt
        Events.Raise(form, "Load")
        ' ADN may hold other rows, so only names starting with "SOpt" are compared.
        Assert.Equal({"SOpt A", "SOpt B"}, form.lstNick.Items.Cast(Of String).Where(Function(n) n.StartsWith("SOpt")).ToArray())
        form.lstNick.SelectedItem = "SOpt B"
        Events.Raise(form.btnOpn, "Click")
        Assert.Equal("SOpt B", AppHelpers.StatusText)
        Events.Raise(form.btnCancel, "Click")
        Assert.Equal(String.Empty, AppHelpers.StatusText)

        ' Double-click presses Open with PerformClick, which needs a shown form.
        form = New frmSOpt
        form.Show()
        form.lstNick.SelectedItem = "SOpt A"
        ' The double-click returns the name and disposes the form, so it also closes the window.
        Events.Raise(form.lstNick, "MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Assert.Equal("SOpt A", AppHelpers.StatusText)
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub SOptDeleteRemovesTheNameFromADNAndADNx()
        AppHelpers.ExecuteCommand("INSERT INTO ADN (name, nick) VALUES ('SOpt Gone', '1')")
        AppHelpers.ExecuteCommand("INSERT INTO ADNx (name) VALUES ('SOpt Gone')")
        Dim form As New frmSOpt
        Events.Raise(form, "Load")
        form.lstNick.SelectedItem = "SOpt Gone"
        ' Delete, confirmed with Yes, removes the name from ADN, from ADNx and from the list
        ' itself.
        Dialogs.Answering(DialogResult.Yes, Sub() Events.Raise(form.btnDel, "Click"))
        Assert.False(AppHelpers.RecordExists("SELECT COUNT(*) FROM ADN WHERE name = 'SOpt Gone'"))
        Assert.False(AppHelpers.RecordExists("SELECT COUNT(*) FROM ADNx WHERE name = 'SOpt Gone'"))
        Assert.DoesNotContain("SOpt Gone", form.lstNick.Items.Cast(Of String))
    End Sub
End Class
