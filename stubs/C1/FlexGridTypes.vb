' Stands in for the ComponentOne C1FlexGrid control (C1.Win.C1FlexGrid): the enums, event arguments,
' rows, columns, ranges and styles the program uses. The grid itself is in FlexGrid.vb.
Imports System.Collections
Imports System.Globalization

Namespace C1.Win.C1FlexGrid

    Public Enum SubtotalPositionEnum
        AboveData = 0
        BelowData = 1
    End Enum

    Public Enum SelectionModeEnum
        [Default] = 0
        Cell = 1
        CellRange = 2
        Row = 3
        RowRange = 4
    End Enum

    Public Enum TextAlignEnum
        LeftTop = 0
        LeftCenter = 1
        LeftBottom = 2
        CenterTop = 3
        CenterCenter = 4
        CenterBottom = 5
        RightTop = 6
        RightCenter = 7
        RightBottom = 8
        GeneralTop = 9
        GeneralCenter = 10
        GeneralBottom = 11
    End Enum

    ' Distinct bits: callers combine them with Or and with +.
    <Flags>
    Public Enum FileFlags
        None = 0
        IncludeFixedCells = 1
        IncludeMergedRanges = 2
        VisibleOnly = 4
        VisualOnly = 8
        AsDisplayed = 16
    End Enum

    Public Enum VisualStyle
        Custom = 0
        System = 1
        Office2007Blue = 2
        Office2007Silver = 3
        Office2007Black = 4
        Office2010Blue = 5
        Office2010Silver = 6
        Office2010Black = 7
    End Enum

    Public Enum AggregateEnum
        None = 0
        Clear = 1
        Sum = 2
    End Enum

    Public Enum FocusRectEnum
        None = 0
        Light = 1
        Heavy = 2
        Solid = 3
        Raised = 4
        Inset = 5
    End Enum

    Public Enum KeyActionEnum
        None = 0
        MoveDown = 1
        MoveAcross = 2
    End Enum

    Public Enum CheckEnum
        None = 0
        Checked = 1
        Unchecked = 2
    End Enum

    Public Enum AllowSortingEnum
        None = 0
        SingleColumn = 1
    End Enum

    ' CType(4, ClearFlags) stands where sibling forms write UserData; a bare 1 where they mean Content.
    <Flags>
    Public Enum ClearFlags
        Content = 1
        Style = 2
        UserData = 4
        All = 7
    End Enum

    Public Enum DrawModeEnum
        Normal = 0
        OwnerDraw = 1
    End Enum

    Public Enum HighLightEnum
        Never = 0
        Always = 1
        WithFocus = 2
    End Enum

    Public Enum AllowDraggingEnum
        None = 0
        Columns = 1
    End Enum

    Public Enum AllowMergingEnum
        None = 0
        RestrictRows = 1
    End Enum

    Public Enum AllowResizingEnum
        None = 0
        Columns = 1
    End Enum

    ''' <summary>A block of cells; r1/c1 is the top-left, r2/c2 the bottom-right corner.</summary>
    Public Class CellRange
        ''' <summary>
        ''' A class here, so a range is shared by reference; the ComponentOne CellRange is a
        ''' structure and is copied on assignment.
        ''' </summary>
        Private ReadOnly _grid As C1FlexGrid
        Public ReadOnly Property r1 As Integer
        Public ReadOnly Property c1 As Integer
        Public ReadOnly Property r2 As Integer
        Public ReadOnly Property c2 As Integer

        Friend Sub New(grid As C1FlexGrid, row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer)
            _grid = grid
            ' Corners are put in order here, so r1 is always the top row and c1 the left column;
            ' the ComponentOne range keeps the corners as given and offers TopRow, BottomRow,
            ' LeftCol and RightCol for the ordered values.
            r1 = Math.Min(row1, row2) : r2 = Math.Max(row1, row2)
            c1 = Math.Min(col1, col2) : c2 = Math.Max(col1, col2)
        End Sub

        Public ReadOnly Property IsValid As Boolean
            Get
                Return r1 >= 0 AndAlso c1 >= 0 AndAlso _grid IsNot Nothing AndAlso r2 < _grid.Rows.Count AndAlso c2 < _grid.Cols.Count
            End Get
        End Property

        ''' <summary>Get: the top-left cell's value. Set: writes the value into every cell of the range.</summary>
        Public Property Data As Object
            Get
                Return _grid.GetData(r1, c1)
            End Get
            Set(value As Object)
                For r = r1 To r2
                    For c = c1 To c2
                        _grid.SetData(r, c, value)
                    Next
                Next
            End Set
        End Property
    End Class

    Public Class RowColEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Col As Integer
        Public Property Cancel As Boolean
        Public Sub New(row As Integer, col As Integer)
            Me.Row = row : Me.Col = col
        End Sub
    End Class

    Public Class ValidateEditEventArgs
        Inherits RowColEventArgs
        Public Sub New(row As Integer, col As Integer)
            MyBase.New(row, col)
        End Sub
    End Class

    Public Class RangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property OldRange As CellRange
        Public ReadOnly Property NewRange As CellRange
        Public Sub New(oldRange As CellRange, newRange As CellRange)
            Me.OldRange = oldRange : Me.NewRange = newRange
        End Sub
    End Class

    Public Class KeyEditEventArgs
        Inherits KeyEventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Col As Integer
        Public Sub New(row As Integer, col As Integer, keyData As Keys)
            MyBase.New(keyData)
            Me.Row = row : Me.Col = col
        End Sub
    End Class

    Public Class SortColEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' Only the column is carried; the ComponentOne arguments also give the sort order and a
        ''' Handled flag.
        ''' </summary>
        Public ReadOnly Property Col As Integer
        Public Sub New(col As Integer)
            Me.Col = col
        End Sub
    End Class

    Public Class OwnerDrawCellEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' Only row, column and style are carried; the ComponentOne arguments also hold the
        ''' Graphics, cell bounds, text and image, and let a handler draw the cell itself.
        ''' </summary>
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Col As Integer
        ''' <summary>The style the cell is painted with; a handler may replace it with a named style.</summary>
        Public Property Style As CellStyle
        Public Sub New(row As Integer, col As Integer, style As CellStyle)
            Me.Row = row : Me.Col = col : Me.Style = style
        End Sub
    End Class

    ''' <summary>Colours, font, alignment and format applied to cells. Empty colours and Nothing mean "not set".</summary>
    Public Class CellStyle
        Public ReadOnly Property Name As String
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property Font As Font
        Public Property TextAlign As TextAlignEnum = TextAlignEnum.GeneralCenter
        Public Property Format As String
        Public Property DataType As Type
        Friend Sub New(name As String)
            Me.Name = name
        End Sub

        ''' <summary>Applies a "Key:Value;..." style string (Font, BackColor, ForeColor, TextAlign, Format, DataType); unknown keys are ignored.</summary>
        Friend Sub Parse(text As String)
            ' Only the six keys below are read; ComponentOne style strings can also set borders,
            ' margins, word wrap and image alignment, which are dropped here.
            For Each kv In C1FlexGrid.ParseProps(text)
                Try
                    Select Case kv.Key.ToLowerInvariant()
                        Case "backcolor" : BackColor = ParseColor(kv.Value)
                        Case "forecolor" : ForeColor = ParseColor(kv.Value)
                        Case "font" : Font = ParseFont(kv.Value)
                        Case "textalign" : TextAlign = CType([Enum].Parse(GetType(TextAlignEnum), kv.Value, True), TextAlignEnum)
                        Case "format" : Format = kv.Value
                        Case "datatype" : DataType = Type.GetType(kv.Value)
                    End Select
                Catch ex As Exception
                End Try
            Next
        End Sub

        Private Shared Function ParseColor(s As String) As Color
            Return CType(New ColorConverter().ConvertFromInvariantString(s.Trim()), Color)
        End Function

        ''' <summary>"굴림, 9pt" or "굴림, 9pt, style=Bold".</summary>
        Private Shared Function ParseFont(s As String) As Font
            Dim parts = s.Split(","c)
            Dim size = Single.Parse(parts(1).Trim().Replace("pt", ""), CultureInfo.InvariantCulture)
            Dim fs = FontStyle.Regular
            If s.IndexOf("Bold", StringComparison.OrdinalIgnoreCase) >= 0 Then fs = fs Or FontStyle.Bold
            If s.IndexOf("Italic", StringComparison.OrdinalIgnoreCase) >= 0 Then fs = fs Or FontStyle.Italic
            Return New Font(parts(0).Trim(), size, fs)
        End Function
    End Class

    ''' <summary>Named styles (Normal, Fixed, Highlight, Subtotal0 and those the program adds).</summary>
    Public Class CellStyleCollection
        Private ReadOnly _styles As New Dictionary(Of String, CellStyle)(StringComparer.OrdinalIgnoreCase)

        Public Function Add(name As String) As CellStyle
            If Not _styles.ContainsKey(name) Then _styles(name) = New CellStyle(name)
            Return _styles(name)
        End Function

        Default Public ReadOnly Property Item(name As String) As CellStyle
            Get
                Dim s As CellStyle = Nothing
                _styles.TryGetValue(name, s)
                Return s
            End Get
        End Property
    End Class

    ''' <summary>The condition set through the filter drop-down: a cell text the rows must show, or Nothing.</summary>
    Public Class ColumnFilter
        ''' <summary>
        ''' Holds a single text value; the ComponentOne column filter can also hold a list of values
        ''' and conditions.
        ''' </summary>
        Public Property Value As String
        Public Sub Reset()
            Value = Nothing
        End Sub
    End Class

    Public Class Column
        Friend Grid As C1FlexGrid
        Friend DataField As String      ' bound field name, Nothing for an unbound column
        Friend IsAuto As Boolean        ' created by binding (dropped by the next binding)
        Friend SortAscending As Boolean
        Private _caption As String
        Private _style As CellStyle
        Private _filter As ColumnFilter
        Private _width As Integer = -1

        Public Property Name As String = ""
        Public Property AllowEditing As Boolean = True
        Public Property DataType As Type
        Public Property TextAlign As TextAlignEnum = TextAlignEnum.GeneralCenter
        Public Property TextAlignFixed As TextAlignEnum = TextAlignEnum.LeftCenter
        Public Property ComboList As String
        ''' <summary>Maps stored keys to displayed text (a SortedList or Hashtable).</summary>
        Public Property DataMap As IDictionary

        Friend Sub New(grid As C1FlexGrid)
            Me.Grid = grid
        End Sub

        Public ReadOnly Property Index As Integer
            Get
                Return Grid.Cols.IndexOfColumn(Me)
            End Get
        End Property

        ''' <summary>Header text (row 0); the Name when no caption was given.</summary>
        Public Property Caption As String
            Get
                Return If(_caption, Name)
            End Get
            Set(value As String)
                _caption = value
                Grid.Invalidate(True)
            End Set
        End Property

        Private _visible As Boolean = True
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Grid.StructureChanged()
            End Set
        End Property

        Public ReadOnly Property IsVisible As Boolean
            Get
                Return _visible
            End Get
        End Property

        Public Property Width As Integer
            Get
                ' An unset width reads as DefaultSize here; the ComponentOne column returns -1 in
                ' that case and gives the painted width through WidthDisplay.
                Return If(_width < 0, Grid.Cols.DefaultSize, _width)
            End Get
            Set(value As Integer)
                _width = value
                Grid.StructureChanged()
            End Set
        End Property

        Private _format As String
        Public Property Format As String
            Get
                Return _format
            End Get
            Set(value As String)
                _format = value
                Grid.Invalidate(True)
            End Set
        End Property

        Public ReadOnly Property Style As CellStyle
            Get
                If _style Is Nothing Then _style = New CellStyle(Name)
                Return _style
            End Get
        End Property

        Friend ReadOnly Property StyleOrNothing As CellStyle
            Get
                Return _style
            End Get
        End Property

        Public ReadOnly Property Filter As ColumnFilter
            Get
                If _filter Is Nothing Then _filter = New ColumnFilter()
                Return _filter
            End Get
        End Property

        Friend ReadOnly Property IsChecked As Boolean
            Get
                Return DataType Is GetType(Boolean)
            End Get
        End Property

        Default Public ReadOnly Property Item(row As Integer) As Object
            Get
                Return Grid.GetData(row, Index)
            End Get
        End Property

        ''' <summary>Applies one ColumnInfo entry body (Name:"x";Caption:"x";Width:n;...).</summary>
        Friend Sub Parse(body As String)
            For Each kv In C1FlexGrid.ParseProps(body)
                Try
                    Select Case kv.Key.ToLowerInvariant()
                        Case "name" : Name = kv.Value
                        Case "caption" : _caption = kv.Value
                        Case "width" : _width = Integer.Parse(kv.Value)
                        Case "datatype" : DataType = Type.GetType(kv.Value)
                        Case "format" : _format = kv.Value
                        Case "allowediting" : AllowEditing = Boolean.Parse(kv.Value)
                        Case "visible" : _visible = Boolean.Parse(kv.Value)
                        Case "textalign" : TextAlign = CType([Enum].Parse(GetType(TextAlignEnum), kv.Value, True), TextAlignEnum)
                        Case "textalignfixed" : TextAlignFixed = CType([Enum].Parse(GetType(TextAlignEnum), kv.Value, True), TextAlignEnum)
                        Case "combolist" : ComboList = kv.Value
                        Case "style"
                            Dim s As New CellStyle(Name)
                            s.Parse(kv.Value)
                            If s.DataType IsNot Nothing Then DataType = s.DataType
                            If s.TextAlign <> TextAlignEnum.GeneralCenter Then TextAlign = s.TextAlign
                            If s.Format IsNot Nothing Then _format = s.Format
                            If Not s.BackColor.IsEmpty OrElse Not s.ForeColor.IsEmpty OrElse s.Font IsNot Nothing Then _style = s
                    End Select
                Catch ex As Exception
                End Try
            Next
        End Sub
    End Class

    Public Class ColumnCollection
        Implements IEnumerable
        Private ReadOnly _grid As C1FlexGrid
        Friend ReadOnly List As New List(Of Column)
        Private _fixed As Integer = 1
        Private _frozen As Integer
        Public Property DefaultSize As Integer = 100

        Friend Sub New(grid As C1FlexGrid)
            _grid = grid
        End Sub

        Public Property Count As Integer
            Get
                Return List.Count
            End Get
            Set(value As Integer)
                While List.Count > Math.Max(value, 0)
                    List.RemoveAt(List.Count - 1)
                End While
                While List.Count < value
                    List.Add(New Column(_grid))
                End While
                _grid.StructureChanged()
            End Set
        End Property

        Public Property Fixed As Integer
            Get
                Return _fixed
            End Get
            Set(value As Integer)
                _fixed = value
                _grid.StructureChanged()
            End Set
        End Property

        ''' <summary>Columns after the fixed ones that stay in view while scrolling.</summary>
        Public Property Frozen As Integer
            Get
                Return _frozen
            End Get
            Set(value As Integer)
                _frozen = value
                _grid.StructureChanged()
            End Set
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                If index < 0 OrElse index >= List.Count Then Throw New IndexOutOfRangeException("Column index " & index & " is out of range.")
                Return List(index)
            End Get
        End Property

        ''' <summary>Case-insensitive lookup by name; an unknown name throws.</summary>
        Default Public ReadOnly Property Item(name As String) As Column
            Get
                Dim i = IndexOf(name)
                If i < 0 Then Throw New ArgumentException("Column '" & name & "' not found.")
                Return List(i)
            End Get
        End Property

        Public Function IndexOf(name As String) As Integer
            Dim i = List.FindIndex(Function(c) String.Equals(c.Name, name, StringComparison.Ordinal))
            If i < 0 Then i = List.FindIndex(Function(c) String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase))
            Return i
        End Function

        Friend Function IndexOfColumn(col As Column) As Integer
            Return List.IndexOf(col)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.ToArray().GetEnumerator()
        End Function
    End Class

    Public Class Row
        Friend Grid As C1FlexGrid
        Friend DataItem As Object                ' the bound record, Nothing for an unbound row
        Public Property IsNode As Boolean        ' a subtotal row
        Friend Filtered As Boolean               ' hidden by a column filter
        Friend ReadOnly Values As New Dictionary(Of Column, Object)
        Private _visible As Boolean = True

        Friend Sub New(grid As C1FlexGrid, item As Object)
            Me.Grid = grid : DataItem = item
        End Sub

        Public ReadOnly Property Index As Integer
            Get
                Return Grid.Rows.IndexOfRow(Me)
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible AndAlso Not Filtered
            End Get
            Set(value As Boolean)
                _visible = value
                Grid.StructureChanged()
            End Set
        End Property

        Public Property AllowMerging As Boolean

        Default Public ReadOnly Property Item(colName As String) As Object
            Get
                Return Grid.GetData(Index, colName)
            End Get
        End Property

        Default Public ReadOnly Property Item(col As Integer) As Object
            Get
                Return Grid.GetData(Index, col)
            End Get
        End Property

        ''' <summary>Empties this row's cells (ClearFlags.Content or All).</summary>
        Public Sub Clear(flags As ClearFlags)
            Dim i = Index
            Grid.Clear(flags, i, 0, i, Grid.Cols.Count - 1)
        End Sub
    End Class

    Public Class RowCollection
        Implements IEnumerable
        Private ReadOnly _grid As C1FlexGrid
        Friend ReadOnly List As New List(Of Row)
        Private _fixed As Integer = 1
        Private _frozen As Integer
        Private _defaultSize As Integer = 20

        Friend Sub New(grid As C1FlexGrid)
            _grid = grid
        End Sub

        ''' <summary>Setting truncates (dropping data and total rows) or appends empty rows.</summary>
        Public Property Count As Integer
            Get
                Return List.Count
            End Get
            Set(value As Integer)
                If value < 0 Then value = 0
                If value < List.Count Then List.RemoveRange(value, List.Count - value)
                While List.Count < value
                    List.Add(New Row(_grid, Nothing))
                End While
                _grid.RowsRemoved()
            End Set
        End Property

        Public Property Fixed As Integer
            Get
                Return _fixed
            End Get
            Set(value As Integer)
                _fixed = value
                _grid.StructureChanged()
            End Set
        End Property

        Public Property Frozen As Integer
            Get
                Return _frozen
            End Get
            Set(value As Integer)
                _frozen = value
                _grid.StructureChanged()
            End Set
        End Property

        ''' <summary>Row height in pixels.</summary>
        Public Property DefaultSize As Integer
            Get
                Return _defaultSize
            End Get
            Set(value As Integer)
                _defaultSize = value
                _grid.StructureChanged()
            End Set
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                If index < 0 OrElse index >= List.Count Then Throw New IndexOutOfRangeException("Row index " & index & " is out of range.")
                Return List(index)
            End Get
        End Property

        ''' <summary>Appends a row; a bound grid adds a new record to its data source instead, whose cells read DBNull.</summary>
        Public Function Add() As Row
            If _grid.AddRecord() Then Return List(List.Count - 1)
            Dim r As New Row(_grid, Nothing)
            List.Add(r)
            _grid.RowsAdded()
            Return r
        End Function

        Public Sub Remove(index As Integer)
            RemoveRange(index, 1)
        End Sub

        ''' <summary>Removes count rows starting at firstRow (the bound records stay in the data source).</summary>
        Public Sub RemoveRange(firstRow As Integer, count As Integer)
            If firstRow < 0 OrElse count < 0 OrElse firstRow + count > List.Count Then Throw New IndexOutOfRangeException("Row range is out of range.")
            List.RemoveRange(firstRow, count)
            _grid.RowsRemoved()
        End Sub

        Friend Function IndexOfRow(r As Row) As Integer
            Return List.IndexOf(r)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.ToArray().GetEnumerator()
        End Function
    End Class
End Namespace
