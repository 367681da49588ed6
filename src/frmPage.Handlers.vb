Partial Public Class frmPage
    Inherits Form

    ''' <summary>
    ''' Packs every layout, font, color and paper setting into one delimited string and applies the
    ''' fonts to the running program. It then writes the three editors and the description to the
    ''' database and stores the string as a config entry.
    ''' </summary>
    Private Sub OnSaveClick(sender As Object, e As EventArgs) Handles saveButton.Click

        ' Fields are known only by position: 40 values in a fixed order, so the code that splits
        ' this string must use the same order. The footer pair goes left before top, unlike the
        ' other pairs. The paper index appears both as field 17 and as the last field. Position
        ' boxes pass through Val, so an empty box is saved as 0. The CType needs an item selected
        ' in paperComboBox.
        AppHelpers.ReportData = Val(topTextBox.Text) & StringTable.GetString(609242828) & Val(leftTextBox.Text) & StringTable.GetString(609242828) _
        & Val(bottomTextBox.Text) & StringTable.GetString(609242828) & Val(rightTextBox.Text) & StringTable.GetString(609242828) _
        & Val(nameTopTextBox.Text) & StringTable.GetString(609242828) & Val(nameLeftTextBox.Text) & StringTable.GetString(609242828) _
        & Val(ageTopTextBox.Text) & StringTable.GetString(609242828) & Val(ageLeftTextBox.Text) & StringTable.GetString(609242828) _
        & Val(sexTopTextBox.Text) & StringTable.GetString(609242828) & Val(sexLeftTextBox.Text) & StringTable.GetString(609242828) _
        & Val(dateTopTextBox.Text) & StringTable.GetString(609242828) & Val(dateLeftTextBox.Text) & StringTable.GetString(609242828) _
        & Val(addressTopTextBox.Text) & StringTable.GetString(609242828) & Val(addressLeftTextBox.Text) & StringTable.GetString(609242828) _
        & Val(footerLeftTextBox.Text) & StringTable.GetString(609242828) & Val(footerTopTextBox.Text) & StringTable.GetString(609242828) _
        & paperComboBox.SelectedIndex & StringTable.GetString(609242828) & CType(paperComboBox.SelectedItem, ComboItem).Id & StringTable.GetString(609242828) _
        & Val(leftCheckBox.Checked) & StringTable.GetString(609242828) & Val(rightCheckBox.Checked) & StringTable.GetString(609242828) _
        & Val(footerCheckBox.Checked) & StringTable.GetString(609242828) & Val(nameCheckBox.Checked) & StringTable.GetString(609242828) _
        & Val(ageCheckBox.Checked) & StringTable.GetString(609242828) & Val(sexCheckBox.Checked) & StringTable.GetString(609242828) _
        & Val(sexSCheckBox.Checked) & StringTable.GetString(609242828) & Val(dateCheckBox.Checked) & StringTable.GetString(609242828) _
        & Val(addressCheckBox.Checked) & StringTable.GetString(609242828) & Val(addressSCheckBox.Checked) & StringTable.GetString(609242828) _
        & Val(line1CheckBox.Checked) & StringTable.GetString(609242828) & Val(line2CheckBox.Checked) & StringTable.GetString(609242828) _
        & Val(line3CheckBox.Checked) & StringTable.GetString(609242828) _
        & entryFontList.Text & StringTable.GetString(609242828) & reportFontList.Text & StringTable.GetString(609242828) _
        & entryFontSizeComboBox.Text & StringTable.GetString(609242828) & mediumFontSizeComboBox.Text & StringTable.GetString(609242828) _
        & reportFontSizeComboBox.Text & StringTable.GetString(609242828) _
        & ForeColorLabel.BackColor.ToArgb & StringTable.GetString(609242828) & BackColorLabel.BackColor.ToArgb & StringTable.GetString(609242828) _
        & TextColorLabel.BackColor.ToArgb & StringTable.GetString(609242828) & paperComboBox.SelectedIndex

        ' These take effect in memory at once. CInt throws on a non-numeric size; by then
        ' ReportData is already rebuilt, but nothing has been written.
        AppHelpers.EntryFontName = entryFontList.Text
        AppHelpers.ReportFontName = reportFontList.Text
        AppHelpers.EntryFontSize = CInt(entryFontSizeComboBox.Text)
        AppHelpers.MediumFontSize = CInt(mediumFontSizeComboBox.Text)
        AppHelpers.ReportFontSize = CInt(reportFontSizeComboBox.Text)
        ' Each text loses every occurrence of the same string that closes the command below.
        leftEditor.Text = leftEditor.Text.Replace(StringTable.GetString(609250616), String.Empty)
        rightEditor.Text = rightEditor.Text.Replace(StringTable.GetString(609250616), String.Empty)
        footerEditor.Text = footerEditor.Text.Replace(StringTable.GetString(609250616), String.Empty)
        DescriptionTextBox.Text = DescriptionTextBox.Text.Replace(StringTable.GetString(609250616), String.Empty)
        ' Only DescriptionTextBox goes in through its Text; the three editors go in through
        ' GetValue(True).
        AppHelpers.ExecuteCommand(StringTable.GetString(609285797) & leftEditor.GetValue(True) & StringTable.GetString(609285763) & rightEditor.GetValue(True) & StringTable.GetString(609285778) & footerEditor.GetValue(True) & StringTable.GetString(609285730) & DescriptionTextBox.Text & StringTable.GetString(609250616))
        ' The config entry is written after the database command, so if that command throws, the
        ' stored entry keeps its old value.
        AppHelpers.UpdateConfigEntry(StringTable.GetString(609251043), AppHelpers.ReportData)
        MsgBox(StringTable.GetString(609285748), MsgBoxStyle.Information)
    End Sub

    Private Sub OnCloseClick(sender As Object, e As EventArgs) Handles exitButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' All sixteen position boxes share this handler, so each key typed in any of them passes
    ''' through FilterDecimalInput.
    ''' </summary>
    Private Sub OnPositionKeyPress(sender As Object, e As KeyPressEventArgs) Handles topTextBox.KeyPress, leftTextBox.KeyPress, bottomTextBox.KeyPress, rightTextBox.KeyPress, _
        nameLeftTextBox.KeyPress, nameTopTextBox.KeyPress, ageLeftTextBox.KeyPress, ageTopTextBox.KeyPress, sexLeftTextBox.KeyPress, sexTopTextBox.KeyPress, _
        dateLeftTextBox.KeyPress, dateTopTextBox.KeyPress, addressLeftTextBox.KeyPress, addressTopTextBox.KeyPress, footerLeftTextBox.KeyPress, footerTopTextBox.KeyPress

        AppHelpers.FilterDecimalInput(e)

    End Sub

    ''' <summary>
    ''' Each of these toggles enables a field's two position boxes only while its checkbox is
    ''' checked. Disabled boxes keep their text, and OnSaveClick still saves it.
    ''' </summary>
    Private Sub OnNameToggled(sender As Object, e As EventArgs) Handles nameCheckBox.CheckedChanged
        nameTopTextBox.Enabled = nameCheckBox.Checked
        nameLeftTextBox.Enabled = nameCheckBox.Checked
    End Sub

    Private Sub OnAgeToggled(sender As Object, e As EventArgs) Handles ageCheckBox.CheckedChanged
        ageTopTextBox.Enabled = ageCheckBox.Checked
        ageLeftTextBox.Enabled = ageCheckBox.Checked
    End Sub

    Private Sub OnSexToggled(sender As Object, e As EventArgs) Handles sexCheckBox.CheckedChanged
        sexTopTextBox.Enabled = sexCheckBox.Checked
        sexLeftTextBox.Enabled = sexCheckBox.Checked
    End Sub

    Private Sub OnDateToggled(sender As Object, e As EventArgs) Handles dateCheckBox.CheckedChanged
        dateTopTextBox.Enabled = dateCheckBox.Checked
        dateLeftTextBox.Enabled = dateCheckBox.Checked
    End Sub

    Private Sub OnAddressToggled(sender As Object, e As EventArgs) Handles addressCheckBox.CheckedChanged
        addressTopTextBox.Enabled = addressCheckBox.Checked
        addressLeftTextBox.Enabled = addressCheckBox.Checked
    End Sub

    Private Sub OnSexSToggled(sender As Object, e As EventArgs) Handles sexSCheckBox.CheckedChanged
        ' If sexCheckBox was checked, clearing it raises its CheckedChanged, and OnSexToggled
        ' disables the sex position boxes. While sexSCheckBox is checked, sexCheckBox stays
        ' unchecked and disabled, so the user can never check both. Unchecking sexSCheckBox
        ' re-enables sexCheckBox but leaves it unchecked.
        sexCheckBox.Checked = False
        sexCheckBox.Enabled = Not sexSCheckBox.Checked
    End Sub
    Private Sub OnAddressSToggled(sender As Object, e As EventArgs) Handles addressSCheckBox.CheckedChanged
        ' Same rule as for sexSCheckBox: addressCheckBox is cleared and stays disabled while
        ' addressSCheckBox is checked.
        addressCheckBox.Checked = False
        addressCheckBox.Enabled = Not addressSCheckBox.Checked
    End Sub
    Private Sub OnChooseColorClick(sender As Object, e As EventArgs) Handles ForeColorLabel.Click, BackColorLabel.Click, TextColorLabel.Click
        ' FullOpen shows the custom-color part of the dialog. Cancel leaves the label unchanged;
        ' otherwise CallByName sets a color property, by name, on whichever of the three labels
        ' was clicked.
        ColorPicker.FullOpen = True
        If ColorPicker.ShowDialog = DialogResult.Cancel Then Exit Sub
        CallByName(sender, StringTable.GetString(609285710), CallType.Set, ColorPicker.Color)
    End Sub
End Class
