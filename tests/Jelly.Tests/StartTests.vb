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
End Class
