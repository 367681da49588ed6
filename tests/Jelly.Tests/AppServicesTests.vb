Public Class AppServicesTests

    <Fact>
    Public Sub FormsAreTheDefaultInstancesMadeAnewOnceDisposed()
        Dim first As frmSOpt = AppServices.Forms.LoadVendor
        Assert.Same(first, AppServices.GetForms().LoadVendor)
        Assert.Same(AppServices.Forms().ExportItems, AppServices.Forms.ReplaceCodeForm)

        first.Dispose()
        Dim second As frmSOpt = AppServices.Forms.LoadVendor
        Assert.NotSame(first, second)
        Assert.False(second.IsDisposed)
    End Sub
End Class
