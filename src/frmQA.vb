Public Class frmQA
    Private Sub frmQA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call FillQuestions()
    End Sub
    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        Call FillQuestions()
    End Sub
    ''' <summary>
    ''' Lists the questions frmQAdd saves, the tblCore rows whose methodD is "Core_" and the
    ''' question name, keeping those whose name holds the search text.
    ''' </summary>
    Private Sub FillQuestions()
        Dim DA As New OleDb.OleDbDataAdapter("SELECT ID, methodD FROM tblCore WHERE methodD LIKE ? ORDER BY methodD", AppHelpers.ConnectionString)
        DA.SelectCommand.Parameters.AddWithValue("methodD", "Core_%" & txtSearch.Text & "%")
        Dim DT As New DataTable
        DA.Fill(DT)
        lstQ.Items.Clear()
        For Each row As DataRow In DT.Rows
            lstQ.Items.Add(New ComboItem(row("ID"), Mid(row("methodD"), 6)))
        Next
    End Sub
End Class
