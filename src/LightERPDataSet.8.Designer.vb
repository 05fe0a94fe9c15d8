Partial Public Class LightERPDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 업체별년간월별매입집계표DataTable
        Inherits Global.System.Data.TypedTableBase(Of 업체별년간월별매입집계표Row)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event 업체별년간월별매입집계표RowDeleted As 업체별년간월별매입집계표RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub Add업체별년간월별매입집계표Row(ByVal row As 업체별년간월별매입집계표Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function Add업체별년간월별매입집계표Row(ByVal 업체코드 As String, ByVal 업체명 As String, ByVal 거래여부 As String, ByVal 구매액소계 As Decimal, ByVal _1월_구매액 As Decimal, ByVal _2월_구매액 As Decimal, ByVal _3월_구매액 As Decimal, ByVal _4월_구매액 As Decimal, ByVal _5월_구매액 As Decimal, ByVal _6월_구매액 As Decimal, ByVal _7월_구매액 As Decimal, ByVal _8월_구매액 As Decimal, ByVal _9월_구매액 As Decimal, ByVal _10월_구매액 As Decimal, ByVal _11월_구매액 As Decimal, ByVal _12월_구매액 As Decimal) As 업체별년간월별매입집계표Row
            Dim row0 As 업체별년간월별매입집계표Row = CType(Me.NewRow,업체별년간월별매입집계표Row)
            Dim columnValuesArray() As Object = New Object() {업체코드, 업체명, 거래여부, 구매액소계, _1월_구매액, _2월_구매액, _3월_구매액, _4월_구매액, _5월_구매액, _6월_구매액, _7월_구매액, _8월_구매액, _9월_구매액, _10월_구매액, _11월_구매액, _12월_구매액}
            row0.ItemArray = columnValuesArray
            Me.Rows.Add(row0)
            Return row0
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 업체별년간월별매입집계표DataTable = CType(MyBase.Clone,업체별년간월별매입집계표DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 업체별년간월별매입집계표DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.column업체코드 = MyBase.Columns("업체코드")
            Me.column업체명 = MyBase.Columns("업체명")
            Me.column거래여부 = MyBase.Columns("거래여부")
            Me.column구매액소계 = MyBase.Columns("구매액소계")
            Me._column1월_구매액 = MyBase.Columns("1월:구매액")
            Me._column2월_구매액 = MyBase.Columns("2월:구매액")
            Me._column3월_구매액 = MyBase.Columns("3월:구매액")
            Me._column4월_구매액 = MyBase.Columns("4월:구매액")
            Me._column5월_구매액 = MyBase.Columns("5월:구매액")
            Me._column6월_구매액 = MyBase.Columns("6월:구매액")
            Me._column7월_구매액 = MyBase.Columns("7월:구매액")
            Me._column8월_구매액 = MyBase.Columns("8월:구매액")
            Me._column9월_구매액 = MyBase.Columns("9월:구매액")
            Me._column10월_구매액 = MyBase.Columns("10월:구매액")
            Me._column11월_구매액 = MyBase.Columns("11월:구매액")
            Me._column12월_구매액 = MyBase.Columns("12월:구매액")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.column업체코드 = New Global.System.Data.DataColumn("업체코드", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column업체코드)
            Me.column업체명 = New Global.System.Data.DataColumn("업체명", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column업체명)
            Me.column거래여부 = New Global.System.Data.DataColumn("거래여부", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column거래여부)
            Me.column구매액소계 = New Global.System.Data.DataColumn("구매액소계", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column구매액소계)
            Me._column1월_구매액 = New Global.System.Data.DataColumn("1월:구매액", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me._column1월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column1월_구매액")
            Me._column1월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "1월:구매액")
            MyBase.Columns.Add(Me._column1월_구매액)
            Me._column2월_구매액 = New Global.System.Data.DataColumn("2월:구매액", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me._column2월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column2월_구매액")
            Me._column2월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "2월:구매액")
            MyBase.Columns.Add(Me._column2월_구매액)
            Me._column3월_구매액 = New Global.System.Data.DataColumn("3월:구매액", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me._column3월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column3월_구매액")
            Me._column3월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "3월:구매액")
            MyBase.Columns.Add(Me._column3월_구매액)
            Me._column4월_구매액 = New Global.System.Data.DataColumn("4월:구매액", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me._column4월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column4월_구매액")
            Me._column4월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "4월:구매액")
            MyBase.Columns.Add(Me._column4월_구매액)
            Me._column5월_구매액 = New Global.System.Data.DataColumn("5월:구매액", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me._column5월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column5월_구매액")
            Me._column5월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "5월:구매액")
            MyBase.Columns.Add(Me._column5월_구매액)
            Me._column6월_구매액 = New Global.System.Data.DataColumn("6월:구매액", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me._column6월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column6월_구매액")
            Me._column6월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "6월:구매액")
            MyBase.Columns.Add(Me._column6월_구매액)
            Me._column7월_구매액 = New Global.System.Data.DataColumn("7월:구매액", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me._column7월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column7월_구매액")
            Me._column7월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "7월:구매액")
            MyBase.Columns.Add(Me._column7월_구매액)
            Me._column8월_구매액 = New Global.System.Data.DataColumn("8월:구매액", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me._column8월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column8월_구매액")
            Me._column8월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "8월:구매액")
            MyBase.Columns.Add(Me._column8월_구매액)
            Me._column9월_구매액 = New Global.System.Data.DataColumn("9월:구매액", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me._column9월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column9월_구매액")
            Me._column9월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "9월:구매액")
            MyBase.Columns.Add(Me._column9월_구매액)
            Me._column10월_구매액 = New Global.System.Data.DataColumn("10월:구매액", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me._column10월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column10월_구매액")
            Me._column10월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "10월:구매액")
            MyBase.Columns.Add(Me._column10월_구매액)
            Me._column11월_구매액 = New Global.System.Data.DataColumn("11월:구매액", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me._column11월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column11월_구매액")
            Me._column11월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "11월:구매액")
            MyBase.Columns.Add(Me._column11월_구매액)
            Me._column12월_구매액 = New Global.System.Data.DataColumn("12월:구매액", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me._column12월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column12월_구매액")
            Me._column12월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "12월:구매액")
            MyBase.Columns.Add(Me._column12월_구매액)
            Me.column업체코드.MaxLength = 50
            Me.column업체명.ReadOnly = true
            Me.column업체명.MaxLength = 50
            Me.column거래여부.ReadOnly = true
            Me.column거래여부.MaxLength = 8
            Me.column구매액소계.ReadOnly = true
            Me._column1월_구매액.ReadOnly = true
            Me._column2월_구매액.ReadOnly = true
            Me._column3월_구매액.ReadOnly = true
            Me._column4월_구매액.ReadOnly = true
            Me._column5월_구매액.ReadOnly = true
            Me._column6월_구매액.ReadOnly = true
            Me._column7월_구매액.ReadOnly = true
            Me._column8월_구매액.ReadOnly = true
            Me._column9월_구매액.ReadOnly = true
            Me._column10월_구매액.ReadOnly = true
            Me._column11월_구매액.ReadOnly = true
            Me._column12월_구매액.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function New업체별년간월별매입집계표Row() As 업체별년간월별매입집계표Row
            Return CType(Me.NewRow,업체별년간월별매입집계표Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 업체별년간월별매입집계표Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(업체별년간월별매입집계표Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.업체별년간월별매입집계표RowChangedEvent) Is Nothing) Then
                RaiseEvent 업체별년간월별매입집계표RowChanged(Me, New 업체별년간월별매입집계표RowChangeEvent(CType(e.Row,업체별년간월별매입집계표Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.업체별년간월별매입집계표RowChangingEvent) Is Nothing) Then
                RaiseEvent 업체별년간월별매입집계표RowChanging(Me, New 업체별년간월별매입집계표RowChangeEvent(CType(e.Row,업체별년간월별매입집계표Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.업체별년간월별매입집계표RowDeletedEvent) Is Nothing) Then
                RaiseEvent 업체별년간월별매입집계표RowDeleted(Me, New 업체별년간월별매입집계표RowChangeEvent(CType(e.Row,업체별년간월별매입집계표Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.업체별년간월별매입집계표RowDeletingEvent) Is Nothing) Then
                RaiseEvent 업체별년간월별매입집계표RowDeleting(Me, New 업체별년간월별매입집계표RowChangeEvent(CType(e.Row,업체별년간월별매입집계표Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub Remove업체별년간월별매입집계표Row(ByVal row As 업체별년간월별매입집계표Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As LightERPDataSet = New LightERPDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "업체별년간월별매입집계표DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class 업체별품목별연간월별매출집계표DataTable
        Inherits Global.System.Data.TypedTableBase(Of 업체별품목별연간월별매출집계표Row)
        
        Private column품목코드 As Global.System.Data.DataColumn
        
        Private column품명 As Global.System.Data.DataColumn
        
        Private column아이템 As Global.System.Data.DataColumn
        
        Private column계정 As Global.System.Data.DataColumn
        
        Private column그룹 As Global.System.Data.DataColumn
        
        Private column단종 As Global.System.Data.DataColumn
        
        Private _column1월_수량 As Global.System.Data.DataColumn
        
        Private _column1월_판매액 As Global.System.Data.DataColumn
        
        Private _column2월_수량 As Global.System.Data.DataColumn
        
        Private _column2월_판매액 As Global.System.Data.DataColumn
        
        Private _column3월_수량 As Global.System.Data.DataColumn
        
        Private _column3월_판매액 As Global.System.Data.DataColumn
        
        Private _column4월_수량 As Global.System.Data.DataColumn
        
        Private _column4월_판매액 As Global.System.Data.DataColumn
        
        Private _column5월_수량 As Global.System.Data.DataColumn
        
        Private _column5월_판매액 As Global.System.Data.DataColumn
        
        Private _column6월_수량 As Global.System.Data.DataColumn
        
        Private _column6월_판매액 As Global.System.Data.DataColumn
        
        Private _column7월_수량 As Global.System.Data.DataColumn
        
        Private _column7월_판매액 As Global.System.Data.DataColumn
        
        Private _column8월_수량 As Global.System.Data.DataColumn
        
        Private _column8월_판매액 As Global.System.Data.DataColumn
        
        Private _column9월_수량 As Global.System.Data.DataColumn
        
        Private _column9월_판매액 As Global.System.Data.DataColumn
        
        Private _column10월_수량 As Global.System.Data.DataColumn
        
        Private _column10월_판매액 As Global.System.Data.DataColumn
        
        Private _column11월_수량 As Global.System.Data.DataColumn
        
        Private _column11월_판매액 As Global.System.Data.DataColumn
        
        Private _column12월_수량 As Global.System.Data.DataColumn
        
        Private _column12월_판매액 As Global.System.Data.DataColumn
        
        Private column수량소계 As Global.System.Data.DataColumn
        
        Private column판매액소계 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "업체별품목별연간월별매출집계표"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property 품목코드Column() As Global.System.Data.DataColumn
            Get
                Return Me.column품목코드
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property 품명Column() As Global.System.Data.DataColumn
            Get
                Return Me.column품명
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property 아이템Column() As Global.System.Data.DataColumn
            Get
                Return Me.column아이템
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property 계정Column() As Global.System.Data.DataColumn
            Get
                Return Me.column계정
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property 그룹Column() As Global.System.Data.DataColumn
            Get
                Return Me.column그룹
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property 단종Column() As Global.System.Data.DataColumn
            Get
                Return Me.column단종
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _1월_수량Column() As Global.System.Data.DataColumn
            Get
                Return Me._column1월_수량
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _1월_판매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column1월_판매액
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _2월_수량Column() As Global.System.Data.DataColumn
            Get
                Return Me._column2월_수량
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _2월_판매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column2월_판매액
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _3월_수량Column() As Global.System.Data.DataColumn
            Get
                Return Me._column3월_수량
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _3월_판매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column3월_판매액
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _4월_수량Column() As Global.System.Data.DataColumn
            Get
                Return Me._column4월_수량
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _4월_판매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column4월_판매액
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _5월_수량Column() As Global.System.Data.DataColumn
            Get
                Return Me._column5월_수량
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _5월_판매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column5월_판매액
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _6월_수량Column() As Global.System.Data.DataColumn
            Get
                Return Me._column6월_수량
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _6월_판매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column6월_판매액
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _7월_수량Column() As Global.System.Data.DataColumn
            Get
                Return Me._column7월_수량
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _7월_판매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column7월_판매액
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _8월_수량Column() As Global.System.Data.DataColumn
            Get
                Return Me._column8월_수량
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _8월_판매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column8월_판매액
            End Get
        End Property
        
    End Class
    
End Class
