Partial Public Class frmPage
    Inherits Form

    Private Sub OnSaveClick(sender As Object, e As EventArgs) Handles saveButton.Click

        AppHelpers.ReportData = Val(topTextBox.Text) & StringTable.GetString(609242828) & Val(leftTextBox.Text) & StringTable.GetString(609242828) _
        & Val(bottomTextBox.Text) & StringTable.GetString(609242828) & Val(rightTextBox.Text) & StringTable.GetString(609242828) _
        & Val(nameTopTextBox.Text) & StringTable.GetString(609242828) & Val(nameLeftTextBox.Text) & StringTable.GetString(609242828) _
        & Val(ageTopTextBox.Text) & StringTable.GetString(609242828) & Val(ageLeftTextBox.Text) & StringTable.GetString(609242828) _
        & Val(sexTopTextBox.Text) & StringTable.GetString(609242828) & Val(sexLeftTextBox.Text) & StringTable.GetString(609242828) _
        & Val(dateTopTextBox.Text) & StringTable.GetString(609242828) & Val(dateLeftTextBox.Text) & StringTable.GetString(609242828) _
        & Val(addressTopTextBox.Text) & StringTable.GetString(609242828) & Val(addressLeftTextBox.Text) & StringTable.GetString(609242828) _
        & Val(WidthTextBox.Text) & StringTable.GetString(609242828) & Val(HeightTextBox.Text) & StringTable.GetString(609242828) _
        & paperComboBox.SelectedIndex & StringTable.GetString(609242828) & CType(paperComboBox.SelectedItem, ComboItem).Id & StringTable.GetString(609242828) _
        & Val(leftCheckBox.Checked) & StringTable.GetString(609242828) & Val(rightCheckBox.Checked) & StringTable.GetString(609242828) _
        & Val(footerCheckBox.Checked) & StringTable.GetString(609242828) & Val(nameCheckBox.Checked) & StringTable.GetString(609242828) _
        & Val(ageCheckBox.Checked) & StringTable.GetString(609242828) & Val(sexCheckBox.Checked) & StringTable.GetString(609242828) _
        & Val(sexSCheckBox.Checked) & StringTable.GetString(609242828) & Val(dateCheckBox.Checked) & StringTable.GetString(609242828) _
        & Val(addressCheckBox.Checked) & StringTable.GetString(609242828) & Val(addressSCheckBox.Checked) & StringTable.GetString(609242828) _
        & Val(line1CheckBox.Checked) & StringTable.GetString(609242828) & Val(DefaultCheckBox.Checked) & StringTable.GetString(609242828) _
        & Val(LastCheckBox.Checked) & StringTable.GetString(609242828) _
        & PaperSizeList.Text & StringTable.GetString(609242828) & OrientationList.Text & StringTable.GetString(609242828) _
        & OrientationComboBox.Text & StringTable.GetString(609242828) & UnitComboBox.Text & StringTable.GetString(609242828) _
        & OptionComboBox.Text & StringTable.GetString(609242828) _
        & ForeColorLabel.BackColor.ToArgb & StringTable.GetString(609242828) & BackColorLabel.BackColor.ToArgb & StringTable.GetString(609242828) _
        & TextColorLabel.BackColor.ToArgb & StringTable.GetString(609242828) & paperComboBox.SelectedIndex

        AppHelpers.ReportSubtitle = PaperSizeList.Text
        AppHelpers.ReportFontName = OrientationList.Text
        AppHelpers.LargeFontSize = CInt(OrientationComboBox.Text)
        AppHelpers.MediumFontSize = CInt(UnitComboBox.Text)
        AppHelpers.ReportFontSize = CInt(OptionComboBox.Text)
        LeftValueEditor.Text = LeftValueEditor.Text.Replace(StringTable.GetString(609250616), String.Empty)
        TopValueEditor.Text = TopValueEditor.Text.Replace(StringTable.GetString(609250616), String.Empty)
        RightValueEditor.Text = RightValueEditor.Text.Replace(StringTable.GetString(609250616), String.Empty)
        DescriptionTextBox.Text = DescriptionTextBox.Text.Replace(StringTable.GetString(609250616), String.Empty)
        AppHelpers.ExecuteCommand(StringTable.GetString(609285797) & LeftValueEditor.GetValue(True) & StringTable.GetString(609285763) & TopValueEditor.GetValue(True) & StringTable.GetString(609285778) & RightValueEditor.GetValue(True) & StringTable.GetString(609285730) & DescriptionTextBox.Text & StringTable.GetString(609250616))
        AppHelpers.UpdateConfigEntry(StringTable.GetString(609251043), AppHelpers.ReportData)
        MsgBox(StringTable.GetString(609285748), MsgBoxStyle.Information)
    End Sub

    Private Sub OnCloseClick(sender As Object, e As EventArgs) Handles exitButton.Click
        Me.Close()
    End Sub

    Private Sub OnFormKeyPress(sender As Object, e As KeyPressEventArgs) Handles topTextBox.KeyPress, leftTextBox.KeyPress, bottomTextBox.KeyPress, rightTextBox.KeyPress, _
        nameLeftTextBox.KeyPress, nameTopTextBox.KeyPress, ageLeftTextBox.KeyPress, ageTopTextBox.KeyPress, sexLeftTextBox.KeyPress, sexTopTextBox.KeyPress, _
        dateLeftTextBox.KeyPress, dateTopTextBox.KeyPress, addressLeftTextBox.KeyPress, addressTopTextBox.KeyPress, WidthTextBox.KeyPress, HeightTextBox.KeyPress

        AppHelpers.FilterDecimalInput(e)

    End Sub

    Private Sub OnFirstGroupToggled(sender As Object, e As EventArgs) Handles nameCheckBox.CheckedChanged
        nameTopTextBox.Enabled = nameCheckBox.Checked
        nameLeftTextBox.Enabled = nameCheckBox.Checked
    End Sub

    Private Sub OnSecondGroupToggled(sender As Object, e As EventArgs) Handles ageCheckBox.CheckedChanged
        ageTopTextBox.Enabled = ageCheckBox.Checked
        ageLeftTextBox.Enabled = ageCheckBox.Checked
    End Sub

    Private Sub OnThirdGroupToggled(sender As Object, e As EventArgs) Handles sexCheckBox.CheckedChanged
        sexTopTextBox.Enabled = sexCheckBox.Checked
        sexLeftTextBox.Enabled = sexCheckBox.Checked
    End Sub

    Private Sub OnFourthGroupToggled(sender As Object, e As EventArgs) Handles dateCheckBox.CheckedChanged
        dateTopTextBox.Enabled = dateCheckBox.Checked
        dateLeftTextBox.Enabled = dateCheckBox.Checked
    End Sub

    Private Sub OnFifthGroupToggled(sender As Object, e As EventArgs) Handles addressCheckBox.CheckedChanged
        addressTopTextBox.Enabled = addressCheckBox.Checked
        addressLeftTextBox.Enabled = addressCheckBox.Checked
    End Sub

    Private Sub OnMutualOptionOneChanged(sender As Object, e As EventArgs) Handles sexSCheckBox.CheckedChanged
        sexCheckBox.Checked = False
        sexCheckBox.Enabled = Not sexSCheckBox.Checked
    End Sub
    Private Sub OnMutualOptionTwoChanged(sender As Object, e As EventArgs) Handles addressSCheckBox.CheckedChanged
        addressCheckBox.Checked = False
        addressCheckBox.Enabled = Not addressSCheckBox.Checked
    End Sub
    Private Sub OnChooseColorClick(sender As Object, e As EventArgs) Handles ForeColorLabel.Click, BackColorLabel.Click, TextColorLabel.Click
        ColorPicker.FullOpen = True
        If ColorPicker.ShowDialog = DialogResult.Cancel Then Exit Sub
        CallByName(sender, StringTable.GetString(609285710), CallType.Set, ColorPicker.Color)
    End Sub
End Class
