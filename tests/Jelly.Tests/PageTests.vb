Public Class PageTests

    Public Sub New()
        TestDb.Open()
    End Sub

    <Fact>
    Public Sub LoadListsThePrintersPapersAndPositionBoxesFollowTheirCheckBoxes()
        Using page As New frmPage
            page.Show()
            Assert.True(page.GetComboBox1.Items.Count > 0)
            Assert.Equal(0, page.GetComboBox1.SelectedIndex)

            page.GetCheckBox3.Checked = True
            Assert.True(page.GetTextBox6.Enabled AndAlso page.GetTextBox5.Enabled)
            page.GetCheckBox3.Checked = False
            Assert.False(page.GetTextBox6.Enabled OrElse page.GetTextBox5.Enabled)

            page.SetCheckBox6.Checked = True
            page.GetCheckBox5.Checked = True
            Assert.False(page.SetCheckBox6.Checked OrElse page.SetCheckBox6.Enabled)
            page.GetCheckBox5.Checked = False
            Assert.True(page.SetCheckBox6.Enabled)

            Dim letter As New KeyPressEventArgs("x"c), digit As New KeyPressEventArgs("7"c)
            Events.Raise(page.SetTextBox12, "KeyPress", letter)
            Events.Raise(page.SetTextBox12, "KeyPress", digit)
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
            Dim positions() As TextBox = {page.GetTextBox1, page.GetTextBox2, page.GetTextBox3, page.GetTextBox4,
                page.GetTextBox6, page.GetTextBox5, page.GetTextBox8, page.GetTextBox7, page.GetTextBox10, page.GetTextBox9,
                page.SetTextBox12, page.GetTextBox11, page.SetTextBox14, page.GetTextBox13}
            For index As Integer = 0 To positions.Length - 1
                positions(index).Text = CStr(index + 1)
            Next
            page.OrientationComboBox.Text = "12" : page.UnitComboBox.Text = "11" : page.OptionComboBox.Text = "10"
            page.SetCheckBox11.Checked = True

            Assert.ThrowsAny(Of Exception)(Sub() Events.Raise(page.GetButton2, "Click"))

            Dim fields() As String = Split(AppHelpers.ReportData, StringTable.GetString(609242828))
            Assert.Equal(Enumerable.Range(1, 14).Select(Function(n) CStr(n)), fields.Take(14))
            Assert.Equal("-1", fields(28))
            Assert.Equal(12, AppHelpers.LargeFontSize)
        End Using
    End Sub
End Class
