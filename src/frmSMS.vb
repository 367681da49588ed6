Imports System.Data.OleDb

''' <summary>
''' Sends one text to every valid number in txtMob after checking the quota with the server, and
''' keeps saved messages in the [message] table.
''' </summary>
Public Class frmSMS
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Dim s_username As String
    Dim ci_total As Integer 'total characteristics which can be used at a time
    Dim ci_used As Integer 'total characteristics already used
    Dim sname As String = "" 'sender name
    Dim strTemp As String 'json response from the server

    Private Sub frmSMS_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub PopGrid()
        Dim da As OleDbDataAdapter
        Dim dtb As DataTable
        da = New OleDbDataAdapter("select * from [message] where id > 0", AppHelpers.ConnectionString)
        dtb = New DataTable
        dtb.Rows.Clear()
        da.Fill(dtb)
        DGV.DataSource = dtb
        lblStat.Text = "Inbox: " & DGV.RowCount
    End Sub

    Private Sub frmSMS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sname = AppHelpers.ReadConfigEntry("sname", "")

        ' Each Replace acts anywhere in the text, so "and" inside a word goes too: "Grand Store"
        ' becomes "Gr Store", then "---Gr Store" after the prefix. An empty result blocks sending.
        sname = sname.Replace("and", "").Replace("  ", "").Replace("Mr.", "").Replace("Mrs.", "").Replace("Ms.", "")
        If Not sname = "" Then sname = "---" & sname

        ' StatusText can carry a number in from elsewhere; it is cleared so a later opening does
        ' not reuse it.
        txtMob.Text = AppHelpers.StatusText
        AppHelpers.StatusText = ""
        PopGrid()
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        Me.Cursor = Cursors.WaitCursor
        btnSend.Enabled = False
        ''1.0.BEGIN: PRE-OPERATION ENSURE OPERATION POSSIBLE
        If txtMob.Text = "" Then
            MsgBox("Designate the mobile number of the person/s to whom SMS will go.", MsgBoxStyle.Information)
            txtMob.Focus()
            txtMob.Text = ""
            GoTo getout
        End If
        If sname = "" Then
            MsgBox("No name found. Configure an SMS gateway, then try again.", MsgBoxStyle.Information)
            GoTo getout
        End If
        If txtBody.Text = "" Then
            MsgBox("Write something meaningful as the message to be delivered.", MsgBoxStyle.Information)
            txtBody.Focus()
            GoTo getout
        End If
        ''1.0.END./PRE-OPERATION ENSURE OPERATION POSSIBLE

        AppHelpers.AssignTextAndRefresh(lblStat, "Sending...")

        ''2.0.BEGIN: SET FINAL RECIPIENTs' NO(s)
        Dim ns() As String
        ns = txtMob.Text.Split(CChar(","))
        Dim lst As List(Of String) = New List(Of String)
        For Each n As String In ns
            AppHelpers.PendingText = n 'current number to be validated by validate_tel
            AppHelpers.SelectedValue = validate_tel(AppHelpers.PendingText)
            ' An empty result means the number was rejected; it is dropped without notice, and
            ' only when none remain does the check below stop the send.
            If Not AppHelpers.SelectedValue = "" Then
                lst.Add(AppHelpers.SelectedValue)
            End If
        Next
        If Not lst.Count > 0 Then
            MsgBox("Designate at least one recipient mobile number.", MsgBoxStyle.Critical)
            GoTo getout
        End If
        ''2.0.END./SET FINAL RECIPIENTs' NO(s)
        AppHelpers.AssignTextAndRefresh(lblStat, "Token...")
        Dim u As String
        Try
            u = AppHelpers.FetchRemoteStatus("/SendID")
            ' Only the exact reply "Success" lets sending go on; any other text becomes the
            ' message shown to the user.
            If Not u = "Success" Then Throw New Exception(u)

            ''3. OBTAIN A VALID REGISTRANT 'token for this session---------BEGIN--------------------
            AppHelpers.AssignTextAndRefresh(lblStat, "Connecting...")
            strTemp = AppHelpers.DownloadPageToText("token?username=" & AppHelpers.ClientName, "", True, "", True, False)
            If strTemp.IndexOf("{'token':") = -1 Then Throw New Exception("Cannot obtain authorization from the server." & AppHelpers.LineBreak & "Connection failure. Try again.")
            ''a. INTERPRET: strTemp-----BEGIN-------------
            Dim rs As String = AppHelpers.ExtractBetween(strTemp, 0, "{'token':'", "'}", "", False, False, False)
            ' The token body is expected as "total,used"; for "50,10" ci_total is 50 and ci_used
            ' 10. A non-numeric part makes CInt throw, which the Catch reports, and nothing is
            ' sent.
            ci_total = CInt(AppHelpers.ExtractBetween(rs, 0, "", ",", "", False, False, False)) 'total characteristics which can be used at a time
            ci_used = CInt(AppHelpers.ExtractBetween(rs, 0, ",", "", "", False, False, False)) 'total characteristics already used
            ' The check below needs strictly more units than recipients: three numbers need
            ' ci_total of at least 4.
            AppHelpers.AssignTextAndRefresh(lblBal, "%Used=" & ci_total & "," & ci_used)
            'use resources conservatively to avoid exceeding limits
            If ci_total <= lst.Count Then Throw New Exception("Not enough characteristics (resource units) to carry")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
            GoTo getout
        End Try
        ''3. OBTAIN A VALID REGISTRANT 'token for this session---------END-----------------------

        ''4. FOR EACH MESSAGE : TRY SENDING, THEN PARSE: report server error,if any---------BEGIN----
        For Each l As String In lst
            AppHelpers.PendingText = l
            sms_single(AppHelpers.PendingText, sname, txtBody.Text)
        Next
        ''4. FOR EACH MESSAGE : TRY SENDING, THEN PARSE: report server error,if any---------END----

        '' 5. UPDATE RESOURCE VARIABLES------------BEGIN----------------------------
        Try 'report the updated character count
            ' Sends the counters as they stand after the loop, so a number that was not accepted
            ' leaves them unchanged.
            strTemp = AppHelpers.DownloadPageToText("token?username=" & AppHelpers.ClientName & StringTable.GetString(609278440) & ci_total & "," & ci_used, "", True, "", True, False)
            If strTemp.IndexOf("{'token':") = -1 Then Throw New Exception("Cannot obtain authorization from the server." & AppHelpers.LineBreak & "Connection failure. Try again.")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
' Every early exit jumps here so the cursor and the Send button are restored; any new exit path
' must also end here.
getout:
        Me.Cursor = Cursors.Default
        btnSend.Enabled = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns the normalised number, or an empty string when the number is rejected.
    ''' </summary>
    Private Function validate_tel(ByVal e As String) As String
        ''06 10 2011: interpretation of local string telephone numbers+++++++++++++++++++BEGIN++++++++++++++
        e = e.Trim
        Dim b As String
        ' The length test runs before "+" is removed, so a leading "+" counts toward the
        ' more-than-10 limit.
        If e.Length > 10 Then
            e = e.Replace("+", "") 'ensure no plus sign ensures Val can give reliable result
            If e.Length = 11 And e.Substring(0, 2) = "07" And Val(e.Substring(1)) <> 0 Then
                b = "254" & e.Substring(1)
            ElseIf e.Length = 13 And e.Substring(0, 4) = "2547" And Val(e) <> 0 Then 'should not contain the "leading" + sign
                b = e
            Else
                b = ""
            End If
        Else
            b = "" 'unwanted or invalid telephone number
        End If
        Try
            ' An empty b makes Substring throw; the Catch turns that into an empty result, which
            ' the caller treats as a rejected number.
            If b.Substring(0, 5) = "25407" Then 'no telephone number may begin as +25407.
                'This must be an invalid number as it contains more zeros than necessary
                b = ""
            End If
        Catch ex As Exception
            b = ""
        End Try
        Return b
        ''06 10 2011: interpretation of local string telephone numbers+++++++++++++++++++END++++++++++++++
    End Function

    Private Sub sms_single(ByVal _telno As String, ByVal _sender_name As String, ByVal _body As String)
        Dim ec As String = "SendSMS?username=&token=" & _telno & "&sendername=" & Uri.EscapeDataString(_sender_name) & "&smsbody=" & Uri.EscapeDataString(_body)
        Dim resp As String = AppHelpers.DownloadPageToText(ec, "", True, "", True, False)
        Dim m As Integer = 0
1:
        m = m + 1
        'Search the server's response for the required key
        If resp.IndexOf("Message accepted for Delivery") >= 0 Then
            AppHelpers.AssignTextAndRefresh(lblStat, "Send=>" & _telno)
            ' These counters are what step 5 reports back to the server once all numbers have been
            ' tried.
            ci_total = ci_total - 1 'adjust resource variables. this loop will end now
            ci_used = ci_used + 1
            Exit Sub
        End If
        AppHelpers.PauseMilliseconds(1)
        If m <= 5 Then GoTo 1
        AppHelpers.AssignTextAndRefresh(lblStat, "Fail to send--server no response-->Max wait exceeded")
    End Sub

    Private Sub txtBody_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBody.TextChanged
        lblCnt.Text = txtBody.Text.Length & " characters"
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtMob.Text = "" Then
            MsgBox("Designate the mobile number of the person/s to whom SMS will go.", MsgBoxStyle.Information)
            txtMob.Focus()
            txtMob.Text = ""
            Exit Sub
        End If
        If txtBody.Text = "" Then
            MsgBox("Write something meaningful as the message to be delivered.", MsgBoxStyle.Information)
            txtBody.Focus()
            Exit Sub
        End If
        Dim allowable_text As String
        ' Text over 255 characters is cut to its first 254; quotes are doubled below so they stay
        ' inside the SQL literals.
        If txtMob.Text.Length > 255 Then
            allowable_text = txtMob.Text.Substring(0, 254)
        Else
            allowable_text = txtMob.Text
        End If
        Try
            AppHelpers.ExecuteCommand("insert into [message](saleDate, mobile, item) values('" & Format(Today, "dd-MMM-yyyy") & "', '" & allowable_text.Replace("'", "''") & "', '" & txtBody.Text.Replace("'", "''") & "')")
            MsgBox("Record saved.", MsgBoxStyle.Information)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        PopGrid()
    End Sub

    Private Sub btnDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.Click

        ' With no rows there is no current row to read the id from, so nothing is deleted.
        If DGV.RowCount = 0 Then Exit Sub
        Try
            ' Column 0 is the hidden id column, which identifies the saved record.
            AppHelpers.ExecuteCommand("delete from [message] where id=" & DGV.Item(0, DGV.CurrentRow.Index).Value)
            MsgBox("Record deleted.", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        PopGrid()
    End Sub

    Private Sub DGV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGV.KeyDown
        If e.KeyCode = Keys.Delete Then
            btnDel.PerformClick()
        End If
    End Sub

    Private Sub DGV_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGV.MouseDoubleClick
        ' Copies the saved numbers and text back into the editors so the message can be sent
        ' again.
        If DGV.CurrentRow Is Nothing Then Exit Sub
        txtMob.Text = DGV.Item("clmnMob", DGV.CurrentRow.Index).Value
        txtBody.Text = DGV.Item("clmnMsg", DGV.CurrentRow.Index).Value
    End Sub
End Class
