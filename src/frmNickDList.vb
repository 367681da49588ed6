Imports System.IO

Public Class frmNickDList

    ''' <summary>
    ''' Starts True so that SelectedIndexChanged events raised while the list is first filled skip
    ''' the grid query; btnDel_Click sets it again while it refills the list.
    ''' </summary>
    Private mudalock As Boolean = True

    Private Sub frmNickDList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each list entry is later used as a table name, both in the grid query and in the delete
        ' and rename statements.
        AppHelpers.PopulateListItems(lstNick, StringTable.GetString(609282883), String.Empty, False, False, Nothing)
        mudalock = False
        ' With the lock now cleared, selecting the first entry raises SelectedIndexChanged and
        ' loads that table into the grid.
        If lstNick.Items.Count > 0 Then lstNick.SelectedIndex = 0
        ' StatusText holds the form's outcome: empty when nothing is chosen (load, Cancel), or the
        ' selected list text when a nickname is opened.
        AppHelpers.StatusText = String.Empty
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        AppHelpers.StatusText = String.Empty : Me.Close()
    End Sub

    Private Sub btnOpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpn.Click
        AppHelpers.StatusText = lstNick.Text : Me.Close()
    End Sub

    Private Sub lstNick_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstNick.KeyDown
        ' The Delete key goes through btnDel, so the same selection check and confirmation apply.
        If e.KeyCode = Keys.Delete Then btnDel.PerformClick()
    End Sub

    Private Sub lstNick_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstNick.MouseDoubleClick
        AppHelpers.StatusText = lstNick.Text : Me.Close()
    End Sub

    Private Sub lstNick_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstNick.SelectedIndexChanged
        ' Skips the query while the list is being filled, when the text may not yet name a table.
        If mudalock Then Exit Sub
        Dim qry As String = "SELECT *FROM " + lstNick.Text + ";"
        ' The adapter is built from the connection string, so Fill opens and closes its own
        ' connection.
        Dim ado As New OleDb.OleDbDataAdapter(qry, AppHelpers.ConnectionString)
        Dim dtt As New DataTable
        dtt.Rows.Clear()
        ado.Fill(dtt)
        Me.dgvNick.DataSource = dtt
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If lstNick.Items.Count = 0 Then Exit Sub
        If lstNick.SelectedIndex < 0 Then MsgBox("Selezionare dall'elenco il nickname" + vbNewLine + "da eliminare.", MsgBoxStyle.Information) : Exit Sub
        If MsgBox("Si vuol eliminare definitivamente il nickname" + vbNewLine + lstNick.Text + "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = vbYes Then
            ' Locks the grid handler so that refilling the list does not query tables while they
            ' are being changed.
            mudalock = True
            ' This empties every row of the selected table; the statement does not drop the table
            ' itself.
            AppHelpers.ExecuteCommand("DELETE *FROM " + lstNick.Text + ";")
            MsgBox("Il Nickname selezionato è stato eliminato.", MsgBoxStyle.Information)
            ' Waits one second before the list is read again.
            AppHelpers.PauseMilliseconds(1000)
            AppHelpers.PopulateListItems(lstNick, StringTable.GetString(609282883), String.Empty, False, False, Nothing)
        End If
        ' Runs on both the Yes and No paths; reselecting entry 0 refreshes the grid.
        mudalock = False
        If lstNick.Items.Count > 0 Then lstNick.SelectedIndex = 0
    End Sub

    Private Sub btnRen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRen.Click
        If lstNick.Items.Count = 0 Then Exit Sub
        If lstNick.SelectedIndex < 0 Then MsgBox("Selezionare dall'elenco il nickname" + vbNewLine + "da rinominare.", MsgBoxStyle.Information) : Exit Sub
        ' Concatenating with String.Empty keeps the result a string; cancelling the InputBox gives
        ' an empty string, which exits at the next check.
        AppHelpers.PendingText = String.Empty + InputBox("Digitare il nuovo Nickname", "Rinomina", lstNick.Text)
        ' Semicolons and brackets are removed because the name is placed inside [ ] in the SQL
        ' below.
        AppHelpers.PendingText = AppHelpers.PendingText.Replace(";", String.Empty).Replace("[", String.Empty).Replace("]", String.Empty)
        If AppHelpers.PendingText = String.Empty Then Exit Sub
        ' Names from 2 to 20 characters are accepted; for example "A" (1) and a 21-character name
        ' are both rejected, though the message mentions only the maximum.
        If AppHelpers.PendingText.Length < 2 Or AppHelpers.PendingText.Length > 20 Then
            MsgBox("Attenzione : l'apposita maschera dati accetta una larghezza massima di 20 caratteri.", MsgBoxStyle.Critical) : Exit Sub
        End If
        ' A name already in use is detected by running a query against a table with that name.
        If AppHelpers.RecordExists("SELECT * FROM [" + AppHelpers.PendingText + "];") Then
            MsgBox("Esiste già un nickname con questo nome.", MsgBoxStyle.Information) : Exit Sub
        Else
            AppHelpers.ExecuteCommand("ALTER TABLE [" + lstNick.Text + "] RENAME TO " + AppHelpers.PendingText + ";")
            MsgBox("Il Nickname è stato rinominato con successo.", MsgBoxStyle.Information)
            AppHelpers.PauseMilliseconds(1000)
            AppHelpers.PopulateListItems(lstNick, StringTable.GetString(609282883), String.Empty, False, False, Nothing)
        End If
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        If Me.dlgFolder.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim dp As String = Me.dlgFolder.SelectedPath
        ' Adds a trailing backslash so "JELLY.DAT" can be appended directly; "C:\Temp" becomes
        ' "C:\Temp\JELLY.DAT".
        If Not dp.EndsWith("\") Then dp += "\"
        Try
            Dim adenik As New OleDb.OleDbDataAdapter("SELECT *FROM [001];", AppHelpers.ConnectionString)
            Dim dtbnik As New DataTable : Dim dNik As String = String.Empty
            adenik.Fill(dtbnik)
            ' An empty [001] stops the export, and the catch shows this message.
            If dtbnik.Rows.Count = 0 Then Throw New Exception("Nessun Nicknama da esportare.")
            For Each drw As DataRow In dtbnik.Rows
                ' Each row's first four columns are joined with "|", and the last pipe is trimmed
                ' after the loop; rows (a,b,c,1) and (d,e,f,2) give "a|b|c|1|d|e|f|2".
                For i = 0 To 3
                    dNik = dNik & drw.Item(i) & "|"
                Next
            Next : dNik = Mid(dNik, 1, dNik.Length - 1)

            ' Table [002] contributes seven columns per row and may be empty, which is why its
            ' trim is guarded.
            Dim adfrm As New OleDb.OleDbDataAdapter("SELECT *FROM [002];", AppHelpers.ConnectionString)
            Dim dtbfrm As New DataTable : Dim dFrm As String = String.Empty
            adfrm.Fill(dtbfrm)
            For Each drw As DataRow In dtbfrm.Rows
                For i = 0 To 6
                    dFrm = dFrm & drw.Item(i) & "|"
                Next
            Next : If dFrm <> String.Empty Then dFrm = Mid(dFrm, 1, dFrm.Length - 1)

            ' Tables [005] and [006] each contribute three columns per row.
            Dim adpRi As New OleDb.OleDbDataAdapter("SELECT *FROM [005];", AppHelpers.ConnectionString)
            Dim dtbri As New DataTable : Dim dri As String = String.Empty
            adpRi.Fill(dtbri)
            For Each drw As DataRow In dtbri.Rows
                For i = 0 To 2
                    dri = dri & drw.Item(i) & "|"
                Next
            Next : If dri <> String.Empty Then dri = Mid(dri, 1, dri.Length - 1)

            Dim adPp As New OleDb.OleDbDataAdapter("SELECT *FROM [006];", AppHelpers.ConnectionString)
            Dim dtbpp As New DataTable : Dim dpp As String = String.Empty
            adPp.Fill(dtbpp)
            For Each drw As DataRow In dtbpp.Rows
                For i = 0 To 2
                    dpp = dpp & drw.Item(i) & "|"
                Next
            Next : If dpp <> String.Empty Then dpp = Mid(dpp, 1, dpp.Length - 1)

            ' Writes a single line: header, client version, then each section after its "[00n]"
            ' marker, ending in "|#"; btnImport_Click cuts the text apart on these same markers.
            File.WriteAllText(dp + "JELLY.DAT", "JELLY.DAT|" + CStr(AppHelpers.ClientVersion) + "|[001]|" + dNik + "|[002]|" + dFrm + "|[005]|" + dri + "|[006]|" + dpp + "|#")
            MsgBox(vbNewLine + "  Nickname Esportati in " + dp + "jelly.dat   " + vbNewLine, MsgBoxStyle.OkOnly)
            adenik.Dispose() : adpRi.Dispose() : adfrm.Dispose() : adPp.Dispose()
            dtbnik.Dispose() : dtbri.Dispose() : dtbfrm.Dispose() : dtbpp.Dispose()
        Catch ex As Exception : MsgBox(ex.Message, MsgBoxStyle.Information) : End Try
    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        If MsgBox("Si vuole importare i nickname dalla versione : " + AppHelpers.LineBreak + "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.No Then Exit Sub
        ' The filter and the default name limit the dialog to files named JELLY.DAT.
        dlgOpen.FileName = String.Empty : dlgOpen.Filter = "Nickname Positive (JELLY.DAT)|JELLY.DAT" : dlgOpen.FileName = "JELLY.DAT"
        If dlgOpen.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim dp As String = dlgOpen.FileName
        Try
            If Not File.Exists(dp) Then Throw New Exception("Il File esiste o non è stato possibile accedervi.")

            Dim txt As String = File.ReadAllText(dp)
            ' Reads the version field that follows the header.
            Dim dd As String = String.Empty + AppHelpers.ExtractBetween(txt, 0, "JELLY.DAT|", "|", String.Empty, False, False, False)
            Dim drg, drf, dri, dpp As String
            ' Each section is the text between its own marker and the next, matching the layout
            ' written by btnExport_Click.
            drg = AppHelpers.ExtractBetween(txt, 0, "|[001]|", "|[002]|", String.Empty, False, False, False)
            drf = AppHelpers.ExtractBetween(txt, 0, "|[002]|", "|[005]|", String.Empty, False, False, False)
            dri = AppHelpers.ExtractBetween(txt, 0, "|[005]|", "|[006]|", String.Empty, False, False, False)
            dpp = AppHelpers.ExtractBetween(txt, 0, "|[006]|", "|#", String.Empty, False, False, False)

            Dim sNik = drg.Split("|"c)
            ' Rows are four fields each, so 8 fields mean two nicknames, while 7 fields reject the
            ' file before anything is deleted.
            If sNik.Length Mod 4 <> 0 Then Throw New Exception("Il File non contiene Nickname validi da importare.")
            ' All four tables are emptied only after the nickname section passes the check; from
            ' here on the import replaces their contents.
            AppHelpers.ExecuteCommand("DELETE *FROM [001];") : AppHelpers.ExecuteCommand("DELETE *FROM [002];") : AppHelpers.ExecuteCommand("DELETE *FROM [005];") : AppHelpers.ExecuteCommand("DELETE *FROM [006];")
            Dim ix As Integer = sNik.Length - 1
            ' The loop counter is the shared AppHelpers.PassIndex, and each step consumes one
            ' four-field row.
            For AppHelpers.PassIndex = 0 To ix Step 4
                ' Single quotes in text fields are doubled; the fourth field passes through Val,
                ' so non-numeric text becomes 0, and a fifth empty value is appended.
                AppHelpers.PendingText = "INSERT INTO [001] VALUES('" + sNik(AppHelpers.PassIndex + 0).Replace("'", "''") + "','" + sNik(AppHelpers.PassIndex + 1).Replace("'", "''") + "','" + sNik(AppHelpers.PassIndex + 2).Replace("'", "''") + "','" + CStr(Val(sNik(AppHelpers.PassIndex + 3))) + "','" + "');"
                AppHelpers.ExecuteCommand(AppHelpers.PendingText)
            Next

            ' Each remaining section has its own Try, so a failure there shows a message and the
            ' import moves on to the next section.
            Try
                Dim sFrm = drf.Split("|"c)
                ix = sFrm.Length - 1
                ' The upper bound ix - 6 keeps an incomplete trailing group from being read; an
                ' empty section splits into one element (ix = 0), so the loop from 0 to -6 runs no
                ' times.
                For AppHelpers.PassIndex = 0 To ix - 6 Step 7
                    AppHelpers.PendingText = "INSERT INTO [002] VALUES('" + sFrm(AppHelpers.PassIndex + 0).Replace("'", "''") + "','" + sFrm(AppHelpers.PassIndex + 1).Replace("'", "''") + "','" + sFrm(AppHelpers.PassIndex + 2).Replace("'", "''") + "','" + sFrm(AppHelpers.PassIndex + 3).Replace("'", "''") + "','" + sFrm(AppHelpers.PassIndex + 4).Replace("'", "''") + "','" + sFrm(AppHelpers.PassIndex + 5).Replace("'", "''") + "','" + CStr(Val(sFrm(AppHelpers.PassIndex + 6))) + "','" + "');"
                    AppHelpers.ExecuteCommand(AppHelpers.PendingText)
                Next
            Catch ex As Exception : MsgBox(ex.Message, MsgBoxStyle.Information) : End Try

            Try
                Dim sri = dri.Split("|"c)
                ix = sri.Length - 1
                ' Same pattern with three fields per row: the first is text, and the other two
                ' pass through Val.
                For AppHelpers.PassIndex = 0 To ix - 2 Step 3
                    AppHelpers.PendingText = "INSERT INTO [005] VALUES('" + sri(AppHelpers.PassIndex + 0).Replace("'", "''") + "','" + CStr(Val(sri(AppHelpers.PassIndex + 1))) + "','" + CStr(Val(sri(AppHelpers.PassIndex + 2))) + "','" + "');"
                    AppHelpers.ExecuteCommand(AppHelpers.PendingText)
                Next
            Catch ex As Exception : MsgBox(ex.Message, MsgBoxStyle.Information) : End Try
            Try
                Dim spp = dpp.Split("|"c)
                ix = spp.Length - 1
                For AppHelpers.PassIndex = 0 To ix - 2 Step 3
                    ' Here the first and third fields are numeric and the second is text.
                    AppHelpers.PendingText = "INSERT INTO [006] VALUES('" + CStr(Val(spp(AppHelpers.PassIndex + 0))) + "','" + spp(AppHelpers.PassIndex + 1).Replace("'", "''") + "','" + CStr(Val(spp(AppHelpers.PassIndex + 2))) + "','" + "');"
                    AppHelpers.ExecuteCommand(AppHelpers.PendingText)
                Next
            Catch ex As Exception : MsgBox(ex.Message, MsgBoxStyle.Information) : End Try
            ' Shown whenever the outer Try completes, even if one of the inner sections already
            ' reported an error.
            MsgBox("I Nickname sono stati importati con successo.", MsgBoxStyle.Information)

        Catch ex As Exception : MsgBox(ex.Message, MsgBoxStyle.Critical) : End Try
    End Sub

End Class
