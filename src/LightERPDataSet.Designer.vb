'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("LightERPDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class LightERPDataSet
    Inherits Global.System.Data.DataSet
    
    Private table매출처코드 As 매출처코드DataTable

    Private table매입처코드 As 매입처코드DataTable

    Private table품목코드 As 품목코드DataTable

    Private table현장code As 현장codeDataTable

    Private tableClientInfoList_Mech As ClientInfoList_MechDataTable

    Private tableClientInfoList_Norravia As ClientInfoList_NorraviaDataTable

    Private table일발주리스트 As 일발주리스트DataTable

    Private table일출금리스트 As 일출금리스트DataTable

    Private table출금디테일 As 출금디테일DataTable

    Private table금종 As 금종DataTable

    Private table매출반품일리스트 As 매출반품일리스트DataTable

    Private table매출반품디테일 As 매출반품디테일DataTable

    Private table일입금리스트 As 일입금리스트DataTable

    Private table입금디테일 As 입금디테일DataTable

    Private table일생산의뢰리스트 As 일생산의뢰리스트DataTable

    Private table일생산완료리스트 As 일생산완료리스트DataTable

    Private table부서ID As 부서IDDataTable

    Private table일안정기사용리스트 As 일안정기사용리스트DataTable

    Private table안정기사용디테일 As 안정기사용디테일DataTable

    Private table일출고리스트 As 일출고리스트DataTable

    Private table출고디테일 As 출고디테일DataTable

    Private table월간일별매출현황 As 월간일별매출현황DataTable

    Private table년간월별매출현황 As 년간월별매출현황DataTable

    Private table월간일별구매현황 As 월간일별구매현황DataTable

    Private table일구매리스트 As 일구매리스트DataTable

    Private table구매디테일 As 구매디테일DataTable

    Private table업체검색생산의뢰 As 업체검색생산의뢰DataTable

    Private table매출처정보조회 As 매출처정보조회DataTable

    Private table월간일별생산의뢰현황 As 월간일별생산의뢰현황DataTable

    Private table월간일별생산완료현황 As 월간일별생산완료현황DataTable

    Private table사용자 As 사용자DataTable

    Private table생산의뢰디테일 As 생산의뢰디테일DataTable

    Private table생산완료디테일 As 생산완료디테일DataTable

    Private table업체검색구매발주 As 업체검색구매발주DataTable

    Private table구매발주디테일 As 구매발주디테일DataTable

    Private table매입처정보조회 As 매입처정보조회DataTable

    Private table계정목록 As 계정목록DataTable

    Private table그룹목록 As 그룹목록DataTable

    Private table아이템목록 As 아이템목록DataTable

    Private table이전거래단가조회 As 이전거래단가조회DataTable

    Private table사용자권한 As 사용자권한DataTable

    Private table사용자이름권한 As 사용자이름권한DataTable

    Private table품목별년간월별매출집계표 As 품목별년간월별매출집계표DataTable

    Private table품목별년간월별매입집계표 As 품목별년간월별매입집계표DataTable

    Private table업체별년간월별매출집계표 As 업체별년간월별매출집계표DataTable

    Private table업체별년간월별매입집계표 As 업체별년간월별매입집계표DataTable

    Private table업체별품목별연간월별매출집계표 As 업체별품목별연간월별매출집계표DataTable

    Private table업체별품목별연간월별매입집계표 As 업체별품목별연간월별매입집계표DataTable

    Private tableBOM품목코드리스트 As BOM품목코드리스트DataTable

    Private tableBOM자재코드리스트 As BOM자재코드리스트DataTable

    Private table구매발주잔량리스트 As 구매발주잔량리스트DataTable

    Private table업체월간매출리스트 As 업체월간매출리스트DataTable

    Private table업체월간매입리스트 As 업체월간매입리스트DataTable

    Private table생산의뢰잔량리스트 As 생산의뢰잔량리스트DataTable

    Private table매출디테일 As 매출디테일DataTable

    Private table일매출리스트 As 일매출리스트DataTable

    Private tableBOM전체리스트 As BOM전체리스트DataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("매출처코드")) Is Nothing) Then
                MyBase.Tables.Add(New 매출처코드DataTable(ds.Tables("매출처코드")))
            End If
            If (Not (ds.Tables("매입처코드")) Is Nothing) Then
                MyBase.Tables.Add(New 매입처코드DataTable(ds.Tables("매입처코드")))
            End If
            If (Not (ds.Tables("품목코드")) Is Nothing) Then
                MyBase.Tables.Add(New 품목코드DataTable(ds.Tables("품목코드")))
            End If
            If (Not (ds.Tables("현장code")) Is Nothing) Then
                MyBase.Tables.Add(New 현장codeDataTable(ds.Tables("현장code")))
            End If
            If (Not (ds.Tables("ClientInfoList_Mech")) Is Nothing) Then
                MyBase.Tables.Add(New ClientInfoList_MechDataTable(ds.Tables("ClientInfoList_Mech")))
            End If
            If (Not (ds.Tables("ClientInfoList_Norravia")) Is Nothing) Then
                MyBase.Tables.Add(New ClientInfoList_NorraviaDataTable(ds.Tables("ClientInfoList_Norravia")))
            End If
            If (Not (ds.Tables("일발주리스트")) Is Nothing) Then
                MyBase.Tables.Add(New 일발주리스트DataTable(ds.Tables("일발주리스트")))
            End If
            If (Not (ds.Tables("일출금리스트")) Is Nothing) Then
                MyBase.Tables.Add(New 일출금리스트DataTable(ds.Tables("일출금리스트")))
            End If
            If (Not (ds.Tables("출금디테일")) Is Nothing) Then
                MyBase.Tables.Add(New 출금디테일DataTable(ds.Tables("출금디테일")))
            End If
            If (Not (ds.Tables("금종")) Is Nothing) Then
                MyBase.Tables.Add(New 금종DataTable(ds.Tables("금종")))
            End If
            If (Not (ds.Tables("매출반품일리스트")) Is Nothing) Then
                MyBase.Tables.Add(New 매출반품일리스트DataTable(ds.Tables("매출반품일리스트")))
            End If
            If (Not (ds.Tables("매출반품디테일")) Is Nothing) Then
                MyBase.Tables.Add(New 매출반품디테일DataTable(ds.Tables("매출반품디테일")))
            End If
            If (Not (ds.Tables("일입금리스트")) Is Nothing) Then
                MyBase.Tables.Add(New 일입금리스트DataTable(ds.Tables("일입금리스트")))
            End If
            If (Not (ds.Tables("입금디테일")) Is Nothing) Then
                MyBase.Tables.Add(New 입금디테일DataTable(ds.Tables("입금디테일")))
            End If
            If (Not (ds.Tables("일생산의뢰리스트")) Is Nothing) Then
                MyBase.Tables.Add(New 일생산의뢰리스트DataTable(ds.Tables("일생산의뢰리스트")))
            End If
            If (Not (ds.Tables("일생산완료리스트")) Is Nothing) Then
                MyBase.Tables.Add(New 일생산완료리스트DataTable(ds.Tables("일생산완료리스트")))
            End If
            If (Not (ds.Tables("부서ID")) Is Nothing) Then
                MyBase.Tables.Add(New 부서IDDataTable(ds.Tables("부서ID")))
            End If
            If (Not (ds.Tables("일안정기사용리스트")) Is Nothing) Then
                MyBase.Tables.Add(New 일안정기사용리스트DataTable(ds.Tables("일안정기사용리스트")))
            End If
            If (Not (ds.Tables("안정기사용디테일")) Is Nothing) Then
                MyBase.Tables.Add(New 안정기사용디테일DataTable(ds.Tables("안정기사용디테일")))
            End If
            If (Not (ds.Tables("일출고리스트")) Is Nothing) Then
                MyBase.Tables.Add(New 일출고리스트DataTable(ds.Tables("일출고리스트")))
            End If
            If (Not (ds.Tables("출고디테일")) Is Nothing) Then
                MyBase.Tables.Add(New 출고디테일DataTable(ds.Tables("출고디테일")))
            End If
            If (Not (ds.Tables("월간일별매출현황")) Is Nothing) Then
                MyBase.Tables.Add(New 월간일별매출현황DataTable(ds.Tables("월간일별매출현황")))
            End If
            If (Not (ds.Tables("년간월별매출현황")) Is Nothing) Then
                MyBase.Tables.Add(New 년간월별매출현황DataTable(ds.Tables("년간월별매출현황")))
            End If
            If (Not (ds.Tables("월간일별구매현황")) Is Nothing) Then
                MyBase.Tables.Add(New 월간일별구매현황DataTable(ds.Tables("월간일별구매현황")))
            End If
            If (Not (ds.Tables("일구매리스트")) Is Nothing) Then
                MyBase.Tables.Add(New 일구매리스트DataTable(ds.Tables("일구매리스트")))
            End If
            If (Not (ds.Tables("구매디테일")) Is Nothing) Then
                MyBase.Tables.Add(New 구매디테일DataTable(ds.Tables("구매디테일")))
            End If
            If (Not (ds.Tables("업체검색생산의뢰")) Is Nothing) Then
                MyBase.Tables.Add(New 업체검색생산의뢰DataTable(ds.Tables("업체검색생산의뢰")))
            End If
            If (Not (ds.Tables("매출처정보조회")) Is Nothing) Then
                MyBase.Tables.Add(New 매출처정보조회DataTable(ds.Tables("매출처정보조회")))
            End If
            If (Not (ds.Tables("월간일별생산의뢰현황")) Is Nothing) Then
                MyBase.Tables.Add(New 월간일별생산의뢰현황DataTable(ds.Tables("월간일별생산의뢰현황")))
            End If
            If (Not (ds.Tables("월간일별생산완료현황")) Is Nothing) Then
                MyBase.Tables.Add(New 월간일별생산완료현황DataTable(ds.Tables("월간일별생산완료현황")))
            End If
            If (Not (ds.Tables("사용자")) Is Nothing) Then
                MyBase.Tables.Add(New 사용자DataTable(ds.Tables("사용자")))
            End If
            If (Not (ds.Tables("생산의뢰디테일")) Is Nothing) Then
                MyBase.Tables.Add(New 생산의뢰디테일DataTable(ds.Tables("생산의뢰디테일")))
            End If
            If (Not (ds.Tables("생산완료디테일")) Is Nothing) Then
                MyBase.Tables.Add(New 생산완료디테일DataTable(ds.Tables("생산완료디테일")))
            End If
            If (Not (ds.Tables("업체검색구매발주")) Is Nothing) Then
                MyBase.Tables.Add(New 업체검색구매발주DataTable(ds.Tables("업체검색구매발주")))
            End If
            If (Not (ds.Tables("구매발주디테일")) Is Nothing) Then
                MyBase.Tables.Add(New 구매발주디테일DataTable(ds.Tables("구매발주디테일")))
            End If
            If (Not (ds.Tables("매입처정보조회")) Is Nothing) Then
                MyBase.Tables.Add(New 매입처정보조회DataTable(ds.Tables("매입처정보조회")))
            End If
            If (Not (ds.Tables("계정목록")) Is Nothing) Then
                MyBase.Tables.Add(New 계정목록DataTable(ds.Tables("계정목록")))
            End If
            If (Not (ds.Tables("그룹목록")) Is Nothing) Then
                MyBase.Tables.Add(New 그룹목록DataTable(ds.Tables("그룹목록")))
            End If
            If (Not (ds.Tables("아이템목록")) Is Nothing) Then
                MyBase.Tables.Add(New 아이템목록DataTable(ds.Tables("아이템목록")))
            End If
            If (Not (ds.Tables("이전거래단가조회")) Is Nothing) Then
                MyBase.Tables.Add(New 이전거래단가조회DataTable(ds.Tables("이전거래단가조회")))
            End If
            If (Not (ds.Tables("사용자권한")) Is Nothing) Then
                MyBase.Tables.Add(New 사용자권한DataTable(ds.Tables("사용자권한")))
            End If
            If (Not (ds.Tables("사용자이름권한")) Is Nothing) Then
                MyBase.Tables.Add(New 사용자이름권한DataTable(ds.Tables("사용자이름권한")))
            End If
            If (Not (ds.Tables("품목별년간월별매출집계표")) Is Nothing) Then
                MyBase.Tables.Add(New 품목별년간월별매출집계표DataTable(ds.Tables("품목별년간월별매출집계표")))
            End If
            If (Not (ds.Tables("품목별년간월별매입집계표")) Is Nothing) Then
                MyBase.Tables.Add(New 품목별년간월별매입집계표DataTable(ds.Tables("품목별년간월별매입집계표")))
            End If
            If (Not (ds.Tables("업체별년간월별매출집계표")) Is Nothing) Then
                MyBase.Tables.Add(New 업체별년간월별매출집계표DataTable(ds.Tables("업체별년간월별매출집계표")))
            End If
            If (Not (ds.Tables("업체별년간월별매입집계표")) Is Nothing) Then
                MyBase.Tables.Add(New 업체별년간월별매입집계표DataTable(ds.Tables("업체별년간월별매입집계표")))
            End If
            If (Not (ds.Tables("업체별품목별연간월별매출집계표")) Is Nothing) Then
                MyBase.Tables.Add(New 업체별품목별연간월별매출집계표DataTable(ds.Tables("업체별품목별연간월별매출집계표")))
            End If
            If (Not (ds.Tables("업체별품목별연간월별매입집계표")) Is Nothing) Then
                MyBase.Tables.Add(New 업체별품목별연간월별매입집계표DataTable(ds.Tables("업체별품목별연간월별매입집계표")))
            End If
            If (Not (ds.Tables("BOM품목코드리스트")) Is Nothing) Then
                MyBase.Tables.Add(New BOM품목코드리스트DataTable(ds.Tables("BOM품목코드리스트")))
            End If
            If (Not (ds.Tables("BOM자재코드리스트")) Is Nothing) Then
                MyBase.Tables.Add(New BOM자재코드리스트DataTable(ds.Tables("BOM자재코드리스트")))
            End If
            If (Not (ds.Tables("구매발주잔량리스트")) Is Nothing) Then
                MyBase.Tables.Add(New 구매발주잔량리스트DataTable(ds.Tables("구매발주잔량리스트")))
            End If
            If (Not (ds.Tables("업체월간매출리스트")) Is Nothing) Then
                MyBase.Tables.Add(New 업체월간매출리스트DataTable(ds.Tables("업체월간매출리스트")))
            End If
            If (Not (ds.Tables("업체월간매입리스트")) Is Nothing) Then
                MyBase.Tables.Add(New 업체월간매입리스트DataTable(ds.Tables("업체월간매입리스트")))
            End If
            If (Not (ds.Tables("생산의뢰잔량리스트")) Is Nothing) Then
                MyBase.Tables.Add(New 생산의뢰잔량리스트DataTable(ds.Tables("생산의뢰잔량리스트")))
            End If
            If (Not (ds.Tables("매출디테일")) Is Nothing) Then
                MyBase.Tables.Add(New 매출디테일DataTable(ds.Tables("매출디테일")))
            End If
            If (Not (ds.Tables("일매출리스트")) Is Nothing) Then
                MyBase.Tables.Add(New 일매출리스트DataTable(ds.Tables("일매출리스트")))
            End If
            If (Not (ds.Tables("BOM전체리스트")) Is Nothing) Then
                MyBase.Tables.Add(New BOM전체리스트DataTable(ds.Tables("BOM전체리스트")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 매출처코드() As 매출처코드DataTable
        Get
            Return Me.table매출처코드
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 매입처코드() As 매입처코드DataTable
        Get
            Return Me.table매입처코드
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 품목코드() As 품목코드DataTable
        Get
            Return Me.table품목코드
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 현장code() As 현장codeDataTable
        Get
            Return Me.table현장code
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ClientInfoList_Mech() As ClientInfoList_MechDataTable
        Get
            Return Me.tableClientInfoList_Mech
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ClientInfoList_Norravia() As ClientInfoList_NorraviaDataTable
        Get
            Return Me.tableClientInfoList_Norravia
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 일발주리스트() As 일발주리스트DataTable
        Get
            Return Me.table일발주리스트
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 일출금리스트() As 일출금리스트DataTable
        Get
            Return Me.table일출금리스트
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 출금디테일() As 출금디테일DataTable
        Get
            Return Me.table출금디테일
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 금종() As 금종DataTable
        Get
            Return Me.table금종
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 매출반품일리스트() As 매출반품일리스트DataTable
        Get
            Return Me.table매출반품일리스트
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 매출반품디테일() As 매출반품디테일DataTable
        Get
            Return Me.table매출반품디테일
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 일입금리스트() As 일입금리스트DataTable
        Get
            Return Me.table일입금리스트
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 입금디테일() As 입금디테일DataTable
        Get
            Return Me.table입금디테일
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 일생산의뢰리스트() As 일생산의뢰리스트DataTable
        Get
            Return Me.table일생산의뢰리스트
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 일생산완료리스트() As 일생산완료리스트DataTable
        Get
            Return Me.table일생산완료리스트
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 부서ID() As 부서IDDataTable
        Get
            Return Me.table부서ID
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 일안정기사용리스트() As 일안정기사용리스트DataTable
        Get
            Return Me.table일안정기사용리스트
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 안정기사용디테일() As 안정기사용디테일DataTable
        Get
            Return Me.table안정기사용디테일
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 일출고리스트() As 일출고리스트DataTable
        Get
            Return Me.table일출고리스트
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 출고디테일() As 출고디테일DataTable
        Get
            Return Me.table출고디테일
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 월간일별매출현황() As 월간일별매출현황DataTable
        Get
            Return Me.table월간일별매출현황
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 년간월별매출현황() As 년간월별매출현황DataTable
        Get
            Return Me.table년간월별매출현황
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 월간일별구매현황() As 월간일별구매현황DataTable
        Get
            Return Me.table월간일별구매현황
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 일구매리스트() As 일구매리스트DataTable
        Get
            Return Me.table일구매리스트
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property 구매디테일() As 구매디테일DataTable
        Get
            Return Me.table구매디테일
        End Get
    End Property

End Class
