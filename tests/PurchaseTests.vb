Imports System.Data.SqlClient
Imports System.Reflection

''' <summary>Purchase jobs (issue 12): purchase orders, purchase slips and their print, payments, order remainders.</summary>
Public Class PurchaseTests

    ''' <summary>Runs a form's own (private) handler, as the key or control event would.</summary>
    Friend Shared Sub Handler(f As Object, name As String, ParamArray args() As Object)
        f.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(f, args)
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
        Dim n = (DateTime.Now.Ticks \ 10000) Mod 100000000
        Dim r = {"S" & n, "공급" & tag & n, CStr(900000000 + n Mod 99999999), "품" & tag & n}
        Sql("INSERT INTO 업체코드 (업체코드, 업체명, 부가세, 계속거래) VALUES (@p0, @p1, 10, @p2)", r(0), r(1), If(stopped, CObj(DBNull.Value)))
        ' A second supplier whose name holds the first's, so that the search lists both and the user picks one.
        Sql("INSERT INTO 업체코드 (업체코드, 업체명, 부가세) VALUES (@p0, @p1, 10)", r(0) & "B", r(1) & "B")
        Sql("INSERT INTO 품목코드 (품목코드, 품명, 단위, [U/P], [p/p]) VALUES (@p0, @p1, 'EA', 1000, 700)", r(2), r(3))
        Return r
    End Function

    ''' <summary>Types a supplier name and leaves the box; the search window (fmSlipFindClientNorravia) lists the matches and the user picks code.</summary>
    Friend Shared Sub PickSupplier(f As Form, name As String, code As String)
        Dim t = CType(f.Controls.Find("txtClientName", True)(0), TextBox)
        t.Text = name
        UI.DialogHandler = Function(dlg)
                               Dim s = TryCast(dlg, LightERP.fmSlipFindClientNorravia)
                               If s Is Nothing Then Return False
                               s.fGrid.Row = s.fGrid.FindRow(code, 1, s.fGrid.Cols("업체코드").Index, True, True, True)
                               s.btnSelect.PerformClick()
                               Return True
                           End Function
        Handler(f, "txtClientName_Validating", t, New ComponentModel.CancelEventArgs())
    End Sub

    <Fact>
    Public Sub BuyOrder_NewModifyPrintDelete()
        Dim d = NewSupplierAndItem("발주")
        LightERP.modGlobalFunction.Reg_Set_Value("SOFTWARE", LightERP.modGlobalVal.REGKEY_APPNAME, "PRINT_SELECT", "FALSE")
        Dim f = App.Open(Of LightERP.fmSlipBuyOrder)(Sub(m) m.mnuSlipJob_BuyOrder_Click(Nothing, Nothing))
        Dim no = UI.Run(Function()
                            f.chkAutoPrint.Checked = False
                            f.btnNew.PerformClick()
                            PickSupplier(f, d(1), d(0))
                            Assert.Equal(d(0), f.lblClientCode.Text)
                            f.txtSiteName.Text = "현장A"
                            f.dtReleaseDate.Value = Today.AddDays(7)
                            f.fGrid(1, "품목코드") = d(2) : f.fGrid(1, "품명") = d(3) : f.fGrid(1, "수량") = 12
                            Assert.True(f.btnSave.CanSelect, "cansel " & f.Enabled & f.MdiParent.Enabled & f.btnSave.Parent.Name & f.btnSave.Parent.Enabled & f.btnSave.Parent.Parent.Name & f.btnSave.Parent.Parent.Enabled)
                            f.btnSave.PerformClick()
                            Return CStr(Sql("SELECT 주문번호 FROM 구매발주 WHERE 업체코드=@p0", d(0)))
                        End Function)
        Assert.True(no <> "", String.Join(" | ", UI.Messages))
        Assert.Equal(12, CInt(Sql("SELECT SUM(수량) FROM [구매발주-sub] WHERE 주문번호=@p0", no)))
        Assert.Equal(Today.AddDays(7), CDate(Sql("SELECT 납기 FROM 구매발주 WHERE 주문번호=@p0", no)))
        UI.Run(Sub()
                   Dim r = f.fGridDayList.FindRow(no, 1, f.fGridDayList.Cols("주문번호").Index, True, True, True)
                   f.fGridDayList.Row = r
                   Handler(f, "fGridDayList_Click", f.fGridDayList, EventArgs.Empty)
                   Assert.Equal(no, f.lblSlipCode.Text)
                   Assert.Equal("현장A", f.txtSiteName.Text)
                   f.fGrid(1, "수량") = 20
                   UI.Answers.Enqueue("OK")
                   f.btnSave.PerformClick()
               End Sub)
        Assert.Equal(20, CInt(Sql("SELECT SUM(수량) FROM [구매발주-sub] WHERE 주문번호=@p0", no)))
        UI.Run(Sub()
                   f.fGridDayList.Row = f.fGridDayList.FindRow(no, 1, f.fGridDayList.Cols("주문번호").Index, True, True, True)
                   Handler(f, "fGridDayList_Click", f.fGridDayList, EventArgs.Empty)
                   UI.Answers.Enqueue("OK")
                   f.btnDelete.PerformClick()
               End Sub)
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM [구매발주-sub] WHERE 주문번호=@p0", no)))
        Assert.Null(Sql("SELECT 주문번호 FROM 구매발주 WHERE 주문번호=@p0", no))
    End Sub

End Class
