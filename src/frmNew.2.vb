Partial Public Class frmNew
    Inherits System.Windows.Forms.Form

    Friend WithEvents FilterTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RightPanInput As RichTextEditor
    Friend WithEvents LeftPanInput As RichTextEditor

    Dim r1 As New AutoCompleteStringCollection

    Private Sub ResetForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TextBox5.Text = String.Empty
        ComboBox1.SelectedIndex = 0
        cmbComp.SelectedIndex = 0
        dtp1.Value = Today.AddDays(-365)
        dtp2.Value = Today
        dtpVisit.Value = Today
        dtpVDt.Value = Today
        cmbPresPoint.Font = New Font(AppHelpers.ReportSubtitle, AppHelpers.LargeFontSize)
        FilterTextBox.Font = New Font(AppHelpers.ReportSubtitle, AppHelpers.LargeFontSize)
        _isInitialized = False


        ReloadGrid()
        LoadStatusGrid()
        AppHelpers.SetupAutoComplete(TextBox8, StringTable.GetString(609247783), StringTable.GetString(609248449), r1)
        AppHelpers.SetupAutoComplete(TextBox5, StringTable.GetString(609247764), StringTable.GetString(609248787), _addressSuggestions)
        AppHelpers.SetupAutoComplete(TextBox4, StringTable.GetString(609248195), StringTable.GetString(609248423), _addressSuggestions)

        LeftPanInput.EditorToolbar.Visible = False
        RightPanInput.EditorToolbar.Visible = False

        LeftPanInput.GetEditor().ReadOnly = True
        RightPanInput.GetEditor().ReadOnly = True
        LeftPanInput.GetFormatBar().Visible = False
        RightPanInput.GetFormatBar().Visible = False

        LeftPanInput.GetEditor().BackColor = Color.LightGray
        RightPanInput.GetEditor().BackColor = Color.LightGray

        LeftPanInput.GetEditor().BorderStyle = BorderStyle.None
        RightPanInput.GetEditor().BorderStyle = BorderStyle.None

        AppHelpers.PopulateListItems(cmbPresPoint, StringTable.GetString(609228155), String.Empty, False, False, Nothing)
        cmbPresPoint.Items.Insert(0, StringTable.GetString(609237928))

        cmbPresPoint.Items.Insert(0, StringTable.GetString(609244243))
        cmbPresPoint.Items.Insert(0, StringTable.GetString(609250638))

        Me.Top = 0
        Me.Left = 0
        Me.Height = My.Computer.Screen.WorkingArea.Height
        Me.Width = My.Computer.Screen.WorkingArea.Width

        If AppHelpers.ErrorCount < 0 Or AppHelpers.ErrorCount > 1 Then AppHelpers.ErrorCount = 0
        TabControl1.SelectedIndex = AppHelpers.ErrorCount

    End Sub

    Private Sub RefreshLists(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AppHelpers.CapitalizeWords(sender)
    End Sub

    Private Sub SaveRecord(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If TextBox5.Text = String.Empty Then
            MsgBox(StringTable.GetString(609228123), MsgBoxStyle.Information)
            TextBox5.Focus()
            Exit Sub
        End If
        If TextBox7.Text = String.Empty Then
            MsgBox(StringTable.GetString(609228082), MsgBoxStyle.Information)
            TextBox7.Focus()
            Exit Sub
        End If


        btnUpdate.Enabled = False
        AppHelpers.ReportSequence = CInt(AppHelpers.NextSequenceNumber())

        AppHelpers.ExecuteInsertAndGetId(StringTable.GetString(609228042) _
                   & AppHelpers.ReportSequence & StringTable.GetString(609247353) & Replace(TextBox5.Text, "'", "''") & StringTable.GetString(609247342) & _
                   Replace(TextBox4.Text, "'", "''") & StringTable.GetString(609247347) & _
                   Val(TextBox7.Text) & StringTable.GetString(609247353) & Replace(cmbComp.Text, "'", "''") & StringTable.GetString(609247342) & Replace(ComboBox1.Text, "'", "''") & StringTable.GetString(609247342) & _
                   Replace(TextBox8.Text, "'", "''") & StringTable.GetString(609247342) & Replace(TextBox6.Text, "'", "''") & StringTable.GetString(609227484) & Format(Today, StringTable.GetString(609250435)) & StringTable.GetString(609227425))

        AppHelpers.LastSequence = CInt(AppHelpers.ExecuteInsertAndGetId(StringTable.GetString(609227432) & AppHelpers.ReportSequence & StringTable.GetString(609227360) & _
                   Format(Today, StringTable.GetString(609250435)) & StringTable.GetString(609227382)))
        AppHelpers.TempLabel = Format(Today, StringTable.GetString(609250435))


        btnUpdate.Enabled = True
        Me.Close()
    End Sub

End Class
