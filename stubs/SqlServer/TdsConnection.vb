' SQL Server stand-in: one client connection speaking TDS 7.4 as System.Data.SqlClient uses it: PRELOGIN,
' LOGIN7, SQL batches, RPC sp_executesql, transaction-manager requests, attention and the reset flag, with
' MARS sessions multiplexed over SMP. Requests run one at a time on this connection's thread.
Public Class TdsConnection

    ' One request stream: a MARS (SMP) session, or the whole connection without MARS.
    Private Class Channel
        Public Sid As Integer
        Public LastSeq As Long          ' highest SEQNUM received from the client
        Public Window As Long = 4       ' the WNDW last sent to the client (its initial send limit is 4)
        Public SendSeq As Long
        Public Message As MemoryStream  ' request being reassembled
        Public FirstStatus As Byte      ' status byte of the request's first packet
    End Class

    Private Const DONE As Byte = &HFD, DONEPROC As Byte = &HFE, DONEINPROC As Byte = &HFF

    Private ReadOnly client As TcpClient
    Private ReadOnly stream As NetworkStream
    Private ReadOnly engine As SqlEngine
    Private ReadOnly spid As Integer
    Private session As ISqlSession
    Private userName As String = ""
    Private packetSize As Integer = 4096
    Private marsRequested As Boolean
    Private useSmp As Boolean
    Private ReadOnly plain As New Channel
    Private ReadOnly channels As New Dictionary(Of Integer, Channel)
    Private packetId As Integer
    Private txid As Long, lastTxid As Long

    Public Sub New(client As TcpClient, engine As SqlEngine, spid As Integer)
        Me.client = client
        Me.stream = client.GetStream()
        Me.engine = engine
        Me.spid = spid
        client.NoDelay = True
    End Sub

    Public Sub Run()
        Try
            Do
                Dim first = stream.ReadByte()
                If first < 0 Then Exit Do
                If first = &H53 Then
                    ReadSmpFrame()
                Else
                    Dim head = ReadExact(7)
                    Dim length = head(1) * 256 + head(2)
                    Dim packet(length - 1) As Byte
                    packet(0) = CByte(first)
                    Array.Copy(head, 0, packet, 1, 7)
                    Array.Copy(ReadExact(length - 8), 0, packet, 8, length - 8)
                    OnPacket(plain, packet)
                End If
            Loop
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException
        Catch ex As Exception
            Console.Error.WriteLine("spid " & spid & ": " & ex.ToString())
        Finally
            If session IsNot Nothing Then
                Try
                    If session.InTransaction Then session.Rollback()
                    session.Close()
                Catch ex As Exception
                End Try
            End If
            client.Close()
        End Try
    End Sub

    Private Function ReadExact(count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        Dim done = 0
        Do While done < count
            Dim n = stream.Read(buffer, done, count - done)
            If n <= 0 Then Throw New IOException("connection closed")
            done += n
        Loop
        Return buffer
    End Function

    ' SMP header: 0x53, flags, u16 SID, u32 length (with header), u32 SEQNUM, u32 WNDW.
    Private Sub ReadSmpFrame()
        Dim head = ReadExact(15)
        Dim flags = head(0)
        Dim sid = CInt(BitConverter.ToUInt16(head, 1))
        Dim length = CLng(BitConverter.ToUInt32(head, 3))
        Dim seq = CLng(BitConverter.ToUInt32(head, 7))
        Dim payload = ReadExact(CInt(length - 16))
        Dim ch As Channel = Nothing
        If (flags And &H1) <> 0 Then
            channels(sid) = New Channel With {.Sid = sid}
        ElseIf (flags And &H4) <> 0 Then
            channels.Remove(sid)
        ElseIf (flags And &H8) <> 0 AndAlso channels.TryGetValue(sid, ch) Then
            ch.LastSeq = Math.Max(ch.LastSeq, seq)
            OnPacket(ch, payload)
            ' A long request must not run the client out of window while it waits for us.
            If channels.ContainsKey(sid) AndAlso ch.LastSeq + 2 >= ch.Window Then
                ch.Window = ch.LastSeq + 8
                WriteSmp(ch, &H2, Array.Empty(Of Byte)())
            End If
        End If
    End Sub

    Private Sub OnPacket(ch As Channel, packet As Byte())
        Dim type = packet(0), status = packet(1)
        If type = &H6 Then   ' attention: drop any partial request, acknowledge
            ch.Message = Nothing
            Dim ack As New TdsTokens
            ack.Done(DONE, &H20, 0, 0)
            Send(ch, ack)
            Return
        End If
        If ch.Message Is Nothing Then
            ch.Message = New MemoryStream
            ch.FirstStatus = status
        End If
        ch.Message.Write(packet, 8, packet.Length - 8)
        If (status And &H1) = 0 Then Return
        Dim message = ch.Message.ToArray()
        ch.Message = Nothing
        If (status And &H2) <> 0 Then Return   ' EOM + IGNORE: the client cancelled it
        Try
            Dispatch(ch, type, ch.FirstStatus, message)
        Catch ex As Exception When Not (TypeOf ex Is IOException OrElse TypeOf ex Is SocketException)
            Dim reply As New TdsTokens
            ' Every engine failure reaches the client as error 50000, severity 16, with the
            ' exception text, instead of the specific error number SQL Server would send.
            reply.Message(True, 50000, 16, ex.Message)
            reply.Done(DONE, &H2, 0, 0)
            Send(ch, reply)
        End Try
    End Sub

    Private Sub Dispatch(ch As Channel, type As Byte, firstStatus As Byte, message As Byte())
        If type = &H12 Then
            PreLogin(ch, message)
            Return
        ElseIf type = &H10 Then
            Login(ch, message)
            Return
        End If
        If session Is Nothing Then Throw New InvalidOperationException("not logged in")
        If (firstStatus And &H18) <> 0 Then   ' RESETCONNECTION(SKIPTRAN): pooled connection reused
            session.Reset()
            If Not session.InTransaction Then txid = 0
        End If
        Select Case type
            Case &H1
                Dim start = SkipAllHeaders(message)
                Execute(ch, Encoding.Unicode.GetString(message, start, message.Length - start), New List(Of SqlParam), False)
            Case &H3
                Rpc(ch, New TdsRpc(message, SkipAllHeaders(message)))
            Case &HE
                TransactionRequest(ch, message)
            Case Else
                Throw New NotSupportedException("TDS message type " & type)
        End Select
    End Sub

    Private Shared Function SkipAllHeaders(message As Byte()) As Integer
        Return CInt(BitConverter.ToUInt32(message, 0))
    End Function

    ' PRELOGIN: option table (token, BE offset, BE length) ended by FF. Answer: no encryption, MARS as asked.
    Private Sub PreLogin(ch As Channel, message As Byte())
        Dim i = 0
        Do While i < message.Length AndAlso message(i) <> &HFF
            Dim offset = message(i + 1) * 256 + message(i + 2)
            Dim length = message(i + 3) * 256 + message(i + 4)
            If message(i) = &H4 AndAlso length > 0 Then marsRequested = message(offset) = 1
            i += 5
        Loop
        Dim reply As New TdsTokens
        reply.Bytes({&H0, &H0, &H1A, &H0, &H6, &H1, &H0, &H20, &H0, &H1, &H2, &H0, &H21, &H0, &H1,
                     &H3, &H0, &H22, &H0, &H0, &H4, &H0, &H22, &H0, &H1, &HFF,
                     &H10, &H0, &H7, &HD0, &H0, &H0, &H2, &H0, If(marsRequested, &H1, &H0)})
        Send(ch, reply)
    End Sub

    ' LOGIN7: fixed part with (offset, char count) pairs; ClientID (the client's MAC) at 72.
    Private Sub Login(ch As Channel, message As Byte())
        Dim field = Function(at As Integer) Encoding.Unicode.GetString(message, BitConverter.ToUInt16(message, at), BitConverter.ToUInt16(message, at + 2) * 2)
        Dim hostName = field(36)
        ' The password and the rest of the LOGIN7 fields are never read, so any user name is
        ' accepted; unlike SQL Server, login fails only when the engine cannot open the database.
        userName = field(40)
        Dim database = field(68)
        If database = "" Then database = "master"
        Dim netAddress = Convert.ToHexString(message, 72, 6)
        Dim requested = CInt(BitConverter.ToUInt32(message, 8))
        Dim reply As New TdsTokens
        Try
            session = engine.OpenSession(database, spid, hostName, netAddress)
        Catch ex As Exception
            Console.Error.WriteLine("spid " & spid & ": login to " & database & " failed: " & ex.Message)
            reply.Message(True, 4060, 11, "Cannot open database """ & database & """ requested by the login. The login failed.")
            reply.Message(True, 18456, 14, "Login failed for user '" & userName & "'.")
            reply.Done(DONE, &H2, 0, 0)
            Send(ch, reply)
            Return
        End Try
        Dim size = If(requested >= 512 AndAlso requested <= 32767, requested, 4096)
        reply.EnvChange(1, session.Database, "master")
        reply.EnvChange(7, TdsTokens.Collation, Array.Empty(Of Byte)())
        reply.LoginAck()
        reply.EnvChange(4, CStr(size), "4096")
        reply.Done(DONE, 0, 0, 0)
        Send(ch, reply)
        packetSize = size
        useSmp = marsRequested
    End Sub

    Private Sub Rpc(ch As Channel, rpc As TdsRpc)
        Dim name = rpc.ProcName.Replace("[", "").Replace("]", "")
        If name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) OrElse name.EndsWith(".sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Dim declared = If(rpc.Params.Count > 1, TdsRpc.ParseDeclaration(CStr(rpc.Params(1).Value)), New Dictionary(Of String, String))
            Dim params As New List(Of SqlParam)
            For Each p In rpc.Params.Skip(2)
                Dim t As String = Nothing
                If declared.TryGetValue(p.Name, t) Then p.SqlType = t
                params.Add(p)
            Next
            Execute(ch, CStr(rpc.Params(0).Value), params, True)
        ElseIf rpc.ProcName.StartsWith("#") Then
            ' Procedure ids other than 10 (sp_prepare, sp_execute, sp_prepexec and the like) are
            ' refused here, while SQL Server runs them.
            Throw New NotSupportedException("RPC procedure id " & rpc.ProcName.Substring(1))
        Else
            ' Any other procedure called by name runs as EXEC with its parameters.
            Dim args As New List(Of String)
            For i = 0 To rpc.Params.Count - 1
                If rpc.Params(i).Name = "" Then rpc.Params(i).Name = "@P" & (i + 1) : args.Add(rpc.Params(i).Name) Else args.Add(rpc.Params(i).Name & "=" & rpc.Params(i).Name)
            Next
            Execute(ch, "EXEC " & rpc.ProcName & " " & String.Join(", ", args), rpc.Params, True)
        End If
    End Sub

    ' Runs a batch or an RPC's statement and sends one DONE (DONEINPROC in an RPC) per statement result.
    Private Sub Execute(ch As Channel, sql As String, params As List(Of SqlParam), inRpc As Boolean)
        Dim wasInTransaction = session.InTransaction
        Dim oldDatabase = session.Database
        Dim results As List(Of StatementResult)
        Try
            results = session.Execute(sql, params)
        Catch ex As Exception
            results = New List(Of StatementResult) From {New StatementResult With {.ErrorNumber = 50000, .ErrorMessage = ex.Message}}
        End Try
        Dim reply As New TdsTokens
        For i = 0 To results.Count - 1
            Dim status As Integer, cmd As Integer, count As Long
            reply.Statement(results(i), status, cmd, count)
            If i = results.Count - 1 Then AddStateChanges(reply, wasInTransaction, oldDatabase, sql)
            If i < results.Count - 1 OrElse inRpc Then status = status Or &H1
            reply.Done(If(inRpc, DONEINPROC, DONE), status, cmd, count)
        Next
        If results.Count = 0 Then AddStateChanges(reply, wasInTransaction, oldDatabase, sql)
        If inRpc Then
            ' The return status is always 0, and no RETURNVALUE tokens are written, so OUTPUT
            ' parameters never come back to the client as they do from SQL Server.
            reply.ReturnStatus(0)
            reply.Done(DONEPROC, 0, &HE0, 0)
        ElseIf results.Count = 0 Then
            reply.Done(DONE, 0, 0, 0)
        End If
        Send(ch, reply)
    End Sub

    ' A batch that changed database (USE) or began/ended a transaction in T-SQL tells the client so.
    Private Sub AddStateChanges(reply As TdsTokens, wasInTransaction As Boolean, oldDatabase As String, sql As String)
        If Not String.Equals(session.Database, oldDatabase, StringComparison.OrdinalIgnoreCase) Then
            reply.EnvChange(1, session.Database, oldDatabase)
        End If
        If session.InTransaction AndAlso Not wasInTransaction Then
            txid = NewTxid()
            reply.EnvChange(8, BitConverter.GetBytes(txid), Array.Empty(Of Byte)())
        ElseIf wasInTransaction AndAlso Not session.InTransaction Then
            ' Whether the client is told commit or rollback depends only on whether the batch text
            ' contains the word commit, not on what the engine actually did.
            Dim committed = Regex.IsMatch(sql, "\bcommit\b", RegexOptions.IgnoreCase)
            reply.EnvChange(If(committed, 9, 10), Array.Empty(Of Byte)(), BitConverter.GetBytes(txid))
            txid = 0
        End If
    End Sub

    Private Function NewTxid() As Long
        lastTxid += 1
        Return (CLng(spid) << 32) Or lastTxid
    End Function

    ' Transaction manager: ALL_HEADERS, u16 request (5 begin, 7 commit, 8 rollback), body.
    Private Sub TransactionRequest(ch As Channel, message As Byte())
        Dim request = BitConverter.ToUInt16(message, SkipAllHeaders(message))
        Dim reply As New TdsTokens
        Select Case request
            Case 5
                session.BeginTransaction()
                txid = NewTxid()
                reply.EnvChange(8, BitConverter.GetBytes(txid), Array.Empty(Of Byte)())
            Case 7, 8
                If Not session.InTransaction Then
                    If request = 7 Then
                        reply.Message(True, 3902, 16, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
                    Else
                        reply.Message(True, 3903, 16, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
                    End If
                    reply.Done(DONE, &H2, 0, 0)
                    Send(ch, reply)
                    Return
                End If
                If request = 7 Then session.Commit() Else session.Rollback()
                reply.EnvChange(If(request = 7, 9, 10), Array.Empty(Of Byte)(), BitConverter.GetBytes(txid))
                txid = 0
            ' Only begin (5), commit (7) and rollback (8) are handled; save, promote and the
            ' distributed requests that SQL Server accepts fail here with error 50000.
            Case Else
                Throw New NotSupportedException("transaction manager request " & request)
        End Select
        reply.Done(DONE, 0, 0, 0)
        Send(ch, reply)
    End Sub

    ' Splits a response into TDS packets of at most packetSize bytes; under MARS each goes in an SMP DATA frame.
    Private Sub Send(ch As Channel, tokens As TdsTokens)
        Dim data = tokens.ToArray()
        Dim offset = 0
        Do
            Dim n = Math.Min(packetSize - 8, data.Length - offset)
            Dim packet(n + 7) As Byte
            packet(0) = &H4
            packet(1) = If(offset + n >= data.Length, CByte(1), CByte(0))
            packet(2) = CByte((n + 8) >> 8)
            packet(3) = CByte((n + 8) And &HFF)
            packet(4) = CByte((spid >> 8) And &HFF)
            packet(5) = CByte(spid And &HFF)
            packetId = (packetId + 1) And &HFF
            packet(6) = CByte(packetId)
            Array.Copy(data, offset, packet, 8, n)
            If useSmp Then
                ch.Window = Math.Max(ch.Window, ch.LastSeq + 8)
                WriteSmp(ch, &H8, packet)
            Else
                stream.Write(packet, 0, packet.Length)
            End If
            offset += n
        Loop While offset < data.Length
    End Sub

    Private Sub WriteSmp(ch As Channel, flags As Byte, payload As Byte())
        If flags = &H8 Then ch.SendSeq += 1
        Dim frame(15 + payload.Length) As Byte
        frame(0) = &H53
        frame(1) = flags
        BitConverter.GetBytes(CUShort(ch.Sid)).CopyTo(frame, 2)
        BitConverter.GetBytes(CUInt(frame.Length)).CopyTo(frame, 4)
        BitConverter.GetBytes(CUInt(ch.SendSeq And &HFFFFFFFFL)).CopyTo(frame, 8)
        BitConverter.GetBytes(CUInt(ch.Window And &HFFFFFFFFL)).CopyTo(frame, 12)
        payload.CopyTo(frame, 16)
        stream.Write(frame, 0, frame.Length)
    End Sub

End Class
