Imports System.Data.OleDb
Imports System.Data

Public Class frmPass

    Private Sub LoadUsers()
        ' Reads the rows from a query held in StringTable, over the shared connection string, and
        ' binds them to the grid. Each save or delete calls this again to refresh the grid.
        Dim da As New OleDb.OleDbDataAdapter(StringTable.GetString(609286010), AppHelpers.ConnectionString)
        Dim ds As New DataTable
        ds.Rows.Clear()
        da.Fill(ds)
        DGV.DataSource = ds
        ' The label shows a fixed prefix and the grid's RowCount after binding.
        lblRec.Text = StringTable.GetString(609285925) & DGV.RowCount
    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a single-quoted SQL literal. For
    ''' example, O'Neil becomes O''Neil. Concatenating with "" turns Nothing into an empty string.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return Replace(value & "", "'", "''")
    End Function

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' With no current row there is nothing to delete.
        If DGV.CurrentRow Is Nothing Then Exit Sub
        ' The confirmation shows the current row's value from the same column whose value,
        ' quote-escaped, goes into the delete command. Only Yes proceeds.
        If MsgBox(StringTable.GetString(609247554) & DGV.Item(StringTable.GetString(609248793), DGV.CurrentRow.Index).Value & StringTable.GetString(609247521), MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            AppHelpers.ExecuteCommand(StringTable.GetString(609285908) & SqlText(DGV.Item(StringTable.GetString(609248793), DGV.CurrentRow.Index).Value) & StringTable.GetString(609250616))

            AppHelpers.PauseMilliseconds(2)
            MsgBox(StringTable.GetString(609247511), MsgBoxStyle.Information)
            ' CheckAdminUser runs before the reload, so any command it issues is reflected in the
            ' refreshed grid.
            CheckAdminUser()
            LoadUsers()
        End If
    End Sub

    Private Sub DGV_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        ' A RowIndex of -1 means a header was clicked, so it is ignored.
        If e.RowIndex < 0 Then Exit Sub
        ' The row index goes into the shared AppHelpers.PassIndex. CheckAdminUser later overwrites
        ' this same field.
        AppHelpers.PassIndex = e.RowIndex
        txtNam.Text = DGV.Item(StringTable.GetString(609248793), AppHelpers.PassIndex).Value
        txtPass1.Text = DGV.Item(StringTable.GetString(609286074), AppHelpers.PassIndex).Value
        ' If the level value cannot be assigned, the exception is ignored and cmbLevel keeps its
        ' previous text.
        Try
            cmbLevel.Text = DGV.Item(StringTable.GetString(609286058), AppHelpers.PassIndex).Value

        Catch ex As Exception
        End Try

        ' The changed button text makes btnSave_Click take its second branch. The grid is locked
        ' and the name made read-only, so the row being edited stays fixed until Cancel.
        btnSave.Text = StringTable.GetString(609248692)
        btnCan.Visible = True
        DGV.Enabled = False
        txtNam.ReadOnly = True
    End Sub

    Private Sub btnCan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCan.Click
        ' Restores the button text that btnSave_Click compares against to choose its first branch.
        btnSave.Text = StringTable.GetString(609248277)
        btnCan.Visible = False
        DGV.Enabled = True
        txtNam.ReadOnly = False
        
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' An empty password skips this check and the match check. For example, "abc" (3
        ' characters) is rejected and cleared, while a 6-character password passes.
        If txtPass1.Text <> String.Empty And txtPass1.Text.Length < 6 Then
            MsgBox(StringTable.GetString(609285362), MsgBoxStyle.Information)
            txtPass1.Focus()
            txtPass1.Text = String.Empty
            Exit Sub
        End If

        If txtPass1.Text <> String.Empty And txtPass1.Text <> txtPass2.Text Then
            MsgBox(StringTable.GetString(609285286), MsgBoxStyle.Exclamation)
            txtPass2.Text = String.Empty
            txtPass2.Focus()
            Exit Sub
        End If
        
        ' The trimmed name is written back, so the value checked and saved has no surrounding
        ' spaces.
        txtNam.Text = txtNam.Text.Trim
        If txtNam.Text = String.Empty Then
            MsgBox(StringTable.GetString(609248104), MsgBoxStyle.Information)
            txtNam.Focus()
            Exit Sub
        End If
        If btnSave.Text = StringTable.GetString(609248277) Then
            Try
                ' If this command throws, the catch runs a second command built from the password,
                ' the level and then the name. It then exits, so no message, check or reload
                ' follows.
                AppHelpers.ExecuteCommand(StringTable.GetString(609285251) & SqlText(txtNam.Text) & StringTable.GetString(609247342) & SqlText(txtPass1.Text) & StringTable.GetString(609247342) & SqlText(cmbLevel.Text) & StringTable.GetString(609247311))
            Catch ex As Exception
                AppHelpers.ExecuteCommand(StringTable.GetString(609285247) & SqlText(txtPass1.Text) & StringTable.GetString(609285203) & SqlText(cmbLevel.Text) & StringTable.GetString(609285153) & SqlText(txtNam.Text) & StringTable.GetString(609250616))
                Exit Sub
            End Try
        Else
            AppHelpers.ExecuteCommand(StringTable.GetString(609285247) & SqlText(txtPass1.Text) & StringTable.GetString(609285203) & SqlText(cmbLevel.Text) & StringTable.GetString(609285153) & SqlText(txtNam.Text) & StringTable.GetString(609250616))

            ' Returns the form to the state btnCan sets up after the command runs.
            btnCan.PerformClick()
        End If
        AppHelpers.PauseMilliseconds(1)
        MsgBox(StringTable.GetString(609285181), MsgBoxStyle.Information)
        CheckAdminUser()
        LoadUsers()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmPass_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadUsers()
        ' Starting on the first level means cmbLevel.Text is not empty for a new entry.
        cmbLevel.SelectedIndex = 0


    End Sub

    Private Sub CheckAdminUser()
        ' Two lookups against the same arguments, one with an extra filter and one without, fill
        ' shared AppHelpers fields. CInt expects numeric results.
        AppHelpers.PassIndex = CInt(AppHelpers.ScalarLookup(StringTable.GetString(609250810), StringTable.GetString(609250761), StringTable.GetString(609285131)))
        AppHelpers.CellColumnIndex = CInt(AppHelpers.ScalarLookup(StringTable.GetString(609250810), StringTable.GetString(609250761), String.Empty))
        ' The fixed command and message run only when the unfiltered result is positive and the
        ' filtered result is zero.
        If AppHelpers.CellColumnIndex > 0 And AppHelpers.PassIndex = 0 Then
            AppHelpers.ExecuteCommand(StringTable.GetString(609285600))
            MsgBox(StringTable.GetString(609285580) & AppHelpers.LineBreak & StringTable.GetString(609285544), MsgBoxStyle.Information)
            AppHelpers.PauseMilliseconds(1000)
        End If
    End Sub
End Class
