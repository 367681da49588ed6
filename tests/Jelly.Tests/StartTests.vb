<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    ' The program's own start, as the compiler's Sub Main runs it up to the message loop.
    Private Class StartProbe
        Inherits Jelly.My.MyApplication

        Public Function CreatedMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Public Sub StartMakesFrmMDITheMainFormWithWindowBarAndMenu()
        Dim main As Form = New StartProbe().CreatedMainForm()
        Dim mdi As frmMDI = Assert.IsType(Of frmMDI)(main)
        Assert.True(mdi.IsMdiContainer)
        Assert.Same(mdi.tool_Windows, mdi.Controls("tool_Windows"))
        Assert.NotNull(mdi.MainMenuStrip)
    End Sub

    ' Each item of the menu opens its form: as a window inside frmMDI, or as a dialog.
    <Fact>
    Public Sub EachMenuItemOpensItsForm()
        TestDb.Open()
        Using mdi As New frmMDI
            For Each item As ToolStripItem In mdi.mnuForms.DropDownItems
                Dim children As Integer = mdi.MdiChildren.Length
                Dim said = Dialogs.Answering(DialogResult.Cancel, Sub() Events.Raise(item, "Click"))
                Assert.True(said.Count > 0 OrElse mdi.MdiChildren.Length > children, item.Text)
            Next
            For Each child As Form In mdi.MdiChildren
                child.Dispose()
            Next
        End Using
        TestDb.Open()
    End Sub
End Class
