' Stand-in for Microsoft SQL Server: the contract between the TDS layer (Program.vb, Tds*.vb) and the T-SQL engine (Engine*.vb).
Public Class SqlColumn                    ' one column of a result set, described with SQL Server types
    Public Name As String                 ' as the query wrote it (alias or column name; "" when none)
    Public SqlType As String              ' one of: "int","bigint","smallint","tinyint","bit","decimal","float","real","money",
                                          '         "datetime","date","nvarchar","varchar","nchar","ntext","varbinary","uniqueidentifier"
    Public MaxLength As Integer           ' chars for n/varchar (-1 = max), 0 otherwise
    Public Precision As Byte, Scale As Byte ' for decimal
End Class
Public Class SqlResult                    ' one entry per SELECT result set, or per row count (DONE) of INSERT/UPDATE/DELETE
    Public Columns As List(Of SqlColumn)  ' Nothing when this is only a row count
    Public Rows As New List(Of Object())  ' values as .NET objects (Integer, Long, Decimal, Double, Boolean, DateTime, String, Byte()), DBNull.Value for NULL
    Public RecordsAffected As Integer = -1 ' rows for INSERT/UPDATE/DELETE; row count for SELECT
End Class
Public Class SqlParam                     ' a parameter of an RPC call (sp_executesql or a stored procedure)
    Public Name As String                 ' with the '@'
    Public Value As Object                ' DBNull.Value for NULL
    Public SqlType As String              ' as above
    Public IsOutput As Boolean
End Class
Public Class SqlServerException : Inherits Exception   ' becomes a TDS ERROR token
    Public Number As Integer              ' 2627 dup PK/unique constraint, 2601 dup unique index, 8152 truncation, 208 invalid object, 207 invalid column, 102 syntax, 50000 RAISERROR/other
    Public Severity As Byte = 16, State As Byte = 1
    Public Sub New(number As Integer, message As String)
        MyBase.New(message) : Me.Number = number
    End Sub
End Class
Public Interface ISqlSession               ' one per TDS connection (login); not thread-shared
    ' Runs a T-SQL batch (SQL Batch packet, or sp_executesql's statement with its parameters).
    ' Returns results in order. On error: throws SqlServerException after rolling back the statement (and the open transaction when SQL Server would).
    Function ExecuteBatch(sql As String, parameters As IList(Of SqlParam)) As List(Of SqlResult)
    ' RPC call of a stored procedure by name (CommandType.StoredProcedure); output params' Value updated in place; ReturnValue via out arg.
    Function ExecuteProcedure(name As String, parameters As IList(Of SqlParam), ByRef returnValue As Integer) As List(Of SqlResult)
    Sub BeginTransaction()                 ' also reachable from T-SQL "BEGIN TRAN" inside a batch
    Sub CommitTransaction()
    Sub RollbackTransaction()
    ReadOnly Property InTransaction As Boolean
    ReadOnly Property Database As String
    Sub Close()
End Interface
