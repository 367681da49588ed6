' Opens the program's shared connection and command as frmMDI does at start, on the tests' own
' data file (App.config), which each run begins afresh.
Friend Module TestDb
    Private Started As Boolean

    Public Sub Open()
        If Not Started Then IO.File.Delete(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "JellyTests.db"))
        Started = True
        If AppHelpers.Connection.State = ConnectionState.Open Then Exit Sub
        AppHelpers.Connection.Open()
        AppHelpers.Command.Connection = AppHelpers.Connection
    End Sub
End Module
