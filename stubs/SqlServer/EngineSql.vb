' Stand-in for SQL Server: turns ScriptDom's T-SQL expressions and queries into SQLite SQL,
' keeping track of each expression's SQL Server type.
Imports Microsoft.SqlServer.TransactSql.ScriptDom

Friend Structure Typed
    Public Sql As String
    Public Type As String
    Public Sub New(sql As String, type As String)
        Me.Sql = sql
        Me.Type = type
    End Sub
End Structure

''' <summary>A table, view or derived table of a FROM clause, under the name the query uses.</summary>
Friend Class Source
    Public [Alias] As String
    Public Columns As List(Of ColInfo)
End Class

Friend Class Scope
    Public Parent As Scope
    Public Sources As New List(Of Source)
    ''' <summary>Select-list names -> their SQLite names, for ORDER BY.</summary>
    Public SelectNames As List(Of ColInfo)
End Class

Friend Class QueryOut
    Public Sql As String
    Public Columns As New List(Of ColInfo)
    ''' <summary>The SELECT @v = ... targets, one per column, when the query assigns variables.</summary>
    Public Targets As New List(Of String)
End Class

Friend Class EngineSql
    Private ReadOnly S As EngineSession
    ''' <summary>Variables and parameters the SQL refers to.</summary>
    Public ReadOnly Used As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>Table names are left unqualified (inside a view).</summary>
    Public InView As Boolean

    Public Sub New(session As EngineSession)
        S = session
    End Sub

    Friend Shared Function Q(name As String) As String
        Return """" & name.Replace("""", """""") & """"
    End Function

    Friend Shared Function Lit(s As String) As String
        Return "'" & s.Replace("'", "''") & "'"
    End Function

    Friend Shared Function Unsupported(what As Object) As SqlServerError
        Return New SqlServerError(50000, $"The SQL Server stand-in does not support {If(TypeOf what Is String, what, what.GetType.Name)}.")
    End Function

    ' ---- names

    ''' <summary>The database and table a name refers to; 208 when there is none.</summary>
    Public Function ResolveTable(name As SchemaObjectName) As (Db As String, Table As TableInfo)
        Dim db = If(name.DatabaseIdentifier?.Value, S.Db)
        Dim cat = S.Catalog(db)
        Dim t As TableInfo = Nothing
        If cat Is Nothing OrElse Not cat.TryGetValue(name.BaseIdentifier.Value, t) Then
            Throw New SqlServerError(208, $"Invalid object name '{String.Join(".", name.Identifiers.Select(Function(i) i.Value))}'.")
        End If
        Return (db, t)
    End Function

    Public Function TableSql(db As String, t As TableInfo) As String
        If InView Then Return Q(t.Name)
        Return If(db.Equals(S.Db, StringComparison.OrdinalIgnoreCase), "main", Q(db.ToUpperInvariant)) & "." & Q(t.Name)
    End Function

    Private Function Column(ids As IList(Of Identifier), sc As Scope) As Typed
        Dim col = ids(ids.Count - 1).Value
        Dim tbl = If(ids.Count >= 2, ids(ids.Count - 2).Value, Nothing)
        If tbl Is Nothing AndAlso sc.SelectNames IsNot Nothing Then
            Dim named = sc.SelectNames.Where(Function(c) String.Equals(c.Name, col, StringComparison.OrdinalIgnoreCase)).ToList
            If named.Count = 1 Then Return New Typed(Q(named(0).SqlName), named(0).Type)
        End If
        Dim level = sc
        While level IsNot Nothing
            Dim found As New List(Of (Src As Source, Col As ColInfo))
            For Each src In level.Sources
                If tbl Is Nothing OrElse String.Equals(src.Alias, tbl, StringComparison.OrdinalIgnoreCase) Then
                    Dim c = src.Columns.FirstOrDefault(Function(x) String.Equals(x.Name, col, StringComparison.OrdinalIgnoreCase))
                    If c IsNot Nothing Then found.Add((src, c))
                End If
            Next
            If found.Count > 1 Then Throw New SqlServerError(209, $"Ambiguous column name '{col}'.")
            If found.Count = 1 Then Return New Typed(Q(found(0).Src.Alias) & "." & Q(found(0).Col.SqlName), found(0).Col.Type)
            level = level.Parent
        End While
        If tbl IsNot Nothing AndAlso Not AnySource(sc, tbl) Then
            Throw New SqlServerError(4104, $"The multi-part identifier ""{tbl}.{col}"" could not be bound.")
        End If
        Throw New SqlServerError(207, $"Invalid column name '{col}'.")
    End Function

    Private Shared Function AnySource(sc As Scope, name As String) As Boolean
        While sc IsNot Nothing
            If sc.Sources.Any(Function(x) String.Equals(x.Alias, name, StringComparison.OrdinalIgnoreCase)) Then Return True
            sc = sc.Parent
        End While
        Return False
    End Function

    Public Function Var(name As String) As Typed
        Dim key = "@" & name.TrimStart("@"c)
        If Not S.Vars.ContainsKey(key) Then Throw New SqlServerError(137, $"Must declare the scalar variable ""{name}"".", 15)
        Used.Add(key)
        Return New Typed(EngineSession.SqlParamName(key), S.Vars(key).Type)
    End Function

    Private Function Special(name As String, type As String) As Typed
        Used.Add(name)
        Return New Typed(EngineSession.SqlParamName(name), type)
    End Function

    ' ---- types

    Public Shared Function TypeOf_(dt As DataTypeReference) As String
        Dim sdt = TryCast(dt, SqlDataTypeReference)
        If sdt Is Nothing Then
            If dt.Name.BaseIdentifier.Value.Equals("sysname", StringComparison.OrdinalIgnoreCase) Then Return "nvarchar(128)"
            Throw Unsupported("the type " & dt.Name.BaseIdentifier.Value)
        End If
        Dim args = sdt.Parameters.Select(Function(p) If(TypeOf p Is MaxLiteral, "max", p.Value)).ToList
        Dim n = If(args.Count > 0, "(" & String.Join(",", args) & ")", "")
        Select Case sdt.SqlDataTypeOption
            Case SqlDataTypeOption.Int : Return "int"
            Case SqlDataTypeOption.BigInt : Return "bigint"
            Case SqlDataTypeOption.SmallInt : Return "smallint"
            Case SqlDataTypeOption.TinyInt : Return "tinyint"
            Case SqlDataTypeOption.Bit : Return "bit"
            Case SqlDataTypeOption.Decimal, SqlDataTypeOption.Numeric : Return "decimal" & If(n = "", "(18,0)", If(args.Count = 1, "(" & args(0) & ",0)", n))
            Case SqlDataTypeOption.Money : Return "decimal(19,4)"
            Case SqlDataTypeOption.SmallMoney : Return "decimal(10,4)"
            ' real becomes float here, so values keep double precision where SQL Server rounds
            ' real to single precision.
            Case SqlDataTypeOption.Float, SqlDataTypeOption.Real : Return "float"
            ' smalldatetime, datetime2 and datetimeoffset all become datetime. The offset of
            ' datetimeoffset and the precision of the other two are therefore not kept as SQL
            ' Server keeps them.
            Case SqlDataTypeOption.DateTime, SqlDataTypeOption.SmallDateTime, SqlDataTypeOption.DateTime2, SqlDataTypeOption.DateTimeOffset : Return "datetime"
            Case SqlDataTypeOption.Date : Return "date"
            Case SqlDataTypeOption.Time : Return "time"
            ' char becomes varchar, so values are not padded with spaces to their length as SQL
            ' Server pads char; nchar and binary below are treated alike. A missing length is 30
            ' here in every use, whereas SQL Server uses 30 only in CAST and CONVERT and 1 in
            ' declarations.
            Case SqlDataTypeOption.VarChar, SqlDataTypeOption.Char : Return "varchar" & If(n = "", "(30)", n)
            Case SqlDataTypeOption.Text : Return "varchar(max)"
            Case SqlDataTypeOption.NVarChar, SqlDataTypeOption.NChar : Return "nvarchar" & If(n = "", "(30)", n)
            Case SqlDataTypeOption.NText : Return "nvarchar(max)"
            Case SqlDataTypeOption.VarBinary, SqlDataTypeOption.Binary : Return "varbinary" & If(n = "", "(30)", n)
            Case SqlDataTypeOption.Image : Return "varbinary(max)"
            ' uniqueidentifier values are kept as 36-character text, so they compare and sort as
            ' strings, not in SQL Server's uniqueidentifier order.
            Case SqlDataTypeOption.UniqueIdentifier : Return "nvarchar(36)"
        End Select
        Throw Unsupported("the type " & sdt.SqlDataTypeOption.ToString)
    End Function

    ''' <summary>The expression converted to the type, when its kind differs.</summary>
    Public Shared Function Conv(e As Typed, toType As String, Optional style As Integer = -1) As String
        If Kind(e.Type) = "null" Then Return e.Sql
        If Kind(e.Type) = Kind(toType) AndAlso style = -1 AndAlso (Kind(toType) <> "dec" OrElse Scale(e.Type) = Scale(toType)) AndAlso
            (Kind(toType) <> "str" OrElse TypeArgs(toType).Length = 0 OrElse TypeArgs(toType)(0) <= 0) Then Return e.Sql
        Return $"sqs_cv({e.Sql},{Lit(toType)},{Lit(If(e.Type, "null"))},{style})"
    End Function

    Private Shared Function AsText(e As Typed) As String
        If Kind(e.Type) = "str" OrElse Kind(e.Type) = "null" Then Return e.Sql
        Return Conv(e, "nvarchar(max)")
    End Function

    Private Shared Function StrLen(type As String) As Integer
        Dim a = TypeArgs(If(type, ""))
        If Kind(type) <> "str" Then Return 30
        Return If(a.Length > 0 AndAlso a(0) > 0, a(0), 4000)
    End Function

    ' ---- scalar expressions

    Public Function Expr(e As ScalarExpression, sc As Scope) As Typed
        Select Case True
            Case TypeOf e Is ColumnReferenceExpression
                Dim c = CType(e, ColumnReferenceExpression)
                If c.ColumnType = ColumnType.Wildcard Then Return New Typed("*", "int")
                Return Column(c.MultiPartIdentifier.Identifiers, sc)
            Case TypeOf e Is IntegerLiteral
                Dim v = CType(e, IntegerLiteral).Value
                Dim n As Long = CLng(v)
                ' An integer literal above Integer.MaxValue is typed bigint here. SQL Server types
                ' such a literal as numeric, e.g. 3000000000 as numeric(10,0).
                Return New Typed(v, If(n > Integer.MaxValue, "bigint", "int"))
            Case TypeOf e Is NumericLiteral, TypeOf e Is MoneyLiteral
                Dim v = CType(e, Literal).Value
                Dim sc2 = If(v.Contains("."), v.Length - v.IndexOf(".") - 1, 0)
                Return New Typed(v, $"decimal({Math.Max(v.Replace(".", "").Length, sc2 + 1)},{sc2})")
            Case TypeOf e Is StringLiteral
                Dim l = CType(e, StringLiteral)
                Return New Typed(Lit(l.Value), If(l.IsNational, "nvarchar", "varchar") & $"({Math.Max(1, l.Value.Length)})")
            Case TypeOf e Is NullLiteral
                Return New Typed("NULL", "null")
            Case TypeOf e Is VariableReference
                Return Var(CType(e, VariableReference).Name)
            Case TypeOf e Is GlobalVariableExpression
                Select Case CType(e, GlobalVariableExpression).Name.ToUpperInvariant
                    Case "@@IDENTITY" : Return Special("@__IDENTITY", "decimal(38,0)")
                    Case "@@ROWCOUNT" : Return Special("@__ROWCOUNT", "int")
                    Case "@@TRANCOUNT" : Return Special("@__TRANCOUNT", "int")
                    ' @@ERROR always reads 0 in this stub. SQL Server gives the number of the
                    ' error raised by the statement just before it, or 0 after a successful one.
                    Case "@@ERROR" : Return New Typed("0", "int")
                End Select
            Case TypeOf e Is ParenthesisExpression
                Dim i = Expr(CType(e, ParenthesisExpression).Expression, sc)
                Return New Typed("(" & i.Sql & ")", i.Type)
            Case TypeOf e Is UnaryExpression
                Dim u = CType(e, UnaryExpression)
                Dim i = Expr(u.Expression, sc)
                Select Case u.UnaryExpressionType
                    Case UnaryExpressionType.Negative : Return New Typed("(-" & i.Sql & ")", i.Type)
                    Case UnaryExpressionType.Positive : Return i
                    Case Else : Return New Typed("(~" & i.Sql & ")", i.Type)
                End Select
            Case TypeOf e Is BinaryExpression
                Return Binary(CType(e, BinaryExpression), sc)
            Case TypeOf e Is FunctionCall
                Return FunctionSql(CType(e, FunctionCall), sc)
            Case TypeOf e Is CastCall
                Dim c = CType(e, CastCall)
                Dim t = TypeOf_(c.DataType)
                Return New Typed(Conv(Expr(c.Parameter, sc), t, -2), t)
            Case TypeOf e Is ConvertCall
                Dim c = CType(e, ConvertCall)
                Dim t = TypeOf_(c.DataType)
                Dim style = If(c.Style Is Nothing, -2, CInt(CType(c.Style, Literal).Value))
                Return New Typed(Conv(Expr(c.Parameter, sc), t, style), t)
            Case TypeOf e Is SearchedCaseExpression
                Dim c = CType(e, SearchedCaseExpression)
                Return CaseSql(c.WhenClauses.Select(Function(w) (Cond(w.WhenExpression, sc), Expr(w.ThenExpression, sc))).ToList, c.ElseExpression, sc)
            Case TypeOf e Is SimpleCaseExpression
                Dim c = CType(e, SimpleCaseExpression)
                Dim input = Expr(c.InputExpression, sc)
                Return CaseSql(c.WhenClauses.Select(Function(w) (Compare(input, Expr(w.WhenExpression, sc), "="), Expr(w.ThenExpression, sc))).ToList, c.ElseExpression, sc)
            Case TypeOf e Is IIfCall
                Dim c = CType(e, IIfCall)
                Return CaseSql({(Cond(c.Predicate, sc), Expr(c.ThenExpression, sc))}.ToList, c.ElseExpression, sc)
            Case TypeOf e Is CoalesceExpression
                Dim items = CType(e, CoalesceExpression).Expressions.Select(Function(x) Expr(x, sc)).ToList
                Dim t = items.Select(Function(x) x.Type).Aggregate(Function(a, b) Wider(a, b))
                Return New Typed("coalesce(" & String.Join(",", items.Select(Function(x) Conv(x, t))) & ")", t)
            Case TypeOf e Is NullIfExpression
                Dim n = CType(e, NullIfExpression)
                Dim a = Expr(n.FirstExpression, sc), b = Expr(n.SecondExpression, sc)
                Return New Typed($"nullif({a.Sql},{Conv(b, a.Type)})", a.Type)
            Case TypeOf e Is ScalarSubquery
                Dim q = Query(CType(e, ScalarSubquery).QueryExpression, sc)
                ' SQLite takes the first row of a scalar subquery that returns several, where SQL
                ' Server raises error 512.
                Return New Typed("(" & q.Sql & ")", q.Columns(0).Type)
            Case TypeOf e Is LeftFunctionCall
                Dim p = CType(e, LeftFunctionCall).Parameters.Select(Function(x) Expr(x, sc)).ToList
                Return New Typed($"substr({AsText(p(0))},1,{p(1).Sql})", "nvarchar(4000)")
            Case TypeOf e Is RightFunctionCall
                Dim p = CType(e, RightFunctionCall).Parameters.Select(Function(x) Expr(x, sc)).ToList
                Return New Typed($"CASE WHEN {p(1).Sql}>0 THEN substr({AsText(p(0))},-({p(1).Sql})) ELSE '' END", "nvarchar(4000)")
            Case TypeOf e Is ParameterlessCall
                If CType(e, ParameterlessCall).ParameterlessCallType = ParameterlessCallType.CurrentTimestamp Then Return New Typed("sqs_now()", "datetime")
        End Select
        Throw Unsupported(e)
    End Function

    Private Function CaseSql(whens As List(Of (Cond As String, Value As Typed)), elseExpr As ScalarExpression, sc As Scope) As Typed
        Dim els = If(elseExpr Is Nothing, New Typed("NULL", "null"), Expr(elseExpr, sc))
        Dim t = whens.Select(Function(w) w.Value.Type).Aggregate(els.Type, Function(a, b) Wider(a, b))
        If Kind(t) = "str" Then t = If(BaseName(t).StartsWith("n"), "nvarchar", "varchar") & $"({whens.Select(Function(w) StrLen(w.Value.Type)).Concat({StrLen(els.Type)}).Max})"
        Return New Typed("(CASE " & String.Join(" ", whens.Select(Function(w) $"WHEN {w.Cond} THEN {Conv(w.Value, t)}")) & $" ELSE {Conv(els, t)} END)", t)
    End Function

    Private Function Binary(b As BinaryExpression, sc As Scope) As Typed
        Dim l = Expr(b.FirstExpression, sc), r = Expr(b.SecondExpression, sc)
        Dim lk = Kind(l.Type), rk = Kind(r.Type)
        If b.BinaryExpressionType = BinaryExpressionType.Add Then
            If (lk = "str" OrElse lk = "null") AndAlso (rk = "str" OrElse rk = "null") AndAlso Not (lk = "null" AndAlso rk = "null") Then
                Dim t = Wider(l.Type, r.Type)
                Dim n = Math.Min(If(lk = "str", StrLen(l.Type), 0) + If(rk = "str", StrLen(r.Type), 0), If(BaseName(t).StartsWith("n"), 4000, 8000))
                Return New Typed($"({l.Sql} || {r.Sql})", BaseName(t) & $"({n})")
            End If
            If lk = "datetime" OrElse lk = "date" Then Return New Typed($"sqs_dateadd('day',{r.Sql},{l.Sql})", "datetime")
        End If
        Dim op As String
        Select Case b.BinaryExpressionType
            Case BinaryExpressionType.Add : op = "+"
            Case BinaryExpressionType.Subtract : op = "-"
            Case BinaryExpressionType.Multiply : op = "*"
            Case BinaryExpressionType.Divide : op = "/"
            Case BinaryExpressionType.Modulo : op = "%"
            Case BinaryExpressionType.BitwiseAnd : op = "&"
            Case BinaryExpressionType.BitwiseOr : op = "|"
            Case Else : Throw Unsupported(b.BinaryExpressionType.ToString)
        End Select
        Dim rt = Wider(l.Type, r.Type)
        If Kind(rt) = "str" Then rt = "int"
        If Kind(rt) = "bit" Then rt = "int"
        ' SQLite gives NULL for a division or modulo by zero, here and in the general case below,
        ' where SQL Server raises error 8134 by default.
        If op = "/" AndAlso Kind(rt) = "dec" Then
            ' SQLite divides two whole REALs as REAL: make sure of it.
            Return New Typed($"(CAST({Conv(l, rt)} AS REAL) / {Conv(r, rt)})", $"decimal(38,{Math.Max(6, Scale(rt))})")
        End If
        Return New Typed($"({Conv(l, rt)} {op} {Conv(r, rt)})", rt)
    End Function

    Private Function FunctionSql(f As FunctionCall, sc As Scope) As Typed
        Dim name = f.FunctionName.Value.ToUpperInvariant
        Dim ps = f.Parameters
        If f.OverClause IsNot Nothing Then Throw Unsupported("OVER clauses")
        Dim P = Function(i As Integer) Expr(ps(i), sc)
        Dim distinct = If(f.UniqueRowFilter = UniqueRowFilter.Distinct, "DISTINCT ", "")
        Select Case name
            Case "COUNT", "COUNT_BIG"
                Return New Typed($"count({distinct}{P(0).Sql})", If(name = "COUNT", "int", "bigint"))
            Case "SUM", "AVG"
                Dim a = P(0)
                Dim t = If(Kind(a.Type) = "dec", $"decimal(38,{Math.Max(Scale(a.Type), If(name = "AVG", 6, 0))})", If(Kind(a.Type) = "float", "float", If(BaseName(a.Type) = "bigint", "bigint", "int")))
                Dim sql = $"{name.ToLowerInvariant}({distinct}{a.Sql})"
                If name = "AVG" AndAlso Kind(t) = "int" Then sql = $"CAST({sql} AS INTEGER)"
                Return New Typed(sql, t)
            Case "MAX", "MIN"
                Dim a = P(0)
                Return New Typed($"{name.ToLowerInvariant}({a.Sql})", a.Type)
            Case "ISNULL"
                Dim a = P(0), b = P(1)
                Dim t = If(Kind(a.Type) = "null", b.Type, a.Type)
                Return New Typed($"ifnull({a.Sql},{Conv(b, t)})", t)
            Case "LEN"
                Return New Typed($"length(rtrim({AsText(P(0))}))", "int")
            Case "DATALENGTH"
                ' DATALENGTH counts the characters of the value as text, so an int 12345 gives 5.
                ' SQL Server counts bytes: 4 for any int and 2 per character of nvarchar.
                Return New Typed($"length({AsText(P(0))})", "int")
            Case "REPLICATE"
                Return New Typed($"sqs_replicate({AsText(P(0))},{P(1).Sql})", "varchar(8000)")
            Case "REPLACE"
                Dim a = P(0)
                Return New Typed($"sqs_replace({AsText(a)},{AsText(P(1))},{AsText(P(2))})", If(Kind(a.Type) = "str", a.Type, "nvarchar(4000)"))
            Case "LTRIM", "RTRIM", "TRIM", "UPPER", "LOWER"
                Dim a = P(0)
                Dim fn = If(name = "UPPER" OrElse name = "LOWER", "sqs_" & name.ToLowerInvariant, name.ToLowerInvariant)
                Return New Typed($"{fn}({AsText(a)})", If(Kind(a.Type) = "str", a.Type, "varchar(30)"))
            Case "SUBSTRING"
                Dim a = P(0)
                Return New Typed($"substr({AsText(a)},{P(1).Sql},{P(2).Sql})", If(Kind(a.Type) = "str", a.Type, "varchar(30)"))
            Case "CHARINDEX"
                ' A third argument, the start position, is ignored here, while SQL Server begins
                ' the search at that position.
                Return New Typed($"instr(sqs_upper({AsText(P(1))}),sqs_upper({AsText(P(0))}))", "int")
            Case "CONCAT"
                Return New Typed("(" & String.Join(" || ", ps.Select(Function(x) $"ifnull({AsText(Expr(x, sc))},'')")) & ")", "nvarchar(4000)")
            Case "ABS"
                Dim a = P(0)
                Return New Typed($"abs({a.Sql})", a.Type)
            Case "ROUND"
                Dim a = P(0)
                ' SQLite's round() treats a negative length as 0, so ROUND(125, -1) gives 125 here
                ' but 130 in SQL Server. A third argument asking to truncate is ignored.
                Return New Typed($"round({a.Sql},{P(1).Sql})", a.Type)
            Case "GETDATE", "SYSDATETIME", "CURRENT_TIMESTAMP"
                Return New Typed("sqs_now()", "datetime")
            Case "YEAR", "MONTH", "DAY"
                Return New Typed($"sqs_datepart('{name.ToLowerInvariant}',{P(0).Sql})", "int")
            Case "DATEPART"
                Return New Typed($"sqs_datepart({Lit(PartName(ps(0)))},{P(1).Sql})", "int")
            Case "DATEADD"
                Dim d = P(2)
                ' The result is datetime in both branches, while SQL Server's DATEADD returns the
                ' type of its date argument, e.g. date for a date.
                Return New Typed($"sqs_dateadd({Lit(PartName(ps(0)))},{P(1).Sql},{Conv(d, "datetime")})", If(Kind(d.Type) = "date", "datetime", "datetime"))
            Case "DATEDIFF"
                Return New Typed($"sqs_datediff({Lit(PartName(ps(0)))},{Conv(P(1), "datetime")},{Conv(P(2), "datetime")})", "int")
            Case "SCOPE_IDENTITY"
                Return Special("@__SCOPE", "decimal(38,0)")
        End Select
        Throw New SqlServerError(195, $"'{f.FunctionName.Value}' is not a recognized built-in function name.", 15)
    End Function

    Private Shared Function PartName(e As ScalarExpression) As String
        Dim c = TryCast(e, ColumnReferenceExpression)
        If c IsNot Nothing Then Return c.MultiPartIdentifier.Identifiers.Last.Value
        Return CType(e, Literal).Value
    End Function

    ' ---- conditions

    Public Function Compare(l As Typed, r As Typed, op As String) As String
        Dim lk = Kind(l.Type), rk = Kind(r.Type)
        Dim ls = l.Sql, rs = r.Sql
        If lk = "str" AndAlso rk = "str" Then
            ls &= " COLLATE SQLSRV"
        ElseIf lk = "str" AndAlso rk <> "null" Then
            ls = Conv(l, r.Type)
        ElseIf rk = "str" AndAlso lk <> "null" Then
            rs = Conv(r, l.Type)
        ElseIf IsDateKind(l.Type) AndAlso IsDateKind(r.Type) AndAlso lk <> rk Then
            ls = Conv(l, "datetime")
            rs = Conv(r, "datetime")
        End If
        Return $"({ls} {op} {rs})"
    End Function

    Public Function Cond(b As BooleanExpression, sc As Scope) As String
        Select Case True
            Case TypeOf b Is BooleanComparisonExpression
                Dim c = CType(b, BooleanComparisonExpression)
                Dim op As String
                Select Case c.ComparisonType
                    Case BooleanComparisonType.Equals : op = "="
                    Case BooleanComparisonType.NotEqualToBrackets, BooleanComparisonType.NotEqualToExclamation : op = "<>"
                    Case BooleanComparisonType.GreaterThan : op = ">"
                    Case BooleanComparisonType.LessThan : op = "<"
                    Case BooleanComparisonType.GreaterThanOrEqualTo, BooleanComparisonType.NotLessThan : op = ">="
                    Case BooleanComparisonType.LessThanOrEqualTo, BooleanComparisonType.NotGreaterThan : op = "<="
                    Case Else : Throw Unsupported(c.ComparisonType.ToString)
                End Select
                Return Compare(Expr(c.FirstExpression, sc), Expr(c.SecondExpression, sc), op)
            Case TypeOf b Is BooleanBinaryExpression
                Dim c = CType(b, BooleanBinaryExpression)
                Return $"({Cond(c.FirstExpression, sc)} {If(c.BinaryExpressionType = BooleanBinaryExpressionType.And, "AND", "OR")} {Cond(c.SecondExpression, sc)})"
            Case TypeOf b Is BooleanNotExpression
                Return "(NOT " & Cond(CType(b, BooleanNotExpression).Expression, sc) & ")"
            Case TypeOf b Is BooleanParenthesisExpression
                Return "(" & Cond(CType(b, BooleanParenthesisExpression).Expression, sc) & ")"
            Case TypeOf b Is BooleanIsNullExpression
                Dim c = CType(b, BooleanIsNullExpression)
                Return $"({Expr(c.Expression, sc).Sql} IS {If(c.IsNot, "NOT ", "")}NULL)"
            Case TypeOf b Is LikePredicate
                Dim c = CType(b, LikePredicate)
                Dim esc = If(c.EscapeExpression Is Nothing, "NULL", Expr(c.EscapeExpression, sc).Sql)
                Return $"({If(c.NotDefined, "NOT ", "")}sqs_like({AsText(Expr(c.FirstExpression, sc))},{AsText(Expr(c.SecondExpression, sc))},{esc}))"
            Case TypeOf b Is InPredicate
                Dim c = CType(b, InPredicate)
                Dim x = Expr(c.Expression, sc)
                Dim items As String
                If c.Subquery IsNot Nothing Then
                    items = Query(c.Subquery.QueryExpression, sc).Sql
                Else
                    items = String.Join(",", c.Values.Select(Function(v)
                                                                 Dim t = Expr(v, sc)
                                                                 Return If(Kind(t.Type) <> Kind(x.Type) AndAlso Kind(t.Type) = "str", Conv(t, x.Type), t.Sql)
                                                             End Function))
                End If
                Dim xs = If(Kind(x.Type) = "str", x.Sql & " COLLATE SQLSRV", x.Sql)
                Return $"({xs} {If(c.NotDefined, "NOT ", "")}IN ({items}))"
            Case TypeOf b Is ExistsPredicate
                Return "(EXISTS (" & Query(CType(b, ExistsPredicate).Subquery.QueryExpression, sc).Sql & "))"
            Case TypeOf b Is BooleanTernaryExpression
                Dim c = CType(b, BooleanTernaryExpression)
                Dim x = Expr(c.FirstExpression, sc)
                Dim between = $"({Compare(x, Expr(c.SecondExpression, sc), ">=")} AND {Compare(x, Expr(c.ThirdExpression, sc), "<=")})"
                Return If(c.TernaryExpressionType = BooleanTernaryExpressionType.NotBetween, "(NOT " & between & ")", between)
        End Select
        Throw Unsupported(b)
    End Function

    ' ---- queries

    Public Function Query(q As QueryExpression, outer As Scope) As QueryOut
        Select Case True
            Case TypeOf q Is QuerySpecification
                Return Spec(CType(q, QuerySpecification), outer)
            Case TypeOf q Is QueryParenthesisExpression
                Dim inner = Query(CType(q, QueryParenthesisExpression).QueryExpression, outer)
                If q.OrderByClause Is Nothing Then Return inner
                Return Ordered(inner, q.OrderByClause, outer)
            Case TypeOf q Is BinaryQueryExpression
                Dim bq = CType(q, BinaryQueryExpression)
                Dim a = Query(bq.FirstQueryExpression, outer), b = Query(bq.SecondQueryExpression, outer)
                Dim op As String
                Select Case bq.BinaryQueryExpressionType
                    Case BinaryQueryExpressionType.Union : op = If(bq.All, "UNION ALL", "UNION")
                    Case BinaryQueryExpressionType.Except : op = "EXCEPT"
                    Case Else : op = "INTERSECT"
                End Select
                Dim res As New QueryOut With {.Sql = $"SELECT * FROM ({a.Sql}) {op} SELECT * FROM ({b.Sql})", .Columns = a.Columns}
                If q.OrderByClause Is Nothing Then Return res
                Return Ordered(res, q.OrderByClause, outer)
        End Select
        Throw Unsupported(q)
    End Function

    ''' <summary>ORDER BY over a finished query (a union or parenthesised query).</summary>
    Private Function Ordered(inner As QueryOut, ob As OrderByClause, outer As Scope) As QueryOut
        Dim sc As New Scope With {.Parent = outer, .SelectNames = inner.Columns}
        sc.Sources.Add(New Source With {.Alias = "u", .Columns = inner.Columns})
        Return New QueryOut With {.Sql = $"SELECT * FROM ({inner.Sql}) AS ""u"" ORDER BY {OrderSql(ob, sc)}", .Columns = inner.Columns}
    End Function

    Private Function OrderSql(ob As OrderByClause, sc As Scope) As String
        Return String.Join(", ", ob.OrderByElements.Select(Function(o)
                                                               Dim x = If(TypeOf o.Expression Is IntegerLiteral, New Typed(Q(sc.SelectNames(CInt(CType(o.Expression, IntegerLiteral).Value) - 1).SqlName), "int"), Expr(o.Expression, sc))
                                                               Return x.Sql & If(Kind(x.Type) = "str", " COLLATE SQLSRV", "") & If(o.SortOrder = SortOrder.Descending, " DESC", "")
                                                           End Function))
    End Function

    Private Function Spec(qs As QuerySpecification, outer As Scope) As QueryOut
        Dim sc As New Scope With {.Parent = outer}
        Dim res As New QueryOut
        Dim fromSql = ""
        If qs.FromClause IsNot Nothing Then fromSql = " FROM " & String.Join(", ", qs.FromClause.TableReferences.Select(Function(t) TableRef(t, sc)))
        Dim cols As New List(Of String)
        For Each el In qs.SelectElements
            Select Case True
                Case TypeOf el Is SelectStarExpression
                    Dim star = CType(el, SelectStarExpression)
                    Dim qual = star.Qualifier?.Identifiers.Last.Value
                    Dim srcs = sc.Sources.Where(Function(x) qual Is Nothing OrElse String.Equals(x.Alias, qual, StringComparison.OrdinalIgnoreCase)).ToList
                    If srcs.Count = 0 Then Throw New SqlServerError(If(qual Is Nothing, 263, 4104), If(qual Is Nothing, "Must specify table to select from.", $"The multi-part identifier ""{qual}"" could not be bound."))
                    For Each src In srcs
                        For Each c In src.Columns
                            AddColumn(res, cols, c.Name, New Typed(Q(src.Alias) & "." & Q(c.SqlName), c.Type))
                        Next
                    Next
                Case TypeOf el Is SelectScalarExpression
                    Dim se = CType(el, SelectScalarExpression)
                    Dim x = Expr(se.Expression, sc)
                    Dim name = se.ColumnName?.Value
                    If name Is Nothing AndAlso TypeOf se.Expression Is ColumnReferenceExpression Then name = CType(se.Expression, ColumnReferenceExpression).MultiPartIdentifier.Identifiers.Last.Value
                    AddColumn(res, cols, If(name, ""), x)
                Case TypeOf el Is SelectSetVariable
                    Dim sv = CType(el, SelectSetVariable)
                    If sv.AssignmentKind <> AssignmentKind.Equals Then Throw Unsupported("compound assignment")
                    Var(sv.Variable.Name)
                    AddColumn(res, cols, sv.Variable.Name, Expr(sv.Expression, sc))
                    res.Targets.Add("@" & sv.Variable.Name.TrimStart("@"c))
            End Select
        Next
        Dim sql = "SELECT " & If(qs.UniqueRowFilter = UniqueRowFilter.Distinct, "DISTINCT ", "") & String.Join(", ", cols) & fromSql
        If qs.WhereClause IsNot Nothing Then
            If qs.WhereClause.SearchCondition Is Nothing Then Throw Unsupported("WHERE CURRENT OF")
            sql &= " WHERE " & Cond(qs.WhereClause.SearchCondition, sc)
        End If
        If qs.GroupByClause IsNot Nothing Then
            sql &= " GROUP BY " & String.Join(", ", qs.GroupByClause.GroupingSpecifications.Select(Function(g)
                                                                                                       If Not TypeOf g Is ExpressionGroupingSpecification Then Throw Unsupported(g)
                                                                                                       Return Expr(CType(g, ExpressionGroupingSpecification).Expression, sc).Sql
                                                                                                   End Function))
        End If
        If qs.HavingClause IsNot Nothing Then sql &= " HAVING " & Cond(qs.HavingClause.SearchCondition, sc)
        If qs.OrderByClause IsNot Nothing Then
            sc.SelectNames = res.Columns
            sql &= " ORDER BY " & OrderSql(qs.OrderByClause, sc)
            sc.SelectNames = Nothing
        End If
        If qs.TopRowFilter IsNot Nothing Then
            If qs.TopRowFilter.Percent Then Throw Unsupported("TOP PERCENT")
            ' WITH TIES is not looked at, so TOP n WITH TIES returns only n rows here. SQL Server
            ' also returns the rows tied with the last one on the ORDER BY values.
            sql &= " LIMIT " & Expr(qs.TopRowFilter.Expression, sc).Sql
        End If
        res.Sql = sql
        Return res
    End Function

    Private Shared Sub AddColumn(res As QueryOut, cols As List(Of String), name As String, x As Typed)
        Dim sqlName = "c" & res.Columns.Count
        res.Columns.Add(New ColInfo With {.Name = name, .Type = x.Type, .SqlName = sqlName})
        cols.Add(x.Sql & " AS " & Q(sqlName))
    End Sub

    Public Function TableRef(t As TableReference, sc As Scope) As String
        Select Case True
            Case TypeOf t Is NamedTableReference
                Dim n = CType(t, NamedTableReference)
                Dim r = ResolveTable(n.SchemaObject)
                Dim aliasName = If(n.Alias?.Value, r.Table.Name)
                sc.Sources.Add(New Source With {.Alias = aliasName, .Columns = r.Table.Columns.Select(Function(c) New ColInfo With {.Name = c.Name, .Type = c.Type, .SqlName = c.Name}).ToList})
                Return TableSql(r.Db, r.Table) & " AS " & Q(aliasName)
            Case TypeOf t Is QueryDerivedTable
                Dim d = CType(t, QueryDerivedTable)
                Dim dq = Query(d.QueryExpression, sc.Parent)
                For i = 0 To d.Columns.Count - 1
                    dq.Columns(i).Name = d.Columns(i).Value
                Next
                sc.Sources.Add(New Source With {.Alias = d.Alias.Value, .Columns = dq.Columns})
                Return "(" & dq.Sql & ") AS " & Q(d.Alias.Value)
            Case TypeOf t Is QualifiedJoin
                Dim j = CType(t, QualifiedJoin)
                Dim a = TableRef(j.FirstTableReference, sc), b = TableRef(j.SecondTableReference, sc)
                Dim kind As String
                Select Case j.QualifiedJoinType
                    Case QualifiedJoinType.Inner : kind = "JOIN"
                    Case QualifiedJoinType.LeftOuter : kind = "LEFT JOIN"
                    Case QualifiedJoinType.RightOuter : kind = "RIGHT JOIN"
                    Case Else : kind = "FULL JOIN"
                End Select
                Return $"{a} {kind} {b} ON {Cond(j.SearchCondition, sc)}"
            Case TypeOf t Is UnqualifiedJoin
                Dim j = CType(t, UnqualifiedJoin)
                If j.UnqualifiedJoinType <> UnqualifiedJoinType.CrossJoin Then Throw Unsupported("APPLY")
                Return $"{TableRef(j.FirstTableReference, sc)} CROSS JOIN {TableRef(j.SecondTableReference, sc)}"
            Case TypeOf t Is JoinParenthesisTableReference
                Return "(" & TableRef(CType(t, JoinParenthesisTableReference).Join, sc) & ")"
        End Select
        Throw Unsupported(t)
    End Function
End Class
