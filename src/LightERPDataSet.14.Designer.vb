Option Strict Off
Option Explicit On

Partial Public Class LightERPDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 사용자권한DataTable
        Inherits Global.System.Data.TypedTableBase(Of 사용자권한Row)
        
        Private column가져오기 As Global.System.Data.DataColumn
        
        Private column관리자 As Global.System.Data.DataColumn
        
        Private column구매발주보기 As Global.System.Data.DataColumn
        
        Private column구매발주삭제 As Global.System.Data.DataColumn
        
        Private column구매발주수정 As Global.System.Data.DataColumn
        
        Private column구매발주추가 As Global.System.Data.DataColumn
        
        Private column기초자료보기 As Global.System.Data.DataColumn
        
        Private column기초자료추가 As Global.System.Data.DataColumn
        
        Private column내보내기 As Global.System.Data.DataColumn
        
        Private column매입보기 As Global.System.Data.DataColumn
        
        Private column매입삭제 As Global.System.Data.DataColumn
        
        Private column매입수정 As Global.System.Data.DataColumn
        
        Private column매입처추가수정 As Global.System.Data.DataColumn
        
        Private column매입추가 As Global.System.Data.DataColumn
        
        Private column매출보기 As Global.System.Data.DataColumn
        
        Private column매출삭제 As Global.System.Data.DataColumn
        
        Private column매출수정 As Global.System.Data.DataColumn
        
        Private column매출처추가수정 As Global.System.Data.DataColumn
        
        Private column매출추가 As Global.System.Data.DataColumn
        
        Private column모바일 As Global.System.Data.DataColumn
        
        Private column반품보기 As Global.System.Data.DataColumn
        
        Private column반품삭제 As Global.System.Data.DataColumn
        
        Private column반품수정 As Global.System.Data.DataColumn
        
        Private column반품추가 As Global.System.Data.DataColumn
        
        Private column보고서보기 As Global.System.Data.DataColumn
        
        Private column보고서인쇄 As Global.System.Data.DataColumn
        
        Private column사용자ID As Global.System.Data.DataColumn
        
        Private column생산완료보기 As Global.System.Data.DataColumn
        
        Private column생산완료삭제 As Global.System.Data.DataColumn
        
        Private column생산완료수정 As Global.System.Data.DataColumn
        
        Private column생산완료추가 As Global.System.Data.DataColumn
        
        Private column생산의뢰보기 As Global.System.Data.DataColumn
        
        Private column생산의뢰삭제 As Global.System.Data.DataColumn
        
        Private column생산의뢰수정 As Global.System.Data.DataColumn
        
        Private column생산의뢰추가 As Global.System.Data.DataColumn
        
        Private column입금보기 As Global.System.Data.DataColumn
        
        Private column입금삭제 As Global.System.Data.DataColumn
        
        Private column입금수정 As Global.System.Data.DataColumn
        
        Private column입금추가 As Global.System.Data.DataColumn
        
        Private column출고보기 As Global.System.Data.DataColumn
        
        Private column출고삭제 As Global.System.Data.DataColumn
        
        Private column출고수정 As Global.System.Data.DataColumn
        
        Private column출고추가 As Global.System.Data.DataColumn
        
        Private column출금보기 As Global.System.Data.DataColumn
        
        Private column출금삭제 As Global.System.Data.DataColumn
        
        Private column출금수정 As Global.System.Data.DataColumn
        
        Private column출금추가 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "사용자권한"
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
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 사용자권한Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(사용자권한Row)
        End Function
    End Class
    
    Partial Public Class 사용자이름권한DataTable
        Inherits Global.System.Data.TypedTableBase(Of 사용자이름권한Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "사용자이름권한"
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
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event 사용자이름권한RowChanging As 사용자이름권한RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event 사용자이름권한RowChanged As 사용자이름권한RowChangeEventHandler
    End Class
    
    Partial Public Class 품목별년간월별매출집계표DataTable
        Inherits Global.System.Data.TypedTableBase(Of 품목별년간월별매출집계표Row)
        
        Private _column10월_수량 As Global.System.Data.DataColumn
        
        Private _column10월_판매액 As Global.System.Data.DataColumn
        
        Private _column11월_수량 As Global.System.Data.DataColumn
        
        Private _column11월_판매액 As Global.System.Data.DataColumn
        
        Private _column12월_수량 As Global.System.Data.DataColumn
        
        Private _column12월_판매액 As Global.System.Data.DataColumn
        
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
        
        Private column계정 As Global.System.Data.DataColumn
        
        Private column그룹 As Global.System.Data.DataColumn
        
        Private column단종 As Global.System.Data.DataColumn
        
        Private column수량소계 As Global.System.Data.DataColumn
        
        Private column아이템 As Global.System.Data.DataColumn
        
        Private column판매액소계 As Global.System.Data.DataColumn
        
        Private column품명 As Global.System.Data.DataColumn
        
        Private column품목코드 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "품목별년간월별매출집계표"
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
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event 품목별년간월별매출집계표RowChanging As 품목별년간월별매출집계표RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event 품목별년간월별매출집계표RowChanged As 품목별년간월별매출집계표RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event 품목별년간월별매출집계표RowDeleting As 품목별년간월별매출집계표RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event 품목별년간월별매출집계표RowDeleted As 품목별년간월별매출집계표RowChangeEventHandler
        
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
            Me._column1월_판매액 = MyBase.Columns("1월:판매액")
            Me._column2월_판매액 = MyBase.Columns("2월:판매액")
            Me._column3월_판매액 = MyBase.Columns("3월:판매액")
            Me._column4월_판매액 = MyBase.Columns("4월:판매액")
            Me._column5월_판매액 = MyBase.Columns("5월:판매액")
            Me._column6월_판매액 = MyBase.Columns("6월:판매액")
            Me._column7월_판매액 = MyBase.Columns("7월:판매액")
            Me._column8월_판매액 = MyBase.Columns("8월:판매액")
            Me._column9월_판매액 = MyBase.Columns("9월:판매액")
            Me._column10월_판매액 = MyBase.Columns("10월:판매액")
            Me._column11월_판매액 = MyBase.Columns("11월:판매액")
            Me._column12월_판매액 = MyBase.Columns("12월:판매액")
            Me.column판매액소계 = MyBase.Columns("판매액소계")
        End Sub
    End Class
    
    Partial Public Class 품목별년간월별매입집계표DataTable
        Inherits Global.System.Data.TypedTableBase(Of 품목별년간월별매입집계표Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(품목별년간월별매입집계표Row)
        End Function
    End Class
    
    Partial Public Class 업체별년간월별매출집계표DataTable
        Inherits Global.System.Data.TypedTableBase(Of 업체별년간월별매출집계표Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "업체별년간월별매출집계표"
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
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event 업체별년간월별매출집계표RowChanging As 업체별년간월별매출집계표RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event 업체별년간월별매출집계표RowChanged As 업체별년간월별매출집계표RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event 업체별년간월별매출집계표RowDeleting As 업체별년간월별매출집계표RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event 업체별년간월별매출집계표RowDeleted As 업체별년간월별매출집계표RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.column업체코드 = MyBase.Columns("업체코드")
            Me.column업체명 = MyBase.Columns("업체명")
            Me.column거래여부 = MyBase.Columns("거래여부")
            Me.column영업형태 = MyBase.Columns("영업형태")
            Me.column판매액소계 = MyBase.Columns("판매액소계")
            Me._column1월_판매액 = MyBase.Columns("1월:판매액")
            Me._column2월_판매액 = MyBase.Columns("2월:판매액")
            Me._column3월_판매액 = MyBase.Columns("3월:판매액")
            Me._column4월_판매액 = MyBase.Columns("4월:판매액")
            Me._column5월_판매액 = MyBase.Columns("5월:판매액")
            Me._column6월_판매액 = MyBase.Columns("6월:판매액")
            Me._column7월_판매액 = MyBase.Columns("7월:판매액")
            Me._column8월_판매액 = MyBase.Columns("8월:판매액")
            Me._column9월_판매액 = MyBase.Columns("9월:판매액")
            Me._column10월_판매액 = MyBase.Columns("10월:판매액")
            Me._column11월_판매액 = MyBase.Columns("11월:판매액")
            Me._column12월_판매액 = MyBase.Columns("12월:판매액")
            Me.column담당 = MyBase.Columns("담당")
        End Sub
    End Class
    
    Partial Public Class 업체별품목별연간월별매입집계표DataTable
        Inherits Global.System.Data.TypedTableBase(Of 업체별품목별연간월별매입집계표Row)
        
        Private _column10월_구매액 As Global.System.Data.DataColumn
        
        Private _column10월_수량 As Global.System.Data.DataColumn
        
        Private _column11월_구매액 As Global.System.Data.DataColumn
        
        Private _column11월_수량 As Global.System.Data.DataColumn
        
        Private _column12월_구매액 As Global.System.Data.DataColumn
        
        Private _column12월_수량 As Global.System.Data.DataColumn
        
        Private _column1월_구매액 As Global.System.Data.DataColumn
        
        Private _column1월_수량 As Global.System.Data.DataColumn
        
        Private _column2월_구매액 As Global.System.Data.DataColumn
        
        Private _column2월_수량 As Global.System.Data.DataColumn
        
        Private _column3월_구매액 As Global.System.Data.DataColumn
        
        Private _column3월_수량 As Global.System.Data.DataColumn
        
        Private _column4월_구매액 As Global.System.Data.DataColumn
        
        Private _column4월_수량 As Global.System.Data.DataColumn
        
        Private _column5월_구매액 As Global.System.Data.DataColumn
        
        Private _column5월_수량 As Global.System.Data.DataColumn
        
        Private _column6월_구매액 As Global.System.Data.DataColumn
        
        Private _column6월_수량 As Global.System.Data.DataColumn
        
        Private _column7월_구매액 As Global.System.Data.DataColumn
        
        Private _column7월_수량 As Global.System.Data.DataColumn
        
        Private _column8월_구매액 As Global.System.Data.DataColumn
        
        Private _column8월_수량 As Global.System.Data.DataColumn
        
        Private _column9월_구매액 As Global.System.Data.DataColumn
        
        Private _column9월_수량 As Global.System.Data.DataColumn
        
        Private column계정 As Global.System.Data.DataColumn
        
        Private column구매액소계 As Global.System.Data.DataColumn
        
        Private column그룹 As Global.System.Data.DataColumn
        
        Private column단종 As Global.System.Data.DataColumn
        
        Private column수량소계 As Global.System.Data.DataColumn
        
        Private column아이템 As Global.System.Data.DataColumn
        
        Private column품명 As Global.System.Data.DataColumn
        
        Private column품목코드 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "업체별품목별연간월별매입집계표"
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
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event 업체별품목별연간월별매입집계표RowChanging As 업체별품목별연간월별매입집계표RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event 업체별품목별연간월별매입집계표RowChanged As 업체별품목별연간월별매입집계표RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event 업체별품목별연간월별매입집계표RowDeleting As 업체별품목별연간월별매입집계표RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event 업체별품목별연간월별매입집계표RowDeleted As 업체별품목별연간월별매입집계표RowChangeEventHandler
    End Class
    
    Partial Public Class BOM품목코드리스트DataTable
        Inherits Global.System.Data.TypedTableBase(Of BOM품목코드리스트Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.column품목코드 = MyBase.Columns("품목코드")
            Me.column품명 = MyBase.Columns("품명")
            Me.column아이템 = MyBase.Columns("아이템")
            Me.column계정 = MyBase.Columns("계정")
            Me.column그룹 = MyBase.Columns("그룹")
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
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BOM품목코드리스트Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BOM품목코드리스트Row)
        End Function
    End Class
    
End Class
