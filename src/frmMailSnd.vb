' Composes and sends one email over SMTP from a form. Load reads the sender credentials, display
' account and reply-to address from config entries. It also takes a recipient list and an
' attachment path handed over through AppHelpers, then clears those hand-off values. The send
' handler validates the fields, checks connectivity through FetchRemoteStatus, then builds and
' sends a MailMessage. The attachment label also works as a link that opens the file, and it can
' be cleared.
Imports System.Text
Imports System.Net.Mail
Imports System.IO

Public Class frmMailSnd
  ''' <summary>
  ''' Replaced with a new MailMessage on each send and disposed after every attempt, so nothing
  ''' carries over between sends.
  ''' </summary>
  Dim mail As New MailMessage
  Dim smtpPass As String = String.Empty
  Dim senderMail As String = String.Empty
  Dim email As String = String.Empty
  Dim fm As String = String.Empty
  Private Sub frmMailSnd_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    Me.Dispose()
  End Sub
  Private Sub frmMailSnd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    fm = AppHelpers.ReadConfigEntry("emailaccount", String.Empty)
    ' The prefix is added only when an account is configured, so fm stays empty otherwise and
    ' btnSend_Click refuses to send.
    If Not fm = String.Empty Then fm = "pelravia\" & fm
    senderMail = AppHelpers.ReadConfigEntry("email", String.Empty)
    smtpPass = AppHelpers.ReadConfigEntry("smtp", String.Empty)
    email = AppHelpers.ReadConfigEntry("fromemail", String.Empty)


    txtPMail.Text = AppHelpers.PendingText

    ' The path is shown only if the file exists; an empty label means no attachment is added at
    ' send time.
    If File.Exists(AppHelpers.SelectedValue) Then
      lblAttach.Text = AppHelpers.SelectedValue
    Else
      lblAttach.Text = String.Empty
    End If
    ' Clearing the shared values makes a later opening of the form start empty unless the caller
    ' sets them again.
    AppHelpers.SelectedValue = String.Empty
    AppHelpers.PendingText = String.Empty
  End Sub

  Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
    If txtPMail.Text = String.Empty Then
      MsgBox("Please supply receivers email address", MsgBoxStyle.Information)
      txtPMail.Focus()
      txtPMail.Text = String.Empty
      Exit Sub
    End If
    If fm = String.Empty Then
      MsgBox("Your email is not recognized by pelravia please contact the Application Team.", MsgBoxStyle.Information)
      Exit Sub
    End If
    If email = String.Empty Then
      MsgBox("Your email not recognise by pelravia please contact the Application Team.", MsgBoxStyle.Information)
      Exit Sub
    End If

    If txtSub.Text = String.Empty Then
      MsgBox("Please provide subject of the mail", MsgBoxStyle.Information)
      txtSub.Focus()
      txtSub.Text = String.Empty
      Exit Sub
    End If
    Try

      ' Any result other than "Success" is thrown, so the outer handler shows it and nothing is
      ' sent.
      Dim tk As String = AppHelpers.FetchRemoteStatus("http://www.google.com")
      If Not tk = "Success" Then Throw New Exception(tk)

      Cursor = Cursors.WaitCursor
      btnSend.Enabled = False

      Dim emailClient As New System.Net.Mail.SmtpClient

      emailClient.Credentials = New System.Net.NetworkCredential(senderMail, smtpPass)
      emailClient.Host = "smtp.mailhost.example"
      emailClient.Port = 25
      emailClient.EnableSsl = True

      mail = New MailMessage

      Dim ARtoMail() As String = txtPMail.Text.Split(CChar(","))

      Try
        '************************************************************************************************
        '**** MY CONTACT ADDRESS ********************************************************************
        '**** (OUTLOOK RESTRICT EMAILING FROM ADDRESS WHICH ARE NOT YOURS..Confiugred in Outlook IDE) ***
        '************************************************************************************************
        mail.From = New MailAddress(senderMail, fm, System.Text.Encoding.UTF8)

        For I As Byte = 0 To CByte(ARtoMail.Length - 1)
          ' To address collection of MailMessage
          mail.To.Add(ARtoMail(I))
        Next

        mail.Subject = txtSub.Text

        mail.Body = txtBody.Text

        If Not lblAttach.Text = String.Empty Then
          'Attachment File
          'after the Path provides the File Name
          mail.Attachments.Add(New Attachment(lblAttach.Text))
        End If
        'Method Of  Notification
        mail.DeliveryNotificationOptions = DeliveryNotificationOptions.OnFailure
        'Address To  Sending Of Reply
        mail.ReplyTo = New MailAddress(email)
        emailClient.Send(mail)
        MsgBox("Mail has successfuly been sent.", MsgBoxStyle.Information)
      Catch ex As Exception
        ' Address, attachment and SMTP failures show the full exception text, while the outer
        ' handler shows only the message.
        MsgBox(ex.ToString, MsgBoxStyle.OkOnly)
      End Try
      Cursor = Cursors.Default
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Critical)
    End Try
    ' Runs after both handlers, so the message is disposed, the cursor is restored and the button
    ' is re-enabled whether or not sending succeeded.
    mail.Dispose()
    Cursor = Cursors.Default
    btnSend.Enabled = True
  End Sub

  Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
    Close()
  End Sub

  Private Sub lblAttach_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAttach.LinkClicked
    If lblAttach.Text = String.Empty Then Exit Sub
    ' Opens the attached file with the program associated with it.
    System.Diagnostics.Process.Start(lblAttach.Text)
  End Sub

  Private Sub lblClear_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblClear.LinkClicked
    lblAttach.Text = String.Empty
  End Sub
End Class
