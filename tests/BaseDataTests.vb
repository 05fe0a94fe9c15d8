Imports LightERP

''' <summary>
''' Modal screens as the user meets them: a menu click (or a button) that opens a modal window is posted to the UI thread,
''' so the test can work on the window while its ShowDialog runs; the test database is read with SqlClient.
''' </summary>
Friend Module Screens

    ''' <summary>Runs the click later on the UI thread (it opens a modal window) and returns the window of type T once it shows.</summary>
    Public Function OpenModal(Of T As Form)(click As Action) As T
        ' App.Main runs first so that fmMain exists before the click is posted to it.
        App.Main()
        ' BeginInvoke queues the click, so UI.Run returns at once while the modal window's loop
        ' later runs on the UI thread.
        UI.Run(Sub() LightERP.My.MyProject.Forms.fmMain.BeginInvoke(New MethodInvoker(Sub() click())))
        Return WaitFor(Of T)()
    End Function

    ''' <summary>
    ''' Polls up to 150 times, 100 ms apart (about 15 seconds); only visible windows count, so one
    ''' that is created but not shown yet is passed over.
    ''' </summary>
    Public Function WaitFor(Of T As Form)() As T
        For i = 1 To 150
            Dim f = UI.Run(Function() Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible))
            If f IsNot Nothing Then Return f
            Threading.Thread.Sleep(100)
        Next
        ' The timeout lists every message shown so far, so a failure shows what the program
        ' reported instead of opening the window.
        Throw New TimeoutException(GetType(T).Name & " did not open; messages: " & String.Join(" | ", UI.Messages))
    End Function

    ''' <summary>Waits until the modal window has gone (its loop returned to the caller).</summary>
    Public Sub WaitClosed(f As Form)
        ' Same timing as WaitFor; a window counts as gone once it is disposed or hidden.
        For i = 1 To 150
            If UI.Run(Function() f.IsDisposed OrElse Not f.Visible) Then
                ' DoEvents lets the UI thread finish the work queued while the window closed
                ' before the test goes on.
                UI.Run(Sub() Application.DoEvents())
                Return
            End If
            Threading.Thread.Sleep(100)
        Next
        Throw New TimeoutException(f.GetType().Name & " did not close; messages: " & String.Join(" | ", UI.Messages))
    End Sub

    ''' <summary>Answers the next InputBox (a plain Form with a TextBox and OK) with the text.</summary>
    Public Sub AnswerInputBox(text As String)
        ' The previous handler is kept; any dialog other than a bare Form goes to it, and it is
        ' put back after one answer, so only the next InputBox is answered.
        Dim handler = UI.DialogHandler
        UI.DialogHandler = Function(f)
                               If f.GetType() IsNot GetType(Form) Then Return handler(f)
                               ' The first TextBox gets the text and the button captioned exactly
                               ' "OK" is pressed.
                               f.Controls.OfType(Of TextBox)().First().Text = text
                               f.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                               UI.DialogHandler = handler
                               Return True
                           End Function
    End Sub

    ''' <summary>Rows of a query on the test database; values are bound as @p0, @p1, ...</summary>
    Public Function Rows(sql As String, ParamArray values() As Object) As DataTable
        ' Each call opens its own connection with the program's connection string, so the test
        ' reads the same database the program uses.
        Using cn As New SqlClient.SqlConnection(modDatabase.SqlConnectString.ConnectionString), cmd As New SqlClient.SqlCommand(sql, cn)
            For i = 0 To values.Length - 1
                ' Values are named by position, so Rows("... WHERE EMP_ID = @p0", id) binds id as
                ' @p0.
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Dim t As New DataTable
            ' Fill opens the connection for the query and closes it again.
            Call New SqlClient.SqlDataAdapter(cmd).Fill(t)
            Return t
        End Using
    End Function

    Public Function Scalar(sql As String, ParamArray values() As Object) As Object
        Dim t = Rows(sql, values)
        ' Nothing when the query returns no rows; otherwise the first column of the first row,
        ' which may be DBNull.
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0)(0))
    End Function

    Public Function Unique(prefix As String) As String
        ' Format "N" gives 32 hex digits without dashes; the first eight are added, so Unique("u")
        ' yields "u" plus eight characters.
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    ''' <summary>Runs a control's private event handler, as the user's click on that control does.</summary>
    Public Sub Press(f As Object, handler As String)
        ' The handler gets Nothing as sender and EventArgs.Empty, so this fits only handlers
        ' taking (sender, EventArgs) that do not use the sender.
        f.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>Types a value into a grid cell as the user does (editor opened, text typed, edit finished).</summary>
    Public Sub TypeCell(g As C1.Win.C1FlexGrid.C1FlexGrid, r As Integer, col As String, text As String)
        ' Row and Col are set first so StartEditing opens the editor on that cell; FinishEditing
        ' commits the text as leaving the cell would.
        g.Row = r
        g.Col = g.Cols(col).Index
        g.StartEditing()
        g.Editor.Text = text
        g.FinishEditing()
    End Sub
End Module

''' <summary>Base data jobs: items, BOM, suppliers, opening balances, bulk input and the lookup dialogs.</summary>
Public Class BaseDataTests

    ''' <summary>
    ''' Adds an item straight to the database: the code is the highest numeric code plus one (with
    ''' no items the result is "1"), and "x" in 단종여부 marks it discontinued.
    ''' </summary>
    Private Shared Function NewItem(name As String, Optional danjong As Boolean = False, Optional up As Integer = 0, Optional account As String = "제품") As String
        Dim code = CStr(CInt(Scalar("SELECT ISNULL(MAX(CAST(품목코드 AS INT)), 0) + 1 FROM 품목코드")))
        ' U/P and p/p both get the up value, and @p4 is the account even though it is passed last.
        Rows("INSERT INTO 품목코드 (품목코드, 품명, 계정, [U/P], [p/p], 단종여부) VALUES (@p0, @p1, @p4, @p2, @p2, @p3)", code, name, up, If(danjong, CObj("x"), DBNull.Value), account)
        Return code
    End Function

    <Fact>
    Public Sub ItemMasterAddsItemWithNextCodeAndModifiesIt()
        App.Main()
        NewItem(Unique("기존 "))
        Dim name = Unique("품목 ")
        Dim f = OpenModal(Of fmInfoGds)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuBaseInfo_Gds.PerformClick())
        ' Computed after the item added above and before the form saves, so it is the code the
        ' form's new item is expected to get.
        Dim expected = CInt(Scalar("SELECT MAX(CAST(품목코드 AS INT)) + 1 FROM 품목코드"))
        UI.Run(Sub()
                   ' More than one row, because row 0 is the header.
                   Assert.True(f.fGrid.Rows.Count > 1)
                   f.btnNew.PerformClick()
                   f.txt품명.Text = name
                   f.txt단위.Text = "EA"
                   f.txtUP.Value = 1500
                   f.chk재고유무.Checked = True
                   f.btnSave.PerformClick()
               End Sub)
        Dim row = Rows("SELECT 품목코드, [U/P], 재고유무, 단종여부 FROM 품목코드 WHERE 품명 = @p0", name).Rows(0)
        Assert.Equal(CStr(expected), row("품목코드"))
        Assert.Equal(1500, CInt(row("U/P")))
        ' A ticked 재고유무 is stored as "v"; 단종여부 stays NULL until the item is marked discontinued.
        Assert.Equal("v", row("재고유무"))
        Assert.True(IsDBNull(row("단종여부")))
        ' Pick the new row in the list, mark it discontinued and save it over itself (the update is confirmed with OK).
        UI.Run(Sub()
                   ' Picking the row is expected to load the new item into the fields, which the
                   ' next assertion checks.
                   f.fGrid.Row = f.fGrid.FindRow(CStr(expected), 1, f.fGrid.Cols("품목코드").Index, False, True, True)
                   Assert.Equal(name, f.txt품명.Text)
                   f.chk단종여부.Checked = True
                   f.txtPP.Value = 700
                   f.btnSave.PerformClick()
               End Sub)
        row = Rows("SELECT [p/p], 단종여부 FROM 품목코드 WHERE 품목코드 = @p0", CStr(expected)).Rows(0)
        Assert.Equal(700, CInt(row("p/p")))
        Assert.Equal("x", row("단종여부"))
        UI.Run(Sub() f.btnExit.PerformClick())
        WaitClosed(f)
    End Sub

    <Fact>
    Public Sub ItemRenameRefusesDuplicateNameAndCategoriesAreAdded()
        App.Main()
        Dim taken = Unique("품목 ")
        NewItem(taken)
        Dim code = NewItem(Unique("품목 "))
        Dim renamed = Unique("새이름 ")
        Dim grp = Unique("그룹"), acc = Unique("계정"), itm = Unique("아이템")
        Dim f = OpenModal(Of fmInfoGds)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuBaseInfo_Gds.PerformClick())
        UI.Messages.Clear()
        ' The row is picked before the rename label is pressed, so the rename applies to this
        ' item.
        UI.Run(Sub() f.fGrid.Row = f.fGrid.FindRow(code, 1, f.fGrid.Cols("품목코드").Index, False, True, True))
        ' AnswerInputBox must be armed before the label is pressed; each press uses up one answer.
        AnswerInputBox(taken)
        UI.Run(Sub() Press(f, "lbl품명수정_Click"))
        Assert.Contains("이미 저장된 품명입니다.", UI.Messages)
        AnswerInputBox(renamed)
        UI.Run(Sub() Press(f, "lbl품명수정_Click"))
        Assert.Equal(renamed, Scalar("SELECT 품명 FROM 품목코드 WHERE 품목코드 = @p0", code))
        AnswerInputBox(grp)
        UI.Run(Sub() Press(f, "lbl그룹추가_Click"))
        AnswerInputBox(acc)
        UI.Run(Sub() Press(f, "lbl계정추가_Click"))
        AnswerInputBox(itm)
        UI.Run(Sub() Press(f, "lbl아이템추가_Click"))
        ' Each category table must end up with exactly one row for its new name.
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM TBL_그룹 WHERE 그룹명 = @p0", grp)))
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM TBL_계정 WHERE 계정명 = @p0", acc)))
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM TBL_아이템 WHERE 아이템명 = @p0", itm)))
        ' A new item under a name already used is refused by the database's unique name.
        UI.Messages.Clear()
        UI.Run(Sub()
                   f.btnNew.PerformClick()
                   f.txt품명.Text = taken
                   f.btnSave.PerformClick()
               End Sub)
        ' The save under a taken name must fail with the duplicate-data message and leave just one
        ' item with that name.
        Assert.Contains(UI.Messages, Function(m) m.Contains("중복 데이터오류"))
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM 품목코드 WHERE 품명 = @p0", taken)))
        UI.Run(Sub() f.btnExit.PerformClick())
        WaitClosed(f)
    End Sub

    <Fact>
    Public Sub ItemListExportsToExcelAndBulkInputOpens()
        App.Main()
        Dim name = Unique("엑셀 ")
        NewItem(name)
        Dim f = OpenModal(Of fmInfoGds)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuBaseInfo_Gds.PerformClick())
        ' 내보내기: the user presses OK on the folder the dialog opens with; the message names the folder.
        Dim handler = UI.DialogHandler
        UI.DialogHandler = Function(d)
                               If d.GetType().Assembly IsNot GetType(Form).Assembly Then Return handler(d)
                               Dim all As New List(Of Control)
                               ' Walks every nested control, since the OK button may sit inside
                               ' containers of the dialog.
                               Dim walk As Action(Of Control) = Sub(c)
                                                                    all.Add(c)
                                                                    For Each k As Control In c.Controls
                                                                        walk(k)
                                                                    Next
                                                                End Sub
                               walk(d)
                               ' "&" is removed because a mnemonic caption such as "&OK" shows as
                               ' OK.
                               all.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "OK").PerformClick()
                               UI.DialogHandler = handler
                               Return True
                           End Function
        UI.Messages.Clear()
        UI.Run(Sub() f.btnExport.PerformClick())
        ' The success message starts with the file name, and its last line names the folder.
        Dim saved = UI.Messages.First(Function(m) m.StartsWith("품목리스트.XLSX 파일 저장성공"))
        ' The code joins the folder and the name with "\" (MONO_IOMAP maps it; an empty folder means the root).
        Dim path = saved.Split(ChrW(10)).Last().Replace("에 저장되었습니다", "").Trim() & "\품목리스트.XLSX"
        UI.Run(Sub() f.btnExit.PerformClick())
        WaitClosed(f)
        ' The file must be non-empty and written within the last minute, so an older export cannot
        ' pass.
        Assert.True(New IO.FileInfo(path).Length > 0 AndAlso New IO.FileInfo(path).LastWriteTime > Now.AddMinutes(-1))
        ' Bulk input: 상품입력 opens fmInputXlsGds (its file button loads a sheet into the grid), 거래처 입력 fmInputXlsClient.
        Dim launcher = OpenModal(Of fmInputXlsToDb)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuBaseInfo_InputXls.PerformClick())
        ' The click is posted because each launcher button opens its window modally over the
        ' launcher.
        UI.Run(Sub() launcher.BeginInvoke(New MethodInvoker(Sub() launcher.btnInputXlsGds.PerformClick())))
        Dim xls = WaitFor(Of fmInputXlsGds)()
        UI.Run(Sub() xls.btnExit.PerformClick())
        WaitClosed(xls)
        UI.Run(Sub() launcher.BeginInvoke(New MethodInvoker(Sub() launcher.btnInputXlsClient.PerformClick())))
        Dim cli = WaitFor(Of fmInputXlsClient)()
        UI.Run(Sub() cli.Close())
        WaitClosed(cli)
        UI.Run(Sub() launcher.btnExit.PerformClick())
        WaitClosed(launcher)
    End Sub

    <Fact>
    Public Sub BomIsSavedForAProductAndShownWithCostSubtotal()
        App.Main()
        Dim product = Unique("제품 "), part = Unique("자재 ")
        ' Unit prices 250 and 100 are what the BOM cost subtotal is built from.
        Dim pCode = NewItem(product), mCode = NewItem(part, up:=250), mCode2 = NewItem(part & "2", up:=100)
        Dim mgr = OpenModal(Of fmInfoGdsBomManager)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuBaseInfo_GdsBom.PerformClick())
        ' Posted because btnAdd opens the edit window modally.
        UI.Run(Sub() mgr.BeginInvoke(New MethodInvoker(Sub() mgr.btnAdd.PerformClick())))
        Dim edit = WaitFor(Of fmInfoGdsBomAddModify)()
        ' 품목 검색: the product is found by two words of its name.
        UI.Run(Sub() edit.BeginInvoke(New MethodInvoker(Sub() edit.btnSelect.PerformClick())))
        Dim find = WaitFor(Of fmSlipFindGds)()
        UI.Run(Sub()
                   find.txtGdsName.Text = product
                   find.btnFind.PerformClick()
                   ' Row 1 is the first hit below the header.
                   find.fGrid.Row = 1
                   find.btnSelect.PerformClick()
               End Sub)
        WaitClosed(find)
        UI.Run(Sub()
                   Assert.Equal(pCode, edit.lbl품목코드.Text)
                   ' Each material's quantity ends with Enter, which adds the next, blank row; the save skips that row.
                   Dim g = edit.fGridDetail
                   For Each mq In {(mCode, 4), (mCode2, 2)}
                       ' The material code is written straight into the last row; Enter on its
                       ' quantity then adds the next blank row.
                       g(g.Rows.Count - 1, "자재코드") = mq.Item1
                       g.Row = g.Rows.Count - 1
                       g.Col = g.Cols("수량").Index
                       g.StartEditing()
                       g.Editor.Text = CStr(mq.Item2)
                       ' OnKeyDown is protected on the editor, so Enter is sent by reflection as a
                       ' key press would send it.
                       g.Editor.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g.Editor, {New KeyEventArgs(Keys.Enter)})
                   Next
                   ' Four rows: the header, two materials and the blank row Enter added.
                   Assert.Equal(4, g.Rows.Count)
                   ' A click on the read-only 자재코드 from 자재명 steps left to the fixed column, which the code allows.
                   g.Col = g.Cols("자재코드").Index
                   ' The expected column after the click is the fixed column 0.
                   Assert.Equal(0, g.Col)
                   edit.btnSave.PerformClick()
               End Sub)
        Assert.Equal(4D, CDec(Scalar("SELECT 수량 FROM 품목코드BOM WHERE 품목코드 = @p0 AND 자재코드 = @p1", pCode, mCode)))
        Assert.Equal(2D, CDec(Scalar("SELECT 수량 FROM 품목코드BOM WHERE 품목코드 = @p0 AND 자재코드 = @p1", pCode, mCode2)))
        UI.Run(Sub() edit.btnExit.PerformClick())
        WaitClosed(edit)
        UI.Run(Sub()
                   mgr.btn상단새로고침.PerformClick()
                   mgr.fGrid.Row = mgr.fGrid.FindRow(pCode, 1, mgr.fGrid.Cols("품목코드").Index, False, True, True)
                   Dim g = mgr.fGridDetail
                   Assert.Equal(mCode, Convert.ToString(g(1, "자재코드")))
                   Dim total = g.Rows.Count - 1
                   ' The subtotal in the last row is 4 × 250 + 2 × 100 = 1200; its column is found
                   ' by a name containing 원가소계.
                   Assert.Equal(1200D, CDec(g(total, g.Cols.Cast(Of C1.Win.C1FlexGrid.Column)().First(Function(c) c.Name.Contains("원가소계")).Index)))
                   mgr.btnExit.PerformClick()
               End Sub)
        WaitClosed(mgr)
    End Sub

    <Fact>
    Public Sub SupplierIsAddedWithItsBalancesZipCodeAndWebAddresses()
        App.Main()
        Dim name = Unique("매입처 "), dong = Unique("동")
        ' A zip row with a unique dong lets the address search find exactly this entry; its code
        ' '123456' is expected in the form as "123-456".
        Rows("INSERT INTO TBL_ZIP (ZIPCODE, SERIAL, SIDO, SIGUNGU, DONG, RI, DOSER, BDNAME, VIEWADDRESS, STRADDRESS) VALUES ('123456', 1, '서울', '중구', @p0, '', '', '', @p1, @p1)", dong, "서울 중구 " & dong)
        Dim f = OpenModal(Of fmInfoClientNorravia)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuBaseInfo_ClientNorravia.PerformClick())
        UI.Run(Sub()
                   f.btnNew.PerformClick()
                   f.txtNameCompany.Text = name
                   f.txtNumCompany.Text = "123-45-67891"
                   ' Posted because the label's handler opens fmFindAddr modally.
                   f.BeginInvoke(New MethodInvoker(Sub() Press(f, "lblFindZipCode_Click")))
               End Sub)
        Dim addr = WaitFor(Of fmFindAddr)()
        UI.Run(Sub()
                   addr.txtFindKey.Text = dong
                   addr.btnStartFind.PerformClick()
                   addr.fGrid.Row = 1
                   addr.fGrid.Col = 1
                   addr.btnSelect.PerformClick()
               End Sub)
        WaitClosed(addr)
        UI.Run(Sub()
                   Assert.Equal("123-456", f.txtZipCode.Text)
                   f.txtHomeUrl.Text = "www.example.com"
                   f.txtEmailUrl.Text = "buy@example.com"
                   f.btnSave.PerformClick()
               End Sub)
        Dim id = CInt(Scalar("SELECT CLIENT_ID FROM TBL_CLIENT WHERE CLIENT_NAME_COMPANY = @p0", name))
        Assert.Equal("서울 중구 " & dong, Scalar("SELECT CLIENT_ADDR FROM TBL_CLIENT WHERE CLIENT_ID = @p0", id))
        Assert.Equal("www.example.com|buy@example.com", Scalar("SELECT CLIENT_HOMEPAGE + '|' + CLIENT_EMAIL FROM TBL_CLIENT WHERE CLIENT_ID = @p0", id))
        ' A new supplier must get one row in each of the four balance tables.
        For Each t In {"TBL_BASE_MISU", "TBL_BASE_MIJI", "TBL_CURRENT_MISU", "TBL_CURRENT_MIJI"}
            Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM " & t & " WHERE CLIENT_ID = @p0", id)))
        Next
        ' Modify: click the client in the list (the grid takes the focus and loads its row), change the owner, save.
        UI.Run(Sub()
                   f.fGrid.Row = f.fGrid.FindRow(CStr(id), 1, f.fGrid.Cols("CLIENT_ID").Index, False, True, True)
                   ' The grid's GotFocus handler is what loads the picked client into the fields.
                   Press(f, "fGrid_GotFocus")
                   f.txtNameOwner.Text = "홍길동"
                   f.btnSave.PerformClick()
                   f.btnExit.PerformClick()
               End Sub)
        WaitClosed(f)
        Assert.Equal("홍길동", Scalar("SELECT CLIENT_NAME_OWNER FROM TBL_CLIENT WHERE CLIENT_ID = @p0", id))
    End Sub

    <Fact>
    Public Sub OneClientsDetailsAreChanged()
        App.Main()
        Dim name = Unique("거래처 ")
        ' A row as the program saves one: every text column filled ('' where nothing was typed).
        Rows("INSERT INTO TBL_CLIENT (CLIENT_DEAL_TYPE, CLIENT_NAME_COMPANY, CLIENT_NUM_COMPANY, CLIENT_EMAIL, CLIENT_CURRENT_STATUS, CLIENT_NAME_OWNER, CLIENT_ADDR, CLIENT_ADDR_DETAIL, CLIENT_ADDR_ZIPCODE, " &
             "CLIENT_BIZ_CONDITIONS, CLIENT_BIZ_TYPE, CLIENT_EMP_NAME, CLIENT_EMP_POSITION, CLIENT_TEL_OFFICE, CLIENT_TEL_FAX, CLIENT_TEL_MOBILE, CLIENT_HOMEPAGE) " &
             "VALUES (2, @p0, '123-45-67891', 'a@example.com', 0, '', '', '', '', '', '', '', '', '', '', '', '')", name)
        Dim id = CStr(Scalar("SELECT CLIENT_ID FROM TBL_CLIENT WHERE CLIENT_NAME_COMPANY = @p0", name))
        ' Its caller hands the client code in SendValue1.
        Dim f = OpenModal(Of fmInfoClientOne)(Sub()
                                                   ' SendValue1 is set inside the posted call, just
                                                   ' before ShowDialog, so the form finds the client
                                                   ' code when it loads.
                                                   modGlobalVal.SendValue1 = id
                                                   LightERP.My.MyProject.Forms.fmInfoClientOne.ShowDialog()
                                               End Sub)
        UI.Run(Sub()
                   Assert.Equal(name, f.txtNameCompany.Text)
                   f.txtNameOwner.Text = "김대표"
                   f.btnSave.PerformClick()
               End Sub)
        WaitClosed(f)
        ' The ID was read as a string, and CInt turns it back into a number for the query.
        Assert.Equal("김대표", Scalar("SELECT CLIENT_NAME_OWNER FROM TBL_CLIENT WHERE CLIENT_ID = @p0", CInt(id)))
    End Sub

    <Fact>
    Public Sub OpeningStockAndBalancesAreSaved()
        Dim m = App.Main()
        ' key keeps names unique; num is a random seven-digit number used to build the customer
        ' codes.
        Dim key = Unique(""), num = CStr(New Random().Next(1000000, 9999999)), item = "", part = "", cli = "", mech = "", id = 0
        ' The lists fill from row 0 (under the header) on, so a row that sorts first is made before the one typed into.
        For Each n In {"0", "1"}
            item = NewItem(If(n = "0", "가", "") & "기초 " & key) : part = NewItem(If(n = "0", "가", "") & "기초자재 " & key, account:="자재")
            ' The customer code is the pass digit plus num, so "0" & num and then "1" & num, all
            ' digits.
            cli = If(n = "0", "가", "") & "기초처 " & key : mech = n & num ' 기초 미수금 reads the customer code as a number
            Rows("INSERT INTO 매출처code (업체code, 업체명) VALUES (@p0, @p1)", mech, cli)
            Rows("INSERT INTO TBL_CLIENT (CLIENT_DEAL_TYPE, CLIENT_NAME_COMPANY, CLIENT_CURRENT_STATUS) VALUES (0, @p0, 0)", cli)
            id = CInt(Scalar("SELECT CLIENT_ID FROM TBL_CLIENT WHERE CLIENT_NAME_COMPANY = @p0", cli))
            ' Zero payable rows are seeded so the payable screen has a row for this client.
            Rows("INSERT INTO TBL_BASE_MIJI (CLIENT_ID, MIJI) VALUES (@p0, 0); INSERT INTO TBL_CURRENT_MIJI (CLIENT_ID, MIJI) VALUES (@p0, 0)", id)
        Next
        ' 기초 품목재고 / 기초 자재재고 / 기초 미수금: MDI windows; 불러오기, type the new figure, 저장.
        Dim stock = App.Open(Of fmInfoBaseGdsStock)(Sub(x) x.mnuBaseInfo_BaseGdsStock.PerformClick())
        UI.Run(Sub()
                   stock.btn불러오기.PerformClick()
                   ' The new item's row is looked up by code and its 수정재고 cell gets 12.
                   TypeCell(stock.fGrid, stock.fGrid.FindRow(item, 1, stock.fGrid.Cols("품목코드").Index, False, True, True), "수정재고", "12")
                   stock.btnSave.PerformClick()
                   stock.btnExit.PerformClick()
               End Sub)
        Dim parts = App.Open(Of fmInfoBaseGdsPartsStock)(Sub(x) x.mnuBaseInfo_BasePartsStock.PerformClick())
        UI.Run(Sub()
                   parts.btn불러오기.PerformClick()
                   TypeCell(parts.fGrid, parts.fGrid.FindRow(part, 1, parts.fGrid.Cols("자재코드").Index, False, True, True), "수정재고", "7")
                   parts.btnSave.PerformClick()
                   parts.btnExit.PerformClick()
               End Sub)
        Dim misu = App.Open(Of fmInfoBaseMisu)(Sub(x) x.mnuBaseInfo_BaseMisu.PerformClick())
        UI.Run(Sub()
                   misu.btn불러오기.PerformClick()
                   TypeCell(misu.fGrid, misu.fGrid.FindRow(cli, 1, misu.fGrid.Cols("업체명").Index, False, True, True), "수정미수", "5000")
                   misu.btnSave.PerformClick()
                   misu.btnExit.PerformClick()
               End Sub)
        Dim miji = OpenModal(Of fmInfoBaseMiji)(Sub() m.mnuBaseInfo_BaseMiji.PerformClick())
        UI.Run(Sub()
                   Dim r = miji.fGrid.FindRow(cli, 1, miji.fGrid.Cols("CLIENT_NAME_COMPANY").Index, False, True, True)
                   TypeCell(miji.fGrid, r, "MIJI_NEW", "3000")
                   miji.btnSave.PerformClick()
                   miji.btnExit.PerformClick()
               End Sub)
        WaitClosed(miji)
        ' The typed figures are expected as the previous-month amounts, summed in case of several
        ' rows.
        Assert.Equal(12, CInt(Scalar("SELECT SUM(전월수량) FROM TBL_GDS_마감재고 WHERE 품목코드 = @p0", item)))
        Assert.Equal(7, CInt(Scalar("SELECT SUM(전월수량) FROM TBL_GDS_마감재고_자재 WHERE 품목코드 = @p0", part)))
        Assert.Equal(5000, CInt(Scalar("SELECT SUM(전월미수) FROM TBL_CLI_마감미수 WHERE 업체코드 = @p0", mech)))
        Assert.Equal(3000, CInt(Scalar("SELECT MIJI FROM TBL_BASE_MIJI WHERE CLIENT_ID = @p0", id)))
    End Sub

    <Fact>
    Public Sub CodeMoveListsItemsByStatus()
        App.Main()
        Dim f = OpenModal(Of fmGdsCodeMove)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuBaseInfo_GdsCodeMove.PerformClick())
        ' Rows minus the header must equal the number of items in TBL_GDS.
        Dim shown = UI.Run(Function() f.fGrid.Rows.Count - 1)
        Assert.Equal(CInt(Scalar("SELECT COUNT(*) FROM TBL_GDS")), shown)
        UI.Run(Sub() f.btnExit.PerformClick())
        WaitClosed(f)
    End Sub

    <Fact>
    Public Sub ItemSearchMatchesEveryWordAndHidesDiscontinued()
        App.Main()
        Dim key = Unique("")
        NewItem("빨간 " & key & " 사과")
        NewItem("빨간 " & key & " 단종", danjong:=True)
        NewItem("파란 " & key & " 사과")
        ' The search words may come in any order; all must be in the name.
        modGlobalFunction.Reg_Set_Value("SOFTWARE", modGlobalVal.REGKEY_APPNAME, "FIND_GDS_HIDE_DANJONG", "True")
        Dim f = OpenModal(Of fmSlipFindGds)(Sub() LightERP.My.MyProject.Forms.fmSlipFindGds.ShowDialog())
        Dim names = UI.Run(Function()
                               f.txtGdsName.Text = "사과 " & key & " 빨간"
                               f.btnFind.PerformClick()
                               ' Reads every 품명 from row 1 on, skipping the header.
                               Return Enumerable.Range(1, f.fGrid.Rows.Count - 1).Select(Function(r) CStr(f.fGrid(r, "품명"))).ToList()
                           End Function)
        ' Only one name remains: the discontinued one is hidden and the 파란 item lacks the word 빨간.
        Assert.Equal({"빨간 " & key & " 사과"}, names)
        modGlobalFunction.Reg_Set_Value("SOFTWARE", modGlobalVal.REGKEY_APPNAME, "FIND_GDS_HIDE_DANJONG", "False")
        Dim all = UI.Run(Function()
                             f.txtGdsName.Text = key & " 빨간"
                             f.btnFind.PerformClick()
                             Return f.fGrid.Rows.Count - 1
                         End Function)
        ' With hiding off, both 빨간 items are listed.
        Assert.Equal(2, all)
        ' Picking the discontinued one is refused with its warning.
        UI.Messages.Clear()
        UI.Run(Sub()
                   f.fGrid.Row = f.fGrid.FindRow("빨간 " & key & " 단종", 1, f.fGrid.Cols("품명").Index, False, True, True)
                   f.btnSelect.PerformClick()
               End Sub)
        WaitClosed(f)
        Assert.Contains(UI.Messages, Function(m) m.StartsWith("단종상품 이거나 미등록 상품입니다."))
        ' ReciveValue1 is left empty after the refused pick.
        Assert.Equal("", modGlobalVal.ReciveValue1)
        ' Set back to True for the tests that follow.
        modGlobalFunction.Reg_Set_Value("SOFTWARE", modGlobalVal.REGKEY_APPNAME, "FIND_GDS_HIDE_DANJONG", "True")
    End Sub

    ''' <summary>Opens a lookup dialog as its callers do, searches, picks row 1; returns the name shown there and ReciveValue2.</summary>
    Private Shared Function Pick(Of T As Form)(text As String) As String()
        ' The returned values are cleared first, so a stale value cannot make a check pass.
        modGlobalFunction.InitReciveValue()
        ' A new instance is shown inside the posted call, as the dialog's callers show it.
        Dim f = OpenModal(Of T)(Sub() CType(Activator.CreateInstance(GetType(T)), T).ShowDialog())
        Dim shown = UI.Run(Function()
                               ' Members are read by name through reflection, since T is generic;
                               ' fmFindSite names its search box differently from the client
                               ' lookups.
                               Dim c = Function(n As String) f.GetType().GetProperty(n, Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                               Dim g = CType(c("fGrid"), C1.Win.C1FlexGrid.C1FlexGrid)
                               CType(c(If(TypeOf f Is fmFindSite, "txtFindName", "txtClientName")), Control).Text = text
                               CType(c("btnFind"), Button).PerformClick()
                               ' Each search has two hits, listed under the header, which keeps its caption.
                               Assert.Equal(3, g.Rows.Count)
                               ' The header's caption must not contain the search text, so the
                               ' results did not overwrite row 0.
                               Assert.DoesNotContain(text, Convert.ToString(g(0, If(TypeOf f Is fmFindSite, "현장명", "업체명"))))
                               g.Row = 1
                               Dim name = Convert.ToString(g(1, If(TypeOf f Is fmFindSite, "현장명", "업체명")))
                               CType(c("btnSelect"), Button).PerformClick()
                               Return name
                           End Function)
        WaitClosed(f)
        ' Returns the name shown in the grid and ReciveValue2, which the caller compares.
        Return {shown, modGlobalVal.ReciveValue2}
    End Function

    <Fact>
    Public Sub ClientAndSiteLookupsReturnThePickAndWarnOfStoppedClients()
        App.Main()
        ' Seven characters, so the pass digit can be added after them in codes and names.
        Dim key = Unique("").Substring(0, 7)
        For Each n In {"1", "2"}
            ' Each pass adds an active sales client, a stopped one ('x' in 거래여부), a purchase
            ' client and a site, so every search below finds two hits.
            Rows("INSERT INTO 매출처code (업체code, 업체명) VALUES (@p0, @p1); INSERT INTO 매출처code (업체code, 업체명, 거래여부) VALUES (@p2, @p3, 'x')", "S" & key & n, "판매 " & key & n, "T" & key & n, "중지 " & key & n)
            Rows("INSERT INTO 업체코드 (업체코드, 업체명) VALUES (@p0, @p1)", "P" & key & n, "구매 " & key & n)
            Rows("INSERT INTO 현장CODE (현장CODE, 현장명) VALUES (@p0, @p1)", "H" & key & n, "현장 " & key & n)
        Next
        For Each p In {Pick(Of fmSlipFindClientMech)("판매 " & key), Pick(Of fmSlipFindClientNorravia)("구매 " & key), Pick(Of fmSlipFindAllClientMech)("판매 " & key),
                       Pick(Of fmSlipFindAllClientNorravia)("구매 " & key), Pick(Of fmFindSite)("현장 " & key)}
            Assert.Contains(key, p(0))
            ' The name shown in the grid must equal the value the lookup returns in ReciveValue2.
            Assert.Equal(p(0), p(1))
        Next
        UI.Messages.Clear()
        ' Picking a stopped client shows its name but returns an empty value and the
        ' stopped-client warning.
        Dim stopped = Pick(Of fmSlipFindClientMech)("중지 " & key)
        Assert.StartsWith("중지 " & key, stopped(0))
        Assert.Equal("", stopped(1))
        Assert.Contains(UI.Messages, Function(m) m.Contains("거래중지 업체입니다."))
    End Sub

End Class
