' Sets up the Windows Forms application host: Windows authentication, several instances allowed,
' visual styles on, settings saved on exit, and frmMDI supplied as the main form.
Namespace My

#Region "Application Class"
    Partial Friend Class MyApplication
        Inherits Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            ' Closing frmMDI alone does not end the program while any other form is still open.
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterAllFormsClose
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Jelly.frmMDI
        End Sub
    End Class
#End Region

End Namespace
