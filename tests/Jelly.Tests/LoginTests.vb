' frmAbout's login. Its Load ends the program when two DLL files are missing (a licence check
' kept in force), so these tests click LogButton on a created form without Load, or open it in
' About mode (PendingText = "TAMU"), where Load returns first.
Public Class LoginTests

    Public Sub New()
        TestDb.Open()
    End Sub

    <Fact>
    Public Sub WrongPasswordAndUnknownUserAreRefused()
        AppHelpers.ExecuteCommand("INSERT INTO muser (userid, UserPass, UserName) VALUES ('loginuser', 'right', 'Login User')")
        Dim form As New frmAbout
        form.UserNameBox.Text = "loginuser"
        form.PasswordBox.Text = "wrong"
        Assert.Equal({"UserPass Salah..!!"}, Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.LogButton, "Click")))
        Assert.Equal(String.Empty, form.PasswordBox.Text)
        Assert.Equal("loginuser", form.UserNameBox.Text)

        form.UserNameBox.Text = "nobody"
        form.PasswordBox.Text = "right"
        Assert.Equal({"UserID Tidak Terdaftar..!!"}, Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.LogButton, "Click")))
        Assert.Equal(String.Empty, form.UserNameBox.Text)
    End Sub

    <Fact>
    Public Sub RightPasswordOpensThePrescriptionWindow()
        AppHelpers.ExecuteCommand("INSERT INTO muser (userid, UserPass, UserName) VALUES ('doctor', 'secret', 'Dr Who')")
        Dim form As New frmAbout
        form.UserNameBox.Text = "doctor"
        form.PasswordBox.Text = "secret"
        Assert.Empty(Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.LogButton, "Click")))
        Assert.Equal("Dr Who", AppHelpers.CurrentUserName)
        Jelly.My.MyProject.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub AboutModeShowsTheBoxWithoutTheLogin()
        AppHelpers.PendingText = "TAMU"
        Dim form As New frmAbout
        Try
            form.Show()
            Assert.True(form.Visible)
            Assert.False(form.LogButton.Visible)
        Finally
            form.Close()
            AppHelpers.PendingText = Nothing
        End Try
    End Sub
End Class
