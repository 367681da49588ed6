' Loads the whole Drug table through an OLE DB adapter into a DataTable and shows it in a grid,
' unless AppHelpers.IsLimitReached is set, in which case a message is shown instead. Each edit in
' the three name boxes rebuilds the default view's RowFilter and refreshes the count label.
' Double-clicking a cell stores its text in AppHelpers.PendingText and starts Jel_Single.exe with
' that text as its argument. The table and adapter are disposed when the form closes.
Imports System.Data.OleDb

Public Class frmDrugBask
    Dim diTable As DataTable
    Dim MyAdapter As OleDbDataAdapter

    ''' <summary>
    ''' Wraps RowFilter wildcards and brackets in brackets so they match literally, and doubles
    ''' single quotes so the value cannot close the quoted literal; for example 50%'x becomes
    ''' 50[%]''x.
    ''' </summary>
    Private Shared Function EscapeFilterValue(ByVal value As String) As String
        Dim sb As New System.Text.StringBuilder()
        For Each ch As Char In value
            Select Case ch
                Case "["c, "]"c, "*"c, "%"c
                    sb.Append("[").Append(ch).Append("]")
                Case "'"c
                    sb.Append("''")
                Case Else
                    sb.Append(ch)
            End Select
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Builds one double-quoted command-line argument, with null treated as empty. Backslashes are
    ''' counted and doubled only before a quote (2n+1, escaping the quote) or before the closing
    ''' quote (2n); elsewhere they are written unchanged. For example, a\"b becomes "a\\\"b".
    ''' </summary>
    Private Shared Function QuoteArgument(ByVal value As String) As String
        Dim sb As New System.Text.StringBuilder("""")
        Dim backslashes As Integer = 0
        For Each ch As Char In If(value, String.Empty)
            If ch = "\"c Then
                backslashes += 1
            ElseIf ch = """"c Then
                sb.Append("\"c, backslashes * 2 + 1)
                sb.Append(ch)
                backslashes = 0
            Else
                sb.Append("\"c, backslashes)
                sb.Append(ch)
                backslashes = 0
            End If
        Next
        sb.Append("\"c, backslashes * 2)
        sb.Append(""""c)
        Return sb.ToString()
    End Function

    Private Sub BindData()

        Try
            Dim AllFilters As String
            Dim clauses(3) As String
            clauses(0) = String.Empty
            clauses(1) = String.Empty
            clauses(2) = String.Empty

            ' When checked, each term matches only at the start of its column; otherwise it may
            ' match anywhere.
            If (Me.StartsWithOption.Checked) Then

                If Me.TradeNameBox.Text.Length > 0 Then
                    clauses(0) = " AND نام Like '" & EscapeFilterValue(Me.TradeNameBox.Text) & "%'"
                End If

                If Me.GenericNameBox.Text.Length > 0 Then
                    clauses(1) = " AND نام_ژنریک Like '" & EscapeFilterValue(Me.GenericNameBox.Text) & "%'"
                End If

                If Me.CompanyNameBox.Text.Length > 0 Then
                    clauses(2) = " AND نام_شرکت_تجارت Like '" & EscapeFilterValue(Me.CompanyNameBox.Text) & "%'"
                End If

            Else

                If Me.TradeNameBox.Text.Length > 0 Then
                    clauses(0) = " AND نام Like '%" & EscapeFilterValue(Me.TradeNameBox.Text) & "%'"
                End If

                If Me.GenericNameBox.Text.Length > 0 Then
                    clauses(1) = " AND نام_ژنریک Like '%" & EscapeFilterValue(Me.GenericNameBox.Text) & "%'"
                End If

                If Me.CompanyNameBox.Text.Length > 0 Then
                    clauses(2) = " AND نام_شرکت_تجارت Like '%" & EscapeFilterValue(Me.CompanyNameBox.Text) & "%'"
                End If

            End If

            ' Each non-empty clause begins with " AND " (five characters), so Substring(5) drops
            ' the leading separator. A single trade-name term asp gives نام Like 'asp%'.
            AllFilters = clauses(0) + clauses(1) + clauses(2)
            If AllFilters.Length > 5 Then
                Me.diTable.DefaultView.RowFilter = AllFilters.Substring(5)
            Else
                Me.diTable.DefaultView.RowFilter = String.Empty
            End If
        Catch ex As Exception

        End Try

        ' The grid is bound to diTable, so this count follows the filtered default view.
        Me.StatusLabel.Text = "تعداد:" & Me.ResultsGrid.RowCount

    End Sub

    Private Sub frmDrugBask_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.diTable IsNot Nothing Then
            Me.diTable.Dispose()
        End If
        If MyAdapter IsNot Nothing Then
            MyAdapter.Dispose()
        End If
    End Sub

    Private Sub frmDrugBask_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If AppHelpers.IsLimitReached Then
            MsgBox("دسترسی به اطلاعات داروخانه برای شما مقدور نمی باشد.", MsgBoxStyle.Information)
        Else
            Me.MyAdapter = New OleDbDataAdapter("Select * From Drug", AppHelpers.ConnectionString)
            'Fill the table
            Me.diTable = New DataTable
            Me.MyAdapter.Fill(Me.diTable)
            Me.ResultsGrid.DataSource = Me.diTable
            Me.StatusLabel.Text = "تعداد:" & Me.ResultsGrid.RowCount
        End If

    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' StartsWithOption is read only when one of these boxes changes, so toggling it alone does not
    ''' re-filter.
    ''' </summary>
    Private Sub txt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanyNameBox.TextChanged, TradeNameBox.TextChanged, GenericNameBox.TextChanged
        Me.BindData()
    End Sub

    Private Sub ResultsGrid_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ResultsGrid.CellDoubleClick

        ' Header cells report a negative index and are ignored.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return

        AppHelpers.PendingText = Convert.ToString(Me.ResultsGrid.Item(e.ColumnIndex, e.RowIndex).Value)
        ' The value is quoted so that spaces or quotes in the cell arrive as a single argument.
        System.Diagnostics.Process.Start("Jel_Single.exe", QuoteArgument(AppHelpers.PendingText))

    End Sub

End Class
