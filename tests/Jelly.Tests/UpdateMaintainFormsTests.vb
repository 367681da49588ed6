Imports System.Reflection

' frmUpdate, frmMaintain and frmLogin, created as frmMDI's menu (and frmAbout) open them.
Public Class UpdateMaintainFormsTests

    Public Sub New()
        TestDb.Open()
    End Sub

    <Fact>
    Public Sub UpdateLoadFillsItsDictionariesFromTheLocalTables()
        AppHelpers.ExecuteCommand("INSERT INTO Compan (ComID, ComName) VALUES (91017, 'Upd Co')")
        AppHelpers.ExecuteCommand("INSERT INTO DrugShape (ShapeID, ShapeNam) VALUES (91017, 'Upd Tablet')")
        AppHelpers.ExecuteCommand("INSERT INTO DrugInfo (DrugID, MainName) VALUES (91017, 'Upd Main')")
        AppHelpers.ExecuteCommand("INSERT INTO DrugUnit (UnitID, UnitNam) VALUES (91017, 'Upd Box')")
        Dim form As New frmUpdate
        Events.Raise(form, "Load")

        ' The price update looks each name up for its id: LoadDictionaryPairs keys each pair by the
        ' query's second column, the name.
        For Each pair As String() In {({"ComP", "Upd Co"}), ({"Shape", "Upd Tablet"}), ({"DRug", "Upd Main"}), ({"Unit", "Upd Box"})}
            Dim loaded = CType(GetType(frmUpdate).GetField(pair(0), BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), Dictionary(Of String, String))
            Assert.Equal("91017", loaded(pair(1)))
        Next
    End Sub

    ' The check reads http://updates.example/version.txt through the web proxy that http_proxy
    ' names: the stand-in update server (stubs/UpdateServer) on this machine.
    <Fact>
    Public Sub SoftwareCheckComparesTheServedVersionWithTheClientVersion()
        Dim port As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        port.Start()
        Dim number As String = CType(port.LocalEndpoint, Net.IPEndPoint).Port
        port.Stop()
        Call New Threading.Thread(Sub() UpdateServer.Server.Main({number})) With {.IsBackground = True}.Start()
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & number)
        ' Mono reads http_proxy at the first web request; an earlier test may have made one.
        Net.WebRequest.DefaultWebProxy = Net.WebRequest.GetSystemWebProxy()
        ' frmMDI's Load sets the program's version first; the connection the tests opened stops it
        ' there, before the login.
        Assert.Throws(Of TargetInvocationException)(Sub() Events.Raise(New frmMDI, "Load"))
        Dim served = Sub(version As String) IO.File.WriteAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "version.txt"), version)
        served("|1.1|")
        Threading.Thread.Sleep(500)

        Dim form As New frmUpdate
        form.rbSoft.Checked = True
        form.rbPrice.Checked = False
        Assert.Equal({"New version 1.1 is available." & AppHelpers.LineBreak & "Do you want to continue?"},
                     Dialogs.Answering(DialogResult.Yes, Sub() Events.Raise(form.btnUpdate, "Click")))
        Assert.Equal("Check Finished", form.lblDet.Text)

        served("|1.0|")
        Assert.Equal({"You have the latest version"}, Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.btnUpdate, "Click")))
    End Sub

    ' The backup and the compaction both work on the data file under AppHelpers.DataFolder,
    ' a path built from a hidden string: each stops there with its error box.
    <Fact>
    Public Sub MaintainWizardStepsRunBackupThenCompactionOnTheDataFilePath()
        Dim form As New frmMaintain
        Dim missing As String = "Could not find file '" & AppHelpers.DataFolder & "patient.mdb'."
        Events.Raise(form, "Load")
        Assert.Equal(ConnectionState.Closed, AppHelpers.Connection.State)
        Assert.Equal("File Maintenance", form.Text)
        Assert.StartsWith("Please press next to begin", form.lblMain.Text)

        Assert.Equal({"BackupBefComp Error: " & missing}, Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.btnNext, "Click")))
        Assert.Contains("\Backup\BAK" & Format(Today, "ddMMyy") & ".mdb", form.lblMain.Text)
        Assert.Empty(Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.btnNext, "Click")))
        Assert.Equal("Compress and Repair", form.Text)
        Assert.Equal({"Compact Error: " & missing}, Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.btnNext, "Click")))
        Assert.Equal(ConnectionState.Open, AppHelpers.Connection.State)
    End Sub

    ' Re-activation after 60 days without use stays with the licence holder: every code is refused.
    <Fact>
    Public Sub LoginRefusesAReactivationCode()
        Dim form As New frmLogin
        form.CodeBox.Text = "1234-5678"
        Assert.Equal({"Kode Aktifasi Ulang Salah..!!"}, Dialogs.Answering(DialogResult.OK, Sub() Events.Raise(form.ActivateButton, "Click")))
        Assert.Equal(String.Empty, form.CodeBox.Text)
    End Sub
End Class
