Namespace LightERPDataSetTableAdapters
    
    '''<summary>
    '''TableAdapter for 사용자이름권한
    '''</summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.ComponentModel.ToolboxItem(true),  _
     System.ComponentModel.DataObjectAttribute(true),  _
     System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class 사용자이름권한TableAdapter
        Inherits Global.System.ComponentModel.Component

        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter

        Private _connection As Global.System.Data.SqlClient.SqlConnection

        Private _transaction As Global.System.Data.SqlClient.SqlTransaction

        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand

        Private _clearBeforeFill As Boolean

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "사용자이름권한"
            tableMapping.ColumnMappings.Add("사용자명", "사용자명")
            tableMapping.ColumnMappings.Add("사용자ID", "사용자ID")
            tableMapping.ColumnMappings.Add("관리자", "관리자")
            tableMapping.ColumnMappings.Add("기초자료보기", "기초자료보기")
            tableMapping.ColumnMappings.Add("기초자료추가", "기초자료추가")
            tableMapping.ColumnMappings.Add("보고서보기", "보고서보기")
            tableMapping.ColumnMappings.Add("보고서인쇄", "보고서인쇄")
            tableMapping.ColumnMappings.Add("내보내기", "내보내기")
            tableMapping.ColumnMappings.Add("가져오기", "가져오기")
            tableMapping.ColumnMappings.Add("매출보기", "매출보기")
            tableMapping.ColumnMappings.Add("매출추가", "매출추가")
            tableMapping.ColumnMappings.Add("매출수정", "매출수정")
            tableMapping.ColumnMappings.Add("매출삭제", "매출삭제")
            tableMapping.ColumnMappings.Add("매입보기", "매입보기")
            tableMapping.ColumnMappings.Add("매입추가", "매입추가")
            tableMapping.ColumnMappings.Add("매입수정", "매입수정")
            tableMapping.ColumnMappings.Add("매입삭제", "매입삭제")
            tableMapping.ColumnMappings.Add("구매발주보기", "구매발주보기")
            tableMapping.ColumnMappings.Add("구매발주추가", "구매발주추가")
            tableMapping.ColumnMappings.Add("구매발주수정", "구매발주수정")
            tableMapping.ColumnMappings.Add("구매발주삭제", "구매발주삭제")
            tableMapping.ColumnMappings.Add("생산의뢰보기", "생산의뢰보기")
            tableMapping.ColumnMappings.Add("생산의뢰추가", "생산의뢰추가")
            tableMapping.ColumnMappings.Add("생산의뢰수정", "생산의뢰수정")
            tableMapping.ColumnMappings.Add("생산의뢰삭제", "생산의뢰삭제")
            tableMapping.ColumnMappings.Add("생산완료보기", "생산완료보기")
            tableMapping.ColumnMappings.Add("생산완료추가", "생산완료추가")
            tableMapping.ColumnMappings.Add("생산완료수정", "생산완료수정")
            tableMapping.ColumnMappings.Add("생산완료삭제", "생산완료삭제")
            tableMapping.ColumnMappings.Add("반품보기", "반품보기")
            tableMapping.ColumnMappings.Add("반품추가", "반품추가")
            tableMapping.ColumnMappings.Add("반품수정", "반품수정")
            tableMapping.ColumnMappings.Add("반품삭제", "반품삭제")
            tableMapping.ColumnMappings.Add("출고보기", "출고보기")
            tableMapping.ColumnMappings.Add("출고추가", "출고추가")
            tableMapping.ColumnMappings.Add("출고수정", "출고수정")
            tableMapping.ColumnMappings.Add("출고삭제", "출고삭제")
            tableMapping.ColumnMappings.Add("입금보기", "입금보기")
            tableMapping.ColumnMappings.Add("입금추가", "입금추가")
            tableMapping.ColumnMappings.Add("입금수정", "입금수정")
            tableMapping.ColumnMappings.Add("입금삭제", "입금삭제")
            tableMapping.ColumnMappings.Add("출금보기", "출금보기")
            tableMapping.ColumnMappings.Add("출금추가", "출금추가")
            tableMapping.ColumnMappings.Add("출금수정", "출금수정")
            tableMapping.ColumnMappings.Add("출금삭제", "출금삭제")
            tableMapping.ColumnMappings.Add("매출처추가수정", "매출처추가수정")
            tableMapping.ColumnMappings.Add("매입처추가수정", "매입처추가수정")
            tableMapping.ColumnMappings.Add("모바일", "모바일")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.LightERPConnectionString
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"     [EMP_NAME]                   AS  사용자명"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,P.[EMP_ID]                   AS  사용자ID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_ADMIN]                    AS  관리자"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP"& _ 
                "_매출_VIEW]           AS  매출보기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_매출_ADD]            AS  매출추가"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_매출_MOD]            AS  매출수정"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_매출_DEL]            AS  매출삭제"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_매입_VIEW]           AS  매입보기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_매입_ADD]            AS  매입추가"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_매입_MOD]            AS  매입수정"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  "& _ 
                "  ,[P_SLIP_매입_DEL]            AS  매입삭제"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_구매발주_VIEW]       AS  구매발주보기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_구매발주_ADD]        AS  구매발주추가"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_구매발주_MOD]        AS  구매발주수정"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_구매발주_DEL]        AS  구매발주삭제"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_생산의뢰_VIEW]       AS  생산의뢰보기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_생산의"& _ 
                "뢰_ADD]        AS  생산의뢰추가"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_생산의뢰_MOD]        AS  생산의뢰수정"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_생산의뢰_DEL]        AS  생산의뢰삭제"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_생산완료_VIEW]       AS  생산완료보기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_생산완료_ADD]        AS  생산완료추가"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_생산완료_MOD]        AS  생산완료수정"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_생산완료_DEL"& _ 
                "]        AS  생산완료삭제"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_반품_VIEW]           AS  반품보기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_반품_ADD]            AS  반품추가"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_반품_MOD]            AS  반품수정"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_반품_DEL]            AS  반품삭제"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_출고_VIEW]           AS  출고보기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_출고_ADD]            AS  출고추가"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_출고_MOD]"& _ 
                "            AS  출고수정"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_출고_DEL]            AS  출고삭제"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_입금_VIEW]           AS  입금보기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_입금_ADD]            AS  입금추가"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_입금_MOD]            AS  입금수정"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_입금_DEL]            AS  입금삭제"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_출금_VIEW]           AS  출금보기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_출금_ADD]            AS  출금추가"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_출금_MOD]            AS  출금수정"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_SLIP_출금_DEL]            AS  출금삭제"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_BASE_INFO_VIEW]           AS  기초자료보기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,"& _ 
                "[P_BASE_INFO_ADD]            AS  기초자료추가"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&""&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_BASE_MECH_INFO_ADD]  AS  매출처추가수정"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_BASE_NORRAVIA_INFO_ADD]    AS  매입처추가수정"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&""&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_REPORTVIEW]               AS  보고서보기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_REPORTPRINT]              AS  보고서인쇄"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_EXPORT]                   AS  내보내기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ,[P_IMPORT]                   AS  가져오"& _ 
                "기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"   ,[P_MOBILE]                   AS 모바일"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    [TBL_EMP_PERMISSION] AS P LEFT JOIN TBL_EMP AS E"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    ON P.EMP_ID = E.EMP_ID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    P.EMP_ID <> 'admin'"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&""
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As LightERPDataSet.사용자이름권한DataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As LightERPDataSet.사용자이름권한DataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As LightERPDataSet.사용자이름권한DataTable = New LightERPDataSet.사용자이름권한DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

End Namespace
