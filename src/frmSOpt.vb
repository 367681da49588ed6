''' <summary>
''' Lists the saved query names (ADN rows whose nick is '1') and lets the user open or delete one.
''' Open returns the chosen name to the caller through AppHelpers.StatusText before closing, while
''' Cancel clears it, so an empty value means nothing was picked.
''' </summary>
Public Class frmSOpt

    Private Sub frmSOpt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        AppHelpers.PopulateListItems(lstNick, "SELECT name FROM ADN WHERE nick = '1' ORDER BY name", String.Empty, False, False, Nothing)
        ' Selecting the first item gives lstNick.Text a value, so Open and Delete act on a name
        ' without a click; an empty list leaves nothing selected.
        If lstNick.Items.Count > 0 Then
            lstNick.SelectedIndex = 0
        End If
    End Sub

    Private Sub frmSOpt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        AppHelpers.StatusText = String.Empty
        Me.Close()
    End Sub

    ''' <summary>
    ''' Double-click reuses the Open path.
    ''' </summary>
    Private Sub lstNick_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstNick.MouseDoubleClick
        btnOpn.PerformClick()
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If MsgBox("Do you want to delete the query: " & lstNick.Text & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
            ' Doubling single quotes keeps names like O'Brien from ending the SQL string literal
            ' early.
            AppHelpers.ExecuteCommand("DELETE * FROM ADN WHERE name = '" & Replace(lstNick.Text, "'", "''") & "'")
            AppHelpers.ExecuteCommand("DELETE * FROM ADNx WHERE name = '" & Replace(lstNick.Text, "'", "''") & "' OR name = '" & Replace(lstNick.Text, "'", "''") & "'")
            MsgBox("Query is deleted.", MsgBoxStyle.Information)
            AppHelpers.PauseMilliseconds(1000)
            ' Reload so the deleted name disappears and the first remaining one is selected.
            AppHelpers.PopulateListItems(lstNick, "SELECT name FROM ADN WHERE nick = '1' ORDER BY name", String.Empty, False, False, Nothing)
            If lstNick.Items.Count > 0 Then
                lstNick.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub btnOpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpn.Click
        AppHelpers.StatusText = lstNick.Text
        Me.Close()
    End Sub
End Class
