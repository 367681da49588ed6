Imports System.IO
Imports System.Reflection
Imports Microsoft.Office.Interop.Access.Dao
Imports Ionic.Zip

#Region "Compact And Repair Module"
Module DatabaseTools

    '//compact and repair DB
    Public Sub CompactAndReplaceDatabase()
        Try '//dbase path
            Dim engine As DBEngine = New DBEngine
            ' Writes a compacted copy to patient.~df, leaving patient.mdb untouched until the
            ' replace below.
            engine.CompactDatabase(AppHelpers.DataFolder & "patient.mdb", _
                                   AppHelpers.DataFolder & "patient.~df", Missing.Value, _
                                   Missing.Value, ";pwd=YOUR_DB_PASSWORD")

            ' //For some reason, unable to control when the application thinks
            ' //the .mdb is compacted... so check if the file exists, if it doesn't,
            ' //then keep checking... if the file exists, then stop waiting and continue...
            Do Until File.Exists(AppHelpers.DataFolder & "patient.~df")
                Call AppHelpers.PauseMilliseconds(3)
            Loop

            ' The copy must be openable with an exclusive lock before it can replace the original.
            WaitUntilUnlocked(AppHelpers.DataFolder & "patient.~df", 1000, 1000)

            ' The previous patient.mdb is kept as patient.temp.
            File.Replace(AppHelpers.DataFolder & "patient.~df", AppHelpers.DataFolder & "patient.mdb", AppHelpers.DataFolder & "patient.temp")
        Catch ex As Exception
            MsgBox("Compact Error: " & ex.Message)
            ' The connection is reopened only on failure, so this assumes it was closed before the
            ' call.
            AppHelpers.Connection.Open()
        End Try
    End Sub
    '//zip before compact
    Public Sub BackupDatabase()
        Try
            Dim BkupFile As String

            ' The name uses day, month and two-digit year, so a second backup on the same day
            ' reuses the name. The path is relative to the working directory.
            BkupFile = "dback\" & Format(Today, "ddMMyy") & "_bfC.bak"

            Using zip As New ZipFile()
                ' An empty archive path puts patient.mdb at the root of the zip.
                zip.AddFile(AppHelpers.DataFolder & "patient.mdb", String.Empty)
                zip.Save(BkupFile)
            End Using

            WaitUntilUnlocked(BkupFile, 1000, 1000) '//if still locked after 50 tries, exit
        Catch ex As Exception
            MsgBox("BackupBefComp Error: " & ex.Message)
        End Try
    End Sub

    '//file delete with retry
    Public Sub DeleteFileWithRetry(ByVal sFile As String)
        ' Returns only after a delete succeeds. File.Delete on a missing file does not throw, so a
        ' missing file ends the loop at once.
        Do While True
            Try
                File.Delete(sFile)
                Exit Do
            Catch ex As Exception
            End Try
            AppHelpers.PauseMilliseconds(3)
        Loop
    End Sub
    '//file move with retry
    Public Sub MoveFileWithRetry(ByVal oldFullPath As String, ByVal newFullPath As String)
        Do While True
            Try
                File.Move(oldFullPath, newFullPath)
                Exit Do
            Catch ex As Exception
            End Try
            AppHelpers.PauseMilliseconds(3)
        Loop
    End Sub

    '//check if file locked, if yes wait
    Public Function IsFileLocked(ByVal strFileName As String, _
                        ByVal nSleep As Long) As Boolean
        Dim nFileNumber As Short

        If File.Exists(strFileName) Then 'File must exist
            Try
                nFileNumber = CShort(FreeFile()) 'Get free file number off the system
                'Evaluates if file is accessible
                FileOpen(nFileNumber, strFileName, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                'Not locked
                FileClose(nFileNumber)
                AppHelpers.WaitMilliseconds(nSleep) 'Sleep as requested by caller
                Return False
            Catch ex As Exception
                Return True 'file must be in a locked state
            End Try
        Else
            ' A missing file counts as locked, so callers keep waiting until it appears.
            Return True 'return locked because file doesn't exists
        End If
    End Function
    '//If file locked, will halt app... if compact db,
    '//it needs 7s just to get to the point where the file is released...
    Public Sub WaitUntilUnlocked(ByVal sFile As String, ByVal nSleep As Long, ByVal nUnlockedSleep As Long)
        Dim nLoopCount As Int64 = 0
        Do While True
            ' Pump messages so the window stays responsive while waiting.
            My.Application.DoEvents()
            If Not IsFileLocked(sFile, nUnlockedSleep) Then
                Exit Do
            End If
            nLoopCount += 1
            ' After 51 failed checks this gives up silently. The caller cannot tell whether the
            ' file was released.
            If nLoopCount > 50 Then
                Exit Do
            End If
            AppHelpers.WaitMilliseconds(nSleep)
        Loop
    End Sub

End Module
#End Region
