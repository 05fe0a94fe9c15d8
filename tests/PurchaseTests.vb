Imports System.Data.SqlClient
Imports System.Reflection

''' <summary>Purchase jobs: purchase orders, purchase slips and their print, payments, order remainders.</summary>
Public Class PurchaseTests

    ''' <summary>Runs a form's own (private) handler, as the key or control event would.</summary>
    Friend Shared Sub Handler(f As Object, name As String, ParamArray args() As Object)
        ' GetMethod looks the handler up by its exact name, public or private, on the form's own
        ' type, and the args become the handler's parameters, usually sender and e. A name that
        ' matches nothing gives Nothing, so Invoke throws NullReferenceException, and an exception
        ' thrown inside the handler comes out wrapped in a TargetInvocationException.
        f.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(f, args)
    End Sub

    ''' <summary>Presses a button through its Click handler (under Mono the forms stay disabled after a dialog that disposed itself).</summary>
    Friend Shared Sub Click(f As Object, button As String)
        ' The handler name and the field name both come from the button name: "btnSave" calls
        ' btnSave_Click with the value of the private field _btnSave as sender. If the form has no
        ' such field, GetValue fails with a NullReferenceException.
        Handler(f, button & "_Click", f.GetType().GetField("_" & button, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), EventArgs.Empty)
    End Sub

    ''' <summary>Adds an answer for the dialogs the program opens (every one added since the test began is tried).</summary>
    Friend Shared Sub Answer(h As Func(Of Form, Boolean))
        ' The current handler is captured here, so each call wraps the chain in one more layer.
        Dim before = UI.DialogHandler
        ' The newest answer is tried first and the earlier ones only when it returns False. When
        ' answers overlap, the one added last wins, and the chain keeps growing until
        ' UI.DialogHandler is set back to Nothing.
        UI.DialogHandler = Function(dlg) h(dlg) OrElse (before IsNot Nothing AndAlso before(dlg))
    End Sub

    ''' <summary>Answers the date move window (fmMoveSlipDate, F8) with day.</summary>
    Friend Shared Sub AnswerMoveDate(day As Date)
        Answer(Function(dlg)
                   Dim mv = TryCast(dlg, LightERP.fmMoveSlipDate)
                   ' Returning False for any other dialog hands it on to the answers added
                   ' earlier.
                   If mv Is Nothing Then Return False
                   mv.mcMoveDate.SetDate(day)
                   mv.btnMove.PerformClick()
                   Return True
               End Function)
    End Sub

    ''' <summary>Answers the earlier prices window (fmRemindUnitPrice, F12) by taking its first price.</summary>
    Friend Shared Sub AnswerEarlierPrice()
        Answer(Function(dlg)
                   Dim p = TryCast(dlg, LightERP.fmRemindUnitPrice)
                   If p Is Nothing Then Return False
                   ' Row 1 is the first line below the grid's heading row, the same first line the
                   ' tests address as fGrid(1, ...).
                   p.C1FlexGrid1.Row = 1
                   p.Button1.PerformClick()
                   Return True
               End Function)
    End Sub

    Friend Shared Function Sql(q As String, ParamArray ps() As Object) As Object
        Using c As New SqlConnection(LightERP.modDatabase.SqlConnectString.ConnectionString), cmd As New SqlCommand(q, c)
            For i = 0 To ps.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, ps(i))
            Next
            c.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>A supplier and an item of the test's own; returns (supplier code, supplier name, item code, item name).</summary>
    Friend Shared Function NewSupplierAndItem(tag As String, Optional stopped As String = Nothing) As String()
        App.Main()
        ' Dropping the handler here means every answer added by Answer from now on starts from an
        ' empty chain.
        UI.DialogHandler = Nothing
        ' Whole milliseconds of the clock, kept to at most eight digits (0 to 99,999,999), so each
        ' run gets codes and names not used before.
        Dim n = (DateTime.Now.Ticks \ 10000) Mod 100000000
        ' The item code is 900000000 plus n: n = 12345678 gives "912345678". The names carry the
        ' tag, so the tests' rows stay apart from each other.
        Dim r = {"S" & n, "공급" & tag & n, CStr(900000000 + n Mod 99999999), "품" & tag & n}
        ' 계속거래 stays NULL unless a stopped value is passed; StoppedSupplier_CannotBeChosen passes
        ' "x". 부가세 10 is where the 10 % tax in the slip totals comes from.
        Sql("INSERT INTO 업체코드 (업체코드, 업체명, 부가세, 계속거래) VALUES (@p0, @p1, 10, @p2)", r(0), r(1), If(stopped, CObj(DBNull.Value)))
        ' A second supplier whose name holds the first's, so that the search lists both and the user picks one.
        Sql("INSERT INTO 업체코드 (업체코드, 업체명, 부가세) VALUES (@p0, @p1, 10)", r(0) & "B", r(1) & "B")
        ' The item row gets [U/P] 1000 and [p/p] 700; the slip tests then type or pick their own
        ' unit price.
        Sql("INSERT INTO 품목코드 (품목코드, 품명, 단위, [U/P], [p/p]) VALUES (@p0, @p1, 'EA', 1000, 700)", r(2), r(3))
        Return r
    End Function

    ''' <summary>Types a supplier name and leaves the box; the search window (fmSlipFindClientNorravia) lists the matches and the user picks code.</summary>
    Friend Shared Sub PickSupplier(f As Form, name As String, code As String)
        ' Find searches nested containers too; (0) throws if the form has no txtClientName box.
        Dim t = CType(f.Controls.Find("txtClientName", True)(0), TextBox)
        t.Text = name
        ' The answer is added before validation starts because the Validating handler is what
        ' opens the search window.
        Answer(Function(dlg)
                               Dim s = TryCast(dlg, LightERP.fmSlipFindClientNorravia)
                               If s Is Nothing Then Return False
                               ' FindRow looks for the exact, case-sensitive code in the 업체코드
                               ' column, starting at row 1 and wrapping round. It returns -1 when
                               ' the code is absent.
                               s.fGrid.Row = s.fGrid.FindRow(code, 1, s.fGrid.Cols("업체코드").Index, True, True, True)
                               s.btnSelect.PerformClick()
                               Return True
                           End Function)
        ' A fresh CancelEventArgs is passed, and whether the handler sets Cancel is never read.
        Handler(f, "txtClientName_Validating", t, New ComponentModel.CancelEventArgs())
    End Sub

    ''' <summary>
    ''' Makes a purchase order on the form and checks its rows, then reopens it from the day list,
    ''' raises its quantity and deletes it. Last, it checks that F5 with an unconfirmed supplier
    ''' name in the box saves nothing.
    ''' </summary>
    <Fact>
    Public Sub BuyOrder_NewModifyPrintDelete()
        Dim d = NewSupplierAndItem("발주")
        LightERP.modGlobalFunction.Reg_Set_Value("SOFTWARE", LightERP.modGlobalVal.REGKEY_APPNAME, "PRINT_SELECT", "FALSE")
        ' The lambda gets the main form and runs the purchase order menu handler with no sender or
        ' event arguments.
        Dim f = App.Open(Of LightERP.fmSlipBuyOrder)(Sub(m) m.mnuSlipJob_BuyOrder_Click(Nothing, Nothing))
        Dim no = UI.Run(Function()
                            f.chkAutoPrint.Checked = False
                            Click(f, "btnNew")
                            PickSupplier(f, d(1), d(0))
                            Assert.Equal(d(0), f.lblClientCode.Text)
                            f.txtSiteName.Text = "현장A"
                            f.dtReleaseDate.Value = Today.AddDays(7)
                            f.fGrid(1, "품목코드") = d(2) : f.fGrid(1, "품명") = d(3) : f.fGrid(1, "수량") = 12
                            Click(f, "btnSave")
                            ' Each supplier is new to this run, so at most one order matches. With
                            ' none, ExecuteScalar gives Nothing, CStr turns it into "", and the
                            ' next assertion fails.
                            Return CStr(Sql("SELECT 주문번호 FROM 구매발주 WHERE 업체코드=@p0", d(0)))
                        End Function)
        ' On failure, the message boxes the program raised are joined with " | ", so the reason
        ' the save did not happen shows in the test output.
        Assert.True(no <> "", String.Join(" | ", UI.Messages))
        Assert.Equal(12, CInt(Sql("SELECT SUM(수량) FROM [구매발주-sub] WHERE 주문번호=@p0", no)))
        Assert.Equal(Today.AddDays(7), CDate(Sql("SELECT 납기 FROM 구매발주 WHERE 주문번호=@p0", no)))
        UI.Run(Sub()
                   ' The saved order is found by number in the day list, and the list's click
                   ' handler loads it back into the form.
                   Dim r = f.fGridDayList.FindRow(no, 1, f.fGridDayList.Cols("주문번호").Index, True, True, True)
                   f.fGridDayList.Row = r
                   Handler(f, "fGridDayList_Click", f.fGridDayList, EventArgs.Empty)
                   Assert.Equal(no, f.lblSlipCode.Text)
                   Assert.Equal("현장A", f.txtSiteName.Text)
                   f.fGrid(1, "수량") = 20
                   ' The answer is queued before the click so it is waiting when the modify save
                   ' asks for confirmation.
                   UI.Answers.Enqueue("OK")
                   Click(f, "btnSave")
               End Sub)
        ' The sum is 20, not 12 + 20 = 32, so saving a modified order rewrites its lines instead
        ' of adding to them.
        Assert.Equal(20, CInt(Sql("SELECT SUM(수량) FROM [구매발주-sub] WHERE 주문번호=@p0", no)))
        UI.Run(Sub()
                   f.fGridDayList.Row = f.fGridDayList.FindRow(no, 1, f.fGridDayList.Cols("주문번호").Index, True, True, True)
                   Handler(f, "fGridDayList_Click", f.fGridDayList, EventArgs.Empty)
                   UI.Answers.Enqueue("OK")
                   Click(f, "btnDelete")
               End Sub)
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM [구매발주-sub] WHERE 주문번호=@p0", no)))
        ' Both the lines and the order row must be gone. Assert.Null depends on ExecuteScalar
        ' returning Nothing when no row matches.
        Assert.Null(Sql("SELECT 주문번호 FROM 구매발주 WHERE 주문번호=@p0", no))
        ' F5 while a newly typed supplier name is still in its box: the search runs before the check, and cancelling it saves nothing.
        UI.Run(Sub()
                   Click(f, "btnNew")
                   PickSupplier(f, d(1), d(0))
                   f.fGrid(1, "품목코드") = d(2) : f.fGrid(1, "품명") = d(3) : f.fGrid(1, "수량") = 3
                   f.txtClientName.Focus()
                   ' Removing the last character makes the box differ from the chosen supplier:
                   ' "공급발주12345678" becomes "공급발주1234567". That is still a prefix of both
                   ' suppliers' names, so the search lists them.
                   f.txtClientName.Text = d(1).Remove(d(1).Length - 1)
                   Answer(Function(dlg)
                              If TypeOf dlg IsNot LightERP.fmSlipFindClientNorravia Then Return False
                              ' btnExit closes the search without a choice, so no supplier code is
                              ' taken from it.
                              CType(dlg, LightERP.fmSlipFindClientNorravia).btnExit.PerformClick()
                              Return True
                          End Function)
                   ' Clearing first leaves only the messages raised by F5 for the check below.
                   UI.Messages.Clear()
                   ' F5 goes through the form's KeyDown handler, as a key press would.
                   Handler(f, "fmSlipMech_KeyDown", f, New KeyEventArgs(Keys.F5))
               End Sub)
        ' Exactly one message is expected, so the save must stop after the failed check without
        ' raising further boxes.
        Assert.Equal({"거래처가 선택되지 않았습니다."}, UI.Messages.ToArray())
        ' This checks the whole table, not just this supplier's orders: no order may exist with an
        ' empty or NULL 업체코드.
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM 구매발주 WHERE 업체코드='' OR 업체코드 IS NULL")))
    End Sub

    ''' <summary>Answers the one-off remark InputBox (Mono's form of it) with text, and closes a report preview.</summary>
    Friend Shared Function ReportDialogs(text As String) As Func(Of Form, Boolean)
        Return Function(dlg)
                   ' Closing the preview lets the save that opened it finish.
                   If TypeOf dlg Is LightERP.fmReport Then dlg.Close() : Return True
                   ' Any other dialog that holds a TextBox is taken for the input box. Because
                   ' this answer is added last, it is tried before the earlier ones.
                   Dim box = dlg.Controls.OfType(Of TextBox)().FirstOrDefault()
                   If box Is Nothing Then Return False
                   box.Text = text
                   ' First throws if the dialog has no button whose DialogResult is OK.
                   dlg.Controls.OfType(Of Button)().First(Function(b) b.DialogResult = DialogResult.OK).PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>The rows the report (C1Report stand-in) of an fmReport read.</summary>
    Friend Shared Function ReportRows(rep As LightERP.fmReport) As DataTable
        ' The report object sits in the private field _tcReport, read by reflection; its
        ' DataSource recordset is the table of rows the printed order was built from.
        Dim c1 = CType(GetType(LightERP.fmReport).GetField("_tcReport", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(rep), C1.C1Report.C1Report)
        Return c1.DataSource.Recordset
    End Function

    ''' <summary>
    ''' Saves an order with two lines while automatic print and preview are both on, and checks the
    ''' previewed rows and the one-off remark. It then saves another order with the preview off and
    ''' checks that it goes to the printer.
    ''' </summary>
    <Fact>
    Public Sub BuyOrderReport_AutoPreviewThenDirectPrint()
        Dim d = NewSupplierAndItem("발주서")
        LightERP.modGlobalFunction.Reg_Set_Value("SOFTWARE", LightERP.modGlobalVal.REGKEY_APPNAME, "PRINT_SELECT", "FALSE")
        Dim f = App.Open(Of LightERP.fmSlipBuyOrder)(Sub(m) m.mnuSlipJob_BuyOrder_Click(Nothing, Nothing))
        Dim rep = UI.Run(Function()
                             f.chkAutoPrint.Checked = True
                             f.chkPrintPreview.Checked = True
                             Click(f, "btnNew")
                             PickSupplier(f, d(1), d(0))
                             f.fGrid(1, "품목코드") = d(2) : f.fGrid(1, "품명") = d(3) : f.fGrid(1, "수량") = 7 : f.fGrid(1, "비고") = "급함"
                             f.fGrid.Rows.Add()
                             f.fGrid(2, "품목코드") = d(2) : f.fGrid(2, "품명") = d(3) : f.fGrid(2, "수량") = 3
                             ' The fmReport default instance is read before the save and handed
                             ' back, so its rows can be read after ReportDialogs has closed the
                             ' preview.
                             Dim r = LightERP.My.MyProject.Forms.fmReport
                             Answer(ReportDialogs("일회성 비고"))
                             Click(f, "btnSave")
                             Return r
                         End Function)
        Dim rows = ReportRows(rep)
        ' The sequence is compared in order, so the report must keep the grid's line order, 7
        ' before 3.
        Assert.Equal({7, 3}, rows.Rows.Cast(Of DataRow)().Select(Function(x) CInt(x("수량"))))
        Assert.All(rows.Rows.Cast(Of DataRow)(), Sub(x) Assert.Equal(d(3), x("품명")))
        Assert.Equal("급함", rows.Rows(0)("비고"))
        Assert.Equal(d(1), rows.Rows(0)("업체명"))
        ' The text typed into the input box ends up in ReportUserData4.
        Assert.Equal("일회성 비고", LightERP.modGlobalVal.ReportUserData4)
        ' Without the preview the next order goes straight to the printer.
        Dim text = SalesTests.PrintedText(Sub()
                                              f.chkPrintPreview.Checked = False
                                              Click(f, "btnNew")
                                              PickSupplier(f, d(1), d(0))
                                              f.fGrid(1, "품목코드") = d(2) : f.fGrid(1, "품명") = d(3) : f.fGrid(1, "수량") = 5
                                              Click(f, "btnSave")
                                          End Sub, d(3))
        Assert.Contains(d(3), text)
        ' Automatic print is switched off again so the form is left without it.
        UI.Run(Sub() f.chkAutoPrint.Checked = False)
    End Sub

    ''' <summary>An open purchase order of qty units of the item for the supplier, dated today; returns its number.</summary>
    Friend Shared Function NewOrder(d As String(), qty As Integer) As String
        ' The order number is "9" followed by the seven characters after "S": "S12345678" gives
        ' "91234567". This needs a supplier code of at least eight characters, that is, n of seven
        ' or more digits.
        Dim no = "9" & d(0).Substring(1, 7)
        ' Only the header columns are filled, and the order is dated today so it falls in the
        ' range the slip and remainder windows list.
        Sql("INSERT INTO 구매발주 (주문번호, 주문일자, 업체코드, 현장명) VALUES (@p0, @p1, @p2, N'현장B')", no, Today, d(0))
        Sql("INSERT INTO [구매발주-sub] (주문번호, code, 수량) VALUES (@p0, @p1, @p2)", no, d(2), qty)
        Return no
    End Function

    ''' <summary>
    ''' Opens the order remainder report through its menu handler, runs it, and returns the 미입고잔량
    ''' cell of the order's row. When the order is not listed it returns Nothing, which CInt turns
    ''' into 0. With open set, it also double-clicks the row and checks that the order slip opened
    ''' on that order.
    ''' </summary>
    Private Shared Function Remainder(order As String, Optional open As Boolean = False) As Object
        Dim m = App.Main()
        Return UI.Run(Function()
                          Handler(m, "mnuReport_Click", m.mnu구매주문잔량, EventArgs.Empty)
                          ' First throws if the menu handler left no remainder window among the
                          ' MDI children.
                          Dim g = m.MdiChildren.OfType(Of LightERP.fmGdsNorraviaRemainder)().First()
                          g.btnResult.PerformClick()
                          Dim r = g.fGrid.FindRow(order, 1, g.fGrid.Cols("주문번호").Index, True, True, True)
                          If open Then
                              ' A double-click on the line opens the slip it belongs to.
                              g.fGrid.Row = r
                              Handler(g, "fGrid_DoubleClick", g.fGrid, EventArgs.Empty)
                              Assert.Equal(order, m.MdiChildren.OfType(Of LightERP.fmSlipBuyOrder)().First().lblSlipCode.Text)
                          End If
                          ' FindRow gives -1 for an order the report does not list.
                          Return If(r < 0, Nothing, g.fGrid(r, "미입고잔량"))
                      End Function)
    End Function

    ''' <summary>Import an open order's lines (F6), price them, save; the order's remainder falls; reopen, move date (F8), print, delete.</summary>
    <Fact>
    Public Sub PurchaseSlip_ImportOrderSaveMoveDelete()
        Dim d = NewSupplierAndItem("매입")
        Dim order = NewOrder(d, 10)
        ' No slip has received anything yet, so the remainder is the full 10 ordered.
        Assert.Equal(10, CInt(Remainder(order)))
        Dim f = App.Open(Of LightERP.fmSlipNorravia)(Sub(m) m.mnuSlipJob_Norravia_Click(Nothing, Nothing))
        UI.Run(Sub()
                   f.chkAutoPrint.Checked = False
                   f.dtSlipDate.Value = Today
                   Click(f, "btnNew")
                   PickSupplier(f, d(1), d(0))
                   ' This answers the order search window that F6 opens, choosing the order by its
                   ' number.
                   Answer(Function(dlg)
                                          Dim o = TryCast(dlg, LightERP.fmFindOrderByClientNo)
                                          If o Is Nothing Then Return False
                                          o.fGridDayList.Row = o.fGridDayList.FindRow(order, 1, o.fGridDayList.Cols("주문번호").Index, True, True, True)
                                          o.btnSelect.PerformClick()
                                          Return True
                                      End Function)
                   ' "No" makes F6 load the chosen lines on their own instead of adding them below
                   ' the existing ones.
                   UI.Answers.Enqueue("No")
                   Handler(f, "fmSlipMech_KeyDown", f, New KeyEventArgs(Keys.F6))
                   Assert.Equal(order, f.txtOrderNo.Text)
                   Assert.Equal(d(2), f.fGrid(1, "품목코드"))
                   f.fGrid(1, "수량") = 4
                   f.fGrid(1, "단가") = 700
                   ' 4 x 700 = 2,800 supply, 10 % VAT.
                   Assert.Equal(2800D, CDec(f.c1lblSlipTotal.Value))
                   ' The 10 % tax is 280, from the supplier's 부가세 10, and the total is 2,800 + 280
                   ' = 3,080.
                   Assert.Equal(3080D, CDec(f.c1lblSlipGrandTotal.Value))
                   Assert.Equal(280D, CDec(f.c1lblSlipTax.Value))
                   Click(f, "btnSave")
               End Sub)
        ' The slip is found through the order number it imported, which shows the link to the
        ' order was saved.
        Dim no = CStr(Sql("SELECT [Serial No] FROM buy WHERE 주문번호=@p0", order))
        Assert.Equal(d(0), CStr(Sql("SELECT 구입처code FROM buy WHERE [Serial No]=@p0", no)))
        Assert.Equal(2800D, CDec(Sql("SELECT SUM(구입량*구입단가) FROM [buy-sub] WHERE [Serial No]=@p0", no)))
        ' The order's remainder falls by what the slip received.
        Assert.Equal(6, CInt(Remainder(order, True)))
        UI.Run(Sub()
                   ' The remainder report and the order slip its double-click opened are other MDI
                   ' children, so this slip form is brought forward before its grid is used.
                   f.Activate()
                   f.fGridDayList.Row = f.fGridDayList.FindRow(no, 1, f.fGridDayList.Cols("전표번호").Index, True, True, True)
                   Handler(f, "fGridDayList_Click", f.fGridDayList, EventArgs.Empty)
                   Assert.Equal(no, f.lblSlipCode.Text)
                   f.fGrid(1, "수량") = 5
                   UI.Answers.Enqueue("OK")
                   Click(f, "btnSave")
               End Sub)
        Assert.Equal(5, CInt(Sql("SELECT SUM(구입량) FROM [buy-sub] WHERE [Serial No]=@p0", no)))
        ' 10 − 5 = 5, not 10 − 4 − 5 = 1, so modifying the slip replaces what it received instead
        ' of adding to it.
        Assert.Equal(5, CInt(Remainder(order)))
        UI.Run(Sub()
                   f.Activate()
                   f.fGridDayList.Row = f.fGridDayList.FindRow(no, 1, f.fGridDayList.Cols("전표번호").Index, True, True, True)
                   Handler(f, "fGridDayList_Click", f.fGridDayList, EventArgs.Empty)
                   AnswerMoveDate(Today.AddDays(-1))
                   ' The two answers are used in order, the "OK" before the "Yes", by the boxes
                   ' the F8 move raises after the date window.
                   UI.Answers.Enqueue("OK") : UI.Answers.Enqueue("Yes")
                   Handler(f, "fmSlipMech_KeyDown", f, New KeyEventArgs(Keys.F8))
                   Assert.Equal(Today.AddDays(-1), f.dtSlipDate.Value.Date)
               End Sub)
        ' Only the date part is compared, since the column and the picker may carry a time of day.
        Assert.Equal(Today.AddDays(-1), CDate(Sql("SELECT 구매일 FROM buy WHERE [Serial No]=@p0", no)).Date)
        UI.Run(Sub()
                   f.fGridDayList.Row = f.fGridDayList.FindRow(no, 1, f.fGridDayList.Cols("전표번호").Index, True, True, True)
                   Handler(f, "fGridDayList_Click", f.fGridDayList, EventArgs.Empty)
                   UI.Answers.Enqueue("OK")
                   Click(f, "btnDelete")
               End Sub)
        Assert.Null(Sql("SELECT [Serial No] FROM buy WHERE [Serial No]=@p0", no))
        ' Deleting the slip gives the whole 10 back to the order's remainder.
        Assert.Equal(10, CInt(Remainder(order)))
        ' Two more lines, with subkeys k and k0: ticking only k0 loads it alone (No). With the blank last line deleted,
        ' loading k (Yes) adds it below.
        Dim k = CLng(Sql("INSERT INTO [구매발주-sub] (주문번호, code, 수량) VALUES (@p0, @p1, 1); SELECT SCOPE_IDENTITY()", order, d(2)))
        ' Reseeding to k*10 − 1 makes the next line's identity k*10, the digits of k followed by
        ' 0: k = 57 gives a reseed of 569 and a next key of 570.
        Sql("DBCC CHECKIDENT ('[구매발주-sub]', RESEED, @p0)", k * 10 - 1)
        Sql("INSERT INTO [구매발주-sub] (주문번호, code, 수량) VALUES (@p0, @p1, 2)", order, d(2))
        ' Each call adds one more answer to the chain. Since the newest answer is tried first, the
        ' key of the latest call decides which line is ticked.
        Dim tick = Sub(key As Long)
                       Answer(Function(dlg)
                                  Dim o = TryCast(dlg, LightERP.fmFindOrderByClientNo)
                                  If o Is Nothing Then Return False
                                  o.fGridDayList.Row = o.fGridDayList.FindRow(order, 1, o.fGridDayList.Cols("주문번호").Index, True, True, True)
                                  For r = 1 To o.fGridSlipDetail.Rows.Count - 1
                                      ' The first = assigns and the second compares, so 선택 becomes
                                      ' True only on the line whose subkey equals key and False on
                                      ' every other line.
                                      o.fGridSlipDetail(r, "선택") = CLng(o.fGridSlipDetail(r, "subkey")) = key
                                  Next
                                  o.btnSelect.PerformClick()
                                  Return True
                              End Function)
                   End Sub
        UI.Run(Sub()
                   Click(f, "btnNew")
                   PickSupplier(f, d(1), d(0))
                   tick(k * 10)
                   UI.Answers.Enqueue("No")
                   Handler(f, "fmSlipMech_KeyDown", f, New KeyEventArgs(Keys.F6))
                   ' Three rows: the heading row, the single imported line with quantity 2, and
                   ' the blank last line.
                   Assert.Equal(3, f.fGrid.Rows.Count)
                   Assert.Equal(2, CInt(f.fGrid(1, "수량")))
                   f.fGrid.Row = 2
                   UI.Answers.Enqueue("OK")
                   ' Delete removes the blank line at row 2, and the queued "OK" confirms it, so
                   ' the next import has no empty line above it.
                   Handler(f, "fGrid_KeyDown", f.fGrid, New KeyEventArgs(Keys.Delete))
                   tick(k)
                   UI.Answers.Enqueue("Yes")
                   Handler(f, "fmSlipMech_KeyDown", f, New KeyEventArgs(Keys.F6))
                   Assert.Equal(2, CInt(f.fGrid(1, "수량")))
                   ' "Yes" keeps the quantity-2 line at row 1 and adds the quantity-1 line below
                   ' it.
                   Assert.Equal(1, CInt(f.fGrid(2, "수량")))
               End Sub)
    End Sub

    ''' <summary>A payment to a supplier: new, save, reopen, modify, delete.</summary>
    <Fact>
    Public Sub Payment_NewModifyDelete()
        Dim d = NewSupplierAndItem("출금")
        Dim f = App.Open(Of LightERP.fmSlipMoneyOut)(Sub(m) m.mnuSlipJob_MoneyOUT_Click(Nothing, Nothing))
        UI.Run(Sub()
                   f.dtSlipDate.Value = Today
                   Click(f, "btnNew")
                   PickSupplier(f, d(1), d(0))
                   Assert.Equal(d(0), f.lblClientCode.Text)
                   ' The payment line gets 금종명 "1" and 50,000 in 출금액.
                   f.fGrid(1, "금종명") = "1" : f.fGrid(1, "출금액") = 50000
                   Click(f, "btnSave")
               End Sub)
        ' The new supplier has only this one payment, so the lookup by 업체코드 finds it.
        Dim no = CStr(Sql("SELECT [Pay No] FROM [pay-main] WHERE 업체코드=@p0", d(0)))
        Assert.Equal(50000, CInt(Sql("SELECT SUM(지불액) FROM [pay-sub] WHERE [Pay No]=@p0", no)))
        UI.Run(Sub()
                   f.fGridDayList.Row = f.fGridDayList.FindRow(no, 1, f.fGridDayList.Cols("출금전표번호").Index, True, True, True)
                   Handler(f, "fGridDayList_Click", f.fGridDayList, EventArgs.Empty)
                   Assert.Equal(no, f.lblSlipCode.Text)
                   f.fGrid(1, "출금액") = 30000
                   UI.Answers.Enqueue("OK")
                   Click(f, "btnSave")
               End Sub)
        ' The sum is 30,000, so a modified payment replaces its earlier amount.
        Assert.Equal(30000, CInt(Sql("SELECT SUM(지불액) FROM [pay-sub] WHERE [Pay No]=@p0", no)))
        UI.Run(Sub()
                   f.fGridDayList.Row = f.fGridDayList.FindRow(no, 1, f.fGridDayList.Cols("출금전표번호").Index, True, True, True)
                   Handler(f, "fGridDayList_Click", f.fGridDayList, EventArgs.Empty)
                   UI.Answers.Enqueue("OK")
                   Click(f, "btnDelete")
               End Sub)
        Assert.Null(Sql("SELECT [Pay No] FROM [pay-main] WHERE [Pay No]=@p0", no))
    End Sub

    ''' <summary>A supplier with 계속거래 set (trade stopped) cannot be chosen for a purchase slip, so the slip cannot be saved.</summary>
    <Fact>
    Public Sub StoppedSupplier_CannotBeChosen()
        ' Passing "x" fills 계속거래, which marks the supplier as stopped.
        Dim d = NewSupplierAndItem("중지", "x")
        Dim f = App.Open(Of LightERP.fmSlipNorravia)(Sub(m) m.mnuSlipJob_Norravia_Click(Nothing, Nothing))
        UI.Run(Sub()
                   Click(f, "btnNew")
                   ' Messages are cleared before the pick so that Single, which throws on zero or
                   ' several messages, sees only the stop warning.
                   UI.Messages.Clear()
                   PickSupplier(f, d(1), d(0))
                   Assert.Contains("거래중지 업체", UI.Messages.Single())
                   ' The search refused the stopped supplier, so no code was filled in.
                   Assert.Equal("", f.lblClientCode.Text)
                   Click(f, "btnSave")
                   Assert.Equal("거래처가 선택되지 않았습니다.", UI.Messages.Last())
               End Sub)
    End Sub

    ''' <summary>An earlier price of the item from this supplier (F12, fmRemindUnitPrice) priced the line; the saved slip's
    ''' statement, with a second line and a memo, printed straight to the PDF printer and from its preview, holds both copies whole.</summary>
    <Fact>
    Public Sub PurchaseSlip_PreviousPriceAndStatementPrint()
        Dim d = NewSupplierAndItem("명세")
        ' An earlier slip from this supplier, priced at 650 and dated before today, gives F12 a
        ' price to offer.
        Sql("INSERT INTO buy ([Serial No], 구매일, 구입처code) VALUES (@p0, '2026-01-10', @p1)", "Y" & d(0), d(0))
        Sql("INSERT INTO [buy-sub] ([Serial No], 품목코드, 구입량, 구입단가, Remark) VALUES (@p0, @p1, 1, 650, N'')", "Y" & d(0), d(2))
        ' This answer is added before the slip form opens and stays in the chain for everything
        ' that follows.
        AnswerEarlierPrice()
        Dim f = App.Open(Of LightERP.fmSlipNorravia)(Sub(m) m.mnuSlipJob_Norravia_Click(Nothing, Nothing))
        UI.Run(Sub()
                   f.chkAutoPrint.Checked = False
                   f.dtSlipDate.Value = Today
                   Click(f, "btnNew")
                   PickSupplier(f, d(1), d(0))
                   f.fGrid(1, "품목코드") = d(2) : f.fGrid(1, "품명") = d(3) : f.fGrid(1, "수량") = 4
                   f.fGrid.Row = 1
                   ' F12 goes through the grid's KeyDown handler with row 1 current, and the
                   ' answer takes the first earlier price.
                   Handler(f, "fGrid_KeyDown", f.fGrid, New KeyEventArgs(Keys.F12))
                   Assert.Equal(650D, CDec(f.fGrid(1, "단가")))
                   Click(f, "btnSave")
               End Sub)
        ' Requiring 구매일 later than the seeded slip's date leaves the seeded slip out.
        Dim no = CStr(Sql("SELECT [Serial No] FROM buy WHERE 구입처code=@p0 AND 구매일>'2026-01-10'", d(0)))
        ' 4 × 650 = 2,600.
        Assert.Equal(2600D, CDec(Sql("SELECT SUM(구입량*구입단가) FROM [buy-sub] WHERE [Serial No]=@p0", no)))
        ' The second line, 2 × 650 = 1,300, is written straight to the table, so the printed total
        ' becomes 2,600 + 1,300 = 3,900.
        Sql("INSERT INTO [buy-sub] ([Serial No], 품목코드, 구입량, 구입단가, Remark) VALUES (@p0, @p1, 2, 650, N'')", no, d(2))
        Sql("UPDATE buy SET 비고=N'오전 입고' WHERE [Serial No]=@p0", no)
        ' The statement is printed twice, first directly and then from its preview; for the
        ' preview run the preview form's type is passed along.
        For Each preview In {False, True}
            Dim text = SalesTests.PrintedText(Sub()
                                                  f.chkPrintPreview.Checked = preview
                                                  SalesTests.OpenSlip(f, no)
                                                  Handler(f, "fmSlipMech_KeyDown", f, New KeyEventArgs(Keys.F7))
                                              End Sub, "오전 입고", If(preview, GetType(LightERP.fmPrtPreviewSlipNorravia), Nothing))
            ' Each line's quantity, unit price and amount; the amounts' total (3,900); our company's phone and owner; the memo.
            SalesTests.InBothCopies(text, d(3) & "\s+4\s+650\s+2,600", d(3) & "\s+2\s+650\s+1,300", "3,900", "전화:\s*02-000-0000", CStr(Sql("SELECT CMOWNER FROM TBL_COMPANY_INFO")), "오전 입고")
        Next
        ' Ten lines (quantities 4, 2, 13 to 20) fill a sheet's nine lines a copy; the tenth goes to a second sheet with the total.
        For q = 13 To 20
            ' Eight more lines with quantities 13 to 20: (4 + 2 + 132) × 650 = 138 × 650 = 89,700.
            Sql("INSERT INTO [buy-sub] ([Serial No], 품목코드, 구입량, 구입단가, Remark) VALUES (@p0, @p1, @p2, 650, N'')", no, d(2), q)
        Next
        ' The printed text is split at form feed characters, ChrW(12), into one piece per sheet.
        Dim pages = SalesTests.PrintedText(Sub()
                                               f.chkPrintPreview.Checked = False
                                               SalesTests.OpenSlip(f, no)
                                               Handler(f, "fmSlipMech_KeyDown", f, New KeyEventArgs(Keys.F7))
                                           End Sub, "13,000").Split(ChrW(12))
        ' The first sheet ends with the ninth line, quantity 19: 19 × 650 = 12,350.
        SalesTests.InBothCopies(pages(0), d(3) & "\s+19\s+650\s+12,350", "89,700")
        ' The tenth line, 20 × 650 = 13,000, is on the second sheet, and 89,700 must appear on
        ' both sheets.
        SalesTests.InBothCopies(pages(1), d(3) & "\s+20\s+650\s+13,000", "89,700")
    End Sub

    ''' <summary>F7 on a purchase slip with none loaded: the statement's header query compares 구매일 with '', which the
    ''' stand-in answers as SQL Server does (no rows); each failure box shows once, and the empty preview closes.</summary>
    <Fact>
    Public Sub PurchaseSlip_PrintWithNoSlipShowsEachFailureOnce()
        Dim f = App.Open(Of LightERP.fmSlipNorravia)(Sub(m) m.mnuSlipJob_Norravia_Click(Nothing, Nothing))
        UI.Run(Sub()
                   Click(f, "btnNew")
                   f.chkPrintPreview.Checked = True
                   UI.Messages.Clear()
                   ' BeginInvoke posts the F7 handler to run later, so this block returns first
                   ' and the preview it opens can be waited for from outside.
                   f.BeginInvoke(New MethodInvoker(Sub() Handler(f, "fmSlipMech_KeyDown", f, New KeyEventArgs(Keys.F7))))
               End Sub)
        Dim p = WaitFor(Of LightERP.fmPrtPreviewSlipNorravia)()
        ' Polls up to 50 times, 100 ms apart, about five seconds, until the two failure boxes have
        ' been raised.
        For i = 1 To 50
            If UI.Run(Function() UI.Messages.Count) >= 2 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' The extra two seconds give a repeated box time to show before the messages are counted.
        Threading.Thread.Sleep(2000)
        UI.Run(Sub() Click(p, "btnExit"))
        WaitClosed(p)
        ' The list must hold exactly these two messages, once each and in this order.
        Assert.Equal({"전표 메인 내역 검색이 실패하였습니다.", "전표 상세 내역 검색이 실패하였습니다."}, UI.Messages.ToArray())
        ' The slip form must still be shown after the empty preview is closed.
        Assert.True(UI.Run(Function() f.Visible))
    End Sub
End Class
