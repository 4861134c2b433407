' Stand-in for SQL Server: runs one T-SQL statement of a batch on the session's SQLite connection.
Imports Microsoft.Data.Sqlite
Imports Microsoft.SqlServer.TransactSql.ScriptDom

''' <summary>
''' Runs one parsed T-SQL statement by rebuilding it as SQLite SQL through EngineSql and executing
''' it on the session's connection. It recurses into IF and BEGIN...END blocks and collects their
''' result sets, and keeps variables, row counts, identity values and the table catalog on the
''' shared EngineSession.
''' </summary>
Friend Class EngineStatements
    Private ReadOnly S As EngineSession

    Public Sub New(session As EngineSession)
        S = session
    End Sub

    ''' <summary>What the statement gives back (none for DECLARE, SET, ...).</summary>
    Public Function Run(st As TSqlStatement) As List(Of StatementResult)
        Dim res As New List(Of StatementResult)
        If S.CatalogOnly AndAlso Not (TypeOf st Is CreateTableStatement OrElse TypeOf st Is CreateViewStatement) Then Return res
        Select Case True
            Case TypeOf st Is SelectStatement
                Dim sel = CType(st, SelectStatement)
                ' SELECT INTO is refused here, whereas SQL Server creates and fills a new table.
                If sel.Into IsNot Nothing Then Throw EngineSql.Unsupported("SELECT INTO")
                Dim r = SelectRows(sel.QueryExpression)
                If r IsNot Nothing Then res.Add(r)
            Case TypeOf st Is InsertStatement
                res.Add(Insert(CType(st, InsertStatement).InsertSpecification))
            Case TypeOf st Is UpdateStatement
                res.Add(Update(CType(st, UpdateStatement).UpdateSpecification))
            Case TypeOf st Is DeleteStatement
                res.Add(Delete(CType(st, DeleteStatement).DeleteSpecification))
            Case TypeOf st Is DeclareVariableStatement
                For Each d In CType(st, DeclareVariableStatement).Declarations
                    Dim t = EngineSql.TypeOf_(d.DataType)
                    If TypeOf d.DataType Is SqlDataTypeReference AndAlso CType(d.DataType, SqlDataTypeReference).Parameters.Count = 0 AndAlso Kind(t) = "str" Then t = BaseName(t) & "(1)"
                    S.Vars("@" & d.VariableName.Value.TrimStart("@"c)) = (t, DBNull.Value)
                    If d.Value IsNot Nothing Then Assign(d.VariableName.Value, d.Value)
                Next
            Case TypeOf st Is SetVariableStatement
                Dim sv = CType(st, SetVariableStatement)
                If sv.AssignmentKind <> AssignmentKind.Equals OrElse sv.Expression Is Nothing Then Throw EngineSql.Unsupported("this SET form")
                Assign(sv.Variable.Name, sv.Expression)
            Case TypeOf st Is IfStatement
                Dim i = CType(st, IfStatement)
                Dim tr As New EngineSql(S)
                Dim c = tr.Cond(i.Predicate, New Scope)
                Dim yes = CLng(Scalar($"SELECT CASE WHEN {c} THEN 1 ELSE 0 END", tr)) = 1
                Dim branch = If(yes, i.ThenStatement, i.ElseStatement)
                If branch IsNot Nothing Then res.AddRange(Run(branch))
            Case TypeOf st Is BeginEndBlockStatement
                For Each x In CType(st, BeginEndBlockStatement).StatementList.Statements
                    res.AddRange(Run(x))
                Next
            Case TypeOf st Is BeginTransactionStatement
                S.BeginTransaction()
            Case TypeOf st Is CommitTransactionStatement
                S.CommitTransaction()
            Case TypeOf st Is RollbackTransactionStatement
                S.RollbackTransaction()
            ' SET ROWCOUNT is ignored as well, so it does not cap the rows returned or affected as
            ' it does on SQL Server.
            Case TypeOf st Is PredicateSetStatement, TypeOf st Is SetOnOffStatement, TypeOf st Is SetTransactionIsolationLevelStatement, TypeOf st Is SetRowCountStatement
                ' Session options (SET NOCOUNT, ANSI settings, isolation level) change nothing here.
            Case TypeOf st Is UseStatement
                ' Only the session's own database is accepted, whereas SQL Server would switch the
                ' current database.
                If Not CType(st, UseStatement).DatabaseName.Value.Equals(S.Db, StringComparison.OrdinalIgnoreCase) Then Throw EngineSql.Unsupported("USE of another database")
            Case TypeOf st Is CreateTableStatement
                CreateTable(CType(st, CreateTableStatement))
            Case TypeOf st Is CreateViewStatement
                CreateView(CType(st, CreateViewStatement))
            Case TypeOf st Is ExecuteStatement
                ' Every EXECUTE fails with error 2812, even for a procedure SQL Server would run.
                Dim ex = TryCast(CType(st, ExecuteStatement).ExecuteSpecification.ExecutableEntity, ExecutableProcedureReference)
                Dim name = If(ex?.ProcedureReference?.ProcedureReference?.Name?.BaseIdentifier?.Value, "")
                Throw New SqlServerError(2812, $"Could not find stored procedure '{name}'.")
            Case Else
                Throw EngineSql.Unsupported(st)
        End Select
        Return res
    End Function

    Private Function Scalar(sql As String, tr As EngineSql) As Object
        Using c = S.Command(sql, tr.Used)
            Dim v = c.ExecuteScalar
            Return If(v, DBNull.Value)
        End Using
    End Function

    Private Sub Assign(name As String, e As ScalarExpression)
        Dim key = "@" & name.TrimStart("@"c)
        Dim tr As New EngineSql(S)
        Dim target = tr.Var(name)
        Dim x = tr.Expr(e, New Scope)
        Dim v = Scalar("SELECT " & EngineSql.Conv(x, target.Type), tr)
        S.Vars(key) = (target.Type, ConvertValue(v, target.Type, Nothing, -1))
    End Sub

    Private Function SelectRows(q As QueryExpression) As StatementResult
        Dim tr As New EngineSql(S)
        Dim qo = tr.Query(q, New Scope)
        Dim result As New StatementResult With {.Columns = qo.Columns.Select(Function(c) New ResultColumn With {.Name = c.Name, .TypeName = ResultTypeName(c.Type)}).ToList}
        Using c = S.Command(qo.Sql, tr.Used)
            Using r = c.ExecuteReader
                While r.Read
                    Dim row(qo.Columns.Count - 1) As Object
                    For i = 0 To row.Length - 1
                        row(i) = r.GetValue(i)
                    Next
                    If qo.Targets.Count > 0 Then
                        For i = 0 To row.Length - 1
                            Dim t = S.Vars(qo.Targets(i)).Type
                            S.Vars(qo.Targets(i)) = (t, ConvertValue(row(i), t, qo.Columns(i).Type, -1))
                        Next
                    Else
                        For i = 0 To row.Length - 1
                            row(i) = FromStorage(row(i), qo.Columns(i).Type)
                        Next
                        result.Rows.Add(row)
                    End If
                End While
            End Using
        End Using
        If qo.Targets.Count > 0 Then Return Nothing
        result.RowCount = result.Rows.Count
        S.LastRowCount = result.RowCount
        Return result
    End Function

    Private Function Target(t As TableReference, tr As EngineSql, sc As Scope) As (Db As String, Table As TableInfo, Sql As String)
        Dim n = TryCast(t, NamedTableReference)
        If n Is Nothing Then Throw EngineSql.Unsupported(t)
        Dim r = tr.ResolveTable(n.SchemaObject)
        ' Any view is refused as a target, while SQL Server lets INSERT, UPDATE and DELETE go
        ' through many single-table views.
        If r.Table.IsView Then Throw New SqlServerError(4405, $"View or function '{r.Table.Name}' is not updatable.")
        sc.Sources.Add(New Source With {.Alias = r.Table.Name, .Columns = r.Table.Columns.Select(Function(c) New ColInfo With {.Name = c.Name, .Type = c.Type, .SqlName = c.Name}).ToList})
        Return (r.Db, r.Table, tr.TableSql(r.Db, r.Table) & " AS " & EngineSql.Q(r.Table.Name))
    End Function

    Private Function Affected(sql As String, tr As EngineSql) As StatementResult
        Using c = S.Command(sql, tr.Used)
            Dim n = c.ExecuteNonQuery
            S.LastRowCount = n
            Return New StatementResult With {.RowCount = n}
        End Using
    End Function

    Private Function ColumnOf(t As TableInfo, c As ColumnReferenceExpression) As ColInfo
        Dim name = c.MultiPartIdentifier.Identifiers.Last.Value
        Dim col = t.Find(name)
        If col Is Nothing Then Throw New SqlServerError(207, $"Invalid column name '{name}'.")
        Return col
    End Function

    Private Function Insert(ins As InsertSpecification) As StatementResult
        If ins.OutputClause IsNot Nothing OrElse ins.OutputIntoClause IsNot Nothing Then Throw EngineSql.Unsupported("OUTPUT")
        Dim tr As New EngineSql(S)
        Dim sc As New Scope
        Dim tg = Target(ins.Target, tr, sc)
        Dim cols = If(ins.Columns.Count > 0, ins.Columns.Select(Function(c) ColumnOf(tg.Table, c)).ToList, tg.Table.Columns.Where(Function(c) Not c.Identity).ToList)
        ' Explicit identity values are always refused, whereas SQL Server allows them after SET
        ' IDENTITY_INSERT ON.
        If cols.Any(Function(c) c.Identity) Then Throw New SqlServerError(544, $"Cannot insert explicit value for identity column in table '{tg.Table.Name}' when IDENTITY_INSERT is set to OFF.")
        Dim head = $"INSERT INTO {tr.TableSql(tg.Db, tg.Table)} ({String.Join(",", cols.Select(Function(c) EngineSql.Q(c.Name)))}) "
        Dim body As String
        Select Case True
            Case TypeOf ins.InsertSource Is ValuesInsertSource
                Dim rows = CType(ins.InsertSource, ValuesInsertSource).RowValues
                body = "VALUES " & String.Join(", ", rows.Select(Function(rv)
                                                                     ' This one message is given for too many and too few
                                                                     ' values alike, while SQL Server reports too few
                                                                     ' values as error 109.
                                                                     If rv.ColumnValues.Count <> cols.Count Then Throw New SqlServerError(110, "There are fewer columns in the INSERT statement than values specified in the VALUES clause.")
                                                                     ' DEFAULT in a VALUES row inserts NULL here, not the
                                                                     ' column's default as on SQL Server.
                                                                     Return "(" & String.Join(",", rv.ColumnValues.Select(Function(v, i) If(TypeOf v Is DefaultLiteral, "NULL", EngineSql.Conv(tr.Expr(v, New Scope), cols(i).Type, -2)))) & ")"
                                                                 End Function))
            Case TypeOf ins.InsertSource Is SelectInsertSource
                Dim q = tr.Query(CType(ins.InsertSource, SelectInsertSource).Select, New Scope)
                If q.Columns.Count <> cols.Count Then Throw New SqlServerError(121, "The select list for the INSERT statement contains a different number of items than the insert list.")
                body = "SELECT " & String.Join(",", q.Columns.Select(Function(c, i) EngineSql.Conv(New Typed(EngineSql.Q(c.SqlName), c.Type), cols(i).Type, -2))) & $" FROM ({q.Sql})"
            Case Else
                Throw EngineSql.Unsupported(ins.InsertSource)
        End Select
        Dim r = Affected(head & body, tr)
        If tg.Table.Columns.Any(Function(c) c.Identity) AndAlso r.RowCount > 0 Then
            Using c = S.Command("SELECT last_insert_rowid()")
                S.ScopeIdentity = CDbl(CLng(c.ExecuteScalar))
                S.LastIdentity = S.ScopeIdentity
            End Using
        End If
        Return r
    End Function

    Private Function Update(u As UpdateSpecification) As StatementResult
        If u.FromClause IsNot Nothing OrElse u.OutputClause IsNot Nothing OrElse u.TopRowFilter IsNot Nothing Then Throw EngineSql.Unsupported("UPDATE with FROM, TOP or OUTPUT")
        Dim tr As New EngineSql(S)
        Dim sc As New Scope
        Dim tg = Target(u.Target, tr, sc)
        Dim sets = u.SetClauses.Select(Function(sc0)
                                           Dim a = TryCast(sc0, AssignmentSetClause)
                                           If a Is Nothing OrElse a.Column Is Nothing OrElse a.AssignmentKind <> AssignmentKind.Equals Then Throw EngineSql.Unsupported("this SET clause")
                                           Dim col = ColumnOf(tg.Table, a.Column)
                                           Return EngineSql.Q(col.Name) & "=" & EngineSql.Conv(tr.Expr(a.NewValue, sc), col.Type, -2)
                                       End Function).ToList
        Dim sql = $"UPDATE {tg.Sql} SET {String.Join(", ", sets)}"
        If u.WhereClause IsNot Nothing Then sql &= " WHERE " & tr.Cond(u.WhereClause.SearchCondition, sc)
        Return Affected(sql, tr)
    End Function

    Private Function Delete(d As DeleteSpecification) As StatementResult
        If d.FromClause IsNot Nothing OrElse d.OutputClause IsNot Nothing OrElse d.TopRowFilter IsNot Nothing Then Throw EngineSql.Unsupported("DELETE with FROM, TOP or OUTPUT")
        Dim tr As New EngineSql(S)
        Dim sc As New Scope
        Dim tg = Target(d.Target, tr, sc)
        Dim sql = $"DELETE FROM {tg.Sql}"
        If d.WhereClause IsNot Nothing Then sql &= " WHERE " & tr.Cond(d.WhereClause.SearchCondition, sc)
        Return Affected(sql, tr)
    End Function

    ' ---- schema

    Private Sub CreateTable(ct As CreateTableStatement)
        Dim name = ct.SchemaObjectName.BaseIdentifier.Value
        Dim cat = S.Catalog(If(ct.SchemaObjectName.DatabaseIdentifier?.Value, S.Db))
        If cat.ContainsKey(name) AndAlso Not S.CatalogOnly Then Throw New SqlServerError(2714, $"There is already an object named '{name}' in the database.")
        Dim t As New TableInfo With {.Name = name}
        Dim defs As New List(Of String)
        Dim tr As New EngineSql(S)
        For Each cd In ct.Definition.ColumnDefinitions
            Dim c As New ColInfo With {.Name = cd.ColumnIdentifier.Value, .Type = EngineSql.TypeOf_(cd.DataType), .Identity = cd.IdentityOptions IsNot Nothing}
            c.SqlName = c.Name
            t.Columns.Add(c)
            Dim d = EngineSql.Q(c.Name) & " " & Affinity(c.Type)
            If c.Identity Then d = EngineSql.Q(c.Name) & " INTEGER PRIMARY KEY AUTOINCREMENT"
            If cd.Constraints.OfType(Of NullableConstraintDefinition).Any(Function(n) Not n.Nullable) Then d &= " NOT NULL"
            ' A column-level PRIMARY KEY becomes only UNIQUE, so NULLs are stored unless NOT NULL
            ' is also given, which SQL Server refuses for key columns; CHECK and FOREIGN KEY
            ' constraints are not applied at all.
            If cd.Constraints.OfType(Of UniqueConstraintDefinition).Any AndAlso Not c.Identity Then d &= " UNIQUE"
            If cd.DefaultConstraint IsNot Nothing Then
                Dim x = tr.Expr(cd.DefaultConstraint.Expression, New Scope)
                If x.Sql = "sqs_now()" Then
                    d &= " DEFAULT (strftime('%Y-%m-%d %H:%M:%f','now','localtime'))"
                ElseIf Not S.CatalogOnly Then
                    ' The default expression is evaluated once when the table is created and
                    ' stored as a constant, whereas SQL Server evaluates it for each inserted row.
                    Dim v = Scalar("SELECT " & EngineSql.Conv(x, c.Type, -2), tr)
                    d &= " DEFAULT " & If(TypeOf v Is DBNull, "NULL", If(TypeOf v Is String, EngineSql.Lit(CStr(v)), System.Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)))
                End If
            End If
            defs.Add(d)
        Next
        For Each u In ct.Definition.TableConstraints.OfType(Of UniqueConstraintDefinition)
            Dim names = u.Columns.Select(Function(x) x.Column.MultiPartIdentifier.Identifiers.Last.Value).ToList
            If names.Count = 1 AndAlso t.Find(names(0))?.Identity Then Continue For
            defs.Add(If(u.IsPrimaryKey AndAlso Not t.Columns.Any(Function(x) x.Identity), "PRIMARY KEY", "UNIQUE") & " (" & String.Join(",", names.Select(Function(x) EngineSql.Q(x))) & ")")
        Next
        cat(name) = t
        If Not S.CatalogOnly Then S.Run($"CREATE TABLE {tr.TableSql(If(ct.SchemaObjectName.DatabaseIdentifier?.Value, S.Db), t)} ({String.Join(", ", defs)})")
    End Sub

    Private Sub CreateView(cv As CreateViewStatement)
        Dim name = cv.SchemaObjectName.BaseIdentifier.Value
        Dim tr As New EngineSql(S) With {.InView = True}
        Dim q = tr.Query(cv.SelectStatement.QueryExpression, New Scope)
        Dim names = If(cv.Columns.Count > 0, cv.Columns.Select(Function(c) c.Value).ToList, q.Columns.Select(Function(c) c.Name).ToList)
        Dim t As New TableInfo With {.Name = name, .IsView = True}
        For i = 0 To q.Columns.Count - 1
            t.Columns.Add(New ColInfo With {.Name = names(i), .SqlName = names(i), .Type = q.Columns(i).Type})
        Next
        S.Catalog(S.Db)(name) = t
        If Not S.CatalogOnly Then S.Run($"CREATE VIEW {EngineSql.Q(name)} ({String.Join(",", names.Select(Function(x) EngineSql.Q(x)))}) AS {q.Sql}")
    End Sub
End Class
