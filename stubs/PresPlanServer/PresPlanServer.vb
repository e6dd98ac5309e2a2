''' <summary>
''' Stand-in for the PresPlan Server, which is not part of this project and is not rebuilt here.
''' It listens on 127.0.0.1 and answers GET (base directory)/app.php?p=X with a small HTML page for
''' each page that the client opens, and 404 for any other p or path. Nothing more of the server.
''' Usage: PresPlanServer.exe [port (80)] [base directory (/dev)]
''' </summary>
Public Module PresPlanServer

    ReadOnly Pages As String() = {"menu", "about", "vehicles/addform", "vehicles/view", "parts/addform",
        "parts/view", "todo/addform", "todo/view", "events/web", "events/addform", "events/view"}

    Sub Main(args As String())
        Dim port As String = If(args.Length > 0, args(0), "80")
        Dim baseDir As String = If(args.Length > 1, args(1), "/dev")
        Start(port, baseDir)
        Console.WriteLine("PresPlan Server stand-in: http://127.0.0.1:" + port + baseDir + "/app.php")
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' Starts answering at http://127.0.0.1:port on a background thread; Stop the listener to end it.
    ''' </summary>
    Public Function Start(port As String, baseDir As String) As HttpListener
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" + port + "/")
        listener.Start()
        Dim serving As New Thread(Sub() Serve(listener, baseDir)) With {.IsBackground = True}
        serving.Start()
        Return listener
    End Function

    Private Sub Serve(listener As HttpListener, baseDir As String)
        While listener.IsListening
            Dim context As HttpListenerContext
            Try
                context = listener.GetContext()
            Catch When Not listener.IsListening
                Return
            End Try
            Dim page As String = context.Request.QueryString("p")
            Dim body As String = "<html><body><h1>404 Not Found</h1></body></html>"
            If context.Request.Url.AbsolutePath = baseDir + "/app.php" AndAlso Pages.Contains(page) Then
                body = "<html><head><title>PresPlan: " + page + "</title></head><body><h1>" + page + "</h1></body></html>"
            Else
                context.Response.StatusCode = 404
            End If
            context.Response.ContentType = "text/html"
            context.Response.Close(Encoding.UTF8.GetBytes(body), False)
        End While
    End Sub
End Module
