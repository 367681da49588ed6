Imports System.Reflection

' frmPass (users), frmSMS (saved messages, sending) and frmMailSnd (mail), created as frmMDI's menu
' creates them after the login. Their hidden SQL and the licence status stop the rest.
Public Class UserMessageFormsTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so this constructor opens the shared
    ''' connection before every test; TestDb.Open returns at once when the connection is already
    ''' open.
    ''' </summary>
    Public Sub New()
        TestDb.Open()
    End Sub

    <Fact>
    Public Sub PassSaveKeepsSixCharacterConfirmAndNameRules()
        Dim f As New frmPass
        f.txtNam.Text = "rulesuser"
        ' The steps reuse one form and run in order: a three-character password fails the length
        ' rule, and that failure empties txtPass1, which is why the next step types a password
        ' again.
        f.txtPass1.Text = "abc"
        Assert.Equal({StringTable.GetString(609285362)}, Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(f.btnSave, "Click")))
        Assert.Equal("", f.txtPass1.Text)

        f.txtPass1.Text = "abcdef"
        ' Two six-character passwords that differ only in their last character fail the confirm
        ' check, which empties txtPass2 alone.
        f.txtPass2.Text = "abcdeg"
        Assert.Equal({StringTable.GetString(609285286)}, Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(f.btnSave, "Click")))
        Assert.Equal("", f.txtPass2.Text)

        f.txtPass2.Text = "abcdef"
        ' Both passwords now agree, so the only input left to fail is a name made of spaces.
        f.txtNam.Text = "  "
        Assert.Equal({StringTable.GetString(609248104)}, Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(f.btnSave, "Click")))
    End Sub

    <Fact>
    Public Sub PassDoubleClickEditsAUserAndCancelReturnsToAdd()
        ' The list's own query is hidden, so the row is put in the grid as the list would show it.
        Dim f As New frmPass
        ' The cells go in as name, level and password; the assert below reads them back from
        ' txtNam, txtPass1 and cmbLevel.
        f.DGV.Rows.Add("edituser", f.cmbLevel.Items(1), "secret1")
        Events.Raise(f.DGV, "CellDoubleClick", New DataGridViewCellEventArgs(0, 0))
        Assert.Equal({"edituser", "secret1", f.cmbLevel.Items(1)}, {f.txtNam.Text, f.txtPass1.Text, f.cmbLevel.Text})
        Assert.Equal(StringTable.GetString(609248692), f.btnSave.Text)
        Assert.True(f.txtNam.ReadOnly)

        ' Cancel restores the save button's first caption and unlocks the name, and the grid is
        ' left enabled.
        Events.Raise(f.btnCan, "Click")
        Assert.Equal(StringTable.GetString(609248277), f.btnSave.Text)
        Assert.False(f.txtNam.ReadOnly)
        Assert.True(f.DGV.Enabled)
    End Sub

    <Fact>
    Public Sub SmsSaveListsTheMessage()
        Dim f As New frmSMS
        ' Load fills the grid from the message table before anything is saved.
        Events.Raise(f, "Load")
        f.txtMob.Text = "2547000000011"
        Assert.Equal({"Write something meaningful as the message to be delivered."}, Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(f.btnSave, "Click")))

        ' The apostrophe checks that the save and the refreshed grid keep a quote character in the
        ' body unchanged.
        f.txtBody.Text = "Saved O'Neil"
        Assert.Equal({"Record saved."}, Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(f.btnSave, "Click")))
        ' Each row becomes "mobile|message", so the count below finds exactly one row from this
        ' save, whatever rows earlier tests left in the shared data file.
        Dim mobiles = f.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("clmnMob").Value & "|" & r.Cells("clmnMsg").Value)
        Assert.Equal(1, mobiles.Count(Function(m) m = "2547000000011|Saved O'Neil"))
        ' The status label holds the grid's row count after the save has refreshed the list.
        Assert.Equal("Inbox: " & f.DGV.RowCount, f.lblStat.Text)
    End Sub

    <Fact>
    Public Sub SmsDoubleClickReloadsAMessageAndDeleteRemovesIt()
        ' The row goes straight into the message table so that Load lists it; the grid row is then
        ' found by its mobile number.
        AppHelpers.ExecuteCommand("insert into [message](saleDate, mobile, item) values('02-Jan-2026', '2547000000022', 'Reload me')")
        Dim f As New frmSMS
        Events.Raise(f, "Load")
        ' Single also proves that the number appears only once in the grid.
        Dim row = f.DGV.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("clmnMob").Value = "2547000000022")
        ' The double-click handler reads the current row, so a cell of the row is made current
        ' first.
        f.DGV.CurrentCell = row.Cells("clmnMob")
        Events.Raise(f.DGV, "MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Assert.Equal({"2547000000022", "Reload me"}, {f.txtMob.Text, f.txtBody.Text})

        ' Delete acts on the message the double-click loaded and removes it from both the table
        ' and the grid.
        Assert.Equal({"Record deleted."}, Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(f.btnDel, "Click")))
        Assert.False(AppHelpers.RecordExists("select count(*) from [message] where mobile = '2547000000022'"))
        Assert.DoesNotContain(f.DGV.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells("clmnMob").Value = "2547000000022")

        ' A grid with no rows has no current row: the double-click does nothing.
        Dim empty As New frmSMS
        ' This form is never loaded, so its grid has no rows at all.
        Events.Raise(empty.DGV, "MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Assert.Equal("", empty.txtMob.Text)
    End Sub

    <Fact>
    Public Sub SmsSendChecksItsInputsThenStopsAtTheLicenceStatus()
        ' Load fills the numbers from StatusText, which other windows use too.
        AppHelpers.StatusText = String.Empty
        Dim f As New frmSMS
        Events.Raise(f, "Load")
        ' The one action raises the same Click on the same form, whose inputs are filled in one
        ' more each step, so each message shows the next check in order.
        Dim send As Action = Sub() Events.Raise(f.btnSend, "Click")
        Assert.Equal({"Designate the mobile number of the person/s to whom SMS will go."}, Dialogs.Answering(DialogResult.OK, send))

        f.txtMob.Text = "2547123456789"
        ' With a number typed, the sender name is checked next, and the sname field is still
        ' empty.
        Assert.Equal({"No name found. Configure an SMS gateway, then try again."}, Dialogs.Answering(DialogResult.OK, send))

        ' The sender name comes from the settings, whose query is hidden: set as a gateway's would be.
        GetType(frmSMS).GetField("sname", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, "---Clinic")
        Assert.Equal({"Write something meaningful as the message to be delivered."}, Dialogs.Answering(DialogResult.OK, send))

        f.txtBody.Text = "Hello"
        ' With every input set, a single box appears and the label reads Token..., so the send got
        ' past all the input checks.
        Assert.Single(Dialogs.Answering(DialogResult.OK, send))
        Assert.Equal("Token...", f.lblStat.Text)

        ' A local number, 07 and nine digits, is taken as 2547 and its nine digits.
        f.txtMob.Text = "07123456789"
        ' The label is cleared so the assert shows the second send set it again.
        f.lblStat.Text = ""
        Assert.Single(Dialogs.Answering(DialogResult.OK, send))
        Assert.Equal("Token...", f.lblStat.Text)
        ' After the stop, the balance label keeps its caption and the send button is left enabled.
        Assert.Equal("SMS Gateway:", f.lblBal.Text)
        Assert.True(f.btnSend.Enabled)
    End Sub

    <Fact>
    Public Sub MailLoadTakesRecipientsAndAttachmentAndClearEmptiesIt()
        ' GetTempFileName creates an empty file, so the attachment path names a real file.
        Dim attachment As String = IO.Path.GetTempFileName()
        ' Load reads the recipients from PendingText and the attachment path from SelectedValue,
        ' then clears both, as the assert below shows, so a later form does not pick them up
        ' again.
        AppHelpers.PendingText = "one@clinic.example,two@clinic.example"
        AppHelpers.SelectedValue = attachment
        Dim f As New frmMailSnd
        Events.Raise(f, "Load")
        Assert.Equal("one@clinic.example,two@clinic.example", f.txtPMail.Text)
        Assert.Equal(attachment, f.lblAttach.Text)
        Assert.Equal({"", ""}, {AppHelpers.PendingText, AppHelpers.SelectedValue})

        ' The attachment's link opens the file it names; a program (Mono runs an .exe) shows it started.
        Dim program As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Jel_Single.exe")
        AppHelpers.SelectedValue = program
        Dim opening As New frmMailSnd
        Events.Raise(opening, "Load")
        ' Links(0) is the label's single link, which the LinkClicked arguments carry.
        Events.Raise(opening.lblAttach, "LinkClicked", New LinkLabelLinkClickedEventArgs(opening.lblAttach.Links(0)))
        Dim started As Process = Nothing
        ' /proc/<id>/cmdline holds a process's arguments separated by NUL characters, so matching
        ' the path followed by ChrW(0) finds a process with the program path as a whole argument;
        ' the wait ends after 5000 ms at most.
        Threading.SpinWait.SpinUntil(Function()
                                         started = Process.GetProcesses().FirstOrDefault(Function(p) IO.File.Exists("/proc/" & p.Id & "/cmdline") AndAlso IO.File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains(program & ChrW(0)))
                                         Return started IsNot Nothing
                                     End Function, 5000)
        Assert.NotNull(started)
        ' The started program is killed so that it does not outlive the test.
        started.Kill()

        ' Clear works on the first form, which still holds the temporary file's path.
        Events.Raise(f.lblClear, "LinkClicked", New LinkLabelLinkClickedEventArgs(f.lblClear.Links(0)))
        Assert.Equal("", f.lblAttach.Text)
    End Sub
End Class
