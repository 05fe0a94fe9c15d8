Imports System.Reflection

''' <summary>Production jobs: production requests and their print, completions, request remainders.</summary>
Public Class ProductionTests
    ''' <summary>
    ''' Wraps PurchaseTests.Handler so a form's named event handler can be called with its arguments
    ''' passed as one array.
    ''' </summary>
    Private Shared ReadOnly Handler As Action(Of Object, String, Object()) = Sub(f, n, a) PurchaseTests.Handler(f, n, a)

    Private Shared Function Sql(q As String, ParamArray ps() As Object) As Object
        Return PurchaseTests.Sql(q, ps)
    End Function

    ''' <summary>A customer (and a second one whose name holds the first's) and an item: (customer code, name, item code, item name).</summary>
    Private Shared Function NewCustomerAndItem(tag As String) As String()
        ' Starts the app and clears any dialog handler an earlier test left behind.
        App.Main()
        UI.DialogHandler = Nothing
        ' A number from the current time, below 100,000,000, keeps each run's codes and names
        ' apart.
        Dim n = (DateTime.Now.Ticks \ 10000) Mod 100000000
        ' Result layout: (0) customer code, (1) customer name, (2) numeric item code, (3) item
        ' name. For n = 12345678 the item code is 700000000 + 12345678 = "712345678".
        Dim r = {"P" & n, "의뢰처" & tag & n, CStr(700000000 + n Mod 99999999), "품" & tag & n}
        Sql("INSERT INTO 매출처code (업체code, 업체명) VALUES (@p0, @p1)", r(0), r(1))
        Sql("INSERT INTO 매출처code (업체code, 업체명) VALUES (@p0, @p1)", r(0) & "B", r(1) & "B")
        Sql("INSERT INTO 품목코드 (품목코드, 품명, 단위, [U/P]) VALUES (@p0, @p1, 'EA', 1000)", r(2), r(3))
        Return r
    End Function

    ''' <summary>Makes a production request of qty units through fmSlipProductionRequest; returns its number.</summary>
    Private Shared Function NewRequest(d As String(), qty As Integer, Optional print As Boolean = False) As String
        Dim f = App.Open(Of LightERP.fmSlipProductionRequest)(Sub(m) m.mnuSlipJob_ProductionRequest_Click(Nothing, Nothing))
        Return UI.Run(Function()
                          ' Printing and preview stay off unless the caller asks for them.
                          f.chkAutoPrint.Checked = print
                          f.chkPrintPreview.Checked = print
                          f.dtSlipDate.Value = Today
                          ' New comes first so the entered fields belong to a fresh slip.
                          PurchaseTests.Click(f, "btnNew")
                          f.txtClientName.Text = d(1)
                          ' The handler returns False for any window that is not the client
                          ' finder, leaving it to other handlers.
                          PurchaseTests.Answer(Function(dlg)
                                                   Dim s = TryCast(dlg, LightERP.fmSlipFindClientMech)
                                                   If s Is Nothing Then Return False
                                                   ' Finds the exact, case-sensitive customer code in
                                                   ' the code column, searching from row 1.
                                                   s.fGrid.Row = s.fGrid.FindRow(d(0), 1, s.fGrid.Cols("업체code").Index, True, True, True)
                                                   s.btnSelect.PerformClick()
                                                   Return True
                                               End Function)
                          ' Raising Validating directly runs the name lookup that opens the finder
                          ' answered above.
                          Handler(f, "txtClientName_Validating", {f.txtClientName, New ComponentModel.CancelEventArgs()})
                          Assert.Equal(d(0), f.lblClientCode.Text)
                          f.txtSiteName.Text = "현장P"
                          f.dtReleaseDate.Value = Today.AddDays(3)
                          f.fGrid(1, "품목코드") = d(2) : f.fGrid(1, "품명") = d(3) : f.fGrid(1, "수량") = qty
                          ' Answers whatever report dialogs the save raises.
                          PurchaseTests.Answer(PurchaseTests.ReportDialogs(""))
                          PurchaseTests.Click(f, "btnSave")
                          PurchaseTests.Click(f, "btnExit")
                          ' The newest request for this customer is taken as the one just saved,
                          ' since numbers are ordered descending.
                          Return CStr(Sql("SELECT Number FROM 생산의뢰 WHERE 업체code=@p0 ORDER BY Number DESC", d(0)))
                      End Function)
    End Function

    ''' <summary>
    ''' Opens the request-remainder report from the main menu and returns the 잔량 of the request's
    ''' line, or Nothing when the report does not list it.
    ''' </summary>
    Private Shared Function Remainder(request As String, Optional open As Boolean = False) As Object
        Dim m = App.Main()
        Return UI.Run(Function()
                          Handler(m, "mnuReport_Click", {m.mnu생산의뢰잔량, EventArgs.Empty})
                          Dim g = m.MdiChildren.OfType(Of LightERP.fmGdsProductionRequestRemainder)().First()
                          g.btnResult.PerformClick()
                          Dim r = g.fGrid.FindRow(request, 1, g.fGrid.Cols("생산의뢰전표번호").Index, True, True, True)
                          If open Then
                              ' A double-click on the line opens the slip it belongs to.
                              g.fGrid.Row = r
                              Handler(g, "fGrid_DoubleClick", {g.fGrid, EventArgs.Empty})
                              Assert.Equal(request, m.MdiChildren.OfType(Of LightERP.fmSlipProductionRequest)().First().lblSlipCode.Text)
                          End If
                          Return If(r < 0, Nothing, g.fGrid(r, "잔량"))
                      End Function)
    End Function

    ''' <summary>Opens fmSlipProductionRequestComplete, picks a department and loads the request's lines (F6).</summary>
    Private Shared Function LoadCompletion(request As String) As LightERP.fmSlipProductionRequestComplete
        Dim f = App.Open(Of LightERP.fmSlipProductionRequestComplete)(Sub(m) m.mnuSlipJob_ProductionRequestComplete_Click(Nothing, Nothing))
        UI.Run(Sub()
                   f.dtSlipDate.Value = Today
                   PurchaseTests.Click(f, "btnNew")
                   f.cboDeptName.SelectedIndex = 1
                   PurchaseTests.Answer(Function(dlg)
                                            Dim o = TryCast(dlg, LightERP.fmFindProductionRequestByClientNo)
                                            If o Is Nothing Then Return False
                                            o.fGridDayList.Row = o.fGridDayList.FindRow(request, 1, o.fGridDayList.Cols("의뢰번호").Index, True, True, True)
                                            o.btnSelect.PerformClick()
                                            Return True
                                        End Function)
                   ' "No" is queued for the question the F6 load raises; the ballast test shows
                   ' "Yes" appends the request below the lines already there.
                   UI.Answers.Enqueue("No")
                   Handler(f, "fmSlipProductionRequestComplete_KeyDown", {f, New KeyEventArgs(Keys.F6)})
                   Assert.Equal(request, f.txtRequestSlipNo.Text)
               End Sub)
        Return f
    End Function

    ''' <summary>Request saved, reopened, changed; a partial completion lowers its remainder; changing and deleting the completion moves it back.</summary>
    <Fact>
    Public Sub RequestAndPartialCompletion_Remainder()
        Dim d = NewCustomerAndItem("의뢰")
        Dim req = NewRequest(d, 10)
        ' The request of 10 units is stored, with its delivery date three days ahead as set in
        ' NewRequest.
        Assert.Equal(10, CInt(Sql("SELECT SUM(수량) FROM [생산의뢰-sub] WHERE Number=@p0", req)))
        Assert.Equal(Today.AddDays(3), CDate(Sql("SELECT 납기 FROM 생산의뢰 WHERE Number=@p0", req)))
        Assert.Equal(10, CInt(Remainder(req)))
        ' Two blank lines are no items either: the save is refused and no request is written.
        Dim blank = App.Open(Of LightERP.fmSlipProductionRequest)(Sub(m) m.mnuSlipJob_ProductionRequest_Click(Nothing, Nothing))
        UI.Messages.Clear()
        UI.Run(Sub()
                   PurchaseTests.Click(blank, "btnNew")
                   ' The client code is set directly, skipping the name lookup; with the added row
                   ' the grid holds two blank lines.
                   blank.lblClientCode.Text = d(0)
                   blank.fGrid.Rows.Add()
                   PurchaseTests.Click(blank, "btnSave")
                   PurchaseTests.Click(blank, "btnExit")
               End Sub)
        Assert.Contains(UI.Messages, Function(m) m.StartsWith("의뢰내역이 없습니다."))
        ' The newest request is still the first one, so the refused save wrote no request.
        Assert.Equal(req, CStr(Sql("SELECT Number FROM 생산의뢰 WHERE 업체code=@p0 ORDER BY Number DESC", d(0))))
        Dim f = LoadCompletion(req)
        UI.Run(Sub()
                   Assert.Equal(10, CInt(f.fGrid(1, "의뢰량")))
                   f.fGrid(1, "생산량") = 4
                   PurchaseTests.Click(f, "btnSave")
               End Sub)
        Dim no = CStr(Sql("SELECT [Serial No] FROM 생산 WHERE 생산의뢰전표번호=@p0", req))
        Assert.Equal("1", CStr(Sql("SELECT 부서ID FROM 생산 WHERE [Serial No]=@p0", no)))
        Assert.Equal(4, CInt(Sql("SELECT SUM(생산량) FROM [생산-sub] WHERE [Serial No]=@p0", no)))
        ' A completion of 4 leaves 10 - 4 = 6; open = True also checks that a double-click on the
        ' line opens the request.
        Assert.Equal(6, CInt(Remainder(req, True)))
        UI.Run(Sub()
                   ' The form is activated again because the remainder report was opened in
                   ' between.
                   f.Activate()
                   f.fGridDayList.Row = f.fGridDayList.FindRow(no, 1, f.fGridDayList.Cols("생산전표번호").Index, True, True, True)
                   Handler(f, "fGridDayList_Click", {f.fGridDayList, EventArgs.Empty})
                   Assert.Equal(no, f.lblSlipCode.Text)
                   ' Raising the completion from 4 to 7 leaves 10 - 7 = 3 after the save.
                   f.fGrid(1, "생산량") = 7
                   UI.Answers.Enqueue("OK")
                   PurchaseTests.Click(f, "btnSave")
               End Sub)
        Assert.Equal(3, CInt(Remainder(req)))
        UI.Run(Sub()
                   f.Activate()
                   f.fGridDayList.Row = f.fGridDayList.FindRow(no, 1, f.fGridDayList.Cols("생산전표번호").Index, True, True, True)
                   Handler(f, "fGridDayList_Click", {f.fGridDayList, EventArgs.Empty})
                   UI.Answers.Enqueue("OK")
                   PurchaseTests.Click(f, "btnDelete")
               End Sub)
        Assert.Null(Sql("SELECT [Serial No] FROM 생산 WHERE [Serial No]=@p0", no))
        ' Deleting the completion gives the whole 10 back to the request.
        Assert.Equal(10, CInt(Remainder(req)))
    End Sub

    ''' <summary>F8 completes the whole request: every line's produced quantity becomes its requested quantity, and nothing remains.</summary>
    <Fact>
    Public Sub WholeRequestCompletion()
        Dim d = NewCustomerAndItem("완료")
        Dim req = NewRequest(d, 8)
        Dim f = LoadCompletion(req)
        UI.Run(Sub()
                   ' F8 copies each line's 의뢰량 into 생산량, here 8, so after the save the remainder
                   ' is 8 - 8 = 0.
                   Handler(f, "fmSlipProductionRequestComplete_KeyDown", {f, New KeyEventArgs(Keys.F8)})
                   Assert.Equal(8, CInt(f.fGrid(1, "생산량")))
                   PurchaseTests.Click(f, "btnSave")
               End Sub)
        Assert.Equal(0, CInt(Remainder(req)))
    End Sub

    ''' <summary>Saving a new request with auto-print and preview on shows 생산의뢰서 (fmReport); the report read the request's lines.</summary>
    <Fact>
    Public Sub RequestReport_AutoPreviewReadsTheRequestLines()
        Dim d = NewCustomerAndItem("의뢰서")
        ' The PRINT_SELECT registry value is set to FALSE before the save runs the print path.
        LightERP.modGlobalFunction.Reg_Set_Value("SOFTWARE", LightERP.modGlobalVal.REGKEY_APPNAME, "PRINT_SELECT", "FALSE")
        ' Takes the report form's default instance on the UI thread before the save, so the rows
        ' read afterwards come from the same instance.
        Dim rep = UI.Run(Function() LightERP.My.MyProject.Forms.fmReport)
        Dim req = NewRequest(d, 9, True)
        Dim rows = PurchaseTests.ReportRows(rep)
        ' The request has one line, so the report got one row carrying the request's number, item,
        ' quantity 9 and customer name.
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal(req, rows.Rows(0)("Number"))
        Assert.Equal(d(3), rows.Rows(0)("품명"))
        Assert.Equal(9, CInt(rows.Rows(0)("수량")))
        Assert.Equal(d(1), rows.Rows(0)("업체명"))
    End Sub

    ''' <summary>A ballast usage slip (fmSlipElectronicballastUsage): department from its combo, lines loaded from a request (F6), saved, changed, deleted.</summary>
    <Fact>
    Public Sub BallastUsage_LoadFromRequestSaveModifyDelete()
        Dim d = NewCustomerAndItem("안정기")
        Dim req = NewRequest(d, 5)
        Dim m = App.Main()
        Dim f = UI.Run(Function()
                           ' The menu handler is raised directly; the usage form it opens is taken
                           ' from the main window's MDI children.
                           Handler(m, "mnuSlipJob_ElectronicballastUsage_Click", {Nothing, EventArgs.Empty})
                           Return m.MdiChildren.OfType(Of LightERP.fmSlipElectronicballastUsage)().First()
                       End Function)
        UI.Run(Sub()
                   f.dtSlipDate.Value = Today
                   PurchaseTests.Click(f, "btnNew")
                   f.cboDeptName.SelectedIndex = 2
                   PurchaseTests.Answer(Function(dlg)
                                            Dim o = TryCast(dlg, LightERP.fmFindProductionRequestByClientNo)
                                            If o Is Nothing Then Return False
                                            o.fGridDayList.Row = o.fGridDayList.FindRow(req, 1, o.fGridDayList.Cols("의뢰번호").Index, True, True, True)
                                            o.btnSelect.PerformClick()
                                            Return True
                                        End Function)
                   UI.Answers.Enqueue("No")
                   ' This form's key handler has the same name as the completion form's; F6 loads
                   ' the request's lines into it the same way.
                   Handler(f, "fmSlipProductionRequestComplete_KeyDown", {f, New KeyEventArgs(Keys.F6)})
                   Assert.Equal(d(2), f.fGrid(1, "품목코드"))
                   f.fGrid(1, "생산량") = 2
                   ' With the blank last line deleted, appending the request again (Yes) adds below the line, which keeps its 생산량.
                   f.fGrid.Row = 2
                   UI.Answers.Enqueue("OK")
                   Handler(f, "fGrid_KeyDown", {f.fGrid, New KeyEventArgs(Keys.Delete)})
                   UI.Answers.Enqueue("Yes")
                   Handler(f, "fmSlipProductionRequestComplete_KeyDown", {f, New KeyEventArgs(Keys.F6)})
                   Assert.Equal(2, CInt(f.fGrid(1, "생산량")))
                   Assert.Equal(d(2), f.fGrid(2, "품목코드"))
                   f.fGrid.Row = 2
                   UI.Answers.Enqueue("OK")
                   Handler(f, "fGrid_KeyDown", {f.fGrid, New KeyEventArgs(Keys.Delete)})
                   PurchaseTests.Click(f, "btnSave")
               End Sub)
        Dim no = CStr(Sql("SELECT [Serial No] FROM 생산 WHERE 생산의뢰전표번호=@p0", req))
        ' The slip is stored under department 2 with 2 units produced.
        Assert.Equal("2", CStr(Sql("SELECT 부서ID FROM 생산 WHERE [Serial No]=@p0", no)))
        Assert.Equal(2, CInt(Sql("SELECT SUM(생산량) FROM [생산-sub] WHERE [Serial No]=@p0", no)))
        UI.Run(Sub()
                   f.fGridDayList.Row = f.fGridDayList.FindRow(no, 1, f.fGridDayList.Cols("생산전표번호").Index, True, True, True)
                   Handler(f, "fGridDayList_Click", {f.fGridDayList, EventArgs.Empty})
                   Assert.Equal(no, f.lblSlipCode.Text)
                   ' Reopening from the day list restores the department and the slip number.
                   Assert.Equal("2", CStr(f.cboDeptName.SelectedValue))
                   ' Changing 2 to 3 and confirming the save replaces the quantity: the sum
                   ' becomes 3, not 5.
                   f.fGrid(1, "생산량") = 3
                   UI.Answers.Enqueue("OK")
                   PurchaseTests.Click(f, "btnSave")
               End Sub)
        Assert.Equal(3, CInt(Sql("SELECT SUM(생산량) FROM [생산-sub] WHERE [Serial No]=@p0", no)))
        UI.Run(Sub()
                   f.fGridDayList.Row = f.fGridDayList.FindRow(no, 1, f.fGridDayList.Cols("생산전표번호").Index, True, True, True)
                   Handler(f, "fGridDayList_Click", {f.fGridDayList, EventArgs.Empty})
                   UI.Answers.Enqueue("OK")
                   PurchaseTests.Click(f, "btnDelete")
               End Sub)
        Assert.Null(Sql("SELECT [Serial No] FROM 생산 WHERE [Serial No]=@p0", no))
    End Sub

    ''' <summary>The period summary (fmSlipResultProductionRequest): a period's request lines (not deleted ones) in the grid, saved to Excel, and read by 기간별생산의뢰서집계표 (fmReport, preview).</summary>
    <Fact>
    Public Sub RequestSummary_GridExcelAndReport()
        App.Main()
        UI.DialogHandler = Nothing
        ' All rows are written straight into the tables on one day, 2032-07-14, with the delivery
        ' five days later.
        Dim n = (DateTime.Now.Ticks \ 10000) Mod 100000000, day = New Date(2032, 7, 14), name = "집계처" & n
        Sql("INSERT INTO TBL_CLIENT (CLIENT_NAME_COMPANY) VALUES (@p0)", name)
        Dim client = Sql("SELECT CLIENT_ID FROM TBL_CLIENT WHERE CLIENT_NAME_COMPANY=@p0", name)
        ' n is below 100,000,000, so n Mod 1,000,000,000 is n itself and fits an Integer.
        Sql("INSERT INTO TBL_GDS_TYPE (GDS_TYPE_CODE, GDS_TYPE_NAME) VALUES (@p0, @p1)", CInt(n Mod 1000000000), "규" & n)
        Sql("INSERT INTO TBL_GDS (GDS_CODE, GDS_NAME, GDS_TYPE_CODE) VALUES (@p0, @p1, @p2)", CDec(n), "집계품" & n, CInt(n Mod 1000000000))
        ' Two slips with ids n and n + 1; the second has delete status 2 and must not appear in
        ' the grid, the file or the report.
        For Each s In {New With {.Id = CDec(n), .Del = 0}, New With {.Id = CDec(n + 1), .Del = 2}}
            Sql("INSERT INTO TBL_SLIP_PRODUCTION_REQUEST_MAIN (SLIP_DATE, SLIP_ID, DELIVERY_DATE, CLIENT_ID, SLIP_DELETE_STATUS) VALUES (@p0, @p1, @p2, @p3, @p4)", day, s.Id, day.AddDays(5), client, s.Del)
            ' Each slip gets two lines: requested 10 and 20, completed 1 and 2, memos 메모1 and 메모2.
            For i = 1 To 2
                Sql("INSERT INTO TBL_SLIP_PRODUCTION_REQUEST_SUB (SLIP_DATE, SLIP_ID, SLIP_SUB_ID, GDS_CODE, GDS_REQUEST_CNT, GDS_COMPLETE_CNT, GDS_UNIT_MEMO) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)", day, s.Id, i, CDec(n), 10 * i, i, "메모" & i)
            Next
        Next
        Dim m = App.Main()
        Dim f = UI.Run(Function()
                           Handler(m, "mnuReport_Click", {m.mnu생산의뢰서집계표, EventArgs.Empty})
                           Return m.MdiChildren.OfType(Of LightERP.fmSlipResultProductionRequest)().First()
                       End Function)
        Dim xls = IO.Path.Combine(IO.Path.GetTempPath(), "request-summary-" & n & ".xls")
        Dim rep = UI.Run(Function() LightERP.My.MyProject.Forms.fmReport)
        UI.Run(Sub()
                   ' The day-term combo is set first, then both ends of the period are set to the
                   ' one day.
                   f.cbDayTerm.SelectedIndex = 8
                   f.dtStart.Value = day : f.dtEnd.Value = day
                   f.btnResult.PerformClick()
                   ' Three rows: the header plus the two lines of the slip that is not deleted.
                   ' Row 2 is its second line, with 20 requested, 2 completed and a delivery date
                   ' of 07-14 + 5 days = 07-19.
                   Assert.Equal(3, f.fGrid.Rows.Count)
                   Assert.Equal({"2032-07-14", "2032-07-19", name, CStr(n), "집계품" & n, "규" & n, "20", "2", "메모2"},
                                {"SLIP_DATE", "DELIVERY_DATE", "CLIENT_NAME_COMPANY", "SLIP_ID", "GDS_NAME", "GDS_TYPE_NAME", "GDS_REQUEST_CNT", "GDS_COMPLETE_CNT", "GDS_UNIT_MEMO"}.Select(Function(c) CStr(f.fGrid(2, c))))
                   ' The save dialog: the file's path typed and Save pressed; "open it now?" answered No.
                   PurchaseTests.Answer(Function(w)
                                            ' The file-name box of FileDialog and the dialog that
                                            ' owns the window are non-public fields, read through
                                            ' reflection.
                                            Dim box = GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance)
                                            Dim dlg = w.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(w)
                                            ' Windows that do not belong to a SaveFileDialog are
                                            ' left to other handlers.
                                            If TypeOf dlg IsNot SaveFileDialog Then Return False
                                            CType(box.GetValue(dlg), Control).Text = xls
                                            w.AcceptButton.PerformClick()
                                            Return True
                                        End Function)
                   ' "No" answers the question about opening the file now.
                   UI.Answers.Enqueue("No")
                   f.btnSaveXls.PerformClick()
                   ' Preview is switched on before Print so the report is shown, not sent to a
                   ' printer.
                   LightERP.modGlobalVal.PrintPreviewType = True
                   PurchaseTests.Answer(PurchaseTests.ReportDialogs(""))
                   f.btnPrint.PerformClick()
               End Sub)
        Dim x As New C1.Win.C1FlexGrid.C1FlexGrid
        UI.Run(Sub() x.LoadExcel(xls))
        ' The file holds the header and the two shown lines.
        Assert.Equal(3, x.Rows.Count)
        ' The headers in columns 0, 5 and 7 of the file match the grid's, and the first line holds
        ' the date, the item and 10 requested.
        Assert.Equal(UI.Run(Function() {0, 5, 7}.Select(Function(c) CStr(f.fGrid(0, c))).ToArray()), {0, 5, 7}.Select(Function(c) CStr(x(0, c))))
        Assert.Equal({"2032-07-14", "집계품" & n, "10"}, {0, 5, 7}.Select(Function(c) CStr(x(1, c))))
        Dim rows = PurchaseTests.ReportRows(rep)
        ' The report got the same two lines, 10 and 20, with the customer's name; the deleted slip
        ' is left out.
        Assert.Equal(2, rows.Rows.Count)
        Assert.Equal({10D, 20D}, rows.Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("GDS_REQUEST_CNT"))))
        Assert.Equal(name, rows.Rows(0)("CLIENT_NAME_COMPANY"))
    End Sub

    ''' <summary>The goods issue slip (fmSlipStorageOUT) lists a day's slips and shows the first one's lines; date moves reload the list; New clears it; Save writes nothing.</summary>
    <Fact>
    Public Sub StorageOut_DayListDateMovesNewAndSave()
        Dim d = NewCustomerAndItem("출고")
        ' The issue slip's number is derived from the customer code, so it is unique per run.
        Dim no = "O" & d(0), day = New Date(2032, 8, 3)
        Sql("INSERT INTO 출고 ([Serial No], 출고일, 부서ID) VALUES (@p0, @p1, '1')", no, day)
        Sql("INSERT INTO [출고-sub] ([Serial No], 품목코드, 출고량, 특이사항) VALUES (@p0, @p1, 6, '급')", no, d(2))
        Dim m = App.Main()
        UI.Run(Sub()
                   Handler(m, "mnuSlipJob_StorageOUT_Click", {Nothing, EventArgs.Empty})
                   Dim f = m.MdiChildren.OfType(Of LightERP.fmSlipStorageOUT)().First()
                   ' Setting the date loads that day's list and shows its first slip, with
                   ' department 1 and the single line.
                   f.dtSlipDate.Value = day
                   Assert.Equal(no, f.lblSlipCode.Text)
                   Assert.Equal("1", CStr(f.cboSiteName.SelectedValue))
                   Assert.Equal({d(2), d(3), "6", "급"}, {"품목코드", "품명", "출고량", "특이사항"}.Select(Function(c) CStr(f.fGrid(1, c))))
                   ' The next day has no slip, so the form shows an empty number and the new-slip
                   ' status; moving back reloads the slip.
                   f.btnNextDay.PerformClick()
                   Assert.Equal("", f.lblSlipCode.Text)
                   Assert.Equal("새 전표 작성 중", f.lblSlipStatus.Text)
                   f.btnPrevDay.PerformClick()
                   Assert.Equal(no, f.lblSlipCode.Text)
                   f.btnNew.PerformClick()
                   Assert.Equal("", f.lblSlipCode.Text)
                   ' After New, the grid keeps only the header and one blank line.
                   Assert.Equal(2, f.fGrid.Rows.Count)
                   f.btnSave.PerformClick()
               End Sub)
        ' Still one line for the item after Save, so the save wrote nothing.
        Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM [출고-sub] WHERE 품목코드=@p0", d(2))))
    End Sub

End Class
