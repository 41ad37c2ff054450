' SQL Server stand-in: the server process. Listens on 127.0.0.1:<port> and serves each client connection
' (TDS, see TdsConnection) on its own thread; the T-SQL runs in SqlEngine on SQLite files in <dataFolder>.
' Usage: dotnet SqlServer.dll <port> <dataFolder> <schemaFile>
Module Program

    Sub Main(args As String())
        If args.Length < 3 Then
            Console.Error.WriteLine("usage: SqlServer <port> <dataFolder> <schemaFile>")
            Environment.Exit(2)
        End If
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
        Dim port = CInt(args(0))
        Dim engine As New SqlEngine(args(1), args(2))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & port)
        Dim spid = 50
        Do
            Dim client = listener.AcceptTcpClient()
            spid += 1
            Dim connection As New TdsConnection(client, engine, spid)
            Dim worker As New Thread(AddressOf connection.Run)
            worker.IsBackground = True
            worker.Start()
        Loop
    End Sub

End Module
