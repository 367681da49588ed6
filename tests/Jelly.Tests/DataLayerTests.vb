Imports Microsoft.Office.Interop.Access.Dao

' AppHelpers as the forms call it, on the shared connection frmMDI opens.
Public Class DataLayerTests

    ''' <summary>
    ''' xUnit creates a new instance of the class for each test, so TestDb.Open runs before every
    ''' test and each one starts on the open shared connection.
    ''' </summary>
    Public Sub New()
        TestDb.Open()
    End Sub

    <Fact>
    Public Sub RowWrittenByExecuteCommandComesBackThroughReaderListAndDictionary()
        AppHelpers.ExecuteCommand("INSERT INTO drug_company (drug_company_name) VALUES ('Acme Labs')")

        ' The id is assigned by the table on insert, so the row is found again by its name and the
        ' id is learned from this reader.
        Dim reader = AppHelpers.ExecuteReader("SELECT drug_company_id, drug_company_name FROM drug_company WHERE drug_company_name = 'Acme Labs'")
        Assert.True(reader.Read())
        Dim id As Long = reader(0)
        Assert.Equal("Acme Labs", reader("drug_company_name"))
        reader.Close()

        Dim list As New ListBox
        ' The fourth argument True puts the text StringTable gives for 609281020 ahead of the
        ' query's rows, as the expected array shows; the Patient listing below passes False and
        ' gets only its rows.
        AppHelpers.PopulateListItems(list, "SELECT drug_company_name FROM drug_company WHERE drug_company_id = " & id, String.Empty, True, False, Nothing)
        Assert.Equal({StringTable.GetString(609281020), "Acme Labs"}, list.Items.Cast(Of Object).ToArray())

        Dim pairs As New Dictionary(Of String, String)
        ' The second column becomes the key and the first the value, as a string: an id of 5 would
        ' give pairs("Acme Labs") = "5".
        AppHelpers.LoadDictionaryPairs(pairs, "SELECT drug_company_id, drug_company_name FROM drug_company WHERE drug_company_id = " & id)
        Assert.Equal(CStr(id), pairs("Acme Labs"))
    End Sub

    <Fact>
    Public Sub AccessSqlRunsAsAccessTakesIt()
        For Each day As String In {"13/12/2026", "14/12/2026", "15/12/2026", "16/12/2026"}
            AppHelpers.ExecuteCommand("INSERT INTO Patient (Name, DateLog) VALUES ('Range " & day & "', '" & day & "')")
        Next
        Dim range As New ListBox
        ' The bounds use two different Access date literal forms, a month name and dots; both must
        ' read as 14 and 15 December, so BETWEEN keeps only the middle two days.
        AppHelpers.PopulateListItems(range, "SELECT Name FROM Patient WHERE DateLog BETWEEN #14-Dec-2026# AND #15.12.2026# ORDER BY DateLog", String.Empty, False, False, Nothing)
        Assert.Equal({"Range 14/12/2026", "Range 15/12/2026"}, range.Items.Cast(Of Object).ToArray())

        ' The first delete removes 13 and 14 December and the second, with no space before FROM,
        ' removes 16 December, so only the 15th remains for the two RecordExists checks.
        AppHelpers.ExecuteCommand("DELETE * FROM Patient WHERE DateLog <= #14/12/2026# AND Name LIKE 'Range%'")
        AppHelpers.ExecuteCommand("DELETE *FROM Patient WHERE DateLog = #16/12/2026# AND Name LIKE 'Range%'")
        Assert.True(AppHelpers.RecordExists("SELECT COUNT(*) FROM Patient WHERE Name = 'Range 15/12/2026'"))
        Assert.False(AppHelpers.RecordExists("SELECT COUNT(*) FROM Patient WHERE Name IN ('Range 13/12/2026', 'Range 14/12/2026', 'Range 16/12/2026')"))

        AppHelpers.ExecuteCommand("INSERT INTO drug_name (drug_name) VALUES ('Twice')")
        ' drug_name refuses a second row with the same name, and ExecuteCommand must pass that
        ' error on to its caller.
        Dim duplicate = Assert.ThrowsAny(Of Exception)(Sub() AppHelpers.ExecuteCommand("INSERT INTO drug_name (drug_name) VALUES ('Twice')"))
        Assert.True(duplicate.Message.ToLower.IndexOf("duplicate value") > 0)

        ' Each must throw: a DateLog text that is no date, an empty command, and a statement
        ' without a verb.
        Assert.ThrowsAny(Of Exception)(Sub() AppHelpers.ExecuteCommand("INSERT INTO Patient (Name, DateLog) VALUES ('No date', 'soon')"))
        Assert.ThrowsAny(Of Exception)(Sub() AppHelpers.ExecuteCommand(String.Empty))
        Assert.ThrowsAny(Of Exception)(Sub() AppHelpers.ExecuteCommand("Name FROM Patient"))
    End Sub

    <Fact>
    Public Sub CompactDatabaseShrinksAFileWithDeletedRows()
        ' 200 rows of 2000 characters add 400,000 characters, and deleting them all leaves a file
        ' that compacting can shrink.
        For row As Integer = 1 To 200
            AppHelpers.ExecuteCommand("INSERT INTO [message] (mobile, item) VALUES ('0', '" & New String("x"c, 2000) & "')")
        Next
        AppHelpers.ExecuteCommand("DELETE * FROM [message]")
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Dim source As String = IO.Path.Combine(folder, "patient.mdb")
        ' The compact works on a copy in a fresh temporary folder, so the file behind the shared
        ' connection is left as it is.
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "JellyTests.db"), source)

        Dim engine As New DBEngine
        ' DAO writes the compacted database to the second path, and the test compares its size
        ' with the copy's.
        engine.CompactDatabase(source, IO.Path.Combine(folder, "patient.~df"))

        Assert.True(New IO.FileInfo(IO.Path.Combine(folder, "patient.~df")).Length < New IO.FileInfo(source).Length)
    End Sub

    <Fact>
    Public Sub MoveFileWithRetryMovesTheOldFileToTheNewPath()
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        IO.File.WriteAllText(IO.Path.Combine(folder, "patient.mdb"), "data")

        DatabaseTools.MoveFileWithRetry(IO.Path.Combine(folder, "patient.mdb"), IO.Path.Combine(folder, "patient.temp"))

        Assert.False(IO.File.Exists(IO.Path.Combine(folder, "patient.mdb")))
        Assert.Equal("data", IO.File.ReadAllText(IO.Path.Combine(folder, "patient.temp")))
    End Sub

    ' A page cut off inside a tag loses the unfinished tag, as a finished one is removed.
    <Fact>
    Public Sub RemoveTaggedSegmentsEndsOnAPageCutInsideATag()
        Dim page As String = "Dose: 5 mg " & StringTable.GetString(609229426) & "td class"
        Assert.Equal("Dose: 5 mg ", AppHelpers.RemoveTaggedSegments(page, "td", String.Empty))
    End Sub

    ' The file is written and announced; opening it then needs a browser, which is not here.
    <Fact>
    Public Sub ExportGridToHtmlWritesTheGridsCells()
        Dim grid As New DataGridView With {.AllowUserToAddRows = False}
        grid.Columns.Add("name", "Name")
        grid.Rows.Add("O'Neil")
        Dim prefix As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        ' The test expects the file name to be the prefix, then table text 609236114, today's date
        ' in the format of table text 609224213, and table text 609266332.
        Dim fileName As String = prefix & StringTable.GetString(609236114) & Format(Today, StringTable.GetString(609224213)) & StringTable.GetString(609266332)

        Dim said = Dialogs.Answering(DialogResult.OK, Sub()
                                                          Try
                                                              AppHelpers.ExportGridToHtml(grid, prefix)
                                                          Catch ex As ComponentModel.Win32Exception
                                                          End Try
                                                      End Sub)

        ' Exactly one message is shown: table text 609281559 followed by the full file name.
        Assert.Equal({StringTable.GetString(609281559) & fileName}, said.ToArray())
        Assert.Contains("O'Neil", IO.File.ReadAllText(fileName))
    End Sub

    <Fact>
    Public Sub ExtractBetweenTakesTheSegmentOrFallsBack()
        Dim text As String = "id: <b>42</b> and <b>7</b>"
        ' With both include flags False only the text between the markers returns; with both True
        ' the markers are kept, giving "<b>42</b>".
        Assert.Equal("42", AppHelpers.ExtractBetween(text, 0, "<b>", "</b>", String.Empty, False, False, False))
        Assert.Equal("<b>42</b>", AppHelpers.ExtractBetween(text, 0, "<b>", "</b>", String.Empty, True, True, False))
        Assert.Equal("7", AppHelpers.ExtractBetween(text, 0, "<b>", "</b>", "and", False, False, False))
        Assert.Equal("7</b>", AppHelpers.ExtractBetween(text, 0, "<b>", String.Empty, "and", False, False, False))
        ' Index 13 is the space after the first "</b>"; with no start marker the result runs to
        ' the next "</b>" at index 22, so characters 13 to 21 give " and <b>7".
        Assert.Equal(" and <b>7", AppHelpers.ExtractBetween(text, 13, String.Empty, "</b>", String.Empty, False, False, False))
        Assert.Equal(String.Empty, AppHelpers.ExtractBetween(text, 0, "<i>", "</i>", String.Empty, False, False, False))
        ' With the last argument True, a missing end marker or a missing anchor gives back the
        ' whole input instead of an empty string.
        Assert.Equal(text, AppHelpers.ExtractBetween(text, 0, "<b>", "</i>", String.Empty, False, False, True))
        Assert.Equal(text, AppHelpers.ExtractBetween(text, 0, "<b>", "</b>", "none", False, False, True))
    End Sub

    <Fact>
    Public Sub UpdateListBoxSelectionAppendsRemovesAndSelects()
        Dim list As New ListBox
        ' "alone" is appended, then removed again by removeIndex 0 in the next call; the list is
        ' then empty, so "x" selects nothing.
        AppHelpers.UpdateListBoxSelection(list, "alone", -1, -1, True)
        AppHelpers.UpdateListBoxSelection(list, "x", 0, 0, False)
        Assert.Equal(0, list.Items.Count)

        For Each item As String In {"alpha", "beta", "gamma"}
            AppHelpers.UpdateListBoxSelection(list, item, -1, -1, True)
        Next
        Assert.Equal(2, list.SelectedIndex)
        AppHelpers.UpdateListBoxSelection(list, "beta", 0, -1, False)
        Assert.Equal("beta", list.SelectedItem)

        ' A text that is not in the list falls back to the preferred index, kept inside the list.
        For Each preferred As Integer() In {({9, 2}), ({1, 1}), ({-1, 0})}
            list.SelectedIndex = -1
            AppHelpers.UpdateListBoxSelection(list, "delta", preferred(0), -1, False)
            Assert.Equal(preferred(1), list.SelectedIndex)
        Next
        ' So does a text of one character or none, after the item at removeIndex goes.
        AppHelpers.UpdateListBoxSelection(list, String.Empty, 5, 0, False)
        Assert.Equal({"beta", "gamma"}, list.Items.Cast(Of Object).ToArray())
        Assert.Equal(1, list.SelectedIndex)
        ' "b" does not select beta although beta begins with it; the preferred index alone
        ' decides, 0 and then 1.
        AppHelpers.UpdateListBoxSelection(list, "b", 0, -1, False)
        Assert.Equal(0, list.SelectedIndex)
        AppHelpers.UpdateListBoxSelection(list, "b", 1, -1, False)
        Assert.Equal(1, list.SelectedIndex)
        AppHelpers.UpdateListBoxSelection(list, String.Empty, -1, -1, False)
        Assert.Equal(0, list.SelectedIndex)
    End Sub
End Class
