''' <summary>
''' Gates entry to the application when the form loads: it checks for two DLLs beside the
''' executable, then stores or reads the last login date in the config entry "LAST". After 60 or
''' more days it sends the user back to frmLogin. Otherwise a scalar lookup decides whether frmMain
''' opens directly or the login controls are shown. LogButton then looks up the user in muser
''' through the shared Reader and opens frmMain on a password match.
''' </summary>
Public Class frmAbout

    ' The format of the last login date kept in the config entry "LAST", which CDate reads back.
    Const FORMAT_DATE As String = "yyyy-MM-dd"

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' When PendingText is "TAMU", every check is skipped and the login controls stay hidden.
        If PendingText = "TAMU" Then Exit Sub

        If System.IO.File.Exists("Microsoft.Office.Interop.Access.Dao.dll") = False Or System.IO.File.Exists("Ionic.Zip.dll") = False Then
            MsgBox("BUKA IZIN ULANG!!", MsgBoxStyle.Critical)
            End
        End If


        Dim cLastLogin As String = ReadConfigEntry("LAST", String.Empty)

        ' On first run the entry is empty, so today's date is stored and used, which gives a
        ' difference of zero.
        If cLastLogin = String.Empty Then
            UpdateConfigEntry("LAST", Format(Today, FORMAT_DATE))
            cLastLogin = Format(Today, FORMAT_DATE)
        End If

        ' CDate parses the stored yyyy-MM-dd text. A date 60 days back gives 60 and triggers the
        ' reset; a date 59 days back does not.
        Dim ndiff As Long = DateDiff(DateInterval.Day, CDate(cLastLogin), Today)

        If ndiff >= 60 Then
            PurgeOldRecords()
            UpdateConfigEntry("LAST", Format(Today, FORMAT_DATE))
            MsgBox("Anda sudah tidak menggunakan aplikasi selama 2 (dua) bulan, Lakukan Aktifasi Ulang", MsgBoxStyle.Information)
            ' The shared Command is detached and disposed before the shared Connection is closed
            ' and disposed, with short pauses between the steps.
            Command.Connection = Nothing
            Command.Dispose()
            Connection.Close()
            PauseMilliseconds(3)
            Connection.Dispose()
            MsgBox("Silahkan masukan Kode Aktifasi Ulang pada Aplikasi Corestation", MsgBoxStyle.Information)
            PauseMilliseconds(2)
            frmLogin.Show()
            Me.Close()
            PauseMilliseconds(2)
            Exit Sub
        End If

        PassIndex = CInt(ScalarLookup("", "", String.Empty))

        ' A lookup result of zero opens frmMain without asking for credentials.
        If PassIndex = 0 Then
            frmMain.Show()
            Me.Close()
            Exit Sub
        End If

        UserNameLabel.Visible = True
        UserNameBox.Visible = True
        LogButton.Visible = True
        PasswordLabel.Visible = True
        PasswordBox.Visible = True

    End Sub

    Private Sub LogButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogButton.Click

        If UserNameBox.Text = String.Empty Then
            MsgBox("Masukkan UserID Terlebih Dahulu", MsgBoxStyle.Information)
            UserNameBox.Focus()
            Exit Sub
        End If

        If PasswordBox.Text = String.Empty Then
            MsgBox("Masukkan UserPass Terlebih Dahulu", MsgBoxStyle.Information)
            PasswordBox.Focus()
            Exit Sub
        End If

        ' The stripped text is written back into both boxes, so "ab-c.d" becomes "abcd" in the
        ' query and in the later password comparison.
        UserNameBox.Text = UserNameBox.Text.Replace("-", String.Empty).Replace("'", String.Empty).Replace(";", String.Empty).Replace(",", String.Empty).Replace(".", String.Empty).Replace("/", String.Empty).Replace("|", String.Empty)
        PasswordBox.Text = PasswordBox.Text.Replace("-", String.Empty).Replace("'", String.Empty).Replace(";", String.Empty).Replace(",", String.Empty).Replace(".", String.Empty).Replace("/", String.Empty).Replace("|", String.Empty)

        Reader = ExecuteReader("select * from muser Where userid = '" & UserNameBox.Text & "'")
        If Reader.HasRows Then
            Reader.Read()
            ' Only the first matching row is read. On a mismatch, only the password box is
            ' cleared.
            If Reader("UserPass") = PasswordBox.Text Then
                CurrentUserName = Reader("UserName")
                frmMain.Show()
                Me.Close()
            Else
                MsgBox("UserPass Salah..!!", MsgBoxStyle.Critical)
                PasswordBox.Text = String.Empty
                PasswordBox.Focus()
            End If
        Else
            MsgBox("UserID Tidak Terdaftar..!!", MsgBoxStyle.Critical)
            UserNameBox.Text = String.Empty
            UserNameBox.Focus()
        End If
        ' The shared Reader is closed whether or not a row was found.
        Reader.Close()

    End Sub

End Class
