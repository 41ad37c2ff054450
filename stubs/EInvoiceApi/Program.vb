' Stand-in for the e-invoice API (GSP) that ProjectLorneTo's frmEInvoice posts invoices to:
' https://api.gstcaffe.com/einvoice/generate (not to be had here). A setting of this machine
' (/etc/hosts) points that host name at 127.0.0.1, so this serves HTTPS on 127.0.0.1:<port> (443 for
' the program as written) with a self-signed certificate for that host, made at the first start and
' kept in <dataFolder>; einvoice-api.crt there is what the machine must trust (cert-sync --user).
' The invoices themselves are checked and registered in EInvoice.vb.
' Usage: dotnet EInvoiceApi.dll <port> <dataFolder> [loopback address, default 127.0.0.1]
Module Program

    Public Const HostName As String = "api.gstcaffe.com"
    Public Const GeneratePath As String = "/einvoice/generate"

    Sub Main(args As String())
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: EInvoiceApi <port> <dataFolder>")
            Environment.Exit(2)
        End If
        Dim port = CInt(args(0))
        Dim dataFolder = Path.GetFullPath(args(1))
        Directory.CreateDirectory(dataFolder)
        Dim certificate = SelfSignedCertificate.LoadOrCreate(dataFolder, "einvoice-api", HostName)
        Dim api As New EInvoice(Path.Combine(dataFolder, "issued-irns.json"), certificate)
        Dim address = If(args.Length > 2, IPAddress.Parse(args(2)), IPAddress.Loopback)
        HttpsServer.Run(address, port, certificate, HostName, "application/json; charset=utf-8",
                        Function(request As HttpsRequest, ByRef status As Integer) As String
                            If Not String.Equals(request.Target.TrimEnd("/"c), GeneratePath, StringComparison.OrdinalIgnoreCase) Then
                                status = 404
                                Return EInvoice.ErrorAnswer("404", "No such resource: " & request.Target)
                            End If
                            If request.Method <> "POST" Then
                                status = 405
                                Return EInvoice.ErrorAnswer("405", "Use POST")
                            End If
                            Return api.Generate(request.Body, status)
                        End Function,
                        Function(status, message) EInvoice.ErrorAnswer(CStr(status), message))
    End Sub

End Module
