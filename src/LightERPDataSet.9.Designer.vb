Partial Public Class LightERPDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 업체별품목별연간월별매출집계표DataTable
        Inherits Global.System.Data.TypedTableBase(Of 업체별품목별연간월별매출집계표Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _9월_수량Column() As Global.System.Data.DataColumn
            Get
                Return Me._column9월_수량
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _9월_판매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column9월_판매액
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _10월_수량Column() As Global.System.Data.DataColumn
            Get
                Return Me._column10월_수량
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _10월_판매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column10월_판매액
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _11월_수량Column() As Global.System.Data.DataColumn
            Get
                Return Me._column11월_수량
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _11월_판매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column11월_판매액
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _12월_수량Column() As Global.System.Data.DataColumn
            Get
                Return Me._column12월_수량
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _12월_판매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column12월_판매액
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property 수량소계Column() As Global.System.Data.DataColumn
            Get
                Return Me.column수량소계
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property 판매액소계Column() As Global.System.Data.DataColumn
            Get
                Return Me.column판매액소계
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As 업체별품목별연간월별매출집계표Row
            Get
                Return CType(Me.Rows(index),업체별품목별연간월별매출집계표Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event 업체별품목별연간월별매출집계표RowChanging As 업체별품목별연간월별매출집계표RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event 업체별품목별연간월별매출집계표RowChanged As 업체별품목별연간월별매출집계표RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event 업체별품목별연간월별매출집계표RowDeleting As 업체별품목별연간월별매출집계표RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event 업체별품목별연간월별매출집계표RowDeleted As 업체별품목별연간월별매출집계표RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub Add업체별품목별연간월별매출집계표Row(ByVal row As 업체별품목별연간월별매출집계표Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function Add업체별품목별연간월별매출집계표Row(ByVal 품목코드 As String, ByVal 품명 As String, ByVal 아이템 As String, ByVal 계정 As String, ByVal 그룹 As String, ByVal 단종 As String, ByVal _1월_수량 As Integer, ByVal _1월_판매액 As Long, ByVal _2월_수량 As Integer, ByVal _2월_판매액 As Long, ByVal _3월_수량 As Integer, ByVal _3월_판매액 As Long, ByVal _4월_수량 As Integer, ByVal _4월_판매액 As Long, ByVal _5월_수량 As Integer, ByVal _5월_판매액 As Long, ByVal _6월_수량 As Integer, ByVal _6월_판매액 As Long, ByVal _7월_수량 As Integer, ByVal _7월_판매액 As Long, ByVal _8월_수량 As Integer, ByVal _8월_판매액 As Long, ByVal _9월_수량 As Integer, ByVal _9월_판매액 As Long, ByVal _10월_수량 As Integer, ByVal _10월_판매액 As Long, ByVal _11월_수량 As Integer, ByVal _11월_판매액 As Long, ByVal _12월_수량 As Integer, ByVal _12월_판매액 As Long, ByVal 수량소계 As Integer, ByVal 판매액소계 As Long) As 업체별품목별연간월별매출집계표Row
            Dim row업체별품목별연간월별매출집계표Row As 업체별품목별연간월별매출집계표Row = CType(Me.NewRow,업체별품목별연간월별매출집계표Row)
            Dim columnValuesArray() As Object = New Object() {품목코드, 품명, 아이템, 계정, 그룹, 단종, _1월_수량, _1월_판매액, _2월_수량, _2월_판매액, _3월_수량, _3월_판매액, _4월_수량, _4월_판매액, _5월_수량, _5월_판매액, _6월_수량, _6월_판매액, _7월_수량, _7월_판매액, _8월_수량, _8월_판매액, _9월_수량, _9월_판매액, _10월_수량, _10월_판매액, _11월_수량, _11월_판매액, _12월_수량, _12월_판매액, 수량소계, 판매액소계}
            row업체별품목별연간월별매출집계표Row.ItemArray = columnValuesArray
            Me.Rows.Add(row업체별품목별연간월별매출집계표Row)
            Return row업체별품목별연간월별매출집계표Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 업체별품목별연간월별매출집계표DataTable = CType(MyBase.Clone,업체별품목별연간월별매출집계표DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 업체별품목별연간월별매출집계표DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.column품목코드 = MyBase.Columns("품목코드")
            Me.column품명 = MyBase.Columns("품명")
            Me.column아이템 = MyBase.Columns("아이템")
            Me.column계정 = MyBase.Columns("계정")
            Me.column그룹 = MyBase.Columns("그룹")
            Me.column단종 = MyBase.Columns("단종")
            Me._column1월_수량 = MyBase.Columns("1월:수량")
            Me._column1월_판매액 = MyBase.Columns("1월:판매액")
            Me._column2월_수량 = MyBase.Columns("2월:수량")
            Me._column2월_판매액 = MyBase.Columns("2월:판매액")
            Me._column3월_수량 = MyBase.Columns("3월:수량")
            Me._column3월_판매액 = MyBase.Columns("3월:판매액")
            Me._column4월_수량 = MyBase.Columns("4월:수량")
            Me._column4월_판매액 = MyBase.Columns("4월:판매액")
            Me._column5월_수량 = MyBase.Columns("5월:수량")
            Me._column5월_판매액 = MyBase.Columns("5월:판매액")
            Me._column6월_수량 = MyBase.Columns("6월:수량")
            Me._column6월_판매액 = MyBase.Columns("6월:판매액")
            Me._column7월_수량 = MyBase.Columns("7월:수량")
            Me._column7월_판매액 = MyBase.Columns("7월:판매액")
            Me._column8월_수량 = MyBase.Columns("8월:수량")
            Me._column8월_판매액 = MyBase.Columns("8월:판매액")
            Me._column9월_수량 = MyBase.Columns("9월:수량")
            Me._column9월_판매액 = MyBase.Columns("9월:판매액")
            Me._column10월_수량 = MyBase.Columns("10월:수량")
            Me._column10월_판매액 = MyBase.Columns("10월:판매액")
            Me._column11월_수량 = MyBase.Columns("11월:수량")
            Me._column11월_판매액 = MyBase.Columns("11월:판매액")
            Me._column12월_수량 = MyBase.Columns("12월:수량")
            Me._column12월_판매액 = MyBase.Columns("12월:판매액")
            Me.column수량소계 = MyBase.Columns("수량소계")
            Me.column판매액소계 = MyBase.Columns("판매액소계")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.column품목코드 = New Global.System.Data.DataColumn("품목코드", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column품목코드)
            Me.column품명 = New Global.System.Data.DataColumn("품명", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column품명)
            Me.column아이템 = New Global.System.Data.DataColumn("아이템", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column아이템)
            Me.column계정 = New Global.System.Data.DataColumn("계정", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column계정)
            Me.column그룹 = New Global.System.Data.DataColumn("그룹", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column그룹)
            Me.column단종 = New Global.System.Data.DataColumn("단종", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column단종)
            Me._column1월_수량 = New Global.System.Data.DataColumn("1월:수량", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._column1월_수량.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column1월_수량")
            Me._column1월_수량.ExtendedProperties.Add("Generator_UserColumnName", "1월:수량")
            MyBase.Columns.Add(Me._column1월_수량)
            Me._column1월_판매액 = New Global.System.Data.DataColumn("1월:판매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column1월_판매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column1월_판매액")
            Me._column1월_판매액.ExtendedProperties.Add("Generator_UserColumnName", "1월:판매액")
            MyBase.Columns.Add(Me._column1월_판매액)
            Me._column2월_수량 = New Global.System.Data.DataColumn("2월:수량", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._column2월_수량.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column2월_수량")
            Me._column2월_수량.ExtendedProperties.Add("Generator_UserColumnName", "2월:수량")
            MyBase.Columns.Add(Me._column2월_수량)
            Me._column2월_판매액 = New Global.System.Data.DataColumn("2월:판매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column2월_판매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column2월_판매액")
            Me._column2월_판매액.ExtendedProperties.Add("Generator_UserColumnName", "2월:판매액")
            MyBase.Columns.Add(Me._column2월_판매액)
            Me._column3월_수량 = New Global.System.Data.DataColumn("3월:수량", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._column3월_수량.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column3월_수량")
            Me._column3월_수량.ExtendedProperties.Add("Generator_UserColumnName", "3월:수량")
            MyBase.Columns.Add(Me._column3월_수량)
            Me._column3월_판매액 = New Global.System.Data.DataColumn("3월:판매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column3월_판매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column3월_판매액")
            Me._column3월_판매액.ExtendedProperties.Add("Generator_UserColumnName", "3월:판매액")
            MyBase.Columns.Add(Me._column3월_판매액)
            Me._column4월_수량 = New Global.System.Data.DataColumn("4월:수량", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._column4월_수량.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column4월_수량")
            Me._column4월_수량.ExtendedProperties.Add("Generator_UserColumnName", "4월:수량")
            MyBase.Columns.Add(Me._column4월_수량)
            Me._column4월_판매액 = New Global.System.Data.DataColumn("4월:판매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column4월_판매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column4월_판매액")
            Me._column4월_판매액.ExtendedProperties.Add("Generator_UserColumnName", "4월:판매액")
            MyBase.Columns.Add(Me._column4월_판매액)
            Me._column5월_수량 = New Global.System.Data.DataColumn("5월:수량", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._column5월_수량.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column5월_수량")
            Me._column5월_수량.ExtendedProperties.Add("Generator_UserColumnName", "5월:수량")
            MyBase.Columns.Add(Me._column5월_수량)
            Me._column5월_판매액 = New Global.System.Data.DataColumn("5월:판매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column5월_판매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column5월_판매액")
            Me._column5월_판매액.ExtendedProperties.Add("Generator_UserColumnName", "5월:판매액")
            MyBase.Columns.Add(Me._column5월_판매액)
            Me._column6월_수량 = New Global.System.Data.DataColumn("6월:수량", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._column6월_수량.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column6월_수량")
            Me._column6월_수량.ExtendedProperties.Add("Generator_UserColumnName", "6월:수량")
            MyBase.Columns.Add(Me._column6월_수량)
            Me._column6월_판매액 = New Global.System.Data.DataColumn("6월:판매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column6월_판매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column6월_판매액")
            Me._column6월_판매액.ExtendedProperties.Add("Generator_UserColumnName", "6월:판매액")
            MyBase.Columns.Add(Me._column6월_판매액)
            Me._column7월_수량 = New Global.System.Data.DataColumn("7월:수량", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._column7월_수량.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column7월_수량")
            Me._column7월_수량.ExtendedProperties.Add("Generator_UserColumnName", "7월:수량")
            MyBase.Columns.Add(Me._column7월_수량)
            Me._column7월_판매액 = New Global.System.Data.DataColumn("7월:판매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column7월_판매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column7월_판매액")
            Me._column7월_판매액.ExtendedProperties.Add("Generator_UserColumnName", "7월:판매액")
            MyBase.Columns.Add(Me._column7월_판매액)
            Me._column8월_수량 = New Global.System.Data.DataColumn("8월:수량", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._column8월_수량.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column8월_수량")
            Me._column8월_수량.ExtendedProperties.Add("Generator_UserColumnName", "8월:수량")
            MyBase.Columns.Add(Me._column8월_수량)
            Me._column8월_판매액 = New Global.System.Data.DataColumn("8월:판매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column8월_판매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column8월_판매액")
            Me._column8월_판매액.ExtendedProperties.Add("Generator_UserColumnName", "8월:판매액")
            MyBase.Columns.Add(Me._column8월_판매액)
            Me._column9월_수량 = New Global.System.Data.DataColumn("9월:수량", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._column9월_수량.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column9월_수량")
            Me._column9월_수량.ExtendedProperties.Add("Generator_UserColumnName", "9월:수량")
            MyBase.Columns.Add(Me._column9월_수량)
            Me._column9월_판매액 = New Global.System.Data.DataColumn("9월:판매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column9월_판매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column9월_판매액")
            Me._column9월_판매액.ExtendedProperties.Add("Generator_UserColumnName", "9월:판매액")
            MyBase.Columns.Add(Me._column9월_판매액)
            Me._column10월_수량 = New Global.System.Data.DataColumn("10월:수량", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._column10월_수량.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column10월_수량")
            Me._column10월_수량.ExtendedProperties.Add("Generator_UserColumnName", "10월:수량")
            MyBase.Columns.Add(Me._column10월_수량)
            Me._column10월_판매액 = New Global.System.Data.DataColumn("10월:판매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column10월_판매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column10월_판매액")
            Me._column10월_판매액.ExtendedProperties.Add("Generator_UserColumnName", "10월:판매액")
            MyBase.Columns.Add(Me._column10월_판매액)
            Me._column11월_수량 = New Global.System.Data.DataColumn("11월:수량", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._column11월_수량.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column11월_수량")
            Me._column11월_수량.ExtendedProperties.Add("Generator_UserColumnName", "11월:수량")
            MyBase.Columns.Add(Me._column11월_수량)
            Me._column11월_판매액 = New Global.System.Data.DataColumn("11월:판매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column11월_판매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column11월_판매액")
            Me._column11월_판매액.ExtendedProperties.Add("Generator_UserColumnName", "11월:판매액")
            MyBase.Columns.Add(Me._column11월_판매액)
            Me._column12월_수량 = New Global.System.Data.DataColumn("12월:수량", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._column12월_수량.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column12월_수량")
            Me._column12월_수량.ExtendedProperties.Add("Generator_UserColumnName", "12월:수량")
            MyBase.Columns.Add(Me._column12월_수량)
            Me._column12월_판매액 = New Global.System.Data.DataColumn("12월:판매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column12월_판매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column12월_판매액")
            Me._column12월_판매액.ExtendedProperties.Add("Generator_UserColumnName", "12월:판매액")
            MyBase.Columns.Add(Me._column12월_판매액)
            Me.column수량소계 = New Global.System.Data.DataColumn("수량소계", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column수량소계)
            Me.column판매액소계 = New Global.System.Data.DataColumn("판매액소계", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column판매액소계)
            Me.column품목코드.MaxLength = 50
            Me.column품명.ReadOnly = true
            Me.column품명.MaxLength = 50
            Me.column아이템.ReadOnly = true
            Me.column아이템.MaxLength = 50
            Me.column계정.ReadOnly = true
            Me.column계정.MaxLength = 50
            Me.column그룹.ReadOnly = true
            Me.column그룹.MaxLength = 50
            Me.column단종.ReadOnly = true
            Me.column단종.MaxLength = 4
            Me._column1월_수량.ReadOnly = true
            Me._column1월_판매액.ReadOnly = true
            Me._column2월_수량.ReadOnly = true
            Me._column2월_판매액.ReadOnly = true
            Me._column3월_수량.ReadOnly = true
            Me._column3월_판매액.ReadOnly = true
            Me._column4월_수량.ReadOnly = true
            Me._column4월_판매액.ReadOnly = true
            Me._column5월_수량.ReadOnly = true
            Me._column5월_판매액.ReadOnly = true
            Me._column6월_수량.ReadOnly = true
            Me._column6월_판매액.ReadOnly = true
            Me._column7월_수량.ReadOnly = true
            Me._column7월_판매액.ReadOnly = true
            Me._column8월_수량.ReadOnly = true
            Me._column8월_판매액.ReadOnly = true
            Me._column9월_수량.ReadOnly = true
            Me._column9월_판매액.ReadOnly = true
            Me._column10월_수량.ReadOnly = true
            Me._column10월_판매액.ReadOnly = true
            Me._column11월_수량.ReadOnly = true
            Me._column11월_판매액.ReadOnly = true
            Me._column12월_수량.ReadOnly = true
            Me._column12월_판매액.ReadOnly = true
            Me.column수량소계.ReadOnly = true
            Me.column판매액소계.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function New업체별품목별연간월별매출집계표Row() As 업체별품목별연간월별매출집계표Row
            Return CType(Me.NewRow,업체별품목별연간월별매출집계표Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 업체별품목별연간월별매출집계표Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(업체별품목별연간월별매출집계표Row)
        End Function
        
    End Class
    
End Class
