''' <summary>
''' Loads lstGNam, when the form opens, with the drug_generic_name values from the database in name
''' order, through AppHelpers.PopulateListItems.
''' </summary>
Public Class frmGenericConnect

    Private Sub frmGenericConnect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        AppHelpers.PopulateListItems(lstGNam, "SELECT drug_generic_name FROM drug_generic_name ORDER BY drug_generic_name", String.Empty, False, False, Nothing)
    End Sub
End Class
