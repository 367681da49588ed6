' Answers the message boxes and modal windows a job shows, as a user would, and keeps their
' texts so that a test can read what was said.
Friend Module Dialogs
    Public ReadOnly Said As New List(Of String)
    Private Answer As DialogResult
    Private WithEvents Ticker As New Timer With {.Interval = 20}

    ' Runs the job, answering each modal window it shows with the given result.
    Public Function Answering(ByVal result As DialogResult, ByVal job As Action) As List(Of String)
        Said.Clear()
        Answer = result
        Ticker.Start()
        Try
            job()
        Finally
            Ticker.Stop()
        End Try
        Return Said
    End Function

    Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If open.Modal AndAlso Not open.IsDisposed Then
                ' Mono's message box keeps its text in a field of its own.
                Dim message = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Said.Add(If(message Is Nothing, open.Text, message.GetValue(open)))
                open.DialogResult = Answer
            End If
        Next
    End Sub
End Module
