Public Class frmQC
    Private Sub frmQC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The question categories are the tblCore rows, named in NAME, whose ID frmQAdd's save
        ' writes into the methodName of a "Child_" row that links them to a question type.
        AppHelpers.PopulateNamedValues(lstCat, "SELECT ID, NAME FROM tblCore WHERE ID IN (SELECT methodName FROM tblCore WHERE methodD LIKE 'Child_%') ORDER BY NAME", String.Empty, False)
    End Sub
End Class
