' SQL Server stand-in: the T-SQL catalog kept inside each SQLite file beside the tables: the declared T-SQL type of
' every column, the views and procedures (as their T-SQL text) and the identity columns.

''' <summary>A column a query can name: its T-SQL name, the name SQLite knows it by, its T-SQL type.</summary>
Friend Class SrcCol
    Public Name As String
    Public Sql As String
    Public Type As String
    Public NotNull As Boolean
End Class

Friend Class SqlCatalog
    Private ReadOnly C As SqliteConnection

    Public Sub New(c As SqliteConnection)
        Me.C = c
    End Sub

    Public Shared Sub Init(c As SqliteConnection)
        Using cmd = c.CreateCommand()
            cmd.CommandText = "CREATE TABLE IF NOT EXISTS __tsql_columns(tbl TEXT COLLATE NOCASE, col TEXT COLLATE NOCASE, type TEXT, PRIMARY KEY(tbl, col));" &
                "CREATE TABLE IF NOT EXISTS __tsql_objects(name TEXT COLLATE NOCASE PRIMARY KEY, kind TEXT, body TEXT);" &
                "CREATE TABLE IF NOT EXISTS __tsql_identity(tbl TEXT COLLATE NOCASE PRIMARY KEY, col TEXT, seed INTEGER, incr INTEGER, next INTEGER)"
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Function Rows(sql As String, ParamArray args As Object()) As List(Of Object())
        Dim r As New List(Of Object())
        Using cmd = C.CreateCommand()
            cmd.CommandText = sql
            For i = 0 To args.Length - 1 : cmd.Parameters.AddWithValue("$" & i, args(i)) : Next
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    Dim v(rd.FieldCount - 1) As Object
                    rd.GetValues(v)
                    r.Add(v)
                End While
            End Using
        End Using
        Return r
    End Function

    Public Sub Run(sql As String, ParamArray args As Object())
        Using cmd = C.CreateCommand()
            cmd.CommandText = sql
            For i = 0 To args.Length - 1 : cmd.Parameters.AddWithValue("$" & i, args(i)) : Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The columns of a table in order, or Nothing when there is no such table.</summary>
    Public Function Columns(table As String) As List(Of SrcCol)
        Dim info = Rows("SELECT name, type, ""notnull"" FROM pragma_table_info($0)", table)
        If info.Count = 0 Then Return Nothing
        Dim types As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each r In Rows("SELECT col, type FROM __tsql_columns WHERE tbl = $0", table) : types(r(0)) = r(1) : Next
        Dim cols As New List(Of SrcCol)
        For Each r In info
            Dim t As String = Nothing
            If Not types.TryGetValue(r(0), t) Then t = FromDecl(CStr(r(1)))
            cols.Add(New SrcCol With {.Name = r(0), .Sql = r(0), .Type = t, .NotNull = CLng(r(2)) <> 0})
        Next
        Return cols
    End Function

    ' A column made outside the catalog (system tables) declares its T-SQL type, or just an affinity.
    Private Shared Function FromDecl(d As String) As String
        Dim u = d.Split(" "c)(0).ToUpperInvariant()
        If u = "INTEGER" Then Return "int"
        If u = "REAL" Then Return "float"
        If u = "" OrElse u = "TEXT" Then Return "nvarchar(4000)"
        If u = "BLOB" Then Return "varbinary(max)"
        Return d.ToLowerInvariant()
    End Function

    Public Sub SetType(table As String, col As String, type As String)
        Run("INSERT OR REPLACE INTO __tsql_columns(tbl, col, type) VALUES ($0, $1, $2)", table, col, type)
    End Sub

    Public Sub ForgetColumn(table As String, col As String)
        Run("DELETE FROM __tsql_columns WHERE tbl = $0 AND col = $1", table, col)
    End Sub

    ''' <summary>"U" table, "V" view, "P" procedure, or Nothing.</summary>
    Public Function Kind(name As String) As String
        If Rows("SELECT 1 FROM sqlite_master WHERE type = 'table' AND name = $0 COLLATE NOCASE", name).Count > 0 Then Return "U"
        Dim r = Rows("SELECT kind FROM __tsql_objects WHERE name = $0", name)
        Return If(r.Count > 0, CStr(r(0)(0)), Nothing)
    End Function

    Public Function Body(name As String, kind As String) As String
        Dim r = Rows("SELECT body FROM __tsql_objects WHERE name = $0 AND kind = $1", name, kind)
        Return If(r.Count > 0, CStr(r(0)(0)), Nothing)
    End Function

    Public Sub PutObject(name As String, kind As String, text As String)
        Run("INSERT OR REPLACE INTO __tsql_objects(name, kind, body) VALUES ($0, $1, $2)", name, kind, text)
    End Sub

    Public Sub DropObject(name As String)
        Run("DELETE FROM __tsql_objects WHERE name = $0", name)
    End Sub

    Public Sub DropTable(table As String)
        Run("DROP TABLE " & SqlTranslator.Q(table))
        Run("DELETE FROM __tsql_columns WHERE tbl = $0", table)
        Run("DELETE FROM __tsql_identity WHERE tbl = $0", table)
    End Sub

    Public Function IdentityColumn(table As String) As String
        Dim r = Rows("SELECT col FROM __tsql_identity WHERE tbl = $0", table)
        Return If(r.Count > 0, CStr(r(0)(0)), Nothing)
    End Function

    ''' <summary>Makes col an identity: existing rows are numbered in their order, new rows numbered by a trigger.</summary>
    Public Sub AddIdentity(table As String, col As String, seed As Long, incr As Long)
        Dim t = SqlTranslator.Q(table), c = SqlTranslator.Q(col)
        Run("UPDATE " & t & " SET " & c & " = $0 + (x.n - 1) * $1 FROM (SELECT rowid AS id, row_number() OVER (ORDER BY rowid) AS n FROM " & t & ") AS x WHERE " & t & ".rowid = x.id", seed, incr)
        Dim count = CLng(Rows("SELECT count(*) FROM " & t)(0)(0))
        ' The counter next sits in a table of the same SQLite file, so when an insert's
        ' transaction is rolled back, the number it took is handed out again; SQL Server does not
        ' roll identity values back and leaves the gap.
        Run("INSERT OR REPLACE INTO __tsql_identity(tbl, col, seed, incr, next) VALUES ($0, $1, $2, $3, $4)", table, col, seed, incr, seed + count * incr)
        ' The trigger numbers a row only when the insert leaves the column NULL, and a row given
        ' its own value does not move next; SQL Server, under IDENTITY_INSERT, moves the current
        ' identity up to an explicit value larger than it.
        Run("CREATE TRIGGER " & SqlTranslator.Q("__ident_" & table) & " AFTER INSERT ON " & t & " WHEN NEW." & c & " IS NULL BEGIN " &
            "UPDATE __tsql_identity SET next = next + incr WHERE tbl = " & SqlTranslator.Lit(table) & "; " &
            "UPDATE " & t & " SET " & c & " = (SELECT next - incr FROM __tsql_identity WHERE tbl = " & SqlTranslator.Lit(table) & ") WHERE rowid = NEW.rowid; END")
    End Sub

    Public Sub DropIdentity(table As String)
        Run("DROP TRIGGER IF EXISTS " & SqlTranslator.Q("__ident_" & table))
        Run("DELETE FROM __tsql_identity WHERE tbl = $0", table)
    End Sub

    Public Sub ResetIdentity(table As String)
        Run("UPDATE __tsql_identity SET next = seed WHERE tbl = $0", table)
    End Sub
End Class
