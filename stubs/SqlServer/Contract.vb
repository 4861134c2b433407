' Stand-in for SQL Server: the shapes passed between the TDS listener (Tds*.vb) and the SQL engine (Engine*.vb).

''' <summary>A parameter of an RPC call (sp_executesql), as declared in its @params text.</summary>
Public Class SqlValueParam
    ''' <summary>With the @.</summary>
    Public Name As String
    ''' <summary>As declared, e.g. "nvarchar(4000)", "int", "datetime", "decimal(18,4)", "bit".</summary>
    Public TypeName As String
    ''' <summary>DBNull.Value for NULL; otherwise Integer, Long, Short, Byte, Boolean, Decimal, Double, String, DateTime, TimeSpan or Byte().</summary>
    Public Value As Object
End Class

Public Class ResultColumn
    Public Name As String
    ''' <summary>The SQL Server type: int, bigint, smallint, tinyint, bit, decimal(p,s), float, nvarchar(n|max), varchar(n|max), datetime, date, time, varbinary(n|max).</summary>
    Public TypeName As String
    Public Nullable As Boolean = True
End Class

Public Class StatementResult
    ''' <summary>Nothing when the statement returns no rows.</summary>
    Public Columns As List(Of ResultColumn)
    ''' <summary>Values of the .NET type that fits each column's TypeName (Integer, Long, Short, Byte, Boolean, Decimal, Double, String, DateTime, TimeSpan, Byte()); DBNull.Value for NULL.</summary>
    Public Rows As New List(Of Object())
    ''' <summary>Rows affected or returned; -1 when no count is to be sent (DECLARE, SET, ...).</summary>
    Public RowCount As Long = -1
End Class

Public Class SqlServerError
    Inherits Exception
    Public ReadOnly Number As Integer
    Public ReadOnly Severity As Integer
    ''' <summary>What the batch's earlier statements gave before the failing one.</summary>
    Public ReadOnly Done As New List(Of StatementResult)

    Public Sub New(number As Integer, message As String, Optional severity As Integer = 16)
        MyBase.New(message)
        Me.Number = number
        Me.Severity = severity
    End Sub
End Class

''' <summary>One client connection's view of the server.</summary>
Public Interface ISqlSession
    ''' <summary>The current database (the login's, or the last USE).</summary>
    ReadOnly Property Database As String
    ''' <summary>Runs a batch of one or more statements. Throws SqlServerError on failure.</summary>
    Function Execute(sql As String, params As IList(Of SqlValueParam)) As List(Of StatementResult)
    ReadOnly Property InTransaction As Boolean
    Sub BeginTransaction()
    Sub CommitTransaction()
    Sub RollbackTransaction()
    ''' <summary>Ends the session; an open transaction is rolled back.</summary>
    Sub Close()
End Interface

Public Interface ISqlEngine
    ''' <summary>Opens a session on a database; throws SqlServerError (4060) when there is no such database.</summary>
    Function Open(database As String) As ISqlSession
End Interface
