Imports System.Data.OleDb
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Function GetCurrentLine(ByVal e As TextBox) As String
        Dim cAfter As Integer
        Dim strTmp As String

        strTmp = e.Text
        cAfter = e.SelectionStart

        Try
            '検索を開始する位置 現在のカーソル位置から前方向へ検索する
            Dim sTelm As Integer = strTmp.LastIndexOf(StringTable.GetString(609250638), cAfter - 1)
            Dim sBci As Integer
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
            If eTci >= 0 And (eTci < eTelm Or eTelm < 0) Then
                eTelm = eTci
            End If
            If eTelm < 0 Then
                eTelm = strTmp.Length
            End If
            '見つかった
            Try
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

    Private Sub SelectCurrentLine(ByVal e As TextBox)

        Try
            Dim eTxt As String
            Dim itmLast As Integer
            Dim cAfter As Integer
            Dim tTelm As Integer
            Dim tTci As Integer
            Dim eTelm As Integer
            Dim eTci As Integer

            eTxt = e.Text
            cAfter = e.SelectionStart
            itmLast = eTxt.LastIndexOf(StringTable.GetString(609242034), cAfter)

            If itmLast >= 0 Then
                e.SelectionStart = itmLast
                e.SelectionLength = cAfter - itmLast
                e.SelectedText = String.Empty & AppHelpers.ScalarLookup(StringTable.GetString(609252829), StringTable.GetString(609241195), StringTable.GetString(609241215) & SqlText(GetFilterListBox().Text) & StringTable.GetString(609250616))
                Exit Sub
            End If

            Try
                If GetFilterListBox().Text.Substring(0, 1) = StringTable.GetString(609242034) Then
                    e.SelectedText = String.Empty & AppHelpers.ScalarLookup(StringTable.GetString(609252829), StringTable.GetString(609241195), StringTable.GetString(609241215) & SqlText(GetFilterListBox().Text) & StringTable.GetString(609250616))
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
            eTci = eTxt.IndexOfAny(New Char() {ControlChars.Cr, ControlChars.Lf}, cAfter)
            If eTci >= 0 And (eTci < eTelm Or eTelm < 0) Then
                eTelm = eTci
            End If
            If eTelm < 0 Then
                eTelm = eTxt.Length
            End If
            '見つかった
            If tTelm > 0 Then
                e.SelectionStart = tTelm + 1
            Else
                e.SelectionStart = 0
            End If
            e.SelectionLength = eTelm - e.SelectionStart
            e.SelectedText = GetFilterListBox().Text

        Catch ex As Exception
            '１つも指定文字列が見つからない
        End Try

    End Sub

    Private Sub FocusActiveBox(ByVal e As Object, ByVal s As System.EventArgs)

        'テキストチェンジイベント 解除
        _isEditing = True

        Dim htb As TextBox

        Select Case AppHelpers.ActiveBoxNumber
            Case 7
                htb = GetFourthTextBox()
            Case 8
                htb = GetFifteenthTextBox()
            Case 9
                htb = GetThirdTextBox()
            Case 10
                htb = GetFifthTextBox()
            Case 11
                htb = GetSecondTextBox()
            Case 100
                htb = cmbIsbnClipboard()
        End Select

        Try
            SelectCurrentLine(htb)

            htb.Focus()
        Catch ex As Exception
            ''見つからない
        End Try

        'テキストチェンジイベント 再開
        _isEditing = False

    End Sub

    Private Sub OnEditorTextChanged(ByVal e As Object, ByVal s As System.EventArgs)

        _hasLoaded = True

        ''テキストチェンジ 有効?
        If _isEditing Then Exit Sub

        ''カウンタ リセット
        _historyPosition = 0

        ''リスト表示 ON
        Panel7().Visible = True

        ''テキストボックス 編集
        GetSearchTextBox().Text = GetCurrentLine(e)

        ''ENTER除去
        If GetSearchTextBox().Text.IndexOf(ControlChars.Cr) >= 0 Then
            GetSearchTextBox().Text = String.Empty
        End If

        If GetSearchTextBox().Text.IndexOf(ControlChars.Lf) >= 0 Then
            GetSearchTextBox().Text = String.Empty
        End If

        ''区切り文字除去
        If GetSearchTextBox().Text.IndexOf(StringTable.GetString(609250638)) >= 0 Then
            GetSearchTextBox().Text = String.Empty
        End If

    End Sub

    Private Sub OnIdleTick(ByVal e As Object, ByVal s As System.EventArgs)

        _historyPosition = _historyPosition + 1

        ''表示カウンタ
        If _historyPosition > 3 Then

            ''ラベル 非表示
            GetLabel1().Visible = False

            ''リスト 非表示
            Panel7().Visible = False

        End If

    End Sub

    Private Sub OnPanelLeave(ByVal e As Object, ByVal s As System.EventArgs)

        ''タイマ 停止
        GetIdleTimer().Enabled = False

    End Sub

    Private Sub OnPanelEnter(ByVal e As Object, ByVal s As System.EventArgs)

        ''タイマ 動作
        GetIdleTimer().Enabled = True

    End Sub


    Private Sub OnEditorKeyDown2(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.Delete Then

            AppHelpers.ExecuteCommand(StringTable.GetString(609225523) & SqlText(GetFilterListBox().Text) & StringTable.GetString(609250616))

            Dim dTbl As DataTable = GetFilterListBox().DataSource
            AppHelpers.CurrentRow = dTbl.DefaultView.Item(GetFilterListBox().SelectedIndex).Row
            AppHelpers.CurrentRow.Delete()

        ElseIf e.KeyCode = Keys.Enter Then

            _isEditing = True

            Dim htb As TextBox

            Select Case AppHelpers.ActiveBoxNumber
                Case 7
                    htb = GetFourthTextBox()
                Case 8
                    htb = GetFifteenthTextBox()
                Case 9
                    htb = GetThirdTextBox()
                Case 10
                    htb = GetFifthTextBox()
                Case 11
                    htb = GetSecondTextBox()
                Case 100
                    htb = cmbIsbnClipboard()
            End Select

            Try
                SelectCurrentLine(htb)

                htb.Focus()
            Catch ex As Exception
                ''見つからない
            End Try

            _isEditing = False

        End If

    End Sub

    Private Sub OnEditorActivated(ByVal sender As Object, ByVal e As System.EventArgs)

        ''テキストチェンジ 有効?
        If _isEditing Then Exit Sub

        ''カウンタ リセット
        _historyPosition = 0

        ''リスト表示 ON
        Panel7().Visible = True

        ''テキストボックス 編集
        GetSearchTextBox().Text = GetCurrentLine(cmbIsbnClipboard())

        ''ENTER除去
        If GetSearchTextBox().Text.IndexOf(ControlChars.Cr) >= 0 Then
            GetSearchTextBox().Text = String.Empty
        End If

        If GetSearchTextBox().Text.IndexOf(ControlChars.Lf) >= 0 Then
            GetSearchTextBox().Text = String.Empty
        End If

        ''区切り文字除去
        If GetSearchTextBox().Text.IndexOf(StringTable.GetString(609250638)) >= 0 Then
            GetSearchTextBox().Text = String.Empty
        End If

    End Sub

    Private Sub OnExportClick(ByVal e As System.Object, ByVal s As System.EventArgs)

        If _currentId = 0 Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        GetNextButton().Enabled = False

        Dim strOut As String = String.Empty
        AppHelpers.AssignTextAndRefresh(GetNextButton(), StringTable.GetString(609225501))

        ''レポート文字列生成
        strOut = BuildReportText()
        AppHelpers.AssignTextAndRefresh(GetNextButton(), StringTable.GetString(609224928))

        ''出来上がりファイル名生成 → ファイル出力
        Dim tWrite As String = AppHelpers.ClientName & StringTable.GetString(609224947)
        File.WriteAllText(AppHelpers.DataFolder & tWrite, strOut)

        Try
            ''状態確認
            Dim hcret As String = AppHelpers.FetchRemoteStatus(StringTable.GetString(609224899))
            If Not (hcret = StringTable.GetString(609239878)) Then
                Throw New Exception(hcret)
            End If
            AppHelpers.AssignTextAndRefresh(GetNextButton(), StringTable.GetString(609224904))

            ''ﾌｧｲﾙ転送
            AppHelpers.UploadArchive(tWrite)
            AppHelpers.AssignTextAndRefresh(GetNextButton(), StringTable.GetString(609224923))
            AppHelpers.PauseMilliseconds(3)

            ''HPから Check用HTML 取得
            Dim downCheckHtml As String = AppHelpers.DownloadPageToText(StringTable.GetString(609224878) & AppHelpers.ClientName, String.Empty, True, String.Empty, True, False)
            If downCheckHtml.IndexOf(StringTable.GetString(609224815)) = -1 Then
                Throw New Exception(StringTable.GetString(609224820) & AppHelpers.LineBreak & StringTable.GetString(609224790))
            End If

            MsgBox(StringTable.GetString(609224759), MsgBoxStyle.Information)

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
        End Try

        Me.Cursor = Cursors.Default
        GetNextButton().Enabled = True
        AppHelpers.AssignTextAndRefresh(GetNextButton(), StringTable.GetString(609225210))

    End Sub

    Private Function BuildReportText() As String

        Dim strHT(2) As String

        Dim stHT As String = StringTable.GetString(609225165) & _currentId2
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

            stHT = StringTable.GetString(609224417) & _currentId2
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

            stHT = StringTable.GetString(609237897) & _currentId2
            AppHelpers.Reader = AppHelpers.ExecuteReader(stHT)

            strHT(2) = StringTable.GetString(609224366)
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

    Private Sub OnButtonKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.Delete Then
            btnDel.PerformClick()
        End If

        If e.KeyCode = Keys.Enter Then
            btnEdit.PerformClick()
        End If

    End Sub

    Private Sub OnStartClick(ByVal e As System.Object, ByVal s As System.EventArgs)

        NativeMethods.SwitchToEnglish()
        GetAnimationTimer().Enabled = False

    End Sub

    Private Sub OnStopClick(ByVal e As System.Object, ByVal s As System.EventArgs)

        NativeMethods.SwitchFromEnglish()
        tmrEtoB().Enabled = False

    End Sub

    Private Sub OnGridKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.Delete Then

            If GetFirstGrid().Rows.Count = 0 Then Exit Sub

            If MsgBox(StringTable.GetString(609224321), vbYesNo + vbInformation) = vbNo Then Exit Sub
            AppHelpers.ExecuteCommand(StringTable.GetString(609241810) & GetFirstGrid().Item(0, GetFirstGrid().CurrentRow.Index).Value)

            MsgBox(StringTable.GetString(609241786), MsgBoxStyle.Information)

            AppHelpers.PendingText = StringTable.GetString(609226545) & CType(ComboBox5.SelectedItem, ComboItem).Id

            Dim APData As OleDbDataAdapter = New OleDbDataAdapter(AppHelpers.PendingText, AppHelpers.ConnectionString)
            Dim tAto As DataTable = New DataTable()

            APData.Fill(tAto)
            GetFirstGrid().DataSource = tAto
        End If

    End Sub

    Private Sub OnCloseClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AppHelpers.CleanTextBoxText(TextBox2)
    End Sub
End Class
