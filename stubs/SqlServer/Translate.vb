' Stand-in for Microsoft SQL Server: prints a T-SQL statement (ScriptDom AST) as PostgreSQL SQL, with T-SQL variables as $n parameters.
Imports System.Globalization
Imports Microsoft.SqlServer.TransactSql.ScriptDom
Imports Npgsql

''' <summary>A printed expression and its inferred T-SQL type.</summary>
Public Class X
    ''' <summary>
    ''' Prints a ScriptDom T-SQL tree as PostgreSQL text while inferring a T-SQL type for each
    ''' expression, so string, number and date operands can be converted as T-SQL converts them.
    ''' FROM sources are pushed onto Scopes, which column lookups search from the innermost
    ''' outwards, and values worked out ahead, such as globals and constant function results, travel
    ''' as numbered entries in Pars. Constructs it has no case for raise a SqlServerException rather
    ''' than running as SQL Server would.
    ''' </summary>
    Public S As String, T As TType
    Public Sub New(s As String, t As TType)
        Me.S = s : Me.T = If(t, TType.Unk)
    End Sub
End Class

''' <summary>A row source in a FROM clause: alias (lower case), the PG table behind it, its columns.</summary>
Public Class Src
    Public Als As String, Table As String
    Public Cols As New List(Of KeyValuePair(Of String, TType))
    Public Orig As New Dictionary(Of String, String)   ' written spelling of derived-table columns
    Public Function Find(c As String) As TType
        For Each kv In Cols
            If kv.Key = c Then Return kv.Value
        Next
        Return Nothing
    End Function
End Class

''' <summary>A printed query: SQL text and the name (as written) and type of each output column.</summary>
Public Class QOut
    Public Sql As String
    Public Names As New List(Of String), Types As New List(Of TType)
    Public SetVars As New List(Of String)
    Public Exact As Boolean = True     ' False when a * could not be expanded (names then come from PostgreSQL)
End Class

Public Class ColFinder : Inherits TSqlFragmentVisitor
    Public Found As Boolean
    Public Overrides Sub Visit(node As ColumnReferenceExpression)
        Found = True
    End Sub
End Class

Public Class Tr
    Public Sess As Session, Fr As Frame
    Public Pars As New List(Of NpgsqlParameter)
    Public Drops As New List(Of String)
    Dim Scopes As New List(Of List(Of Src))
    Dim Ctes As New Dictionary(Of String, Src)
    Dim Subst As New List(Of Dictionary(Of String, X))
    Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Public Sub New(s As Session, f As Frame)
        Sess = s : Fr = f
    End Sub

    Public Shared Function Q(n As String) As String
        Return """" & n.ToLowerInvariant().Replace("""", """""") & """"
    End Function
    Public Shared Function Lit(s As String) As String
        Return "'" & s.Replace("'", "''") & "'"
    End Function
    Shared Function Bad(msg As String) As SqlServerException
        Return New SqlServerException(50000, msg)
    End Function

    Public Function Par(v As Object, t As TType) As X
        Pars.Add(MakeParam(v, t))
        Return New X("$" & Pars.Count, t.NonLit())
    End Function

    ''' <summary>Value of a printed expression that doesn't depend on a row (arguments of functions run by the interpreter).</summary>
    Function EvalX(x As X) As KeyValuePair(Of Object, TType)
        Dim s = If(x.T.K = "null", "CAST(NULL AS text)", If(x.T.Lit, "CAST(" & x.S & " AS text)", x.S))
        Dim r = Sess.RunPg("SELECT " & s, Pars.Select(Function(p) p.Clone()).ToList())
        Return New KeyValuePair(Of Object, TType)(Session.Norm(r.Rows(0)(0), x.T), x.T)
    End Function

    ' ---------------- type helpers ----------------
    ''' <summary>x as PG text, converted as T-SQL converts to a string.</summary>
    Public Function ToStrSql(x As X) As String
        Select Case x.T.K
            Case "str", "null" : Return x.S
            Case "date" : Return "to_char(" & x.S & ", 'YYYY-MM-DD')"
            Case "datetime" : Return "tsql_dtstr(" & x.S & ")"
            Case Else : Return "CAST(" & x.S & " AS text)"
        End Select
    End Function
    Function StrX(x As X) As X
        Return New X(ToStrSql(x), If(x.T.K = "str", x.T, New TType("str", 30)))
    End Function
    Shared Function LitText(s As String) As String
        Return s.Substring(1, s.Length - 2).Replace("''", "'")
    End Function
    ''' <summary>x converted to type t the way T-SQL converts implicitly ('' → 0, text → date, decimal → int by truncation).</summary>
    Public Function Coerce(x As X, t As TType) As String
        Dim f = x.T
        If t Is Nothing OrElse t.K = "unk" OrElse f.K = "null" OrElse f.K = "unk" Then Return x.S
        If f.K = t.K AndAlso f.K <> "str" Then Return x.S
        Select Case t.K
            Case "str" : Return ToStrSql(x)
            Case "int", "bigint", "smallint", "dec", "float", "bit"
                If f.K = "str" Then
                    If f.Lit AndAlso x.S.StartsWith("'") Then
                        Dim v = LitText(x.S).Trim()
                        If v = "" Then Return "0"
                        If t.K = "bit" AndAlso v.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return "1"
                        If t.K = "bit" AndAlso v.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return "0"
                        Return "CAST(" & x.S & " AS " & t.Pg() & ")"
                    End If
                    If t.K = "bit" Then Return "CAST(CASE upper(btrim(" & x.S & ")) WHEN 'TRUE' THEN '1' WHEN 'FALSE' THEN '0' WHEN '' THEN '0' ELSE " & x.S & " END AS smallint)"
                    If t.IsInt Then Return "CAST(CASE WHEN btrim(" & x.S & ") = '' THEN '0' ELSE " & x.S & " END AS " & t.Pg() & ")"
                    Return "CAST(" & x.S & " AS " & t.Pg() & ")"
                End If
                If t.IsInt AndAlso (f.K = "dec" OrElse f.K = "float") Then Return "CAST(trunc(" & x.S & ") AS " & t.Pg() & ")"
                If t.K = "bit" Then Return "CAST(CASE WHEN " & x.S & " <> 0 THEN 1 ELSE 0 END AS smallint)"
                If f.IsDate Then Return "CAST(extract(epoch from (" & x.S & " - TIMESTAMP '1900-01-01')) / 86400 AS " & t.Pg() & ")"
                Return "CAST(" & x.S & " AS " & t.Pg() & ")"
            Case "date", "datetime"
                If f.K = "str" AndAlso f.Lit AndAlso x.S.StartsWith("'") AndAlso LitText(x.S).Trim() = "" Then Return "CAST('1900-01-01' AS " & t.Pg() & ")"
                If f.IsNum Then Return "CAST(TIMESTAMP '1900-01-01' + (" & x.S & ") * interval '1 day' AS " & t.Pg() & ")"
                If f.K = "str" AndAlso Not f.Lit Then Return "CAST(CASE WHEN btrim(" & x.S & ") = '' THEN '1900-01-01' ELSE " & x.S & " END AS " & t.Pg() & ")"
                Return "CAST(" & x.S & " AS " & t.Pg() & ")"
            Case Else
                Return "CAST(" & x.S & " AS " & t.Pg() & ")"
        End Select
    End Function
    Shared Function Higher(a As TType, b As TType) As TType
        If a.K = "null" OrElse a.K = "unk" Then Return b
        If b.K = "null" OrElse b.K = "unk" Then Return a
        If a.K = "str" AndAlso b.K = "str" Then Return New TType("str", If(a.Len < 0 OrElse b.Len < 0, -1, Math.Max(a.Len, b.Len)))
        If a.K = "dec" AndAlso b.K = "dec" Then Return New TType("dec", 0, Math.Max(a.P, b.P), Math.Max(a.S, b.S))
        Return If(b.Rank > a.Rank, b, a).NonLit()
    End Function
    ''' <summary>The two sides of a comparison, the string side converted when the other side is a number or a date.</summary>
    Function Cmp(a As X, b As X) As String()
        Dim sa = a.S, sb = b.S
        If a.T.K = "str" AndAlso (b.T.IsNum OrElse b.T.IsDate) Then sa = Coerce(a, b.T)
        If b.T.K = "str" AndAlso (a.T.IsNum OrElse a.T.IsDate) Then sb = Coerce(b, a.T)
        If a.T.K = "guid" AndAlso b.T.K = "str" Then sb = "CAST(" & sb & " AS uuid)"
        Return {sa, sb}
    End Function

    ' ---------------- scopes ----------------
    Sub Push()
        Scopes.Add(New List(Of Src))
    End Sub
    Sub Pop()
        Scopes.RemoveAt(Scopes.Count - 1)
    End Sub
    Function AddSrc(als As String, table As String, cols As IEnumerable(Of KeyValuePair(Of String, TType)), Optional names As List(Of String) = Nothing) As Src
        Dim s As New Src With {.Als = als.ToLowerInvariant(), .Table = table}
        If cols IsNot Nothing Then s.Cols.AddRange(cols)
        If names IsNot Nothing Then
            For Each n In names : s.Orig(n.ToLowerInvariant()) = n : Next
        End If
        If Scopes.Count = 0 Then Push()
        Scopes(Scopes.Count - 1).Add(s)
        Return s
    End Function
    Function TableSrcCols(pgName As String) As List(Of KeyValuePair(Of String, TType))
        Dim ti = Sess.Table(pgName)
        Return If(ti Is Nothing, Nothing, ti.Cols)
    End Function

    Function Col(cr As ColumnReferenceExpression) As X
        If cr.ColumnType = ColumnType.Wildcard Then Return New X("*", TType.Unk)
        If cr.MultiPartIdentifier Is Nothing Then
            If cr.ColumnType = ColumnType.IdentityCol Then Throw Bad("$IDENTITY is not supported")
            Return New X("NULL", TType.Unk)
        End If
        Dim ids = cr.MultiPartIdentifier.Identifiers
        Dim c = ids(ids.Count - 1).Value.ToLowerInvariant()
        If ids.Count >= 2 Then
            Dim ql = ids(ids.Count - 2).Value.ToLowerInvariant()
            For i = Scopes.Count - 1 To 0 Step -1
                For Each s In Scopes(i)
                    If s.Als = ql Then Return New X(Q(ql) & "." & Q(c), If(s.Find(c), TType.Unk))
                Next
            Next
            Return New X(Q(ql) & "." & Q(c), Sess.ColType(c))
        End If
        For i = Scopes.Count - 1 To 0 Step -1
            For Each s In Scopes(i)
                Dim t = s.Find(c)
                If t IsNot Nothing Then Return New X(Q(c), t)
            Next
        Next
        Return New X(Q(c), Sess.ColType(c))
    End Function

    ' ---------------- expressions ----------------
    Public Function Expr(e As ScalarExpression) As X
        Select Case True
            Case TypeOf e Is ColumnReferenceExpression : Return Col(DirectCast(e, ColumnReferenceExpression))
            Case TypeOf e Is IntegerLiteral
                Dim v = DirectCast(e, IntegerLiteral).Value, l As Long
                If Long.TryParse(v, l) AndAlso l <= Integer.MaxValue Then Return New X(v, New TType("int"))
                Return New X(v, New TType("dec", 0, Math.Max(v.Length, 1), 0))
            Case TypeOf e Is NumericLiteral
                Dim v = DirectCast(e, NumericLiteral).Value, dp = v.IndexOf("."c)
                Return New X(v, New TType("dec", 0, Math.Max(v.Replace(".", "").Length, 1), If(dp < 0, 0, v.Length - dp - 1)))
            Case TypeOf e Is RealLiteral : Return New X("CAST(" & DirectCast(e, RealLiteral).Value & " AS double precision)", New TType("float"))
            Case TypeOf e Is MoneyLiteral : Return New X(DirectCast(e, MoneyLiteral).Value.TrimStart("$"c), New TType("dec", 0, 19, 4))
            Case TypeOf e Is StringLiteral
                Dim v = DirectCast(e, StringLiteral).Value
                Return New X(Lit(v), New TType("str", Math.Max(v.Length, 1)) With {.Lit = True})
            Case TypeOf e Is NullLiteral : Return New X("NULL", New TType("null"))
            Case TypeOf e Is DefaultLiteral : Return New X("DEFAULT", TType.Unk)
            Case TypeOf e Is VariableReference : Return Var(DirectCast(e, VariableReference).Name)
            Case TypeOf e Is GlobalVariableExpression
                Dim g = Sess.GlobalVar(DirectCast(e, GlobalVariableExpression).Name)
                Return Par(g.Key, g.Value)
            Case TypeOf e Is ParenthesisExpression
                Dim x = Expr(DirectCast(e, ParenthesisExpression).Expression)
                Return New X("(" & x.S & ")", x.T)
            Case TypeOf e Is UnaryExpression
                Dim u = DirectCast(e, UnaryExpression), x = Expr(u.Expression)
                Select Case u.UnaryExpressionType
                    Case UnaryExpressionType.Negative
                        If x.T.K = "str" Then x = New X(Coerce(x, New TType("int")), New TType("int"))
                        Return New X("(-" & x.S & ")", x.T.NonLit())
                    Case UnaryExpressionType.BitwiseNot : Return New X("(~" & x.S & ")", x.T)
                    Case Else : Return x
                End Select
            Case TypeOf e Is BinaryExpression : Return Binary(DirectCast(e, BinaryExpression))
            Case TypeOf e Is LeftFunctionCall
                Dim f = DirectCast(e, LeftFunctionCall), a = Expr(f.Parameters(0))
                ' PostgreSQL's left and right accept a negative length and drop that many
                ' characters from the other end, so LEFT('abcde', -2) gives 'abc' here while SQL
                ' Server raises an error.
                Return New X("left(" & ToStrSql(a) & ", " & Expr(f.Parameters(1)).S & ")", StrT(a))
            Case TypeOf e Is RightFunctionCall
                Dim f = DirectCast(e, RightFunctionCall), a = Expr(f.Parameters(0))
                Return New X("right(" & ToStrSql(a) & ", " & Expr(f.Parameters(1)).S & ")", StrT(a))
            Case TypeOf e Is CastCall
                Dim c = DirectCast(e, CastCall)
                Return ConvertX(Expr(c.Parameter), TType.FromDataType(c.DataType, 30), -1)
            Case TypeOf e Is TryCastCall
                Dim c = DirectCast(e, TryCastCall)
                Return ConvertX(Expr(c.Parameter), TType.FromDataType(c.DataType, 30), -1)
            Case TypeOf e Is ConvertCall
                Dim c = DirectCast(e, ConvertCall)
                Return ConvertX(Expr(c.Parameter), TType.FromDataType(c.DataType, 30), If(c.Style Is Nothing, -1, CInt(Sess.Eval(c.Style, Fr).Key)))
            Case TypeOf e Is TryConvertCall
                Dim c = DirectCast(e, TryConvertCall)
                Return ConvertX(Expr(c.Parameter), TType.FromDataType(c.DataType, 30), If(c.Style Is Nothing, -1, CInt(Sess.Eval(c.Style, Fr).Key)))
            Case TypeOf e Is SearchedCaseExpression
                Dim c = DirectCast(e, SearchedCaseExpression)
                Dim conds = c.WhenClauses.Select(Function(w) Bool(w.WhenExpression)).ToList()
                Return CaseX("CASE", conds, c.WhenClauses.Select(Function(w) w.ThenExpression).ToList(), c.ElseExpression)
            Case TypeOf e Is SimpleCaseExpression
                Dim c = DirectCast(e, SimpleCaseExpression), inp = Expr(c.InputExpression)
                Dim conds = c.WhenClauses.Select(Function(w)
                                                     Dim p = Cmp(inp, Expr(w.WhenExpression))
                                                     Return p(0) & " = " & p(1)
                                                 End Function).ToList()
                Return CaseX("CASE", conds, c.WhenClauses.Select(Function(w) w.ThenExpression).ToList(), c.ElseExpression)
            Case TypeOf e Is IIfCall
                Dim c = DirectCast(e, IIfCall)
                Return CaseX("CASE", New List(Of String) From {Bool(c.Predicate)}, New List(Of ScalarExpression) From {c.ThenExpression}, c.ElseExpression)
            Case TypeOf e Is CoalesceExpression
                Return Unified("COALESCE", DirectCast(e, CoalesceExpression).Expressions.Select(Function(a) Expr(a)).ToList())
            Case TypeOf e Is NullIfExpression
                Dim n = DirectCast(e, NullIfExpression), a = Expr(n.FirstExpression), b = Expr(n.SecondExpression)
                Dim p = Cmp(a, b)
                Return New X("NULLIF(" & p(0) & ", " & p(1) & ")", a.T.NonLit())
            Case TypeOf e Is ScalarSubquery
                Dim qo = Query(DirectCast(e, ScalarSubquery).QueryExpression)
                Return New X("(" & qo.Sql & ")", If(qo.Types.Count > 0, qo.Types(0), TType.Unk))
            Case TypeOf e Is ParameterlessCall
                Dim p = DirectCast(e, ParameterlessCall)
                If p.ParameterlessCallType = ParameterlessCallType.CurrentTimestamp Then Return New X("LOCALTIMESTAMP(3)", New TType("datetime"))
                ' Any parameterless call other than CURRENT_TIMESTAMP, such as SYSTEM_USER or
                ' SESSION_USER, yields the fixed text 'dbo' here; SQL Server returns the actual
                ' login or user name.
                Return New X("'dbo'", New TType("str", 128))
            Case TypeOf e Is FunctionCall : Return Func(DirectCast(e, FunctionCall))
            Case Else
                Throw Bad("Unsupported expression: " & e.GetType().Name)
        End Select
    End Function
    Shared Function StrT(a As X) As TType
        Return New TType("str", If(a.T.K = "str", a.T.Len, 30))
    End Function

    ReadOnly VarPars As New Dictionary(Of String, X)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>A variable: its inline-function argument, or one $n per variable and statement (so GROUP BY matches SELECT).</summary>
    Function Var(name As String) As X
        Dim x As X = Nothing
        For i = Subst.Count - 1 To 0 Step -1
            If Subst(i).TryGetValue(name, x) Then Return x
        Next
        If VarPars.TryGetValue(name, x) Then Return x
        Dim v = Sess.FindVar(Fr, name)
        x = Par(v.Value, v.T)
        VarPars(name) = x
        Return x
    End Function

    Function Binary(b As BinaryExpression) As X
        Dim a = Expr(b.FirstExpression), c = Expr(b.SecondExpression)
        Dim op As String
        Select Case b.BinaryExpressionType
            Case BinaryExpressionType.Add : op = "+"
            Case BinaryExpressionType.Subtract : op = "-"
            Case BinaryExpressionType.Multiply : op = "*"
            Case BinaryExpressionType.Divide : op = "/"
            Case BinaryExpressionType.Modulo : op = "%"
            Case BinaryExpressionType.BitwiseAnd : op = "&"
            Case BinaryExpressionType.BitwiseOr : op = "|"
            Case Else : op = "#"
        End Select
        Dim ka = a.T.K, kc = c.T.K
        If op = "+" Then
            If (ka = "str" AndAlso (kc = "str" OrElse kc = "unk" OrElse kc = "null")) OrElse (kc = "str" AndAlso (ka = "unk" OrElse ka = "null")) Then
                Return New X("(" & ToStrSql(a) & " || " & ToStrSql(c) & ")", New TType("str", If(a.T.Len < 0 OrElse c.T.Len < 0, -1, a.T.Len + c.T.Len)))
            End If
        End If
        If (op = "+" OrElse op = "-") AndAlso a.T.IsDate AndAlso (c.T.IsNum OrElse c.T.K = "str") Then
            Return New X("(" & a.S & " " & op & " " & Coerce(c, New TType("float")) & " * interval '1 day')", New TType("datetime"))
        End If
        If op = "+" AndAlso c.T.IsDate AndAlso a.T.IsNum Then Return New X("(" & c.S & " + " & a.S & " * interval '1 day')", New TType("datetime"))
        If op = "-" AndAlso a.T.IsDate AndAlso c.T.IsDate Then
            Return New X("(TIMESTAMP '1900-01-01' + (" & a.S & " - " & c.S & "))", New TType("datetime"))
        End If
        Dim rt = Higher(a.T, c.T)
        If rt.K = "str" OrElse rt.K = "null" OrElse rt.K = "unk" Then rt = If(rt.K = "str", New TType("int"), rt)
        Dim sa = If(ka = "str" OrElse ka = "bit", Coerce(a, If(ka = "bit" AndAlso rt.K = "bit", New TType("int"), rt)), a.S)
        Dim sc = If(kc = "str" OrElse kc = "bit", Coerce(c, If(kc = "bit" AndAlso rt.K = "bit", New TType("int"), rt)), c.S)
        If rt.K = "bit" Then rt = New TType("int")
        If rt.K = "dec" Then rt = New TType("dec")
        ' SQL Server rejects % on float operands; here both sides are cast to numeric and the
        ' remainder is computed.
        If rt.K = "float" AndAlso op = "%" Then sa = "CAST(" & sa & " AS numeric)" : sc = "CAST(" & sc & " AS numeric)"
        Return New X("(" & sa & " " & op & " " & sc & ")", rt)
    End Function

    Function CaseX(head As String, conds As List(Of String), thens As List(Of ScalarExpression), els As ScalarExpression) As X
        Dim xs = thens.Select(Function(t) Expr(t)).ToList()
        Dim ex = If(els Is Nothing, Nothing, Expr(els))
        Dim rt As TType = New TType("null")
        For Each x In xs : rt = Higher(rt, x.T) : Next
        If ex IsNot Nothing Then rt = Higher(rt, ex.T)
        Dim sb As New Text.StringBuilder(head)
        For i = 0 To conds.Count - 1
            sb.Append(" WHEN ").Append(conds(i)).Append(" THEN ").Append(If(xs(i).T.K <> rt.K, Coerce(xs(i), rt), xs(i).S))
        Next
        If ex IsNot Nothing Then sb.Append(" ELSE ").Append(If(ex.T.K <> rt.K, Coerce(ex, rt), ex.S))
        sb.Append(" END")
        Return New X("(" & sb.ToString() & ")", rt.NonLit())
    End Function
    Function Unified(fn As String, xs As List(Of X)) As X
        Dim rt As TType = New TType("null")
        For Each x In xs : rt = Higher(rt, x.T) : Next
        Return New X(fn & "(" & String.Join(", ", xs.Select(Function(x) If(x.T.K <> rt.K, Coerce(x, rt), x.S))) & ")", rt.NonLit())
    End Function

    ''' <summary>CAST/CONVERT to a T-SQL type, with CONVERT's date styles.</summary>
    Function ConvertX(x As X, t As TType, style As Integer) As X
        If t.K = "str" Then
            Dim s As String
            If x.T.IsDate Then
                Dim fmt As String = Nothing
                Select Case style
                    Case 120, 20 : fmt = "YYYY-MM-DD HH24:MI:SS"
                    Case 121, 21, 25 : fmt = "YYYY-MM-DD HH24:MI:SS.MS"
                    Case 126, 127 : fmt = "YYYY-MM-DD""T""HH24:MI:SS.MS"
                    Case 23 : fmt = "YYYY-MM-DD"
                    Case 112 : fmt = "YYYYMMDD"
                    Case 12 : fmt = "YYMMDD"
                    Case 111 : fmt = "YYYY/MM/DD"
                    Case 11 : fmt = "YY/MM/DD"
                    Case 102 : fmt = "YYYY.MM.DD"
                    Case 2 : fmt = "YY.MM.DD"
                    Case 101 : fmt = "MM/DD/YYYY"
                    Case 1 : fmt = "MM/DD/YY"
                    Case 103 : fmt = "DD/MM/YYYY"
                    Case 104 : fmt = "DD.MM.YYYY"
                    Case 108, 8, 24 : fmt = "HH24:MI:SS"
                End Select
                If fmt IsNot Nothing AndAlso x.T.K = "date" AndAlso fmt.Contains(" HH24") Then fmt = fmt.Substring(0, fmt.IndexOf(" HH24"))
                ' Styles not listed above, such as 100 or 105, fall back to the default string
                ' form here, where SQL Server formats each style in its own layout.
                s = If(fmt Is Nothing, ToStrSql(x), "to_char(" & x.S & ", '" & fmt & "')")
            Else
                s = ToStrSql(x)
            End If
            Dim n = If(t.Len = 0, 30, t.Len)
            If n > 0 Then s = "left(" & s & ", " & n & ")"
            If t.Fixed AndAlso n > 0 Then s = "rpad(" & s & ", " & n & ")"
            Return New X(s, t)
        End If
        If t.IsDate AndAlso x.T.K = "str" AndAlso (style = 103 OrElse style = 104) Then
            Return New X("CAST(to_date(" & x.S & ", 'DD/MM/YYYY') AS " & t.Pg() & ")", t)
        End If
        If t.K = "dec" AndAlso x.T.IsNum Then Return New X("CAST(" & x.S & " AS " & t.Pg() & ")", t)
        Dim c = Coerce(x, t)
        If c = x.S AndAlso x.T.K <> t.K Then c = "CAST(" & x.S & " AS " & t.Pg() & ")"
        If t.K = "dec" AndAlso Not c.StartsWith("CAST(") Then c = "CAST(" & c & " AS " & t.Pg() & ")"
        Return New X(c, t)
    End Function

    Function DatePartName(e As ScalarExpression) As String
        Dim n As String
        If TypeOf e Is ColumnReferenceExpression Then
            n = DirectCast(e, ColumnReferenceExpression).MultiPartIdentifier.Identifiers.Last().Value
        ElseIf TypeOf e Is IdentifierLiteral Then
            n = DirectCast(e, IdentifierLiteral).Value
        Else
            n = CStr(Sess.Eval(e, Fr).Key)
        End If
        Select Case n.ToLowerInvariant()
            Case "year", "yy", "yyyy" : Return "year"
            Case "quarter", "qq", "q" : Return "quarter"
            Case "month", "mm", "m" : Return "month"
            Case "dayofyear", "dy", "y" : Return "doy"
            Case "day", "dd", "d" : Return "day"
            ' PostgreSQL's extract(week) counts ISO 8601 weeks, so DATEPART(week, ...) can differ
            ' from SQL Server, which counts weeks from 1 January with Sunday as the first day.
            Case "week", "wk", "ww" : Return "week"
            Case "weekday", "dw" : Return "dow"
            Case "hour", "hh" : Return "hour"
            Case "minute", "mi", "n" : Return "minute"
            Case "second", "ss", "s" : Return "second"
            ' PostgreSQL's extract(milliseconds) includes the seconds times 1000, so at 12.345
            ' seconds DATEPART(millisecond) gives 12345 here and 345 in SQL Server.
            Case "millisecond", "ms" : Return "milliseconds"
            Case Else : Throw Bad("Unsupported date part " & n)
        End Select
    End Function
    Function DateX(x As X) As String
        Return If(x.T.IsDate, x.S, "CAST(" & x.S & " AS timestamp(3))")
    End Function

    Function Func(f As FunctionCall) As X
        Dim name = f.FunctionName.Value.ToUpperInvariant()
        Dim ps = f.Parameters
        If f.CallTarget Is Nothing Then
            Dim a As Func(Of Integer, X) = Function(i) Expr(ps(i))
            Select Case name
                Case "ISNULL"
                    Dim x0 = a(0), x1 = a(1)
                    If x0.T.K = "null" Then Return x1
                    ' SQL Server converts the replacement to the first argument's type including
                    ' its length, so ISNULL(@c, 'abcdef') with @c varchar(3) gives 'abc' there;
                    ' here a string replacement is not shortened.
                    Return New X("COALESCE(" & x0.S & ", " & If(x1.T.K <> x0.T.K, Coerce(x1, x0.T), x1.S) & ")", x0.T.NonLit())
                ' SYSDATETIME is cut to millisecond precision and typed datetime here, whereas SQL
                ' Server returns datetime2(7).
                Case "GETDATE", "SYSDATETIME", "CURRENT_TIMESTAMP" : Return New X("LOCALTIMESTAMP(3)", New TType("datetime"))
                Case "GETUTCDATE", "SYSUTCDATETIME" : Return New X("CAST(now() AT TIME ZONE 'UTC' AS timestamp(3))", New TType("datetime"))
                Case "LEN" : Return New X("length(rtrim(" & ToStrSql(a(0)) & "))", New TType("int"))
                ' octet_length counts the bytes of the PostgreSQL text form, so DATALENGTH(N'abc')
                ' gives 3 and DATALENGTH of an int counts its digits, where SQL Server gives 6 and
                ' 4.
                Case "DATALENGTH" : Return New X("octet_length(" & ToStrSql(a(0)) & ")", New TType("int"))
                Case "LEFT", "RIGHT"
                    Dim x0 = a(0)
                    Return New X(name.ToLowerInvariant() & "(" & ToStrSql(x0) & ", " & a(1).S & ")", StrT(x0))
                Case "SUBSTRING"
                    Dim x0 = a(0)
                    Return New X("substr(" & ToStrSql(x0) & ", " & a(1).S & ", " & a(2).S & ")", StrT(x0))
                Case "LTRIM", "RTRIM", "UPPER", "LOWER", "REVERSE", "TRIM"
                    Dim x0 = a(0)
                    Return New X(If(name = "TRIM", "btrim", name.ToLowerInvariant()) & "(" & ToStrSql(x0) & ")", StrT(x0))
                Case "REPLACE"
                    Dim x0 = a(0)
                    ' PostgreSQL's replace matches case exactly, whereas SQL Server under a
                    ' case-insensitive collation also replaces differently cased matches.
                    Return New X("replace(" & ToStrSql(x0) & ", " & ToStrSql(a(1)) & ", " & ToStrSql(a(2)) & ")", New TType("str", -1))
                ' A negative count gives an empty string from repeat, where SQL Server's REPLICATE
                ' returns NULL.
                Case "REPLICATE" : Return New X("repeat(" & ToStrSql(a(0)) & ", " & a(1).S & ")", New TType("str", -1))
                Case "SPACE" : Return New X("repeat(' ', " & a(0).S & ")", New TType("str", -1))
                Case "CHARINDEX"
                    ' strpos is case-sensitive, unlike CHARINDEX under a case-insensitive
                    ' collation in SQL Server.
                    Dim fnd = ToStrSql(a(0)), s = ToStrSql(a(1))
                    If ps.Count > 2 Then
                        Dim st = a(2).S
                        Return New X("(CASE WHEN strpos(substr(" & s & ", " & st & "), " & fnd & ") = 0 THEN 0 ELSE strpos(substr(" & s & ", " & st & "), " & fnd & ") + " & st & " - 1 END)", New TType("int"))
                    End If
                    Return New X("strpos(" & s & ", " & fnd & ")", New TType("int"))
                Case "CONCAT" : Return New X("concat(" & String.Join(", ", ps.Select(Function(p) ToStrSql(Expr(p)))) & ")", New TType("str", -1))
                Case "STR"
                    Dim n = If(ps.Count > 1, a(1).S, "10"), d = If(ps.Count > 2, a(2).S, "0")
                    ' When the rounded number is longer than the length, lpad keeps only its
                    ' leftmost characters, so STR(123456, 3) gives '123' here and '***' in SQL
                    ' Server.
                    Return New X("lpad(CAST(round(CAST(" & a(0).S & " AS numeric), " & d & ") AS text), " & n & ")", New TType("str", 10))
                Case "ABS", "SIGN" : Dim x0 = a(0) : Return New X(name.ToLowerInvariant() & "(" & x0.S & ")", x0.T.NonLit())
                Case "CEILING", "FLOOR"
                    Dim x0 = a(0)
                    Return New X(If(name = "CEILING", "ceil", "floor") & "(" & x0.S & ")", x0.T.NonLit())
                Case "ROUND"
                    Dim x0 = a(0)
                    Dim fnName = If(ps.Count > 2 AndAlso a(2).S <> "0", "trunc", "round")
                    If x0.T.K = "float" Then Return New X("CAST(" & fnName & "(CAST(" & x0.S & " AS numeric), " & a(1).S & ") AS double precision)", x0.T)
                    If x0.T.IsInt Then Return New X("CAST(" & fnName & "(" & x0.S & ", " & a(1).S & ") AS " & x0.T.Pg() & ")", x0.T)
                    Return New X(fnName & "(" & Coerce(x0, New TType("dec")) & ", " & a(1).S & ")", x0.T.NonLit())
                ' Typed float whatever the input, while SQL Server's POWER returns the type of its
                ' first argument, so POWER(2, 3) is the int 8 there.
                Case "POWER" : Return New X("power(" & a(0).S & ", " & a(1).S & ")", New TType("float"))
                Case "SQRT" : Return New X("sqrt(" & a(0).S & ")", New TType("float"))
                Case "SUM", "MAX", "MIN", "AVG", "COUNT", "COUNT_BIG" : Return Aggregate(f, name)
                Case "ROW_NUMBER", "RANK", "DENSE_RANK" : Return New X(name.ToLowerInvariant() & "()" & Over(f.OverClause), New TType("bigint"))
                Case "YEAR", "MONTH", "DAY"
                    Return New X("CAST(extract(" & name.ToLowerInvariant() & " from " & DateX(a(0)) & ") AS integer)", New TType("int"))
                Case "DATEPART"
                    Dim p = DatePartName(ps(0))
                    Dim ex = "extract(" & p & " from " & DateX(a(1)) & ")"
                    If p = "dow" Then ex = "(" & ex & " + 1)"
                    Return New X("CAST(" & ex & " AS integer)", New TType("int"))
                Case "DATENAME"
                    Dim p = DatePartName(ps(0))
                    If p = "month" Then Return New X("trim(to_char(" & DateX(a(1)) & ", 'Month'))", New TType("str", 30))
                    If p = "dow" Then Return New X("trim(to_char(" & DateX(a(1)) & ", 'Day'))", New TType("str", 30))
                    Return New X("CAST(extract(" & p & " from " & DateX(a(1)) & ") AS text)", New TType("str", 30))
                Case "DATEADD"
                    Dim p = DatePartName(ps(0)), n = a(1), d = a(2)
                    Dim unit = If(p = "quarter", "3 months", If(p = "doy" OrElse p = "dow", "1 day", "1 " & p))
                    Dim dt = If(d.T.IsDate, d.T.NonLit(), New TType("datetime"))
                    Return New X("CAST(" & DateX(d) & " + (" & Coerce(n, New TType("int")) & ") * interval '" & unit & "' AS " & dt.Pg() & ")", dt)
                Case "DATEDIFF"
                    Dim p = DatePartName(ps(0)), d1 = DateX(a(1)), d2 = DateX(a(2))
                    Dim ex As String
                    Select Case p
                        Case "year" : ex = "(extract(year from " & d2 & ") - extract(year from " & d1 & "))"
                        Case "quarter" : ex = "((extract(year from " & d2 & ") - extract(year from " & d1 & ")) * 4 + extract(quarter from " & d2 & ") - extract(quarter from " & d1 & "))"
                        Case "month" : ex = "((extract(year from " & d2 & ") - extract(year from " & d1 & ")) * 12 + extract(month from " & d2 & ") - extract(month from " & d1 & "))"
                        Case "day", "doy", "dow" : ex = "(CAST(" & d2 & " AS date) - CAST(" & d1 & " AS date))"
                        Case "week" : ex = "((CAST(" & d2 & " AS date) - extract(dow from " & d2 & ")::int) - (CAST(" & d1 & " AS date) - extract(dow from " & d1 & ")::int)) / 7"
                        Case Else
                            Dim secs = If(p = "hour", 3600, If(p = "minute", 60, 1))
                            ex = "floor(extract(epoch from (date_trunc('" & If(p = "milliseconds", "milliseconds", p) & "', " & d2 & ") - date_trunc('" & If(p = "milliseconds", "milliseconds", p) & "', " & d1 & "))) / " & If(p = "milliseconds", "0.001", secs.ToString()) & ")"
                    End Select
                    Return New X("CAST(" & ex & " AS integer)", New TType("int"))
                Case "EOMONTH"
                    Dim ex = "date_trunc('month', " & DateX(a(0)) & ")"
                    If ps.Count > 1 Then ex = "(" & ex & " + (" & a(1).S & ") * interval '1 month')"
                    Return New X("CAST(" & ex & " + interval '1 month' - interval '1 day' AS date)", New TType("date"))
                Case "DATEFROMPARTS" : Return New X("make_date(" & a(0).S & ", " & a(1).S & ", " & a(2).S & ")", New TType("date"))
                Case "ISDATE"
                    ' Only a leading year-month-day shape is checked, so ISDATE('2023-02-30')
                    ' gives 1 here and 0 in SQL Server, which also validates the date.
                    Return New X("(CASE WHEN " & ToStrSql(a(0)) & " ~ '^\s*\d{4}-?\d{1,2}-?\d{1,2}' THEN 1 ELSE 0 END)", New TType("int"))
                Case "ISNUMERIC"
                    ' SQL Server's ISNUMERIC also returns 1 for text such as '1e5' or '$5', which
                    ' this pattern rejects.
                    Return New X("(CASE WHEN " & ToStrSql(a(0)) & " ~ '^\s*[-+]?([0-9]+\.?[0-9]*|\.[0-9]+)\s*$' THEN 1 ELSE 0 END)", New TType("int"))
                Case "FORMAT" : Return FormatX(a(0), ps(1))
                Case "NEWID" : Return New X("gen_random_uuid()", New TType("guid"))
                ' IDENT_CURRENT's table argument is ignored and both names give the session's last
                ' identity, whereas SQL Server's IDENT_CURRENT returns the last identity made for
                ' that table in any session.
                Case "SCOPE_IDENTITY", "IDENT_CURRENT" : Return Par(Sess.LastIdentity, New TType("dec", 0, 38, 0))
                Case "DB_NAME" : Return Par(Sess.Database, New TType("str", 128))
                Case "OBJECT_ID"
                    Dim n = CStr(Sess.Eval(ps(0), Fr).Key)
                    ' Any existing object gives 1, not the object's id as in SQL Server.
                    Return Par(If(Sess.ObjectExists(n), CObj(1), DBNull.Value), New TType("int"))
                Case "ERROR_MESSAGE" : Return Par(If(Fr.ErrMsg, CObj(DBNull.Value)), New TType("str", 4000))
                Case "ERROR_NUMBER" : Return Par(If(Fr.ErrMsg Is Nothing, CObj(DBNull.Value), Fr.ErrNum), New TType("int"))
                ' Severity and state are fixed at 16, whereas SQL Server returns those of the
                ' caught error.
                Case "ERROR_SEVERITY", "ERROR_STATE" : Return Par(If(Fr.ErrMsg Is Nothing, CObj(DBNull.Value), 16), New TType("int"))
                Case "CHOOSE"
                    Dim idx = a(0)
                    Dim conds = Enumerable.Range(1, ps.Count - 1).Select(Function(i) idx.S & " = " & i).ToList()
                    Return CaseX("CASE", conds, ps.Skip(1).ToList(), Nothing)
            End Select
        End If
        Return UserScalar(f)
    End Function

    Function Aggregate(f As FunctionCall, name As String) As X
        Dim distinct = If(f.UniqueRowFilter = UniqueRowFilter.Distinct, "DISTINCT ", "")
        Dim ovr = Over(f.OverClause)
        If name = "COUNT" OrElse name = "COUNT_BIG" Then
            Dim arg = If(TypeOf f.Parameters(0) Is ColumnReferenceExpression AndAlso DirectCast(f.Parameters(0), ColumnReferenceExpression).ColumnType = ColumnType.Wildcard, "*", Expr(f.Parameters(0)).S)
            Dim c = "count(" & distinct & arg & ")" & ovr
            Return If(name = "COUNT", New X("CAST(" & c & " AS integer)", New TType("int")), New X(c, New TType("bigint")))
        End If
        Dim x = Expr(f.Parameters(0))
        If x.T.K = "str" AndAlso name <> "MAX" AndAlso name <> "MIN" Then x = New X(Coerce(x, New TType("dec")), New TType("dec"))
        If x.T.K = "bit" Then x = New X("CAST(" & x.S & " AS integer)", New TType("int"))
        Dim s = name.ToLowerInvariant() & "(" & distinct & x.S & ")" & ovr
        Select Case name
            Case "SUM"
                If x.T.IsInt Then Return New X("CAST(" & s & " AS " & If(x.T.K = "bigint", "bigint", "integer") & ")", If(x.T.K = "bigint", x.T, New TType("int")))
                Return New X(s, If(x.T.K = "dec", New TType("dec", 0, 38, x.T.S), x.T.NonLit()))
            Case "AVG"
                If x.T.IsInt Then Return New X("CAST(trunc(" & s & ") AS " & If(x.T.K = "bigint", "bigint", "integer") & ")", If(x.T.K = "bigint", x.T, New TType("int")))
                Return New X(s, x.T.NonLit())
            Case Else : Return New X(s, x.T.NonLit())
        End Select
    End Function
    Function Over(o As OverClause) As String
        If o Is Nothing Then Return ""
        Dim parts As New List(Of String)
        If o.Partitions IsNot Nothing AndAlso o.Partitions.Count > 0 Then parts.Add("PARTITION BY " & String.Join(", ", o.Partitions.Select(Function(p) Expr(p).S)))
        If o.OrderByClause IsNot Nothing Then parts.Add(OrderBy(o.OrderByClause).Trim())
        Return " OVER (" & String.Join(" ", parts) & ")"
    End Function

    Function FormatX(v As X, fmtE As ScalarExpression) As X
        Dim fmt = CStr(Sess.Eval(fmtE, Fr).Key)
        Dim st As New TType("str", 4000)
        If v.T.IsDate OrElse (v.T.K = "str" AndAlso fmt.IndexOfAny("yMdHhms".ToCharArray()) >= 0 AndAlso Not fmt.Contains("0")) Then
            Dim sb As New Text.StringBuilder(), i = 0
            Dim map = New String(,) {{"yyyy", "YYYY"}, {"yy", "YY"}, {"MMMM", "Month"}, {"MMM", "Mon"}, {"MM", "MM"}, {"M", "FMMM"}, {"dd", "DD"}, {"d", "FMDD"},
                                      {"HH", "HH24"}, {"H", "FMHH24"}, {"hh", "HH12"}, {"h", "FMHH12"}, {"mm", "MI"}, {"ss", "SS"}, {"fff", "MS"}, {"tt", "AM"}}
            While i < fmt.Length
                Dim hit = False
                For k = 0 To map.GetLength(0) - 1
                    If String.CompareOrdinal(fmt, i, map(k, 0), 0, map(k, 0).Length) = 0 Then
                        sb.Append(map(k, 1)) : i += map(k, 0).Length : hit = True : Exit For
                    End If
                Next
                If Not hit Then
                    Dim ch = fmt(i)
                    sb.Append(If(Char.IsLetter(ch), """" & ch & """", ch.ToString())) : i += 1
                End If
            End While
            Return New X("to_char(" & DateX(v) & ", " & Lit(sb.ToString()) & ")", st)
        End If
        Dim num = If(v.T.K = "str", Coerce(v, New TType("dec")), v.S)
        If Text.RegularExpressions.Regex.IsMatch(fmt, "^0+$") Then
            Return New X("(CASE WHEN " & num & " < 0 THEN '-' ELSE '' END || lpad(CAST(abs(round(" & num & ")) AS text), " & fmt.Length & ", '0'))", st)
        End If
        Dim dec = 0
        Dim m = Text.RegularExpressions.Regex.Match(fmt, "^[Nn](\d*)$")
        If m.Success Then
            dec = If(m.Groups(1).Value = "", 2, CInt(m.Groups(1).Value))
        ElseIf fmt.Contains(".") Then
            dec = fmt.Length - fmt.IndexOf("."c) - 1
        End If
        ' FORMAT's culture argument is never read, and standard formats other than N, such as C, P
        ' or D, print here as a plain rounded number, where SQL Server applies .NET formatting for
        ' them.
        Dim pat = "FM999,999,999,999,999,990" & If(dec > 0, "." & New String("0"c, dec), "")
        If Not m.Success AndAlso Not fmt.Contains(",") Then pat = pat.Replace(",", "")
        Return New X("to_char(" & num & ", '" & pat & "')", st)
    End Function

    ''' <summary>A scalar user function: evaluated once when its arguments don't depend on the row, else inlined when its body is one RETURN.</summary>
    Function UserScalar(f As FunctionCall) As X
        Dim r = Sess.Routine(f.FunctionName.Value)
        If r Is Nothing OrElse r.Kind <> "FN" Then Throw New SqlServerException(195, "'" & f.FunctionName.Value & "' is not a recognized built-in function name.")
        Dim fn = r.Fn
        Dim rt = TType.FromDataType(DirectCast(fn.ReturnType, ScalarFunctionReturnType).DataType)
        Dim cf As New ColFinder
        For Each p In f.Parameters : p.Accept(cf) : Next
        If Not cf.Found Then
            Dim vals = f.Parameters.Select(Function(p) EvalX(Expr(p))).ToList()
            Return Par(Sess.RunScalarFunction(r, vals), rt)
        End If
        Dim stmts = fn.StatementList.Statements
        Dim ret = If(stmts.Count = 1, TryCast(stmts(0), ReturnStatement), Nothing)
        If ret Is Nothing AndAlso stmts.Count = 1 AndAlso TypeOf stmts(0) Is BeginEndBlockStatement Then
            Dim inner = DirectCast(stmts(0), BeginEndBlockStatement).StatementList.Statements
            If inner.Count = 1 Then ret = TryCast(inner(0), ReturnStatement)
        End If
        ' SQL Server runs any scalar function row by row; here a call with column arguments works
        ' only when the body is a single RETURN and raises an error otherwise.
        If ret Is Nothing Then Throw Bad("Scalar function " & f.FunctionName.Value & " called with column arguments must consist of one RETURN")
        Dim sub_ = ArgSubst(fn.Parameters, f.Parameters)
        Subst.Add(sub_)
        Try
            Dim x = Expr(ret.Expression)
            Return New X(Coerce(x, rt), rt)
        Finally
            Subst.RemoveAt(Subst.Count - 1)
        End Try
    End Function
    Function ArgSubst(defs As IList(Of ProcedureParameter), args As IList(Of ScalarExpression)) As Dictionary(Of String, X)
        Dim d As New Dictionary(Of String, X)(StringComparer.OrdinalIgnoreCase)
        For i = 0 To defs.Count - 1
            Dim t = TType.FromDataType(defs(i).DataType)
            Dim ax As X
            If i < args.Count AndAlso Not TypeOf args(i) Is DefaultLiteral Then
                ax = Expr(args(i))
            ElseIf defs(i).Value IsNot Nothing Then
                ax = Expr(defs(i).Value)
            Else
                ax = New X("NULL", New TType("null"))
            End If
            Dim s = If(ax.T.K = t.K OrElse ax.T.K = "null", ax.S, Coerce(ax, t))
            If s = ax.S AndAlso (ax.T.K = "null" OrElse ax.T.Lit) Then s = "CAST(" & ax.S & " AS " & t.Pg() & ")"
            d(defs(i).VariableName.Value) = New X("(" & s & ")", t)
        Next
        Return d
    End Function

    ' ---------------- predicates ----------------
    Public Function Bool(b As BooleanExpression) As String
        Select Case True
            Case TypeOf b Is BooleanComparisonExpression
                Dim c = DirectCast(b, BooleanComparisonExpression)
                Dim p = Cmp(Expr(c.FirstExpression), Expr(c.SecondExpression))
                Dim op As String
                Select Case c.ComparisonType
                    Case BooleanComparisonType.Equals : op = "="
                    Case BooleanComparisonType.GreaterThan : op = ">"
                    Case BooleanComparisonType.LessThan : op = "<"
                    Case BooleanComparisonType.GreaterThanOrEqualTo, BooleanComparisonType.NotLessThan : op = ">="
                    Case BooleanComparisonType.LessThanOrEqualTo, BooleanComparisonType.NotGreaterThan : op = "<="
                    Case Else : op = "<>"
                End Select
                Return "(" & p(0) & " " & op & " " & p(1) & ")"
            Case TypeOf b Is BooleanBinaryExpression
                Dim c = DirectCast(b, BooleanBinaryExpression)
                Return "(" & Bool(c.FirstExpression) & If(c.BinaryExpressionType = BooleanBinaryExpressionType.And, " AND ", " OR ") & Bool(c.SecondExpression) & ")"
            Case TypeOf b Is BooleanNotExpression : Return "(NOT " & Bool(DirectCast(b, BooleanNotExpression).Expression) & ")"
            Case TypeOf b Is BooleanParenthesisExpression : Return "(" & Bool(DirectCast(b, BooleanParenthesisExpression).Expression) & ")"
            Case TypeOf b Is BooleanIsNullExpression
                Dim c = DirectCast(b, BooleanIsNullExpression)
                Return "(" & Expr(c.Expression).S & If(c.IsNot, " IS NOT NULL)", " IS NULL)")
            Case TypeOf b Is LikePredicate
                Dim c = DirectCast(b, LikePredicate)
                Dim s = ToStrSql(Expr(c.FirstExpression)), pat As String
                If c.EscapeExpression IsNot Nothing Then
                    pat = ToStrSql(Expr(c.SecondExpression)) & " ESCAPE " & Expr(c.EscapeExpression).S
                ElseIf TypeOf c.SecondExpression Is StringLiteral Then
                    pat = Lit(LikePattern(DirectCast(c.SecondExpression, StringLiteral).Value))
                Else
                    pat = "regexp_replace(replace(" & ToStrSql(Expr(c.SecondExpression)) & ", '\', '\\'), '\[([%_\[])\]', '\\\1', 'g')"
                End If
                Return "(" & s & If(c.NotDefined, " NOT ILIKE ", " ILIKE ") & pat & ")"
            Case TypeOf b Is InPredicate
                Dim c = DirectCast(b, InPredicate), x = Expr(c.Expression)
                If c.Subquery IsNot Nothing Then
                    Return "(" & x.S & If(c.NotDefined, " NOT IN (", " IN (") & Query(c.Subquery.QueryExpression).Sql & "))"
                End If
                Dim vals = c.Values.Select(Function(v) Cmp(x, Expr(v))).ToList()
                Return "(" & vals(0)(0) & If(c.NotDefined, " NOT IN (", " IN (") & String.Join(", ", vals.Select(Function(v) v(1))) & "))"
            Case TypeOf b Is ExistsPredicate
                Return "(EXISTS (" & Query(DirectCast(b, ExistsPredicate).Subquery.QueryExpression).Sql & "))"
            Case TypeOf b Is BooleanTernaryExpression
                Dim c = DirectCast(b, BooleanTernaryExpression), x = Expr(c.FirstExpression)
                Dim lo = Cmp(x, Expr(c.SecondExpression)), hi = Cmp(x, Expr(c.ThirdExpression))
                Return "(" & lo(0) & If(c.TernaryExpressionType = BooleanTernaryExpressionType.NotBetween, " NOT BETWEEN ", " BETWEEN ") & lo(1) & " AND " & hi(1) & ")"
            Case TypeOf b Is SubqueryComparisonPredicate
                Dim c = DirectCast(b, SubqueryComparisonPredicate), x = Expr(c.Expression)
                Dim op = Bool(New BooleanComparisonExpression With {.ComparisonType = c.ComparisonType, .FirstExpression = New IntegerLiteral With {.Value = "0"}, .SecondExpression = New IntegerLiteral With {.Value = "0"}})
                op = op.Substring(3, op.Length - 6)
                Return "(" & x.S & " " & op & If(c.SubqueryComparisonPredicateType = SubqueryComparisonPredicateType.All, " ALL (", " ANY (") & Query(c.Subquery.QueryExpression).Sql & "))"
            Case Else
                Throw Bad("Unsupported predicate: " & b.GetType().Name)
        End Select
    End Function
    ''' <summary>T-SQL LIKE pattern → PG LIKE pattern ([%] [_] [[] escapes; backslash made literal).</summary>
    Shared Function LikePattern(p As String) As String
        p = p.Replace("\", "\\")
        ' Only [%], [_] and [[] are rewritten; other bracket classes such as [a-c] or [^x] stay
        ' literal text because PostgreSQL LIKE has no character classes, whereas SQL Server
        ' matches one character from the set.
        Return Text.RegularExpressions.Regex.Replace(p, "\[([%_\[])\]", "\$1")
    End Function

    ' ---------------- queries ----------------
    Public Function SelectQuery(ss As SelectStatement) As QOut
        Dim pre = ""
        If ss.WithCtesAndXmlNamespaces IsNot Nothing AndAlso ss.WithCtesAndXmlNamespaces.CommonTableExpressions.Count > 0 Then
            Dim parts As New List(Of String)
            For Each cte In ss.WithCtesAndXmlNamespaces.CommonTableExpressions
                Dim nm = cte.ExpressionName.Value
                Dim src As New Src With {.Als = nm.ToLowerInvariant(), .Table = nm.ToLowerInvariant()}
                For Each c In cte.Columns : src.Cols.Add(New KeyValuePair(Of String, TType)(c.Value.ToLowerInvariant(), TType.Unk)) : Next
                Ctes(src.Als) = src
                Dim qo = Query(cte.QueryExpression)
                For Each c In cte.Columns : src.Orig(c.Value.ToLowerInvariant()) = c.Value : Next
                If cte.Columns.Count = 0 Then
                    For Each n In qo.Names : src.Orig(n.ToLowerInvariant()) = n : Next
                    src.Cols.Clear()
                    For i = 0 To qo.Names.Count - 1 : src.Cols.Add(New KeyValuePair(Of String, TType)(qo.Names(i).ToLowerInvariant(), qo.Types(i))) : Next
                Else
                    For i = 0 To Math.Min(qo.Types.Count, src.Cols.Count) - 1 : src.Cols(i) = New KeyValuePair(Of String, TType)(src.Cols(i).Key, qo.Types(i)) : Next
                End If
                parts.Add(Q(nm) & If(cte.Columns.Count > 0, "(" & String.Join(", ", cte.Columns.Select(Function(c) Q(c.Value))) & ")", "") & " AS (" & qo.Sql & ")")
            Next
            pre = "WITH RECURSIVE " & String.Join(", ", parts) & " "
        End If
        Dim r = Query(ss.QueryExpression)
        r.Sql = pre & r.Sql
        Return r
    End Function

    Public Function Query(qe As QueryExpression) As QOut
        Select Case True
            Case TypeOf qe Is QuerySpecification : Return Spec(DirectCast(qe, QuerySpecification))
            Case TypeOf qe Is QueryParenthesisExpression
                Dim qo = Query(DirectCast(qe, QueryParenthesisExpression).QueryExpression)
                qo.Sql = "(" & qo.Sql & ")"
                If qe.OrderByClause IsNot Nothing Then qo.Sql &= OrderBy(qe.OrderByClause)
                Return qo
            Case TypeOf qe Is BinaryQueryExpression
                Dim b = DirectCast(qe, BinaryQueryExpression)
                Dim a = Query(b.FirstQueryExpression), c = Query(b.SecondQueryExpression)
                Dim op = If(b.BinaryQueryExpressionType = BinaryQueryExpressionType.Union, "UNION", If(b.BinaryQueryExpressionType = BinaryQueryExpressionType.Except, "EXCEPT", "INTERSECT"))
                a.Sql = a.Sql & " " & op & If(b.All, " ALL ", " ") & c.Sql
                For i = 0 To Math.Min(a.Types.Count, c.Types.Count) - 1 : a.Types(i) = Higher(a.Types(i), c.Types(i)) : Next
                If qe.OrderByClause IsNot Nothing Then
                    Push()
                    a.Sql &= OrderBy(qe.OrderByClause)
                    Pop()
                End If
                Return a
            Case Else
                Throw Bad("Unsupported query: " & qe.GetType().Name)
        End Select
    End Function

    Function OrderBy(o As OrderByClause) As String
        Return " ORDER BY " & String.Join(", ", o.OrderByElements.Select(Function(e)
                                                                            Dim x = Expr(e.Expression)
                                                                            Dim s = x.S
                                                                            If TypeOf e.Expression Is IntegerLiteral Then s = DirectCast(e.Expression, IntegerLiteral).Value
                                                                            Return s & If(e.SortOrder = SortOrder.Descending, " DESC NULLS LAST", " ASC NULLS FIRST")
                                                                        End Function))
    End Function

    Function Spec(qs As QuerySpecification) As QOut
        Push()
        Try
            Dim o As New QOut
            Dim from = ""
            If qs.FromClause IsNot Nothing Then from = " FROM " & String.Join(", ", qs.FromClause.TableReferences.Select(Function(t) TabRef(t)))
            Dim items As New List(Of String)
            For Each el In qs.SelectElements
                Select Case True
                    Case TypeOf el Is SelectScalarExpression
                        Dim se = DirectCast(el, SelectScalarExpression), x = Expr(se.Expression)
                        Dim nm = ""
                        If se.ColumnName IsNot Nothing Then
                            nm = se.ColumnName.Value
                        ElseIf TypeOf se.Expression Is ColumnReferenceExpression AndAlso DirectCast(se.Expression, ColumnReferenceExpression).MultiPartIdentifier IsNot Nothing Then
                            nm = DirectCast(se.Expression, ColumnReferenceExpression).MultiPartIdentifier.Identifiers.Last().Value
                        End If
                        Dim s = x.S
                        If x.T.K = "null" Then s = "CAST(NULL AS integer)"
                        If x.T.Lit AndAlso x.T.K = "str" Then s = "CAST(" & s & " AS text)"
                        items.Add(s & If(nm <> "", " AS " & Q(nm), ""))
                        o.Names.Add(nm) : o.Types.Add(x.T)
                    Case TypeOf el Is SelectSetVariable
                        Dim sv = DirectCast(el, SelectSetVariable), x = Expr(sv.Expression)
                        Dim s = x.S
                        If sv.AssignmentKind <> AssignmentKind.Equals Then
                            Dim cur = Var(sv.Variable.Name)
                            Dim op = Select_(sv.AssignmentKind)
                            If op = "+" AndAlso cur.T.K = "str" Then s = "(" & cur.S & " || " & ToStrSql(x) & ")" Else s = "(" & cur.S & " " & op & " " & x.S & ")"
                        End If
                        items.Add(s)
                        o.Names.Add("") : o.Types.Add(x.T) : o.SetVars.Add(sv.Variable.Name)
                    Case TypeOf el Is SelectStarExpression
                        Dim st = DirectCast(el, SelectStarExpression)
                        Dim ql = If(st.Qualifier Is Nothing, Nothing, st.Qualifier.Identifiers.Last().Value.ToLowerInvariant())
                        For Each s In Scopes(Scopes.Count - 1)
                            If ql IsNot Nothing AndAlso s.Als <> ql Then Continue For
                            If s.Cols.Count = 0 Then
                                items.Add(Q(s.Als) & ".*") : o.Exact = False : Continue For
                            End If
                            For Each c In s.Cols
                                items.Add(Q(s.Als) & "." & Q(c.Key))
                                Dim wn As String = Nothing
                                If Not s.Orig.TryGetValue(c.Key, wn) Then wn = Sess.OrigName(c.Key, s.Table)
                                o.Names.Add(wn) : o.Types.Add(c.Value)
                            Next
                        Next
                    Case Else
                        Throw Bad("Unsupported select element")
                End Select
            Next
            Dim sb As New Text.StringBuilder("SELECT ")
            If qs.UniqueRowFilter = UniqueRowFilter.Distinct Then sb.Append("DISTINCT ")
            sb.Append(String.Join(", ", items)).Append(from)
            If qs.WhereClause IsNot Nothing Then sb.Append(" WHERE ").Append(Bool(qs.WhereClause.SearchCondition))
            If qs.GroupByClause IsNot Nothing Then
                sb.Append(" GROUP BY ").Append(String.Join(", ", qs.GroupByClause.GroupingSpecifications.Select(Function(g)
                                                                                                                   Dim eg = TryCast(g, ExpressionGroupingSpecification)
                                                                                                                   ' GROUP BY ROLLUP, CUBE and GROUPING SETS are
                                                                                                                   ' rejected here, though SQL Server accepts them.
                                                                                                                   If eg Is Nothing Then Throw Bad("Unsupported GROUP BY")
                                                                                                                   Return Expr(eg.Expression).S
                                                                                                               End Function)))
            End If
            If qs.HavingClause IsNot Nothing Then sb.Append(" HAVING ").Append(Bool(qs.HavingClause.SearchCondition))
            If qs.OrderByClause IsNot Nothing Then sb.Append(OrderBy(qs.OrderByClause))
            If qs.TopRowFilter IsNot Nothing Then
                If qs.TopRowFilter.Percent Then Throw Bad("TOP PERCENT is not supported")
                ' TOP PERCENT is refused above and WITH TIES is never read, so tied rows past the
                ' count are dropped, unlike SQL Server.
                sb.Append(" LIMIT ").Append(Expr(qs.TopRowFilter.Expression).S)
            End If
            If qs.OffsetClause IsNot Nothing Then
                sb.Append(" OFFSET ").Append(Expr(qs.OffsetClause.OffsetExpression).S)
                If qs.OffsetClause.FetchExpression IsNot Nothing Then sb.Append(" LIMIT ").Append(Expr(qs.OffsetClause.FetchExpression).S)
            End If
            o.Sql = sb.ToString()
            Return o
        Finally
            Pop()
        End Try
    End Function
    Shared Function Select_(k As AssignmentKind) As String
        Select Case k
            Case AssignmentKind.AddEquals : Return "+"
            Case AssignmentKind.SubtractEquals : Return "-"
            Case AssignmentKind.MultiplyEquals : Return "*"
            Case AssignmentKind.DivideEquals : Return "/"
            Case AssignmentKind.ModEquals : Return "%"
            Case Else : Return "+"
        End Select
    End Function

    Function TabRef(t As TableReference) As String
        Select Case True
            Case TypeOf t Is NamedTableReference
                Dim nt = DirectCast(t, NamedTableReference)
                Dim name = nt.SchemaObject.BaseIdentifier.Value, ln = name.ToLowerInvariant()
                Dim als = If(nt.Alias IsNot Nothing, nt.Alias.Value, name)
                Dim cte As Src = Nothing
                If Ctes.TryGetValue(ln, cte) Then
                    AddSrc(als, Nothing, cte.Cols, cte.Orig.Values.ToList())
                Else
                    Dim ti = Sess.Table(ln)
                    If ti Is Nothing AndAlso Sess.Routine(name) IsNot Nothing Then Throw New SqlServerException(216, "Parameters were not supplied for the function '" & name & "'.")
                    AddSrc(als, ln, If(ti Is Nothing, Nothing, ti.Cols))
                End If
                Return Q(name) & " AS " & Q(als)
            Case TypeOf t Is QualifiedJoin
                Dim j = DirectCast(t, QualifiedJoin)
                Dim l = TabRef(j.FirstTableReference), r = TabRef(j.SecondTableReference)
                Dim jt = "JOIN"
                Select Case j.QualifiedJoinType
                    Case QualifiedJoinType.LeftOuter : jt = "LEFT JOIN"
                    Case QualifiedJoinType.RightOuter : jt = "RIGHT JOIN"
                    Case QualifiedJoinType.FullOuter : jt = "FULL JOIN"
                End Select
                Return l & " " & jt & " " & r & " ON " & Bool(j.SearchCondition)
            Case TypeOf t Is UnqualifiedJoin
                Dim j = DirectCast(t, UnqualifiedJoin)
                Dim l = TabRef(j.FirstTableReference), r = TabRef(j.SecondTableReference)
                Select Case j.UnqualifiedJoinType
                    Case UnqualifiedJoinType.CrossApply : Return l & " CROSS JOIN LATERAL " & r
                    Case UnqualifiedJoinType.OuterApply : Return l & " LEFT JOIN LATERAL " & r & " ON TRUE"
                    Case Else : Return l & " CROSS JOIN " & r
                End Select
            Case TypeOf t Is JoinParenthesisTableReference
                Return "(" & TabRef(DirectCast(t, JoinParenthesisTableReference).Join) & ")"
            Case TypeOf t Is QueryDerivedTable
                Dim d = DirectCast(t, QueryDerivedTable)
                Dim qo = Query(d.QueryExpression)
                Dim als = d.Alias.Value
                Dim cols As New List(Of KeyValuePair(Of String, TType))
                For i = 0 To qo.Names.Count - 1
                    Dim nm = If(d.Columns.Count > i, d.Columns(i).Value, qo.Names(i))
                    cols.Add(New KeyValuePair(Of String, TType)(nm.ToLowerInvariant(), qo.Types(i)))
                Next
                AddSrc(als, Nothing, If(qo.Exact, cols, Nothing), If(d.Columns.Count > 0, d.Columns.Select(Function(c) c.Value).ToList(), qo.Names))
                Return "(" & qo.Sql & ") AS " & Q(als) & If(d.Columns.Count > 0, "(" & String.Join(", ", d.Columns.Select(Function(c) Q(c.Value))) & ")", "")
            Case TypeOf t Is SchemaObjectFunctionTableReference
                Return TableFunc(DirectCast(t, SchemaObjectFunctionTableReference))
            Case TypeOf t Is VariableTableReference
                Dim v = DirectCast(t, VariableTableReference)
                Dim pg = Sess.TableVar(Fr, v.Variable.Name)
                Dim als = If(v.Alias IsNot Nothing, v.Alias.Value, v.Variable.Name)
                AddSrc(als, pg, TableSrcCols(pg))
                Return Q(pg) & " AS " & Q(als)
            Case TypeOf t Is InlineDerivedTable
                Dim d = DirectCast(t, InlineDerivedTable)
                Dim rows = d.RowValues.Select(Function(r) "(" & String.Join(", ", r.ColumnValues.Select(Function(v) Expr(v).S)) & ")")
                AddSrc(d.Alias.Value, Nothing, d.Columns.Select(Function(c) New KeyValuePair(Of String, TType)(c.Value.ToLowerInvariant(), TType.Unk)))
                Return "(VALUES " & String.Join(", ", rows) & ") AS " & Q(d.Alias.Value) & "(" & String.Join(", ", d.Columns.Select(Function(c) Q(c.Value))) & ")"
            Case Else
                Throw Bad("Unsupported table source: " & t.GetType().Name)
        End Select
    End Function

    ''' <summary>A table-valued function in FROM: an inline one becomes a derived table, a multi-statement one is run into a temp table.</summary>
    Function TableFunc(f As SchemaObjectFunctionTableReference) As String
        Dim name = f.SchemaObject.BaseIdentifier.Value
        Dim r = Sess.Routine(name)
        If r Is Nothing OrElse (r.Kind <> "IF" AndAlso r.Kind <> "TF") Then Throw New SqlServerException(208, "Invalid object name '" & name & "'.")
        Dim als = If(f.Alias IsNot Nothing, f.Alias.Value, name)
        If r.Kind = "IF" Then
            Dim sub_ = ArgSubst(r.Fn.Parameters, f.Parameters)
            Dim savedScopes = Scopes, savedCtes = Ctes
            Scopes = New List(Of List(Of Src)) : Ctes = New Dictionary(Of String, Src)
            Subst.Add(sub_)
            Dim qo As QOut
            Try
                qo = SelectQuery(DirectCast(r.Fn.ReturnType, SelectFunctionReturnType).SelectStatement)
            Finally
                Subst.RemoveAt(Subst.Count - 1) : Scopes = savedScopes : Ctes = savedCtes
            End Try
            Dim cols As New List(Of KeyValuePair(Of String, TType))
            For i = 0 To qo.Names.Count - 1 : cols.Add(New KeyValuePair(Of String, TType)(qo.Names(i).ToLowerInvariant(), qo.Types(i))) : Next
            AddSrc(als, Nothing, If(qo.Exact, cols, Nothing), qo.Names)
            Return "(" & qo.Sql & ") AS " & Q(als)
        End If
        Dim vals = f.Parameters.Select(Function(p) EvalX(Expr(p))).ToList()
        Dim tmp = Sess.RunTableFunction(r, vals)
        Drops.Add(tmp)
        AddSrc(als, tmp, TableSrcCols(tmp))
        Return Q(tmp) & " AS " & Q(als)
    End Function

    ' ---------------- DML ----------------
    ''' <summary>The PG table and written name of an INSERT/UPDATE/DELETE target.</summary>
    Public Function Target(t As TableReference) As String()
        If TypeOf t Is VariableTableReference Then
            Dim v = DirectCast(t, VariableTableReference)
            Return {Sess.TableVar(Fr, v.Variable.Name), v.Variable.Name}
        End If
        Dim nt = TryCast(t, NamedTableReference)
        If nt Is Nothing Then Throw Bad("Unsupported DML target")
        Return {nt.SchemaObject.BaseIdentifier.Value.ToLowerInvariant(), If(nt.Alias IsNot Nothing, nt.Alias.Value, nt.SchemaObject.BaseIdentifier.Value)}
    End Function

    Public Function InsertSql(ins As InsertStatement, ByRef idCol As String, ByRef execSrc As ExecuteInsertSource) As String
        Dim sp = ins.InsertSpecification
        Dim tg = Target(sp.Target)
        Dim ti = Sess.Table(tg(0))
        If ti Is Nothing Then Throw New SqlServerException(208, "Invalid object name '" & tg(1) & "'.")
        Dim cols As List(Of String)
        If sp.Columns.Count > 0 Then
            cols = sp.Columns.Select(Function(c) c.MultiPartIdentifier.Identifiers.Last().Value.ToLowerInvariant()).ToList()
        Else
            cols = ti.Cols.Where(Function(c) c.Key <> ti.Identity).Select(Function(c) c.Key).ToList()
        End If
        For Each c In cols
            If ti.Cols.All(Function(k) k.Key <> c) Then Throw New SqlServerException(207, "Invalid column name '" & c & "'.")
        Next
        Dim types = cols.Select(Function(c) ti.Cols.First(Function(k) k.Key = c).Value).ToList()
        idCol = ti.Identity
        Dim src As String
        Push()
        Try
            Select Case True
                Case TypeOf sp.InsertSource Is ValuesInsertSource
                    Dim v = DirectCast(sp.InsertSource, ValuesInsertSource)
                    If v.IsDefaultValues Then
                        src = "DEFAULT VALUES"
                    Else
                        src = "VALUES " & String.Join(", ", v.RowValues.Select(Function(r)
                                                                                 ' This wording, SQL Server's error 110, is used for
                                                                                 ' any count mismatch; SQL Server raises 109 with the
                                                                                 ' opposite wording when there are fewer values than
                                                                                 ' columns.
                                                                                 If r.ColumnValues.Count <> cols.Count Then Throw New SqlServerException(110, "There are fewer columns in the INSERT statement than values specified in the VALUES clause. The number of values in the VALUES clause must match the number of columns specified in the INSERT statement.")
                                                                                 Return "(" & String.Join(", ", r.ColumnValues.Select(Function(e, i) Coerce(Expr(e), types(i)))) & ")"
                                                                             End Function))
                    End If
                Case TypeOf sp.InsertSource Is SelectInsertSource
                    Dim qo = Query(DirectCast(sp.InsertSource, SelectInsertSource).Select)
                    ' Likewise 120 is raised for any count mismatch, where SQL Server raises 121
                    ' when the select list has more items than the insert list.
                    If qo.Exact AndAlso qo.Types.Count <> cols.Count Then Throw New SqlServerException(120, "The select list for the INSERT statement contains fewer items than the insert list. The number of SELECT values must match the number of INSERT columns.")
                    Dim need = qo.Exact AndAlso Enumerable.Range(0, cols.Count).Any(Function(i) qo.Types(i).K <> types(i).K AndAlso qo.Types(i).K <> "unk" AndAlso qo.Types(i).K <> "null")
                    If need Then
                        Dim names = Enumerable.Range(0, cols.Count).Select(Function(i) """c" & i & """").ToList()
                        src = "SELECT " & String.Join(", ", Enumerable.Range(0, cols.Count).Select(Function(i) Coerce(New X("__s." & names(i), qo.Types(i).NonLit()), types(i)))) &
                              " FROM (" & qo.Sql & ") AS __s(" & String.Join(", ", names) & ")"
                    Else
                        src = qo.Sql
                    End If
                Case TypeOf sp.InsertSource Is ExecuteInsertSource
                    execSrc = DirectCast(sp.InsertSource, ExecuteInsertSource)
                    src = Nothing
                Case Else
                    Throw Bad("Unsupported INSERT source")
            End Select
        Finally
            Pop()
        End Try
        Return "INSERT INTO " & Q(tg(0)) & " (" & String.Join(", ", cols.Select(Function(c) Q(c))) & ") " & src & If(idCol IsNot Nothing, " RETURNING " & Q(idCol), "")
    End Function

    Function SetList(sets As IList(Of SetClause), tgt As Src, ByRef vals As List(Of String)) As List(Of String)
        Dim cols As New List(Of String)
        vals = New List(Of String)
        For Each sc In sets
            Dim a = TryCast(sc, AssignmentSetClause)
            If a Is Nothing OrElse a.Column Is Nothing Then Throw Bad("Unsupported SET clause in UPDATE")
            Dim c = a.Column.MultiPartIdentifier.Identifiers.Last().Value.ToLowerInvariant()
            Dim ct = tgt.Find(c)
            If ct Is Nothing AndAlso tgt.Cols.Count > 0 Then Throw New SqlServerException(207, "Invalid column name '" & c & "'.")
            Dim x = Expr(a.NewValue)
            If a.AssignmentKind <> AssignmentKind.Equals Then
                Dim cur = New X(Q(tgt.Als) & "." & Q(c), ct)
                x = If(Select_(a.AssignmentKind) = "+" AndAlso ct IsNot Nothing AndAlso ct.K = "str", New X("(" & cur.S & " || " & ToStrSql(x) & ")", ct), New X("(" & cur.S & " " & Select_(a.AssignmentKind) & " " & x.S & ")", ct))
            End If
            cols.Add(Q(c)) : vals.Add(Coerce(x, ct))
        Next
        Return cols
    End Function

    Public Function UpdateSql(u As UpdateStatement) As String
        Dim sp = u.UpdateSpecification
        Dim tg = Target(sp.Target)
        Push()
        Try
            Dim vals As List(Of String) = Nothing
            If sp.FromClause Is Nothing Then
                Dim ti = Sess.Table(tg(0))
                If ti Is Nothing Then Throw New SqlServerException(208, "Invalid object name '" & tg(1) & "'.")
                Dim s = AddSrc(tg(1), tg(0), ti.Cols)
                Dim cols = SetList(sp.SetClauses, s, vals)
                Dim w = If(sp.WhereClause Is Nothing, "", " WHERE " & Bool(sp.WhereClause.SearchCondition))
                Return "UPDATE " & Q(tg(0)) & " AS " & Q(tg(1)) & " SET " & String.Join(", ", cols.Select(Function(c, i) c & " = " & vals(i))) & w
            Else
                Dim from = String.Join(", ", sp.FromClause.TableReferences.Select(Function(t) TabRef(t)))
                Dim s = FindTarget(tg)
                Dim cols = SetList(sp.SetClauses, s, vals)
                Dim w = If(sp.WhereClause Is Nothing, "", " WHERE " & Bool(sp.WhereClause.SearchCondition))
                Return "UPDATE " & Q(s.Table) & " AS __u SET " & String.Join(", ", cols.Select(Function(c, i) c & " = __x.__v" & i)) &
                       " FROM (SELECT " & Q(s.Als) & ".ctid AS __ctid" & String.Concat(vals.Select(Function(v, i) ", " & v & " AS __v" & i)) & " FROM " & from & w & ") AS __x WHERE __u.ctid = __x.__ctid"
            End If
        Finally
            Pop()
        End Try
    End Function
    Function FindTarget(tg As String()) As Src
        Dim ln = tg(1).ToLowerInvariant()
        For Each s In Scopes(Scopes.Count - 1)
            If s.Als = ln AndAlso s.Table IsNot Nothing Then Return s
        Next
        For Each s In Scopes(Scopes.Count - 1)
            If s.Table = tg(0) Then Return s
        Next
        Throw New SqlServerException(208, "Invalid object name '" & tg(1) & "'.")
    End Function

    Public Function DeleteSql(d As DeleteStatement) As String
        Dim sp = d.DeleteSpecification
        Dim tg = Target(sp.Target)
        Push()
        Try
            If sp.FromClause Is Nothing Then
                Dim ti = Sess.Table(tg(0))
                If ti Is Nothing Then Throw New SqlServerException(208, "Invalid object name '" & tg(1) & "'.")
                AddSrc(tg(1), tg(0), ti.Cols)
                Return "DELETE FROM " & Q(tg(0)) & " AS " & Q(tg(1)) & If(sp.WhereClause Is Nothing, "", " WHERE " & Bool(sp.WhereClause.SearchCondition))
            End If
            Dim from = String.Join(", ", sp.FromClause.TableReferences.Select(Function(t) TabRef(t)))
            Dim s = FindTarget(tg)
            Return "DELETE FROM " & Q(s.Table) & " WHERE ctid IN (SELECT " & Q(s.Als) & ".ctid FROM " & from & If(sp.WhereClause Is Nothing, "", " WHERE " & Bool(sp.WhereClause.SearchCondition)) & ")"
        Finally
            Pop()
        End Try
    End Function

    ' ---------------- DDL ----------------
    Public Function ColumnDef(cd As ColumnDefinition, tableCols As List(Of KeyValuePair(Of String, TType))) As String
        Dim t = If(cd.DataType Is Nothing, New TType("str", -1), TType.FromDataType(cd.DataType))
        Dim sb As New Text.StringBuilder(Q(cd.ColumnIdentifier.Value) & " " & t.PgDdl())
        ' SQL Server supports computed columns; here they raise error 50000.
        If cd.ComputedColumnExpression IsNot Nothing Then Throw Bad("Computed columns are not supported")
        If cd.IdentityOptions IsNot Nothing Then
            Dim seed = If(cd.IdentityOptions.IdentitySeed Is Nothing, "1", Expr(cd.IdentityOptions.IdentitySeed).S)
            Dim inc = If(cd.IdentityOptions.IdentityIncrement Is Nothing, "1", Expr(cd.IdentityOptions.IdentityIncrement).S)
            ' GENERATED BY DEFAULT lets an INSERT supply explicit identity values without SET
            ' IDENTITY_INSERT ON, which SQL Server would reject.
            sb.Append(" GENERATED BY DEFAULT AS IDENTITY (START WITH " & seed & " INCREMENT BY " & inc & " MINVALUE " & Math.Min(0, CLng(seed)) & ")")
        End If
        If cd.DefaultConstraint IsNot Nothing Then sb.Append(" DEFAULT " & Coerce(Expr(cd.DefaultConstraint.Expression), t))
        For Each c In cd.Constraints
            If c.ConstraintIdentifier IsNot Nothing AndAlso Not TypeOf c Is NullableConstraintDefinition Then sb.Append(" CONSTRAINT " & Q(c.ConstraintIdentifier.Value))
            Select Case True
                Case TypeOf c Is NullableConstraintDefinition : sb.Append(If(DirectCast(c, NullableConstraintDefinition).Nullable, " NULL", " NOT NULL"))
                Case TypeOf c Is UniqueConstraintDefinition : sb.Append(If(DirectCast(c, UniqueConstraintDefinition).IsPrimaryKey, " PRIMARY KEY", " UNIQUE"))
                Case TypeOf c Is CheckConstraintDefinition
                    Push() : AddSrc("", Nothing, tableCols)
                    sb.Append(" CHECK (" & Bool(DirectCast(c, CheckConstraintDefinition).CheckCondition) & ")")
                    Pop()
                Case TypeOf c Is ForeignKeyConstraintDefinition
                    Dim fk = DirectCast(c, ForeignKeyConstraintDefinition)
                    sb.Append(" REFERENCES " & Q(fk.ReferenceTableName.BaseIdentifier.Value) & If(fk.ReferencedTableColumns.Count > 0, "(" & String.Join(", ", fk.ReferencedTableColumns.Select(Function(i) Q(i.Value))) & ")", "") & FkActions(fk))
            End Select
        Next
        Return sb.ToString()
    End Function
    Shared Function FkActions(fk As ForeignKeyConstraintDefinition) As String
        ' ON DELETE SET DEFAULT and ON UPDATE SET NULL or SET DEFAULT are dropped without notice,
        ' whereas SQL Server applies them.
        Dim s = ""
        If fk.DeleteAction = DeleteUpdateAction.Cascade Then s &= " ON DELETE CASCADE"
        If fk.DeleteAction = DeleteUpdateAction.SetNull Then s &= " ON DELETE SET NULL"
        If fk.UpdateAction = DeleteUpdateAction.Cascade Then s &= " ON UPDATE CASCADE"
        Return s
    End Function
    Public Function TableConstraint(c As ConstraintDefinition, tableCols As List(Of KeyValuePair(Of String, TType))) As String
        Dim nm = If(c.ConstraintIdentifier Is Nothing, "", "CONSTRAINT " & Q(c.ConstraintIdentifier.Value) & " ")
        Select Case True
            Case TypeOf c Is UniqueConstraintDefinition
                Dim u = DirectCast(c, UniqueConstraintDefinition)
                Return nm & If(u.IsPrimaryKey, "PRIMARY KEY (", "UNIQUE (") & String.Join(", ", u.Columns.Select(Function(k) Q(k.Column.MultiPartIdentifier.Identifiers.Last().Value))) & ")"
            Case TypeOf c Is ForeignKeyConstraintDefinition
                Dim fk = DirectCast(c, ForeignKeyConstraintDefinition)
                Return nm & "FOREIGN KEY (" & String.Join(", ", fk.Columns.Select(Function(i) Q(i.Value))) & ") REFERENCES " & Q(fk.ReferenceTableName.BaseIdentifier.Value) &
                       If(fk.ReferencedTableColumns.Count > 0, "(" & String.Join(", ", fk.ReferencedTableColumns.Select(Function(i) Q(i.Value))) & ")", "") & FkActions(fk)
            Case TypeOf c Is CheckConstraintDefinition
                Push() : AddSrc("", Nothing, tableCols)
                Try
                    Return nm & "CHECK (" & Bool(DirectCast(c, CheckConstraintDefinition).CheckCondition) & ")"
                Finally
                    Pop()
                End Try
            Case Else
                Return Nothing
        End Select
    End Function
    Public Function CreateTableSql(pgName As String, def As TableDefinition, temp As Boolean) As String
        Dim tcols = def.ColumnDefinitions.Select(Function(c) New KeyValuePair(Of String, TType)(c.ColumnIdentifier.Value.ToLowerInvariant(), If(c.DataType Is Nothing, TType.Unk, TType.FromDataType(c.DataType)))).ToList()
        Dim parts = def.ColumnDefinitions.Select(Function(c) ColumnDef(c, tcols)).ToList()
        For Each c In def.TableConstraints
            Dim s = TableConstraint(c, tcols)
            If s IsNot Nothing Then parts.Add(s)
        Next
        Return "CREATE " & If(temp, "TEMP ", "") & "TABLE " & Q(pgName) & " (" & String.Join(", ", parts) & ")"
    End Function
End Class
