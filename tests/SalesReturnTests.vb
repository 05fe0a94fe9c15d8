''' <summary>Sales returns: the return slip (fmSlipReturnMech).</summary>
Public Class SalesReturnTests

    Private Shared Function Sql(q As String, ParamArray ps() As Object) As Object
        Return PurchaseTests.Sql(q, ps)
    End Function

    ''' <summary>New return slip with the previous sales price (F12), save (next number of the month), reopen, modify,
    ''' move date (F8), delete; the [return] and [return-sub] rows after each step.</summary>
    <Fact>
    Public Sub ReturnSlip_NewSaveReopenModifyMoveDelete()
        ' d holds (client code, client name, item code, item name) from NewClientAndItem; that
        ' client has a 0.1 discount rate and the item's U/P is 1000.
        Dim d = SalesTests.NewClientAndItem("반품")
        Dim day = New Date(2026, 4, 10)
        ' An earlier sale of the item to the client at 850, which fmRemindUnitPrice offers.
        Dim saleNo = "9" & d(0).Substring(1, 7)
        ' The sale number is "9" plus seven characters of the client code, so it belongs to this
        ' test's own client; for example "C12345678" gives "91234567". The sale is dated five days
        ' before the slip.
        Sql("INSERT INTO sale ([sale no], 업체code, 일자) VALUES (@p0, @p1, @p2)", saleNo, d(0), day.AddDays(-5))
        Sql("INSERT INTO [sale-sub] ([sale no], code, 수량, 단가) VALUES (@p0, @p1, 1, 850)", saleNo, d(2))
        ' Filled by the dialog answer with the slip number shown in the picker's first data row,
        ' and checked once the F12 step has run.
        Dim offered As Object = Nothing
        ' NewClientAndItem installed a DialogHandler that looks windows up in Dialogs by type
        ' name, so this answer runs when F12 opens fmRemindUnitPrice. Returning True marks the
        ' window as handled.
        SalesTests.Dialogs("fmRemindUnitPrice") = Function(dlg)
                                                      Dim r = CType(dlg, LightERP.fmRemindUnitPrice)
                                                      offered = r.C1FlexGrid1(1, "전표번호")
                                                      r.Button1.PerformClick()
                                                      Return True
                                                  End Function
        Dim f = App.Open(Of LightERP.fmSlipReturnMech)(Sub(m) m.mnuSlipJob_ReturnMech_Click(Nothing, Nothing))
        ' An earlier return of the month, on another day: the new slip takes the next number.
        Dim last = CInt(Sql("SELECT ISNULL(RIGHT(MAX([return no]),4),'0') FROM [return] WHERE [return no] LIKE '2604%'"))
        ' Stores a return with number last + 1 on another day of the month, so the window must
        ' count that month's returns, not the day's. For example, last = 7 stores "26040008", and
        ' the new slip should get "26040009".
        Sql("INSERT INTO [return] ([return no], 업체code, 일자) VALUES (@p0, @p1, @p2)", "2604" & (last + 1).ToString("0000"), d(0), day.AddDays(-3))
        Dim no = "2604" & (last + 2).ToString("0000")
        ' Each step runs in its own UI.Run, so a modal picker closes and the slip window is
        ' enabled again before the next step uses it.
        UI.Run(Sub()
                   f.dtSlipDate.Value = day
                   PurchaseTests.Click(f, "btnNew")
                   SalesTests.PickClient(f, d(1))
                   Assert.Equal(d(0), f.lblClientCode.Text)
               End Sub)
        UI.Run(Sub()
                   SalesTests.PickItem(f.fGrid, 1, d(3))
                   Assert.Equal(d(2), f.fGrid(1, "품목코드"))
                   ' The client's 10 % discount on U/P 1000; the new row's 반품종류 is 2 (단순반품).
                   Assert.Equal(900D, CDec(f.fGrid(1, "단가")))
                   Assert.Equal("2", CStr(f.fGrid(1, "반품종류")))
                   f.fGrid(1, "수량") = 3
                   f.fGrid.Row = 1
                   ' F12 on the current row opens fmRemindUnitPrice. The answer registered above
                   ' takes the earlier sale's price of 850.
                   PurchaseTests.Handler(f, "fGrid_KeyDown", f.fGrid, New KeyEventArgs(Keys.F12))
               End Sub)
        UI.Run(Sub()
                   Assert.Equal(saleNo, offered)
                   Assert.Equal(850D, CDec(f.fGrid(1, "단가")))
                   ' 3 × 850 = 2550, and 2550 plus 10 % gives the grand total of 2805.
                   Assert.Equal(2550D, CDec(f.c1lblSlipTotal.Value))
                   Assert.Equal(2805D, CDec(f.c1lblSlipGrandTotal.Value))
                   f.txtSlipMemo1.Text = "반품메모"
                   PurchaseTests.Click(f, "btnSave")
               End Sub)
        Assert.Equal(d(0), CStr(Sql("SELECT 업체code FROM [return] WHERE [return no]=@p0 AND 일자=@p1 AND 비고=N'반품메모'", no, day)))
        ' The 반품종류 value "2" is saved as 반품코드 '2' in [return-sub].
        Assert.Equal(2550, CInt(Sql("SELECT SUM(수량*단가) FROM [return-sub] WHERE [return no]=@p0 AND 반품코드='2' AND [품목 code]=@p1", no, d(2))))
        UI.Run(Sub()
                   SalesTests.OpenSlip(f, no)
                   Assert.Equal("반품메모", f.txtSlipMemo1.Text)
                   Assert.Equal(3D, CDec(f.fGrid(1, "수량")))
                   f.fGrid(1, "수량") = 5
                   ' Saving a reopened slip asks for confirmation, which is answered "OK" from the
                   ' queue.
                   UI.Answers.Enqueue("OK")
                   PurchaseTests.Click(f, "btnSave")
               End Sub)
        ' There is still one row after the change, so saving replaces the slip's lines rather than
        ' adding to them.
        Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM [return-sub] WHERE [return no]=@p0", no)))
        Assert.Equal(5, CInt(Sql("SELECT SUM(수량) FROM [return-sub] WHERE [return no]=@p0", no)))
        PurchaseTests.AnswerMoveDate(day.AddDays(1))
        UI.Run(Sub()
                   SalesTests.OpenSlip(f, no)
                   ' F8 asks twice: "OK" and then "Yes". AnswerMoveDate supplies the new date.
                   UI.Answers.Enqueue("OK") : UI.Answers.Enqueue("Yes")
                   PurchaseTests.Handler(f, "fmSlipMech_KeyDown", f, New KeyEventArgs(Keys.F8))
               End Sub)
        Assert.Equal(day.AddDays(1), CDate(Sql("SELECT 일자 FROM [return] WHERE [return no]=@p0", no)))
        UI.Run(Sub()
                   Assert.Equal(day.AddDays(1), f.dtSlipDate.Value.Date)
                   SalesTests.OpenSlip(f, no)
                   UI.Answers.Enqueue("OK")
                   PurchaseTests.Click(f, "btnDelete")
                   Assert.Equal("삭제가 성공하였습니다.", UI.Messages.Last())
               End Sub)
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM [return-sub] WHERE [return no]=@p0", no)))
        Assert.Null(Sql("SELECT [return no] FROM [return] WHERE [return no]=@p0", no))
    End Sub

End Class
