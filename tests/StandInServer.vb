' Runs the stand-in web server (stubs/Server) once for the test run, on a thread of this process and
' a free port, and points this process's default proxy at it, as the start command's http_proxy does
' for the program. The server sets the program's Proxy setting itself.
Friend Module StandInServer
    Private server As Threading.Thread

    Friend Sub EnsureStarted()
        If server IsNot Nothing Then Return
        Dim free As New Sockets.TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        Dim dir = AppDomain.CurrentDomain.BaseDirectory
        Dim main = Reflection.Assembly.LoadFrom(IO.Path.Combine(dir, "SelnerelServer.exe")).EntryPoint
        server = New Threading.Thread(Sub() main.Invoke(Nothing, {New String() {dir, port.ToString()}})) With {.IsBackground = True}
        server.Start()
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port & "/")
        For i = 1 To 100 ' until it answers
            Try
                WebRequest.Create("http://service.example/app/curdate.php").GetResponse().Close()
                Return
            Catch ex As WebException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub
End Module
