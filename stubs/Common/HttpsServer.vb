' Shared by the HTTPS stand-ins (linked into their projects): a small HTTPS/1.1 server, one request a
' connection (answered with Connection: close), that hands each request to the stand-in's handler.
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Threading

Public Class HttpsRequest
    Public Method As String
    Public Target As String             ' the path, without the query
    Public Headers As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Public Body As String
End Class

''' <summary>The stand-in's answer to a request: its body; status is set to the HTTP status.</summary>
Public Delegate Function HttpsHandler(request As HttpsRequest, ByRef status As Integer) As String

Public Module HttpsServer
    Private ReadOnly Reasons As New Dictionary(Of Integer, String) From {{200, "OK"}, {400, "Bad Request"}, {401, "Unauthorized"}, {404, "Not Found"}, {405, "Method Not Allowed"}, {411, "Length Required"}, {500, "Internal Server Error"}}

    ''' <summary>Serves until the process ends. errorBody(status, message) words the server's own refusals as the
    ''' stand-in words its errors; the body is sent as contentType.</summary>
    Public Sub Run(address As IPAddress, port As Integer, certificate As X509Certificate2, hostName As String, contentType As String,
                   handle As HttpsHandler, errorBody As Func(Of Integer, String, String))
        Dim listener As New TcpListener(address, port)
        listener.Start()
        Console.WriteLine("listening on https://" & address.ToString() & ":" & port & " as " & hostName)
        Do
            Dim client = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Serve(client, certificate, contentType, handle, errorBody)) With {.IsBackground = True}
            worker.Start()
        Loop
    End Sub

    Private Sub Serve(client As TcpClient, certificate As X509Certificate2, contentType As String, handle As HttpsHandler, errorBody As Func(Of Integer, String, String))
        Try
            Using client
                Using tls As New SslStream(client.GetStream(), False)
                    tls.AuthenticateAsServer(certificate, False, False)
                    Dim head = ReadHead(tls)
                    If head Is Nothing Then Exit Sub
                    Dim lines = head.Split(New String() {vbCrLf}, StringSplitOptions.None)
                    Dim requestLine = lines(0).Split(" "c)
                    Dim request As New HttpsRequest
                    For Each line In lines.Skip(1)
                        Dim colon = line.IndexOf(":"c)
                        If colon > 0 Then request.Headers(line.Substring(0, colon).Trim()) = line.Substring(colon + 1).Trim()
                    Next
                    If requestLine.Length < 3 Then
                        Respond(tls, 400, errorBody(400, "Bad request line"), contentType, lines(0))
                        Exit Sub
                    End If
                    request.Method = requestLine(0)
                    request.Target = requestLine(1)
                    If request.Target.Contains("?"c) Then request.Target = request.Target.Substring(0, request.Target.IndexOf("?"c))
                    Dim length As Integer
                    If Not request.Headers.ContainsKey("Content-Length") OrElse Not Integer.TryParse(request.Headers("Content-Length"), length) OrElse length < 0 Then
                        length = 0
                        If request.Method = "POST" Then
                            Respond(tls, 411, errorBody(411, "Content-Length required"), contentType, lines(0))
                            Exit Sub
                        End If
                    End If
                    If request.Headers.ContainsKey("Expect") AndAlso request.Headers("Expect").Equals("100-continue", StringComparison.OrdinalIgnoreCase) Then
                        Dim goOn = Encoding.ASCII.GetBytes("HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
                        tls.Write(goOn, 0, goOn.Length)
                        tls.Flush()
                    End If
                    Dim body(Math.Max(length, 1) - 1) As Byte
                    Dim got = 0
                    While got < length
                        Dim n = tls.Read(body, got, length - got)
                        If n = 0 Then Exit Sub
                        got += n
                    End While
                    request.Body = Encoding.UTF8.GetString(body, 0, length)
                    Dim status As Integer
                    Dim answer As String
                    Try
                        answer = handle(request, status)
                    Catch ex As Exception
                        status = 500
                        answer = errorBody(500, ex.Message)
                    End Try
                    Respond(tls, status, answer, contentType, lines(0))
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

    Private Sub Respond(stream As Stream, status As Integer, text As String, contentType As String, request As String)
        Console.WriteLine(DateTime.Now.ToString("HH:mm:ss") & " " & request & " -> " & status)
        Dim body = Encoding.UTF8.GetBytes(text)
        Dim head = "HTTP/1.1 " & status & " " & If(Reasons.ContainsKey(status), Reasons(status), "Error") & vbCrLf &
                   "Content-Type: " & contentType & vbCrLf &
                   "Content-Length: " & body.Length & vbCrLf &
                   "Connection: close" & vbCrLf & vbCrLf
        Dim headBytes = Encoding.ASCII.GetBytes(head)
        stream.Write(headBytes, 0, headBytes.Length)
        stream.Write(body, 0, body.Length)
        stream.Flush()
    End Sub
End Module
