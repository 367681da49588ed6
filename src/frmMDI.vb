''' <summary>
''' Hosts the program's forms. On load it records the version, opens the shared connection, shows
''' frmAbout modally and only then runs the licence check. Menu items either open a form with
''' ShowDialog or place it inside this window through ShowChild. The lookup items go through
''' OpenLookupList, which sets AppHelpers.LookupTableNumber first. Each activated child gets a
''' button in tool_Windows that reactivates it and is removed when the child closes.
''' </summary>
Public Class frmMDI

    Private Sub frmMDI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The program's own version, major.minor, which the update check and the exports read.
        AppHelpers.ClientVersion = Val(My.Application.Info.Version.ToString(2))
        ' ExecuteCommand and ExecuteReader run on the shared connection and command.
        AppHelpers.Connection.Open()
        AppHelpers.Command.Connection = AppHelpers.Connection
        ' The login opens frmMain; the trial check then sets IsLimitReached, which frmMain,
        ' frmDrug2 and frmDrugBask read.
        frmAbout.ShowDialog()
        ' ShowDialog blocks until frmAbout closes, so the limit check runs after the login step
        ' has finished.
        AppHelpers.CheckLicenseLimits()
    End Sub

    ' Shows a form inside this window.
    Private Sub ShowChild(ByVal child As Form)
        ' Setting MdiParent before Show opens the form inside this window; Activate also brings a
        ' form that is already open to the front when its menu item is chosen again.
        child.MdiParent = Me
        child.Show()
        child.Activate()
    End Sub

    ' frmSingle shows the lookup table that AppHelpers.LookupTableNumber names, as frmDrug2 opens it.
    Private Sub OpenLookupList(ByVal table As Integer)
        ' The number is set before the new frmSingle is shown, so it is in place when that form
        ' opens; each call creates a fresh frmSingle, so several lists can be open at once.
        AppHelpers.LookupTableNumber = table
        ShowChild(New frmSingle)
    End Sub

    Private Sub frmMDI_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate
        ' Each child shown here gets a window button keyed by the prefix plus its caption, the key
        ' frmMain checks and removes its own button by.
        Dim child As Form = ActiveMdiChild
        ' When the last child closes, no child is active, and the buttons are left as they are.
        If child Is Nothing Then Exit Sub
        Dim key As String = StringTable.GetString(609230974) & child.Text
        ' The key test keeps one button per caption, so two children with the same caption share
        ' the button made for the first of them.
        If Not tool_Windows.Items.ContainsKey(key) Then
            Dim btn As New ToolStripButton(child.Text)
            btn.Name = key
            AddHandler btn.Click, Sub() child.Activate()
            ' The button is removed by its key whenever the child closes, whichever way it is
            ' closed.
            AddHandler child.FormClosed, Sub() tool_Windows.Items.RemoveByKey(key)
            tool_Windows.Items.Add(btn)
        End If
        ' The cast requires every item in tool_Windows to be a ToolStripButton. Only the button
        ' whose name matches the active child's key stays checked.
        For Each item As ToolStripItem In tool_Windows.Items
            CType(item, ToolStripButton).Checked = (item.Name = key)
        Next
    End Sub

    Private Sub mnuPage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPage.Click
        ' ShowDialog blocks this window until the dialog closes, unlike the forms placed inside it
        ' through ShowChild.
        frmPage.ShowDialog()
    End Sub

    Private Sub mnuDrugBask_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDrugBask.Click
        ' frmDrugBask is the default instance, so choosing the item while it is open brings that
        ' window forward instead of opening a second one.
        ShowChild(frmDrugBask)
    End Sub

    Private Sub mnuPtStat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPtStat.Click
        ShowChild(frmPtStat)
    End Sub

    Private Sub mnuMQAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuMQAdd.Click
        frmMQAdd.ShowDialog()
    End Sub

    Private Sub mnuPass_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPass.Click
        frmPass.ShowDialog()
    End Sub

    Private Sub mnuSMS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSMS.Click
        frmSMS.ShowDialog()
    End Sub

    Private Sub mnuMailSnd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuMailSnd.Click
        frmMailSnd.ShowDialog()
    End Sub

    Private Sub mnuQAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuQAdd.Click
        ShowChild(frmQAdd)
    End Sub

    Private Sub mnuQA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuQA.Click
        ShowChild(frmQA)
    End Sub

    Private Sub mnuQC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuQC.Click
        ShowChild(frmQC)
    End Sub

    Private Sub mnuUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuUpdate.Click
        frmUpdate.ShowDialog()
    End Sub

    Private Sub mnuMaintain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuMaintain.Click
        frmMaintain.ShowDialog()
    End Sub

    Private Sub mnuAppn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAppn.Click
        ShowChild(frmAppn)
    End Sub

    Private Sub mnuPtFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPtFind.Click
        frmPtFind.ShowDialog()
    End Sub

    Private Sub mnuDrug2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDrug2.Click
        ShowChild(frmDrug2)
    End Sub

    Private Sub mnuGenericConnect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuGenericConnect.Click
        ShowChild(frmGenericConnect)
    End Sub

    Private Sub mnuSingle2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSingle2.Click
        ' Items 2 to 5 differ only in the table number passed to OpenLookupList.
        OpenLookupList(2)
    End Sub

    Private Sub mnuSingle3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSingle3.Click
        OpenLookupList(3)
    End Sub

    Private Sub mnuSingle4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSingle4.Click
        OpenLookupList(4)
    End Sub

    Private Sub mnuSingle5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSingle5.Click
        OpenLookupList(5)
    End Sub

    Private Sub mnuNickDList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuNickDList.Click
        frmNickDList.ShowDialog()
    End Sub

    Private Sub mnuNickEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuNickEdit.Click
        frmNickEdit.ShowDialog()
    End Sub

    Private Sub mnuSOpt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSOpt.Click
        frmSOpt.ShowDialog()
    End Sub

    Private Sub mnuNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        frmNew.ShowDialog()
    End Sub

    Private Sub mnuPrescription_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrescription.Click
        ShowChild(frmMain)
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        ' PendingText is set before the dialog opens, so frmAbout opened from this menu finds that
        ' value, while the call at load leaves PendingText unchanged.
        AppHelpers.PendingText = "TAMU"
        frmAbout.ShowDialog()
    End Sub
End Class
