' Stand-in for the mail server the program sends through (SmtpClient("smtp.gmail.com"), port 25, EnableSsl:
' STARTTLS, then AUTH). A setting of this machine (/etc/hosts) points smtp.gmail.com at the address this listens
' on; its certificate for that name is made at the first start (mail-server.crt, to be trusted: cert-sync --user).
' Sign-in is a plain stand-in (any login is taken). Each message is kept as it arrived, as
' <dataFolder>/mail/<time>-<n>.eml, attachments included.
' Usage: dotnet SmtpServer.dll <port> <dataFolder> [loopback address, default 127.0.0.1]
Module Program
    Private Const HostName As String = "smtp.gmail.com"
    Private mCount As Integer

    Sub Main(args As String())
        Dim port = CInt(args(0))
        Dim dataFolder = Path.GetFullPath(args(1))
        Directory.CreateDirectory(Path.Combine(dataFolder, "mail"))
        Dim certificate = SelfSignedCertificate.LoadOrCreate(dataFolder, "mail-server", HostName)
        Dim address = If(args.Length > 2, IPAddress.Parse(args(2)), IPAddress.Loopback)
        Dim listener As New TcpListener(address, port)
        listener.Start()
        Console.WriteLine("listening on " & address.ToString() & ":" & port & " as " & HostName)
        Do
            Dim client = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Serve(client, certificate, dataFolder)) With {.IsBackground = True}
            worker.Start()
        Loop
    End Sub

    Private Sub Serve(client As TcpClient, certificate As X509Certificate2, dataFolder As String)
        Try
            Using client
                Dim stream As Stream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                Dim writer As New StreamWriter(stream, Encoding.ASCII) With {.NewLine = vbCrLf, .AutoFlush = True}
                Dim secure = False
                writer.WriteLine("220 " & HostName & " ESMTP stand-in")
                Do
                    Dim line = reader.ReadLine()
                    If line Is Nothing Then Exit Do
                    Dim verb = line.Split(" "c)(0).ToUpperInvariant()
                    Select Case verb
                        Case "EHLO", "HELO"
                            writer.WriteLine("250-" & HostName)
                            If Not secure Then writer.WriteLine("250-STARTTLS")
                            writer.WriteLine("250 AUTH LOGIN PLAIN")
                        Case "STARTTLS"
                            writer.WriteLine("220 Ready to start TLS")
                            Dim tls As New SslStream(client.GetStream(), False)
                            tls.AuthenticateAsServer(certificate, False, Authentication.SslProtocols.Tls Or Authentication.SslProtocols.Tls11 Or Authentication.SslProtocols.Tls12, False)
                            stream = tls
                            reader = New StreamReader(stream, Encoding.ASCII)
                            writer = New StreamWriter(stream, Encoding.ASCII) With {.NewLine = vbCrLf, .AutoFlush = True}
                            secure = True
                        Case "AUTH"
                            ' AUTH LOGIN asks for the user name and the password; AUTH PLAIN may carry them at once.
                            Dim parts = line.Split(" "c)
                            If parts(1).ToUpperInvariant() = "LOGIN" Then
                                writer.WriteLine("334 VXNlcm5hbWU6")
                                reader.ReadLine()
                                writer.WriteLine("334 UGFzc3dvcmQ6")
                                reader.ReadLine()
                            ElseIf parts.Length < 3 Then
                                writer.WriteLine("334 ")
                                reader.ReadLine()
                            End If
                            writer.WriteLine("235 Authentication successful")
                        ' These four commands get 250 OK without any check of the addresses or of
                        ' their order, and DATA is accepted even before any MAIL or RCPT; a real
                        ' SMTP server answers 503 to a command out of sequence and checks each
                        ' address.
                        Case "MAIL", "RCPT", "RSET", "NOOP"
                            writer.WriteLine("250 OK")
                        Case "DATA"
                            writer.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                            Dim message As New StringBuilder
                            Do
                                Dim dataLine = reader.ReadLine()
                                If dataLine Is Nothing OrElse dataLine = "." Then Exit Do
                                message.Append(If(dataLine.StartsWith(".."), dataLine.Substring(1), dataLine)).Append(vbCrLf)
                            Loop
                            Dim n = Interlocked.Increment(mCount)
                            File.WriteAllText(Path.Combine(dataFolder, "mail", DateTime.Now.ToString("yyyyMMdd-HHmmss") & "-" & n & ".eml"), message.ToString())
                            Console.WriteLine(DateTime.Now.ToString("HH:mm:ss") & " message " & n & " kept")
                            writer.WriteLine("250 OK: queued")
                        Case "QUIT"
                            writer.WriteLine("221 Bye")
                            Exit Do
                        Case Else
                            writer.WriteLine("502 Command not implemented")
                    End Select
                Loop
            End Using
        Catch ex As Exception
            Console.Error.WriteLine("connection: " & ex.Message)
        End Try
    End Sub
End Module
