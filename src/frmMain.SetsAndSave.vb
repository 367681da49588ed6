Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Saves named text snippets ("sets") under a heading id, saves the open visit, and handles
    ''' keys typed into the five point text boxes. OnPointKeyDown (F5) and OnSetButtonClick resolve
    ''' the heading id with LookupId from the combo paired with the text box. They leave it in
    ''' AppHelpers.PassIndex and pass either the selection or the whole text to SaveSet. SaveSet
    ''' asks for a nickname, inserts the set or, if the user agrees, updates it, and then reloads
    ''' one of two grids; OnAdviceSetClick uses -1 to choose the advice grid. SaveVisit validates
    ''' the form, writes the patient and visit rows, adds unknown headings and feeds new words into
    ''' _wordTable. The handlers share _hasChanges, _isEditing, _idleTicks and the AppHelpers
    ''' scratch fields.
    ''' </summary>
    Private Sub OnPointKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' With no current record every key is ignored here, including F5, the word shortcuts and
        ' the arrow keys.
        If _patientId = 0 Then Exit Sub
        If e.KeyCode = Keys.F11 Then
            ' F11 sets a sender property, chosen by name, to an empty string and counts as an
            ' edit.
            CallByName(sender, StringTable.GetString(609237037), CallType.Set, String.Empty)
            _hasChanges = True
        End If

        If e.KeyCode = Keys.F5 Then
            If sender Is txtPnt1 Then
                ' Each point box takes its heading id from its own combo. An unmatched sender
                ' leaves PassIndex at whatever the last lookup stored.
                AppHelpers.PassIndex = LookupId(cmbPnt1.Text, True)
            ElseIf sender Is txtPnt2 Then
                AppHelpers.PassIndex = LookupId(cmbPnt2.Text, True)
            ElseIf sender Is txtPnt3 Then
                AppHelpers.PassIndex = LookupId(cmbPnt3.Text, True)
            ElseIf sender Is txtPnt4 Then
                AppHelpers.PassIndex = LookupId(cmbPnt4.Text, True)
            ElseIf sender Is txtPnt5 Then
                AppHelpers.PassIndex = LookupId(cmbPnt5.Text, True)
            End If

            ' This uses the same more-than-2 test as OnSetButtonClick: above 2 one sender property
            ' is saved, otherwise another. A value of exactly 2 falls to the second branch.
            If CallByName(sender, StringTable.GetString(609241233), CallType.Get) > 2 Then
                SaveSet(CStr(CallByName(sender, StringTable.GetString(609237042), CallType.Get)), AppHelpers.PassIndex)
            Else
                SaveSet(CStr(CallByName(sender, StringTable.GetString(609237007), CallType.Get)), AppHelpers.PassIndex)
            End If
        End If


        ' Plain (non-Ctrl) editing and navigation keys empty the word search. _isEditing is true
        ' only while txtWord is being cleared, and it is reset at once.
        If Not e.Control AndAlso (e.KeyCode = Keys.Back Or _
                                e.KeyCode = Keys.Space Or _
                                e.KeyCode = Keys.Delete Or _
                                e.KeyCode = Keys.Up Or _
                                e.KeyCode = Keys.Down Or _
                                e.KeyCode = Keys.Decimal Or _
                                e.KeyCode = Keys.PrintScreen Or _
                                e.KeyCode = Keys.Enter Or _
                                e.KeyCode = Keys.Tab Or _
                                e.KeyCode = Keys.PageDown Or _
                                e.KeyCode = Keys.PageUp) Then
            _isEditing = True
            txtWord.Text = String.Empty
            _isEditing = False
        End If

        ' = binds tighter than And, so this reads as Control And (KeyCode = Space). Ctrl+Space
        ' writes the chosen word into the sender under the same _isEditing bracket.
        If e.Control And e.KeyCode = Keys.Space Then
            _isEditing = True
            WriteChosenWord(sender)
            _isEditing = False
        End If


        If e.KeyCode = Keys.Right Then
            Try
                ' Moving past the last item throws and the Catch swallows it. Because of that,
                ' _idleTicks is reset to -3 only when the move succeeds.
                lstWord.SelectedIndex = lstWord.SelectedIndex + 1
                _idleTicks = -3
            Catch o As Exception

            End Try
        End If

        If e.KeyCode = Keys.Left Then
            Try
                ' From index 0 this sets -1, which clears the selection without error. A second
                ' Left from there asks for -2, which throws and is ignored.
                lstWord.SelectedIndex = lstWord.SelectedIndex - 1
                _idleTicks = -3
            Catch o As Exception

            End Try
        End If

    End Sub

    Private Sub SaveSet(ByVal setText As String, ByVal headingId As Integer)
        ' The same character stripped from other user text elsewhere is removed from the snippet
        ' before it goes into the SQL text.
        setText = setText.Replace(StringTable.GetString(609250616), String.Empty)

        Dim adapter As OleDbDataAdapter

        ' Prefixing String.Empty keeps the result a String. A cancelled box gives length 0 and
        ' fails the check below.
        Dim nickname As String = String.Empty & InputBox(StringTable.GetString(609237012), StringTable.GetString(609242057), String.Empty)
        nickname = nickname.Replace(StringTable.GetString(609250616), String.Empty)

        ' The stripped nickname must be 2 to 15 characters. For example, "a" or a 16-character
        ' name shows the error and saves nothing.
        If nickname.Length <= 1 Or nickname.Length > 15 Then
            MsgBox(StringTable.GetString(609242074), MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Names that don't already start with the required first character get it prepended. The
        ' length check above ran before this, on the unprefixed text.
        If nickname.Substring(0, 1) <> StringTable.GetString(609242034) Then nickname = StringTable.GetString(609242034) & nickname

        Dim sets As DataTable
        ' An empty snippet skips the database write, but the grid below is still reloaded.
        If setText.Length > 0 Then
            Try
                AppHelpers.ExecuteCommand(StringTable.GetString(609237446) & headingId & StringTable.GetString(609247353) & nickname & StringTable.GetString(609247342) & setText & StringTable.GetString(609247311))
            Catch ex As Exception
                ' Only a failure whose lowercased message contains the given fragment offers an
                ' update of the row keyed by heading and nickname. Other insert failures are
                ' dropped silently. The update runs outside any Try, so its own failure reaches
                ' the caller.
                If ex.Message.ToLower.IndexOf(StringTable.GetString(609254101)) >= 0 Then
                    If MsgBox(StringTable.GetString(609237428) & AppHelpers.LineBreak & StringTable.GetString(609241928), MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        AppHelpers.ExecuteCommand(StringTable.GetString(609241898) & setText & StringTable.GetString(609237405) & headingId & StringTable.GetString(609237359) & nickname & StringTable.GetString(609250616))
                    End If
                End If
            End Try
        End If

        ' The reload waits 500 ms and then refills a fresh table for this heading only.
        AppHelpers.PauseMilliseconds(500)
        AppHelpers.PendingText = StringTable.GetString(609237371) & headingId & StringTable.GetString(609237074)
        adapter = New OleDbDataAdapter(AppHelpers.PendingText, AppHelpers.ConnectionString)
        sets = New DataTable
        sets.Rows.Clear()
        adapter.Fill(sets)

        ' The -1 heading comes from OnAdviceSetClick and refreshes the advice grid. Every other id
        ' refreshes the nickname grid.
        If headingId = -1 Then
            DGVNick2.DataSource = sets
        Else
            dgvNick.DataSource = sets
        End If

    End Sub


    Private Sub OnSetButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim box As TextBox
        ' Each of the five buttons pairs a heading combo with its point text box, the same pairs
        ' OnPointKeyDown uses.
        If sender Is btnSet1 Then
            AppHelpers.PassIndex = LookupId(cmbPnt1.Text, True)
            box = txtPnt1
        ElseIf sender Is btnSet2 Then
            AppHelpers.PassIndex = LookupId(cmbPnt2.Text, True)
            box = txtPnt2
        ElseIf sender Is btnSet3 Then
            AppHelpers.PassIndex = LookupId(cmbPnt3.Text, True)
            box = txtPnt3
        ElseIf sender Is btnSet4 Then
            AppHelpers.PassIndex = LookupId(cmbPnt4.Text, True)
            box = txtPnt4
        ElseIf sender Is btnSet5 Then
            AppHelpers.PassIndex = LookupId(cmbPnt5.Text, True)
            box = txtPnt5
        End If

        ' More than two selected characters save only the selection. For example, 3 selected
        ' characters save those 3, while 2 selected save the whole box.
        If box.SelectionLength > 2 Then
            SaveSet(box.SelectedText, AppHelpers.PassIndex)
        Else
            SaveSet(box.Text, AppHelpers.PassIndex)
        End If
    End Sub

    Private Sub OnAdviceSetClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Advice sets have no heading combo, so -1 is passed both as their id and as the grid
        ' selector in SaveSet.
        If txtDAdv.SelectionLength > 2 Then
            SaveSet(txtDAdv.SelectedText, -1)
        Else
            SaveSet(txtDAdv.Text, -1)
        End If
    End Sub

    Private Sub ResizeResultGrid(ByVal sender As Object, ByVal e As System.EventArgs)
        DGVNick2.Height = 165
    End Sub

    Private Sub InsertAdviceSet(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        If e.RowIndex < 0 Then Exit Sub
        _isEditing = True
        ' Column 2 of the clicked row replaces the caret selection in the advice box, and the edit
        ' counts as a change.
        txtDAdv.SelectedText = String.Empty & DGVNick2.Item(2, e.RowIndex).Value
        _isEditing = False
        _hasChanges = True
    End Sub

    Private Sub SaveVisit(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Checks run in order (record, then age, then name), and the first failure focuses its
        ' field and stops the save.
        If _patientId = 0 Then
            MsgBox(StringTable.GetString(609237289), MsgBoxStyle.Information)
            Exit Sub
        End If


        ' Val reads leading digits only: "abc" and empty give 0 and are rejected, while "12y"
        ' gives 12 and passes.
        If Val(txtAge.Text) = 0 Then
            MsgBox(StringTable.GetString(609248144), MsgBoxStyle.Information)
            txtAge.Focus()
            Exit Sub
        End If

        ' The cleaned name is written back into the box before the empty test. A name made only of
        ' stripped characters or spaces is therefore rejected.
        txtNam.Text = txtNam.Text.Trim.Replace(StringTable.GetString(609250616), String.Empty)
        If txtNam.Text = String.Empty Then
            MsgBox(StringTable.GetString(609248104), MsgBoxStyle.Information)
            txtNam.Focus()
            Exit Sub
        End If

        ' Both lists are flattened to one string each through JoinListItems.
        Dim dxText As String = JoinListItems(lstDx)
        Dim ddText As String = JoinListItems(lstDD)

        ' Each flag is 1 only when its string starts the label (IndexOf = 0). If the string is
        ' found at position 3, the flag is 0.
        Dim t1 As Integer = CInt(IIf(lblVTyp.Text.IndexOf(StringTable.GetString(609253250)) = 0, 1, 0))
        Dim t2 As Integer = CInt(IIf(lblVTyp.Text.IndexOf(StringTable.GetString(609236704)) = 0, 1, 0))


        Try


            ' The patient row keyed by _patientId goes first. Text values pass through SqlText and
            ' numbers through Val, so non-numeric input stores 0. If this command throws, the
            ' visit update below is never sent.
            AppHelpers.ExecuteCommand(StringTable.GetString(609236723) & SqlText(txtNam.Text) & StringTable.GetString(609236695) & Val(txtAge.Text) _
                & StringTable.GetString(609247738) & SqlText(cmbAge.Text) & StringTable.GetString(609247716) & SqlText(cmbSex.Text) _
                & StringTable.GetString(609236697) & SqlText(txtCO.Text) _
                & StringTable.GetString(609247691) & SqlText(txtAddress.Text.Replace(StringTable.GetString(609250616), String.Empty).Replace(StringTable.GetString(609242828), String.Empty)) _
                & StringTable.GetString(609247707) & SqlText(txtMob.Text) & StringTable.GetString(609236651) & SqlText(txtMail.Text) _
                & StringTable.GetString(609247679) & SqlText(cmbOccu.Text) & StringTable.GetString(609236667) & SqlText(txtNote.GetValue(True)) _
                & StringTable.GetString(609236618) & _patientId)

            ' The visit row is keyed by _visitId. The point bodies skip SqlText and get their own
            ' replace and strip. Combo positions are stored as SelectedIndex, the check boxes as
            ' 1/0, and a checked optPnt5Lt as 0. A failure here leaves the patient update already
            ' applied.
            AppHelpers.ExecuteCommand(StringTable.GetString(609236583) & Val(txtTk.Text) & StringTable.GetString(609254666) _
                & StringTable.GetString(609236603) & SqlText(txtBP.Text) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236544) & Val(txtTemp.Text) & StringTable.GetString(609254666) _
                & StringTable.GetString(609236564) & Val(txtWt.Text) & StringTable.GetString(609254666) _
                & StringTable.GetString(609236570) & SqlText(cmbPnt1.Text) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236525) & SqlText(cmbPnt2.Text) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236528) & SqlText(cmbPnt3.Text) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236483) & SqlText(cmbPnt4.Text) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236502) & SqlText(cmbPnt5.Text) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236505) & cmbPntS1.SelectedIndex & StringTable.GetString(609254666) _
                & StringTable.GetString(609236972) & cmbPntS2.SelectedIndex & StringTable.GetString(609254666) _
                & StringTable.GetString(609236991) & cmbPntS3.SelectedIndex & StringTable.GetString(609254666) _
                & StringTable.GetString(609236930) & cmbPntS4.SelectedIndex & StringTable.GetString(609254666) _
                & StringTable.GetString(609236949) & cmbPntS5.SelectedIndex & StringTable.GetString(609254666) _
                & StringTable.GetString(609236952) & txtPnt1.Text.Replace(StringTable.GetString(609250616), StringTable.GetString(609236906)).Replace(StringTable.GetString(609242828), String.Empty) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236913) & txtPnt2.Text.Replace(StringTable.GetString(609250616), StringTable.GetString(609236906)).Replace(StringTable.GetString(609242828), String.Empty) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236867) & txtPnt3.Text.Replace(StringTable.GetString(609250616), StringTable.GetString(609236906)).Replace(StringTable.GetString(609242828), String.Empty) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236885) & txtPnt4.Text.Replace(StringTable.GetString(609250616), StringTable.GetString(609236906)).Replace(StringTable.GetString(609242828), String.Empty) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236839) & txtPnt5.Text.Replace(StringTable.GetString(609250616), StringTable.GetString(609236906)).Replace(StringTable.GetString(609242828), String.Empty) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236841) & IIf(optPnt5Lt.Checked, 0, 1) & StringTable.GetString(609254666) _
                & StringTable.GetString(609236858) & SqlText(dxText) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236815) & IIf(chkDx.Checked, 1, 0) & StringTable.GetString(609254666) _
                & StringTable.GetString(609236819) & SqlText(ddText) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236824) & IIf(chkDD.Checked, 1, 0) & StringTable.GetString(609254666) _
                & StringTable.GetString(609236780) & SqlText(txtLPan.GetValue(True)) & StringTable.GetString(609247347) _
                & StringTable.GetString(609236799) & SqlText(txtRPan.GetValue(True)) _
                & StringTable.GetString(609236738) & t1 & StringTable.GetString(609236755) & t2 _
                & StringTable.GetString(609236197) & _visitId)

            ' Existing heading names are loaded as keys. The default Dictionary comparer is
            ' case-sensitive, so "Abc" and "abc" count as different headings.
            Dim headings As New Dictionary(Of String, String)

            AppHelpers.LoadKeyedDictionary(headings, StringTable.GetString(609236211))

            Try

                ' Only headings of two or more characters that are not yet known are inserted. The
                ' first failure skips the rest of the headings but not the word step.
                If cmbPnt1.Text.Length > 1 Then
                    If Not headings.ContainsKey(cmbPnt1.Text) Then
                        AppHelpers.ExecuteCommand(StringTable.GetString(609237779) & SqlText(cmbPnt1.Text) & StringTable.GetString(609247311))
                    End If
                End If

                If cmbPnt2.Text.Length > 1 Then
                    If Not headings.ContainsKey(cmbPnt2.Text) Then
                        AppHelpers.ExecuteCommand(StringTable.GetString(609237779) & SqlText(cmbPnt2.Text) & StringTable.GetString(609247311))
                    End If
                End If

                If cmbPnt3.Text.Length > 1 Then
                    If Not headings.ContainsKey(cmbPnt3.Text) Then
                        AppHelpers.ExecuteCommand(StringTable.GetString(609237779) & SqlText(cmbPnt3.Text) & StringTable.GetString(609247311))
                    End If
                End If

                If cmbPnt4.Text.Length > 1 Then
                    If Not headings.ContainsKey(cmbPnt4.Text) Then
                        AppHelpers.ExecuteCommand(StringTable.GetString(609237779) & SqlText(cmbPnt4.Text) & StringTable.GetString(609247311))
                    End If
                End If

                If cmbPnt5.Text.Length > 1 Then
                    If Not headings.ContainsKey(cmbPnt5.Text) Then
                        AppHelpers.ExecuteCommand(StringTable.GetString(609237779) & SqlText(cmbPnt5.Text) & StringTable.GetString(609247311))
                    End If
                End If

            Catch ex2 As Exception

            End Try




            ' The five point texts are joined, punctuation is stripped and line breaks are turned
            ' into the join string before splitting into words.
            Dim pointText As String = txtPnt1.Text & StringTable.GetString(609250638) & txtPnt2.Text & StringTable.GetString(609250638) & txtPnt3.Text & StringTable.GetString(609250638) & txtPnt4.Text & StringTable.GetString(609250638) & txtPnt5.Text
            pointText = pointText.Replace(StringTable.GetString(609236179), String.Empty).Replace(StringTable.GetString(609236187), String.Empty).Replace(StringTable.GetString(609236131), String.Empty).Replace(StringTable.GetString(609236139), String.Empty).Replace(StringTable.GetString(609250616), StringTable.GetString(609236906))
            pointText = pointText.Replace(AppHelpers.LineBreak, StringTable.GetString(609250638)).Replace(StringTable.GetString(609236147), String.Empty).Replace(StringTable.GetString(609254673), String.Empty).Replace(StringTable.GetString(609236155), String.Empty).Replace(StringTable.GetString(609236099), String.Empty)
            pointText = pointText.Replace(StringTable.GetString(609236106), String.Empty).Replace(StringTable.GetString(609236114), String.Empty).Replace(StringTable.GetString(609236122), String.Empty)

            ' Adjacent spaces give empty entries, which the length test below discards.
            Dim words() As String = pointText.Split(" "c)

            Dim word As String
            For Each word In words
                AppHelpers.PendingText = word

                Try
                    ' Words need more than 2 characters and must not be numeric: "12" and "125"
                    ' are skipped, "pain" is kept. The row is added to _wordTable before the
                    ' insert, so it stays in memory even when the insert throws.
                    If AppHelpers.PendingText.Length > 2 And Not IsNumeric(AppHelpers.PendingText) Then
                        AppHelpers.CurrentRow = _wordTable.NewRow
                        AppHelpers.CurrentRow.Item(0) = AppHelpers.PendingText
                        _wordTable.Rows.Add(AppHelpers.CurrentRow)
                        AppHelpers.ExecuteCommand(StringTable.GetString(609236066) & AppHelpers.PendingText & StringTable.GetString(609247311))
                    End If
                Catch ex As Exception

                End Try

            Next

            ' These three steps run only when both updates succeeded. They clear the
            ' pending-change flag, show the saved label and restart the idle count at 1.
            _hasChanges = False
            lblMsg.Visible = True
            _idleTicks = 1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub


    Private Function JoinListItems(ByVal list As ListBox) As String
        ' An empty list gives an empty string without touching the join logic.
        If list.Items.Count = 0 Then
            Return String.Empty
        End If

        Dim joined As String = String.Empty
        Dim item As String
        ' Each item is cast to String and prefixed with the separator, so two items A and B build
        ' separator-A-separator-B.
        For Each item In list.Items
            joined = joined & StringTable.GetString(609236179) & item
        Next
        ' Substring(1) drops exactly one leading character. That removes the whole leading
        ' separator only when the separator string is one character long.
        joined = joined.Substring(1)
        Return joined

    End Function



End Class
