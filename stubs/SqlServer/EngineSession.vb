' Stand-in for Microsoft SQL Server: the T-SQL engine. Runs batch control flow itself and each statement on PostgreSQL (Npgsql).
Imports System.IO
Imports Microsoft.SqlServer.TransactSql.ScriptDom
Imports Npgsql

Public Module SessionFactory
    ReadOnly CreateLock As New Object

    ''' <summary>Opens a session on the PostgreSQL database named after the login database; creates it from the schema folder when missing.</summary>
    Public Function Open(database As String, pgConnectionString As String) As ISqlSession
        Dim db = If(String.IsNullOrEmpty(database), "lighterp", database.ToLowerInvariant())
        SyncLock CreateLock
            Dim created = False
            Try
                Dim adm As New NpgsqlConnectionStringBuilder(pgConnectionString) With {.Database = "postgres", .Pooling = False}
                Using c As New NpgsqlConnection(adm.ConnectionString)
                    c.Open()
                    Using cmd As New NpgsqlCommand("SELECT 1 FROM pg_database WHERE datname = $1", c)
                        cmd.Parameters.Add(New NpgsqlParameter With {.Value = db})
                        ' A login to a database that does not exist creates that database and
                        ' loads the schema into it, whereas SQL Server refuses the login with
                        ' error 4060.
                        If cmd.ExecuteScalar() Is Nothing Then
                            cmd.CommandText = "CREATE DATABASE " & Tr.Q(db) & " TEMPLATE template0 ENCODING 'UTF8' LC_COLLATE 'C' LC_CTYPE 'C.UTF-8'"
                            cmd.Parameters.Clear()
                            cmd.ExecuteNonQuery()
                            created = True
                        End If
                    End Using
                End Using
                Dim s As Session = Nothing
                Try
                    s = New Session(db, database, pgConnectionString)
                    If created Then s.LoadSchema(If(Environment.GetEnvironmentVariable("LIGHTERP_SCHEMA_DIR"), Path.Combine("src", "Database")))
                Catch ex As Exception When created
                    If s IsNot Nothing Then s.Close()
                    Using c As New NpgsqlConnection(New NpgsqlConnectionStringBuilder(pgConnectionString) With {.Database = "postgres", .Pooling = False}.ConnectionString)
                        c.Open()
                        Using cmd As New NpgsqlCommand("DROP DATABASE IF EXISTS " & Tr.Q(db) & " WITH (FORCE)", c) : cmd.ExecuteNonQuery() : End Using
                    End Using
                    Throw New SqlServerException(4060, "Cannot open database """ & database & """ requested by the login. Loading its schema failed: " & ex.Message)
                End Try
                Return s
            Catch ex As SqlServerException
                Throw
            Catch ex As Exception
                Throw New SqlServerException(4060, "Cannot open database """ & database & """ requested by the login. The login failed. (" & ex.Message & ")")
            End Try
        End SyncLock
    End Function
End Module

Public Class TableInfo
    Public Name As String, Identity As String
    Public Cols As New List(Of KeyValuePair(Of String, TType))
End Class
Public Class Routine
    Public Name As String, Kind As String   ' P, FN, IF, TF, TR
    Public Fn As FunctionStatementBody, Proc As ProcedureStatementBody, Trig As TriggerStatementBody
End Class
Public Class TVar
    Public T As TType, Value As Object = DBNull.Value
End Class
Public Class Frame
    Public Vars As New Dictionary(Of String, TVar)(StringComparer.OrdinalIgnoreCase)
    Public TableVars As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Public ReturnValue As Integer, RetObj As Object = DBNull.Value, FnType As TType
    Public ErrNum As Integer, ErrMsg As String
End Class
Public Class CursorState
    Public Sel As SelectStatement, Fr As Frame, Rows As List(Of Object()), Types As List(Of TType), Pos As Integer = -1
End Class
Public Class PgRes
    Public Fields As New List(Of String), Types As New List(Of String), Rows As New List(Of Object()), Affected As Integer
End Class
Public Class Arg
    Public Name As String, Value As Object, T As TType, IsOutput As Boolean, OutVal As Object, VarName As String
End Class
Public Enum Flow
    Normal
    Brk
    Cont
    Ret
End Enum

Partial Public Class Session : Implements ISqlSession
    ReadOnly Conn As NpgsqlConnection
    ReadOnly PgCs As String, DbName As String, PgDb As String
    Dim TranCount As Integer
    Dim Cat As Dictionary(Of String, TableInfo), ColTypes As Dictionary(Of String, TType)
    Dim Names As Dictionary(Of String, String)
    ReadOnly Routines As New Dictionary(Of String, Routine)(StringComparer.OrdinalIgnoreCase)
    ReadOnly Cursors As New Dictionary(Of String, CursorState)(StringComparer.OrdinalIgnoreCase)
    Public LastIdentity As Object = DBNull.Value
    Dim RowCount As Integer, FetchStatus As Integer = -1, NoCount As Boolean, FmtOnly As Boolean, TmpSeq As Integer
    Dim CurText As String

    Public Sub New(pgDb As String, database As String, pgCs As String)
        Me.PgDb = pgDb : DbName = database : Me.PgCs = pgCs
        Conn = New NpgsqlConnection(New NpgsqlConnectionStringBuilder(pgCs) With {.Database = pgDb, .IncludeErrorDetail = True}.ConnectionString)
        Conn.Open()
        ExecRaw("SET DateStyle TO ISO, MDY")
        If ExecScalarRaw("SELECT to_regclass('__tsql_routines')::text") Is DBNull.Value Then
            ExecRaw("CREATE DOMAIN tsql_bit AS smallint")
            ExecRaw("CREATE TABLE __tsql_routines (name text PRIMARY KEY, kind text NOT NULL, body text NOT NULL)")
            ExecRaw("CREATE TABLE __tsql_names (lname text PRIMARY KEY, name text NOT NULL)")
            ExecRaw("CREATE FUNCTION tsql_dtstr(d timestamp) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT to_char(d, 'Mon') || ' ' || lpad(to_char(d, 'FMDD'), 2) || ' ' || to_char(d, 'YYYY') || ' ' || lpad(to_char(d, 'FMHH12'), 2) || ':' || to_char(d, 'MI') || to_char(d, 'AM') $$")
        End If
    End Sub

    Public Sub LoadSchema(dir As String)
        If Not Directory.Exists(dir) Then Throw New DirectoryNotFoundException("Schema folder not found: " & dir)
        For Each f In Directory.GetFiles(dir, "*.sql").OrderBy(Function(x) Path.GetFileName(x), StringComparer.Ordinal)
            Dim chunks = Text.RegularExpressions.Regex.Split(File.ReadAllText(f), "^\s*GO\s*;?\s*$", Text.RegularExpressions.RegexOptions.Multiline Or Text.RegularExpressions.RegexOptions.IgnoreCase)
            For Each ch In chunks
                If ch.Trim() = "" Then Continue For
                Try
                    ExecuteBatch(ch, Nothing)
                Catch ex As SqlServerException
                    Throw New SqlServerException(ex.Number, Path.GetFileName(f) & ": " & ex.Message & " in batch: " & ch.Trim().Split(ChrW(10))(0))
                End Try
            Next
        Next
    End Sub

    ' ---------------- ISqlSession ----------------
    Public ReadOnly Property InTransaction As Boolean Implements ISqlSession.InTransaction
        Get
            Return TranCount > 0
        End Get
    End Property
    Public ReadOnly Property Database As String Implements ISqlSession.Database
        Get
            Return DbName
        End Get
    End Property
    Public Sub BeginTransaction() Implements ISqlSession.BeginTransaction
        If TranCount = 0 Then ExecRaw("BEGIN")
        TranCount += 1
    End Sub
    Public Sub CommitTransaction() Implements ISqlSession.CommitTransaction
        If TranCount = 0 Then Throw New SqlServerException(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        TranCount -= 1
        If TranCount = 0 Then ExecRaw("COMMIT")
    End Sub
    Public Sub RollbackTransaction() Implements ISqlSession.RollbackTransaction
        If TranCount = 0 Then Throw New SqlServerException(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        TranCount = 0
        ExecRaw("ROLLBACK")
        Routines.Clear() : Cat = Nothing
    End Sub
    Public Sub Close() Implements ISqlSession.Close
        Try
            If TranCount > 0 Then ExecRaw("ROLLBACK")
        Catch
        End Try
        Conn.Dispose()
    End Sub

    Public Function ExecuteBatch(sql As String, parameters As IList(Of SqlParam)) As List(Of SqlResult) Implements ISqlSession.ExecuteBatch
        Dim fr As New Frame
        If parameters IsNot Nothing Then
            For Each p In parameters
                Dim t = TType.FromSqlName(p.SqlType)
                fr.Vars(p.Name) = New TVar With {.T = t, .Value = ConvertTo(p.Value, t)}
            Next
        End If
        Dim res As New List(Of SqlResult)
        Try
            ' Any error ends the whole batch here, while outside TRY SQL Server goes on with the
            ' next statement after statement-level errors such as a constraint violation.
            RunText(sql, fr, res)
        Catch ex As SqlServerException
            Console.Error.WriteLine("T-SQL error " & ex.Number & ": " & ex.Message & vbLf & "  in batch: " & Left(sql.Trim(), 1500))
            Throw
        End Try
        If parameters IsNot Nothing Then
            For Each p In parameters.Where(Function(x) x.IsOutput) : p.Value = fr.Vars(p.Name).Value : Next
        End If
        Return res
    End Function

    Public Function ExecuteProcedure(name As String, parameters As IList(Of SqlParam), ByRef returnValue As Integer) As List(Of SqlResult) Implements ISqlSession.ExecuteProcedure
        Dim bare = name.Split("."c).Last().Trim("["c, "]"c, """"c)
        Dim res As New List(Of SqlResult)
        Dim ps = If(parameters, New List(Of SqlParam))
        If bare.Equals("sp_reset_connection", StringComparison.OrdinalIgnoreCase) Then
            ' Only the transaction, cursors and NOCOUNT are reset; temp tables and other SET
            ' options such as FMTONLY stay, whereas SQL Server's connection reset drops temp
            ' tables and restores SET options.
            If TranCount > 0 Then RollbackTransaction()
            Cursors.Clear() : NoCount = False
            Return res
        End If
        If bare.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Dim rest = ps.Skip(2).ToList()
            Return ExecuteBatch(CStr(ps(0).Value), rest)
        End If
        Dim args = ps.Select(Function(p) New Arg With {.Name = p.Name, .Value = p.Value, .T = TType.FromSqlName(p.SqlType), .IsOutput = p.IsOutput}).ToList()
        Dim rv = 0
        Try
            Wrap(Sub() rv = CallProc(bare, args, res))
        Catch ex As SqlServerException
            Console.Error.WriteLine("T-SQL error " & ex.Number & ": " & ex.Message & " in procedure " & name)
            Throw
        End Try
        returnValue = rv
        For i = 0 To ps.Count - 1
            If ps(i).IsOutput Then ps(i).Value = args(i).OutVal
        Next
        Return res
    End Function

    Sub Wrap(a As Action)
        Try
            a()
        Catch ex As SqlServerException
            Throw
        Catch ex As PostgresException
            Throw Map(ex)
        Catch ex As Exception
            Throw New SqlServerException(50000, ex.Message)
        End Try
    End Sub

    Sub RunText(sql As String, fr As Frame, res As List(Of SqlResult))
        Dim saved = CurText
        CurText = sql
        Try
            Dim script = Parse(sql)
            Wrap(Sub()
                     ' GO lines split the text into batches that all run here, while SQL Server
                     ' itself does not treat GO as a separator; only client tools do.
                     For Each b In script.Batches
                         ExecList(b.Statements, fr, res)
                     Next
                 End Sub)
        Finally
            CurText = saved
            DropFrame(fr)
        End Try
    End Sub

    Shared Function Parse(sql As String) As TSqlScript
        Dim p As New TSql160Parser(True)
        Dim errs As IList(Of ParseError) = Nothing
        Dim f = p.Parse(New StringReader(sql), errs)
        ' Every parse error becomes number 102 with the parser's first message, whereas SQL Server
        ' also uses other numbers, such as 156 for a misplaced keyword.
        If errs IsNot Nothing AndAlso errs.Count > 0 Then Throw New SqlServerException(102, errs(0).Message & " (line " & errs(0).Line & ")")
        Return DirectCast(f, TSqlScript)
    End Function

    ' ---------------- PostgreSQL access ----------------
    Sub ExecRaw(sql As String)
        Using cmd As New NpgsqlCommand(sql, Conn) : cmd.ExecuteNonQuery() : End Using
    End Sub
    Function ExecScalarRaw(sql As String, ParamArray ps As Object()) As Object
        Using cmd As New NpgsqlCommand(sql, Conn)
            For Each p In ps : cmd.Parameters.Add(New NpgsqlParameter With {.Value = p}) : Next
            Dim v = cmd.ExecuteScalar()
            Return If(v, DBNull.Value)
        End Using
    End Function

    ''' <summary>Runs one statement; inside a transaction it is its own savepoint, so a failure undoes only that statement (as SQL Server does).</summary>
    Function RunPg(sql As String, pars As List(Of NpgsqlParameter)) As PgRes
        Dim sp = TranCount > 0
        If sp Then ExecRaw("SAVEPOINT tsql_stmt")
        Try
            Dim r As New PgRes
            Using cmd As New NpgsqlCommand(sql, Conn)
                If pars IsNot Nothing Then cmd.Parameters.AddRange(pars.ToArray())
                Using rd = cmd.ExecuteReader()
                    For i = 0 To rd.FieldCount - 1
                        r.Fields.Add(rd.GetName(i)) : r.Types.Add(rd.GetDataTypeName(i))
                    Next
                    While rd.Read()
                        Dim row(rd.FieldCount - 1) As Object
                        For i = 0 To rd.FieldCount - 1
                            Dim v = rd.GetValue(i)
                            If TypeOf v Is Char Then v = v.ToString()
                            If TypeOf v Is DateOnly Then v = CType(v, DateOnly).ToDateTime(TimeOnly.MinValue)
                            If TypeOf v Is Single Then v = CDbl(CSng(v))
                            row(i) = v
                        Next
                        r.Rows.Add(row)
                    End While
                    rd.Close()
                    r.Affected = rd.RecordsAffected
                End Using
            End Using
            If sp Then ExecRaw("RELEASE SAVEPOINT tsql_stmt")
            Return r
        Catch ex As PostgresException
            If sp Then ExecRaw("ROLLBACK TO SAVEPOINT tsql_stmt") : ExecRaw("RELEASE SAVEPOINT tsql_stmt")
            Throw Map(ex)
        End Try
    End Function

    Function Map(ex As PostgresException) As SqlServerException
        Dim m = ex.MessageText
        Dim q1 = Function() As String
                     Dim a = m.IndexOf(""""c), b = m.IndexOf(""""c, a + 1)
                     Return If(a >= 0 AndAlso b > a, m.Substring(a + 1, b - a - 1), m)
                 End Function
        Select Case ex.SqlState
            Case "23505"
                Dim key = ""
                If ex.Detail IsNot Nothing AndAlso ex.Detail.Contains("=(") Then key = ex.Detail.Substring(ex.Detail.IndexOf("=(") + 2).Split(")"c)(0)
                Dim kind As Object = "u"
                Try
                    kind = ExecScalarRaw("SELECT contype::text FROM pg_constraint WHERE conname = $1 LIMIT 1", If(ex.ConstraintName, ""))
                Catch
                End Try
                If kind Is DBNull.Value Then Return New SqlServerException(2601, "Cannot insert duplicate key row in object 'dbo." & ex.TableName & "' with unique index '" & ex.ConstraintName & "'. The duplicate key value is (" & key & ").") With {.Severity = 14}
                Return New SqlServerException(2627, "Violation of " & If(CStr(kind) = "p", "PRIMARY KEY", "UNIQUE KEY") & " constraint '" & ex.ConstraintName & "'. Cannot insert duplicate key in object 'dbo." & ex.TableName & "'. The duplicate key value is (" & key & ").") With {.Severity = 14}
            Case "22001" : Return New SqlServerException(8152, "String or binary data would be truncated.")
            Case "42P01" : Return New SqlServerException(208, "Invalid object name '" & q1() & "'.")
            Case "42703" : Return New SqlServerException(207, "Invalid column name '" & q1().Split("."c).Last() & "'.")
            Case "22012" : Return New SqlServerException(8134, "Divide by zero error encountered.")
            Case "22P02", "22018" : Return New SqlServerException(245, "Conversion failed: " & m)
            Case "22007", "22008" : Return New SqlServerException(241, "Conversion failed when converting date and/or time from character string.")
            ' The message always names int, whatever type actually overflowed, while SQL Server's
            ' message names the target type.
            Case "22003" : Return New SqlServerException(8115, "Arithmetic overflow error converting expression to data type int.")
            Case "23502" : Return New SqlServerException(515, "Cannot insert the value NULL into column '" & ex.ColumnName & "', table '" & DbName & ".dbo." & ex.TableName & "'; column does not allow nulls. INSERT fails.")
            Case "23503" : Return New SqlServerException(547, "The statement conflicted with the FOREIGN KEY constraint """ & ex.ConstraintName & """. The conflict occurred in database """ & DbName & """, table ""dbo." & ex.TableName & """.")
            Case "23514" : Return New SqlServerException(547, "The statement conflicted with the CHECK constraint """ & ex.ConstraintName & """.")
            Case "21000" : Return New SqlServerException(512, "Subquery returned more than 1 value. This is not permitted when the subquery follows =, !=, <, <= , >, >= or when the subquery is used as an expression.")
            Case "42P07", "42710" : Return New SqlServerException(2714, "There is already an object named '" & q1() & "' in the database.")
            Case "42601" : Return New SqlServerException(102, "Incorrect syntax: " & m)
            Case Else : Return New SqlServerException(50000, m)
        End Select
    End Function

    ' ---------------- catalog ----------------
    Public Function Table(lname As String) As TableInfo
        If Cat Is Nothing Then LoadCatalog()
        Dim t As TableInfo = Nothing
        Cat.TryGetValue(lname.ToLowerInvariant(), t)
        Return t
    End Function
    Public Function ColType(lname As String) As TType
        If Cat Is Nothing Then LoadCatalog()
        Dim t As TType = Nothing
        Return If(ColTypes.TryGetValue(lname, t), t, TType.Unk)
    End Function
    Sub LoadCatalog()
        Cat = New Dictionary(Of String, TableInfo)
        ColTypes = New Dictionary(Of String, TType)
        Dim r = RunPg("SELECT c.relname::text, a.attname::text, format_type(a.atttypid, a.atttypmod), a.attidentity::text FROM pg_class c JOIN pg_attribute a ON a.attrelid = c.oid " &
                      "WHERE c.relkind IN ('r','v','p','m') AND a.attnum > 0 AND NOT a.attisdropped AND pg_table_is_visible(c.oid) " &
                      "AND c.relnamespace NOT IN ('pg_catalog'::regnamespace, 'information_schema'::regnamespace) ORDER BY c.relname, a.attnum", Nothing)
        For Each row In r.Rows
            Dim tn = CStr(row(0)), cn = CStr(row(1))
            Dim ti As TableInfo = Nothing
            If Not Cat.TryGetValue(tn, ti) Then ti = New TableInfo With {.Name = tn} : Cat(tn) = ti
            Dim t = TType.FromPg(CStr(row(2)))
            ti.Cols.Add(New KeyValuePair(Of String, TType)(cn, t))
            If CStr(row(3)) <> "" Then ti.Identity = cn
            If Not ColTypes.ContainsKey(cn) Then ColTypes(cn) = t
        Next
    End Sub
    ''' <summary>The spelling the schema gave a column (of that table when known), for result column names.</summary>
    Public Function OrigName(lname As String, Optional table As String = Nothing) As String
        If Names Is Nothing Then
            Names = New Dictionary(Of String, String)
            For Each row In RunPg("SELECT lname, name FROM __tsql_names", Nothing).Rows : Names(CStr(row(0))) = CStr(row(1)) : Next
        End If
        Dim n As String = Nothing
        If table IsNot Nothing AndAlso Names.TryGetValue(table & ChrW(9) & lname, n) Then Return n
        Return If(Names.TryGetValue(lname, n), n, lname)
    End Function
    ''' <summary>Remembers the column spellings of a new table or view (temp tables only for this session).</summary>
    Sub RecordCols(table As String, cols As IEnumerable(Of String), persist As Boolean)
        OrigName("")
        Dim ls As New List(Of String), ns As New List(Of String)
        For Each c In cols
            Dim k = table.ToLowerInvariant() & ChrW(9) & c.ToLowerInvariant()
            Names(k) = c
            If Not Names.ContainsKey(c.ToLowerInvariant()) Then Names(c.ToLowerInvariant()) = c : ls.Add(c.ToLowerInvariant()) : ns.Add(c)
            ls.Add(k) : ns.Add(c)
        Next
        If persist AndAlso ls.Count > 0 Then
            RunPg("INSERT INTO __tsql_names SELECT * FROM unnest($1::text[], $2::text[]) ON CONFLICT (lname) DO UPDATE SET name = EXCLUDED.name",
                  New List(Of NpgsqlParameter) From {New NpgsqlParameter With {.Value = ls.ToArray()}, New NpgsqlParameter With {.Value = ns.ToArray()}})
        End If
    End Sub
    ''' <summary>Remembers how the schema spells each identifier, so SELECT * gives back the original names.</summary>
    Sub RecordNames(f As TSqlFragment)
        OrigName("")
        Dim ls As New List(Of String), ns As New List(Of String)
        For i = f.FirstTokenIndex To f.LastTokenIndex
            Dim tk = f.ScriptTokenStream(i)
            If tk.TokenType <> TSqlTokenType.Identifier AndAlso tk.TokenType <> TSqlTokenType.QuotedIdentifier AndAlso tk.TokenType <> TSqlTokenType.AsciiStringOrQuotedIdentifier Then Continue For
            Dim n = tk.Text
            If n.StartsWith("[") Then n = n.Substring(1, n.Length - 2).Replace("]]", "]") Else If n.StartsWith("""") Then n = n.Substring(1, n.Length - 2)
            Dim l = n.ToLowerInvariant()
            If l = n OrElse Names.ContainsKey(l) OrElse ls.Contains(l) Then Continue For
            ls.Add(l) : ns.Add(n) : Names(l) = n
        Next
        If ls.Count = 0 Then Return
        RunPg("INSERT INTO __tsql_names SELECT * FROM unnest($1::text[], $2::text[]) ON CONFLICT DO NOTHING",
              New List(Of NpgsqlParameter) From {New NpgsqlParameter With {.Value = ls.ToArray()}, New NpgsqlParameter With {.Value = ns.ToArray()}})
    End Sub

    Public Function Routine(name As String) As Routine
        Dim l = name.ToLowerInvariant()
        Dim r As Routine = Nothing
        If Routines.TryGetValue(l, r) Then Return r
        Dim pr = RunPg("SELECT kind, body FROM __tsql_routines WHERE name = $1", New List(Of NpgsqlParameter) From {New NpgsqlParameter With {.Value = l}})
        If pr.Rows.Count = 0 Then Return Nothing
        Dim st = Parse(CStr(pr.Rows(0)(1))).Batches(0).Statements(0)
        r = New Routine With {.Name = l, .Kind = CStr(pr.Rows(0)(0)), .Fn = TryCast(st, FunctionStatementBody), .Proc = TryCast(st, ProcedureStatementBody), .Trig = TryCast(st, TriggerStatementBody)}
        Routines(l) = r
        Return r
    End Function
    Public Function ObjectExists(n As String) As Boolean
        Dim bare = n.Split("."c).Last().Trim("["c, "]"c).ToLowerInvariant()
        Cat = Nothing
        Return Table(bare) IsNot Nothing OrElse Routine(bare) IsNot Nothing
    End Function

    ' ---------------- variables ----------------
    Public Function FindVar(fr As Frame, name As String) As TVar
        Dim v As TVar = Nothing
        If fr.Vars.TryGetValue(name, v) Then Return v
        Throw New SqlServerException(137, "Must declare the scalar variable """ & name & """.")
    End Function
    Public Function TableVar(fr As Frame, name As String) As String
        Dim t As String = Nothing
        If fr.TableVars.TryGetValue(name, t) Then Return t
        Throw New SqlServerException(1087, "Must declare the table variable """ & name & """.")
    End Function
    Public Function GlobalVar(name As String) As KeyValuePair(Of Object, TType)
        Select Case name.ToUpperInvariant()
            Case "@@FETCH_STATUS" : Return New KeyValuePair(Of Object, TType)(FetchStatus, New TType("int"))
            ' @@ROWCOUNT changes only when a SELECT, a DML statement or a trigger run sets
            ' RowCount, while in SQL Server SET @v gives 1 and statements such as PRINT or COMMIT
            ' reset it to 0.
            Case "@@ROWCOUNT" : Return New KeyValuePair(Of Object, TType)(RowCount, New TType("int"))
            Case "@@IDENTITY" : Return New KeyValuePair(Of Object, TType)(LastIdentity, New TType("dec", 0, 38, 0))
            Case "@@TRANCOUNT" : Return New KeyValuePair(Of Object, TType)(TranCount, New TType("int"))
            ' @@ERROR and @@SPID are always 0 here, while SQL Server gives the last statement's
            ' error number and the session id.
            Case "@@ERROR", "@@SPID" : Return New KeyValuePair(Of Object, TType)(0, New TType("int"))
            Case "@@VERSION" : Return New KeyValuePair(Of Object, TType)("Microsoft SQL Server 2019 (stand-in on PostgreSQL)", New TType("str", 300))
            ' Other names, @@SERVERNAME among them, give NULL here rather than the value SQL
            ' Server returns.
            Case Else : Return New KeyValuePair(Of Object, TType)(DBNull.Value, New TType("int"))
        End Select
    End Function
    Sub Assign(fr As Frame, name As String, v As Object, from As TType)
        Dim tv = FindVar(fr, name)
        tv.Value = ConvertTo(Norm(v, from), tv.T, from)
    End Sub
    Shared Function Norm(v As Object, t As TType) As Object
        If TypeOf v Is Short Then Return If(t IsNot Nothing AndAlso t.K = "bit", CObj(CShort(v) <> 0), CObj(CInt(CShort(v))))
        Return v
    End Function

    ''' <summary>Value and type of a scalar expression (locally for constants and variables, else through SELECT on PostgreSQL).</summary>
    Public Function Eval(e As ScalarExpression, fr As Frame) As KeyValuePair(Of Object, TType)
        Dim v As Object = Nothing, t As TType = Nothing
        If Fast(e, fr, v, t) Then Return New KeyValuePair(Of Object, TType)(v, t)
        Dim tr As New Tr(Me, fr)
        Try
            Dim x = tr.Expr(e)
            Dim s = x.S
            If x.T.Lit Then s = "CAST(" & s & " AS text)"
            If x.T.K = "null" Then s = "CAST(NULL AS text)"
            Dim r = RunPg("SELECT " & s, tr.Pars)
            Return New KeyValuePair(Of Object, TType)(Norm(r.Rows(0)(0), x.T), x.T)
        Finally
            DropTemps(tr.Drops)
        End Try
    End Function
    Function Fast(e As ScalarExpression, fr As Frame, ByRef v As Object, ByRef t As TType) As Boolean
        Select Case True
            Case TypeOf e Is IntegerLiteral
                Dim l As Integer
                If Not Integer.TryParse(DirectCast(e, IntegerLiteral).Value, l) Then Return False
                v = l : t = New TType("int") : Return True
            Case TypeOf e Is StringLiteral
                v = DirectCast(e, StringLiteral).Value : t = New TType("str", Math.Max(CStr(v).Length, 1)) : Return True
            Case TypeOf e Is NullLiteral : v = DBNull.Value : t = New TType("null") : Return True
            Case TypeOf e Is VariableReference
                Dim tv = FindVar(fr, DirectCast(e, VariableReference).Name)
                v = tv.Value : t = tv.T : Return True
            Case TypeOf e Is GlobalVariableExpression
                Dim g = GlobalVar(DirectCast(e, GlobalVariableExpression).Name)
                v = g.Key : t = g.Value : Return True
            Case TypeOf e Is ParenthesisExpression : Return Fast(DirectCast(e, ParenthesisExpression).Expression, fr, v, t)
        End Select
        Return False
    End Function
    Function EvalBool(b As BooleanExpression, fr As Frame) As Boolean
        Dim c = TryCast(b, BooleanComparisonExpression)
        Dim v1 As Object = Nothing, v2 As Object = Nothing, t1 As TType = Nothing, t2 As TType = Nothing
        If c IsNot Nothing AndAlso Fast(c.FirstExpression, fr, v1, t1) AndAlso Fast(c.SecondExpression, fr, v2, t2) AndAlso t1.IsInt AndAlso t2.IsInt AndAlso v1 IsNot DBNull.Value AndAlso v2 IsNot DBNull.Value Then
            Dim a = Convert.ToInt64(v1), z = Convert.ToInt64(v2)
            Select Case c.ComparisonType
                Case BooleanComparisonType.Equals : Return a = z
                Case BooleanComparisonType.GreaterThan : Return a > z
                Case BooleanComparisonType.LessThan : Return a < z
                Case BooleanComparisonType.GreaterThanOrEqualTo, BooleanComparisonType.NotLessThan : Return a >= z
                Case BooleanComparisonType.LessThanOrEqualTo, BooleanComparisonType.NotGreaterThan : Return a <= z
                Case Else : Return a <> z
            End Select
        End If
        Dim tr As New Tr(Me, fr)
        Try
            Dim r = RunPg("SELECT CASE WHEN " & tr.Bool(b) & " THEN 1 ELSE 0 END", tr.Pars)
            Return CInt(r.Rows(0)(0)) = 1
        Finally
            DropTemps(tr.Drops)
        End Try
    End Function

    Sub DropTemps(l As List(Of String))
        For Each t In l
            RunPg("DROP TABLE IF EXISTS " & Tr.Q(t), Nothing)
        Next
        If l.Count > 0 Then Cat = Nothing
        l.Clear()
    End Sub
    Sub DropFrame(fr As Frame)
        If fr.TableVars.Count = 0 Then Return
        Try
            DropTemps(fr.TableVars.Values.ToList())
        Catch
        End Try
        fr.TableVars.Clear()
    End Sub
    Function NewTemp(prefix As String, def As TableDefinition, fr As Frame) As String
        TmpSeq += 1
        Dim name = prefix & TmpSeq
        RunPg(New Tr(Me, fr).CreateTableSql(name, def, True), Nothing)
        RecordCols(name, def.ColumnDefinitions.Select(Function(c) c.ColumnIdentifier.Value), False)
        Cat = Nothing
        Return name
    End Function

    ' ---------------- results ----------------
    Function MakeResult(pr As PgRes, q As QOut) As SqlResult
        Dim r As New SqlResult With {.Columns = New List(Of SqlColumn), .Rows = pr.Rows, .RecordsAffected = pr.Rows.Count}
        Dim n = pr.Fields.Count
        Dim exact = q IsNot Nothing AndAlso q.Exact AndAlso q.Types.Count = n
        For i = 0 To n - 1
            Dim inf = If(exact, q.Types(i), Nothing)
            Dim c As New SqlColumn With {.Name = If(exact, q.Names(i), OrigName(pr.Fields(i)))}
            Dim pt = pr.Types(i)
            Dim conv As Func(Of Object, Object) = Nothing
            ' Column metadata follows the PostgreSQL type, so smallint columns are described as
            ' int, real as float and every string as nchar or nvarchar, where SQL Server reports
            ' the declared type.
            Select Case True
                Case pt = "integer" : c.SqlType = "int"
                Case pt = "bigint" : c.SqlType = "bigint"
                Case pt = "tsql_bit" OrElse pt = "boolean" OrElse (pt = "smallint" AndAlso inf IsNot Nothing AndAlso inf.K = "bit")
                    c.SqlType = "bit" : conv = Function(v) If(TypeOf v Is Boolean, v, CObj(Convert.ToInt32(v) <> 0))
                Case pt = "smallint" : c.SqlType = "int" : conv = Function(v) CInt(CShort(v))
                Case pt.StartsWith("numeric")
                    c.SqlType = "decimal"
                    Dim s = If(inf IsNot Nothing AndAlso inf.K = "dec" AndAlso inf.P > 0, inf.S, 0), p = If(inf IsNot Nothing AndAlso inf.K = "dec" AndAlso inf.P > 0, inf.P, 38)
                    For Each row In pr.Rows
                        If TypeOf row(i) Is Decimal Then s = Math.Max(s, (Decimal.GetBits(CDec(row(i)))(3) >> 16) And &HFF)
                    Next
                    s = Math.Min(s, 28)
                    For Each row In pr.Rows
                        If TypeOf row(i) Is Decimal AndAlso Math.Truncate(Math.Abs(CDec(row(i)))).ToString().Length + s > p Then p = 38
                    Next
                    If p < s + 1 Then p = 38
                    c.Precision = CByte(p) : c.Scale = CByte(s)
                Case pt = "double precision" OrElse pt = "real" : c.SqlType = "float"
                Case pt = "date" : c.SqlType = "date"
                Case pt.StartsWith("timestamp") : c.SqlType = "datetime"
                Case pt = "bytea" : c.SqlType = "varbinary" : c.MaxLength = -1
                Case pt = "uuid" : c.SqlType = "uniqueidentifier"
                Case Else
                    Dim fixed = pt.StartsWith("character") AndAlso Not pt.StartsWith("character varying")
                    c.SqlType = If(fixed, "nchar", "nvarchar")
                    If Not (pt = "text" OrElse pt.StartsWith("character") OrElse pt = "unknown" OrElse pt = "name") Then conv = Function(v) v.ToString()
                    Dim maxLen = 0
                    For Each row In pr.Rows
                        If row(i) IsNot DBNull.Value Then maxLen = Math.Max(maxLen, row(i).ToString().Length)
                    Next
                    Dim decl = If(inf IsNot Nothing AndAlso inf.K = "str", inf.Len, 0)
                    c.MaxLength = If(decl > 0 AndAlso decl <= 4000 AndAlso maxLen <= decl, decl, If(decl < 0 OrElse maxLen > 4000, -1, If(fixed, Math.Max(maxLen, 1), 4000)))
            End Select
            If conv IsNot Nothing Then
                For Each row In pr.Rows
                    If row(i) IsNot DBNull.Value Then row(i) = conv(row(i))
                Next
            End If
            r.Columns.Add(c)
        Next
        Return r
    End Function
    Sub AddCount(res As List(Of SqlResult), n As Integer)
        RowCount = n
        If Not NoCount Then res.Add(New SqlResult With {.RecordsAffected = n})
    End Sub

    ' ---------------- triggers ----------------
    Dim Trigs As List(Of Routine)
    Function TriggersFor(table As String, action As TriggerActionType) As List(Of Routine)
        If Trigs Is Nothing Then
            Trigs = New List(Of Routine)
            For Each row In RunPg("SELECT name FROM __tsql_routines WHERE kind = 'TR'", Nothing).Rows : Trigs.Add(Routine(CStr(row(0)))) : Next
        End If
        ' INSTEAD OF triggers are stored but never fire, so the statement itself runs, whereas SQL
        ' Server runs the trigger in place of the statement.
        Return Trigs.Where(Function(r) r.Trig.TriggerObject.Name.BaseIdentifier.Value.ToLowerInvariant() = table AndAlso r.Trig.TriggerType <> TriggerType.InsteadOf AndAlso
                               r.Trig.TriggerActions.Any(Function(a) a.TriggerActionType = action)).ToList()
    End Function
    ''' <summary>Runs an INSERT/DELETE; with AFTER triggers on the table, the changed rows go into the temp table inserted/deleted and each trigger body runs.</summary>
    Function RunDml(sql As String, pars As List(Of NpgsqlParameter), table As String, action As TriggerActionType, idCol As String) As Integer
        Dim trs = TriggersFor(table, action)
        If trs.Count = 0 Then
            Dim pr = RunPg(sql, pars)
            If idCol IsNot Nothing AndAlso pr.Rows.Count > 0 Then LastIdentity = Convert.ToDecimal(pr.Rows(pr.Rows.Count - 1)(0))
            Return pr.Affected
        End If
        Dim pseudo = If(action = TriggerActionType.Delete, "deleted", "inserted")
        Dim rp = sql.LastIndexOf(" RETURNING ")
        If rp > 0 Then sql = sql.Substring(0, rp)
        RunPg("DROP TABLE IF EXISTS pg_temp." & Tr.Q(pseudo), Nothing)
        RunPg("CREATE TEMP TABLE " & Tr.Q(pseudo) & " AS SELECT * FROM " & Tr.Q(table) & " WITH NO DATA", Nothing)
        Cat = Nothing
        Try
            Dim n = RunPg("WITH __chg AS (" & sql & " RETURNING *) INSERT INTO " & Tr.Q(pseudo) & " SELECT * FROM __chg", pars).Affected
            If idCol IsNot Nothing AndAlso n > 0 Then LastIdentity = Convert.ToDecimal(ExecScalarRaw("SELECT max(" & Tr.Q(idCol) & ") FROM " & Tr.Q(pseudo)))
            Dim saveRc = RowCount
            For Each t In trs
                RowCount = n
                ' Result sets produced by a trigger body are discarded, while SQL Server by
                ' default sends them to the client.
                ExecList(t.Trig.StatementList.Statements, New Frame, New List(Of SqlResult))
            Next
            RowCount = saveRc
            Return n
        Finally
            RunPg("DROP TABLE IF EXISTS pg_temp." & Tr.Q(pseudo), Nothing)
            Cat = Nothing
        End Try
    End Function

    ' ---------------- statements ----------------
    Function ExecList(stmts As IList(Of TSqlStatement), fr As Frame, res As List(Of SqlResult)) As Flow
        For Each st In stmts
            Dim f = Exec(st, fr, res)
            If f <> Flow.Normal Then Return f
        Next
        Return Flow.Normal
    End Function

    Function Exec(st As TSqlStatement, fr As Frame, res As List(Of SqlResult)) As Flow
        If FmtOnly AndAlso (TypeOf st Is InsertStatement OrElse TypeOf st Is UpdateStatement OrElse TypeOf st Is DeleteStatement) Then Return Flow.Normal
        Select Case True
            Case TypeOf st Is SelectStatement : DoSelect(DirectCast(st, SelectStatement), fr, res)
            Case TypeOf st Is InsertStatement : DoInsert(DirectCast(st, InsertStatement), fr, res)
            Case TypeOf st Is UpdateStatement
                Dim tr As New Tr(Me, fr)
                Try
                    Dim sql = tr.UpdateSql(DirectCast(st, UpdateStatement))
                    If TriggersFor(tr.Target(DirectCast(st, UpdateStatement).UpdateSpecification.Target)(0), TriggerActionType.Update).Count > 0 Then Throw New SqlServerException(50000, "UPDATE triggers are not supported by the stand-in")
                    AddCount(res, RunPg(sql, tr.Pars).Affected)
                Finally
                    DropTemps(tr.Drops)
                End Try
            Case TypeOf st Is DeleteStatement
                Dim tr As New Tr(Me, fr)
                Try
                    Dim sql = tr.DeleteSql(DirectCast(st, DeleteStatement))
                    AddCount(res, RunDml(sql, tr.Pars, tr.Target(DirectCast(st, DeleteStatement).DeleteSpecification.Target)(0), TriggerActionType.Delete, Nothing))
                Finally
                    DropTemps(tr.Drops)
                End Try
            Case TypeOf st Is DeclareVariableStatement
                For Each d In DirectCast(st, DeclareVariableStatement).Declarations
                    If d.DataType Is Nothing Then Throw New SqlServerException(50000, "Cursor variables are not supported")
                    Dim tv As TVar = Nothing
                    ' Declaring an existing variable again reuses it, whereas SQL Server rejects a
                    ' second DECLARE of the same name in a batch with error 134.
                    If Not fr.Vars.TryGetValue(d.VariableName.Value, tv) Then
                        tv = New TVar With {.T = TType.FromDataType(d.DataType)}
                        fr.Vars(d.VariableName.Value) = tv
                    End If
                    If d.Value IsNot Nothing Then
                        Dim e = Eval(d.Value, fr)
                        tv.Value = ConvertTo(e.Key, tv.T, e.Value)
                    End If
                Next
            Case TypeOf st Is DeclareTableVariableStatement
                Dim b = DirectCast(st, DeclareTableVariableStatement).Body
                fr.TableVars(b.VariableName.Value) = NewTemp("__tv", b.Definition, fr)
            Case TypeOf st Is SetVariableStatement
                Dim sv = DirectCast(st, SetVariableStatement)
                If sv.Expression Is Nothing Then Throw New SqlServerException(50000, "Unsupported SET statement")
                Dim e As ScalarExpression = sv.Expression
                If sv.AssignmentKind <> AssignmentKind.Equals Then
                    Dim bt = BinaryExpressionType.Add
                    Select Case sv.AssignmentKind
                        Case AssignmentKind.SubtractEquals : bt = BinaryExpressionType.Subtract
                        Case AssignmentKind.MultiplyEquals : bt = BinaryExpressionType.Multiply
                        Case AssignmentKind.DivideEquals : bt = BinaryExpressionType.Divide
                        Case AssignmentKind.ModEquals : bt = BinaryExpressionType.Modulo
                    End Select
                    e = New BinaryExpression With {.FirstExpression = sv.Variable, .SecondExpression = sv.Expression, .BinaryExpressionType = bt}
                End If
                Dim v = Eval(e, fr)
                Assign(fr, sv.Variable.Name, v.Key, v.Value)
            Case TypeOf st Is IfStatement
                Dim s = DirectCast(st, IfStatement)
                If EvalBool(s.Predicate, fr) Then Return Exec(s.ThenStatement, fr, res)
                If s.ElseStatement IsNot Nothing Then Return Exec(s.ElseStatement, fr, res)
            Case TypeOf st Is WhileStatement
                Dim s = DirectCast(st, WhileStatement)
                While EvalBool(s.Predicate, fr)
                    Dim f = Exec(s.Statement, fr, res)
                    If f = Flow.Brk Then Exit While
                    If f = Flow.Ret Then Return f
                End While
            Case TypeOf st Is BeginEndBlockStatement : Return ExecList(DirectCast(st, BeginEndBlockStatement).StatementList.Statements, fr, res)
            Case TypeOf st Is BreakStatement : Return Flow.Brk
            Case TypeOf st Is ContinueStatement : Return Flow.Cont
            Case TypeOf st Is ReturnStatement
                Dim e = DirectCast(st, ReturnStatement).Expression
                If e IsNot Nothing Then
                    Dim v = Eval(e, fr)
                    If fr.FnType IsNot Nothing Then
                        fr.RetObj = ConvertTo(v.Key, fr.FnType, v.Value)
                    Else
                        fr.ReturnValue = CInt(ConvertTo(v.Key, New TType("int"), v.Value))
                    End If
                End If
                Return Flow.Ret
            Case TypeOf st Is TryCatchStatement
                Dim s = DirectCast(st, TryCatchStatement)
                Try
                    Return ExecList(s.TryStatements.Statements, fr, res)
                Catch ex As SqlServerException
                    fr.ErrNum = ex.Number : fr.ErrMsg = ex.Message
                    Return ExecList(s.CatchStatements.Statements, fr, res)
                End Try
            ' PRINT does nothing, while SQL Server sends its text to the client as an
            ' informational message.
            Case TypeOf st Is PrintStatement
            Case TypeOf st Is RaiseErrorStatement
                Dim s = DirectCast(st, RaiseErrorStatement)
                Dim msg = ToStr(Eval(s.FirstParameter, fr).Key, Nothing)
                Dim sev = CInt(ConvertTo(Eval(s.SecondParameter, fr).Key, New TType("int")))
                Dim i = 0
                ' Each argument replaces the next %-specification as plain text, ignoring width
                ' and flags, and the state argument is not read; SQL Server formats each value by
                ' its specification and keeps the given state.
                For Each p In s.OptionalParameters
                    Dim pv = ToStr(Eval(p, fr).Key, Nothing)
                    Dim m = Text.RegularExpressions.Regex.Match(msg, "%[-+ 0#]*\d*[sdiuxX]")
                    If m.Success Then msg = msg.Substring(0, m.Index) & pv & msg.Substring(m.Index + m.Length)
                    i += 1
                Next
                ' Severity 10 or lower is dropped silently, while SQL Server returns it as an
                ' informational message.
                If sev > 10 Then Throw New SqlServerException(50000, msg) With {.Severity = CByte(Math.Min(sev, 25))}
            Case TypeOf st Is ThrowStatement
                Dim s = DirectCast(st, ThrowStatement)
                ' THROW without arguments outside a CATCH block raises 50000 with an empty message
                ' here, whereas SQL Server rejects a rethrow outside CATCH, and a rethrow here
                ' always has severity 16 rather than the caught error's.
                If s.ErrorNumber Is Nothing Then Throw New SqlServerException(If(fr.ErrNum = 0, 50000, fr.ErrNum), If(fr.ErrMsg, ""))
                Throw New SqlServerException(CInt(ConvertTo(Eval(s.ErrorNumber, fr).Key, New TType("int"))), ToStr(Eval(s.Message, fr).Key, Nothing))
            Case TypeOf st Is BeginTransactionStatement : BeginTransaction()
            Case TypeOf st Is CommitTransactionStatement : CommitTransaction()
            ' SAVE TRANSACTION is ignored and ROLLBACK TRANSACTION with a savepoint name rolls
            ' back the whole transaction, while SQL Server rolls back only to the savepoint.
            Case TypeOf st Is RollbackTransactionStatement : RollbackTransaction()
            Case TypeOf st Is SaveTransactionStatement
            Case TypeOf st Is DeclareCursorStatement
                Dim s = DirectCast(st, DeclareCursorStatement)
                ' Declaring a cursor name that already exists replaces that cursor, whereas SQL
                ' Server reports that the cursor already exists.
                Cursors(s.Name.Value) = New CursorState With {.Sel = s.CursorDefinition.Select, .Fr = fr}
            Case TypeOf st Is OpenCursorStatement
                Dim c = GetCursor(DirectCast(st, OpenCursorStatement).Cursor)
                If c.Rows IsNot Nothing Then Throw New SqlServerException(16905, "The cursor is already open.")
                Dim tr As New Tr(Me, fr)
                Try
                    ' OPEN reads every row at once, whatever options the cursor was declared with,
                    ' so later changes to the tables are not seen, as with a STATIC cursor.
                    Dim q = tr.SelectQuery(c.Sel)
                    Dim pr = RunPg(q.Sql, tr.Pars)
                    c.Rows = pr.Rows : c.Types = q.Types : c.Pos = -1
                Finally
                    DropTemps(tr.Drops)
                End Try
            Case TypeOf st Is FetchCursorStatement
                Dim s = DirectCast(st, FetchCursorStatement)
                Dim c = GetCursor(s.Cursor)
                If c.Rows Is Nothing Then Throw New SqlServerException(16917, "Cursor is not open.")
                Dim o = If(s.FetchType Is Nothing, FetchOrientation.Next, s.FetchType.Orientation)
                Select Case o
                    Case FetchOrientation.First : c.Pos = 0
                    Case FetchOrientation.Last : c.Pos = c.Rows.Count - 1
                    Case FetchOrientation.Prior : c.Pos -= 1
                    ' ABSOLUTE and RELATIVE fall through to NEXT here, whereas SQL Server moves to
                    ' the given row.
                    Case Else : c.Pos += 1
                End Select
                If c.Pos >= 0 AndAlso c.Pos < c.Rows.Count Then
                    FetchStatus = 0
                    For i = 0 To s.IntoVariables.Count - 1
                        Assign(fr, s.IntoVariables(i).Name, c.Rows(c.Pos)(i), If(c.Types.Count > i, c.Types(i), Nothing))
                    Next
                Else
                    FetchStatus = -1
                    c.Pos = Math.Max(-1, Math.Min(c.Pos, c.Rows.Count))
                End If
            ' CLOSE of a cursor that is not open succeeds here, whereas SQL Server raises error
            ' 16917.
            Case TypeOf st Is CloseCursorStatement : GetCursor(DirectCast(st, CloseCursorStatement).Cursor).Rows = Nothing
            Case TypeOf st Is DeallocateCursorStatement
                Dim c = DirectCast(st, DeallocateCursorStatement).Cursor
                GetCursor(c)
                Cursors.Remove(c.Name.Value)
            Case TypeOf st Is ExecuteStatement : DoExec(DirectCast(st, ExecuteStatement), fr, res)
            Case TypeOf st Is PredicateSetStatement
                Dim s = DirectCast(st, PredicateSetStatement)
                If (s.Options And SetOptions.NoCount) <> 0 Then NoCount = s.IsOn
                If (s.Options And SetOptions.FmtOnly) <> 0 Then FmtOnly = s.IsOn
            ' These SET statements and USE are ignored, so XACT_ABORT, isolation levels and USE's
            ' change of database have no effect, unlike in SQL Server.
            Case TypeOf st Is SetIdentityInsertStatement, TypeOf st Is SetTransactionIsolationLevelStatement, TypeOf st Is SetCommandStatement, TypeOf st Is UseStatement,
                 st.GetType().Name.StartsWith("Set") AndAlso st.GetType().Name.EndsWith("Statement")
            Case Else : DoAdmin(st, fr, res)
        End Select
        Return Flow.Normal
    End Function

    Function GetCursor(c As CursorId) As CursorState
        Dim s As CursorState = Nothing
        If Cursors.TryGetValue(c.Name.Value, s) Then Return s
        Throw New SqlServerException(16916, "A cursor with the name '" & c.Name.Value & "' does not exist.")
    End Function

    Sub DoSelect(ss As SelectStatement, fr As Frame, res As List(Of SqlResult))
        Dim tr As New Tr(Me, fr)
        Try
            Dim q = tr.SelectQuery(ss)
            If ss.Into IsNot Nothing Then
                Dim name = ss.Into.BaseIdentifier.Value
                ' Unnamed columns get columnN names, whereas SQL Server refuses SELECT INTO when a
                ' column has no name.
                Dim cols = Enumerable.Range(0, q.Names.Count).Select(Function(i) Tr.Q(If(q.Names(i) = "", "column" & i, q.Names(i))) & " " & If(q.Types(i).K = "unk" OrElse q.Types(i).K = "null", "text", q.Types(i).PgDdl()))
                If Not q.Exact Then Throw New SqlServerException(50000, "SELECT * INTO needs known columns")
                RunPg("CREATE " & If(name.StartsWith("#"), "TEMP ", "") & "TABLE " & Tr.Q(name) & " (" & String.Join(", ", cols) & ")", Nothing)
                Cat = Nothing
                AddCount(res, RunPg("INSERT INTO " & Tr.Q(name) & " " & q.Sql, tr.Pars).Affected)
                Return
            End If
            Dim pr = RunPg(If(FmtOnly AndAlso q.SetVars.Count = 0, "SELECT * FROM (" & q.Sql & ") AS __fmt LIMIT 0", q.Sql), tr.Pars)
            If q.SetVars.Count > 0 Then
                For Each row In pr.Rows
                    For i = 0 To q.SetVars.Count - 1 : Assign(fr, q.SetVars(i), row(i), q.Types(i)) : Next
                Next
                RowCount = pr.Rows.Count
            Else
                RowCount = pr.Rows.Count
                res.Add(MakeResult(pr, q))
            End If
        Finally
            DropTemps(tr.Drops)
        End Try
    End Sub

    Sub DoInsert(ins As InsertStatement, fr As Frame, res As List(Of SqlResult))
        Dim tr As New Tr(Me, fr)
        Try
            Dim idCol As String = Nothing, ex As ExecuteInsertSource = Nothing
            Dim sql = tr.InsertSql(ins, idCol, ex)
            If ex IsNot Nothing Then
                Dim sub_ As New List(Of SqlResult)
                DoExec(New ExecuteStatement With {.ExecuteSpecification = ex.Execute}, fr, sub_)
                ' Only the first result set of the procedure is inserted, whereas SQL Server's
                ' INSERT ... EXEC inserts the rows of every result set.
                Dim rs = sub_.FirstOrDefault(Function(r) r.Columns IsNot Nothing)
                If rs Is Nothing OrElse rs.Rows.Count = 0 Then AddCount(res, 0) : Return
                Dim vals As New List(Of String)
                For Each row In rs.Rows
                    vals.Add("(" & String.Join(", ", row.Select(Function(v, i) tr.Par(v, If(v Is DBNull.Value, New TType("str"), TypeOfValue(v))).S)) & ")")
                Next
                sql = sql.Replace(" ) ", " ) ").Replace(") " & " RETURNING", ") VALUES " & String.Join(", ", vals) & " RETURNING")
                If Not sql.Contains(" VALUES ") Then sql = sql.TrimEnd() & " VALUES " & String.Join(", ", vals)
            End If
            AddCount(res, RunDml(sql, tr.Pars, tr.Target(ins.InsertSpecification.Target)(0), TriggerActionType.Insert, idCol))
        Finally
            DropTemps(tr.Drops)
        End Try
    End Sub

    Sub DoExec(es As ExecuteStatement, fr As Frame, res As List(Of SqlResult))
        Dim spec = es.ExecuteSpecification
        If TypeOf spec.ExecutableEntity Is ExecutableStringList Then
            Dim sl = DirectCast(spec.ExecutableEntity, ExecutableStringList)
            Dim sql = String.Concat(sl.Strings.Select(Function(s) ToStr(Eval(s, fr).Key, Nothing)))
            ' Temp tables created by the dynamic SQL outlive it, while SQL Server drops them when
            ' the EXEC ends.
            RunText(sql, New Frame, res)
            Return
        End If
        Dim pref = DirectCast(spec.ExecutableEntity, ExecutableProcedureReference)
        If pref.ProcedureReference.ProcedureReference Is Nothing Then Throw New SqlServerException(50000, "EXEC of a procedure variable is not supported")
        Dim name = pref.ProcedureReference.ProcedureReference.Name.BaseIdentifier.Value
        Dim args = pref.Parameters.Select(Function(p)
                                              Dim v = Eval(p.ParameterValue, fr)
                                              Return New Arg With {.Name = If(p.Variable Is Nothing, Nothing, p.Variable.Name), .Value = v.Key, .T = v.Value, .IsOutput = p.IsOutput,
                                                                   .VarName = If(TypeOf p.ParameterValue Is VariableReference, DirectCast(p.ParameterValue, VariableReference).Name, Nothing)}
                                          End Function).ToList()
        If name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Dim f2 As New Frame
            If args.Count > 1 Then
                Dim decl = Parse("DECLARE " & ToStr(args(1).Value, Nothing)).Batches(0).Statements(0)
                Dim k = 2
                For Each d In DirectCast(decl, DeclareVariableStatement).Declarations
                    Dim t = TType.FromDataType(d.DataType)
                    Dim a = args.Skip(2).FirstOrDefault(Function(x) x.Name IsNot Nothing AndAlso x.Name.Equals(d.VariableName.Value, StringComparison.OrdinalIgnoreCase))
                    If a Is Nothing AndAlso k < args.Count AndAlso args(k).Name Is Nothing Then a = args(k)
                    k += 1
                    f2.Vars(d.VariableName.Value) = New TVar With {.T = t, .Value = If(a Is Nothing, DBNull.Value, ConvertTo(a.Value, t, a.T))}
                Next
            End If
            RunText(ToStr(args(0).Value, Nothing), f2, res)
            Return
        End If
        Dim rv = CallProc(name, args, res)
        For Each a In args.Where(Function(x) x.IsOutput AndAlso x.VarName IsNot Nothing)
            Assign(fr, a.VarName, a.OutVal, Nothing)
        Next
        If spec.Variable IsNot Nothing Then Assign(fr, spec.Variable.Name, rv, New TType("int"))
    End Sub

    Function CallProc(name As String, args As List(Of Arg), res As List(Of SqlResult)) As Integer
        Dim r = Routine(name)
        If r Is Nothing OrElse r.Kind <> "P" Then Throw New SqlServerException(2812, "Could not find stored procedure '" & name & "'.")
        Dim fr As New Frame
        Dim defs = r.Proc.Parameters
        Dim bound(args.Count - 1) As String
        ' Arguments beyond the declared parameters, and named ones that match none, are ignored
        ' here, while SQL Server rejects them.
        For i = 0 To defs.Count - 1
            Dim pn = defs(i).VariableName.Value
            Dim t = TType.FromDataType(defs(i).DataType)
            Dim ai = args.FindIndex(Function(a) a.Name IsNot Nothing AndAlso a.Name.Equals(pn, StringComparison.OrdinalIgnoreCase))
            If ai < 0 AndAlso i < args.Count AndAlso args(i).Name Is Nothing Then ai = i
            Dim tv As New TVar With {.T = t}
            If ai >= 0 AndAlso Not (args(ai).Value Is Nothing) Then
                tv.Value = ConvertTo(args(ai).Value, t, args(ai).T) : bound(ai) = pn
            ElseIf defs(i).Value IsNot Nothing Then
                Dim d = Eval(defs(i).Value, fr) : tv.Value = ConvertTo(d.Key, t, d.Value)
            ElseIf ai < 0 Then
                Throw New SqlServerException(201, "Procedure or function '" & name & "' expects parameter '" & pn & "', which was not supplied.")
            End If
            fr.Vars(pn) = tv
        Next
        Try
            If r.Proc.StatementList IsNot Nothing Then ExecList(r.Proc.StatementList.Statements, fr, res)
        Finally
            ' Only table variables are dropped when the procedure ends; #temp tables it created
            ' stay for the session, while SQL Server drops them at the end of the procedure.
            DropFrame(fr)
        End Try
        For i = 0 To args.Count - 1
            If args(i).IsOutput AndAlso bound(i) IsNot Nothing Then args(i).OutVal = fr.Vars(bound(i)).Value
        Next
        Return fr.ReturnValue
    End Function

    Function FnFrame(r As Routine, vals As List(Of KeyValuePair(Of Object, TType))) As Frame
        Dim fr As New Frame
        Dim defs = r.Fn.Parameters
        For i = 0 To defs.Count - 1
            Dim t = TType.FromDataType(defs(i).DataType)
            Dim tv As New TVar With {.T = t}
            If i < vals.Count Then
                tv.Value = ConvertTo(vals(i).Key, t, vals(i).Value)
            ElseIf defs(i).Value IsNot Nothing Then
                Dim d = Eval(defs(i).Value, fr) : tv.Value = ConvertTo(d.Key, t, d.Value)
            End If
            fr.Vars(defs(i).VariableName.Value) = tv
        Next
        Return fr
    End Function
    Public Function RunScalarFunction(r As Routine, vals As List(Of KeyValuePair(Of Object, TType))) As Object
        Dim fr = FnFrame(r, vals)
        fr.FnType = TType.FromDataType(DirectCast(r.Fn.ReturnType, ScalarFunctionReturnType).DataType)
        Try
            ExecList(r.Fn.StatementList.Statements, fr, New List(Of SqlResult))
        Finally
            DropFrame(fr)
        End Try
        Return fr.RetObj
    End Function
    ''' <summary>Runs a multi-statement table-valued function; its RETURNS table is a temp table whose name is returned (the caller drops it).</summary>
    Public Function RunTableFunction(r As Routine, vals As List(Of KeyValuePair(Of Object, TType))) As String
        Dim fr = FnFrame(r, vals)
        Dim body = DirectCast(r.Fn.ReturnType, TableValuedFunctionReturnType).DeclareTableVariableBody
        Dim tmp = NewTemp("__tvf", body.Definition, fr)
        fr.TableVars(body.VariableName.Value) = tmp
        ExecList(r.Fn.StatementList.Statements, fr, New List(Of SqlResult))
        fr.TableVars.Remove(body.VariableName.Value)
        DropFrame(fr)
        Return tmp
    End Function
End Class
