Imports System.Data.OleDb
Imports AppHelpers
Imports StringTable

Partial Public Class frmNew
    Inherits Form

    ''' <summary>
    ''' Handles two buttons. btnNVisit adds an empty visit for the selected patient on dtpVisit's
    ''' date. btnFVisit adds a visit that copies the fields and child rows of the selected visit. On
    ''' success the form closes with PatientId, VisitId and VisitDate set for the caller, and every
    ''' early return leaves the form open.
    ''' </summary>
    Private Sub AddVisit(ByVal sender As Object, ByVal e As EventArgs)

        If dgv.RowCount = 0 Then Return

        ' Concatenating with String.Empty turns the cell into text, and Val of empty or
        ' non-numeric text gives 0. A row without a usable id therefore stops at the next check
        ' instead of throwing.
        PatientId = CInt(Val(String.Empty & dgv(GetString(609228297), dgv.CurrentRow.Index).Value))
        If PatientId = 0 Then Return
        ' CallByName reads a property of whichever button was clicked, so one prompt serves both
        ' actions. Answering No leaves everything unchanged.
        If MsgBox(GetString(609227332) & CallByName(sender, GetString(609237007), CallType.Get) & GetString(609227357) & dtpVisit.Text & GetString(609227298) & dgv(GetString(609248793), dgv.CurrentRow.Index).Value & GetString(609240902), MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.No Then Return

        ' Allows at most one visit per patient per date. If a matching row already exists for this
        ' date and PatientId, nothing is inserted.
        If RecordExists(GetString(609227318) & Format(dtpVisit.Value, GetString(609250435)) & GetString(609227751) & PatientId) Then
            MsgBox(GetString(609227766) & dtpVisit.Text & GetString(609236131), MsgBoxStyle.Critical)
            Return
        End If
        ' The wait cursor and the disabled buttons block a second click while the inserts run.
        ' Both are restored just before Close.
        Cursor = Cursors.WaitCursor
        btnFVisit.Enabled = False
        btnNVisit.Enabled = False

        If sender Is btnNVisit Then
            ' The id returned by the insert becomes VisitId. VisitDate gets the same formatted
            ' date that was written to the row, so the caller and the database agree.
            VisitId = CInt(ExecuteInsertAndGetId(GetString(609227432) & PatientId & GetString(609227360) & Format(dtpVisit.Value, GetString(609250435)) & GetString(609227682)))
            VisitDate = Format(dtpVisit.Value, GetString(609250435))
            PauseMilliseconds(500)
        ElseIf sender Is btnFVisit Then
            ' Reads the source visit by the visit id in the selected grid row. Read is called
            ' once, so only the first returned row is copied.
            Reader = ExecuteReader(GetString(609227696) & dgv(GetString(609228713), dgv.CurrentRow.Index).Value)
            Reader.Read()

            ' Text fields go through EscapeQuotes and numeric fields through Val. A quote in
            ' stored text therefore cannot end its SQL literal, and an empty numeric field is
            ' written as 0. The order of values here must stay aligned with the column list held
            ' in the string pieces.
            PendingText = GetString(609227675) & PatientId & GetString(609227360) & Format(dtpVisit.Value, GetString(609250435)) & GetString(609226916) & EscapeQuotes(Reader(GetString(609244646))) & GetString(609247347) & Val(String.Empty & Reader(GetString(609244656))) & GetString(609254666) & Val(String.Empty & Reader(GetString(609237535))) & GetString(609247353) & EscapeQuotes(Reader(GetString(609237678))) & GetString(609247342) & EscapeQuotes(Reader(GetString(609237683))) & GetString(609247342) & EscapeQuotes(Reader(GetString(609237688))) & GetString(609247342) & EscapeQuotes(Reader(GetString(609237645))) & GetString(609247342) & EscapeQuotes(Reader(GetString(609237650))) & GetString(609247342) & EscapeQuotes(Reader(GetString(609237595))) & GetString(609247342) & EscapeQuotes(Reader(GetString(609237551))) & GetString(609247342) & EscapeQuotes(Reader(GetString(609237555))) & GetString(609247342) & EscapeQuotes(Reader(GetString(609237511))) & GetString(609247342) & EscapeQuotes(Reader(GetString(609237515))) & GetString(609247342) & EscapeQuotes(Reader(GetString(609237607))) & GetString(609247342) & EscapeQuotes(Reader(GetString(609237611))) & GetString(609247342) & EscapeQuotes(Reader(GetString(609237631))) & GetString(609247342) & EscapeQuotes(Reader(GetString(609237571))) & GetString(609247342) & EscapeQuotes(Reader(GetString(609237591))) & GetString(609247347) & Val(String.Empty & Reader(GetString(609237964))) & GetString(609247353) & EscapeQuotes(Reader(GetString(609244243))) & GetString(609247347) & Val(String.Empty & Reader(GetString(609237982))) & GetString(609247353) & EscapeQuotes(Reader(GetString(609237928))) & GetString(609247347) & Val(String.Empty & Reader(GetString(609237923))) & GetString(609226931)

            VisitId = CInt(ExecuteInsertAndGetId(PendingText))
            VisitDate = Format(dtpVisit.Value, GetString(609250435))
            ' Reader is a shared field that is reassigned below, so the first reader is closed
            ' after its last use and before the second query opens.
            Reader.Close()
            PauseMilliseconds(500)
            ' Copies each child row of the source visit under the new VisitId, one command per
            ' row. A source visit with no child rows adds nothing.
            Reader = ExecuteReader(GetString(609226936) & dgv(GetString(609228713), dgv.CurrentRow.Index).Value)
            If Reader.HasRows Then
                While Reader.Read
                    ExecuteCommand(GetString(609236456) & VisitId & GetString(609247353) & EscapeQuotes(Reader(GetString(609254146))) & GetString(609247342) & EscapeQuotes(Reader(GetString(609255256))) & GetString(609247342) & EscapeQuotes(Reader(GetString(609252666))) & GetString(609247342) & EscapeQuotes(Reader(GetString(609253623))) & GetString(609247311))
                End While
            End If
            Reader.Close()
        End If

        Cursor = Cursors.Default
        btnFVisit.Enabled = True
        btnNVisit.Enabled = True

        ' Closing here hands PatientId, VisitId and VisitDate to the code that opened this form.
        Close()

    End Sub

    ''' <summary>
    ''' Makes a value fit inside a single-quoted SQL literal. Nothing becomes empty text and each
    ''' quote is doubled, so O'Neil becomes O''Neil.
    ''' </summary>
    Private Shared Function EscapeQuotes(ByVal value As Object) As String
        Return (String.Empty & value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Tells whether a first-column cell holds the same value as the cell directly above it; every
    ''' other column returns False. rowIndex must be at least 1, because row rowIndex - 1 is read.
    ''' </summary>
    Private Function IsValueRepeated(ByVal rows As DataGridViewRowCollection, ByVal rowIndex As Integer, ByVal columnIndex As Integer) As Boolean
        If columnIndex > 0 Then Return False
        Dim currentCell As DataGridViewCell = rows(rowIndex).Cells(columnIndex)
        Dim previousCell As DataGridViewCell = rows(rowIndex - 1).Cells(columnIndex)
        ' Two Nothing values or the same object count as repeated. Otherwise both must be
        ' non-Nothing with equal text. For example, boxed 5 and 5 are separate objects but match
        ' by text, while Nothing and empty text do not match.
        If currentCell.Value Is previousCell.Value OrElse currentCell.Value IsNot Nothing AndAlso previousCell.Value IsNot Nothing AndAlso currentCell.Value.ToString() = previousCell.Value.ToString() Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub PaintCellBorder(ByVal sender As Object, ByVal e As DataGridViewCellPaintingEventArgs)
        ' The bottom border is removed on every painted cell, headers included, before any return.
        ' Row separation therefore comes only from the top borders set below.
        e.AdvancedBorderStyle.Bottom = DataGridViewAdvancedCellBorderStyle.None
        ' Header cells and row 0 keep their default top border, and IsValueRepeated needs a row
        ' above.
        If e.RowIndex < 1 Then Return
        If e.ColumnIndex < 0 Then Return
        If e.RowIndex > 0 Then
            ' A repeated first-column value gets no top border, so a run of equal values reads as
            ' one merged cell; every other cell gets a single line. For first-column values 5, 5,
            ' 7, a line is drawn above 7 but none between the two 5s.
            If IsValueRepeated(dgv.Rows, e.RowIndex, e.ColumnIndex) Then
                e.AdvancedBorderStyle.Top = DataGridViewAdvancedCellBorderStyle.None
            Else
                e.AdvancedBorderStyle.Top = DataGridViewAdvancedCellBorderStyle.Single
            End If
        End If
    End Sub

    Private Sub FormatRepeatedCell(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
        ' Row 0 always shows its value, and only the first column is blanked.
        If e.RowIndex = 0 Then Return
        If e.ColumnIndex > 0 Then Return
        ' Only the displayed text is blanked while the cell's value stays, so code reading dgv
        ' cells still gets the id. For values 5, 5, 7 the grid shows 5, blank, 7.
        ' FormattingApplied keeps the blank from being formatted further.
        If IsValueRepeated(dgv.Rows, e.RowIndex, e.ColumnIndex) Then
            e.Value = String.Empty
            e.FormattingApplied = True
        End If
    End Sub

    ''' <summary>
    ''' Routes the cell mouse event through btnOpn, so CaptureSelectionAndClose runs with btnOpn as
    ''' sender.
    ''' </summary>
    Private Sub ForwardCellClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
        btnOpn.PerformClick()
    End Sub

    Private Sub CaptureSelectionAndClose(ByVal sender As Object, ByVal e As EventArgs)
        ' Only btnOpn copies the selection. Any other sender clears the three values, so the
        ' caller sees PatientId 0 and no visit. An empty grid returns without closing.
        If sender Is btnOpn Then
            If dgv.RowCount = 0 Then Return
            PatientId = CInt(dgv(GetString(609228297), dgv.CurrentRow.Index).Value)
            VisitId = CInt(dgv(GetString(609228713), dgv.CurrentRow.Index).Value)
            VisitDate = Format(dgv(GetString(609228782), dgv.CurrentRow.Index).Value, GetString(609250435))
        Else
            PatientId = 0
            VisitId = 0
            VisitDate = String.Empty
        End If
        Close()
    End Sub

    Private Sub OnFilterChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' This flag is set while code changes several filter boxes at once, so the grid reloads
        ' once afterwards rather than once per change.
        If _suppressReload Then Return
        ReloadGrid()
    End Sub

    ''' <summary>
    ''' Rebuilds dgv from the dtp1 to dtp2 date range plus whichever of the three filter boxes are
    ''' filled, then shows the row count in lblRec.
    ''' </summary>
    Private Sub ReloadGrid()
        Dim adapter As OleDbDataAdapter
        Dim sql As String
        ' Unfilled slots stay Nothing and concatenate as empty text, so only filled boxes add
        ' conditions. The fourth slot is never set.
        Dim filters(3) As String

        sql = GetString(609226851) & Format(dtp1.Value, GetString(609250435)) & GetString(609227180) & Format(dtp2.Value, GetString(609250435)) & GetString(609227198)

        ' Val keeps only the leading number, so "12ab" filters on 12 and no other text reaches the
        ' SQL. The name and address filters double their quotes instead.
        If txtID.Text.Length > 0 Then filters(0) = GetString(609227141) & Val(txtID.Text)
        If txtOpNam.Text.Length > 0 Then filters(1) = GetString(609227153) & txtOpNam.Text.Replace("'", "''") & GetString(609253843)
        If txtAddr.Text.Length > 0 Then filters(2) = GetString(609227125) & txtAddr.Text.Replace("'", "''") & GetString(609253843)

        sql = sql & filters(0) & filters(1) & filters(2)

        sql = sql & GetString(609227080)
        adapter = New OleDbDataAdapter(sql, ConnectionString)

        Dim table As New DataTable
        table.Rows.Clear()
        adapter.Fill(table)
        ' A fresh table is bound on each call, replacing the previous rows.
        dgv.DataSource = table
        lblRec.Text = GetString(609253715) & dgv.RowCount

    End Sub

    ''' <summary>
    ''' Reads ids from the row of the event rather than from the current row, then fills both panes
    ''' for that visit.
    ''' </summary>
    Private Sub ShowVisitInPanes(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        ' Any exception, for example from a cell CInt cannot convert, is ignored, so the panes
        ' keep their previous content.
        Try

            PatientId = CInt(dgv(GetString(609228297), e.RowIndex).Value)
            VisitId = CInt(dgv(GetString(609228713), e.RowIndex).Value)
            FillReportSections(txtLPan, txtRPan, PatientId, VisitId)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs two commands keyed on the selected visit id after confirmation. When the lookup for the
    ''' patient returns 1, it runs a third command keyed on the patient id after a second
    ''' confirmation.
    ''' </summary>
    Private Sub DeleteSelectedRecord(ByVal sender As Object, ByVal e As EventArgs)
        If dgv.RowCount = 0 Then Return
        If MsgBox(GetString(609227008) & Format(dgv(GetString(609228782), dgv.CurrentRow.Index).Value, GetString(609250435)) & GetString(609283827) & dgv(GetString(609248793), dgv.CurrentRow.Index).Value & GetString(609240902), MsgBoxStyle.YesNo Or MsgBoxStyle.Information, GetString(609283832)) = MsgBoxResult.No Then Return

        ' دریافت عنوان تکمیل در کیس آخر بررسی تولید کالای تکمیل شده 
        PassIndex = CInt(ScalarLookup(GetString(609283797), GetString(609283748), GetString(609283752) & dgv(GetString(609228297), dgv.CurrentRow.Index).Value))

        ' This second prompt appears only when the lookup returns 1. Answering No cancels
        ' everything, including the visit commands.
        If PassIndex = 1 Then
            If MsgBox(GetString(609283719) & dgv(GetString(609248793), dgv.CurrentRow.Index).Value & GetString(609254673) & LineBreak & LineBreak & GetString(609283710), MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.No Then Return
        End If

        ' The button is re-enabled after the Try, so it is usable again whether the commands
        ' succeed or fail.
        btnDel.Enabled = False

        Try

            ' Each command reads its id from dgv.CurrentRow, which is still the confirmed row
            ' because ReloadGrid runs only after them.
            ExecuteCommand(GetString(609283679) & dgv(GetString(609228713), dgv.CurrentRow.Index).Value)
            ExecuteCommand(GetString(609283642) & dgv(GetString(609228713), dgv.CurrentRow.Index).Value)

            ' PassIndex is set before the Try and is not changed inside it, so this test agrees
            ' with the second prompt.
            If PassIndex = 1 Then
                ExecuteCommand(GetString(609284069) & dgv(GetString(609228297), dgv.CurrentRow.Index).Value)
                PauseMilliseconds(1000)
            End If

            ' If any command throws, the reload is skipped and the error message is shown instead.
            ReloadGrid()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try

        btnDel.Enabled = True

    End Sub

    ''' <summary>
    ''' Fills dgvAppn with rows for the date in dtpVDt and shows the count in lblInfo. This date
    ''' uses a different format string than the range queries.
    ''' </summary>
    Private Sub LoadAppointments()
        Dim adapter As New OleDbDataAdapter(GetString(609284033) & Format(dtpVDt.Value, GetString(609248407)) & GetString(609255112), ConnectionString)
        Dim table As New DataTable
        table.Rows.Clear()
        adapter.Fill(table)
        ' A column built with an expression is computed by the DataTable for each row. Because it
        ' is added after Fill, it covers every loaded row.
        table.Columns.Add(New DataColumn(GetString(609249113), Type.GetType(GetString(609255087)), GetString(609255099)))
        ' Replaces three known values in one column with other text. Any other value is left as
        ' loaded.
        For Each CurrentRow In table.Rows
            Select Case CurrentRow(GetString(609249204))
                Case GetString(609248021)
                    CurrentRow(GetString(609249204)) = GetString(609284012)
                Case GetString(609248028)
                    CurrentRow(GetString(609249204)) = GetString(609283982)
                Case GetString(609247459)
                    CurrentRow(GetString(609249204)) = GetString(609283936)
            End Select
        Next
        dgvAppn.DataSource = table
        lblInfo.Text = GetString(609255060) & dgvAppn.RowCount
    End Sub

    ''' <summary>
    ''' The refresh button and a change of appointment date both reload through LoadAppointments, so
    ''' its query is the single place to change.
    ''' </summary>
    Private Sub OnRefreshClick(ByVal sender As Object, ByVal e As EventArgs)
        LoadAppointments()
    End Sub

    Private Sub OnAppointmentDateChanged(ByVal sender As Object, ByVal e As EventArgs)
        LoadAppointments()
    End Sub

    Private Sub DeleteAppointment(ByVal sender As Object, ByVal e As EventArgs)

        If dgvAppn.RowCount = 0 Then Return
        ' The prompt names the row by a named column, but the command below uses the value in
        ' column 0.
        If MsgBox(GetString(609283907) & dgvAppn(GetString(609228228), dgvAppn.CurrentRow.Index).Value & GetString(609240902), MsgBoxStyle.YesNo Or MsgBoxStyle.Information, GetString(609283888)) = MsgBoxResult.No Then Return

        Try
            ' The key is taken by position, so the grid's column order matters. After the pause,
            ' the reload shows the list without the row.
            ExecuteCommand(GetString(609283863) & dgvAppn(0, dgvAppn.CurrentRow.Index).Value)
            PauseMilliseconds(500)
            LoadAppointments()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try

    End Sub

End Class
