Namespace LightERPDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class 사용자권한TableAdapter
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
                        DirectCast(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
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
            tableMapping.DataSetTable = "사용자권한"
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
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [TBL_EMP_PERMISSION] WHERE (([EMP_ID] = @Original_사용자ID) AND ([P_AD"& _ 
                "MIN] = @Original_관리자) AND ([P_SLIP_매출_VIEW] = @Original_매출보기) AND ([P_SLIP_매"& _ 
                "출_ADD] = @Original_매출추가) AND ([P_SLIP_매출_MOD] = @Original_매출수정) AND ([P_SLIP"& _ 
                "_매출_DEL] = @Original_매출삭제) AND ([P_SLIP_매입_VIEW] = @Original_매입보기) AND ([P_SL"& _ 
                "IP_매입_ADD] = @Original_매입추가) AND ([P_SLIP_매입_MOD] = @Original_매입수정) AND ([P_SL"& _ 
                "IP_매입_DEL] = @Original_매입삭제) AND ([P_SLIP_구매발주_VIEW] = @Original_구매발주보기) A"& _ 
                "ND ([P_SLIP_구매발주_ADD] = @Original_구매발주추가) AND ([P_SLIP_구매발주_MOD] = @Original"& _ 
                "_구매발주수정) AND ([P_SLIP_구매발주_DEL] = @Original_구매발주삭제) AND ([P_SLIP_생산의뢰_VI"& _ 
                "EW] = @Original_생산의뢰보기) AND ([P_SLIP_생산의뢰_ADD] = @Original_생산의뢰추가) AND ([P_"& _ 
                "SLIP_생산의뢰_MOD] = @Original_생산의뢰수정) AND ([P_SLIP_생산의뢰_DEL] = @Original_생산의뢰"& _ 
                "삭제) AND ([P_SLIP_생산완료_VIEW] = @Original_생산완료보기) AND ([P_SLIP_생산완료_ADD] = @Or"& _ 
                "iginal_생산완료추가) AND ([P_SLIP_생산완료_MOD] = @Original_생산완료수정) AND ([P_SLIP_생산완"& _ 
                "료_DEL] = @Original_생산완료삭제) AND ([P_SLIP_반품_VIEW] = @Original_반품보기) AND ([P_SLI"& _ 
                "P_반품_ADD] = @Original_반품추가) AND ([P_SLIP_반품_MOD] = @Original_반품수정) AND ([P_SLIP"& _ 
                "_반품_DEL] = @Original_반품삭제) AND ([P_SLIP_출고_VIEW] = @Original_출고보기) AND ([P_SLI"& _ 
                "P_출고_ADD] = @Original_출고추가) AND ([P_SLIP_출고_MOD] = @Original_출고수정) AND ([P_SLIP"& _ 
                "_출고_DEL] = @Original_출고삭제) AND ([P_SLIP_입금_VIEW] = @Original_입금보기) AND ([P_SLI"& _ 
                "P_입금_ADD] = @Original_입금추가) AND ([P_SLIP_입금_MOD] = @Original_입금수정) AND ([P_SLIP"& _ 
                "_입금_DEL] = @Original_입금삭제) AND ([P_SLIP_출금_VIEW] = @Original_출금보기) AND ([P_SLI"& _ 
                "P_출금_ADD] = @Original_출금추가) AND ([P_SLIP_출금_MOD] = @Original_출금수정) AND ([P_SLIP"& _ 
                "_출금_DEL] = @Original_출금삭제) AND ([P_BASE_INFO_VIEW] = @Original_기초자료보기) AND ([P"& _ 
                "_BASE_INFO_ADD] = @Original_기초자료추가) AND ([P_BASE_MECH_INFO_ADD] = @Original_매출처추가"& _ 
                "수정) AND ([P_BASE_NORRAVIA_INFO_ADD] = @Original_매입처추가수정) AND ([P_REPORTVIEW] = @Origin"& _ 
                "al_보고서보기) AND ([P_REPORTPRINT] = @Original_보고서인쇄) AND ([P_EXPORT] = @Original_내"& _ 
                "보내기) AND ([P_IMPORT] = @Original_가져오기) AND ((@IsNull_모바일 = 1 AND [P_MOBILE] IS NU"& _ 
                "LL) OR ([P_MOBILE] = @Original_모바일)))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_사용자ID", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "사용자ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_관리자", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "관리자", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_매출보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매출보기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_매출추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매출추가", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_매출수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매출수정", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_매출삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매출삭제", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_매입보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매입보기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_매입추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매입추가", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_매입수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매입수정", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_매입삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매입삭제", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_구매발주보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "구매발주보기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_구매발주추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "구매발주추가", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_구매발주수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "구매발주수정", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_구매발주삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "구매발주삭제", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_생산의뢰보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산의뢰보기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_생산의뢰추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산의뢰추가", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_생산의뢰수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산의뢰수정", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_생산의뢰삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산의뢰삭제", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_생산완료보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산완료보기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_생산완료추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산완료추가", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_생산완료수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산완료수정", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_생산완료삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산완료삭제", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_반품보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "반품보기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_반품추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "반품추가", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_반품수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "반품수정", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_반품삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "반품삭제", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_출고보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출고보기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_출고추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출고추가", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_출고수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출고수정", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_출고삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출고삭제", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_입금보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "입금보기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_입금추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "입금추가", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_입금수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "입금수정", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_입금삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "입금삭제", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_출금보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출금보기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_출금추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출금추가", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_출금수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출금수정", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_출금삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출금삭제", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_기초자료보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "기초자료보기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_기초자료추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "기초자료추가", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_매출처추가수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매출처추가수정", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_매입처추가수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매입처추가수정", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_보고서보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "보고서보기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_보고서인쇄", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "보고서인쇄", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_내보내기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "내보내기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_가져오기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "가져오기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_모바일", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "모바일", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_모바일", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "모바일", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [TBL_EMP_PERMISSION] ([EMP_ID], [P_ADMIN], [P_SLIP_매출_VIEW], [P_SLIP"& _ 
                "_매출_ADD], [P_SLIP_매출_MOD], [P_SLIP_매출_DEL], [P_SLIP_매입_VIEW], [P_SLIP_매입_ADD]"& _ 
                ", [P_SLIP_매입_MOD], [P_SLIP_매입_DEL], [P_SLIP_구매발주_VIEW], [P_SLIP_구매발주_ADD], ["& _ 
                "P_SLIP_구매발주_MOD], [P_SLIP_구매발주_DEL], [P_SLIP_생산의뢰_VIEW], [P_SLIP_생산의뢰_ADD"& _ 
                "], [P_SLIP_생산의뢰_MOD], [P_SLIP_생산의뢰_DEL], [P_SLIP_생산완료_VIEW], [P_SLIP_생산완료"& _ 
                "_ADD], [P_SLIP_생산완료_MOD], [P_SLIP_생산완료_DEL], [P_SLIP_반품_VIEW], [P_SLIP_반품_ADD"& _ 
                "], [P_SLIP_반품_MOD], [P_SLIP_반품_DEL], [P_SLIP_출고_VIEW], [P_SLIP_출고_ADD], [P_SLIP_출"& _ 
                "고_MOD], [P_SLIP_출고_DEL], [P_SLIP_입금_VIEW], [P_SLIP_입금_ADD], [P_SLIP_입금_MOD], [P_S"& _ 
                "LIP_입금_DEL], [P_SLIP_출금_VIEW], [P_SLIP_출금_ADD], [P_SLIP_출금_MOD], [P_SLIP_출금_DEL]"& _ 
                ", [P_BASE_INFO_VIEW], [P_BASE_INFO_ADD], [P_BASE_MECH_INFO_ADD], [P_BASE_NORRAVIA_INFO_ADD]"& _ 
                ", [P_REPORTVIEW], [P_REPORTPRINT], [P_EXPORT], [P_IMPORT], [P_MOBILE]) VALUES (@사용자ID, @"& _ 
                "관리자, @매출보기, @매출추가, @매출수정, @매출삭제, @매입보기, @매입추가, @매입수정, @매입삭제, @구"& _ 
                "매발주보기, @구매발주추가, @구매발주수정, @구매발주삭제, @생산의뢰보기, @생산의뢰추가, @생산의뢰수정, @생"& _ 
                "산의뢰삭제, @생산완료보기, @생산완료추가, @생산완료수정, @생산완료삭제, @반품보기, @반품추가, @반품수정"& _ 
                ", @반품삭제, @출고보기, @출고추가, @출고수정, @출고삭제, @입금보기, @입금추가, @입금수정, @입금삭제, @"& _ 
                "출금보기, @출금추가, @출금수정, @출금삭제, @기초자료보기, @기초자료추가, @매출처추가수정, @매입처추가수"& _ 
                "정, @보고서보기, @보고서인쇄, @내보내기, @가져오기, @모바일);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT EMP_I"& _ 
                "D AS 사용자ID, P_ADMIN AS 관리자, P_SLIP_매출_VIEW AS 매출보기, P_SLIP_매출_ADD AS 매출추가, P"& _ 
                "_SLIP_매출_MOD AS 매출수정, P_SLIP_매출_DEL AS 매출삭제, P_SLIP_매입_VIEW AS 매입보기,"& _ 
                " P_SLIP_매입_ADD AS 매입추가, P_SLIP_매입_MOD AS 매입수정, P_SLIP_매입_DEL AS 매입삭제, P_S"& _ 
                "LIP_구매발주_VIEW AS 구매발주보기, P_SLIP_구매발주_ADD AS 구매발주추가, P_SLIP_구매발주_MO"& _ 
                "D AS 구매발주수정, P_SLIP_구매발주_DEL AS 구매발주삭제, P_SLIP_생산의뢰_VIEW AS 생산의뢰보기, "& _ 
                "P_SLIP_생산의뢰_ADD AS 생산의뢰추가, P_SLIP_생산의뢰_MOD AS 생산의뢰수정, P_SLIP_생산의뢰_DEL"& _ 
                " AS 생산의뢰삭제, P_SLIP_생산완료_VIEW AS 생산완료보기, P_SLIP_생산완료_ADD AS 생산완료추가,"& _ 
                " P_SLIP_생산완료_MOD AS 생산완료수정, P_SLIP_생산완료_DEL AS 생산완료삭제, P_SLIP_반품_VIE"& _ 
                "W AS 반품보기, P_SLIP_반품_ADD AS 반품추가, P_SLIP_반품_MOD AS 반품수정, P_SLIP_반품_DEL AS "& _ 
                "반품삭제, P_SLIP_출고_VIEW AS 출고보기, P_SLIP_출고_ADD AS 출고추가, P_SLIP_출고_MOD AS 출고"& _ 
                "수정, P_SLIP_출고_DEL AS 출고삭제, P_SLIP_입금_VIEW AS 입금보기, P_SLIP_입금_ADD AS 입금추"& _ 
                "가, P_SLIP_입금_MOD AS 입금수정, P_SLIP_입금_DEL AS 입금삭제, P_SLIP_출금_VIEW AS 출금보기"& _ 
                ", P_SLIP_출금_ADD AS 출금추가, P_SLIP_출금_MOD AS 출금수정, P_SLIP_출금_DEL AS 출금삭제, P_"& _ 
                "BASE_INFO_VIEW AS 기초자료보기, P_BASE_INFO_ADD AS 기초자료추가, P_BASE_MECH_INFO_ADD AS "& _ 
                "매출처추가수정, P_BASE_NORRAVIA_INFO_ADD AS 매입처추가수정, P_REPORTVIEW AS 보고서보기, P_REP"& _ 
                "ORTPRINT AS 보고서인쇄, P_EXPORT AS 내보내기, P_IMPORT AS 가져오기, P_MOBILE AS 모바일 FR"& _ 
                "OM TBL_EMP_PERMISSION WHERE (EMP_ID = @EMP_ID)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@사용자ID", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "사용자ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@관리자", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "관리자", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@매출보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매출보기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@매출추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매출추가", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@매출수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매출수정", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@매출삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매출삭제", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@매입보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매입보기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@매입추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매입추가", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@매입수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매입수정", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@매입삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매입삭제", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@구매발주보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "구매발주보기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@구매발주추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "구매발주추가", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@구매발주수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "구매발주수정", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@구매발주삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "구매발주삭제", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@생산의뢰보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산의뢰보기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@생산의뢰추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산의뢰추가", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@생산의뢰수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산의뢰수정", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@생산의뢰삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산의뢰삭제", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@생산완료보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산완료보기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@생산완료추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산완료추가", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@생산완료수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산완료수정", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@생산완료삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산완료삭제", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@반품보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "반품보기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@반품추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "반품추가", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@반품수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "반품수정", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@반품삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "반품삭제", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@출고보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출고보기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@출고추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출고추가", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@출고수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출고수정", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@출고삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출고삭제", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@입금보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "입금보기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@입금추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "입금추가", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@입금수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "입금수정", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@입금삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "입금삭제", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@출금보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출금보기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@출금추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출금추가", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@출금수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출금수정", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@출금삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출금삭제", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@기초자료보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "기초자료보기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@기초자료추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "기초자료추가", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@매출처추가수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매출처추가수정", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@매입처추가수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매입처추가수정", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@보고서보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "보고서보기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@보고서인쇄", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "보고서인쇄", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@내보내기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "내보내기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@가져오기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "가져오기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@모바일", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "모바일", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EMP_ID", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "사용자ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [TBL_EMP_PERMISSION] SET [EMP_ID] = @사용자ID, [P_ADMIN] = @관리자, [P_SLIP_매"& _ 
                "출_VIEW] = @매출보기, [P_SLIP_매출_ADD] = @매출추가, [P_SLIP_매출_MOD] = @매출수정, [P_SLIP_매"& _ 
                "출_DEL] = @매출삭제, [P_SLIP_매입_VIEW] = @매입보기, [P_SLIP_매입_ADD] = @매입추가, [P_SLIP_"& _ 
                "매입_MOD] = @매입수정, [P_SLIP_매입_DEL] = @매입삭제, [P_SLIP_구매발주_VIEW] = @구매발주보기, [P_"& _ 
                "SLIP_구매발주_ADD] = @구매발주추가, [P_SLIP_구매발주_MOD] = @구매발주수정, [P_SLIP_구매발주_DEL] = "& _ 
                "@구매발주삭제, [P_SLIP_생산의뢰_VIEW] = @생산의뢰보기, [P_SLIP_생산의뢰_ADD] = @생산의뢰추가, [P_SLIP_생산"& _ 
                "의뢰_MOD] = @생산의뢰수정, [P_SLIP_생산의뢰_DEL] = @생산의뢰삭제, [P_SLIP_생산완료_VIEW] = @생산완료보기,"& _ 
                " [P_SLIP_생산완료_ADD] = @생산완료추가, [P_SLIP_생산완료_MOD] = @생산완료수정, [P_SLIP_생산완료_DEL] = "& _ 
                "@생산완료삭제, [P_SLIP_반품_VIEW] = @반품보기, [P_SLIP_반품_ADD] = @반품추가, [P_SLIP_반품_MOD]"& _ 
                " = @반품수정, [P_SLIP_반품_DEL] = @반품삭제, [P_SLIP_출고_VIEW] = @출고보기, [P_SLIP_출고_ADD]"& _ 
                " = @출고추가, [P_SLIP_출고_MOD] = @출고수정, [P_SLIP_출고_DEL] = @출고삭제, [P_SLIP_입금_VIEW]"& _ 
                " = @입금보기, [P_SLIP_입금_ADD] = @입금추가, [P_SLIP_입금_MOD] = @입금수정, [P_SLIP_입금_DEL]"& _ 
                " = @입금삭제, [P_SLIP_출금_VIEW] = @출금보기, [P_SLIP_출금_ADD] = @출금추가, [P_SLIP_출금_MOD]"& _ 
                " = @출금수정, [P_SLIP_출금_DEL] = @출금삭제, [P_BASE_INFO_VIEW] = @기초자료보기, [P_BASE_INF"& _ 
                "O_ADD] = @기초자료추가, [P_BASE_MECH_INFO_ADD] = @매출처추가수정, [P_BASE_NORRAVIA_INFO_ADD] = @매입처추"& _ 
                "가수정, [P_REPORTVIEW] = @보고서보기, [P_REPORTPRINT] = @보고서인쇄, [P_EXPORT] = @내보내기"& _ 
                ", [P_IMPORT] = @가져오기, [P_MOBILE] = @모바일 WHERE (([EMP_ID] = @Original_사용자ID) AN"& _ 
                "D ([P_ADMIN] = @Original_관리자) AND ([P_SLIP_매출_VIEW] = @Original_매출보기) AND ([P_SLI"& _ 
                "P_매출_ADD] = @Original_매출추가) AND ([P_SLIP_매출_MOD] = @Original_매출수정) AND ([P_SLI"& _ 
                "P_매출_DEL] = @Original_매출삭제) AND ([P_SLIP_매입_VIEW] = @Original_매입보기) AND ([P_SLI"& _ 
                "P_매입_ADD] = @Original_매입추가) AND ([P_SLIP_매입_MOD] = @Original_매입수정) AND ([P_SLI"& _ 
                "P_매입_DEL] = @Original_매입삭제) AND ([P_SLIP_구매발주_VIEW] = @Original_구매발주보기) AN"& _ 
                "D ([P_SLIP_구매발주_ADD] = @Original_구매발주추가) AND ([P_SLIP_구매발주_MOD] = @Original_"& _ 
                "구매발주수정) AND ([P_SLIP_구매발주_DEL] = @Original_구매발주삭제) AND ([P_SLIP_생산의뢰_VIE"& _ 
                "W] = @Original_생산의뢰보기) AND ([P_SLIP_생산의뢰_ADD] = @Original_생산의뢰추가) AND ([P_S"& _ 
                "LIP_생산의뢰_MOD] = @Original_생산의뢰수정) AND ([P_SLIP_생산의뢰_DEL] = @Original_생산의뢰삭제)"& _ 
                " AND ([P_SLIP_생산완료_VIEW] = @Original_생산완료보기) AND ([P_SLIP_생산완료_ADD] = @Original"& _ 
                "_생산완료추가) AND ([P_SLIP_생산완료_MOD] = @Original_생산완료수정) AND ([P_SLIP_생산완료_DEL"& _ 
                "] = @Original_생산완료삭제) AND ([P_SLIP_반품_VIEW] = @Original_반품보기) AND ([P_SLIP_반품"& _ 
                "_ADD] = @Original_반품추가) AND ([P_SLIP_반품_MOD] = @Original_반품수정) AND ([P_SLIP_반품"& _ 
                "_DEL] = @Original_반품삭제) AND ([P_SLIP_출고_VIEW] = @Original_출고보기) AND ([P_SLIP_출고"& _ 
                "_ADD] = @Original_출고추가) AND ([P_SLIP_출고_MOD] = @Original_출고수정) AND ([P_SLIP_출고"& _ 
                "_DEL] = @Original_출고삭제) AND ([P_SLIP_입금_VIEW] = @Original_입금보기) AND ([P_SLIP_입금"& _ 
                "_ADD] = @Original_입금추가) AND ([P_SLIP_입금_MOD] = @Original_입금수정) AND ([P_SLIP_입금"& _ 
                "_DEL] = @Original_입금삭제) AND ([P_SLIP_출금_VIEW] = @Original_출금보기) AND ([P_SLIP_출금"& _ 
                "_ADD] = @Original_출금추가) AND ([P_SLIP_출금_MOD] = @Original_출금수정) AND ([P_SLIP_출금"& _ 
                "_DEL] = @Original_출금삭제) AND ([P_BASE_INFO_VIEW] = @Original_기초자료보기) AND ([P_BASE"& _ 
                "_INFO_ADD] = @Original_기초자료추가) AND ([P_BASE_MECH_INFO_ADD] = @Original_매출처추가수정) AND "& _ 
                "([P_BASE_NORRAVIA_INFO_ADD] = @Original_매입처추가수정) AND ([P_REPORTVIEW] = @Original_보고"& _ 
                "서보기) AND ([P_REPORTPRINT] = @Original_보고서인쇄) AND ([P_EXPORT] = @Original_내보내기)"& _ 
                " AND ([P_IMPORT] = @Original_가져오기) AND ((@IsNull_모바일 = 1 AND [P_MOBILE] IS NULL)"& _ 
                " OR ([P_MOBILE] = @Original_모바일)));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT EMP_ID AS "& _ 
                "사용자ID, P_ADMIN AS 관리자, P_SLIP_매출_VIEW AS 매출보기, P_SLIP_매출_ADD AS 매출추가, P_S"& _ 
                "LIP_매출_MOD AS 매출수정, P_SLIP_매출_DEL AS 매출삭제, P_SLIP_매입_VIEW AS 매입보기, P_SL"& _ 
                "IP_매입_ADD AS 매입추가, P_SLIP_매입_MOD AS 매입수정, P_SLIP_매입_DEL AS 매입삭제, P_SLIP_"& _ 
                "구매발주_VIEW AS 구매발주보기, P_SLIP_구매발주_ADD AS 구매발주추가, P_SLIP_구매발주_MOD AS 구매발"& _ 
                "주수정, P_SLIP_구매발주_DEL AS 구매발주삭제, P_SLIP_생산의뢰_VIEW AS 생산의뢰보기, P_SLIP_생"& _ 
                "산의뢰_ADD AS 생산의뢰추가, P_SLIP_생산의뢰_MOD AS 생산의뢰수정, P_SLIP_생산의뢰_DEL AS 생산의뢰"& _ 
                "삭제, P_SLIP_생산완료_VIEW AS 생산완료보기, P_SLIP_생산완료_ADD AS 생산완료추가, P_SLIP"& _ 
                "_생산완료_MOD AS 생산완료수정, P_SLIP_생산완료_DEL AS 생산완료삭제, P_SLIP_반품_VIEW AS 반품"& _ 
                "보기, P_SLIP_반품_ADD AS 반품추가, P_SLIP_반품_MOD AS 반품수정, P_SLIP_반품_DEL AS 반품삭제, P"& _ 
                "_SLIP_출고_VIEW AS 출고보기, P_SLIP_출고_ADD AS 출고추가, P_SLIP_출고_MOD AS 출고수정, P_SL"& _ 
                "IP_출고_DEL AS 출고삭제, P_SLIP_입금_VIEW AS 입금보기, P_SLIP_입금_ADD AS 입금추가, P_SLIP_"& _ 
                "입금_MOD AS 입금수정, P_SLIP_입금_DEL AS 입금삭제, P_SLIP_출금_VIEW AS 출금보기, P_SLIP_출금"& _ 
                "_ADD AS 출금추가, P_SLIP_출금_MOD AS 출금수정, P_SLIP_출금_DEL AS 출금삭제, P_BASE_INFO_VI"& _ 
                "EW AS 기초자료보기, P_BASE_INFO_ADD AS 기초자료추가, P_BASE_MECH_INFO_ADD AS 매출처추가수정, P_BASE_N"& _ 
                "ORRAVIA_INFO_ADD AS 매입처추가수정, P_REPORTVIEW AS 보고서보기, P_REPORTPRINT AS 보고서인쇄, P_EXPO"& _ 
                "RT AS 내보내기, P_IMPORT AS 가져오기, P_MOBILE AS 모바일 FROM TBL_EMP_PERMISSION WHERE (EM"& _ 
                "P_ID = @EMP_ID)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@사용자ID", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "사용자ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@관리자", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "관리자", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@매출보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매출보기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@매출추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매출추가", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@매출수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매출수정", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@매출삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매출삭제", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@매입보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매입보기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@매입추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매입추가", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@매입수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매입수정", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@매입삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매입삭제", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@구매발주보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "구매발주보기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@구매발주추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "구매발주추가", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@구매발주수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "구매발주수정", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@구매발주삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "구매발주삭제", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@생산의뢰보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산의뢰보기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@생산의뢰추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산의뢰추가", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@생산의뢰수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산의뢰수정", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@생산의뢰삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산의뢰삭제", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@생산완료보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산완료보기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@생산완료추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산완료추가", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@생산완료수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산완료수정", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@생산완료삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산완료삭제", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@반품보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "반품보기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@반품추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "반품추가", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@반품수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "반품수정", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@반품삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "반품삭제", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@출고보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출고보기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@출고추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출고추가", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@출고수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출고수정", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@출고삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출고삭제", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@입금보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "입금보기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@입금추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "입금추가", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@입금수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "입금수정", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@입금삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "입금삭제", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@출금보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출금보기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@출금추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출금추가", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@출금수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출금수정", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@출금삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출금삭제", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@기초자료보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "기초자료보기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@기초자료추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "기초자료추가", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@매출처추가수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매출처추가수정", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@매입처추가수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매입처추가수정", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@보고서보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "보고서보기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@보고서인쇄", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "보고서인쇄", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@내보내기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "내보내기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@가져오기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "가져오기", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@모바일", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "모바일", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_사용자ID", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "사용자ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_관리자", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "관리자", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_매출보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매출보기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_매출추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매출추가", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_매출수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매출수정", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_매출삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매출삭제", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_매입보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매입보기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_매입추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매입추가", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_매입수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매입수정", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_매입삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매입삭제", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_구매발주보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "구매발주보기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_구매발주추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "구매발주추가", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_구매발주수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "구매발주수정", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_구매발주삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "구매발주삭제", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_생산의뢰보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산의뢰보기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_생산의뢰추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산의뢰추가", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_생산의뢰수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산의뢰수정", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_생산의뢰삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산의뢰삭제", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_생산완료보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산완료보기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_생산완료추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산완료추가", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_생산완료수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산완료수정", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_생산완료삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "생산완료삭제", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_반품보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "반품보기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_반품추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "반품추가", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_반품수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "반품수정", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_반품삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "반품삭제", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_출고보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출고보기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_출고추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출고추가", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_출고수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출고수정", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_출고삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출고삭제", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_입금보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "입금보기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_입금추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "입금추가", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_입금수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "입금수정", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_입금삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "입금삭제", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_출금보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출금보기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_출금추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출금추가", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_출금수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출금수정", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_출금삭제", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "출금삭제", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_기초자료보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "기초자료보기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_기초자료추가", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "기초자료추가", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_매출처추가수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매출처추가수정", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_매입처추가수정", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "매입처추가수정", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_보고서보기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "보고서보기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_보고서인쇄", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "보고서인쇄", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_내보내기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "내보내기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_가져오기", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "가져오기", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_모바일", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "모바일", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_모바일", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "모바일", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EMP_ID", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "사용자ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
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
            Me._commandCollection(0).CommandText = "SELECT "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "     [EMP_ID]                     AS 사용자ID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_ADMIN]                    AS  관리자"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_매출_VIEW]           AS  매출보기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_매출_ADD]            AS  매출추가"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_매출_MOD]            AS  매출수정"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_매출_DEL]            AS  매출삭제"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_매입_VIEW]           AS  매입보기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_매입_ADD]            AS  매입추가"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_매입_MOD]            AS  매입수정"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_매입_DEL]            AS  매입삭제"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_구매발주_VIEW]       AS  구매발주보기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_구매발주_ADD]        AS  구매발주추가"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_구매발주_MOD]        AS  구매발주수정"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_구매발주_DEL]        AS  구매발주삭제"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_생산의뢰_VIEW]       AS  생산의뢰보기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_생산의뢰_ADD]        AS  생산의뢰추가"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_생산의뢰_MOD]        AS  생산의뢰수정"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_생산의뢰_DEL]        AS  생산의뢰삭제"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_생산완료_VIEW]       AS  생산완료보기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_생산완료_ADD]        AS  생산완료추가"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_생산완료_MOD]        AS  생산완료수정"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_생산완료_DEL]        AS  생산완료삭제"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_반품_VIEW]           AS  반품보기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_반품_ADD]            AS  반품추가"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_반품_MOD]            AS  반품수정"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_반품_DEL]            AS  반품삭제"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_출고_VIEW]           AS  출고보기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_출고_ADD]            AS  출고추가"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_출고_MOD]            AS  출고수정"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_출고_DEL]            AS  출고삭제"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_입금_VIEW]           AS  입금보기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_입금_ADD]            AS  입금추가"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_입금_MOD]            AS  입금수정"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_입금_DEL]            AS  입금삭제"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_출금_VIEW]           AS  출금보기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_출금_ADD]            AS  출금추가"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_출금_MOD]            AS  출금수정"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_SLIP_출금_DEL]            AS  출금삭제"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_BASE_INFO_VIEW]           AS  기초자료보기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_BASE_INFO_ADD]            AS  기초자료추가"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_BASE_MECH_INFO_ADD]  AS  매출처추가수정"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_BASE_NORRAVIA_INFO_ADD]    AS  매입처추가수정"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_REPORTVIEW]               AS  보고서보기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_REPORTPRINT]              AS  보고서인쇄"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_EXPORT]                   AS  내보내기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_IMPORT]                   AS  가져오기"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    ,[P_MOBILE]                   AS  모바일"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "  FROM [TBL_EMP_PERMISSION]"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "    WHERE [EMP_ID] <> 'admin'"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As LightERPDataSet.사용자권한DataTable) As Integer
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
        Public Overloads Overridable Function GetData() As LightERPDataSet.사용자권한DataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As LightERPDataSet.사용자권한DataTable = New LightERPDataSet.사용자권한DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As LightERPDataSet.사용자권한DataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As LightERPDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "사용자권한")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_사용자ID As String, ByVal Original_관리자 As Boolean, ByVal Original_매출보기 As Boolean, ByVal Original_매출추가 As Boolean, ByVal Original_매출수정 As Boolean, ByVal Original_매출삭제 As Boolean, ByVal Original_매입보기 As Boolean, ByVal Original_매입추가 As Boolean, ByVal Original_매입수정 As Boolean, ByVal Original_매입삭제 As Boolean, ByVal Original_구매발주보기 As Boolean, ByVal Original_구매발주추가 As Boolean, ByVal Original_구매발주수정 As Boolean, ByVal Original_구매발주삭제 As Boolean, ByVal Original_생산의뢰보기 As Boolean, ByVal Original_생산의뢰추가 As Boolean, ByVal Original_생산의뢰수정 As Boolean, ByVal Original_생산의뢰삭제 As Boolean, ByVal Original_생산완료보기 As Boolean, ByVal Original_생산완료추가 As Boolean, ByVal Original_생산완료수정 As Boolean, ByVal Original_생산완료삭제 As Boolean, ByVal Original_반품보기 As Boolean, ByVal Original_반품추가 As Boolean, ByVal Original_반품수정 As Boolean, ByVal Original_반품삭제 As Boolean, ByVal Original_출고보기 As Boolean, ByVal Original_출고추가 As Boolean, ByVal Original_출고수정 As Boolean, ByVal Original_출고삭제 As Boolean, ByVal Original_입금보기 As Boolean, ByVal Original_입금추가 As Boolean, ByVal Original_입금수정 As Boolean, ByVal Original_입금삭제 As Boolean, ByVal Original_출금보기 As Boolean, ByVal Original_출금추가 As Boolean, ByVal Original_출금수정 As Boolean, ByVal Original_출금삭제 As Boolean, ByVal Original_기초자료보기 As Boolean, ByVal Original_기초자료추가 As Boolean, ByVal Original_매출처추가수정 As Boolean, ByVal Original_매입처추가수정 As Boolean, ByVal Original_보고서보기 As Boolean, ByVal Original_보고서인쇄 As Boolean, ByVal Original_내보내기 As Boolean, ByVal Original_가져오기 As Boolean, ByVal Original_모바일 As Boolean) As Integer
            If (Original_사용자ID Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_사용자ID")
            Else
                Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_사용자ID,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_관리자,Boolean)
            Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_매출보기,Boolean)
            Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_매출추가,Boolean)
            Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_매출수정,Boolean)
            Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_매출삭제,Boolean)
            Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_매입보기,Boolean)
            Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_매입추가,Boolean)
            Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_매입수정,Boolean)
            Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_매입삭제,Boolean)
            Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_구매발주보기,Boolean)
            Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_구매발주추가,Boolean)
            Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_구매발주수정,Boolean)
            Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_구매발주삭제,Boolean)
            Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_생산의뢰보기,Boolean)
            Me.Adapter.DeleteCommand.Parameters(15).Value = CType(Original_생산의뢰추가,Boolean)
            Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_생산의뢰수정,Boolean)
            Me.Adapter.DeleteCommand.Parameters(17).Value = CType(Original_생산의뢰삭제,Boolean)
            Me.Adapter.DeleteCommand.Parameters(18).Value = CType(Original_생산완료보기,Boolean)
            Me.Adapter.DeleteCommand.Parameters(19).Value = CType(Original_생산완료추가,Boolean)
            Me.Adapter.DeleteCommand.Parameters(20).Value = CType(Original_생산완료수정,Boolean)
            Me.Adapter.DeleteCommand.Parameters(21).Value = CType(Original_생산완료삭제,Boolean)
            Me.Adapter.DeleteCommand.Parameters(22).Value = CType(Original_반품보기,Boolean)
            Me.Adapter.DeleteCommand.Parameters(23).Value = CType(Original_반품추가,Boolean)
            Me.Adapter.DeleteCommand.Parameters(24).Value = CType(Original_반품수정,Boolean)
            Me.Adapter.DeleteCommand.Parameters(25).Value = CType(Original_반품삭제,Boolean)
            Me.Adapter.DeleteCommand.Parameters(26).Value = CType(Original_출고보기,Boolean)
            Me.Adapter.DeleteCommand.Parameters(27).Value = CType(Original_출고추가,Boolean)
            Me.Adapter.DeleteCommand.Parameters(28).Value = CType(Original_출고수정,Boolean)
            Me.Adapter.DeleteCommand.Parameters(29).Value = CType(Original_출고삭제,Boolean)
            Me.Adapter.DeleteCommand.Parameters(30).Value = CType(Original_입금보기,Boolean)
            Me.Adapter.DeleteCommand.Parameters(31).Value = CType(Original_입금추가,Boolean)
            Me.Adapter.DeleteCommand.Parameters(32).Value = CType(Original_입금수정,Boolean)
            Me.Adapter.DeleteCommand.Parameters(33).Value = CType(Original_입금삭제,Boolean)
            Me.Adapter.DeleteCommand.Parameters(34).Value = CType(Original_출금보기,Boolean)
            Me.Adapter.DeleteCommand.Parameters(35).Value = CType(Original_출금추가,Boolean)
            Me.Adapter.DeleteCommand.Parameters(36).Value = CType(Original_출금수정,Boolean)
            Me.Adapter.DeleteCommand.Parameters(37).Value = CType(Original_출금삭제,Boolean)
            Me.Adapter.DeleteCommand.Parameters(38).Value = CType(Original_기초자료보기,Boolean)
            Me.Adapter.DeleteCommand.Parameters(39).Value = CType(Original_기초자료추가,Boolean)
            Me.Adapter.DeleteCommand.Parameters(40).Value = CType(Original_매출처추가수정,Boolean)
            Me.Adapter.DeleteCommand.Parameters(41).Value = CType(Original_매입처추가수정,Boolean)
            Me.Adapter.DeleteCommand.Parameters(42).Value = CType(Original_보고서보기,Boolean)
            Me.Adapter.DeleteCommand.Parameters(43).Value = CType(Original_보고서인쇄,Boolean)
            Me.Adapter.DeleteCommand.Parameters(44).Value = CType(Original_내보내기,Boolean)
            Me.Adapter.DeleteCommand.Parameters(45).Value = CType(Original_가져오기,Boolean)
            Me.Adapter.DeleteCommand.Parameters(46).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(47).Value = CType(Original_모바일,Boolean)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal 사용자ID As String,  _
                    ByVal 관리자 As Boolean,  _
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
                    ByVal 기초자료보기 As Boolean,  _
                    ByVal 기초자료추가 As Boolean,  _
                    ByVal 매출처추가수정 As Boolean,  _
                    ByVal 매입처추가수정 As Boolean,  _
                    ByVal 보고서보기 As Boolean,  _
                    ByVal 보고서인쇄 As Boolean,  _
                    ByVal 내보내기 As Boolean,  _
                    ByVal 가져오기 As Boolean,  _
                    ByVal 모바일 As Boolean,  _
                    ByVal EMP_ID As String) As Integer
            If (사용자ID Is Nothing) Then
                Throw New Global.System.ArgumentNullException("사용자ID")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(사용자ID,String)
            End If
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(관리자,Boolean)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(매출보기,Boolean)
            Me.Adapter.InsertCommand.Parameters(3).Value = CType(매출추가,Boolean)
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(매출수정,Boolean)
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(매출삭제,Boolean)
            Me.Adapter.InsertCommand.Parameters(6).Value = CType(매입보기,Boolean)
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(매입추가,Boolean)
            Me.Adapter.InsertCommand.Parameters(8).Value = CType(매입수정,Boolean)
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(매입삭제,Boolean)
            Me.Adapter.InsertCommand.Parameters(10).Value = CType(구매발주보기,Boolean)
            Me.Adapter.InsertCommand.Parameters(11).Value = CType(구매발주추가,Boolean)
            Me.Adapter.InsertCommand.Parameters(12).Value = CType(구매발주수정,Boolean)
            Me.Adapter.InsertCommand.Parameters(13).Value = CType(구매발주삭제,Boolean)
            Me.Adapter.InsertCommand.Parameters(14).Value = CType(생산의뢰보기,Boolean)
            Me.Adapter.InsertCommand.Parameters(15).Value = CType(생산의뢰추가,Boolean)
            Me.Adapter.InsertCommand.Parameters(16).Value = CType(생산의뢰수정,Boolean)
            Me.Adapter.InsertCommand.Parameters(17).Value = CType(생산의뢰삭제,Boolean)
            Me.Adapter.InsertCommand.Parameters(18).Value = CType(생산완료보기,Boolean)
            Me.Adapter.InsertCommand.Parameters(19).Value = CType(생산완료추가,Boolean)
            Me.Adapter.InsertCommand.Parameters(20).Value = CType(생산완료수정,Boolean)
            Me.Adapter.InsertCommand.Parameters(21).Value = CType(생산완료삭제,Boolean)
            Me.Adapter.InsertCommand.Parameters(22).Value = CType(반품보기,Boolean)
            Me.Adapter.InsertCommand.Parameters(23).Value = CType(반품추가,Boolean)
            Me.Adapter.InsertCommand.Parameters(24).Value = CType(반품수정,Boolean)
            Me.Adapter.InsertCommand.Parameters(25).Value = CType(반품삭제,Boolean)
            Me.Adapter.InsertCommand.Parameters(26).Value = CType(출고보기,Boolean)
            Me.Adapter.InsertCommand.Parameters(27).Value = CType(출고추가,Boolean)
            Me.Adapter.InsertCommand.Parameters(28).Value = CType(출고수정,Boolean)
            Me.Adapter.InsertCommand.Parameters(29).Value = CType(출고삭제,Boolean)
            Me.Adapter.InsertCommand.Parameters(30).Value = CType(입금보기,Boolean)
            Me.Adapter.InsertCommand.Parameters(31).Value = CType(입금추가,Boolean)
            Me.Adapter.InsertCommand.Parameters(32).Value = CType(입금수정,Boolean)
            Me.Adapter.InsertCommand.Parameters(33).Value = CType(입금삭제,Boolean)
            Me.Adapter.InsertCommand.Parameters(34).Value = CType(출금보기,Boolean)
            Me.Adapter.InsertCommand.Parameters(35).Value = CType(출금추가,Boolean)
            Me.Adapter.InsertCommand.Parameters(36).Value = CType(출금수정,Boolean)
            Me.Adapter.InsertCommand.Parameters(37).Value = CType(출금삭제,Boolean)
            Me.Adapter.InsertCommand.Parameters(38).Value = CType(기초자료보기,Boolean)
            Me.Adapter.InsertCommand.Parameters(39).Value = CType(기초자료추가,Boolean)
            Me.Adapter.InsertCommand.Parameters(40).Value = CType(매출처추가수정,Boolean)
            Me.Adapter.InsertCommand.Parameters(41).Value = CType(매입처추가수정,Boolean)
            Me.Adapter.InsertCommand.Parameters(42).Value = CType(보고서보기,Boolean)
            Me.Adapter.InsertCommand.Parameters(43).Value = CType(보고서인쇄,Boolean)
            Me.Adapter.InsertCommand.Parameters(44).Value = CType(내보내기,Boolean)
            Me.Adapter.InsertCommand.Parameters(45).Value = CType(가져오기,Boolean)
            Me.Adapter.InsertCommand.Parameters(46).Value = CType(모바일,Boolean)
            If (EMP_ID Is Nothing) Then
                Throw New Global.System.ArgumentNullException("EMP_ID")
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(EMP_ID,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal 사용자ID As String,  _
                    ByVal 관리자 As Boolean,  _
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
                    ByVal 기초자료보기 As Boolean,  _
                    ByVal 기초자료추가 As Boolean,  _
                    ByVal 매출처추가수정 As Boolean,  _
                    ByVal 매입처추가수정 As Boolean,  _
                    ByVal 보고서보기 As Boolean,  _
                    ByVal 보고서인쇄 As Boolean,  _
                    ByVal 내보내기 As Boolean,  _
                    ByVal 가져오기 As Boolean,  _
                    ByVal 모바일 As Boolean,  _
                    ByVal Original_사용자ID As String,  _
                    ByVal Original_관리자 As Boolean,  _
                    ByVal Original_매출보기 As Boolean,  _
                    ByVal Original_매출추가 As Boolean,  _
                    ByVal Original_매출수정 As Boolean,  _
                    ByVal Original_매출삭제 As Boolean,  _
                    ByVal Original_매입보기 As Boolean,  _
                    ByVal Original_매입추가 As Boolean,  _
                    ByVal Original_매입수정 As Boolean,  _
                    ByVal Original_매입삭제 As Boolean,  _
                    ByVal Original_구매발주보기 As Boolean,  _
                    ByVal Original_구매발주추가 As Boolean,  _
                    ByVal Original_구매발주수정 As Boolean,  _
                    ByVal Original_구매발주삭제 As Boolean,  _
                    ByVal Original_생산의뢰보기 As Boolean,  _
                    ByVal Original_생산의뢰추가 As Boolean,  _
                    ByVal Original_생산의뢰수정 As Boolean,  _
                    ByVal Original_생산의뢰삭제 As Boolean,  _
                    ByVal Original_생산완료보기 As Boolean,  _
                    ByVal Original_생산완료추가 As Boolean,  _
                    ByVal Original_생산완료수정 As Boolean,  _
                    ByVal Original_생산완료삭제 As Boolean,  _
                    ByVal Original_반품보기 As Boolean,  _
                    ByVal Original_반품추가 As Boolean,  _
                    ByVal Original_반품수정 As Boolean,  _
                    ByVal Original_반품삭제 As Boolean,  _
                    ByVal Original_출고보기 As Boolean,  _
                    ByVal Original_출고추가 As Boolean,  _
                    ByVal Original_출고수정 As Boolean,  _
                    ByVal Original_출고삭제 As Boolean,  _
                    ByVal Original_입금보기 As Boolean,  _
                    ByVal Original_입금추가 As Boolean,  _
                    ByVal Original_입금수정 As Boolean,  _
                    ByVal Original_입금삭제 As Boolean,  _
                    ByVal Original_출금보기 As Boolean,  _
                    ByVal Original_출금추가 As Boolean,  _
                    ByVal Original_출금수정 As Boolean,  _
                    ByVal Original_출금삭제 As Boolean,  _
                    ByVal Original_기초자료보기 As Boolean,  _
                    ByVal Original_기초자료추가 As Boolean,  _
                    ByVal Original_매출처추가수정 As Boolean,  _
                    ByVal Original_매입처추가수정 As Boolean,  _
                    ByVal Original_보고서보기 As Boolean,  _
                    ByVal Original_보고서인쇄 As Boolean,  _
                    ByVal Original_내보내기 As Boolean,  _
                    ByVal Original_가져오기 As Boolean,  _
                    ByVal Original_모바일 As Boolean,  _
                    ByVal EMP_ID As String) As Integer
            If (사용자ID Is Nothing) Then
                Throw New Global.System.ArgumentNullException("사용자ID")
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(사용자ID,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(관리자,Boolean)
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(매출보기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(3).Value = CType(매출추가,Boolean)
            Me.Adapter.UpdateCommand.Parameters(4).Value = CType(매출수정,Boolean)
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(매출삭제,Boolean)
            Me.Adapter.UpdateCommand.Parameters(6).Value = CType(매입보기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(매입추가,Boolean)
            Me.Adapter.UpdateCommand.Parameters(8).Value = CType(매입수정,Boolean)
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(매입삭제,Boolean)
            Me.Adapter.UpdateCommand.Parameters(10).Value = CType(구매발주보기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(구매발주추가,Boolean)
            Me.Adapter.UpdateCommand.Parameters(12).Value = CType(구매발주수정,Boolean)
            Me.Adapter.UpdateCommand.Parameters(13).Value = CType(구매발주삭제,Boolean)
            Me.Adapter.UpdateCommand.Parameters(14).Value = CType(생산의뢰보기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(생산의뢰추가,Boolean)
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(생산의뢰수정,Boolean)
            Me.Adapter.UpdateCommand.Parameters(17).Value = CType(생산의뢰삭제,Boolean)
            Me.Adapter.UpdateCommand.Parameters(18).Value = CType(생산완료보기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(19).Value = CType(생산완료추가,Boolean)
            Me.Adapter.UpdateCommand.Parameters(20).Value = CType(생산완료수정,Boolean)
            Me.Adapter.UpdateCommand.Parameters(21).Value = CType(생산완료삭제,Boolean)
            Me.Adapter.UpdateCommand.Parameters(22).Value = CType(반품보기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(23).Value = CType(반품추가,Boolean)
            Me.Adapter.UpdateCommand.Parameters(24).Value = CType(반품수정,Boolean)
            Me.Adapter.UpdateCommand.Parameters(25).Value = CType(반품삭제,Boolean)
            Me.Adapter.UpdateCommand.Parameters(26).Value = CType(출고보기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(27).Value = CType(출고추가,Boolean)
            Me.Adapter.UpdateCommand.Parameters(28).Value = CType(출고수정,Boolean)
            Me.Adapter.UpdateCommand.Parameters(29).Value = CType(출고삭제,Boolean)
            Me.Adapter.UpdateCommand.Parameters(30).Value = CType(입금보기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(31).Value = CType(입금추가,Boolean)
            Me.Adapter.UpdateCommand.Parameters(32).Value = CType(입금수정,Boolean)
            Me.Adapter.UpdateCommand.Parameters(33).Value = CType(입금삭제,Boolean)
            Me.Adapter.UpdateCommand.Parameters(34).Value = CType(출금보기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(35).Value = CType(출금추가,Boolean)
            Me.Adapter.UpdateCommand.Parameters(36).Value = CType(출금수정,Boolean)
            Me.Adapter.UpdateCommand.Parameters(37).Value = CType(출금삭제,Boolean)
            Me.Adapter.UpdateCommand.Parameters(38).Value = CType(기초자료보기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(39).Value = CType(기초자료추가,Boolean)
            Me.Adapter.UpdateCommand.Parameters(40).Value = CType(매출처추가수정,Boolean)
            Me.Adapter.UpdateCommand.Parameters(41).Value = CType(매입처추가수정,Boolean)
            Me.Adapter.UpdateCommand.Parameters(42).Value = CType(보고서보기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(43).Value = CType(보고서인쇄,Boolean)
            Me.Adapter.UpdateCommand.Parameters(44).Value = CType(내보내기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(45).Value = CType(가져오기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(46).Value = CType(모바일,Boolean)
            If (Original_사용자ID Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_사용자ID")
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(Original_사용자ID,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(48).Value = CType(Original_관리자,Boolean)
            Me.Adapter.UpdateCommand.Parameters(49).Value = CType(Original_매출보기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(50).Value = CType(Original_매출추가,Boolean)
            Me.Adapter.UpdateCommand.Parameters(51).Value = CType(Original_매출수정,Boolean)
            Me.Adapter.UpdateCommand.Parameters(52).Value = CType(Original_매출삭제,Boolean)
            Me.Adapter.UpdateCommand.Parameters(53).Value = CType(Original_매입보기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(54).Value = CType(Original_매입추가,Boolean)
            Me.Adapter.UpdateCommand.Parameters(55).Value = CType(Original_매입수정,Boolean)
            Me.Adapter.UpdateCommand.Parameters(56).Value = CType(Original_매입삭제,Boolean)
            Me.Adapter.UpdateCommand.Parameters(57).Value = CType(Original_구매발주보기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(58).Value = CType(Original_구매발주추가,Boolean)
            Me.Adapter.UpdateCommand.Parameters(59).Value = CType(Original_구매발주수정,Boolean)
            Me.Adapter.UpdateCommand.Parameters(60).Value = CType(Original_구매발주삭제,Boolean)
            Me.Adapter.UpdateCommand.Parameters(61).Value = CType(Original_생산의뢰보기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(62).Value = CType(Original_생산의뢰추가,Boolean)
            Me.Adapter.UpdateCommand.Parameters(63).Value = CType(Original_생산의뢰수정,Boolean)
            Me.Adapter.UpdateCommand.Parameters(64).Value = CType(Original_생산의뢰삭제,Boolean)
            Me.Adapter.UpdateCommand.Parameters(65).Value = CType(Original_생산완료보기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(66).Value = CType(Original_생산완료추가,Boolean)
            Me.Adapter.UpdateCommand.Parameters(67).Value = CType(Original_생산완료수정,Boolean)
            Me.Adapter.UpdateCommand.Parameters(68).Value = CType(Original_생산완료삭제,Boolean)
            Me.Adapter.UpdateCommand.Parameters(69).Value = CType(Original_반품보기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(70).Value = CType(Original_반품추가,Boolean)
            Me.Adapter.UpdateCommand.Parameters(71).Value = CType(Original_반품수정,Boolean)
            Me.Adapter.UpdateCommand.Parameters(72).Value = CType(Original_반품삭제,Boolean)
            Me.Adapter.UpdateCommand.Parameters(73).Value = CType(Original_출고보기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(74).Value = CType(Original_출고추가,Boolean)
            Me.Adapter.UpdateCommand.Parameters(75).Value = CType(Original_출고수정,Boolean)
            Me.Adapter.UpdateCommand.Parameters(76).Value = CType(Original_출고삭제,Boolean)
            Me.Adapter.UpdateCommand.Parameters(77).Value = CType(Original_입금보기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Original_입금추가,Boolean)
            Me.Adapter.UpdateCommand.Parameters(79).Value = CType(Original_입금수정,Boolean)
            Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_입금삭제,Boolean)
            Me.Adapter.UpdateCommand.Parameters(81).Value = CType(Original_출금보기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_출금추가,Boolean)
            Me.Adapter.UpdateCommand.Parameters(83).Value = CType(Original_출금수정,Boolean)
            Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_출금삭제,Boolean)
            Me.Adapter.UpdateCommand.Parameters(85).Value = CType(Original_기초자료보기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_기초자료추가,Boolean)
            Me.Adapter.UpdateCommand.Parameters(87).Value = CType(Original_매출처추가수정,Boolean)
            Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_매입처추가수정,Boolean)
            Me.Adapter.UpdateCommand.Parameters(89).Value = CType(Original_보고서보기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_보고서인쇄,Boolean)
            Me.Adapter.UpdateCommand.Parameters(91).Value = CType(Original_내보내기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_가져오기,Boolean)
            Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_모바일,Boolean)
            If (EMP_ID Is Nothing) Then
                Throw New Global.System.ArgumentNullException("EMP_ID")
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(EMP_ID,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal 관리자 As Boolean,  _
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
                    ByVal 기초자료보기 As Boolean,  _
                    ByVal 기초자료추가 As Boolean,  _
                    ByVal 매출처추가수정 As Boolean,  _
                    ByVal 매입처추가수정 As Boolean,  _
                    ByVal 보고서보기 As Boolean,  _
                    ByVal 보고서인쇄 As Boolean,  _
                    ByVal 내보내기 As Boolean,  _
                    ByVal 가져오기 As Boolean,  _
                    ByVal 모바일 As Boolean,  _
                    ByVal Original_사용자ID As String,  _
                    ByVal Original_관리자 As Boolean,  _
                    ByVal Original_매출보기 As Boolean,  _
                    ByVal Original_매출추가 As Boolean,  _
                    ByVal Original_매출수정 As Boolean,  _
                    ByVal Original_매출삭제 As Boolean,  _
                    ByVal Original_매입보기 As Boolean,  _
                    ByVal Original_매입추가 As Boolean,  _
                    ByVal Original_매입수정 As Boolean,  _
                    ByVal Original_매입삭제 As Boolean,  _
                    ByVal Original_구매발주보기 As Boolean,  _
                    ByVal Original_구매발주추가 As Boolean,  _
                    ByVal Original_구매발주수정 As Boolean,  _
                    ByVal Original_구매발주삭제 As Boolean,  _
                    ByVal Original_생산의뢰보기 As Boolean,  _
                    ByVal Original_생산의뢰추가 As Boolean,  _
                    ByVal Original_생산의뢰수정 As Boolean,  _
                    ByVal Original_생산의뢰삭제 As Boolean,  _
                    ByVal Original_생산완료보기 As Boolean,  _
                    ByVal Original_생산완료추가 As Boolean,  _
                    ByVal Original_생산완료수정 As Boolean,  _
                    ByVal Original_생산완료삭제 As Boolean,  _
                    ByVal Original_반품보기 As Boolean,  _
                    ByVal Original_반품추가 As Boolean,  _
                    ByVal Original_반품수정 As Boolean,  _
                    ByVal Original_반품삭제 As Boolean,  _
                    ByVal Original_출고보기 As Boolean,  _
                    ByVal Original_출고추가 As Boolean,  _
                    ByVal Original_출고수정 As Boolean,  _
                    ByVal Original_출고삭제 As Boolean,  _
                    ByVal Original_입금보기 As Boolean,  _
                    ByVal Original_입금추가 As Boolean,  _
                    ByVal Original_입금수정 As Boolean,  _
                    ByVal Original_입금삭제 As Boolean,  _
                    ByVal Original_출금보기 As Boolean,  _
                    ByVal Original_출금추가 As Boolean,  _
                    ByVal Original_출금수정 As Boolean,  _
                    ByVal Original_출금삭제 As Boolean,  _
                    ByVal Original_기초자료보기 As Boolean,  _
                    ByVal Original_기초자료추가 As Boolean,  _
                    ByVal Original_매출처추가수정 As Boolean,  _
                    ByVal Original_매입처추가수정 As Boolean,  _
                    ByVal Original_보고서보기 As Boolean,  _
                    ByVal Original_보고서인쇄 As Boolean,  _
                    ByVal Original_내보내기 As Boolean,  _
                    ByVal Original_가져오기 As Boolean,  _
                    ByVal Original_모바일 As Boolean) As Integer
            Return Me.Update(Original_사용자ID, 관리자, 매출보기, 매출추가, 매출수정, 매출삭제, 매입보기, 매입추가, 매입수정, 매입삭제, 구매발주보기, 구매발주추가, 구매발주수정, 구매발주삭제, 생산의뢰보기, 생산의뢰추가, 생산의뢰수정, 생산의뢰삭제, 생산완료보기, 생산완료추가, 생산완료수정, 생산완료삭제, 반품보기, 반품추가, 반품수정, 반품삭제, 출고보기, 출고추가, 출고수정, 출고삭제, 입금보기, 입금추가, 입금수정, 입금삭제, 출금보기, 출금추가, 출금수정, 출금삭제, 기초자료보기, 기초자료추가, 매출처추가수정, 매입처추가수정, 보고서보기, 보고서인쇄, 내보내기, 가져오기, 모바일, Original_사용자ID, Original_관리자, Original_매출보기, Original_매출추가, Original_매출수정, Original_매출삭제, Original_매입보기, Original_매입추가, Original_매입수정, Original_매입삭제, Original_구매발주보기, Original_구매발주추가, Original_구매발주수정, Original_구매발주삭제, Original_생산의뢰보기, Original_생산의뢰추가, Original_생산의뢰수정, Original_생산의뢰삭제, Original_생산완료보기, Original_생산완료추가, Original_생산완료수정, Original_생산완료삭제, Original_반품보기, Original_반품추가, Original_반품수정, Original_반품삭제, Original_출고보기, Original_출고추가, Original_출고수정, Original_출고삭제, Original_입금보기, Original_입금추가, Original_입금수정, Original_입금삭제, Original_출금보기, Original_출금추가, Original_출금수정, Original_출금삭제, Original_기초자료보기, Original_기초자료추가, Original_매출처추가수정, Original_매입처추가수정, Original_보고서보기, Original_보고서인쇄, Original_내보내기, Original_가져오기, Original_모바일, Original_사용자ID)
        End Function
    End Class
    
End Namespace
