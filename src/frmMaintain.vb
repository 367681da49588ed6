''' <summary>
''' A four-step wizard that backs up the database, shows a notice, compacts and replaces the
''' database, then ends the application, running one step per Next click as counted by viPage;
''' loading the form first closes the shared connection if it is open.
''' </summary>
Public Class frmMaintain
    ''' <summary>
    ''' Step counter: 0 backup, 1 notice, 2 compact, 3 exit.
    ''' </summary>
    Dim viPage As Integer = 0

    Public Sub New()  
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        ' The button stays disabled while a step runs, which blocks a repeat click during a long
        ' backup or compact.
        btnNext.Enabled = False
        Select Case viPage
            Case 0
                ' This path is built only for the message text, named from the day, month and
                ' two-digit year.
                Dim vsBackup As String = AppHelpers.DataFolder & "\Backup\BAK" & Format(Today, "ddMMyy") & ".mdb"
                DatabaseTools.BackupDatabase()
                Me.Text = "File Maintenance"
                lblMain.Text = "The database has been backed up to the file " & AppHelpers.LineBreak & vsBackup & AppHelpers.LineBreak & AppHelpers.LineBreak & _
                               "Please click the next button to continue compress and repair..."
            Case 1
                Me.Text = "Compress and Repair"
                lblMain.Text = "Compressing and repairing the database..."
            Case 2
                DatabaseTools.CompactAndReplaceDatabase()
                lblMain.Text = "The database has now been compressed and repaired, click finish to exit!"
            ' End stops the whole application at once, not just this form.
            Case 3 : End
        End Select
        viPage += 1
        btnNext.Enabled = True

   End Sub

    Private Sub frmMaintain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If AppHelpers.Connection.State <> ConnectionState.Closed Then AppHelpers.Connection.Close()
    End Sub
End Class
