<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmMain
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.tsMain = New System.Windows.Forms.ToolStrip()
        Me.mnuSlipJob = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSlipJob_Mech = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSlipJob_ReturnMech = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSlipJob_Norravia = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSlipJob_ReturnNorravia = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSlipJob_BuyOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSlipJob_ProductionRequest = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSlipJob_ProductionRequestComplete = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSlipJob_ElectronicballastUsage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSlipJob_StorageOUT = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSlipJob_MoneyIN = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSlipJob_MoneyOUT = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSlipJob_Estimate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSlipJob_TaxInvoice = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSlipJob_DeleteRequest = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSlipJob_DailyReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSlipJob_DailyReportList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBaseInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBaseInfo_Gds = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBaseInfo_GdsBom = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBaseInfo_GdsCodeMove = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuBaseInfo_ClientMech = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBaseInfo_ClientNorravia = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBaseInfo_Code = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuBaseInfo_BaseGdsStock = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBaseInfo_BasePartsStock = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBaseInfo_BaseMisu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBaseInfo_BaseMiji = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuBaseInfo_InputXls = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReport_Mech = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu품목별월간일별매출집계표 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu품목별연간월별매출집계표 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu업체별월간일별매출집계표 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu업체별연간월별매출집계표 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu거래처별품목별월간매출집계표 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu거래처별품목별연간매출집계표 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu거래처매출리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu거래처별그룹별매출집계 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReport_Norravia = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu품목별월간일별매입집계표 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu품목별연간월별매입집계표 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu업체별월간일별매입집계표 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu업체별연간월별매입집계표 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu거래처별품목별월간매입집계표 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu거래처별품목별연간매입집계표 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu거래처매입리스트 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReport_Production = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu구매주문잔량 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu생산의뢰잔량 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu생산의뢰서집계표 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReport_Stock = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu월간품목재고수불 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu기간별품목재고수불 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu월간자재재고수불 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu기간별자재재고수불 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReport_Misu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu미수금현황 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu업체별미수금미지급 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu조건조회보고서 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConfig_Program = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConfig_ChangePassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConfig_DbBackup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuConfig_ViewToolbar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAdmin = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAdmin_Emp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAdmin_UserPermission = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAdmin_DatabaseInit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAdmin_Messenger = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp_UpdateHistory = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp_Registration = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuHelp_About = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbSlipJob_Mech = New System.Windows.Forms.ToolStripButton()
        Me.tsbSlipJob_ReturnMech = New System.Windows.Forms.ToolStripButton()
        Me.tsbSlipJob_Norravia = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSlipJob_BuyOrder = New System.Windows.Forms.ToolStripButton()
        Me.tsbSlipJob_ProductionRequest = New System.Windows.Forms.ToolStripButton()
        Me.tsbSlipJob_ProductionRequestComplete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSlipJob_MoneyIN = New System.Windows.Forms.ToolStripButton()
        Me.tsbSlipJob_MoneyOUT = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsb조건조회보고서 = New System.Windows.Forms.ToolStripButton()
        Me.MenuStrip1.SuspendLayout()
        Me.tsMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSlipJob, Me.mnuBaseInfo, Me.mnuReport, Me.mnuConfig, Me.mnuAdmin, Me.mnuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1008, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'tsMain
        '
        Me.tsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSlipJob_Mech, Me.tsbSlipJob_ReturnMech, Me.tsbSlipJob_Norravia, Me.ToolStripSeparator20, Me.tsbSlipJob_BuyOrder, Me.tsbSlipJob_ProductionRequest, Me.tsbSlipJob_ProductionRequestComplete, Me.ToolStripSeparator21, Me.tsbSlipJob_MoneyIN, Me.tsbSlipJob_MoneyOUT, Me.ToolStripSeparator22, Me.tsb조건조회보고서})
        Me.tsMain.Location = New System.Drawing.Point(0, 24)
        Me.tsMain.Name = "tsMain"
        Me.tsMain.Size = New System.Drawing.Size(1008, 25)
        Me.tsMain.TabIndex = 2
        Me.tsMain.Text = "ToolStrip1"
        Me.tsMain.Visible = False
        '
        'mnuSlipJob
        '
        Me.mnuSlipJob.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSlipJob_Mech, Me.mnuSlipJob_ReturnMech, Me.mnuSlipJob_Norravia, Me.mnuSlipJob_ReturnNorravia, Me.ToolStripSeparator1, Me.mnuSlipJob_BuyOrder, Me.mnuSlipJob_ProductionRequest, Me.mnuSlipJob_ProductionRequestComplete, Me.mnuSlipJob_ElectronicballastUsage, Me.mnuSlipJob_StorageOUT, Me.ToolStripSeparator2, Me.mnuSlipJob_MoneyIN, Me.mnuSlipJob_MoneyOUT, Me.ToolStripSeparator3, Me.mnuSlipJob_Estimate, Me.mnuSlipJob_TaxInvoice, Me.mnuSlipJob_DeleteRequest, Me.ToolStripSeparator4, Me.mnuSlipJob_DailyReport, Me.mnuSlipJob_DailyReportList})
        Me.mnuSlipJob.Name = "mnuSlipJob"
        Me.mnuSlipJob.Size = New System.Drawing.Size(59, 20)
        Me.mnuSlipJob.Text = "전표(&S)"
        '
        'mnuSlipJob_Mech
        '
        Me.mnuSlipJob_Mech.Name = "mnuSlipJob_Mech"
        Me.mnuSlipJob_Mech.Size = New System.Drawing.Size(260, 22)
        Me.mnuSlipJob_Mech.Text = "매출 전표"
        '
        'mnuSlipJob_ReturnMech
        '
        Me.mnuSlipJob_ReturnMech.Name = "mnuSlipJob_ReturnMech"
        Me.mnuSlipJob_ReturnMech.Size = New System.Drawing.Size(260, 22)
        Me.mnuSlipJob_ReturnMech.Text = "반품 전표"
        '
        'mnuSlipJob_Norravia
        '
        Me.mnuSlipJob_Norravia.Name = "mnuSlipJob_Norravia"
        Me.mnuSlipJob_Norravia.Size = New System.Drawing.Size(260, 22)
        Me.mnuSlipJob_Norravia.Text = "매입 전표"
        '
        'mnuSlipJob_ReturnNorravia
        '
        Me.mnuSlipJob_ReturnNorravia.Name = "mnuSlipJob_ReturnNorravia"
        Me.mnuSlipJob_ReturnNorravia.Size = New System.Drawing.Size(260, 22)
        Me.mnuSlipJob_ReturnNorravia.Text = "매입 반품 전표"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(240, 6)
        '
        'mnuSlipJob_BuyOrder
        '
        Me.mnuSlipJob_BuyOrder.Name = "mnuSlipJob_BuyOrder"
        Me.mnuSlipJob_BuyOrder.Size = New System.Drawing.Size(260, 22)
        Me.mnuSlipJob_BuyOrder.Text = "구매 발주서"
        '
        'mnuSlipJob_ProductionRequest
        '
        Me.mnuSlipJob_ProductionRequest.Name = "mnuSlipJob_ProductionRequest"
        Me.mnuSlipJob_ProductionRequest.Size = New System.Drawing.Size(260, 22)
        Me.mnuSlipJob_ProductionRequest.Text = "생산 의뢰서"
        '
        'mnuSlipJob_ProductionRequestComplete
        '
        Me.mnuSlipJob_ProductionRequestComplete.Name = "mnuSlipJob_ProductionRequestComplete"
        Me.mnuSlipJob_ProductionRequestComplete.Size = New System.Drawing.Size(260, 22)
        Me.mnuSlipJob_ProductionRequestComplete.Text = "생산 완료 전표"
        '
        'mnuSlipJob_ElectronicballastUsage
        '
        Me.mnuSlipJob_ElectronicballastUsage.Name = "mnuSlipJob_ElectronicballastUsage"
        Me.mnuSlipJob_ElectronicballastUsage.Size = New System.Drawing.Size(260, 22)
        Me.mnuSlipJob_ElectronicballastUsage.Text = "안정기 사용 전표"
        '
        'mnuSlipJob_StorageOUT
        '
        Me.mnuSlipJob_StorageOUT.Name = "mnuSlipJob_StorageOUT"
        Me.mnuSlipJob_StorageOUT.Size = New System.Drawing.Size(260, 22)
        Me.mnuSlipJob_StorageOUT.Text = "출고 전표"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(240, 6)
        '
        'mnuSlipJob_MoneyIN
        '
        Me.mnuSlipJob_MoneyIN.Name = "mnuSlipJob_MoneyIN"
        Me.mnuSlipJob_MoneyIN.Size = New System.Drawing.Size(260, 22)
        Me.mnuSlipJob_MoneyIN.Text = "입금 전표"
        '
        'mnuSlipJob_MoneyOUT
        '
        Me.mnuSlipJob_MoneyOUT.Name = "mnuSlipJob_MoneyOUT"
        Me.mnuSlipJob_MoneyOUT.Size = New System.Drawing.Size(260, 22)
        Me.mnuSlipJob_MoneyOUT.Text = "출금 전표(지급)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(240, 6)
        '
        'mnuSlipJob_Estimate
        '
        Me.mnuSlipJob_Estimate.Name = "mnuSlipJob_Estimate"
        Me.mnuSlipJob_Estimate.Size = New System.Drawing.Size(260, 22)
        Me.mnuSlipJob_Estimate.Text = "견적서"
        '
        'mnuSlipJob_TaxInvoice
        '
        Me.mnuSlipJob_TaxInvoice.Name = "mnuSlipJob_TaxInvoice"
        Me.mnuSlipJob_TaxInvoice.Size = New System.Drawing.Size(260, 22)
        Me.mnuSlipJob_TaxInvoice.Text = "세금계산서 발급"
        '
        'mnuSlipJob_DeleteRequest
        '
        Me.mnuSlipJob_DeleteRequest.Name = "mnuSlipJob_DeleteRequest"
        Me.mnuSlipJob_DeleteRequest.Size = New System.Drawing.Size(260, 22)
        Me.mnuSlipJob_DeleteRequest.Text = "전표 삭제요청 확인"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(240, 6)
        '
        'mnuSlipJob_DailyReport
        '
        Me.mnuSlipJob_DailyReport.Name = "mnuSlipJob_DailyReport"
        Me.mnuSlipJob_DailyReport.Size = New System.Drawing.Size(260, 22)
        Me.mnuSlipJob_DailyReport.Text = "업무일지 작성"
        '
        'mnuSlipJob_DailyReportList
        '
        Me.mnuSlipJob_DailyReportList.Name = "mnuSlipJob_DailyReportList"
        Me.mnuSlipJob_DailyReportList.Size = New System.Drawing.Size(260, 22)
        Me.mnuSlipJob_DailyReportList.Text = "업무일지 리스트"
        '
        'mnuBaseInfo
        '
        Me.mnuBaseInfo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBaseInfo_Gds, Me.mnuBaseInfo_GdsBom, Me.mnuBaseInfo_GdsCodeMove, Me.ToolStripSeparator5, Me.mnuBaseInfo_ClientMech, Me.mnuBaseInfo_ClientNorravia, Me.mnuBaseInfo_Code, Me.ToolStripSeparator6, Me.mnuBaseInfo_BaseGdsStock, Me.mnuBaseInfo_BasePartsStock, Me.mnuBaseInfo_BaseMisu, Me.mnuBaseInfo_BaseMiji, Me.ToolStripSeparator7, Me.mnuBaseInfo_InputXls})
        Me.mnuBaseInfo.Name = "mnuBaseInfo"
        Me.mnuBaseInfo.Size = New System.Drawing.Size(85, 20)
        Me.mnuBaseInfo.Text = "기초정보(&B)"
        '
        'mnuBaseInfo_Gds
        '
        Me.mnuBaseInfo_Gds.Name = "mnuBaseInfo_Gds"
        Me.mnuBaseInfo_Gds.Size = New System.Drawing.Size(260, 22)
        Me.mnuBaseInfo_Gds.Text = "품목 정보 설정"
        '
        'mnuBaseInfo_GdsBom
        '
        Me.mnuBaseInfo_GdsBom.Name = "mnuBaseInfo_GdsBom"
        Me.mnuBaseInfo_GdsBom.Size = New System.Drawing.Size(260, 22)
        Me.mnuBaseInfo_GdsBom.Text = "자재 소요량(BOM)"
        '
        'mnuBaseInfo_GdsCodeMove
        '
        Me.mnuBaseInfo_GdsCodeMove.Name = "mnuBaseInfo_GdsCodeMove"
        Me.mnuBaseInfo_GdsCodeMove.Size = New System.Drawing.Size(260, 22)
        Me.mnuBaseInfo_GdsCodeMove.Text = "상품 코드 이동"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(240, 6)
        '
        'mnuBaseInfo_ClientMech
        '
        Me.mnuBaseInfo_ClientMech.Name = "mnuBaseInfo_ClientMech"
        Me.mnuBaseInfo_ClientMech.Size = New System.Drawing.Size(260, 22)
        Me.mnuBaseInfo_ClientMech.Text = "매출 거래처 등록정보"
        '
        'mnuBaseInfo_ClientNorravia
        '
        Me.mnuBaseInfo_ClientNorravia.Name = "mnuBaseInfo_ClientNorravia"
        Me.mnuBaseInfo_ClientNorravia.Size = New System.Drawing.Size(260, 22)
        Me.mnuBaseInfo_ClientNorravia.Text = "매입 거래처 등록정보"
        '
        'mnuBaseInfo_Code
        '
        Me.mnuBaseInfo_Code.Name = "mnuBaseInfo_Code"
        Me.mnuBaseInfo_Code.Size = New System.Drawing.Size(260, 22)
        Me.mnuBaseInfo_Code.Text = "코드관리"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(240, 6)
        '
        'mnuBaseInfo_BaseGdsStock
        '
        Me.mnuBaseInfo_BaseGdsStock.Name = "mnuBaseInfo_BaseGdsStock"
        Me.mnuBaseInfo_BaseGdsStock.Size = New System.Drawing.Size(260, 22)
        Me.mnuBaseInfo_BaseGdsStock.Text = "기초 품목재고 등록정보"
        '
        'mnuBaseInfo_BasePartsStock
        '
        Me.mnuBaseInfo_BasePartsStock.Name = "mnuBaseInfo_BasePartsStock"
        Me.mnuBaseInfo_BasePartsStock.Size = New System.Drawing.Size(260, 22)
        Me.mnuBaseInfo_BasePartsStock.Text = "기초 자재 재고 등록정보"
        '
        'mnuBaseInfo_BaseMisu
        '
        Me.mnuBaseInfo_BaseMisu.Name = "mnuBaseInfo_BaseMisu"
        Me.mnuBaseInfo_BaseMisu.Size = New System.Drawing.Size(260, 22)
        Me.mnuBaseInfo_BaseMisu.Text = "기초 미수금 등록정보"
        '
        'mnuBaseInfo_BaseMiji
        '
        Me.mnuBaseInfo_BaseMiji.Name = "mnuBaseInfo_BaseMiji"
        Me.mnuBaseInfo_BaseMiji.Size = New System.Drawing.Size(260, 22)
        Me.mnuBaseInfo_BaseMiji.Text = "기초 미지급금 등록정보"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(240, 6)
        '
        'mnuBaseInfo_InputXls
        '
        Me.mnuBaseInfo_InputXls.Name = "mnuBaseInfo_InputXls"
        Me.mnuBaseInfo_InputXls.Size = New System.Drawing.Size(260, 22)
        Me.mnuBaseInfo_InputXls.Text = "데이타 일괄 입력"
        '
        'mnuReport
        '
        Me.mnuReport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReport_Mech, Me.mnuReport_Norravia, Me.mnuReport_Production, Me.mnuReport_Stock, Me.mnuReport_Misu, Me.ToolStripSeparator15, Me.mnu조건조회보고서})
        Me.mnuReport.Name = "mnuReport"
        Me.mnuReport.Size = New System.Drawing.Size(72, 20)
        Me.mnuReport.Text = "보고서(&R)"
        '
        'mnuReport_Mech
        '
        Me.mnuReport_Mech.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu품목별월간일별매출집계표, Me.mnu품목별연간월별매출집계표, Me.ToolStripSeparator8, Me.mnu업체별월간일별매출집계표, Me.mnu업체별연간월별매출집계표, Me.ToolStripSeparator9, Me.mnu거래처별품목별월간매출집계표, Me.mnu거래처별품목별연간매출집계표, Me.ToolStripSeparator10, Me.mnu거래처매출리스트, Me.mnu거래처별그룹별매출집계})
        Me.mnuReport_Mech.Name = "mnuReport_Mech"
        Me.mnuReport_Mech.Size = New System.Drawing.Size(260, 22)
        Me.mnuReport_Mech.Text = "매출 집계"
        '
        'mnu품목별월간일별매출집계표
        '
        Me.mnu품목별월간일별매출집계표.Name = "mnu품목별월간일별매출집계표"
        Me.mnu품목별월간일별매출집계표.Size = New System.Drawing.Size(260, 22)
        Me.mnu품목별월간일별매출집계표.Text = "품목별 월간 일별 매출 집계표"
        '
        'mnu품목별연간월별매출집계표
        '
        Me.mnu품목별연간월별매출집계표.Name = "mnu품목별연간월별매출집계표"
        Me.mnu품목별연간월별매출집계표.Size = New System.Drawing.Size(260, 22)
        Me.mnu품목별연간월별매출집계표.Text = "품목별 연간 월별 매출 집계표"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(240, 6)
        '
        'mnu업체별월간일별매출집계표
        '
        Me.mnu업체별월간일별매출집계표.Name = "mnu업체별월간일별매출집계표"
        Me.mnu업체별월간일별매출집계표.Size = New System.Drawing.Size(260, 22)
        Me.mnu업체별월간일별매출집계표.Text = "업체별 월간 일별 매출 집계표"
        '
        'mnu업체별연간월별매출집계표
        '
        Me.mnu업체별연간월별매출집계표.Name = "mnu업체별연간월별매출집계표"
        Me.mnu업체별연간월별매출집계표.Size = New System.Drawing.Size(260, 22)
        Me.mnu업체별연간월별매출집계표.Text = "업체별 연간 월별 매출 집계표"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(240, 6)
        '
        'mnu거래처별품목별월간매출집계표
        '
        Me.mnu거래처별품목별월간매출집계표.Name = "mnu거래처별품목별월간매출집계표"
        Me.mnu거래처별품목별월간매출집계표.Size = New System.Drawing.Size(260, 22)
        Me.mnu거래처별품목별월간매출집계표.Text = "거래처별 품목별 월간 일별 매출 집계표"
        '
        'mnu거래처별품목별연간매출집계표
        '
        Me.mnu거래처별품목별연간매출집계표.Name = "mnu거래처별품목별연간매출집계표"
        Me.mnu거래처별품목별연간매출집계표.Size = New System.Drawing.Size(260, 22)
        Me.mnu거래처별품목별연간매출집계표.Text = "거래처별 품목별 연간 매출 집계표"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(240, 6)
        '
        'mnu거래처매출리스트
        '
        Me.mnu거래처매출리스트.Name = "mnu거래처매출리스트"
        Me.mnu거래처매출리스트.Size = New System.Drawing.Size(260, 22)
        Me.mnu거래처매출리스트.Text = "거래처 매출 리스트-월간"
        '
        'mnu거래처별그룹별매출집계
        '
        Me.mnu거래처별그룹별매출집계.Name = "mnu거래처별그룹별매출집계"
        Me.mnu거래처별그룹별매출집계.Size = New System.Drawing.Size(260, 22)
        Me.mnu거래처별그룹별매출집계.Text = "거래처별 그룹별 매출집계-기간지정"
        '
        'mnuReport_Norravia
        '
        Me.mnuReport_Norravia.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu품목별월간일별매입집계표, Me.mnu품목별연간월별매입집계표, Me.ToolStripSeparator11, Me.mnu업체별월간일별매입집계표, Me.mnu업체별연간월별매입집계표, Me.ToolStripSeparator12, Me.mnu거래처별품목별월간매입집계표, Me.mnu거래처별품목별연간매입집계표, Me.ToolStripSeparator13, Me.mnu거래처매입리스트})
        Me.mnuReport_Norravia.Name = "mnuReport_Norravia"
        Me.mnuReport_Norravia.Size = New System.Drawing.Size(260, 22)
        Me.mnuReport_Norravia.Text = "매입 집계"
        '
        'mnu품목별월간일별매입집계표
        '
        Me.mnu품목별월간일별매입집계표.Name = "mnu품목별월간일별매입집계표"
        Me.mnu품목별월간일별매입집계표.Size = New System.Drawing.Size(260, 22)
        Me.mnu품목별월간일별매입집계표.Text = "품목별 월간 일별 매입 집계표"
        '
        'mnu품목별연간월별매입집계표
        '
        Me.mnu품목별연간월별매입집계표.Name = "mnu품목별연간월별매입집계표"
        Me.mnu품목별연간월별매입집계표.Size = New System.Drawing.Size(260, 22)
        Me.mnu품목별연간월별매입집계표.Text = "품목별 연간 월별 매입 집계표"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(240, 6)
        '
        'mnu업체별월간일별매입집계표
        '
        Me.mnu업체별월간일별매입집계표.Name = "mnu업체별월간일별매입집계표"
        Me.mnu업체별월간일별매입집계표.Size = New System.Drawing.Size(260, 22)
        Me.mnu업체별월간일별매입집계표.Text = "업체별 월간 일별 매입 집계표"
        '
        'mnu업체별연간월별매입집계표
        '
        Me.mnu업체별연간월별매입집계표.Name = "mnu업체별연간월별매입집계표"
        Me.mnu업체별연간월별매입집계표.Size = New System.Drawing.Size(260, 22)
        Me.mnu업체별연간월별매입집계표.Text = "업체별 연간 월별 매입 집계표"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(240, 6)
        '
        'mnu거래처별품목별월간매입집계표
        '
        Me.mnu거래처별품목별월간매입집계표.Name = "mnu거래처별품목별월간매입집계표"
        Me.mnu거래처별품목별월간매입집계표.Size = New System.Drawing.Size(260, 22)
        Me.mnu거래처별품목별월간매입집계표.Text = "거래처별 품목별 월간 일별 매입 집계표"
        '
        'mnu거래처별품목별연간매입집계표
        '
        Me.mnu거래처별품목별연간매입집계표.Name = "mnu거래처별품목별연간매입집계표"
        Me.mnu거래처별품목별연간매입집계표.Size = New System.Drawing.Size(260, 22)
        Me.mnu거래처별품목별연간매입집계표.Text = "거래처별 품목별 연간 매입 집계표"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(240, 6)
        '
        'mnu거래처매입리스트
        '
        Me.mnu거래처매입리스트.Name = "mnu거래처매입리스트"
        Me.mnu거래처매입리스트.Size = New System.Drawing.Size(260, 22)
        Me.mnu거래처매입리스트.Text = "거래처 매입 리스트-월간"
        '
        'mnuReport_Production
        '
        Me.mnuReport_Production.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu구매주문잔량, Me.mnu생산의뢰잔량, Me.mnu생산의뢰서집계표})
        Me.mnuReport_Production.Name = "mnuReport_Production"
        Me.mnuReport_Production.Size = New System.Drawing.Size(260, 22)
        Me.mnuReport_Production.Text = "발주 / 생산"
        '
        'mnu구매주문잔량
        '
        Me.mnu구매주문잔량.Name = "mnu구매주문잔량"
        Me.mnu구매주문잔량.Size = New System.Drawing.Size(260, 22)
        Me.mnu구매주문잔량.Text = "구매 주문 잔량 리스트"
        '
        'mnu생산의뢰잔량
        '
        Me.mnu생산의뢰잔량.Name = "mnu생산의뢰잔량"
        Me.mnu생산의뢰잔량.Size = New System.Drawing.Size(260, 22)
        Me.mnu생산의뢰잔량.Text = "생산 의뢰 잔량 리스트"
        '
        'mnu생산의뢰서집계표
        '
        Me.mnu생산의뢰서집계표.Name = "mnu생산의뢰서집계표"
        Me.mnu생산의뢰서집계표.Size = New System.Drawing.Size(260, 22)
        Me.mnu생산의뢰서집계표.Text = "생산의뢰서 집계표"
        '
        'mnuReport_Stock
        '
        Me.mnuReport_Stock.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu월간품목재고수불, Me.mnu기간별품목재고수불, Me.ToolStripSeparator14, Me.mnu월간자재재고수불, Me.mnu기간별자재재고수불})
        Me.mnuReport_Stock.Name = "mnuReport_Stock"
        Me.mnuReport_Stock.Size = New System.Drawing.Size(260, 22)
        Me.mnuReport_Stock.Text = "재고 수불"
        '
        'mnu월간품목재고수불
        '
        Me.mnu월간품목재고수불.Name = "mnu월간품목재고수불"
        Me.mnu월간품목재고수불.Size = New System.Drawing.Size(260, 22)
        Me.mnu월간품목재고수불.Text = "품목별 월간 재고 수불"
        '
        'mnu기간별품목재고수불
        '
        Me.mnu기간별품목재고수불.Name = "mnu기간별품목재고수불"
        Me.mnu기간별품목재고수불.Size = New System.Drawing.Size(260, 22)
        Me.mnu기간별품목재고수불.Text = "월간 품목 수불 조회"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(240, 6)
        '
        'mnu월간자재재고수불
        '
        Me.mnu월간자재재고수불.Name = "mnu월간자재재고수불"
        Me.mnu월간자재재고수불.Size = New System.Drawing.Size(260, 22)
        Me.mnu월간자재재고수불.Text = "자재별 월간 재고 수불"
        '
        'mnu기간별자재재고수불
        '
        Me.mnu기간별자재재고수불.Name = "mnu기간별자재재고수불"
        Me.mnu기간별자재재고수불.Size = New System.Drawing.Size(260, 22)
        Me.mnu기간별자재재고수불.Text = "월간 자재 수불 조회"
        '
        'mnuReport_Misu
        '
        Me.mnuReport_Misu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu미수금현황, Me.mnu업체별미수금미지급})
        Me.mnuReport_Misu.Name = "mnuReport_Misu"
        Me.mnuReport_Misu.Size = New System.Drawing.Size(260, 22)
        Me.mnuReport_Misu.Text = "미수금 / 미지급"
        '
        'mnu미수금현황
        '
        Me.mnu미수금현황.Name = "mnu미수금현황"
        Me.mnu미수금현황.Size = New System.Drawing.Size(260, 22)
        Me.mnu미수금현황.Text = "미수금 현황"
        '
        'mnu업체별미수금미지급
        '
        Me.mnu업체별미수금미지급.Name = "mnu업체별미수금미지급"
        Me.mnu업체별미수금미지급.Size = New System.Drawing.Size(260, 22)
        Me.mnu업체별미수금미지급.Text = "업체별 미수금/미지급 집계"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(240, 6)
        '
        'mnu조건조회보고서
        '
        Me.mnu조건조회보고서.Name = "mnu조건조회보고서"
        Me.mnu조건조회보고서.Size = New System.Drawing.Size(260, 22)
        Me.mnu조건조회보고서.Text = "조건 조회 보고서"
        '
        'mnuConfig
        '
        Me.mnuConfig.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuConfig_Program, Me.mnuConfig_ChangePassword, Me.mnuConfig_DbBackup, Me.ToolStripSeparator16, Me.mnuConfig_ViewToolbar})
        Me.mnuConfig.Name = "mnuConfig"
        Me.mnuConfig.Size = New System.Drawing.Size(59, 20)
        Me.mnuConfig.Text = "설정(&C)"
        '
        'mnuConfig_Program
        '
        Me.mnuConfig_Program.Name = "mnuConfig_Program"
        Me.mnuConfig_Program.Size = New System.Drawing.Size(260, 22)
        Me.mnuConfig_Program.Text = "프로그램 설정"
        '
        'mnuConfig_ChangePassword
        '
        Me.mnuConfig_ChangePassword.Name = "mnuConfig_ChangePassword"
        Me.mnuConfig_ChangePassword.Size = New System.Drawing.Size(260, 22)
        Me.mnuConfig_ChangePassword.Text = "접속 비밀번호 변경"
        '
        'mnuConfig_DbBackup
        '
        Me.mnuConfig_DbBackup.Name = "mnuConfig_DbBackup"
        Me.mnuConfig_DbBackup.Size = New System.Drawing.Size(260, 22)
        Me.mnuConfig_DbBackup.Text = "DB 백업 장치 설정"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(240, 6)
        '
        'mnuConfig_ViewToolbar
        '
        Me.mnuConfig_ViewToolbar.Name = "mnuConfig_ViewToolbar"
        Me.mnuConfig_ViewToolbar.CheckOnClick = True
        Me.mnuConfig_ViewToolbar.Size = New System.Drawing.Size(260, 22)
        Me.mnuConfig_ViewToolbar.Text = "도구모음 보기"
        '
        'mnuAdmin
        '
        Me.mnuAdmin.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAdmin_Emp, Me.mnuAdmin_UserPermission, Me.ToolStripSeparator17, Me.mnuAdmin_DatabaseInit, Me.ToolStripSeparator18, Me.mnuAdmin_Messenger})
        Me.mnuAdmin.Name = "mnuAdmin"
        Me.mnuAdmin.Size = New System.Drawing.Size(59, 20)
        Me.mnuAdmin.Text = "관리(&A)"
        '
        'mnuAdmin_Emp
        '
        Me.mnuAdmin_Emp.Name = "mnuAdmin_Emp"
        Me.mnuAdmin_Emp.Size = New System.Drawing.Size(260, 22)
        Me.mnuAdmin_Emp.Text = "사용자 등록정보"
        '
        'mnuAdmin_UserPermission
        '
        Me.mnuAdmin_UserPermission.Name = "mnuAdmin_UserPermission"
        Me.mnuAdmin_UserPermission.Size = New System.Drawing.Size(260, 22)
        Me.mnuAdmin_UserPermission.Text = "사용자 권한 지정"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(240, 6)
        '
        'mnuAdmin_DatabaseInit
        '
        Me.mnuAdmin_DatabaseInit.Name = "mnuAdmin_DatabaseInit"
        Me.mnuAdmin_DatabaseInit.Size = New System.Drawing.Size(260, 22)
        Me.mnuAdmin_DatabaseInit.Text = "데이타베이스 초기화"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(240, 6)
        '
        'mnuAdmin_Messenger
        '
        Me.mnuAdmin_Messenger.Name = "mnuAdmin_Messenger"
        Me.mnuAdmin_Messenger.Size = New System.Drawing.Size(260, 22)
        Me.mnuAdmin_Messenger.Text = "메신저"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelp_UpdateHistory, Me.mnuHelp_Registration, Me.ToolStripSeparator19, Me.mnuHelp_About})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(72, 20)
        Me.mnuHelp.Text = "도움말(&H)"
        '
        'mnuHelp_UpdateHistory
        '
        Me.mnuHelp_UpdateHistory.Name = "mnuHelp_UpdateHistory"
        Me.mnuHelp_UpdateHistory.Size = New System.Drawing.Size(260, 22)
        Me.mnuHelp_UpdateHistory.Text = "프로그램 업데이트 내역"
        '
        'mnuHelp_Registration
        '
        Me.mnuHelp_Registration.Name = "mnuHelp_Registration"
        Me.mnuHelp_Registration.Size = New System.Drawing.Size(260, 22)
        Me.mnuHelp_Registration.Text = "프로그램 인증 설정"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(240, 6)
        '
        'mnuHelp_About
        '
        Me.mnuHelp_About.Name = "mnuHelp_About"
        Me.mnuHelp_About.Size = New System.Drawing.Size(260, 22)
        Me.mnuHelp_About.Text = "프로그램 정보"
        '
        'tsbSlipJob_Mech
        '
        Me.tsbSlipJob_Mech.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbSlipJob_Mech.Name = "tsbSlipJob_Mech"
        Me.tsbSlipJob_Mech.Size = New System.Drawing.Size(38, 22)
        Me.tsbSlipJob_Mech.Text = "매출"
        '
        'tsbSlipJob_ReturnMech
        '
        Me.tsbSlipJob_ReturnMech.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbSlipJob_ReturnMech.Name = "tsbSlipJob_ReturnMech"
        Me.tsbSlipJob_ReturnMech.Size = New System.Drawing.Size(38, 22)
        Me.tsbSlipJob_ReturnMech.Text = "반품"
        '
        'tsbSlipJob_Norravia
        '
        Me.tsbSlipJob_Norravia.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbSlipJob_Norravia.Name = "tsbSlipJob_Norravia"
        Me.tsbSlipJob_Norravia.Size = New System.Drawing.Size(38, 22)
        Me.tsbSlipJob_Norravia.Text = "매입"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 25)
        '
        'tsbSlipJob_BuyOrder
        '
        Me.tsbSlipJob_BuyOrder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbSlipJob_BuyOrder.Name = "tsbSlipJob_BuyOrder"
        Me.tsbSlipJob_BuyOrder.Size = New System.Drawing.Size(64, 22)
        Me.tsbSlipJob_BuyOrder.Text = "구매발주"
        '
        'tsbSlipJob_ProductionRequest
        '
        Me.tsbSlipJob_ProductionRequest.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbSlipJob_ProductionRequest.Name = "tsbSlipJob_ProductionRequest"
        Me.tsbSlipJob_ProductionRequest.Size = New System.Drawing.Size(64, 22)
        Me.tsbSlipJob_ProductionRequest.Text = "생산의뢰"
        '
        'tsbSlipJob_ProductionRequestComplete
        '
        Me.tsbSlipJob_ProductionRequestComplete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbSlipJob_ProductionRequestComplete.Name = "tsbSlipJob_ProductionRequestComplete"
        Me.tsbSlipJob_ProductionRequestComplete.Size = New System.Drawing.Size(64, 22)
        Me.tsbSlipJob_ProductionRequestComplete.Text = "생산완료"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 25)
        '
        'tsbSlipJob_MoneyIN
        '
        Me.tsbSlipJob_MoneyIN.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbSlipJob_MoneyIN.Name = "tsbSlipJob_MoneyIN"
        Me.tsbSlipJob_MoneyIN.Size = New System.Drawing.Size(38, 22)
        Me.tsbSlipJob_MoneyIN.Text = "입금"
        '
        'tsbSlipJob_MoneyOUT
        '
        Me.tsbSlipJob_MoneyOUT.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbSlipJob_MoneyOUT.Name = "tsbSlipJob_MoneyOUT"
        Me.tsbSlipJob_MoneyOUT.Size = New System.Drawing.Size(38, 22)
        Me.tsbSlipJob_MoneyOUT.Text = "출금"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 25)
        '
        'tsb조건조회보고서
        '
        Me.tsb조건조회보고서.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsb조건조회보고서.Name = "tsb조건조회보고서"
        Me.tsb조건조회보고서.Size = New System.Drawing.Size(64, 22)
        Me.tsb조건조회보고서.Text = "조건조회"
        '
        'fmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 682)
        Me.Controls.Add(Me.tsMain)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "fmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LightERP"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.tsMain.ResumeLayout(False)
        Me.tsMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents tsMain As System.Windows.Forms.ToolStrip
    Friend WithEvents mnuSlipJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSlipJob_Mech As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSlipJob_ReturnMech As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSlipJob_Norravia As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSlipJob_ReturnNorravia As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSlipJob_BuyOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSlipJob_ProductionRequest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSlipJob_ProductionRequestComplete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSlipJob_ElectronicballastUsage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSlipJob_StorageOUT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSlipJob_MoneyIN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSlipJob_MoneyOUT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSlipJob_Estimate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSlipJob_TaxInvoice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSlipJob_DeleteRequest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSlipJob_DailyReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSlipJob_DailyReportList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBaseInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBaseInfo_Gds As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBaseInfo_GdsBom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBaseInfo_GdsCodeMove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuBaseInfo_ClientMech As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBaseInfo_ClientNorravia As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBaseInfo_Code As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuBaseInfo_BaseGdsStock As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBaseInfo_BasePartsStock As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBaseInfo_BaseMisu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBaseInfo_BaseMiji As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuBaseInfo_InputXls As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReport_Mech As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu품목별월간일별매출집계표 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu품목별연간월별매출집계표 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu업체별월간일별매출집계표 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu업체별연간월별매출집계표 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu거래처별품목별월간매출집계표 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu거래처별품목별연간매출집계표 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu거래처매출리스트 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu거래처별그룹별매출집계 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReport_Norravia As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu품목별월간일별매입집계표 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu품목별연간월별매입집계표 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu업체별월간일별매입집계표 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu업체별연간월별매입집계표 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu거래처별품목별월간매입집계표 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu거래처별품목별연간매입집계표 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu거래처매입리스트 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReport_Production As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu구매주문잔량 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu생산의뢰잔량 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu생산의뢰서집계표 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReport_Stock As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu월간품목재고수불 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu기간별품목재고수불 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu월간자재재고수불 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu기간별자재재고수불 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReport_Misu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu미수금현황 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu업체별미수금미지급 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu조건조회보고서 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuConfig As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuConfig_Program As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuConfig_ChangePassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuConfig_DbBackup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuConfig_ViewToolbar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAdmin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAdmin_Emp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAdmin_UserPermission As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAdmin_DatabaseInit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAdmin_Messenger As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp_UpdateHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp_Registration As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuHelp_About As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbSlipJob_Mech As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSlipJob_ReturnMech As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSlipJob_Norravia As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbSlipJob_BuyOrder As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSlipJob_ProductionRequest As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSlipJob_ProductionRequestComplete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbSlipJob_MoneyIN As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSlipJob_MoneyOUT As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsb조건조회보고서 As System.Windows.Forms.ToolStripButton
End Class
