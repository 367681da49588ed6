Partial Public Class frmNew
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtFilter As System.Windows.Forms.TextBox
    Friend WithEvents txtRPan As RichTextEditor
    Friend WithEvents txtLPan As RichTextEditor

    ''' <summary>
    ''' Suggestion list for txtAddress. txtNam and txtCO share _nameSuggestions, so both boxes draw
    ''' on the same list.
    ''' </summary>
    Dim _addressSuggestions As New AutoCompleteStringCollection

    ''' <summary>
    ''' Runs on Load. It resets entry fields and date pickers, loads both grids, sets up
    ''' autocomplete and the read-only preview panes, fills cmbPresPoint, sizes the form to the
    ''' working area and picks the starting tab.
    ''' </summary>
    Private Sub ResetForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtNam.Text = String.Empty
        cmbSex.SelectedIndex = 0
        cmbAge.SelectedIndex = 0
        ' The search range starts 365 days back, so the first grid shows the last year of visits.
        dtp1.Value = Today.AddDays(-365)
        dtp2.Value = Today
        dtpVisit.Value = Today
        dtpVDt.Value = Today
        cmbPresPoint.Font = New Font(AppHelpers.EntryFontName, AppHelpers.EntryFontSize)
        txtFilter.Font = New Font(AppHelpers.EntryFontName, AppHelpers.EntryFontSize)
        ' Cleared before the first explicit load, so later filter edits reload the grid through
        ' OnFilterChanged.
        _suppressReload = False


        ReloadGrid()
        LoadAppointments()
        AppHelpers.SetupAutoComplete(txtAddress, StringTable.GetString(609247783), StringTable.GetString(609248449), _addressSuggestions)
        AppHelpers.SetupAutoComplete(txtNam, StringTable.GetString(609247764), StringTable.GetString(609248787), _nameSuggestions)
        AppHelpers.SetupAutoComplete(txtCO, StringTable.GetString(609248195), StringTable.GetString(609248423), _nameSuggestions)

        txtLPan.EditorToolbar.Visible = False
        txtRPan.EditorToolbar.Visible = False

        ' The panes only show reports filled by ShowVisitInPanes, so editing is locked and the
        ' toolbars are hidden.
        txtLPan.GetEditor().ReadOnly = True
        txtRPan.GetEditor().ReadOnly = True
        txtLPan.GetFormatBar().Visible = False
        txtRPan.GetFormatBar().Visible = False

        txtLPan.GetEditor().BackColor = Color.LightGray
        txtRPan.GetEditor().BackColor = Color.LightGray

        txtLPan.GetEditor().BorderStyle = BorderStyle.None
        txtRPan.GetEditor().BorderStyle = BorderStyle.None

        AppHelpers.PopulateListItems(cmbPresPoint, StringTable.GetString(609228155), String.Empty, False, False, Nothing)
        ' Each Insert at 0 pushes earlier items down, so these three end up in reverse call order,
        ' ahead of the loaded items. Two of them are the same strings OnSearchClick compares
        ' cmbPresPoint's text against.
        cmbPresPoint.Items.Insert(0, StringTable.GetString(609237928))

        cmbPresPoint.Items.Insert(0, StringTable.GetString(609244243))
        cmbPresPoint.Items.Insert(0, StringTable.GetString(609250638))

        Me.Top = 0
        Me.Left = 0
        ' Uses the screen's working area, which leaves out the taskbar.
        Me.Height = My.Computer.Screen.WorkingArea.Height
        Me.Width = My.Computer.Screen.WorkingArea.Width

        ' Any value outside 0 to 1 falls back to the first tab, so 5 opens tab 0.
        If AppHelpers.PassedValue < 0 Or AppHelpers.PassedValue > 1 Then AppHelpers.PassedValue = 0
        TabControl1.SelectedIndex = AppHelpers.PassedValue

    End Sub

    Private Sub CapitalizeOnLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AppHelpers.CapitalizeWords(sender)
    End Sub

    ''' <summary>
    ''' Saves a new patient and a first visit dated today, then closes with PatientId, VisitId and
    ''' VisitDate set for the caller.
    ''' </summary>
    Private Sub SaveRecord(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Name and age are required. Each missing one shows a message, focuses its box and saves
        ' nothing.
        If txtNam.Text = String.Empty Then
            MsgBox(StringTable.GetString(609228123), MsgBoxStyle.Information)
            txtNam.Focus()
            Exit Sub
        End If
        If txtAge.Text = String.Empty Then
            MsgBox(StringTable.GetString(609228082), MsgBoxStyle.Information)
            txtAge.Focus()
            Exit Sub
        End If


        btnSave.Enabled = False
        ' The patient id comes from NextSequenceNumber before any insert, so the same id is
        ' written to the patient row and reused for the visit. The first insert's return value is
        ' not used.
        AppHelpers.PatientId = CInt(AppHelpers.NextSequenceNumber())

        ' Text fields double their quotes to stay inside SQL literals. Age goes through Val, so
        ' "40 years" is stored as 40.
        AppHelpers.ExecuteInsertAndGetId(StringTable.GetString(609228042) _
                   & AppHelpers.PatientId & StringTable.GetString(609247353) & Replace(txtNam.Text, "'", "''") & StringTable.GetString(609247342) & _
                   Replace(txtCO.Text, "'", "''") & StringTable.GetString(609247347) & _
                   Val(txtAge.Text) & StringTable.GetString(609247353) & Replace(cmbAge.Text, "'", "''") & StringTable.GetString(609247342) & Replace(cmbSex.Text, "'", "''") & StringTable.GetString(609247342) & _
                   Replace(txtAddress.Text, "'", "''") & StringTable.GetString(609247342) & Replace(txtMobile.Text, "'", "''") & StringTable.GetString(609227484) & Format(Today, StringTable.GetString(609250435)) & StringTable.GetString(609227425))

        ' The visit insert's returned id becomes VisitId, and VisitDate below gets the same
        ' formatted date.
        AppHelpers.VisitId = CInt(AppHelpers.ExecuteInsertAndGetId(StringTable.GetString(609227432) & AppHelpers.PatientId & StringTable.GetString(609227360) & _
                   Format(Today, StringTable.GetString(609250435)) & StringTable.GetString(609227382)))
        AppHelpers.VisitDate = Format(Today, StringTable.GetString(609250435))


        btnSave.Enabled = True
        Me.Close()
    End Sub

End Class
