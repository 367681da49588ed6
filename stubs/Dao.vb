' Stand-in for Microsoft.Office.Interop.Access.Dao, the Access engine's DBEngine, which can't be
' had here: only the member the program calls. CompactDatabase writes a compacted copy of a data
' file of the OleDb stand-in (stubs/OleDb.vb) through SQLite's VACUUM INTO, leaving the source
' as it is.
Imports Mono.Data.Sqlite

Namespace Global.Microsoft.Office.Interop.Access.Dao

    Public Class DBEngine

        Public Sub CompactDatabase(ByVal SrcName As String, ByVal DstName As String, Optional ByVal DstLocale As Object = Nothing,
                                   Optional ByVal Options As Object = Nothing, Optional ByVal SrcLocale As Object = Nothing)
            If Not IO.File.Exists(SrcName) Then Throw New IO.FileNotFoundException("Could not find file '" & SrcName & "'.", SrcName)
            If IO.File.Exists(DstName) Then Throw New IO.IOException("Database '" & DstName & "' already exists.")
            Using db As New SqliteConnection("Data Source=" & SrcName)
                db.Open()
                Using cmd As New SqliteCommand("VACUUM INTO ?", db)
                    cmd.Parameters.Add(New SqliteParameter With {.Value = DstName})
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub
    End Class
End Namespace
