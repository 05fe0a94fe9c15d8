''' <summary>
''' The conditional report (fmCustomConditionReport) and receivables/payables per company (fmMisuMiji), on the tests' own rows
''' with the figures worked out by hand.
''' </summary>
Public Class CustomReportTests

    Private Shared Function Sql(q As String, ParamArray ps() As Object) As Object
        Return PurchaseTests.Sql(q, ps)
    End Function

    ''' <summary>Fills condition row r of grdCondition as the user picks it: field, operator, value, sort.</summary>
    Private Shared Sub Cond(f As LightERP.fmCustomConditionReport, r As Integer, field As String, op As String, value As String)
        f.grdCondition(r, "필드") = field
        f.grdCondition(r, "조건") = op
        f.grdCondition(r, "조건값") = value
        f.grdCondition(r, "정렬") = "기본"
    End Sub

    ''' <summary>Presses btn, answering its save dialog with the path xls (Nothing keeps the proposed name; xls then holds the path written) and "open it now?" with No; returns the written file's cell (row, header).</summary>
    Private Shared Function Export(btn As Button, ByRef xls As String) As Func(Of Integer, String, String)
        UI.Answers.Enqueue("No")
        Dim typed = xls, saved As String = Nothing
        PurchaseTests.Answer(Function(w)
                                 Dim dlg = TryCast(w.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(w), SaveFileDialog)
                                 If dlg Is Nothing Then Return False
                                 If typed IsNot Nothing Then CType(GetType(FileDialog).GetField("fileNameComboBox", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dlg), Control).Text = typed
                                 w.AcceptButton.PerformClick()
                                 saved = dlg.FileName
                                 Return True
                             End Function)
        btn.PerformClick()
        xls = saved
        Dim x As New C1.Win.C1FlexGrid.C1FlexGrid
        x.LoadExcel(xls)
        Return Function(r, h) Convert.ToString(x(r, Enumerable.Range(0, x.Cols.Count).First(Function(c) Convert.ToString(x(0, c)) = h)))
    End Function

    ''' <summary>
    ''' Sales of client A in March 2030: 3/5 item 1 3 x 1000 and item 2 2 x 500, 3/20 item 1 4 x 1000; outside the conditions:
    ''' A's 4/2 sale (9 x 1000) and client B's 3/10 sale (5 x 1000). 매출, 업체코드 = A and 수량 >= 3: the two item-1 lines, 7 and 7,000.
    ''' </summary>
    <Fact>
    Public Sub ConditionReport_SalesOfOneClient_PresetColumnsAndSlip()
        App.Main()
        Dim n = CStr((DateTime.Now.Ticks \ 10000) Mod 1000000)
        Dim a = "CA" & n, s = "CS" & n, g1 = "CG" & n
        Sql("INSERT INTO 매출처code (업체code, 업체명, 할인율) VALUES (@p0, @p1, 0), (@p2, @p3, 0)", a, "조건고객A" & n, "CB" & n, "조건고객B" & n)
        Sql("INSERT INTO 품목코드 (품목코드, 품명, [U/P]) VALUES (@p0, @p1, 1000), (@p2, @p3, 500)", g1, "조건품1" & n, g1 & "2", "조건품2" & n)
        Sql("INSERT INTO sale ([sale no], 업체code, 일자) VALUES (@p0+'1', @p1, @p3), (@p0+'2', @p1, @p4), (@p0+'3', @p1, @p5), (@p0+'4', @p2, @p6)",
            s, a, "CB" & n, New Date(2030, 3, 5), New Date(2030, 3, 20), New Date(2030, 4, 2), New Date(2030, 3, 10))
        Sql("INSERT INTO [sale-sub] ([sale no], code, 수량, 단가) VALUES (@p0+'1', @p1, 3, 1000), (@p0+'1', @p2, 2, 500), (@p0+'2', @p1, 4, 1000), (@p0+'3', @p1, 9, 1000), (@p0+'4', @p1, 5, 1000)",
            s, g1, g1 & "2")
        Dim f = App.Open(Of LightERP.fmCustomConditionReport)(Sub(m) m.mnu조건조회보고서.PerformClick())
        UI.Run(Sub()
                   ' Each of the nine job kinds runs its query (over the opening period) without an error.
                   For i = 0 To f.cboSelectJob.Items.Count - 1
                       f.cboSelectJob.SelectedIndex = i
                       f.btnResult.PerformClick()
                   Next
                   Assert.DoesNotContain(UI.Messages, Function(x) x.Contains("에러"))
                   f.cboSelectJob.SelectedValue = "매출"
                   f.dtStart.Value = New Date(2030, 3, 1)
                   f.dtEnd.Value = New Date(2030, 3, 31)
                   Cond(f, 1, "업체코드", "=", a)
                   Cond(f, 2, "수량", ">=", "3")
                   f.btnResult.PerformClick()
                   Dim g = f.grdResult
                   Assert.Equal({s & "1", s & "2"}, Enumerable.Range(2, g.Rows.Count - 2).Select(Function(i) CStr(g(i, "전표번호"))))
                   ' The total row (on top, as 합계상단보기 starts checked) sums the quantities and amounts.
                   Assert.Equal(7D, CDec(g(1, "수량")))
                   Assert.Equal(7000D, CDec(g(1, "합계")))
                   Assert.False(g.Cols("서브키").Visible)
                   ' Hide 품명 (the context menu acts on the current column), then show all: 서브키 stays hidden.
                   g.Row = 2 : g.Col = g.Cols("품명").Index
                   f.감추기ToolStripMenuItem.PerformClick()
                   Assert.False(g.Cols("품명").Visible)
                   f.모두보이기ToolStripMenuItem.PerformClick()
                   Assert.True(g.Cols("품명").Visible)
                   Assert.False(g.Cols("서브키").Visible)
                   ' Preset 2: saved under a title asked by an input box, loaded back after switching jobs (values are not kept).
                   PurchaseTests.Answer(PurchaseTests.ReportDialogs("A업체 매출"))
                   f.btnConditionSave2.PerformClick()
                   Assert.Equal("  A업체 매출", f.txtCondition2.Text)
                   f.cboSelectJob.SelectedValue = "입금"
                   f.btnConditionLoad2.PerformClick()
                   Assert.Equal("매출", CStr(f.cboSelectJob.SelectedValue))
                   Assert.Equal({"업체코드", "=", "", "수량", ">="}, {f.grdCondition(1, "필드"), f.grdCondition(1, "조건"), Convert.ToString(f.grdCondition(1, "조건값")), f.grdCondition(2, "필드"), f.grdCondition(2, "조건")})
                   f.grdCondition(1, "조건값") = a : f.grdCondition(2, "조건값") = "3"
                   f.btnResult.PerformClick()
                   ' A double-click on the second line opens its sales slip.
                   f.grdResult.Row = 3
                   PurchaseTests.Handler(f, "grdResult_DoubleClick", f.grdResult, EventArgs.Empty)
                   Application.DoEvents()
                   Dim slip = LightERP.My.MyProject.Forms.fmMain.MdiChildren.OfType(Of LightERP.fmSlipMech)().Single()
                   Assert.Equal(s & "2", slip.lblSlipCode.Text)
                   Assert.Equal(4000D, CDec(slip.c1lblSlipTotal.Value))
                   slip.Close()
                   ' Ctrl+C copies the current cell (전표번호 of the second line); export writes the visible columns with the header.
                   f.grdResult.Col = f.grdResult.Cols("전표번호").Index
                   PurchaseTests.Handler(f, "grdResult_KeyDown", f.grdResult, New KeyEventArgs(Keys.C Or Keys.Control))
                   Assert.Equal(s & "2", Clipboard.GetText())
                   Dim xl = Export(f.btnSaveXls, IO.Path.Combine(IO.Path.GetTempPath(), "조건" & n & ".xlsx"))
                   Assert.Equal({s & "2", "7000"}, {xl(3, "전표번호"), xl(1, "합계")})
               End Sub)
    End Sub

    ''' <summary>
    ''' Three companies of the test's own: A owes 12,000 and is owed nothing, B (trade stopped) is owed 7,000, C owes 3,000 and is owed 2,000;
    ''' totals 15,000 and 9,000. Dropping the companies without receivables leaves A and C.
    ''' </summary>
    <Fact>
    Public Sub MisuMiji_BalancesPerCompany()
        App.Main()
        Dim n = "미수" & (DateTime.Now.Ticks \ 10000) Mod 1000000
        Dim want = {({"A", 0, 12000, 0}), ({"B", 1, 0, 7000}), ({"C", 0, 3000, 2000})}
        For Each w In want
            Dim id = Sql("INSERT INTO TBL_CLIENT (CLIENT_NAME_COMPANY, CLIENT_CURRENT_STATUS, CLIENT_ADDR, CLIENT_ADDR_DETAIL, CLIENT_TEL_OFFICE, CLIENT_TEL_MOBILE) VALUES (@p0, @p1, N'서울시', N'1층', '02', '010'); SELECT SCOPE_IDENTITY()", n & w(0), w(1))
            Sql("INSERT INTO TBL_CURRENT_MISU (CLIENT_ID, MISU) VALUES (@p0, @p1); INSERT INTO TBL_CURRENT_MIJI (CLIENT_ID, MIJI) VALUES (@p0, @p2)", CInt(id), w(2), w(3))
        Next
        Dim f = App.Open(Of LightERP.fmMisuMiji)(Sub(m) m.mnu업체별미수금미지급.PerformClick())
        UI.Run(Sub()
                   f.txtFindKey.Text = n
                   f.btnFind.PerformClick()
                   Dim g = f.fGrid, last = g.Rows.Count - 1
                   Assert.Equal(4, last)
                   For i = 1 To 3
                       Assert.Equal(n & want(i - 1)(0), g(i, "CLIENT_NAME_COMPANY"))
                       Assert.Equal(CDec(want(i - 1)(2)), CDec(g(i, "MISU")))
                       Assert.Equal(CDec(want(i - 1)(3)), CDec(g(i, "MIJI")))
                   Next
                   Assert.Equal("거래중지", g(2, "CLIENT_CURRENT_STATUS_STRING"))
                   Assert.Equal(15000D, CDec(g(last, "MISU")))
                   Assert.Equal(9000D, CDec(g(last, "MIJI")))
                   f.cboFindCondition.SelectedIndex = 1
                   f.btnFind.PerformClick()
                   Assert.Equal({n & "A", n & "C"}, Enumerable.Range(1, f.fGrid.Rows.Count - 2).Select(Function(i) CStr(f.fGrid(i, "CLIENT_NAME_COMPANY"))))
                   ' 엑셀저장 writes the shown rows with the header under the name it proposes; the total row sums A and C.
                   Dim file As String = Nothing
                   Dim xl = Export(f.btnSaveXls, file)
                   IO.File.Delete(file)
                   Assert.Equal("업체별 미수금-미지급금 리스트 " & Today.ToString("yyyy-MM-dd") & ".xls", IO.Path.GetFileName(file))
                   Assert.Equal({n & "C", "15000"}, {xl(2, "거래처명"), xl(3, "미수금")})
               End Sub)
    End Sub

End Class
