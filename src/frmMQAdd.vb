' Lets the user add a drug record by entering a name and choosing or typing a generic group, a
' therapeutic category and a group. Load fills the three combos and sets defaults. Picking a
' generic group looks up a matching category in DataTakenTemp. btnAdd validates the entries, asks
' for confirmation and resolves each combo to an id: a listed item supplies its own id, while
' typed text is looked up by name. It then writes a group–category link row and the main record,
' and hands the generic id back through AppHelpers.PassedValue before closing.
Option Strict Off
Option Explicit On
Imports System.Data
Imports System.Data.OleDb
Partial Public Class frmMQAdd

    ''' <summary>
    ''' Set to True while the code fills or resets the combos, so cmbGen_SelectedIndexChanged
    ''' returns at once instead of querying the database for changes no user made.
    ''' </summary>
    Private ignoreComboChange As Boolean = False

#Region "- Form Events -"
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmMQAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Populating cmbGen can raise SelectedIndexChanged, so the flag is raised before any list
        ' is filled and cleared only after the default texts are in place.
        ignoreComboChange = True
        AppHelpers.PopulateNamedValues(cmbGen, StringTable.GetString(609251528), String.Empty, False)
        AppHelpers.PopulateNamedValues(cmbTh1, StringTable.GetString(609251425), String.Empty, False)
        AppHelpers.PopulateNamedValues(cmbCNam, StringTable.GetString(609229727), String.Empty, False)
        AppHelpers.PassedValue = 0
        cmbCNam.Text = "Ostali"
        cmbTh1.Text = "Ostali"
        txtAdv.Font = New Font(AppHelpers.EntryFontName, CSng(AppHelpers.EntryFontSize))
        ignoreComboChange = False
    End Sub
#End Region

#Region "- cmbGet_Events -"
    Private Sub Combo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCNam.LostFocus, cmbTh1.LostFocus, cmbGen.LostFocus
        AppHelpers.CapitalizeWords(sender)
    End Sub

    Private Sub cmbGen_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGen.SelectedIndexChanged
        If ignoreComboChange = True Then Exit Sub
        ' The selected item is cast to ComboItem, and its numeric Id is concatenated into the
        ' query unquoted.
        Dim objAdapter As New OleDbDataAdapter("SELECT * FROM DataTakenTemp WHERE GGr=" & CType(cmbGen.SelectedItem, ComboItem).Id & ";", AppHelpers.ConnectionString)
        Dim tblTT1 As New DataTable()
        objAdapter.Fill(tblTT1)
        ' If no DataTakenTemp row matches, Rows(0) throws and the category falls back to "Ostali".
        ' A failed conversion of TGr lands in the same fallback.
        Try
            cmbTh1.Text = tblTT1.Rows(0)("TGr")
        Catch ex As Exception
            cmbTh1.Text = "Ostali"
        End Try
    End Sub
#End Region

#Region "- btnExit_Click -"

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        AppHelpers.PassedValue = 0
        Close()
    End Sub
#End Region

#Region "- btnAdd_Click -"

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        ' A name shorter than two characters closes the whole form with PassedValue left at 0. The
        ' combo checks below instead keep the form open and move focus to the field that failed.
        If txtDNam.Text.Length < 2 Then
            MsgBox("Ime lijeka ne sme ostati prazno. Nema dodavanja. Obavezan unos!", MsgBoxStyle.Critical)
            AppHelpers.PassedValue = 0
            Close()
            Exit Sub
        End If

        ' Each combo text needs at least three characters, so "AB" is rejected and "ABC" passes.
        If cmbGen.Text.Length < 3 Then
            MsgBox("Ime generičke grupe mora sadržati barem 2 karaktera!", MsgBoxStyle.Critical)
            cmbGen.Focus()
            Exit Sub
        End If

        If cmbTh1.Text.Length < 3 Then
            MsgBox("Ime terapijske kategorije mora sadržati barem 2 karaktera!", MsgBoxStyle.Critical)
            cmbTh1.Focus()
            Exit Sub
        End If

        If cmbCNam.Text.Length < 3 Then
            MsgBox("Ime grupe mora sadržati barem 2 karaktera!", MsgBoxStyle.Critical)
            cmbCNam.Focus()
            Exit Sub
        End If

        AppHelpers.PendingText = "Да ли унос записа задржавате на следеће параметре које сте уписали:" & AppHelpers.LineBreak & _
            "- Генерички назив: " & txtDNam.Text & AppHelpers.LineBreak & _
            "- Генерички облик: " & cmbGen.Text & AppHelpers.LineBreak & _
            "- Терапијска група: " & cmbCNam.Text

        ' Answering No returns with every entry intact, so the user can edit and press Add again.
        If MsgBox(AppHelpers.PendingText, MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "VeteProApp Асистент за унос!") = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim GenID As Integer
        Dim GrpID As Integer
        Dim TheID As Integer

        ' SelectedIndex is -1 when the text was typed rather than picked, so the id must come from
        ' a lookup by name.
        If cmbGen.SelectedIndex >= 0 Then
            GenID = CType(cmbGen.SelectedItem, ComboItem).Id
        Else
            ' Single quotes are doubled so a name containing an apostrophe stays inside the SQL
            ' literal. A negative id stops the add before any insert runs.
            GenID = CInt(AppHelpers.ExecuteInsertAndGetId("SELECT TGenID FROM DataGG WHERE GGr='" & Replace(cmbGen.Text, "'", "''") & "';"))
            If GenID < 0 Then
                MsgBox("Није могуће наћи или креирати ИД за унешену генерички облик лека!", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' The new entry is appended to the combo. Failures of the two follow-up commands are
            ' swallowed, so they never block the add.
            cmbGen.Items.Add(New ComboItem(GenID, cmbGen.Text))
            Try
                AppHelpers.ExecuteCommand(StringTable.GetString(609254750) & Replace(cmbGen.Text, "'", "''") & StringTable.GetString(609247347) & GenID & StringTable.GetString(609240709))
                AppHelpers.ExecuteCommand(StringTable.GetString(609240503) & GenID & StringTable.GetString(609228805))
            Catch ex As Exception
            End Try
        End If

        If cmbCNam.SelectedIndex >= 0 Then
            GrpID = CType(cmbCNam.SelectedItem, ComboItem).Id
        Else
            GrpID = CInt(AppHelpers.ExecuteInsertAndGetId("SELECT TGrpID FROM DataCN WHERE CNam='" & Replace(cmbCNam.Text, "'", "''") & "';"))
            If GrpID < 0 Then
                MsgBox("Није могуће наћи или креирати ИД за терапијску групу!", MsgBoxStyle.Critical)
                Exit Sub
            End If
            cmbCNam.Items.Add(New ComboItem(GrpID, cmbCNam.Text))
        End If

        If cmbTh1.SelectedIndex >= 0 Then
            TheID = CType(cmbTh1.SelectedItem, ComboItem).Id
        Else
            TheID = CInt(AppHelpers.ExecuteInsertAndGetId("SELECT TGrID FROM DataTG WHERE TGr='" & Replace(cmbTh1.Text, "'", "''") & "';"))
            If TheID < 0 Then
                MsgBox("Није могуће наћи или креирати ИД за терапијску групу лека!", MsgBoxStyle.Critical)
                Exit Sub
            End If
            cmbTh1.Items.Add(New ComboItem(TheID, cmbTh1.Text))
        End If

        Try
            ' Any failure writing the link row is ignored, so the main insert still runs. TheID is
            ' used only here.
            AppHelpers.ExecuteCommand("INSERT INTO SifCNTG (TGrpID, TGrID) VALUES (" & GrpID & ", " & TheID & ");")
        Catch ex As Exception
        End Try

        Try
            ' The same two StringTable fragments used for a new generic group are reused here with
            ' the drug name, GenID and GrpID. On failure the error is shown and the form stays
            ' open.
            AppHelpers.ExecuteCommand(StringTable.GetString(609254750) & Replace(txtDNam.Text, "'", "''") & StringTable.GetString(609247347) & GenID & ", " & GrpID & ");")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try

        ' PassedValue carries the generic group id back to the calling screen. Cancel, the
        ' empty-name close and Load all leave it at 0, so the caller gets no id.
        AppHelpers.PassedValue = GenID
        MsgBox("Unos novog šifarnika obavljen!", MsgBoxStyle.Information)
        ' The flag suppresses the cmbGen lookup while the fields are cleared.
        ignoreComboChange = True
        txtDNam.Text = String.Empty
        cmbGen.Text = String.Empty
        cmbCNam.Text = "Ostali"
        cmbTh1.Text = "Ostali"
        ignoreComboChange = False

        Me.Close()
    End Sub
#End Region

End Class
