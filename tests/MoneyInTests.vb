''' <summary>Receipts: fmSlipMoneyIn, money received from a sales client.</summary>
Public Class MoneyInTests

    ''' <summary>A receipt of cash and a bill (due date, bank): new, save, reopen from the day list, modify, delete.</summary>
    <Fact>
    Public Sub Receipt_NewSaveReopenModifyDelete()
        ' From the checks below, d(0) is the client code the form must show after the pick and
        ' d(1) is the name typed to find it.
        Dim d = SalesTests.NewClientAndItem("입금")
        Dim day = New Date(2026, 3, 12)
        Dim f = App.Open(Of LightERP.fmSlipMoneyIn)(Sub(m) m.mnuSlipJob_MoneyIN_Click(Nothing, Nothing))
        ' Predicts the number the save will give: "2603" plus the highest existing four-digit
        ' suffix among 2603 numbers, plus one. If the top number is 26030007, RIGHT gives "0007",
        ' so 7 + 1 formats to "26030008"; with no such rows ISNULL gives "0" and the number is
        ' "26030001". It runs before the save, so it must not see the new row.
        Dim no = "2603" & (CInt(PurchaseTests.Sql("SELECT ISNULL(RIGHT(MAX([Col No]),4),'0') FROM [col-main] WHERE [Col No] LIKE '2603%'")) + 1).ToString("0000")
        UI.Run(Sub()
                   f.dtSlipDate.Value = day
                   f.btnNew.PerformClick()
                   SalesTests.PickClient(f, d(1))
                   Assert.Equal(d(0), f.lblClientCode.Text)
               End Sub)
        UI.Run(Sub()
                   ' 금종명 holds the 종류CODE id and shows its name (1 현금, 3 어음).
                   f.fGrid(1, "금종명") = "1" : f.fGrid(1, "입금액") = 50000
                   f.fGrid.Rows.Add()
                   f.fGrid(2, "금종명") = "3" : f.fGrid(2, "입금액") = 120000 : f.fGrid(2, "만기일") = "2026-06-30"
                   f.fGrid(2, "은행") = "국민" : f.fGrid(2, "지점") = "종로" : f.fGrid(2, "발행자") = "갑" : f.fGrid(2, "어음번호") = "A-1"
                   ' The slip total adds both lines: 50,000 cash + 120,000 bill = 170,000.
                   Assert.Equal(170000D, CDec(f.c1lblSlipTotal.Value))
                   f.txtSlipMemo1.Text = "입금메모"
                   PurchaseTests.Click(f, "btnSave")
               End Sub)
        Assert.Equal(d(0), CStr(PurchaseTests.Sql("SELECT 매출처코드 FROM [col-main] WHERE [Col No]=@p0", no)))
        Assert.Equal(day, CDate(PurchaseTests.Sql("SELECT 수금일 FROM [col-main] WHERE [Col No]=@p0", no)).Date)
        Assert.Equal("입금메모", CStr(PurchaseTests.Sql("SELECT 비고 FROM [col-main] WHERE [Col No]=@p0", no)))
        Assert.Equal(New Date(2026, 6, 30), CDate(PurchaseTests.Sql("SELECT 만기일 FROM [col-sub] WHERE [Col No]=@p0 AND 종류ID='3' AND 금액=120000 AND 은행=N'국민' AND 어음번호='A-1'", no)))
        Assert.Equal(50000, CInt(PurchaseTests.Sql("SELECT SUM(금액) FROM [col-sub] WHERE [Col No]=@p0 AND 종류ID='1'", no)))
        UI.Run(Sub()
                   SalesTests.OpenSlip(f, no, "입금전표번호")
                   Assert.Equal(d(1), f.txtClientName.Text)
                   Assert.Equal("3", CStr(f.fGrid(2, "금종명")))
                   Assert.Equal("현금", f.fGrid.GetDataDisplay(1, f.fGrid.Cols("금종명").Index))
                   ' Cash goes from 50,000 to 70,000, so the stored sum becomes 70,000 + 120,000 =
                   ' 190,000. "OK" is queued for the message box that saving over an existing slip
                   ' raises.
                   f.fGrid(1, "입금액") = 70000
                   UI.Answers.Enqueue("OK")
                   PurchaseTests.Click(f, "btnSave")
               End Sub)
        Assert.Equal(190000, CInt(PurchaseTests.Sql("SELECT SUM(금액) FROM [col-sub] WHERE [Col No]=@p0", no)))
        ' The bill line keeps its due date through the modify.
        Assert.Equal(New Date(2026, 6, 30), CDate(PurchaseTests.Sql("SELECT 만기일 FROM [col-sub] WHERE [Col No]=@p0 AND 종류ID='3'", no)))
        UI.Run(Sub()
                   SalesTests.OpenSlip(f, no, "입금전표번호")
                   UI.Answers.Enqueue("OK")
                   PurchaseTests.Click(f, "btnDelete")
                   Assert.Equal("삭제가 성공하였습니다.", UI.Messages.Last())
               End Sub)
        ' After the delete, both the line rows and the head row are gone; a query with no row
        ' comes back as Nothing.
        Assert.Equal(0, CInt(PurchaseTests.Sql("SELECT COUNT(*) FROM [col-sub] WHERE [Col No]=@p0", no)))
        Assert.Null(PurchaseTests.Sql("SELECT [Col No] FROM [col-main] WHERE [Col No]=@p0", no))
    End Sub

End Class
