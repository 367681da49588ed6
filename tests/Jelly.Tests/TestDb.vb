' Opens the program's shared connection and command as frmMDI does at start, on the tests' own
' data file (App.config), which each run begins afresh. A form's Load that stops at a hidden
' string raises Application.ThreadException: the program shows Mono's error window and goes on,
' the tests keep the error in Errors and go on.
Friend Module TestDb
    Private Started As Boolean
    Public ReadOnly Errors As New List(Of Exception)

    Public Sub Open()
        If Not Started Then
            IO.File.Delete(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "JellyTests.db"))
            AddHandler Application.ThreadException, Sub(sender, e) Errors.Add(e.Exception)
        End If
        Started = True
        If AppHelpers.Connection.State = ConnectionState.Open Then Exit Sub
        AppHelpers.Connection.Open()
        AppHelpers.Command.Connection = AppHelpers.Connection
    End Sub
End Module
