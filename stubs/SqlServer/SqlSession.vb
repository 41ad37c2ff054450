' SQL Server stand-in: one client connection's session. Runs T-SQL batches statement by statement on its own SQLite
' connection, with its transaction, variables, procedure calls and SQL Server's error numbers; a failing statement is
' undone alone and leaves the session and its transaction usable.

Friend Class SqlVar
    Public Type As String
    Public Value As Object
End Class

Friend Class ReturnSignal
    Inherits Exception
End Class

Friend Class SqlSession
    Implements ISqlSession

    Friend ReadOnly Engine As SqlEngine
    Friend Conn As SqliteConnection
    Friend Cat As SqlCatalog
    Friend DbName As String
    Private ReadOnly LoginDb As String
    Friend ReadOnly Spid As Integer, HostName As String, NetAddress As String
    Friend Vars As New Dictionary(Of String, SqlVar)(StringComparer.OrdinalIgnoreCase)
    Friend RowCount As Long
    Friend TranLevel As Integer
    Private TranWrites As Boolean
    Private SpNo As Integer

    Friend Sub New(engine As SqlEngine, db As String, spid As Integer, hostName As String, netAddress As String, Optional conn As SqliteConnection = Nothing)
        Me.Engine = engine : Me.Spid = spid : Me.HostName = If(hostName, "") : Me.NetAddress = If(netAddress, "")
        LoginDb = db
        Use(If(conn, engine.Connect(db)), db)
    End Sub

    Private Sub Use(c As SqliteConnection, db As String)
        If Conn IsNot Nothing Then Conn.Dispose()
        Conn = c : DbName = db : Cat = New SqlCatalog(c)
        SqlFunctions.Register(c, Me)
    End Sub

    Private Shared Function Q(name As String) As String
        Return SqlTranslator.Q(name)
    End Function

    ' ---------------- ISqlSession

    Public ReadOnly Property Database As String Implements ISqlSession.Database
        Get
            Return DbName
        End Get
    End Property

    Public ReadOnly Property InTransaction As Boolean Implements ISqlSession.InTransaction
        Get
            Return TranLevel > 0
        End Get
    End Property

    Public Function Execute(sql As String, params As IList(Of SqlParam)) As List(Of StatementResult) Implements ISqlSession.Execute
        SyncLock Me
            Vars = New Dictionary(Of String, SqlVar)(StringComparer.OrdinalIgnoreCase)
            If params IsNot Nothing Then
                For Each p In params
                    Vars(If(p.Name.StartsWith("@"), p.Name, "@" & p.Name)) = New SqlVar With {.Type = p.SqlType, .Value = p.Value}
                Next
            End If
            Dim results As New List(Of StatementResult)
            Dim script As TSqlScript = Nothing
            Try
                script = Parse(sql)
            Catch ex As SqlError
                results.Add(Fail(ex, sql))
                Return results
            End Try
            Try
                ' A RETURN in any batch ends the whole script here, because the signal is only
                ' caught outside the batch loop. In SQL Server, RETURN leaves only its own batch,
                ' and the batches after GO still run.
                For Each b In script.Batches
                    For Each st In b.Statements : Run(st, sql, results) : Next
                Next
            Catch ex As ReturnSignal
            End Try
            Return results
        End SyncLock
    End Function

    Public Sub BeginTransaction() Implements ISqlSession.BeginTransaction
        SyncLock Me
            If TranLevel = 0 Then RunSql("BEGIN") : TranWrites = False
            TranLevel += 1
        End SyncLock
    End Sub

    Public Sub Commit() Implements ISqlSession.Commit
        SyncLock Me
            If TranLevel = 0 Then Throw New SqlError(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
            TranLevel -= 1
            If TranLevel = 0 Then
                Try
                    RunSql("COMMIT")
                Catch
                    Try : RunSql("ROLLBACK") : Catch : End Try
                    Throw
                End Try
            End If
        End SyncLock
    End Sub

    Public Sub Rollback() Implements ISqlSession.Rollback
        SyncLock Me
            If TranLevel = 0 Then Throw New SqlError(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
            TranLevel = 0
            Try : RunSql("ROLLBACK") : Catch ex As SqliteException : End Try
        End SyncLock
    End Sub

    Public Sub Reset() Implements ISqlSession.Reset
        SyncLock Me
            If TranLevel > 0 Then Rollback()
            If Not Same(DbName, LoginDb) Then Use(Engine.Connect(LoginDb), LoginDb)
            Vars = New Dictionary(Of String, SqlVar)(StringComparer.OrdinalIgnoreCase)
        End SyncLock
    End Sub

    Public Sub Close() Implements ISqlSession.Close
        SyncLock Me
            If TranLevel > 0 Then Rollback()
            Conn.Dispose()
        End SyncLock
        Engine.Forget(Me)
    End Sub

    ' ---------------- running statements

    Private Shared ReadOnly ParseCache As New System.Collections.Concurrent.ConcurrentDictionary(Of String, TSqlScript)

    Friend Shared Function Parse(sql As String) As TSqlScript
        Dim r As TSqlScript = Nothing
        If ParseCache.TryGetValue(sql, r) Then Return r
        Dim errs As IList(Of ParseError) = Nothing
        r = CType(New TSql160Parser(True).Parse(New StringReader(sql), errs), TSqlScript)
        ' Every parse error becomes error 102, and no statement in the script runs. SQL Server
        ' also uses other syntax error numbers, such as 156, and still runs the batches that
        ' parse.
        If errs.Count > 0 Then Throw New SqlError(102, errs(0).Message)
        If ParseCache.Count > 500 Then ParseCache.Clear()
        ParseCache(sql) = r
        Return r
    End Function

    Friend Shared Function ParseOne(sql As String) As TSqlStatement
        Return Parse(sql).Batches(0).Statements(0)
    End Function

    Private Sub Run(st As TSqlStatement, text As String, results As List(Of StatementResult))
        ' control of flow and transactions run outside the per-statement savepoint
        Try
            If TypeOf st Is BeginTransactionStatement Then BeginTransaction() : Return
            If TypeOf st Is CommitTransactionStatement Then Commit() : Return
            If TypeOf st Is RollbackTransactionStatement Then Rollback() : Return
            If TypeOf st Is ReturnStatement Then Throw New ReturnSignal()
            If TypeOf st Is BeginEndBlockStatement Then
                For Each s In CType(st, BeginEndBlockStatement).StatementList.Statements : Run(s, text, results) : Next
                Return
            End If
            If TypeOf st Is IfStatement Then
                Dim i = CType(st, IfStatement)
                If Truth(i.Predicate) Then
                    Run(i.ThenStatement, text, results)
                ElseIf i.ElseStatement IsNot Nothing Then
                    Run(i.ElseStatement, text, results)
                End If
                Return
            End If
            If TypeOf st Is ExecuteStatement Then Exec(st, results) : Return
            If TypeOf st Is BackupDatabaseStatement Then Backup(st) : results.Add(New StatementResult) : Return
            If TypeOf st Is DeclareVariableStatement Then
                For Each d In CType(st, DeclareVariableStatement).Declarations
                    Dim t = SqlTranslator.TypeName(d.DataType, 1)
                    Vars(d.VariableName.Value) = New SqlVar With {.Type = t, .Value = If(d.Value Is Nothing, DBNull.Value, Eval(d.Value, t))}
                Next
                Return
            End If
            If TypeOf st Is SetVariableStatement Then
                Dim sv = CType(st, SetVariableStatement)
                Dim v As SqlVar = Nothing
                If Not Vars.TryGetValue(sv.Variable.Name, v) Then Throw New SqlError(137, "Must declare the scalar variable """ & sv.Variable.Name & """.")
                ' Compound assignments such as SET @x += 1 are rejected here, while SQL Server
                ' accepts them.
                If sv.Expression Is Nothing OrElse sv.AssignmentKind <> AssignmentKind.Equals Then Throw SqlTranslator.Unsupported(sv)
                v.Value = Eval(sv.Expression, v.Type)
                Return
            End If
            If TypeOf st Is UseStatement Then
                Dim db = CType(st, UseStatement).DatabaseName.Value
                If Not Engine.Exists(db) Then Throw New SqlError(911, "Database '" & db & "' does not exist. Make sure that the name is entered correctly.")
                ' USE inside an open transaction rolls that transaction back here. In SQL Server
                ' the transaction stays open across USE.
                If TranLevel > 0 Then Rollback()
                Use(Engine.Connect(db), db)
                results.Add(New StatementResult)
                Return
            End If
        Catch ex As ReturnSignal
            Throw
        Catch ex As Exception
            results.Add(Fail(ex, text))
            Return
        End Try
        ' any other statement is undone alone when it fails: it is its own transaction, or a savepoint in the open one
        Dim write = Not (TypeOf st Is SelectStatement AndAlso CType(st, SelectStatement).Into Is Nothing)
        Dim own = TranLevel = 0
        SpNo += 1
        Dim sp = "sp" & SpNo, begun = False
        Try
            If own Then
                RunSql(If(write, "BEGIN IMMEDIATE", "BEGIN"))
            Else
                If write AndAlso Not TranWrites Then Upgrade()
                RunSql("SAVEPOINT " & sp)
            End If
            begun = True
            Dim r = Dispatch(st, text)
            RunSql(If(own, "COMMIT", "RELEASE " & sp))
            If r.ErrorNumber <> 0 Then Fail(New SqlError(r.ErrorNumber, r.ErrorMessage), text)
            If r.RowsAffected >= 0 Then RowCount = r.RowsAffected
            results.Add(r)
        Catch ex As Exception
            Try
                If begun AndAlso own Then RunSql("ROLLBACK")
                If begun AndAlso Not own Then RunSql("ROLLBACK TO " & sp) : RunSql("RELEASE " & sp)
            Catch
            End Try
            results.Add(Fail(ex, text))
        End Try
    End Sub

    ' The first write in a transaction: so far it has only read, so it starts again holding the write lock
    ' (SQLite cannot give a deferred transaction the lock once another connection has committed since its
    ' first read; under READ COMMITTED nothing is lost).
    Private Sub Upgrade()
        RunSql("ROLLBACK")
        Try
            RunSql("BEGIN IMMEDIATE")
            TranWrites = True
        Catch
            RunSql("BEGIN")
            Throw
        End Try
    End Sub

    Private Function Dispatch(st As TSqlStatement, text As String) As StatementResult
        Dim tr As New SqlTranslator(Me)
        If TypeOf st Is SelectStatement Then Return DoSelect(st, tr)
        If TypeOf st Is InsertStatement Then Return DoInsert(st, tr)
        If TypeOf st Is UpdateStatement Then Return DoUpdate(st, tr)
        If TypeOf st Is DeleteStatement Then Return DoDelete(st, tr)
        If TypeOf st Is TruncateTableStatement Then
            Dim name = CType(st, TruncateTableStatement).TableName.BaseIdentifier.Value
            If Cat.Kind(name) <> "U" Then Throw New SqlError(4701, "Cannot find the object """ & name & """ because it does not exist or you do not have permissions.")
            NonQuery("DELETE FROM " & Q(name))
            Cat.ResetIdentity(name)
            Return New StatementResult
        End If
        If TypeOf st Is DropTableStatement Then Return DoDrop(st, "U", "table")
        If TypeOf st Is DropViewStatement Then Return DoDrop(st, "V", "view")
        If TypeOf st Is DropProcedureStatement Then Return DoDrop(st, "P", "procedure")
        If TypeOf st Is CreateTableStatement Then Return DoCreateTable(st, tr)
        If TypeOf st Is AlterTableAddTableElementStatement Then Return DoAlterAdd(st, tr)
        If TypeOf st Is AlterTableAlterColumnStatement Then
            Dim a = CType(st, AlterTableAlterColumnStatement)
            Dim name = a.SchemaObjectName.BaseIdentifier.Value
            Dim col = TableColumn(name, a.ColumnIdentifier.Value, "ALTER TABLE ALTER COLUMN")
            If a.DataType IsNot Nothing Then Cat.SetType(name, col, SqlTranslator.TypeName(a.DataType, 1))
            Return New StatementResult
        End If
        If TypeOf st Is AlterTableDropTableElementStatement Then
            Dim a = CType(st, AlterTableDropTableElementStatement)
            Dim name = a.SchemaObjectName.BaseIdentifier.Value
            For Each el In a.AlterTableDropTableElements
                ' ALTER TABLE DROP CONSTRAINT does nothing in this stub and reports no error. SQL
                ' Server removes the constraint, or fails when it does not exist.
                If el.TableElementType <> TableElementType.Column Then Continue For   ' constraints are not kept
                Dim col = TableColumn(name, el.Name.Value, "ALTER TABLE DROP COLUMN")
                If Same(Cat.IdentityColumn(name), col) Then Cat.DropIdentity(name)
                RunSql("ALTER TABLE " & Q(name) & " DROP COLUMN " & Q(col))
                Cat.ForgetColumn(name, col)
            Next
            Return New StatementResult
        End If
        If TypeOf st Is ViewStatementBody Then
            Dim v = CType(st, ViewStatementBody)
            Dim name = v.SchemaObjectName.BaseIdentifier.Value
            If TypeOf v Is CreateViewStatement AndAlso Cat.Kind(name) IsNot Nothing Then Throw Exists(name)
            tr.Query(v.SelectStatement.QueryExpression, Nothing)
            Cat.PutObject(name, "V", text.Substring(st.StartOffset, st.FragmentLength))
            Return New StatementResult
        End If
        If TypeOf st Is ProcedureStatementBody Then
            Dim name = CType(st, ProcedureStatementBody).ProcedureReference.Name.BaseIdentifier.Value
            If TypeOf st Is CreateProcedureStatement AndAlso Cat.Kind(name) IsNot Nothing Then Throw Exists(name)
            Cat.PutObject(name, "P", text.Substring(st.StartOffset, st.FragmentLength))
            Return New StatementResult
        End If
        If TypeOf st Is CreateIndexStatement Then
            Dim ci = CType(st, CreateIndexStatement)
            Dim table = ci.OnName.BaseIdentifier.Value
            RunSql("CREATE " & If(ci.Unique, "UNIQUE ", "") & "INDEX " & Q(table & "_" & ci.Name.Value) & " ON " & Q(table) & " (" &
                   String.Join(", ", ci.Columns.Select(Function(c) Q(c.Column.MultiPartIdentifier.Identifiers.Last().Value))) & ")")
            Return New StatementResult
        End If
        ' settings, DBCC (shrinking files), PRINT and other statements with nothing to do here
        If TypeOf st Is AlterTableStatement OrElse TypeOf st Is SetOnOffStatement OrElse TypeOf st Is SetCommandStatement OrElse
           TypeOf st Is SetTransactionIsolationLevelStatement OrElse TypeOf st Is SetRowCountStatement OrElse TypeOf st Is SetTextSizeStatement OrElse
           TypeOf st Is DbccStatement OrElse TypeOf st Is PrintStatement OrElse TypeOf st Is CheckpointStatement OrElse TypeOf st Is SecurityStatement Then
            Return New StatementResult
        End If
        Throw SqlTranslator.Unsupported(st)
    End Function

    Private Shared Function Exists(name As String) As SqlError
        Return New SqlError(2714, "There is already an object named '" & name & "' in the database.")
    End Function

    Private Function TableColumn(table As String, col As String, what As String) As String
        Dim cols = If(Cat.Kind(table) = "U", Cat.Columns(table), Nothing)
        If cols Is Nothing Then Throw New SqlError(4902, "Cannot find the object """ & table & """ because it does not exist or you do not have permissions.")
        Dim c = cols.FirstOrDefault(Function(x) Same(x.Name, col))
        If c Is Nothing Then Throw New SqlError(4924, what & " failed because column '" & col & "' does not exist in table '" & table & "'.")
        Return c.Name
    End Function

    ' ---------------- queries and DML

    Private Function DoSelect(s As SelectStatement, tr As SqlTranslator) As StatementResult
        ' Common table expressions (WITH) are rejected here, though SQL Server supports them.
        If s.WithCtesAndXmlNamespaces IsNot Nothing Then Throw SqlTranslator.Unsupported(s.WithCtesAndXmlNamespaces)
        Dim o = tr.Query(s.QueryExpression, Nothing)
        If s.Into IsNot Nothing Then Return SelectInto(s.Into.BaseIdentifier.Value, o)
        Dim r = Rows(o.Sql, o.Cols)
        If o.SetVars Is Nothing Then Return r
        For i = 0 To o.SetVars.Count - 1
            If r.Rows.Count > 0 Then
                Dim v = Vars(o.SetVars(i))
                v.Value = ToNet(ToDb(r.Rows.Last()(i)), v.Type)
            End If
        Next
        Return New StatementResult With {.RowsAffected = r.Rows.Count}
    End Function

    ''' <summary>SELECT … INTO: a new table with the query's columns, types and order.</summary>
    Private Function SelectInto(name As String, o As QueryOut) As StatementResult
        If Cat.Kind(name) IsNot Nothing Then Throw Exists(name)
        Dim seen As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Dim defs As New List(Of String)
        For Each c In o.Cols
            If c.Name = "" Then Throw New SqlError(1038, "An object or column name is missing or empty. For SELECT INTO statements, verify each column has a name. For other statements, look for empty alias names. Aliases defined as """" or [] are not allowed. Change the alias to a valid name.")
            If Not seen.Add(c.Name) Then Throw New SqlError(2705, "Column names in each table must be unique. Column name '" & c.Name & "' in table '" & name & "' is specified more than once.")
            defs.Add(Q(c.Name) & " " & Decl(If(c.SqlType, "int")))
        Next
        RunSql("CREATE TABLE " & Q(name) & " (" & String.Join(", ", defs) & ")")
        For Each c In o.Cols : Cat.SetType(name, c.Name, If(c.SqlType, "int")) : Next
        Return New StatementResult With {.Kind = StatementKind.Insert, .RowsAffected = NonQuery("INSERT INTO " & Q(name) & " SELECT * FROM (" & o.Sql & ")")}
    End Function

    Private Shared Function TargetName(t As TableReference) As String
        If Not TypeOf t Is NamedTableReference Then Throw SqlTranslator.Unsupported(t)
        Return CType(t, NamedTableReference).SchemaObject.BaseIdentifier.Value
    End Function

    Private Function DoInsert(s As InsertStatement, tr As SqlTranslator) As StatementResult
        Dim sp = s.InsertSpecification
        ' OUTPUT clauses are rejected in this stub, while SQL Server returns the inserted rows
        ' through them.
        If sp.OutputClause IsNot Nothing OrElse sp.OutputIntoClause IsNot Nothing Then Throw SqlTranslator.Unsupported(sp.OutputClause)
        Dim table = TargetName(sp.Target)
        If Cat.Kind(table) <> "U" Then Throw SqlTranslator.InvalidObject(table)
        Dim cols = Cat.Columns(table)
        Dim ident = Cat.IdentityColumn(table)
        Dim target As List(Of SrcCol)
        If sp.Columns.Count > 0 Then
            target = New List(Of SrcCol)
            For Each c In sp.Columns
                Dim n = c.MultiPartIdentifier.Identifiers.Last().Value
                Dim col = cols.FirstOrDefault(Function(x) Same(x.Name, n))
                ' A column list that names the identity column is accepted here without any
                ' IDENTITY_INSERT check. SQL Server refuses explicit identity values unless
                ' IDENTITY_INSERT is ON.
                If col Is Nothing Then Throw New SqlError(207, "Invalid column name '" & n & "'.")
                target.Add(col)
            Next
        Else
            target = cols.Where(Function(c) Not Same(c.Name, ident)).ToList()
        End If
        Dim into = "INSERT INTO " & Q(table) & " (" & String.Join(", ", target.Select(Function(c) Q(c.Name))) & ") "
        Dim sql As String
        If TypeOf sp.InsertSource Is ValuesInsertSource Then
            Dim vs = CType(sp.InsertSource, ValuesInsertSource)
            If vs.IsDefaultValues Then
                sql = "INSERT INTO " & Q(table) & " DEFAULT VALUES"
            Else
                Dim list As New List(Of String)
                Dim sc As New Scope(Nothing)
                For Each rv In vs.RowValues
                    If rv.ColumnValues.Count > target.Count Then Throw New SqlError(110, "There are fewer columns in the INSERT statement than values specified in the VALUES clause. The number of values in the VALUES clause must match the number of columns specified in the INSERT statement.")
                    If rv.ColumnValues.Count < target.Count Then Throw New SqlError(109, "There are more columns in the INSERT statement than values specified in the VALUES clause. The number of values in the VALUES clause must match the number of columns specified in the INSERT statement.")
                    list.Add("(" & String.Join(", ", rv.ColumnValues.Select(Function(v, i) SqlTranslator.Coerce(tr.Expr(v, sc), target(i).Type))) & ")")
                Next
                sql = into & "VALUES " & String.Join(", ", list)
            End If
        ElseIf TypeOf sp.InsertSource Is SelectInsertSource Then
            Dim o = tr.Query(CType(sp.InsertSource, SelectInsertSource).Select, Nothing)
            If o.Cols.Count <> target.Count Then Throw New SqlError(213, "Column name or number of supplied values does not match table definition.")
            Dim items = o.Cols.Select(Function(c, i) SqlTranslator.Coerce(New Ex(Q("c" & i), c.SqlType), target(i).Type)).ToList()
            Dim plain = Enumerable.Range(0, items.Count).All(Function(i) items(i) = Q("c" & i))
            sql = into & If(plain, o.Sql, "SELECT " & String.Join(", ", items) & " FROM (" & o.Sql & ")")
        Else
            Throw SqlTranslator.Unsupported(sp.InsertSource)
        End If
        Return New StatementResult With {.Kind = StatementKind.Insert, .RowsAffected = NonQuery(sql)}
    End Function

    Private Function FromSql(f As FromClause, sc As Scope, tr As SqlTranslator) As String
        If f Is Nothing Then Return ""
        Return String.Join(", ", f.TableReferences.Select(Function(t) tr.TableRef(t, sc)).ToList())
    End Function

    ' The target of UPDATE/DELETE … FROM is the FROM's source with that alias, else the one table of that name.
    Private Shared Function Bind(sc As Scope, name As String) As Source
        Dim s = sc.Sources.FirstOrDefault(Function(x) Same(x.AliasName, name))
        If s IsNot Nothing Then Return s
        Dim m = sc.Sources.Where(Function(x) Same(x.Table, name)).ToList()
        Return If(m.Count = 1, m(0), Nothing)
    End Function

    Private Function DoUpdate(s As UpdateStatement, tr As SqlTranslator) As StatementResult
        Dim sp = s.UpdateSpecification
        Dim name = TargetName(sp.Target)
        Dim sc As New Scope(Nothing)
        Dim from = FromSql(sp.FromClause, sc, tr)
        Dim bound = If(from = "", Nothing, Bind(sc, name))
        Dim table = If(bound IsNot Nothing, bound.Table, name)
        If table Is Nothing OrElse Cat.Kind(table) <> "U" Then Throw SqlTranslator.InvalidObject(name)
        Dim cols = Cat.Columns(table)
        If bound Is Nothing Then sc.Sources.Insert(0, New Source With {.AliasName = table, .Table = table, .Cols = cols})
        Dim sets As New List(Of String)
        For Each c In sp.SetClauses
            Dim a = TryCast(c, AssignmentSetClause)
            If a Is Nothing OrElse a.Column Is Nothing OrElse a.AssignmentKind <> AssignmentKind.Equals Then Throw SqlTranslator.Unsupported(c)
            Dim n = a.Column.MultiPartIdentifier.Identifiers.Last().Value
            Dim col = cols.FirstOrDefault(Function(x) Same(x.Name, n))
            If col Is Nothing Then Throw New SqlError(207, "Invalid column name '" & n & "'.")
            sets.Add(Q(col.Name) & " = " & SqlTranslator.Coerce(tr.Expr(a.NewValue, sc), col.Type))
        Next
        Dim where = If(sp.WhereClause Is Nothing, Nothing, tr.Bool(sp.WhereClause.SearchCondition, sc))
        Dim sql As String
        If bound IsNot Nothing Then
            ' the FROM keeps its own copy of the target; the updated row is the one with the same rowid
            sql = "UPDATE " & Q(table) & " AS [__u] SET " & String.Join(", ", sets) & " FROM " & from & " WHERE [__u].rowid = " & Q(bound.AliasName) & ".rowid" & If(where Is Nothing, "", " AND (" & where & ")")
        Else
            sql = "UPDATE " & Q(table) & " SET " & String.Join(", ", sets) & If(from = "", "", " FROM " & from) & If(where Is Nothing, "", " WHERE " & where)
        End If
        Return New StatementResult With {.Kind = StatementKind.Update, .RowsAffected = NonQuery(sql)}
    End Function

    Private Function DoDelete(s As DeleteStatement, tr As SqlTranslator) As StatementResult
        Dim sp = s.DeleteSpecification
        Dim name = TargetName(sp.Target)
        Dim sc As New Scope(Nothing)
        Dim from = FromSql(sp.FromClause, sc, tr)
        Dim bound = If(from = "", Nothing, Bind(sc, name))
        If bound Is Nothing Then
            If Cat.Kind(name) <> "U" Then Throw SqlTranslator.InvalidObject(name)
            bound = New Source With {.AliasName = name, .Table = name, .Cols = Cat.Columns(name)}
            sc.Sources.Insert(0, bound)
            If from <> "" Then from = Q(name) & " AS " & Q(name) & ", " & from
        ElseIf bound.Table Is Nothing OrElse Cat.Kind(bound.Table) <> "U" Then
            Throw SqlTranslator.InvalidObject(name)
        End If
        Dim where = If(sp.WhereClause Is Nothing, "", " WHERE " & tr.Bool(sp.WhereClause.SearchCondition, sc))
        Dim sql = If(from = "", "DELETE FROM " & Q(name) & where,
                     "DELETE FROM " & Q(bound.Table) & " WHERE rowid IN (SELECT " & Q(bound.AliasName) & ".rowid FROM " & from & where & ")")
        Return New StatementResult With {.Kind = StatementKind.Delete, .RowsAffected = NonQuery(sql)}
    End Function

    ' ---------------- DDL

    ''' <summary>DROP TABLE/VIEW/PROCEDURE a, b: drops those that exist, reports the first missing one.</summary>
    Private Function DoDrop(d As DropObjectsStatement, kind As String, word As String) As StatementResult
        Dim missing As String = Nothing
        For Each o In d.Objects
            Dim name = o.BaseIdentifier.Value
            Dim k = Cat.Kind(name)
            If k = kind Then
                If kind = "U" Then Cat.DropTable(name) Else Cat.DropObject(name)
            ElseIf k IsNot Nothing AndAlso kind = "U" Then
                Throw New SqlError(3705, "Cannot use DROP TABLE with '" & name & "' because '" & name & "' is a view. Use DROP VIEW.")
            ElseIf Not d.IsIfExists AndAlso missing Is Nothing Then
                missing = name
            End If
        Next
        If missing Is Nothing Then Return New StatementResult
        Return New StatementResult With {.ErrorNumber = 3701, .ErrorMessage = "Cannot drop the " & word & " '" & missing & "', because it does not exist or you do not have permission."}
    End Function

    Private Function ColumnDecl(cd As ColumnDefinition, t As String, tr As SqlTranslator, ByRef notNull As Boolean) As String
        Dim s = Q(cd.ColumnIdentifier.Value) & " " & Decl(t)
        For Each k In cd.Constraints
            If TypeOf k Is NullableConstraintDefinition AndAlso Not CType(k, NullableConstraintDefinition).Nullable Then notNull = True
            If TypeOf k Is UniqueConstraintDefinition Then s &= If(CType(k, UniqueConstraintDefinition).IsPrimaryKey, " PRIMARY KEY", " UNIQUE")
        Next
        If notNull Then s &= " NOT NULL"
        If cd.DefaultConstraint IsNot Nothing Then s &= " DEFAULT (" & SqlTranslator.Coerce(tr.Expr(cd.DefaultConstraint.Expression, New Scope(Nothing)), t) & ")"
        Return s
    End Function

    Private Function IdentityArg(e As ScalarExpression) As Long
        Return If(e Is Nothing, 1L, IntOf(Eval(e, "bigint")))
    End Function

    Private Function DoCreateTable(c As CreateTableStatement, tr As SqlTranslator) As StatementResult
        Dim name = c.SchemaObjectName.BaseIdentifier.Value
        If Cat.Kind(name) IsNot Nothing Then Throw Exists(name)
        Dim defs As New List(Of String)
        Dim ident As ColumnDefinition = Nothing
        For Each cd In c.Definition.ColumnDefinitions
            ' Computed columns are rejected here, though SQL Server supports them.
            If cd.ComputedColumnExpression IsNot Nothing Then Throw SqlTranslator.Unsupported(cd)
            defs.Add(ColumnDecl(cd, SqlTranslator.TypeName(cd.DataType, 1), tr, False))
            If cd.IdentityOptions IsNot Nothing Then ident = cd
        Next
        For Each k In c.Definition.TableConstraints
            Dim u = TryCast(k, UniqueConstraintDefinition)
            If u IsNot Nothing Then defs.Add(If(u.IsPrimaryKey, "PRIMARY KEY (", "UNIQUE (") & String.Join(", ", u.Columns.Select(Function(x) Q(x.Column.MultiPartIdentifier.Identifiers.Last().Value))) & ")")
        Next
        RunSql("CREATE TABLE " & Q(name) & " (" & String.Join(", ", defs) & ")")
        For Each cd In c.Definition.ColumnDefinitions
            Cat.SetType(name, cd.ColumnIdentifier.Value, SqlTranslator.TypeName(cd.DataType, 1))
        Next
        If ident IsNot Nothing Then Cat.AddIdentity(name, ident.ColumnIdentifier.Value, IdentityArg(ident.IdentityOptions.IdentitySeed), IdentityArg(ident.IdentityOptions.IdentityIncrement))
        Return New StatementResult
    End Function

    ''' <summary>ALTER TABLE ADD: existing rows get NULL (or the default when NOT NULL), an identity numbers them.</summary>
    Private Function DoAlterAdd(a As AlterTableAddTableElementStatement, tr As SqlTranslator) As StatementResult
        Dim name = a.SchemaObjectName.BaseIdentifier.Value
        Dim cols = If(Cat.Kind(name) = "U", Cat.Columns(name), Nothing)
        If cols Is Nothing Then Throw New SqlError(4902, "Cannot find the object """ & name & """ because it does not exist or you do not have permissions.")
        For Each cd In a.Definition.ColumnDefinitions
            Dim col = cd.ColumnIdentifier.Value
            If cols.Any(Function(x) Same(x.Name, col)) Then Throw New SqlError(2705, "Column names in each table must be unique. Column name '" & col & "' in table '" & name & "' is specified more than once.")
            Dim t = SqlTranslator.TypeName(cd.DataType, 1)
            Dim notNull = False
            Dim decl = ColumnDecl(cd, t, tr, notNull)
            If notNull AndAlso cd.DefaultConstraint Is Nothing Then
                If cd.IdentityOptions Is Nothing AndAlso CLng(Scalar("SELECT count(*) FROM " & Q(name))) > 0 Then
                    Throw New SqlError(4901, "ALTER TABLE only allows columns to be added that can contain nulls, or have a DEFAULT definition specified, or the column being added is an identity or timestamp column, or alternatively if none of the previous conditions are satisfied the table must be empty to allow addition of this column. Column '" & col & "' cannot be added to non-empty table '" & name & "' because it does not satisfy these conditions.")
                End If
                decl = decl.Replace(" NOT NULL", "")
            End If
            RunSql("ALTER TABLE " & Q(name) & " ADD COLUMN " & decl)
            Cat.SetType(name, col, t)
            If cd.DefaultConstraint IsNot Nothing AndAlso Not notNull Then NonQuery("UPDATE " & Q(name) & " SET " & Q(col) & " = NULL")
            If cd.IdentityOptions IsNot Nothing Then Cat.AddIdentity(name, col, IdentityArg(cd.IdentityOptions.IdentitySeed), IdentityArg(cd.IdentityOptions.IdentityIncrement))
            cols.Add(New SrcCol With {.Name = col, .Sql = col, .Type = t})
        Next
        Return New StatementResult
    End Function

    ' ---------------- procedures, variables

    ''' <summary>EXEC proc args (or a bare call): runs the stored body with its parameters bound as variables.</summary>
    Private Sub Exec(x As ExecuteStatement, results As List(Of StatementResult))
        Dim pr = TryCast(x.ExecuteSpecification.ExecutableEntity, ExecutableProcedureReference)
        If pr Is Nothing OrElse pr.ProcedureReference.ProcedureReference Is Nothing Then Throw SqlTranslator.Unsupported(x)
        Dim name = pr.ProcedureReference.ProcedureReference.Name.BaseIdentifier.Value
        Dim body = Cat.Body(name, "P")
        If body Is Nothing Then Throw New SqlError(2812, "Could not find stored procedure '" & name & "'.")
        Dim proc = CType(ParseOne(body), ProcedureStatementBody)
        If pr.Parameters.Count > proc.Parameters.Count Then Throw New SqlError(8144, "Procedure or function " & name & " has too many arguments specified.")
        Dim scope As New Dictionary(Of String, SqlVar)(StringComparer.OrdinalIgnoreCase)
        For i = 0 To proc.Parameters.Count - 1
            Dim pd = proc.Parameters(i)
            Dim pn = pd.VariableName.Value
            Dim t = SqlTranslator.TypeName(pd.DataType, 1)
            Dim arg = pr.Parameters.FirstOrDefault(Function(p) p.Variable IsNot Nothing AndAlso Same(p.Variable.Name, pn))
            If arg Is Nothing AndAlso i < pr.Parameters.Count AndAlso pr.Parameters(i).Variable Is Nothing Then arg = pr.Parameters(i)
            Dim e = If(arg IsNot Nothing, arg.ParameterValue, pd.Value)
            If e Is Nothing Then Throw New SqlError(201, "Procedure or function '" & name & "' expects parameter '" & pn & "', which was not supplied.")
            scope(pn) = New SqlVar With {.Type = t, .Value = Eval(e, t)}
        Next
        ' Arguments go into a fresh variable scope that is thrown away afterwards. OUTPUT
        ' parameters and the procedure's RETURN value never reach the caller, unlike in SQL
        ' Server.
        Dim saved = Vars
        Vars = scope
        Try
            For Each st In proc.StatementList.Statements : Run(st, body, results) : Next
        Catch r As ReturnSignal
        Finally
            Vars = saved
        End Try
    End Sub

    ''' <summary>BACKUP DATABASE name TO DISK = file: a copy of the database (VACUUM INTO, which runs outside a
    ''' transaction) in the file the client names, replacing it.</summary>
    Private Sub Backup(b As BackupDatabaseStatement)
        If TranLevel > 0 Then Throw New SqlError(3021, "Cannot perform a backup or restore operation within a transaction.")
        Dim db = b.DatabaseName.Value
        If Not Engine.Exists(db) Then Throw New SqlError(911, "Database '" & db & "' does not exist. Make sure that the name is entered correctly.")
        ' Only the first device is used and any WITH options are ignored. The target file is
        ' deleted first. SQL Server stripes the backup across all named devices and, by default
        ' (NOINIT), appends a backup set to existing media instead of replacing it.
        Dim f = Engine.DiskPath(CStr(Eval(b.Devices(0).PhysicalDevice, Nothing)))
        Directory.CreateDirectory(Path.GetDirectoryName(f))
        File.Delete(f)
        Using c = Engine.Connect(db), cmd = c.CreateCommand()
            SqlFunctions.Register(c, Me)
            cmd.CommandText = "VACUUM INTO $f"
            cmd.Parameters.AddWithValue("$f", f)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The value of an expression without FROM, as type t.</summary>
    Private Function Eval(e As ScalarExpression, t As String) As Object
        Dim x = New SqlTranslator(Me).Expr(e, New Scope(Nothing))
        Dim v = Scalar("SELECT " & SqlTranslator.Coerce(x, t))
        If t Is Nothing AndAlso x.Type Is Nothing Then Return If(IsNull(v), DBNull.Value, v)
        Return ToNet(v, If(t, x.Type))
    End Function

    Private Function Truth(b As BooleanExpression) As Boolean
        Return CLng(Scalar("SELECT CASE WHEN " & New SqlTranslator(Me).Bool(b, New Scope(Nothing)) & " THEN 1 ELSE 0 END")) = 1
    End Function

    ' ---------------- SQLite access

    Friend Function Command(sql As String) As SqliteCommand
        Dim cmd = Conn.CreateCommand()
        cmd.CommandText = sql
        cmd.CommandTimeout = 30
        For Each kv In Vars
            cmd.Parameters.AddWithValue(SqlTranslator.ParamName(kv.Key), ToDb(kv.Value.Value))
        Next
        Return cmd
    End Function

    Friend Function NonQuery(sql As String) As Long
        Using cmd = Command(sql)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Friend Sub RunSql(sql As String)
        NonQuery(sql)
    End Sub

    Friend Function Scalar(sql As String) As Object
        Using cmd = Command(sql)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Runs a query and returns its rows as the .NET values of the columns' T-SQL types.</summary>
    Friend Function Rows(sql As String, cols As List(Of ColumnInfo)) As StatementResult
        Dim data As New List(Of Object())
        Using cmd = Command(sql), rd = cmd.ExecuteReader()
            While rd.Read()
                Dim v(rd.FieldCount - 1) As Object
                rd.GetValues(v)
                data.Add(v)
            End While
        End Using
        Dim outCols As New List(Of ColumnInfo)
        For i = 0 To cols.Count - 1
            Dim t = If(cols(i).SqlType, InferType(data, i))
            Dim nullable = cols(i).Nullable
            For Each row In data
                row(i) = ToNet(row(i), t)
                If TypeOf row(i) Is DBNull Then nullable = True
            Next
            outCols.Add(New ColumnInfo With {.Name = cols(i).Name, .SqlType = t, .Nullable = nullable})
        Next
        Return New StatementResult With {.Kind = StatementKind.Select, .Columns = outCols, .Rows = data, .RowsAffected = data.Count}
    End Function

    ''' <summary>Fills the system table name (sysprocesses, sysfiles) in this connection's
    ''' temp schema from the engine's state; False when name is no system table.</summary>
    Friend Function SystemTable(name As String) As Boolean
        Dim n = name.ToLowerInvariant()
        Dim decl As String
        Dim data As New List(Of Object())
        Select Case n
            Case "sysprocesses"
                decl = "spid smallint, kpid smallint, blocked smallint, dbid smallint, uid smallint, status nchar(30), hostname nchar(128), program_name nchar(128), cmd nchar(16), loginame nchar(128), net_address nchar(12)"
                For Each s In Engine.OpenSessions()
                    ' kpid and blocked are always 0, program_name is empty and loginame is always
                    ' sa here. SQL Server reports the real values for each process.
                    data.Add({s.Spid, 0, 0, Engine.DbId(s.DbName), 1, If(s Is Me, "runnable", "sleeping"), s.HostName, "", If(s Is Me, "SELECT", "AWAITING COMMAND"), "sa", s.NetAddress})
                Next
            Case "sysfiles"
                decl = "fileid smallint, groupid smallint, size int, maxsize int, growth int, status int, name nchar(128), filename nchar(260)"
                Dim f = Engine.FilePath(DbName)
                data.Add({1, 1, If(File.Exists(f), New FileInfo(f).Length \ 8192, 0), -1, 10, 2, DbName, f})
                ' The log row's size is taken from SQLite's -wal file, which is absent when the
                ' database is not in WAL mode. In that case size is 0 pages.
                data.Add({2, 0, If(File.Exists(f & "-wal"), New FileInfo(f & "-wal").Length \ 8192, 0), -1, 10, 66, DbName & "_log", Engine.LogPath(DbName)})
            Case Else
                Return False
        End Select
        Cat.Run("CREATE TEMP TABLE IF NOT EXISTS " & Q(n) & " (" & decl & ")")
        Cat.Run("DELETE FROM temp." & Q(n))
        For Each r In data
            Cat.Run("INSERT INTO temp." & Q(n) & " VALUES (" & String.Join(", ", r.Select(Function(v, i) "$" & i)) & ")", r.Select(Function(v) If(v, DBNull.Value)).ToArray())
        Next
        Return True
    End Function

    ' ---------------- errors

    <ThreadStatic> Friend Shared LastError As SqlError

    ''' <summary>A failed statement's result with SQL Server's error number (also logged on stderr).</summary>
    Friend Shared Function Fail(ex As Exception, text As String) As StatementResult
        Dim n = 50000, msg = ex.Message
        If TypeOf ex Is SqlError Then
            n = CType(ex, SqlError).Number
        ElseIf TypeOf ex Is SqliteException Then
            Dim m = Regex.Match(msg, "^SQLite Error \d+: '(.*)'\.?$", RegexOptions.Singleline)
            Dim inner = If(m.Success, m.Groups(1).Value, msg)
            msg = inner
            Dim g As Match
            If LastError IsNot Nothing AndAlso inner = LastError.Message Then
                n = LastError.Number
            ElseIf Rx(inner, "no such table: (?:\w+\.)?(.+)", g) Then
                n = 208 : msg = "Invalid object name '" & g.Groups(1).Value & "'."
            ElseIf Rx(inner, "no such column: (?:.+\.)?(.+)", g) Then
                n = 207 : msg = "Invalid column name '" & g.Groups(1).Value & "'."
            ElseIf Rx(inner, "(?:table|index) (\S+) already exists", g) Then
                n = 2714 : msg = "There is already an object named '" & g.Groups(1).Value & "' in the database."
            ElseIf Rx(inner, "UNIQUE constraint failed: (\w+)", g) Then
                ' Every SQLite unique failure is reported as a PRIMARY KEY violation naming only
                ' the table. SQL Server names the constraint, says UNIQUE KEY for unique
                ' constraints, and uses error 2601 for unique indexes.
                n = 2627 : msg = "Violation of PRIMARY KEY constraint. Cannot insert duplicate key in object 'dbo." & g.Groups(1).Value & "'."
            ElseIf Rx(inner, "NOT NULL constraint failed: (\w+)\.(\w+)", g) Then
                n = 515 : msg = "Cannot insert the value NULL into column '" & g.Groups(2).Value & "', table '" & g.Groups(1).Value & "'; column does not allow nulls. INSERT fails."
            ElseIf Rx(inner, "no such function: (\w+)", g) Then
                n = 195 : msg = "'" & g.Groups(1).Value & "' is not a recognized built-in function name."
            ElseIf Rx(inner, "database is locked|busy", g) Then
                ' Lock waits are bounded by the 30-second command timeout set in Command, not by
                ' SET LOCK_TIMEOUT, which is ignored above.
                n = 1222 : msg = "Lock request time out period exceeded."
            ElseIf Rx(inner, "syntax error", g) Then
                n = 102
            End If
        End If
        LastError = Nothing
        Console.Error.WriteLine("SqlServer: error " & n & ": " & msg & " -- " & Regex.Replace(text, "\s+", " ").Trim())
        Return New StatementResult With {.ErrorNumber = n, .ErrorMessage = msg}
    End Function

    Private Shared Function Rx(s As String, pattern As String, ByRef m As Match) As Boolean
        m = Regex.Match(s, pattern, RegexOptions.IgnoreCase)
        Return m.Success
    End Function
End Class
