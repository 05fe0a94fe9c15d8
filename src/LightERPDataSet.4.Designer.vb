Partial Public Class LightERPDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 사용자이름권한DataTable
        Inherits Global.System.Data.TypedTableBase(Of 사용자이름권한Row)
        
        Private column사용자명 As Global.System.Data.DataColumn
        
        Private column사용자ID As Global.System.Data.DataColumn
        
        Private column관리자 As Global.System.Data.DataColumn
        
        Private column기초자료보기 As Global.System.Data.DataColumn
        
        Private column기초자료추가 As Global.System.Data.DataColumn
        
        Private column보고서보기 As Global.System.Data.DataColumn
        
        Private column보고서인쇄 As Global.System.Data.DataColumn
        
        Private column내보내기 As Global.System.Data.DataColumn
        
        Private column가져오기 As Global.System.Data.DataColumn
        
        Private column매출보기 As Global.System.Data.DataColumn
        
        Private column매출추가 As Global.System.Data.DataColumn
        
        Private column매출수정 As Global.System.Data.DataColumn
        
        Private column매출삭제 As Global.System.Data.DataColumn
        
        Private column매입보기 As Global.System.Data.DataColumn
        
        Private column매입추가 As Global.System.Data.DataColumn
        
        Private column매입수정 As Global.System.Data.DataColumn
        
        Private column매입삭제 As Global.System.Data.DataColumn
        
        Private column구매발주보기 As Global.System.Data.DataColumn
        
        Private column구매발주추가 As Global.System.Data.DataColumn
        
        Private column구매발주수정 As Global.System.Data.DataColumn
        
        Private column구매발주삭제 As Global.System.Data.DataColumn
        
        Private column생산의뢰보기 As Global.System.Data.DataColumn
        
        Private column생산의뢰추가 As Global.System.Data.DataColumn
        
        Private column생산의뢰수정 As Global.System.Data.DataColumn
        
        Private column생산의뢰삭제 As Global.System.Data.DataColumn
        
        Private column생산완료보기 As Global.System.Data.DataColumn
        
        Private column생산완료추가 As Global.System.Data.DataColumn
        
        Private column생산완료수정 As Global.System.Data.DataColumn
        
        Private column생산완료삭제 As Global.System.Data.DataColumn
        
        Private column반품보기 As Global.System.Data.DataColumn
        
        Private column반품추가 As Global.System.Data.DataColumn
        
        Private column반품수정 As Global.System.Data.DataColumn
        
        Private column반품삭제 As Global.System.Data.DataColumn
        
        Private column출고보기 As Global.System.Data.DataColumn
        
        Private column출고추가 As Global.System.Data.DataColumn
        
        Private column출고수정 As Global.System.Data.DataColumn
        
        Private column출고삭제 As Global.System.Data.DataColumn
        
        Private column입금보기 As Global.System.Data.DataColumn
        
        Private column입금추가 As Global.System.Data.DataColumn
        
        Private column입금수정 As Global.System.Data.DataColumn
        
        Private column입금삭제 As Global.System.Data.DataColumn
        
        Private column출금보기 As Global.System.Data.DataColumn
        
        Private column출금추가 As Global.System.Data.DataColumn
        
        Private column출금수정 As Global.System.Data.DataColumn
        
        Private column출금삭제 As Global.System.Data.DataColumn
        
        Private column매출처추가수정 As Global.System.Data.DataColumn
        
        Private column매입처추가수정 As Global.System.Data.DataColumn
        
        Private column모바일 As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event 사용자이름권한RowDeleting As 사용자이름권한RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event 사용자이름권한RowDeleted As 사용자이름권한RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub Add사용자이름권한Row(ByVal row As 사용자이름권한Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function Add사용자이름권한Row( _
                    ByVal 사용자명 As String,  _
                    ByVal 사용자ID As String,  _
                    ByVal 관리자 As Boolean,  _
                    ByVal 기초자료보기 As Boolean,  _
                    ByVal 기초자료추가 As Boolean,  _
                    ByVal 보고서보기 As Boolean,  _
                    ByVal 보고서인쇄 As Boolean,  _
                    ByVal 내보내기 As Boolean,  _
                    ByVal 가져오기 As Boolean,  _
                    ByVal 매출보기 As Boolean,  _
                    ByVal 매출추가 As Boolean,  _
                    ByVal 매출수정 As Boolean,  _
                    ByVal 매출삭제 As Boolean,  _
                    ByVal 매입보기 As Boolean,  _
                    ByVal 매입추가 As Boolean,  _
                    ByVal 매입수정 As Boolean,  _
                    ByVal 매입삭제 As Boolean,  _
                    ByVal 구매발주보기 As Boolean,  _
                    ByVal 구매발주추가 As Boolean,  _
                    ByVal 구매발주수정 As Boolean,  _
                    ByVal 구매발주삭제 As Boolean,  _
                    ByVal 생산의뢰보기 As Boolean,  _
                    ByVal 생산의뢰추가 As Boolean,  _
                    ByVal 생산의뢰수정 As Boolean,  _
                    ByVal 생산의뢰삭제 As Boolean,  _
                    ByVal 생산완료보기 As Boolean,  _
                    ByVal 생산완료추가 As Boolean,  _
                    ByVal 생산완료수정 As Boolean,  _
                    ByVal 생산완료삭제 As Boolean,  _
                    ByVal 반품보기 As Boolean,  _
                    ByVal 반품추가 As Boolean,  _
                    ByVal 반품수정 As Boolean,  _
                    ByVal 반품삭제 As Boolean,  _
                    ByVal 출고보기 As Boolean,  _
                    ByVal 출고추가 As Boolean,  _
                    ByVal 출고수정 As Boolean,  _
                    ByVal 출고삭제 As Boolean,  _
                    ByVal 입금보기 As Boolean,  _
                    ByVal 입금추가 As Boolean,  _
                    ByVal 입금수정 As Boolean,  _
                    ByVal 입금삭제 As Boolean,  _
                    ByVal 출금보기 As Boolean,  _
                    ByVal 출금추가 As Boolean,  _
                    ByVal 출금수정 As Boolean,  _
                    ByVal 출금삭제 As Boolean,  _
                    ByVal 매출처추가수정 As Boolean,  _
                    ByVal 매입처추가수정 As Boolean,  _
                    ByVal 모바일 As Boolean) As 사용자이름권한Row
            Dim r0 As 사용자이름권한Row = CType(Me.NewRow,사용자이름권한Row)
            Dim columnValuesArray() As Object = New Object() {사용자명, 사용자ID, 관리자, 기초자료보기, 기초자료추가, 보고서보기, 보고서인쇄, 내보내기, 가져오기, 매출보기, 매출추가, 매출수정, 매출삭제, 매입보기, 매입추가, 매입수정, 매입삭제, 구매발주보기, 구매발주추가, 구매발주수정, 구매발주삭제, 생산의뢰보기, 생산의뢰추가, 생산의뢰수정, 생산의뢰삭제, 생산완료보기, 생산완료추가, 생산완료수정, 생산완료삭제, 반품보기, 반품추가, 반품수정, 반품삭제, 출고보기, 출고추가, 출고수정, 출고삭제, 입금보기, 입금추가, 입금수정, 입금삭제, 출금보기, 출금추가, 출금수정, 출금삭제, 매출처추가수정, 매입처추가수정, 모바일}
            r0.ItemArray = columnValuesArray
            Me.Rows.Add(r0)
            Return r0
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function FindBy사용자ID(ByVal 사용자ID As String) As 사용자이름권한Row
            Return CType(Me.Rows.Find(New Object() {사용자ID}),사용자이름권한Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 사용자이름권한DataTable = CType(MyBase.Clone,사용자이름권한DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 사용자이름권한DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.column사용자명 = MyBase.Columns("사용자명")
            Me.column사용자ID = MyBase.Columns("사용자ID")
            Me.column관리자 = MyBase.Columns("관리자")
            Me.column기초자료보기 = MyBase.Columns("기초자료보기")
            Me.column기초자료추가 = MyBase.Columns("기초자료추가")
            Me.column보고서보기 = MyBase.Columns("보고서보기")
            Me.column보고서인쇄 = MyBase.Columns("보고서인쇄")
            Me.column내보내기 = MyBase.Columns("내보내기")
            Me.column가져오기 = MyBase.Columns("가져오기")
            Me.column매출보기 = MyBase.Columns("매출보기")
            Me.column매출추가 = MyBase.Columns("매출추가")
            Me.column매출수정 = MyBase.Columns("매출수정")
            Me.column매출삭제 = MyBase.Columns("매출삭제")
            Me.column매입보기 = MyBase.Columns("매입보기")
            Me.column매입추가 = MyBase.Columns("매입추가")
            Me.column매입수정 = MyBase.Columns("매입수정")
            Me.column매입삭제 = MyBase.Columns("매입삭제")
            Me.column구매발주보기 = MyBase.Columns("구매발주보기")
            Me.column구매발주추가 = MyBase.Columns("구매발주추가")
            Me.column구매발주수정 = MyBase.Columns("구매발주수정")
            Me.column구매발주삭제 = MyBase.Columns("구매발주삭제")
            Me.column생산의뢰보기 = MyBase.Columns("생산의뢰보기")
            Me.column생산의뢰추가 = MyBase.Columns("생산의뢰추가")
            Me.column생산의뢰수정 = MyBase.Columns("생산의뢰수정")
            Me.column생산의뢰삭제 = MyBase.Columns("생산의뢰삭제")
            Me.column생산완료보기 = MyBase.Columns("생산완료보기")
            Me.column생산완료추가 = MyBase.Columns("생산완료추가")
            Me.column생산완료수정 = MyBase.Columns("생산완료수정")
            Me.column생산완료삭제 = MyBase.Columns("생산완료삭제")
            Me.column반품보기 = MyBase.Columns("반품보기")
            Me.column반품추가 = MyBase.Columns("반품추가")
            Me.column반품수정 = MyBase.Columns("반품수정")
            Me.column반품삭제 = MyBase.Columns("반품삭제")
            Me.column출고보기 = MyBase.Columns("출고보기")
            Me.column출고추가 = MyBase.Columns("출고추가")
            Me.column출고수정 = MyBase.Columns("출고수정")
            Me.column출고삭제 = MyBase.Columns("출고삭제")
            Me.column입금보기 = MyBase.Columns("입금보기")
            Me.column입금추가 = MyBase.Columns("입금추가")
            Me.column입금수정 = MyBase.Columns("입금수정")
            Me.column입금삭제 = MyBase.Columns("입금삭제")
            Me.column출금보기 = MyBase.Columns("출금보기")
            Me.column출금추가 = MyBase.Columns("출금추가")
            Me.column출금수정 = MyBase.Columns("출금수정")
            Me.column출금삭제 = MyBase.Columns("출금삭제")
            Me.column매출처추가수정 = MyBase.Columns("매출처추가수정")
            Me.column매입처추가수정 = MyBase.Columns("매입처추가수정")
            Me.column모바일 = MyBase.Columns("모바일")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.column사용자명 = New Global.System.Data.DataColumn("사용자명", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column사용자명)
            Me.column사용자ID = New Global.System.Data.DataColumn("사용자ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column사용자ID)
            Me.column관리자 = New Global.System.Data.DataColumn("관리자", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column관리자)
            Me.column기초자료보기 = New Global.System.Data.DataColumn("기초자료보기", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column기초자료보기)
            Me.column기초자료추가 = New Global.System.Data.DataColumn("기초자료추가", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column기초자료추가)
            Me.column보고서보기 = New Global.System.Data.DataColumn("보고서보기", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column보고서보기)
            Me.column보고서인쇄 = New Global.System.Data.DataColumn("보고서인쇄", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column보고서인쇄)
            Me.column내보내기 = New Global.System.Data.DataColumn("내보내기", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column내보내기)
            Me.column가져오기 = New Global.System.Data.DataColumn("가져오기", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column가져오기)
            Me.column매출보기 = New Global.System.Data.DataColumn("매출보기", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column매출보기)
            Me.column매출추가 = New Global.System.Data.DataColumn("매출추가", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column매출추가)
            Me.column매출수정 = New Global.System.Data.DataColumn("매출수정", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column매출수정)
            Me.column매출삭제 = New Global.System.Data.DataColumn("매출삭제", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column매출삭제)
            Me.column매입보기 = New Global.System.Data.DataColumn("매입보기", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column매입보기)
            Me.column매입추가 = New Global.System.Data.DataColumn("매입추가", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column매입추가)
            Me.column매입수정 = New Global.System.Data.DataColumn("매입수정", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column매입수정)
            Me.column매입삭제 = New Global.System.Data.DataColumn("매입삭제", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column매입삭제)
            Me.column구매발주보기 = New Global.System.Data.DataColumn("구매발주보기", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column구매발주보기)
            Me.column구매발주추가 = New Global.System.Data.DataColumn("구매발주추가", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column구매발주추가)
            Me.column구매발주수정 = New Global.System.Data.DataColumn("구매발주수정", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column구매발주수정)
            Me.column구매발주삭제 = New Global.System.Data.DataColumn("구매발주삭제", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column구매발주삭제)
            Me.column생산의뢰보기 = New Global.System.Data.DataColumn("생산의뢰보기", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column생산의뢰보기)
            Me.column생산의뢰추가 = New Global.System.Data.DataColumn("생산의뢰추가", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column생산의뢰추가)
            Me.column생산의뢰수정 = New Global.System.Data.DataColumn("생산의뢰수정", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column생산의뢰수정)
            Me.column생산의뢰삭제 = New Global.System.Data.DataColumn("생산의뢰삭제", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column생산의뢰삭제)
            Me.column생산완료보기 = New Global.System.Data.DataColumn("생산완료보기", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column생산완료보기)
            Me.column생산완료추가 = New Global.System.Data.DataColumn("생산완료추가", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column생산완료추가)
            Me.column생산완료수정 = New Global.System.Data.DataColumn("생산완료수정", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column생산완료수정)
            Me.column생산완료삭제 = New Global.System.Data.DataColumn("생산완료삭제", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column생산완료삭제)
            Me.column반품보기 = New Global.System.Data.DataColumn("반품보기", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column반품보기)
            Me.column반품추가 = New Global.System.Data.DataColumn("반품추가", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column반품추가)
            Me.column반품수정 = New Global.System.Data.DataColumn("반품수정", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column반품수정)
            Me.column반품삭제 = New Global.System.Data.DataColumn("반품삭제", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column반품삭제)
            Me.column출고보기 = New Global.System.Data.DataColumn("출고보기", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column출고보기)
            Me.column출고추가 = New Global.System.Data.DataColumn("출고추가", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column출고추가)
            Me.column출고수정 = New Global.System.Data.DataColumn("출고수정", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column출고수정)
            Me.column출고삭제 = New Global.System.Data.DataColumn("출고삭제", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column출고삭제)
            Me.column입금보기 = New Global.System.Data.DataColumn("입금보기", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column입금보기)
            Me.column입금추가 = New Global.System.Data.DataColumn("입금추가", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column입금추가)
            Me.column입금수정 = New Global.System.Data.DataColumn("입금수정", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column입금수정)
            Me.column입금삭제 = New Global.System.Data.DataColumn("입금삭제", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column입금삭제)
            Me.column출금보기 = New Global.System.Data.DataColumn("출금보기", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column출금보기)
            Me.column출금추가 = New Global.System.Data.DataColumn("출금추가", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column출금추가)
            Me.column출금수정 = New Global.System.Data.DataColumn("출금수정", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column출금수정)
            Me.column출금삭제 = New Global.System.Data.DataColumn("출금삭제", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column출금삭제)
            Me.column매출처추가수정 = New Global.System.Data.DataColumn("매출처추가수정", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column매출처추가수정)
            Me.column매입처추가수정 = New Global.System.Data.DataColumn("매입처추가수정", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column매입처추가수정)
            Me.column모바일 = New Global.System.Data.DataColumn("모바일", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column모바일)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.column사용자ID}, true))
            Me.column사용자명.MaxLength = 20
            Me.column사용자ID.AllowDBNull = false
            Me.column사용자ID.Unique = true
            Me.column사용자ID.MaxLength = 15
            Me.column관리자.AllowDBNull = false
            Me.column기초자료보기.AllowDBNull = false
            Me.column기초자료추가.AllowDBNull = false
            Me.column보고서보기.AllowDBNull = false
            Me.column보고서인쇄.AllowDBNull = false
            Me.column내보내기.AllowDBNull = false
            Me.column가져오기.AllowDBNull = false
            Me.column매출보기.AllowDBNull = false
            Me.column매출추가.AllowDBNull = false
            Me.column매출수정.AllowDBNull = false
            Me.column매출삭제.AllowDBNull = false
            Me.column매입보기.AllowDBNull = false
            Me.column매입추가.AllowDBNull = false
            Me.column매입수정.AllowDBNull = false
            Me.column매입삭제.AllowDBNull = false
            Me.column구매발주보기.AllowDBNull = false
            Me.column구매발주추가.AllowDBNull = false
            Me.column구매발주수정.AllowDBNull = false
            Me.column구매발주삭제.AllowDBNull = false
            Me.column생산의뢰보기.AllowDBNull = false
            Me.column생산의뢰추가.AllowDBNull = false
            Me.column생산의뢰수정.AllowDBNull = false
            Me.column생산의뢰삭제.AllowDBNull = false
            Me.column생산완료보기.AllowDBNull = false
            Me.column생산완료추가.AllowDBNull = false
            Me.column생산완료수정.AllowDBNull = false
            Me.column생산완료삭제.AllowDBNull = false
            Me.column반품보기.AllowDBNull = false
            Me.column반품추가.AllowDBNull = false
            Me.column반품수정.AllowDBNull = false
            Me.column반품삭제.AllowDBNull = false
            Me.column출고보기.AllowDBNull = false
            Me.column출고추가.AllowDBNull = false
            Me.column출고수정.AllowDBNull = false
            Me.column출고삭제.AllowDBNull = false
            Me.column입금보기.AllowDBNull = false
            Me.column입금추가.AllowDBNull = false
            Me.column입금수정.AllowDBNull = false
            Me.column입금삭제.AllowDBNull = false
            Me.column출금보기.AllowDBNull = false
            Me.column출금추가.AllowDBNull = false
            Me.column출금수정.AllowDBNull = false
            Me.column출금삭제.AllowDBNull = false
            Me.column매출처추가수정.AllowDBNull = false
            Me.column매입처추가수정.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function New사용자이름권한Row() As 사용자이름권한Row
            Return CType(Me.NewRow,사용자이름권한Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 사용자이름권한Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(사용자이름권한Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.사용자이름권한RowChangedEvent) Is Nothing) Then
                RaiseEvent 사용자이름권한RowChanged(Me, New 사용자이름권한RowChangeEvent(CType(e.Row,사용자이름권한Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.사용자이름권한RowChangingEvent) Is Nothing) Then
                RaiseEvent 사용자이름권한RowChanging(Me, New 사용자이름권한RowChangeEvent(CType(e.Row,사용자이름권한Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.사용자이름권한RowDeletedEvent) Is Nothing) Then
                RaiseEvent 사용자이름권한RowDeleted(Me, New 사용자이름권한RowChangeEvent(CType(e.Row,사용자이름권한Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.사용자이름권한RowDeletingEvent) Is Nothing) Then
                RaiseEvent 사용자이름권한RowDeleting(Me, New 사용자이름권한RowChangeEvent(CType(e.Row,사용자이름권한Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub Remove사용자이름권한Row(ByVal row As 사용자이름권한Row)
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
            attribute2.FixedValue = "사용자이름권한DataTable"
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
    
End Class
