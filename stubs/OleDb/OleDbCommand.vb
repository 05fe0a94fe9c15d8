' Stand-in for System.Data.OleDb with the SQLOLEDB provider (Mono's OleDb is not implemented): commands with positional
' "?" parameters, run through System.Data.SqlClient, and the data adapter.
Imports System.Data.SqlClient
Imports System.Text

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbCommand
        Implements IDisposable
        Public Property CommandText As String = ""
        Public Property CommandType As CommandType = CommandType.Text
        Public Property Connection As OleDbConnection
        Public Property Transaction As OleDbTransaction
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        ' The "?" markers outside literals, quoted names and comments become @p1, @p2, ... bound in the parameters' order.
        Private Function Build() As SqlCommand
            Dim sb As New StringBuilder, n = 0, i = 0, t = CommandText
            While i < t.Length
                Dim c = t(i), close As String = Nothing
                If c = "'"c Then
                    close = "'"
                ElseIf c = """"c Then
                    close = """"
                ElseIf c = "["c Then
                    close = "]"
                ElseIf c = "-"c AndAlso i + 1 < t.Length AndAlso t(i + 1) = "-"c Then
                    close = vbLf
                ElseIf c = "/"c AndAlso i + 1 < t.Length AndAlso t(i + 1) = "*"c Then
                    close = "*/"
                End If
                If close IsNot Nothing Then
                    Dim e = t.IndexOf(close, i + 1, StringComparison.Ordinal)
                    e = If(e < 0, t.Length, e + close.Length)
                    sb.Append(t, i, e - i) : i = e
                ElseIf c = "?"c Then
                    n += 1 : sb.Append("@p" & n) : i += 1
                Else
                    sb.Append(c) : i += 1
                End If
            End While
            ' When Connection is Nothing, this line throws NullReferenceException, whereas the
            ' real OleDbCommand throws InvalidOperationException for a command with no connection
            ' set.
            Dim cmd As New SqlCommand(sb.ToString(), Connection.Sql) With {.CommandType = CommandType}
            If Transaction IsNot Nothing AndAlso Transaction.Sql.Connection IsNot Nothing Then cmd.Transaction = Transaction.Sql
            For k = 0 To Math.Min(n, Parameters.Count) - 1
                cmd.Parameters.AddWithValue("@p" & (k + 1), If(Parameters(k).Value, DBNull.Value))
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Try
                Return Build().ExecuteNonQuery()
            Catch ex As SqlException
                Throw OleDbException.FromSql(ex, False)
            End Try
        End Function

        Public Function ExecuteScalar() As Object
            Try
                Return Build().ExecuteScalar()
            Catch ex As SqlException
                Throw OleDbException.FromSql(ex, False)
            End Try
        End Function

        ' The first result set is read whole, so the connection is free for other commands while the reader is open
        ' (SQLOLEDB opens a further connection for them).
        Public Function ExecuteReader() As OleDbDataReader
            Try
                Using r = Build().ExecuteReader()
                    Dim names(r.FieldCount - 1) As String
                    For k = 0 To names.Length - 1 : names(k) = r.GetName(k) : Next
                    Dim rows As New List(Of Object())
                    While r.Read()
                        Dim row(r.FieldCount - 1) As Object
                        r.GetValues(row)
                        rows.Add(row)
                    End While
                    Return New OleDbDataReader(names, rows)
                End Using
            Catch ex As SqlException
                Throw OleDbException.FromSql(ex, False)
            End Try
        End Function

        ''' <summary>
        ''' Dispose does nothing in this stub.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public NotInheritable Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Private ReadOnly _list As New List(Of OleDbParameter)
        Default Public ReadOnly Property Item(index As Integer) As OleDbParameter
            Get
                Return _list(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property
        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            _list.Add(p)
            Return p
        End Function
        Public Sub Clear()
            _list.Clear()
        End Sub
    End Class

    ''' <summary>
    ''' This stub adapter has only Dispose, and it does nothing; there is no constructor taking a
    ''' command and no Fill or Update as the real OleDbDataAdapter has.
    ''' </summary>
    Public NotInheritable Class OleDbDataAdapter
        Implements IDisposable
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
