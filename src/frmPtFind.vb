' Lists patients who have at least one ptjanch visit dated within a chosen date range, with each
' patient's latest LastViewed date, and narrows the list by name, mobile and address. Load fills
' the grid for the last 1095 days and then clears the loading flag, so later edits to the filters
' or dates re-query. Open or Exit stores the chosen ID, or 0, in AppHelpers.PatientId before
' closing.
Imports System.Data.OleDb
Public Class frmPtFind
    ''' <summary>
    ''' Setting DTP1 and DTP2 in Load raises ValueChanged, and this flag keeps the filter handler
    ''' from querying before Load finishes.
    ''' </summary>
    Dim loading As Boolean = True
    Private Sub frmPtFind_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DTP1.Value = Today.AddDays(-1095)
        DTP2.Value = Today
        ' Dates go into the SQL as #dd-MMM-yyyy# literals, and the WHERE on ptjanch drops patients
        ' with no visit in range.
        Dim QQ As String = "SELECT ptmaster.ID, ptmaster.Name, ptmaster.Mobile, ptmaster.Address, Max(ptjanch.LastViewed) AS LastViewed FROM ptmaster LEFT JOIN ptjanch ON ptmaster.ID = ptjanch.ptID WHERE ptjanch.LastViewed BETWEEN #" & Format(DTP1.Value, "dd-MMM-yyyy") & "# AND #" & Format(DTP2.Value, "dd-MMM-yyyy") & "# GROUP BY ptmaster.ID, ptmaster.Name, ptmaster.Mobile, ptmaster.Address"
        Dim DA As New OleDb.OleDbDataAdapter(QQ, AppHelpers.ConnectionString)
        Dim DT As New DataTable
        DA.Fill(DT)
        DGV.DataSource = DT
        lblRec.Text = "कुल रिकॉर्ड्स = " & DGV.Rows.Count
        loading = False
    End Sub
    Private Sub btnOpn_Click(sender As Object, e As EventArgs) Handles btnExit.Click, _
btnOpn.Click
        ' Exit also lands here; only Open with a selected row yields a nonzero ID.
        If sender Is btnOpn AndAlso DGV.CurrentRow IsNot Nothing Then
            ' Column 0 is ptmaster.ID, the first selected column.
            AppHelpers.PatientId = CInt(DGV.Item(0, DGV.CurrentRow.Index).Value)
        Else
            AppHelpers.PatientId = 0
        End If
        Me.Close()
    End Sub
    Private Sub txtNam_TextChanged(sender As Object, e As EventArgs) Handles _
txtAddr.TextChanged, txtMob.TextChanged, txtNam.TextChanged, DTP1.ValueChanged, _
DTP2.ValueChanged
        If loading = True Then
            Exit Sub
        End If
        Dim ss As String = "SELECT ptmaster.ID, ptmaster.Name, ptmaster.Mobile, ptmaster.Address, Max(ptjanch.LastViewed) AS LastViewed FROM ptmaster LEFT JOIN ptjanch ON ptmaster.ID = ptjanch.ptID WHERE ptjanch.LastViewed BETWEEN #" & Format(DTP1.Value, "dd-MMM-yyyy") & "# AND #" & Format(DTP2.Value, "dd-MMM-yyyy") & "#"
        ' Slots 1 to 3 hold the name, mobile and address clauses; unset slots are Nothing and
        ' concatenate as empty text.
        Dim clauses(3) As String
        If txtNam.Text.Length > 0 Then
            clauses(1) = " AND Name LIKE ?"
        End If
        If txtMob.Text.Length > 0 Then
            clauses(2) = " AND Mobile LIKE ?"
        End If
        If txtAddr.Text.Length > 0 Then
            clauses(3) = " AND Address LIKE ?"
        End If

        Dim ThisQ As String = ss & clauses(0) & clauses(1) & clauses(2) & clauses(3) & " GROUP BY ptmaster.ID, ptmaster.Name, ptmaster.Mobile, ptmaster.Address ORDER BY Name;"
        Dim DA As New OleDb.OleDbDataAdapter(ThisQ, AppHelpers.ConnectionString)
        ' OleDb parameters bind by position, so they are added in the same order as the ? marks.
        ' For example, typing only "98" in txtMob gives one clause and one parameter "%98%".
        If txtNam.Text.Length > 0 Then
            DA.SelectCommand.Parameters.AddWithValue("Name", "%" & txtNam.Text & "%")
        End If
        If txtMob.Text.Length > 0 Then
            DA.SelectCommand.Parameters.AddWithValue("Mobile", "%" & txtMob.Text & "%")
        End If
        If txtAddr.Text.Length > 0 Then
            DA.SelectCommand.Parameters.AddWithValue("Address", "%" & txtAddr.Text & "%")
        End If
        Dim DT As New DataTable
        DT.Rows.Clear()
        DA.Fill(DT)
        DGV.DataSource = DT
        lblRec.Text = "कुल रिकॉर्ड्स = " & DGV.Rows.Count
    End Sub

    Private Sub DGV_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGV.CellMouseDoubleClick
        ' A double click reuses the Open path.
        Me.btnOpn.PerformClick()
    End Sub
End Class
