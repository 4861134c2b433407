' Stand-in for SQL Server: the SQL engine. Each database is a SQLite file; T-SQL batches are parsed
' with ScriptDom and run as SQLite SQL (see EngineSql.vb), with the SQL Server types of each table's
' columns kept in a catalogue read from the CREATE TABLE scripts.
Imports System.IO
Imports Microsoft.Data.Sqlite
Imports Microsoft.SqlServer.TransactSql.ScriptDom

Friend Class ColInfo
    Public Name As String
    ''' <summary>The SQL Server type, e.g. "int", "nvarchar(50)", "decimal(18,2)".</summary>
    Public Type As String
    ''' <summary>The name SQLite knows the column by (derived tables use c0, c1, ...).</summary>
    Public SqlName As String
    Public Identity As Boolean
End Class

Friend Class TableInfo
    Public Name As String
    Public Columns As New List(Of ColInfo)
    Public IsView As Boolean

    Public Function Find(name As String) As ColInfo
        Return Columns.FirstOrDefault(Function(c) String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase))
    End Function
End Class

Public Class Engine
    Implements ISqlEngine

    Friend ReadOnly DataFolder As String
    ''' <summary>Database name -> table or view name -> columns.</summary>
    Friend ReadOnly Catalog As New Dictionary(Of String, Dictionary(Of String, TableInfo))(StringComparer.OrdinalIgnoreCase)

    Public Sub New(dataFolder As String, schemaFolder As String)
        Me.DataFolder = dataFolder
        Directory.CreateDirectory(dataFolder)
        Dim scripts = Directory.GetFiles(schemaFolder, "*.sql").OrderBy(Function(f) f).ToList
        For Each f In scripts
            Catalog(Path.GetFileNameWithoutExtension(f).ToUpperInvariant) = New Dictionary(Of String, TableInfo)(StringComparer.OrdinalIgnoreCase)
        Next
        Dim isNew = Catalog.Keys.ToDictionary(Function(d) d, Function(d) Not File.Exists(FileOf(d)), StringComparer.OrdinalIgnoreCase)
        For Each d In Catalog.Keys
            Using c As New SqliteConnection($"Data Source={FileOf(d)};Pooling=False")
                c.Open()
                Using cmd = c.CreateCommand
                    cmd.CommandText = "PRAGMA journal_mode=WAL"
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Next
        ' The catalogue is read from the scripts at every start; the rest of a script runs only
        ' when its database file is new.
        For Each f In scripts
            Dim d = Path.GetFileNameWithoutExtension(f).ToUpperInvariant
            Dim s = New EngineSession(Me, d) With {.CatalogOnly = Not isNew(d)}
            Try
                s.Execute(File.ReadAllText(f), New List(Of SqlValueParam))
            Finally
                s.Close()
            End Try
        Next
    End Sub

    Friend Function FileOf(database As String) As String
        Return Path.Combine(DataFolder, database.ToUpperInvariant & ".sqlite")
    End Function

    Public Function Open(database As String) As ISqlSession Implements ISqlEngine.Open
        If database Is Nothing OrElse Not Catalog.ContainsKey(database) Then
            Throw New SqlServerError(4060, $"Cannot open database ""{database}"" requested by the login. The login failed.", 11)
        End If
        Return New EngineSession(Me, database.ToUpperInvariant)
    End Function

    ''' <summary>Runs a T-SQL script file (e.g. the sample data) on a session of the database.</summary>
    Public Sub RunScript(database As String, path As String)
        Dim s = Open(database)
        Try
            s.Execute(File.ReadAllText(path), New List(Of SqlValueParam))
        Finally
            s.Close()
        End Try
    End Sub
End Class

''' <summary>One connection's session: its own SQLite connection on its database, the other
''' databases attached under their names.</summary>
Friend Class EngineSession
    Implements ISqlSession

    Friend ReadOnly Engine As Engine
    Friend ReadOnly Db As String
    Friend CatalogOnly As Boolean
    Private ReadOnly Conn As SqliteConnection
    Private Tx As SqliteTransaction
    Private TranCount As Integer
    ''' <summary>The batch's variables and parameters: name (upper case, with @) -> type and stored value.</summary>
    Friend Vars As New Dictionary(Of String, (Type As String, Value As Object))(StringComparer.OrdinalIgnoreCase)
    Friend ScopeIdentity As Object = DBNull.Value
    Friend LastIdentity As Object = DBNull.Value
    Friend LastRowCount As Long

    Public Sub New(engine As Engine, database As String)
        Me.Engine = engine
        Db = database
        Conn = New SqliteConnection($"Data Source={engine.FileOf(database)};Pooling=False;Default Timeout=30")
        Conn.Open()
        Conn.CreateCollation("SQLSRV", Function(a As String, b As String) Globalization.CultureInfo.InvariantCulture.CompareInfo.Compare(a.TrimEnd(" "c), b.TrimEnd(" "c), Globalization.CompareOptions.IgnoreCase))
        Conn.CreateFunction("sqs_cv", Function(v As Object, toType As String, fromType As String, style As Long) ConvertValue(v, toType, fromType, CInt(style)), True)
        Conn.CreateFunction("sqs_like", Function(v As Object, p As Object, e As Object) LikeMatch(v, p, e), True)
        Conn.CreateFunction("sqs_now", Function() Date.Now.ToString(DateTimeFormat, Globalization.CultureInfo.InvariantCulture), False)
        Conn.CreateFunction("sqs_dateadd", Function(p As String, n As Object, d As Object) DateAdd(p, n, d), True)
        Conn.CreateFunction("sqs_datediff", Function(p As String, a As Object, b As Object) DateDiff(p, a, b), True)
        Conn.CreateFunction("sqs_datepart", Function(p As String, d As Object) DatePart(p, d), True)
        Conn.CreateFunction("sqs_replicate", Function(s As Object, n As Object) As Object
                                                 If TypeOf s Is DBNull OrElse TypeOf n Is DBNull OrElse CLng(n) < 0 Then Return DBNull.Value
                                                 Return String.Concat(Enumerable.Repeat(CStr(s), CInt(n)))
                                             End Function, True)
        Conn.CreateFunction("sqs_replace", Function(s As Object, a As Object, b As Object) As Object
                                               If TypeOf s Is DBNull OrElse TypeOf a Is DBNull OrElse TypeOf b Is DBNull Then Return DBNull.Value
                                               If CStr(a) = "" Then Return s
                                               Return CStr(s).Replace(CStr(a), CStr(b), StringComparison.OrdinalIgnoreCase)
                                           End Function, True)
        Conn.CreateFunction("sqs_upper", Function(s As Object) If(TypeOf s Is DBNull, s, CObj(CStr(s).ToUpperInvariant)), True)
        Conn.CreateFunction("sqs_lower", Function(s As Object) If(TypeOf s Is DBNull, s, CObj(CStr(s).ToLowerInvariant)), True)
        Run("PRAGMA busy_timeout=30000")
        For Each d In engine.Catalog.Keys
            If Not d.Equals(database, StringComparison.OrdinalIgnoreCase) Then Run($"ATTACH DATABASE '{engine.FileOf(d).Replace("'", "''")}' AS ""{d}""")
        Next
    End Sub

    Friend Function Catalog(database As String) As Dictionary(Of String, TableInfo)
        Dim c As Dictionary(Of String, TableInfo) = Nothing
        Engine.Catalog.TryGetValue(database, c)
        Return c
    End Function

    Public ReadOnly Property Database As String Implements ISqlSession.Database
        Get
            Return Db
        End Get
    End Property

    Public ReadOnly Property InTransaction As Boolean Implements ISqlSession.InTransaction
        Get
            Return Tx IsNot Nothing
        End Get
    End Property

    Public Sub BeginTransaction() Implements ISqlSession.BeginTransaction
        ' Deferred False opens the transaction with BEGIN IMMEDIATE. SQLite's write lock on the
        ' whole database file is then held from BEGIN TRANSACTION until commit or rollback, so
        ' other sessions' writes wait on it. SQL Server locks only the rows, pages or tables its
        ' statements touch.
        If Tx Is Nothing Then Tx = Conn.BeginTransaction(deferred:=False)
        TranCount += 1
    End Sub

    Public Sub CommitTransaction() Implements ISqlSession.CommitTransaction
        If Tx Is Nothing Then Throw New SqlServerError(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        TranCount -= 1
        If TranCount = 0 Then
            Tx.Commit()
            Tx.Dispose()
            Tx = Nothing
        End If
    End Sub

    Public Sub RollbackTransaction() Implements ISqlSession.RollbackTransaction
        If Tx Is Nothing Then Throw New SqlServerError(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        Tx.Rollback()
        Tx.Dispose()
        Tx = Nothing
        TranCount = 0
    End Sub

    Public Sub Close() Implements ISqlSession.Close
        If Tx IsNot Nothing Then RollbackTransaction()
        Conn.Close()
        Conn.Dispose()
    End Sub

    Friend Function Command(sql As String, Optional params As IEnumerable(Of String) = Nothing) As SqliteCommand
        Dim c = Conn.CreateCommand
        c.Transaction = Tx
        c.CommandText = sql
        If params IsNot Nothing Then
            For Each p In params
                Dim v As Object
                Select Case p
                    Case "@__SCOPE" : v = ScopeIdentity
                    Case "@__IDENTITY" : v = LastIdentity
                    Case "@__ROWCOUNT" : v = LastRowCount
                    Case "@__TRANCOUNT" : v = CLng(TranCount)
                    Case Else : v = Vars(p).Value
                End Select
                c.Parameters.AddWithValue(SqlParamName(p), v)
            Next
        End If
        Return c
    End Function

    ''' <summary>The SQLite name of a variable or parameter.</summary>
    Friend Shared Function SqlParamName(name As String) As String
        Return "@" & name.TrimStart("@"c).ToUpperInvariant
    End Function

    Friend Sub Run(sql As String)
        Using c = Command(sql)
            c.ExecuteNonQuery()
        End Using
    End Sub

    Public Function Execute(sql As String, params As IList(Of SqlValueParam)) As List(Of StatementResult) Implements ISqlSession.Execute
        Dim results As New List(Of StatementResult)
        Vars.Clear()
        ScopeIdentity = DBNull.Value
        For Each p In If(params, New List(Of SqlValueParam))
            Dim t = TypeOfDeclaration(p.TypeName)
            Vars("@" & p.Name.TrimStart("@"c)) = (t, ToStorage(p.Value, t))
        Next
        Dim errors As IList(Of ParseError) = Nothing
        Dim script = CType(New TSql160Parser(True).Parse(New StringReader(sql), errors), TSqlScript)
        If errors.Count > 0 Then
            ' Every parse error becomes number 102 with ScriptDom's first message. SQL Server also
            ' reports syntax errors under other numbers, such as 156.
            Throw New SqlServerError(102, errors(0).Message)
        End If
        Try
            ' Variables are cleared only once per Execute, so a variable declared before a GO
            ' stays visible in the later batches of the same call. In SQL Server each batch has
            ' its own variables, and using one from an earlier batch raises 137.
            For Each b In script.Batches
                For Each st In b.Statements
                    Dim r = New EngineStatements(Me).Run(st)
                    If r IsNot Nothing Then results.AddRange(r)
                Next
            Next
        Catch ex As Exception
            Dim e = AsSqlError(ex)
            e.Done.AddRange(results)
            Throw e
        End Try
        Return results
    End Function

    Friend Shared Function TypeOfDeclaration(typeName As String) As String
        Dim t = If(typeName, "nvarchar(4000)").Trim.ToLowerInvariant.Replace(" ", "")
        If Not t.Contains("("c) Then
            Select Case t
                Case "varchar", "char" : Return t & "(1)"
                Case "nvarchar", "nchar" : Return t & "(1)"
                Case "decimal", "numeric" : Return t & "(18,0)"
            End Select
        End If
        Return t
    End Function

    Friend Shared Function AsSqlError(ex As Exception) As SqlServerError
        If TypeOf ex Is SqlServerError Then Return CType(ex, SqlServerError)
        Dim inner = ex
        While inner.InnerException IsNot Nothing AndAlso Not TypeOf inner Is SqlServerError
            inner = inner.InnerException
        End While
        If TypeOf inner Is SqlServerError Then Return CType(inner, SqlServerError)
        Dim m = ex.Message
        If TypeOf ex Is SqliteException Then
            Dim se = CType(ex, SqliteException)
            ' Every SQLite UNIQUE failure becomes 2627, the number SQL Server gives for PRIMARY
            ' KEY and UNIQUE constraints. SQL Server reports a duplicate in a unique index as
            ' 2601.
            If m.Contains("UNIQUE constraint failed") Then Return New SqlServerError(2627, "Violation of UNIQUE KEY constraint. Cannot insert duplicate key. (" & m & ")", 14)
            If m.Contains("NOT NULL constraint failed") Then Return New SqlServerError(515, "Cannot insert the value NULL into column; column does not allow nulls. (" & m & ")")
            ' A busy or locked SQLite error becomes 1222 once the 30-second busy timeout set in
            ' the constructor runs out. SQL Server by default waits for a lock with no limit
            ' (LOCK_TIMEOUT -1) and raises 1222 only when a timeout has been set.
            If se.SqliteErrorCode = 5 OrElse se.SqliteErrorCode = 6 Then Return New SqlServerError(1222, "Lock request time out period exceeded.")
            ' A function of the translated SQL that failed reports its SQL Server error text.
            Dim i = m.IndexOf("'")
            If m.StartsWith("SQLite Error 1: '") AndAlso m.EndsWith("'.") Then m = m.Substring(i + 1, m.Length - i - 3)
            If m.StartsWith("Conversion failed when converting the") Then Return New SqlServerError(245, m)
            If m.StartsWith("Conversion failed when converting date") Then Return New SqlServerError(241, m)
            If m.StartsWith("Error converting data type") Then Return New SqlServerError(8114, m)
        End If
        ' Any other failure gets number 50000, which SQL Server uses for ad hoc RAISERROR messages
        ' rather than for its own errors.
        Return New SqlServerError(50000, m)
    End Function
End Class
