Partial Public Class LightERPDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.table매출처코드 = CType(MyBase.Tables("매출처코드"),매출처코드DataTable)
        If (initTable = true) Then
            If (Not (Me.table매출처코드) Is Nothing) Then
                Me.table매출처코드.InitVars
            End If
        End If
        Me.table매입처코드 = CType(MyBase.Tables("매입처코드"),매입처코드DataTable)
        If (initTable = true) Then
            If (Not (Me.table매입처코드) Is Nothing) Then
                Me.table매입처코드.InitVars
            End If
        End If
        Me.table품목코드 = CType(MyBase.Tables("품목코드"),품목코드DataTable)
        If (initTable = true) Then
            If (Not (Me.table품목코드) Is Nothing) Then
                Me.table품목코드.InitVars
            End If
        End If
        Me.table현장code = CType(MyBase.Tables("현장code"),현장codeDataTable)
        If (initTable = true) Then
            If (Not (Me.table현장code) Is Nothing) Then
                Me.table현장code.InitVars
            End If
        End If
        Me.tableClientInfoList_Mech = CType(MyBase.Tables("ClientInfoList_Mech"),ClientInfoList_MechDataTable)
        If (initTable = true) Then
            If (Not (Me.tableClientInfoList_Mech) Is Nothing) Then
                Me.tableClientInfoList_Mech.InitVars
            End If
        End If
        Me.tableClientInfoList_Norravia = CType(MyBase.Tables("ClientInfoList_Norravia"),ClientInfoList_NorraviaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableClientInfoList_Norravia) Is Nothing) Then
                Me.tableClientInfoList_Norravia.InitVars
            End If
        End If
        Me.table일발주리스트 = CType(MyBase.Tables("일발주리스트"),일발주리스트DataTable)
        If (initTable = true) Then
            If (Not (Me.table일발주리스트) Is Nothing) Then
                Me.table일발주리스트.InitVars
            End If
        End If
        Me.table일출금리스트 = CType(MyBase.Tables("일출금리스트"),일출금리스트DataTable)
        If (initTable = true) Then
            If (Not (Me.table일출금리스트) Is Nothing) Then
                Me.table일출금리스트.InitVars
            End If
        End If
        Me.table출금디테일 = CType(MyBase.Tables("출금디테일"),출금디테일DataTable)
        If (initTable = true) Then
            If (Not (Me.table출금디테일) Is Nothing) Then
                Me.table출금디테일.InitVars
            End If
        End If
        Me.table금종 = CType(MyBase.Tables("금종"),금종DataTable)
        If (initTable = true) Then
            If (Not (Me.table금종) Is Nothing) Then
                Me.table금종.InitVars
            End If
        End If
        Me.table매출반품일리스트 = CType(MyBase.Tables("매출반품일리스트"),매출반품일리스트DataTable)
        If (initTable = true) Then
            If (Not (Me.table매출반품일리스트) Is Nothing) Then
                Me.table매출반품일리스트.InitVars
            End If
        End If
        Me.table매출반품디테일 = CType(MyBase.Tables("매출반품디테일"),매출반품디테일DataTable)
        If (initTable = true) Then
            If (Not (Me.table매출반품디테일) Is Nothing) Then
                Me.table매출반품디테일.InitVars
            End If
        End If
        Me.table일입금리스트 = CType(MyBase.Tables("일입금리스트"),일입금리스트DataTable)
        If (initTable = true) Then
            If (Not (Me.table일입금리스트) Is Nothing) Then
                Me.table일입금리스트.InitVars
            End If
        End If
        Me.table입금디테일 = CType(MyBase.Tables("입금디테일"),입금디테일DataTable)
        If (initTable = true) Then
            If (Not (Me.table입금디테일) Is Nothing) Then
                Me.table입금디테일.InitVars
            End If
        End If
        Me.table일생산의뢰리스트 = CType(MyBase.Tables("일생산의뢰리스트"),일생산의뢰리스트DataTable)
        If (initTable = true) Then
            If (Not (Me.table일생산의뢰리스트) Is Nothing) Then
                Me.table일생산의뢰리스트.InitVars
            End If
        End If
        Me.table일생산완료리스트 = CType(MyBase.Tables("일생산완료리스트"),일생산완료리스트DataTable)
        If (initTable = true) Then
            If (Not (Me.table일생산완료리스트) Is Nothing) Then
                Me.table일생산완료리스트.InitVars
            End If
        End If
        Me.table부서ID = CType(MyBase.Tables("부서ID"),부서IDDataTable)
        If (initTable = true) Then
            If (Not (Me.table부서ID) Is Nothing) Then
                Me.table부서ID.InitVars
            End If
        End If
        Me.table일안정기사용리스트 = CType(MyBase.Tables("일안정기사용리스트"),일안정기사용리스트DataTable)
        If (initTable = true) Then
            If (Not (Me.table일안정기사용리스트) Is Nothing) Then
                Me.table일안정기사용리스트.InitVars
            End If
        End If
        Me.table안정기사용디테일 = CType(MyBase.Tables("안정기사용디테일"),안정기사용디테일DataTable)
        If (initTable = true) Then
            If (Not (Me.table안정기사용디테일) Is Nothing) Then
                Me.table안정기사용디테일.InitVars
            End If
        End If
        Me.table일출고리스트 = CType(MyBase.Tables("일출고리스트"),일출고리스트DataTable)
        If (initTable = true) Then
            If (Not (Me.table일출고리스트) Is Nothing) Then
                Me.table일출고리스트.InitVars
            End If
        End If
        Me.table출고디테일 = CType(MyBase.Tables("출고디테일"),출고디테일DataTable)
        If (initTable = true) Then
            If (Not (Me.table출고디테일) Is Nothing) Then
                Me.table출고디테일.InitVars
            End If
        End If
        Me.table월간일별매출현황 = CType(MyBase.Tables("월간일별매출현황"),월간일별매출현황DataTable)
        If (initTable = true) Then
            If (Not (Me.table월간일별매출현황) Is Nothing) Then
                Me.table월간일별매출현황.InitVars
            End If
        End If
        Me.table년간월별매출현황 = CType(MyBase.Tables("년간월별매출현황"),년간월별매출현황DataTable)
        If (initTable = true) Then
            If (Not (Me.table년간월별매출현황) Is Nothing) Then
                Me.table년간월별매출현황.InitVars
            End If
        End If
        Me.table월간일별구매현황 = CType(MyBase.Tables("월간일별구매현황"),월간일별구매현황DataTable)
        If (initTable = true) Then
            If (Not (Me.table월간일별구매현황) Is Nothing) Then
                Me.table월간일별구매현황.InitVars
            End If
        End If
        Me.table일구매리스트 = CType(MyBase.Tables("일구매리스트"),일구매리스트DataTable)
        If (initTable = true) Then
            If (Not (Me.table일구매리스트) Is Nothing) Then
                Me.table일구매리스트.InitVars
            End If
        End If
        Me.table구매디테일 = CType(MyBase.Tables("구매디테일"),구매디테일DataTable)
        If (initTable = true) Then
            If (Not (Me.table구매디테일) Is Nothing) Then
                Me.table구매디테일.InitVars
            End If
        End If
        Me.table업체검색생산의뢰 = CType(MyBase.Tables("업체검색생산의뢰"),업체검색생산의뢰DataTable)
        If (initTable = true) Then
            If (Not (Me.table업체검색생산의뢰) Is Nothing) Then
                Me.table업체검색생산의뢰.InitVars
            End If
        End If
        Me.table매출처정보조회 = CType(MyBase.Tables("매출처정보조회"),매출처정보조회DataTable)
        If (initTable = true) Then
            If (Not (Me.table매출처정보조회) Is Nothing) Then
                Me.table매출처정보조회.InitVars
            End If
        End If
        Me.table월간일별생산의뢰현황 = CType(MyBase.Tables("월간일별생산의뢰현황"),월간일별생산의뢰현황DataTable)
        If (initTable = true) Then
            If (Not (Me.table월간일별생산의뢰현황) Is Nothing) Then
                Me.table월간일별생산의뢰현황.InitVars
            End If
        End If
        Me.table월간일별생산완료현황 = CType(MyBase.Tables("월간일별생산완료현황"),월간일별생산완료현황DataTable)
        If (initTable = true) Then
            If (Not (Me.table월간일별생산완료현황) Is Nothing) Then
                Me.table월간일별생산완료현황.InitVars
            End If
        End If
        Me.table사용자 = CType(MyBase.Tables("사용자"),사용자DataTable)
        If (initTable = true) Then
            If (Not (Me.table사용자) Is Nothing) Then
                Me.table사용자.InitVars
            End If
        End If
        Me.table생산의뢰디테일 = CType(MyBase.Tables("생산의뢰디테일"),생산의뢰디테일DataTable)
        If (initTable = true) Then
            If (Not (Me.table생산의뢰디테일) Is Nothing) Then
                Me.table생산의뢰디테일.InitVars
            End If
        End If
        Me.table생산완료디테일 = CType(MyBase.Tables("생산완료디테일"),생산완료디테일DataTable)
        If (initTable = true) Then
            If (Not (Me.table생산완료디테일) Is Nothing) Then
                Me.table생산완료디테일.InitVars
            End If
        End If
        Me.table업체검색구매발주 = CType(MyBase.Tables("업체검색구매발주"),업체검색구매발주DataTable)
        If (initTable = true) Then
            If (Not (Me.table업체검색구매발주) Is Nothing) Then
                Me.table업체검색구매발주.InitVars
            End If
        End If
        Me.table구매발주디테일 = CType(MyBase.Tables("구매발주디테일"),구매발주디테일DataTable)
        If (initTable = true) Then
            If (Not (Me.table구매발주디테일) Is Nothing) Then
                Me.table구매발주디테일.InitVars
            End If
        End If
        Me.table매입처정보조회 = CType(MyBase.Tables("매입처정보조회"),매입처정보조회DataTable)
        If (initTable = true) Then
            If (Not (Me.table매입처정보조회) Is Nothing) Then
                Me.table매입처정보조회.InitVars
            End If
        End If
        Me.table계정목록 = CType(MyBase.Tables("계정목록"),계정목록DataTable)
        If (initTable = true) Then
            If (Not (Me.table계정목록) Is Nothing) Then
                Me.table계정목록.InitVars
            End If
        End If
        Me.table그룹목록 = CType(MyBase.Tables("그룹목록"),그룹목록DataTable)
        If (initTable = true) Then
            If (Not (Me.table그룹목록) Is Nothing) Then
                Me.table그룹목록.InitVars
            End If
        End If
        Me.table아이템목록 = CType(MyBase.Tables("아이템목록"),아이템목록DataTable)
        If (initTable = true) Then
            If (Not (Me.table아이템목록) Is Nothing) Then
                Me.table아이템목록.InitVars
            End If
        End If
        Me.table이전거래단가조회 = CType(MyBase.Tables("이전거래단가조회"),이전거래단가조회DataTable)
        If (initTable = true) Then
            If (Not (Me.table이전거래단가조회) Is Nothing) Then
                Me.table이전거래단가조회.InitVars
            End If
        End If
        Me.table사용자권한 = CType(MyBase.Tables("사용자권한"),사용자권한DataTable)
        If (initTable = true) Then
            If (Not (Me.table사용자권한) Is Nothing) Then
                Me.table사용자권한.InitVars
            End If
        End If
        Me.table사용자이름권한 = CType(MyBase.Tables("사용자이름권한"),사용자이름권한DataTable)
        If (initTable = true) Then
            If (Not (Me.table사용자이름권한) Is Nothing) Then
                Me.table사용자이름권한.InitVars
            End If
        End If
        Me.table품목별년간월별매출집계표 = CType(MyBase.Tables("품목별년간월별매출집계표"),품목별년간월별매출집계표DataTable)
        If (initTable = true) Then
            If (Not (Me.table품목별년간월별매출집계표) Is Nothing) Then
                Me.table품목별년간월별매출집계표.InitVars
            End If
        End If
        Me.table품목별년간월별매입집계표 = CType(MyBase.Tables("품목별년간월별매입집계표"),품목별년간월별매입집계표DataTable)
        If (initTable = true) Then
            If (Not (Me.table품목별년간월별매입집계표) Is Nothing) Then
                Me.table품목별년간월별매입집계표.InitVars
            End If
        End If
        Me.table업체별년간월별매출집계표 = CType(MyBase.Tables("업체별년간월별매출집계표"),업체별년간월별매출집계표DataTable)
        If (initTable = true) Then
            If (Not (Me.table업체별년간월별매출집계표) Is Nothing) Then
                Me.table업체별년간월별매출집계표.InitVars
            End If
        End If
        Me.table업체별년간월별매입집계표 = CType(MyBase.Tables("업체별년간월별매입집계표"),업체별년간월별매입집계표DataTable)
        If (initTable = true) Then
            If (Not (Me.table업체별년간월별매입집계표) Is Nothing) Then
                Me.table업체별년간월별매입집계표.InitVars
            End If
        End If
        Me.table업체별품목별연간월별매출집계표 = CType(MyBase.Tables("업체별품목별연간월별매출집계표"),업체별품목별연간월별매출집계표DataTable)
        If (initTable = true) Then
            If (Not (Me.table업체별품목별연간월별매출집계표) Is Nothing) Then
                Me.table업체별품목별연간월별매출집계표.InitVars
            End If
        End If
        Me.table업체별품목별연간월별매입집계표 = CType(MyBase.Tables("업체별품목별연간월별매입집계표"),업체별품목별연간월별매입집계표DataTable)
        If (initTable = true) Then
            If (Not (Me.table업체별품목별연간월별매입집계표) Is Nothing) Then
                Me.table업체별품목별연간월별매입집계표.InitVars
            End If
        End If
        Me.tableBOM품목코드리스트 = CType(MyBase.Tables("BOM품목코드리스트"),BOM품목코드리스트DataTable)
        If (initTable = true) Then
            If (Not (Me.tableBOM품목코드리스트) Is Nothing) Then
                Me.tableBOM품목코드리스트.InitVars
            End If
        End If
        Me.tableBOM자재코드리스트 = CType(MyBase.Tables("BOM자재코드리스트"),BOM자재코드리스트DataTable)
        If (initTable = true) Then
            If (Not (Me.tableBOM자재코드리스트) Is Nothing) Then
                Me.tableBOM자재코드리스트.InitVars
            End If
        End If
        Me.table구매발주잔량리스트 = CType(MyBase.Tables("구매발주잔량리스트"),구매발주잔량리스트DataTable)
        If (initTable = true) Then
            If (Not (Me.table구매발주잔량리스트) Is Nothing) Then
                Me.table구매발주잔량리스트.InitVars
            End If
        End If
        Me.table업체월간매출리스트 = CType(MyBase.Tables("업체월간매출리스트"),업체월간매출리스트DataTable)
        If (initTable = true) Then
            If (Not (Me.table업체월간매출리스트) Is Nothing) Then
                Me.table업체월간매출리스트.InitVars
            End If
        End If
        Me.table업체월간매입리스트 = CType(MyBase.Tables("업체월간매입리스트"),업체월간매입리스트DataTable)
        If (initTable = true) Then
            If (Not (Me.table업체월간매입리스트) Is Nothing) Then
                Me.table업체월간매입리스트.InitVars
            End If
        End If
        Me.table생산의뢰잔량리스트 = CType(MyBase.Tables("생산의뢰잔량리스트"),생산의뢰잔량리스트DataTable)
        If (initTable = true) Then
            If (Not (Me.table생산의뢰잔량리스트) Is Nothing) Then
                Me.table생산의뢰잔량리스트.InitVars
            End If
        End If
        Me.table매출디테일 = CType(MyBase.Tables("매출디테일"),매출디테일DataTable)
        If (initTable = true) Then
            If (Not (Me.table매출디테일) Is Nothing) Then
                Me.table매출디테일.InitVars
            End If
        End If
        Me.table일매출리스트 = CType(MyBase.Tables("일매출리스트"),일매출리스트DataTable)
        If (initTable = true) Then
            If (Not (Me.table일매출리스트) Is Nothing) Then
                Me.table일매출리스트.InitVars
            End If
        End If
        Me.tableBOM전체리스트 = CType(MyBase.Tables("BOM전체리스트"),BOM전체리스트DataTable)
        If (initTable = true) Then
            If (Not (Me.tableBOM전체리스트) Is Nothing) Then
                Me.tableBOM전체리스트.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "LightERPDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/LightERPDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.table매출처코드 = New 매출처코드DataTable()
        MyBase.Tables.Add(Me.table매출처코드)
        Me.table매입처코드 = New 매입처코드DataTable()
        MyBase.Tables.Add(Me.table매입처코드)
        Me.table품목코드 = New 품목코드DataTable()
        MyBase.Tables.Add(Me.table품목코드)
        Me.table현장code = New 현장codeDataTable()
        MyBase.Tables.Add(Me.table현장code)
        Me.tableClientInfoList_Mech = New ClientInfoList_MechDataTable()
        MyBase.Tables.Add(Me.tableClientInfoList_Mech)
        Me.tableClientInfoList_Norravia = New ClientInfoList_NorraviaDataTable()
        MyBase.Tables.Add(Me.tableClientInfoList_Norravia)
        Me.table일발주리스트 = New 일발주리스트DataTable()
        MyBase.Tables.Add(Me.table일발주리스트)
        Me.table일출금리스트 = New 일출금리스트DataTable()
        MyBase.Tables.Add(Me.table일출금리스트)
        Me.table출금디테일 = New 출금디테일DataTable()
        MyBase.Tables.Add(Me.table출금디테일)
        Me.table금종 = New 금종DataTable()
        MyBase.Tables.Add(Me.table금종)
        Me.table매출반품일리스트 = New 매출반품일리스트DataTable()
        MyBase.Tables.Add(Me.table매출반품일리스트)
        Me.table매출반품디테일 = New 매출반품디테일DataTable()
        MyBase.Tables.Add(Me.table매출반품디테일)
        Me.table일입금리스트 = New 일입금리스트DataTable()
        MyBase.Tables.Add(Me.table일입금리스트)
        Me.table입금디테일 = New 입금디테일DataTable()
        MyBase.Tables.Add(Me.table입금디테일)
        Me.table일생산의뢰리스트 = New 일생산의뢰리스트DataTable()
        MyBase.Tables.Add(Me.table일생산의뢰리스트)
        Me.table일생산완료리스트 = New 일생산완료리스트DataTable()
        MyBase.Tables.Add(Me.table일생산완료리스트)
        Me.table부서ID = New 부서IDDataTable()
        MyBase.Tables.Add(Me.table부서ID)
        Me.table일안정기사용리스트 = New 일안정기사용리스트DataTable()
        MyBase.Tables.Add(Me.table일안정기사용리스트)
        Me.table안정기사용디테일 = New 안정기사용디테일DataTable()
        MyBase.Tables.Add(Me.table안정기사용디테일)
        Me.table일출고리스트 = New 일출고리스트DataTable()
        MyBase.Tables.Add(Me.table일출고리스트)
        Me.table출고디테일 = New 출고디테일DataTable()
        MyBase.Tables.Add(Me.table출고디테일)
        Me.table월간일별매출현황 = New 월간일별매출현황DataTable()
        MyBase.Tables.Add(Me.table월간일별매출현황)
        Me.table년간월별매출현황 = New 년간월별매출현황DataTable()
        MyBase.Tables.Add(Me.table년간월별매출현황)
        Me.table월간일별구매현황 = New 월간일별구매현황DataTable()
        MyBase.Tables.Add(Me.table월간일별구매현황)
        Me.table일구매리스트 = New 일구매리스트DataTable()
        MyBase.Tables.Add(Me.table일구매리스트)
        Me.table구매디테일 = New 구매디테일DataTable()
        MyBase.Tables.Add(Me.table구매디테일)
        Me.table업체검색생산의뢰 = New 업체검색생산의뢰DataTable()
        MyBase.Tables.Add(Me.table업체검색생산의뢰)
        Me.table매출처정보조회 = New 매출처정보조회DataTable()
        MyBase.Tables.Add(Me.table매출처정보조회)
        Me.table월간일별생산의뢰현황 = New 월간일별생산의뢰현황DataTable()
        MyBase.Tables.Add(Me.table월간일별생산의뢰현황)
        Me.table월간일별생산완료현황 = New 월간일별생산완료현황DataTable()
        MyBase.Tables.Add(Me.table월간일별생산완료현황)
        Me.table사용자 = New 사용자DataTable()
        MyBase.Tables.Add(Me.table사용자)
        Me.table생산의뢰디테일 = New 생산의뢰디테일DataTable()
        MyBase.Tables.Add(Me.table생산의뢰디테일)
        Me.table생산완료디테일 = New 생산완료디테일DataTable()
        MyBase.Tables.Add(Me.table생산완료디테일)
        Me.table업체검색구매발주 = New 업체검색구매발주DataTable()
        MyBase.Tables.Add(Me.table업체검색구매발주)
        Me.table구매발주디테일 = New 구매발주디테일DataTable()
        MyBase.Tables.Add(Me.table구매발주디테일)
        Me.table매입처정보조회 = New 매입처정보조회DataTable()
        MyBase.Tables.Add(Me.table매입처정보조회)
        Me.table계정목록 = New 계정목록DataTable()
        MyBase.Tables.Add(Me.table계정목록)
        Me.table그룹목록 = New 그룹목록DataTable()
        MyBase.Tables.Add(Me.table그룹목록)
        Me.table아이템목록 = New 아이템목록DataTable()
        MyBase.Tables.Add(Me.table아이템목록)
        Me.table이전거래단가조회 = New 이전거래단가조회DataTable()
        MyBase.Tables.Add(Me.table이전거래단가조회)
        Me.table사용자권한 = New 사용자권한DataTable()
        MyBase.Tables.Add(Me.table사용자권한)
        Me.table사용자이름권한 = New 사용자이름권한DataTable()
        MyBase.Tables.Add(Me.table사용자이름권한)
        Me.table품목별년간월별매출집계표 = New 품목별년간월별매출집계표DataTable()
        MyBase.Tables.Add(Me.table품목별년간월별매출집계표)
        Me.table품목별년간월별매입집계표 = New 품목별년간월별매입집계표DataTable()
        MyBase.Tables.Add(Me.table품목별년간월별매입집계표)
        Me.table업체별년간월별매출집계표 = New 업체별년간월별매출집계표DataTable()
        MyBase.Tables.Add(Me.table업체별년간월별매출집계표)
        Me.table업체별년간월별매입집계표 = New 업체별년간월별매입집계표DataTable()
        MyBase.Tables.Add(Me.table업체별년간월별매입집계표)
        Me.table업체별품목별연간월별매출집계표 = New 업체별품목별연간월별매출집계표DataTable()
        MyBase.Tables.Add(Me.table업체별품목별연간월별매출집계표)
        Me.table업체별품목별연간월별매입집계표 = New 업체별품목별연간월별매입집계표DataTable()
        MyBase.Tables.Add(Me.table업체별품목별연간월별매입집계표)
        Me.tableBOM품목코드리스트 = New BOM품목코드리스트DataTable()
        MyBase.Tables.Add(Me.tableBOM품목코드리스트)
        Me.tableBOM자재코드리스트 = New BOM자재코드리스트DataTable()
        MyBase.Tables.Add(Me.tableBOM자재코드리스트)
        Me.table구매발주잔량리스트 = New 구매발주잔량리스트DataTable()
        MyBase.Tables.Add(Me.table구매발주잔량리스트)
        Me.table업체월간매출리스트 = New 업체월간매출리스트DataTable()
        MyBase.Tables.Add(Me.table업체월간매출리스트)
        Me.table업체월간매입리스트 = New 업체월간매입리스트DataTable()
        MyBase.Tables.Add(Me.table업체월간매입리스트)
        Me.table생산의뢰잔량리스트 = New 생산의뢰잔량리스트DataTable()
        MyBase.Tables.Add(Me.table생산의뢰잔량리스트)
        Me.table매출디테일 = New 매출디테일DataTable()
        MyBase.Tables.Add(Me.table매출디테일)
        Me.table일매출리스트 = New 일매출리스트DataTable()
        MyBase.Tables.Add(Me.table일매출리스트)
        Me.tableBOM전체리스트 = New BOM전체리스트DataTable()
        MyBase.Tables.Add(Me.tableBOM전체리스트)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize매출처코드() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize매입처코드() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize품목코드() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize현장code() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializeClientInfoList_Mech() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializeClientInfoList_Norravia() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize일발주리스트() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize일출금리스트() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize출금디테일() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize금종() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize매출반품일리스트() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize매출반품디테일() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize일입금리스트() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize입금디테일() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize일생산의뢰리스트() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize일생산완료리스트() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize부서ID() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize일안정기사용리스트() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize안정기사용디테일() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize일출고리스트() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize출고디테일() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize월간일별매출현황() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize년간월별매출현황() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize월간일별구매현황() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize일구매리스트() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize구매디테일() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize업체검색생산의뢰() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize매출처정보조회() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize월간일별생산의뢰현황() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize월간일별생산완료현황() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize사용자() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize생산의뢰디테일() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize생산완료디테일() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerialize업체검색구매발주() As Boolean
        Return false
    End Function
    
End Class
