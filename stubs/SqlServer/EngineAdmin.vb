' Stand-in for Microsoft SQL Server: DDL (tables, views, indexes, functions, procedures), DBCC CHECKIDENT and BACKUP DATABASE (engine side).
Imports Microsoft.SqlServer.TransactSql.ScriptDom
Imports Npgsql

Partial Public Class Session
    Sub DoAdmin(st As TSqlStatement, fr As Frame, res As List(Of SqlResult))
        Dim tr As New Tr(Me, fr)
        Select Case True
            Case TypeOf st Is CreateTableStatement
                Dim ct = DirectCast(st, CreateTableStatement)
                Dim name = ct.SchemaObjectName.BaseIdentifier.Value
                RunPg(tr.CreateTableSql(name, ct.Definition, name.StartsWith("#")), Nothing)
                RecordCols(name, ct.Definition.ColumnDefinitions.Select(Function(c) c.ColumnIdentifier.Value), Not name.StartsWith("#"))
            Case TypeOf st Is CreateIndexStatement
                Dim ci = DirectCast(st, CreateIndexStatement)
                ' Index names share PostgreSQL's schema-wide namespace, so two tables cannot reuse
                ' one index name here, while SQL Server only needs an index name to be unique
                ' within its table.
                RunPg("CREATE " & If(ci.Unique, "UNIQUE ", "") & "INDEX " & Tr.Q(ci.Name.Value) & " ON " & Tr.Q(ci.OnName.BaseIdentifier.Value) & " (" &
                      String.Join(", ", ci.Columns.Select(Function(c) Tr.Q(c.Column.MultiPartIdentifier.Identifiers.Last().Value) & If(c.SortOrder = SortOrder.Descending, " DESC", ""))) & ")", Nothing)
            Case TypeOf st Is ViewStatementBody
                Dim v = DirectCast(st, ViewStatementBody)
                Dim name = v.SchemaObjectName.BaseIdentifier.Value
                ' ALTER VIEW drops and recreates the view, so ALTER of a view that does not exist
                ' just creates it, whereas SQL Server reports an invalid object name.
                If Not TypeOf st Is CreateViewStatement Then RunPg("DROP VIEW IF EXISTS " & Tr.Q(name), Nothing)
                Dim q = tr.SelectQuery(v.SelectStatement)
                If tr.Pars.Count > 0 Then Throw New SqlServerException(50000, "A view can't use variables or parameters.")
                RunPg("CREATE VIEW " & Tr.Q(name) & If(v.Columns.Count > 0, "(" & String.Join(", ", v.Columns.Select(Function(c) Tr.Q(c.Value))) & ")", "") & " AS " & q.Sql, Nothing)
                RecordCols(name, If(v.Columns.Count > 0, v.Columns.Select(Function(c) c.Value).ToList(), q.Names), True)
            Case TypeOf st Is FunctionStatementBody
                Dim f = DirectCast(st, FunctionStatementBody)
                Dim kind = If(TypeOf f.ReturnType Is ScalarFunctionReturnType, "FN", If(TypeOf f.ReturnType Is SelectFunctionReturnType, "IF", "TF"))
                StoreRoutine(f.Name.BaseIdentifier.Value, kind, st)
            Case TypeOf st Is ProcedureStatementBody
                StoreRoutine(DirectCast(st, ProcedureStatementBody).ProcedureReference.Name.BaseIdentifier.Value, "P", st)
            Case TypeOf st Is TriggerStatementBody
                StoreRoutine(DirectCast(st, TriggerStatementBody).Name.BaseIdentifier.Value, "TR", st)
            Case TypeOf st Is DropTableStatement, TypeOf st Is DropViewStatement
                Dim d = DirectCast(st, DropObjectsStatement)
                For Each o In d.Objects
                    RunPg("DROP " & If(TypeOf st Is DropViewStatement, "VIEW ", "TABLE ") & If(d.IsIfExists, "IF EXISTS ", "") & Tr.Q(o.BaseIdentifier.Value), Nothing)
                Next
            Case TypeOf st Is DropFunctionStatement, TypeOf st Is DropProcedureStatement, TypeOf st Is DropTriggerStatement
                Dim d = DirectCast(st, DropObjectsStatement)
                For Each o In d.Objects
                    Dim n = RunPg("DELETE FROM __tsql_routines WHERE name = $1", New List(Of NpgsqlParameter) From {New NpgsqlParameter With {.Value = o.BaseIdentifier.Value.ToLowerInvariant()}}).Affected
                    If n = 0 AndAlso Not d.IsIfExists Then Throw New SqlServerException(3701, "Cannot drop the object '" & o.BaseIdentifier.Value & "', because it does not exist or you do not have permission.")
                    Routines.Remove(o.BaseIdentifier.Value) : Trigs = Nothing
                Next
            Case TypeOf st Is AlterTableAddTableElementStatement
                Dim a = DirectCast(st, AlterTableAddTableElementStatement)
                Dim tn = a.SchemaObjectName.BaseIdentifier.Value
                Dim ti = Table(tn.ToLowerInvariant())
                Dim tcols = If(ti Is Nothing, New List(Of KeyValuePair(Of String, TType)), ti.Cols)
                Dim parts = a.Definition.ColumnDefinitions.Select(Function(c) "ADD COLUMN " & tr.ColumnDef(c, tcols)).ToList()
                For Each c In a.Definition.TableConstraints
                    If TypeOf c Is DefaultConstraintDefinition Then
                        Dim dc = DirectCast(c, DefaultConstraintDefinition)
                        parts.Add("ALTER COLUMN " & Tr.Q(dc.Column.Value) & " SET DEFAULT " & tr.Expr(dc.Expression).S)
                    Else
                        Dim s = tr.TableConstraint(c, tcols)
                        If s IsNot Nothing Then parts.Add("ADD " & s)
                    End If
                Next
                If parts.Count > 0 Then RunPg("ALTER TABLE " & Tr.Q(tn) & " " & String.Join(", ", parts), Nothing)
                RecordNames(st)
            Case TypeOf st Is TruncateTableStatement
                RunPg("TRUNCATE TABLE " & Tr.Q(DirectCast(st, TruncateTableStatement).TableName.BaseIdentifier.Value) & " RESTART IDENTITY", Nothing)
            Case TypeOf st Is DbccStatement : Dbcc(DirectCast(st, DbccStatement), fr)
            Case TypeOf st Is BackupDatabaseStatement : Backup(DirectCast(st, BackupDatabaseStatement), fr)
            Case Else
                Throw New SqlServerException(50000, "Statement not supported by the SQL Server stand-in: " & st.GetType().Name)
        End Select
        Cat = Nothing
    End Sub

    Sub StoreRoutine(name As String, kind As String, st As TSqlStatement)
        Dim body = CurText.Substring(st.StartOffset, st.FragmentLength)
        Dim isCreate = st.GetType().Name.StartsWith("Create") AndAlso Not st.GetType().Name.StartsWith("CreateOrAlter")
        ' ALTER and CREATE OR ALTER both upsert the stored text, so ALTER of a routine that does
        ' not exist creates it here, unlike SQL Server, which reports an invalid object name.
        Dim sql = "INSERT INTO __tsql_routines (name, kind, body) VALUES ($1, $2, $3)" & If(isCreate, "", " ON CONFLICT (name) DO UPDATE SET kind = EXCLUDED.kind, body = EXCLUDED.body")
        If isCreate AndAlso (Routine(name) IsNot Nothing OrElse Table(name) IsNot Nothing) Then Throw New SqlServerException(2714, "There is already an object named '" & name & "' in the database.")
        RunPg(sql, New List(Of NpgsqlParameter) From {New NpgsqlParameter With {.Value = name.ToLowerInvariant()}, New NpgsqlParameter With {.Value = kind}, New NpgsqlParameter With {.Value = body}})
        Routines.Remove(name) : Trigs = Nothing
        RecordNames(st)
    End Sub

    ''' <summary>DBCC CHECKIDENT (table, RESEED, n): the next identity becomes n + increment (n itself when no row was ever inserted), as SQL Server does.</summary>
    Sub Dbcc(d As DbccStatement, fr As Frame)
        ' DBCC commands other than CHECKIDENT are accepted and do nothing, unlike SQL Server,
        ' which runs them.
        If d.Command <> DbccCommand.CheckIdent Then Return
        Dim vals As New List(Of String)
        For Each l In d.Literals
            If l.Value IsNot Nothing Then
                If TypeOf l.Value Is IdentifierLiteral Then
                    vals.Add(DirectCast(l.Value, IdentifierLiteral).Value)
                ElseIf TypeOf l.Value Is ColumnReferenceExpression Then
                    vals.Add(DirectCast(l.Value, ColumnReferenceExpression).MultiPartIdentifier.Identifiers.Last().Value)
                Else
                    vals.Add(ToStr(Eval(l.Value, fr).Key, Nothing))
                End If
            ElseIf l.Name IsNot Nothing Then
                vals.Add(l.Name)
            End If
        Next
        Dim tn = vals(0).Split("."c).Last().Trim("["c, "]"c).ToLowerInvariant()
        Dim ti = Table(tn)
        If ti Is Nothing Then Throw New SqlServerException(2501, "Cannot find a table or object with the name """ & vals(0) & """. Check the system catalog.")
        If ti.Identity Is Nothing Then Throw New SqlServerException(7997, "'" & vals(0) & "' does not contain an identity column.")
        ' Without RESEED and a value nothing changes, whereas SQL Server's plain CHECKIDENT
        ' reports the current value and raises it to the column's maximum when it is lower.
        If vals.Count < 3 OrElse Not vals(1).Equals("reseed", StringComparison.OrdinalIgnoreCase) Then Return
        Dim n = CLng(vals(2))
        Dim seq = CStr(ExecScalarRaw("SELECT pg_get_serial_sequence($1, $2)", Tr.Q(tn), ti.Identity))
        Dim r = RunPg("SELECT is_called, (SELECT increment_by FROM pg_sequences WHERE schemaname || '.' || sequencename = $1 OR '""' || schemaname || '"".""' || sequencename || '""' = $1 OR schemaname || '.""' || sequencename || '""' = $1) FROM " & seq,
                      New List(Of NpgsqlParameter) From {New NpgsqlParameter With {.Value = seq}})
        Dim inc = If(r.Rows(0)(1) Is DBNull.Value, 1L, CLng(r.Rows(0)(1)))
        Dim nxt = If(CBool(r.Rows(0)(0)), n + inc, n)
        RunPg("ALTER TABLE " & Tr.Q(tn) & " ALTER COLUMN " & Tr.Q(ti.Identity) & " SET MINVALUE " & Math.Min(0, nxt) & " RESTART WITH " & nxt, Nothing)
    End Sub

    ''' <summary>BACKUP DATABASE name TO DISK = 'path': pg_dump of that database into the file (a Windows path is mapped onto this machine).</summary>
    Sub Backup(b As BackupDatabaseStatement, fr As Frame)
        Dim db = If(b.DatabaseName.Identifier IsNot Nothing, b.DatabaseName.Identifier.Value, ToStr(Eval(b.DatabaseName.ValueExpression, fr).Key, Nothing))
        If ExecScalarRaw("SELECT 1 FROM pg_database WHERE datname = $1", db.ToLowerInvariant()) Is DBNull.Value Then
            Throw New SqlServerException(911, "Database '" & db & "' does not exist. Make sure that the name is entered correctly.")
        End If
        For Each dev In b.Devices
            Dim p = ToStr(Eval(dev.PhysicalDevice, fr).Key, Nothing)
            Dim local = p.Replace("\", "/")
            If local.Length >= 2 AndAlso local(1) = ":"c Then local = IO.Path.Combine(If(Environment.GetEnvironmentVariable("LIGHTERP_BACKUP_ROOT"), IO.Path.Combine(IO.Path.GetTempPath(), "lighterp-backup")), local(0).ToString().ToUpperInvariant() & local.Substring(2))
            Dim dir = IO.Path.GetDirectoryName(local)
            If dir <> "" AndAlso Not IO.Directory.Exists(dir) Then Throw New SqlServerException(3201, "Cannot open backup device '" & p & "'. Operating system error 3(The system cannot find the path specified.).")
            Dim cs As New NpgsqlConnectionStringBuilder(PgCs)
            Dim psi As New Diagnostics.ProcessStartInfo("pg_dump") With {.RedirectStandardError = True, .UseShellExecute = False}
            ' -Fc writes a pg_dump custom-format archive, not a SQL Server backup file, and it
            ' overwrites the file, while SQL Server by default appends a backup set; the
            ' statement's WITH options are not read.
            For Each a In {"-h", If(cs.Host, "127.0.0.1"), "-p", cs.Port.ToString(), "-U", If(cs.Username, "postgres"), "-Fc", "-f", local, db.ToLowerInvariant()}
                psi.ArgumentList.Add(a)
            Next
            psi.Environment("PGPASSWORD") = If(cs.Password, "")
            Using pr = Diagnostics.Process.Start(psi)
                Dim err = pr.StandardError.ReadToEnd()
                pr.WaitForExit()
                If pr.ExitCode <> 0 Then Throw New SqlServerException(3013, "BACKUP DATABASE is terminating abnormally. " & err.Trim())
            End Using
        Next
    End Sub
End Class
