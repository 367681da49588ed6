Partial Public Class frmPage
    Inherits Form

    Private Sub OnSaveClick(sender As Object, e As EventArgs) Handles GetButton2.Click

        AppHelpers.ReportData = Val(GetTextBox1.Text) & StringTable.GetString(609242828) & Val(GetTextBox2.Text) & StringTable.GetString(609242828) _
        & Val(GetTextBox3.Text) & StringTable.GetString(609242828) & Val(GetTextBox4.Text) & StringTable.GetString(609242828) _
        & Val(GetTextBox6.Text) & StringTable.GetString(609242828) & Val(GetTextBox5.Text) & StringTable.GetString(609242828) _
        & Val(GetTextBox8.Text) & StringTable.GetString(609242828) & Val(GetTextBox7.Text) & StringTable.GetString(609242828) _
        & Val(GetTextBox10.Text) & StringTable.GetString(609242828) & Val(GetTextBox9.Text) & StringTable.GetString(609242828) _
        & Val(SetTextBox12.Text) & StringTable.GetString(609242828) & Val(GetTextBox11.Text) & StringTable.GetString(609242828) _
        & Val(SetTextBox14.Text) & StringTable.GetString(609242828) & Val(GetTextBox13.Text) & StringTable.GetString(609242828) _
        & Val(WidthTextBox.Text) & StringTable.GetString(609242828) & Val(HeightTextBox.Text) & StringTable.GetString(609242828) _
        & GetComboBox1.SelectedIndex & StringTable.GetString(609242828) & CType(GetComboBox1.SelectedItem, ComboItem).Id & StringTable.GetString(609242828) _
        & Val(GetCheckBox1.Checked) & StringTable.GetString(609242828) & Val(GetCheckBox2.Checked) & StringTable.GetString(609242828) _
        & Val(GetCheckBox10.Checked) & StringTable.GetString(609242828) & Val(GetCheckBox3.Checked) & StringTable.GetString(609242828) _
        & Val(GetCheckBox4.Checked) & StringTable.GetString(609242828) & Val(SetCheckBox6.Checked) & StringTable.GetString(609242828) _
        & Val(GetCheckBox5.Checked) & StringTable.GetString(609242828) & Val(GetCheckBox7.Checked) & StringTable.GetString(609242828) _
        & Val(GetCheckBox9.Checked) & StringTable.GetString(609242828) & Val(GetCheckBox8.Checked) & StringTable.GetString(609242828) _
        & Val(SetCheckBox11.Checked) & StringTable.GetString(609242828) & Val(DefaultCheckBox.Checked) & StringTable.GetString(609242828) _
        & Val(LastCheckBox.Checked) & StringTable.GetString(609242828) _
        & PaperSizeList.Text & StringTable.GetString(609242828) & OrientationList.Text & StringTable.GetString(609242828) _
        & OrientationComboBox.Text & StringTable.GetString(609242828) & UnitComboBox.Text & StringTable.GetString(609242828) _
        & OptionComboBox.Text & StringTable.GetString(609242828) _
        & ForeColorLabel.BackColor.ToArgb & StringTable.GetString(609242828) & BackColorLabel.BackColor.ToArgb & StringTable.GetString(609242828) _
        & TextColorLabel.BackColor.ToArgb & StringTable.GetString(609242828) & GetComboBox1.SelectedIndex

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

    Private Sub OnCloseClick(sender As Object, e As EventArgs) Handles GetButton1.Click
        Me.Close()
    End Sub

    Private Sub OnFormKeyPress(sender As Object, e As KeyPressEventArgs) Handles GetTextBox1.KeyPress, GetTextBox2.KeyPress, GetTextBox3.KeyPress, GetTextBox4.KeyPress, _
        GetTextBox5.KeyPress, GetTextBox6.KeyPress, GetTextBox7.KeyPress, GetTextBox8.KeyPress, GetTextBox9.KeyPress, GetTextBox10.KeyPress, _
        GetTextBox11.KeyPress, SetTextBox12.KeyPress, GetTextBox13.KeyPress, SetTextBox14.KeyPress, WidthTextBox.KeyPress, HeightTextBox.KeyPress

        AppHelpers.FilterDecimalInput(e)

    End Sub

    Private Sub OnFirstGroupToggled(sender As Object, e As EventArgs) Handles GetCheckBox3.CheckedChanged
        GetTextBox6.Enabled = GetCheckBox3.Checked
        GetTextBox5.Enabled = GetCheckBox3.Checked
    End Sub

    Private Sub OnSecondGroupToggled(sender As Object, e As EventArgs) Handles GetCheckBox4.CheckedChanged
        GetTextBox8.Enabled = GetCheckBox4.Checked
        GetTextBox7.Enabled = GetCheckBox4.Checked
    End Sub

    Private Sub OnThirdGroupToggled(sender As Object, e As EventArgs) Handles SetCheckBox6.CheckedChanged
        GetTextBox10.Enabled = SetCheckBox6.Checked
        GetTextBox9.Enabled = SetCheckBox6.Checked
    End Sub

    Private Sub OnFourthGroupToggled(sender As Object, e As EventArgs) Handles GetCheckBox7.CheckedChanged
        SetTextBox12.Enabled = GetCheckBox7.Checked
        GetTextBox11.Enabled = GetCheckBox7.Checked
    End Sub

    Private Sub OnFifthGroupToggled(sender As Object, e As EventArgs) Handles GetCheckBox9.CheckedChanged
        SetTextBox14.Enabled = GetCheckBox9.Checked
        GetTextBox13.Enabled = GetCheckBox9.Checked
    End Sub

    Private Sub OnMutualOptionOneChanged(sender As Object, e As EventArgs) Handles GetCheckBox5.CheckedChanged
        SetCheckBox6.Checked = False
        SetCheckBox6.Enabled = Not GetCheckBox5.Checked
    End Sub
    Private Sub OnMutualOptionTwoChanged(sender As Object, e As EventArgs) Handles GetCheckBox8.CheckedChanged
        GetCheckBox9.Checked = False
        GetCheckBox9.Enabled = Not GetCheckBox8.Checked
    End Sub
    Private Sub OnChooseColorClick(sender As Object, e As EventArgs) Handles ForeColorLabel.Click, BackColorLabel.Click, TextColorLabel.Click
        ColorPicker.FullOpen = True
        If ColorPicker.ShowDialog = DialogResult.Cancel Then Exit Sub
        CallByName(sender, StringTable.GetString(609285710), CallType.Set, ColorPicker.Color)
    End Sub
End Class
