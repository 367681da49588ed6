Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    Private Sub HandleKeyDown(ByVal sender As Object, ByVal ee As System.Windows.Forms.KeyEventArgs)
        If _currentId = 0 Then Exit Sub
        If ee.KeyCode = Keys.F11 Then
            CallByName(sender, StringTable.GetString(609237037), CallType.Set, String.Empty)
            _hasLoaded = True
        End If

        If ee.KeyCode = Keys.F5 Then
            If sender Is GetFourthTextBox Then
                AppHelpers.PassIndex = LookupId(CommentTextBox.Text, True)
            ElseIf sender Is GetFifteenthTextBox Then
                AppHelpers.PassIndex = LookupId(PathTextBox.Text, True)
            ElseIf sender Is GetThirdTextBox Then
                AppHelpers.PassIndex = LookupId(DescriptionTextBox.Text, True)
            ElseIf sender Is GetFifthTextBox Then
                AppHelpers.PassIndex = LookupId(ValueTextBox.Text, True)
            ElseIf sender Is GetSecondTextBox Then
                AppHelpers.PassIndex = LookupId(NameTextBox.Text, True)
            End If

            If CallByName(sender, StringTable.GetString(609241233), CallType.Get) > 2 Then
                RunSearch(CStr(CallByName(sender, StringTable.GetString(609237042), CallType.Get)), AppHelpers.PassIndex)
            Else
                RunSearch(CStr(CallByName(sender, StringTable.GetString(609237007), CallType.Get)), AppHelpers.PassIndex)
            End If
        End If


        If Not ee.Control AndAlso (ee.KeyCode = Keys.Back Or _
                                ee.KeyCode = Keys.Space Or _
                                ee.KeyCode = Keys.Delete Or _
                                ee.KeyCode = Keys.Up Or _
                                ee.KeyCode = Keys.Down Or _
                                ee.KeyCode = Keys.Decimal Or _
                                ee.KeyCode = Keys.PrintScreen Or _
                                ee.KeyCode = Keys.Enter Or _
                                ee.KeyCode = Keys.Tab Or _
                                ee.KeyCode = Keys.PageDown Or _
                                ee.KeyCode = Keys.PageUp) Then
            _isEditing = True
            GetSearchTextBox.Text = String.Empty
            _isEditing = False
        End If

        If ee.Control And ee.KeyCode = Keys.Space Then
            _isEditing = True
            SelectCurrentLine(sender)
            _isEditing = False
        End If


        If ee.KeyCode = Keys.Right Then
            Try
                GetFilterListBox.SelectedIndex = GetFilterListBox.SelectedIndex + 1
                _historyPosition = -3
            Catch o As Exception

            End Try
        End If

        If ee.KeyCode = Keys.Left Then
            Try
                GetFilterListBox.SelectedIndex = GetFilterListBox.SelectedIndex - 1
                _historyPosition = -3
            Catch o As Exception

            End Try
        End If

    End Sub

    Private Sub RunSearch(ByVal S As String, ByVal i As Integer)
        S = S.Replace(StringTable.GetString(609250616), String.Empty)

        Dim a As OleDbDataAdapter

        Dim dtx As String = String.Empty & InputBox(StringTable.GetString(609237012), StringTable.GetString(609242057), String.Empty)
        dtx = dtx.Replace(StringTable.GetString(609250616), String.Empty)

        If dtx.Length <= 1 Or dtx.Length > 15 Then
            MsgBox(StringTable.GetString(609242074), MsgBoxStyle.Critical)
            Exit Sub
        End If

        If dtx.Substring(0, 1) <> StringTable.GetString(609242034) Then dtx = StringTable.GetString(609242034) & dtx

        Dim tbl As DataTable
        If S.Length > 0 Then
            Try
                AppHelpers.ExecuteCommand(StringTable.GetString(609237446) & i & StringTable.GetString(609247353) & dtx & StringTable.GetString(609247342) & S & StringTable.GetString(609247311))
            Catch ex As Exception
                If ex.Message.ToLower.IndexOf(StringTable.GetString(609254101)) >= 0 Then
                    If MsgBox(StringTable.GetString(609237428) & AppHelpers.LineBreak & StringTable.GetString(609241928), MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        AppHelpers.ExecuteCommand(StringTable.GetString(609241898) & S & StringTable.GetString(609237405) & i & StringTable.GetString(609237359) & dtx & StringTable.GetString(609250616))
                    End If
                End If
            End Try
        End If

        AppHelpers.PauseMilliseconds(500)
        AppHelpers.PendingText = StringTable.GetString(609237371) & i & StringTable.GetString(609237074)
        a = New OleDbDataAdapter(AppHelpers.PendingText, AppHelpers.ConnectionString)
        tbl = New DataTable
        tbl.Rows.Clear()
        a.Fill(tbl)

        If i = -1 Then
            GetSuggestionGrid.DataSource = tbl
        Else
            GetThirdGrid.DataSource = tbl
        End If

    End Sub


    Private Sub HandleSearchButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim box As TextBox
        If sender Is btnSet1 Then
            AppHelpers.PassIndex = LookupId(CommentTextBox.Text, True)
            box = GetFourthTextBox
        ElseIf sender Is btnSet2 Then
            AppHelpers.PassIndex = LookupId(PathTextBox.Text, True)
            box = GetFifteenthTextBox
        ElseIf sender Is btnSet3 Then
            AppHelpers.PassIndex = LookupId(DescriptionTextBox.Text, True)
            box = GetThirdTextBox
        ElseIf sender Is btnSet4 Then
            AppHelpers.PassIndex = LookupId(ValueTextBox.Text, True)
            box = GetFifthTextBox
        ElseIf sender Is btnSet5 Then
            AppHelpers.PassIndex = LookupId(NameTextBox.Text, True)
            box = GetSecondTextBox
        End If

        If box.SelectionLength > 2 Then
            RunSearch(box.SelectedText, AppHelpers.PassIndex)
        Else
            RunSearch(box.Text, AppHelpers.PassIndex)
        End If
    End Sub

    Private Sub HandleSearchTextClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If cmbIsbnClipboard.SelectionLength > 2 Then
            RunSearch(cmbIsbnClipboard.SelectedText, -1)
        Else
            RunSearch(cmbIsbnClipboard.Text, -1)
        End If
    End Sub

    Private Sub ResizeResultGrid(ByVal sender As Object, ByVal e As System.EventArgs)
        GetSuggestionGrid.Height = 165
    End Sub

    Private Sub HandleCellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        If e.RowIndex < 0 Then Exit Sub
        _isEditing = True
        cmbIsbnClipboard.SelectedText = String.Empty & GetSuggestionGrid.Item(2, e.RowIndex).Value
        _isEditing = False
        _hasLoaded = True
    End Sub

    Private Sub SaveRecord(ByVal sender As Object, ByVal e As System.EventArgs)
        If _currentId = 0 Then
            MsgBox(StringTable.GetString(609237289), MsgBoxStyle.Information)
            Exit Sub
        End If


        If Val(GetNumberTextBox.Text) = 0 Then
            MsgBox(StringTable.GetString(609248144), MsgBoxStyle.Information)
            GetNumberTextBox.Focus()
            Exit Sub
        End If

        GetNinthTextBox.Text = GetNinthTextBox.Text.Trim.Replace(StringTable.GetString(609250616), String.Empty)
        If GetNinthTextBox.Text = String.Empty Then
            MsgBox(StringTable.GetString(609248104), MsgBoxStyle.Information)
            GetNinthTextBox.Focus()
            Exit Sub
        End If

        Dim PreText As String = JoinListItems(ItemListBox)
        Dim SLink As String = JoinListItems(GetItemsListBox)

        Dim t1 As Integer = CInt(IIf(GetSeventeenthLabel.Text.IndexOf(StringTable.GetString(609253250)) = 0, 1, 0))
        Dim t2 As Integer = CInt(IIf(GetSeventeenthLabel.Text.IndexOf(StringTable.GetString(609236704)) = 0, 1, 0))


        Try


            AppHelpers.ExecuteCommand(StringTable.GetString(609236723) & SqlText(GetNinthTextBox.Text) & StringTable.GetString(609236695) & Val(GetNumberTextBox.Text) _
                & StringTable.GetString(609247738) & SqlText(GetFirstComboBox.Text) & StringTable.GetString(609247716) & SqlText(cmbSex.Text) _
                & StringTable.GetString(609236697) & SqlText(SearchTextBox.Text) _
                & StringTable.GetString(609247691) & SqlText(GetThirteenthTextBox.Text.Replace(StringTable.GetString(609250616), String.Empty).Replace(StringTable.GetString(609242828), String.Empty)) _
                & StringTable.GetString(609247707) & SqlText(txtMob.Text) & StringTable.GetString(609236651) & SqlText(txtMail.Text) _
                & StringTable.GetString(609247679) & SqlText(GetSecondComboBox.Text) & StringTable.GetString(609236667) & SqlText(PreviewControl.GetValue(True)) _
                & StringTable.GetString(609236618) & _currentId)

            AppHelpers.ExecuteCommand(StringTable.GetString(609236583) & Val(txtTk.Text) & StringTable.GetString(609254666) _
                & StringTable.GetString(609236603) & SqlText(txtBP.Text) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236544) & Val(txtTemp.Text) & StringTable.GetString(609254666) _
                & StringTable.GetString(609236564) & Val(txtWt.Text) & StringTable.GetString(609254666) _
                & StringTable.GetString(609236570) & SqlText(CommentTextBox.Text) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236525) & SqlText(PathTextBox.Text) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236528) & SqlText(DescriptionTextBox.Text) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236483) & SqlText(ValueTextBox.Text) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236502) & SqlText(NameTextBox.Text) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236505) & SortComboBox.SelectedIndex & StringTable.GetString(609254666) _
                & StringTable.GetString(609236972) & cmbPntS2.SelectedIndex & StringTable.GetString(609254666) _
                & StringTable.GetString(609236991) & TargetComboBox.SelectedIndex & StringTable.GetString(609254666) _
                & StringTable.GetString(609236930) & cmbPntS4.SelectedIndex & StringTable.GetString(609254666) _
                & StringTable.GetString(609236949) & GetThirdComboBox.SelectedIndex & StringTable.GetString(609254666) _
                & StringTable.GetString(609236952) & GetFourthTextBox.Text.Replace(StringTable.GetString(609250616), StringTable.GetString(609236906)).Replace(StringTable.GetString(609242828), String.Empty) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236913) & GetFifteenthTextBox.Text.Replace(StringTable.GetString(609250616), StringTable.GetString(609236906)).Replace(StringTable.GetString(609242828), String.Empty) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236867) & GetThirdTextBox.Text.Replace(StringTable.GetString(609250616), StringTable.GetString(609236906)).Replace(StringTable.GetString(609242828), String.Empty) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236885) & GetFifthTextBox.Text.Replace(StringTable.GetString(609250616), StringTable.GetString(609236906)).Replace(StringTable.GetString(609242828), String.Empty) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236839) & GetSecondTextBox.Text.Replace(StringTable.GetString(609250616), StringTable.GetString(609236906)).Replace(StringTable.GetString(609242828), String.Empty) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236841) & IIf(GetFirstRadioButton.Checked, 0, 1) & StringTable.GetString(609254666) _
                & StringTable.GetString(609236858) & SqlText(PreText) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236815) & IIf(GetEnableCheckBox.Checked, 1, 0) & StringTable.GetString(609254666) _
                & StringTable.GetString(609236819) & SqlText(SLink) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236824) & IIf(GetOptionCheckBox.Checked, 1, 0) & StringTable.GetString(609254666) _
                & StringTable.GetString(609236780) & SqlText(GetLevelGauge.GetValue(True)) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236799) & SqlText(GetProgressGauge.GetValue(True)) _
                & StringTable.GetString(609236738) & t1 & StringTable.GetString(609236755) & t2 _
                & StringTable.GetString(609236197) & _currentId2)

            Dim C1 As New Dictionary(Of String, String)

            AppHelpers.LoadKeyedDictionary(C1, StringTable.GetString(609236211))

            Try

                If CommentTextBox.Text.Length > 1 Then
                    If Not C1.ContainsKey(CommentTextBox.Text) Then
                        AppHelpers.ExecuteCommand(StringTable.GetString(609237779) & SqlText(CommentTextBox.Text) & StringTable.GetString(609247311))
                    End If
                End If

                If PathTextBox.Text.Length > 1 Then
                    If Not C1.ContainsKey(PathTextBox.Text) Then
                        AppHelpers.ExecuteCommand(StringTable.GetString(609237779) & SqlText(PathTextBox.Text) & StringTable.GetString(609247311))
                    End If
                End If

                If DescriptionTextBox.Text.Length > 1 Then
                    If Not C1.ContainsKey(DescriptionTextBox.Text) Then
                        AppHelpers.ExecuteCommand(StringTable.GetString(609237779) & SqlText(DescriptionTextBox.Text) & StringTable.GetString(609247311))
                    End If
                End If

                If ValueTextBox.Text.Length > 1 Then
                    If Not C1.ContainsKey(ValueTextBox.Text) Then
                        AppHelpers.ExecuteCommand(StringTable.GetString(609237779) & SqlText(ValueTextBox.Text) & StringTable.GetString(609247311))
                    End If
                End If

                If NameTextBox.Text.Length > 1 Then
                    If Not C1.ContainsKey(NameTextBox.Text) Then
                        AppHelpers.ExecuteCommand(StringTable.GetString(609237779) & SqlText(NameTextBox.Text) & StringTable.GetString(609247311))
                    End If
                End If

            Catch ex2 As Exception

            End Try




            Dim yx As String = GetFourthTextBox.Text & StringTable.GetString(609250638) & GetFifteenthTextBox.Text & StringTable.GetString(609250638) & GetThirdTextBox.Text & StringTable.GetString(609250638) & GetFifthTextBox.Text & StringTable.GetString(609250638) & GetSecondTextBox.Text
            yx = yx.Replace(StringTable.GetString(609236179), String.Empty).Replace(StringTable.GetString(609236187), String.Empty).Replace(StringTable.GetString(609236131), String.Empty).Replace(StringTable.GetString(609236139), String.Empty).Replace(StringTable.GetString(609250616), StringTable.GetString(609236906))
            yx = yx.Replace(AppHelpers.LineBreak, StringTable.GetString(609250638)).Replace(StringTable.GetString(609236147), String.Empty).Replace(StringTable.GetString(609254673), String.Empty).Replace(StringTable.GetString(609236155), String.Empty).Replace(StringTable.GetString(609236099), String.Empty)
            yx = yx.Replace(StringTable.GetString(609236106), String.Empty).Replace(StringTable.GetString(609236114), String.Empty).Replace(StringTable.GetString(609236122), String.Empty)

            Dim bbb() As String = yx.Split(" "c)

            Dim word As String
            For Each word In bbb
                AppHelpers.PendingText = word

                Try
                    If AppHelpers.PendingText.Length > 2 And Not IsNumeric(AppHelpers.PendingText) Then
                        AppHelpers.CurrentRow = _wordTable.NewRow
                        AppHelpers.CurrentRow.Item(0) = AppHelpers.PendingText
                        _wordTable.Rows.Add(AppHelpers.CurrentRow)
                        AppHelpers.ExecuteCommand(StringTable.GetString(609236066) & AppHelpers.PendingText & StringTable.GetString(609247311))
                    End If
                Catch ex As Exception

                End Try

            Next

            _hasLoaded = False
            GetLabel1.Visible = True
            _historyPosition = 1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub


    Private Function JoinListItems(ByVal lstSomeText As ListBox) As String
        If lstSomeText.Items.Count = 0 Then
            Return String.Empty
        End If

        Dim Str As String = String.Empty
        Dim itm As String
        For Each itm In lstSomeText.Items
            Str = Str & StringTable.GetString(609236179) & itm
        Next
        Str = Str.Substring(1)
        Return Str

    End Function



End Class
