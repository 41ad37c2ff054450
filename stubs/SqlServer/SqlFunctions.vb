' SQL Server stand-in: T-SQL data types, date literals and value conversions, and the SQLite functions and
' collation that give SQLite T-SQL's meaning (strings compared ignoring case and trailing spaces, CONVERT styles,
' DATENAME/DATEPART, LIKE with [..], decimal rounding).

''' <summary>An error as SQL Server reports it (number and message).</summary>
Public Class SqlError
    Inherits Exception
    Public ReadOnly Number As Integer
    Public Sub New(number As Integer, message As String)
        MyBase.New(message)
        Me.Number = number
        SqlSession.LastError = Me
    End Sub
End Class

Friend Module SqlTypes
    Public ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    ''' <summary>The one sortable text form datetimes are stored in.</summary>
    Public Const DtFormat As String = "yyyy-MM-dd HH:mm:ss.fff"
    Public ReadOnly ZeroDate As New Date(1900, 1, 1)

    Function Same(a As String, b As String) As Boolean
        Return String.Equals(a, b, StringComparison.OrdinalIgnoreCase)
    End Function

    Function BaseType(t As String) As String
        If String.IsNullOrEmpty(t) Then Return ""
        Dim i = t.IndexOf("("c)
        Return If(i < 0, t, t.Substring(0, i)).Trim().ToLowerInvariant()
    End Function

    ''' <summary>s string, i integer or bit, n decimal or float, d date, b binary, "" unknown.</summary>
    Function Cat(t As String) As String
        Select Case BaseType(t)
            Case "" : Return ""
            Case "int", "bigint", "smallint", "tinyint", "bit" : Return "i"
            Case "decimal", "numeric", "money", "smallmoney", "float", "real" : Return "n"
            Case "datetime", "smalldatetime", "date", "datetime2", "datetimeoffset", "time" : Return "d"
            Case "varbinary", "binary", "image", "timestamp", "rowversion" : Return "b"
            Case Else : Return "s"
        End Select
    End Function

    Function IsNum(t As String) As Boolean
        Dim c = Cat(t)
        Return c = "i" OrElse c = "n"
    End Function

    Function IsFloat(t As String) As Boolean
        Dim b = BaseType(t)
        Return b = "float" OrElse b = "real"
    End Function

    Function Args(t As String) As String()
        Dim i = t.IndexOf("("c)
        If i < 0 Then Return {}
        Return t.Substring(i + 1).TrimEnd(")"c).Split(","c).Select(Function(x) x.Trim()).ToArray()
    End Function

    ''' <summary>Precision and scale; integers count as decimals of their width.</summary>
    Function PrecScale(t As String) As Integer()
        Select Case BaseType(t)
            Case "bit" : Return {1, 0}
            Case "tinyint" : Return {3, 0}
            Case "smallint" : Return {5, 0}
            Case "int" : Return {10, 0}
            Case "bigint" : Return {19, 0}
            Case "money" : Return {19, 4}
            Case "smallmoney" : Return {10, 4}
            Case "decimal", "numeric"
                Dim a = Args(t)
                Return {If(a.Length > 0, CInt(a(0)), 18), If(a.Length > 1, CInt(a(1)), 0)}
        End Select
        Return {38, 10}
    End Function

    Function Scale(t As String) As Integer
        Return PrecScale(t)(1)
    End Function

    ''' <summary>Declared length of a string type; -1 for max or none.</summary>
    Function StrLen(t As String) As Integer
        If String.IsNullOrEmpty(t) Then Return -1
        Dim a = Args(t)
        If a.Length = 0 OrElse Not IsNumeric(a(0)) Then Return -1
        Return CInt(a(0))
    End Function

    Function IsUnicode(t As String) As Boolean
        Dim b = BaseType(t)
        Return b = "nvarchar" OrElse b = "nchar" OrElse b = "ntext"
    End Function

    ''' <summary>The SQLite declaration that stores a T-SQL type.</summary>
    Function Decl(t As String) As String
        Select Case Cat(t)
            Case "s" : Return "TEXT COLLATE CI"
            Case "i" : Return "INTEGER"
            ' Decimal, numeric, money and float values all go into an 8-byte floating-point
            ' column, so a decimal beyond about 15 significant digits loses precision here, where
            ' SQL Server keeps decimal exact up to 38 digits.
            Case "n" : Return "REAL"
            Case "b" : Return "BLOB"
            Case Else : Return "TEXT"
        End Select
    End Function

    Private ReadOnly Rank As String() = {"bit", "tinyint", "smallint", "int", "bigint", "smallmoney", "money", "decimal", "numeric", "real", "float", "date", "smalldatetime", "datetime", "datetime2"}

    ''' <summary>The type of a column fed by two types (UNION, CASE): the higher precedence wins, as in SQL Server.</summary>
    Function Merge(a As String, b As String) As String
        If String.IsNullOrEmpty(a) Then Return b
        If String.IsNullOrEmpty(b) Then Return a
        Dim ca = Cat(a), cb = Cat(b)
        If ca = "s" AndAlso cb = "s" Then
            Dim la = StrLen(a), lb = StrLen(b)
            Return If(IsUnicode(a) OrElse IsUnicode(b), "nvarchar", "varchar") & "(" & If(la < 0 OrElse lb < 0, "max", Math.Max(la, lb).ToString()) & ")"
        End If
        Dim ra = Array.IndexOf(Rank, BaseType(a)), rb = Array.IndexOf(Rank, BaseType(b))
        If ra < 0 AndAlso rb < 0 Then Return a
        Dim w = If(ra >= rb, a, b)
        Dim bw = BaseType(w)
        If (bw = "decimal" OrElse bw = "numeric") AndAlso IsNum(a) AndAlso IsNum(b) Then
            Dim pa = PrecScale(a), pb = PrecScale(b)
            Dim s = Math.Max(pa(1), pb(1))
            Return "decimal(" & Math.Min(38, Math.Max(pa(0) - pa(1), pb(0) - pb(1)) + s) & "," & s & ")"
        End If
        Return w
    End Function

    ' ---- dates

    Private ReadOnly Months As String() = {"jan", "feb", "mar", "apr", "may", "jun", "jul", "aug", "sep", "oct", "nov", "dec"}
    Private ReadOnly DateRx As New Regex(
        "^(?:(?<y>\d{4})[-/.](?<m>\d{1,2})[-/.](?<d>\d{1,2})" &
        "|(?<d>\d{1,2})[-/ .](?<mn>[a-z]{3,9})[-/ .,]+(?<y>\d{2,4})" &
        "|(?<mn>[a-z]{3,9})[-/ .]+(?<d>\d{1,2}),?[-/ .]+(?<y>\d{2,4})" &
        "|(?<m>\d{1,2})[-/.](?<d>\d{1,2})[-/.](?<y>\d{2,4})(?<mdy>)" &
        "|(?<y>\d{4})(?<m>\d{2})(?<d>\d{2}))" &
        "(?:(?:T|\s+)(?<h>\d{1,2}):(?<mi>\d{2})(?::(?<s>\d{2})(?:[.:](?<f>\d{1,7}))?)?\s*(?<ap>[AP]M)?)?$",
        RegexOptions.IgnoreCase Or RegexOptions.Compiled)

    ''' <summary>Reads a date as SQL Server (us_english, mdy) reads a date string: dd-MMM-yyyy, MMM d yyyy,
    ''' M/d/yyyy, yyyy-MM-dd, yyyy/MM/dd, yyyyMMdd, each with an optional time; '' is 1900-01-01.</summary>
    Function ParseDate(s As String, ByRef r As Date) As Boolean
        If s Is Nothing Then Return False
        Dim t = s.Trim()
        If t = "" Then r = ZeroDate : Return True
        If t.Length = 23 AndAlso Date.TryParseExact(t, DtFormat, Inv, DateTimeStyles.None, r) Then Return True
        Dim m = DateRx.Match(t)
        If Not m.Success Then Return False
        Try
            Dim y = CInt(m.Groups("y").Value)
            If m.Groups("y").Value.Length <= 2 Then y += If(y < 50, 2000, 1900)
            Dim mo As Integer
            If m.Groups("mn").Success Then
                mo = Array.IndexOf(Months, m.Groups("mn").Value.Substring(0, 3).ToLowerInvariant()) + 1
                If mo = 0 Then Return False
            Else
                mo = CInt(m.Groups("m").Value)
            End If
            Dim d = CInt(m.Groups("d").Value)
            ' A month above 12 with a day of 12 or less swaps the two, so '13/05/2020' reads as 13
            ' May; SQL Server under mdy reports it as out of range.
            If m.Groups("mdy").Success AndAlso mo > 12 AndAlso d <= 12 Then
                Dim x = mo : mo = d : d = x
            End If
            Dim h = 0, mi = 0, sec = 0, ms = 0
            If m.Groups("h").Success Then
                h = CInt(m.Groups("h").Value) : mi = CInt(m.Groups("mi").Value)
                If m.Groups("s").Success Then sec = CInt(m.Groups("s").Value)
                ' Fractions are cut to whole milliseconds, so .002 stays .002; SQL Server's
                ' datetime rounds to steps of .000, .003 and .007 seconds and would store .003.
                If m.Groups("f").Success Then ms = CInt(m.Groups("f").Value.PadRight(3, "0"c).Substring(0, 3))
                If m.Groups("ap").Success Then
                    Dim pm = m.Groups("ap").Value.ToUpperInvariant() = "PM"
                    If pm AndAlso h < 12 Then h += 12
                    If Not pm AndAlso h = 12 Then h = 0
                End If
            End If
            ' New Date takes years 1 to 9999 and throws only for an impossible day, giving False
            ' and so error 241 in DateOf; SQL Server's datetime starts at 1753 and reports
            ' 2020-02-30 as out of range, error 242.
            r = New Date(y, mo, d, h, mi, sec, ms)
            Return True
        Catch ex As ArgumentException
            Return False
        End Try
    End Function

    Function DtText(d As Date) As String
        Return d.ToString(DtFormat, Inv)
    End Function

    Function DateOf(v As Object) As Date
        If TypeOf v Is Date Then Return v
        If TypeOf v Is Long OrElse TypeOf v Is Double Then Return ZeroDate.AddDays(CDbl(v))
        Dim d As Date
        If ParseDate(CStr(v), d) Then Return d
        Throw New SqlError(241, "Conversion failed when converting date and/or time from character string.")
    End Function

    Function DateStyle(d As Date, style As Integer) As String
        Select Case style
            Case 1 : Return d.ToString("MM/dd/yy", Inv)
            Case 101 : Return d.ToString("MM/dd/yyyy", Inv)
            Case 3 : Return d.ToString("dd/MM/yy", Inv)
            Case 103 : Return d.ToString("dd/MM/yyyy", Inv)
            Case 104 : Return d.ToString("dd.MM.yyyy", Inv)
            Case 105 : Return d.ToString("dd-MM-yyyy", Inv)
            Case 106 : Return d.ToString("dd MMM yyyy", Inv)
            Case 107 : Return d.ToString("MMM dd, yyyy", Inv)
            Case 8, 108 : Return d.ToString("HH:mm:ss", Inv)
            Case 110 : Return d.ToString("MM-dd-yyyy", Inv)
            Case 111 : Return d.ToString("yyyy/MM/dd", Inv)
            Case 112 : Return d.ToString("yyyyMMdd", Inv)
            Case 23 : Return d.ToString("yyyy-MM-dd", Inv)
            Case 20, 120 : Return d.ToString("yyyy-MM-dd HH:mm:ss", Inv)
            Case 21, 121 : Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
            Case 126 : Return d.ToString("yyyy-MM-ddTHH:mm:ss.fff", Inv)
            ' Any other style number falls back to the style 0 text, such as 'Jan  5 2021
            ' 3:07PM'; SQL Server rejects a style it does not know.
            Case Else
                Dim h = d.Hour Mod 12
                Return d.ToString("MMM", Inv) & " " & d.Day.ToString().PadLeft(2) & " " & d.Year & " " & If(h = 0, 12, h).ToString().PadLeft(2) & ":" & d.ToString("mm", Inv) & If(d.Hour < 12, "AM", "PM")
        End Select
    End Function

    ' ---- numbers and strings

    Function NumText(v As Object) As String
        If TypeOf v Is String Then Return CStr(v).Trim()
        Return Convert.ToString(v, Inv)
    End Function

    Function DecOf(v As Object) As Decimal
        If TypeOf v Is Long Then Return CDec(v)
        If TypeOf v Is Double Then Return Convert.ToDecimal(CDbl(v))
        If TypeOf v Is Decimal Then Return v
        Dim s = NumText(v)
        ' An empty string converts to 0 here; SQL Server gives 0 for '' only as int or float and
        ' raises 8114 when it becomes decimal.
        If s = "" Then Return 0D
        Dim r As Decimal
        If Decimal.TryParse(s, NumberStyles.Float, Inv, r) Then Return r
        Throw New SqlError(8114, "Error converting data type varchar to numeric.")
    End Function

    Function IntOf(v As Object) As Long
        If TypeOf v Is Long Then Return v
        If TypeOf v Is Double Then Return CLng(Math.Truncate(CDbl(v)))
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        Dim s = NumText(v)
        If s = "" Then Return 0
        Dim r As Long
        If Long.TryParse(s, NumberStyles.Integer, Inv, r) Then Return r
        Dim d As Decimal
        ' A string such as '1.5' becomes 1 here, and so does 'true'; SQL Server rejects both as
        ' int with error 245 and takes 'TRUE' and 'FALSE' only for bit.
        If Decimal.TryParse(s, NumberStyles.Float, Inv, d) Then Return CLng(Math.Truncate(d))
        If Same(s, "true") Then Return 1
        If Same(s, "false") Then Return 0
        Throw New SqlError(245, "Conversion failed when converting the varchar value '" & s & "' to data type int.")
    End Function

    Function DblOf(v As Object) As Double
        If TypeOf v Is Long OrElse TypeOf v Is Double Then Return CDbl(v)
        Dim s = NumText(v)
        If s = "" Then Return 0
        Dim r As Double
        If Double.TryParse(s, NumberStyles.Float, Inv, r) Then Return r
        Throw New SqlError(8114, "Error converting data type varchar to float.")
    End Function

    Function StrOf(v As Object) As String
        If TypeOf v Is String Then Return v
        If TypeOf v Is Double Then Return CDbl(v).ToString("R", Inv)
        If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(CType(v, Byte()))
        Return Convert.ToString(v, Inv)
    End Function

    Function IsNull(v As Object) As Boolean
        Return v Is Nothing OrElse TypeOf v Is DBNull
    End Function

    ''' <summary>A stored SQLite value as the .NET value of its T-SQL type.</summary>
    Function ToNet(v As Object, t As String) As Object
        If IsNull(v) Then Return DBNull.Value
        Select Case BaseType(t)
            Case "int" : Return CInt(IntOf(v))
            Case "bigint" : Return IntOf(v)
            Case "smallint" : Return CShort(IntOf(v))
            Case "tinyint" : Return CByte(IntOf(v))
            Case "bit" : Return IntOf(v) <> 0
            Case "decimal", "numeric", "money", "smallmoney"
                Dim sc = Scale(t)
                Return Math.Round(DecOf(v), sc, MidpointRounding.AwayFromZero) + New Decimal(0, 0, 0, False, CByte(Math.Min(sc, 28)))
            Case "float" : Return DblOf(v)
            Case "real" : Return CSng(DblOf(v))
            Case "datetime", "smalldatetime", "date", "datetime2", "datetimeoffset", "time"
                Dim d As Date
                If TypeOf v Is String AndAlso ParseDate(v, d) Then Return d
                If TypeOf v Is Long OrElse TypeOf v Is Double Then Return DateOf(v)
                Return DBNull.Value
            Case "uniqueidentifier"
                Dim g As Guid
                If Guid.TryParse(StrOf(v), g) Then Return g
                Return DBNull.Value
            Case "varbinary", "binary", "image", "timestamp", "rowversion"
                If TypeOf v Is Byte() Then Return v
                Return Encoding.UTF8.GetBytes(StrOf(v))
            Case Else : Return StrOf(v)
        End Select
    End Function

    ''' <summary>A .NET value as SQLite stores it.</summary>
    Function ToDb(v As Object) As Object
        If IsNull(v) Then Return DBNull.Value
        If TypeOf v Is Date Then Return DtText(v)
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is Decimal OrElse TypeOf v Is Single Then Return CDbl(v)
        If TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then Return CLng(v)
        If TypeOf v Is Guid Then Return v.ToString()
        Return v
    End Function

    ''' <summary>The type for a result column the query left untyped, from the values it returned.</summary>
    Function InferType(rows As List(Of Object()), i As Integer) As String
        Dim t As String = Nothing
        For Each r In rows
            Dim v = r(i)
            If IsNull(v) Then Continue For
            If TypeOf v Is Long Then
                If t Is Nothing AndAlso CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue Then
                    t = "int"
                ElseIf t Is Nothing OrElse t = "int" Then
                    t = "bigint"
                End If
            ElseIf TypeOf v Is Double Then
                Return "float"
            ElseIf TypeOf v Is Byte() Then
                Return "varbinary(max)"
            Else
                Return "nvarchar(4000)"
            End If
        Next
        Return If(t, "int")
    End Function

    ''' <summary>CONVERT(varchar, value[, style]) for a value of type src.</summary>
    Function ToText(v As Object, src As String, style As Integer) As String
        Select Case Cat(src)
            Case "d" : Return DateStyle(DateOf(v), style)
            Case "n"
                If IsFloat(src) Then Return DblOf(v).ToString("G6", Inv)
                If BaseType(src) = "money" OrElse BaseType(src) = "smallmoney" Then Return Math.Round(DecOf(v), 2, MidpointRounding.AwayFromZero).ToString("F2", Inv)
                Dim s = Scale(src)
                Return Math.Round(DecOf(v), s, MidpointRounding.AwayFromZero).ToString("F" & s, Inv)
            Case "i" : Return IntOf(v).ToString(Inv)
        End Select
        Return StrOf(v)
    End Function
End Module

''' <summary>The functions and the CI collation registered on every SQLite connection.</summary>
Friend Module SqlFunctions
    Private ReadOnly LikeCache As New System.Collections.Concurrent.ConcurrentDictionary(Of String, Regex)

    Sub Register(c As SqliteConnection, s As SqlSession)
        ' Ordering compares code points after folding case, so é sorts after z and '_' after the
        ' letters; a SQL Server Latin1 collation sorts é beside e and punctuation ahead of
        ' letters.
        c.CreateCollation("CI", Function(a As String, b As String) String.Compare(a.TrimEnd(" "c), b.TrimEnd(" "c), StringComparison.OrdinalIgnoreCase))
        c.CreateFunction(Of Object, Object, Object)("tsql_like", Function(v, p) TsqlLike(v, p, Nothing), True)
        c.CreateFunction(Of Object, Object, Object, Object)("tsql_like", Function(v, p, e) TsqlLike(v, p, e), True)
        c.CreateFunction(Of Object, Object)("tsql_dt", Function(v) If(IsNull(v), Nothing, DtText(DateOf(v))), True)
        c.CreateFunction(Of Object, Object)("tsql_num", Function(v) If(IsNull(v), Nothing, If(TypeOf v Is String, CObj(DblOf(v)), v)), True)
        c.CreateFunction(Of Object, Object)("tsql_int", Function(v) If(IsNull(v), Nothing, CObj(IntOf(v))), True)
        c.CreateFunction(Of Object, Object)("tsql_bit", Function(v) If(IsNull(v), Nothing, CObj(If(IntOf(v) <> 0, 1L, 0L))), True)
        c.CreateFunction(Of Object, Object, Object, Object, Object)("tsql_str", Function(v, src, style, len) Str(v, src, style, len), True)
        c.CreateFunction(Of Object, Object, Object)("tsql_round", Function(v, d) Round(v, d, 0L), True)
        c.CreateFunction(Of Object, Object, Object, Object)("tsql_round", Function(v, d, f) Round(v, d, f), True)
        c.CreateFunction(Of Object, Object, Object)("tsql_datepart", Function(p, v) If(IsNull(v), Nothing, CObj(DatePart(p, DateOf(v)))), True)
        c.CreateFunction(Of Object, Object, Object)("tsql_datename", Function(p, v) If(IsNull(v), Nothing, DateName(p, DateOf(v))), True)
        c.CreateFunction(Of Object, Object, Object, Object)("tsql_dateadd", Function(p, n, v) If(IsNull(v) OrElse IsNull(n), Nothing, DtText(DateAdd(p, IntOf(n), DateOf(v)))), True)
        c.CreateFunction(Of Object, Object, Object, Object)("tsql_datediff", Function(p, a, b) If(IsNull(a) OrElse IsNull(b), Nothing, CObj(DateDiff(p, DateOf(a), DateOf(b)))), True)
        c.CreateFunction(Of Object)("tsql_getdate", Function() DtText(Date.Now), False)
        ' A negative length gives '' here; SQL Server's RIGHT raises an invalid length error.
        c.CreateFunction(Of Object, Object, Object)("tsql_right", Function(v, n) If(IsNull(v) OrElse IsNull(n), Nothing, Right(StrOf(v), CInt(Math.Max(0, IntOf(n))))), True)
        ' An empty search string is found at 1 here, since IndexOf of '' is 0; SQL Server's
        ' CHARINDEX returns 0 for it.
        c.CreateFunction(Of Object, Object, Object)("tsql_charindex", Function(f, v) If(IsNull(f) OrElse IsNull(v), Nothing, CObj(CLng(StrOf(v).IndexOf(StrOf(f), StringComparison.OrdinalIgnoreCase) + 1))), True)
        c.CreateFunction(Of Object, Object)("tsql_floor", Function(v) If(IsNull(v), Nothing, If(TypeOf v Is Long, v, CObj(Math.Floor(DblOf(v))))), True)
        c.CreateFunction(Of Object, Object)("tsql_ceiling", Function(v) If(IsNull(v), Nothing, If(TypeOf v Is Long, v, CObj(Math.Ceiling(DblOf(v))))), True)
        ' Only strings that decimal parsing accepts count, so '$' and '1,000' give 0; SQL Server's
        ' ISNUMERIC returns 1 for both.
        c.CreateFunction(Of Object, Object)("tsql_isnumeric", Function(v) If(IsNull(v), 0L, If(TypeOf v Is String, If(Decimal.TryParse(CStr(v).Trim(), NumberStyles.Float, Inv, Nothing), 1L, 0L), 1L)), True)
        c.CreateFunction(Of Object, Object)("tsql_dbid", Function(n) If(IsNull(n), Nothing, s.Engine.DbId(StrOf(n))), False)
    End Sub

    Private Function Str(v As Object, src As Object, style As Object, len As Object) As Object
        If IsNull(v) Then Return Nothing
        Dim srcType = If(IsNull(src), "", StrOf(src))
        Dim t = ToText(v, srcType, If(IsNull(style), 0, CInt(IntOf(style))))
        Dim n = If(IsNull(len), -1, CInt(IntOf(len)))
        ' Any numeric source too long for the length gives '*'; SQL Server gives '*' only for an
        ' integer type converted to char or varchar and raises an arithmetic overflow for decimal
        ' and money.
        If n > 0 AndAlso t.Length > n Then t = If(IsNum(srcType), "*", t.Substring(0, n))
        Return t
    End Function

    ''' <summary>ROUND as on a decimal: halves away from zero, negative places round left of the point.</summary>
    Private Function Round(v As Object, d As Object, f As Object) As Object
        If IsNull(v) OrElse IsNull(d) Then Return Nothing
        Dim places = CInt(IntOf(d))
        Dim x = DecOf(v), p = CDec(Math.Pow(10, Math.Abs(places)))
        Dim trunc = Not IsNull(f) AndAlso IntOf(f) <> 0
        Dim r As Decimal
        If places >= 0 Then
            r = If(trunc, Math.Truncate(x * p) / p, Math.Round(x, Math.Min(places, 28), MidpointRounding.AwayFromZero))
        Else
            r = If(trunc, Math.Truncate(x / p), Math.Round(x / p, MidpointRounding.AwayFromZero)) * p
        End If
        If TypeOf v Is Long Then Return CLng(r)
        Return CDbl(r)
    End Function

    Private Function TsqlLike(v As Object, p As Object, e As Object) As Object
        If IsNull(v) OrElse IsNull(p) Then Return Nothing
        Dim esc = If(IsNull(e), "", StrOf(e))
        Dim pat = StrOf(p)
        Dim rx = LikeCache.GetOrAdd(esc & ChrW(0) & pat, Function(k) LikeRegex(pat, esc))
        Dim s = StrOf(v)
        Return If(rx.IsMatch(s) OrElse rx.IsMatch(s.TrimEnd(" "c)), 1L, 0L)
    End Function

    Private Function LikeRegex(p As String, esc As String) As Regex
        Dim sb As New StringBuilder("^")
        Dim i = 0
        While i < p.Length
            Dim ch = p(i)
            If esc <> "" AndAlso ch = esc(0) AndAlso i + 1 < p.Length Then
                i += 1 : sb.Append(Regex.Escape(p(i).ToString()))
            ElseIf ch = "%"c Then
                sb.Append(".*")
            ElseIf ch = "_"c Then
                sb.Append(".")
            ElseIf ch = "["c AndAlso p.IndexOf("]"c, i + 1) > i + 1 Then
                Dim j = p.IndexOf("]"c, i + 1)
                Dim inner = p.Substring(i + 1, j - i - 1)
                Dim neg = inner.StartsWith("^")
                If neg Then inner = inner.Substring(1)
                sb.Append("[").Append(If(neg, "^", "")).Append(inner.Replace("\", "\\").Replace("[", "\[")).Append("]")
                i = j
            Else
                sb.Append(Regex.Escape(ch.ToString()))
            End If
            i += 1
        End While
        Return New Regex(sb.Append("$").ToString(), RegexOptions.IgnoreCase Or RegexOptions.Singleline Or RegexOptions.CultureInvariant)
    End Function

    Private Function Part(p As Object) As String
        Select Case StrOf(p).ToLowerInvariant()
            Case "year", "yy", "yyyy" : Return "year"
            Case "quarter", "qq", "q" : Return "quarter"
            Case "month", "mm", "m" : Return "month"
            Case "dayofyear", "dy", "y" : Return "dayofyear"
            Case "day", "dd", "d" : Return "day"
            Case "week", "wk", "ww" : Return "week"
            Case "weekday", "dw", "w" : Return "weekday"
            Case "hour", "hh" : Return "hour"
            Case "minute", "mi", "n" : Return "minute"
            Case "second", "ss", "s" : Return "second"
            Case "millisecond", "ms" : Return "millisecond"
        End Select
        ' Only these names are known; SQL Server also takes iso_week, microsecond and nanosecond
        ' among others, which raise error 155 here.
        Throw New SqlError(155, "'" & StrOf(p) & "' is not a recognized datepart option.")
    End Function

    Private Function DatePart(p As Object, d As Date) As Long
        Select Case Part(p)
            Case "year" : Return d.Year
            Case "quarter" : Return (d.Month - 1) \ 3 + 1
            Case "month" : Return d.Month
            Case "dayofyear" : Return d.DayOfYear
            Case "day" : Return d.Day
            Case "week" : Return (d.DayOfYear + CInt(New Date(d.Year, 1, 1).DayOfWeek) - 1) \ 7 + 1
            Case "weekday" : Return CInt(d.DayOfWeek) + 1
            Case "hour" : Return d.Hour
            Case "minute" : Return d.Minute
            Case "second" : Return d.Second
            Case Else : Return d.Millisecond
        End Select
    End Function

    Private Function DateName(p As Object, d As Date) As String
        Select Case Part(p)
            Case "month" : Return d.ToString("MMMM", Inv)
            Case "weekday" : Return d.ToString("dddd", Inv)
            Case Else : Return DatePart(p, d).ToString(Inv)
        End Select
    End Function

    Private Function DateAdd(p As Object, n As Long, d As Date) As Date
        Select Case Part(p)
            Case "year" : Return d.AddYears(CInt(n))
            Case "quarter" : Return d.AddMonths(CInt(n) * 3)
            Case "month" : Return d.AddMonths(CInt(n))
            Case "week" : Return d.AddDays(n * 7)
            Case "hour" : Return d.AddHours(n)
            Case "minute" : Return d.AddMinutes(n)
            Case "second" : Return d.AddSeconds(n)
            Case "millisecond" : Return d.AddMilliseconds(n)
            Case Else : Return d.AddDays(n)
        End Select
    End Function

    ''' <summary>DATEDIFF counts the boundaries crossed between a and b.</summary>
    Private Function DateDiff(p As Object, a As Date, b As Date) As Long
        Select Case Part(p)
            Case "year" : Return b.Year - a.Year
            Case "quarter" : Return (b.Year - a.Year) * 4 + ((b.Month - 1) \ 3) - ((a.Month - 1) \ 3)
            Case "month" : Return (b.Year - a.Year) * 12 + b.Month - a.Month
            Case "week" : Return (b.Date.AddDays(-CInt(b.DayOfWeek)) - a.Date.AddDays(-CInt(a.DayOfWeek))).Days \ 7
            Case "hour" : Return CLng(Math.Floor((b - ZeroDate).TotalHours)) - CLng(Math.Floor((a - ZeroDate).TotalHours))
            Case "minute" : Return CLng(Math.Floor((b - ZeroDate).TotalMinutes)) - CLng(Math.Floor((a - ZeroDate).TotalMinutes))
            Case "second" : Return CLng(Math.Floor((b - ZeroDate).TotalSeconds)) - CLng(Math.Floor((a - ZeroDate).TotalSeconds))
            ' Milliseconds come from the elapsed span, and like every case here the result is a
            ' 64-bit count; SQL Server's DATEDIFF returns int and raises an overflow error past
            ' about 24 days in milliseconds.
            Case "millisecond" : Return CLng((b - a).TotalMilliseconds)
            Case Else : Return (b.Date - a.Date).Days
        End Select
    End Function
End Module
