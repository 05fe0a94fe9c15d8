' Stand-in for System.Data.OleDb.OleDbDataReader (SQLOLEDB provider): a forward-only reader over the first result set of
' a command, held in memory.
Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Unlike the real OleDbDataReader, which derives from DbDataReader, this class has no Dispose,
    ''' FieldCount or typed getters such as GetString; it offers only Read, HasRows, IsClosed, Close
    ''' and the two indexers.
    ''' </summary>
    Public NotInheritable Class OleDbDataReader
        Private ReadOnly _names As String(), _rows As List(Of Object())
        Private _pos As Integer = -1, _closed As Boolean

        Friend Sub New(names As String(), rows As List(Of Object()))
            _names = names : _rows = rows
        End Sub

        Public ReadOnly Property HasRows As Boolean
            Get
                Return _rows.Count > 0
            End Get
        End Property

        Public ReadOnly Property IsClosed As Boolean
            Get
                Return _closed
            End Get
        End Property

        Public Function Read() As Boolean
            If _closed Then Throw New InvalidOperationException("Invalid attempt to call Read when reader is closed.")
            If _pos < _rows.Count Then _pos += 1
            Return _pos < _rows.Count
        End Function

        Default Public ReadOnly Property Item(ordinal As Integer) As Object
            Get
                If _closed OrElse _pos < 0 OrElse _pos >= _rows.Count Then Throw New InvalidOperationException("No data exists for the row/column.")
                Return _rows(_pos)(ordinal)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Dim i = Array.IndexOf(_names, name)
                If i < 0 Then i = Array.FindIndex(_names, Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
                If i < 0 Then Throw New IndexOutOfRangeException(name)
                Return Item(i)
            End Get
        End Property

        Public Sub Close()
            _closed = True
        End Sub
    End Class

End Namespace
