''' <summary>
''' Main MDI window and start of the program (the application framework's main form). Other
''' screens reach it through the default instance, e.g. fmMain.mnuSlipJob_Mech_Click, after they
''' set the formSend* or SendValue* values that the opened screen reads.
''' </summary>
Public Class fmMain

#Region " [시작 / 종료] "
    ''' <summary>
    ''' Each step depends on the one before: connect, registry defaults, idle handler, login, then
    ''' the title, permissions and toolbar, which run only after a successful login. A failed
    ''' connect is caught and reported, DbConnectStatus becomes False, and loading still goes on to
    ''' the login dialog.
    ''' </summary>
    Private Sub fmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DbConnectStatus = funcDataBaseConnect()
        Catch ex As Exception
            DbConnectStatus = False
            MessageBox.Show(ex.Message, "데이타베이스 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' initRegInfo seeds DATABASEPATH with "NONE". It runs after the connect, whose
        ' GetDbPathString has already stored "Localhost" wherever the registry key exists.
        initRegInfo()

        ' The handler is added before the login dialog, so Application_Idle's re-enabling already
        ' covers that dialog and the main window it disabled. FormClosed removes the handler
        ' again.
        AddHandler Application.Idle, AddressOf Application_Idle
        ' fmLogin disposes itself; LoginTryResult tells whether a user logged in.
        fmLogin.ShowDialog()
        ' Enabled at once, not at idle (see Application_Idle): Mono ignores Close on a disabled
        ' form, and a Close inside Load leaves it showing a disposed form, hence the posted Close.
        Me.Enabled = True
        ' On a failed login the posted Close runs after Load returns. FormClosed then skips the
        ' log-out record because LoginTryResult is False, but it still closes the database.
        If LoginTryResult = False Then
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
            Exit Sub
        End If

        ' LoadCompanyInfo runs before the title is built, and the title reads CMNAME together with
        ' the program name, the version and the user name Unm.
        LoadCompanyInfo()
        Me.Text = GetProgramName() & GetProgramVersion() & " - " & CMNAME & " - 사용자 : " & Unm

        ' The menu state is set only on the successful-login path, so it always reflects the
        ' UserPermission of the user who just logged in.
        SetMenuPermission()
        ' CheckedChanged shows the toolbar.
        mnuConfig_ViewToolbar.Checked = (UCase(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, REGKEY_VIEW_TOOLBAR, "FALSE")) = "TRUE")
    End Sub

    ''' <summary>
    ''' Runs only once the close went through (an MDI child may cancel it), so the log-out is
    ''' recorded once.
    ''' </summary>
    Private Sub fmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Only a session that logged in writes the log-out history. An exception from Add_Emp_His
        ' is swallowed, so the database close and the handler removal below still run.
        If LoginTryResult = True Then
            ULogoutDateTime = Date.Now
            Try
                Add_Emp_His(Uid, "로그아웃", "TBL_EMP", "성공")
            Catch ex As Exception

            End Try
        End If
        ' The database is closed whether or not a login succeeded, so it also runs after the
        ' posted Close of a failed login.
        funcDatabaseClose()
        RemoveHandler Application.Idle, AddressOf Application_Idle
    End Sub

    ''' <summary>
    ''' Under Mono a modal window that ends with Dispose (as fmLogin and this program's dialogs do)
    ''' leaves the windows it disabled disabled. They are enabled again once no modal window is
    ''' open; with nested dialogs only the topmost modal one is.
    ''' </summary>
    Private Sub Application_Idle(ByVal sender As Object, ByVal e As System.EventArgs)
        ' topModal ends up as the last modal form in OpenForms order. For example, with fmMain,
        ' dialog A and a nested modal dialog B open, topModal is B, and fmMain and A stay disabled
        ' until B is gone.
        Dim topModal As Form = Nothing
        ' ToList takes a snapshot of the open forms, so each loop works on a fixed list even if
        ' forms open or close while it runs.
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If frm.Modal Then topModal = frm
        Next
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            ' With no modal window open, every disabled open form is enabled. So a form that other
            ' code left disabled is also enabled again at the next idle.
            If frm.Enabled = False AndAlso (topModal Is Nothing OrElse frm Is topModal) Then frm.Enabled = True
        Next
    End Sub

    ''' <summary>
    ''' Each menu item's Enabled is copied from one UserPermission flag. Items not listed here, such
    ''' as the estimate, tax invoice, daily report and 기간별 report items, keep the state they were
    ''' given in the designer.
    ''' </summary>
    Private Sub SetMenuPermission()
        With UserPermission
            ' Some flags gate more than one item: P_SLIP_반품_VIEW gates both return slips,
            ' P_SLIP_생산완료_VIEW gates both ProductionRequestComplete and ElectronicballastUsage,
            ' and the delete-request screen needs P_ADMIN.
            mnuSlipJob_Mech.Enabled = .P_SLIP_매출_VIEW
            mnuSlipJob_ReturnMech.Enabled = .P_SLIP_반품_VIEW
            mnuSlipJob_Norravia.Enabled = .P_SLIP_매입_VIEW
            mnuSlipJob_ReturnNorravia.Enabled = .P_SLIP_반품_VIEW
            mnuSlipJob_BuyOrder.Enabled = .P_SLIP_구매발주_VIEW
            mnuSlipJob_ProductionRequest.Enabled = .P_SLIP_생산의뢰_VIEW
            mnuSlipJob_ProductionRequestComplete.Enabled = .P_SLIP_생산완료_VIEW
            mnuSlipJob_ElectronicballastUsage.Enabled = .P_SLIP_생산완료_VIEW
            mnuSlipJob_StorageOUT.Enabled = .P_SLIP_출고_VIEW
            mnuSlipJob_MoneyIN.Enabled = .P_SLIP_입금_VIEW
            mnuSlipJob_MoneyOUT.Enabled = .P_SLIP_출금_VIEW
            mnuSlipJob_DeleteRequest.Enabled = .P_ADMIN

            ' The goods and BOM screens need only the view flag. Code moves, codes and the opening
            ' stock and balance screens need P_BASE_INFO_ADD.
            mnuBaseInfo_Gds.Enabled = .P_BASE_INFO_VIEW
            mnuBaseInfo_GdsBom.Enabled = .P_BASE_INFO_VIEW
            mnuBaseInfo_GdsCodeMove.Enabled = .P_BASE_INFO_ADD
            ' The client registration screens save without a check of their own.
            mnuBaseInfo_ClientMech.Enabled = .P_BASE_MECH_INFO_ADD
            mnuBaseInfo_ClientNorravia.Enabled = .P_BASE_NORRAVIA_INFO_ADD
            mnuBaseInfo_Code.Enabled = .P_BASE_INFO_ADD
            mnuBaseInfo_BaseGdsStock.Enabled = .P_BASE_INFO_ADD
            mnuBaseInfo_BasePartsStock.Enabled = .P_BASE_INFO_ADD
            mnuBaseInfo_BaseMisu.Enabled = .P_BASE_INFO_ADD
            mnuBaseInfo_BaseMiji.Enabled = .P_BASE_INFO_ADD
            mnuBaseInfo_InputXls.Enabled = .P_IMPORT

            ' mnu조건조회보고서 is in this list, so it takes P_REPORTVIEW like the other report groups;
            ' its toolbar button copies it below.
            For Each mnu As ToolStripItem In New ToolStripItem() {mnuReport_Mech, mnuReport_Norravia, mnuReport_Production, mnuReport_Stock, mnuReport_Misu, mnu조건조회보고서}
                mnu.Enabled = .P_REPORTVIEW
            Next

            ' The backup, employee, permission and database-initialisation items are all tied to
            ' P_ADMIN.
            mnuConfig_DbBackup.Enabled = .P_ADMIN
            mnuAdmin_Emp.Enabled = .P_ADMIN
            mnuAdmin_UserPermission.Enabled = .P_ADMIN
            mnuAdmin_DatabaseInit.Enabled = .P_ADMIN
        End With
        ' Each toolbar button follows its menu item.
        tsbSlipJob_Mech.Enabled = mnuSlipJob_Mech.Enabled
        tsbSlipJob_ReturnMech.Enabled = mnuSlipJob_ReturnMech.Enabled
        tsbSlipJob_Norravia.Enabled = mnuSlipJob_Norravia.Enabled
        tsbSlipJob_BuyOrder.Enabled = mnuSlipJob_BuyOrder.Enabled
        tsbSlipJob_ProductionRequest.Enabled = mnuSlipJob_ProductionRequest.Enabled
        tsbSlipJob_ProductionRequestComplete.Enabled = mnuSlipJob_ProductionRequestComplete.Enabled
        tsbSlipJob_MoneyIN.Enabled = mnuSlipJob_MoneyIN.Enabled
        tsbSlipJob_MoneyOUT.Enabled = mnuSlipJob_MoneyOUT.Enabled
        ' This copy must come after the report loop above, because it reads the Enabled value that
        ' the loop has just set.
        tsb조건조회보고서.Enabled = mnu조건조회보고서.Enabled
    End Sub

    ''' <summary>
    ''' The Checked assignment in Load also lands here whenever it changes the value, so the
    ''' registry is written back with the same "TRUE" or "FALSE" it was read from.
    ''' </summary>
    Private Sub mnuConfig_ViewToolbar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuConfig_ViewToolbar.CheckedChanged
        tsMain.Visible = mnuConfig_ViewToolbar.Checked
        Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, REGKEY_VIEW_TOOLBAR, IIf(mnuConfig_ViewToolbar.Checked, "TRUE", "FALSE"))
    End Sub
#End Region

#Region " [화면 열기] "
    ''' <summary>
    ''' Work windows are MDI children, one each: an open one is brought to the front.
    ''' </summary>
    Private Sub ShowMdiChildForm(ByVal frm As Form)
        ' Whether the form is open is checked by frm.Name. With the default instances passed by
        ' the handlers, a second click reaches the same instance instead of making a new one.
        If IsOpenedMdiClientForm(frm.Name, Me) = False Then
            frm.MdiParent = Me
            frm.Show()
        Else
            ' A minimized child is restored first; Activate alone would leave it minimized.
            If frm.WindowState = FormWindowState.Minimized Then frm.WindowState = FormWindowState.Normal
            frm.Activate()
        End If
    End Sub

    ''' <summary>
    ''' The public handlers are also called by other screens with a grid as sender. A menu or
    ''' toolbar click hands nothing over, so values left from an earlier exchange are cleared.
    ''' </summary>
    Private Sub InitMenuSendValue(ByVal sender As Object)
        ' A sender from another screen, such as a grid, is not a ToolStripItem, so the values that
        ' screen set are kept for the opened form to read.
        If TypeOf sender Is ToolStripItem Then
            InitSendValue()
            InitFormSendValue()
        End If
    End Sub

    ''' <summary>
    ''' All six formSend* values are reset to "", so the opened screen receives no key, name, slip
    ''' date, slip number, sub key or goods code.
    ''' </summary>
    Private Sub InitFormSendValue()
        formSendKey = ""
        formSendName = ""
        formSendSlipDate = ""
        formSendSlipNo = ""
        formSendSlipSubKey = ""
        formSendSlipGdsCode = ""
    End Sub

    ''' <summary>
    ''' The menu items are disabled without the flag; this covers the calls from other screens.
    ''' </summary>
    Private Function ChkViewPermission(ByVal bPermission As Boolean) As Boolean
        ' On refusal both sets of send values are cleared, so values that a calling screen left
        ' behind are not picked up by a later, permitted open. The flag is returned unchanged.
        If bPermission = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            InitSendValue()
            InitFormSendValue()
        End If
        Return bPermission
    End Function
#End Region

#Region " [전표] "
    ''' <summary>
    ''' The order matters: the permission check comes first, so a refused call clears the values
    ''' before anything opens. MenuCalled comes after ShowMdiChildForm, so it acts on the shown
    ''' instance while the send values are still set.
    ''' </summary>
    Public Sub mnuSlipJob_Mech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSlipJob_Mech.Click, tsbSlipJob_Mech.Click
        If ChkViewPermission(UserPermission.P_SLIP_매출_VIEW) = False Then Exit Sub
        InitMenuSendValue(sender)
        ShowMdiChildForm(fmSlipMech)
        fmSlipMech.MenuCalled(sender, e)
    End Sub

    Public Sub mnuSlipJob_ReturnMech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSlipJob_ReturnMech.Click, tsbSlipJob_ReturnMech.Click
        If ChkViewPermission(UserPermission.P_SLIP_반품_VIEW) = False Then Exit Sub
        InitMenuSendValue(sender)
        ShowMdiChildForm(fmSlipReturnMech)
        fmSlipReturnMech.MenuCalled(sender, e)
    End Sub

    Public Sub mnuSlipJob_Norravia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSlipJob_Norravia.Click, tsbSlipJob_Norravia.Click
        If ChkViewPermission(UserPermission.P_SLIP_매입_VIEW) = False Then Exit Sub
        InitMenuSendValue(sender)
        ShowMdiChildForm(fmSlipNorravia)
        fmSlipNorravia.MenuCalled(sender, e)
    End Sub

    ''' <summary>
    ''' This handler has no permission check, no value clearing and no MenuCalled call. Only the
    ''' menu item's Enabled state from SetMenuPermission gates it, and no toolbar button is wired to
    ''' it.
    ''' </summary>
    Private Sub mnuSlipJob_ReturnNorravia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSlipJob_ReturnNorravia.Click
        ShowMdiChildForm(fmSlipReturnNorravia)
    End Sub

    Public Sub mnuSlipJob_BuyOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSlipJob_BuyOrder.Click, tsbSlipJob_BuyOrder.Click
        If ChkViewPermission(UserPermission.P_SLIP_구매발주_VIEW) = False Then Exit Sub
        InitMenuSendValue(sender)
        ShowMdiChildForm(fmSlipBuyOrder)
        fmSlipBuyOrder.MenuCalled(sender, e)
    End Sub

    Public Sub mnuSlipJob_ProductionRequest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSlipJob_ProductionRequest.Click, tsbSlipJob_ProductionRequest.Click
        If ChkViewPermission(UserPermission.P_SLIP_생산의뢰_VIEW) = False Then Exit Sub
        InitMenuSendValue(sender)
        ShowMdiChildForm(fmSlipProductionRequest)
        fmSlipProductionRequest.MenuCalled(sender, e)
    End Sub

    Public Sub mnuSlipJob_ProductionRequestComplete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSlipJob_ProductionRequestComplete.Click, tsbSlipJob_ProductionRequestComplete.Click
        If ChkViewPermission(UserPermission.P_SLIP_생산완료_VIEW) = False Then Exit Sub
        InitMenuSendValue(sender)
        ShowMdiChildForm(fmSlipProductionRequestComplete)
        fmSlipProductionRequestComplete.MenuCalled(sender, e)
    End Sub

    ''' <summary>
    ''' Unlike the public slip handlers, this one has no ChkViewPermission call. Being private, it
    ''' is reached only through its menu item, which SetMenuPermission gates.
    ''' </summary>
    Private Sub mnuSlipJob_ElectronicballastUsage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSlipJob_ElectronicballastUsage.Click
        InitMenuSendValue(sender)
        ShowMdiChildForm(fmSlipElectronicballastUsage)
        fmSlipElectronicballastUsage.MenuCalled(sender, e)
    End Sub

    ''' <summary>
    ''' This handler skips InitMenuSendValue, so any send values still set from an earlier exchange
    ''' reach MenuCalled unchanged.
    ''' </summary>
    Private Sub mnuSlipJob_StorageOUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSlipJob_StorageOUT.Click
        ShowMdiChildForm(fmSlipStorageOUT)
        fmSlipStorageOUT.MenuCalled(sender, e)
    End Sub

    Public Sub mnuSlipJob_MoneyIN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSlipJob_MoneyIN.Click, tsbSlipJob_MoneyIN.Click
        If ChkViewPermission(UserPermission.P_SLIP_입금_VIEW) = False Then Exit Sub
        InitMenuSendValue(sender)
        ShowMdiChildForm(fmSlipMoneyIn)
        fmSlipMoneyIn.MenuCalled(sender, e)
    End Sub

    Public Sub mnuSlipJob_MoneyOUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSlipJob_MoneyOUT.Click, tsbSlipJob_MoneyOUT.Click
        If ChkViewPermission(UserPermission.P_SLIP_출금_VIEW) = False Then Exit Sub
        InitMenuSendValue(sender)
        ShowMdiChildForm(fmSlipMoneyOut)
        fmSlipMoneyOut.MenuCalled(sender, e)
    End Sub

    ''' <summary>
    ''' These screens open as modal dialogs on their default instances, not as MDI children.
    ''' </summary>
    Private Sub mnuSlipJob_Estimate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSlipJob_Estimate.Click
        fmSlipEstimate.ShowDialog()
    End Sub

    Private Sub mnuSlipJob_TaxInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSlipJob_TaxInvoice.Click
        fmSlipTaxInvoiceNormal.ShowDialog()
    End Sub

    ' 전표 삭제요청 has neither a control box nor a close handler; as an MDI child it closes with
    ' the main window.
    Private Sub mnuSlipJob_DeleteRequest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSlipJob_DeleteRequest.Click
        ShowMdiChildForm(fmSlipDeleteRequest)
    End Sub

    Private Sub mnuSlipJob_DailyReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSlipJob_DailyReport.Click
        fmDailyReport.ShowDialog()
    End Sub

    Private Sub mnuSlipJob_DailyReportList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSlipJob_DailyReportList.Click
        fmDailyReportList.ShowDialog()
    End Sub
#End Region

#Region " [기초정보] "
    ' fmInfoGds is modal: fmInfoGdsBomAddModify opens the same default instance with ShowDialog,
    ' which an open MDI child would refuse.
    Private Sub mnuBaseInfo_Gds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBaseInfo_Gds.Click
        ' Only the SendValue values are cleared here; the formSend* values are left as they are.
        InitSendValue()
        fmInfoGds.ShowDialog()
    End Sub

    Private Sub mnuBaseInfo_GdsBom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBaseInfo_GdsBom.Click
        InitSendValue()
        fmInfoGdsBomManager.ShowDialog()
    End Sub

    Private Sub mnuBaseInfo_GdsCodeMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBaseInfo_GdsCodeMove.Click
        fmGdsCodeMove.ShowDialog()
    End Sub

    Private Sub mnuBaseInfo_ClientMech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBaseInfo_ClientMech.Click
        fmInfoClientMech.ShowDialog()
    End Sub

    Private Sub mnuBaseInfo_ClientNorravia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBaseInfo_ClientNorravia.Click
        fmInfoClientNorravia.ShowDialog()
    End Sub

    Private Sub mnuBaseInfo_Code_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBaseInfo_Code.Click
        fm코드관리.ShowDialog()
    End Sub

    ''' <summary>
    ''' The opening-stock and receivables screens open as MDI children, while the payables screen
    ''' below is modal.
    ''' </summary>
    Private Sub mnuBaseInfo_BaseGdsStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBaseInfo_BaseGdsStock.Click
        ShowMdiChildForm(fmInfoBaseGdsStock)
    End Sub

    Private Sub mnuBaseInfo_BasePartsStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBaseInfo_BasePartsStock.Click
        ShowMdiChildForm(fmInfoBaseGdsPartsStock)
    End Sub

    Private Sub mnuBaseInfo_BaseMisu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBaseInfo_BaseMisu.Click
        ShowMdiChildForm(fmInfoBaseMisu)
    End Sub

    Private Sub mnuBaseInfo_BaseMiji_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBaseInfo_BaseMiji.Click
        fmInfoBaseMiji.ShowDialog()
    End Sub

    Private Sub mnuBaseInfo_InputXls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBaseInfo_InputXls.Click
        fmInputXlsToDb.ShowDialog()
    End Sub
#End Region

#Region " [보고서] "
    ''' <summary>
    ''' Report windows whose Load reads a preset in SendValue1 open with the values cleared.
    ''' </summary>
    Private Sub mnuReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            mnu품목별월간일별매출집계표.Click, mnu품목별연간월별매출집계표.Click, mnu업체별월간일별매출집계표.Click, mnu업체별연간월별매출집계표.Click,
            mnu거래처별품목별월간매출집계표.Click, mnu거래처별품목별연간매출집계표.Click, mnu거래처매출리스트.Click, mnu거래처별그룹별매출집계.Click,
            mnu품목별월간일별매입집계표.Click, mnu품목별연간월별매입집계표.Click, mnu업체별월간일별매입집계표.Click, mnu업체별연간월별매입집계표.Click,
            mnu거래처별품목별월간매입집계표.Click, mnu거래처별품목별연간매입집계표.Click, mnu거래처매입리스트.Click,
            mnu구매주문잔량.Click, mnu생산의뢰잔량.Click, mnu생산의뢰서집계표.Click, mnu월간품목재고수불.Click, mnu월간자재재고수불.Click,
            mnu미수금현황.Click, mnu업체별미수금미지급.Click, mnu조건조회보고서.Click, tsb조건조회보고서.Click
        ' Every item in the Handles list has a matching Case, so frm is always set. An item added
        ' to Handles also needs a Case, or frm reaches ShowMdiChildForm as Nothing.
        Dim frm As Form = Nothing
        InitSendValue()
        ' The Case labels compare against the item Name strings, so renaming an item in the
        ' designer also needs a change here. The toolbar button shares the condition-report Case.
        Select Case CType(sender, ToolStripItem).Name
            Case "mnu품목별월간일별매출집계표" : frm = fmSlipResultMechMonth
            Case "mnu품목별연간월별매출집계표" : frm = fmSlipResultMechYear
            Case "mnu업체별월간일별매출집계표" : frm = fmSlipResultClientMechMonth
            Case "mnu업체별연간월별매출집계표" : frm = fmSlipResultClientMechYear
            Case "mnu거래처별품목별월간매출집계표" : frm = fmSlipResultClientGdsMechMonth
            Case "mnu거래처별품목별연간매출집계표" : frm = fmSlipResultClientGdsMechYear
            Case "mnu거래처매출리스트" : frm = fmSlipClientMechMonthList
            Case "mnu거래처별그룹별매출집계" : frm = fmClientGroupMech
            Case "mnu품목별월간일별매입집계표" : frm = fmSlipResultNorraviaMonth
            Case "mnu품목별연간월별매입집계표" : frm = fmSlipResultNorraviaYear
            Case "mnu업체별월간일별매입집계표" : frm = fmSlipResultClientNorraviaMonth
            Case "mnu업체별연간월별매입집계표" : frm = fmSlipResultClientNorraviaYear
            Case "mnu거래처별품목별월간매입집계표" : frm = fmSlipResultClientGdsNorraviaMonth
            Case "mnu거래처별품목별연간매입집계표" : frm = fmSlipResultClientGdsNorraviaYear
            Case "mnu거래처매입리스트" : frm = fmSlipClientNorraviaMonthList
            Case "mnu구매주문잔량" : frm = fmGdsNorraviaRemainder
            Case "mnu생산의뢰잔량" : frm = fmGdsProductionRequestRemainder
            Case "mnu생산의뢰서집계표" : frm = fmSlipResultProductionRequest
            Case "mnu월간품목재고수불" : frm = fmGdsStockMonthHistory
            Case "mnu월간자재재고수불" : frm = fmPartsStockMonthHistory
            Case "mnu미수금현황" : frm = fmClientMisuMonthList
            Case "mnu업체별미수금미지급" : frm = fmMisuMiji
            Case "mnu조건조회보고서", "tsb조건조회보고서" : frm = fmCustomConditionReport
        End Select
        ' This handler has no permission check of its own; these items and the toolbar button are
        ' enabled only with P_REPORTVIEW.
        ShowMdiChildForm(frm)
    End Sub

    ''' <summary>
    ''' Called by fmGdsStockMonthHistory with SendValue1-4 = year, 0-based month, 품목코드, 상품명.
    ''' The window floats on top (its Load places it on the screen); a new one runs the query in
    ''' its Load, an open one is given the values here.
    ''' </summary>
    Public Sub mnu기간별품목재고수불_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu기간별품목재고수불.Click
        ' The window is not an MDI child, so IsOpenedSdiForm checks it by the literal form name,
        ' which must match the form's Name.
        If ChkViewPermission(UserPermission.P_REPORTVIEW) = False Then Exit Sub
        InitMenuSendValue(sender)
        If IsOpenedSdiForm("fmGdsStockItemTermHistory") = False Then
            fmGdsStockItemTermHistory.Show()
        Else
            ' The query runs again only when SendValue1 is not empty. InitSendValue afterwards
            ' keeps the same values from being applied again at the next call.
            If SendValue1 <> "" Then
                fmGdsStockItemTermHistory.SetSendValue()
                ' The caller's sender and e are passed on to the form's public button handler, so
                ' the query runs just as if its button had been clicked.
                fmGdsStockItemTermHistory.btnResult_Click(sender, e)
                InitSendValue()
            End If
            fmGdsStockItemTermHistory.Activate()
        End If
    End Sub

    ''' <summary>
    ''' Same as above for materials, called by fmPartsStockMonthHistory.
    ''' </summary>
    Public Sub mnu기간별자재재고수불_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu기간별자재재고수불.Click
        ' The order is the same as the goods version: permission, value clearing, then either
        ' Show, or apply the values and query before Activate.
        If ChkViewPermission(UserPermission.P_REPORTVIEW) = False Then Exit Sub
        InitMenuSendValue(sender)
        If IsOpenedSdiForm("fmPartsStockItemTermHistory") = False Then
            fmPartsStockItemTermHistory.Show()
        Else
            If SendValue1 <> "" Then
                fmPartsStockItemTermHistory.SetSendValue()
                fmPartsStockItemTermHistory.btnResult_Click(sender, e)
                InitSendValue()
            End If
            fmPartsStockItemTermHistory.Activate()
        End If
    End Sub
#End Region

#Region " [설정 / 관리 / 도움말] "
    Private Sub mnuConfig_Program_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConfig_Program.Click
        fmBasicConfig_Program.ShowDialog()
    End Sub

    Private Sub mnuConfig_ChangePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConfig_ChangePassword.Click
        fmChangePassword.ShowDialog()
    End Sub

    Private Sub mnuConfig_DbBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConfig_DbBackup.Click
        fmDBDeviceConfig.ShowDialog()
    End Sub

    Private Sub mnuAdmin_Emp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdmin_Emp.Click
        fmInfoEmp.ShowDialog()
    End Sub

    Private Sub mnuAdmin_UserPermission_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdmin_UserPermission.Click
        fmUserPermission.ShowDialog()
    End Sub

    ' fmSystemPassword opens fmDatabaseInit when the system password matches.
    Private Sub mnuAdmin_DatabaseInit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdmin_DatabaseInit.Click
        fmSystemPassword.ShowDialog()
    End Sub

    Private Sub mnuAdmin_Messenger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdmin_Messenger.Click
        ' The messenger opens as an MDI child, so ShowMdiChildForm keeps it to a single window.
        ShowMdiChildForm(fmMessenger)
    End Sub

    Private Sub mnuHelp_UpdateHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp_UpdateHistory.Click
        fmUpdateHistory.ShowDialog()
    End Sub

    ' Saving there needs P_ADMIN (checked by the form); the log-in message points every user here.
    Private Sub mnuHelp_Registration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp_Registration.Click
        fmRegistrationProgram.ShowDialog()
    End Sub

    Private Sub mnuHelp_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp_About.Click
        fmAbout.ShowDialog()
    End Sub
#End Region

End Class
