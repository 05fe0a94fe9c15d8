Option Strict Off
Option Explicit On

Partial Public Class LightERPDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 품목별년간월별매입집계표DataTable
        Inherits Global.System.Data.TypedTableBase(Of 품목별년간월별매입집계표Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _1월_구매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column1월_구매액
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _2월_구매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column2월_구매액
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _3월_구매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column3월_구매액
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _4월_구매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column4월_구매액
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _5월_구매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column5월_구매액
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _6월_구매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column6월_구매액
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _7월_구매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column7월_구매액
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _8월_구매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column8월_구매액
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _9월_구매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column9월_구매액
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _10월_구매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column10월_구매액
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _11월_구매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column11월_구매액
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property _12월_구매액Column() As Global.System.Data.DataColumn
            Get
                Return Me._column12월_구매액
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property 구매액소계Column() As Global.System.Data.DataColumn
            Get
                Return Me.column구매액소계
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 품목별년간월별매입집계표Row
            Get
                Return CType(Me.Rows(index),품목별년간월별매입집계표Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub Add품목별년간월별매입집계표Row(ByVal row As 품목별년간월별매입집계표Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function Add품목별년간월별매입집계표Row( _
                    ByVal 품목코드 As String,  _
                    ByVal 품명 As String,  _
                    ByVal 아이템 As String,  _
                    ByVal 계정 As String,  _
                    ByVal 그룹 As String,  _
                    ByVal 단종 As String,  _
                    ByVal _1월_수량 As Integer,  _
                    ByVal _2월_수량 As Integer,  _
                    ByVal _3월_수량 As Integer,  _
                    ByVal _4월_수량 As Integer,  _
                    ByVal _5월_수량 As Integer,  _
                    ByVal _6월_수량 As Integer,  _
                    ByVal _7월_수량 As Integer,  _
                    ByVal _8월_수량 As Integer,  _
                    ByVal _9월_수량 As Integer,  _
                    ByVal _10월_수량 As Integer,  _
                    ByVal _11월_수량 As Integer,  _
                    ByVal _12월_수량 As Integer,  _
                    ByVal 수량소계 As Integer,  _
                    ByVal _1월_구매액 As Long,  _
                    ByVal _2월_구매액 As Long,  _
                    ByVal _3월_구매액 As Long,  _
                    ByVal _4월_구매액 As Long,  _
                    ByVal _5월_구매액 As Long,  _
                    ByVal _6월_구매액 As Long,  _
                    ByVal _7월_구매액 As Long,  _
                    ByVal _8월_구매액 As Long,  _
                    ByVal _9월_구매액 As Long,  _
                    ByVal _10월_구매액 As Long,  _
                    ByVal _11월_구매액 As Long,  _
                    ByVal _12월_구매액 As Long,  _
                    ByVal 구매액소계 As Long) As 품목별년간월별매입집계표Row
            Dim row As 품목별년간월별매입집계표Row = CType(Me.NewRow,품목별년간월별매입집계표Row)
            Dim columnValuesArray() As Object = New Object() {품목코드, 품명, 아이템, 계정, 그룹, 단종, _1월_수량, _2월_수량, _3월_수량, _4월_수량, _5월_수량, _6월_수량, _7월_수량, _8월_수량, _9월_수량, _10월_수량, _11월_수량, _12월_수량, 수량소계, _1월_구매액, _2월_구매액, _3월_구매액, _4월_구매액, _5월_구매액, _6월_구매액, _7월_구매액, _8월_구매액, _9월_구매액, _10월_구매액, _11월_구매액, _12월_구매액, 구매액소계}
            row.ItemArray = columnValuesArray
            Me.Rows.Add(row)
            Return row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 품목별년간월별매입집계표DataTable = CType(MyBase.Clone,품목별년간월별매입집계표DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 품목별년간월별매입집계표DataTable()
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
            Me._column2월_수량 = MyBase.Columns("2월:수량")
            Me._column3월_수량 = MyBase.Columns("3월:수량")
            Me._column4월_수량 = MyBase.Columns("4월:수량")
            Me._column5월_수량 = MyBase.Columns("5월:수량")
            Me._column6월_수량 = MyBase.Columns("6월:수량")
            Me._column7월_수량 = MyBase.Columns("7월:수량")
            Me._column8월_수량 = MyBase.Columns("8월:수량")
            Me._column9월_수량 = MyBase.Columns("9월:수량")
            Me._column10월_수량 = MyBase.Columns("10월:수량")
            Me._column11월_수량 = MyBase.Columns("11월:수량")
            Me._column12월_수량 = MyBase.Columns("12월:수량")
            Me.column수량소계 = MyBase.Columns("수량소계")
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
            Me.column구매액소계 = MyBase.Columns("구매액소계")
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
            Me._column2월_수량 = New Global.System.Data.DataColumn("2월:수량", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._column2월_수량.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column2월_수량")
            Me._column2월_수량.ExtendedProperties.Add("Generator_UserColumnName", "2월:수량")
            MyBase.Columns.Add(Me._column2월_수량)
            Me._column3월_수량 = New Global.System.Data.DataColumn("3월:수량", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._column3월_수량.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column3월_수량")
            Me._column3월_수량.ExtendedProperties.Add("Generator_UserColumnName", "3월:수량")
            MyBase.Columns.Add(Me._column3월_수량)
            Me._column4월_수량 = New Global.System.Data.DataColumn("4월:수량", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._column4월_수량.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column4월_수량")
            Me._column4월_수량.ExtendedProperties.Add("Generator_UserColumnName", "4월:수량")
            MyBase.Columns.Add(Me._column4월_수량)
            Me._column5월_수량 = New Global.System.Data.DataColumn("5월:수량", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._column5월_수량.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column5월_수량")
            Me._column5월_수량.ExtendedProperties.Add("Generator_UserColumnName", "5월:수량")
            MyBase.Columns.Add(Me._column5월_수량)
            Me._column6월_수량 = New Global.System.Data.DataColumn("6월:수량", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._column6월_수량.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column6월_수량")
            Me._column6월_수량.ExtendedProperties.Add("Generator_UserColumnName", "6월:수량")
            MyBase.Columns.Add(Me._column6월_수량)
            Me._column7월_수량 = New Global.System.Data.DataColumn("7월:수량", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._column7월_수량.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column7월_수량")
            Me._column7월_수량.ExtendedProperties.Add("Generator_UserColumnName", "7월:수량")
            MyBase.Columns.Add(Me._column7월_수량)
            Me._column8월_수량 = New Global.System.Data.DataColumn("8월:수량", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._column8월_수량.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column8월_수량")
            Me._column8월_수량.ExtendedProperties.Add("Generator_UserColumnName", "8월:수량")
            MyBase.Columns.Add(Me._column8월_수량)
            Me._column9월_수량 = New Global.System.Data.DataColumn("9월:수량", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._column9월_수량.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column9월_수량")
            Me._column9월_수량.ExtendedProperties.Add("Generator_UserColumnName", "9월:수량")
            MyBase.Columns.Add(Me._column9월_수량)
            Me._column10월_수량 = New Global.System.Data.DataColumn("10월:수량", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._column10월_수량.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column10월_수량")
            Me._column10월_수량.ExtendedProperties.Add("Generator_UserColumnName", "10월:수량")
            MyBase.Columns.Add(Me._column10월_수량)
            Me._column11월_수량 = New Global.System.Data.DataColumn("11월:수량", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._column11월_수량.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column11월_수량")
            Me._column11월_수량.ExtendedProperties.Add("Generator_UserColumnName", "11월:수량")
            MyBase.Columns.Add(Me._column11월_수량)
            Me._column12월_수량 = New Global.System.Data.DataColumn("12월:수량", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me._column12월_수량.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column12월_수량")
            Me._column12월_수량.ExtendedProperties.Add("Generator_UserColumnName", "12월:수량")
            MyBase.Columns.Add(Me._column12월_수량)
            Me.column수량소계 = New Global.System.Data.DataColumn("수량소계", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column수량소계)
            Me._column1월_구매액 = New Global.System.Data.DataColumn("1월:구매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column1월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column1월_구매액")
            Me._column1월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "1월:구매액")
            MyBase.Columns.Add(Me._column1월_구매액)
            Me._column2월_구매액 = New Global.System.Data.DataColumn("2월:구매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column2월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column2월_구매액")
            Me._column2월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "2월:구매액")
            MyBase.Columns.Add(Me._column2월_구매액)
            Me._column3월_구매액 = New Global.System.Data.DataColumn("3월:구매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column3월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column3월_구매액")
            Me._column3월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "3월:구매액")
            MyBase.Columns.Add(Me._column3월_구매액)
            Me._column4월_구매액 = New Global.System.Data.DataColumn("4월:구매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column4월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column4월_구매액")
            Me._column4월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "4월:구매액")
            MyBase.Columns.Add(Me._column4월_구매액)
            Me._column5월_구매액 = New Global.System.Data.DataColumn("5월:구매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column5월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column5월_구매액")
            Me._column5월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "5월:구매액")
            MyBase.Columns.Add(Me._column5월_구매액)
            Me._column6월_구매액 = New Global.System.Data.DataColumn("6월:구매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column6월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column6월_구매액")
            Me._column6월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "6월:구매액")
            MyBase.Columns.Add(Me._column6월_구매액)
            Me._column7월_구매액 = New Global.System.Data.DataColumn("7월:구매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column7월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column7월_구매액")
            Me._column7월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "7월:구매액")
            MyBase.Columns.Add(Me._column7월_구매액)
            Me._column8월_구매액 = New Global.System.Data.DataColumn("8월:구매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column8월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column8월_구매액")
            Me._column8월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "8월:구매액")
            MyBase.Columns.Add(Me._column8월_구매액)
            Me._column9월_구매액 = New Global.System.Data.DataColumn("9월:구매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column9월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column9월_구매액")
            Me._column9월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "9월:구매액")
            MyBase.Columns.Add(Me._column9월_구매액)
            Me._column10월_구매액 = New Global.System.Data.DataColumn("10월:구매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column10월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column10월_구매액")
            Me._column10월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "10월:구매액")
            MyBase.Columns.Add(Me._column10월_구매액)
            Me._column11월_구매액 = New Global.System.Data.DataColumn("11월:구매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column11월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column11월_구매액")
            Me._column11월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "11월:구매액")
            MyBase.Columns.Add(Me._column11월_구매액)
            Me._column12월_구매액 = New Global.System.Data.DataColumn("12월:구매액", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me._column12월_구매액.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column12월_구매액")
            Me._column12월_구매액.ExtendedProperties.Add("Generator_UserColumnName", "12월:구매액")
            MyBase.Columns.Add(Me._column12월_구매액)
            Me.column구매액소계 = New Global.System.Data.DataColumn("구매액소계", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column구매액소계)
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
            Me._column2월_수량.ReadOnly = true
            Me._column3월_수량.ReadOnly = true
            Me._column4월_수량.ReadOnly = true
            Me._column5월_수량.ReadOnly = true
            Me._column6월_수량.ReadOnly = true
            Me._column7월_수량.ReadOnly = true
            Me._column8월_수량.ReadOnly = true
            Me._column9월_수량.ReadOnly = true
            Me._column10월_수량.ReadOnly = true
            Me._column11월_수량.ReadOnly = true
            Me._column12월_수량.ReadOnly = true
            Me.column수량소계.ReadOnly = true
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
            Me.column구매액소계.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function New품목별년간월별매입집계표Row() As 품목별년간월별매입집계표Row
            Return CType(Me.NewRow,품목별년간월별매입집계표Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 품목별년간월별매입집계표Row(builder)
        End Function
        
    End Class
    
End Class
