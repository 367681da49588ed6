' Stand-in for the program's update server, which can't be had here: frmUpdate's software check
' reads http://updates.example/version.txt. This small HTTP server on this machine is set as the
' program's web proxy (http_proxy=http://127.0.0.1:8421) and answers the proxy-style request for
' that address with the version.txt of its own folder; any other address gets 404.
Imports System.Net

Public Module Server

    Public Sub Main(ByVal args() As String)
        Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://*:" & If(args.Length > 0, args(0), "8421") & "/")
        listener.Start()
        Console.WriteLine("Serving " & IO.Path.Combine(folder, "version.txt") & " as http://updates.example/version.txt")
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            If context.Request.Url.Host = "updates.example" And context.Request.Url.AbsolutePath = "/version.txt" Then
                Dim body() As Byte = IO.File.ReadAllBytes(IO.Path.Combine(folder, "version.txt"))
                context.Response.OutputStream.Write(body, 0, body.Length)
            Else
                context.Response.StatusCode = 404
            End If
            context.Response.Close()
        Loop
    End Sub
End Module
