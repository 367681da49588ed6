' Fills the page-setup form when it loads: it lists the default printer's paper sizes, moves the
' two font pickers into their group boxes, spreads a pipe-delimited configuration entry over the
' margin, position, checkbox, font and colour controls, and fills the header, footer and
' description boxes from one database row. State passes through shared AppHelpers members:
' PassIndex as the loop counter, then ReportData, ReportFields and Reader. The paper list is
' filled before any SelectedIndex is assigned. From the split onward, On Error Resume Next lets a
' short or malformed entry, or a missing row, leave the remaining controls at their designer
' values.
Partial Public Class frmPage
    Inherits System.Windows.Forms.Form

    Friend WithEvents line2CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents line3CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents footerGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents footerLeftLabel As System.Windows.Forms.Label
    Friend WithEvents footerLeftTextBox As System.Windows.Forms.TextBox
    Friend WithEvents footerTopLabel As System.Windows.Forms.Label
    Friend WithEvents footerTopTextBox As System.Windows.Forms.TextBox
    Friend WithEvents rightEditor As RichTextEditor
    Friend WithEvents leftEditor As RichTextEditor
    Friend WithEvents footerEditor As RichTextEditor
    Friend WithEvents MarginLabelA As System.Windows.Forms.Label
    Friend WithEvents ColorLabelA As System.Windows.Forms.Label
    Friend WithEvents MarginLabelB As System.Windows.Forms.Label
    Friend WithEvents MarginLabelC As System.Windows.Forms.Label
    Friend WithEvents MarginLabelD As System.Windows.Forms.Label
    Friend WithEvents MarginLabelE As System.Windows.Forms.Label
    Friend WithEvents MarginLabelF As System.Windows.Forms.Label
    Friend WithEvents MarginLabelG As System.Windows.Forms.Label
    Friend WithEvents MarginLabelH As System.Windows.Forms.Label
    Friend WithEvents MarginLabelI As System.Windows.Forms.Label
    Friend WithEvents MarginLabelJ As System.Windows.Forms.Label
    Friend WithEvents MarginLabelK As System.Windows.Forms.Label
    Friend WithEvents MarginLabelL As System.Windows.Forms.Label
    Friend WithEvents MarginLabelM As System.Windows.Forms.Label
    Friend WithEvents MarginLabelN As System.Windows.Forms.Label
    Friend WithEvents MarginLabelO As System.Windows.Forms.Label
    Friend WithEvents mediumFontSizeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents entryFontSizeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents MarginLabelP As System.Windows.Forms.Label
    Friend WithEvents entryFontGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents MarginLabelQ As System.Windows.Forms.Label
    Friend WithEvents reportFontGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents OptionLabelA As System.Windows.Forms.Label
    Friend WithEvents reportFontSizeComboBox As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Both font pickers are placed by the load handler, so their parent, position and width come
    ''' from there, not from the designer layout.
    ''' </summary>
    Friend WithEvents entryFontList As ImageComboBox
    Friend WithEvents reportFontList As ImageComboBox
    Friend WithEvents ColorPicker As System.Windows.Forms.ColorDialog
    ''' <summary>
    ''' These three labels show their colour through BackColor, loaded from fields 36 to 38 of the
    ''' saved entry.
    ''' </summary>
    Friend WithEvents ForeColorLabel As System.Windows.Forms.Label
    Friend WithEvents BackColorLabel As System.Windows.Forms.Label
    Friend WithEvents TextColorLabel As System.Windows.Forms.Label
    Friend WithEvents HintToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ColorGroupBox As System.Windows.Forms.GroupBox

    Private Sub LoadPageSettings(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A new PrintDocument's PrinterSettings describes the default printer, so the paper list
        ' reflects whichever printer is the default at load time.
        Dim printDocument As New System.Drawing.Printing.PrintDocument

        ' The counter is the shared AppHelpers.PassIndex, so after the loop it holds
        ' PaperSizes.Count, and any other code using it sees that value.
        For AppHelpers.PassIndex = 0 To printDocument.PrinterSettings.PaperSizes.Count - 1
            Dim aps As Printing.PaperSize = printDocument.PrinterSettings.PaperSizes(AppHelpers.PassIndex)

            ' PaperSize dimensions are in hundredths of an inch, so dividing by 100 gives inches.
            ' For example, a Height of 1169 shows as 11.69. RawKind is kept as the item's key.
            Me.paperComboBox.Items.Add(New ComboItem(aps.RawKind, aps.PaperName & StringTable.GetString(609286443) & aps.Height / 100 & StringTable.GetString(609286450) _
            & aps.Width / 100 & StringTable.GetString(609286405)))

        Next


        entryFontList.Font = New Font(StringTable.GetString(609251265), 8, FontStyle.Regular, GraphicsUnit.Point)
        entryFontList.SetSampleTextVisible(True)
        ' The control is added to the form first, then its Parent is set to the group box, so Left
        ' and Top are measured inside the group box.
        Me.Controls.Add(entryFontList)
        entryFontList.Parent = Me.entryFontGroupBox
        entryFontList.Left = 11
        entryFontList.Top = 17
        entryFontList.Width = 212

        reportFontList.Font = New Font(StringTable.GetString(609251265), 8, FontStyle.Regular, GraphicsUnit.Point)
        reportFontList.SetSampleTextVisible(False)
        Me.Controls.Add(reportFontList)
        reportFontList.Parent = Me.reportFontGroupBox
        reportFontList.Left = 11
        reportFontList.Top = 17
        reportFontList.Width = 212

        ' This selects the first paper size as a default, which field 16 may override. It runs
        ' before On Error Resume Next, so an empty paper list raises an error here.
        paperComboBox.SelectedIndex = 0


        AppHelpers.ReportData = AppHelpers.ReadConfigEntry(StringTable.GetString(609251043), StringTable.GetString(609251048))

        Dim afPage As String = AppHelpers.ReportData


        ' Fields are positional: 0–3 are margins, 4–15 are top and left positions, 16 is the paper
        ' index, 18–30 are flags, 31–35 are fonts and sizes, and 36–38 are colours. An entry such
        ' as "10|20" yields only indexes 0 and 1.
        AppHelpers.ReportFields = afPage.Split("|"c)

        ' After this, any failing statement, such as an index past the end of ReportFields or a
        ' non-numeric CInt, is skipped and the next one runs.
        On Error Resume Next

        topTextBox.Text = AppHelpers.ReportFields(0)
        leftTextBox.Text = AppHelpers.ReportFields(1)
        bottomTextBox.Text = AppHelpers.ReportFields(2)
        rightTextBox.Text = AppHelpers.ReportFields(3)

        nameTopTextBox.Text = AppHelpers.ReportFields(4)
        nameLeftTextBox.Text = AppHelpers.ReportFields(5)
        ageTopTextBox.Text = AppHelpers.ReportFields(6)
        ageLeftTextBox.Text = AppHelpers.ReportFields(7)
        sexTopTextBox.Text = AppHelpers.ReportFields(8)
        sexLeftTextBox.Text = AppHelpers.ReportFields(9)
        dateTopTextBox.Text = AppHelpers.ReportFields(10)

        dateLeftTextBox.Text = AppHelpers.ReportFields(11)
        addressTopTextBox.Text = AppHelpers.ReportFields(12)
        addressLeftTextBox.Text = AppHelpers.ReportFields(13)
        footerLeftTextBox.Text = AppHelpers.ReportFields(14)
        footerTopTextBox.Text = AppHelpers.ReportFields(15)

        ' Val reads a leading number, and text without one gives 0, which selects the first size.
        ' An index past the list fails, so the earlier default selection stays.
        paperComboBox.SelectedIndex = CInt(Val(AppHelpers.ReportFields(16)))


        ' Val yields 0 for empty or non-numeric text, so a box is checked only for a non-zero
        ' number. For example, "1" checks it, while "0" or "" clears it.
        leftCheckBox.Checked = Not Val(AppHelpers.ReportFields(18)) = 0
        rightCheckBox.Checked = Not Val(AppHelpers.ReportFields(19)) = 0
        footerCheckBox.Checked = Not Val(AppHelpers.ReportFields(20)) = 0
        nameCheckBox.Checked = Not Val(AppHelpers.ReportFields(21)) = 0
        ageCheckBox.Checked = Not Val(AppHelpers.ReportFields(22)) = 0
        sexCheckBox.Checked = Not Val(AppHelpers.ReportFields(23)) = 0
        sexSCheckBox.Checked = Not Val(AppHelpers.ReportFields(24)) = 0
        dateCheckBox.Checked = Not Val(AppHelpers.ReportFields(25)) = 0
        addressCheckBox.Checked = Not Val(AppHelpers.ReportFields(26)) = 0
        addressSCheckBox.Checked = Not Val(AppHelpers.ReportFields(27)) = 0
        line1CheckBox.Checked = Not Val(AppHelpers.ReportFields(28)) = 0
        line2CheckBox.Checked = Not Val(AppHelpers.ReportFields(29)) = 0
        line3CheckBox.Checked = Not Val(AppHelpers.ReportFields(30)) = 0

        entryFontList.Text = AppHelpers.ReportFields(31)
        reportFontList.Text = AppHelpers.ReportFields(32)
        entryFontSizeComboBox.Text = AppHelpers.ReportFields(33)
        mediumFontSizeComboBox.Text = AppHelpers.ReportFields(34)
        reportFontSizeComboBox.Text = AppHelpers.ReportFields(35)

        ' Colours are stored as signed ARGB integers. For example, -16777216 is 0xFF000000, which
        ' gives opaque black.
        ForeColorLabel.BackColor = Color.FromArgb(CInt(AppHelpers.ReportFields(36)))
        BackColorLabel.BackColor = Color.FromArgb(CInt(AppHelpers.ReportFields(37)))
        TextColorLabel.BackColor = Color.FromArgb(CInt(AppHelpers.ReportFields(38)))

        ' The header and footer editors are shown without their toolbars on this screen.
        footerEditor.EditorToolbar.Visible = False
        leftEditor.EditorToolbar.Visible = False
        rightEditor.EditorToolbar.Visible = False

        AppHelpers.Reader = AppHelpers.ExecuteReader(StringTable.GetString(609286410))

        ' Only the first row is used. If there is none, the Item reads below fail and are skipped,
        ' leaving the editors unchanged.
        AppHelpers.Reader.Read()

        ' Concatenating with String.Empty turns a DBNull column into an empty string, so a null
        ' column gives empty text instead of an error.
        leftEditor.SetRtfText(True, String.Empty & AppHelpers.Reader.Item(StringTable.GetString(609285880)))
        rightEditor.SetRtfText(True, String.Empty & AppHelpers.Reader.Item(StringTable.GetString(609285836)))
        footerEditor.SetRtfText(True, String.Empty & AppHelpers.Reader.Item(StringTable.GetString(609285840)))
        Me.DescriptionTextBox.Text = String.Empty & AppHelpers.Reader.Item(StringTable.GetString(609287121))

        ' Closing releases the shared reader, so AppHelpers.Reader is left closed for any later
        ' user.
        AppHelpers.Reader.Close()

    End Sub

End Class
