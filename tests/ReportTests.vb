Imports System.Data.SqlClient
Imports System.Reflection
Imports C1.Win.C1FlexGrid

''' <summary>
''' Report jobs on slips of May and July of a year from 1901 on, made by the tests' own INSERTs, with the figures worked out by hand:
''' sales 5/3 client A: product G1 3 x 1000, goods G2 2 x 500; 5/28 client B: G1 5 x 1000; 7/2 A: G2 4 x 500;
''' return 5/21 A: G1 1 x 1000; receipt 5/25 A: 2000; purchases 5/10 supplier: G1 10 x 400, part P1 20 x 100; 7/8: P1 5 x 100;
''' production 5/15: G1 6 made, P1 4 used; May opening: G1 7, P1 3 in stock, A owes 1000.
''' </summary>
Public Class ReportTests

    Private Shared Function Sql(q As String, ParamArray ps() As Object) As Object
        Using c As New SqlConnection(LightERP.modDatabase.SqlConnectString.ConnectionString), cmd As New SqlCommand(q, c)
            For i = 0 To ps.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, ps(i))
            Next
            c.Open()
            For Each md In {"0503", "0528", "0702", "0521", "0525", "0510", "0708", "0515"}
                If q.Contains("@d" & md) Then cmd.Parameters.AddWithValue("@d" & md, New Date(Y, CInt(md.Substring(0, 2)), CInt(md.Substring(2))))
            Next
            If q.Contains("@ym6") Then cmd.Parameters.AddWithValue("@ym6", Y & "-06") Else If q.Contains("@ym") Then cmd.Parameters.AddWithValue("@ym", Y & "-05")
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>A form's control by name (designer fields are Friend, out of late binding's reach), or Nothing.</summary>
    Private Shared Function Ctl(f As Object, name As String) As Object
        Return f.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)?.GetValue(f)
    End Function

    Private Shared made As String()
    ''' <summary>The year of the slips: the first from 1901 on without sales, as each test runs in a process of its own against one database
    ''' (a year ending before 28, so that a day of the month read from the year's digits misses the 28th).</summary>
    Private Shared Y As Integer
    ''' <summary>The slips above, made once: codes 0 client A, 1 client B, 2 supplier, 3 G1, 4 G2, 5 P1; 6 client A's name.</summary>
    Private Shared Function Data() As String()
        App.Main()
        If made IsNot Nothing Then Return made
        Dim n = CStr((DateTime.Now.Ticks \ 10000) Mod 1000000)
        Dim last = Sql("SELECT MAX(일자) FROM sale WHERE 일자 >= @p0 AND 일자 < @p1", New Date(1901, 1, 1), New Date(1928, 1, 1))
        Y = If(IsDBNull(last), 1901, CDate(last).Year + 1)
        Dim c = {"RA" & n, "RB" & n, "RS" & n, "RG1" & n, "RG2" & n, "RP1" & n, "보고고객A" & n}
        Sql("INSERT INTO 매출처code (업체code, 업체명) VALUES (@p0, @p1), (@p2, @p3)", c(0), c(6), c(1), "보고고객B" & n)
        Sql("INSERT INTO 업체코드 (업체코드, 업체명) VALUES (@p0, @p1)", c(2), "보고매입처" & n)
        Sql("INSERT INTO 품목코드 (품목코드, 품명, 계정, 그룹, item, [p/p]) VALUES (@p0, @p1, N'제품', N'그룹A', N'아이템A', 500), (@p2, @p3, N'상품', N'그룹B', N'아이템B', 300), (@p4, @p5, N'원자재', N'그룹C', N'아이템C', 100)",
            c(3), "보고제품" & n, c(4), "보고상품" & n, c(5), "보고자재" & n)
        Sql("INSERT INTO sale ([sale no], 업체code, 일자) VALUES (@p0+'1', @p1, @d0503), (@p0+'2', @p2, @d0528), (@p0+'3', @p1, @d0702)", "S" & n, c(0), c(1))
        Sql("INSERT INTO [sale-sub] ([sale no], code, 수량, 단가) VALUES (@p0+'1', @p1, 3, 1000), (@p0+'1', @p2, 2, 500), (@p0+'2', @p1, 5, 1000), (@p0+'3', @p2, 4, 500)", "S" & n, c(3), c(4))
        Sql("INSERT INTO [return] ([return no], 업체code, 일자) VALUES (@p0, @p1, @d0521)", "R" & n, c(0))
        Sql("INSERT INTO [return-sub] ([return no], [품목 code], 수량, 단가) VALUES (@p0, @p1, 1, 1000)", "R" & n, c(3))
        Sql("INSERT INTO [col-main] ([Col No], 매출처코드, 수금일) VALUES (@p0, @p1, @d0525)", "C" & n, c(0))
        Sql("INSERT INTO [col-sub] ([Col No], 금액) VALUES (@p0, 2000)", "C" & n)
        Sql("INSERT INTO buy ([Serial No], 구매일, 구입처code) VALUES (@p0+'1', @d0510, @p1), (@p0+'2', @d0708, @p1)", "B" & n, c(2))
        Sql("INSERT INTO [buy-sub] ([Serial No], 품목코드, 구입량, 구입단가) VALUES (@p0+'1', @p1, 10, 400), (@p0+'1', @p2, 20, 100), (@p0+'2', @p2, 5, 100)", "B" & n, c(3), c(5))
        Sql("INSERT INTO 생산 ([Serial No], 생산일) VALUES (@p0, @d0515)", "P" & n)
        Sql("INSERT INTO [생산-sub] ([Serial No], 품목코드, 생산량) VALUES (@p0, @p1, 6), (@p0, @p2, 4)", "P" & n, c(3), c(5))
        Sql("INSERT INTO TBL_GDS_마감재고 (작업년월, 품목코드, 전월수량) VALUES (@ym, @p0, 7)", c(3))
        Sql("INSERT INTO TBL_GDS_마감재고_자재 (작업년월, 품목코드, 전월수량) VALUES (@ym, @p0, 3)", c(5))
        Sql("INSERT INTO TBL_CLI_마감미수 (작업년월, 업체코드, 전월미수) VALUES (@ym, @p0, 1000)", c(0))
        made = c
        Return made
    End Function

    ''' <summary>Opens a report through its menu item, picks May of the year (and the client, as its lookup leaves it) and presses 집계 시작.</summary>
    Private Shared Function Run(Of T As Form)(menu As Func(Of LightERP.fmMain, ToolStripItem), Optional client As String = Nothing) As T
        Dim f = App.Open(Of T)(Sub(m) menu(m).PerformClick())
        UI.Run(Sub()
                   CType(Ctl(f, "udResultYear"), NumericUpDown).Value = Y
                   If Ctl(f, "cbResultMonth") IsNot Nothing Then CType(Ctl(f, "cbResultMonth"), ComboBox).SelectedIndex = 4
                   If client IsNot Nothing Then
                       CType(Ctl(f, "lblClientCode"), Control).Text = client
                       CType(Ctl(f, "txtClientName"), Control).Text = client
                   End If
                   CType(Ctl(f, "btnResult"), Button).PerformClick()
               End Sub)
        Return f
    End Function

    ''' <summary>The value in the row whose column keyCol holds key (the total row is keyed "합계" or its caption).</summary>
    Private Shared Function V(g As C1FlexGrid, keyCol As String, key As String, col As String) As Decimal
        Dim r = g.FindRow(key, 1, g.Cols(keyCol).Index, False, True, False)
        Assert.True(r > 0, key & " not in the grid")
        Return CDec(g(r, col))
    End Function

    Private Shared Sub Close(f As Form)
        UI.Run(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub SalesSummaries_DailyMonthlyPerClientPerItem()
        Dim d = Data()
        ' Per item, per day of May: G1 sold 3 on the 3rd and 5 on the 28th (a month's last days count); the total row adds up the amounts only.
        Dim f = Run(Of LightERP.fmSlipResultMechMonth)(Function(m) m.mnu품목별월간일별매출집계표)
        UI.Run(Sub()
                   Assert.Equal(8D, V(f.fGrid, "품목코드", d(3), "수량소계"))
                   Assert.Equal(8000D, V(f.fGrid, "품목코드", d(3), "판매액소계"))
                   Assert.Equal(5000D, V(f.fGrid, "품목코드", d(3), "28일:판매액"))
                   Assert.Equal(1000D, V(f.fGrid, "품목코드", d(4), "3일:판매액"))
                   Assert.Equal(f.fGrid.Rows.Count - 1, f.fGrid.FindRow("합계", 1, f.fGrid.Cols("품목코드").Index, False, True, False))
                   Assert.Equal(9000D, V(f.fGrid, "품목코드", "합계", "판매액소계"))
                   Assert.Equal(4000D, V(f.fGrid, "품목코드", "합계", "3일:판매액"))
                   ' The options: amounts only hides the quantity columns, the total moves above the data.
                   f.chkViewMoneyOnly.Checked = True
                   Assert.False(f.fGrid.Cols("수량소계").Visible)
                   f.chkSumPosTop.Checked = True
                   Assert.Equal(1, f.fGrid.FindRow("합계", 1, f.fGrid.Cols("품목코드").Index, False, True, False))
                   Assert.Equal(9000D, CDec(f.fGrid(1, "판매액소계")))
                   ' Per account: G1 is 제품, G2 상품.
                   f.cboResultType.SelectedItem = "계정별"
                   f.btnResult.PerformClick()
                   Assert.Equal(1000D, V(f.fGrid, "계정", "상품", "판매액소계"))
               End Sub)
        Close(f)
        ' Per item, per month of the year: G2 sold in May and July.
        Dim y = Run(Of LightERP.fmSlipResultMechYear)(Function(m) m.mnu품목별연간월별매출집계표)
        UI.Run(Sub()
                   Assert.Equal(2000D, V(y.fGrid, "품목코드", d(4), "7월:판매액"))
                   Assert.Equal(3000D, V(y.fGrid, "품목코드", d(4), "판매액소계"))
                   Assert.Equal(11000D, V(y.fGrid, "품목코드", "합계", "판매액소계"))
               End Sub)
        Close(y)
        ' Per client, per day: A bought 4000 on the 3rd, B 5000 on the 28th.
        Dim c = Run(Of LightERP.fmSlipResultClientMechMonth)(Function(m) m.mnu업체별월간일별매출집계표)
        UI.Run(Sub()
                   Assert.Equal(4000D, V(c.fGrid, "업체코드", d(0), "3일:매출액"))
                   Assert.Equal(5000D, V(c.fGrid, "업체코드", d(1), "매출액소계"))
                   Assert.Equal(9000D, V(c.fGrid, "업체코드", "합계", "매출액소계"))
               End Sub)
        Close(c)
        ' Per client, per month: A 4000 in May and 2000 in July (returns not counted), B 5000.
        Dim cy = Run(Of LightERP.fmSlipResultClientMechYear)(Function(m) m.mnu업체별연간월별매출집계표)
        UI.Run(Sub()
                   Assert.Equal(2000D, V(cy.fGrid, "업체코드", d(0), "7월:판매액"))
                   Assert.Equal(6000D, V(cy.fGrid, "업체코드", d(0), "판매액소계"))
                   Assert.Equal(11000D, V(cy.fGrid, "업체코드", "합계", "판매액소계"))
               End Sub)
        Close(cy)
        ' One client's items per day of May: A took G1 3 x 1000 and G2 2 x 500 on the 3rd.
        Dim gm = Run(Of LightERP.fmSlipResultClientGdsMechMonth)(Function(m) m.mnu거래처별품목별월간매출집계표, d(0))
        UI.Run(Sub()
                   Assert.Equal(3000D, V(gm.fGrid, "품목코드", d(3), "3일:매출액"))
                   Assert.Equal(5D, V(gm.fGrid, "품목코드", "합계", "수량소계"))
                   Assert.Equal(4000D, V(gm.fGrid, "품목코드", "합계", "매출액소계"))
               End Sub)
        Close(gm)
        ' One client's items per month of the year.
        Dim g = Run(Of LightERP.fmSlipResultClientGdsMechYear)(Function(m) m.mnu거래처별품목별연간매출집계표, d(0))
        UI.Run(Sub()
                   Assert.Equal(3000D, V(g.fGrid, "품목코드", d(3), "5월:판매액"))
                   Assert.Equal(2000D, V(g.fGrid, "품목코드", d(4), "7월:판매액"))
                   Assert.Equal(3, g.fGrid.Rows.Count - 1)
               End Sub)
        Close(g)
    End Sub

    <Fact>
    Public Sub PurchaseSummaries_DailyMonthlyPerSupplierPerItem()
        Dim d = Data()
        Dim f = Run(Of LightERP.fmSlipResultNorraviaMonth)(Function(m) m.mnu품목별월간일별매입집계표)
        UI.Run(Sub()
                   Assert.Equal(20D, V(f.fGrid, "품목코드", d(5), "10일:수량"))
                   Assert.Equal(4000D, V(f.fGrid, "품목코드", d(3), "구매액소계"))
                   Assert.Equal(6000D, V(f.fGrid, "품목코드", "합계", "구매액소계"))
               End Sub)
        Close(f)
        Dim y = Run(Of LightERP.fmSlipResultClientNorraviaYear)(Function(m) m.mnu업체별연간월별매입집계표)
        UI.Run(Sub()
                   Assert.Equal(500D, V(y.fGrid, "업체코드", d(2), "7월:구매액"))
                   Assert.Equal(6500D, V(y.fGrid, "업체코드", d(2), "구매액소계"))
               End Sub)
        Close(y)
        ' Per item, per month: P1 20 x 100 in May and 5 x 100 in July; all bought 6500.
        Dim iy = Run(Of LightERP.fmSlipResultNorraviaYear)(Function(m) m.mnu품목별연간월별매입집계표)
        UI.Run(Sub()
                   Assert.Equal(5D, V(iy.fGrid, "품목코드", d(5), "7월:수량"))
                   Assert.Equal(2500D, V(iy.fGrid, "품목코드", d(5), "구매액소계"))
                   Assert.Equal(6500D, V(iy.fGrid, "품목코드", "합계", "구매액소계"))
               End Sub)
        Close(iy)
        ' Per supplier, per day of May: 4000 + 2000 bought on the 10th.
        Dim cm = Run(Of LightERP.fmSlipResultClientNorraviaMonth)(Function(m) m.mnu업체별월간일별매입집계표)
        UI.Run(Sub()
                   Assert.Equal(6000D, V(cm.fGrid, "업체코드", d(2), "10일:매입액"))
                   Assert.Equal(6000D, V(cm.fGrid, "업체코드", "합계", "매입액소계"))
               End Sub)
        Close(cm)
        ' One supplier's items per month of the year: G1 4000 in May, P1 2000 + 500.
        Dim gy = Run(Of LightERP.fmSlipResultClientGdsNorraviaYear)(Function(m) m.mnu거래처별품목별연간매입집계표, d(2))
        UI.Run(Sub()
                   Assert.Equal(4000D, V(gy.fGrid, "품목코드", d(3), "5월:구매액"))
                   Assert.Equal(500D, V(gy.fGrid, "품목코드", d(5), "7월:구매액"))
                   Assert.Equal(6500D, V(gy.fGrid, "품목코드", "합계", "구매액소계"))
               End Sub)
        Close(gy)
        Dim g = Run(Of LightERP.fmSlipResultClientGdsNorraviaMonth)(Function(m) m.mnu거래처별품목별월간매입집계표, d(2))
        UI.Run(Sub()
                   Assert.Equal(2000D, V(g.fGrid, "품목코드", d(5), "10일:매입액"))
                   Assert.Equal(30D, V(g.fGrid, "품목코드", "합계", "수량소계"))
               End Sub)
        Close(g)
    End Sub

    <Fact>
    Public Sub ClientMonthLists_And_ClientGroupTotals()
        Dim d = Data()
        Dim s = Run(Of LightERP.fmSlipClientMechMonthList)(Function(m) m.mnu거래처매출리스트, d(0))
        UI.Run(Sub()
                   Assert.Equal(3, s.fGrid.Rows.Count - 1)
                   Assert.Equal(4000D, V(s.fGrid, "일자", "합계", "소계"))
                   Assert.Equal(1000D, V(s.fGrid, "품목코드", d(4), "소계"))
               End Sub)
        Close(s)
        Dim b = Run(Of LightERP.fmSlipClientNorraviaMonthList)(Function(m) m.mnu거래처매입리스트, d(2))
        UI.Run(Sub() Assert.Equal(6000D, V(b.fGrid, "일자", "합계", "소계")))
        Close(b)
        Dim g = App.Open(Of LightERP.fmClientGroupMech)(Sub(m) m.mnu거래처별그룹별매출집계.PerformClick())
        UI.Run(Sub()
                   ' 금월 and 금년 set this month's and this year's first and last days.
                   Dim first = New Date(Today.Year, Today.Month, 1)
                   g.btnNowMonth.PerformClick()
                   Assert.Equal({first, first.AddMonths(1).AddDays(-1)}, {g.dtStart.Value.Date, g.dtEnd.Value.Date})
                   g.btnNowYear.PerformClick()
                   Assert.Equal({New Date(Today.Year, 1, 1), New Date(Today.Year, 12, 31)}, {g.dtStart.Value.Date, g.dtEnd.Value.Date})
                   g.dtStart.Value = New Date(Y, 5, 1)
                   g.dtEnd.Value = New Date(Y, 5, 31)
                   g.btnResult.PerformClick()
                   ' 금액만 보기 is on at the start: the quantities are hidden, the total row is on top.
                   Assert.False(g.fGrid.Cols("판매수량").Visible)
                   Assert.Equal(9000D, CDec(g.fGrid(1, "판매금액")))
                   Dim r = Enumerable.Range(2, g.fGrid.Rows.Count - 2).Single(Function(i) CStr(g.fGrid(i, "업체코드")) = d(0) AndAlso CStr(g.fGrid(i, "그룹")) = "그룹A")
                   Assert.Equal(3D, CDec(g.fGrid(r, "판매수량")))
                   Assert.Equal(3000D, CDec(g.fGrid(r, "판매금액")))
                   g.chkViewMoneyOnly.Checked = False
                   Assert.True(g.fGrid.Cols("판매수량").Visible)
               End Sub)
        Close(g)
    End Sub

    ''' <summary>The sales-client search of the report forms (fmSlipFindAllClientMech), by Enter in the client box: a name with one match
    ''' takes that client at once; a key that both test clients hold lists them both and the one picked is taken; the report fills for it.</summary>
    <Fact>
    Public Sub ClientSearch_TakesTheOneMatchOrThePickedClient()
        Dim d = Data()
        Dim login = UI.DialogHandler
        UI.DialogHandler = Function(w) If(TypeOf w Is LightERP.fmSlipFindAllClientMech, SalesTests.PickRow(w, CType(w, LightERP.fmSlipFindAllClientMech).fGrid, "업체명"), login(w))
        SalesTests.Want = d(6)
        Dim f = App.Open(Of LightERP.fmSlipClientMechMonthList)(Sub(m) m.mnu거래처매출리스트.PerformClick())
        For Each key In {d(6), d(0).Substring(2)}
            UI.Run(Sub()
                       f.udResultYear.Value = Y
                       f.cbResultMonth.SelectedIndex = 4
                       f.lblClientCode.Text = ""
                       f.txtClientName.Text = key
                       PurchaseTests.Handler(f, "txtClientName_KeyDown", f.txtClientName, New KeyEventArgs(Keys.Enter))
                       Assert.Equal(d(0), f.lblClientCode.Text)
                       f.btnResult.PerformClick()
                       Assert.Equal(4000D, V(f.fGrid, "일자", "합계", "소계"))
                   End Sub)
        Next
        UI.DialogHandler = login
        Close(f)
    End Sub

    <Fact>
    Public Sub GoodsStock_MonthLedgerClosingAndItemLedger()
        Dim d = Data()
        Dim f = Run(Of LightERP.fmGdsStockMonthHistory)(Function(m) m.mnu월간품목재고수불)
        UI.Run(Sub()
                   ' G1: 7 + 6 made + 10 bought + 1 returned - 8 sold = 16, at 500 = 8000; G2: -2 at 300.
                   Assert.Equal(16D, V(f.fGrid, "품목코드", d(3), "현재고"))
                   Assert.Equal(8000D, V(f.fGrid, "품목코드", d(3), "재고금액"))
                   Assert.Equal(-600D, V(f.fGrid, "품목코드", d(4), "재고금액"))
                   UI.Answers.Enqueue("OK")
                   f.btn마감.PerformClick()
               End Sub)
        Assert.Equal(16, CInt(Sql("SELECT 전월수량 FROM TBL_GDS_마감재고 WHERE 작업년월 = @ym6 AND 품목코드 = @p0", d(3))))
        Assert.Equal(-2, CInt(Sql("SELECT 전월수량 FROM TBL_GDS_마감재고 WHERE 작업년월 = @ym6 AND 품목코드 = @p0", d(4))))
        ' Double-click on G1 opens its ledger for May: opening 7, then -3, +10, +6, +1, -5.
        Dim l = UI.Run(Function()
                           f.fGrid.Row = f.fGrid.FindRow(d(3), 1, f.fGrid.Cols("품목코드").Index, False, True, False)
                           PurchaseTests.Handler(f, "fGrid_DoubleClick", f.fGrid, EventArgs.Empty)
                           Application.DoEvents()
                           Return LightERP.My.MyProject.Forms.fmGdsStockItemTermHistory
                       End Function)
        UI.Run(Sub()
                   Dim 잔량 = Enumerable.Range(1, l.fGrid.Rows.Count - 1).Where(Function(i) Not String.IsNullOrEmpty(Convert.ToString(l.fGrid(i, "수불구분")))).Select(Function(i) CDec(l.fGrid(i, "잔량"))).ToArray()
                   Assert.Equal({7D, 4D, 14D, 20D, 21D, 16D}, 잔량)
                   l.Close()
               End Sub)
        Close(f)
    End Sub

    <Fact>
    Public Sub PartsStock_MonthLedgerClosingAndPartLedger()
        Dim d = Data()
        Dim p = Run(Of LightERP.fmPartsStockMonthHistory)(Function(m) m.mnu월간자재재고수불)
        Dim l = UI.Run(Function()
                           ' P1: 3 carried in, 4 used in production, 20 bought (July's 5 not counted): 3 - 4 + 20 = 19, at 100 = 1900.
                           Assert.Equal({3D, 4D, 20D, 0D, 0D, 19D, 100D, 1900D}, {"전재고", "생산수량", "매입수량", "반품수량", "매출수량", "현재고", "매입단가", "재고금액"}.Select(Function(c) V(p.fGrid, "자재코드", d(5), c)))
                           ' Products (제품/상품) are no parts.
                           Assert.True(p.fGrid.FindRow(d(3), 1, p.fGrid.Cols("자재코드").Index, False, True, False) < 0)
                           ' Double-click on P1 opens its ledger for May: opening 3, +20 bought on the 10th, -4 used on the 15th.
                           p.fGrid.Row = p.fGrid.FindRow(d(5), 1, p.fGrid.Cols("자재코드").Index, False, True, False)
                           PurchaseTests.Handler(p, "fGrid_DoubleClick", p.fGrid, EventArgs.Empty)
                           Application.DoEvents()
                           Return LightERP.My.MyProject.Forms.fmPartsStockItemTermHistory
                       End Function)
        UI.Run(Sub()
                   Assert.Equal({Y, 4D}, {l.udResultYear.Value, CDec(l.cbResultMonth.SelectedIndex)})
                   Dim rows = Enumerable.Range(2, l.fGrid.Rows.Count - 2)
                   Assert.Equal({"이월", "매입", "생산"}, rows.Select(Function(i) CStr(l.fGrid(i, "수불구분"))))
                   Assert.Equal({3D, 23D, 19D}, rows.Select(Function(i) CDec(l.fGrid(i, "잔량"))))
                   ' The total row on top: opening 3, 20 bought, 4 used, 19 left.
                   Assert.Equal({3D, 20D, 4D, 19D}, {"전재고", "매입수량", "생산수량", "잔량"}.Select(Function(c) CDec(l.fGrid(1, c))))
                   l.Close()
                   UI.Answers.Enqueue("OK")
                   p.btn마감.PerformClick()
                   Assert.Equal("마감 작업 성공", UI.Messages.Last())
               End Sub)
        ' The closing carries 19 to June for the parts only; June's ledger opens with it.
        Assert.Equal(19, CInt(Sql("SELECT 전월수량 FROM TBL_GDS_마감재고_자재 WHERE 작업년월 = @ym6 AND 품목코드 = @p0", d(5))))
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM TBL_GDS_마감재고_자재 WHERE 작업년월 = @ym6 AND 품목코드 IN (@p0, @p1)", d(3), d(4))))
        UI.Run(Sub()
                   p.cbResultMonth.SelectedIndex = 5
                   p.btnResult.PerformClick()
                   Assert.Equal({19D, 0D, 19D}, {"전재고", "매입수량", "현재고"}.Select(Function(c) V(p.fGrid, "자재코드", d(5), c)))
               End Sub)
        Close(p)
    End Sub

    <Fact>
    Public Sub Receivables_MonthListAndClosing()
        Dim d = Data()
        Dim f = Run(Of LightERP.fmClientMisuMonthList)(Function(m) m.mnu미수금현황)
        UI.Run(Sub()
                   ' A: 1000 owed + (4000 sold - 1000 returned) x 1.1 - 2000 received = 2300.
                   Assert.Equal(3000D, V(f.fGrid, "업체코드", d(0), "4.공급가(2-3)"))
                   Assert.Equal(3300D, V(f.fGrid, "업체코드", d(0), "5.합계액(4*1.1)"))
                   Assert.Equal(2300D, V(f.fGrid, "업체코드", d(0), "현재미수(1+5)-6"))
                   Assert.Equal(5500D, V(f.fGrid, "업체코드", d(1), "현재미수(1+5)-6"))
                   UI.Answers.Enqueue("OK")
                   f.btn마감.PerformClick()
               End Sub)
        Assert.Equal(2300, CInt(Sql("SELECT 전월미수 FROM TBL_CLI_마감미수 WHERE 작업년월 = @ym6 AND 업체코드 = @p0", d(0))))
        Assert.Equal(5500, CInt(Sql("SELECT 전월미수 FROM TBL_CLI_마감미수 WHERE 작업년월 = @ym6 AND 업체코드 = @p0", d(1))))
        Close(f)
    End Sub

    <Fact>
    Public Sub Export_SavesTheGridToExcel()
        Dim d = Data()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "report-export-" & d(0))
        IO.Directory.CreateDirectory(dir)
        Dim f = Run(Of LightERP.fmSlipResultMechMonth)(Function(m) m.mnu품목별월간일별매출집계표)
        ' The folder dialog: the folder is chosen and OK pressed.
        UI.DialogHandler = Function(w)
                               Dim t = w.GetType()
                               Dim fi As FieldInfo = Nothing
                               While t IsNot Nothing AndAlso fi Is Nothing
                                   fi = t.GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)
                                   t = t.BaseType
                               End While
                               Dim dlg = TryCast(fi?.GetValue(w), FolderBrowserDialog)
                               If dlg Is Nothing Then Return False
                               dlg.SelectedPath = dir
                               w.AcceptButton.PerformClick()
                               Return True
                           End Function
        UI.Run(Sub() f.btnSaveXls.PerformClick())
        Close(f)
        ' Read back: the header row and the figures as shown, amounts only (the option hid nothing here).
        Dim x As New C1FlexGrid
        UI.Run(Sub() x.LoadExcel(IO.Path.Combine(dir, "품목별_5월간_일별매출집계표.XLSX")))
        Dim cols = Enumerable.Range(0, x.Cols.Count).ToDictionary(Function(i) Convert.ToString(x(0, i)), Function(i) i)
        Dim r = Enumerable.Range(1, x.Rows.Count - 1).Single(Function(i) Convert.ToString(x(i, cols("품목코드"))) = d(3))
        Assert.Equal(8000D, CDec(x(r, cols("판매액소계"))))
        Assert.Equal(5D, CDec(x(r, cols("28일:수량"))))
        Assert.Equal(9000D, CDec(x(x.Rows.Count - 1, cols("판매액소계"))))
    End Sub

End Class
