Imports System.Data.SqlClient
Imports System.Reflection

''' <summary>Sales jobs (issue 11): sales slips and their statement, sales returns, receipts.</summary>
Public Class SalesTests

    ''' <summary>What the test's user picks in the next modal windows, by window type name.</summary>
    Private Shared ReadOnly Dialogs As New Dictionary(Of String, Func(Of Form, Boolean))
    Private Shared Want As String

    ''' <summary>Two sales clients (discount rate 0.1) and two items (U/P 1000, 10 a box) of the test's own, the second of each named
    ''' like the first plus "B", so that a search opens the picker: (client code, client name, item code, item name).</summary>
    Private Shared Function NewClientAndItem(tag As String) As String()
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
    Private Shared Function PickRow(f As Form, g As C1.Win.C1FlexGrid.C1FlexGrid, col As String) As Boolean
        g.Row = g.FindRow(Want, 1, g.Cols(col).Index, True, True, False)
        CType(f.Controls.Find("btnSelect", True)(0), Button).PerformClick()
        Return f.IsDisposed

    End Function

    ''' <summary>Types a client name and presses Enter, which leaves the box and so looks the client up (fmSlipFindClientMech).</summary>
    Private Shared Sub PickClient(f As Form, name As String)
        Dim t = CType(f.Controls.Find("txtClientName", True)(0), TextBox)
        Want = name
        t.Focus()
        t.Text = name
        PurchaseTests.Handler(f, "txtClientName_KeyPress", t, New KeyPressEventArgs(ChrW(13)))
    End Sub

    ''' <summary>Types an item name into the grid's 품명 cell and ends the edit, which looks the item up (fmSlipFindGds).</summary>
    Private Shared Sub PickItem(g As C1.Win.C1FlexGrid.C1FlexGrid, row As Integer, name As String)
        Want = name
        g.Row = row
        g.Col = g.Cols("품명").Index
        g.StartEditing()
        g.Editor.Text = name
        g.FinishEditing()
    End Sub

    ''' <summary>Clicks the slip no in the window's day list (fGridDayList), which loads it.</summary>
    Private Shared Sub OpenSlip(f As Form, no As String, Optional col As String = "전표번호")
        Dim g = CType(f.Controls.Find("fGridDayList", True)(0), C1.Win.C1FlexGrid.C1FlexGrid)
        g.Focus()
        g.Row = g.FindRow(no, 1, g.Cols(col).Index, True, True, False)
        PurchaseTests.Handler(f, "fGridDayList_Click", g, EventArgs.Empty)
        Assert.Equal(no, f.Controls.Find("lblSlipCode", True)(0).Text)
    End Sub

    <Fact>
    Public Sub SalesSlip_NewSaveReopenModify()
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
    End Sub

End Class
