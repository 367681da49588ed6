Public Class RichTextEditorTests

    ' As FillReportSectionsWithFlag uses it: text appended after 0, 1 or 2 new lines, bold or
    ' regular, then each marker found in the text replaced at its index until none is left.
    <Fact>
    Public Sub AppendFormattedTextAppendsAfterNewLinesAndReplacesAtPosition()
        Dim editor As New RichTextEditor
        editor.SetEditorText(String.Empty)
        editor.AppendFormattedText("Head", 0, True, "Arial", 0)
        editor.AppendFormattedText("a #M# b", 1, False, "Arial", 0)
        editor.AppendFormattedText("#M#", 2, False, "Arial", 0)
        editor.AppendFormattedText("(R)", 0, True, "Arial", editor.GetEditorText().IndexOf("#M#"))
        editor.AppendFormattedText("(R)", 0, True, "Arial", editor.GetEditorText().IndexOf("#M#"))

        Assert.Equal("Head" & vbLf & "a (R) b" & vbLf & vbLf & "(R)", editor.GetEditorText())
        Dim box As RichTextBox = editor.RichTextBox1
        box.Select(0, 4)
        Assert.True(box.SelectionFont.Bold)
        box.Select(5, 2)
        Assert.False(box.SelectionFont.Bold)
        box.Select(7, 3)
        Assert.True(box.SelectionFont.Bold)
    End Sub
End Class
