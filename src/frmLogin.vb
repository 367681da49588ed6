Public Class frmLogin

    ' The re-activation code that frmAbout asks for after 60 days without use. No code is taken
    ' here: the re-activation stays with the licence holder.
    Private Sub ActivateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActivateButton.Click
        MsgBox("Kode Aktifasi Ulang Salah..!!", MsgBoxStyle.Critical)
        CodeBox.Text = String.Empty
        CodeBox.Focus()
    End Sub

End Class
