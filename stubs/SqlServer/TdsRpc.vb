' SQL Server stand-in: decodes a TDS RPC request (sp_executesql by id 10 or any procedure by name) and its typed
' parameters (TYPE_INFO + value) into SqlParam values for the engine.
Public Class TdsRpc

    Public ProcName As String           ' "#n" for a procedure id other than 10
    Public Params As New List(Of SqlParam)

    Private ReadOnly msg As Byte()
    Private pos As Integer

    ''' <summary>Reads the request after its ALL_HEADERS (start). Only the first RPC of a batched request is read.</summary>
    Public Sub New(message As Byte(), start As Integer)
        msg = message
        pos = start
        Dim nameLength = ReadU16()
        If nameLength = &HFFFF Then
            Dim id = ReadU16()
            ProcName = If(id = 10, "sp_executesql", "#" & id)
        Else
            ProcName = Encoding.Unicode.GetString(Take(nameLength * 2))
        End If
        ReadU16()   ' option flags
        Do While pos < msg.Length AndAlso msg(pos) <> &HFF AndAlso msg(pos) <> &H80
            Dim p As New SqlParam
            p.Name = Encoding.Unicode.GetString(Take(ReadU8() * 2))
            ' The output and default-value flags are skipped, so an OUTPUT parameter is read as a
            ' plain input and a default marker is not honoured as SQL Server would.
            pos += 1   ' status: output / default
            p.Value = ReadValue(p.SqlType)
            Params.Add(p)
        Loop
    End Sub

    ''' <summary>sp_executesql's declaration ("@a int,@b nvarchar(10) OUTPUT") as name → type.</summary>
    Public Shared Function ParseDeclaration(declaration As String) As Dictionary(Of String, String)
        Dim types As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        declaration = If(declaration, "")
        Dim depth = 0, start = 0
        For i = 0 To declaration.Length
            If i = declaration.Length OrElse (declaration(i) = ","c AndAlso depth = 0) Then
                Dim part = declaration.Substring(start, i - start).Trim()
                Dim gap = part.IndexOfAny({" "c, ControlChars.Tab})
                If gap > 0 Then
                    Dim type = part.Substring(gap + 1).Trim()
                    For Each suffix In {" output", " out"}
                        If type.EndsWith(suffix, StringComparison.OrdinalIgnoreCase) Then type = type.Substring(0, type.Length - suffix.Length).Trim()
                    Next
                    types(part.Substring(0, gap)) = type
                End If
                start = i + 1
            ElseIf declaration(i) = "("c Then
                depth += 1
            ElseIf declaration(i) = ")"c Then
                depth -= 1
            End If
        Next
        Return types
    End Function

    Private Function Take(count As Long) As Byte()
        Dim b(CInt(count) - 1) As Byte
        Array.Copy(msg, pos, b, 0, CInt(count))
        pos += CInt(count)
        Return b
    End Function

    Private Function ReadU8() As Integer
        pos += 1
        Return msg(pos - 1)
    End Function

    Private Function ReadU16() As Integer
        pos += 2
        Return BitConverter.ToUInt16(msg, pos - 2)
    End Function

    Private Function ReadU32() As Long
        pos += 4
        Return BitConverter.ToUInt32(msg, pos - 4)
    End Function

    ' TYPE_INFO then the value; sqlType gets the type's T-SQL name (the declaration names it when it can).
    Private Function ReadValue(ByRef sqlType As String) As Object
        Dim t = CByte(ReadU8())
        Select Case t
            Case &H1F, &H30, &H32, &H34, &H38, &H7F, &H3B, &H3E, &H3D, &H3A, &H3C, &H7A    ' fixed length
                Dim size = If(t = &H1F, 0, If(t = &H30 OrElse t = &H32, 1, If(t = &H34, 2, If(t = &H38 OrElse t = &H3B OrElse t = &H3A OrElse t = &H7A, 4, 8))))
                sqlType = TypeName(t, size, 0, 0)
                Return If(size = 0, Nothing, Decode(t, Take(size), 0))
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                sqlType = TypeName(t, ReadU8(), 0, 0)
                Dim n = ReadU8()
                Return If(n = 0, Nothing, Decode(t, Take(n), 0))
            Case &H6A, &H6C
                ReadU8()
                Dim precision = ReadU8(), scale = ReadU8()
                sqlType = TypeName(t, 0, precision, scale)
                Dim n = ReadU8()
                Return If(n = 0, Nothing, Decode(t, Take(n), scale))
            Case &H28
                sqlType = "date"
                Dim n = ReadU8()
                Return If(n = 0, Nothing, Decode(t, Take(n), 0))
            Case &H29, &H2A
                Dim scale = ReadU8()
                sqlType = TypeName(t, 0, 0, scale)
                Dim n = ReadU8()
                Return If(n = 0, Nothing, Decode(t, Take(n), scale))
            Case &HA5, &HAD, &HA7, &HAF, &HE7, &HEF
                Dim maxLength = ReadU16()
                ' The five collation bytes are skipped, and varchar, char and text values are
                ' always decoded as code page 1252 (see Decode), whatever collation the client
                ' sent.
                If t = &HA7 OrElse t = &HAF OrElse t = &HE7 OrElse t = &HEF Then pos += 5   ' collation
                sqlType = TypeName(t, maxLength, 0, 0)
                If maxLength = &HFFFF Then Return ReadPlp(t)
                Dim n = ReadU16()
                Return If(n = &HFFFF, Nothing, Decode(t, Take(n), 0))
            Case &H63, &H23, &H22
                ReadU32()
                If t <> &H22 Then pos += 5
                sqlType = TypeName(t, 0, 0, 0)
                Dim n = ReadU32()
                Return If(n = &HFFFFFFFFL, Nothing, Decode(t, Take(n), 0))
            Case Else
                ' Types such as xml, sql_variant, table-valued and CLR types are rejected here,
                ' though SQL Server accepts them.
                Throw New NotSupportedException("parameter type 0x" & Hex(t))
        End Select
    End Function

    ' PLP: u64 total length (all ones = NULL), then chunks of u32 length + data up to a 0 length.
    Private Function ReadPlp(t As Byte) As Object
        Dim total = BitConverter.ToUInt64(msg, pos)
        pos += 8
        If total = ULong.MaxValue Then Return Nothing
        Dim data As New MemoryStream
        Do
            Dim n = ReadU32()
            If n = 0 Then Exit Do
            data.Write(Take(n))
        Loop
        Return Decode(t, data.ToArray(), 0)
    End Function

    Private Shared Function Decode(t As Byte, b As Byte(), scale As Integer) As Object
        Select Case t
            Case &H30, &H34, &H38, &H7F, &H26
                Select Case b.Length
                    Case 1 : Return b(0)
                    Case 2 : Return BitConverter.ToInt16(b, 0)
                    Case 4 : Return BitConverter.ToInt32(b, 0)
                    Case Else : Return BitConverter.ToInt64(b, 0)
                End Select
            Case &H32, &H68
                Return b(0) <> 0
            Case &H3B, &H3E, &H6D
                If b.Length = 4 Then Return BitConverter.ToSingle(b, 0)
                Return BitConverter.ToDouble(b, 0)
            Case &H3C, &H7A, &H6E
                If b.Length = 4 Then Return BitConverter.ToInt32(b, 0) / 10000D
                Return ((CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4)) / 10000D
            Case &H3D, &H3A, &H6F
                If b.Length = 4 Then Return New Date(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                Return New Date(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddTicks(CLng(Math.Round(BitConverter.ToUInt32(b, 4) * 100000.0 / 3)))
            Case &H6A, &H6C
                Dim m(15) As Byte
                Array.Copy(b, 1, m, 0, Math.Min(b.Length - 1, 16))
                ' A decimal whose magnitude needs more than 96 bits is rejected, although SQL
                ' Server's decimal(38) holds values up to 10^38 - 1.
                If BitConverter.ToInt32(m, 12) <> 0 Then Throw New OverflowException("decimal parameter too large")
                Return New Decimal(BitConverter.ToInt32(m, 0), BitConverter.ToInt32(m, 4), BitConverter.ToInt32(m, 8), b(0) = 0, CByte(scale))
            Case &H24
                Return New Guid(b)
            Case &H28
                Return Date.MinValue.AddDays(CInt(TimeUnits(b, 3, 7)))
            Case &H29
                Return TimeSpan.FromTicks(TimeUnits(b, b.Length, scale))
            Case &H2A
                Dim n = b.Length - 3
                Return Date.MinValue.AddDays(CInt(TimeUnits(b.Skip(n).ToArray(), 3, 7))).AddTicks(TimeUnits(b, n, scale))
            Case &HE7, &HEF, &H63
                Return Encoding.Unicode.GetString(b)
            Case &HA7, &HAF, &H23
                Return TdsTokens.Ansi.GetString(b)
            Case Else
                Return b
        End Select
    End Function

    ' The first count bytes as an unsigned little-endian integer, times 10^(7 - scale): time(n) units become
    ' 100 ns ticks; scale 7 gives the plain number (the 3-byte day count of date/datetime2).
    Private Shared Function TimeUnits(b As Byte(), count As Integer, scale As Integer) As Long
        Dim units = 0L
        For i = count - 1 To 0 Step -1
            units = (units << 8) Or b(i)
        Next
        Return units * CLng(Math.Pow(10, 7 - scale))
    End Function

    Private Shared Function TypeName(t As Byte, size As Integer, precision As Integer, scale As Integer) As String
        Select Case t
            Case &H30, &H34, &H38, &H7F, &H26
                Return If(size = 1, "tinyint", If(size = 2, "smallint", If(size = 4, "int", "bigint")))
            Case &H32, &H68 : Return "bit"
            Case &H3B, &H3E, &H6D : Return If(size = 4, "real", "float")
            Case &H3C, &H7A, &H6E : Return If(size = 4, "smallmoney", "money")
            Case &H3D, &H6F : Return If(size = 4, "smalldatetime", "datetime")
            Case &H3A : Return "smalldatetime"
            Case &H6A, &H6C : Return "decimal(" & precision & "," & scale & ")"
            Case &H24 : Return "uniqueidentifier"
            Case &H29 : Return "time(" & scale & ")"
            Case &H2A : Return "datetime2(" & scale & ")"
            Case &HE7, &HEF : Return If(size = &HFFFF, "nvarchar(max)", "nvarchar(" & Math.Max(1, size \ 2) & ")")
            Case &HA7, &HAF : Return If(size = &HFFFF, "varchar(max)", "varchar(" & Math.Max(1, size) & ")")
            Case &HA5, &HAD : Return If(size = &HFFFF, "varbinary(max)", "varbinary(" & Math.Max(1, size) & ")")
            Case &H63 : Return "ntext"
            Case &H23 : Return "text"
            Case &H22 : Return "image"
            Case Else : Return Nothing
        End Select
    End Function

End Class
