' SQL Server stand-in: translates T-SQL queries and expressions (ScriptDom trees) into SQLite SQL, deriving the
' T-SQL type of every expression so that results carry typed metadata and strings, numbers and dates meet as they
' do in SQL Server.

''' <summary>A translated expression: its SQLite text and T-SQL type.</summary>
Friend Class Ex
    Public Sql As String
    Public Type As String
    Public Lit As String        ' the text of a string literal
    Public Name As String       ' the column name of a plain column reference
    Public Sub New(sql As String, type As String, Optional lit As String = Nothing, Optional name As String = Nothing)
        Me.Sql = sql : Me.Type = type : Me.Lit = lit : Me.Name = name
    End Sub
End Class

''' <summary>A table, view or derived table in a FROM clause.</summary>
Friend Class Source
    Public AliasName As String
    Public Table As String
    Public Cols As List(Of SrcCol)
    Public FromSql As String
    Public AnyQualifier As Boolean   ' the outputs of a UNION, which its ORDER BY may name with any qualifier
End Class

Friend Class Scope
    Public ReadOnly Parent As Scope
    Public ReadOnly Sources As New List(Of Source)
    Public Sub New(parent As Scope)
        Me.Parent = parent
    End Sub
End Class

''' <summary>A translated query. Its outputs are named c0, c1, ... in SQLite.</summary>
Friend Class QueryOut
    Public Sql As String
    Public Cols As New List(Of ColumnInfo)
    Public Items As New List(Of String)
    Public Limited As Boolean       ' has its own ORDER BY or TOP
    Public Compound As Boolean
    Public SetVars As List(Of String)
End Class

Friend Class SqlTranslator
    Private ReadOnly S As SqlSession

    Public Sub New(s As SqlSession)
        Me.S = s
    End Sub

    Private Shared ReadOnly ArithOps As New Dictionary(Of BinaryExpressionType, String) From {
        {BinaryExpressionType.Add, "+"}, {BinaryExpressionType.Subtract, "-"}, {BinaryExpressionType.Multiply, "*"},
        {BinaryExpressionType.Divide, "/"}, {BinaryExpressionType.Modulo, "%"}, {BinaryExpressionType.BitwiseAnd, "&"}, {BinaryExpressionType.BitwiseOr, "|"}}
    Private Shared ReadOnly CompareOps As New Dictionary(Of BooleanComparisonType, String) From {
        {BooleanComparisonType.Equals, "="}, {BooleanComparisonType.GreaterThan, ">"}, {BooleanComparisonType.LessThan, "<"},
        {BooleanComparisonType.GreaterThanOrEqualTo, ">="}, {BooleanComparisonType.NotLessThan, ">="},
        {BooleanComparisonType.LessThanOrEqualTo, "<="}, {BooleanComparisonType.NotGreaterThan, "<="},
        {BooleanComparisonType.NotEqualToBrackets, "<>"}, {BooleanComparisonType.NotEqualToExclamation, "<>"}}

    Private Shared Function JoinWords(t As QualifiedJoinType) As String
        Select Case t
            Case QualifiedJoinType.LeftOuter : Return " LEFT JOIN "
            Case QualifiedJoinType.RightOuter : Return " RIGHT JOIN "
            Case QualifiedJoinType.FullOuter : Return " FULL JOIN "
            Case Else : Return " JOIN "
        End Select
    End Function

    Public Shared Function Q(name As String) As String
        Return "[" & name & "]"
    End Function

    Public Shared Function Lit(s As String) As String
        Return "'" & s.Replace("'", "''") & "'"
    End Function

    Public Shared Function Unsupported(f As TSqlFragment) As SqlError
        Return New SqlError(40000, "The SQL Server stand-in does not support " & f.GetType().Name & ".")
    End Function

    Public Shared Function InvalidObject(name As String) As SqlError
        Return New SqlError(208, "Invalid object name '" & name & "'.")
    End Function

    ''' <summary>The T-SQL text of a declared type; lengthless strings get defaultLen (1 declared, 30 in CONVERT).</summary>
    Public Shared Function TypeName(dt As DataTypeReference, defaultLen As Integer) As String
        Dim n As String
        Dim ps As New List(Of String)
        If TypeOf dt Is SqlDataTypeReference Then
            Dim sd = CType(dt, SqlDataTypeReference)
            n = sd.SqlDataTypeOption.ToString().ToLowerInvariant()
            For Each l In sd.Parameters : ps.Add(If(TypeOf l Is MaxLiteral, "max", l.Value)) : Next
        Else
            n = dt.Name.BaseIdentifier.Value.ToLowerInvariant()
        End If
        Select Case n
            Case "integer" : Return "int"
            Case "sysname" : Return "nvarchar(128)"
            Case "char", "varchar", "nchar", "nvarchar", "binary", "varbinary"
                If ps.Count = 0 Then ps.Add(defaultLen.ToString())
            Case "decimal", "numeric", "dec"
                n = If(n = "numeric", n, "decimal")
                If ps.Count = 0 Then ps.Add("18")
                If ps.Count = 1 Then ps.Add("0")
            Case "float"
                Return If(ps.Count > 0 AndAlso IsNumeric(ps(0)) AndAlso CInt(ps(0)) <= 24, "real", "float")
            ' Any other type loses its parameters, so datetime2(3) or time(0) come out as plain
            ' datetime2 and time, unlike SQL Server, which keeps the declared precision.
            Case Else : ps.Clear()
        End Select
        Return n & If(ps.Count > 0, "(" & String.Join(",", ps) & ")", "")
    End Function

    ' ---------------- queries

    Public Function Query(qe As QueryExpression, outer As Scope) As QueryOut
        Dim o As QueryOut
        If TypeOf qe Is QuerySpecification Then
            Return Spec(qe, outer)
        ElseIf TypeOf qe Is QueryParenthesisExpression Then
            o = Query(CType(qe, QueryParenthesisExpression).QueryExpression, outer)
        ElseIf TypeOf qe Is BinaryQueryExpression Then
            o = Union(qe, outer)
        Else
            Throw Unsupported(qe)
        End If
        If qe.OrderByClause IsNot Nothing Then
            ' ORDER BY over a UNION: its names are the outputs (the first branch's names)
            Dim sc As New Scope(outer)
            sc.Sources.Add(New Source With {.AliasName = "", .AnyQualifier = True,
                .Cols = o.Cols.Select(Function(c, i) New SrcCol With {.Name = c.Name, .Sql = "c" & i, .Type = c.SqlType}).ToList()})
            o.Items = o.Cols.Select(Function(c, i) Q("c" & i)).ToList()
            o.Sql = "SELECT * FROM (" & o.Sql & ") ORDER BY " & OrderList(qe.OrderByClause, sc, o)
            o.Limited = True
            o.Compound = False
        End If
        Return o
    End Function

    Private Function Union(qe As BinaryQueryExpression, outer As Scope) As QueryOut
        Dim a = Query(qe.FirstQueryExpression, outer), b = Query(qe.SecondQueryExpression, outer)
        If a.Cols.Count <> b.Cols.Count Then Throw New SqlError(205, "All queries combined using a UNION, INTERSECT or EXCEPT operator must have an equal number of expressions in their target lists.")
        Dim op = If(qe.BinaryQueryExpressionType = BinaryQueryExpressionType.Except, "EXCEPT", If(qe.BinaryQueryExpressionType = BinaryQueryExpressionType.Intersect, "INTERSECT", "UNION"))
        If qe.All Then op &= " ALL"
        Dim o As New QueryOut With {.Compound = True}
        For i = 0 To a.Cols.Count - 1
            o.Cols.Add(New ColumnInfo With {.Name = a.Cols(i).Name, .SqlType = Merge(a.Cols(i).SqlType, b.Cols(i).SqlType)})
            o.Items.Add(Q("c" & i))
        Next
        o.Sql = Branch(a, False) & " " & op & " " & Branch(b, True)
        Return o
    End Function

    ' SQLite takes no ORDER BY or LIMIT inside a compound's branch, nor a compound on its right.
    Private Shared Function Branch(o As QueryOut, right As Boolean) As String
        Return If(o.Limited OrElse (right AndAlso o.Compound), "SELECT * FROM (" & o.Sql & ")", o.Sql)
    End Function

    Private Function Spec(qe As QuerySpecification, outer As Scope) As QueryOut
        Dim sc As New Scope(outer)
        Dim o As New QueryOut
        Dim from = ""
        If qe.FromClause IsNot Nothing Then
            Dim parts As New List(Of String)
            For Each t In qe.FromClause.TableReferences : parts.Add(TableRef(t, sc)) : Next
            from = " FROM " & String.Join(", ", parts)
        End If
        Dim items As New List(Of String)
        Dim add = Sub(itemSql As String, name As String, type As String, nullable As Boolean)
                      items.Add(itemSql & " AS " & Q("c" & o.Cols.Count))
                      o.Items.Add(itemSql)
                      o.Cols.Add(New ColumnInfo With {.Name = name, .SqlType = type, .Nullable = nullable})
                  End Sub
        For Each el In qe.SelectElements
            If TypeOf el Is SelectStarExpression Then
                Dim st = CType(el, SelectStarExpression)
                Dim qual = If(st.Qualifier Is Nothing, Nothing, st.Qualifier.Identifiers.Last().Value)
                Dim found = False
                For Each src In sc.Sources
                    If qual IsNot Nothing AndAlso Not Same(src.AliasName, qual) Then Continue For
                    found = True
                    For Each c In src.Cols : add(ColSql(src, c), c.Name, c.Type, Not c.NotNull) : Next
                Next
                If Not found Then
                    If qual Is Nothing Then Throw New SqlError(263, "Must specify table to select from.")
                    Throw New SqlError(4104, "The multi-part identifier """ & qual & """ could not be bound.")
                End If
            ElseIf TypeOf el Is SelectScalarExpression Then
                Dim se = CType(el, SelectScalarExpression)
                Dim e = Expr(se.Expression, sc)
                add(e.Sql, If(se.ColumnName IsNot Nothing, se.ColumnName.Value, If(e.Name, "")), e.Type, True)
            ElseIf TypeOf el Is SelectSetVariable Then
                Dim sv = CType(el, SelectSetVariable)
                If o.SetVars Is Nothing Then o.SetVars = New List(Of String)
                o.SetVars.Add(sv.Variable.Name)
                Dim e = Expr(sv.Expression, sc)
                add(e.Sql, sv.Variable.Name, e.Type, True)
            Else
                Throw Unsupported(el)
            End If
        Next
        Dim sql = "SELECT " & If(qe.UniqueRowFilter = UniqueRowFilter.Distinct, "DISTINCT ", "") & String.Join(", ", items) & from
        If qe.WhereClause IsNot Nothing Then sql &= " WHERE " & Bool(qe.WhereClause.SearchCondition, sc)
        If qe.GroupByClause IsNot Nothing Then
            Dim g As New List(Of String)
            For Each gs In qe.GroupByClause.GroupingSpecifications
                If Not TypeOf gs Is ExpressionGroupingSpecification Then Throw Unsupported(gs)
                Dim e = Expr(CType(gs, ExpressionGroupingSpecification).Expression, sc)
                g.Add(e.Sql & If(Cat(e.Type) = "s", " COLLATE CI", ""))
            Next
            sql &= " GROUP BY " & String.Join(", ", g)
        End If
        If qe.HavingClause IsNot Nothing Then sql &= " HAVING " & Bool(qe.HavingClause.SearchCondition, sc)
        If qe.OrderByClause IsNot Nothing Then
            sql &= " ORDER BY " & OrderList(qe.OrderByClause, sc, o)
            o.Limited = True
        End If
        If qe.TopRowFilter IsNot Nothing Then
            ' TOP becomes a LIMIT of its expression alone; the PERCENT and WITH TIES options are
            ' not read, so TOP 10 PERCENT returns ten rows here, unlike SQL Server, which returns
            ' ten percent of the rows.
            sql &= " LIMIT " & Expr(qe.TopRowFilter.Expression, sc).Sql
            o.Limited = True
        End If
        o.Sql = sql
        Return o
    End Function

    ' An ORDER BY name that is an output's name sorts by that output, as in T-SQL.
    Private Function OrderList(ob As OrderByClause, sc As Scope, o As QueryOut) As String
        Dim parts As New List(Of String)
        For Each el In ob.OrderByElements
            Dim e = el.Expression
            Dim idx = -1
            If TypeOf e Is IntegerLiteral Then
                idx = CInt(CType(e, IntegerLiteral).Value) - 1
                If idx < 0 OrElse idx >= o.Cols.Count Then Throw New SqlError(108, "The ORDER BY position number " & (idx + 1) & " is out of range of the number of items in the select list.")
            ElseIf TypeOf e Is ColumnReferenceExpression AndAlso CType(e, ColumnReferenceExpression).MultiPartIdentifier IsNot Nothing AndAlso CType(e, ColumnReferenceExpression).MultiPartIdentifier.Count = 1 Then
                Dim n = CType(e, ColumnReferenceExpression).MultiPartIdentifier.Identifiers(0).Value
                idx = o.Cols.FindIndex(Function(c) Same(c.Name, n))
            End If
            Dim sql As String, type As String
            If idx >= 0 Then
                sql = o.Items(idx) : type = o.Cols(idx).SqlType
            Else
                Dim x = Expr(e, sc)
                sql = x.Sql : type = x.Type
            End If
            parts.Add(sql & If(Cat(type) = "s", " COLLATE CI", "") & If(el.SortOrder = SortOrder.Descending, " DESC", ""))
        Next
        Return String.Join(", ", parts)
    End Function

    Public Function TableRef(t As TableReference, sc As Scope) As String
        If TypeOf t Is NamedTableReference Then
            Dim nt = CType(t, NamedTableReference)
            Dim name = nt.SchemaObject.BaseIdentifier.Value
            Dim src = OpenSource(name, If(nt.Alias IsNot Nothing, nt.Alias.Value, name))
            sc.Sources.Add(src)
            Return src.FromSql
        ElseIf TypeOf t Is QualifiedJoin Then
            Dim j = CType(t, QualifiedJoin)
            Dim l = TableRef(j.FirstTableReference, sc), r = TableRef(j.SecondTableReference, sc)
            Dim kw = JoinWords(j.QualifiedJoinType)
            Return l & kw & r & " ON " & Bool(j.SearchCondition, sc)
        ElseIf TypeOf t Is UnqualifiedJoin Then
            Dim j = CType(t, UnqualifiedJoin)
            ' Only CROSS JOIN is accepted; CROSS APPLY and OUTER APPLY raise the unsupported error
            ' here, unlike SQL Server, which runs them.
            If j.UnqualifiedJoinType <> UnqualifiedJoinType.CrossJoin Then Throw Unsupported(t)
            Dim l = TableRef(j.FirstTableReference, sc)
            Return l & " CROSS JOIN " & TableRef(j.SecondTableReference, sc)
        ElseIf TypeOf t Is JoinParenthesisTableReference Then
            Return "(" & TableRef(CType(t, JoinParenthesisTableReference).Join, sc) & ")"
        ElseIf TypeOf t Is QueryDerivedTable Then
            Dim d = CType(t, QueryDerivedTable)
            Dim o = Query(d.QueryExpression, sc.Parent)
            Dim src = Derived(o, d.Alias.Value, d.Columns)
            sc.Sources.Add(src)
            Return src.FromSql
        End If
        Throw Unsupported(t)
    End Function

    Private Shared Function Derived(o As QueryOut, al As String, names As IList(Of Identifier)) As Source
        Dim cols As New List(Of SrcCol)
        For i = 0 To o.Cols.Count - 1
            cols.Add(New SrcCol With {.Name = If(names IsNot Nothing AndAlso i < names.Count, names(i).Value, o.Cols(i).Name), .Sql = "c" & i, .Type = o.Cols(i).SqlType, .NotNull = Not o.Cols(i).Nullable})
        Next
        Return New Source With {.AliasName = al, .Cols = cols, .FromSql = "(" & o.Sql & ") AS " & Q(al)}
    End Function

    ''' <summary>A table, a view (its query inlined) or a system table, named in a FROM clause or as a target.</summary>
    Public Function OpenSource(name As String, al As String) As Source
        If Not S.SystemTable(name) Then
            Dim v = S.Cat.Body(name, "V")
            If v IsNot Nothing Then
                Dim vs = CType(SqlSession.ParseOne(v), ViewStatementBody)
                Dim src = Derived(Query(vs.SelectStatement.QueryExpression, Nothing), al, vs.Columns)
                src.Table = name
                Return src
            End If
        End If
        Dim cols = S.Cat.Columns(name)
        If cols Is Nothing Then Throw InvalidObject(name)
        Return New Source With {.AliasName = al, .Table = name, .Cols = cols, .FromSql = Q(name) & " AS " & Q(al)}
    End Function

    Private Shared Function ColSql(src As Source, c As SrcCol) As String
        Return If(src.AliasName = "", Q(c.Sql), Q(src.AliasName) & "." & Q(c.Sql))
    End Function

    Private Function ColRef(c As ColumnReferenceExpression, sc As Scope) As Ex
        If c.ColumnType = ColumnType.Wildcard Then Return New Ex("*", Nothing)
        Dim ids = c.MultiPartIdentifier.Identifiers
        Dim name = ids(ids.Count - 1).Value
        Dim qual = If(ids.Count > 1, ids(ids.Count - 2).Value, Nothing)
        Dim qualSeen = False
        Dim s = sc
        While s IsNot Nothing
            ' a qualifier names an alias; failing that, the table under it
            For pass = 0 To If(qual Is Nothing, 0, 1)
                For Each src In s.Sources
                    If qual IsNot Nothing AndAlso Not src.AnyQualifier AndAlso Not Same(If(pass = 0, src.AliasName, src.Table), qual) Then Continue For
                    qualSeen = True
                    For Each col In src.Cols
                        If Same(col.Name, name) Then Return New Ex(ColSql(src, col), col.Type, name:=name)
                    Next
                Next
                If qualSeen Then Exit For
            Next
            s = s.Parent
        End While
        If qual IsNot Nothing AndAlso Not qualSeen Then Throw New SqlError(4104, "The multi-part identifier """ & String.Join(".", ids.Select(Function(i) i.Value)) & """ could not be bound.")
        Throw New SqlError(207, "Invalid column name '" & name & "'.")
    End Function

    ' ---------------- scalar expressions

    Public Function Expr(e As ScalarExpression, sc As Scope) As Ex
        If TypeOf e Is ColumnReferenceExpression Then Return ColRef(e, sc)
        If TypeOf e Is StringLiteral Then
            Dim sl = CType(e, StringLiteral)
            Return New Ex(Lit(sl.Value), If(sl.IsNational, "nvarchar(", "varchar(") & Math.Max(1, sl.Value.Length) & ")", sl.Value)
        End If
        If TypeOf e Is IntegerLiteral Then
            Dim v = CType(e, IntegerLiteral).Value
            ' An integer literal above the int range is typed bigint here, unlike SQL Server,
            ' which types an integer constant larger than int as decimal.
            Return New Ex(v, If(Decimal.Parse(v, Inv) > Integer.MaxValue, "bigint", "int"))
        End If
        If TypeOf e Is NumericLiteral Then
            Dim v = CType(e, NumericLiteral).Value
            Dim dot = v.IndexOf("."c)
            Dim s = If(dot < 0, 0, v.Length - dot - 1)
            Dim p = If(dot < 0, v, v.Substring(0, dot)).TrimStart("0"c).Length + s
            Return New Ex(If(v.StartsWith("."), "0" & v, v), "decimal(" & Math.Max(1, p) & "," & s & ")")
        End If
        If TypeOf e Is RealLiteral Then Return New Ex(CType(e, RealLiteral).Value, "float")
        If TypeOf e Is MoneyLiteral Then Return New Ex(CType(e, MoneyLiteral).Value.TrimStart("$"c), "money")
        If TypeOf e Is NullLiteral Then Return New Ex("NULL", Nothing)
        ' Every binary literal is typed varbinary(max) here, unlike SQL Server, which sizes it by
        ' its bytes, so that 0x0102 is varbinary(2) there.
        If TypeOf e Is BinaryLiteral Then Return New Ex("X'" & CType(e, BinaryLiteral).Value.Substring(2) & "'", "varbinary(max)")
        If TypeOf e Is VariableReference Then Return Var(CType(e, VariableReference).Name)
        If TypeOf e Is GlobalVariableExpression Then Return GlobalVar(CType(e, GlobalVariableExpression).Name)
        If TypeOf e Is ParenthesisExpression Then
            Dim x = Expr(CType(e, ParenthesisExpression).Expression, sc)
            Return New Ex("(" & x.Sql & ")", x.Type, x.Lit, x.Name)
        End If
        If TypeOf e Is UnaryExpression Then
            Dim u = CType(e, UnaryExpression)
            Dim x = Expr(u.Expression, sc)
            Select Case u.UnaryExpressionType
                Case UnaryExpressionType.Negative : Return New Ex("(-" & ToNum(x, Nothing).Sql & ")", x.Type)
                Case UnaryExpressionType.Positive : Return x
                Case Else : Return New Ex("(~" & x.Sql & ")", x.Type)
            End Select
        End If
        If TypeOf e Is BinaryExpression Then Return Arith(e, sc)
        If TypeOf e Is FunctionCall Then Return Func(e, sc)
        If TypeOf e Is ConvertCall Then
            Dim c = CType(e, ConvertCall)
            Return Convert(c.DataType, Expr(c.Parameter, sc), If(c.Style Is Nothing, 0, CInt(Expr(c.Style, sc).Sql.Trim("("c, ")"c))))
        End If
        If TypeOf e Is CastCall Then
            Dim c = CType(e, CastCall)
            Return Convert(c.DataType, Expr(c.Parameter, sc), 0)
        End If
        If TypeOf e Is LeftFunctionCall Then
            Dim ps = CType(e, LeftFunctionCall).Parameters
            Dim x = Expr(ps(0), sc)
            Return New Ex("substr(" & x.Sql & ", 1, " & Expr(ps(1), sc).Sql & ")", StrType(x.Type))
        End If
        If TypeOf e Is RightFunctionCall Then
            Dim ps = CType(e, RightFunctionCall).Parameters
            Dim x = Expr(ps(0), sc)
            Return New Ex("tsql_right(" & x.Sql & ", " & Expr(ps(1), sc).Sql & ")", StrType(x.Type))
        End If
        If TypeOf e Is SearchedCaseExpression Then
            Dim c = CType(e, SearchedCaseExpression)
            Dim conds = c.WhenClauses.Select(Function(w) Bool(w.WhenExpression, sc)).ToList()
            Dim thens = c.WhenClauses.Select(Function(w) Expr(w.ThenExpression, sc)).ToList()
            Return CaseOf("CASE", conds, thens, c.ElseExpression, sc)
        End If
        If TypeOf e Is SimpleCaseExpression Then
            Dim c = CType(e, SimpleCaseExpression)
            Dim input = Expr(c.InputExpression, sc)
            Dim whens As New List(Of String)
            For Each w In c.WhenClauses
                Dim a = input, b = Expr(w.WhenExpression, sc)
                Align(a, b)
                whens.Add(b.Sql)
            Next
            Return CaseOf("CASE " & input.Sql & If(Cat(input.Type) = "s", " COLLATE CI", ""), whens, c.WhenClauses.Select(Function(w) Expr(w.ThenExpression, sc)).ToList(), c.ElseExpression, sc)
        End If
        If TypeOf e Is IIfCall Then
            Dim c = CType(e, IIfCall)
            Return CaseOf("CASE", {Bool(c.Predicate, sc)}.ToList(), {Expr(c.ThenExpression, sc)}.ToList(), c.ElseExpression, sc)
        End If
        If TypeOf e Is CoalesceExpression Then
            Dim xs = CType(e, CoalesceExpression).Expressions.Select(Function(x) Expr(x, sc)).ToList()
            Dim t As String = Nothing
            For Each x In xs : t = Merge(t, x.Type) : Next
            Return New Ex("coalesce(" & String.Join(", ", xs.Select(Function(x) Coerce(x, t))) & ")", t)
        End If
        If TypeOf e Is NullIfExpression Then
            Dim n = CType(e, NullIfExpression)
            Dim a = Expr(n.FirstExpression, sc), b = Expr(n.SecondExpression, sc)
            Dim t = a.Type
            Align(a, b)
            Return New Ex("nullif(" & a.Sql & ", " & b.Sql & ")", t)
        End If
        If TypeOf e Is ScalarSubquery Then
            ' The first output gives the type, and the row count is not checked; SQLite takes the
            ' first row when the subquery yields several, unlike SQL Server, which raises error
            ' 512 for a scalar subquery that returns more than one row.
            Dim o = Query(CType(e, ScalarSubquery).QueryExpression, sc)
            Return New Ex("(" & o.Sql & ")", o.Cols(0).SqlType)
        End If
        If TypeOf e Is ParameterlessCall Then
            If CType(e, ParameterlessCall).ParameterlessCallType = ParameterlessCallType.CurrentTimestamp Then Return New Ex("tsql_getdate()", "datetime")
            ' Every parameterless call other than CURRENT_TIMESTAMP, such as USER or SYSTEM_USER,
            ' gives the fixed text 'dbo' here, unlike SQL Server, which returns the current user
            ' or login name.
            Return New Ex("'dbo'", "nvarchar(128)")
        End If
        Throw Unsupported(e)
    End Function

    Private Function CaseOf(head As String, conds As List(Of String), thens As List(Of Ex), els As ScalarExpression, sc As Scope) As Ex
        Dim elseEx = If(els Is Nothing, Nothing, Expr(els, sc))
        Dim t As String = Nothing
        For Each x In thens : t = Merge(t, x.Type) : Next
        If elseEx IsNot Nothing Then t = Merge(t, elseEx.Type)
        Dim sb As New StringBuilder(head)
        For i = 0 To conds.Count - 1
            sb.Append(" WHEN ").Append(conds(i)).Append(" THEN ").Append(Coerce(thens(i), t))
        Next
        If elseEx IsNot Nothing Then sb.Append(" ELSE ").Append(Coerce(elseEx, t))
        Return New Ex(sb.Append(" END").ToString(), t)
    End Function

    Private Shared Function StrType(t As String) As String
        Return If(Cat(t) = "s", t, "varchar(8000)")
    End Function

    Private Function Var(name As String) As Ex
        Dim v As SqlVar = Nothing
        If Not S.Vars.TryGetValue(name, v) Then Throw New SqlError(137, "Must declare the scalar variable """ & name & """.")
        Return New Ex(ParamName(name), v.Type)
    End Function

    Public Shared Function ParamName(name As String) As String
        Return "@" & name.TrimStart("@"c).ToLowerInvariant()
    End Function

    Private Function GlobalVar(name As String) As Ex
        Select Case name.ToLowerInvariant()
            Case "@@spid" : Return New Ex(S.Spid.ToString(), "smallint")
            Case "@@rowcount" : Return New Ex(S.RowCount.ToString(), "int")
            Case "@@trancount" : Return New Ex(S.TranLevel.ToString(), "int")
            ' @@ERROR is always 0 here, unlike SQL Server, which gives the number of the error
            ' raised by the previous statement.
            Case "@@error" : Return New Ex("0", "int")
            ' @@SERVERNAME, @@LANGUAGE and @@VERSION give fixed texts here, unlike SQL Server,
            ' which reports the instance name, the session's language as set by SET LANGUAGE, and
            ' the server build.
            Case "@@servername" : Return New Ex("'127.0.0.1'", "nvarchar(128)")
            Case "@@language" : Return New Ex("'us_english'", "nvarchar(128)")
            Case "@@version" : Return New Ex("'Microsoft SQL Server stand-in on SQLite'", "nvarchar(300)")
        End Select
        Throw New SqlError(40000, "The SQL Server stand-in does not support " & name & ".")
    End Function

    ' + is concatenation between strings, arithmetic otherwise (a string meeting a number becomes a number).
    Private Function Arith(b As BinaryExpression, sc As Scope) As Ex
        Dim a = Expr(b.FirstExpression, sc), c = Expr(b.SecondExpression, sc)
        Dim ca = Cat(a.Type), cc = Cat(c.Type)
        Dim op As String = Nothing
        If Not ArithOps.TryGetValue(b.BinaryExpressionType, op) Then Throw Unsupported(b)
        If op = "+" AndAlso (ca = "s" OrElse cc = "s") AndAlso Not IsNum(a.Type) AndAlso Not IsNum(c.Type) AndAlso ca <> "d" AndAlso cc <> "d" Then
            Dim la = If(ca = "s", StrLen(a.Type), 0), lc = If(cc = "s", StrLen(c.Type), 0)
            Dim uni = IsUnicode(a.Type) OrElse IsUnicode(c.Type)
            Dim len = If(la < 0 OrElse lc < 0, -1, la + lc)
            Dim t = If(uni, "nvarchar(", "varchar(") & If(len < 0 OrElse len > If(uni, 4000, 8000), "max", len.ToString()) & ")"
            Return New Ex("(" & a.Sql & " || " & c.Sql & ")", t)
        End If
        ' Adding or subtracting a number of days is accepted for every type in the date category,
        ' date included, unlike SQL Server, which allows this only for datetime and smalldatetime
        ' and raises an operand type clash for date.
        If ca = "d" AndAlso cc <> "d" AndAlso (op = "+" OrElse op = "-") Then
            Return New Ex("tsql_dateadd('day', " & If(op = "-", "-", "") & ToNum(c, "int").Sql & ", " & a.Sql & ")", a.Type)
        End If
        If cc = "d" AndAlso ca <> "d" AndAlso op = "+" Then
            Return New Ex("tsql_dateadd('day', " & ToNum(a, "int").Sql & ", " & c.Sql & ")", c.Type)
        End If
        Dim x = ToNum(a, c.Type), y = ToNum(c, a.Type)
        Dim rt = ArithType(x.Type, y.Type, op)
        If Cat(rt) = "n" AndAlso Not IsFloat(rt) Then
            Dim sql = "(" & If(op = "/", "CAST(" & x.Sql & " AS REAL)", x.Sql) & " " & op & " " & y.Sql & ")"
            Return New Ex(If(Scale(rt) <= 12, "tsql_round(" & sql & ", " & Scale(rt) & ")", sql), rt)
        End If
        Return New Ex("(" & x.Sql & " " & op & " " & y.Sql & ")", rt)
    End Function

    ''' <summary>The result type of arithmetic, with SQL Server's decimal precision and scale rules.</summary>
    Private Shared Function ArithType(a As String, b As String, op As String) As String
        If String.IsNullOrEmpty(a) Then Return b
        If String.IsNullOrEmpty(b) Then Return a
        If IsFloat(a) OrElse IsFloat(b) Then Return "float"
        If Not IsNum(a) OrElse Not IsNum(b) Then Return Merge(a, b)
        If Cat(a) = "i" AndAlso Cat(b) = "i" Then Return If(BaseType(a) = "bigint" OrElse BaseType(b) = "bigint", "bigint", "int")
        Dim pa = PrecScale(a), pb = PrecScale(b)
        Dim p1 = pa(0), s1 = pa(1), p2 = pb(0), s2 = pb(1), p As Integer, s As Integer
        Select Case op
            Case "*" : s = s1 + s2 : p = p1 + p2 + 1
            Case "/" : s = Math.Max(6, s1 + p2 + 1) : p = p1 - s1 + s2 + s
            Case "%" : s = Math.Max(s1, s2) : p = Math.Min(p1 - s1, p2 - s2) + s
            Case Else : s = Math.Max(s1, s2) : p = Math.Max(p1 - s1, p2 - s2) + s + 1
        End Select
        If p > 38 Then
            s = Math.Min(s, Math.Max(38 - (p - s), Math.Min(s, 6)))
            p = 38
        End If
        Return "decimal(" & p & "," & s & ")"
    End Function

    Private Function Func(f As FunctionCall, sc As Scope) As Ex
        Dim n = f.FunctionName.Value.ToLowerInvariant()
        Dim ps = f.Parameters
        ' Windowed calls with OVER and calls with a target, such as a schema-qualified user
        ' function, raise the unsupported error here, unlike SQL Server, which runs them.
        If f.OverClause IsNot Nothing OrElse f.CallTarget IsNot Nothing Then Throw Unsupported(f)
        Dim A = Function(i As Integer) Expr(ps(i), sc)
        Dim distinct = If(f.UniqueRowFilter = UniqueRowFilter.Distinct, "DISTINCT ", "")
        Select Case n
            Case "isnull"
                Dim x = A(0), y = A(1)
                Dim t = If(x.Type, y.Type)
                Return New Ex("ifnull(" & x.Sql & ", " & Coerce(y, t) & ")", t)
            Case "sum"
                Dim x = A(0)
                ' A sum over strings is typed float and left to SQLite's sum here, unlike SQL
                ' Server, which rejects SUM over character data with an operand data type error.
                Dim t = If(Cat(x.Type) = "n" AndAlso Not IsFloat(x.Type), "decimal(38," & Scale(x.Type) & ")", If(Cat(x.Type) = "s", "float", x.Type))
                If BaseType(t) = "tinyint" OrElse BaseType(t) = "smallint" OrElse BaseType(t) = "bit" Then t = "int"
                If BaseType(t) = "decimal" Then Return New Ex("tsql_round(sum(" & distinct & x.Sql & "), " & Scale(t) & ")", t)
                Return New Ex("sum(" & distinct & x.Sql & ")", t)
            Case "count", "count_big"
                Dim arg = If(ps.Count = 1 AndAlso TypeOf ps(0) Is ColumnReferenceExpression AndAlso CType(ps(0), ColumnReferenceExpression).ColumnType = ColumnType.Wildcard, "*", distinct & A(0).Sql)
                Return New Ex("count(" & arg & ")", If(n = "count", "int", "bigint"))
            Case "avg"
                Dim x = A(0)
                If Cat(x.Type) = "i" Then Return New Ex("CAST(avg(" & distinct & x.Sql & ") AS INTEGER)", If(BaseType(x.Type) = "bigint", "bigint", "int"))
                If Cat(x.Type) = "n" AndAlso Not IsFloat(x.Type) Then
                    Dim s = Math.Max(6, Scale(x.Type))
                    Return New Ex("tsql_round(avg(" & distinct & x.Sql & "), " & s & ")", "decimal(38," & s & ")")
                End If
                Return New Ex("avg(" & distinct & x.Sql & ")", "float")
            Case "max", "min"
                Dim x = A(0)
                Return New Ex(n & "(" & distinct & x.Sql & ")", x.Type)
            Case "abs"
                Dim x = A(0)
                Return New Ex("abs(" & ToNum(x, Nothing).Sql & ")", x.Type)
            Case "round"
                Dim x = ToNum(A(0), Nothing)
                Return New Ex("tsql_round(" & x.Sql & ", " & A(1).Sql & If(ps.Count > 2, ", " & A(2).Sql, "") & ")", x.Type)
            Case "floor", "ceiling"
                Dim x = A(0)
                Return New Ex("tsql_" & n & "(" & x.Sql & ")", If(BaseType(x.Type) = "decimal" OrElse BaseType(x.Type) = "numeric", "decimal(" & PrecScale(x.Type)(0) & ",0)", x.Type))
            Case "upper", "lower", "ltrim", "rtrim", "trim"
                Dim x = A(0)
                Return New Ex(n & "(" & x.Sql & ")", StrType(x.Type))
            Case "len"
                Return New Ex("length(rtrim(" & A(0).Sql & "))", "int")
            Case "substring"
                Dim x = A(0)
                Return New Ex("substr(" & x.Sql & ", " & A(1).Sql & ", " & A(2).Sql & ")", StrType(x.Type))
            Case "replace"
                Dim x = A(0)
                Return New Ex("replace(" & x.Sql & ", " & A(1).Sql & ", " & A(2).Sql & ")", StrType(x.Type))
            Case "charindex"
                Dim sql = "tsql_charindex(" & A(0).Sql & ", " & If(ps.Count > 2, "substr(" & A(1).Sql & ", " & A(2).Sql & ")", A(1).Sql) & ")"
                If ps.Count > 2 Then sql = "(CASE WHEN " & sql & " > 0 THEN " & sql & " + " & A(2).Sql & " - 1 ELSE 0 END)"
                Return New Ex(sql, "int")
            Case "month", "year", "day"
                Return New Ex("tsql_datepart('" & n & "', " & A(0).Sql & ")", "int")
            Case "datepart", "datename", "dateadd", "datediff"
                Dim part = Lit(If(TypeOf ps(0) Is ColumnReferenceExpression, CType(ps(0), ColumnReferenceExpression).MultiPartIdentifier.Identifiers(0).Value, CType(ps(0), Literal).Value))
                Dim rest = String.Join(", ", Enumerable.Range(1, ps.Count - 1).Select(Function(i) A(i).Sql))
                Dim t = If(n = "datename", "nvarchar(30)", If(n <> "dateadd", "int", If(Cat(A(2).Type) = "d", A(2).Type, "datetime")))
                Return New Ex("tsql_" & n & "(" & part & ", " & rest & ")", t)
            Case "getdate", "sysdatetime", "current_timestamp"
                ' SYSDATETIME is typed datetime here, unlike SQL Server, where it returns
                ' datetime2(7).
                Return New Ex("tsql_getdate()", "datetime")
            Case "isnumeric"
                Return New Ex("tsql_isnumeric(" & A(0).Sql & ")", "int")
            Case "db_id"
                If ps.Count = 0 Then Return New Ex(S.Engine.DbId(S.DbName).ToString(), "smallint")
                Return New Ex("tsql_dbid(" & A(0).Sql & ")", "smallint")
            Case "db_name"
                ' DB_NAME ignores any argument and always names the session's database, unlike SQL
                ' Server, where DB_NAME(id) names the database with that id.
                Return New Ex(Lit(S.DbName), "nvarchar(128)")
            Case "host_name"
                Return New Ex(Lit(S.HostName), "nvarchar(128)")
            Case "object_id"
                Dim x = A(0)
                If x.Lit Is Nothing Then Throw Unsupported(f)
                Dim name = x.Lit.Split("."c).Last().Trim("["c, "]"c)
                ' The id comes from a hash of the lower-cased last name part rather than from a
                ' catalog, unlike SQL Server's assigned object ids; .NET string hash codes can
                ' differ between processes, so one name may get another id in another run.
                Return New Ex(If(S.SystemTable(name) OrElse S.Cat.Kind(name) IsNot Nothing, CStr(Math.Abs(name.ToLowerInvariant().GetHashCode() Mod 1000000000) + 1), "NULL"), "int")
        End Select
        Return New Ex(n & "(" & distinct & String.Join(", ", ps.Select(Function(p) Expr(p, sc).Sql)) & ")", Nothing)
    End Function

    Private Function Convert(dt As DataTypeReference, x As Ex, style As Integer) As Ex
        Dim t = TypeName(dt, 30)
        Dim sql As String
        Select Case Cat(t)
            Case "s"
                If Cat(x.Type) = "s" OrElse x.Type Is Nothing AndAlso x.Sql = "NULL" Then
                    Dim n = StrLen(t)
                    sql = If(n > 0 AndAlso (StrLen(x.Type) < 0 OrElse StrLen(x.Type) > n), "substr(" & x.Sql & ", 1, " & n & ")", x.Sql)
                Else
                    sql = "tsql_str(" & x.Sql & ", " & Lit(If(x.Type, "")) & ", " & style & ", " & StrLen(t) & ")"
                End If
            Case "d"
                sql = ToDate(x).Sql
                If BaseType(t) = "date" Then sql = "(substr(" & sql & ", 1, 10) || ' 00:00:00.000')"
            Case "i"
                If BaseType(t) = "bit" Then
                    sql = "tsql_bit(" & x.Sql & ")"
                ElseIf Cat(x.Type) = "i" Then
                    sql = x.Sql
                ElseIf Cat(x.Type) = "n" Then
                    sql = "CAST(" & x.Sql & " AS INTEGER)"
                Else
                    sql = "tsql_int(" & x.Sql & ")"
                End If
            Case "n"
                Dim y = ToNum(x, Nothing)
                sql = If(IsFloat(t), "CAST(" & y.Sql & " AS REAL)", "tsql_round(" & y.Sql & ", " & Scale(t) & ")")
            Case Else
                sql = x.Sql
        End Select
        Return New Ex(sql, t)
    End Function

    ''' <summary>A string operand meeting a number becomes that number.</summary>
    Private Shared Function ToNum(x As Ex, other As String) As Ex
        If Cat(x.Type) <> "s" Then Return x
        Dim t = If(IsNum(other), other, "float")
        If x.Lit IsNot Nothing Then
            Dim d = DecOf(x.Lit)
            Return New Ex(d.ToString(Inv), If(IsNum(other), other, If(d = Math.Truncate(d), "int", "decimal(38," & Math.Max(0, d.ToString(Inv).Length - d.ToString(Inv).IndexOf("."c) - 1) & ")")))
        End If
        Return New Ex("tsql_num(" & x.Sql & ")", t)
    End Function

    ''' <summary>An operand meeting a datetime becomes a datetime (literals are converted here, once).</summary>
    Private Shared Function ToDate(x As Ex) As Ex
        If Cat(x.Type) = "d" OrElse x.Sql = "NULL" Then Return x
        If x.Lit IsNot Nothing Then Return New Ex(Lit(DtText(DateOf(x.Lit))), "datetime")
        Return New Ex("tsql_dt(" & x.Sql & ")", "datetime")
    End Function

    ''' <summary>Brings two compared operands to one type as SQL Server does.</summary>
    Private Shared Sub Align(ByRef a As Ex, ByRef b As Ex)
        Dim ca = Cat(a.Type), cb = Cat(b.Type)
        If ca = "d" AndAlso cb <> "d" Then
            b = ToDate(b)
        ElseIf cb = "d" AndAlso ca <> "d" Then
            a = ToDate(a)
        ElseIf IsNum(a.Type) AndAlso cb = "s" Then
            b = ToNum(b, a.Type)
        ElseIf IsNum(b.Type) AndAlso ca = "s" Then
            a = ToNum(a, b.Type)
        End If
    End Sub

    Private Shared Function Coll(a As Ex, b As Ex) As String
        Dim ca = Cat(a.Type), cb = Cat(b.Type)
        Return If((ca = "s" AndAlso (cb = "s" OrElse cb = "")) OrElse (ca = "" AndAlso cb = "s"), " COLLATE CI", "")
    End Function

    ''' <summary>An expression stored into a column of type t, converted as SQL Server converts on assignment.</summary>
    Public Shared Function Coerce(x As Ex, t As String) As String
        If x.Sql = "NULL" OrElse String.IsNullOrEmpty(t) Then Return x.Sql
        Dim ct = Cat(t), cx = Cat(x.Type)
        Select Case ct
            Case "d"
                If BaseType(t) = "date" Then Return "(substr(" & ToDate(x).Sql & ", 1, 10) || ' 00:00:00.000')"
                Return ToDate(x).Sql
            Case "i"
                If BaseType(t) = "bit" AndAlso BaseType(x.Type) <> "bit" Then Return If(x.Lit IsNot Nothing, If(IntOf(x.Lit) <> 0, "1", "0"), "tsql_bit(" & x.Sql & ")")
                If cx = "i" Then Return x.Sql
                If x.Lit IsNot Nothing Then Return IntOf(x.Lit).ToString(Inv)
                If cx = "n" Then Return "CAST(" & x.Sql & " AS INTEGER)"
                Return "tsql_int(" & x.Sql & ")"
            Case "n"
                If x.Lit IsNot Nothing Then Return If(IsFloat(t), DblOf(x.Lit).ToString("R", Inv), Math.Round(DecOf(x.Lit), Scale(t), MidpointRounding.AwayFromZero).ToString(Inv))
                If cx = "i" OrElse IsFloat(t) AndAlso cx = "n" Then Return x.Sql
                If cx = "n" AndAlso Not IsFloat(x.Type) AndAlso Scale(x.Type) <= Scale(t) Then Return x.Sql
                Return "tsql_round(" & ToNum(x, Nothing).Sql & ", " & Scale(t) & ")"
            Case "s"
                If cx = "s" OrElse cx = "" Then Return x.Sql
                Return "tsql_str(" & x.Sql & ", " & Lit(x.Type) & ", 0, -1)"
        End Select
        Return x.Sql
    End Function

    ' ---------------- conditions

    Public Function Bool(b As BooleanExpression, sc As Scope) As String
        If TypeOf b Is BooleanComparisonExpression Then
            Dim c = CType(b, BooleanComparisonExpression)
            Dim x = Expr(c.FirstExpression, sc), y = Expr(c.SecondExpression, sc)
            Align(x, y)
            Dim op As String = Nothing
            If Not CompareOps.TryGetValue(c.ComparisonType, op) Then Throw Unsupported(b)
            Return x.Sql & Coll(x, y) & " " & op & " " & y.Sql
        End If
        If TypeOf b Is BooleanBinaryExpression Then
            Dim c = CType(b, BooleanBinaryExpression)
            Return "(" & Bool(c.FirstExpression, sc) & If(c.BinaryExpressionType = BooleanBinaryExpressionType.And, " AND ", " OR ") & Bool(c.SecondExpression, sc) & ")"
        End If
        If TypeOf b Is BooleanNotExpression Then Return "NOT (" & Bool(CType(b, BooleanNotExpression).Expression, sc) & ")"
        If TypeOf b Is BooleanParenthesisExpression Then Return "(" & Bool(CType(b, BooleanParenthesisExpression).Expression, sc) & ")"
        If TypeOf b Is BooleanIsNullExpression Then
            Dim c = CType(b, BooleanIsNullExpression)
            Return Expr(c.Expression, sc).Sql & If(c.IsNot, " IS NOT NULL", " IS NULL")
        End If
        If TypeOf b Is LikePredicate Then
            Dim c = CType(b, LikePredicate)
            Return If(c.NotDefined, "NOT ", "") & "tsql_like(" & Expr(c.FirstExpression, sc).Sql & ", " & Expr(c.SecondExpression, sc).Sql &
                If(c.EscapeExpression IsNot Nothing, ", " & Expr(c.EscapeExpression, sc).Sql, "") & ")"
        End If
        If TypeOf b Is InPredicate Then
            Dim c = CType(b, InPredicate)
            Dim x = Expr(c.Expression, sc)
            Dim head = x
            Dim list As String
            If c.Subquery IsNot Nothing Then
                Dim o = Query(c.Subquery.QueryExpression, sc)
                Dim y = New Ex("NULL", o.Cols(0).SqlType)
                Align(head, y)
                list = o.Sql
                Return head.Sql & Coll(head, New Ex("", o.Cols(0).SqlType)) & If(c.NotDefined, " NOT IN (", " IN (") & list & ")"
            End If
            Dim vals As New List(Of String)
            Dim last As Ex = Nothing
            For Each v In c.Values
                Dim a = x, y = Expr(v, sc)
                Align(a, y)
                head = a : last = y
                vals.Add(y.Sql)
            Next
            Return head.Sql & Coll(head, last) & If(c.NotDefined, " NOT IN (", " IN (") & String.Join(", ", vals) & ")"
        End If
        If TypeOf b Is BooleanTernaryExpression Then
            Dim c = CType(b, BooleanTernaryExpression)
            Dim x = Expr(c.FirstExpression, sc), lo = Expr(c.SecondExpression, sc), hi = Expr(c.ThirdExpression, sc)
            Dim x2 = x
            Align(x, lo)
            Align(x2, hi)
            Return x.Sql & Coll(x, lo) & If(c.TernaryExpressionType = BooleanTernaryExpressionType.NotBetween, " NOT BETWEEN ", " BETWEEN ") & lo.Sql & " AND " & hi.Sql
        End If
        If TypeOf b Is ExistsPredicate Then Return "EXISTS (" & Query(CType(b, ExistsPredicate).Subquery.QueryExpression, sc).Sql & ")"
        Throw Unsupported(b)
    End Function
End Class
