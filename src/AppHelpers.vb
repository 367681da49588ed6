Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing

''' <summary>
''' Shared helpers for the forms: database access through one shared command, connection and reader,
''' plus adapters that open their own connections; list and dictionary loading; text extraction from
''' strings and downloaded pages; keystroke filters; configuration text stored in the database;
''' registry values; report assembly; and a per-month sequence number. Many methods reuse the
''' module-level fields (Reader, CurrentRow, RecordIndex, PassIndex and others) as working
''' variables. Their values after a call therefore reflect whichever method ran last, and a method
''' that sets Reader must not run while another caller still has Reader open.
''' </summary>
Friend Module AppHelpers
    Public Adapter As OleDbDataAdapter
    ''' <summary>
    ''' The application's own directory plus a fixed suffix. UploadArchive joins a bare file name
    ''' straight onto it, so the suffix has to supply any path separator.
    ''' </summary>
    Public DataFolder As String = My.Application.Info.DirectoryPath & StringTable.GetString(609282388)
    ''' <summary>
    ''' Each adapter-based helper builds its own connection from this string, so those helpers work
    ''' whether or not Connection is open.
    ''' </summary>
    Public ConnectionString As String = StringTable.GetString(609276097)
    Public RemoteServiceUrl As String = StringTable.GetString(609276024)
    Public BackupFolder As String = StringTable.GetString(609275941)
    ''' <summary>
    ''' Shared command reused by ExecuteCommand, ExecuteInsertAndGetId, ScalarLookup and
    ''' RecordExists. Each of them overwrites CommandText and none of them assigns a connection, so
    ''' the command must already be attached to an open connection before any of them runs.
    ''' </summary>
    Public Command As New OleDbCommand
    ''' <summary>
    ''' Shared connection used by ExecuteReader. It is created closed, so it has to be opened before
    ''' the first reader call. OLE DB allows one open data reader per connection, which is why every
    ''' caller closes Reader before the next query on it.
    ''' </summary>
    Public Connection As New OleDbConnection(ConnectionString)
    ''' <summary>
    ''' Shared by ExecuteWithFallback, SetupAutoComplete, both FillReportSections methods,
    ''' BuildReport and the settings readers; each of them assigns it, reads from it and closes it.
    ''' </summary>
    Public Reader As OleDbDataReader
    Public Table As DataTable
    ''' <summary>
    ''' Loop variable for the table-walking helpers and the report note loops; after any of them it
    ''' holds the last row processed.
    ''' </summary>
    Public CurrentRow As DataRow
    Public CurrentRowView As DataRowView
    ''' <summary>
    ''' Loop counter used by StripMarkup and ExportGridToHtml.
    ''' </summary>
    Public PassIndex As Int32
    Public CellColumnIndex As Int32
    ''' <summary>
    ''' Working index shared by PopulateRecordItems, the placeholder loops in the report methods and
    ''' CheckLicenseLimits, where it holds a stored usage count rather than a position.
    ''' </summary>
    Public RecordIndex As Int32
    ''' <summary>
    ''' Set by PopulateRecordItems to the last row index (-1 for an empty result) and by
    ''' CheckLicenseLimits to the stored limit.
    ''' </summary>
    Public LastRecordIndex As Int32
    Public PendingText As String
    Public SelectedValue As String
    Public ReportData As String
    ''' <summary>
    ''' Environment.NewLine is two characters on Windows, and ExtractLineSegment and
    ''' UpdateConfigEntry step over it with a fixed +2, so those offsets depend on this length.
    ''' </summary>
    Public LineBreak As String = Environment.NewLine
    Public LineBreakSeparators() As String = {Environment.NewLine}
    Public ReportFields() As String
    ''' <summary>
    ''' Holds the most recent configuration text. ReadConfigEntry and UpdateConfigEntry both reload
    ''' it from the database before using it, so callers need not keep it in sync.
    ''' </summary>
    Public ConfigText As String
    Public StatusText As String
    Public FieldBuffer(3) As String
    Public IsOnline As Boolean
    Public IsDirty As Boolean
    Public ActiveBoxNumber As Int32
    Public LookupTableNumber As Integer
    Public PassedValue As Integer = 0
    Public PatientId As Integer
    Public VisitId As Integer
    Public VisitDate As String
    ''' <summary>
    ''' BuildReport passes this as the rawRtf argument of FillReportSectionsWithFlag: True loads the
    ''' two stored RTF columns as they are, and False rebuilds both sections from the note and
    ''' record fields.
    ''' </summary>
    Public IsReprint As Boolean = False
    Public ClientName As String
    ''' <summary>
    ''' ClientName, ClientKey and ClientVersion are placed in the query string built by
    ''' FetchRemoteStatus.
    ''' </summary>
    Public ClientKey As String
    ''' <summary>
    ''' Joined into a URL using the current culture's number format, so a culture that uses a
    ''' decimal comma sends that comma.
    ''' </summary>
    Public ClientVersion As Single
    Public CurrentUserName As String = StringTable.GetString(609230503)
    Public EntryFontName As String = StringTable.GetString(609246223)
    Public ReportFontName As String = StringTable.GetString(609245064)
    Public EntryFontSize As Integer = 12
    Public MediumFontSize As Integer = 11
    ''' <summary>
    ''' BuildReport applies ReportFontName at this size to each caption and field it positions.
    ''' </summary>
    Public ReportFontSize As Integer = 10
    Public IsLoaded As Boolean = False
    ''' <summary>
    ''' Set by CheckLicenseLimits when the stored usage count reaches its limit, and cleared there
    ''' again when the remote status check succeeds.
    ''' </summary>
    Public IsLimitReached As Boolean = False

    ''' <summary>
    ''' Native routine from diskid2.dll. GetMachineFingerprint passes it 100 and a buffer of 100
    ''' spaces, then trims whatever the routine leaves in the buffer.
    ''' </summary>
    Private Declare Function GetCurrentDriveSerialNr Lib "diskid2.dll" (ByRef NumSerial As Int32, ByVal drive As String) As Int32

    ' --------------------------------------------------------------------------
    Public Sub BindLabel(ByVal target As Label, ByVal container As Control, ByVal source As Object, ByVal topPadding As Int32,
                         ByVal alignRight As Boolean)
        target.Parent = container
        target.Font = New Font(StringTable.GetString(609251285), 8.25F, FontStyle.Bold, GraphicsUnit.Point)
        target.Padding = New System.Windows.Forms.Padding(0, topPadding, 0, 0)
        target.ForeColor = Color.Blue
        ' Each binding names the same property on the label and on source, so the label copies
        ' three of source's properties and keeps following them when source changes.
        target.DataBindings.Add(StringTable.GetString(609237037), source, StringTable.GetString(609237037))
        target.DataBindings.Add(StringTable.GetString(609275927), source, StringTable.GetString(609275927))
        target.DataBindings.Add(StringTable.GetString(609275928), source, StringTable.GetString(609275928))
        ' Only right alignment is applied here; with alignRight False the label keeps whatever
        ' alignment it already had.
        If alignRight Then target.TextAlign = ContentAlignment.MiddleRight
        ' Brings the label above the container's other children so it is drawn over them.
        target.BringToFront()
    End Sub

    ' --------------------------------------------------------------------------
    Public Sub CreateBoundTextBox(ByVal container As Control, ByVal source As Object, ByVal topPadding As Int32,
                                  ByVal alignRight As Boolean)
        ' Unlike BindLabel, this creates the control itself and does not return it, so afterwards
        ' the box can only be reached through container's Controls collection.
        Dim box As TextBox
        box = New TextBox
        box.Parent = container
        box.Font = New Font(StringTable.GetString(609251285), 8.25F, FontStyle.Regular, GraphicsUnit.Point)
        box.Padding = New System.Windows.Forms.Padding(0, topPadding, 0, 0)
        ' Read-only, so the user cannot type into the bound copy.
        box.ReadOnly = True
        ' Uses the same three same-name bindings as BindLabel, so the box follows source's values
        ' for those properties.
        box.DataBindings.Add(StringTable.GetString(609237037), source, StringTable.GetString(609237037))
        box.DataBindings.Add(StringTable.GetString(609275927), source, StringTable.GetString(609275927))
        box.DataBindings.Add(StringTable.GetString(609275928), source, StringTable.GetString(609275928))
        If alignRight Then box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        box.BringToFront()
    End Sub

    ' --------------------------------------------------------------------------
    Public Sub CreateBorderedPictureBox(ByVal container As Control, ByVal source As Control, ByVal offset As Int32)
        Dim frame As PictureBox
        frame = New PictureBox
        frame.Parent = container
        ' The frame's name is source's name plus a fixed suffix, which lets other code find the
        ' frame for a given control by name.
        frame.Name = source.Name & StringTable.GetString(609254987)
        frame.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        ' Only two properties are bound here, one fewer than for labels and text boxes, so the
        ' frame follows source in those two only.
        frame.DataBindings.Add(StringTable.GetString(609275927), source, StringTable.GetString(609275927))
        frame.DataBindings.Add(StringTable.GetString(609275928), source, StringTable.GetString(609275928))
        frame.BringToFront()
    End Sub

    ' --------------------------------------------------------------------------
    Public Sub RenderTextImage(ByVal target As Control, ByVal source As Control)
        Dim picture As PictureBox
        ' The assignment narrows Control to PictureBox at run time, so target must be a PictureBox
        ' or this throws an InvalidCastException.
        picture = target
        Dim rendered As Bitmap
        ' The bitmap takes source's size, so text wider than source is cut off at the right edge.
        rendered = New Bitmap(source.Width, source.Height)
        Dim canvas As Graphics
        canvas = Graphics.FromImage(rendered)
        canvas.Clear(picture.BackColor)
        ' Text is drawn in black two pixels below the top-left corner, on a background cleared to
        ' the picture box's own back colour.
        canvas.DrawString(source.Text, New Font(StringTable.GetString(609251285), 9.75F, FontStyle.Regular, GraphicsUnit.Point), Brushes.Black, 0, 2)
        ' The image is a snapshot: later edits to source do not show until this method runs again.
        picture.Image = rendered
    End Sub

    ' --------------------------------------------------------------------------
    Public Sub FilterSignedDecimalInput(ByVal e As KeyPressEventArgs)
        ' Char.IsNumber also accepts Unicode numeric characters outside 0-9, so those pass the
        ' filter too.
        If Char.IsNumber(e.KeyChar) = False Then
            ' ChrW(8) is backspace. Only the single key is checked, so a dot and a minus are
            ' accepted at any position and any number of times; text like "1.2.-3" can still be
            ' typed. Pasting raises no KeyPress, so pasted text is not filtered.
            If e.KeyChar = ChrW(8) Or e.KeyChar = "."c Or e.KeyChar = "-"c Then
            Else
                ' Setting Handled stops the key from reaching the control, so the character is
                ' never inserted.
                e.Handled = True
            End If
        End If
    End Sub

    ' --------------------------------------------------------------------------
    Public Sub FilterDecimalInput(ByVal e As KeyPressEventArgs)
        If Char.IsNumber(e.KeyChar) = False Then
            ' Same as the signed filter without the minus, so only digits, backspace and dots get
            ' through.
            If e.KeyChar = ChrW(8) Or e.KeyChar = "."c Then
            Else
                e.Handled = True
            End If
        End If
    End Sub

    ' --------------------------------------------------------------------------
    Public Sub FilterIntegerInput(ByVal e As KeyPressEventArgs)
        If Char.IsNumber(e.KeyChar) = False Then
            ' Only digits and backspace pass.
            If e.KeyChar = ChrW(8) Then
            Else
                e.Handled = True
            End If
        End If
    End Sub

    ' --------------------------------------------------------------------------
    Public Function LoadSortedView(ByVal query As String, ByVal sortExpression As String) As DataView
        Dim loader As OleDbDataAdapter
        Dim view As DataView
        ' The adapter opens and closes its own connection during Fill, so the shared Connection is
        ' not involved.
        loader = New OleDbDataAdapter(query, ConnectionString)
        Dim resultTable As DataTable
        resultTable = New DataTable
        loader.Fill(resultTable)
        ' The view wraps a new table that no other code holds.
        view = resultTable.DefaultView
        ' With an empty sort expression the rows keep the order the query returned.
        If sortExpression <> String.Empty Then view.Sort = sortExpression
        Return view
    End Function

    ' --------------------------------------------------------------------------
    Public Sub PopulateListItems(ByVal target As Object, ByVal query As String, ByVal formatString As String, ByVal addBlank As Boolean,
                                 ByVal addAll As Boolean, ByVal lookup As Dictionary(Of String, Long))
        Dim listCommand As OleDbCommand
        listCommand = New OleDbCommand
        Dim listConnection As OleDbConnection
        listConnection = New OleDbConnection(ConnectionString)

        ' A separate connection is opened here instead of using Connection, so this reader does
        ' not clash with an open shared Reader.
        listConnection.Open()
        listCommand.Connection = listConnection
        ' target is late-bound: any object whose Items collection offers Clear and Add, such as a
        ' ComboBox or ListBox, works.
        target.Items.Clear()
        ' The blank entry, when requested, goes first and the all entry second, so with both flags
        ' set the query rows start at index 2.
        If addBlank = True Then target.Items.Add(StringTable.GetString(609281020))
        If addAll Then target.Items.Add(StringTable.GetString(609249956))

        listCommand.CommandText = query

        Dim listReader As OleDbDataReader
        listReader = listCommand.ExecuteReader

        Do While listReader.Read()
            If formatString = String.Empty Then
                ' Only the first column of each row is used.
                target.Items.Add(listReader(0))
            Else
                ' Format applies the VB format string to the value; for example "0.00" turns 3.5
                ' into "3.50".
                target.Items.Add(Format(listReader(0), formatString))
            End If

        Loop
        listReader.Close()
        listConnection.Close()
        listCommand.Dispose()
    End Sub

    ' --------------------------------------------------------------------------
    Public Sub LoadKeyedDictionary(ByVal target As Dictionary(Of String, String), ByVal query As String)
        Dim loader As OleDbDataAdapter
        loader = New OleDbDataAdapter(query, ConnectionString)
        Dim resultTable As DataTable
        resultTable = New DataTable
        loader.Fill(resultTable)
        target.Clear()
        ' CurrentRow here is the module field, so after the loop it holds the last row of this
        ' table.
        For Each CurrentRow In resultTable.Rows
            ' Only first-column values are used, as keys with empty values. A repeated value is
            ' skipped, so the dictionary acts as a set of distinct keys.
            If Not target.ContainsKey(CurrentRow(0)) Then target.Add(CurrentRow(0), String.Empty)
        Next CurrentRow
        loader.Dispose()
        resultTable.Dispose()
    End Sub

    ' --------------------------------------------------------------------------
    Public Sub LoadDictionaryPairs(ByVal target As Dictionary(Of String, String), ByVal query As String)
        Dim loader As OleDbDataAdapter
        loader = New OleDbDataAdapter(query, ConnectionString)
        Dim resultTable As DataTable
        resultTable = New DataTable
        loader.Fill(resultTable)
        target.Clear()
        For Each CurrentRow In resultTable.Rows
            ' The second column becomes the key and the first column the value, so a row (7,
            ' "North") adds key "North" with value "7". When two rows share a second-column value,
            ' the first row read wins.
            If Not target.ContainsKey(CurrentRow(1)) Then target.Add(CurrentRow(1), CurrentRow(0))
        Next CurrentRow
        loader.Dispose()
        resultTable.Dispose()
    End Sub


    ' --------------------------------------------------------------------------
    Public Sub PopulateNamedValues(ByVal target As Object, ByVal query As String, ByVal formatString As String, ByVal addAll As Boolean)
        Dim loader As OleDbDataAdapter
        loader = New OleDbDataAdapter(query, ConnectionString)
        Dim resultTable As DataTable
        resultTable = New DataTable
        loader.Fill(resultTable)
        target.Items.Clear()
        ' The all entry has id 0, so a caller checking the selected id sees 0 for it.
        If addAll = True Then target.Items.Add(New ComboItem(0, StringTable.GetString(609249956)))
        For Each CurrentRow In resultTable.Rows
            Dim caption As String
            ' Column 1 is the caption and column 0 the id; the format string, when given, applies
            ' only to the caption.
            caption = CurrentRow(1)
            If formatString <> String.Empty Then caption = Format(CurrentRow(1), formatString)
            target.Items.Add(New ComboItem(CurrentRow(0), caption))
        Next CurrentRow
        loader.Dispose()
        resultTable.Dispose()
    End Sub

    ' --------------------------------------------------------------------------
    Public Sub PopulateRecordItems(ByVal target As Object, ByVal query As String, ByVal addAll As Boolean)
        Dim loader As OleDbDataAdapter
        loader = New OleDbDataAdapter(query, ConnectionString)
        Dim resultTable As DataTable
        resultTable = New DataTable
        loader.Fill(resultTable)

        ' LastRecordIndex is the shared field. It is -1 for an empty result, which makes the loop
        ' below run zero times.
        LastRecordIndex = resultTable.Rows.Count - 1
        target.Items.Clear()

        ' The all entry is a TaggedItem with 0 for both of its first two values.
        If addAll Then target.Items.Add(New TaggedItem(0, 0, StringTable.GetString(609249956)))

        For RecordIndex = 0 To LastRecordIndex
            CurrentRow = resultTable.Rows(RecordIndex)
            ' The first three columns feed TaggedItem in order, so the query must return at least
            ' three columns.
            target.Items.Add(New TaggedItem(CurrentRow(0), CurrentRow(1), CurrentRow(2)))
        Next RecordIndex

        loader.Dispose()
        resultTable.Dispose()
    End Sub

    ' --------------------------------------------------------------------------
    Public Function ExecuteReader(ByVal query As String) As OleDbDataReader
        Dim result As OleDbDataReader
        Dim readerCommand As OleDbCommand
        readerCommand = New OleDbCommand
        readerCommand.CommandType = System.Data.CommandType.Text
        ' Uses the shared Connection, which must already be open with no other reader open on it.
        readerCommand.Connection = Connection
        readerCommand.CommandText = query
        result = readerCommand.ExecuteReader()
        ' Disposing the command leaves the returned reader open; the caller must close it before
        ' the next query on Connection.
        readerCommand.Dispose()
        Return result
    End Function

    ' --------------------------------------------------------------------------
    Public Sub ExecuteCommand(ByVal query As String)
        'Untuk eksekusi query yang tidak mempunyai return value
        Command.CommandText = query
        ' Exceptions are not caught, so a failing statement reaches the caller.
        ' ExecuteWithFallback and NextSequenceNumber rely on that to choose their other branch.
        Command.ExecuteNonQuery()
    End Sub

    ' --------------------------------------------------------------------------
    Public Function ExecuteInsertAndGetId(ByVal query As String) As Long
        Dim newId As Long
        Try
            ' The insert and the follow-up fixed query run on the same shared command, so the
            ' scalar query sees the same connection session the insert used.
            Command.CommandText = query
            Command.ExecuteNonQuery()
            Command.CommandText = StringTable.GetString(609276383)
            ' The scalar result is converted to Long; a null result makes that conversion fail and
            ' lands in the catch.
            newId = Command.ExecuteScalar()
        Catch ex As Exception
            ' Any failure, in the insert or in the id query, gives -1. The caller therefore cannot
            ' tell from the result which step failed, or whether the insert went through when only
            ' the second step failed.
            newId = -1
        End Try
        Return newId
    End Function

    ' --------------------------------------------------------------------------
    Public Function ScalarLookup(ByVal fieldName As String, ByVal tableName As String, ByVal condition As String) As String
        Dim lookupCommand As OleDbCommand
        ' lookupCommand is the shared Command itself, not a copy, so this lookup also replaces
        ' Command's text.
        lookupCommand = Command
        ' The statement is assembled from fixed pieces with fieldName, tableName and condition
        ' inserted verbatim, so each must already be valid SQL for its position. UpdateConfigEntry
        ' and ReadConfigEntry pass an empty condition.
        lookupCommand.CommandText = StringTable.GetString(609276343) & fieldName & StringTable.GetString(609279831) & tableName & StringTable.GetString(609250638) & condition
        Dim result As String
        Try
            ' No matching row gives Nothing, which stays Nothing here; callers prefix String.Empty
            ' to turn it into an empty string.
            result = Command.ExecuteScalar()
        Catch ex As Exception
            ' A failed query and a database null, which cannot convert to String, both end here as
            ' an empty string.
            result = String.Empty
        End Try
        Return result
    End Function

    ' --------------------------------------------------------------------------
    Public Function RecordExists(ByVal query As String) As Boolean
        Dim count As Integer
        Dim exists As Boolean

        Command.CommandText = query
        ' The scalar is converted to Integer, so the query must return a count or another number.
        ' No row yields Nothing, which converts to 0 and reads as not existing. Errors are not
        ' caught.
        count = Command.ExecuteScalar()

        exists = (count > 0)

        Return exists
    End Function

    ' --------------------------------------------------------------------------
    Public Function ExtractBetween(ByVal text As String, ByVal startIndex As Int32, ByVal startMarker As String, ByVal endMarker As String, ByVal anchor As String,
                                   ByVal includeStartMarker As Boolean, ByVal includeEndMarker As Boolean, ByVal wholeOnFailure As Boolean) As String
        Dim segmentStart As Int32
        Dim segmentEnd As Int32
        Dim result As String

        Try
            ' The anchor only moves the search start to where the anchor begins. The anchor is not
            ' skipped, so a start marker inside the anchor itself can match.
            If anchor <> String.Empty Then
                startIndex = text.IndexOf(anchor, startIndex)
                ' Each not-found case throws so that it reaches the shared catch, which picks the
                ' failure result.
                If startIndex = -1 Then Throw New System.Exception
            End If

            If startMarker <> String.Empty Then
                segmentStart = text.IndexOf(startMarker, startIndex)
                If segmentStart = -1 Then Throw New System.Exception
                ' Excluding the start marker moves the start past it. For text "a[b]c" with
                ' markers "[" and "]", this gives start 2, end 3 and result "b"; with both include
                ' flags True it gives start 1, end 4 and "[b]".
                If includeStartMarker = False Then segmentStart = segmentStart + startMarker.Length
            Else
                segmentStart = startIndex
            End If

            If endMarker <> String.Empty Then
                ' The end search starts at segmentStart, so when the start and end markers are the
                ' same string and the start is excluded, the next occurrence closes the segment:
                ' "'x'" with "'" as both markers gives "x".
                segmentEnd = text.IndexOf(endMarker, segmentStart)
                If segmentEnd = -1 Then Throw New System.Exception
                If includeEndMarker = True Then segmentEnd = segmentEnd + endMarker.Length
                result = text.Substring(segmentStart, segmentEnd - segmentStart)
            Else
                ' With no end marker, the result runs to the end of text.
                result = text.Substring(segmentStart)
            End If
        Catch ex As Exception
            ' Any exception lands here, including an out-of-range startIndex or a null text;
            ' wholeOnFailure chooses between returning text unchanged and returning an empty
            ' string.
            If wholeOnFailure Then
                result = text
            Else
                result = String.Empty
            End If
        End Try

        Return result
    End Function

    ' --------------------------------------------------------------------------
    Public Function ExtractLineSegment(ByVal text As String, ByVal anchor As String, ByVal lineCount As Int32, ByVal startAt As Int32) As String
        Dim result As String

        Try
            Dim position As Int32
            ' With no anchor, position stays 0 and startAt is not used.
            If anchor <> String.Empty Then position = text.IndexOf(anchor, startAt)

            For line As Int32 = 1 To lineCount
                ' Each pass jumps just past the next two-character line break. For
                ' "A"+CRLF+"B"+CRLF+"C" and one line, the break at 1 gives position 3 and the
                ' result is "B". A missing break gives -1 + 2 = 1, so the scan restarts near the
                ' beginning instead of stopping.
                position = text.IndexOf(LineBreak, position) + 2
            Next

            ' The line ends at the next line break. A last line with no break after it makes
            ' ExtractBetween fail and return an empty string, so asking for "C" in the example
            ' above gives an empty result.
            result = ExtractBetween(text, position, String.Empty, LineBreak, String.Empty, False, False, False)
        Catch ex As Exception
            ' An anchor that is not found sets position to -1. The next IndexOf or ExtractBetween
            ' then fails, and the result is an empty string either way.
            result = String.Empty
        End Try

        Return result
    End Function

    ' --------------------------------------------------------------------------
    Public Function DownloadPageToText(ByVal url As String, ByVal savePath As String, ByVal raw As Boolean,
                                       ByVal referer As String, ByVal acceptCompressed As Boolean, ByVal useUtf8 As Boolean) As String
        Dim searchFrom As Int32
        Dim page As String = String.Empty
        ' WebRequest.Create returns an HttpWebRequest for http and https addresses; any other
        ' scheme fails the implicit cast here.
        Dim request As System.Net.HttpWebRequest = System.Net.WebRequest.Create(url)
        If referer <> String.Empty Then request.Referer = referer

        ' This header only asks for compression. The body is decoded below according to what the
        ' server actually sent, whether or not the header was added.
        If acceptCompressed Then request.Headers.Add(System.Net.HttpRequestHeader.AcceptEncoding, StringTable.GetString(609276345))

        ' Errors from the request, the response or decompression are not caught in this method, so
        ' callers such as FetchRemoteStatus receive them.
        Using response As System.Net.HttpWebResponse = request.GetResponse
            Dim body As System.IO.Stream
            body = response.GetResponseStream()
            ' Content-Encoding is lowered and matched by substring: one value wraps the stream in
            ' GZipStream, another in DeflateStream, and anything else is read as it is.
            If response.ContentEncoding.ToLower().Contains(StringTable.GetString(609276310)) Then
                body = New IO.Compression.GZipStream(body, IO.Compression.CompressionMode.Decompress)
            ElseIf response.ContentEncoding.ToLower().Contains(StringTable.GetString(609276315)) Then
                body = New System.IO.Compression.DeflateStream(body, System.IO.Compression.CompressionMode.Decompress)
            End If
            Dim pageEncoding As System.Text.Encoding
            ' Without useUtf8, the system's default ANSI code page decodes the bytes, so non-ASCII
            ' text is read in that code page.
            If Not useUtf8 Then
                pageEncoding = System.Text.Encoding.Default
            Else
                pageEncoding = System.Text.Encoding.UTF8
            End If
            Dim textReader As IO.StreamReader
            textReader = New System.IO.StreamReader(body, pageEncoding)
            page = textReader.ReadToEnd()
            body.Close()
        End Using

        Dim textEnd As Int32

        ' Raw mode returns the page as received and saves it when a path is given. Otherwise only
        ' the text between an opening marker and the next closing marker is collected.
        If raw Then
            If savePath <> String.Empty Then System.IO.File.WriteAllText(savePath, page)
            Return page
        Else
            Dim textStart As Int32
            Dim segment As String
            Dim lines As String = String.Empty
            Do While True
                ' searchFrom starts at 0 because VB initialises the local.
                textStart = page.IndexOf(StringTable.GetString(609276269), searchFrom)
                If textStart = -1 Then Exit Do
                ' The segment starts one character after the position where the opening marker was
                ' found.
                textStart = textStart + 1

                textEnd = page.IndexOf(StringTable.GetString(609229426), textStart)
                If textEnd = -1 Then Exit Do

                ' The next search starts at this segment's first character, just past the opening
                ' marker that was found, so each marker is visited once.
                searchFrom = textStart
                segment = page.Substring(textStart, textEnd - textStart)
                segment = segment.Trim()

                segment = segment.Replace(StringTable.GetString(609276277), String.Empty)
                segment = segment.Replace(StringTable.GetString(609276285), String.Empty)
                segment = segment.Replace(StringTable.GetString(609276229), String.Empty)
                segment = segment.Replace(StringTable.GetString(609276237), StringTable.GetString(609250638))
                segment = segment.Replace(StringTable.GetString(609276240), String.Empty)
                segment = segment.Replace(StringTable.GetString(609250616), String.Empty)
                ' Some fixed strings are removed and others are turned into the separator string
                ' before the final tidying.
                segment = segment.Replace(StringTable.GetString(609276196), StringTable.GetString(609250638))
                segment = segment.Replace(StringTable.GetString(609276211), StringTable.GetString(609250638))

                ' The same replacement runs four times because String.Replace does not rescan text
                ' it has just produced; each later pass catches matches formed by the previous
                ' one.
                segment = segment.Replace(StringTable.GetString(609285448), StringTable.GetString(609250638))
                segment = segment.Replace(StringTable.GetString(609285448), StringTable.GetString(609250638))
                segment = segment.Replace(StringTable.GetString(609285448), StringTable.GetString(609250638))
                segment = segment.Replace(StringTable.GetString(609285448), StringTable.GetString(609250638))

                ' Segments that are empty after cleaning are skipped.
                segment = segment.Trim()

                If segment.Length > 0 Then
                    ' Every kept segment is preceded by a line break, so a non-empty result starts
                    ' with one; segments stay in page order.
                    lines = lines & LineBreak & segment
                End If
            Loop

            ' In this mode the cleaned text, not the raw page, is what gets saved.
            If savePath <> String.Empty Then System.IO.File.WriteAllText(savePath, lines)

            Return lines
        End If
    End Function

    ' --------------------------------------------------------------------------
    Public Function DownloadPageLines(ByVal url As String, ByVal savePath As String, ByVal raw As Boolean) As String
        Try
            Dim client As System.Net.WebClient
            client = New System.Net.WebClient
            Dim page As String
            Dim segment As String
            ' Unlike DownloadPageToText, this uses WebClient with no referer, compression or
            ' encoding choice, and every failure is caught and reported in a message box.
            page = client.DownloadString(url)
            Do
                If client.IsBusy = False Then Exit Do
            Loop

            Dim lines As String
            lines = String.Empty

            Dim textStart As Int32
            Dim textEnd As Int32
            Dim searchFrom As Int32

            If raw Then
                If savePath <> String.Empty Then System.IO.File.WriteAllText(savePath, page)
                Return page
            Else
                ' Extraction and cleanup repeat the steps of DownloadPageToText exactly, so a
                ' change to one loop belongs in both.
                Do While True
                    textStart = page.IndexOf(StringTable.GetString(609276269), searchFrom)
                    If textStart = -1 Then Exit Do
                    textStart = textStart + 1

                    textEnd = page.IndexOf(StringTable.GetString(609229426), textStart)
                    If textEnd = -1 Then Exit Do

                    searchFrom = textStart
                    segment = page.Substring(textStart, textEnd - textStart)
                    segment = segment.Trim()

                    segment = segment.Replace(StringTable.GetString(609276277), String.Empty)
                    segment = segment.Replace(StringTable.GetString(609276285), String.Empty)
                    segment = segment.Replace(StringTable.GetString(609276229), String.Empty)
                    segment = segment.Replace(StringTable.GetString(609276237), StringTable.GetString(609250638))
                    segment = segment.Replace(StringTable.GetString(609276240), String.Empty)
                    segment = segment.Replace(StringTable.GetString(609250616), String.Empty)
                    segment = segment.Replace(StringTable.GetString(609276196), StringTable.GetString(609250638))
                    segment = segment.Replace(StringTable.GetString(609276211), StringTable.GetString(609250638))

                    segment = segment.Replace(StringTable.GetString(609285448), StringTable.GetString(609250638))
                    segment = segment.Replace(StringTable.GetString(609285448), StringTable.GetString(609250638))
                    segment = segment.Replace(StringTable.GetString(609285448), StringTable.GetString(609250638))
                    segment = segment.Replace(StringTable.GetString(609285448), StringTable.GetString(609250638))

                    segment = segment.Trim()

                    If segment.Length > 0 Then
                        lines = lines & LineBreak & segment
                    End If
                Loop

                If savePath <> String.Empty Then System.IO.File.WriteAllText(savePath, lines)

                Return lines
            End If
        Catch ex As Exception
            ' A failed download or save shows a critical message and returns an empty string, so
            ' callers cannot tell a failure from a page with no text.
            MsgBox(StringTable.GetString(609276217), MsgBoxStyle.Critical)
            Return String.Empty
        End Try
    End Function

    ' --------------------------------------------------------------------------
    Public Sub UpdateConfigEntry(ByVal key As String, ByVal value As String)
        ' Reads the whole configuration text from one field of one table with no condition, so
        ' only the first row returned is used. Prefixing String.Empty turns a missing value into
        ' an empty string.
        ConfigText = String.Empty & ScalarLookup(StringTable.GetString(609267437), StringTable.GetString(609223203), String.Empty)

        Dim keyPosition As Int32
        Dim valueEnd As Int32
        Dim keyText As String

        ' Each entry is stored as a line break, the key, a fixed separator and the value. A key is
        ' found only when a line break comes right before it, and the separator after it stops a
        ' key from matching a longer key that starts with it.
        keyText = LineBreak & key & StringTable.GetString(609250719)
        keyPosition = ConfigText.IndexOf(LineBreak & key & StringTable.GetString(609250719))

        If keyPosition >= 0 Then
            ' The search for the end of the value starts two characters into the match, past the
            ' leading line break, so it finds the break that ends this entry.
            valueEnd = ConfigText.IndexOf(LineBreak, keyPosition + 2)
            If valueEnd < 0 Then
                ConfigText = ConfigText.Substring(0, keyPosition + keyText.Length) & value
            Else
                ' Only the old value is swapped. For
                ' LineBreak+"K"+sep+"old"+LineBreak+"N"+sep+"2", setting "K" to "new" keeps
                ' everything from the second line break on, giving
                ' LineBreak+"K"+sep+"new"+LineBreak+"N"+sep+"2". A key on the last line has no
                ' following break, so everything after its separator is replaced.
                ConfigText = ConfigText.Substring(0, keyPosition + keyText.Length) & value & ConfigText.Substring(valueEnd)
            End If
        Else
            ' A new key is appended with its own leading line break, which keeps the text in the
            ' form the search above expects.
            ConfigText = ConfigText & LineBreak & key & StringTable.GetString(609250719) & value
        End If

        ' The whole text is written back in one statement, with single quotes doubled so the text
        ' stays one SQL string literal.
        ExecuteCommand(StringTable.GetString(609267442) & Replace(ConfigText, "'", "''") & StringTable.GetString(609250616))
    End Sub

    ' --------------------------------------------------------------------------
    Public Function ReadConfigEntry(ByVal key As String, ByVal defaultValue As String) As String
        ' A line break is added at the end so the last entry also has an end marker for
        ' ExtractBetween.
        ConfigText = String.Empty & ScalarLookup(StringTable.GetString(609267437), StringTable.GetString(609223203), String.Empty) & LineBreak

        Dim value As String
        ' The value runs from just after the separator to the next line break; a missing key makes
        ' ExtractBetween return an empty string.
        value = ExtractBetween(ConfigText, 0, LineBreak & key & StringTable.GetString(609250719), LineBreak, String.Empty, False, False, False)

        ' An entry stored with an empty value also reads as defaultValue, because both cases give
        ' the same empty result.
        If value = String.Empty Then value = defaultValue
        Return value
    End Function

    ' --------------------------------------------------------------------------
    Public Function GetMachineFingerprint() As String
        Dim serialBuffer As String

        Dim value As String
        value = String.Empty

        ' A failing step below is skipped and the method continues with whatever has been built so
        ' far; variables keep what they held before the failed step.
        On Error Resume Next

        Dim searcher As Management.ManagementObjectSearcher
        Dim results As Management.ManagementObjectCollection
        ' Each WMI query reads only its first returned object (Exit For), so when several devices
        ' match, the first one the query returns is used.
        searcher = New Management.ManagementObjectSearcher(StringTable.GetString(609267409))
        results = searcher.Get

        Dim secondValue As String
        Dim thirdValue As String
        For Each boardItem As Management.ManagementObject In results
            ' Prefixing String.Empty turns a null property into an empty string, so the joins
            ' below do not fail on missing values.
            value = String.Empty & boardItem(StringTable.GetString(609267389))
            Exit For
        Next

        If value.Length >= 1 Then
            ' The function name serves as the result variable. Up to four leading characters are
            ' taken and reversed, so "ABCD12" gives "DCBA"; Mid returns fewer characters when the
            ' value is shorter.
            GetMachineFingerprint = StrReverse(Mid(value, 1, 4))
        End If

        searcher = New Management.ManagementObjectSearcher(StringTable.GetString(609267338))
        results = searcher.Get

        For Each processorItem As Management.ManagementObject In results
            value = String.Empty & processorItem(StringTable.GetString(609267318))
            secondValue = String.Empty & processorItem(StringTable.GetString(609267268))
            Exit For
        Next

        ' Two properties of the second query's first object are appended as they are.
        GetMachineFingerprint = GetMachineFingerprint & value & secondValue

        searcher = New Management.ManagementObjectSearcher(StringTable.GetString(609267280))
        results = searcher.Get

        For Each diskItem As Management.ManagementObject In results
            value = String.Empty & diskItem(StringTable.GetString(609267260))
            secondValue = String.Empty & diskItem(StringTable.GetString(609275928))
            Exit For
        Next

        ' Up to 17 leading characters of one property are appended reversed, followed by another
        ' property in full.
        GetMachineFingerprint = GetMachineFingerprint & StrReverse(Mid(value, 1, 17)) & secondValue

        searcher = New Management.ManagementObjectSearcher(StringTable.GetString(609267200))
        results = searcher.Get

        For Each systemItem As Management.ManagementObject In results
            value = String.Empty & systemItem(StringTable.GetString(609267681))
            secondValue = String.Empty & systemItem(StringTable.GetString(609267710))
            thirdValue = String.Empty & systemItem(StringTable.GetString(609267389))
            Exit For
        Next

        ' Two properties are appended as they are, then up to six leading characters of a third
        ' property, reversed.
        GetMachineFingerprint = GetMachineFingerprint & value & secondValue & StrReverse(Mid(thirdValue, 1, 6))

        value = My.Computer.Info.TotalPhysicalMemory
        ' Total physical memory, as a decimal string, contributes its first two digits: 8589934592
        ' bytes gives "85".
        GetMachineFingerprint = GetMachineFingerprint & value.Substring(0, 2)

        Dim cleaner As System.Text.RegularExpressions.Regex
        cleaner = New System.Text.RegularExpressions.Regex(StringTable.GetString(609267648))
        ' Whatever matches the fixed pattern is removed from everything gathered so far, and the
        ' result is upper-cased so the same hardware always gives the same case.
        GetMachineFingerprint = cleaner.Replace(GetMachineFingerprint, String.Empty).ToUpper

        GetMachineFingerprint = GetMachineFingerprint.Replace(StringTable.GetString(609267629), String.Empty)

        serialBuffer = Space(100)
        ' The native routine writes into the space-padded buffer, and trimming afterwards drops
        ' the padding it leaves.
        GetCurrentDriveSerialNr(100, serialBuffer)


        Dim driveSerial As String
        Dim serialCleaner As System.Text.RegularExpressions.Regex
        driveSerial = serialBuffer.Trim
        driveSerial = driveSerial.Replace(StringTable.GetString(609267636), String.Empty)
        serialCleaner = New System.Text.RegularExpressions.Regex(StringTable.GetString(609272509))
        ' The same pattern used on the combined string is applied to the drive serial, which is
        ' then upper-cased to match.
        driveSerial = cleaner.Replace(driveSerial, String.Empty)
        driveSerial = driveSerial.ToUpper

        searcher.Dispose()
        results.Dispose()

        GetMachineFingerprint = GetMachineFingerprint & driveSerial

        ' The result is cut to 90 characters, so when the hardware strings are long, the drive
        ' serial at the end is the first part to be dropped.
        If GetMachineFingerprint.Length > 90 Then
            GetMachineFingerprint = GetMachineFingerprint.Substring(0, 90)
        End If
    End Function

    ' --------------------------------------------------------------------------
    Public Sub WaitMilliseconds(ByVal milliseconds As Long)
        Dim timer As System.Diagnostics.Stopwatch
        timer = New System.Diagnostics.Stopwatch
        timer.Start()
        ' This busy loop keeps pumping window messages, so the UI stays responsive, but clicks and
        ' other events can run during the wait and a CPU core stays busy for its whole length.
        Do Until timer.ElapsedMilliseconds >= milliseconds
            My.Application.DoEvents()
        Loop
        timer.Stop()
        timer = Nothing
    End Sub

    ' --------------------------------------------------------------------------
    Public Sub PauseMilliseconds(ByVal milliseconds As Int32)
        Dim deadline As Date
        deadline = Now.AddMilliseconds(milliseconds)
        ' Uses the wall clock instead of a Stopwatch, so a system clock change during the wait
        ' lengthens or shortens it; WaitMilliseconds is not affected by that.
        Do While Now <= deadline
            My.Application.DoEvents()
        Loop
    End Sub

    ' --------------------------------------------------------------------------
    Public Function DownloadAndExtract(ByVal url As String, ByVal savePath As String, ByVal itemIndex As Int32, ByVal marker As String) As String
        Dim counter As Int32
        Dim position As Int32
        Dim client As System.Net.WebClient
        Dim found As Int32
        Dim page As String

        Try
            position = 0

            client = New System.Net.WebClient
            page = client.DownloadString(url)

            Do
                If client.IsBusy = False Then Exit Do
            Loop

            If marker <> String.Empty Then
                found = page.IndexOf(marker)
                ' Everything up to and including the first marker is dropped. A marker found at
                ' index 0 leaves the page unchanged, because only positions above 0 cause a cut.
                If found > 0 Then page = page.Substring(found + marker.Length)
            End If

            If itemIndex > 0 Then
                ' The loop runs itemIndex + 1 times, each time finding the next occurrence of the
                ' opening pattern after position. For itemIndex 1, occurrences at 10 and 50 leave
                ' position at 51, then 50 after the step back, so the second occurrence is chosen;
                ' counting is zero-based. A missing occurrence gives -1 + 1 = 0, and the search
                ' starts over from the beginning.
                For counter = 0 To itemIndex
                    found = page.IndexOf(StringTable.GetString(609267644), position)
                    position = found + 1
                Next counter
                ' Steps back from one past the chosen occurrence to the occurrence itself, so
                ' ExtractBetween starts there.
                position = position - 1
            End If

            ' Both markers are included, so the block begins with the opening pattern and ends
            ' with the closing one.
            page = ExtractBetween(page, position, StringTable.GetString(609267644), StringTable.GetString(609267599), String.Empty, True, True, False)

            page = page.Replace(StringTable.GetString(609236179), String.Empty)
            page = page.Replace(LineBreak, String.Empty)

            ' The first two removals put a fixed string where each closing form stood; the last
            ' two remove closing forms outright.
            page = RemoveTaggedSegments(page, StringTable.GetString(609267600), StringTable.GetString(609236179))
            page = RemoveTaggedSegments(page, StringTable.GetString(609267559), StringTable.GetString(609236179))
            page = RemoveTaggedSegments(page, StringTable.GetString(609267566), String.Empty)
            page = RemoveTaggedSegments(page, StringTable.GetString(609267574), String.Empty)

            DownloadAndExtract = page
        Catch ex As Exception
            MsgBox(StringTable.GetString(609276217), MsgBoxStyle.Critical)
            DownloadAndExtract = String.Empty
        End Try
    End Function

    ' --------------------------------------------------------------------------
    Public Function StripMarkup(ByVal text As String) As String
        ' Line breaks and several fixed strings go first, then six tag names are stripped, then
        ' the last replacement runs eleven times (PassIndex 0 to 10) so that matches formed by
        ' earlier passes are removed too.
        text = text.Replace(StringTable.GetString(609236179), String.Empty)
        text = text.Replace(LineBreak, String.Empty)
        text = text.Replace(StringTable.GetString(609276237), String.Empty)
        text = text.Replace(StringTable.GetString(609267578), String.Empty)
        text = text.Replace(StringTable.GetString(609267535), String.Empty)
        text = text.Replace(StringTable.GetString(609267541), String.Empty)
        text = RemoveTaggedSegments(text, StringTable.GetString(609267600), StringTable.GetString(609236179))
        text = RemoveTaggedSegments(text, StringTable.GetString(609267559), StringTable.GetString(609236179))
        text = RemoveTaggedSegments(text, StringTable.GetString(609267566), String.Empty)
        text = RemoveTaggedSegments(text, StringTable.GetString(609267574), String.Empty)
        text = RemoveTaggedSegments(text, StringTable.GetString(609267546), String.Empty)
        text = RemoveTaggedSegments(text, StringTable.GetString(609267503), String.Empty)

        ' PassIndex is the shared module counter, so this loop changes it for any other code that
        ' reads it.
        For PassIndex = 0 To 10
            text = text.Replace(StringTable.GetString(609285448), String.Empty)
        Next PassIndex

        Return text
    End Function

    ' --------------------------------------------------------------------------
    Public Function RemoveTaggedSegments(ByVal text As String, ByVal tagName As String, ByVal replacement As String) As String
        Dim tagStart As Int32

        Do While True
            ' Looks for the opening form, a fixed string followed by tagName. IndexOf checks only
            ' that prefix, so any longer tag name that starts with tagName matches as well.
            tagStart = text.IndexOf(StringTable.GetString(609229426) & tagName)
            If tagStart = -1 Then Exit Do

            Dim tagEnd As Int32
            ' The end is the first occurrence of the closing string after the tag start.
            tagEnd = text.IndexOf(StringTable.GetString(609276269), tagStart + 1)
            ' A tag with no closing marker runs to the end of the text.
            If tagEnd = -1 Then tagEnd = text.Length - 1

            ' Cuts from the tag start through one character at tagEnd. The text shrinks each time,
            ' so the loop ends once no opening form remains.
            text = text.Substring(0, tagStart) & text.Substring(tagEnd + 1)
        Loop

        ' The loop leaves closing forms (a fixed prefix, tagName and the closing string) in place;
        ' they are replaced here in one pass by replacement, which may be empty.
        text = text.Replace(StringTable.GetString(609267509) & tagName & StringTable.GetString(609276269), replacement)

        RemoveTaggedSegments = text
    End Function

    ' --------------------------------------------------------------------------
    Public Function IsOptionEnabled() As Boolean
        Dim setting As String
        ' The option is on only when the stored value equals one fixed string; a missing or empty
        ' entry falls back to the given default.
        setting = ReadConfigEntry(StringTable.GetString(609267516), StringTable.GetString(609267469))
        If setting = StringTable.GetString(609267473) Then
            IsOptionEnabled = True
        Else
            IsOptionEnabled = False
        End If
    End Function

    ' --------------------------------------------------------------------------
    Public Function ReverseAndOffset(ByVal text As String) As String
        Dim code As Int32
        Dim length, index As Int32
        Dim reversed As String
        length = text.Length
        index = length

        Do While index >= 1
            ' Mid is 1-based, so index runs from the last character down to 1, building the
            ' reversed text.
            reversed = reversed & Mid(text, index, 1)
            index = index - 1
        Loop

        Dim offset As Int32
        Dim generator As Random
        generator = New System.Random
        ' Random.Next's upper bound is exclusive, so the offset is 2, 3 or 4.
        offset = generator.Next(2, 5)

        Dim shifted As String
        For index = 1 To length
            ' Each character code is raised by the offset: "abc" reverses to "cba" and, with
            ' offset 3, becomes "fed".
            code = Asc(Mid(reversed, index, 1)) + offset
            shifted = shifted & Chr(code)
        Next

        ' The shifted text is wrapped in fixed strings together with the offset itself and three
        ' random numbers, so the same input gives a different output on each call.
        ReverseAndOffset = StringTable.GetString(609266918) & generator.Next(311, 20023) & StringTable.GetString(609266923) & shifted & StringTable.GetString(609266943) & generator.Next(1105, 5449) & StringTable.GetString(609266895) & offset & StringTable.GetString(609266910) & generator.Next(1915, 10000) & StringTable.GetString(609266863)
    End Function

    ' --------------------------------------------------------------------------
    Public Function ShiftAndReverse(ByVal text As String) As String
        Dim offset As Int32
        Dim length As Int32

        ' Val reads the number between two fixed markers; if they are missing it yields 0 and the
        ' text is only reversed.
        offset = Val(ExtractBetween(text, 0, StringTable.GetString(609266879), StringTable.GetString(609266817), String.Empty, False, False, False))
        ' The payload is taken from between two other markers before it is reversed and shifted
        ' back.
        text = ExtractBetween(text, 0, StringTable.GetString(609266923), StringTable.GetString(609266838), String.Empty, False, False, False)

        length = text.Length

        Dim index As Int32
        Dim reversed As String
        index = length

        Do While index >= 1
            reversed = reversed & Mid(text, index, 1)
            index = index - 1
        Loop

        Dim code As Int32
        Dim decoded As String

        For index = 1 To length
            ' Subtracting the offset undoes the shift: "fed" with offset 3 reverses to "def" and
            ' comes back as "abc".
            code = Asc(Mid(reversed, index, 1)) - offset
            decoded = decoded & Chr(code)
        Next

        Return decoded
    End Function

    ' --------------------------------------------------------------------------
    Public Sub UploadArchive(ByVal fileName As String)
        Try
            Dim settings As String
            Dim userName As String
            Dim password As String

            ' Fetches a remote settings page in raw mode, takes the text between the first two
            ' occurrences of a fixed delimiter and passes it through ShiftAndReverse before
            ' reading the user name and password from it.
            settings = DownloadPageToText(StringTable.GetString(609266841), String.Empty, True, String.Empty, True, False)
            settings = ExtractBetween(settings, 0, StringTable.GetString(609242034), StringTable.GetString(609242034), String.Empty, False, False, False)
            settings = ShiftAndReverse(settings)

            userName = ExtractBetween(settings, 0, StringTable.GetString(609266783), StringTable.GetString(609266724), String.Empty, False, False, False)
            password = ExtractBetween(settings, 0, StringTable.GetString(609266728), StringTable.GetString(609266749), String.Empty, False, False, False)

            ' UploadFile runs with showUI True and a 100000 millisecond timeout. The remote
            ' address is a fixed prefix followed by the same file name as the local copy in
            ' DataFolder.
            My.Computer.Network.UploadFile(DataFolder & fileName, StringTable.GetString(609266689) & fileName,
            userName, password, True, 100000)
        Catch ex As Exception
            ' Any failure, whether in the download, the parsing or the upload, shows the same
            ' two-line message and returns normally.
            MsgBox(StringTable.GetString(609224820) & LineBreak & StringTable.GetString(609224790))
        End Try
    End Sub

    ' --------------------------------------------------------------------------
    Public Sub UploadFileAs(ByVal localPath As String, ByVal remoteName As String)
        Try
            Dim settings As String
            Dim userName As String
            Dim password As String

            ' Same credential retrieval as UploadArchive; only the local path and the remote
            ' prefix differ.
            settings = DownloadPageToText(StringTable.GetString(609266841), String.Empty, True, String.Empty, True, False)
            settings = ExtractBetween(settings, 0, StringTable.GetString(609242034), StringTable.GetString(609242034), String.Empty, False, False, False)
            settings = ShiftAndReverse(settings)

            userName = ExtractBetween(settings, 0, StringTable.GetString(609266783), StringTable.GetString(609266724), String.Empty, False, False, False)
            password = ExtractBetween(settings, 0, StringTable.GetString(609266728), StringTable.GetString(609266749), String.Empty, False, False, False)

            ' Here the caller chooses both the local file and the remote name.
            My.Computer.Network.UploadFile(localPath, StringTable.GetString(609267189) & remoteName,
            userName, password, True, 100000)
        Catch ex As Exception
            MsgBox(StringTable.GetString(609224820) & LineBreak & StringTable.GetString(609224790))
        End Try
    End Sub

    ' --------------------------------------------------------------------------
    Public Sub AssignTextAndRefresh(ByVal target As Object, ByVal text As String)
        ' target is late-bound, so any object with Text and BackColor members works.
        target.Text = text
        target.BackColor()
    End Sub

    ' --------------------------------------------------------------------------
    Public Function FetchRemoteStatus(ByVal request As String) As String
        Dim response As String
        Dim result As String
        Dim status As String

        ' The request URL carries the client's name, key and version plus the request text, each
        ' joined in as it stands.
        response = DownloadPageToText(RemoteServiceUrl & StringTable.GetString(609267116) & ClientName & StringTable.GetString(609271977) & ClientKey & StringTable.GetString(609271908) & ClientVersion & StringTable.GetString(609267074) & request, String.Empty, True, String.Empty, True, False)

        status = String.Empty
        If response <> String.Empty Then
            ' The status is the text between the first two occurrences of a fixed delimiter in the
            ' response.
            status = ExtractBetween(response, 0, StringTable.GetString(609242034), StringTable.GetString(609242034), String.Empty, False, False, False)
        End If

        ' An empty response, or one without the delimiter, gives a fixed fallback status. Download
        ' errors are not caught here; CheckLicenseLimits catches them.
        If status = String.Empty Then status = StringTable.GetString(609271927)

        result = status

        Return result
    End Function

    ' --------------------------------------------------------------------------
    Public Sub PurgeOldRecords()
        Dim cutoff As Date

        Try
            ' The cutoff is the first day of the month twelve months back: if today is in month M
            ' of year Y, the cutoff is day 1 of month M in year Y - 1.
            cutoff = Today.AddMonths(-12)
            cutoff = DateSerial(cutoff.Year, cutoff.Month, 1)
            ' Both commands take the same formatted cutoff. An error in either ends the method
            ' silently, and a failure in the first one skips the second.
            ExecuteCommand(StringTable.GetString(609267094) & Format(cutoff, StringTable.GetString(609250435)) & StringTable.GetString(609242034))
            ExecuteCommand(StringTable.GetString(609267060) & Format(cutoff, StringTable.GetString(609250435)) & StringTable.GetString(609242034))
        Catch ex As Exception
        End Try
    End Sub

    ' --------------------------------------------------------------------------
    Public Function EncodeAsciiCodes(ByVal text As String) As String
        Dim codes As String

        For index As Int32 = 0 To text.Length - 1
            ' Each character becomes its Asc code preceded by a fixed separator, so "AB" gives
            ' separator+"65"+separator+"66".
            codes = codes & StringTable.GetString(609236179) & Asc(text.Substring(index, 1))
        Next index

        Dim result As String
        ' Substring(1) drops the first character of the joined codes. Empty input leaves codes as
        ' Nothing, so this call throws.
        result = codes.Substring(1)

        Return result
    End Function

    ' --------------------------------------------------------------------------
    Public Function DecodeAsciiCodes(ByVal codes As String) As String
        Dim source As String
        source = codes

        Dim decoded As String
        Dim lastIndex As Int32
        Dim parts() As String

        ' Splits on commas and converts each part back with Chr, so "72,105" gives "Hi". An empty
        ' or non-numeric part fails the conversion and throws.
        parts = source.Split(",")
        lastIndex = parts.Length - 1

        Dim index As Int32
        For index = 0 To lastIndex
            decoded = decoded & Chr(parts(index))
        Next index

        Return decoded
    End Function

    ' --------------------------------------------------------------------------
    Public Sub SaveRegistryValue(ByVal name As String, ByVal value As String)
        Dim key As Microsoft.Win32.RegistryKey
        ' Opens a fixed key under HKEY_LOCAL_MACHINE for writing, which usually needs
        ' administrator rights. If that key does not exist, OpenSubKey returns Nothing and the
        ' next line throws.
        key = My.Computer.Registry.LocalMachine.OpenSubKey(StringTable.GetString(609267027), True)
        ' CreateSubKey opens the child key, or creates it when it is missing, so the first save
        ' also creates it.
        key = key.CreateSubKey(StringTable.GetString(609266980))
        key.SetValue(name, value)
        key.Close()
    End Sub

    ' --------------------------------------------------------------------------
    Public Function LoadRegistryValue(ByVal name As String, ByVal defaultValue As String) As String
        Dim key As Microsoft.Win32.RegistryKey
        key = My.Computer.Registry.LocalMachine.OpenSubKey(StringTable.GetString(609267027), False)
        ' A missing parent key makes this call throw; a missing child key returns Nothing and is
        ' handled by the default below.
        key = key.OpenSubKey(StringTable.GetString(609266980))
        If key Is Nothing Then Return defaultValue
        ' GetValue returns defaultValue when the name is absent, so both missing cases give the
        ' caller the default.
        LoadRegistryValue = key.GetValue(name, defaultValue)
        key.Close()
    End Function

    ' --------------------------------------------------------------------------
    Public Sub ExportGridToHtml(ByVal grid As DataGridView, ByVal filePrefix As String)
        Dim column As DataGridViewColumn
        Dim html As String
        Dim cellText As String
        ' The page is the grid's own place marker, which the rows built below fill.
        Dim template As String = StringTable.GetString(609266317)

        template = template.Replace(StringTable.GetString(609266998), filePrefix)

        Dim lastColumn As Int32
        Dim lastRow As Int32

        lastColumn = grid.Columns.Count - 1
        ' RowCount includes the new-row line when the grid allows adding rows; that line's cells
        ' have no value and come out empty.
        lastRow = grid.RowCount - 1

        html = html & StringTable.GetString(609267003)
        ' The header row has one cell per visible column with its header text, between fixed row
        ' and cell strings.
        For PassIndex = 0 To lastColumn
            column = grid.Columns(PassIndex)
            If column.Visible Then
                html = html & StringTable.GetString(609266944) & column.HeaderText & StringTable.GetString(609266401)
            End If
        Next PassIndex
        html = html & StringTable.GetString(609266428)
        For PassIndex = 0 To lastRow
            html = html & StringTable.GetString(609267003)
            ' Hidden columns are skipped in the rows exactly as in the header, so each cell stays
            ' under its own header.
            For CellColumnIndex = 0 To lastColumn
                column = grid.Columns(CellColumnIndex)
                If column.Visible Then
                    cellText = String.Empty & grid(CellColumnIndex, PassIndex).Value
                    If IsNumeric(cellText) Then
                        ' A numeric zero is written as "0", so "0.00" and "-0" come out alike.
                        If Val(cellText) = 0 Then cellText = 0
                        ' Non-integer numbers get a fixed format: "12.5" differs from its CInt of
                        ' 12 and is reformatted, while "3.0" equals 3 and is kept as typed.
                        If Val(cellText) <> CInt(cellText) Then cellText = Format(Val(cellText), StringTable.GetString(609266368))
                        html = html & StringTable.GetString(609266389) & cellText & StringTable.GetString(609266351)
                    ElseIf IsDate(cellText) Then
                        ' Date cells are rewritten in a fixed date format; any other cell is
                        ' written with its raw value.
                        cellText = Format(CDate(cellText), StringTable.GetString(609250435))
                        html = html & StringTable.GetString(609266355) & cellText & StringTable.GetString(609266351)
                    Else
                        html = html & StringTable.GetString(609266355) & grid(CellColumnIndex, PassIndex).Value & StringTable.GetString(609266351)
                    End If
                End If
            Next CellColumnIndex
            html = html & StringTable.GetString(609266428)
        Next PassIndex

        template = template.Replace(StringTable.GetString(609266317), html)

        Dim fileName As String
        ' The name joins the prefix, a fixed separator, today's date in a fixed format and a fixed
        ' extension. It is a relative path, so the file lands in the current working directory.
        fileName = filePrefix & StringTable.GetString(609236114) & Format(Today, StringTable.GetString(609224213)) & StringTable.GetString(609266332)
        System.IO.File.WriteAllText(fileName, template)
        MsgBox(StringTable.GetString(609281559) & fileName, MsgBoxStyle.Information)
        ' Process.Start opens the file with the program associated with its type.
        Process.Start(fileName)
    End Sub

    ' --------------------------------------------------------------------------
    Public Function ExecuteWithFallback(ByVal query As String, ByVal fallbackCommand As String, ByVal successCommand As String) As Boolean
        Try
            ' The query runs only to see whether it succeeds; its rows are never read.
            Reader = ExecuteReader(query)
            ' successCommand runs while Reader is still open. An error in it also goes to the
            ' catch and triggers the fallback.
            If successCommand <> String.Empty Then ExecuteCommand(successCommand)
            Reader.Close()
            ' The result is False on success and True when the fallback path ran.
            ExecuteWithFallback = False
        Catch ex As Exception
            If fallbackCommand <> String.Empty Then ExecuteCommand(fallbackCommand)
            ExecuteWithFallback = True
        End Try
    End Function

    ' --------------------------------------------------------------------------
    Public Sub CleanTextBoxText(ByVal box As TextBox)
        ' Every assignment below goes through the control's Text property, so TextChanged handlers
        ' can run between steps.
        box.Text = box.Text.Trim
        box.Text = box.Text.Replace(StringTable.GetString(609266273), StringTable.GetString(609266280))
        box.Text = box.Text.Replace(StringTable.GetString(609266302), StringTable.GetString(609266244))
        box.Text = box.Text.Replace(StringTable.GetString(609266249), StringTable.GetString(609266256))
        box.Text = box.Text.Replace(StringTable.GetString(609266214), StringTable.GetString(609266221))
        box.Text = box.Text.Replace(StringTable.GetString(609266227), StringTable.GetString(609266234))
        box.Text = box.Text.Replace(StringTable.GetString(609266176), StringTable.GetString(609266198))
        box.Text = box.Text.Replace(StringTable.GetString(609266203), StringTable.GetString(609226588))
        ' Several source strings map to the same replacement. Order matters only where one
        ' replacement produces text that another line matches.
        box.Text = box.Text.Replace(StringTable.GetString(609266658), StringTable.GetString(609226588))
        box.Text = box.Text.Replace(StringTable.GetString(609266665), StringTable.GetString(609278917))
        box.Text = box.Text.Replace(StringTable.GetString(609266687), StringTable.GetString(609278917))
        box.Text = box.Text.Replace(StringTable.GetString(609266630), StringTable.GetString(609278917))
        box.Text = box.Text.Replace(StringTable.GetString(609266637), StringTable.GetString(609278460))
        box.Text = box.Text.Replace(StringTable.GetString(609266643), StringTable.GetString(609278460))
        box.Text = box.Text.Replace(StringTable.GetString(609266650), StringTable.GetString(609278460))

        ' The same replacement runs twice because Replace does not rescan its own output; the
        ' second pass catches matches formed by the first.
        box.Text = box.Text.Replace(StringTable.GetString(609285448), StringTable.GetString(609250638))
        box.Text = box.Text.Replace(StringTable.GetString(609285448), StringTable.GetString(609250638))
        box.Text = box.Text.Replace(StringTable.GetString(609250616), String.Empty)
    End Sub

    ' --------------------------------------------------------------------------
    Public Sub UpdateListBoxSelection(ByVal list As ListBox, ByVal text As String, ByVal preferredIndex As Int32, ByVal removeIndex As Int32, ByVal append As Boolean)
        If append = True Then
            ' Append mode adds the text as a new item and selects it, ignoring the other
            ' arguments.
            list.Items.Add(text)
            list.SelectedIndex = list.Items.Count - 1
        Else
            ' An empty list has nothing to select, so the method stops before any index is set.
            If list.Items.Count = 0 Then Exit Sub

            If removeIndex >= 0 Then
                ' removeIndex must be a valid index. Removing the last item ends the method with
                ' no selection.
                list.Items.RemoveAt(removeIndex)
                If list.Items.Count = 0 Then Exit Sub
            End If

            ' Text of one character or none counts as no text.
            If text.Length > 1 Then
                ' Setting Text lets the list select a matching item. If an item is selected
                ' afterwards it is kept; only when nothing is selected does the fallback below
                ' choose an index.
                list.Text = text
                If list.SelectedIndex < 0 Then
                    If preferredIndex >= 0 Then
                        ' A preferredIndex past the end is clamped to the last item, so with three
                        ' items, 7 selects index 2.
                        If preferredIndex > list.Items.Count - 1 Then
                            list.SelectedIndex = list.Items.Count - 1
                        Else
                            list.SelectedIndex = preferredIndex
                        End If
                    Else
                        list.SelectedIndex = 0
                    End If
                    Exit Sub
                End If
            ElseIf preferredIndex >= 0 Then
                If preferredIndex > list.Items.Count - 1 Then
                    list.SelectedIndex = list.Items.Count - 1
                Else
                    list.SelectedIndex = preferredIndex
                End If
            Else
                ' A negative preferredIndex selects the first item.
                list.SelectedIndex = 0
            End If
        End If
    End Sub

    ' --------------------------------------------------------------------------
    Public Sub CapitalizeWords(ByVal target As Object)
        Dim result As String
        result = String.Empty

        ' target is late-bound and must have a Text property.
        target.Text = target.Text.Trim
        ' Three passes of the same replacement shrink repeated runs that a single Replace would
        ' leave behind.
        target.Text = target.Text.Replace(StringTable.GetString(609285448), StringTable.GetString(609250638)).Replace(StringTable.GetString(609285448), StringTable.GetString(609250638)).Replace(StringTable.GetString(609285448), StringTable.GetString(609250638))
        If target.Text = String.Empty Then Exit Sub

        Dim words() As String
        Dim index As Int32
        ' Splitting on the separator gives one entry per word.
        words = target.Text.Split(StringTable.GetString(609250638))

        For index = 0 To words.Length - 1
            ' Only the first letter is raised and the rest keeps its case, so "aBc" becomes "ABc",
            ' not "Abc". An empty word left between two separators would make Substring throw.
            result = result & words(index).Substring(0, 1).ToUpper
            If words(index).Length > 1 Then result = result & words(index).Substring(1)
            result = result & StringTable.GetString(609250638)
        Next index

        target.Text = result.Trim
    End Sub

    ' --------------------------------------------------------------------------
    Public Sub SetupAutoComplete(ByVal target As Object, ByVal query As String, ByVal columnName As String,
                                 ByVal suggestions As AutoCompleteStringCollection)

        ' Uses the shared Reader, so no other reader may be open on Connection while this runs.
        Reader = ExecuteReader(query)
        If Reader.HasRows Then
            Do While Reader.Read
                ' Values are appended to the collection passed in, which is not cleared, so
                ' calling again with the same collection adds the rows a second time. Null values
                ' become empty strings.
                suggestions.Add(String.Empty & Reader(columnName))
            Loop
        End If
        Reader.Close()

        ' Suggest mode shows a drop-down of matches without completing the text in place.
        target.AutoCompleteSource = AutoCompleteSource.CustomSource
        target.AutoCompleteMode = AutoCompleteMode.Suggest
        target.AutoCompleteCustomSource = suggestions
    End Sub

    ' --------------------------------------------------------------------------
    Public Sub FillReportSectionsWithFlag(ByVal primary As RichTextEditor, ByVal secondary As RichTextEditor, ByVal recordId As Int32, ByVal detailId As Int32, ByVal rawRtf As Boolean)
        ' Both editors are cleared first, so each call rebuilds the sections from scratch.
        primary.SetEditorText(String.Empty)
        secondary.SetEditorText(String.Empty)

        If rawRtf = False Then
            Dim notesAdapter As OleDbDataAdapter
            Dim notesTable As DataTable
            Dim noteText As String

            ' Note rows are queried by detailId alone; recordId is used only for the main record
            ' below.
            notesAdapter = New OleDbDataAdapter(StringTable.GetString(609237897) & detailId & StringTable.GetString(609237876), ConnectionString)
            notesTable = New DataTable
            notesTable.Rows.Clear()
            notesAdapter.Fill(notesTable)

            For Each CurrentRow In notesTable.Rows
                noteText = String.Empty & CurrentRow(StringTable.GetString(609253623))
                ' Notes that do not begin with the fixed marker character get a heading before
                ' them and a closing text after them; marked notes get neither.
                If Left(noteText, 1) <> StringTable.GetString(609236155) Then secondary.AppendFormattedText(StringTable.GetString(609266525), 0, True, StringTable.GetString(609266466), 0)
                ' When both of these columns are blank, only the note itself is written. Otherwise
                ' a line with three columns joined by the separator comes first, and the note
                ' follows, indented by three spaces.
                If String.Empty & CurrentRow(StringTable.GetString(609255256)).ToString().Trim() = String.Empty And
                String.Empty & CurrentRow(StringTable.GetString(609252666)).ToString().Trim() = String.Empty Then
                    If Left(noteText, 1) = StringTable.GetString(609236155) Then
                        ' For a marked note, Substring(1) drops the marker and a line break is
                        ' added.
                        secondary.AppendFormattedText(noteText.Substring(1) & LineBreak, 0, False, StringTable.GetString(609266474), 0)
                    Else
                        ' Every line break inside the note gets a fixed string after it, so the
                        ' string starts each continuation line.
                        noteText = noteText.Replace(LineBreak, LineBreak & StringTable.GetString(609276211))
                        secondary.AppendFormattedText(noteText, 0, False, StringTable.GetString(609266474), 0)
                    End If
                Else
                    secondary.AppendFormattedText(CurrentRow(StringTable.GetString(609254146)) & StringTable.GetString(609250638) & CurrentRow(StringTable.GetString(609255256)) & StringTable.GetString(609250638) &
                    CurrentRow(StringTable.GetString(609252666)), 0, False, StringTable.GetString(609266474), 0)
                    noteText = noteText.Replace(LineBreak, LineBreak & StringTable.GetString(609276211))
                    secondary.AppendFormattedText(Space(3) & noteText, 1, False, StringTable.GetString(609266474), 0)
                End If
                ' The earlier replacement adds text only after line breaks, never at position 0,
                ' so this test agrees with the one made before the note.
                If Left(noteText, 1) <> StringTable.GetString(609236155) Then secondary.AppendFormattedText(StringTable.GetString(609266482), 0, False, StringTable.GetString(609266474), 0)
            Next CurrentRow

            notesAdapter.Dispose()
            notesTable.Dispose()
        End If

        ' Loads the main record for recordId and detailId; only its first row is used.
        Reader = ExecuteReader(StringTable.GetString(609237748) & recordId & StringTable.GetString(609266489) & detailId)

        If Reader.HasRows Then
            Reader.Read()

            If rawRtf = False Then
                ' Each section has a mode column: 0 writes a heading and the caption before the
                ' body, and 1 writes the body alone. Any other value writes nothing for that
                ' section.
                If Val(Reader(StringTable.GetString(609237595))) = 0 Then
                    If String.Empty & Reader(StringTable.GetString(609237678)) <> String.Empty Then
                        primary.AppendFormattedText(StringTable.GetString(609266441), 0, True, StringTable.GetString(609266466), 0)
                        primary.AppendFormattedText(Reader(StringTable.GetString(609237678)) & StringTable.GetString(609266448), 0, True, StringTable.GetString(609266474), 0)
                    End If
                    If String.Empty & Reader(StringTable.GetString(609237607)) <> String.Empty Then primary.AppendFormattedText(Reader(StringTable.GetString(609237607)), 1, False, StringTable.GetString(609266474), 0)
                ElseIf Val(Reader(StringTable.GetString(609237595))) = 1 Then
                    If String.Empty & Reader(StringTable.GetString(609237607)) <> String.Empty Then primary.AppendFormattedText(Reader(StringTable.GetString(609237607)), 0, False, StringTable.GetString(609266474), 0)
                End If

                If String.Empty & Reader(StringTable.GetString(609244646)) <> String.Empty Then primary.AppendFormattedText(StringTable.GetString(609265894) & Reader(StringTable.GetString(609244646)) & StringTable.GetString(609265899), 2, False, StringTable.GetString(609266474), 0)

                ' These two fields are written only when they are neither empty nor equal to a
                ' fixed string.
                If String.Empty & Reader(StringTable.GetString(609244656)) <> String.Empty And
                String.Empty & Reader(StringTable.GetString(609244656)) <> StringTable.GetString(609287721) Then
                    primary.AppendFormattedText(StringTable.GetString(609265919) & Reader(StringTable.GetString(609244656)), 1, False, StringTable.GetString(609266474), 0)
                    primary.AppendFormattedText(StringTable.GetString(609265858), 0, False, StringTable.GetString(609266466), 0)
                End If
                If String.Empty & Reader(StringTable.GetString(609237535)) <> String.Empty And
                String.Empty & Reader(StringTable.GetString(609237535)) <> StringTable.GetString(609287721) Then
                    primary.AppendFormattedText(StringTable.GetString(609265864) & Reader(StringTable.GetString(609237535)) & StringTable.GetString(609265885), 1, False, StringTable.GetString(609266474), 0)
                End If

                If Val(String.Empty & Reader(StringTable.GetString(609237551))) = 0 Then
                    If String.Empty & Reader(StringTable.GetString(609237683)) <> String.Empty Then
                        primary.AppendFormattedText(StringTable.GetString(609266441), 2, True, StringTable.GetString(609266466), 0)
                        primary.AppendFormattedText(Reader(StringTable.GetString(609237683)) & StringTable.GetString(609266448), 0, True, StringTable.GetString(609266474), 0)
                    End If
                    If String.Empty & Reader(StringTable.GetString(609237611)) <> String.Empty Then primary.AppendFormattedText(Reader(StringTable.GetString(609237611)), 1, False, StringTable.GetString(609266474), 0)
                ElseIf Val(String.Empty & Reader(StringTable.GetString(609237551))) = 1 Then
                    If String.Empty & Reader(StringTable.GetString(609237611)) <> String.Empty Then primary.AppendFormattedText(Reader(StringTable.GetString(609237611)), 2, False, StringTable.GetString(609266474), 0)
                End If

                If Val(String.Empty & Reader(StringTable.GetString(609237555))) = 0 Then
                    If String.Empty & Reader(StringTable.GetString(609237688)) <> String.Empty Then
                        primary.AppendFormattedText(StringTable.GetString(609266441), 2, True, StringTable.GetString(609266466), 0)
                        primary.AppendFormattedText(Reader(StringTable.GetString(609237688)) & StringTable.GetString(609266448), 0, True, StringTable.GetString(609266474), 0)
                    End If
                    If String.Empty & Reader(StringTable.GetString(609237631)) <> String.Empty Then primary.AppendFormattedText(Reader(StringTable.GetString(609237631)), 1, False, StringTable.GetString(609266474), 0)
                ElseIf Val(String.Empty & Reader(StringTable.GetString(609237555))) = 1 Then
                    If String.Empty & Reader(StringTable.GetString(609237631)) <> String.Empty Then primary.AppendFormattedText(Reader(StringTable.GetString(609237631)), 2, False, StringTable.GetString(609266474), 0)
                End If

                If Val(String.Empty & Reader(StringTable.GetString(609237511))) = 0 Then
                    If String.Empty & Reader(StringTable.GetString(609237645)) <> String.Empty Then
                        primary.AppendFormattedText(StringTable.GetString(609266441), 2, True, StringTable.GetString(609266466), 0)
                        primary.AppendFormattedText(Reader(StringTable.GetString(609237645)) & StringTable.GetString(609266448), 0, True, StringTable.GetString(609266474), 0)
                    End If
                    If String.Empty & Reader(StringTable.GetString(609237571)) <> String.Empty Then primary.AppendFormattedText(Reader(StringTable.GetString(609237571)), 1, False, StringTable.GetString(609266474), 0)
                ElseIf Val(String.Empty & Reader(StringTable.GetString(609237511))) = 1 Then
                    If String.Empty & Reader(StringTable.GetString(609237571)) <> String.Empty Then primary.AppendFormattedText(Reader(StringTable.GetString(609237571)), 2, False, StringTable.GetString(609266474), 0)
                End If

                If Val(String.Empty & Reader(StringTable.GetString(609237515))) = 0 Then
                    ' When this column is not 0, the section goes to the secondary editor instead
                    ' of the primary one.
                    If Reader(StringTable.GetString(609237964)) = 0 Then
                        If String.Empty & Reader(StringTable.GetString(609237650)) <> String.Empty Then
                            primary.AppendFormattedText(StringTable.GetString(609266441), 2, True, StringTable.GetString(609266466), 0)
                            primary.AppendFormattedText(Reader(StringTable.GetString(609237650)) & StringTable.GetString(609266448), 0, True, StringTable.GetString(609266474), 0)
                        End If
                        If String.Empty & Reader(StringTable.GetString(609237591)) <> String.Empty Then primary.AppendFormattedText(Reader(StringTable.GetString(609237591)), 1, False, StringTable.GetString(609266474), 0)
                    Else
                        If String.Empty & Reader(StringTable.GetString(609237650)) <> String.Empty Then
                            secondary.AppendFormattedText(StringTable.GetString(609266441), 2, True, StringTable.GetString(609266466), 0)
                            secondary.AppendFormattedText(Reader(StringTable.GetString(609237650)) & StringTable.GetString(609266448), 0, True, StringTable.GetString(609266474), 0)
                        End If
                        If String.Empty & Reader(StringTable.GetString(609237591)) <> String.Empty Then secondary.AppendFormattedText(Reader(StringTable.GetString(609237591)), 1, False, StringTable.GetString(609266474), 0)
                    End If
                ElseIf Val(String.Empty & Reader(StringTable.GetString(609237515))) = 1 Then
                    If Reader(StringTable.GetString(609237964)) = 0 Then
                        If String.Empty & Reader(StringTable.GetString(609237591)) <> String.Empty Then primary.AppendFormattedText(Reader(StringTable.GetString(609237591)), 2, False, StringTable.GetString(609266474), 0)
                    Else
                        If String.Empty & Reader(StringTable.GetString(609237591)) <> String.Empty Then secondary.AppendFormattedText(Reader(StringTable.GetString(609237591)), 1, False, StringTable.GetString(609266474), 0)
                    End If
                End If

                ' Each of the last two fields is written only when its own flag column is 0 and
                ' the field is not empty; a fixed string inside it is replaced before writing.
                If Reader(StringTable.GetString(609237982)) = 0 And String.Empty & Reader(StringTable.GetString(609244243)) <> String.Empty Then
                    primary.AppendFormattedText(StringTable.GetString(609265827) & Reader(StringTable.GetString(609244243)).ToString().Replace(StringTable.GetString(609236179), StringTable.GetString(609265832)), 2, False, StringTable.GetString(609266474), 0)
                End If

                If Reader(StringTable.GetString(609237923)) = 0 And String.Empty & Reader(StringTable.GetString(609237928)) <> String.Empty Then
                    primary.AppendFormattedText(StringTable.GetString(609265854) & Reader(StringTable.GetString(609237928)).ToString().Replace(StringTable.GetString(609236179), StringTable.GetString(609266665)), 1, False, StringTable.GetString(609266474), 0)
                End If

                ' Each placeholder loop relies on AppendFormattedText, given the found position as
                ' its last argument, consuming the placeholder there; otherwise IndexOf would keep
                ' finding the same spot. A placeholder at position 0 does not start the loop,
                ' because the check requires a position above 0.
                If primary.GetEditorText().IndexOf(StringTable.GetString(609236106)) > 0 Then
                    Do While True
                        RecordIndex = primary.GetEditorText().IndexOf(StringTable.GetString(609236106))
                        If RecordIndex < 0 Then Exit Do
                        primary.AppendFormattedText(StringTable.GetString(609265794), 0, False, StringTable.GetString(609265802), RecordIndex)
                    Loop
                End If

                If primary.GetEditorText().IndexOf(StringTable.GetString(609236114)) > 0 Then
                    Do While True
                        RecordIndex = primary.GetEditorText().IndexOf(StringTable.GetString(609236114))
                        If RecordIndex < 0 Then Exit Do
                        primary.AppendFormattedText(StringTable.GetString(609265810), 0, False, StringTable.GetString(609265802), RecordIndex)
                    Loop
                End If

                If primary.GetEditorText().IndexOf(StringTable.GetString(609236122)) > 0 Then
                    Do While True
                        RecordIndex = primary.GetEditorText().IndexOf(StringTable.GetString(609236122))
                        If RecordIndex < 0 Then Exit Do
                        primary.AppendFormattedText(StringTable.GetString(609265818), 0, False, StringTable.GetString(609266466), RecordIndex)
                    Loop
                End If
                ' The secondary editor gets the same treatment for this placeholder and the next
                ' one, but not for the first two.
                If secondary.GetEditorText().IndexOf(StringTable.GetString(609236122)) > 0 Then
                    Do While True
                        RecordIndex = secondary.GetEditorText().IndexOf(StringTable.GetString(609236122))
                        If RecordIndex < 0 Then Exit Do
                        secondary.AppendFormattedText(StringTable.GetString(609265818), 0, False, StringTable.GetString(609266466), RecordIndex)
                    Loop
                End If

                If primary.GetEditorText().IndexOf(StringTable.GetString(609265761)) > 0 Then
                    Do While True
                        RecordIndex = primary.GetEditorText().IndexOf(StringTable.GetString(609265761))
                        If RecordIndex < 0 Then Exit Do
                        primary.AppendFormattedText(StringTable.GetString(609265769), 0, False, StringTable.GetString(609266466), RecordIndex)
                    Loop
                End If
                If secondary.GetEditorText().IndexOf(StringTable.GetString(609265761)) > 0 Then
                    Do While True
                        RecordIndex = secondary.GetEditorText().IndexOf(StringTable.GetString(609265761))
                        If RecordIndex < 0 Then Exit Do
                        secondary.AppendFormattedText(StringTable.GetString(609265769), 0, False, StringTable.GetString(609266466), RecordIndex)
                    Loop
                End If
            Else
                ' Reprint mode loads the two stored RTF columns as they are, without any
                ' rebuilding.
                primary.SetRtfText(True, Reader(StringTable.GetString(609237951)))
                secondary.SetRtfText(True, Reader(StringTable.GetString(609237892)))
            End If
        End If

        ' Reader is closed whether or not a row was found.
        Reader.Close()
    End Sub

    ' --------------------------------------------------------------------------
    Public Sub FillReportSections(ByVal primary As RichTextEditor, ByVal secondary As RichTextEditor, ByVal recordId As Int32, ByVal detailId As Int32)
        ' A simpler variant of FillReportSectionsWithFlag: no mode or flag columns are consulted,
        ' every non-empty caption and body is written, and there is no stored-RTF path.
        primary.SetEditorText(String.Empty)
        secondary.SetEditorText(String.Empty)

        Dim notesAdapter As OleDbDataAdapter
        notesAdapter = New OleDbDataAdapter(StringTable.GetString(609237897) & detailId & StringTable.GetString(609237876), ConnectionString)
        Dim notesTable As DataTable
        notesTable = New DataTable
        notesTable.Rows.Clear()
        notesAdapter.Fill(notesTable)

        Dim noteText As String
        For Each CurrentRow In notesTable.Rows
            noteText = String.Empty & CurrentRow(StringTable.GetString(609253623))
            If Left(noteText, 1) <> StringTable.GetString(609236155) Then secondary.AppendFormattedText(StringTable.GetString(609266525), 0, True, StringTable.GetString(609266466), 0)
            If String.Empty & CurrentRow(StringTable.GetString(609255256)).ToString().Trim() = String.Empty And
            String.Empty & CurrentRow(StringTable.GetString(609252666)).ToString().Trim() = String.Empty Then
                If Left(noteText, 1) = StringTable.GetString(609236155) Then
                    secondary.AppendFormattedText(noteText.Substring(1) & LineBreak, 0, False, StringTable.GetString(609266474), 0)
                Else
                    noteText = noteText.Replace(LineBreak, LineBreak & StringTable.GetString(609276211))
                    secondary.AppendFormattedText(noteText, 0, False, StringTable.GetString(609266474), 0)
                End If
            Else
                secondary.AppendFormattedText(CurrentRow(StringTable.GetString(609254146)) & StringTable.GetString(609250638) & CurrentRow(StringTable.GetString(609255256)) & StringTable.GetString(609250638) &
                CurrentRow(StringTable.GetString(609252666)), 0, False, StringTable.GetString(609266474), 0)
                noteText = noteText.Replace(LineBreak, LineBreak & StringTable.GetString(609276211))
                secondary.AppendFormattedText(Space(3) & noteText, 1, False, StringTable.GetString(609266474), 0)
            End If
            If Left(noteText, 1) <> StringTable.GetString(609236155) Then secondary.AppendFormattedText(StringTable.GetString(609266482), 0, False, StringTable.GetString(609266474), 0)
        Next CurrentRow

        notesAdapter.Dispose()
        notesTable.Dispose()

        Reader = ExecuteReader(StringTable.GetString(609237748) & recordId & StringTable.GetString(609266489) & detailId)

        If Reader.HasRows Then
            Reader.Read()

            If String.Empty & Reader(StringTable.GetString(609237678)) <> String.Empty Then
                primary.AppendFormattedText(Reader(StringTable.GetString(609237678)) & StringTable.GetString(609266448), 0, True, StringTable.GetString(609266474), 0)
            End If

            If String.Empty & Reader(StringTable.GetString(609237607)) <> String.Empty Then primary.AppendFormattedText(Reader(StringTable.GetString(609237607)), 1, False, StringTable.GetString(609266474), 0)

            If String.Empty & Reader(StringTable.GetString(609244646)) <> String.Empty Then primary.AppendFormattedText(StringTable.GetString(609265894) & Reader(StringTable.GetString(609244646)) & StringTable.GetString(609265899), 2, False, StringTable.GetString(609266474), 0)

            If String.Empty & Reader(StringTable.GetString(609244656)) <> String.Empty And Reader(StringTable.GetString(609244656)) <> StringTable.GetString(609287721) Then
                primary.AppendFormattedText(StringTable.GetString(609265919) & Reader(StringTable.GetString(609244656)) & StringTable.GetString(609265777), 1, False, StringTable.GetString(609266474), 0)
            End If
            If String.Empty & Reader(StringTable.GetString(609237535)) <> String.Empty And Reader(StringTable.GetString(609237535)) <> StringTable.GetString(609287721) Then
                primary.AppendFormattedText(StringTable.GetString(609265864) & Reader(StringTable.GetString(609237535)) & StringTable.GetString(609265885), 1, False, StringTable.GetString(609266474), 0)
            End If

            If String.Empty & Reader(StringTable.GetString(609237683)) <> String.Empty Then primary.AppendFormattedText(Reader(StringTable.GetString(609237683)) & StringTable.GetString(609266448), 2, True, StringTable.GetString(609266474), 0)
            If String.Empty & Reader(StringTable.GetString(609237611)) <> String.Empty Then primary.AppendFormattedText(Reader(StringTable.GetString(609237611)), 1, False, StringTable.GetString(609266474), 0)
            If String.Empty & Reader(StringTable.GetString(609237688)) <> String.Empty Then primary.AppendFormattedText(Reader(StringTable.GetString(609237688)) & StringTable.GetString(609266448), 2, True, StringTable.GetString(609266474), 0)
            If String.Empty & Reader(StringTable.GetString(609237631)) <> String.Empty Then primary.AppendFormattedText(Reader(StringTable.GetString(609237631)), 1, False, StringTable.GetString(609266474), 0)
            If String.Empty & Reader(StringTable.GetString(609237645)) <> String.Empty Then primary.AppendFormattedText(Reader(StringTable.GetString(609237645)) & StringTable.GetString(609266448), 2, True, StringTable.GetString(609266474), 0)
            If String.Empty & Reader(StringTable.GetString(609237571)) <> String.Empty Then primary.AppendFormattedText(Reader(StringTable.GetString(609237571)), 1, False, StringTable.GetString(609266474), 0)

            ' As in the other variant, a nonzero value in this column sends the section to the
            ' secondary editor.
            If Reader(StringTable.GetString(609237964)) = 0 Then
                If String.Empty & Reader(StringTable.GetString(609237650)) <> String.Empty Then primary.AppendFormattedText(Reader(StringTable.GetString(609237650)) & StringTable.GetString(609266448), 2, True, StringTable.GetString(609266474), 0)
                If String.Empty & Reader(StringTable.GetString(609237591)) <> String.Empty Then primary.AppendFormattedText(Reader(StringTable.GetString(609237591)), 1, False, StringTable.GetString(609266474), 0)
            Else
                If String.Empty & Reader(StringTable.GetString(609237650)) <> String.Empty Then secondary.AppendFormattedText(Reader(StringTable.GetString(609237650)) & StringTable.GetString(609266448), 1, True, StringTable.GetString(609266474), 0)
                If String.Empty & Reader(StringTable.GetString(609237591)) <> String.Empty Then secondary.AppendFormattedText(Reader(StringTable.GetString(609237591)), 1, False, StringTable.GetString(609266474), 0)
            End If

            ' Written whenever it is non-empty, with a fixed string inside it replaced first; the
            ' other variant also checks a flag column.
            If String.Empty & Reader(StringTable.GetString(609244243)) <> String.Empty Then
                primary.AppendFormattedText(StringTable.GetString(609265827) & Reader(StringTable.GetString(609244243)).ToString().Replace(StringTable.GetString(609236179), StringTable.GetString(609254666)), 2, False, StringTable.GetString(609266474), 0)
            End If

            If String.Empty & Reader(StringTable.GetString(609237928)) <> String.Empty Then
                primary.AppendFormattedText(StringTable.GetString(609265854) & Reader(StringTable.GetString(609237928)).ToString().Replace(StringTable.GetString(609236179), StringTable.GetString(609266665)), 1, False, StringTable.GetString(609266474), 0)
            End If

            If primary.GetEditorText().IndexOf(StringTable.GetString(609236106)) > 0 Then
                Do While True
                    RecordIndex = primary.GetEditorText().IndexOf(StringTable.GetString(609236106))
                    If RecordIndex < 0 Then Exit Do
                    primary.AppendFormattedText(StringTable.GetString(609265794), 0, False, StringTable.GetString(609265802), RecordIndex)
                Loop
            End If

            If primary.GetEditorText().IndexOf(StringTable.GetString(609236114)) > 0 Then
                Do While True
                    RecordIndex = primary.GetEditorText().IndexOf(StringTable.GetString(609236114))
                    If RecordIndex < 0 Then Exit Do
                    primary.AppendFormattedText(StringTable.GetString(609265810), 0, False, StringTable.GetString(609265802), RecordIndex)
                Loop
            End If

            If primary.GetEditorText().IndexOf(StringTable.GetString(609236122)) > 0 Then
                Do While True
                    RecordIndex = primary.GetEditorText().IndexOf(StringTable.GetString(609236122))
                    If RecordIndex < 0 Then Exit Do
                    primary.AppendFormattedText(StringTable.GetString(609265818), 0, False, StringTable.GetString(609266466), RecordIndex)
                Loop
            End If

            If primary.GetEditorText().IndexOf(StringTable.GetString(609265761)) > 0 Then
                Do While True
                    RecordIndex = primary.GetEditorText().IndexOf(StringTable.GetString(609265761))
                    If RecordIndex < 0 Then Exit Do
                    primary.AppendFormattedText(StringTable.GetString(609265769), 0, False, StringTable.GetString(609266466), RecordIndex)
                Loop
            End If
            If secondary.GetEditorText().IndexOf(StringTable.GetString(609265761)) > 0 Then
                Do While True
                    RecordIndex = secondary.GetEditorText().IndexOf(StringTable.GetString(609265761))
                    If RecordIndex < 0 Then Exit Do
                    secondary.AppendFormattedText(StringTable.GetString(609265769), 0, False, StringTable.GetString(609266466), RecordIndex)
                Loop
            End If
        End If

        ' Reader is closed whether or not a row was found.
        Reader.Close()
    End Sub

    ' --------------------------------------------------------------------------
    Public Function BuildReport(ByVal recordId As Int32, ByVal detailId As Int32, ByVal footerText As String) As Object
        Dim report As CrystalReport
        report = New CrystalReport

        Dim settings() As String
        ' ReportData is a pipe-separated list of layout settings. Entries 0 to 39 are read below,
        ' so it must have at least 40 entries; sizes and positions are in inches.
        settings = ReportData.Split("|"c)

        Dim options As CrystalDecisions.CrystalReports.Engine.PrintOptions
        options = report.PrintOptions

        Dim margins As CrystalDecisions.Shared.PageMargins
        ' A twip is 1/1440 inch, so each inch value is multiplied by 1440. PageMargins takes left,
        ' top, right and bottom, so entry 1 is the left margin, 0 the top, 3 the right and 2 the
        ' bottom; a left margin of 0.5 becomes 720.
        margins = New CrystalDecisions.Shared.PageMargins(Val(settings(1)) * 1440, Val(settings(0)) * 1440,
        Val(settings(3)) * 1440, Val(settings(2)) * 1440)

        options.ApplyPageMargins(margins)

        ' Entry 17 is converted to Crystal's paper size enumeration value.
        report.PrintOptions.PaperSize = Val(settings(17))

        Dim document As PrintDocument
        document = New PrintDocument()

        Dim paper As System.Drawing.Printing.PaperSize
        ' Entry 39 indexes the default printer's list of paper sizes, so its meaning depends on
        ' that printer, and an index past the end of the list throws.
        paper = document.PrinterSettings.PaperSizes(Val(settings(39)))

        Dim usableWidth As Int32
        ' PaperSize.Width is in hundredths of an inch, and the left margin is subtracted on both
        ' sides. Width 850 with a 0.5 margin gives (8.5 - 1.0) * 1440 - 30 = 10770 twips.
        usableWidth = ((paper.Width / 100) - Val(settings(1)) * 2) * 1440 - 30

        ' Reads the header and footer texts from a settings query. Reader must be closed before
        ' FillReportSectionsWithFlag runs, because that method reuses it.
        Reader = ExecuteReader(StringTable.GetString(609265784))
        Reader.Read()

        ' Entries 18, 19 and 20 must be 0 to show the matching header or footer text; otherwise
        ' its parameter is set empty. Entries 36 to 38 are colours given as ARGB integers.
        If settings(18) = 0 Then
            report.SetParameterValue(StringTable.GetString(609285880), String.Empty & Reader(StringTable.GetString(609285880)))
            report.GetSection1().SectionFormat.BackgroundColor = Color.FromArgb(settings(36))
        Else
            report.SetParameterValue(StringTable.GetString(609285880), String.Empty)
        End If

        If settings(19) = 0 Then
            report.SetParameterValue(StringTable.GetString(609285836), String.Empty & Reader(StringTable.GetString(609285836)))
            report.GetSection1().SectionFormat.BackgroundColor = Color.FromArgb(settings(36))

            Dim headerField As FieldObject
            headerField = report.GetSection1().ReportObjects(StringTable.GetString(609265755))
            ' Places the second header field so its right edge sits 100 twips inside the usable
            ' width.
            headerField.Left = usableWidth - headerField.Width - 100
        Else
            report.SetParameterValue(StringTable.GetString(609285836), String.Empty)
        End If

        If settings(20) = 0 Then
            report.SetParameterValue(StringTable.GetString(609285840), String.Empty & Reader(StringTable.GetString(609285840)))
            report.GetSection6().SectionFormat.BackgroundColor = Color.FromArgb(settings(38))
        Else
            report.SetParameterValue(StringTable.GetString(609285840), String.Empty)
            ' A hidden footer also turns its section background white.
            report.GetSection6().SectionFormat.BackgroundColor = Color.White
        End If

        report.SetParameterValue(StringTable.GetString(609287121), String.Empty & Reader(StringTable.GetString(609287121)))

        Reader.Close()

        Reader = ExecuteReader(StringTable.GetString(609265710) & recordId)
        Reader.Read()

        Dim caption As TextObject
        caption = report.GetSection1().ReportObjects(StringTable.GetString(609249980))

        Dim field As FieldObject
        field = report.GetSection1().ReportObjects(StringTable.GetString(609265674))
        report.GetSection2().SectionFormat.BackgroundColor = Color.FromArgb(settings(37))

        ' For each caption and field pair, -1 in its entry hides the caption and moves the field
        ' to an absolute position taken from a pair of entries, measured from the top and left
        ' margins. With entry 4 at 1.25 and a top margin of 0.5, Top becomes 0.75 * 1440 = 1080.
        ' This first pair also whitens its section background.
        If settings(21) = -1 Then
            caption.Text = String.Empty
            field.Top = (Val(settings(4)) - Val(settings(0))) * 1440
            field.Left = (Val(settings(5)) - Val(settings(1))) * 1440
            report.GetSection2().SectionFormat.BackgroundColor = Color.White
        End If

        field.ApplyFont(New Font(ReportFontName, ReportFontSize))
        caption.ApplyFont(New Font(ReportFontName, ReportFontSize, FontStyle.Bold))

        ' PatientId is inserted between the record value and a closing string, so it must be set
        ' before the report is built.
        report.SetParameterValue(StringTable.GetString(609248787), Reader(StringTable.GetString(609248787)) & StringTable.GetString(609265695) & PatientId & StringTable.GetString(609254673))

        caption = report.GetSection1().ReportObjects(StringTable.GetString(609250185))
        field = report.GetSection1().ReportObjects(StringTable.GetString(609249086))

        If settings(22) = -1 Then
            caption.Text = String.Empty
            field.Top = (Val(settings(6)) - Val(settings(0))) * 1440
            field.Left = (Val(settings(7)) - Val(settings(1))) * 1440
        End If

        field.ApplyFont(New Font(ReportFontName, ReportFontSize))
        caption.ApplyFont(New Font(ReportFontName, ReportFontSize, FontStyle.Bold))

        ' A non-zero numeric value is shown followed by the separator and a second column; zero or
        ' a non-number shows nothing.
        report.SetParameterValue(StringTable.GetString(609250173), IIf(Not Val(String.Empty & Reader(StringTable.GetString(609250173))) = 0,
        Reader(StringTable.GetString(609250173)) & StringTable.GetString(609250638) & Reader(StringTable.GetString(609249045)), String.Empty))

        caption = report.GetSection1().ReportObjects(StringTable.GetString(609266145))
        field = report.GetSection1().ReportObjects(StringTable.GetString(609266164))

        ' Entries 24 and 27 hide a pair completely by blanking its caption and its parameter;
        ' entries 23 and 26 only move the field, as with the other pairs.
        If settings(24) = -1 Then
            caption.Text = String.Empty
            report.SetParameterValue(StringTable.GetString(609249557), String.Empty)
        Else
            If settings(23) = -1 Then
                caption.Text = String.Empty
                field.Top = (Val(settings(8)) - Val(settings(0))) * 1440
                field.Left = (Val(settings(9)) - Val(settings(1))) * 1440
            End If

            field.ApplyFont(New Font(ReportFontName, ReportFontSize))
            caption.ApplyFont(New Font(ReportFontName, ReportFontSize, FontStyle.Bold))

            report.SetParameterValue(StringTable.GetString(609249557), Reader(StringTable.GetString(609249557)))
        End If


        caption = report.GetSection1().ReportObjects(StringTable.GetString(609266169))
        field = report.GetSection1().ReportObjects(StringTable.GetString(609266125))

        ' No parameter is set for this pair here; only its position and fonts change.
        If settings(25) = -1 Then
            caption.Text = String.Empty
            field.Top = (Val(settings(10)) - Val(settings(0))) * 1440
            field.Left = (Val(settings(11)) - Val(settings(1))) * 1440
        End If

        field.ApplyFont(New Font(ReportFontName, ReportFontSize))
        caption.ApplyFont(New Font(ReportFontName, ReportFontSize, FontStyle.Bold))

        caption = report.GetSection1().ReportObjects(StringTable.GetString(609234542))
        field = report.GetSection1().ReportObjects(StringTable.GetString(609266128))

        If settings(27) = -1 Then
            caption.Text = String.Empty
            report.SetParameterValue(StringTable.GetString(609248449), String.Empty)
        Else
            If settings(26) = -1 Then
                caption.Text = String.Empty
                field.Top = (Val(settings(12)) - Val(settings(0))) * 1440
                field.Left = (Val(settings(13)) - Val(settings(1))) * 1440
            End If

            field.ApplyFont(New Font(ReportFontName, ReportFontSize))
            caption.ApplyFont(New Font(ReportFontName, ReportFontSize, FontStyle.Bold))

            report.SetParameterValue(StringTable.GetString(609248449), String.Empty & Reader(StringTable.GetString(609248449)))
        End If

        ' Closed before the editors are filled, because FillReportSectionsWithFlag runs its own
        ' query on Reader.
        Reader.Close()

        Dim primaryEditor As RichTextEditor
        Dim secondaryEditor As RichTextEditor
        primaryEditor = New RichTextEditor
        secondaryEditor = New RichTextEditor

        primaryEditor.SetEditorText(String.Empty)
        secondaryEditor.SetEditorText(String.Empty)
        ' IsReprint chooses between loading stored RTF and rebuilding the sections from fields.
        FillReportSectionsWithFlag(primaryEditor, secondaryEditor, recordId, detailId, IsReprint)

        ' The RTF is read out as text before the editors are disposed at the end.
        report.SetParameterValue(StringTable.GetString(609266084), primaryEditor.GetRtfText(False))
        report.SetParameterValue(StringTable.GetString(609246188), secondaryEditor.GetRtfText(False))

        report.SetParameterValue(StringTable.GetString(609249226), footerText)

        Dim footerField As FieldObject

        footerField = report.GetSection4().ReportObjects(StringTable.GetString(609266089))
        ' Entries 14 and 15 place the footer field, whose width then runs to the usable width.
        footerField.Top = (Val(settings(15)) - Val(settings(0))) * 1440
        footerField.Left = (Val(settings(14)) - Val(settings(1))) * 1440
        footerField.Width = usableWidth - footerField.Left

        footerField = report.GetSection4().ReportObjects(StringTable.GetString(609266109))
        ' The second footer field sits 0.2 inch (288 twips) above and to the left of the first.
        footerField.Top = (Val(settings(15)) - Val(settings(0)) - 0.2) * 1440
        footerField.Left = (Val(settings(14)) - Val(settings(1)) - 0.2) * 1440

        footerField = report.GetSection4().ReportObjects(StringTable.GetString(609266051))
        footerField.Top = (Val(settings(15)) - Val(settings(0)) - 0.2) * 1440

        Dim rule As LineObject
        rule = report.GetSection2().ReportObjects(StringTable.GetString(609266071))
        ' Each rule spans to the usable width; -1 in entry 28, 29 or 30 paints it white so it does
        ' not show on white paper.
        rule.Right = usableWidth
        If settings(28) = -1 Then rule.LineColor = Color.White

        rule = report.GetSection2().ReportObjects(StringTable.GetString(609266075))
        rule.Right = usableWidth
        If settings(29) = -1 Then rule.LineColor = Color.White

        rule = report.GetSection6().ReportObjects(StringTable.GetString(609266031))
        rule.Right = usableWidth
        If settings(30) = -1 Then rule.LineColor = Color.White

        Dim companyFields() As String
        ' This reuses the shared Reader, which LoadPipeSeparatedSettings closes again. Entries 1,
        ' 2 and 4 of its result form the information line, so it must return at least five parts.
        companyFields = LoadPipeSeparatedSettings()

        Dim infoText As TextObject
        infoText = report.GetSection3().ReportObjects(StringTable.GetString(609266035))
        infoText.Text = StringTable.GetString(609265987) & companyFields(1) & StringTable.GetString(609250638) & companyFields(2) & StringTable.GetString(609265930) & companyFields(4)
        infoText.Width = usableWidth

        Dim result As Object
        result = report

        primaryEditor.Dispose()
        secondaryEditor.Dispose()
        document.Dispose()

        Return result
    End Function

    ' --------------------------------------------------------------------------
    Public Function NextSequenceNumber() As Long
        Dim sequenceNumber As Long
        Dim counter As Long

        Try
            ' If this command succeeds, the counter starts at 1 for the month. If it fails, the
            ' stored counter for this month and year is read and raised by 1.
            ExecuteCommand(StringTable.GetString(609265936) & Today.Month & StringTable.GetString(609254666) & Today.Year & StringTable.GetString(609254673))

            counter = 1
        Catch ex As Exception
            counter = Val(ScalarLookup(StringTable.GetString(609265404), StringTable.GetString(609265357), StringTable.GetString(609265361) & Today.Month & StringTable.GetString(609265327) & Today.Year)) + 1
        End Try

        ' The new counter is stored back. This call is outside the Try, so an error here reaches
        ' the caller.
        ExecuteCommand(StringTable.GetString(609265328) & counter & StringTable.GetString(609265300) & Today.Month & StringTable.GetString(609265327) & Today.Year)

        sequenceNumber = counter * 10000

        sequenceNumber = sequenceNumber + Today.Month * 100
        ' The result is counter * 10000 + month * 100 + (year - 2000): counter 7 in month 3 of a
        ' year 25 after 2000 gives 70000 + 300 + 25 = 70325.
        sequenceNumber = sequenceNumber + (Today.Year - 2000)

        Return sequenceNumber
    End Function

    ' --------------------------------------------------------------------------
    Public Sub InsertLogEntry(ByVal category As String, ByVal message As String)
        ' Single quotes in both values are doubled so each value stays inside its SQL string
        ' literal.
        ExecuteCommand(StringTable.GetString(609265248) & Replace(category, "'", "''") & StringTable.GetString(609265216) & Replace(message, "'", "''") & StringTable.GetString(609265232))
    End Sub

    ' --------------------------------------------------------------------------
    Public Function GetFirstSettingValue() As String
        Reader = ExecuteReader(StringTable.GetString(609265193))
        Reader.Read()
        ' Returns the first column's text up to the first occurrence of a fixed separator; if the
        ' text has no separator, ExtractBetween fails and the result is an empty string.
        GetFirstSettingValue = ExtractBetween(Reader(StringTable.GetString(609255227)), 0, String.Empty, StringTable.GetString(609242828), String.Empty, False, False, False)
        Reader.Close()
    End Function

    ' --------------------------------------------------------------------------
    Public Function LoadPipeSeparatedSettings() As String()
        Dim combined As String
        Dim parts() As String

        Reader = ExecuteReader(StringTable.GetString(609265193))
        Reader.Read()
        ' The two columns are joined with the same separator GetFirstSettingValue stops at, then
        ' split on '|', so fields from both columns come back in one array.
        combined = Reader(StringTable.GetString(609255227)) & StringTable.GetString(609242828) & Reader(StringTable.GetString(609255256))
        Reader.Close()

        parts = combined.Split("|"c)

        Return parts
    End Function

    ' --------------------------------------------------------------------------
    Public Sub CheckLicenseLimits()
        Reader = ExecuteReader(StringTable.GetString(609265193))
        Reader.Read()

        ' RecordIndex and LastRecordIndex are reused here to hold the stored usage count and its
        ' limit.
        RecordIndex = Val(String.Empty & Reader(StringTable.GetString(609255186)))
        LastRecordIndex = Val(String.Empty & Reader(StringTable.GetString(609254146)))

        Reader.Close()

        ' Reaching the limit sets IsLimitReached, which the remote check below can clear.
        If RecordIndex >= LastRecordIndex Then
            MsgBox(StringTable.GetString(609254591), MsgBoxStyle.Information)
            IsLimitReached = True
        End If

        ' The count written back is RecordIndex + 1; VB's + binds tighter than &, so the number is
        ' added before it is joined into the statement.
        ExecuteCommand(StringTable.GetString(609265182) & RecordIndex + 1 & StringTable.GetString(609265232))

        ' Fewer than 10 remaining uses triggers a remote status check; a count of 95 against a
        ' limit of 100 leaves 5, so the check runs.
        If LastRecordIndex - RecordIndex < 10 Then
            Try
                Dim status As String
                status = FetchRemoteStatus(StringTable.GetString(609265662))
                ' Any status other than the expected one is thrown, so the catch shows it as a
                ' failure.
                If status <> StringTable.GetString(609239878) Then Throw New System.Exception(status)

                ' An accepted status runs a fixed command and clears IsLimitReached.
                ExecuteCommand(StringTable.GetString(609265604))
                IsLimitReached = False
            Catch ex As Exception
                ' The title shows how many uses remain, computed from the count as it was read,
                ' before the increment.
                MsgBox(StringTable.GetString(609265592) & LineBreak & StringTable.GetString(609265518),
                MsgBoxStyle.Critical, StringTable.GetString(609265452) & LastRecordIndex - RecordIndex & StringTable.GetString(609236131))
            End Try
        End If
    End Sub
End Module
