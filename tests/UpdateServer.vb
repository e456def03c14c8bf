''' <summary>
''' The tests' own update server on this machine: it serves the version text a test sets as surum.txt,
''' and counts the requests for each path.
''' </summary>
Friend Module UpdateServer

    ''' <summary>
    ''' Returned as the body for /surum.txt; every other path gets an empty body.
    ''' </summary>
    Friend Surum As String = ""
    ''' <summary>
    ''' Counts requests per path; the dictionary is written from the serving thread.
    ''' </summary>
    Friend ReadOnly Requests As New Concurrent.ConcurrentDictionary(Of String, Integer)
    Friend ReadOnly Address As String = Start()

    Private Function Start() As String
        Dim port As Integer
        ' Port 0 lets the system choose a free port, which is then released so that HttpListener
        ' can bind to it.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Dim listener As New Net.HttpListener
        listener.Prefixes.Add($"http://127.0.0.1:{port}/")
        listener.Start()
        Dim serve As New Threading.Thread(
            Sub()
                Do
                    Dim context = listener.GetContext()
                    Requests.AddOrUpdate(context.Request.Url.AbsolutePath, 1, Function(path, n) n + 1)
                    Dim body = Text.Encoding.UTF8.GetBytes(If(context.Request.Url.AbsolutePath = "/surum.txt", Surum, ""))
                    ' Turning off keep-alive closes the connection after each reply.
                    context.Response.KeepAlive = False
                    context.Response.ContentLength64 = body.Length
                    context.Response.OutputStream.Write(body, 0, body.Length)
                    context.Response.Close()
                Loop
            End Sub) With {.IsBackground = True}
        serve.Start()
        Return $"http://127.0.0.1:{port}/"
    End Function
End Module
