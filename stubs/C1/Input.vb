' Stands in for the ComponentOne C1Input controls (C1.Win.C1Input): C1TextBox is a TextBox, C1Label a Label and
' C1CheckBox a CheckBox, with the Value/format members the forms use. Numeric values are shown formatted.
Imports System.ComponentModel
Imports System.Globalization

Namespace C1.Win.C1Input

    Public Enum FormatTypeEnum
        DefaultFormat = 0
        CustomFormat = 1
        Currency = 2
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
        Classic = 8
    End Enum

    Public Enum VerticalAlignEnum
        Top = 0
        Middle = 1
        Center = 1
        Bottom = 2
    End Enum

    <Flags>
    Public Enum FormatInfoInheritFlags
        None = 0
        FormatType = 1
        CustomFormat = 2
        NullText = 4
        EmptyAsNull = 8
        TrimStart = 16
        TrimEnd = 32
        Mask = 64
    End Enum

    ''' <summary>The DisplayFormat/EditFormat/FormatInfo objects: how a value is turned into text.</summary>
    Public Class FormatInfo
        Private ReadOnly _changed As Action
        Private _formatType As FormatTypeEnum
        Private _customFormat As String
        Public Property Inherit As FormatInfoInheritFlags
        Public Property NullText As String

        Friend Sub New(changed As Action)
            _changed = changed
        End Sub

        Public Property FormatType As FormatTypeEnum
            Get
                Return _formatType
            End Get
            Set(value As FormatTypeEnum)
                _formatType = value
                _changed()
            End Set
        End Property

        Public Property CustomFormat As String
            Get
                Return _customFormat
            End Get
            Set(value As String)
                _customFormat = value
                _changed()
            End Set
        End Property

        ''' <summary>Currency as "C", CustomFormat with the given pattern (customFormat overrides an empty own pattern), else ToString().</summary>
        Friend Shared Function Apply(v As Object, formatType As FormatTypeEnum, customFormat As String) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            Dim f = TryCast(v, IFormattable)
            If f IsNot Nothing AndAlso Not TypeOf v Is String Then
                If formatType = FormatTypeEnum.Currency Then Return f.ToString("C", CultureInfo.CurrentCulture)
                If Not String.IsNullOrEmpty(customFormat) Then Return f.ToString(customFormat, CultureInfo.CurrentCulture)
            End If
            Return v.ToString()
        End Function

        ''' <summary>The value of a text for a data type: DBNull when empty, the number when the text parses (group separators allowed).</summary>
        Friend Shared Function Parse(text As String, dataType As Type) As Object
            If dataType Is Nothing OrElse dataType Is GetType(String) Then Return text
            If text.Trim() = "" Then Return DBNull.Value
            Dim d As Decimal
            If Decimal.TryParse(text.Trim(), NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return Convert.ChangeType(d, dataType)
            Try
                Return Convert.ChangeType(text.Trim(), dataType, CultureInfo.CurrentCulture)
            Catch ex As Exception
                Return DBNull.Value
            End Try
        End Function
    End Class

    ''' <summary>A TextBox whose Value is typed by DataType (DBNull when empty) and shown with CustomFormat after leaving the box.</summary>
    Public Class C1TextBox
        Inherits TextBox
        Implements ISupportInitialize

        Private ReadOnly _displayFormat As New FormatInfo(AddressOf Reformat)
        ''' <summary>
        ''' EditFormat is only stored. Setting its FormatType or CustomFormat reformats with the
        ''' display settings. While the box has focus, the text stays as typed. ComponentOne's
        ''' C1TextBox formats the text being edited with EditFormat.
        ''' </summary>
        Private ReadOnly _editFormat As New FormatInfo(AddressOf Reformat)
        Private _customFormat As String
        Private _formatType As FormatTypeEnum

        Public Property DataType As Type
        ''' <summary>
        ''' NullText is stored but never read. An empty value leaves the box blank, while
        ''' ComponentOne's C1TextBox displays NullText for a null value.
        ''' </summary>
        Public Property NullText As String
        Public Property DateTimeInput As Boolean
        Public Property TrimStart As Boolean
        Public Property VerticalAlign As VerticalAlignEnum
        Public Property VisualStyle As VisualStyle
        Public Property VisualStyleBaseStyle As VisualStyle
        Public Property BorderColor As Color

        Public ReadOnly Property DisplayFormat As FormatInfo
            Get
                Return _displayFormat
            End Get
        End Property

        Public ReadOnly Property EditFormat As FormatInfo
            Get
                Return _editFormat
            End Get
        End Property

        Public Property CustomFormat As String
            Get
                Return _customFormat
            End Get
            Set(value As String)
                _customFormat = value
                Reformat()
            End Set
        End Property

        Public Property FormatType As FormatTypeEnum
            Get
                Return _formatType
            End Get
            Set(value As FormatTypeEnum)
                _formatType = value
                Reformat()
            End Set
        End Property

        Public Property Value As Object
            Get
                ' Value is parsed back from the text on every read instead of being kept
                ' separately. Text that does not convert to DataType reads as DBNull here. For
                ' example, with DataType Decimal and display "1,234.50", TryParse with
                ' NumberStyles.Any gives 1234.5.
                Return FormatInfo.Parse(If(TrimStart, Text.TrimStart(), Text), DataType)
            End Get
            Set(value As Object)
                Text = FormatInfo.Apply(FormatInfo.Parse(If(value Is Nothing OrElse TypeOf value Is DBNull, "", value.ToString()), DataType), _formatType, If(_customFormat, _displayFormat.CustomFormat))
            End Set
        End Property

        ''' <summary>Shows a numeric value in its display format.</summary>
        Private Sub Reformat()
            If DataType Is Nothing OrElse DataType Is GetType(String) OrElse Focused Then Return
            Dim v = Value
            If Not TypeOf v Is DBNull Then Text = FormatInfo.Apply(v, _formatType, If(_customFormat, _displayFormat.CustomFormat))
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            MyBase.OnLostFocus(e)
            Reformat()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Reformat()
        End Sub
    End Class

    ''' <summary>A Label holding a Value (converted to DataType) that it shows with its format, or NullText when empty.</summary>
    Public Class C1Label
        Inherits Label
        Implements ISupportInitialize

        Private ReadOnly _formatInfo As New FormatInfo(AddressOf ShowValue)
        Private _value As Object
        Private _customFormat As String
        Private _formatType As FormatTypeEnum
        Private _nullText As String
        Private _dataType As Type

        Public Property BorderColor As Color

        Public ReadOnly Property FormatInfo As FormatInfo
            Get
                Return _formatInfo
            End Get
        End Property

        Public Property DataType As Type
            Get
                Return _dataType
            End Get
            Set(value As Type)
                _dataType = value
                Me.Value = _value
            End Set
        End Property

        Public Property CustomFormat As String
            Get
                Return _customFormat
            End Get
            Set(value As String)
                _customFormat = value
                ShowValue()
            End Set
        End Property

        Public Property FormatType As FormatTypeEnum
            Get
                Return _formatType
            End Get
            Set(value As FormatTypeEnum)
                _formatType = value
                ShowValue()
            End Set
        End Property

        Public Property NullText As String
            Get
                Return _nullText
            End Get
            Set(value As String)
                _nullText = value
                ShowValue()
            End Set
        End Property

        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                If value IsNot Nothing AndAlso Not TypeOf value Is DBNull AndAlso _dataType IsNot Nothing AndAlso Not _dataType.IsInstanceOfType(value) Then
                    Try
                        value = Convert.ChangeType(value, _dataType, CultureInfo.CurrentCulture)
                    Catch ex As Exception
                    End Try
                End If
                _value = value
                ShowValue()
            End Set
        End Property

        Private Sub ShowValue()
            If _value Is Nothing OrElse TypeOf _value Is DBNull Then
                Text = If(_nullText, "")
            Else
                Dim ft = If(_formatType <> FormatTypeEnum.DefaultFormat, _formatType, _formatInfo.FormatType)
                Text = Global.C1.Win.C1Input.FormatInfo.Apply(_value, ft, If(String.IsNullOrEmpty(_customFormat), _formatInfo.CustomFormat, _customFormat))
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowValue()
        End Sub
    End Class

    ''' <summary>A CheckBox whose Value is the checked state (Nothing/DBNull unchecks).</summary>
    Public Class C1CheckBox
        Inherits CheckBox
        Implements ISupportInitialize

        Public Property BorderStyle As BorderStyle

        Public Property Value As Object
            Get
                Return Checked
            End Get
            Set(value As Object)
                Checked = value IsNot Nothing AndAlso Not TypeOf value Is DBNull AndAlso CBool(value)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
