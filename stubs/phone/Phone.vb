' Stand-in for the desk IP phone (a device this machine lacks). It listens on the address and port
' given on its command line, asks for the username and password given there (HTTP Basic), refuses
' others with 401, and prints each servlet?key= action that it receives.
' Usage: mono phone.exe <address> <port> <username> <password>
Module Phone

    Sub Main(args As String())
        If args.Length <> 4 Then
            Console.Error.WriteLine("usage: phone.exe <address> <port> <username> <password>")
            Environment.Exit(2)
        End If
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://" & args(0) & ":" & args(1) & "/")
        listener.AuthenticationSchemes = AuthenticationSchemes.Basic
        listener.Realm = "phone"
        listener.Start()
        Console.WriteLine("phone listening on " & args(0) & ":" & args(1))
        Do
            Dim context = listener.GetContext()
            Dim identity = If(context.User Is Nothing, Nothing, TryCast(context.User.Identity, HttpListenerBasicIdentity))
            If identity Is Nothing OrElse identity.Name <> args(2) OrElse identity.Password <> args(3) Then
                Console.WriteLine("refused " & context.Request.Url.PathAndQuery)
                context.Response.StatusCode = 401
                context.Response.AddHeader("WWW-Authenticate", "Basic realm=""phone""")
            ElseIf context.Request.Url.AbsolutePath = "/servlet" Then
                Console.WriteLine(Uri.UnescapeDataString(context.Request.Url.Query.TrimStart("?"c)))
            End If
            context.Response.Close()
        Loop
    End Sub

End Module
