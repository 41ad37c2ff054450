' SQL Server stand-in: builds TDS response token streams (ENVCHANGE, LOGINACK, COLMETADATA, ROW, DONE, ERROR/INFO,
' RETURNSTATUS) and encodes the engine's .NET values as the declared T-SQL column types.
Public Class TdsTokens

    ''' <summary>SQL_Latin1_General_CP1_CI_AS (LCID 0x0409, CI/KI/WI, sort id 52, code page 1252).</summary>
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Public Shared ReadOnly Property Ansi As Encoding
        Get
            Return Encoding.GetEncoding(1252)
        End Get
    End Property

    ' How one result column goes on the wire. Size: bytes for fixed and length-prefixed types, -1 = PLP (max).
    Public Class Column
        Public Name As String
        Public TypeByte As Byte
        Public Size As Integer
        Public Precision As Byte
        Public Scale As Byte
        Public PadTo As Integer        ' char(n)/nchar(n) values are space-padded to n characters
    End Class

    Private ReadOnly ms As New MemoryStream

    Public Function ToArray() As Byte()
        Return ms.ToArray()
    End Function

    Public Sub U8(v As Integer)
        ms.WriteByte(CByte(v And &HFF))
    End Sub

    Public Sub U16(v As Integer)
        U8(v)
        U8(v >> 8)
    End Sub

    Public Sub I32(v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub U32(v As Long)
        Bytes(BitConverter.GetBytes(CUInt(v And &HFFFFFFFFL)))
    End Sub

    Public Sub U64(v As Long)
        Bytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub Bytes(b As Byte())
        ms.Write(b, 0, b.Length)
    End Sub

    Public Sub BVarChar(s As String)
        U8(s.Length)
        Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub EnvChange(type As Integer, newValue As String, oldValue As String)
        U8(&HE3)
        U16(3 + 2 * newValue.Length + 2 * oldValue.Length)
        U8(type)
        BVarChar(newValue)
        BVarChar(oldValue)
    End Sub

    Public Sub EnvChange(type As Integer, newValue As Byte(), oldValue As Byte())
        U8(&HE3)
        U16(3 + newValue.Length + oldValue.Length)
        U8(type)
        U8(newValue.Length)
        Bytes(newValue)
        U8(oldValue.Length)
        Bytes(oldValue)
    End Sub

    Public Sub LoginAck()
        Dim name = "Microsoft SQL Server"
        U8(&HAD)
        U16(10 + 2 * name.Length)
        U8(1)
        ' The TDS version and server version in LOGINACK are fixed bytes, whatever the client
        ' asked for.
        Bytes({&H74, &H0, &H0, &H4})
        BVarChar(name)
        Bytes({16, 0, &H7, &HD0})
    End Sub

    Public Sub Done(token As Byte, status As Integer, cmd As Integer, count As Long)
        U8(token)
        U16(status)
        U16(cmd)
        U64(count)
    End Sub

    Public Sub ReturnStatus(value As Integer)
        U8(&H79)
        I32(value)
    End Sub

    ''' <summary>ERROR (class 11 and up) or INFO token.</summary>
    Public Sub Message(isError As Boolean, number As Integer, errorClass As Integer, text As String)
        text = Left(If(text, ""), 4000)
        U8(If(isError, &HAA, &HAB))
        U16(4 + 1 + 1 + 2 + 2 * text.Length + 1 + 1 + 4)
        I32(number)
        U8(1)
        U8(errorClass)
        U16(text.Length)
        Bytes(Encoding.Unicode.GetBytes(text))
        BVarChar("")
        BVarChar("")
        ' Server name and procedure name are sent empty and the line number is always 1, where SQL
        ' Server fills in its own values.
        I32(1)
    End Sub

    ''' <summary>Writes one statement's tokens except its DONE, and says what that DONE must carry.</summary>
    Public Sub Statement(r As StatementResult, ByRef status As Integer, ByRef cmd As Integer, ByRef count As Long)
        status = 0 : cmd = 0 : count = 0
        If r.ErrorNumber <> 0 Then
            Message(r.ErrorClass > 10, r.ErrorNumber, r.ErrorClass, r.ErrorMessage)
            If r.ErrorClass > 10 Then status = &H2 : Return
        End If
        cmd = CommandCode(r.Kind)
        If r.Columns IsNot Nothing Then
            ' Built apart so that a value that can't take its column's type turns into an error instead.
            Dim part As New TdsTokens
            Dim rows = If(r.Rows, New List(Of Object()))
            Try
                Dim cols As New List(Of Column)
                For i = 0 To r.Columns.Count - 1
                    Dim sample As Object = Nothing
                    If String.IsNullOrWhiteSpace(r.Columns(i).SqlType) Then
                        For Each rowValues In rows
                            If i < rowValues.Length AndAlso rowValues(i) IsNot Nothing AndAlso Not IsDBNull(rowValues(i)) Then sample = rowValues(i) : Exit For
                        Next
                    End If
                    cols.Add(ColumnFor(r.Columns(i).Name, r.Columns(i).SqlType, sample))
                Next
                part.ColMetadata(cols)
                For Each rowValues In rows
                    part.Row(cols, rowValues)
                Next
            Catch ex As Exception When TypeOf ex Is OverflowException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is ArgumentException
                Message(True, If(TypeOf ex Is OverflowException, 8115, 245), 16, "Conversion failed when returning a column value: " & ex.Message)
                status = &H2
                Return
            End Try
            Bytes(part.ToArray())
            status = &H10
            cmd = &HC1
            count = rows.Count
        ElseIf r.RowsAffected >= 0 Then
            status = &H10
            count = r.RowsAffected
        End If
    End Sub

    Private Shared Function CommandCode(kind As StatementKind) As Integer
        Select Case kind
            Case StatementKind.Select : Return &HC1
            Case StatementKind.Insert : Return &HC3
            Case StatementKind.Delete : Return &HC4
            Case StatementKind.Update : Return &HC5
            Case Else : Return 0
        End Select
    End Function

    ''' <summary>Wire form of a T-SQL type name such as "decimal(15,2)" or "nvarchar(max)"; with no type, from a sample value.</summary>
    Public Shared Function ColumnFor(name As String, sqlType As String, sample As Object) As Column
        Dim c As New Column With {.Name = If(name, "")}
        Dim t = If(sqlType, "").Trim().ToLowerInvariant()
        Dim a1 = 0, a2 = 0, isMax = False
        Dim p = t.IndexOf("("c)
        If p >= 0 Then
            Dim args = t.Substring(p + 1).TrimEnd(")"c, " "c).Split(","c)
            isMax = args(0).Trim() = "max"
            Integer.TryParse(args(0).Trim(), a1)
            If args.Length > 1 Then Integer.TryParse(args(1).Trim(), a2)
            t = t.Substring(0, p).Trim()
        End If
        If t = "" Then Return ColumnFor(name, SampleType(sample), Nothing)
        Select Case t
            Case "int" : c.TypeByte = &H26 : c.Size = 4
            Case "bigint" : c.TypeByte = &H26 : c.Size = 8
            Case "smallint" : c.TypeByte = &H26 : c.Size = 2
            Case "tinyint" : c.TypeByte = &H26 : c.Size = 1
            Case "bit" : c.TypeByte = &H68 : c.Size = 1
            Case "float" : c.TypeByte = &H6D : c.Size = If(a1 > 0 AndAlso a1 <= 24, 4, 8)
            Case "real" : c.TypeByte = &H6D : c.Size = 4
            Case "decimal", "numeric"
                c.TypeByte = If(t = "decimal", &H6A, &H6C)
                c.Precision = CByte(If(a1 > 0, Math.Min(a1, 38), 18))
                c.Scale = CByte(Math.Min(a2, c.Precision))
                c.Size = If(c.Precision <= 9, 5, If(c.Precision <= 19, 9, If(c.Precision <= 28, 13, 17)))
            ' smallmoney is sent as 8-byte money, not as the 4-byte form SQL Server uses for it.
            Case "money", "smallmoney" : c.TypeByte = &H6E : c.Size = 8
            ' smalldatetime and datetime2 are sent as 8-byte datetime, so datetime2 loses
            ' precision below 1/300 s and the client sees a datetime column, unlike SQL Server.
            Case "datetime", "smalldatetime", "datetime2" : c.TypeByte = &H6F : c.Size = 8
            Case "date" : c.TypeByte = &H28 : c.Size = 3
            Case "uniqueidentifier" : c.TypeByte = &H24 : c.Size = 16
            Case "nvarchar", "ntext", "sysname"
                c.TypeByte = &HE7
                c.Size = If(t = "sysname", 256, If(isMax OrElse t = "ntext" OrElse a1 > 4000, -1, If(a1 > 0, a1, 4000) * 2))
            Case "nchar"
                c.TypeByte = &HEF : c.PadTo = If(a1 > 0, a1, 1) : c.Size = c.PadTo * 2
            Case "varchar", "text"
                c.TypeByte = &HA7
                c.Size = If(isMax OrElse t = "text" OrElse a1 > 8000, -1, If(a1 > 0, a1, 8000))
            Case "char"
                c.TypeByte = &HAF : c.PadTo = If(a1 > 0, a1, 1) : c.Size = c.PadTo
            ' binary(n) goes out as varbinary with no zero padding, unlike SQL Server's
            ' fixed-length binary; binary with no length becomes varbinary(max).
            Case "varbinary", "binary", "image"
                c.TypeByte = &HA5
                c.Size = If(isMax OrElse t = "image" OrElse a1 > 8000 OrElse a1 = 0, -1, a1)
            Case Else
                ' Any type name not listed here, xml or time for example, is sent as nvarchar(max)
                ' text instead of its own SQL Server type.
                c.TypeByte = &HE7 : c.Size = -1
        End Select
        Return c
    End Function

    Private Shared Function SampleType(v As Object) As String
        If TypeOf v Is Integer Then Return "int"
        If TypeOf v Is Long Then Return "bigint"
        If TypeOf v Is Short Then Return "smallint"
        If TypeOf v Is Byte Then Return "tinyint"
        If TypeOf v Is Boolean Then Return "bit"
        If TypeOf v Is Double Then Return "float"
        If TypeOf v Is Single Then Return "real"
        If TypeOf v Is Decimal Then Return "decimal(38," & ((Decimal.GetBits(v)(3) >> 16) And &HFF) & ")"
        If TypeOf v Is Date Then Return "datetime"
        If TypeOf v Is Guid Then Return "uniqueidentifier"
        If TypeOf v Is Byte() Then Return "varbinary(max)"
        Return "nvarchar(max)"
    End Function

    ' Every column is sent nullable: the client reads NOT NULL columns of the fixed types without a length byte.
    Public Sub ColMetadata(cols As List(Of Column))
        U8(&H81)
        U16(cols.Count)
        For Each c In cols
            U32(0)
            U16(&H9)
            U8(c.TypeByte)
            Select Case c.TypeByte
                Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                    U8(c.Size)
                Case &H6A, &H6C
                    U8(c.Size) : U8(c.Precision) : U8(c.Scale)
                Case &HE7, &HEF, &HA7, &HAF
                    U16(If(c.Size < 0, &HFFFF, c.Size))
                    Bytes(Collation)
                Case &HA5
                    U16(If(c.Size < 0, &HFFFF, c.Size))
            End Select
            BVarChar(Left(c.Name, 128))
        Next
    End Sub

    Public Sub Row(cols As List(Of Column), values As Object())
        U8(&HD1)
        For i = 0 To cols.Count - 1
            WriteValue(cols(i), If(values IsNot Nothing AndAlso i < values.Length, values(i), Nothing))
        Next
    End Sub

    Private Sub WriteValue(c As Column, v As Object)
        If v Is Nothing OrElse IsDBNull(v) Then
            If c.TypeByte = &HE7 OrElse c.TypeByte = &HEF OrElse c.TypeByte = &HA7 OrElse c.TypeByte = &HAF OrElse c.TypeByte = &HA5 Then
                If c.Size < 0 Then U64(-1) Else U16(&HFFFF)
            Else
                U8(0)
            End If
            Return
        End If
        Select Case c.TypeByte
            Case &H26
                Dim n = ToLong(v)
                Select Case c.Size
                    Case 1 : n = CByte(n)
                    Case 2 : n = CShort(n)
                    Case 4 : n = CInt(n)
                End Select
                U8(c.Size)
                ms.Write(BitConverter.GetBytes(n), 0, c.Size)
            Case &H68
                U8(1) : U8(If(ToBool(v), 1, 0))
            Case &H6D
                U8(c.Size)
                If c.Size = 4 Then Bytes(BitConverter.GetBytes(CSng(ToDouble(v)))) Else Bytes(BitConverter.GetBytes(ToDouble(v)))
            Case &H6A, &H6C
                WriteDecimal(c, ToDecimal(v))
            Case &H6E
                Dim units = CLng(Decimal.Round(ToDecimal(v) * 10000D, MidpointRounding.AwayFromZero))
                U8(8) : I32(CInt(units >> 32)) : U32(units And &HFFFFFFFFL)
            Case &H6F
                Dim d = ToDate(v)
                Dim days = CInt((d.Date - New Date(1900, 1, 1)).TotalDays)
                Dim ticks = CLng(Math.Round(d.TimeOfDay.Ticks * 3 / 100000.0))   ' 1/300 s
                If ticks >= 25920000 Then days += 1 : ticks -= 25920000
                U8(8) : I32(days) : U32(ticks)
            Case &H28
                Dim days = CInt((ToDate(v).Date - Date.MinValue).TotalDays)
                U8(3) : U8(days) : U8(days >> 8) : U8(days >> 16)
            Case &H24
                U8(16) : Bytes(ToGuid(v).ToByteArray())
            Case &HE7, &HEF, &HA7, &HAF
                Dim s = ToText(v)
                If s.Length < c.PadTo Then s = s.PadRight(c.PadTo)
                WriteVariable(c, If(c.TypeByte = &HE7 OrElse c.TypeByte = &HEF, Encoding.Unicode, Ansi).GetBytes(s))
            Case &HA5
                WriteVariable(c, If(TypeOf v Is Byte(), DirectCast(v, Byte()), Ansi.GetBytes(ToText(v))))
        End Select
    End Sub

    Private Sub WriteVariable(c As Column, b As Byte())
        If c.Size < 0 Then           ' PLP: total length, one chunk, terminator
            U64(b.Length)
            If b.Length > 0 Then U32(b.Length) : Bytes(b)
            U32(0)
        Else
            If b.Length > 65534 Then Throw New OverflowException("value longer than its column")
            U16(b.Length)
            Bytes(b)
        End If
    End Sub

    ' Length, sign (1 = positive), then the value * 10^scale as a little-endian integer.
    Private Sub WriteDecimal(c As Column, d As Decimal)
        If c.Scale <= 28 Then d = Math.Round(d, c.Scale, MidpointRounding.AwayFromZero)
        Dim bits = Decimal.GetBits(d)
        Dim magnitude = New BigInteger(CLng(bits(0)) And &HFFFFFFFFL) Or (New BigInteger(CLng(bits(1)) And &HFFFFFFFFL) << 32) Or (New BigInteger(CLng(bits(2)) And &HFFFFFFFFL) << 64)
        Dim scale = (bits(3) >> 16) And &HFF
        If c.Scale >= scale Then magnitude *= BigInteger.Pow(10, c.Scale - scale) Else magnitude /= BigInteger.Pow(10, scale - c.Scale)
        If magnitude >= BigInteger.Pow(10, c.Precision) Then Throw New OverflowException("Arithmetic overflow converting to decimal(" & c.Precision & "," & c.Scale & ")")
        Dim raw = magnitude.ToByteArray()
        Dim data(c.Size - 2) As Byte
        Array.Copy(raw, data, Math.Min(raw.Length, data.Length))
        U8(c.Size)
        U8(If(bits(3) < 0 AndAlso Not magnitude.IsZero, 0, 1))
        Bytes(data)
    End Sub

    ' Conversions from whatever the engine hands over (SQLite gives Long, Double and String) to the column type.

    Public Shared Function ToLong(v As Object) As Long
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is Double OrElse TypeOf v Is Single Then Return CLng(Math.Truncate(CDbl(v)))
        If TypeOf v Is Decimal Then Return CLng(Decimal.Truncate(CDec(v)))
        If TypeOf v Is String Then Return CLng(Decimal.Truncate(Decimal.Parse(CStr(v).Trim(), NumberStyles.Float, CultureInfo.InvariantCulture)))
        Return Convert.ToInt64(v, CultureInfo.InvariantCulture)
    End Function

    Public Shared Function ToBool(v As Object) As Boolean
        If TypeOf v Is Boolean Then Return CBool(v)
        If TypeOf v Is String Then
            Dim s = CStr(v).Trim()
            If s.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return True
            If s.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return False
            Return Decimal.Parse(s, NumberStyles.Float, CultureInfo.InvariantCulture) <> 0
        End If
        Return Convert.ToDouble(v, CultureInfo.InvariantCulture) <> 0
    End Function

    Public Shared Function ToDouble(v As Object) As Double
        If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
        Return Convert.ToDouble(v, CultureInfo.InvariantCulture)
    End Function

    Public Shared Function ToDecimal(v As Object) As Decimal
        If TypeOf v Is Boolean Then Return If(CBool(v), 1D, 0D)
        If TypeOf v Is String Then Return Decimal.Parse(CStr(v).Trim(), NumberStyles.Float, CultureInfo.InvariantCulture)
        Return Convert.ToDecimal(v, CultureInfo.InvariantCulture)
    End Function

    Public Shared Function ToDate(v As Object) As Date
        If TypeOf v Is Date Then Return CDate(v)
        If TypeOf v Is DateTimeOffset Then Return DirectCast(v, DateTimeOffset).DateTime
        If TypeOf v Is String Then Return Date.Parse(CStr(v).Trim(), CultureInfo.InvariantCulture)
        Return New Date(1900, 1, 1).AddDays(ToDouble(v))   ' a number is days since 1900-01-01, as in T-SQL
    End Function

    Public Shared Function ToGuid(v As Object) As Guid
        If TypeOf v Is Guid Then Return DirectCast(v, Guid)
        If TypeOf v Is Byte() Then Return New Guid(DirectCast(v, Byte()))
        Return Guid.Parse(CStr(v).Trim())
    End Function

    Public Shared Function ToText(v As Object) As String
        If TypeOf v Is String Then Return CStr(v)
        If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
        If TypeOf v Is Byte() Then Return Ansi.GetString(DirectCast(v, Byte()))
        Return Convert.ToString(v, CultureInfo.InvariantCulture)
    End Function

End Class
