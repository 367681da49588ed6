''' <summary>
''' The print preview: the report BuildReport makes of the chosen visit.
''' </summary>
Public Class frmPreview

    Private Sub frmPreview_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ReportViewer.ReportSource = AppHelpers.BuildReport(AppHelpers.PatientId, AppHelpers.VisitId, AppHelpers.VisitDate)
    End Sub
End Class
