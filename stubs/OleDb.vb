' Stand-in for System.Data.OleDb and the Access engine behind it, which can't run here (nor do
' Mono's own OleDb classes): only the members the program calls. It hands the work on to SQLite
' through Mono.Data.Sqlite. The data file is the program's own setting, the appSettings key
' "DataFile" of its App.config (a path relative to the program's folder); when it does not exist
' it is made from Jelly.sql beside the program. The Access SQL the program writes is taken as it
' is: DELETE * FROM, [bracketed names], #date# literals, Date/Time columns that are given dates
' written as text, and a "duplicate value" message where Access reports a duplicate key.
Imports System.Configuration
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbException
        Inherits Exception

        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public Class OleDbConnection
        Implements IDisposable

        Public ConnectionString As String
        Friend Sqlite As SqliteConnection

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(AccessDate))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                If Sqlite Is Nothing Then Return ConnectionState.Closed
                Return Sqlite.State
            End Get
        End Property

        Public Sub Open()
            If State = ConnectionState.Open Then Throw New InvalidOperationException("The connection is already open.")
            Dim file As String = DataFile()
            Dim isNew As Boolean = Not IO.File.Exists(file)
            Sqlite = New SqliteConnection("Data Source=" & file)
            Sqlite.Open()
            If isNew Then CreateSchema(Sqlite)
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If Sqlite IsNot Nothing Then Sqlite.Dispose()
            Sqlite = Nothing
        End Sub

        Friend Shared Function DataFile() As String
            Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ConfigurationManager.AppSettings("DataFile"))
        End Function

        ' Runs Jelly.sql, then gives each Date/Time column triggers that store the dates written
        ' into it as ISO text, refusing what is no date, as Access does.
        Private Shared Sub CreateSchema(ByVal db As SqliteConnection)
            Using cmd As New SqliteCommand(IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Jelly.sql")), db)
                cmd.ExecuteNonQuery()
            End Using
            Dim triggers As New StringBuilder
            Dim tables As New DataTable
            Using adapter As New SqliteDataAdapter("SELECT name FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite%'", db)
                adapter.Fill(tables)
            End Using
            For Each table As DataRow In tables.Rows
                Dim columns As New DataTable
                Using adapter As New SqliteDataAdapter("PRAGMA table_info([" & table(0) & "])", db)
                    adapter.Fill(columns)
                End Using
                For Each column As DataRow In columns.Rows
                    If Not column("type").ToString().ToUpper().StartsWith("DATE") Then Continue For
                    Dim t As String = "[" & table(0) & "]", c As String = "[" & column("name") & "]"
                    For Each action As String In {"INSERT", "UPDATE"}
                        triggers.AppendFormat("CREATE TRIGGER [{0} {1} {2}] AFTER {2}{5} ON {3} WHEN NEW.{4} IS NOT NULL BEGIN " &
                            "SELECT RAISE(ABORT, 'Data type mismatch in criteria expression.') WHERE jet_date(NEW.{4}) IS NULL; " &
                            "UPDATE {3} SET {4} = jet_date(NEW.{4}) WHERE rowid = NEW.rowid; END;", table(0), column("name"), action, t, c,
                            If(action = "UPDATE", " OF " & c, ""))
                    Next
                Next
            Next
            If triggers.Length = 0 Then Exit Sub
            Using cmd As New SqliteCommand(triggers.ToString(), db)
                cmd.ExecuteNonQuery()
            End Using
        End Sub
    End Class

    ' jet_date(value): the date a text holds, as SQLite's ISO text, or NULL where it holds none.
    <SqliteFunction(Name:="jet_date", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class AccessDate
        Inherits SqliteFunction

        Private Shared ReadOnly Formats() As String = {"yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF",
            "dd/MM/yyyy", "d/M/yyyy", "dd-MMM-yyyy", "d-MMM-yyyy", "dd.MM.yyyy", "d.M.yyyy",
            "dd/MM/yyyy HH:mm:ss", "dd-MMM-yyyy HH:mm:ss", "dd.MM.yyyy HH:mm:ss"}

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return ToIso(Convert.ToString(args(0), CultureInfo.InvariantCulture))
        End Function

        Friend Shared Function ToIso(ByVal text As String) As String
            Dim value As Date
            text = text.Trim()
            If Not Date.TryParseExact(text, Formats, CultureInfo.InvariantCulture, DateTimeStyles.None, value) AndAlso
               Not Date.TryParseExact(text, Formats, CultureInfo.CurrentCulture, DateTimeStyles.None, value) AndAlso
               Not Date.TryParse(text, value) Then Return Nothing
            If value.TimeOfDay = TimeSpan.Zero Then Return value.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
            Return value.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function

        ' A #date# literal as Jet reads it: digits month first where that makes a date, whatever
        ' the locale; else as a date written as text.
        Friend Shared Function LiteralToIso(ByVal text As String) As String
            Dim value As Date
            If Date.TryParseExact(text.Trim(), {"M/d/yyyy", "M-d-yyyy", "M.d.yyyy"}, CultureInfo.InvariantCulture, DateTimeStyles.None, value) Then
                Return value.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
            End If
            Return ToIso(text)
        End Function
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public CommandText As String
        Public Connection As OleDbConnection
        Public CommandType As CommandType = CommandType.Text
        Public ReadOnly Parameters As New OleDbParameterCollection

        Public Function ExecuteNonQuery() As Integer
            Return Run(Function(cmd) cmd.ExecuteNonQuery())
        End Function

        Public Function ExecuteScalar() As Object
            Return Run(Function(cmd) cmd.ExecuteScalar())
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return Run(Function(cmd) New OleDbDataReader(cmd.ExecuteReader()))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ' Checks the command as OleDb does, translates its Access SQL and runs it on SQLite; SQLite's
        ' errors come back as OleDbExceptions.
        Friend Function Run(Of T)(ByVal action As Func(Of SqliteCommand, T)) As T
            If Connection Is Nothing OrElse Connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("The command requires an open and available Connection.")
            End If
            If String.IsNullOrWhiteSpace(CommandText) Then
                Throw New InvalidOperationException("The CommandText property has not been initialized.")
            End If
            Dim cmd As New SqliteCommand(AccessSql.Translate(CommandText), Connection.Sqlite)
            For Each value As Object In Parameters.Values
                cmd.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            Try
                Return action(cmd)
            Catch ex As SqliteException
                If ex.ErrorCode = SQLiteErrorCode.Constraint AndAlso (ex.Message.Contains("UNIQUE") OrElse ex.Message.Contains("PRIMARY KEY")) Then
                    Throw New OleDbException("The change was refused: it would create duplicate values in the index, primary key or relationship.", ex)
                End If
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Inner As SqliteDataReader

        Friend Sub New(ByVal inner As SqliteDataReader)
            Me.Inner = inner
        End Sub

        Public ReadOnly Property HasRows As Boolean
            Get
                Return Inner.HasRows
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Inner(name)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return Inner(ordinal)
            End Get
        End Property

        Public Function Read() As Boolean
            Return Inner.Read()
        End Function

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Public SelectCommand As New OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            SelectCommand.CommandText = selectCommandText
            SelectCommand.Connection = New OleDbConnection(selectConnectionString)
        End Sub

        Public Function Fill(ByVal table As DataTable) As Integer
            Return Fill(Function(adapter) adapter.Fill(table))
        End Function

        Public Function Fill(ByVal data As DataSet) As Integer
            Return Fill(Function(adapter) adapter.Fill(data))
        End Function

        ' Opens the connection for the fill only, as OleDb does when it finds it closed.
        Private Function Fill(ByVal action As Func(Of SqliteDataAdapter, Integer)) As Integer
            Dim opened As Boolean = SelectCommand.Connection.State <> ConnectionState.Open
            If opened Then SelectCommand.Connection.Open()
            Try
                Return SelectCommand.Run(Function(cmd) action(New SqliteDataAdapter(cmd)))
            Finally
                If opened Then SelectCommand.Connection.Close()
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ' Access SQL as the program writes it, in SQLite's words: "DELETE * FROM" loses its star and
    ' #date# literals become ISO text, read month first as Jet reads them; quoted text and [names]
    ' are left as they are.
    Friend NotInheritable Class AccessSql

        Public Shared Function Translate(ByVal sql As String) As String
            sql = Regex.Replace(sql, "^\s*DELETE\s*\*\s*FROM\b", "DELETE FROM", RegexOptions.IgnoreCase)
            Dim result As New StringBuilder
            Dim i As Integer = 0
            Do While i < sql.Length
                Dim c As Char = sql(i)
                Dim close As Integer = -1
                If c = "'"c OrElse c = "["c OrElse c = """"c Then
                    close = sql.IndexOf(If(c = "["c, "]"c, c), i + 1)
                ElseIf c = "#"c Then
                    close = sql.IndexOf("#"c, i + 1)
                    Dim iso As String = If(close < 0, Nothing, AccessDate.LiteralToIso(sql.Substring(i + 1, close - i - 1)))
                    If iso IsNot Nothing Then
                        result.Append("'" & iso & "'")
                        i = close + 1
                        Continue Do
                    End If
                    close = -1
                End If
                If close < 0 Then close = i
                result.Append(sql, i, close - i + 1)
                i = close + 1
            Loop
            Return result.ToString()
        End Function
    End Class
End Namespace
