Imports System.Data.OleDb
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the trimmed text segment around the caret. On the left it is bounded by the nearer
    ''' of the last delimiter string or LF before the caret, and on the right by the nearer of the
    ''' next delimiter or LF from the caret onward. Example: for "ab" &amp; Lf &amp; "cd" with the
    ''' caret at 5 and no delimiter, start is 2 and end is 5, so Substring(2, 3) gives Lf &amp;
    ''' "cd", which trims to "cd". The left boundary character itself lies inside the substring, and
    ''' Trim removes it only if it is whitespace such as the LF.
    ''' </summary>
    Private Function GetCurrentLine(ByVal box As TextBox) As String
        Dim cAfter As Integer
        Dim strTmp As String

        strTmp = box.Text
        ' The backward searches start at cAfter - 1 and the forward ones at cAfter, so a boundary
        ' sitting exactly at the caret ends the segment rather than starting it.
        cAfter = box.SelectionStart

        Try
            '検索を開始する位置 現在のカーソル位置から前方向へ検索する
            Dim sTelm As Integer = strTmp.LastIndexOf(StringTable.GetString(609250638), cAfter - 1)
            Dim sBci As Integer
            ' If this search throws, sBci keeps its default of 0, and the test below then treats
            ' it like an LF found at index 0.
            Try
                '検索を開始する位置 現在のカーソル位置から前方向へ検索する
                sBci = strTmp.LastIndexOf(ControlChars.Lf, cAfter - 1)
            Catch ex As Exception
                '見つからなかった
            End Try
            'どちらか大きい方
            If sBci >= 0 And sBci > sTelm Then
                sTelm = sBci
            End If

            If sTelm < 0 Then
                'どちらも見つからなかった場合は文字列の先頭とする
                sTelm = 0
            End If

            Dim eTelm As Integer

            '検索を開始する位置 現在のカーソル位置から後方向へ検索する
            eTelm = strTmp.IndexOf(StringTable.GetString(609250638), cAfter)

            Dim eTci As Integer
            '検索を開始する位置 現在のカーソル位置から後方向へ検索する
            eTci = strTmp.IndexOf(ControlChars.Lf, cAfter)
            ' The end is the smaller of the two found indexes; eTelm < 0 means the delimiter is
            ' absent, so any found LF wins, and with neither found the segment runs to the end of
            ' the text.
            If eTci >= 0 And (eTci < eTelm Or eTelm < 0) Then
                eTelm = eTci
            End If
            If eTelm < 0 Then
                eTelm = strTmp.Length
            End If
            '見つかった
            Try
                ' Length is end minus start; if Substring rejects that range, the rest of the text
                ' from the start is used instead, while any exception elsewhere in the outer Try
                ' makes the result an empty string.
                GetCurrentLine = strTmp.Substring(sTelm, eTelm - sTelm).Trim
            Catch eee As Exception
                '範囲が取れない場合は開始位置から最後まで
                GetCurrentLine = strTmp.Substring(sTelm).Trim
            End Try

        Catch exx As Exception
            '見つからなかった
            GetCurrentLine = String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Replaces text in box with the word selected in lstWord, along one of three paths. If the
    ''' marker string occurs at or before the caret, the span from its last occurrence up to the
    ''' caret is replaced by what ScalarLookup returns for the word. If the word itself starts with
    ''' that marker, the lookup result goes in at the current selection. Otherwise the caret's
    ''' segment, bounded much like GetCurrentLine, is overwritten with the word as it stands. Any
    ''' exception leaves the box as the last completed step left it.
    ''' </summary>
    Private Sub WriteChosenWord(ByVal box As TextBox)

        Try
            Dim eTxt As String
            Dim itmLast As Integer
            Dim cAfter As Integer
            Dim tTelm As Integer
            Dim tTci As Integer
            Dim eTelm As Integer
            Dim eTci As Integer

            eTxt = box.Text
            cAfter = box.SelectionStart
            ' The search runs backward through the whole text, not just the current segment, so a
            ' marker anywhere before the caret selects the first path.
            itmLast = eTxt.LastIndexOf(StringTable.GetString(609242034), cAfter)

            If itmLast >= 0 Then
                box.SelectionStart = itmLast
                ' The selection spans from the marker to the caret, so the marker and everything
                ' typed after it are replaced; a marker exactly at the caret gives length 0, a
                ' pure insertion.
                box.SelectionLength = cAfter - itmLast
                box.SelectedText = String.Empty & AppHelpers.ScalarLookup(StringTable.GetString(609252829), StringTable.GetString(609241195), StringTable.GetString(609241215) & SqlText(lstWord.Text) & StringTable.GetString(609250616))
                Exit Sub
            End If

            Try
                ' An empty word makes Substring(0, 1) throw; the Catch swallows that and the code
                ' falls through to the segment-replacement path.
                If lstWord.Text.Substring(0, 1) = StringTable.GetString(609242034) Then
                    box.SelectedText = String.Empty & AppHelpers.ScalarLookup(StringTable.GetString(609252829), StringTable.GetString(609241195), StringTable.GetString(609241215) & SqlText(lstWord.Text) & StringTable.GetString(609250616))
                    Exit Sub
                End If
            Catch ex As Exception
                'NOP
            End Try

            '検索を開始する位置 現在のカーソル位置から前方向へ検索する
            tTelm = eTxt.LastIndexOf(StringTable.GetString(609250638), cAfter - 1)
            Try
                '検索を開始する位置 現在のカーソル位置から前方向へ検索する
                tTci = eTxt.LastIndexOf(ControlChars.Lf, cAfter - 1)
            Catch ex As Exception
                '見つからなかった
            End Try
            'どちらか大きい方
            If tTci >= 0 And tTci > tTelm Then
                tTelm = tTci
            End If
            If tTelm < 0 Then
                'どちらも見つからなかった場合は文字列の先頭とする
                tTelm = 0
            End If

            '検索を開始する位置 現在のカーソル位置から後方向へ検索する
            eTelm = eTxt.IndexOf(StringTable.GetString(609250638), cAfter)
            ' Unlike GetCurrentLine, the end here stops at CR as well as LF, so in CRLF text the
            ' replacement does not consume the CR of the line ending.
            eTci = eTxt.IndexOfAny(New Char() {ControlChars.Cr, ControlChars.Lf}, cAfter)
            If eTci >= 0 And (eTci < eTelm Or eTelm < 0) Then
                eTelm = eTci
            End If
            If eTelm < 0 Then
                eTelm = eTxt.Length
            End If
            '見つかった
            If tTelm > 0 Then
                box.SelectionStart = tTelm + 1
            Else
                box.SelectionStart = 0
            End If
            box.SelectionLength = eTelm - box.SelectionStart
            box.SelectedText = lstWord.Text

        Catch ex As Exception
            '１つも指定文字列が見つからない
        End Try

    End Sub

    ''' <summary>
    ''' Writes the double-clicked word into whichever box AppHelpers.ActiveBoxNumber names, with
    ''' _isEditing raised so the text-changed handlers return early instead of reopening the panel
    ''' or refilling txtWord from the inserted text.
    ''' </summary>
    Private Sub OnWordDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)

        'テキストチェンジイベント 解除
        _isEditing = True

        Dim htb As TextBox

        ' Numbers 7 to 11 map to txtPnt1 to txtPnt5 and 100 maps to txtDAdv; for any other number
        ' htb stays Nothing, the exceptions that follow are swallowed, and nothing is written.
        Select Case AppHelpers.ActiveBoxNumber
            Case 7
                htb = txtPnt1
            Case 8
                htb = txtPnt2
            Case 9
                htb = txtPnt3
            Case 10
                htb = txtPnt4
            Case 11
                htb = txtPnt5
            Case 100
                htb = txtDAdv
        End Select

        Try
            WriteChosenWord(htb)

            htb.Focus()
        Catch ex As Exception
            ''見つからない
        End Try

        'テキストチェンジイベント 再開
        _isEditing = False

    End Sub

    ''' <summary>
    ''' Serves the point boxes through sender: marks the form as changed, and unless a word is being
    ''' inserted, restarts the idle count, shows the completion panel and copies the caret's segment
    ''' into txtWord as the search word.
    ''' </summary>
    Private Sub OnPointTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Set before the _isEditing test, so text inserted by WriteChosenWord still counts as a
        ' change.
        _hasChanges = True

        ''テキストチェンジ 有効?
        If _isEditing Then Exit Sub

        ''カウンタ リセット
        _idleTicks = 0

        ''リスト表示 ON
        panAuto.Visible = True

        ''テキストボックス 編集
        txtWord.Text = GetCurrentLine(sender)

        ''ENTER除去
        If txtWord.Text.IndexOf(ControlChars.Cr) >= 0 Then
            ' Any CR, LF or delimiter still present in the segment blanks the search word in these
            ' three checks, so txtWord only ever carries a single fragment.
            txtWord.Text = String.Empty
        End If

        If txtWord.Text.IndexOf(ControlChars.Lf) >= 0 Then
            txtWord.Text = String.Empty
        End If

        ''区切り文字除去
        If txtWord.Text.IndexOf(StringTable.GetString(609250638)) >= 0 Then
            txtWord.Text = String.Empty
        End If

    End Sub

    ''' <summary>
    ''' Each call adds one to _idleTicks, which the text-changed handlers reset to 0; once it passes
    ''' 3, that is on the fourth call without typing in between, lblMsg and panAuto are hidden, and
    ''' later calls keep them hidden until typing resets the count.
    ''' </summary>
    Private Sub OnIdleTick(ByVal sender As Object, ByVal e As System.EventArgs)

        _idleTicks = _idleTicks + 1

        ''表示カウンタ
        If _idleTicks > 3 Then

            ''ラベル 非表示
            lblMsg.Visible = False

            ''リスト 非表示
            panAuto.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Stopping tmrAuto here and starting it on entry below limits the timer to the time the box
    ''' has focus.
    ''' </summary>
    Private Sub OnCompletionBoxLeave(ByVal sender As Object, ByVal e As System.EventArgs)

        ''タイマ 停止
        tmrAuto.Enabled = False

    End Sub

    Private Sub OnCompletionBoxEnter(ByVal sender As Object, ByVal e As System.EventArgs)

        ''タイマ 動作
        tmrAuto.Enabled = True

    End Sub


    ''' <summary>
    ''' Delete removes the selected word through ExecuteCommand and then deletes its row from the
    ''' list's DataTable; Enter inserts the word exactly as a double-click does.
    ''' </summary>
    Private Sub OnWordListKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.Delete Then

            AppHelpers.ExecuteCommand(StringTable.GetString(609225523) & SqlText(lstWord.Text) & StringTable.GetString(609250616))

            Dim dTbl As DataTable = lstWord.DataSource
            ' The selected index is a position in the DefaultView, which may be sorted or
            ' filtered, so the row is taken from the view rather than from dTbl.Rows at the same
            ' index; AppHelpers.CurrentRow is left referring to the deleted row.
            AppHelpers.CurrentRow = dTbl.DefaultView.Item(lstWord.SelectedIndex).Row
            AppHelpers.CurrentRow.Delete()

        ElseIf e.KeyCode = Keys.Enter Then

            ' Same sequence as OnWordDoubleClick: suppress the text-changed handlers, pick the box
            ' by number, write the word, return focus, then restore the handlers.
            _isEditing = True

            Dim htb As TextBox

            Select Case AppHelpers.ActiveBoxNumber
                Case 7
                    htb = txtPnt1
                Case 8
                    htb = txtPnt2
                Case 9
                    htb = txtPnt3
                Case 10
                    htb = txtPnt4
                Case 11
                    htb = txtPnt5
                Case 100
                    htb = txtDAdv
            End Select

            Try
                WriteChosenWord(htb)

                htb.Focus()
            Catch ex As Exception
                ''見つからない
            End Try

            _isEditing = False

        End If

    End Sub

    ''' <summary>
    ''' Same steps as OnPointTextChanged, but it always reads txtDAdv and leaves _hasChanges
    ''' untouched.
    ''' </summary>
    Private Sub OnAdviceTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ''テキストチェンジ 有効?
        If _isEditing Then Exit Sub

        ''カウンタ リセット
        _idleTicks = 0

        ''リスト表示 ON
        panAuto.Visible = True

        ''テキストボックス 編集
        txtWord.Text = GetCurrentLine(txtDAdv)

        ''ENTER除去
        If txtWord.Text.IndexOf(ControlChars.Cr) >= 0 Then
            txtWord.Text = String.Empty
        End If

        If txtWord.Text.IndexOf(ControlChars.Lf) >= 0 Then
            txtWord.Text = String.Empty
        End If

        ''区切り文字除去
        If txtWord.Text.IndexOf(StringTable.GetString(609250638)) >= 0 Then
            txtWord.Text = String.Empty
        End If

    End Sub

    ''' <summary>
    ''' Builds the report for the current visit and writes it to a file in the data folder, named
    ''' from the client name. It then checks the remote status, uploads the file and confirms the
    ''' upload by fetching a check page. The button text shows each stage, and nothing happens when
    ''' _patientId is 0.
    ''' </summary>
    Private Sub OnUploadClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If _patientId = 0 Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        btnUpload.Enabled = False

        Dim strOut As String = String.Empty
        AppHelpers.AssignTextAndRefresh(btnUpload, StringTable.GetString(609225501))

        ''レポート文字列生成
        strOut = BuildReportText()
        AppHelpers.AssignTextAndRefresh(btnUpload, StringTable.GetString(609224928))

        ''出来上がりファイル名生成 → ファイル出力
        Dim tWrite As String = AppHelpers.ClientName & StringTable.GetString(609224947)
        ' The file is written before the Try, so it stays on disk whether or not the upload that
        ' follows succeeds.
        File.WriteAllText(AppHelpers.DataFolder & tWrite, strOut)

        Try
            ''状態確認
            Dim hcret As String = AppHelpers.FetchRemoteStatus(StringTable.GetString(609224899))
            ' Any status reply other than the expected string stops the upload, and the reply
            ' itself becomes the message shown by the Catch.
            If Not (hcret = StringTable.GetString(609239878)) Then
                Throw New Exception(hcret)
            End If
            AppHelpers.AssignTextAndRefresh(btnUpload, StringTable.GetString(609224904))

            ''ﾌｧｲﾙ転送
            AppHelpers.UploadArchive(tWrite)
            AppHelpers.AssignTextAndRefresh(btnUpload, StringTable.GetString(609224923))
            AppHelpers.PauseMilliseconds(3)

            ''HPから Check用HTML 取得
            Dim downCheckHtml As String = AppHelpers.DownloadPageToText(StringTable.GetString(609224878) & AppHelpers.ClientName, String.Empty, True, String.Empty, True, False)
            ' The upload counts as confirmed only if the downloaded page contains the expected
            ' text; otherwise a two-line error message goes to the Catch.
            If downCheckHtml.IndexOf(StringTable.GetString(609224815)) = -1 Then
                Throw New Exception(StringTable.GetString(609224820) & AppHelpers.LineBreak & StringTable.GetString(609224790))
            End If

            MsgBox(StringTable.GetString(609224759), MsgBoxStyle.Information)

        Catch ex As Exception
            ' Every failure inside the Try ends here, and the cursor, button state and button text
            ' are restored afterwards in either outcome.
            MsgBox(ex.Message, vbCritical)
        End Try

        Me.Cursor = Cursors.Default
        btnUpload.Enabled = True
        AppHelpers.AssignTextAndRefresh(btnUpload, StringTable.GetString(609225210))

    End Sub

    ''' <summary>
    ''' Returns three concatenated sections for _visitId, each opened and closed by fixed strings
    ''' from the table: one row from the first query, one row from the second and every row from the
    ''' third. Fields within a section are joined by a single separator string. If the first query
    ''' has no rows, no section is filled and the result is an empty string, because &amp; treats
    ''' Nothing as empty.
    ''' </summary>
    Private Function BuildReportText() As String

        Dim strHT(2) As String

        Dim stHT As String = StringTable.GetString(609225165) & _visitId
        ' AppHelpers.Reader is a single shared field, so each reader is closed before the next
        ' query replaces it.
        AppHelpers.Reader = AppHelpers.ExecuteReader(stHT)

        If AppHelpers.Reader.HasRows = False Then
            'レコードなし
        Else
            AppHelpers.Reader.Read()

            strHT(0) = StringTable.GetString(609224973) & AppHelpers.Reader(StringTable.GetString(609249125)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609246182)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609248787)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609249149)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609249086)) _
                & StringTable.GetString(609242828) & Format(AppHelpers.Reader(StringTable.GetString(609249226)), StringTable.GetString(609250435)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609244243)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609237928)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609248449)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609248491)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609249557)) _
                & StringTable.GetString(609224976)
            AppHelpers.Reader.Close()

            stHT = StringTable.GetString(609224417) & _visitId
            AppHelpers.Reader = AppHelpers.ExecuteReader(stHT)
            AppHelpers.Reader.Read()

            strHT(1) = StringTable.GetString(609224396) & AppHelpers.Reader(StringTable.GetString(609249125)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609246182)) _
                & StringTable.GetString(609242828) & Format(AppHelpers.Reader(StringTable.GetString(609249226)), StringTable.GetString(609250435)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609249204)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609237990)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609244646)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609244656)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609237535)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609237678)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609237683)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609237688)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609237645)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609237650)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609237607)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609237611)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609237631)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609237571)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609237591)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609237964)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609244243)) _
                & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609237928)) _
                & StringTable.GetString(609224414)
            AppHelpers.Reader.Close()

            stHT = StringTable.GetString(609237897) & _visitId
            AppHelpers.Reader = AppHelpers.ExecuteReader(stHT)

            strHT(2) = StringTable.GetString(609224366)
            ' Every field of every row, the last one included, is followed by the separator. For
            ' example, two rows give the header, six fields each followed by a separator, six more
            ' fields the same way, then the trailer.
            Do While AppHelpers.Reader.Read()
                strHT(2) = strHT(2) & AppHelpers.Reader(StringTable.GetString(609245712)) _
                    & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609246182)) _
                    & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609254146)) _
                    & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609255256)) _
                    & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609252666)) _
                    & StringTable.GetString(609242828) & AppHelpers.Reader(StringTable.GetString(609253623)) _
                    & StringTable.GetString(609242828)
            Loop
            strHT(2) = strHT(2) & StringTable.GetString(609224368)
            AppHelpers.Reader.Close()
        End If

        BuildReportText = strHT(0) & strHT(1) & strHT(2)

    End Function

    ''' <summary>
    ''' Delete and Enter are routed to the btnDel and btnEdit clicks, so the keyboard and the
    ''' buttons run the same code.
    ''' </summary>
    Private Sub OnDrugGridKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.Delete Then
            btnDel.PerformClick()
        End If

        If e.KeyCode = Keys.Enter Then
            btnEdit.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Each of these two handlers disables its own timer after running, so each enabling of tmrBtoE
    ''' or tmrEtoB causes exactly one switch.
    ''' </summary>
    Private Sub SwitchToEnglishKeyboard(ByVal sender As System.Object, ByVal e As System.EventArgs)

        NativeMethods.SwitchToEnglish()
        tmrBtoE.Enabled = False

    End Sub

    Private Sub SwitchBackKeyboard(ByVal sender As System.Object, ByVal e As System.EventArgs)

        NativeMethods.SwitchFromEnglish()
        tmrEtoB.Enabled = False

    End Sub

    ''' <summary>
    ''' Delete does nothing on an empty grid. Otherwise it asks for confirmation, deletes the record
    ''' keyed by the first cell of the current row, and rebuilds the grid from a fresh query for the
    ''' drug selected in cmbDrug.
    ''' </summary>
    Private Sub OnFormGridKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.Delete Then

            If DGVForm.Rows.Count = 0 Then Exit Sub

            If MsgBox(StringTable.GetString(609224321), vbYesNo + vbInformation) = vbNo Then Exit Sub
            AppHelpers.ExecuteCommand(StringTable.GetString(609241810) & DGVForm.Item(0, DGVForm.CurrentRow.Index).Value)

            MsgBox(StringTable.GetString(609241786), MsgBoxStyle.Information)

            AppHelpers.PendingText = StringTable.GetString(609226545) & CType(cmbDrug.SelectedItem, ComboItem).Id

            ' A new adapter and DataTable are filled and bound each time, replacing the grid's
            ' previous data source instead of editing it.
            Dim APData As OleDbDataAdapter = New OleDbDataAdapter(AppHelpers.PendingText, AppHelpers.ConnectionString)
            Dim tAto As DataTable = New DataTable()

            APData.Fill(tAto)
            DGVForm.DataSource = tAto
        End If

    End Sub

    Private Sub OnDoseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AppHelpers.CleanTextBoxText(txtDose)
    End Sub
End Class
