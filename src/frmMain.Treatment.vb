Imports System.Math
Imports System.Security.Cryptography
Imports System.Text
Imports System.Management
Imports System.Drawing.Printing
Imports System.Data
Imports Ionic.Zip
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.Text.RegularExpressions.Regex
Imports System.Drawing.Text
Imports System.ComponentModel.LocalizableAttribute
Imports System.Drawing.SystemFonts
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Handles the treatment tab. It saves and reloads named drug lists and whole profiles, swaps a
    ''' drug for a brand, opens the preview, and shows, hides and filters a popup of drug forms.
    ''' Rows move between _dataTable, which holds the current visit's drugs, and the database
    ''' through AppHelpers.ExecuteCommand, using command text built by concatenation. The
    ''' frmNickDList and frmSOpt dialogs return their choice in AppHelpers.StatusText, which is
    ''' cleared first, so an empty value means nothing was chosen. Every loop uses the shared
    ''' AppHelpers.CurrentRow as its variable, so after a loop it holds the last row visited. The
    ''' loading routines end with LoadGrid so the grid shows the rows just written.
    ''' </summary>
    Private Sub SaveDrugList(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' InputBox returns an empty string on Cancel, so cancelling fails the length check below.
        Dim listName As String = "" & InputBox(StringTable.GetString(609235502), StringTable.GetString(609235482), "")
        ' One fixed string is stripped before the length check, so the check counts the name
        ' exactly as it will appear in the commands.
        listName = listName.Replace(StringTable.GetString(609250616), "")
        ' Accepts 2 to 20 characters inclusive. A one-letter name is rejected, and so is a
        ' 21-character one.
        If listName.Length < 2 Or listName.Length > 20 Then
            MsgBox(StringTable.GetString(609242074), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Return
        End If
        ' The name is asked for first, so an empty grid is reported only after the user has typed
        ' one.
        If DGV.RowCount = 0 Then
            MsgBox(StringTable.GetString(609235946), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Return
        End If
        ' For an existing name, any answer other than Yes returns with nothing written. Yes runs a
        ' command built from the name before the rows are inserted.
        If AppHelpers.RecordExists(StringTable.GetString(609235918) & listName & StringTable.GetString(609250616)) Then
            If MsgBox(StringTable.GetString(609235897) & AppHelpers.LineBreak & StringTable.GetString(609241928), MsgBoxStyle.Information + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Return
            AppHelpers.ExecuteCommand(StringTable.GetString(609235866) & listName & StringTable.GetString(609250616))
        End If
        ' Iterates _dataTable rather than the grid, writing one command per row. Each command
        ' carries the same four columns in the order OpenDrugList and LoadProfile read them back.
        For Each AppHelpers.CurrentRow In _dataTable.Rows
            ' Prefixing "" turns a null field into an empty string before SqlText handles it.
            AppHelpers.ExecuteCommand(StringTable.GetString(609235777) & listName & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609254146))) & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609255256))) & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609252666))) & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609253623))) & StringTable.GetString(609235733))
        Next
    End Sub

    Private Sub OpenDrugList(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _patientId = 0 Then Return
        ' Cleared here so that a dialog closed without a choice leaves it empty and the method
        ' returns on the next check.
        AppHelpers.StatusText = String.Empty
        My.Forms.frmNickDList.ShowDialog()
        If AppHelpers.StatusText = String.Empty Then Return
        ' The question appears only when the visit already has rows. Only a No answer runs the
        ' command keyed on _visitId. Either way the copy below still runs.
        If _dataTable.Rows.Count > 0 Then
            If MsgBox(StringTable.GetString(609235173), MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.No Then AppHelpers.ExecuteCommand(StringTable.GetString(609235156) & CStr(_visitId))
        End If
        ' The chosen name goes between the same opening and closing strings that SaveDrugList used
        ' around it.
        Dim adapter1 As New OleDb.OleDbDataAdapter(StringTable.GetString(609235121) & AppHelpers.StatusText & StringTable.GetString(609250616), AppHelpers.ConnectionString)
        Dim tb1 As New DataTable
        adapter1.Fill(tb1)
        For Each AppHelpers.CurrentRow In tb1.Rows
            ' Each stored row becomes one command tied to the current _visitId. The four columns
            ' are written in the order SaveDrugList saved them.
            AppHelpers.ExecuteCommand(StringTable.GetString(609236456) & CStr(_visitId) & StringTable.GetString(609254666) & StringTable.GetString(609250616) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609254146))) & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609255256))) & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609252666))) & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609253623))) & StringTable.GetString(609247311))
        Next
        MsgBox(StringTable.GetString(609235046), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        AppHelpers.PauseMilliseconds(1000)
        adapter1.Dispose()
        tb1.Dispose()
        ' Rebuilds the grid from the database, so the copied rows appear.
        LoadGrid()
    End Sub

    ''' <summary>
    ''' Unlike SaveDrugList, this requires a loaded patient.
    ''' </summary>
    Private Sub SaveProfile(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _patientId = 0 Then Return
        Dim ddText As String
        Dim dxText As String
        Dim profileName As String = "" & InputBox(StringTable.GetString(609235014), StringTable.GetString(609235482), "")
        profileName = profileName.Replace(StringTable.GetString(609250616), "")
        If profileName.Length < 2 Or profileName.Length > 20 Then
            MsgBox(StringTable.GetString(609242074), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Return
        End If
        If AppHelpers.RecordExists(StringTable.GetString(609234996) & profileName & StringTable.GetString(609250616)) Then
            If MsgBox(StringTable.GetString(609235437) & AppHelpers.LineBreak & StringTable.GetString(609241928), MsgBoxStyle.Information + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Return
            AppHelpers.ExecuteCommand(StringTable.GetString(609235403) & profileName & StringTable.GetString(609250616))
            ' Uses the drug-list prefix with the name repeated around a separator. This is the
            ' compound key the profile's drug rows are written under at 112 and read back under at
            ' 162.
            AppHelpers.ExecuteCommand(StringTable.GetString(609235866) & profileName & StringTable.GetString(609236114) & profileName & StringTable.GetString(609250616))
        End If
        ' Each list box is collapsed into one string so it fits a single column. LoadProfile
        ' splits it back with FillListBox.
        dxText = JoinListItems(lstDx)
        ddText = JoinListItems(lstDD)

        ' Writes one record for the whole profile. Text fields only have the fixed string removed,
        ' while the list strings and panel values go through SqlText. The option is stored as 0
        ' for optPnt5Lt and 1 otherwise, and the check boxes as 1 when checked. A combo with
        ' nothing selected stores its SelectedIndex of -1.
        AppHelpers.ExecuteCommand(StringTable.GetString(609235376) & profileName & StringTable.GetString(609247342) &
            cmbPnt1.Text.Replace(StringTable.GetString(609250616), "") & StringTable.GetString(609247342) &
            cmbPnt2.Text.Replace(StringTable.GetString(609250616), "") & StringTable.GetString(609247342) &
            cmbPnt3.Text.Replace(StringTable.GetString(609250616), "") & StringTable.GetString(609247342) &
            cmbPnt4.Text.Replace(StringTable.GetString(609250616), "") & StringTable.GetString(609247342) &
            cmbPnt5.Text.Replace(StringTable.GetString(609250616), "") & StringTable.GetString(609247347) &
            CStr(cmbPntS1.SelectedIndex) & StringTable.GetString(609254666) &
            CStr(cmbPntS2.SelectedIndex) & StringTable.GetString(609254666) &
            CStr(cmbPntS3.SelectedIndex) & StringTable.GetString(609254666) &
            CStr(cmbPntS4.SelectedIndex) & StringTable.GetString(609254666) &
            CStr(cmbPntS5.SelectedIndex) & StringTable.GetString(609247353) &
            txtPnt1.Text.Replace(StringTable.GetString(609250616), "") & StringTable.GetString(609247342) &
            txtPnt2.Text.Replace(StringTable.GetString(609250616), "") & StringTable.GetString(609247342) &
            txtPnt3.Text.Replace(StringTable.GetString(609250616), "") & StringTable.GetString(609247342) &
            txtPnt4.Text.Replace(StringTable.GetString(609250616), "") & StringTable.GetString(609247342) &
            txtPnt5.Text.Replace(StringTable.GetString(609250616), "") & StringTable.GetString(609247347) &
            IIf(optPnt5Lt.Checked, 0, 1) & StringTable.GetString(609247353) &
            SqlText(dxText) & StringTable.GetString(609247347) &
            IIf(chkDx.Checked, 1, 0) & StringTable.GetString(609247353) &
            SqlText(ddText) & StringTable.GetString(609247347) &
            IIf(chkDD.Checked, 1, 0) & StringTable.GetString(609247353) &
            SqlText(txtLPan.GetValue(True)) & StringTable.GetString(609247342) &
            SqlText(txtRPan.GetValue(True)) & StringTable.GetString(609247311))

        ' The drug rows are stored under the compound key profileName, separator, profileName, so
        ' they stay apart from plain drug lists of the same name.
        For Each AppHelpers.CurrentRow In _dataTable.Rows
            AppHelpers.ExecuteCommand(StringTable.GetString(609235777) & profileName & StringTable.GetString(609236114) & profileName & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609254146))) & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609255256))) & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609252666))) & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609253623))) & StringTable.GetString(609235218))
        Next
        MsgBox(StringTable.GetString(609226467), MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' OpenVisit also calls this right after a visit is chosen, so the profile dialog follows the
    ''' visit dialog.
    ''' </summary>
    Private Sub LoadProfile(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _patientId = 0 Then Return
        AppHelpers.StatusText = String.Empty
        My.Forms.frmSOpt.ShowDialog()
        If AppHelpers.StatusText = String.Empty Then Return
        ' The cursor is set back to default only on the last line.
        Me.Cursor = Cursors.WaitCursor
        AppHelpers.Reader = AppHelpers.ExecuteReader(StringTable.GetString(609226433) & AppHelpers.StatusText & StringTable.GetString(609250616))
        ' Only the first matching record is read. If none matches, the controls keep their current
        ' contents, but the drug-row copy below still runs.
        If AppHelpers.Reader.HasRows Then
            AppHelpers.Reader.Read()
            cmbPnt1.Text = "" & AppHelpers.Reader(StringTable.GetString(609237678))
            cmbPnt2.Text = "" & AppHelpers.Reader(StringTable.GetString(609237683))
            cmbPnt3.Text = "" & AppHelpers.Reader(StringTable.GetString(609237688))
            cmbPnt4.Text = "" & AppHelpers.Reader(StringTable.GetString(609237645))
            cmbPnt5.Text = "" & AppHelpers.Reader(StringTable.GetString(609237650))
            txtPnt1.Text = "" & AppHelpers.Reader(StringTable.GetString(609237607))
            txtPnt2.Text = "" & AppHelpers.Reader(StringTable.GetString(609237611))
            txtPnt3.Text = "" & AppHelpers.Reader(StringTable.GetString(609237631))
            txtPnt4.Text = "" & AppHelpers.Reader(StringTable.GetString(609237571))
            txtPnt5.Text = "" & AppHelpers.Reader(StringTable.GetString(609237591))
            ' Val gives 0 for non-numeric text. A stored -1 clears the selection, a stored 2 picks
            ' the third item, and an index past the item count throws.
            cmbPntS1.SelectedIndex = CInt(Val("" & AppHelpers.Reader(StringTable.GetString(609237595))))
            cmbPntS2.SelectedIndex = CInt(Val("" & AppHelpers.Reader(StringTable.GetString(609237551))))
            cmbPntS3.SelectedIndex = CInt(Val("" & AppHelpers.Reader(StringTable.GetString(609237555))))
            cmbPntS4.SelectedIndex = CInt(Val("" & AppHelpers.Reader(StringTable.GetString(609237511))))
            cmbPntS5.SelectedIndex = CInt(Val("" & AppHelpers.Reader(StringTable.GetString(609237515))))
            ' Left is set first and only a stored 1 switches to right, matching the 0/1 written by
            ' SaveProfile. Any other value leaves left selected.
            optPnt5Lt.Checked = True
            If AppHelpers.Reader(StringTable.GetString(609237964)) = 1 Then optPnt5Rt.Checked = True
            ' Each box is reset before the test, so a value other than 1 leaves it unchecked
            ' rather than keeping the old state.
            chkDx.Checked = False
            If AppHelpers.Reader(StringTable.GetString(609237982)) = 1 Then chkDx.Checked = True
            chkDD.Checked = False
            If AppHelpers.Reader(StringTable.GetString(609237923)) = 1 Then chkDD.Checked = True
            FillListBox("" & AppHelpers.Reader(StringTable.GetString(609244243)), lstDx)
            FillListBox("" & AppHelpers.Reader(StringTable.GetString(609237928)), lstDD)
            ' SetValue(True, …) mirrors the GetValue(True) calls SaveProfile used.
            txtLPan.SetValue(True, "" & AppHelpers.Reader(StringTable.GetString(609237951)))
            txtRPan.SetValue(True, "" & AppHelpers.Reader(StringTable.GetString(609237892)))
        End If
        ' Closed whether or not a record was found.
        AppHelpers.Reader.Close()
        If _dataTable.Rows.Count > 0 Then
            If MsgBox(StringTable.GetString(609235173), MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.No Then AppHelpers.ExecuteCommand(StringTable.GetString(609235156) & CStr(_visitId))
        End If
        Dim adapter1 As OleDb.OleDbDataAdapter
        Dim tb1 As DataTable
        ' StatusText appears on both sides of the separator, matching the compound key SaveProfile
        ' wrote its drug rows under.
        adapter1 = New OleDb.OleDbDataAdapter(StringTable.GetString(609235121) & AppHelpers.StatusText & StringTable.GetString(609236114) & AppHelpers.StatusText & StringTable.GetString(609250616), AppHelpers.ConnectionString)
        tb1 = New DataTable
        adapter1.Fill(tb1)
        For Each AppHelpers.CurrentRow In tb1.Rows
            AppHelpers.ExecuteCommand(StringTable.GetString(609236456) & CStr(_visitId) & StringTable.GetString(609254666) & StringTable.GetString(609250616) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609254146))) & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609255256))) & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609252666))) & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609253623))) & StringTable.GetString(609247311))
        Next
        MsgBox(StringTable.GetString(609226420), MsgBoxStyle.Information)
        AppHelpers.PauseMilliseconds(1000)
        adapter1.Dispose()
        tb1.Dispose()
        LoadGrid()
        ' Marks the record as changed, so ConfirmSaveChanges will prompt before the next open,
        ' preview or close.
        _hasChanges = True
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ReplaceDrugByBrand(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If DGV.RowCount = 0 Then
            MsgBox(StringTable.GetString(609226386), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Return
        End If
        ' A click on the header row has index -1 and is ignored.
        If e.RowIndex < 0 Then Return
        Try
            ' The selected grid position is mapped through _dataTable.DefaultView. This relies on
            ' DGV listing rows in that view's order.
            AppHelpers.CurrentRow = _dataTable.DefaultView(DGV.CurrentRow.Index).Row
            ' The brand name is taken from the clicked row's first column. The target row is
            ' identified by a column of the current drug row, appended without SqlText.
            AppHelpers.ExecuteCommand(StringTable.GetString(609235699) & SqlText("" & DGVBrand(0, e.RowIndex).Value) & StringTable.GetString(609235632) & AppHelpers.CurrentRow(StringTable.GetString(609245712)))
            ' The in-memory row is updated too, so the grid shows the new name without a reload.
            AppHelpers.CurrentRow(StringTable.GetString(609255256)) = "" & DGVBrand(0, e.RowIndex).Value
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub LoadBrands(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If _patientId = 0 Then Return
        Try
            Dim brands As New DataTable
            brands.Rows.Clear()
            ' Brands are queried by the clicked DGV row's value in a named column. A header click
            ' (row -1) throws and is swallowed.
            Dim adapter1 As New OleDb.OleDbDataAdapter(StringTable.GetString(609226352) & SqlText("" & DGV.Item(StringTable.GetString(609246193), e.RowIndex).Value) & StringTable.GetString(609250616), AppHelpers.ConnectionString)
            adapter1.Fill(brands)
            DGVBrand.DataSource = brands
        Catch ex As Exception

        End Try

        ' The tooltip is set on every call, including after a failure.
        ToolTip12.SetToolTip(DGVBrand, StringTable.GetString(609226679))
    End Sub

    Private Sub ShowPreview(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _patientId = 0 Then Return

        ' Offers to save first, so the preview reads stored data.
        ConfirmSaveChanges()

        ' The visit identity reaches the preview through shared AppHelpers members rather than
        ' through arguments.
        AppHelpers.VisitId = _visitId
        AppHelpers.PatientId = _patientId
        AppHelpers.VisitDate = _visitDate

        AppHelpers.IsReprint = False
        ' Opened modelessly, so this method returns at once.
        My.Forms.frmPreview.Show()
    End Sub

    Private Sub OnFormOrDoseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        tmrBtoE.Enabled = True
    End Sub

    ''' <summary>
    ''' Moves the panel onto tabTreat at a fixed spot. Panel1's height is set to 165, the same value
    ''' every hide handler restores.
    ''' </summary>
    Private Sub ShowPopup(ByVal sender As Object, ByVal e As System.EventArgs)
        panForm.Parent = tabTreat
        panForm.Location = New Point(45, 30)
        panForm.Visible = True
        panForm.BringToFront()
        Panel1.Height = 165
        tmrBtoE.Enabled = True
        lblPanForm.Text = StringTable.GetString(609226654) & cmbDrug.Text
    End Sub

    ''' <summary>
    ''' The layout is applied even when the drug box is blank or whitespace, but the panel is only
    ''' shown when there is text.
    ''' </summary>
    Private Sub ShowPopupIfText(ByVal sender As Object, ByVal e As System.EventArgs)
        panForm.Parent = tabTreat
        panForm.Location = New Point(45, 30)
        Panel1.Height = 165
        If cmbDrug.Text.Trim = String.Empty Then Return
        panForm.Visible = True
        panForm.BringToFront()
        tmrBtoE.Enabled = True
        lblPanForm.Text = StringTable.GetString(609226654) & cmbDrug.Text
    End Sub

    ''' <summary>
    ''' HidePopup, HidePopupAndSuggestions and HidePopupAndReset share this body and hide both
    ''' panels. HidePanel and HidePanelOnLeave hide only panForm, and HideSuggestions only panAuto.
    ''' </summary>
    Private Sub HidePopup(ByVal sender As System.Object, ByVal e As System.EventArgs)
        panForm.Visible = False
        panAuto.Visible = False
        Panel1.Height = 165
    End Sub

    Private Sub HidePopupAndSuggestions(ByVal sender As System.Object, ByVal e As System.EventArgs)
        panForm.Visible = False
        panAuto.Visible = False
        Panel1.Height = 165
    End Sub

    Private Sub HidePanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        panForm.Visible = False
    End Sub

    Private Sub HideSuggestions(ByVal sender As System.Object, ByVal e As System.EventArgs)
        panAuto.Visible = False
    End Sub

    Private Sub HidePopupAndReset(ByVal sender As Object, ByVal e As System.EventArgs)
        panForm.Visible = False
        panAuto.Visible = False
        Panel1.Height = 165
    End Sub

    Private Sub HidePanelOnLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        panForm.Visible = False
    End Sub

    ''' <summary>
    ''' Header clicks (row -1) are ignored.
    ''' </summary>
    Private Sub FillDetailsFromRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        If e.RowIndex < 0 Then Return
        cmbForm.Text = "" & DGVForm(StringTable.GetString(609244787), e.RowIndex).Value
        txtDose.Text = "" & DGVForm(StringTable.GetString(609244743), e.RowIndex).Value
        ' _isEditing is raised only while txtDAdv is filled. The form and dose boxes are filled
        ' with it False.
        _isEditing = True
        txtDAdv.Text = "" & DGVForm(StringTable.GetString(609244746), e.RowIndex).Value
        _isEditing = False
        panForm.Visible = False
        ' Hides the popup and moves focus to Add, so the chosen form, dose and advice can be added
        ' next.
        btnAdd.Focus()
    End Sub

    Private Sub OnDrugLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Capitalizes first, so the label shows the adjusted drug name.
        AppHelpers.CapitalizeWords(cmbDrug)
        lblPanForm.Text = StringTable.GetString(609226654) & cmbDrug.Text
    End Sub

    Private Sub OpenLinkInBrowser(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' Or evaluates both tests, and either index being -1 means a header cell, which is
        ' skipped.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Return
        ' CStr throws on an empty database cell, so such a click raises an exception here.
        AppHelpers.PendingText = CStr(DGVT1(e.ColumnIndex, e.RowIndex).Value)
        ' The cell text is appended to the same prefix LoadFontsAndData stores as the first
        ' _siteUrls value. Process.Start hands the result to the shell's default handler.
        System.Diagnostics.Process.Start(StringTable.GetString(609253065) & AppHelpers.PendingText)
    End Sub

    Private Sub FilterByText(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Filtering happens only while the popup is open and not while _ignoreComboChange masks
        ' changes during form load.
        If panForm.Visible = False Then Return
        If _ignoreComboChange = True Then Return
        If cmbDrug.Text.Trim = String.Empty Then
            ' An empty or whitespace drug box clears the filter, so every row shows.
            _briefTable.DefaultView.RowFilter = String.Empty
        Else
            ' If neither name option is checked, this stays empty and the assignment below clears
            ' the filter as well.
            Dim rowFilter As String = String.Empty
            If rbGNam.Checked = True Then
                ' Two fixed strings are removed from the typed text before it is placed between
                ' the filter's prefix and suffix.
                rowFilter = StringTable.GetString(609226575) & cmbDrug.Text.Replace(StringTable.GetString(609250616), "").Replace(StringTable.GetString(609226588), "") & StringTable.GetString(609254296)
            ElseIf rbTNam.Checked = True Then
                rowFilter = StringTable.GetString(609226532) & cmbDrug.Text.Replace(StringTable.GetString(609250616), "").Replace(StringTable.GetString(609226588), "") & StringTable.GetString(609254296)
            End If
            _briefTable.DefaultView.RowFilter = rowFilter
        End If
    End Sub

End Class
