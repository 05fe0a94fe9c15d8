Imports System.Data.SqlClient
Imports System.Reflection

''' <summary>Sales jobs: sales slips and their statement, sales returns, receipts.</summary>
Public Class SalesTests

    ''' <summary>What the test's user picks in the next modal windows, by window type name.</summary>
    Friend Shared ReadOnly Dialogs As New Dictionary(Of String, Func(Of Form, Boolean))
    Friend Shared Want As String

    ''' <summary>Two sales clients (discount rate 0.1) and two items (U/P 1000, 10 a box) of the test's own, the second of each named
    ''' like the first plus "B", so that a search opens the picker: (client code, client name, item code, item name).</summary>
    Friend Shared Function NewClientAndItem(tag As String) As String()
        App.Main()
        If Not Dialogs.ContainsKey("fmSlipFindClientMech") Then
            Dim login = UI.DialogHandler
            UI.DialogHandler = Function(f) If(Dialogs.ContainsKey(f.GetType().Name), Dialogs(f.GetType().Name)(f), login IsNot Nothing AndAlso login(f))
            Dialogs("fmSlipFindClientMech") = Function(f) PickRow(f, CType(f, LightERP.fmSlipFindClientMech).fGrid, "업체명")
            Dialogs("fmSlipFindGds") = Function(f) PickRow(f, CType(f, LightERP.fmSlipFindGds).fGrid, "품명")
        End If
        Dim n = (DateTime.Now.Ticks \ 10000) Mod 100000000
        Dim r = {"C" & n, "고객" & tag & n, CStr(800000000 + n Mod 99999999), "품" & tag & n}
        For Each b In {"", "B"}
            PurchaseTests.Sql("INSERT INTO 매출처code (업체code, 업체명, 할인율, 대표자, 사업자번호, 주소, 전화) VALUES (@p0, @p1, 0.1, N'대표', N'123-45-67891', N'서울시 중구', N'02-000-0000')", r(0) & b, r(1) & b)
            PurchaseTests.Sql("INSERT INTO 품목코드 (품목코드, 품명, 단위, [U/P], 포장수량) VALUES (@p0, @p1, 'EA', 1000, 10)", r(2) & If(b = "", "", "9"), r(3) & b)
        Next
        Return r
    End Function

    ''' <summary>In a picker window, clicks the row whose column col reads Want and presses 선택 (again on the next tick if the window stays).</summary>
    Friend Shared Function PickRow(f As Form, g As C1.Win.C1FlexGrid.C1FlexGrid, col As String) As Boolean
        g.Row = g.FindRow(Want, 1, g.Cols(col).Index, True, True, False)
        CType(f.Controls.Find("btnSelect", True)(0), Button).PerformClick()
        Return f.IsDisposed

    End Function

    ''' <summary>Types a client name and presses Enter, which leaves the box and so looks the client up (fmSlipFindClientMech).</summary>
    Friend Shared Sub PickClient(f As Form, name As String)
        Dim t = CType(f.Controls.Find("txtClientName", True)(0), TextBox)
        Want = name
        t.Focus()
        t.Text = name
        PurchaseTests.Handler(f, "txtClientName_KeyPress", t, New KeyPressEventArgs(ChrW(13)))
    End Sub

    ''' <summary>Types an item name into the grid's 품명 cell and ends the edit, which looks the item up (fmSlipFindGds).</summary>
    Friend Shared Sub PickItem(g As C1.Win.C1FlexGrid.C1FlexGrid, row As Integer, name As String)
        Want = name
        g.Row = row
        g.Col = g.Cols("품명").Index
        g.StartEditing()
        g.Editor.Text = name
        g.FinishEditing()
    End Sub

    ''' <summary>Clicks the slip no in the window's day list (fGridDayList), which loads it.</summary>
    Friend Shared Sub OpenSlip(f As Form, no As String, Optional col As String = "전표번호")
        Dim g = CType(f.Controls.Find("fGridDayList", True)(0), C1.Win.C1FlexGrid.C1FlexGrid)
        ' As a click on the list does: the window's active control moves to it (Focus() on the grid, a container, doesn't under Mono).
        f.ActiveControl = g
        g.Row = g.FindRow(no, 1, g.Cols(col).Index, True, True, False)
        PurchaseTests.Handler(f, "fGridDayList_Click", g, EventArgs.Empty)
        Assert.Equal(no, f.Controls.Find("lblSlipCode", True)(0).Text)
    End Sub

    <Fact>
    Public Sub SalesSlip_NewSaveReopenModifyDelete()
        Dim d = NewClientAndItem("매출")
        Dim day = New Date(2026, 3, 10)
        Dim f = App.Open(Of LightERP.fmSlipMech)(Sub(m) m.mnuSlipJob_Mech_Click(Nothing, Nothing))
        Dim expectNo = "2603" & (CInt(PurchaseTests.Sql("SELECT ISNULL(RIGHT(MAX([sale no]),4),'0') FROM sale WHERE [sale no] LIKE '2603%'")) + 1).ToString("0000")
        UI.Run(Sub()
                   f.chkAutoPrint.Checked = False
                   f.dtSlipDate.Value = day
                   f.btnNew.PerformClick()
                   PickClient(f, d(1))
                   Assert.Equal(d(0), f.lblClientCode.Text)
               End Sub)
        ' Each pick ends a modal window; the program's idle handler enables the slip window again before the next step.
        UI.Run(Sub()
                   PickItem(f.fGrid, 1, d(3))
                   Assert.Equal(d(2), f.fGrid(1, "품목코드"))
                   ' The client's 10 % discount: U/P 1000 gives a unit price of 900.
                   Assert.Equal(900D, CDec(f.fGrid(1, "단가")))
                   f.fGrid(1, "수량") = 3
                   Assert.Equal(2700D, CDec(f.fGrid(1, "소계")))
                   Assert.Equal(2970D, CDec(f.c1lblSlipGrandTotal.Value))
                   Assert.Equal(270D, CDec(f.c1lblSlipTax.Value))
                   f.txtSlipMemo1.Text = "메모1"
               End Sub)
        UI.Run(Sub()
                   f.btnSave.PerformClick()
               End Sub)
        Assert.Equal(d(0), CStr(PurchaseTests.Sql("SELECT 업체code FROM sale WHERE [sale no]=@p0", expectNo)))
        Assert.Equal(2700, CInt(PurchaseTests.Sql("SELECT SUM(수량*단가) FROM [sale-sub] WHERE [sale no]=@p0", expectNo)))
        UI.Run(Sub()
                   f.dtSlipDate.Focus()
                   f.dtSlipDate.Value = day.AddDays(1)
                   f.dtSlipDate.Value = day
                   OpenSlip(f, expectNo)
                   Assert.Equal("메모1", f.txtSlipMemo1.Text)
                   Assert.Equal(3D, CDec(f.fGrid(1, "수량")))
                   f.fGrid(1, "수량") = 5
                   UI.Answers.Enqueue("OK")
                   f.btnSave.PerformClick()
               End Sub)
        Assert.Equal(5, CInt(PurchaseTests.Sql("SELECT SUM(수량) FROM [sale-sub] WHERE [sale no]=@p0", expectNo)))
        UI.Run(Sub()
                   OpenSlip(f, expectNo)
                   UI.Answers.Enqueue("OK")
                   f.btnDelete.PerformClick()
                   Assert.Equal("", f.lblSlipCode.Text)
               End Sub)
        Assert.Null(PurchaseTests.Sql("SELECT [sale no] FROM sale WHERE [sale no]=@p0", expectNo))
        Assert.Equal(0, CInt(PurchaseTests.Sql("SELECT COUNT(*) FROM [sale-sub] WHERE [sale no]=@p0", expectNo)))
    End Sub

    ''' <summary>A click on a read-only or hidden column of a slip's item grid, coming from the editable cell on its right or on its left,
    ''' leaves the cursor where the slip's AfterRowColChange lets it rest (an editable cell or the fixed column); the program goes on.</summary>
    <Fact>
    Public Sub SlipGridsStepOverReadOnlyColumns()
        Dim m = App.Main()
        For Each menu In {"mnuSlipJob_Mech_Click", "mnuSlipJob_Norravia_Click", "mnuSlipJob_ProductionRequestComplete_Click", "mnuSlipJob_ElectronicballastUsage_Click"}
            UI.Run(Sub()
                       Dim before = m.MdiChildren.ToList()
                       PurchaseTests.Handler(m, menu, Nothing, EventArgs.Empty)
                       Dim f = m.MdiChildren.Except(before).Single()
                       Dim g = CType(f.Controls.Find("fGrid", True)(0), C1.Win.C1FlexGrid.C1FlexGrid)
                       Dim allowed = Function(i As Integer) i < g.Cols.Fixed OrElse (g.Cols(i).AllowEditing AndAlso g.Cols(i).Visible)
                       If g.Rows.Count < 2 Then g.Rows.Add()
                       g.Row = 1
                       For c = g.Cols.Fixed To g.Cols.Count - 1
                           If allowed(c) Then Continue For
                           For Each start In {Enumerable.Range(c, g.Cols.Count - c).FirstOrDefault(allowed), Enumerable.Range(0, c).Last(allowed)}
                               g.Col = start
                               g.Col = c
                               Assert.True(allowed(g.Col), f.Name & ": column " & c & " from " & start & " left the cursor on " & g.Col)
                           Next
                       Next
                   End Sub)
        Next
    End Sub

    ''' <summary>Load a production request's lines (F6), take an earlier price (F12, fmRemindUnitPrice), save, move the date (F8),
    ''' and add a transport ID.</summary>
    <Fact>
    Public Sub SalesSlip_RequestPreviousPriceMoveDateTransportId()
        Dim d = NewClientAndItem("의뢰")
        Dim n = d(0).Substring(1)
        PurchaseTests.Sql("INSERT INTO sale ([sale no], 업체code, 일자) VALUES (@p0, @p1, '2026-02-01')", "X" & n, d(0))
        PurchaseTests.Sql("INSERT INTO [sale-sub] ([sale no], code, 수량, 단가) VALUES (@p0, @p1, 2, 850)", "X" & n, d(2))
        PurchaseTests.Sql("INSERT INTO 생산의뢰 (Number, 작성일자, 업체code) VALUES (@p0, @p1, @p2)", "R" & n, Today, d(0))
        PurchaseTests.Sql("INSERT INTO [생산의뢰-sub] (Number, code, 수량) VALUES (@p0, @p1, 6)", "R" & n, d(2))
        Dim f = App.Open(Of LightERP.fmSlipMech)(Sub(m) m.mnuSlipJob_Mech_Click(Nothing, Nothing))
        PurchaseTests.Answer(Function(dlg)
                                 Dim r = TryCast(dlg, LightERP.fmFindProductionRequestByClientNo)
                                 If r Is Nothing Then Return False
                                 r.fGridDayList.Row = r.fGridDayList.FindRow("R" & n, 1, r.fGridDayList.Cols("의뢰번호").Index, True, True, False)
                                 r.btnSelect.PerformClick()
                                 Return True
                             End Function)
        PurchaseTests.AnswerEarlierPrice()
        UI.Run(Sub()
                   f.chkAutoPrint.Checked = False
                   f.dtSlipDate.Value = New Date(2026, 3, 12)
                   f.btnNew.PerformClick()
                   PickClient(f, d(1))
               End Sub)
        UI.Run(Sub()
                   UI.Answers.Enqueue("No")
                   PurchaseTests.Handler(f, "fmSlipMech_KeyDown", f, New KeyEventArgs(Keys.F6))
                   Assert.Equal("R" & n, f.txtProductionRequest.Text)
                   Assert.Equal(6D, CDec(f.fGrid(1, "수량")))
                   Assert.Equal(900D, CDec(f.fGrid(1, "단가")))
                   f.fGrid.Row = 1
                   PurchaseTests.Handler(f, "fGrid_KeyDown", f.fGrid, New KeyEventArgs(Keys.F12))
                   Assert.Equal(850D, CDec(f.fGrid(1, "단가")))
                   Assert.Equal(5610D, CDec(f.c1lblSlipGrandTotal.Value))
                   PurchaseTests.Click(f, "btnSave")
               End Sub)
        Dim no = CStr(PurchaseTests.Sql("SELECT [sale no] FROM sale WHERE [생산의뢰 Number]=@p0", "R" & n))
        Assert.Equal(5100, CInt(PurchaseTests.Sql("SELECT SUM(수량*단가) FROM [sale-sub] WHERE [sale no]=@p0", no)))
        PurchaseTests.AnswerMoveDate(New Date(2026, 3, 13))
        UI.Run(Sub()
                   OpenSlip(f, no)
                   UI.Answers.Enqueue("OK") : UI.Answers.Enqueue("Yes")
                   PurchaseTests.Handler(f, "fmSlipMech_KeyDown", f, New KeyEventArgs(Keys.F8))
                   Assert.Equal(New Date(2026, 3, 13), f.dtSlipDate.Value.Date)
               End Sub)
        Assert.Equal(New Date(2026, 3, 13), CDate(PurchaseTests.Sql("SELECT 일자 FROM sale WHERE [sale no]=@p0", no)))
        Dim nextId = CInt(PurchaseTests.Sql("SELECT ISNULL(MAX(운송ID), 0) + 1 FROM 운송CODE"))
        PurchaseTests.Answer(PurchaseTests.ReportDialogs("화물" & n))
        UI.Run(Sub() PurchaseTests.Handler(f, "lbl운송ID추가_Click", f, EventArgs.Empty))
        Assert.Equal("화물" & n, CStr(PurchaseTests.Sql("SELECT 운송방법 FROM 운송CODE WHERE 운송ID=@p0", nextId)))
    End Sub

    ''' <summary>A search with one match takes it; a line without a quantity is refused at saving; deleting without the delete
    ''' permission is refused.</summary>
    <Fact>
    Public Sub SalesSlip_SingleMatchSearches_MissingQuantityAndDeleteWithoutPermissionRefused()
        Dim d = NewClientAndItem("규칙")
        Dim f = App.Open(Of LightERP.fmSlipMech)(Sub(m) m.mnuSlipJob_Mech_Click(Nothing, Nothing))
        UI.Run(Sub()
                   f.chkAutoPrint.Checked = False
                   f.dtSlipDate.Value = New Date(2026, 4, 2)
                   f.btnNew.PerformClick()
                   ' Names that match one client and one item: the searches take them without showing a list.
                   PickClient(f, d(1) & "B")
                   Assert.Equal(d(0) & "B", f.lblClientCode.Text)
               End Sub)
        UI.Run(Sub()
                   PickItem(f.fGrid, 1, d(3) & "B")
                   Assert.Equal(d(2) & "9", f.fGrid(1, "품목코드"))
                   UI.Messages.Clear()
                   PurchaseTests.Click(f, "btnSave")
                   Assert.StartsWith("수량이 지정되지 않았습니다.", UI.Messages.Single())
                   f.fGrid(1, "수량") = 1
                   PurchaseTests.Click(f, "btnSave")
               End Sub)
        Dim no = CStr(PurchaseTests.Sql("SELECT [sale no] FROM sale WHERE 업체code=@p0", d(0) & "B"))
        UI.Run(Sub()
                   OpenSlip(f, no)
                   LightERP.modGlobalVal.UserPermission.P_SLIP_매출_DEL = False
                   UI.Messages.Clear()
                   PurchaseTests.Click(f, "btnDelete")
                   LightERP.modGlobalVal.UserPermission.P_SLIP_매출_DEL = True
                   Assert.Equal("권한이 부족합니다. 관리자에게 문의하세요.", UI.Messages.Single())
               End Sub)
        Assert.Equal(1, CInt(PurchaseTests.Sql("SELECT COUNT(*) FROM [sale-sub] WHERE [sale no]=@p0", no)))
    End Sub

    ''' <summary>Runs print on the UI thread, presses 인쇄 in the preview window of type preview if one opens (once its page is
    ''' drawn, as the user sees it), and returns the text of the PDF that the PDF printer writes (cups-pdf, into the printing user's
    ''' ~/PDF) once it contains holds.</summary>
    Friend Shared Function PrintedText(print As Action, holds As String, Optional preview As Type = Nothing) As String
        LightERP.modGlobalFunction.Reg_Set_Value("SOFTWARE", LightERP.modGlobalVal.REGKEY_APPNAME, "PRINT_SELECT", "FALSE")
        Dim user = IO.File.ReadAllLines("/etc/passwd").First(Function(l) l.StartsWith(Environment.UserName & ":")).Split(":"c)
        Dim folder = IO.Path.Combine(user(5), "PDF")
        Dim before = If(IO.Directory.Exists(folder), IO.Directory.GetFiles(folder).Length, 0)
        PurchaseTests.Answer(Function(dlg)
                                 If dlg.GetType() IsNot preview Then Return False
                                 dlg.Controls.Find("prtPrevewCtrl", True)(0).Refresh()
                                 PurchaseTests.Click(dlg, "btnPrint")
                                 Return True
                             End Function)
        UI.Run(print)
        Dim text = ""
        For i = 1 To 60
            Threading.Thread.Sleep(1000)
            If Not IO.Directory.Exists(folder) OrElse IO.Directory.GetFiles(folder).Length = before Then Continue For
            Dim pdf = New IO.DirectoryInfo(folder).GetFiles().OrderBy(Function(x) x.LastWriteTime).Last().FullName
            text = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd()
            If text.Contains(holds) Then Exit For
        Next
        Return text
    End Function

    ''' <summary>Asserts that each of texts (a regular expression) stands twice in a printed statement: once in each copy.</summary>
    Friend Shared Sub InBothCopies(printed As String, ParamArray texts() As String)
        For Each t In texts
            Assert.True(Text.RegularExpressions.Regex.Matches(printed, t).Count = 2, t & " twice in:" & vbLf & printed)
        Next
    End Sub

    ''' <summary>The transaction statement of a two-line slip with a memo, with unit prices, line totals, box counts and the total
    ''' switched on: printed straight to the PDF printer, then from its preview; each page holds both copies whole.</summary>
    <Fact>
    Public Sub SalesStatement_PrintDirectAndFromPreview()
        Dim d = NewClientAndItem("명세")
        Dim no = "P" & d(0).Substring(1)
        PurchaseTests.Sql("INSERT INTO sale ([sale no], 업체code, 일자, output_bill_remark) VALUES (@p0, @p1, '2026-05-06', N'오전 배송')", no, d(0))
        PurchaseTests.Sql("INSERT INTO [sale-sub] ([sale no], code, 수량, 단가, output_remarks) VALUES (@p0, @p1, 25, 900, N'')", no, d(2))
        PurchaseTests.Sql("INSERT INTO [sale-sub] ([sale no], code, 수량, 단가, output_remarks) VALUES (@p0, @p1, 3, 1250, N'')", no, d(2))
        Dim f = App.Open(Of LightERP.fmSlipMech)(Sub(m) m.mnuSlipJob_Mech_Click(Nothing, Nothing))
        For Each preview In {False, True}
            Dim text = PrintedText(Sub()
                                       f.chkPrint단가.Checked = True
                                       f.chkPrint소계.Checked = True
                                       f.chkPrint박스인쇄.Checked = True
                                       f.chkPrint박스잔량인쇄.Checked = True
                                       f.chkPrint합계별도.Checked = True
                                       f.chkPrintPreview.Checked = preview
                                       f.dtSlipDate.Value = New Date(2026, 5, 6)
                                       OpenSlip(f, no)
                                       PurchaseTests.Handler(f, "fmSlipMech_KeyDown", f, New KeyEventArgs(Keys.F7))
                                   End Sub, "오전 배송", If(preview, GetType(LightERP.fmPrtPreviewSlipMech), Nothing))
            ' Each line: boxes/pieces over (25 at 10 a box: 2/5), unit price, line total; then the slip's total, our company's
            ' phone and owner in the header, and the memo.
            InBothCopies(text, "2/5\s+900\s+22,500", "0/3\s+1,250\s+3,750", "26,250", "전화:\s*02-000-0000", CStr(PurchaseTests.Sql("SELECT CMOWNER FROM TBL_COMPANY_INFO")), "오전 배송")
        Next
    End Sub

End Class
