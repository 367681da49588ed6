''' <summary>
''' A RichTextBox under a tool strip and a format bar.
''' </summary>
Public Class RichTextEditor

    ''' <summary>The editor's plain text.</summary>
    Public Overrides Property Text As String
        Get
            Return RichTextBox1.Text
        End Get
        Set(ByVal value As String)
            RichTextBox1.Text = value
        End Set
    End Property

    Public Sub SetEditorText(ByVal text As String)
        Me.Text = text
    End Sub

    Public Function GetEditorText() As String
        Return Me.Text
    End Function

    ''' <summary>The tool strip above the editor.</summary>
    Public ReadOnly Property EditorToolbar As ToolStrip
        Get
            Return ToolStrip1
        End Get
    End Property

    Public Sub SetEditorFont(ByVal font As Font)
        RichTextBox1.Font = font
    End Sub

    Public Sub ApplyFontToSelection(ByVal font As Font)
        RichTextBox1.SelectionFont = font
    End Sub

    Public Sub SetSelectionBold(ByVal bold As Boolean)
        Dim font As Font = If(RichTextBox1.SelectionFont, RichTextBox1.Font)
        RichTextBox1.SelectionFont = New Font(font, If(bold, font.Style Or FontStyle.Bold, font.Style And Not FontStyle.Bold))
    End Sub

    Public Sub SetSelectedText(ByVal text As String)
        RichTextBox1.SelectedText = text
    End Sub

    ''' <summary>The whole text as RTF (asRtf) or as plain text.</summary>
    Public Function GetValue(ByVal asRtf As Boolean) As String
        If asRtf Then Return RichTextBox1.Rtf
        Return Me.Text
    End Function

    ''' <summary>
    ''' Writes text in the named font, bold or regular, after newLines line breaks. Position 0
    ''' appends at the end; a position above 0 writes the text over as many characters from that
    ''' index (a marker found there is replaced).
    ''' </summary>
    Public Sub AppendFormattedText(ByVal text As String, ByVal newLines As Integer, ByVal bold As Boolean, ByVal fontName As String, ByVal position As Integer)
        If position > 0 Then
            RichTextBox1.Select(position, text.Length)
        Else
            RichTextBox1.Select(RichTextBox1.TextLength, 0)
        End If
        For index As Integer = 1 To newLines
            text = Environment.NewLine & text
        Next
        position = RichTextBox1.SelectionStart
        RichTextBox1.SelectedText = text
        RichTextBox1.Select(position, RichTextBox1.SelectionStart - position)
        RichTextBox1.SelectionFont = New Font(fontName, RichTextBox1.Font.Size, If(bold, FontStyle.Bold, FontStyle.Regular))
    End Sub

    ''' <summary>Sets the RTF of the selection (selectionOnly) or of the whole text.</summary>
    Public Sub SetRtfText(ByVal selectionOnly As Boolean, ByVal rtf As String)
        If selectionOnly Then
            RichTextBox1.SelectedRtf = rtf
        Else
            RichTextBox1.Rtf = rtf
        End If
    End Sub

    ''' <summary>Returns the RTF of the selection (selectionOnly) or of the whole text.</summary>
    Public Function GetRtfText(ByVal selectionOnly As Boolean) As String
        If selectionOnly Then Return RichTextBox1.SelectedRtf
        Return RichTextBox1.Rtf
    End Function

    Public Function GetFormatBar() As ToolStrip
        Return ToolStrip2
    End Function

    Public Function GetEditor() As RichTextBox
        Return RichTextBox1
    End Function

    ''' <summary>Replaces the whole content with RTF (asRtf) or plain text.</summary>
    Public Sub SetValue(ByVal asRtf As Boolean, ByVal value As String)
        If asRtf Then SetRtfText(False, value) Else SetEditorText(value)
    End Sub
End Class
