' Stand-in for Microsoft SQL Server: writes the TDS 7.4 tokens of a server response (results, errors, environment changes)
' and sends them as tabular-result packets.
Imports System.IO
Imports System.Numerics
Imports System.Text

''' <summary>
''' Buffers response tokens in memory until Send wraps them in packets of at most PacketSize bytes,
''' each with an 8-byte header and the last one flagged as the end of the message.
''' </summary>
Public Class TdsWriter
    Private ReadOnly _buf As New MemoryStream
    Private ReadOnly _w As New BinaryWriter(_buf, Encoding.Unicode)
    Public PacketSize As Integer = 4096
    Public Spid As Integer
    ' Korean_Wansung_CI_AS (LCID 0x412, ignore case/kana/width), the collation the program's data assumes
    Public Shared ReadOnly Collation As Byte() = {&H12, &H4, &HD0, &H0, &H0}

    Public Const DONE_MORE = &H1, DONE_ERROR = &H2, DONE_COUNT = &H10, DONE_ATTN = &H20
    Public Const TOKEN_DONE As Byte = &HFD, TOKEN_DONEPROC As Byte = &HFE, TOKEN_DONEINPROC As Byte = &HFF

    Public Sub Send(stream As Stream, Optional type As Byte = 4)
        Dim data = _buf.ToArray()
        _buf.SetLength(0)
        Dim pos = 0, id = 1
        Do
            Dim n = Math.Min(PacketSize - 8, data.Length - pos)
            Dim last = pos + n >= data.Length
            Dim hdr As Byte() = {type, If(last, 1, 0), CByte((n + 8) >> 8), CByte((n + 8) And 255), CByte(Spid >> 8), CByte(Spid And 255), CByte(id And 255), 0}
            stream.Write(hdr, 0, 8)
            stream.Write(data, pos, n)
            pos += n : id += 1
            If last Then Exit Do
        Loop
        stream.Flush()
    End Sub

    ' The current end of the response, and a way back to it when a result can't be written
    Public Property Mark As Long
        Get
            _w.Flush() : Return _buf.Length
        End Get
        Set(value As Long)
            _w.Flush() : _buf.SetLength(value) : _buf.Position = value
        End Set
    End Property

    Public Sub Raw(b As Byte())
        _w.Write(b)
    End Sub

    Private Sub BVarChar(s As String)
        s = If(s, "")
        _w.Write(CByte(s.Length)) : _w.Write(Encoding.Unicode.GetBytes(s))
    End Sub
    Private Sub UsVarChar(s As String)
        s = If(s, "")
        _w.Write(CUShort(s.Length)) : _w.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    ' ENVCHANGE with unicode string values (database 1, packet size 4)
    Public Sub EnvChange(type As Byte, newValue As String, oldValue As String)
        _w.Write(CByte(&HE3)) : _w.Write(CUShort(3 + 2 * (newValue.Length + oldValue.Length)))
        _w.Write(type) : BVarChar(newValue) : BVarChar(oldValue)
    End Sub
    ' ENVCHANGE with binary values (collation 7, begin 8 / commit 9 / rollback 10 transaction)
    Public Sub EnvChange(type As Byte, newValue As Byte(), oldValue As Byte())
        _w.Write(CByte(&HE3)) : _w.Write(CUShort(3 + newValue.Length + oldValue.Length))
        _w.Write(type) : _w.Write(CByte(newValue.Length)) : _w.Write(newValue) : _w.Write(CByte(oldValue.Length)) : _w.Write(oldValue)
    End Sub

    Public Sub LoginAck()
        Dim prog = "Microsoft SQL Server"
        _w.Write(CByte(&HAD)) : _w.Write(CUShort(1 + 4 + 1 + 2 * prog.Length + 4))
        ' The TDS version and server version bytes are fixed here, whereas SQL Server reports the
        ' TDS version it agreed with the client and its own build.
        _w.Write(CByte(1)) : _w.Write(New Byte() {&H74, 0, 0, 4}) : BVarChar(prog) : _w.Write(New Byte() {11, 0, 7, &HD0})
    End Sub

    ' ERROR (&HAA) or INFO (&HAB)
    Public Sub Message(token As Byte, number As Integer, state As Byte, severity As Byte, text As String, Optional proc As String = "")
        Dim server = "LIGHTERP"
        _w.Write(token)
        _w.Write(CUShort(4 + 1 + 1 + 2 + 2 * text.Length + 1 + 2 * server.Length + 1 + 2 * proc.Length + 4))
        ' The server name is fixed and the line number written last is always 1, where SQL Server
        ' sends its own name and the line of the batch that raised the message.
        _w.Write(number) : _w.Write(state) : _w.Write(severity) : UsVarChar(text) : BVarChar(server) : BVarChar(proc) : _w.Write(1)
    End Sub

    Public Sub Done(token As Byte, status As Integer, curCmd As Integer, count As Long)
        _w.Write(token) : _w.Write(CUShort(status)) : _w.Write(CUShort(curCmd)) : _w.Write(count)
    End Sub

    Public Sub ReturnStatus(value As Integer)
        _w.Write(CByte(&H79)) : _w.Write(value)
    End Sub

    Public Sub ReturnValue(ordinal As Integer, p As SqlParam, col As SqlColumn)
        Dim c = Prepare(col, New List(Of Object()) From {New Object() {p.Value}}, 0)
        _w.Write(CByte(&HAC)) : _w.Write(CUShort(ordinal)) : BVarChar(p.Name) : _w.Write(CByte(1))
        _w.Write(0) : _w.Write(CUShort(1)) : TypeInfo(c) : Value(c, p.Value)
    End Sub

    ' One result set: COLMETADATA, ROWs and the DONE/DONEINPROC that follows it
    Public Sub ResultSet(r As SqlResult)
        Dim cols = r.Columns.Select(Function(c, i) Prepare(c, r.Rows, i)).ToList()
        _w.Write(CByte(&H81)) : _w.Write(CUShort(cols.Count))
        For Each c In cols
            ' Every column goes out with user type 0 and flags 1, nullable only, whereas SQL
            ' Server sets the flags from each column's nullability, identity and updatability.
            _w.Write(0) : _w.Write(CUShort(1)) : TypeInfo(c) : BVarChar(c.Name)
        Next
        For Each row In r.Rows
            _w.Write(CByte(&HD1))
            For i = 0 To cols.Count - 1
                Value(cols(i), If(i < row.Length, row(i), DBNull.Value))
            Next
        Next
    End Sub

    ' The wire form of a column: the SQL Server type, with lengths, precision and scale wide enough for every value sent.
    Private Class WireColumn
        Public Name As String, Type As String, MaxLength As Integer, Precision As Byte, Scale As Byte
    End Class

    Private Function Prepare(c As SqlColumn, rows As List(Of Object()), i As Integer) As WireColumn
        Dim w As New WireColumn With {.Name = If(c.Name, ""), .Type = If(c.SqlType, "nvarchar").ToLowerInvariant(), .MaxLength = c.MaxLength, .Precision = c.Precision, .Scale = c.Scale}
        Dim vals = rows.Select(Function(r) If(i < r.Length, r(i), DBNull.Value)).Where(Function(v) v IsNot Nothing AndAlso Not TypeOf v Is DBNull)
        Select Case w.Type
            Case "int", "bigint", "smallint", "tinyint", "bit", "float", "real", "money", "smallmoney", "datetime", "date", "uniqueidentifier"
            Case "decimal", "numeric"
                w.Type = "decimal"
                If w.Precision = 0 Then w.Precision = 18 : w.Scale = CByte(Math.Min(38, vals.Select(Function(v) DecScale(Convert.ToDecimal(v))).DefaultIfEmpty(0).Max()))
                Dim digits = vals.Select(Function(v) Mantissa(Convert.ToDecimal(v), w.Scale).ToString().TrimStart("-"c).Length).DefaultIfEmpty(1).Max()
                w.Precision = CByte(Math.Min(38, Math.Max(w.Precision, Math.Max(digits, w.Scale + 1))))
            Case "varbinary", "binary", "image"
                ' binary and image are sent as varbinary, where SQL Server sends them with their
                ' own TDS types.
                w.Type = "varbinary"
                Dim longest = vals.Select(Function(v) CType(v, Byte()).Length).DefaultIfEmpty(1).Max()
                w.MaxLength = If(w.MaxLength <= 0 OrElse w.MaxLength > 8000 OrElse longest > 8000, -1, Math.Max(w.MaxLength, longest))
            Case Else ' nvarchar, varchar, nchar, char, ntext, text, xml: sent as nvarchar (nchar as nchar)
                ' varchar, char, text, ntext and xml all leave as Unicode types here; SQL Server
                ' sends varchar and char as single-byte types and text, ntext and xml with types
                ' of their own.
                w.Type = If(w.Type = "nchar" OrElse w.Type = "char", "nchar", "nvarchar")
                Dim longest = vals.Select(Function(v) Str(v).Length).DefaultIfEmpty(1).Max()
                If w.MaxLength <= 0 Then w.MaxLength = 4000
                w.MaxLength = If(w.MaxLength > 4000 OrElse longest > 4000, -1, Math.Max(w.MaxLength, longest))
                If w.MaxLength = -1 Then w.Type = "nvarchar"
        End Select
        Return w
    End Function

    Private Shared Function Str(v As Object) As String
        If TypeOf v Is DateTime OrElse TypeOf v Is DateOnly OrElse TypeOf v Is DateTimeOffset Then Return ToDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff")
        Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Shared Function ToDate(v As Object) As DateTime
        If TypeOf v Is DateOnly Then Return CType(v, DateOnly).ToDateTime(TimeOnly.MinValue)
        If TypeOf v Is DateTimeOffset Then Return CType(v, DateTimeOffset).DateTime
        Return Convert.ToDateTime(v)
    End Function

    Private Shared Function DecScale(d As Decimal) As Integer
        Return (Decimal.GetBits(d)(3) >> 16) And &HFF
    End Function

    ' the value times 10^scale, as an integer
    Private Shared Function Mantissa(d As Decimal, scale As Integer) As BigInteger
        d = Decimal.Round(d, Math.Min(scale, 28), MidpointRounding.AwayFromZero)
        Dim b = Decimal.GetBits(d)
        Dim m = (New BigInteger(CUInt(b(2))) << 64) + (New BigInteger(CUInt(b(1))) << 32) + New BigInteger(CUInt(b(0)))
        m *= BigInteger.Pow(10, scale - DecScale(d))
        Return If(b(3) < 0, -m, m)
    End Function

    Private Sub TypeInfo(c As WireColumn)
        Select Case c.Type
            Case "int" : _w.Write(New Byte() {&H26, 4})
            Case "bigint" : _w.Write(New Byte() {&H26, 8})
            Case "smallint" : _w.Write(New Byte() {&H26, 2})
            Case "tinyint" : _w.Write(New Byte() {&H26, 1})
            Case "bit" : _w.Write(New Byte() {&H68, 1})
            Case "float" : _w.Write(New Byte() {&H6D, 8})
            Case "real" : _w.Write(New Byte() {&H6D, 4})
            Case "money" : _w.Write(New Byte() {&H6E, 8})
            Case "smallmoney" : _w.Write(New Byte() {&H6E, 4})
            Case "datetime" : _w.Write(New Byte() {&H6F, 8})
            Case "date" : _w.Write(CByte(&H28))
            Case "uniqueidentifier" : _w.Write(New Byte() {&H24, 16})
            Case "decimal" : _w.Write(New Byte() {&H6A, 17, c.Precision, c.Scale})
            Case "varbinary" : _w.Write(CByte(&HA5)) : _w.Write(CUShort(If(c.MaxLength = -1, &HFFFF, c.MaxLength)))
            Case Else
                ' Every string column carries the one fixed Collation, where SQL Server sends each
                ' column's own collation.
                _w.Write(CByte(If(c.Type = "nchar", &HEF, &HE7))) : _w.Write(CUShort(If(c.MaxLength = -1, &HFFFF, 2 * c.MaxLength))) : _w.Write(Collation)
        End Select
    End Sub

    Private Sub Value(c As WireColumn, v As Object)
        Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
        Select Case c.Type
            Case "int", "bigint", "smallint", "tinyint", "bit", "float", "real", "money", "smallmoney", "datetime", "date", "uniqueidentifier", "decimal"
                If isNull Then _w.Write(CByte(0)) : Return
        End Select
        Select Case c.Type
            Case "int" : _w.Write(CByte(4)) : _w.Write(Convert.ToInt32(v))
            Case "bigint" : _w.Write(CByte(8)) : _w.Write(Convert.ToInt64(v))
            Case "smallint" : _w.Write(CByte(2)) : _w.Write(Convert.ToInt16(v))
            Case "tinyint" : _w.Write(CByte(1)) : _w.Write(Convert.ToByte(v))
            Case "bit" : _w.Write(CByte(1)) : _w.Write(CByte(If(Convert.ToBoolean(v), 1, 0)))
            Case "float" : _w.Write(CByte(8)) : _w.Write(Convert.ToDouble(v))
            Case "real" : _w.Write(CByte(4)) : _w.Write(Convert.ToSingle(v))
            Case "money"
                Dim m = CLng(Decimal.Round(Convert.ToDecimal(v) * 10000D))
                _w.Write(CByte(8)) : _w.Write(CInt(m >> 32)) : _w.Write(CUInt(m And &HFFFFFFFFL))
            Case "smallmoney" : _w.Write(CByte(4)) : _w.Write(CInt(Decimal.Round(Convert.ToDecimal(v) * 10000D)))
            Case "datetime"
                Dim d = ToDate(v)
                Dim days = CInt((d.Date - New DateTime(1900, 1, 1)).TotalDays)
                Dim ticks = CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                If ticks >= 25920000 Then days += 1 : ticks = 0
                _w.Write(CByte(8)) : _w.Write(days) : _w.Write(CUInt(ticks))
            Case "date"
                Dim days = CInt((ToDate(v).Date - DateTime.MinValue).TotalDays)
                _w.Write(CByte(3)) : _w.Write(CByte(days And 255)) : _w.Write(CByte((days >> 8) And 255)) : _w.Write(CByte((days >> 16) And 255))
            Case "uniqueidentifier"
                _w.Write(CByte(16)) : _w.Write(If(TypeOf v Is Guid, CType(v, Guid), Guid.Parse(Str(v))).ToByteArray())
            Case "decimal"
                Dim m = Mantissa(Convert.ToDecimal(v), c.Scale)
                Dim bytes = BigInteger.Abs(m).ToByteArray()
                Dim mag(15) As Byte
                Array.Copy(bytes, mag, Math.Min(16, bytes.Length))
                _w.Write(CByte(17)) : _w.Write(CByte(If(m.Sign < 0, 0, 1))) : _w.Write(mag)
            Case "varbinary"
                VarLen(If(isNull, Nothing, CType(v, Byte())), c.MaxLength = -1)
            Case Else
                VarLen(If(isNull, Nothing, Encoding.Unicode.GetBytes(Str(v))), c.MaxLength = -1)
        End Select
    End Sub

    ' a USHORT-length value, or a PLP (max) value in one chunk; Nothing is NULL
    Private Sub VarLen(b As Byte(), plp As Boolean)
        If Not plp Then
            If b Is Nothing Then _w.Write(CUShort(&HFFFF)) Else _w.Write(CUShort(b.Length)) : _w.Write(b)
        ElseIf b Is Nothing Then
            _w.Write(&HFFFFFFFFFFFFFFFFUL)
        Else
            _w.Write(CULng(b.Length))
            If b.Length > 0 Then _w.Write(b.Length) : _w.Write(b)
            _w.Write(0)
        End If
    End Sub
End Class
