' Stand-in for System.Data.OleDb with the SQLOLEDB provider (Mono's OleDb is not implemented): the connection, its
' transaction, connection string builder and errors, handing on to System.Data.SqlClient against the same server.
Imports System.Data.Common
Imports System.Data.SqlClient

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbConnection
        Implements IDisposable
        Friend Sql As SqlConnection
        Public Property ConnectionString As String = ""

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Sql Is Nothing, ConnectionState.Closed, Sql.State)
            End Get
        End Property

        ' The SQLOLEDB keywords Data Source (host,port), Initial Catalog, User ID, Password and Connect Timeout map over.
        Public Sub Open()
            ' Provider is neither required nor read here, unlike the real OleDbConnection, which
            ' rejects a connection string without it; keywords outside this list are dropped.
            Dim ole As New DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
            Dim cs As New SqlConnectionStringBuilder
            For Each key In {"Data Source", "Initial Catalog", "User ID", "Password", "Connect Timeout", "Persist Security Info"}
                Dim v As Object = Nothing
                If ole.TryGetValue(key, v) Then cs(key) = v
            Next
            ' Calling Open again just replaces Sql with a new connection, where the real class
            ' throws InvalidOperationException on a connection that is already open.
            Sql = New SqlConnection(cs.ConnectionString)
            Try
                Sql.Open()
            Catch ex As SqlException
                Throw OleDbException.FromSql(ex, True)
            End Try
        End Sub

        Public Sub Close()
            If Sql IsNot Nothing Then Sql.Close()
        End Sub

        Public Function BeginTransaction(isolationLevel As IsolationLevel) As OleDbTransaction
            Try
                ' Before Open, Sql is Nothing and this throws NullReferenceException, where the
                ' real class throws InvalidOperationException for a closed connection.
                Return New OleDbTransaction With {.Sql = Sql.BeginTransaction(isolationLevel)}
            Catch ex As SqlException
                Throw OleDbException.FromSql(ex, False)
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public NotInheritable Class OleDbTransaction
        Implements IDisposable
        Friend Sql As SqlTransaction

        Public Sub Commit()
            Try
                Sql.Commit()
            Catch ex As SqlException
                Throw OleDbException.FromSql(ex, False)
            End Try
        End Sub

        Public Sub Rollback()
            Try
                Sql.Rollback()
            Catch ex As SqlException
                Throw OleDbException.FromSql(ex, False)
            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Sql.Dispose()
        End Sub
    End Class

    Public NotInheritable Class OleDbConnectionStringBuilder
        Inherits DbConnectionStringBuilder

        Private Property Value(key As String) As String
            Get
                Dim v As Object = Nothing
                Return If(TryGetValue(key, v), Convert.ToString(v), "")
            End Get
            Set(v As String)
                Me(key) = v
            End Set
        End Property
        Public Property DataSource As String
            Get
                Return Value("Data Source")
            End Get
            Set(v As String)
                Value("Data Source") = v
            End Set
        End Property
        Public Property Provider As String
            Get
                Return Value("Provider")
            End Get
            Set(v As String)
                Value("Provider") = v
            End Set
        End Property
        Public Property PersistSecurityInfo As Boolean
            Get
                Return Value("Persist Security Info").Equals("True", StringComparison.OrdinalIgnoreCase)
            End Get
            Set(v As Boolean)
                Value("Persist Security Info") = v.ToString()
            End Set
        End Property
    End Class

    ' ErrorCode carries the OLE DB HRESULT that SQLOLEDB reports for the server's error number.
    Public NotInheritable Class OleDbException
        Inherits DbException
        Public ReadOnly Property Errors As New OleDbErrorCollection

        Private Sub New(message As String, hresult As Integer)
            MyBase.New(message, hresult)
        End Sub

        Friend Shared Function FromSql(ex As SqlException, connecting As Boolean) As OleDbException
            Dim hr As Integer, state As String
            Select Case ex.Number
                Case 18456, 18452, 18470, 18486, 18487, 18488
                    hr = -2147217843 : state = "28000"              ' DB_SEC_E_AUTH_FAILED: login failed
                Case 2627, 2601, 547, 515
                    hr = -2147217873 : state = "23000"              ' DB_E_INTEGRITYVIOLATION: duplicate key, constraint
                Case 8152
                    hr = -2147217833 : state = "22001"              ' string or binary data would be truncated
                Case -2
                    hr = If(connecting, -2147467259, -2147217871) : state = "HYT00" ' timeout
                Case Else
                    hr = If(connecting, -2147467259, -2147217900) : state = If(connecting, "08001", "42000") ' E_FAIL / DB_E_ERRORSINCOMMAND
            End Select
            Dim e As New OleDbException(ex.Errors(0).Message, hr)
            For Each er As SqlError In ex.Errors
                e.Errors.List.Add(New OleDbError With {.Message = er.Message, .NativeError = er.Number, .Source = "Microsoft OLE DB Provider for SQL Server", .SQLState = state})
            Next
            Return e
        End Function
    End Class

    Public NotInheritable Class OleDbErrorCollection
        Friend ReadOnly List As New List(Of OleDbError)
        Default Public ReadOnly Property Item(index As Integer) As OleDbError
            Get
                Return List(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
    End Class

    Public NotInheritable Class OleDbError
        Public Property Message As String
        Public Property NativeError As Integer
        Public Property Source As String
        Public Property SQLState As String
    End Class

End Namespace
