Imports System.Data.OleDb

''' <summary>
''' Form that shows one ID/name lookup table in a grid, chosen by AppHelpers.LookupTableNumber, and
''' lets the user add, rename, delete and filter its rows. Each change goes to the database first
''' and is then copied into the bound DataTable dt, so the table is never reloaded.
''' </summary>
Public Class frmSingle
    Dim da_List As OleDbDataAdapter
    ''' <summary>
    ''' In-memory copy of the lookup table and the grid's data source; add, save and delete change
    ''' it directly and call AcceptChanges so it matches the database without another Fill.
    ''' </summary>
    Dim dt As DataTable
    Dim myTabTH As String
    ''' <summary>
    ''' myAccTab, myAccColID and myAccColNam are set in Load and joined into every SQL statement and
    ''' the find filter; the ID column is always selected first and the name second, matching grid
    ''' columns 0/1 and dt indexes 0/1.
    ''' </summary>
    Dim myAccTab As String
    Dim myAccColID As String
    Dim myAccColNam As String
    ''' <summary>
    ''' Key returned by the insert in btnAdd_Click; -1 is treated as a failed insert.
    ''' </summary>
    Dim newID As Integer


    ''' <summary>
    ''' Disposes the form whenever it closes, whether through btnExit or any other way.
    ''' </summary>
    Private Sub me_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Only case 2 also enlarges the font of the grid's name column and the text box; the other
        ' cases just set the caption, table and column names.
        Select Case AppHelpers.LookupTableNumber
            Case 2 'sbu
                myTabTH = "สบู่"
                myAccTab = "TabSabu"
                myAccColID = "ID"
                myAccColNam = "Sabu"
                Me.DGV.Columns(1).DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 12)
                Me.txtNam.Font = New System.Drawing.Font("Tahoma", 12)
            Case 3 'gmtype
                myTabTH = "กลุ่มชนิดสินค้า (กิโล)"
                myAccTab = "TabBrandCategory"
                myAccColNam = "BrandCat"
                myAccColID = "ID"
            Case 4 'gmitem
                myTabTH = "กลุ่มรายการสินค้า (สต๊อค)"
                myAccTab = "TabGMType"
                myAccColNam = "GMType"
                myAccColID = "ID"
            Case 5 'offer
                myTabTH = "Offer"
                myAccTab = "TabOfferName"
                myAccColID = "ID"
                myAccColNam = "OfferNam"
            Case 6 'Stok 
                myTabTH = ""
                myAccTab = ""
                myAccColNam = ""
                myAccColID = ""
        End Select

        '- make SqlCode ของ Load----
        AppHelpers.PendingText = "SELECT " & myAccColID & ", " & myAccColNam & " FROM " & myAccTab & _
                    " ORDER BY " & myAccColNam

        Me.lblCap.Text = myTabTH
        Me.Text = myTabTH
        Me.DGV.Columns(1).HeaderText = myTabTH
        ' Binds the designer's columns to the query's columns by name, so column 0 holds the ID
        ' used in UPDATE/DELETE and column 1 holds the name.
        Me.DGV.Columns(0).DataPropertyName = myAccColID '-------- ID
        Me.DGV.Columns(1).DataPropertyName = myAccColNam '------ ชื่อ tab

        dt = New DataTable
        da_List = New OleDbDataAdapter(AppHelpers.PendingText, AppHelpers.ConnectionString)
        da_List.Fill(dt)
        Me.DGV.DataSource = dt

        Me.lblStatus.Text = Me.DGV.RowCount & " รายการ"

    End Sub

    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        mySingleEditMode(True)
    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click

        Me.txtNam.Text = ""
        mySingleEditMode(True, True)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        '-----------------------------  get current valuse
        If Me.DGV.CurrentRow IsNot Nothing Then Me.txtNam.Text = Me.DGV.Item(1, Me.DGV.CurrentRow.Index).Value
        '---------------------------------
        mySingleEditMode(False)

    End Sub
    ''' <summary>
    ''' Switches between browse mode (myMode False) and edit mode. In edit mode with myAdd False,
    ''' Save, Add and Cancel are shown. With myAdd True only Add and Cancel are shown, because Save
    ''' is hidden again below.
    ''' </summary>
    Private Sub mySingleEditMode(ByVal myMode As Boolean, Optional ByVal myAdd As Boolean = False)
        '--------------------------- ต่างกัน ปุ่ม แก้, เพิ่ม
        '----------------------------------------------
        Me.btnEdit.Visible = Not myMode
        Me.btnDel.Visible = Not myMode
        Me.btnNew.Visible = Not myMode
        ' Disabling the grid pins CurrentRow while editing; btnSave_Click relies on it to pick the
        ' row to update, and RowEnter cannot overwrite the typed text.
        Me.DGV.Enabled = Not myMode
        Me.txtNam.ReadOnly = Not myMode
        '-----------------------------------------
        Me.btnSave.Visible = myMode
        Me.btnCancel.Visible = myMode
        Me.btnAdd.Visible = myMode

        If myMode = True Then
            'ปุ่มบันทึก
            Me.btnSave.Visible = Not myAdd
            ' Enter triggers Save when editing and Add when adding; Escape triggers Cancel.
            Me.AcceptButton = Me.btnSave
            If myAdd = True Then
                Me.AcceptButton = Me.btnAdd
            End If

            '----- ต่าง
            Me.CancelButton = Me.btnCancel
            Me.txtNam.Focus()
        Else
            '---------------
            Me.CancelButton = Me.btnExit
            ' Back in browse mode, Enter starts a new entry, Escape closes the form, and the count
            ' is refreshed after any add or delete.
            Me.AcceptButton = Me.btnNew
            '---------------------- อัพเดท status
            lblStatus.Text = Me.DGV.RowCount & " รายการ"
            Me.DGV.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Strips single quotes and rejects an empty name. Then it inserts the row, appends it to dt
    ''' with the returned key and leaves edit mode. On failure it stays in edit mode so the user can
    ''' correct the name.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        'แก้ "'" เป็น " ไม่งั้นติด SQL ------------------
        Me.txtNam.Text = Me.txtNam.Text.Replace("'", String.Empty)

        '----------- ถ้า ชื่อไม่ใส่ตก ----
        If Me.txtNam.Text = String.Empty Then
            MsgBox("กรุณาใส่ ชื่อด้วยครับ", vbCritical)
            Me.txtNam.Focus()
        Else
            Try
                ' The insert text is built from StringTable pieces around the table name, the name
                ' column and the entered name; the returned key is converted with CInt.
                newID = CInt(AppHelpers.ExecuteInsertAndGetId(StringTable.GetString(609279785) & myAccTab & _
                     StringTable.GetString(609286443) & myAccColNam & StringTable.GetString(609279750) & _
                     Me.txtNam.Text & StringTable.GetString(609247311)))
                Select Case newID
                    Case -1
                        ' A -1 key is turned into an exception so the same Catch handles it as any
                        ' other insert failure.
                        Throw New Exception(StringTable.GetString(609254681))
                End Select

                ' The new row gets the database key in column 0 and the name in column 1.
                ' AcceptChanges marks it unchanged, so a later RejectChanges will not remove it.
                AppHelpers.CurrentRow = dt.NewRow
                AppHelpers.CurrentRow(0) = newID
                AppHelpers.CurrentRow(1) = Me.txtNam.Text
                dt.Rows.Add(AppHelpers.CurrentRow)
                dt.AcceptChanges()
                MsgBox("บันทึกเรียบร้อยแล้ว", vbInformation)
            Catch ex As Exception
                ' A message is treated as a duplicate-name error only when "duplicate" appears
                ' after its first character; any other message is shown as is.
                If ex.Message.ToLower.IndexOf("duplicate") > 0 Then
                    MsgBox("ชื่อนี้ ซ้ำ!, มีอยู่แล้ว ไม่สามารถ save ได้", vbInformation)
                Else
                    MsgBox(ex.Message)
                End If
                ' RejectChanges rolls back any dt change not yet accepted; Exit Sub keeps the form
                ' in edit mode.
                dt.RejectChanges()
                Exit Sub
            End Try
            '--------------------------
            mySingleEditMode(False)
            If Me.DGV.RowCount = 0 Then Exit Sub
            ' The appended row is last in dt, so the code selects, focuses and scrolls to the last
            ' grid row to show it.
            Me.DGV.Rows(Me.DGV.Rows.Count - 1).Selected = True
            Me.DGV.CurrentCell = Me.DGV.Item(1, Me.DGV.Rows.Count - 1)
            Me.DGV.FirstDisplayedScrollingRowIndex = Me.DGV.Rows.Count - 1
        End If

    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click

        'แก้ "'" เป็น " ไม่งั้นติด SQL ------------------
        Me.txtNam.Text = Me.txtNam.Text.Replace("'", String.Empty)

        '----------- ถ้า ชื่อไม่ใส่ตก ----
        If Me.txtNam.Text = String.Empty Then
            MsgBox("กรุณาใส่ ชื่อด้วยครับ", vbCritical)
            Me.txtNam.Focus()
            Exit Sub
        End If

        'เช็ค ว่าซ้ำรึป่าว
        '----------------------
        Try
            ' With table 5, name "Promo" and ID 7 this runs "UPDATE TabOfferName SET OfferNam =
            ' 'Promo' WHERE ID=7".
            AppHelpers.ExecuteCommand("UPDATE " & myAccTab & " SET " & myAccColNam & " = '" & Me.txtNam.Text & _
                "' WHERE " & myAccColID & "=" & Me.DGV.Item(0, Me.DGV.CurrentRow.Index).Value)

            ' The grid is bound to dt's DefaultView, so the grid row index is used to find the
            ' same row in the view and rename it locally.
            AppHelpers.CurrentRow = dt.DefaultView.Item(Me.DGV.CurrentRow.Index).Row
            AppHelpers.CurrentRow(1) = Me.txtNam.Text
            dt.AcceptChanges()

            MsgBox("Update แล้วครับ", vbInformation)
        Catch ex As Exception
            If ex.Message.ToLower.IndexOf("duplicate") > 0 Then
                MsgBox("ชื่อนี้ ซ้ำ!, มีอยู่แล้ว ไม่สามารถ save ได้", vbInformation)
            Else
                MsgBox(ex.Message)
            End If
            dt.RejectChanges()
            Exit Sub
        End Try

        '--------------------------
        mySingleEditMode(False)

    End Sub

    ''' <summary>
    ''' Deletes the current row after confirmation unless its name equals one of two StringTable
    ''' values, which are skipped silently. For tables 3–5 it first checks whether the ID is still
    ''' in use.
    ''' </summary>
    Private Sub btnDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If Me.DGV.CurrentRow Is Nothing Then Exit Sub
        AppHelpers.StatusText = Me.DGV.Item(1, Me.DGV.CurrentRow.Index).Value
        If AppHelpers.StatusText = StringTable.GetString(609251401) Or AppHelpers.StatusText = StringTable.GetString(609250051) Then
            Exit Sub
        End If

        Try
            If MsgBox(StringTable.GetString(609240986) & AppHelpers.StatusText & StringTable.GetString(609240902), _
                      vbYesNo Or vbInformation, StringTable.GetString(609240910)) = MsgBoxResult.No Then
                Exit Sub
            End If

            ' The row's ID is kept in AppHelpers.CellColumnIndex for the in-use check and the
            ' DELETE.
            AppHelpers.CellColumnIndex = CInt(Me.DGV.Item(0, Me.DGV.CurrentRow.Index).Value)

            '----- ยังมีการใช้อยู่ ห้ามลบ
            Select Case AppHelpers.LookupTableNumber
                Case 3
                    ' "" & plus Val turns the lookup result into a number, so an empty or Nothing
                    ' result gives 0; any value above 0 blocks deletion with a message. Table 2
                    ' gets no such check.
                    AppHelpers.PassIndex = CInt(Val("" & AppHelpers.ScalarLookup(StringTable.GetString(609243014), StringTable.GetString(609243028), _
                        StringTable.GetString(609279137) & AppHelpers.CellColumnIndex)))
                    If AppHelpers.PassIndex > 0 Then
                        MsgBox(StringTable.GetString(609279152) & AppHelpers.LineBreak & StringTable.GetString(609279098), vbCritical)
                        Exit Sub
                    End If
                Case 4
                    AppHelpers.PassIndex = CInt(Val("" & AppHelpers.ScalarLookup(StringTable.GetString(609240924), StringTable.GetString(609240874), _
                        StringTable.GetString(609278977) & AppHelpers.CellColumnIndex)))
                    If AppHelpers.PassIndex > 0 Then
                        MsgBox(StringTable.GetString(609278992) & AppHelpers.LineBreak & StringTable.GetString(609240275), vbCritical)
                        Exit Sub
                    End If
                Case 5
                    AppHelpers.PassIndex = CInt(Val("" & AppHelpers.ScalarLookup(StringTable.GetString(609279446), StringTable.GetString(609279396), _
                        StringTable.GetString(609279412) & AppHelpers.CellColumnIndex)))
                    If AppHelpers.PassIndex > 0 Then
                        MsgBox(StringTable.GetString(609279363) & AppHelpers.LineBreak & StringTable.GetString(609279098), vbCritical)
                        Exit Sub
                    End If
            End Select

            ' The DELETE runs before dt is touched, so if it throws, the row stays in the grid and
            ' only the error message is shown.
            AppHelpers.ExecuteCommand(StringTable.GetString(609279299) & myAccTab & StringTable.GetString(609279312) & _
                myAccColID & "=" & AppHelpers.CellColumnIndex)

            AppHelpers.CurrentRow = dt.DefaultView.Item(Me.DGV.CurrentRow.Index).Row
            ' Delete followed by AcceptChanges removes the row from dt, and the grid drops it.
            AppHelpers.CurrentRow.Delete()
            dt.AcceptChanges()

            ' For table 2 a second command using the same ID runs; its errors are swallowed so
            ' they cannot turn the finished delete into an error message.
            If AppHelpers.LookupTableNumber = 2 Then
                Try
                    AppHelpers.ExecuteCommand(StringTable.GetString(609279266) & AppHelpers.CellColumnIndex)
                Catch ex As Exception
                End Try
            End If

            MsgBox(StringTable.GetString(609240191), vbInformation)
        Catch ex As Exception
            MsgBox(ex.Message, vbInformation)
        End Try

        '---------------------- อัพเดท status
        Me.lblStatus.Text = Me.DGV.RowCount & " รายการ"
        Me.DGV.Focus()
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub


    Private Sub DGV_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        ' A header-row double-click has RowIndex -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        ' "" & turns a Nothing value into an empty string before it is placed in the text box.
        Me.txtNam.Text = "" & Me.DGV.Item(1, e.RowIndex).Value
        Me.btnEdit.PerformClick()
    End Sub

    Private Sub DGV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGV.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' The Delete key goes through btnDel, so the same checks and confirmation apply.
            Me.btnDel.PerformClick()
        End If
    End Sub
    Private Sub DGV_RowEntered(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.RowEnter
        ' Keeps txtNam showing the name of whichever row the grid moves to while browsing.
        Me.txtNam.Text = "" & Me.DGV.Item(1, e.RowIndex).Value
    End Sub

    Private Sub txtFind_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFind.TextChanged
        'ต้อง เพราะ ชื่อข้างใน อาจจะ ว่าง แล้ว เจอ ผิดก็ได้ เช็คก่อน---------------
        If Me.txtFind.Text = String.Empty Then
            ' An empty search clears the filter and shows all rows again.
            dt.DefaultView.RowFilter = String.Empty
            lblStatus.Text = Me.DGV.RowCount & " รายการ..."
            Exit Sub
        End If
        ' Typing "ab" with table 2 gives the filter "Sabu Like '%ab%'"; quotes are stripped so
        ' they cannot end the quoted pattern.
        dt.DefaultView.RowFilter = myAccColNam & " Like '%" & _
            Me.txtFind.Text.Replace("'", String.Empty) & "%'"
        lblStatus.Text = Me.DGV.RowCount & " รายการ..."
    End Sub

    Private Sub txtNam_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNam.LostFocus
        ' The text box itself is passed to AppHelpers.CapitalizeWords each time it loses focus.
        AppHelpers.CapitalizeWords(sender)
    End Sub

End Class
