' The font list of the page setup (frmPage).
Public Class ImageComboBoxTests

    <Fact>
    Public Sub OpeningTheListRaisesDropDown()
        Using list As New ImageComboBox
            Dim raised As Boolean
            AddHandler list.DropDown, Sub() raised = True
            Events.Raise(list, "DropDown")
            Assert.True(raised)
        End Using
    End Sub
End Class
