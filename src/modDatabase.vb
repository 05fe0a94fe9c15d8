' Holds one shared OLE DB connection, command, reader and transaction that the whole program uses
' to reach a SQL Server database through the SQLOLEDB provider. funcDataBaseConnect builds the
' connection string from registry-backed path, port and catalog values and opens OleCon, and
' funcDatabaseClose tears the shared objects down. The query methods and Add_Emp_His all reuse
' OleCmd on OleCon, so callers must connect first and run one command at a time, closing any open
' reader before the next. Each write method runs its statement in its own ReadCommitted
' transaction kept in OleTrans, and reports failures with message boxes and integer status codes
' instead of throwing.
Imports System.Data.SqlClient 'SQLOLEDB용
Imports System.Data.OleDb    'OLEDB용

''' <summary>
''' Friend, so these shared members are visible everywhere in this assembly but not outside it.
''' </summary>
Friend Module modDatabase
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '공통 - 모든데이터베이스 제품 공통
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Public ConStr As String       'DB Connection String 선언
    ''' <summary>
    ''' Single connection shared by every query method; funcDatabaseClose sets it to Nothing and
    ''' funcDataBaseConnect creates a new one when it finds Nothing.
    ''' </summary>
    Public OleCon As New OleDbConnection 'OLEDB Connection
    ''' <summary>
    ''' Shared command reused by every query, so whatever is left in its Parameters collection is
    ''' sent with the next statement; callers clear it before binding their own values and again
    ''' afterwards.
    ''' </summary>
    Public OleCmd As New OleDbCommand  'DB Command
    Public OleAdt As New OleDbDataAdapter
    Public OleDst As New DataSet
    ''' <summary>
    ''' Module-level reader that the modDbFunction lookups pass ByRef to RunQrySelect; it must be
    ''' closed before another command runs on OleCon.
    ''' </summary>
    Public OleRdr As OleDbDataReader  'OLEDB DataReader
    ''' <summary>
    ''' Holds the most recent transaction and is not reset after Commit, so RollbackOleTrans may
    ''' find one that has already finished.
    ''' </summary>
    Public OleTrans As OleDbTransaction '트렌젝션 개체

    Dim DbUserId As String
    Dim DbDataSource As String
    Dim DbUserPassword As String
    Dim DbInitialCatalog As String
    Dim DbConnectionTimeout As Integer

    ''' <summary>
    ''' These builders are module-level, so their entries persist between calls to
    ''' funcDataBaseConnect; only the OLE DB builder feeds OleCon.
    ''' </summary>
    Public OleConnectString As New OleDbConnectionStringBuilder 'OLEDB
    Public SqlConnectString As New SqlConnectionStringBuilder   'SQLOLEDB

    Public imsitbl As DataTable

    ''' <summary>
    ''' Returns the path alone when the port setting comes back empty, otherwise path and port
    ''' joined by a comma, e.g. path SRV01 and port 1433 give SRV01,1433, the form SQL Server uses
    ''' for an explicit port.
    ''' </summary>
    Public Function GetDbPathString() As String
        '데이타베이스 Location
        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "DATABASEPORT", "49512") = "" Then
            Return Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "DATABASEPATH", "Localhost")
        Else
            Return Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "DATABASEPATH", "Localhost") & "," & Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "DATABASEPORT", "49512")
        End If
    End Function

    ''' <summary>
    ''' Trims the stored catalog name; an empty result makes funcDataBaseConnect fall back to its
    ''' fixed default catalog.
    ''' </summary>
    Public Function GetDbNameString() As String
        Return Trim(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "DATABASENAME", ""))
    End Function

    ''' <summary>
    ''' Builds the OLE DB connection string and opens OleCon, returning True only when Open succeeds
    ''' or the connection is already open. An OleDbException shows a message and leaves the result
    ''' False, while other exception types from Open propagate to the caller.
    ''' </summary>
    Public Function funcDataBaseConnect() As Boolean
        '데이타베이스 계정
        DbUserId = "sa"
        DbUserPassword = "<DB_PASSWORD>"

        Dim strDBNAME As String

        strDBNAME = GetDbNameString()

        ' A blank or whitespace-only name falls back to the fixed catalog name; otherwise the
        ' trimmed name is used.
        DbInitialCatalog = IIf(Trim(strDBNAME) = "", "LIGHTERP", Trim(strDBNAME))

        ' Connect timeout in seconds, so an unreachable server fails after about five seconds.
        DbConnectionTimeout = 5

        Dim Connect_Status As Boolean

        '함수 허두 시점에서는 Database Open Connection 상태가 아님..
        Connect_Status = False

        ' Fills the SqlConnectionStringBuilder with the same settings. Any exception while setting
        ' them is caught and ignored, so the OLE DB setup below still runs.
        Try
            'SQLOLEDB용 초기화
            SqlConnectString.DataSource = GetDbPathString()
            SqlConnectString.UserID = DbUserId
            SqlConnectString.Password = DbUserPassword
            SqlConnectString.InitialCatalog = DbInitialCatalog
            SqlConnectString.PersistSecurityInfo = True
            SqlConnectString.ConnectTimeout = DbConnectionTimeout
            Cursor.Current = Cursors.Default
        Catch ex As Exception
        End Try

        ' funcDatabaseClose leaves OleCon as Nothing, so reconnecting after a close needs a fresh
        ' instance here.
        If OleCon Is Nothing Then OleCon = New OleDbConnection
        '기존 접속이 있을경우 접속을해제..
        If OleCon.State = ConnectionState.Open Then
            OleCon.Close()
        End If

        'OLEDB용 초기화
        OleConnectString.DataSource = GetDbPathString()
        ' SQLOLEDB.1 selects the SQL Server OLE DB provider. Credentials, catalog and timeout are
        ' then added as plain key/value entries.
        OleConnectString.Provider = "SQLOLEDB.1"
        OleConnectString.PersistSecurityInfo = True
        OleConnectString.Add("User ID", DbUserId)
        OleConnectString.Add("password", DbUserPassword)
        OleConnectString.Add("Initial Catalog", DbInitialCatalog)
        OleConnectString.Add("Connect Timeout", DbConnectionTimeout)

        ' The string is copied from the builder only here, after every entry has been set, so
        ' later builder changes do not reach OleCon until the next connect.
        OleCon.ConnectionString = OleConnectString.ConnectionString
        Debug.Print(OleConnectString.DataSource)
        Try
            If OleCon.State <> ConnectionState.Open Then
                Cursor.Current = Cursors.WaitCursor     '커서를 모래시계로 설정
                ' Open can block for up to the connect timeout, which is why the wait cursor is
                ' set just before it.
                OleCon.Open()
                Connect_Status = True    ' 데이타 베이스 접속완료
            ElseIf OleCon.State = ConnectionState.Open Then
                Connect_Status = True    ' 데이타 베이스 접속완료
            End If
        Catch ex As OleDbException
            Cursor.Current = Cursors.Default        '커서를 기본커서로 설정

            ' ErrorCode selects the message. One known code gets a timed-out-connection text with
            ' network, server address and server-running checks, another gets a database-account
            ' login error, and any other code shows the raw message with the first provider
            ' error's SQLState in the title.
            Select Case ex.ErrorCode
                Case -2147467259
                    Dim MsgStr As String = ""

                    MsgStr = MsgStr & "------------------------------------------------------" & vbNewLine
                    MsgStr = MsgStr & "접속시도 시간초과 오류입니다." & vbNewLine
                    MsgStr = MsgStr & "------------------------------------------------------" & vbNewLine
                    MsgStr = MsgStr & "1.서버컴퓨터와 사용자컴퓨터의 인터넷 회선을 점검해보세요." & vbNewLine
                    MsgStr = MsgStr & "2.서버의 IP 또는 도메인을 점검해보세요." & vbNewLine
                    MsgStr = MsgStr & "3.서버의 데이타베이스가 실행중인지 점검해보세요." & vbNewLine
                    MsgStr = MsgStr & "------------------------------------------------------" & vbNewLine
                    MsgStr = MsgStr & "점검후 계속 접속 안될 시 관리자에게 문의하세요." & vbNewLine
                    MsgStr = MsgStr & "" & vbNewLine
                    MsgStr = MsgStr & "관리자에게 문의시 인터넷 공유기 사용여부를 알려주세요." & vbNewLine
                    MsgStr = MsgStr & "------------------------------------------------------" & vbNewLine
                    MsgStr = MsgStr & "추가 상세 정보" & vbNewLine
                    MsgStr = MsgStr & ex.Message
                    MessageBox.Show(MsgStr, "데이타베이스 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case -2147217843
                    Dim MsgStr As String = ""

                    MsgStr = MsgStr & "------------------------------------------------------" & vbNewLine
                    MsgStr = MsgStr & "DB 시스템계정 접속 오류입니다." & vbNewLine
                    MsgStr = MsgStr & "------------------------------------------------------" & vbNewLine
                    MsgStr = MsgStr & "관리자에게 문의하세요." & vbNewLine
                    MsgStr = MsgStr & "------------------------------------------------------" & vbNewLine
                    MessageBox.Show(MsgStr, "데이타베이스 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case Else
                    MessageBox.Show(ex.Message, "데이타베이스 에러-e" & ex.Errors(0).SQLState.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        End Try

        Return Connect_Status
    End Function

    ''' <summary>
    ''' Disposes the transaction, dataset, adapter and command, closes the reader and the
    ''' connection, and sets only OleRdr and OleCon to Nothing. All steps share one Try, so an
    ''' exception at one step silently skips the steps after it.
    ''' </summary>
    Public Sub funcDatabaseClose()

        Try

            If Not IsNothing(OleTrans) Then OleTrans.Dispose()
            If Not IsNothing(OleDst) Then OleDst.Dispose()
            If Not IsNothing(OleAdt) Then OleAdt.Dispose()
            ' Single-line If: both Close and the Nothing assignment run only when a reader exists.
            If Not IsNothing(OleRdr) Then OleRdr.Close() : OleRdr = Nothing
            If Not IsNothing(OleCmd) Then OleCmd.Dispose()
            If Not IsNothing(OleCon) Then OleCon.Close() : OleCon = Nothing

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Rolls back the shared transaction after a failed write. If OleTrans still holds a
    ''' transaction that has already committed or rolled back, Rollback throws and the message only
    ''' goes to the debug output.
    ''' </summary>
    Private Sub RollbackOleTrans()
        Try
            If OleTrans IsNot Nothing Then OleTrans.Rollback()
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs a SELECT on the shared command and hands back an open reader through vOleDbDataReader.
    ''' Parameters already bound on OleCmd are used, which is how the modDbFunction lookups pass
    ''' their ? values. On 1 the reader sits before the first row and the caller must Read and Close
    ''' it; on 0 it is already closed.
    ''' </summary>
    Public Function RunQrySelect(ByVal vQryStr As String, ByRef vOleDbDataReader As OleDbDataReader) As Integer
        '=====================================================================
        '입력변수   : vQryStr  = SQL문
        '          vDataReader = OleDbDataReader (값설정)
        '
        '리턴       : 1=검색성공 0=검색결과없음 -1=실행실패
        '
        '설명       : SELECT ...
        '=====================================================================
        '==============================================
        ' OLEDB 용 필수코드
        ' OleDbDataReader(0)      = OLEDB용
        '==============================================

        Debug.Print(vQryStr)
        OleCmd.CommandText = vQryStr
        OleCmd.Connection = OleCon
        Try
            Try
                ' OLE DB allows one open reader per connection, so a reader left open by an
                ' earlier query would make ExecuteReader fail. When the variable is Nothing, Close
                ' throws and that is only printed.
                vOleDbDataReader.Close()   '혹시 몰라서 Reader 먼저 한번 강제로 닫아주는 코드..
            Catch ex As Exception
                Debug.Print("혹시 몰라서 Reader 먼저 한번 강제로 닫아주는 코드에서 나는 오류임...")
            End Try
            vOleDbDataReader = OleCmd.ExecuteReader

            ' HasRows lets the empty case close the reader here, so a caller gets a readable
            ' reader only when the result is 1.
            If vOleDbDataReader.HasRows = True Then
                RunQrySelect = 1
            Else
                vOleDbDataReader.Close()
                RunQrySelect = 0
            End If
        Catch ex As Exception
            MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
            RunQrySelect = -1
        End Try

    End Function

    ''' <summary>
    ''' Writes one history row, with the server's current time as JOB_DT and the four arguments as
    ''' positional parameters, inside its own transaction. Errors are shown in message boxes and
    ''' nothing is returned to the caller.
    ''' </summary>
    Public Sub Add_Emp_His(ByVal emp_id As String, ByVal job_type As String, ByVal job_table As String, ByVal job_result As String)
        System.Diagnostics.Debug.Print(emp_id & " ---- " & job_type & " ---- " & job_table & " ---- " & job_result)

        Dim QueryString As String
        QueryString = ""
        QueryString = QueryString & "INSERT INTO TBL_EMP_HIS " & vbNewLine
        QueryString = QueryString & "( EMP_ID , JOB_DT , JOB_TYPE , JOB_TABLE , JOB_RESULT )" & vbNewLine
        QueryString = QueryString & "VALUES" & vbNewLine
        QueryString = QueryString & "(" & vbNewLine
        ' OLE DB binds ? markers by position, so the four AddWithValue calls below must stay in
        ' the order EMP_ID, JOB_TYPE, JOB_TABLE, JOB_RESULT.
        QueryString = QueryString & "?    ," & vbNewLine
        QueryString = QueryString & "GETDATE()           ," & vbNewLine
        QueryString = QueryString & "?  ," & vbNewLine
        QueryString = QueryString & "? ," & vbNewLine
        QueryString = QueryString & "?  " & vbNewLine
        QueryString = QueryString & ")" & vbNewLine
        System.Diagnostics.Debug.Print("==============================" & vbNewLine)
        System.Diagnostics.Debug.Print(QueryString)

        OleCmd.CommandType = CommandType.Text
        OleCmd.CommandText = QueryString
        OleCmd.Connection = OleCon
        OleCmd.Parameters.Clear()
        ' Each Nothing argument is bound as an empty string instead.
        OleCmd.Parameters.AddWithValue("?", If(emp_id, ""))
        OleCmd.Parameters.AddWithValue("?", If(job_type, ""))
        OleCmd.Parameters.AddWithValue("?", If(job_table, ""))
        OleCmd.Parameters.AddWithValue("?", If(job_result, ""))

        Try
            '------------------------------
            'Transaction 시작
            OleTrans = OleCon.BeginTransaction(IsolationLevel.ReadCommitted)
            OleCmd.Transaction = OleTrans
            InitReciveValue()
            ' An INSERT returns no result set, so ExecuteScalar yields Nothing and
            ' Convert.ToString turns it into an empty string.
            ReciveValue1 = Convert.ToString(OleCmd.ExecuteScalar)
            System.Diagnostics.Debug.Print(ReciveValue1.ToString)
            OleTrans.Commit()
            'ExecuteScalar()메소드는 첫번째 행의 첫번째 열에서 값을 구해서 리턴
            'ExecuteScalar()는 데이터 갱신, 스칼라 값 액세스(집계함수 같은거사용)
        Catch ex As OleDbException
            RollbackOleTrans()

            Select Case ex.ErrorCode
                ' This code is reported to the user as duplicate data, but unlike RunQryInsert no
                ' status reaches the caller.
                Case -2147217873
                    System.Diagnostics.Debug.Print(ex.Message)
                    MessageBox.Show("에러번호(" & ex.ErrorCode & ") : " & "중복 데이터오류 입니다.")
                Case Else
                    System.Diagnostics.Debug.Print(ex.Message)
                    MessageBox.Show("에러번호(" & ex.ErrorCode & ")" & ":" & ex.Message)
            End Select

        Catch ex As Exception
            RollbackOleTrans()
            System.Diagnostics.Debug.Print(ex.Message)
            MessageBox.Show("에러 :" & ex.Message)
        End Try

        ' Runs on every path, so the next user of the shared command does not send these four
        ' values.
        OleCmd.Parameters.Clear()

    End Sub

    ''' <summary>
    ''' Runs a caller-built statement in its own transaction. The first column of the first row, if
    ''' any, is stored in ReciveValue1 via Convert.ToString. The status codes are chosen by
    ''' exception type and ErrorCode as listed in the header.
    ''' </summary>
    Public Function RunQryInsert(ByVal vQryStr As String) As Integer
        '=====================================================================
        '입력변수   : vQryStr  = SQL문
        '
        '           0=실행성공, 1=키중복오류, 2=그외 오류, -1=실행실패
        '설명       : INSERT ...
        '=====================================================================
        '==============================================
        ' OLEDB 용 필수코드
        '==============================================

        Debug.Print(vQryStr)

        OleCmd.CommandType = CommandType.Text
        OleCmd.CommandText = vQryStr
        OleCmd.Connection = OleCon
        Debug.Print(vQryStr)

        Try
            ' A reader still open on OleCon from an earlier select would block the command, so it
            ' is closed before the transaction starts.
            If OleRdr IsNot Nothing AndAlso OleRdr.IsClosed = False Then OleRdr.Close()
            '------------------------------
            'Transaction 시작
            OleTrans = OleCon.BeginTransaction(IsolationLevel.ReadCommitted)
            OleCmd.Transaction = OleTrans
            InitReciveValue()
            ReciveValue1 = Convert.ToString(OleCmd.ExecuteScalar)
            Debug.Print(ReciveValue1.ToString)
            OleTrans.Commit()

            'ExecuteScalar()메소드는 첫번째 행의 첫번째 열에서 값을 구해서 리턴
            'ExecuteScalar()는 데이터 갱신, 스칼라 값 액세스(집계함수 같은거사용)
            RunQryInsert = 0
        Catch ex As OleDbException
            RollbackOleTrans()

            Select Case ex.ErrorCode
                Case -2147217873
                    Debug.Print(ex.Message)
                    MessageBox.Show("에러번호(" & ex.ErrorCode & ") : " & "중복 데이터오류 입니다.")
                    RunQryInsert = 1    '키중복오류
                Case Else
                    Debug.Print(ex.Message)
                    MessageBox.Show("에러번호(" & ex.ErrorCode & ")" & ":" & ex.Message)
                    RunQryInsert = 2    '그외 오류
            End Select

        Catch ex As Exception
            RollbackOleTrans()
            Debug.Print(ex.Message)
            MessageBox.Show("에러 :" & ex.Message)
            RunQryInsert = -1
        End Try

    End Function

    ''' <summary>
    ''' Runs the statement in its own transaction. It returns 1 whenever ExecuteNonQuery does not
    ''' throw, even if no rows matched, and -1 after a rollback on any error.
    ''' </summary>
    Public Function RunQryDelete(ByVal vQryStr As String) As Integer
        '=====================================================================
        '입력변수   : vQryStr  = SQL문
        '
        '리턴       : 1=실행성공 -1=실행실패
        '
        '설명       : DELETE ...
        '=====================================================================
        '==============================================
        ' OLEDB 용 필수코드
        '==============================================

        Debug.Print(vQryStr)

        OleCmd.CommandText = vQryStr
        OleCmd.Connection = OleCon

        Try
            '------------------------------
            'Transaction 시작
            OleTrans = OleCon.BeginTransaction(IsolationLevel.ReadCommitted)
            OleCmd.Transaction = OleTrans
            OleCmd.ExecuteNonQuery()
            OleTrans.Commit()
            RunQryDelete = 1
        Catch ex As Exception
            RollbackOleTrans()
            MessageBox.Show("삭제작업이 실패하였습니다.", "삭제 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
            RunQryDelete = -1
        End Try

    End Function

    ''' <summary>
    ''' Same transaction pattern as RunQryDelete, but success is 0 rather than 1. The error code
    ''' mapped to 3 returns without any message box, while every other failure shows messages and
    ''' returns -1.
    ''' </summary>
    Public Function RunQryUpdate(ByVal vQryStr As String) As Integer
        '=====================================================================
        '입력변수   : vQryStr  = SQL문
        '
        '리턴       : 0=실행성공, 3=데이타길이오류, -1=실행실패
        '
        '설명       : UPDATE ...
        '=====================================================================
        '==============================================
        ' OLEDB 용 필수코드
        '==============================================

        Debug.Print(vQryStr)

        OleCmd.CommandText = vQryStr
        OleCmd.Connection = OleCon

        Try
            '------------------------------
            'Transaction 시작
            OleTrans = OleCon.BeginTransaction(IsolationLevel.ReadCommitted)
            OleCmd.Transaction = OleTrans
            OleCmd.ExecuteNonQuery()
            OleTrans.Commit()
            RunQryUpdate = 0
        Catch ex As OleDbException
            RollbackOleTrans()
            Select Case ex.ErrorCode
                Case -2147217833
                    RunQryUpdate = 3
                Case Else
                    MessageBox.Show("갱신작업이 실패하였습니다.", "OLEDB 갱신 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    MessageBox.Show(CStr(ex.ErrorCode) & ":" & ex.Message)
                    RunQryUpdate = -1
            End Select
        Catch ex As Exception
            RollbackOleTrans()
            MessageBox.Show("갱신작업이 실패하였습니다.", "갱신 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
            RunQryUpdate = -1
        End Try

    End Function

    ''' <summary>
    ''' Combines the status mapping of RunQryInsert and RunQryUpdate for statements of any kind. The
    ''' duplicate-data code shows messages before returning 1, the code mapped to 3 is silent, and
    ''' any other failure shows messages and returns -1.
    ''' </summary>
    Public Function RunQueryExecute(ByVal vQryStr As String) As Integer
        '=====================================================================
        '입력변수   : vQryStr  = SQL문
        '
        '리턴       : 0=실행성공, 1=키중복오류, 3=데이타길이오류, -1=실행실패
        '
        '설명       : EXECUTE ...
        '=====================================================================
        '==============================================
        ' OLEDB 용 필수코드
        '==============================================

        Debug.Print(vQryStr)

        OleCmd.CommandText = vQryStr
        OleCmd.Connection = OleCon

        Try
            '------------------------------
            'Transaction 시작
            OleTrans = OleCon.BeginTransaction(IsolationLevel.ReadCommitted)
            OleCmd.Transaction = OleTrans
            OleCmd.ExecuteNonQuery()
            OleTrans.Commit()
            RunQueryExecute = 0
        Catch ex As OleDbException
            RollbackOleTrans()

            Select Case ex.ErrorCode
                Case -2147217873
                    MessageBox.Show("추가작업이 실패하였습니다.", "OLEDB 추가 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    MessageBox.Show("에러번호(" & ex.ErrorCode & ")" & ":" & ex.Message)
                    RunQueryExecute = 1
                Case -2147217833
                    RunQueryExecute = 3
                Case Else
                    MessageBox.Show("갱신작업이 실패하였습니다.", "OLEDB 갱신 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    MessageBox.Show(CStr(ex.ErrorCode) & ":" & ex.Message)
                    RunQueryExecute = -1
            End Select
        Catch ex As Exception
            RollbackOleTrans()
            MessageBox.Show("데이터베이스 작업이 실패하였습니다.", "OLEDB 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
            RunQueryExecute = -1
        End Try

    End Function

End Module
