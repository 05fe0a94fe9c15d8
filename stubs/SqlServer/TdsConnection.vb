' Stand-in for Microsoft SQL Server: one client connection speaking TDS 7.4 (pre-login without encryption, login,
' SQL batches, RPC calls, transaction manager requests, attention), handing every statement to an ISqlSession.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text

Public Class TdsConnection
    Private ReadOnly _client As TcpClient
    Private ReadOnly _stream As NetworkStream
    Private ReadOnly _out As New TdsWriter
    Private _session As ISqlSession
    Private _txnId As Long

    Public Sub New(client As TcpClient, spid As Integer)
        _client = client : _stream = client.GetStream() : _out.Spid = spid
        _client.NoDelay = True
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type As Byte, status As Byte
                Dim msg = ReadMessage(type, status)
                If msg Is Nothing Then Exit Do
                Try
                    Select Case type
                        Case 18 : PreLogin()
                        Case 16 : Login(msg)
                        Case 1 : Batch(msg, status)
                        Case 3 : Rpc(msg, status)
                        Case 14 : TransactionRequest(msg)
                        ' Each request runs to completion before the next message is read, so an
                        ' attention here only gets its acknowledgement. SQL Server also cancels
                        ' the running batch.
                        Case 6 : _out.Done(TdsWriter.TOKEN_DONE, TdsWriter.DONE_ATTN, 0, 0)
                        Case Else : Throw New IOException("unsupported TDS packet type " & type)
                    End Select
                Catch ex As SqlServerException ' a request the stand-in can't read
                    _out.Message(&HAA, ex.Number, ex.State, ex.Severity, ex.Message)
                    _out.Done(TdsWriter.TOKEN_DONE, TdsWriter.DONE_ERROR, 0, 0)
                End Try
                If type <> 16 Then _out.Send(_stream)
            Loop
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException
        Catch ex As Exception
            Console.Error.WriteLine("connection " & _out.Spid & ": " & ex.ToString())
        Finally
            Try
                If _session IsNot Nothing Then _session.Close()
            Catch
            End Try
            _client.Close()
        End Try
    End Sub

    ' A whole message: the payloads of its packets up to the one marked end-of-message; Nothing when the client went away.
    Private Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim ms As New MemoryStream
        Dim hdr(7) As Byte
        Dim first = True
        Do
            If Not Fill(hdr, 8) Then Return Nothing
            If first Then type = hdr(0) : status = hdr(1) : first = False
            Dim len = (CInt(hdr(2)) << 8) Or hdr(3)
            Dim body(len - 9) As Byte
            If Not Fill(body, len - 8) Then Return Nothing
            ms.Write(body, 0, len - 8)
            If (hdr(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    Private Function Fill(buf As Byte(), count As Integer) As Boolean
        Dim got = 0
        While got < count
            Dim n = _stream.Read(buf, got, count - got)
            If n <= 0 Then Return False
            got += n
        End While
        Return True
    End Function

    Private Sub PreLogin()
        ' options: VERSION, ENCRYPTION (2 = not supported), INSTOPT (0 = instance ok), THREADID, MARS (off)
        Dim payload As Byte() = {11, 0, 7, &HD0, 0, 0, 2, 0, 0, 0, 0, 0, 0}
        Dim lens = {6, 1, 1, 4, 1}
        Dim ms As New MemoryStream
        Dim offset = lens.Length * 5 + 1
        For i = 0 To lens.Length - 1
            ms.Write({CByte(i), CByte(offset >> 8), CByte(offset And 255), 0, CByte(lens(i))}, 0, 5)
            offset += lens(i)
        Next
        ms.WriteByte(&HFF)
        ms.Write(payload, 0, payload.Length)
        _out.Raw(ms.ToArray())
    End Sub

    Private Sub Login(msg As Byte())
        Dim field = Function(at As Integer) As String
                        Dim ib = BitConverter.ToUInt16(msg, at), cch = BitConverter.ToUInt16(msg, at + 2)
                        Return Encoding.Unicode.GetString(msg, ib, cch * 2)
                    End Function
        ' The login's user name and password are not checked here, unlike SQL Server, which fails
        ' a login with wrong credentials; here only a database that cannot be opened makes the
        ' login fail.
        Dim packetSize = BitConverter.ToInt32(msg, 8)
        Dim database = field(68)
        If database = "" Then database = "LIGHTERP"
        Try
            _session = SessionFactory.Open(database, PgConnectionString)
        Catch ex As Exception
            Dim sx = TryCast(ex, SqlServerException)
            If sx Is Nothing Then Console.Error.WriteLine(ex.ToString())
            _out.Message(&HAA, If(sx Is Nothing, 4060, sx.Number), 1, 11, ex.Message)
            _out.Message(&HAA, 18456, 1, 14, "Login failed for user '" & field(40) & "'.")
            _out.Done(TdsWriter.TOKEN_DONE, TdsWriter.DONE_ERROR, 0, 0)
            _out.Send(_stream)
            Return
        End Try
        _out.EnvChange(1, _session.Database, "master")
        _out.EnvChange(7, TdsWriter.Collation, New Byte() {})
        _out.Message(&HAB, 5701, 2, 0, "Changed database context to '" & _session.Database & "'.")
        _out.LoginAck()
        If packetSize >= 512 AndAlso packetSize <= 32767 Then
            _out.EnvChange(4, CStr(packetSize), CStr(_out.PacketSize))
        End If
        _out.Done(TdsWriter.TOKEN_DONE, 0, 0, 0)
        _out.Send(_stream)
        If packetSize >= 512 AndAlso packetSize <= 32767 Then _out.PacketSize = packetSize
    End Sub

    ' ALL_HEADERS precede the request in SQL batch, RPC and transaction manager messages
    Private Shared Sub SkipHeaders(r As TdsReader)
        Dim total = r.Int32()
        r.Pos += total - 4
    End Sub

    Private Sub ResetIfAsked(status As Byte)
        ' On a reset-connection request, only an open transaction is rolled back here, unlike SQL
        ' Server, which also drops the session's temporary tables and restores its settings.
        If (status And 8) <> 0 AndAlso _session IsNot Nothing AndAlso _session.InTransaction Then _session.RollbackTransaction()
    End Sub

    Private Sub Batch(msg As Byte(), status As Byte)
        ResetIfAsked(status)
        Dim r As New TdsReader(msg)
        SkipHeaders(r)
        Dim sql = Encoding.Unicode.GetString(msg, r.Pos, msg.Length - r.Pos)
        Run(Function() _session.ExecuteBatch(sql, New List(Of SqlParam)), TdsWriter.TOKEN_DONE, False)
    End Sub

    ' Runs one statement/procedure, writes its results (or its error), transaction and database changes and the closing DONE.
    ' Returns False on error.
    Private Function Run(work As Func(Of List(Of SqlResult)), doneToken As Byte, more As Boolean, Optional afterResults As Action = Nothing) As Boolean
        Dim wasIn = _session.InTransaction, db = _session.Database
        Dim results As List(Of SqlResult) = Nothing, err As SqlServerException = Nothing
        Try
            results = work()
        Catch ex As SqlServerException
            err = ex
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString())
            err = New SqlServerException(50000, ex.Message)
        End Try
        TransactionChange(wasIn, err IsNot Nothing)
        If db <> _session.Database Then _out.EnvChange(1, _session.Database, db)
        Dim inner = If(doneToken = TdsWriter.TOKEN_DONE, TdsWriter.TOKEN_DONE, TdsWriter.TOKEN_DONEINPROC)
        If results IsNot Nothing Then
            Dim mark = _out.Mark
            Try
                For Each res In results
                    If res.Columns IsNot Nothing Then _out.ResultSet(res)
                    Dim st = TdsWriter.DONE_MORE Or If(res.RecordsAffected >= 0 OrElse res.Columns IsNot Nothing, TdsWriter.DONE_COUNT, 0)
                    _out.Done(inner, st, If(res.Columns IsNot Nothing, &HC1, &HC3), If(res.Columns IsNot Nothing, res.Rows.Count, Math.Max(0, res.RecordsAffected)))
                Next
                If afterResults IsNot Nothing Then afterResults()
            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
                _out.Mark = mark
                err = New SqlServerException(245, "Conversion failed when sending a value: " & ex.Message)
            End Try
        End If
        If err IsNot Nothing Then
            _out.Message(&HAA, err.Number, err.State, err.Severity, err.Message)
        End If
        _out.Done(doneToken, If(more, TdsWriter.DONE_MORE, 0) Or If(err IsNot Nothing, TdsWriter.DONE_ERROR, 0), 0, 0)
        Return err Is Nothing
    End Function

    Private Sub TransactionChange(wasIn As Boolean, failed As Boolean)
        Dim nowIn = _session.InTransaction
        If Not wasIn AndAlso nowIn Then
            _txnId += 1
            _out.EnvChange(8, BitConverter.GetBytes(_txnId), New Byte() {})
        ElseIf wasIn AndAlso Not nowIn Then
            _out.EnvChange(CByte(If(failed, 10, 9)), New Byte() {}, BitConverter.GetBytes(_txnId))
        End If
    End Sub

    Private Sub TransactionRequest(msg As Byte())
        Dim r As New TdsReader(msg)
        SkipHeaders(r)
        Dim request = r.UInt16()
        Dim wasIn = _session.InTransaction
        Try
            ' Only begin, commit and rollback are served, and the begin request's isolation level
            ' and name are ignored. Save-point and distributed-transaction requests get error
            ' 50000, whereas SQL Server carries them out.
            Select Case request
                Case 5 : _session.BeginTransaction()
                Case 7 : _session.CommitTransaction()
                Case 8 : _session.RollbackTransaction()
                Case Else : Throw New SqlServerException(50000, "transaction request " & request & " is not supported")
            End Select
        Catch ex As SqlServerException
            TransactionChange(wasIn, True)
            _out.Message(&HAA, ex.Number, ex.State, ex.Severity, ex.Message)
            _out.Done(TdsWriter.TOKEN_DONE, TdsWriter.DONE_ERROR, 0, 0)
            Return
        End Try
        TransactionChange(wasIn, request = 8)
        _out.Done(TdsWriter.TOKEN_DONE, 0, 0, 0)
    End Sub

    ' RPC: sp_executesql (ProcID 10) or a stored procedure by name; several calls may be batched with &H80 between them.
    Private Sub Rpc(msg As Byte(), status As Byte)
        ResetIfAsked(status)
        Dim r As New TdsReader(msg)
        SkipHeaders(r)
        Do
            Dim nameLen = r.UInt16(), name As String = Nothing, procId = 0
            If nameLen = &HFFFF Then procId = r.UInt16() Else name = r.Unicode(nameLen)
            r.UInt16() ' option flags
            Dim pars As New List(Of SqlParam), types As New List(Of SqlColumn)
            While r.Pos < msg.Length AndAlso msg(r.Pos) <> &H80 AndAlso msg(r.Pos) <> &HFF AndAlso msg(r.Pos) <> &HFE
                Dim col As SqlColumn = Nothing
                pars.Add(r.Param(col)) : types.Add(col)
            End While
            Dim more = r.Pos < msg.Length
            If more Then r.Pos += 1
            Dim retValue = 0
            Dim outputs = Sub()
                              If name IsNot Nothing OrElse procId = 10 Then _out.ReturnStatus(retValue)
                              For i = 0 To pars.Count - 1
                                  If pars(i).IsOutput Then _out.ReturnValue(i, pars(i), types(i))
                              Next
                          End Sub
            If name IsNot Nothing AndAlso procId = 0 AndAlso Not name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                Run(Function() _session.ExecuteProcedure(name, pars, retValue), TdsWriter.TOKEN_DONEPROC, more, outputs)
            ElseIf procId = 10 OrElse name IsNot Nothing Then
                ' @stmt, @params (the declarations, which the parameters' own types already carry), then the parameters
                Dim sql = Convert.ToString(pars(0).Value)
                Dim rest = pars.Skip(2).ToList()
                pars = rest : types = types.Skip(2).ToList()
                Run(Function() _session.ExecuteBatch(sql, rest), TdsWriter.TOKEN_DONEPROC, more, outputs)
            Else
                ' Procedure ids other than 10, such as those of sp_prepare or sp_execute, end here
                ' with error 2812, unlike SQL Server, which runs them.
                Dim err As New SqlServerException(2812, "Could not find stored procedure with id " & procId & ".")
                _out.Message(&HAA, err.Number, err.State, err.Severity, err.Message)
                _out.Done(TdsWriter.TOKEN_DONEPROC, TdsWriter.DONE_ERROR Or If(more, TdsWriter.DONE_MORE, 0), 0, 0)
            End If
            If Not more Then Exit Do
        Loop
    End Sub
End Class
