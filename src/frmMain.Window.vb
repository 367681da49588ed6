' A patient-record child window that attaches itself to the MDI parent when it loads, fills its
' combo boxes and lookup lists, and applies the entry font to the data-entry controls. Opening a
' visit first offers to save unsaved edits, then shows frmNew modally. If the shared PatientId is
' nonzero afterwards, it copies PatientId, VisitId and VisitDate into the form's fields and
' reloads the profile. The Activated and FormClosing handlers keep a button in the parent's window
' toolbar in step with this form, using a key built from a fixed prefix plus the form's caption.
Option Explicit On
Imports System.Data
Imports System.Data.OleDb
Imports System.Security.Cryptography

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A pointer more than 58 pixels from the left edge sets PassedValue to 1. Anywhere else resets
    ''' it to 0, so the value follows the last mouse move only.
    ''' frmNew, which a click on the button opens, shows the tab of that index on its Load.
    ''' </summary>
    Private Sub OnOpenButtonMouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        If e.X > 58 Then
            PassedValue = 1
        Else
            PassedValue = 0
        End If
    End Sub

    Private Sub OnFormLoadInitialize(sender As Object, e As System.EventArgs) Handles MyBase.Load
        MdiParent = frmMDI

        Dock = DockStyle.Fill

        cmbOccu.SelectedIndex = 0
        cmbAge.SelectedIndex = 0

        ' The flag stays True through all the fills below and is lowered only after cmbForm and
        ' cmbDrug get their starting index, so code reading it can tell these programmatic changes
        ' from user selections.
        _ignoreComboChange = True

        PopulateNamedValues(cmbDrug, StringTable.GetString(609238096), String.Empty, False)
        PopulateNamedValues(cmbVGNam, StringTable.GetString(609251528), String.Empty, False)
        PopulateNamedValues(cmbView, StringTable.GetString(609251425), String.Empty, False)

        PopulateNamedValues(cmbForm, StringTable.GetString(609238031), String.Empty, False)

        PopulateListItems(cmbDx, StringTable.GetString(609238512), String.Empty, False, False, Nothing)
        PopulateListItems(cmbDD, StringTable.GetString(609238512), String.Empty, False, False, Nothing)

        ' The same extra entry goes at index 0 of cmbDrug and cmbForm after filling, so selecting
        ' index 0 next picks that entry and not a database item.
        cmbDrug.Items.Insert(0, StringTable.GetString(609250638))

        cmbForm.Items.Insert(0, StringTable.GetString(609250638))

        cmbForm.SelectedIndex = 0
        cmbDrug.SelectedIndex = 0


        _ignoreComboChange = False

        ' Runs after the flag is lowered, so changes made from here on are not covered by it.
        LoadFontsAndData()
        txtLPan.EditorToolbar.Visible = False
        txtRPan.EditorToolbar.Visible = False

        btnExit.Parent = Me

        ToolTip12.SetToolTip(DGVT2, StringTable.GetString(609238436))
        ToolTip12.SetToolTip(DGVT1, StringTable.GetString(609238436))
        ToolTip12.SetToolTip(DGVview, StringTable.GetString(609238421))

    End Sub

#Region "FORM CLOSING"

    Private Sub OpenVisit(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs)

        ' When the limit is reached, the message is shown and the form closes without opening the
        ' dialog.
        If IsLimitReached Then
            MsgBox(StringTable.GetString(609254591), MsgBoxStyle.Information)
            Me.Close()
        Else

            ' Unsaved edits are offered for saving before the dialog can replace the loaded
            ' record.
            ConfirmSaveChanges()

            frmNew.ShowDialog()

            ' A PatientId of 0 means nothing was chosen, so the current record stays loaded.
            If PatientId <> 0 Then
                ' The fields are set before LoadProfile runs, and this handler's own sender and e
                ' are passed on to it.
                _patientId = PatientId
                _visitId = VisitId
                _visitDate = VisitDate
                LoadProfile(sender, e)
            Else
                Exit Sub
            End If

        End If

    End Sub

    ''' <summary>
    ''' Prompts only when there are changes and a patient is loaded (_patientId &gt; 0). Yes clicks
    ''' btnSaveAll through PerformClick and then pauses 1000 ms; No does nothing. On closing, the
    ''' close goes ahead either way.
    ''' </summary>
    Private Sub ConfirmSaveChanges()


        If _hasChanges And _patientId > 0 Then

            If MsgBox(StringTable.GetString(609230993), MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then

                btnSaveAll.PerformClick()
                PauseMilliseconds(1000)

            End If

        End If


    End Sub


    Private Sub CheckWindowButton(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated

        ' If no button has the key, Items returns Nothing, and the error from setting Checked is
        ' skipped.
        On Error Resume Next

        Dim tBtn As ToolStripButton = frmMDI.tool_Windows.Items(StringTable.GetString(609230974) + Text)
        tBtn.Checked = True

    End Sub

    Private Sub OnFormClosingCleanup(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ConfirmSaveChanges()

        Try
            ' Uses the same key as CheckWindowButton, so it only matches if Text has not changed
            ' since the button was keyed. Any failure here is ignored so the close is not blocked.
            frmMDI.tool_Windows.Items.RemoveByKey(StringTable.GetString(609230974) + Text)
        Catch ex As Exception
        End Try

    End Sub

#End Region


    Private Sub LoadFontsAndData()

        ' _siteUrls gets eleven name-to-value pairs.
        _siteUrls.Add(StringTable.GetString(609230916), StringTable.GetString(609253065))
        _siteUrls.Add(StringTable.GetString(609230881), StringTable.GetString(609230861))
        _siteUrls.Add(StringTable.GetString(609231313), StringTable.GetString(609231265))
        _siteUrls.Add(StringTable.GetString(609231241), StringTable.GetString(609231211))
        _siteUrls.Add(StringTable.GetString(609231178), StringTable.GetString(609231159))
        _siteUrls.Add(StringTable.GetString(609238779), StringTable.GetString(609238693))
        _siteUrls.Add(StringTable.GetString(609238657), StringTable.GetString(609238681))
        _siteUrls.Add(StringTable.GetString(609238648), StringTable.GetString(609238623))
        _siteUrls.Add(StringTable.GetString(609238549), StringTable.GetString(609239039))
        _siteUrls.Add(StringTable.GetString(609239006), StringTable.GetString(609238970))
        _siteUrls.Add(StringTable.GetString(609238909), StringTable.GetString(609238872))

        ' Only the keys are listed. The mapped values stay in _siteUrls.
        For Each siteName As String In _siteUrls.Keys
            cmbAdd.Items.Add(siteName)
        Next

        ' Each text box gets auto-complete from a pair of table strings and its own backing source
        ' field.
        SetupAutoComplete(txtDose, StringTable.GetString(609251796), StringTable.GetString(609252666), _doseSource)
        SetupAutoComplete(txtAddress, StringTable.GetString(609247783), StringTable.GetString(609248449), _addressSource)
        SetupAutoComplete(txtCO, StringTable.GetString(609247764), StringTable.GetString(609248787), _complaintSource)

        ' Each control receives its own new Font built from the shared entry font name and size.
        cmbPnt1.Font = New Font(EntryFontName, EntryFontSize)
        cmbPnt2.Font = New Font(EntryFontName, EntryFontSize)
        cmbPnt3.Font = New Font(EntryFontName, EntryFontSize)
        cmbPnt4.Font = New Font(EntryFontName, EntryFontSize)
        cmbPnt5.Font = New Font(EntryFontName, EntryFontSize)
        txtPnt1.Font = New Font(EntryFontName, EntryFontSize)
        txtPnt2.Font = New Font(EntryFontName, EntryFontSize)
        txtPnt3.Font = New Font(EntryFontName, EntryFontSize)
        txtPnt4.Font = New Font(EntryFontName, EntryFontSize)
        txtPnt5.Font = New Font(EntryFontName, EntryFontSize)
        txtDAdv.Font = New Font(EntryFontName, EntryFontSize)

        ' The filter list uses a fixed size of 10, not EntryFontSize.
        lstWord.Font = New Font(EntryFontName, 10)
        dgvNick.Columns(StringTable.GetString(609246239)).DefaultCellStyle.Font = New Font(EntryFontName, EntryFontSize)
        DGVNick2.Columns(StringTable.GetString(609245338)).DefaultCellStyle.Font = New Font(EntryFontName, EntryFontSize)
        DGV.Columns(StringTable.GetString(609246172)).DefaultCellStyle.Font = New Font(EntryFontName, EntryFontSize)
        DGVForm.Columns(StringTable.GetString(609244746)).DefaultCellStyle.Font = New Font(EntryFontName, EntryFontSize)
        txtNote.GetEditor().Font = New Font(EntryFontName, EntryFontSize)

        Dim daData As New OleDb.OleDbDataAdapter(StringTable.GetString(609238808), ConnectionString)
        daData.Fill(_wordTable)

        ' The first column is made unique after the first fill. Any row from the next query that
        ' breaks this, or fails for another reason, is dropped by the empty Catch, and the loop
        ' continues.
        _wordTable.Columns(0).Unique = True

        ' Reader and CurrentRow are form-level members, not locals, so they keep the last values
        ' after this loop.
        Reader = ExecuteReader(StringTable.GetString(609238221))

        While Reader.Read()
            Try
                CurrentRow = _wordTable.NewRow
                CurrentRow(StringTable.GetString(609238176)) = Reader(StringTable.GetString(609252836))
                _wordTable.Rows.Add(CurrentRow)
            Catch ex As Exception

            End Try
        End While

        ' The list is bound only after both sources have been merged into _wordTable.
        lstWord.DataSource = _wordTable
        lstWord.DisplayMember = StringTable.GetString(609238176)

        Dim daData2 As New OleDb.OleDbDataAdapter(StringTable.GetString(609238198), ConnectionString)
        daData2.Fill(_briefTable)
        dgvBrief.DataSource = _briefTable

    End Sub

    Private Sub OnShortcutKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The three checks are independent: Ctrl+S saves, Ctrl+O opens and Ctrl+P previews, each
        ' by clicking the matching button.
        If e.Control = True And e.KeyCode = Keys.S Then
            btnSaveAll.PerformClick()
        End If

        If e.Control = True And e.KeyCode = Keys.O Then
            btnOpen.PerformClick()
        End If

        If e.Control = True And e.KeyCode = Keys.P Then
            btnPreview.PerformClick()
        End If

    End Sub

    Private Sub OnExitClicked(sender As Object, e As EventArgs)

        ' Closing raises FormClosing, so the save prompt and the toolbar button removal still run.
        Close()

    End Sub

End Class
