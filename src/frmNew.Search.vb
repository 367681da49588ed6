' Runs the search, reset, preview toggle and SMS actions for the form's record grid. A search
' trims the filter, loads the rows dated between dtp1 and dtp2, and passes one column of each row,
' chosen by the cmbPresPoint text, to AddIfMatches, which collects the IDs that match as keys of
' _matchingIds. Those keys are joined into the text of a second query, whose result is bound to
' dgv and counted in lblRec. Reset puts back a one-year date range and then calls ReloadGrid.
Partial Public Class frmNew
    Inherits Form

    Private Sub OnSearchClick(sender As Object, e As EventArgs)
        ' The trimmed text is written back to the box so that AddIfMatches compares against it. An
        ' empty filter shows a message and returns before any query runs.
        txtFilter.Text = txtFilter.Text.Trim()
        If txtFilter.Text.Trim() = String.Empty Then
            MsgBox(StringTable.GetString(609283428), MsgBoxStyle.Information)
            txtFilter.Focus()
            Return
        End If
        ' _suppressReload is True only while txtID, txtOpNam and txtAddr are cleared, and it is
        ' back to False before the queries run.
        _suppressReload = True

        txtID.Text = String.Empty
        txtOpNam.Text = String.Empty
        txtAddr.Text = String.Empty
        _suppressReload = False

        Dim adp As OleDb.OleDbDataAdapter
        Dim cmd As String
        Dim s As String
        Dim adpSrch As OleDb.OleDbDataAdapter
        Dim tblSrch As DataTable

        s = String.Empty
        ' Clearing first keeps IDs from an earlier search out of this result.
        _matchingIds.Clear()

        adpSrch = New OleDb.OleDbDataAdapter(StringTable.GetString(609283406) & Format(dtp1.Value, StringTable.GetString(609250435)) & StringTable.GetString(609227180) & Format(dtp2.Value, StringTable.GetString(609250435)) & StringTable.GetString(609242034), AppHelpers.ConnectionString)
        tblSrch = New DataTable
        adpSrch.Fill(tblSrch)

        If tblSrch.Rows.Count > 0 Then
            Dim txt As String = cmbPresPoint.Text.Trim()

            ' The loop variable is the shared AppHelpers.CurrentRow, so it still holds the last
            ' row after the loop ends.
            For Each AppHelpers.CurrentRow In tblSrch.Rows
                ' The combo text is compared with values from the row itself, and the first branch
                ' that matches wins. The last two branches compare it with fixed strings and use
                ' that string as the column name. A row where no branch matches adds nothing.
                If txt = String.Empty & AppHelpers.CurrentRow.Item(StringTable.GetString(609237678)) Then
                    AddIfMatches(String.Empty & AppHelpers.CurrentRow.Item(StringTable.GetString(609237607)), AppHelpers.CurrentRow.Item(StringTable.GetString(609246182)))
                ElseIf txt = String.Empty & AppHelpers.CurrentRow.Item(StringTable.GetString(609237683)) Then
                    AddIfMatches(String.Empty & AppHelpers.CurrentRow.Item(StringTable.GetString(609237611)), AppHelpers.CurrentRow.Item(StringTable.GetString(609246182)))
                ElseIf txt = String.Empty & AppHelpers.CurrentRow.Item(StringTable.GetString(609237688)) Then
                    AddIfMatches(String.Empty & AppHelpers.CurrentRow.Item(StringTable.GetString(609237631)), AppHelpers.CurrentRow.Item(StringTable.GetString(609246182)))
                ElseIf txt = String.Empty & AppHelpers.CurrentRow.Item(StringTable.GetString(609237645)) Then
                    AddIfMatches(String.Empty & AppHelpers.CurrentRow.Item(StringTable.GetString(609237571)), AppHelpers.CurrentRow.Item(StringTable.GetString(609246182)))
                ElseIf txt = String.Empty & AppHelpers.CurrentRow.Item(StringTable.GetString(609237650)) Then
                    AddIfMatches(String.Empty & AppHelpers.CurrentRow.Item(StringTable.GetString(609237591)), AppHelpers.CurrentRow.Item(StringTable.GetString(609246182)))
                ElseIf txt = StringTable.GetString(609244243) Then
                    AddIfMatches(String.Empty & AppHelpers.CurrentRow.Item(StringTable.GetString(609244243)), AppHelpers.CurrentRow.Item(StringTable.GetString(609246182)))
                ElseIf txt = StringTable.GetString(609237928) Then
                    AddIfMatches(String.Empty & AppHelpers.CurrentRow.Item(StringTable.GetString(609237928)), AppHelpers.CurrentRow.Item(StringTable.GetString(609246182)))
                End If
            Next
        End If
        If _matchingIds.Keys.Count > 0 Then
            For Each AppHelpers.PassIndex In _matchingIds.Keys
                ' Every key is appended after a separator, so one key with ID 7 gives the
                ' separator followed by "7", which is at least two characters.
                s = s & StringTable.GetString(609236179) & AppHelpers.PassIndex
            Next
        End If

        cmd = StringTable.GetString(609226851) & Format(dtp1.Value, StringTable.GetString(609250435)) & StringTable.GetString(609227180) & Format(dtp2.Value, StringTable.GetString(609250435)) & StringTable.GetString(609227198)
        If s.Length >= 2 Then
            ' Substring(1) removes exactly one leading character, which drops the first separator.
            s = s.Substring(1)

            cmd = cmd & StringTable.GetString(609283376) & s & StringTable.GetString(609254673)

        Else
            ' With no matches, the whole date-range command is replaced by other text. The suffix
            ' below is still appended.
            cmd = StringTable.GetString(609283350)
        End If
        cmd = cmd & StringTable.GetString(609282645)
        adp = New OleDb.OleDbDataAdapter(cmd, AppHelpers.ConnectionString)
        Dim tbl As New DataTable
        tbl.Rows.Clear()
        adp.Fill(tbl)

        dgv.DataSource = tbl
        lblRec.Text = StringTable.GetString(609253715) & dgv.RowCount
    End Sub
    Private Sub AddIfMatches(text As String, id As Integer)
        text = text.ToLower()
        ' Both sides are lowercased, so a filter of "ab" matches the text "XABY" because
        ' "xaby".IndexOf("ab") is 1.
        If text.IndexOf(txtFilter.Text.ToLower()) >= 0 Then
            Try
                ' Only the keys are used. An exception from Add, such as one for a repeated ID, is
                ' swallowed so the loop goes on.
                _matchingIds.Add(id, CStr(0))
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub OnResetClick(sender As Object, e As EventArgs)
        ' The date pickers are also set while the flag is raised, and the grid is then reloaded
        ' once, explicitly.
        _suppressReload = True
        txtID.Text = String.Empty
        txtOpNam.Text = String.Empty
        txtAddr.Text = String.Empty

        dtp1.Value = Today.AddDays(-365)
        dtp2.Value = Today
        _suppressReload = False
        ReloadGrid()
    End Sub
    Private Sub HandleKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        AppHelpers.FilterIntegerInput(e)
    End Sub
    Private Sub OnDetailsToggled(sender As Object, e As EventArgs)
        ' The preview panel shows only while chkPreview is checked.
        spltCont.Panel2Collapsed = Not chkPreview.Checked
    End Sub
    Private Sub OpenSmsForSelected(sender As Object, e As EventArgs)
        ' Does nothing without a current row. StatusText holds its value only while the modal
        ' detail form is open.
        If dgv.CurrentRow Is Nothing Then Return
        AppHelpers.StatusText = dgv.Item(StringTable.GetString(609249111), dgv.CurrentRow.Index).Value
        My.Forms.frmSMS.ShowDialog()
        AppHelpers.StatusText = String.Empty
    End Sub
End Class
