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


    Private Sub AddEntry(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Vendor As String = "" & InputBox(StringTable.GetString(609235502), StringTable.GetString(609235482), "")
        Vendor = Vendor.Replace(StringTable.GetString(609250616), "")
        If Vendor.Length < 2 Or Vendor.Length > 20 Then
            MsgBox(StringTable.GetString(609242074), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Return
        End If
        If DataGridView2.RowCount = 0 Then
            MsgBox(StringTable.GetString(609235946), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Return
        End If
        If AppHelpers.RecordExists(StringTable.GetString(609235918) & Vendor & StringTable.GetString(609250616)) Then
            If MsgBox(StringTable.GetString(609235897) & AppHelpers.LineBreak & StringTable.GetString(609241928), MsgBoxStyle.Information + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Return
            AppHelpers.ExecuteCommand(StringTable.GetString(609235866) & Vendor & StringTable.GetString(609250616))
        End If
        For Each AppHelpers.CurrentRow In _dataTable.Rows
            AppHelpers.ExecuteCommand(StringTable.GetString(609235777) & Vendor & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609254146))) & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609255256))) & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609252666))) & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609253623))) & StringTable.GetString(609235733))
        Next
    End Sub

    Private Sub CopyRecords(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _currentId = 0 Then Return
        AppHelpers.StatusText = String.Empty
        My.Forms.frmNickDList.ShowDialog()
        If AppHelpers.StatusText = String.Empty Then Return
        If _dataTable.Rows.Count > 0 Then
            If MsgBox(StringTable.GetString(609235173), MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.No Then AppHelpers.ExecuteCommand(StringTable.GetString(609235156) & CStr(_currentId2))
        End If
        Dim adapter1 As New OleDb.OleDbDataAdapter(StringTable.GetString(609235121) & AppHelpers.StatusText & StringTable.GetString(609250616), AppHelpers.ConnectionString)
        Dim tb1 As New DataTable
        adapter1.Fill(tb1)
        For Each AppHelpers.CurrentRow In tb1.Rows
            AppHelpers.ExecuteCommand(StringTable.GetString(609236456) & CStr(_currentId2) & StringTable.GetString(609254666) & StringTable.GetString(609250616) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609254146))) & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609255256))) & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609252666))) & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609253623))) & StringTable.GetString(609247311))
        Next
        MsgBox(StringTable.GetString(609235046), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        AppHelpers.PauseMilliseconds(1000)
        adapter1.Dispose()
        tb1.Dispose()
        LoadGrid()
    End Sub

    Private Sub SaveRecord2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _currentId = 0 Then Return
        Dim VendorPNRa As String
        Dim VendorRa As String
        Dim VendorLP As String = "" & InputBox(StringTable.GetString(609235014), StringTable.GetString(609235482), "")
        VendorLP = VendorLP.Replace(StringTable.GetString(609250616), "")
        If VendorLP.Length < 2 Or VendorLP.Length > 20 Then
            MsgBox(StringTable.GetString(609242074), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Return
        End If
        If AppHelpers.RecordExists(StringTable.GetString(609234996) & VendorLP & StringTable.GetString(609250616)) Then
            If MsgBox(StringTable.GetString(609235437) & AppHelpers.LineBreak & StringTable.GetString(609241928), MsgBoxStyle.Information + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Return
            AppHelpers.ExecuteCommand(StringTable.GetString(609235403) & VendorLP & StringTable.GetString(609250616))
            AppHelpers.ExecuteCommand(StringTable.GetString(609235866) & VendorLP & StringTable.GetString(609236114) & VendorLP & StringTable.GetString(609250616))
        End If
        VendorRa = JoinListItems(ItemListBox)
        VendorPNRa = JoinListItems(GetItemsListBox)

        AppHelpers.ExecuteCommand(StringTable.GetString(609235376) & VendorLP & StringTable.GetString(609247342) &
            CommentTextBox.Text.Replace(StringTable.GetString(609250616), "") & StringTable.GetString(609247342) &
            PathTextBox.Text.Replace(StringTable.GetString(609250616), "") & StringTable.GetString(609247342) &
            DescriptionTextBox.Text.Replace(StringTable.GetString(609250616), "") & StringTable.GetString(609247342) &
            ValueTextBox.Text.Replace(StringTable.GetString(609250616), "") & StringTable.GetString(609247342) &
            NameTextBox.Text.Replace(StringTable.GetString(609250616), "") & StringTable.GetString(609247347) &
            CStr(SortComboBox.SelectedIndex) & StringTable.GetString(609254666) &
            CStr(cmbPntS2.SelectedIndex) & StringTable.GetString(609254666) &
            CStr(TargetComboBox.SelectedIndex) & StringTable.GetString(609254666) &
            CStr(cmbPntS4.SelectedIndex) & StringTable.GetString(609254666) &
            CStr(GetThirdComboBox.SelectedIndex) & StringTable.GetString(609247353) &
            GetFourthTextBox.Text.Replace(StringTable.GetString(609250616), "") & StringTable.GetString(609247342) &
            GetFifteenthTextBox.Text.Replace(StringTable.GetString(609250616), "") & StringTable.GetString(609247342) &
            GetThirdTextBox.Text.Replace(StringTable.GetString(609250616), "") & StringTable.GetString(609247342) &
            GetFifthTextBox.Text.Replace(StringTable.GetString(609250616), "") & StringTable.GetString(609247342) &
            GetSecondTextBox.Text.Replace(StringTable.GetString(609250616), "") & StringTable.GetString(609247347) &
            IIf(GetFirstRadioButton.Checked, 0, 1) & StringTable.GetString(609247353) &
            SqlText(VendorRa) & StringTable.GetString(609247347) &
            IIf(GetEnableCheckBox.Checked, 1, 0) & StringTable.GetString(609247353) &
            SqlText(VendorPNRa) & StringTable.GetString(609247347) &
            IIf(GetOptionCheckBox.Checked, 1, 0) & StringTable.GetString(609247353) &
            SqlText(GetLevelGauge.GetValue(True)) & StringTable.GetString(609247342) &
            SqlText(GetProgressGauge.GetValue(True)) & StringTable.GetString(609247311))

        For Each AppHelpers.CurrentRow In _dataTable.Rows
            AppHelpers.ExecuteCommand(StringTable.GetString(609235777) & VendorLP & StringTable.GetString(609236114) & VendorLP & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609254146))) & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609255256))) & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609252666))) & StringTable.GetString(609247342) &
                SqlText("" & AppHelpers.CurrentRow(StringTable.GetString(609253623))) & StringTable.GetString(609235218))
        Next
        MsgBox(StringTable.GetString(609226467), MsgBoxStyle.Information)
    End Sub

    Private Sub LoadRecord(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _currentId = 0 Then Return
        AppHelpers.StatusText = String.Empty
        My.Forms.frmSOpt.ShowDialog()
        If AppHelpers.StatusText = String.Empty Then Return
        Me.Cursor = Cursors.WaitCursor
        AppHelpers.Reader = AppHelpers.ExecuteReader(StringTable.GetString(609226433) & AppHelpers.StatusText & StringTable.GetString(609250616))
        If AppHelpers.Reader.HasRows Then
            AppHelpers.Reader.Read()
            CommentTextBox.Text = "" & AppHelpers.Reader(StringTable.GetString(609237678))
            PathTextBox.Text = "" & AppHelpers.Reader(StringTable.GetString(609237683))
            DescriptionTextBox.Text = "" & AppHelpers.Reader(StringTable.GetString(609237688))
            ValueTextBox.Text = "" & AppHelpers.Reader(StringTable.GetString(609237645))
            NameTextBox.Text = "" & AppHelpers.Reader(StringTable.GetString(609237650))
            GetFourthTextBox.Text = "" & AppHelpers.Reader(StringTable.GetString(609237607))
            GetFifteenthTextBox.Text = "" & AppHelpers.Reader(StringTable.GetString(609237611))
            GetThirdTextBox.Text = "" & AppHelpers.Reader(StringTable.GetString(609237631))
            GetFifthTextBox.Text = "" & AppHelpers.Reader(StringTable.GetString(609237571))
            GetSecondTextBox.Text = "" & AppHelpers.Reader(StringTable.GetString(609237591))
            SortComboBox.SelectedIndex = CInt(Val("" & AppHelpers.Reader(StringTable.GetString(609237595))))
            cmbPntS2.SelectedIndex = CInt(Val("" & AppHelpers.Reader(StringTable.GetString(609237551))))
            TargetComboBox.SelectedIndex = CInt(Val("" & AppHelpers.Reader(StringTable.GetString(609237555))))
            cmbPntS4.SelectedIndex = CInt(Val("" & AppHelpers.Reader(StringTable.GetString(609237511))))
            GetThirdComboBox.SelectedIndex = CInt(Val("" & AppHelpers.Reader(StringTable.GetString(609237515))))
            GetFirstRadioButton.Checked = True
            If AppHelpers.Reader(StringTable.GetString(609237964)) = 1 Then optPnt5Rt.Checked = True
            GetEnableCheckBox.Checked = False
            If AppHelpers.Reader(StringTable.GetString(609237982)) = 1 Then GetEnableCheckBox.Checked = True
            GetOptionCheckBox.Checked = False
            If AppHelpers.Reader(StringTable.GetString(609237923)) = 1 Then GetOptionCheckBox.Checked = True
            FillListBox("" & AppHelpers.Reader(StringTable.GetString(609244243)), ItemListBox)
            FillListBox("" & AppHelpers.Reader(StringTable.GetString(609237928)), GetItemsListBox)
            GetLevelGauge.SetValue(True, "" & AppHelpers.Reader(StringTable.GetString(609237951)))
            GetProgressGauge.SetValue(True, "" & AppHelpers.Reader(StringTable.GetString(609237892)))
        End If
        AppHelpers.Reader.Close()
        If _dataTable.Rows.Count > 0 Then
            If MsgBox(StringTable.GetString(609235173), MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.No Then AppHelpers.ExecuteCommand(StringTable.GetString(609235156) & CStr(_currentId2))
        End If
        Dim adapter1 As OleDb.OleDbDataAdapter
        Dim tb1 As DataTable
        adapter1 = New OleDb.OleDbDataAdapter(StringTable.GetString(609235121) & AppHelpers.StatusText & StringTable.GetString(609236114) & AppHelpers.StatusText & StringTable.GetString(609250616), AppHelpers.ConnectionString)
        tb1 = New DataTable
        adapter1.Fill(tb1)
        For Each AppHelpers.CurrentRow In tb1.Rows
            AppHelpers.ExecuteCommand(StringTable.GetString(609236456) & CStr(_currentId2) & StringTable.GetString(609254666) & StringTable.GetString(609250616) &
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
        _hasLoaded = True
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ApplyCellEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If DataGridView2.RowCount = 0 Then
            MsgBox(StringTable.GetString(609226386), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Return
        End If
        If e.RowIndex < 0 Then Return
        Try
            AppHelpers.CurrentRow = _dataTable.DefaultView(DataGridView2.CurrentRow.Index).Row
            AppHelpers.ExecuteCommand(StringTable.GetString(609235699) & SqlText("" & DataGridView1(0, e.RowIndex).Value) & StringTable.GetString(609235632) & AppHelpers.CurrentRow(StringTable.GetString(609245712)))
            AppHelpers.CurrentRow(StringTable.GetString(609255256)) = "" & DataGridView1(0, e.RowIndex).Value
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub RefreshGrid(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If _currentId = 0 Then Return
        Try
            Dim Vendor As New DataTable
            Vendor.Rows.Clear()
            Dim adapter1 As New OleDb.OleDbDataAdapter(StringTable.GetString(609226352) & SqlText("" & DataGridView2.Item(StringTable.GetString(609246193), e.RowIndex).Value) & StringTable.GetString(609250616), AppHelpers.ConnectionString)
            adapter1.Fill(Vendor)
            DataGridView1.DataSource = Vendor
        Catch ex As Exception

        End Try

        ToolTip1.SetToolTip(DataGridView1, StringTable.GetString(609226679))
    End Sub

    Private Sub OpenEditor(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _currentId = 0 Then Return

        ConfirmSaveChanges()

        AppHelpers.VisitId = _currentId2
        AppHelpers.PatientId = _currentId
        AppHelpers.VisitDate = _currentName

        AppHelpers.IsReprint = False
        My.Forms.frmPreview.Show()
    End Sub

    Private Sub EnableActionButtons(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetAnimationTimer.Enabled = True
    End Sub

    Private Sub ShowPopup(ByVal sender As Object, ByVal e As System.EventArgs)
        GetPanel1.Parent = SearchTabPage
        GetPanel1.Location = New Point(45, 30)
        GetPanel1.Visible = True
        GetPanel1.BringToFront()
        Panel1.Height = 165
        GetAnimationTimer.Enabled = True
        GetLabel3.Text = StringTable.GetString(609226654) & ComboBox5.Text
    End Sub

    Private Sub ShowPopupIfText(ByVal sender As Object, ByVal e As System.EventArgs)
        GetPanel1.Parent = SearchTabPage
        GetPanel1.Location = New Point(45, 30)
        Panel1.Height = 165
        If ComboBox5.Text.Trim = String.Empty Then Return
        GetPanel1.Visible = True
        GetPanel1.BringToFront()
        GetAnimationTimer.Enabled = True
        GetLabel3.Text = StringTable.GetString(609226654) & ComboBox5.Text
    End Sub

    Private Sub HidePopup(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetPanel1.Visible = False
        Panel7.Visible = False
        Panel1.Height = 165
    End Sub

    Private Sub HidePopupAndSuggestions(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetPanel1.Visible = False
        Panel7.Visible = False
        Panel1.Height = 165
    End Sub

    Private Sub HidePanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetPanel1.Visible = False
    End Sub

    Private Sub HideSuggestions(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Panel7.Visible = False
    End Sub

    Private Sub HidePopupAndReset(ByVal sender As Object, ByVal e As System.EventArgs)
        GetPanel1.Visible = False
        Panel7.Visible = False
        Panel1.Height = 165
    End Sub

    Private Sub HidePanelOnLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetPanel1.Visible = False
    End Sub

    Private Sub FillDetailsFromRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        If e.RowIndex < 0 Then Return
        ComboBox4.Text = "" & GetFirstGrid(StringTable.GetString(609244787), e.RowIndex).Value
        TextBox2.Text = "" & GetFirstGrid(StringTable.GetString(609244743), e.RowIndex).Value
        _isEditing = True
        cmbIsbnClipboard.Text = "" & GetFirstGrid(StringTable.GetString(609244746), e.RowIndex).Value
        _isEditing = False
        GetPanel1.Visible = False
        BrowseButton.Focus()
    End Sub

    Private Sub SearchAndShow(ByVal sender As Object, ByVal e As System.EventArgs)
        AppHelpers.CapitalizeWords(ComboBox5)
        GetLabel3.Text = StringTable.GetString(609226654) & ComboBox5.Text
    End Sub

    Private Sub OpenLinkInBrowser(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Return
        AppHelpers.PendingText = CStr(DataGridView3(e.ColumnIndex, e.RowIndex).Value)
        System.Diagnostics.Process.Start(StringTable.GetString(609253065) & AppHelpers.PendingText)
    End Sub

    Private Sub FilterByText(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetPanel1.Visible = False Then Return
        If _ignoreComboChange = True Then Return
        If ComboBox5.Text.Trim = String.Empty Then
            _briefTable.DefaultView.RowFilter = String.Empty
        Else
            Dim rowFilter As String = String.Empty
            If GetRadio2.Checked = True Then
                rowFilter = StringTable.GetString(609226575) & ComboBox5.Text.Replace(StringTable.GetString(609250616), "").Replace(StringTable.GetString(609226588), "") & StringTable.GetString(609254296)
            ElseIf GetRadio1.Checked = True Then
                rowFilter = StringTable.GetString(609226532) & ComboBox5.Text.Replace(StringTable.GetString(609250616), "").Replace(StringTable.GetString(609226588), "") & StringTable.GetString(609254296)
            End If
            _briefTable.DefaultView.RowFilter = rowFilter
        End If
    End Sub

End Class
