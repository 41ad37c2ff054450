' Stand-in for the bank's UPI QR API that Belmevel's frmSale posts each new sale bill to
' (https://apibankingone.icicibank.com/api/MerchantAPI/UPI/v0/QR/<merchantId>, not to be had here).
' A setting of this machine (/etc/hosts) points that host name at a loopback address, where this
' serves HTTPS on <port> (443 for the program as written) with the certificate for that host in
' <dataFolder>/upi-qr-api.pfx (the one shipped beside this file; made there when missing), which the
' machine must trust (upi-qr-api.crt, cert-sync --user). The request itself is handled in UpiQr.vb.
' Usage: dotnet BankQrApi.dll <port> <dataFolder> [loopback address, default 127.0.0.1]
Module Program

    Public Const HostName As String = "apibankingone.icicibank.com"
    Public Const QrPath As String = "/api/MerchantAPI/UPI/v0/QR/"

    Sub Main(args As String())
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: BankQrApi <port> <dataFolder> [address]")
            Environment.Exit(2)
        End If
        Dim port = CInt(args(0))
        Dim dataFolder = Path.GetFullPath(args(1))
        Directory.CreateDirectory(dataFolder)
        Dim certificate = SelfSignedCertificate.LoadOrCreate(dataFolder, "upi-qr-api", HostName)
        Dim api As New UpiQr(Path.Combine(AppContext.BaseDirectory, "Keys"), Path.Combine(dataFolder, "qr-requests.json"))
        Dim address = If(args.Length > 2, IPAddress.Parse(args(2)), IPAddress.Loopback)
        Dim listener As New TcpListener(address, port)
        listener.Start()
        Console.WriteLine("listening on https://" & address.ToString() & ":" & port & " as " & HostName)
        Do
            Dim client = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Serve(client, certificate, api))
            worker.IsBackground = True
            worker.Start()
        Loop
    End Sub

    ' One request per connection (answered with Connection: close).
    Private Sub Serve(client As TcpClient, certificate As X509Certificate2, api As UpiQr)
        Try
            Using client
                Using tls As New SslStream(client.GetStream(), False)
                    tls.AuthenticateAsServer(certificate, False, False)
                    Dim head = ReadHead(tls)
                    If head Is Nothing Then Exit Sub
                    Dim lines = head.Split(New String() {vbCrLf}, StringSplitOptions.None)
                    Dim requestLine = lines(0).Split(" "c)
                    Dim headers As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                    For Each line In lines.Skip(1)
                        Dim colon = line.IndexOf(":"c)
                        If colon > 0 Then headers(line.Substring(0, colon).Trim()) = line.Substring(colon + 1).Trim()
                    Next
                    If requestLine.Length < 3 Then
                        Respond(tls, 400, "Bad request line", lines(0))
                        Exit Sub
                    End If
                    Dim target = requestLine(1)
                    If target.Contains("?"c) Then target = target.Substring(0, target.IndexOf("?"c))
                    Dim merchantId = If(target.StartsWith(QrPath, StringComparison.OrdinalIgnoreCase), Uri.UnescapeDataString(target.Substring(QrPath.Length).TrimEnd("/"c)), "")
                    If merchantId = "" OrElse merchantId.Contains("/"c) Then
                        Respond(tls, 404, "No such resource: " & target, lines(0))
                        Exit Sub
                    End If
                    If requestLine(0) <> "POST" Then
                        Respond(tls, 405, "Use POST", lines(0))
                        Exit Sub
                    End If
                    If Not headers.ContainsKey("apikey") OrElse headers("apikey") = "" Then
                        Respond(tls, 401, "apikey header missing", lines(0))
                        Exit Sub
                    End If
                    Dim length As Integer
                    If Not headers.ContainsKey("Content-Length") OrElse Not Integer.TryParse(headers("Content-Length"), length) OrElse length < 0 Then
                        Respond(tls, 411, "Content-Length required", lines(0))
                        Exit Sub
                    End If
                    If headers.ContainsKey("Expect") AndAlso headers("Expect").Equals("100-continue", StringComparison.OrdinalIgnoreCase) Then
                        Dim goOn = Encoding.ASCII.GetBytes("HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
                        tls.Write(goOn, 0, goOn.Length)
                        tls.Flush()
                    End If
                    Dim body(length - 1) As Byte
                    Dim got = 0
                    While got < length
                        Dim n = tls.Read(body, got, length - got)
                        If n = 0 Then Exit Sub
                        got += n
                    End While
                    Dim status As Integer
                    Dim answer As String
                    Try
                        answer = api.Request(merchantId, Encoding.UTF8.GetString(body, 0, length), status)
                    Catch ex As Exception
                        status = 500
                        answer = ex.Message
                    End Try
                    Respond(tls, status, answer, lines(0))
                End Using
            End Using
        Catch ex As Exception
            Console.Error.WriteLine("connection: " & ex.Message)
        End Try
    End Sub

    ' Reads up to the blank line that ends the request head, byte by byte so no body byte is taken.
    Private Function ReadHead(stream As Stream) As String
        Dim head As New List(Of Byte)
        Do
            Dim b = stream.ReadByte()
            If b < 0 Then Return Nothing
            head.Add(CByte(b))
            Dim n = head.Count
            If n >= 4 AndAlso head(n - 4) = 13 AndAlso head(n - 3) = 10 AndAlso head(n - 2) = 13 AndAlso head(n - 1) = 10 Then
                Return Encoding.ASCII.GetString(head.ToArray(), 0, n - 4)
            End If
            If n > 65536 Then Return Nothing
        Loop
    End Function

    ' The service answers in text/plain: the encrypted reply, or the reason it could not give one.
    Private Sub Respond(stream As Stream, status As Integer, text As String, request As String)
        Console.WriteLine(DateTime.Now.ToString("HH:mm:ss") & " " & request & " -> " & status)
        Dim reason = New Dictionary(Of Integer, String) From {{200, "OK"}, {400, "Bad Request"}, {401, "Unauthorized"}, {404, "Not Found"}, {405, "Method Not Allowed"}, {411, "Length Required"}, {500, "Internal Server Error"}}
        Dim body = Encoding.UTF8.GetBytes(text)
        Dim head = "HTTP/1.1 " & status & " " & If(reason.ContainsKey(status), reason(status), "Error") & vbCrLf &
                   "Content-Type: text/plain; charset=utf-8" & vbCrLf &
                   "Content-Length: " & body.Length & vbCrLf &
                   "Connection: close" & vbCrLf & vbCrLf
        Dim headBytes = Encoding.ASCII.GetBytes(head)
        stream.Write(headBytes, 0, headBytes.Length)
        stream.Write(body, 0, body.Length)
        stream.Flush()
    End Sub

End Module
