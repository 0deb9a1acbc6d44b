' Stands in for the vendor's web hosts the program calls, all *.example names in the code: the
' licence and account host (service.example), licence change (licensing.example), sign-in and order
' (order.example), account data and update downloads (tuneup.example), disk check and reports
' (tune.example) and the account service (account-service.example).
' The program reaches it as its proxy: with its proxy setting on, its web requests use the default
' proxy, which under Mono follows http_proxy=http://127.0.0.1:<port>/.
' Run: mono SelnerelServer.exe <folder> [port]   (port 8642 when not given)
'   <folder> is the program's output folder, where its data files lie: GET
'   http://tuneup.example/app/download/<name> serves <folder>/<name>, 404 when absent.
' At start it sets the program's proxy setting, HKEY_LOCAL_MACHINE\Software\Selnerel\Selnerel value
' Proxy = 1 (REG_DWORD), in Mono's registry. It logs each request line to stdout.
' The licence host always refuses, and sign-in, order and billing answers are unpaid and empty.
' Mono's HttpListener takes proxied requests for other hosts only on a "*" prefix, which listens
' on every interface, so requests from other addresses are refused (403). Anything else: 404.
Module Server
    ' host/path -> plain-text answer (UTF-8, no trailing newline); the query is not read.
    ReadOnly Answers As New Dictionary(Of String, String) From {
        {"service.example/app/macquery2.php", ""},           ' no tune licence for any MAC
        {"service.example/app/macquery3.php", ""},           ' no protect licence for any MAC
        {"service.example/app/macinst.php", ",,,,,,"},       ' the empty 7-field record
        {"service.example/app/macinst2.php", ",,,,,,"},
        {"service.example/app/activate.php", ""},            ' activation and notice: nothing changes
        {"service.example/app/activate2.php", ""},
        {"service.example/app/noticeMail.php", ""},
        {"service.example/app/getName.php", ""},             ' no reseller name
        {"service.example/app/getMailaddress.php", ""},      ' no mail address
        {"service.example/app/enc.php", ""},                 ' no coupon code
        {"licensing.example/app/checkTerm.php", ""},         ' not a number: not a valid key
        {"licensing.example/app/checkTermProtect.php", ""},
        {"licensing.example/app/mergeLicense.php", ""},      ' nothing changes
        {"licensing.example/app/mergeLicenseProtect.php", ""},
        {"licensing.example/app/moveLicense.php", ""},
        {"licensing.example/app/moveLicenseProtect.php", ""},
        {"licensing.example/app/checkParent.php", ""},       ' no parent code
        {"order.example/app/getPassword.php", ""},           ' no password
        {"order.example/app/licenseList.php", ""},           ' no licences
        {"tuneup.example/app/getInterface.php", ""},
        {"tuneup.example/app/getMailaddress.php", ""},
        {"tuneup.example/app/getTel.php", ""},
        {"tuneup.example/app/getUTM.php", "0"},              ' not subscribed
        {"tune.example/app/checkSMART.php", ""},             ' neither disk-check service
        {"tune.example/app/addRid.php", ""},
        {"account-service.example/account/resend.php", "No account is registered under this ID."}
    }

    Sub Main(args As String())
        Dim folder = If(args.Length > 0, args(0), ".")
        Dim port = If(args.Length > 1, CInt(args(1)), 8642)
        Try
            Using k = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\Selnerel\Selnerel")
                k.SetValue("Proxy", 1, Microsoft.Win32.RegistryValueKind.DWord)
            End Using
        Catch ex As Exception
            Console.WriteLine("Proxy value not set: " & ex.Message)
        End Try
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://*:" & port & "/")
        listener.Start()
        Console.WriteLine("listening on port " & port & ", files from " & folder)
        Do
            Dim c = listener.GetContext()
            Try
                Dim key = c.Request.Url.Host & c.Request.Url.AbsolutePath
                Dim body As Byte() = Nothing
                If Not IPAddress.IsLoopback(c.Request.RemoteEndPoint.Address) Then
                    c.Response.StatusCode = 403
                ElseIf key = "service.example/app/curdate.php" Then
                    body = Text.Encoding.UTF8.GetBytes(Date.Today.ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture))
                ElseIf Answers.ContainsKey(key) Then
                    body = Text.Encoding.UTF8.GetBytes(Answers(key))
                ElseIf key.StartsWith("tuneup.example/app/download/") Then
                    Dim name = Uri.UnescapeDataString(key.Substring(28))
                    Dim file = Path.Combine(folder, name)
                    If name <> "" AndAlso name <> ".." AndAlso name.IndexOfAny({"/"c, "\"c}) < 0 AndAlso IO.File.Exists(file) Then
                        body = IO.File.ReadAllBytes(file)
                        c.Response.ContentType = "application/octet-stream"
                    End If
                End If
                If body Is Nothing Then
                    If c.Response.StatusCode = 200 Then c.Response.StatusCode = 404
                Else
                    If c.Response.ContentType Is Nothing Then c.Response.ContentType = "text/plain; charset=utf-8"
                    c.Response.ContentLength64 = body.Length
                    c.Response.OutputStream.Write(body, 0, body.Length)
                End If
                Console.WriteLine(c.Request.HttpMethod & " " & c.Request.RawUrl & " " & c.Response.StatusCode)
                c.Response.Close()
            Catch ex As Exception
                Console.WriteLine(c.Request.RawUrl & " failed: " & ex.Message)
            End Try
        Loop
    End Sub
End Module
