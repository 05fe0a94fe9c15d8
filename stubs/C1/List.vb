' Stands in for ComponentOne C1List (C1.Win.C1List.C1Combo): a drop-down list bound to a list of
' objects through DataSource/ValueMember/DisplayMember, built on the Windows Forms ComboBox.
Imports System.ComponentModel

Namespace C1.Win.C1List

    Public Enum ComboStyleEnum
        DropdownCombo
        SimpleCombo
        DropdownList
    End Enum

    Public Enum LineStyleEnum
        None
        [Single]
    End Enum

    Public Class C1Combo
        Inherits ComboBox
        Implements ISupportInitialize

        Private ReadOnly mSplits As New SplitCollection(Me)

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Selects the first item whose ValueMember equals the value (compared as text,
        ''' so a code read from the database matches the String values); no match selects nothing (Mono's
        ''' bound ComboBox keeps the first item then).</summary>
        Public Shadows Property SelectedValue As Object
            Get
                If SelectedIndex < 0 Then Return Nothing
                Return ItemValue(Items(SelectedIndex))
            End Get
            Set(value As Object)
                Dim key As String = If(value Is Nothing OrElse IsDBNull(value), Nothing, value.ToString())
                For i As Integer = 0 To Items.Count - 1
                    Dim v As Object = ItemValue(Items(i))
                    If v IsNot Nothing AndAlso key IsNot Nothing AndAlso v.ToString() = key Then SelectedIndex = i : Return
                Next
                SelectedIndex = -1
            End Set
        End Property

        Private Function ItemValue(item As Object) As Object
            If String.IsNullOrEmpty(ValueMember) Then Return item
            Return TypeDescriptor.GetProperties(item)(ValueMember)?.GetValue(item)
        End Function

        Public ReadOnly Property Splits As SplitCollection
            Get
                Return mSplits
            End Get
        End Property

        Public Property ComboStyle As ComboStyleEnum
            Get
                Return If(DropDownStyle = ComboBoxStyle.DropDownList, ComboStyleEnum.DropdownList, If(DropDownStyle = ComboBoxStyle.Simple, ComboStyleEnum.SimpleCombo, ComboStyleEnum.DropdownCombo))
            End Get
            Set(value As ComboStyleEnum)
                DropDownStyle = If(value = ComboStyleEnum.DropdownList, ComboBoxStyle.DropDownList, If(value = ComboStyleEnum.SimpleCombo, ComboBoxStyle.Simple, ComboBoxStyle.DropDown))
            End Set
        End Property

        Public Property EditorBackColor As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property

        Public Property EditorForeColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property

        Public Property EditorFont As Font
            Get
                Return Font
            End Get
            Set(value As Font)
                Font = value
            End Set
        End Property

        Public Property MouseCursor As Cursor
            Get
                Return Cursor
            End Get
            Set(value As Cursor)
                Cursor = value
            End Set
        End Property

        ''' <summary>The header row of the drop-down list; a ComboBox shows none either way.</summary>
        Public Property ColumnHeaders As Boolean = True
        Public Property AddItemSeparator As Char = ";"c
        Public Property AllowColSelect As Boolean
        Public Property Caption As String = ""
        ''' <summary>
        ''' CharacterCasing is only stored, and a ComboBox has no casing of its own. Typed text is
        ''' not converted as it is in ComponentOne's combo.
        ''' </summary>
        Public Property CharacterCasing As CharacterCasing
        Public Property DeadAreaBackColor As Color
        Public Property MatchEntryTimeout As Long = 2000
        Public Property RowSubDividerColor As Color
        ''' <summary>The vendor's serialized layout from the form's .resx: accepted and ignored.</summary>
        Public Property PropBag As String
        Public ReadOnly Property RowDivider As New RowDividerStyle
        Public ReadOnly Property Images As New List(Of Image)
    End Class

    Public Class RowDividerStyle
        Public Property Style As LineStyleEnum
    End Class

    Public Class SplitCollection
        Private ReadOnly mSplit As Split

        Friend Sub New(owner As C1Combo)
            mSplit = New Split(owner)
        End Sub

        ''' <summary>The combo has a single split, number 0.</summary>
        Default Public ReadOnly Property Item(index As Integer) As Split
            Get
                If index <> 0 Then Throw New ArgumentOutOfRangeException(NameOf(index))
                Return mSplit
            End Get
        End Property
    End Class

    Public Class Split
        Private ReadOnly mOwner As C1Combo
        Private ReadOnly mColumns As New Dictionary(Of String, C1DisplayColumn)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(owner As C1Combo)
            mOwner = owner
        End Sub

        ''' <summary>One display column per public property of the bound items.</summary>
        Public ReadOnly Property DisplayColumns(name As String) As C1DisplayColumn
            Get
                Dim col As C1DisplayColumn = Nothing
                If Not mColumns.TryGetValue(name, col) Then
                    ' A column is found only by looking at the first item's properties. Asking
                    ' before any item is loaded throws ArgumentException, while ComponentOne's
                    ' combo takes its columns from the data source's schema. A column found once
                    ' stays cached even after the items are cleared.
                    If mOwner.Items.Count = 0 OrElse TypeDescriptor.GetProperties(mOwner.Items(0))(name) Is Nothing Then
                        Throw New ArgumentException("No display column named " & name)
                    End If
                    col = New C1DisplayColumn(mOwner, name)
                    mColumns(name) = col
                End If
                Return col
            End Get
        End Property
    End Class

    Public Class C1DisplayColumn
        Private ReadOnly mOwner As C1Combo
        Private ReadOnly mName As String
        Private mWidth As Integer

        Friend Sub New(owner As C1Combo, name As String)
            mOwner = owner
            mName = name
        End Sub

        ''' <summary>The ComboBox shows only the DisplayMember column, so hiding others changes nothing.</summary>
        Public Property Visible As Boolean = True

        ''' <summary>The width of the displayed column sets the drop-down list's width.</summary>
        Public Property Width As Integer
            Get
                Return mWidth
            End Get
            Set(value As Integer)
                mWidth = value
                If Visible AndAlso String.Equals(mName, mOwner.DisplayMember, StringComparison.OrdinalIgnoreCase) AndAlso value > 0 Then
                    mOwner.DropDownWidth = Math.Max(value, mOwner.Width)
                End If
            End Set
        End Property
    End Class

End Namespace
