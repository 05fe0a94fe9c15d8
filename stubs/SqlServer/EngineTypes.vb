' Stand-in for Microsoft SQL Server: T-SQL types, their PostgreSQL counterparts and T-SQL's value conversions (engine side).
Imports System.Globalization
Imports Microsoft.SqlServer.TransactSql.ScriptDom
Imports NpgsqlTypes

''' <summary>A T-SQL type as the translator infers it: K is str, int, bigint, smallint, bit, dec, float, date, datetime, bin, guid, null or unk.</summary>
Public Class TType
    Public K As String, Len As Integer, P As Integer, S As Integer
    Public Lit As Boolean     ' an untyped string literal ('...')
    Public Fixed As Boolean   ' nchar/char
    Public Sub New(k As String, Optional len As Integer = 0, Optional p As Integer = 0, Optional s As Integer = 0)
        Me.K = k : Me.Len = len : Me.P = p : Me.S = s
    End Sub
    Public Shared ReadOnly Property Unk As TType
        Get
            Return New TType("unk")
        End Get
    End Property
    Public ReadOnly Property IsNum As Boolean
        Get
            Return K = "int" OrElse K = "bigint" OrElse K = "smallint" OrElse K = "bit" OrElse K = "dec" OrElse K = "float"
        End Get
    End Property
    Public ReadOnly Property IsInt As Boolean
        Get
            Return K = "int" OrElse K = "bigint" OrElse K = "smallint" OrElse K = "bit"
        End Get
    End Property
    Public ReadOnly Property IsDate As Boolean
        Get
            Return K = "date" OrElse K = "datetime"
        End Get
    End Property
    ''' <summary>T-SQL data type precedence (higher wins in an expression).</summary>
    Public ReadOnly Property Rank As Integer
        Get
            Select Case K
                Case "datetime" : Return 10
                Case "date" : Return 9
                Case "float" : Return 8
                Case "dec" : Return 6
                Case "bigint" : Return 5
                Case "int" : Return 4
                Case "smallint" : Return 3
                Case "bit" : Return 2
                Case "guid" : Return 1
                Case "str" : Return 0
                Case Else : Return -1
            End Select
        End Get
    End Property
    Public Function Pg() As String
        Select Case K
            Case "str"
                If Fixed AndAlso Len > 0 Then Return "char(" & Len & ")"
                Return If(Len > 0, "varchar(" & Len & ")", "text")
            Case "int" : Return "integer"
            Case "bigint" : Return "bigint"
            Case "smallint", "bit" : Return "smallint"
            Case "dec" : Return If(P > 0, "numeric(" & P & "," & S & ")", "numeric")
            Case "float" : Return "double precision"
            Case "date" : Return "date"
            Case "datetime" : Return "timestamp(3)"
            Case "bin" : Return "bytea"
            Case "guid" : Return "uuid"
            Case Else : Return "text"
        End Select
    End Function
    Public Function PgDdl() As String
        Return If(K = "bit", "tsql_bit", Pg())
    End Function
    Public Function DbType() As NpgsqlDbType
        Select Case K
            Case "int" : Return NpgsqlDbType.Integer
            Case "bigint" : Return NpgsqlDbType.Bigint
            Case "smallint", "bit" : Return NpgsqlDbType.Smallint
            Case "dec" : Return NpgsqlDbType.Numeric
            Case "float" : Return NpgsqlDbType.Double
            Case "date" : Return NpgsqlDbType.Date
            Case "datetime" : Return NpgsqlDbType.Timestamp
            Case "bin" : Return NpgsqlDbType.Bytea
            Case "guid" : Return NpgsqlDbType.Uuid
            Case Else : Return NpgsqlDbType.Text
        End Select
    End Function
    Public Function Copy() As TType
        Return DirectCast(MemberwiseClone(), TType)
    End Function
    Public Function NonLit() As TType
        Dim t = Copy() : t.Lit = False : Return t
    End Function

    ''' <summary>A declared T-SQL type. defaultLen is what a bare NVARCHAR means there (1 in DECLARE, 30 in CAST/CONVERT).</summary>
    Public Shared Function FromDataType(dt As DataTypeReference, Optional defaultLen As Integer = 1) As TType
        Dim sd = TryCast(dt, SqlDataTypeReference)
        Dim ps As New List(Of Integer)
        If sd IsNot Nothing Then
            For Each l In sd.Parameters
                ps.Add(If(TypeOf l Is MaxLiteral, -1, CInt(l.Value)))
            Next
            Return Named(sd.SqlDataTypeOption.ToString(), ps, defaultLen)
        End If
        Return Named(dt.Name.BaseIdentifier.Value, ps, defaultLen)
    End Function
    Public Shared Function Named(name As String, ps As List(Of Integer), Optional defaultLen As Integer = 0) As TType
        Dim a = If(ps IsNot Nothing AndAlso ps.Count > 0, ps(0), -2), b = If(ps IsNot Nothing AndAlso ps.Count > 1, ps(1), 0)
        Select Case name.ToLowerInvariant()
            Case "nvarchar", "varchar" : Return New TType("str", If(a = -2, defaultLen, a))
            Case "nchar", "char" : Return New TType("str", If(a = -2, If(defaultLen = 0, 0, Math.Max(defaultLen, 1)), a)) With {.Fixed = True}
            Case "ntext", "text", "xml" : Return New TType("str", -1)
            Case "sysname" : Return New TType("str", 128)
            Case "int" : Return New TType("int")
            Case "bigint" : Return New TType("bigint")
            Case "smallint", "tinyint" : Return New TType("smallint")
            Case "bit" : Return New TType("bit")
            Case "decimal", "numeric" : Return New TType("dec", 0, If(a = -2, 18, a), b)
            Case "money" : Return New TType("dec", 0, 19, 4)
            Case "smallmoney" : Return New TType("dec", 0, 10, 4)
            Case "float", "real" : Return New TType("float")
            Case "datetime", "datetime2", "smalldatetime", "datetimeoffset" : Return New TType("datetime")
            Case "date" : Return New TType("date")
            ' In this stub, a time column becomes a 16-character string, unlike SQL Server, which
            ' keeps time as a type of its own. Likewise, tinyint and datetimeoffset above lose
            ' their 0–255 range and their offset.
            Case "time" : Return New TType("str", 16)
            Case "uniqueidentifier" : Return New TType("guid")
            Case "varbinary", "binary", "image", "timestamp", "rowversion" : Return New TType("bin")
            Case Else : Return New TType("unk")
        End Select
    End Function
    ''' <summary>The type of an RPC parameter, named as the contract names SQL Server types.</summary>
    Public Shared Function FromSqlName(name As String) As TType
        If String.IsNullOrEmpty(name) Then Return New TType("str", 0)
        Dim t = Named(name, Nothing, 0)
        If t.K = "str" Then t.Len = 0
        Return t
    End Function
    ''' <summary>A column type as PostgreSQL's format_type() writes it.</summary>
    Public Shared Function FromPg(f As String) As TType
        Dim n As Integer = 0, m As Integer = 0
        Dim p = f.IndexOf("("c)
        If p > 0 AndAlso Not f.StartsWith("timestamp") Then
            Dim nums = f.Substring(p + 1, f.IndexOf(")"c) - p - 1).Split(","c)
            n = CInt(nums(0)) : If nums.Length > 1 Then m = CInt(nums(1))
            f = f.Substring(0, p)
        End If
        Select Case f
            Case "character varying" : Return New TType("str", n)
            Case "character", "bpchar" : Return New TType("str", n) With {.Fixed = True}
            Case "text", "name" : Return New TType("str", -1)
            Case "integer" : Return New TType("int")
            Case "bigint" : Return New TType("bigint")
            Case "smallint" : Return New TType("smallint")
            Case "tsql_bit", "boolean" : Return New TType("bit")
            Case "numeric" : Return New TType("dec", 0, n, m)
            Case "double precision", "real" : Return New TType("float")
            Case "date" : Return New TType("date")
            Case "bytea" : Return New TType("bin")
            Case "uuid" : Return New TType("guid")
            Case Else
                If f.StartsWith("timestamp") Then Return New TType("datetime")
                Return New TType("unk")
        End Select
    End Function
End Class

''' <summary>T-SQL's conversions of values (assignment to variables, parameters), done in .NET.</summary>
Public Module Conv
    ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    ''' <summary>datetime → string as T-SQL does without a style: "Mar  1 2024  3:25PM".</summary>
    Public Function DtStr(d As DateTime) As String
        Dim h = d.Hour Mod 12 : If h = 0 Then h = 12
        Return d.ToString("MMM", Inv) & " " & d.Day.ToString().PadLeft(2) & " " & d.Year & " " & h.ToString().PadLeft(2) & ":" & d.ToString("mm", Inv) & If(d.Hour < 12, "AM", "PM")
    End Function

    Public Function ToStr(v As Object, from As TType) As String
        Select Case True
            Case TypeOf v Is String : Return CStr(v)
            Case TypeOf v Is DateTime
                Dim d = CDate(v)
                Return If(from IsNot Nothing AndAlso from.K = "date", d.ToString("yyyy-MM-dd", Inv), DtStr(d))
            Case TypeOf v Is Boolean : Return If(CBool(v), "1", "0")
            Case TypeOf v Is Decimal : Return CDec(v).ToString(Inv)
            ' Here a float becomes a string with 15 significant digits. SQL Server's default
            ' conversion keeps at most six digits and switches to scientific notation, so 1234567
            ' gives 1.23457e+006 there.
            Case TypeOf v Is Double : Return CDbl(v).ToString("G15", Inv)
            Case TypeOf v Is Byte() : Return Text.Encoding.Unicode.GetString(DirectCast(v, Byte()))
            Case Else : Return Convert.ToString(v, Inv)
        End Select
    End Function

    Function Fail(v As Object, t As TType) As SqlServerException
        Dim tn = t.K
        Select Case t.K
            Case "dec" : Return New SqlServerException(8114, "Error converting data type nvarchar to numeric.")
            Case "date", "datetime" : Return New SqlServerException(241, "Conversion failed when converting date and/or time from character string.")
            Case Else : Return New SqlServerException(245, "Conversion failed when converting the nvarchar value '" & ToStr(v, Nothing) & "' to data type " & If(tn = "bigint" OrElse tn = "smallint" OrElse tn = "bit", tn, "int") & ".")
        End Select
    End Function

    ''' <summary>Converts a value to a T-SQL type the way SET/SELECT @v = ... and parameters do.</summary>
    Public Function ConvertTo(v As Object, t As TType, Optional from As TType = Nothing) As Object
        If v Is Nothing OrElse v Is DBNull.Value Then Return DBNull.Value
        Select Case t.K
            Case "str"
                Dim s = ToStr(v, from)
                If t.Len > 0 AndAlso s.Length > t.Len Then s = s.Substring(0, t.Len)
                If t.Fixed AndAlso t.Len > 0 Then s = s.PadRight(t.Len)
                Return s
            Case "int", "bigint", "smallint"
                Dim l As Long
                Select Case True
                    Case TypeOf v Is String
                        Dim s = CStr(v).Trim()
                        If s = "" Then
                            l = 0
                        ElseIf Not Long.TryParse(s, NumberStyles.AllowLeadingSign, Inv, l) Then
                            Throw Fail(v, t)
                        End If
                    Case TypeOf v Is Boolean : l = If(CBool(v), 1, 0)
                    Case TypeOf v Is Decimal : l = CLng(Decimal.Truncate(CDec(v)))
                    Case TypeOf v Is Double OrElse TypeOf v Is Single : l = CLng(Math.Truncate(CDbl(v)))
                    Case TypeOf v Is DateTime : Throw New SqlServerException(529, "Explicit conversion from data type datetime to int is not allowed.")
                    Case Else : l = Convert.ToInt64(v, Inv)
                End Select
                If t.K = "int" Then
                    If l > Integer.MaxValue OrElse l < Integer.MinValue Then Throw New SqlServerException(8115, "Arithmetic overflow error converting expression to data type int.")
                    Return CInt(l)
                End If
                ' A value outside the smallint range is clamped here, so 40000 gives 32767. SQL
                ' Server instead raises arithmetic overflow error 220, much as the int branch
                ' above raises 8115.
                If t.K = "smallint" Then Return CShort(Math.Max(Math.Min(l, Short.MaxValue), Short.MinValue))
                Return l
            Case "bit"
                If TypeOf v Is String Then
                    Dim s = CStr(v).Trim()
                    If s.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return True
                    If s.Equals("false", StringComparison.OrdinalIgnoreCase) OrElse s = "" Then Return False
                    Dim d As Decimal
                    If Not Decimal.TryParse(s, NumberStyles.Float, Inv, d) Then Throw Fail(v, t)
                    Return d <> 0
                End If
                If TypeOf v Is Boolean Then Return v
                Return Convert.ToDecimal(v, Inv) <> 0
            Case "dec"
                Dim d As Decimal
                If TypeOf v Is String Then
                    If Not Decimal.TryParse(CStr(v).Trim(), NumberStyles.Float, Inv, d) Then Throw Fail(v, t)
                ElseIf TypeOf v Is Boolean Then
                    d = If(CBool(v), 1D, 0D)
                Else
                    d = Convert.ToDecimal(v, Inv)
                End If
                ' Only the scale is applied. A value with more integer digits than the precision
                ' allows, such as 1000 into decimal(3,0), passes here, while SQL Server raises
                ' arithmetic overflow error 8115.
                Return Math.Round(d, If(t.P > 0, t.S, 10), MidpointRounding.AwayFromZero)
            Case "float"
                If TypeOf v Is String Then
                    Dim d As Double
                    If Not Double.TryParse(CStr(v).Trim(), NumberStyles.Float, Inv, d) Then Throw Fail(v, t)
                    Return d
                End If
                If TypeOf v Is Boolean Then Return If(CBool(v), 1.0, 0.0)
                Return Convert.ToDouble(v, Inv)
            Case "date", "datetime"
                Dim d As DateTime
                If TypeOf v Is DateTime Then
                    d = CDate(v)
                ElseIf TypeOf v Is String Then
                    d = ParseDate(CStr(v))
                Else
                    d = New DateTime(1900, 1, 1).AddDays(Convert.ToDouble(v, Inv))
                End If
                d = DateTime.SpecifyKind(d, DateTimeKind.Unspecified)
                Return If(t.K = "date", d.Date, d)
            Case "guid"
                If TypeOf v Is Guid Then Return v
                Return Guid.Parse(ToStr(v, from))
            Case Else
                Return v
        End Select
    End Function

    Public Function ParseDate(s As String) As DateTime
        s = Text.RegularExpressions.Regex.Replace(s.Trim(), "\s+", " ")
        If s = "" Then Return New DateTime(1900, 1, 1)
        Dim d As DateTime
        Dim fmts = {"yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-dd HH:mm", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.fff",
                    "yyyyMMdd", "yyyy/MM/dd", "yyyy.MM.dd", "MM/dd/yyyy", "M/d/yyyy", "MMM d yyyy h:mmtt", "MMM d yyyy", "MM/dd/yyyy HH:mm:ss", "yyyy/MM/dd HH:mm:ss"}
        ' Strings are matched against this fixed list of formats whatever the session's language
        ' or DATEFORMAT. In SQL Server, a form such as 01/02/2024 is read according to those
        ' settings.
        If DateTime.TryParseExact(s, fmts, Inv, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
        If DateTime.TryParse(s, CultureInfo.GetCultureInfo("ko-KR"), DateTimeStyles.AllowWhiteSpaces, d) Then Return d
        If DateTime.TryParse(s, Inv, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
        Throw New SqlServerException(241, "Conversion failed when converting date and/or time from character string.")
    End Function

    ''' <summary>A value as an Npgsql parameter of its T-SQL type.</summary>
    Public Function MakeParam(v As Object, t As TType) As Npgsql.NpgsqlParameter
        Dim p As New Npgsql.NpgsqlParameter() With {.NpgsqlDbType = t.DbType()}
        If v Is Nothing OrElse v Is DBNull.Value Then
            p.Value = DBNull.Value
        Else
            Dim c = ConvertTo(v, If(t.K = "str", New TType("str"), t))
            Select Case t.K
                Case "bit" : c = CShort(If(CBool(c), 1, 0))
                Case "smallint" : c = Convert.ToInt16(c)
                Case "unk", "null" : c = ToStr(v, Nothing)
            End Select
            p.Value = c
        End If
        Return p
    End Function

    ''' <summary>The T-SQL type of a .NET value (for values given without a declared type).</summary>
    Public Function TypeOfValue(v As Object) As TType
        Select Case True
            Case TypeOf v Is Integer : Return New TType("int")
            Case TypeOf v Is Long : Return New TType("bigint")
            Case TypeOf v Is Short OrElse TypeOf v Is Byte : Return New TType("smallint")
            Case TypeOf v Is Boolean : Return New TType("bit")
            Case TypeOf v Is Decimal : Return New TType("dec", 0, 38, Math.Min(CInt((Decimal.GetBits(CDec(v))(3) >> 16) And &HFF), 38))
            Case TypeOf v Is Double OrElse TypeOf v Is Single : Return New TType("float")
            Case TypeOf v Is DateTime : Return New TType("datetime")
            Case TypeOf v Is Byte() : Return New TType("bin")
            Case TypeOf v Is Guid : Return New TType("guid")
            Case TypeOf v Is String : Return New TType("str")
            Case Else : Return New TType("null")
        End Select
    End Function
End Module
