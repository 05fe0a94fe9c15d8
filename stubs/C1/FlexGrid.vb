' Stands in for the ComponentOne C1FlexGrid control (C1.Win.C1FlexGrid.C1FlexGrid), built on Windows Forms'
' DataGridView. It keeps C1's model: cells are (row, col), row 0 is the header row, Rows.Fixed/Cols.Fixed count the
' fixed rows/columns, and a cell returns the object stored in it (Nothing when never set, DBNull for null data).
' The DataGridView only shows the cells (virtual mode, every grid row including the fixed ones is a view row);
' editing uses the grid's own editor so StartEdit/ValidateEdit/AfterEdit/KeyDownEdit come in C1's order.
Imports System.Collections
Imports System.ComponentModel
Imports System.Globalization

Namespace C1.Win.C1FlexGrid

    Partial Public Class C1FlexGrid
        Inherits UserControl
        Implements ISupportInitialize

        Public Event AfterRowColChange(sender As Object, e As RangeEventArgs)
        Public Event RowColChange(sender As Object, e As EventArgs)
        Public Event EnterCell(sender As Object, e As EventArgs)
        Public Event CellChanged(sender As Object, e As RowColEventArgs)
        Public Event StartEdit(sender As Object, e As RowColEventArgs)
        Public Event ValidateEdit(sender As Object, e As ValidateEditEventArgs)
        Public Event AfterEdit(sender As Object, e As RowColEventArgs)
        Public Event KeyDownEdit(sender As Object, e As KeyEditEventArgs)
        Public Event CellChecked(sender As Object, e As RowColEventArgs)
        Public Event AfterSort(sender As Object, e As SortColEventArgs)
        Public Event AfterFilter(sender As Object, e As EventArgs)
        Public Event OwnerDrawCell(sender As Object, e As OwnerDrawCellEventArgs)

        Private ReadOnly _view As GridView
        Private ReadOnly _rows As RowCollection
        Private ReadOnly _cols As ColumnCollection
        Private ReadOnly _styles As New CellStyleCollection()
        Private _row As Integer = -1, _col As Integer = -1
        Private _mouseRow As Integer = -1, _mouseCol As Integer = -1
        Private _initializing, _dirty, _syncPosted, _syncing, _autoSizePending As Boolean
        Private _inViewEvent As Integer
        Private _columnInfo, _styleInfo As String
        Private _selectionMode As SelectionModeEnum = SelectionModeEnum.Default
        ' binding
        Private _dataSource As Object
        Private _list As IList
        Private _props As PropertyDescriptorCollection
        ' editing
        Private _editor As GridEditor
        Private _editing, _validating, _closingEditor, _dropDownOpen As Boolean
        Private _editRow, _editCol As Integer

        Public Sub New()
            _rows = New RowCollection(Me)
            _cols = New ColumnCollection(Me)
            ' Only these four named styles exist until StyleInfo adds more, whereas C1FlexGrid
            ' starts with further built-in styles such as Alternate, Focus, Editor and Subtotal1
            ' to Subtotal5.
            _styles.Add("Normal")
            _styles.Add("Fixed")
            _styles.Add("Highlight")
            With _styles.Add("Subtotal0")
                .BackColor = Color.LightSteelBlue
            End With
            _view = New GridView(Me) With {.Dock = DockStyle.Fill}
            Controls.Add(_view)
            AddHandler _view.CellValueNeeded, AddressOf View_CellValueNeeded
            AddHandler _view.CellFormatting, AddressOf View_CellFormatting
            AddHandler _view.CellPainting, AddressOf View_CellPainting
            AddHandler _view.CurrentCellChanged, AddressOf View_CurrentCellChanged
            AddHandler _view.CellMouseClick, AddressOf View_CellMouseClick
            AddHandler _view.Scroll, AddressOf View_Scroll
            AddHandler _view.Click, Sub(s, e) OnClick(e)
            AddHandler _view.DoubleClick, AddressOf View_DoubleClick
            AddHandler _view.MouseClick, Sub(s, e) OnMouseClick(e)
            AddHandler _view.MouseDoubleClick, Sub(s, e) OnMouseDoubleClick(e)
            AddHandler _view.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler _view.MouseMove, Sub(s, e)
                                            TrackMouse(e)
                                            OnMouseMove(e)
                                        End Sub
            AddHandler _view.GotFocus, Sub(s, e) OnGotFocus(e)
            AddHandler _view.LostFocus, Sub(s, e) OnLostFocus(e)
            AddHandler _view.KeyUp, Sub(s, e) OnKeyUp(e)
            _rows.Count = 50
            _cols.Count = 10
            ApplySelectionMode()
        End Sub

#Region "ISupportInitialize"
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            If _dataSource IsNot Nothing Then Bind()
            StructureChanged()
        End Sub
#End Region

#Region "Layout strings"
        ''' <summary>"&lt;cols&gt;,&lt;fixed&gt;,0,0,0,&lt;width&gt;,Columns:&lt;i&gt;{Key:Value;...}&lt;TAB&gt;..." (see RULES.md).</summary>
        Public Property ColumnInfo As String
            Get
                Return _columnInfo
            End Get
            Set(value As String)
                _columnInfo = value
                If String.IsNullOrEmpty(value) Then Return
                Dim idx = value.IndexOf("Columns:", StringComparison.Ordinal)
                Dim head = If(idx >= 0, value.Substring(0, idx), value).Split(","c)
                Dim n = Integer.Parse(head(0))
                If head.Length > 5 AndAlso head(5).Trim() <> "" Then _cols.DefaultSize = Integer.Parse(head(5))
                _cols.List.Clear()
                For i = 1 To n
                    _cols.List.Add(New Column(Me))
                Next
                _cols.Fixed = Integer.Parse(head(1))
                If idx < 0 Then Return
                For Each entry In value.Substring(idx + 8).Split(ChrW(9))
                    Dim b = entry.IndexOf("{"c), e = entry.LastIndexOf("}"c)
                    Dim i As Integer
                    If b <= 0 OrElse e < b OrElse Not Integer.TryParse(entry.Substring(0, b).Trim(), i) OrElse i >= n Then Continue For
                    _cols.List(i).Parse(entry.Substring(b + 1, e - b - 1))
                Next
                StructureChanged()
            End Set
        End Property

        ''' <summary>"&lt;StyleName&gt;{Key:Value;...}&lt;TAB&gt;..."; what is not understood is ignored.</summary>
        Public Property StyleInfo As String
            Get
                Return _styleInfo
            End Get
            Set(value As String)
                _styleInfo = value
                If String.IsNullOrEmpty(value) Then Return
                For Each entry In value.Split(ChrW(9))
                    Dim b = entry.IndexOf("{"c), e = entry.LastIndexOf("}"c)
                    If b <= 0 OrElse e < b Then Continue For
                    _styles.Add(entry.Substring(0, b).Trim()).Parse(entry.Substring(b + 1, e - b - 1))
                Next
                Invalidate(True)
            End Set
        End Property

        ''' <summary>Splits "Key:Value;Key:"quoted;value";..." into pairs.</summary>
        Friend Shared Function ParseProps(text As String) As List(Of KeyValuePair(Of String, String))
            Dim res As New List(Of KeyValuePair(Of String, String))
            Dim i = 0
            While i < text.Length
                Dim colon = text.IndexOf(":"c, i)
                If colon < 0 Then Exit While
                Dim key = text.Substring(i, colon - i).Trim()
                Dim j = colon + 1
                Dim val As String
                If j < text.Length AndAlso text(j) = """"c Then
                    Dim q = text.IndexOf(""""c, j + 1)
                    If q < 0 Then q = text.Length
                    val = text.Substring(j + 1, q - j - 1)
                    Dim semi = If(q < text.Length, text.IndexOf(";"c, q), -1)
                    i = If(semi < 0, text.Length, semi + 1)
                Else
                    Dim semi = text.IndexOf(";"c, j)
                    If semi < 0 Then semi = text.Length
                    val = text.Substring(j, semi - j).Trim()
                    i = semi + 1
                End If
                res.Add(New KeyValuePair(Of String, String)(key, val))
            End While
            Return res
        End Function
#End Region

#Region "Simple properties"
        Public ReadOnly Property Rows As RowCollection
            Get
                Return _rows
            End Get
        End Property

        Public ReadOnly Property Cols As ColumnCollection
            Get
                Return _cols
            End Get
        End Property

        Public ReadOnly Property Styles As CellStyleCollection
            Get
                Return _styles
            End Get
        End Property

        Public Property AllowEditing As Boolean = True
        Public Property AllowFiltering As Boolean
        Public Property AllowSorting As AllowSortingEnum = AllowSortingEnum.SingleColumn
        Public Property AllowDragging As AllowDraggingEnum
        Public Property AllowMerging As AllowMergingEnum
        Public Property AutoGenerateColumns As Boolean = True
        ''' <summary>Columns size to their content when data is bound.</summary>
        Public Property AutoResize As Boolean
        Public Property KeyActionEnter As KeyActionEnum = KeyActionEnum.MoveDown
        Public Property SubtotalPosition As SubtotalPositionEnum = SubtotalPositionEnum.BelowData
        Public Property VisualStyle As VisualStyle
        Public Property FocusRect As FocusRectEnum
        Public Property HighLight As HighLightEnum = HighLightEnum.Always
        Public Property ShowCursor As Boolean

        ''' <summary>
        ''' Any value but None turns on column resizing only, and the getter gives back only Columns
        ''' or None; in C1FlexGrid, Rows and Both also let the user resize rows, which this stub
        ''' never allows.
        ''' </summary>
        Public Property AllowResizing As AllowResizingEnum
            Get
                Return If(_view.AllowUserToResizeColumns, AllowResizingEnum.Columns, AllowResizingEnum.None)
            End Get
            Set(value As AllowResizingEnum)
                _view.AllowUserToResizeColumns = value <> AllowResizingEnum.None
            End Set
        End Property

        Private _drawMode As DrawModeEnum
        ''' <summary>OwnerDraw makes the grid raise OwnerDrawCell for every painted cell.</summary>
        Public Property DrawMode As DrawModeEnum
            Get
                Return _drawMode
            End Get
            Set(value As DrawModeEnum)
                _drawMode = value
                _view.Invalidate()
            End Set
        End Property

        Private _extendLastCol As Boolean
        Public Property ExtendLastCol As Boolean
            Get
                Return _extendLastCol
            End Get
            Set(value As Boolean)
                _extendLastCol = value
                StructureChanged()
            End Set
        End Property

        Public Property SelectionMode As SelectionModeEnum
            Get
                Return _selectionMode
            End Get
            Set(value As SelectionModeEnum)
                _selectionMode = value
                ApplySelectionMode()
            End Set
        End Property

        ''' <summary>
        ''' Only Row and RowRange select whole rows, and only RowRange, CellRange and Default allow
        ''' more than one cell; every other mode gives single-cell selection here, even where
        ''' C1FlexGrid would select whole columns or whole rows.
        ''' </summary>
        Private Sub ApplySelectionMode()
            Dim rowMode = _selectionMode = SelectionModeEnum.Row OrElse _selectionMode = SelectionModeEnum.RowRange
            _view.SelectionMode = If(rowMode, DataGridViewSelectionMode.FullRowSelect, DataGridViewSelectionMode.CellSelect)
            _view.MultiSelect = _selectionMode = SelectionModeEnum.RowRange OrElse _selectionMode = SelectionModeEnum.CellRange OrElse _selectionMode = SelectionModeEnum.Default
        End Sub

        Public Shadows ReadOnly Property Focused As Boolean
            Get
                Return ContainsFocus
            End Get
        End Property
#End Region

#Region "Cells"
        Private Sub CheckCell(row As Integer, col As Integer)
            If row < 0 OrElse row >= _rows.Count Then Throw New IndexOutOfRangeException("Row index " & row & " is out of range.")
            If col < 0 OrElse col >= _cols.Count Then Throw New IndexOutOfRangeException("Column index " & col & " is out of range.")
        End Sub

        Default Public Property Item(row As Integer, col As Integer) As Object
            Get
                Return GetData(row, col)
            End Get
            Set(value As Object)
                SetData(row, col, value)
            End Set
        End Property

        Default Public Property Item(row As Integer, colName As String) As Object
            Get
                Return GetData(row, colName)
            End Get
            Set(value As Object)
                SetData(row, colName, value)
            End Set
        End Property

        Public Function GetData(row As Integer, colName As String) As Object
            Return GetData(row, _cols(colName).Index)
        End Function

        Public Function GetData(row As Integer, col As Integer) As Object
            CheckCell(row, col)
            If row = 0 AndAlso _rows.Fixed > 0 Then Return _cols.List(col).Caption
            Return CellValue(_rows.List(row), _cols.List(col))
        End Function

        Friend Function CellValue(r As Row, c As Column) As Object
            If r.DataItem IsNot Nothing AndAlso c.DataField IsNot Nothing Then Return ReadField(r.DataItem, c.DataField)
            Dim v As Object = Nothing
            r.Values.TryGetValue(c, v)
            Return v
        End Function

        Public Function SetData(row As Integer, colName As String, value As Object) As Boolean
            Return SetData(row, _cols(colName).Index, value)
        End Function

        ''' <summary>Stores the value (converted to the column's DataType when it can be); bound cells write into the data. Raises CellChanged when the value changes.</summary>
        Public Function SetData(row As Integer, col As Integer, value As Object) As Boolean
            CheckCell(row, col)
            Dim c = _cols.List(col)
            If row = 0 AndAlso _rows.Fixed > 0 Then
                c.Caption = If(value Is Nothing OrElse TypeOf value Is DBNull, Nothing, value.ToString())
                Return True
            End If
            Dim r = _rows.List(row), v = Coerce(value, c.DataType)
            Dim old = CellValue(r, c)
            ' An unchanged value raises nothing, so handlers that rewrite cells from CellChanged come to rest.
            If Equals(old, v) OrElse ((old Is Nothing OrElse TypeOf old Is DBNull) AndAlso (v Is Nothing OrElse TypeOf v Is DBNull)) Then Return True
            StoreCell(r, c, v)
            If Not _dirty AndAlso row < _view.RowCount AndAlso col < _view.ColumnCount Then _view.InvalidateCell(col, row)
            RaiseEvent CellChanged(Me, New RowColEventArgs(row, col))
            Return True
        End Function

        Private Sub StoreCell(r As Row, c As Column, v As Object)
            If r.DataItem IsNot Nothing AndAlso c.DataField IsNot Nothing Then
                WriteField(r.DataItem, c.DataField, v)
            Else
                r.Values(c) = v
            End If
        End Sub

        Friend Shared Function Coerce(value As Object, t As Type) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull OrElse t Is Nothing OrElse t.IsInstanceOfType(value) Then Return value
            If TypeOf value Is String AndAlso t IsNot GetType(String) AndAlso CStr(value).Trim() = "" Then Return Nothing
            Try
                Return Convert.ChangeType(value, t, CultureInfo.CurrentCulture)
            Catch ex As Exception
                Return value
            End Try
        End Function

        Public Function GetDataDisplay(row As Integer, col As Integer) As String
            CheckCell(row, col)
            Return DisplayText(row, col)
        End Function

        Friend Function DisplayText(row As Integer, col As Integer) As String
            Dim c = _cols.List(col)
            If row = 0 AndAlso _rows.Fixed > 0 Then Return c.Caption
            Return FormatValue(CellValue(_rows.List(row), c), c)
        End Function

        Private Function FormatValue(v As Object, c As Column) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            If c.DataMap IsNot Nothing Then
                Dim m = MapLookup(c.DataMap, v)
                If m IsNot Nothing Then Return m.ToString()
            End If
            If Not String.IsNullOrEmpty(c.Format) AndAlso TypeOf v Is IFormattable AndAlso Not TypeOf v Is String Then
                Try
                    Return DirectCast(v, IFormattable).ToString(c.Format, CultureInfo.CurrentCulture)
                Catch ex As FormatException
                End Try
            End If
            Return v.ToString()
        End Function

        Private Shared Function MapLookup(map As IDictionary, key As Object) As Object
            Try
                If map.Contains(key) Then Return map(key)
            Catch ex As Exception
            End Try
            For Each de As DictionaryEntry In map
                If de.Key IsNot Nothing AndAlso de.Key.ToString() = key.ToString() Then Return de.Value
            Next
            Return Nothing
        End Function

        Friend Shared Function IsTrue(v As Object) As Boolean
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return False
            If TypeOf v Is Boolean Then Return CBool(v)
            Dim b As Boolean
            If TypeOf v Is String Then Return Boolean.TryParse(CStr(v), b) AndAlso b OrElse CStr(v).Trim() = "1"
            Try
                Return Convert.ToDecimal(v) <> 0
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Writes a Boolean into the cell's data, so every state but Checked stores False and reads
        ''' back as Unchecked; C1FlexGrid also keeps other check states such as Grayed.
        ''' </summary>
        Public Sub SetCellCheck(row As Integer, col As Integer, check As CheckEnum)
            SetData(row, col, check = CheckEnum.Checked)
        End Sub

        Public Function GetCellCheck(row As Integer, col As Integer) As CheckEnum
            Return If(IsTrue(GetData(row, col)), CheckEnum.Checked, CheckEnum.Unchecked)
        End Function

        Public Function GetCellRange(r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer) As CellRange
            Return New CellRange(Me, r1, c1, r2, c2)
        End Function

        Public Sub Clear()
            Clear(ClearFlags.All)
        End Sub

        ''' <summary>Clears the scrollable (non-header) rows.</summary>
        Public Sub Clear(flags As ClearFlags)
            Clear(flags, _rows.Fixed, 0, _rows.Count - 1, _cols.Count - 1)
        End Sub

        ''' <summary>Empties the cells of the range (only Content holds anything here); an empty range does nothing.</summary>
        Public Sub Clear(flags As ClearFlags, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer)
            If (flags And ClearFlags.Content) = 0 Then Return
            For r = Math.Max(r1, 0) To Math.Min(r2, _rows.Count - 1)
                If r = 0 AndAlso _rows.Fixed > 0 Then Continue For
                For c = Math.Max(c1, 0) To Math.Min(c2, _cols.Count - 1)
                    StoreCell(_rows.List(r), _cols.List(c), Nothing)
                Next
            Next
            _view.Invalidate()
        End Sub

        ''' <summary>The first row from rowStart whose cell in col matches text (wrapping back to the first data row), or -1.</summary>
        Public Function FindRow(text As String, rowStart As Integer, col As Integer, caseSensitive As Boolean, fullMatch As Boolean, wrap As Boolean) As Integer
            Dim cmp = If(caseSensitive, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase)
            Dim n = _rows.Count
            Dim start = Math.Max(rowStart, _rows.Fixed)
            Dim total = If(wrap, n - _rows.Fixed, n - start)
            For k = 0 To total - 1
                Dim r = start + k
                If r >= n Then r = r - n + _rows.Fixed
                Dim v = CellValue(_rows.List(r), _cols.List(col))
                If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
                Dim s = v.ToString()
                If If(fullMatch, String.Equals(s, text, cmp), s.StartsWith(text, cmp)) Then Return r
            Next
            Return -1
        End Function

        ''' <summary>The selection as tab-separated text, one line per row.</summary>
        Public ReadOnly Property Clip As String
            Get
                ' Clip can only be read here, while C1FlexGrid's Clip can also be set to paste
                ' tab-separated text into the selection.
                Dim sel = Selection
                If Not sel.IsValid Then Return ""
                Dim lines As New List(Of String)
                For r = sel.r1 To sel.r2
                    Dim cells As New List(Of String)
                    For c = sel.c1 To sel.c2
                        cells.Add(DisplayText(r, c))
                    Next
                    lines.Add(String.Join(vbTab, cells))
                Next
                Return String.Join(vbCrLf, lines)
            End Get
        End Property
#End Region

#Region "Binding"
        ''' <summary>A DataTable, DataView or BindingSource (or Nothing to unbind).</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                Dim bl = TryCast(_list, IBindingList)
                If bl IsNot Nothing Then RemoveHandler bl.ListChanged, AddressOf List_ListChanged
                _list = Nothing
                _dataSource = value
                If Not _initializing Then Bind()
            End Set
        End Property

        Private Sub Bind()
            If _editing Then FinishEditing(True)
            If _dataSource Is Nothing Then
                For Each c In _cols.List
                    c.DataField = Nothing
                Next
                If _rows.Count > _rows.Fixed Then _rows.List.RemoveRange(_rows.Fixed, _rows.Count - _rows.Fixed)
                _row = -1
                StructureChanged()
                Return
            End If
            _list = ListBindingHelper.GetList(_dataSource)
            _props = ListBindingHelper.GetListItemProperties(_dataSource)
            Dim bl = TryCast(_list, IBindingList)
            If bl IsNot Nothing Then AddHandler bl.ListChanged, AddressOf List_ListChanged
            BuildColumns()
            BuildRows()
            _row = -1
            If AutoResize Then AutoSizeCols()
            If _rows.Count > _rows.Fixed Then MoveCursor(_rows.Fixed, If(_col >= _cols.Fixed AndAlso _col < _cols.Count, _col, Math.Min(_cols.Fixed, _cols.Count - 1)), False)
        End Sub

        ''' <summary>Fixed columns stay; named columns (ColumnInfo or code) bind to the field of the same name; fields left over get new columns.</summary>
        Private Sub BuildColumns()
            Dim keep = _cols.List.Take(_cols.Fixed).ToList()
            For Each c In _cols.List.Skip(_cols.Fixed)
                c.DataField = Nothing
                If Not c.IsAuto AndAlso c.Name <> "" Then keep.Add(c)
            Next
            If _props IsNot Nothing Then
                For Each pd As PropertyDescriptor In _props
                    Dim t = If(Nullable.GetUnderlyingType(pd.PropertyType), pd.PropertyType)
                    Dim c = keep.Skip(_cols.Fixed).FirstOrDefault(Function(x) x.DataField Is Nothing AndAlso String.Equals(x.Name, pd.Name, StringComparison.OrdinalIgnoreCase))
                    If c Is Nothing AndAlso AutoGenerateColumns Then
                        c = New Column(Me) With {.Name = pd.Name, .IsAuto = True}
                        ' A DataTable's column shows its Caption (which is its name unless the program set one).
                        Dim dv = TryCast(_list, DataView)
                        If dv IsNot Nothing AndAlso dv.Table.Columns.Contains(pd.Name) Then c.Caption = dv.Table.Columns(pd.Name).Caption
                        keep.Add(c)
                    End If
                    If c IsNot Nothing Then
                        c.DataField = pd.Name
                        If t IsNot GetType(Object) Then c.DataType = t
                    End If
                Next
            End If
            _cols.List.Clear()
            _cols.List.AddRange(keep)
        End Sub

        Private Sub BuildRows()
            If _editing Then FinishEditing(True)
            While _rows.List.Count < _rows.Fixed
                _rows.List.Add(New Row(Me, Nothing))
            End While
            _rows.List.RemoveRange(_rows.Fixed, _rows.List.Count - _rows.Fixed)
            If _list IsNot Nothing Then
                For Each it In _list
                    _rows.List.Add(New Row(Me, it))
                Next
            End If
            If _cols.List.Any(Function(c) c.Filter.Value IsNot Nothing) Then ApplyFilterFlags()
            RowsRemoved()
        End Sub

        Private Sub List_ListChanged(sender As Object, e As ListChangedEventArgs)
            If AutoResize AndAlso e.ListChangedType <> ListChangedType.ItemChanged Then _autoSizePending = True
            Select Case e.ListChangedType
                Case ListChangedType.ItemChanged
                    _view.Invalidate()
                Case ListChangedType.ItemAdded
                    ' A fill adds records one by one: while the rows still mirror the list, insert just the new one.
                    Dim n = _rows.Count
                    If e.NewIndex >= 0 AndAlso e.NewIndex < _list.Count AndAlso n - _rows.Fixed = _list.Count - 1 AndAlso
                       (n = _rows.Fixed OrElse (Not _rows.List(_rows.Fixed).IsNode AndAlso Not _rows.List(n - 1).IsNode)) Then
                        _rows.List.Insert(_rows.Fixed + e.NewIndex, New Row(Me, _list(e.NewIndex)))
                        StructureChanged()
                    Else
                        BuildRows()
                    End If
                Case ListChangedType.PropertyDescriptorAdded, ListChangedType.PropertyDescriptorDeleted, ListChangedType.PropertyDescriptorChanged
                    _props = ListBindingHelper.GetListItemProperties(_dataSource)
                    BuildColumns()
                    BuildRows()
                Case Else
                    Dim props = ListBindingHelper.GetListItemProperties(_dataSource)
                    If e.ListChangedType = ListChangedType.Reset AndAlso Not SameFields(props, _props) Then
                        _props = props
                        BuildColumns()
                    End If
                    BuildRows()
            End Select
            ' Rows arriving in a bound grid with no cursor get it on the first row, as they do when bound.
            If _row < 0 AndAlso _rows.Count > _rows.Fixed Then MoveCursor(_rows.Fixed, If(_col >= _cols.Fixed AndAlso _col < _cols.Count, _col, Math.Min(_cols.Fixed, _cols.Count - 1)), False)
        End Sub

        ''' <summary>Adds and commits a new record when the grid is bound to a list that takes one (an open edit is committed first, as the
        ''' list may rebuild the rows); the list's ItemAdded adds its row.</summary>
        Friend Function AddRecord() As Boolean
            Dim bl = TryCast(_list, IBindingList)
            If bl Is Nothing OrElse Not bl.AllowNew Then Return False
            If _editing Then FinishEditing()
            Dim item = TryCast(bl.AddNew(), IEditableObject)
            If item IsNot Nothing Then item.EndEdit()
            Return True
        End Function

        Private Shared Function SameFields(a As PropertyDescriptorCollection, b As PropertyDescriptorCollection) As Boolean
            If a Is Nothing OrElse b Is Nothing OrElse a.Count <> b.Count Then Return a Is b
            For i = 0 To a.Count - 1
                If a(i).Name <> b(i).Name Then Return False
            Next
            Return True
        End Function

        Private Function ReadField(item As Object, field As String) As Object
            Dim drv = TryCast(item, DataRowView)
            If drv IsNot Nothing Then Return drv(field)
            Dim pd = If(_props Is Nothing, Nothing, _props.Find(field, True))
            Return If(pd Is Nothing, Nothing, pd.GetValue(item))
        End Function

        Private Sub WriteField(item As Object, field As String, v As Object)
            Dim drv = TryCast(item, DataRowView)
            If drv IsNot Nothing Then
                drv.Row(field) = If(v, DBNull.Value)
                Return
            End If
            Dim pd = If(_props Is Nothing, Nothing, _props.Find(field, True))
            If pd IsNot Nothing Then pd.SetValue(item, v)
        End Sub
#End Region

#Region "Cursor and selection"
        Public Property Row As Integer
            Get
                Return _row
            End Get
            Set(value As Integer)
                If value < -1 OrElse value >= _rows.Count Then Throw New IndexOutOfRangeException("Row index " & value & " is out of range.")
                If _editing AndAlso Not FinishEditing() Then Return
                MoveCursor(value, If(value >= 0 AndAlso _col < 0, Math.Min(_cols.Fixed, _cols.Count - 1), _col), False)
            End Set
        End Property

        Public Property Col As Integer
            Get
                Return _col
            End Get
            Set(value As Integer)
                If value < -1 OrElse value >= _cols.Count Then Throw New IndexOutOfRangeException("Column index " & value & " is out of range.")
                If _editing AndAlso Not FinishEditing() Then Return
                MoveCursor(_row, value, False)
            End Set
        End Property

        Public ReadOnly Property RowSel As Integer
            Get
                Return SelectionEnd(True)
            End Get
        End Property

        Public ReadOnly Property ColSel As Integer
            Get
                Return SelectionEnd(False)
            End Get
        End Property

        ''' <summary>The cursor cell to the selection end, normalised so r1 &lt;= r2.</summary>
        Public ReadOnly Property Selection As CellRange
            Get
                Return New CellRange(Me, _row, _col, RowSel, ColSel)
            End Get
        End Property

        ''' <summary>The far corner of a multi-row/-cell selection; the cursor itself otherwise.</summary>
        Private Function SelectionEnd(rows As Boolean) As Integer
            Dim cur = If(rows, _row, _col)
            If Not _view.MultiSelect OrElse _dirty OrElse _row < 0 Then Return cur
            If Not rows AndAlso _view.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then Return cur
            Dim lo = Integer.MaxValue, hi = -1
            If _view.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
                For Each r As DataGridViewRow In _view.SelectedRows
                    lo = Math.Min(lo, r.Index) : hi = Math.Max(hi, r.Index)
                Next
            Else
                For Each c As DataGridViewCell In _view.SelectedCells
                    Dim i = If(rows, c.RowIndex, c.ColumnIndex)
                    lo = Math.Min(lo, i) : hi = Math.Max(hi, i)
                Next
            End If
            If hi < 0 OrElse cur < lo OrElse cur > hi Then Return cur
            Return If(cur = lo, hi, lo)
        End Function

        Public ReadOnly Property MouseRow As Integer
            Get
                Return _mouseRow
            End Get
        End Property

        Public ReadOnly Property MouseCol As Integer
            Get
                Return _mouseCol
            End Get
        End Property

        Private Sub TrackMouse(e As MouseEventArgs)
            Dim h = _view.HitTest(e.X, e.Y)
            _mouseRow = h.RowIndex : _mouseCol = h.ColumnIndex
        End Sub

        ''' <summary>Scrolls so that the row is the first one shown below the frozen rows.</summary>
        Public Property TopRow As Integer
            Get
                Return _view.FirstDisplayedScrollingRowIndex
            End Get
            Set(value As Integer)
                EnsureSynced()
                Try
                    _view.FirstDisplayedScrollingRowIndex = value
                Catch ex As Exception
                End Try
            End Set
        End Property

        Private Sub MoveCursor(r As Integer, c As Integer, fromView As Boolean)
            If r = _row AndAlso c = _col Then Return
            Dim old As New CellRange(Me, _row, _col, _row, _col)
            _row = r : _col = c
            If Not fromView Then ApplyCursorToView()
            RaiseEvent RowColChange(Me, EventArgs.Empty)
            RaiseEvent AfterRowColChange(Me, New RangeEventArgs(old, New CellRange(Me, r, c, r, c)))
            RaiseEvent EnterCell(Me, EventArgs.Empty)
        End Sub

        Private Sub ApplyCursorToView()
            If _dirty OrElse _initializing Then Return
            If _inViewEvent > 0 Then
                If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf ApplyCursorToView))
                Return
            End If
            _syncing = True
            Try
                If _row < 0 OrElse _col < 0 OrElse _row >= _view.RowCount OrElse _col >= _view.ColumnCount OrElse Not _view.Rows(_row).Visible Then
                    _view.CurrentCell = Nothing
                Else
                    Dim c = _col
                    If Not _view.Columns(c).Visible Then c = Enumerable.Range(0, _view.ColumnCount).FirstOrDefault(Function(i) _view.Columns(i).Visible)
                    Dim cell = _view.Rows(_row).Cells(c)
                    If _view.CurrentCell IsNot cell Then _view.CurrentCell = cell
                End If
            Catch ex As Exception
            Finally
                _syncing = False
            End Try
        End Sub

        Private Sub View_CurrentCellChanged(sender As Object, e As EventArgs)
            If _syncing OrElse _dirty Then Return
            Dim a = _view.CurrentCellAddress
            If a.Y < 0 OrElse (a.Y = _row AndAlso a.X = _col) Then Return
            ' The view may land on a fixed cell (focus, arrow keys); the cursor stays in the scrollable part.
            Dim r = a.Y, c = a.X
            If r < _rows.Fixed Then r = If(_rows.Count > _rows.Fixed, _rows.Fixed, -1)
            If c < _cols.Fixed AndAlso _cols.Count > _cols.Fixed Then c = If(_col >= _cols.Fixed, _col, _cols.Fixed)
            _inViewEvent += 1
            Try
                If _editing OrElse r < 0 OrElse r <> a.Y OrElse c <> a.X Then ApplyCursorToView()
                If _editing OrElse r < 0 Then Return
                MoveCursor(r, c, True)
            Finally
                _inViewEvent -= 1
            End Try
        End Sub
#End Region

#Region "Structure and view"
        ''' <summary>Marks the view for a re-sync (row/column counts, sizes, visibility) on the next message loop pass.</summary>
        Private _syncedRows As Integer

        Friend Sub StructureChanged()
            _dirty = True
            If _initializing OrElse _syncPosted OrElse Not IsHandleCreated Then Return
            _syncPosted = True
            BeginInvoke(New MethodInvoker(AddressOf EnsureSynced))
        End Sub

        ''' <summary>Rows were dropped: keeps the cursor inside the grid, closes the editor.</summary>
        Friend Sub RowsRemoved()
            If _editing Then FinishEditing(True)
            If _row >= _rows.Count Then _row = _rows.Count - 1
            If _row < _rows.Fixed AndAlso _rows.Count <= _rows.Fixed Then _row = -1
            StructureChanged()
        End Sub

        ''' <summary>Rows were added: a grid without a cursor puts it on the first scrollable row.</summary>
        Friend Sub RowsAdded()
            StructureChanged()
            If _row < 0 AndAlso _rows.Count > _rows.Fixed Then MoveCursor(_rows.Fixed, If(_col >= _cols.Fixed, _col, Math.Min(_cols.Fixed, _cols.Count - 1)), False)
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            StructureChanged()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            _view.DefaultCellStyle.Font = Font
        End Sub

        ''' <summary>A font given outside InitializeComponent sets the row height to fit it, as C1FlexGrid adjusts Rows.DefaultSize
        ''' (Mono's DataGridView draws no text in a row lower than the font's height plus 6 pixels).</summary>
        Public Overrides Property Font As Font
            Get
                Return MyBase.Font
            End Get
            Set(value As Font)
                MyBase.Font = value
                If Not _initializing Then _rows.DefaultSize = Font.Height + 6
            End Set
        End Property

        Protected Overrides Sub OnTabStopChanged(e As EventArgs)
            MyBase.OnTabStopChanged(e)
            _view.TabStop = TabStop
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            EnsureSynced()
            MyBase.OnPaint(e)
        End Sub

        Friend Sub EnsureSynced()
            _syncPosted = False
            If Not _dirty OrElse _initializing Then Return
            ' A grid that had no data rows and now has some gets its cursor on the first one.
            If _row < 0 AndAlso _syncedRows <= _rows.Fixed AndAlso _rows.Count > _rows.Fixed AndAlso _cols.Count > 0 Then MoveCursor(_rows.Fixed, Math.Min(_cols.Fixed, _cols.Count - 1), False)
            _syncedRows = _rows.Count
            If _autoSizePending Then
                _autoSizePending = False
                AutoSizeCols()
            End If
            _dirty = False
            _syncing = True
            Try
                _view.CurrentCell = Nothing
                If _view.ColumnCount <> _cols.Count Then _view.ColumnCount = _cols.Count
                Dim lastVisible = -1
                For i = 0 To _cols.Count - 1
                    If _cols.List(i).Visible Then lastVisible = i
                Next
                For i = 0 To _cols.Count - 1
                    Dim c = _cols.List(i), dc = _view.Columns(i)
                    dc.SortMode = DataGridViewColumnSortMode.NotSortable
                    dc.AutoSizeMode = If(_extendLastCol AndAlso i = lastVisible, DataGridViewAutoSizeColumnMode.Fill, DataGridViewAutoSizeColumnMode.NotSet)
                    dc.MinimumWidth = 2
                    If dc.AutoSizeMode <> DataGridViewAutoSizeColumnMode.Fill Then dc.Width = Math.Max(c.Width, 2) Else dc.MinimumWidth = Math.Max(c.Width, 2)
                    If dc.Visible <> c.Visible Then dc.Visible = c.Visible
                    Dim fz = i < _cols.Fixed + _cols.Frozen
                    If dc.Frozen <> fz Then dc.Frozen = fz
                Next
                _view.RowTemplate.Height = _rows.DefaultSize
                If _view.RowCount <> _rows.Count Then
                    If _rows.Count = 0 Then _view.Rows.Clear() Else _view.RowCount = _rows.Count
                End If
                For i = 0 To _rows.Count - 1
                    Dim st = _view.Rows.GetRowState(i)
                    Dim vis = _rows.List(i).Visible, fz = i < _rows.Fixed + _rows.Frozen
                    If ((st And DataGridViewElementStates.Visible) <> 0) <> vis OrElse ((st And DataGridViewElementStates.Frozen) <> 0) <> fz OrElse _view.Rows.SharedRow(i).Height <> _rows.DefaultSize Then
                        Dim vr = _view.Rows(i)
                        vr.Height = _rows.DefaultSize
                        vr.Visible = vis
                        vr.Frozen = fz
                    End If
                Next
            Catch ex As Exception
                System.Diagnostics.Debug.Print("C1FlexGrid sync: " & ex.Message)
            Finally
                _syncing = False
            End Try
            ApplyCursorToView()
            _view.Invalidate()
        End Sub

        Private Sub View_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs)
            Try
                If e.RowIndex < _rows.Count AndAlso e.ColumnIndex < _cols.Count Then e.Value = DisplayText(e.RowIndex, e.ColumnIndex)
            Catch ex As Exception
                e.Value = ""
            End Try
        End Sub

        Private Function IsFixedCell(r As Integer, c As Integer) As Boolean
            Return r < _rows.Fixed OrElse c < _cols.Fixed
        End Function

        ''' <summary>Colours, font and alignment of a painted cell: Fixed or Normal style, the column's style, the subtotal style, then OwnerDrawCell.</summary>
        Private Sub View_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            Dim r = e.RowIndex, ci = e.ColumnIndex
            If r < 0 OrElse ci < 0 OrElse r >= _rows.Count OrElse ci >= _cols.Count Then Return
            Dim c = _cols.List(ci), row = _rows.List(r), cs = e.CellStyle
            Dim align = c.TextAlign
            If IsFixedCell(r, ci) Then
                Dim st = _styles("Fixed")
                cs.BackColor = If(st.BackColor.IsEmpty, SystemColors.Control, st.BackColor)
                cs.ForeColor = If(st.ForeColor.IsEmpty, SystemColors.ControlText, st.ForeColor)
                If st.Font IsNot Nothing Then cs.Font = st.Font
                cs.SelectionBackColor = cs.BackColor : cs.SelectionForeColor = cs.ForeColor
                If r < _rows.Fixed Then align = c.TextAlignFixed
            Else
                ApplyStyle(cs, _styles("Normal"))
                ApplyStyle(cs, c.StyleOrNothing)
                If row.IsNode Then
                    ApplyStyle(cs, _styles("Subtotal0"))
                    cs.Font = New Font(If(cs.Font, Font), FontStyle.Bold)
                End If
            End If
            ' OwnerDrawCell is raised while the cell is formatted, not drawn, and only the Style
            ' the handler leaves on the event is used; C1FlexGrid raises it during painting so a
            ' handler can draw the cell itself.
            If _drawMode = DrawModeEnum.OwnerDraw Then
                Dim od As New OwnerDrawCellEventArgs(r, ci, Nothing)
                RaiseEvent OwnerDrawCell(Me, od)
                ApplyStyle(cs, od.Style)
            End If
            cs.Alignment = MapAlign(align, CellValue(row, c), r < _rows.Fixed)
        End Sub

        Private Shared Sub ApplyStyle(cs As DataGridViewCellStyle, st As CellStyle)
            If st Is Nothing Then Return
            If Not st.BackColor.IsEmpty Then cs.BackColor = st.BackColor
            If Not st.ForeColor.IsEmpty Then cs.ForeColor = st.ForeColor
            If st.Font IsNot Nothing Then cs.Font = st.Font
        End Sub

        Private Shared Function MapAlign(a As TextAlignEnum, v As Object, header As Boolean) As DataGridViewContentAlignment
            Select Case a
                Case TextAlignEnum.LeftTop : Return DataGridViewContentAlignment.TopLeft
                Case TextAlignEnum.LeftCenter : Return DataGridViewContentAlignment.MiddleLeft
                Case TextAlignEnum.LeftBottom : Return DataGridViewContentAlignment.BottomLeft
                Case TextAlignEnum.CenterTop : Return DataGridViewContentAlignment.TopCenter
                Case TextAlignEnum.CenterCenter : Return DataGridViewContentAlignment.MiddleCenter
                Case TextAlignEnum.CenterBottom : Return DataGridViewContentAlignment.BottomCenter
                Case TextAlignEnum.RightTop : Return DataGridViewContentAlignment.TopRight
                Case TextAlignEnum.RightCenter : Return DataGridViewContentAlignment.MiddleRight
                Case TextAlignEnum.RightBottom : Return DataGridViewContentAlignment.BottomRight
            End Select
            Dim numeric = Not header AndAlso v IsNot Nothing AndAlso (TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte)
            Return If(numeric, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft)
        End Function

        ''' <summary>Boolean cells are drawn as check boxes.</summary>
        Private Sub View_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            Dim r = e.RowIndex, ci = e.ColumnIndex
            If r < 0 OrElse ci < 0 OrElse r >= _rows.Count OrElse ci >= _cols.Count OrElse IsFixedCell(r, ci) Then Return
            Dim c = _cols.List(ci), row = _rows.List(r)
            If Not c.IsChecked OrElse row.IsNode Then Return
            Dim selected = (e.State And DataGridViewElementStates.Selected) <> 0
            Using b As New SolidBrush(If(selected, e.CellStyle.SelectionBackColor, e.CellStyle.BackColor)), p As New Pen(_view.GridColor)
                e.Graphics.FillRectangle(b, e.CellBounds)
                e.Graphics.DrawLine(p, e.CellBounds.Left, e.CellBounds.Bottom - 1, e.CellBounds.Right - 1, e.CellBounds.Bottom - 1)
                e.Graphics.DrawLine(p, e.CellBounds.Right - 1, e.CellBounds.Top, e.CellBounds.Right - 1, e.CellBounds.Bottom - 1)
            End Using
            Dim box As New Rectangle(e.CellBounds.Left + (e.CellBounds.Width - 13) \ 2, e.CellBounds.Top + (e.CellBounds.Height - 13) \ 2, 13, 13)
            ControlPaint.DrawCheckBox(e.Graphics, box, If(IsTrue(CellValue(row, c)), ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat)
            e.Handled = True
        End Sub

        Public Sub AutoSizeCols()
            For i = 0 To _cols.Count - 1
                AutoSizeCol(i)
            Next
        End Sub

        ''' <summary>Sizes one column to its widest text (header included; the first 2000 rows are measured).</summary>
        Public Sub AutoSizeCol(col As Integer)
            Dim w = 20
            Dim fnt = Font
            For r = 0 To Math.Min(_rows.Count, 2000) - 1
                Dim s = DisplayText(r, col)
                If s <> "" Then w = Math.Max(w, TextRenderer.MeasureText(s, If(_rows.List(r).IsNode, New Font(fnt, FontStyle.Bold), fnt)).Width + 8)
            Next
            _cols.List(col).Width = w
        End Sub
#End Region

#Region "Subtotals, sorting, filtering"
        ''' <summary>Subtotal(Clear) removes the total rows.</summary>
        Public Sub Subtotal(aggregate As AggregateEnum)
            If aggregate = AggregateEnum.Clear Then
                _rows.List.RemoveAll(Function(r) r.IsNode)
                RowsRemoved()
            End If
        End Sub

        ''' <summary>One grand-total row (at row Fixed when AboveData, last when BelowData) holding the sum of the visible data rows
        ''' in column totalOn; further calls fill the same row, and a call after sorting, filtering or a position change moves it.</summary>
        Public Sub Subtotal(aggregate As AggregateEnum, groupLevel As Integer, groupOn As Integer, totalOn As Integer, caption As String)
            ' Whatever the aggregate other than Clear, the row gets a sum, and groupLevel and
            ' groupOn are ignored, so there is at most one total row; C1FlexGrid inserts a row at
            ' each change of value in column groupOn and computes the aggregate asked for, such as
            ' Average or Count.
            If aggregate = AggregateEnum.Clear Then
                Subtotal(aggregate)
                Return
            End If
            If totalOn < 0 OrElse totalOn >= _cols.Count Then Throw New IndexOutOfRangeException("Column index " & totalOn & " is out of range.")
            Dim node = _rows.List.FirstOrDefault(Function(r) r.IsNode)
            If node Is Nothing Then
                node = New Row(Me, Nothing) With {.IsNode = True}
                Dim capCol = _cols.List.Skip(_cols.Fixed).FirstOrDefault(Function(c) c.Visible)
                If capCol IsNot Nothing Then node.Values(capCol) = caption
            Else
                _rows.List.Remove(node)
            End If
            Dim totalCol = _cols.List(totalOn)
            Dim sum As Decimal = 0
            For Each r In _rows.List.Skip(_rows.Fixed)
                If r.IsNode OrElse Not r.Visible Then Continue For
                Dim v = CellValue(r, totalCol)
                If v Is Nothing OrElse TypeOf v Is DBNull OrElse TypeOf v Is Boolean Then Continue For
                Dim d As Decimal
                If TypeOf v Is String Then
                    If Decimal.TryParse(CStr(v), d) Then sum += d
                Else
                    Try
                        sum += Convert.ToDecimal(v)
                    Catch ex As Exception
                    End Try
                End If
            Next
            node.Values(totalCol) = sum
            _rows.List.Insert(If(SubtotalPosition = SubtotalPositionEnum.AboveData, Math.Min(_rows.Fixed, _rows.List.Count), _rows.List.Count), node)
            StructureChanged()
        End Sub

        ''' <summary>Header click: sorts the data rows by the column (toggling the direction), keeps the total row in place, raises AfterSort.</summary>
        Private Sub SortBy(ci As Integer)
            Dim c = _cols.List(ci)
            c.SortAscending = Not c.SortAscending
            Dim data = _rows.List.Skip(_rows.Fixed).Where(Function(r) Not r.IsNode).ToList()
            Dim nodes = _rows.List.Skip(_rows.Fixed).Where(Function(r) r.IsNode).ToList()
            Dim cmp As New ValueComparer()
            Dim sorted = If(c.SortAscending, data.OrderBy(Function(r) CellValue(r, c), cmp), data.OrderByDescending(Function(r) CellValue(r, c), cmp)).ToList()
            Dim head = _rows.List.Take(_rows.Fixed).ToList()
            _rows.List.Clear()
            _rows.List.AddRange(head)
            If SubtotalPosition = SubtotalPositionEnum.AboveData Then _rows.List.AddRange(nodes)
            _rows.List.AddRange(sorted)
            If SubtotalPosition = SubtotalPositionEnum.BelowData Then _rows.List.AddRange(nodes)
            StructureChanged()
            RaiseEvent AfterSort(Me, New SortColEventArgs(ci))
        End Sub

        Private Class ValueComparer
            Implements IComparer(Of Object)
            Public Function Compare(x As Object, y As Object) As Integer Implements IComparer(Of Object).Compare
                Dim xn = x Is Nothing OrElse TypeOf x Is DBNull, yn = y Is Nothing OrElse TypeOf y Is DBNull
                If xn OrElse yn Then Return If(xn, 0, 1) - If(yn, 0, 1)
                If IsNumber(x) AndAlso IsNumber(y) Then Return Convert.ToDecimal(x).CompareTo(Convert.ToDecimal(y))
                If x.GetType() Is y.GetType() AndAlso TypeOf x Is IComparable Then Return DirectCast(x, IComparable).CompareTo(y)
                Return String.Compare(x.ToString(), y.ToString(), StringComparison.CurrentCulture)
            End Function
            Private Shared Function IsNumber(v As Object) As Boolean
                Return TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte
            End Function
        End Class

        ''' <summary>Hides the data rows whose text does not match the columns' filters, then raises AfterFilter.</summary>
        Public Sub ApplyFilters()
            ApplyFilterFlags()
            StructureChanged()
            RaiseEvent AfterFilter(Me, EventArgs.Empty)
        End Sub

        Private Sub ApplyFilterFlags()
            Dim active = _cols.List.Where(Function(c) c.Filter.Value IsNot Nothing).ToList()
            For Each r In _rows.List.Skip(_rows.Fixed)
                r.Filtered = Not r.IsNode AndAlso active.Any(Function(c) FormatValue(CellValue(r, c), c) <> c.Filter.Value)
            Next
        End Sub

        ''' <summary>The filter drop-down (right click on a header): "(전체)" or one of the column's values.</summary>
        Private Sub ShowFilterMenu(ci As Integer, at As Point)
            Dim c = _cols.List(ci)
            Dim menu As New ContextMenuStrip()
            Dim all = menu.Items.Add("(전체)")
            AddHandler all.Click, Sub()
                                      c.Filter.Reset()
                                      ApplyFilters()
                                  End Sub
            Dim values = _rows.List.Skip(_rows.Fixed).Where(Function(r) Not r.IsNode).Select(Function(r) FormatValue(CellValue(r, c), c)).Distinct().OrderBy(Function(s) s).Take(300)
            For Each v In values
                Dim item = DirectCast(menu.Items.Add(If(v = "", "(빈 값)", v)), ToolStripMenuItem)
                item.Checked = v = c.Filter.Value
                AddHandler item.Click, Sub()
                                           c.Filter.Value = v
                                           ApplyFilters()
                                       End Sub
            Next
            menu.Show(_view, at)
        End Sub
#End Region

#Region "Mouse and keyboard"
        ''' <summary>Mouse down on a fixed row sorts (left) or filters (right) instead of moving the cursor.</summary>
        Friend Function ViewMouseDown(e As MouseEventArgs) As Boolean
            TrackMouse(e)
            OnMouseDown(e)
            If _mouseRow < 0 OrElse _mouseRow >= _rows.Fixed OrElse _mouseCol < 0 Then Return False
            If _editing Then FinishEditing()
            If e.Button = MouseButtons.Left AndAlso AllowSorting <> AllowSortingEnum.None AndAlso _mouseCol >= _cols.Fixed AndAlso e.Clicks = 1 Then SortBy(_mouseCol)
            If e.Button = MouseButtons.Right AndAlso AllowFiltering AndAlso _mouseCol >= _cols.Fixed Then ShowFilterMenu(_mouseCol, e.Location)
            Return True
        End Function

        Private Sub View_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.Button <> MouseButtons.Left OrElse Not CanEdit(e.RowIndex, e.ColumnIndex) OrElse Not _cols.List(e.ColumnIndex).IsChecked Then Return
            ToggleCheck(e.RowIndex, e.ColumnIndex)
        End Sub

        Private Sub ToggleCheck(r As Integer, c As Integer)
            SetData(r, c, Not IsTrue(GetData(r, c)))
            RaiseEvent CellChecked(Me, New RowColEventArgs(r, c))
        End Sub

        Private Sub View_DoubleClick(sender As Object, e As EventArgs)
            OnDoubleClick(e)
            If _mouseRow = _row AndAlso _mouseCol = _col AndAlso CanEdit(_row, _col) AndAlso Not _cols.List(_col).IsChecked Then BeginEdit(_row, _col, Nothing)
        End Sub

        ''' <summary>Raises the grid's KeyDown, then does what the program left unhandled: Enter moves by KeyActionEnter, F2 edits.</summary>
        Friend Sub ViewKeyDown(e As KeyEventArgs)
            OnKeyDown(e)
            If e.Handled Then Return
            Select Case e.KeyData
                Case Keys.Enter
                    e.Handled = True    ' the move follows the KeyPress, so a KeyPress handler still sees the row Enter was pressed on
                Case Keys.F2
                    e.Handled = True
                    If CanEdit(_row, _col) Then BeginEdit(_row, _col, Nothing)
                Case Keys.Space
                    If CanEdit(_row, _col) AndAlso _cols.List(_col).IsChecked Then
                        e.Handled = True
                        ToggleCheck(_row, _col)
                    End If
            End Select
        End Sub

        ''' <summary>Raises the grid's KeyPress; a typed character then opens the editor with it.</summary>
        Friend Sub ViewKeyPress(e As KeyPressEventArgs)
            OnKeyPress(e)
            If e.KeyChar = ChrW(13) AndAlso Not e.Handled AndAlso Not IsDisposed Then
                e.Handled = True
                EnterAction()
            End If
            If e.Handled OrElse Char.IsControl(e.KeyChar) Then Return
            If CanEdit(_row, _col) AndAlso Not _cols.List(_col).IsChecked Then
                e.Handled = True
                BeginEdit(_row, _col, e.KeyChar.ToString())
            End If
        End Sub

        Private Sub EnterAction()
            If _row < 0 OrElse _col < 0 Then Return
            ' Only MoveDown and MoveAcross move the cursor on Enter; for any other KeyActionEnter
            ' value this stub leaves the cursor where it is, even where C1FlexGrid would move it.
            Select Case KeyActionEnter
                Case KeyActionEnum.MoveDown
                    Dim r = NextVisibleRow(_row)
                    If r >= 0 Then Row = r
                Case KeyActionEnum.MoveAcross
                    Dim c = _col + 1
                    While c < _cols.Count AndAlso Not _cols.List(c).Visible
                        c += 1
                    End While
                    If c < _cols.Count Then
                        Col = c
                    Else
                        Dim r = NextVisibleRow(_row)
                        If r >= 0 Then MoveCursor(r, Math.Min(_cols.Fixed, _cols.Count - 1), False)
                    End If
            End Select
        End Sub

        Private Function NextVisibleRow(r As Integer) As Integer
            For i = r + 1 To _rows.Count - 1
                If _rows.List(i).Visible Then Return i
            Next
            Return -1
        End Function
#End Region

#Region "Editing"
        Private Function CanEdit(r As Integer, c As Integer) As Boolean
            Return AllowEditing AndAlso r >= _rows.Fixed AndAlso c >= _cols.Fixed AndAlso r < _rows.Count AndAlso c < _cols.Count AndAlso _cols.List(c).AllowEditing AndAlso Not _rows.List(r).IsNode
        End Function

        ''' <summary>The active cell editor (a TextBox), or Nothing when no cell is being edited.</summary>
        Public ReadOnly Property Editor As Control
            Get
                Return If(_editing, _editor, Nothing)
            End Get
        End Property

        ''' <summary>Opens the editor on the cursor cell.</summary>
        Public Function StartEditing() As Boolean
            If _row < _rows.Fixed OrElse _col < _cols.Fixed OrElse _row >= _rows.Count OrElse _col >= _cols.Count Then Return False
            Return BeginEdit(_row, _col, Nothing)
        End Function

        Private Function BeginEdit(r As Integer, c As Integer, initial As String) As Boolean
            If _editing AndAlso Not FinishEditing() Then Return False
            Dim se As New RowColEventArgs(r, c)
            RaiseEvent StartEdit(Me, se)
            If se.Cancel Then Return False
            EnsureSynced()
            If _editor Is Nothing Then
                _editor = New GridEditor(Me) With {.Visible = False, .AutoSize = False, .BorderStyle = BorderStyle.FixedSingle}
                Controls.Add(_editor)
            End If
            Dim rect = _view.GetCellDisplayRectangle(c, r, False)
            If rect.Width <= 0 Then rect = New Rectangle(0, 0, _cols.List(c).Width, _rows.DefaultSize)
            _editor.Font = Font
            _editor.Bounds = rect
            _editRow = r : _editCol = c : _editing = True
            Dim col = _cols.List(c)
            If initial IsNot Nothing Then
                _editor.Text = initial
            Else
                Dim v = CellValue(_rows.List(r), col)
                _editor.Text = If(v Is Nothing OrElse TypeOf v Is DBNull, "", If(col.DataMap IsNot Nothing, FormatValue(v, col), v.ToString()))
            End If
            _editor.Visible = True
            _editor.BringToFront()
            _editor.Focus()
            If initial IsNot Nothing Then _editor.SelectionStart = _editor.TextLength Else _editor.SelectAll()
            If col.DataMap IsNot Nothing OrElse Not String.IsNullOrEmpty(col.ComboList) Then ShowDropDown(col)
            Return True
        End Function

        ''' <summary>The choices of a ComboList ("a|b|c") or DataMap column under the editor.</summary>
        Private Sub ShowDropDown(col As Column)
            Dim items As New List(Of String)
            If col.DataMap IsNot Nothing Then
                For Each de As DictionaryEntry In col.DataMap
                    items.Add(If(de.Value, "").ToString())
                Next
            Else
                items.AddRange(col.ComboList.Split("|"c).Where(Function(s) s <> ""))
            End If
            Dim menu As New ContextMenuStrip()
            For Each s In items
                AddHandler menu.Items.Add(s).Click, Sub()
                                                        If Not _editing Then Return
                                                        _editor.Text = s
                                                        FinishEditing()
                                                    End Sub
            Next
            _dropDownOpen = True
            AddHandler menu.Closed, Sub() _dropDownOpen = False
            menu.Show(_editor, New Point(0, _editor.Height))
        End Sub

        ''' <summary>Ends the edit. cancel = True drops the editor's text; otherwise ValidateEdit runs (e.Cancel keeps the editor open),
        ''' the text is stored (CellChanged) and AfterEdit follows.</summary>
        Public Function FinishEditing(Optional cancel As Boolean = False) As Boolean
            If Not _editing Then Return True
            If cancel Then
                CloseEditor()
                Return True
            End If
            If _validating Then Return False
            Dim r = _editRow, c = _editCol
            Dim ve As New ValidateEditEventArgs(r, c)
            _validating = True
            Try
                RaiseEvent ValidateEdit(Me, ve)
            Finally
                _validating = False
            End Try
            If Not _editing Then Return True
            If ve.Cancel Then
                If _editor.Visible AndAlso _editor.CanFocus Then _editor.Focus()
                Return False
            End If
            Dim col = _cols.List(c)
            Dim text = _editor.Text
            CloseEditor()
            If r >= _rows.Count OrElse c >= _cols.Count OrElse _cols.List(c) IsNot col Then Return True
            Dim v As Object = text
            If col.DataMap IsNot Nothing Then
                For Each de As DictionaryEntry In col.DataMap
                    If If(de.Value, "").ToString() = text Then v = de.Key : Exit For
                Next
            End If
            v = Coerce(v, col.DataType)
            If TypeOf v Is String AndAlso col.DataType IsNot Nothing AndAlso col.DataType IsNot GetType(String) Then
                MessageBox.Show("'" & text & "' : " & col.DataType.Name, Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return True
            End If
            Dim old = CellValue(_rows.List(r), col)
            If Not Equals(If(old, ""), If(v, "")) Then
                Try
                    SetData(r, c, v)
                Catch ex As Exception
                    MessageBox.Show(ex.Message, Name, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return True
                End Try
            End If
            RaiseEvent AfterEdit(Me, New RowColEventArgs(r, c))
            Return True
        End Function

        ''' <summary>The editor follows its cell while the view scrolls.</summary>
        Private Sub View_Scroll(sender As Object, e As ScrollEventArgs)
            If Not _editing Then Return
            Dim rect = _view.GetCellDisplayRectangle(_editCol, _editRow, False)
            If rect.Width > 0 Then _editor.Bounds = rect
        End Sub

        Private Sub CloseEditor()
            _editing = False
            _closingEditor = True
            Try
                Dim hadFocus = _editor.ContainsFocus
                _editor.Visible = False
                If hadFocus Then _view.Focus()
            Finally
                _closingEditor = False
            End Try
        End Sub

        ''' <summary>Raises KeyDownEdit; then Enter commits and moves by KeyActionEnter (unless the handler moved the cursor), Escape cancels,
        ''' Tab/Up/Down commit and move.</summary>
        Friend Sub EditorKeyDown(e As KeyEventArgs)
            Dim r = _editRow, c = _editCol
            Dim ke As New KeyEditEventArgs(r, c, e.KeyData)
            RaiseEvent KeyDownEdit(Me, ke)
            If ke.Handled Then
                e.Handled = True
                Return
            End If
            Select Case e.KeyCode
                Case Keys.Enter, Keys.Tab, Keys.Up, Keys.Down
                    e.Handled = True : e.SuppressKeyPress = True
                    Dim moved = _row <> r OrElse _col <> c
                    If _editing AndAlso Not FinishEditing() Then Return
                    _view.Focus()
                    If moved OrElse _row <> r OrElse _col <> c Then Return
                    Select Case e.KeyCode
                        Case Keys.Enter : EnterAction()
                        Case Keys.Tab : If _col + 1 < _cols.Count Then Col = _col + 1
                        Case Keys.Up : If _row - 1 >= _rows.Fixed Then Row = _row - 1
                        Case Keys.Down : If NextVisibleRow(_row) >= 0 Then Row = NextVisibleRow(_row)
                    End Select
                Case Keys.Escape
                    e.Handled = True : e.SuppressKeyPress = True
                    FinishEditing(True)
            End Select
        End Sub

        Friend Sub EditorLostFocus()
            If _editing AndAlso Not _validating AndAlso Not _closingEditor AndAlso Not _dropDownOpen Then FinishEditing()
        End Sub
#End Region

        ''' <summary>The DataGridView that shows the cells; keys and mouse-downs go through the grid first.</summary>
        Private Class GridView
            Inherits DataGridView
            Private ReadOnly _g As C1FlexGrid

            Public Sub New(g As C1FlexGrid)
                _g = g
                VirtualMode = True
                [ReadOnly] = True
                AllowUserToAddRows = False
                AllowUserToDeleteRows = False
                AllowUserToResizeRows = False
                RowHeadersVisible = False
                ColumnHeadersVisible = False
                EditMode = DataGridViewEditMode.EditProgrammatically
                BackgroundColor = SystemColors.Window
                GridColor = Color.FromArgb(208, 215, 229)
                BorderStyle = BorderStyle.FixedSingle
                DoubleBuffered = True
                StandardTab = True
            End Sub

            Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
                If (keyData And Keys.KeyCode) = Keys.Enter AndAlso (keyData And Keys.Alt) = 0 Then Return True
                Return MyBase.IsInputKey(keyData)
            End Function

            Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
                If keyData = Keys.Enter Then
                    Dim e As New KeyEventArgs(keyData)
                    _g.ViewKeyDown(e)
                    If Not e.SuppressKeyPress Then _g.ViewKeyPress(New KeyPressEventArgs(ChrW(13)))
                    Return True
                End If
                Return MyBase.ProcessDialogKey(keyData)
            End Function

            Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
                _g.ViewKeyDown(e)
                If Not e.Handled Then MyBase.OnKeyDown(e)
            End Sub

            Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
                _g.ViewKeyPress(e)
                If Not e.Handled Then MyBase.OnKeyPress(e)
            End Sub

            Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
                If Not _g.ViewMouseDown(e) Then MyBase.OnMouseDown(e)
            End Sub
        End Class

        ''' <summary>The cell editor.</summary>
        Private Class GridEditor
            Inherits TextBox
            Private ReadOnly _g As C1FlexGrid

            Public Sub New(g As C1FlexGrid)
                _g = g
            End Sub

            Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
                Select Case keyData And Keys.KeyCode
                    Case Keys.Enter, Keys.Escape, Keys.Tab, Keys.Up, Keys.Down
                        Return True
                End Select
                Return MyBase.IsInputKey(keyData)
            End Function

            Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
                Select Case keyData
                    Case Keys.Enter, Keys.Escape, Keys.Tab
                        Dim e As New KeyEventArgs(keyData)
                        _g.EditorKeyDown(e)
                        Return True
                End Select
                Return MyBase.ProcessDialogKey(keyData)
            End Function

            Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
                _g.EditorKeyDown(e)
                If Not e.Handled Then MyBase.OnKeyDown(e)
            End Sub

            Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
                If e.KeyChar = ChrW(13) OrElse e.KeyChar = ChrW(27) OrElse e.KeyChar = ChrW(9) Then e.Handled = True
                MyBase.OnKeyPress(e)
            End Sub

            Protected Overrides Sub OnLostFocus(e As EventArgs)
                MyBase.OnLostFocus(e)
                _g.EditorLostFocus()
            End Sub
        End Class
    End Class
End Namespace
