' Stand-in for Jel_Single.exe, another program of the suite, which is not here: frmDrugBask's
' double-click starts it with the clicked cell's value. It shows that one argument in a window.
Imports System.Windows.Forms

Public Module Viewer

    Public Sub Main(ByVal args() As String)
        Dim window As New Form With {.Text = "Jel_Single"}
        window.Controls.Add(New Label With {.Text = If(args.Length > 0, args(0), String.Empty), .Dock = DockStyle.Fill})
        Application.Run(window)
    End Sub
End Module
