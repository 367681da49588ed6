''' <summary>
''' Drives frmPage, the page and print-position settings form, after a shown Load. Load fills the
''' paper list and selects its first entry, each position check box enables its top and left boxes,
''' sexSCheckBox clears and disables sexCheckBox, and the position boxes drop non-digit keys. The
''' save test fills fourteen position boxes with 1 to 14 and lets Save throw. It then splits
''' AppHelpers.ReportData on string table entry 609242828 to check the field order, and reads
''' AppHelpers.EntryFontSize.
''' </summary>
Public Class PageTests

    Public Sub New()
        ' xUnit builds a new instance for each test, so the test database is opened before every
        ' test.
        TestDb.Open()
    End Sub

    <Fact>
    Public Sub LoadListsThePrintersPapersAndPositionBoxesFollowTheirCheckBoxes()
        Using page As New frmPage
            page.Show()
            Assert.True(page.paperComboBox.Items.Count > 0)
            Assert.Equal(0, page.paperComboBox.SelectedIndex)

            page.nameCheckBox.Checked = True
            Assert.True(page.nameTopTextBox.Enabled AndAlso page.nameLeftTextBox.Enabled)
            page.nameCheckBox.Checked = False
            Assert.False(page.nameTopTextBox.Enabled OrElse page.nameLeftTextBox.Enabled)

            page.sexCheckBox.Checked = True
            page.sexSCheckBox.Checked = True
            Assert.False(page.sexCheckBox.Checked OrElse page.sexCheckBox.Enabled)
            page.sexSCheckBox.Checked = False
            Assert.True(page.sexCheckBox.Enabled)

            Dim letter As New KeyPressEventArgs("x"c), digit As New KeyPressEventArgs("7"c)
            Events.Raise(page.dateTopTextBox, "KeyPress", letter)
            Events.Raise(page.dateTopTextBox, "KeyPress", digit)
            Assert.True(letter.Handled)
            Assert.False(digit.Handled)
        End Using
    End Sub

    ' Save writes the settings in the order BuildReport reads them (each position a top, left
    ' pair), then stops at the hidden statement that stores the page headers.
    <Fact>
    Public Sub SaveWritesTheSettingsInTheOrderTheReportReadsThem()
        Using page As New frmPage
            page.Show()
            Dim positions() As TextBox = {page.topTextBox, page.leftTextBox, page.bottomTextBox, page.rightTextBox,
                page.nameTopTextBox, page.nameLeftTextBox, page.ageTopTextBox, page.ageLeftTextBox, page.sexTopTextBox, page.sexLeftTextBox,
                page.dateTopTextBox, page.dateLeftTextBox, page.addressTopTextBox, page.addressLeftTextBox}
            For index As Integer = 0 To positions.Length - 1
                positions(index).Text = CStr(index + 1)
            Next
            page.entryFontSizeComboBox.Text = "12" : page.mediumFontSizeComboBox.Text = "11" : page.reportFontSizeComboBox.Text = "10"
            page.line1CheckBox.Checked = True

            ' ThrowsAny passes on any exception type, and what Save stored before throwing stays
            ' in ReportData.
            Assert.ThrowsAny(Of Exception)(Sub() Events.Raise(page.saveButton, "Click"))

            Dim fields() As String = Split(AppHelpers.ReportData, StringTable.GetString(609242828))
            Assert.Equal(Enumerable.Range(1, 14).Select(Function(n) CStr(n)), fields.Take(14))
            ' Field 28 is expected to be the checked line1CheckBox, written as -1, the number VB
            ' gives for True.
            Assert.Equal("-1", fields(28))
            Assert.Equal(12, AppHelpers.EntryFontSize)
        End Using
    End Sub
End Class
