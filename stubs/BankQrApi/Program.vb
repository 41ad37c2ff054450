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
        ' The service answers in text/plain: the encrypted reply, or the reason it could not give one.
        HttpsServer.Run(address, port, certificate, HostName, "text/plain; charset=utf-8",
                        Function(request As HttpsRequest, ByRef status As Integer) As String
                            Dim merchantId = If(request.Target.StartsWith(QrPath, StringComparison.OrdinalIgnoreCase), Uri.UnescapeDataString(request.Target.Substring(QrPath.Length).TrimEnd("/"c)), "")
                            If merchantId = "" OrElse merchantId.Contains("/"c) Then
                                status = 404
                                Return "No such resource: " & request.Target
                            End If
                            If request.Method <> "POST" Then
                                status = 405
                                Return "Use POST"
                            End If
                            If Not request.Headers.ContainsKey("apikey") OrElse request.Headers("apikey") = "" Then
                                status = 401
                                Return "apikey header missing"
                            End If
                            Return api.Request(merchantId, request.Body, status)
                        End Function,
                        Function(status, message) message)
    End Sub

End Module
