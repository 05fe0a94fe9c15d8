' Stand-in for Microsoft SQL Server: reads the fields of a client TDS message, including RPC parameters (TYPE_INFO and value).
Imports System.Numerics
Imports System.Text

''' <summary>
''' Reads a client TDS message forward from Pos, each call moving past what it returns; unlike SQL
''' Server, Param throws error 8016 for any type not in its Select, such as datetime2, time or xml.
''' </summary>
Public Class TdsReader
    Private ReadOnly _b As Byte()
    Public Pos As Integer

    Public Sub New(b As Byte())
        _b = b
    End Sub

    Public Function Byte1() As Byte
        Pos += 1 : Return _b(Pos - 1)
    End Function
    Public Function UInt16() As Integer
        Pos += 2 : Return BitConverter.ToUInt16(_b, Pos - 2)
    End Function
    Public Function Int32() As Integer
        Pos += 4 : Return BitConverter.ToInt32(_b, Pos - 4)
    End Function
    Public Function Bytes(n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Array.Copy(_b, Pos, r, 0, n) : Pos += n
        Return r
    End Function
    Public Function Unicode(chars As Integer) As String
        Return Encoding.Unicode.GetString(Bytes(chars * 2))
    End Function

    ' One RPC parameter: name, status (bit 0 = output), TYPE_INFO, value. col receives the declared type.
    Public Function Param(ByRef col As SqlColumn) As SqlParam
        Dim p As New SqlParam With {.Name = Unicode(Byte1())}
        p.IsOutput = (Byte1() And 1) <> 0
        col = New SqlColumn With {.Name = p.Name}
        Dim type = Byte1()
        Select Case type
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24 ' INTN BITN FLTN MONEYN DATETIMN GUID
                Dim max = Byte1(), len = Byte1()
                col.SqlType = TypeName(type, max)
                If len = 0 Then p.Value = DBNull.Value : Exit Select
                Dim v = Bytes(len)
                Select Case col.SqlType
                    Case "tinyint" : p.Value = CInt(v(0))
                    Case "smallint" : p.Value = CInt(BitConverter.ToInt16(v, 0))
                    Case "int" : p.Value = BitConverter.ToInt32(v, 0)
                    Case "bigint" : p.Value = BitConverter.ToInt64(v, 0)
                    Case "bit" : p.Value = v(0) <> 0
                    Case "float", "real" : p.Value = If(len = 8, BitConverter.ToDouble(v, 0), CDbl(BitConverter.ToSingle(v, 0)))
                    Case "money" : p.Value = If(len = 8, ((CLng(BitConverter.ToInt32(v, 0)) << 32) Or BitConverter.ToUInt32(v, 4)), BitConverter.ToInt32(v, 0)) / 10000D
                    Case "datetime"
                        If len = 8 Then
                            p.Value = New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(v, 0)).AddTicks(CLng(BitConverter.ToUInt32(v, 4)) * 100000 \ 3)
                        Else
                            p.Value = New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(v, 0)).AddMinutes(BitConverter.ToUInt16(v, 2))
                        End If
                    Case "uniqueidentifier" : p.Value = New Guid(v)
                End Select
            Case &H6A, &H6C ' DECIMALN NUMERICN
                Byte1()
                col.SqlType = "decimal" : col.Precision = Byte1() : col.Scale = Byte1()
                Dim len = Byte1()
                If len = 0 Then p.Value = DBNull.Value : Exit Select
                Dim positive = Byte1() = 1
                Dim m As New BigInteger(Bytes(len - 1).Concat({CByte(0)}).ToArray())
                Dim d = CDec(m)
                For i = 1 To col.Scale : d /= 10D : Next
                p.Value = If(positive, d, -d)
            Case &H28 ' DATEN
                col.SqlType = "date"
                Dim len = Byte1()
                If len = 0 Then p.Value = DBNull.Value Else p.Value = DateTime.MinValue.AddDays(Bytes(3).Select(Function(x, i) CInt(x) << (8 * i)).Sum())
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD ' NVARCHAR NCHAR VARCHAR CHAR VARBINARY BINARY
                Dim max = UInt16()
                Dim enc As Encoding = Encoding.Unicode
                If type <> &HA5 AndAlso type <> &HAD Then
                    Dim coll = Bytes(5)
                    ' SQL Server decodes varchar with the code page of the collation sent with it;
                    ' this picks 949 for LCID 0x412 and 1252 for any other LCID.
                    If type = &HA7 OrElse type = &HAF Then enc = Encoding.GetEncoding(If((BitConverter.ToInt32(coll, 0) And &HFFFFF) = &H412, 949, 1252))
                End If
                col.SqlType = TypeName(type, 0)
                col.MaxLength = If(max = &HFFFF, -1, If(enc Is Encoding.Unicode, max \ 2, max))
                Dim data = If(max = &HFFFF, Plp(), VarLen())
                If data Is Nothing Then
                    p.Value = DBNull.Value
                ElseIf type = &HA5 OrElse type = &HAD Then
                    p.Value = data
                Else
                    p.Value = enc.GetString(data)
                End If
            Case &H63, &H23, &H22 ' NTEXT TEXT IMAGE
                Int32()
                col.SqlType = If(type = &H63, "ntext", If(type = &H23, "varchar", "varbinary")) : col.MaxLength = -1
                If type <> &H22 Then Bytes(5)
                Dim len = Int32()
                If len = -1 Then
                    p.Value = DBNull.Value
                ElseIf type = &H22 Then
                    p.Value = Bytes(len)
                Else
                    ' TEXT is decoded with code page 949 whatever its skipped collation says,
                    ' where SQL Server would use that collation.
                    p.Value = If(type = &H63, Encoding.Unicode, Encoding.GetEncoding(949)).GetString(Bytes(len))
                End If
            Case Else
                Throw New SqlServerException(8016, "The parameter " & p.Name & " has TDS type &H" & Hex(type) & ", which the stand-in does not read.")
        End Select
        Return p
    End Function

    Private Shared Function TypeName(type As Byte, len As Integer) As String
        Select Case type
            Case &H26 : Return If(len = 1, "tinyint", If(len = 2, "smallint", If(len = 8, "bigint", "int")))
            Case &H68 : Return "bit"
            Case &H6D : Return If(len = 4, "real", "float")
            ' A 4-byte MONEYN, which SQL Server treats as smallmoney, is also named money here.
            Case &H6E : Return "money"
            Case &H6F : Return "datetime"
            Case &H24 : Return "uniqueidentifier"
            Case &HE7 : Return "nvarchar"
            Case &HEF : Return "nchar"
            Case &HA7, &HAF : Return "varchar"
            Case Else : Return "varbinary"
        End Select
    End Function

    Private Function VarLen() As Byte()
        Dim len = UInt16()
        Return If(len = &HFFFF, Nothing, Bytes(len))
    End Function

    Private Function Plp() As Byte()
        Dim total = BitConverter.ToUInt64(_b, Pos) : Pos += 8
        If total = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
        Dim ms As New IO.MemoryStream
        Do
            Dim chunk = Int32()
            If chunk = 0 Then Exit Do
            ms.Write(_b, Pos, chunk) : Pos += chunk
        Loop
        Return ms.ToArray()
    End Function
End Class
