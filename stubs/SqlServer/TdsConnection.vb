' Stand-in for SQL Server: one client connection speaking TDS 7.4 (pre-login, SQL login, batches, RPC, transactions, attention).
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading

Public Class TdsConnection
    Private Shared _lastTransaction As Long

    Private ReadOnly _client As TcpClient
    Private ReadOnly _stream As NetworkStream
    Private ReadOnly _engine As ISqlEngine
    Private ReadOnly _user, _password As String
    Private _session As ISqlSession
    Private _loginDatabase As String
    Private _packetSize As Integer = 4096, _loginPacketSize As Integer = 4096
    Private _transaction As Long

    Public Sub New(client As TcpClient, engine As ISqlEngine, user As String, password As String)
        _client = client
        _client.NoDelay = True
        _stream = client.GetStream()
        _engine = engine
        _user = user
        _password = password
    End Sub

    Public Sub Serve()
        Try
            Dim type, status As Integer
            Do
                Dim message = ReadMessage(type, status)
                If message Is Nothing Then Exit Do
                Dim w As New TdsWriter
                If (status And &H8) <> 0 Then ResetConnection(w)
                Dim r As New TdsReader(message)
                Select Case type
                    Case 18 : PreLogin(w)
                    Case 16
                        If Not Login(r, w) Then w.Send(_stream, _packetSize) : Exit Do
                    Case 1
                        r.SkipAllHeaders()
                        Run(w, r.Chars((message.Length - r.Pos) \ 2), New List(Of SqlValueParam), False, False)
                    Case 3 : Rpc(r, w)
                    Case 14 : TransactionRequest(r, w)
                    Case 6 : w.Done(&HFD, TdsWriter.DoneAttn, 0, 0)
                    Case Else : Exit Do
                End Select
                w.Send(_stream, _packetSize)
                If type = 16 Then _packetSize = _loginPacketSize
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine(ex)
        Finally
            If _session IsNot Nothing Then _session.Close()
            _client.Close()
        End Try
    End Sub

    ''' <summary>The payload of the next message, its packets joined; Nothing when the client is gone.</summary>
    Private Function ReadMessage(ByRef type As Integer, ByRef status As Integer) As Byte()
        Dim all As New MemoryStream
        Dim header(7) As Byte
        Dim first = True
        Do
            If Not Fill(header) Then Return Nothing
            If first Then type = header(0) : status = header(1) : first = False
            Dim body((CInt(header(2)) << 8 Or header(3)) - 9) As Byte
            If Not Fill(body) Then Return Nothing
            all.Write(body, 0, body.Length)
            If (header(1) And 1) <> 0 Then Return all.ToArray()
        Loop
    End Function

    Private Function Fill(buffer As Byte()) As Boolean
        Dim done = 0
        While done < buffer.Length
            Dim n = _stream.Read(buffer, done, buffer.Length - done)
            If n = 0 Then Return False
            done += n
        End While
        Return True
    End Function

    Private Sub PreLogin(w As TdsWriter)
        ' VERSION, ENCRYPTION (not supported: no TLS), INSTOPT, THREADID, MARS (off)
        Dim options = {(0, New Byte() {16, 0, 0, 0, 0, 0}), (1, New Byte() {2}), (2, New Byte() {0}), (3, New Byte() {}), (4, New Byte() {0})}
        Dim offset = options.Length * 5 + 1
        For Each o In options
            w.U8(o.Item1)
            w.U8(offset >> 8) : w.U8(offset And &HFF)
            w.U8(0) : w.U8(o.Item2.Length)
            offset += o.Item2.Length
        Next
        w.U8(&HFF)
        For Each o In options
            w.Bytes(o.Item2)
        Next
    End Sub

    Private Function Login(r As TdsReader, w As TdsWriter) As Boolean
        Dim data = r.Data
        Dim text = Function(at As Integer) Encoding.Unicode.GetString(data, BitConverter.ToUInt16(data, at), 2 * BitConverter.ToUInt16(data, at + 2))
        Dim user = text(40)
        Dim pw(2 * BitConverter.ToUInt16(data, 46) - 1) As Byte
        Array.Copy(data, BitConverter.ToUInt16(data, 44), pw, 0, pw.Length)
        For i = 0 To pw.Length - 1
            Dim b = pw(i) Xor &HA5
            pw(i) = CByte(((b << 4) Or (b >> 4)) And &HFF)
        Next
        If user <> _user OrElse Encoding.Unicode.GetString(pw) <> _password Then
            w.Error(18456, 1, 14, $"Login failed for user '{user}'.")
            w.Done(&HFD, TdsWriter.DoneError, 0, 0)
            Return False
        End If
        _loginDatabase = text(68)
        ' An empty database name opens MASTERDB here, whereas SQL Server would open the login's
        ' default database.
        If _loginDatabase = "" Then _loginDatabase = "MASTERDB"
        Try
            _session = _engine.Open(_loginDatabase)
        Catch ex As SqlServerError
            w.Error(ex.Number, 1, ex.Severity, ex.Message)
            w.Done(&HFD, TdsWriter.DoneError, 0, 0)
            Return False
        End Try
        Dim requested = BitConverter.ToInt32(data, 8)
        If requested >= 512 AndAlso requested <= 32767 Then _loginPacketSize = requested
        w.EnvChange(1, _session.Database, "master")
        w.EnvChange(7, TdsTypes.Collation, New Byte() {})
        Dim name = "SqlServer stand-in"
        w.U8(&HAD)
        w.U16(1 + 4 + 1 + 2 * name.Length + 4)
        w.U8(1)
        w.Bytes({&H74, 0, 0, 4})
        w.BText(name)
        ' The version in LOGINACK is fixed, with major number 16. SQL Server reports its own
        ' build.
        w.Bytes({16, 0, 0, 0})
        w.EnvChange(4, _loginPacketSize.ToString(), "4096")
        w.Done(&HFD, 0, 0, 0)
        Return True
    End Function

    ''' <summary>A pooled connection taken up again: an open transaction is rolled back and the login's database comes back.</summary>
    Private Sub ResetConnection(w As TdsWriter)
        ' Only the open transaction and the current database are restored here. SQL Server's
        ' connection reset also clears session state such as SET options and temporary tables,
        ' which this stub does not touch.
        If _session.InTransaction Then
            _session.RollbackTransaction()
            EndTransaction(w, 10)
        End If
        If Not String.Equals(_session.Database, _loginDatabase, StringComparison.OrdinalIgnoreCase) Then
            _session.Close()
            _session = _engine.Open(_loginDatabase)
        End If
    End Sub

    Private Sub Rpc(r As TdsReader, w As TdsWriter)
        r.SkipAllHeaders()
        Do
            Dim nameLength = r.U16()
            ' Of the procedure IDs SQL Server accepts, only 10 (sp_executesql) is recognised here.
            ' Others, such as sp_prepare or sp_execute, get the name ?.
            Dim name = If(nameLength = &HFFFF, If(r.U16() = 10, "sp_executesql", "?"), r.Chars(nameLength))
            r.U16()
            Dim values As New List(Of SqlValueParam)
            While Not r.AtEnd AndAlso r.Data(r.Pos) <> &HFF AndAlso r.Data(r.Pos) <> &H80
                Dim p As New SqlValueParam With {.Name = r.Chars(r.U8())}
                ' The status flags are read and ignored, so output parameters never come back as
                ' RETURNVALUE tokens, as they do from SQL Server.
                r.U8()
                p.Value = r.TypedValue(p.TypeName)
                values.Add(p)
            End While
            Dim more = Not r.AtEnd
            If more Then r.Pos += 1
            If name.EndsWith("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                Dim declared = If(values.Count > 1, Declarations(CStr(values(1).Value)), New Dictionary(Of String, String))
                Dim params = values.Skip(2).ToList()
                For i = 0 To params.Count - 1
                    If params(i).Name = "" Then params(i).Name = declared.Keys.ElementAtOrDefault(i)
                    Dim t As String = Nothing
                    If params(i).Name IsNot Nothing AndAlso declared.TryGetValue(params(i).Name, t) Then params(i).TypeName = t
                Next
                Run(w, CStr(values(0).Value), params, True, more)
            Else
                Run(w, "EXEC " & name & " " & String.Join(", ", values.Select(Function(p) p.Name & " = " & p.Name)), values, True, more)
            End If
        Loop While Not r.AtEnd
    End Sub

    ''' <summary>Parameter names and their declared types from the @params text of sp_executesql.</summary>
    Private Shared Function Declarations(text As String) As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each m As Match In Regex.Matches(If(text, ""), "(@\w+)\s+(\w+(\s*\([^)]*\))?)")
            result(m.Groups(1).Value) = m.Groups(2).Value.Replace(" ", "")
        Next
        Return result
    End Function

    ''' <summary>Runs a batch and writes its results; inProc for the statements of an RPC, more when another RPC follows.</summary>
    Private Sub Run(w As TdsWriter, sql As String, params As List(Of SqlValueParam), inProc As Boolean, more As Boolean)
        Dim results As List(Of StatementResult)
        Dim failure As SqlServerError = Nothing
        Try
            results = _session.Execute(sql, params)
        Catch ex As SqlServerError
            failure = ex
            results = ex.Done
        Catch ex As Exception
            failure = New SqlServerError(50000, ex.Message)
            results = failure.Done
        End Try
        Dim shown = results.Where(Function(x) x.Columns IsNot Nothing OrElse x.RowCount >= 0).ToList()
        For i = 0 To shown.Count - 1
            Dim result = shown(i)
            If result.Columns IsNot Nothing Then
                TdsTypes.WriteColumns(w, result.Columns)
                For Each row In result.Rows
                    TdsTypes.WriteRow(w, result.Columns, row)
                Next
            End If
            Dim status = If(result.RowCount >= 0, TdsWriter.DoneCount, 0) Or
                If(inProc OrElse failure IsNot Nothing OrElse i < shown.Count - 1, TdsWriter.DoneMore, 0)
            w.Done(If(inProc, &HFF, &HFD), status, If(result.Columns IsNot Nothing, &HC1, &HC3), Math.Max(result.RowCount, 0))
        Next
        If failure IsNot Nothing Then w.Error(failure.Number, 1, failure.Severity, failure.Message)
        If inProc Then
            ' The return status is always 0 here, whereas SQL Server sends the procedure's actual
            ' return code.
            If failure Is Nothing Then w.U8(&H79) : w.I32(0)
            w.Done(&HFE, If(failure Is Nothing, 0, TdsWriter.DoneError) Or If(more, TdsWriter.DoneMore, 0), &HE0, 0)
        ElseIf failure IsNot Nothing OrElse shown.Count = 0 Then
            w.Done(&HFD, If(failure Is Nothing, 0, TdsWriter.DoneError), 0, 0)
        End If
    End Sub

    ''' <summary>The transaction manager requests behind BeginTransaction, Commit and Rollback.</summary>
    Private Sub TransactionRequest(r As TdsReader, w As TdsWriter)
        r.SkipAllHeaders()
        Dim request = r.U16()
        Try
            Select Case request
                Case 5
                    ' The isolation level and transaction name are read and dropped. SQL Server
                    ' applies the requested isolation level.
                    r.U8() : r.Chars(r.U8())
                    BeginTransaction(w)
                Case 7, 8
                    ' The name is discarded, so a rollback to a named savepoint rolls back the
                    ' whole transaction, unlike in SQL Server.
                    r.Chars(r.U8())
                    Dim beginNew = (r.U8() And 1) <> 0
                    If request = 7 Then _session.CommitTransaction() Else _session.RollbackTransaction()
                    EndTransaction(w, If(request = 7, 9, 10))
                    If beginNew Then BeginTransaction(w)
                Case Else
                    ' Savepoint, promotion and distributed-transaction requests, which SQL Server
                    ' handles, fail here with error 8524.
                    Throw New SqlServerError(8524, $"The transaction request {request} is not supported.")
            End Select
            w.Done(&HFD, 0, 0, 0)
        Catch ex As SqlServerError
            w.Error(ex.Number, 1, ex.Severity, ex.Message)
            w.Done(&HFD, TdsWriter.DoneError, 0, 0)
        End Try
    End Sub

    Private Sub BeginTransaction(w As TdsWriter)
        _session.BeginTransaction()
        _transaction = Interlocked.Increment(_lastTransaction)
        w.EnvChange(8, BitConverter.GetBytes(_transaction), New Byte() {})
    End Sub

    ''' <summary>ENVCHANGE 9 (commit) or 10 (rollback) with the ended transaction's descriptor.</summary>
    Private Sub EndTransaction(w As TdsWriter, type As Integer)
        w.EnvChange(type, New Byte() {}, BitConverter.GetBytes(_transaction))
        _transaction = 0
    End Sub
End Class
