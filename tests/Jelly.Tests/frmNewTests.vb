' frmNew (visits, the day's appointments, the new patient) through its handlers as the program
' joins them. Its lists come from hidden SQL; these are the jobs that run up to it.
Public Class frmNewTests

    ''' <summary>
    ''' xUnit builds a new instance for each Fact, so the test database is opened before every test.
    ''' </summary>
    Public Sub New()
        TestDb.Open()
    End Sub

    <Fact>
    Public Sub LoadSetsTheDefaultsThenStopsAtTheHiddenAppointmentList()
        Dim form As New frmNew
        ' Load fails partway, and the fault comes back wrapped, so the expected string id is
        ' looked for in the inner message. The defaults checked below were set before the failure.
        Dim fault = Assert.ThrowsAny(Of Exception)(Sub() Events.Raise(form, "Load"))
        Assert.Contains("609284033", fault.InnerException.Message)
        Assert.Equal("Male", form.cmbSex.Text)
        Assert.Equal("Years", form.cmbAge.Text)
        ' dtp1 should be 365 days before today's date, and dtp2 should be today.
        Assert.Equal(Today.AddDays(-365), form.dtp1.Value.Date)
        Assert.Equal(Today, form.dtp2.Value.Date)
    End Sub

    <Fact>
    Public Sub ExitReturnsNoVisitAndOpenWithAnEmptyListKeepsTheValues()
        Dim form As New frmNew
        ' These shared values are set to nonzero markers first. The Open click with an empty list
        ' must leave them alone, and Exit must reset them to zero and an empty date.
        AppHelpers.PatientId = 5 : AppHelpers.VisitId = 6 : AppHelpers.VisitDate = "x"
        Events.Raise(form.btnOpn, "Click")
        Assert.Equal(5, AppHelpers.PatientId)
        Events.Raise(form.btnExit, "Click")
        Assert.Equal(0, AppHelpers.PatientId)
        Assert.Equal(0, AppHelpers.VisitId)
        Assert.Equal(String.Empty, AppHelpers.VisitDate)
    End Sub

    <Fact>
    Public Sub SendWithAnEmptyListOpensNoDetailWindow()
        Dim form As New frmNew
        ' StatusText works as a marker here: if it is still the same afterwards, the Send handler
        ' stopped before it could change the status.
        AppHelpers.StatusText = "kept"
        Events.Raise(form.btnSend, "Click")
        Assert.Equal("kept", AppHelpers.StatusText)
    End Sub

    <Fact>
    Public Sub NewPatientNeedsNameAndAge()
        Dim form As New frmNew
        ' Dialogs.Answering replies OK to each message box and collects the texts shown. First the
        ' name is missing, then only the age is missing.
        Dim said = Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.btnSave, "Click"))
        Assert.Equal({StringTable.GetString(609228123)}, said.ToArray())
        form.txtNam.Text = "Noage Patient"
        said = Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.btnSave, "Click"))
        Assert.Equal({StringTable.GetString(609228082)}, said.ToArray())
        ' After a rejected save, the Save button stays enabled.
        Assert.True(form.btnSave.Enabled)
    End Sub

    <Fact>
    Public Sub SearchInPrescriptionsNeedsAText()
        Dim form As New frmNew
        ' A filter made only of spaces counts as empty, and the box is cleared afterwards.
        form.txtFilter.Text = "   "
        Dim said = Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.btnFilter, "Click"))
        Assert.Equal({StringTable.GetString(609283428)}, said.ToArray())
        Assert.Equal(String.Empty, form.txtFilter.Text)
    End Sub

    <Fact>
    Public Sub PreviewCheckBoxShowsAndHidesThePanes()
        Dim form As New frmNew
        form.chkPreview.Checked = False
        Assert.True(form.spltCont.Panel2Collapsed)
        form.chkPreview.Checked = True
        Assert.False(form.spltCont.Panel2Collapsed)
    End Sub

    <Fact>
    Public Sub IdAndAgeTakeDigitsOnlyAndTheVisitListBlanksARepeatedPatient()
        Dim form As New frmNew
        ' Both boxes get the same pair of keys. The letter is marked Handled, so it is rejected,
        ' and the digit is passed through.
        For Each box As TextBox In {form.txtID, form.txtAge}
            Dim letter As New KeyPressEventArgs("a"c), digit As New KeyPressEventArgs("7"c)
            Events.Raise(box, "KeyPress", letter)
            Events.Raise(box, "KeyPress", digit)
            Assert.True(letter.Handled)
            Assert.False(digit.Handled)
        Next

        form.dgv.Rows.Add("41")
        form.dgv.Rows.Add("41")
        form.dgv.Rows.Add("42")
        ' Row 1 repeats the id in row 0, so its cell is blanked. Row 2 has a new id and keeps its
        ' value.
        Dim repeated As New DataGridViewCellFormattingEventArgs(0, 1, "41", GetType(String), New DataGridViewCellStyle)
        Dim other As New DataGridViewCellFormattingEventArgs(0, 2, "42", GetType(String), New DataGridViewCellStyle)
        Events.Raise(form.dgv, "CellFormatting", repeated)
        Events.Raise(form.dgv, "CellFormatting", other)
        Assert.Equal(String.Empty, repeated.Value)
        Assert.Equal("42", other.Value)
    End Sub
End Class
