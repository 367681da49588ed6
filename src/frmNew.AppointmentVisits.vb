Partial Public Class frmNew
    Inherits Form

    ''' <summary>
    ''' Turns the selected appointment into today's visit after a Yes to the confirmation, reading
    ''' the appointment row by its first-column key. A value of 0 or below in the checked column (a
    ''' blank reads as 0) takes the first branch, which gets a new PatientId from
    ''' NextSequenceNumber; otherwise PatientId comes from the appointment row. The visit insert
    ''' returns VisitId, VisitDate gets today's date text, a final command runs against the
    ''' appointment key, and the form closes.
    ''' </summary>
    Private Sub NewVisitFromAppointment(ByVal sender As Object, ByVal e As EventArgs)
        If dgvAppn.RowCount = 0 Then Return

        If MsgBox(StringTable.GetString(609283316) & _
                  dgvAppn.Item(StringTable.GetString(609228228), dgvAppn.CurrentRow.Index).Value & _
                  StringTable.GetString(609240902), _
                  MsgBoxStyle.Information + MsgBoxStyle.YesNo, StringTable.GetString(609254354)) = MsgBoxResult.No Then Return

        AppHelpers.Reader = AppHelpers.ExecuteReader(StringTable.GetString(609283234) & dgvAppn.Item(0, dgvAppn.CurrentRow.Index).Value)
        AppHelpers.Reader.Read()

        ' Prefixing String.Empty turns a null cell into an empty string, which Val reads as 0;
        ' action is both the branch selector and a value placed in the visit insert below.
        Dim action As String = IIf(Val(String.Empty & dgvAppn.Item(StringTable.GetString(609249131), dgvAppn.CurrentRow.Index).Value) <= 0, StringTable.GetString(609248021), StringTable.GetString(609248028))
        If action = StringTable.GetString(609248021) Then
            AppHelpers.PatientId = CInt(AppHelpers.NextSequenceNumber())
            ' PendingText only holds the statement at this point; it runs after the duplicate
            ' check, so a refused visit leaves the patient data unchanged.
            AppHelpers.PendingText = StringTable.GetString(609283215) & AppHelpers.PatientId & StringTable.GetString(609227360) & _
                       Format(Date.Today, StringTable.GetString(609250435)) & StringTable.GetString(609247385) & _
                       EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609248787))) & StringTable.GetString(609247342) & _
                       EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609248423))) & StringTable.GetString(609247342) & _
                       EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609249557))) & StringTable.GetString(609247347) & _
                       Val(String.Empty & AppHelpers.Reader(StringTable.GetString(609250173))) & StringTable.GetString(609247353) & _
                       EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609249045))) & StringTable.GetString(609247342) & _
                       EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609248449))) & StringTable.GetString(609247342) & _
                       EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609249149))) & StringTable.GetString(609247342) & _
                       EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609248491))) & StringTable.GetString(609247342) & _
                       EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609248433))) & StringTable.GetString(609247311)
        Else
            AppHelpers.PatientId = CInt(AppHelpers.Reader(StringTable.GetString(609249125)))
            AppHelpers.PendingText = StringTable.GetString(609283109) & EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609248787))) & StringTable.GetString(609236697) & _
                       EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609248423))) & StringTable.GetString(609247716) & _
                       EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609249557))) & StringTable.GetString(609236695) & _
                       Val(AppHelpers.Reader(StringTable.GetString(609250173))) & StringTable.GetString(609247738) & _
                       EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609249045))) & StringTable.GetString(609247691) & _
                       EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609248449))) & StringTable.GetString(609247707) & _
                       EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609249149))) & StringTable.GetString(609236651) & _
                       EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609248491))) & StringTable.GetString(609247679) & _
                       EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609248433))) & StringTable.GetString(609283129) & AppHelpers.PatientId
        End If
        ' The reader stays open until both branches have read their fields from it.
        AppHelpers.Reader.Close()

        AppHelpers.PauseMilliseconds(500)

        ' A visit already recorded today for this patient stops the process with a message, before
        ' PendingText runs, the visit is inserted or the appointment command runs.
        If AppHelpers.RecordExists(StringTable.GetString(609227318) & Format(Date.Today, StringTable.GetString(609250435)) & StringTable.GetString(609227751) & AppHelpers.PatientId) Then
            MsgBox(StringTable.GetString(609227766) & Format(Date.Today, StringTable.GetString(609250435)) & StringTable.GetString(609236131), MsgBoxStyle.Critical)
            Return
        End If
        AppHelpers.ExecuteCommand(AppHelpers.PendingText)

        ' ExecuteInsertAndGetId returns the new row's id, which becomes AppHelpers.VisitId;
        ' today's date is formatted with the same format string used for VisitDate below.
        AppHelpers.VisitId = CInt(AppHelpers.ExecuteInsertAndGetId(StringTable.GetString(609227432) & AppHelpers.PatientId & _
                       StringTable.GetString(609227360) & Format(Date.Today, StringTable.GetString(609250435)) & _
                       StringTable.GetString(609247385) & action & StringTable.GetString(609236270)))
        AppHelpers.VisitDate = Format(Date.Today, StringTable.GetString(609250435))

        ' Runs only once the visit exists, keyed by the appointment's first-column value, after
        ' which Close ends the form.
        AppHelpers.ExecuteCommand(StringTable.GetString(609247528) & dgvAppn.Item(0, dgvAppn.CurrentRow.Index).Value)
        Close()

    End Sub

    ''' <summary>
    ''' Creates today's visit for a patient already on record by copying a visit row that a query
    ''' returns for that patient. It updates the patient from the appointment row, inserts a new
    ''' visit with today's date and that row's fields, then copies the rows belonging to the source
    ''' visit id onto the new VisitId. Finally it runs the closing command on the appointment and
    ''' closes the form.
    ''' </summary>
    Private Sub FollowUpFromAppointment(ByVal sender As Object, ByVal e As EventArgs)
        If dgvAppn.RowCount = 0 Then Return

        If MsgBox(StringTable.GetString(609283094) & _
                  dgvAppn.Item(StringTable.GetString(609228228), dgvAppn.CurrentRow.Index).Value & _
                  StringTable.GetString(609240902), _
                  MsgBoxStyle.Information + MsgBoxStyle.YesNo, StringTable.GetString(609254354)) = MsgBoxResult.No Then Return

        AppHelpers.Reader = AppHelpers.ExecuteReader(StringTable.GetString(609283234) & dgvAppn.Item(0, dgvAppn.CurrentRow.Index).Value)
        AppHelpers.Reader.Read()

        ' Unlike NewVisitFromAppointment, PatientId always comes from the appointment row here.
        AppHelpers.PatientId = CInt(AppHelpers.Reader(StringTable.GetString(609249125)))

        ' Here the duplicate check comes before the patient update, and the reader, still open, is
        ' closed on this early exit.
        If AppHelpers.RecordExists(StringTable.GetString(609227318) & Format(Date.Today, StringTable.GetString(609250435)) & StringTable.GetString(609227751) & AppHelpers.PatientId) Then
            MsgBox(StringTable.GetString(609227766) & Format(Date.Today, StringTable.GetString(609250435)) & StringTable.GetString(609236131), MsgBoxStyle.Critical)
            AppHelpers.Reader.Close()
            Return
        End If

        AppHelpers.PendingText = StringTable.GetString(609283109) & EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609248787))) & StringTable.GetString(609236697) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609248423))) & StringTable.GetString(609247716) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609249557))) & StringTable.GetString(609236695) & _
                   Val(AppHelpers.Reader(StringTable.GetString(609250173))) & StringTable.GetString(609247738) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609249045))) & StringTable.GetString(609247691) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609248449))) & StringTable.GetString(609247707) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609249149))) & StringTable.GetString(609236651) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609248491))) & StringTable.GetString(609247679) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609248433))) & StringTable.GetString(609283129) & AppHelpers.PatientId
        AppHelpers.ExecuteCommand(AppHelpers.PendingText)

        AppHelpers.Reader.Close()

        AppHelpers.PauseMilliseconds(500)

        Dim sourceId As Integer
        ' PatientId appears twice in this query; the single row read from it supplies both
        ' sourceId and the field values for the new visit.
        AppHelpers.Reader = AppHelpers.ExecuteReader(StringTable.GetString(609283535) & AppHelpers.PatientId & _
                   StringTable.GetString(609283498) & AppHelpers.PatientId & StringTable.GetString(609254673))
        AppHelpers.Reader.Read()
        ' sourceId is kept in a local variable because the shared reader is replaced before the
        ' source visit's rows are fetched.
        sourceId = CInt(AppHelpers.Reader(StringTable.GetString(609246182)))

        ' Text fields pass through EscapeQuotes and numeric ones through Val(String.Empty & ...),
        ' so blank numeric cells are written as 0.
        AppHelpers.PendingText = StringTable.GetString(609227675) & AppHelpers.PatientId & StringTable.GetString(609227360) & _
                   Format(Date.Today, StringTable.GetString(609250435)) & StringTable.GetString(609226916) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609244646))) & StringTable.GetString(609247347) & _
                   Val(String.Empty & AppHelpers.Reader(StringTable.GetString(609244656))) & StringTable.GetString(609254666) & _
                   Val(String.Empty & AppHelpers.Reader(StringTable.GetString(609237535))) & StringTable.GetString(609247353) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609237678))) & StringTable.GetString(609247342) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609237683))) & StringTable.GetString(609247342) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609237688))) & StringTable.GetString(609247342) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609237645))) & StringTable.GetString(609247342) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609237650))) & StringTable.GetString(609247342) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609237595))) & StringTable.GetString(609247342) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609237551))) & StringTable.GetString(609247342) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609237555))) & StringTable.GetString(609247342) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609237511))) & StringTable.GetString(609247342) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609237515))) & StringTable.GetString(609247342) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609237607))) & StringTable.GetString(609247342) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609237611))) & StringTable.GetString(609247342) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609237631))) & StringTable.GetString(609247342) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609237571))) & StringTable.GetString(609247342) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609237591))) & StringTable.GetString(609247347) & _
                   Val(String.Empty & AppHelpers.Reader(StringTable.GetString(609237964))) & StringTable.GetString(609247353) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609244243))) & StringTable.GetString(609247347) & _
                   Val(String.Empty & AppHelpers.Reader(StringTable.GetString(609237982))) & StringTable.GetString(609247353) & _
                   EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609237928))) & StringTable.GetString(609247347) & _
                   Val(String.Empty & AppHelpers.Reader(StringTable.GetString(609237923))) & StringTable.GetString(609226931)
        ' The reader is closed only after the insert, because the statement was built from its
        ' current row.
        AppHelpers.VisitId = CInt(AppHelpers.ExecuteInsertAndGetId(AppHelpers.PendingText))
        AppHelpers.VisitDate = Format(Date.Today, StringTable.GetString(609250435))
        AppHelpers.Reader.Close()

        AppHelpers.PauseMilliseconds(500)

        AppHelpers.Reader = AppHelpers.ExecuteReader(StringTable.GetString(609226936) & sourceId)
        ' With no rows nothing is copied, but the new visit remains.
        If AppHelpers.Reader.HasRows Then
            While AppHelpers.Reader.Read()
                ' One insert per source row, each tied to the new VisitId, so the copy is row for
                ' row.
                AppHelpers.ExecuteCommand(StringTable.GetString(609236456) & AppHelpers.VisitId & StringTable.GetString(609247353) & _
                           EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609254146))) & StringTable.GetString(609247342) & _
                           EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609255256))) & StringTable.GetString(609247342) & _
                           EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609252666))) & StringTable.GetString(609247342) & _
                           EscapeQuotes(AppHelpers.Reader(StringTable.GetString(609253623))) & StringTable.GetString(609247311))
            End While
        End If
        AppHelpers.Reader.Close()

        AppHelpers.ExecuteCommand(StringTable.GetString(609247528) & dgvAppn.Item(0, dgvAppn.CurrentRow.Index).Value)
        Close()

    End Sub

    ''' <summary>
    ''' Delete on the appointment grid triggers the btnDelAp click.
    ''' </summary>
    Private Sub HandleDeleteKey(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Delete Then
            btnDelAp.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Shows btnFAVisit only when the appointment's checked column is positive, the same test by
    ''' which NewVisitFromAppointment reuses the stored patient id; a blank or zero value hides it.
    ''' </summary>
    Private Sub UpdateActionButtonVisibility(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        If Val(String.Empty & dgvAppn.Item(StringTable.GetString(609249131), e.RowIndex).Value) <= 0 Then
            btnFAVisit.Visible = False

        Else
            btnFAVisit.Visible = True

        End If
    End Sub

End Class
