Imports LightERP

''' <summary>Admin, settings and help jobs: users and permissions, password, registration, settings, database, reports, help.</summary>
Public Class AdminTests

    ''' <summary>
    ''' The admin account the tests return to; every test that logs in as another user ends by
    ''' logging in here again with "1111", so the tests after it run with admin rights.
    ''' </summary>
    Private Const AdminId As String = "user"

    ''' <summary>Logs in through a lw window of its own as the user does; returns whether it let the user in.</summary>
    Private Shared Function LogIn(id As String, password As String) As Boolean
        ' The window is created, filled and its login button pressed in one call on the UI thread,
        ' so the result is read from the program's globals as soon as the click handler has
        ' returned.
        Return UI.Run(Function()
                          Dim f As New fmLogin
                          f.Show()
                          f.txtID.Text = id
                          f.txtPassword.Text = password
                          f.btnLogin.PerformClick()
                          ' The login handler may already have disposed the window; it is disposed
                          ' here only when it is still alive, so no stray login window is left for
                          ' the next test.
                          If Not f.IsDisposed Then f.Dispose()
                          ' Success needs both the global login flag and the global user ID to
                          ' agree with the ID typed, so a true flag belonging to another user's
                          ' session does not count.
                          Return modGlobalVal.LoginTryResult AndAlso modGlobalVal.Uid = id
                      End Function)
    End Function

    Private Shared Function Reg(name As String) As String
        ' Reads a value under the application's registry key with "" as the default, so a value
        ' that was never written compares as an empty string in the assertions.
        Return modGlobalFunction.Reg_Get_Value("SOFTWARE", modGlobalVal.REGKEY_APPNAME, name, "")
    End Function

    ''' <summary>Adds a user on 사용자 등록 (new, fill, save) and returns its ID.</summary>
    Private Shared Function AddUser() As String
        ' A fresh ID per call ("u" plus eight hex characters) keeps repeated runs from clashing
        ' with users left in the database by earlier runs.
        Dim id = Unique("u")
        ' The menu click goes through OpenModal because the dialog's ShowDialog blocks the UI
        ' thread; the test then drives the open window from its own thread.
        Dim f = OpenModal(Of fmInfoEmp)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuAdmin_Emp.PerformClick())
        UI.Run(Sub()
                   ' New clears the form before the fields are filled, so the save inserts a fresh
                   ' user; the caller then expects the stored defaults of password "1111" and
                   ' status 0.
                   f.btnNew.PerformClick()
                   f.txtUserName.Text = "사원 " & id
                   f.txtUserID.Text = id
                   f.txtUserTel.Text = "010-0000-0000"
                   f.rdoBtnWorking.Checked = True
                   f.btnSave.PerformClick()
                   f.btnExit.PerformClick()
               End Sub)
        ' Exit ends ShowDialog; waiting for the modal loop to return keeps the next window from
        ' opening while this one is still closing.
        WaitClosed(f)
        Return id
    End Function

    ''' <summary>Sets a user's status on 사용자 등록: pick the row, choose the status, save over the existing ID (both questions OK).</summary>
    Private Shared Sub SetStatus(id As String, status As Integer)
        Dim f = OpenModal(Of fmInfoEmp)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuAdmin_Emp.PerformClick())
        UI.Run(Sub()
                   ' FindRow looks from row 1 (below the header) in the 사용자ID column for a
                   ' case-insensitive, whole-cell match that wraps around.
                   f.fGrid.Row = f.fGrid.FindRow(id, 1, f.fGrid.Cols("사용자ID").Index, False, True, True)
                   ' Focusing the grid is what the assertion on the next line relies on: the
                   ' picked row's values must be loaded into the text boxes before the status is
                   ' changed.
                   f.fGrid.Focus()
                   Assert.Equal(id, f.txtUserID.Text)
                   ' 0 ticks the working button, 1 the suspended (휴직) one and 2 the retired (퇴사)
                   ' one; any other value leaves the buttons as they were.
                   Select Case status
                       Case 0 : f.rdoBtnWorking.Checked = True
                       Case 1 : f.rdoBtnWrokSuspend.Checked = True
                       Case 2 : f.rdoBtnWorkRetire.Checked = True
                   End Select
                   f.btnSave.PerformClick()
                   f.btnExit.PerformClick()
               End Sub)
        WaitClosed(f)
    End Sub

    <Fact>
    Public Sub UserGivenPermissionsLogsInUntilSuspendedOrRetired()
        ' Each test starts by calling App.Main, so the main window and its menus are there before
        ' a menu item is clicked.
        App.Main()
        Dim id = AddUser()
        ' A newly added user starts with password "1111" and status 0, which the logins later in
        ' the test rely on.
        Dim row = Rows("SELECT EMP_PS, EMP_STATUS FROM TBL_EMP WHERE EMP_ID = @p0", id).Rows(0)
        Assert.Equal("1111", Trim(row("EMP_PS")))
        Assert.Equal(0, CInt(row("EMP_STATUS")))
        ' 사용자 권한 지정: ticking 관리자 on the user's row ticks the whole row; then save.
        Dim p = OpenModal(Of fmUserPermission)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuAdmin_UserPermission.PerformClick())
        UI.Run(Sub()
                   Dim g = p.fGridName
                   Dim r = g.FindRow(id, 1, g.Cols("사용자ID").Index, False, True, True)
                   ' ToggleCheck is private on the grid and is reached by reflection, as a click
                   ' on the 관리자 cell would call it; the assertion after it checks that the row's
                   ' last column got ticked as well.
                   g.GetType().GetMethod("ToggleCheck", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, New Object() {r, g.Cols("관리자").Index})
                   Assert.Equal(C1.Win.C1FlexGrid.CheckEnum.Checked, g.GetCellCheck(r, g.Cols.Count - 1))
                   p.btnSave.PerformClick()
                   p.btnExit.PerformClick()
               End Sub)
        WaitClosed(p)
        ' Exactly one permission row must hold the admin, sales-slip view and import flags
        ' together, showing that ticking 관리자 saved more than that one flag.
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM TBL_EMP_PERMISSION WHERE EMP_ID = @p0 AND P_ADMIN = 1 AND P_SLIP_매출_VIEW = 1 AND P_IMPORT = 1", id)))
        ' The Finally block logs the admin back in even when an assertion fails, so the next test
        ' does not start under the new user's session.
        Try
            Assert.True(LogIn(id, "1111"))
            Assert.True(modGlobalVal.UserPermission.P_ADMIN AndAlso modGlobalVal.UserPermission.P_SLIP_매출_VIEW)
            ' Changing another user's status is done from the admin session, so the test logs back
            ' in as admin before each SetStatus.
            Assert.True(LogIn(AdminId, "1111"))
            SetStatus(id, 1)
            Assert.Equal(1, CInt(Scalar("SELECT EMP_STATUS FROM TBL_EMP WHERE EMP_ID = @p0", id)))
            ' Messages are cleared so the Contains check below can only see what this one login
            ' attempt showed.
            UI.Messages.Clear()
            Assert.False(LogIn(id, "1111"))
            Assert.Contains("현재 휴직중인 사용자의 ID입니다.", UI.Messages)
            Assert.True(LogIn(AdminId, "1111"))
            SetStatus(id, 2)
            UI.Messages.Clear()
            Assert.False(LogIn(id, "1111"))
            Assert.Contains("현재 퇴사한 사용자의 ID입니다.", UI.Messages)
        Finally
            LogIn(AdminId, "1111")
        End Try
    End Sub

    <Fact>
    Public Sub UserWithoutPermissionsIsTurnedAwayAndChangesOwnPassword()
        ' Each test starts by calling App.Main, so the main window and its menus are there before
        ' a menu item is clicked.
        App.Main()
        Dim id = AddUser()
        Try
            Assert.True(LogIn(id, "1111"))
            ' Cleared so that exactly the three refusals that follow can be compared in order.
            UI.Messages.Clear()
            ' 품목 정보 새로작성 needs P_BASE_INFO_ADD; BOM 추가 and 사용업체 등록 저장 need P_ADMIN.
            Dim gds = OpenModal(Of fmInfoGds)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuBaseInfo_Gds.PerformClick())
            UI.Run(Sub()
                       gds.btnNew.PerformClick()
                       gds.btnExit.PerformClick()
                   End Sub)
            WaitClosed(gds)
            Dim bom = OpenModal(Of fmInfoGdsBomManager)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuBaseInfo_GdsBom.PerformClick())
            UI.Run(Sub()
                       bom.btnAdd.PerformClick()
                       bom.btnExit.PerformClick()
                   End Sub)
            WaitClosed(bom)
            Dim reg = OpenModal(Of fmRegistrationProgram)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuHelp_Registration.PerformClick())
            UI.Run(Sub()
                       reg.btnSave.PerformClick()
                       reg.btnExit.PerformClick()
                   End Sub)
            WaitClosed(reg)
            ' The order is fixed: the item screen's new, the BOM add and the company-registration
            ' save, one message each.
            Assert.Equal({"권한이 부족합니다. 관리자에게 문의하세요.", "관리자권한이 필요합니다. 시스템 관리자에게 문의하세요.", "관리자 권한이 필요합니다."}, UI.Messages.ToArray())
            ' 비밀번호 변경: the new password logs in, the old one no longer does.
            Dim pw = OpenModal(Of fmChangePassword)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuConfig_ChangePassword.PerformClick())
            UI.Run(Sub()
                       ' The dialog shows the logged-in user's ID, confirming the password being
                       ' changed is the new user's.
                       Assert.Equal(id, pw.lblCurrentID.Text)
                       pw.txtCurrentPass.Text = "1111"
                       pw.txtChangePass1.Text = "new-pass"
                       pw.txtChangePass2.Text = "new-pass"
                       pw.btnSave.PerformClick()
                   End Sub)
            WaitClosed(pw)
            ' Trimmed before comparing, as the password read back right after AddUser is.
            Assert.Equal("new-pass", Trim(Scalar("SELECT EMP_PS FROM TBL_EMP WHERE EMP_ID = @p0", id)))
            UI.Messages.Clear()
            ' The old password must now be refused with the wrong-password message, and the new
            ' one must log in.
            Assert.False(LogIn(id, "1111"))
            Assert.Contains("Password 가 틀렸습니다.", UI.Messages)
            Assert.True(LogIn(id, "new-pass"))
        Finally
            LogIn(AdminId, "1111")
        End Try
    End Sub

    <Fact>
    Public Sub CompanyRegistrationChecksBusinessNumberAndIsShownByAbout()
        App.Main()
        ' A unique company name lets the count check below tell whether this name was written.
        Dim name = Unique("회사 ")
        ' The seeded company saves unchanged.
        Dim reg = OpenModal(Of fmRegistrationProgram)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuHelp_Registration.PerformClick())
        ' Cleared so that only the save's own message remains to compare.
        UI.Messages.Clear()
        UI.Run(Sub() reg.btnSave.PerformClick())
        WaitClosed(reg)
        Assert.Equal({"사용 업체 등록 정보가 저장되었습니다."}, UI.Messages.ToArray())
        ' The first save must leave the seeded business number as it was.
        Assert.Equal("123-45-67891", Scalar("SELECT CMNUM FROM TBL_COMPANY_INFO"))
        reg = OpenModal(Of fmRegistrationProgram)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuHelp_Registration.PerformClick())
        UI.Messages.Clear()
        UI.Run(Sub()
                   reg.txtComName.Text = name
                   ' "123-45-67890" fails the business-number check: the save shows its error,
                   ' writes nothing (the count stays 0), and the dialog stays open for the second
                   ' try.
                   reg.txtComNum1.Text = "123-45-67890"
                   reg.btnSave.PerformClick()
               End Sub)
        Assert.Equal({"잘못된 사업자번호입니다."}, UI.Messages.ToArray())
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM TBL_COMPANY_INFO WHERE CMNAME = @p0", name)))
        UI.Run(Sub()
                   ' The same digits without dashes, but ending in 1, pass the check; the row read
                   ' back below holds them formatted as "123-45-67891".
                   reg.txtComNum1.Text = "1234567891"
                   reg.txtComOwner.Text = "대표"
                   reg.btnSave.PerformClick()
               End Sub)
        WaitClosed(reg)
        Dim row = Rows("SELECT CMNAME, CMNUM, CMOWNER FROM TBL_COMPANY_INFO").Rows
        ' Exactly one company row must exist after the save, so the save replaces the company
        ' record rather than adding a second one.
        Assert.Equal(1, row.Count)
        Assert.Equal({name, "123-45-67891", "대표"}, {CStr(row(0)(0)), CStr(row(0)(1)), CStr(row(0)(2))})
        Dim about = OpenModal(Of fmAbout)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuHelp_About.PerformClick())
        UI.Run(Sub()
                   ' The About window must show the name that was just saved.
                   Assert.Equal(name, about.lblCompanyName.Text)
                   about.btnExit.PerformClick()
               End Sub)
        WaitClosed(about)
    End Sub

    <Fact>
    Public Sub ProgramSettingsAreSavedAndReloaded()
        App.Main()
        Dim f = OpenModal(Of fmBasicConfig_Program)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuConfig_Program.PerformClick())
        ' The current value is read first so the test flips it, whatever earlier runs left in the
        ' registry.
        Dim before = UI.Run(Function() f.chkPrintSelect.Checked)
        UI.Messages.Clear()
        UI.Run(Sub()
                   f.chkPrintSelect.Checked = Not before
                   ' Index 2 is expected back as the text "2" in SLIP_PAPER_TYPE.
                   f.cbBoxSlipPaperType.SelectedIndex = 2
                   f.btnSave.PerformClick()
               End Sub)
        WaitClosed(f)
        ' The default grid font 굴림 is one of this machine's fonts, so every setting saves without a registry error.
        Assert.Equal({"저장되었습니다.변경된 값은 다음 로그인부터 적용됩니다."}, UI.Messages.ToArray())
        Assert.Equal("굴림", Reg("SLIP_DETAIL_GRID_FONTNAME"))
        ' CStr of a Boolean gives "True" or "False", so the registry is expected to hold that
        ' text.
        Assert.Equal(CStr(Not before), Reg("PRINT_SELECT"))
        Assert.Equal("2", Reg("SLIP_PAPER_TYPE"))
        ' Reopening the dialog reads the settings back from the registry, so matching values show
        ' the round trip works.
        f = OpenModal(Of fmBasicConfig_Program)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuConfig_Program.PerformClick())
        UI.Run(Sub()
                   Assert.Equal(Not before, f.chkPrintSelect.Checked)
                   Assert.Equal(2, f.cbBoxSlipPaperType.SelectedIndex)
                   ' Cancel closes the dialog without saving a second time.
                   f.btnCancel.PerformClick()
               End Sub)
        WaitClosed(f)
    End Sub

    ''' <summary>Dark pixels on the screen in a grid's header row, whose captions are black: none when the row is too low for
    ''' Mono's grid to draw its text.</summary>
    Private Shared Function CaptionPixels(g As C1.Win.C1FlexGrid.C1FlexGrid) As Integer
        ' Runs on the UI thread; Refresh paints the grid first so the copy taken from the screen
        ' holds its current drawing.
        Return UI.Run(Function()
                          g.Refresh()
                          ' The bitmap is one default row high, starting at the grid's top-left
                          ' corner, and leaves out the rightmost 20 pixels of the client area.
                          Using bmp As New Drawing.Bitmap(g.ClientSize.Width - 20, g.Rows.DefaultSize), gr = Drawing.Graphics.FromImage(bmp)
                              gr.CopyFromScreen(g.PointToScreen(Drawing.Point.Empty), Drawing.Point.Empty, bmp.Size)
                              Dim n = 0
                              For x = 0 To bmp.Width - 1
                                  ' The top two and bottom two pixel lines of the row are skipped,
                                  ' so only pixels inside the header row are counted.
                                  For y = 2 To bmp.Height - 3
                                      Dim c = bmp.GetPixel(x, y)
                                      ' A pixel counts as dark when its brightest channel is under
                                      ' 100; for example (90, 90, 90) counts and (120, 40, 40)
                                      ' does not.
                                      If Math.Max(c.R, Math.Max(c.G, c.B)) < 100 Then n += 1
                                  Next
                              Next
                              Return n
                          End Using
                      End Function)
    End Function

    ''' <summary>Grid fonts: the report grids' default, 굴림 10, shows its text in the settings dialog's sample grid at
    ''' once and, saved, in a report's grid; the largest size offered, 25, shows in the slip grids' sample.</summary>
    <Fact>
    Public Sub GridFontSizesShowTheirText()
        App.Main()
        Dim f = OpenModal(Of fmBasicConfig_Program)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuConfig_Program.PerformClick())
        ' Both sizes are kept so they can be written back at the end, since the save below changes
        ' the registry that later tests read.
        Dim sizes = UI.Run(Function() {f.udFontSizeSlipGrid.Value, f.udFontSizeReportGrid.Value})
        UI.Run(Sub()
                   f.TabControl1.SelectedTab = f.TabPage4
                   ' OnClick is protected on Control, so it is called by reflection to raise the
                   ' label's Click as a user's click would; the assertion after it expects the
                   ' report size reset to 10.
                   GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.lbl보고서그리드기본값, {EventArgs.Empty})
                   f.udFontSizeSlipGrid.Value = 25
               End Sub)
        Assert.Equal(10D, UI.Run(Function() f.udFontSizeReportGrid.Value))
        ' More than 20 dark pixels in the header row is taken as the captions having been drawn.
        Assert.True(CaptionPixels(f.fGridFontTest2) > 20)
        Assert.True(CaptionPixels(f.fGridFontTest) > 20)
        UI.Run(Sub() f.btnSave.PerformClick())
        WaitClosed(f)
        ' The report opens as an MDI child through App.Open, not as a modal window, so no
        ' WaitClosed is needed before working on it.
        Dim report = App.Open(Of fmSlipResultMechMonth)(Sub(m) m.mnu품목별월간일별매출집계표.PerformClick())
        UI.Run(Sub() report.btnResult.PerformClick())
        ' The report grid must use the saved size of 10.
        Assert.Equal(10.0F, UI.Run(Function() report.fGrid.Font.Size))
        Assert.True(CaptionPixels(report.fGrid) > 20)
        UI.Run(Sub() report.Close())
        ' The sizes as they were, for the tests that follow.
        modGlobalFunction.Reg_Set_Value("SOFTWARE", modGlobalVal.REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTSIZE", CStr(sizes(0)))
        modGlobalFunction.Reg_Set_Value("SOFTWARE", modGlobalVal.REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", CStr(sizes(1)))
    End Sub

    <Fact>
    Public Sub LoginWindowStoresServerPortAndDatabaseForTheNextConnection()
        App.Main()
        ' A double-click on a label of the login window, as the user gives it.
        Dim dblClick = Sub(f As fmLogin, label As Control) f.BeginInvoke(New MethodInvoker(Sub() GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(label, {EventArgs.Empty})))
        ' The test gets a login window of its own, which stays open while its labels are
        ' double-clicked.
        Dim lw = UI.Run(Function()
                               Dim l As New fmLogin
                               l.Show()
                               Return l
                           End Function)
        Try
            UI.Run(Sub() dblClick(lw, lw.lbl서버주소))
            Dim path = WaitFor(Of fmChangeDbPath)()
            UI.Run(Sub()
                       path.txtChangeDbPath.Text = "127.0.0.1"
                       path.txtChangeDbPort.Text = "49512"
                       path.btnSave.PerformClick()
                   End Sub)
            WaitClosed(path)
            Assert.Equal("127.0.0.1", Reg("DATABASEPATH"))
            Assert.Equal("49512", Reg("DATABASEPORT"))
            Assert.Equal("127.0.0.1,49512", modDatabase.SqlConnectString.DataSource)
            UI.Run(Sub() dblClick(lw, lw.lblDbName))
            Dim name = WaitFor(Of fmChangeDbName)()
            UI.Run(Sub()
                       ' The name is typed in lower case; the assertions below expect it stored
                       ' and used in upper case.
                       name.txtChangeDbName.Text = App.TestDatabase.ToLowerInvariant()
                       name.btnSave.PerformClick()
                   End Sub)
            WaitClosed(name)
            Assert.Equal(App.TestDatabase.ToUpperInvariant(), Reg("DATABASENAME"))
            Assert.Equal(App.TestDatabase.ToUpperInvariant(), modDatabase.SqlConnectString.InitialCatalog)
            ' DbConnectStatus must be true, so the program connected with the settings just saved.
            Assert.True(modGlobalVal.DbConnectStatus)
        Finally
            ' The login window is disposed and the admin logs in again, so later tests have the
            ' usual session.
            UI.Run(Sub() lw.Dispose())
            Assert.True(LogIn(AdminId, "1111"))
        End Try
    End Sub

    <Fact>
    Public Sub FullBackupWritesTheFileTheCodeNames()
        App.Main()
        ' The backup file's path under the program's startup folder; it is deleted first so the
        ' size check can only pass if this backup wrote it.
        Dim file = IO.Path.Combine(Application.StartupPath, "DBBACKUP", "DBBACKUP.DAT")
        IO.File.Delete(file)
        Dim f = OpenModal(Of fmDBDeviceConfig)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuConfig_DbBackup.PerformClick())
        UI.Messages.Clear()
        UI.Run(Sub() f.btnFullBackup.PerformClick())
        Assert.Equal({"전체 백업이 성공하였습니다."}, UI.Messages.ToArray())
        Assert.True(New IO.FileInfo(file).Length > 0)
        ' Dropping the backup device is expected to close the window, which WaitClosed then waits
        ' for.
        UI.Run(Sub() f.btnDropBackupDevice.PerformClick())
        WaitClosed(f)
    End Sub

    <Fact>
    Public Sub DatabaseInitEmptiesTablesBehindTheSystemPassword()
        App.Main()
        ' One row is seeded in each of the two tables, so finding them empty shows the delete
        ' buttons did their work.
        Rows("INSERT INTO TBL_GDS (GDS_CODE, GDS_STATUS, GDS_NAME) VALUES (987654, 0, '초기화')")
        Rows("INSERT INTO TBL_SLIP_MONEY_IN (SLIP_DATE, SLIP_ID) VALUES ('2026-01-02', 1)")
        ' A wrong password closes the gate without opening the init window.
        Dim gate = OpenModal(Of fmSystemPassword)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuAdmin_DatabaseInit.PerformClick())
        UI.Run(Sub()
                   gate.TextBox1.Text = "wrong"
                   ' A plain click is enough here, because a wrong password only closes the gate
                   ' and opens nothing.
                   gate.Button1.PerformClick()
               End Sub)
        WaitClosed(gate)
        Assert.False(UI.Run(Function() Application.OpenForms.OfType(Of fmDatabaseInit)().Any()))
        ' The right one closes the gate and opens fmDatabaseInit.
        gate = OpenModal(Of fmSystemPassword)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuAdmin_DatabaseInit.PerformClick())
        UI.Run(Sub()
                   gate.TextBox1.Text = " <system_password> "
                   ' The click is posted because with the right password it opens fmDatabaseInit
                   ' and does not return while that window is shown; the gate closes only after
                   ' the init window does.
                   gate.BeginInvoke(New MethodInvoker(Sub() gate.Button1.PerformClick()))
               End Sub)
        Dim init = WaitFor(Of fmDatabaseInit)()
        UI.Messages.Clear()
        UI.Run(Sub()
                   init.btnDel_GDS.PerformClick()
                   init.btnDel_SLIP_MONEY_IN.PerformClick()
                   init.Close()
               End Sub)
        WaitClosed(init)
        WaitClosed(gate)
        ' Each delete button must report success once, two messages in all.
        Assert.Equal(2, UI.Messages.Where(Function(m) m = "삭제 성공 하였습니다.").Count())
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM TBL_GDS")))
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM TBL_SLIP_MONEY_IN")))
    End Sub

    <Fact>
    Public Sub DailyReportsOfOneDayAreListedAndReadBack()
        App.Main()
        ' Two titles saved on the same day, so the list for that day must show both.
        Dim titles = {Unique("일지 "), Unique("일지 ")}
        For Each title In titles
            Dim f = OpenModal(Of fmDailyReport)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuSlipJob_DailyReport.PerformClick())
            UI.Run(Sub()
                       f.txtSlipTitle.Text = title
                       f.rTxt.Text = "한 일 " & title
                       f.btnSave.PerformClick()
                   End Sub)
            WaitClosed(f)
            ' 'user' is the admin account's ID, under whose session the reports are saved.
            Assert.Equal("한 일 " & title, Scalar("SELECT DAYREPORT_CONTENT FROM TBL_DAYREPORT WHERE DAYREPORT_TITLE = @p0 AND EMP_ID = 'user'", title))
        Next
        Dim list = OpenModal(Of fmDailyReportList)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuSlipJob_DailyReportList.PerformClick())
        UI.Run(Sub()
                   ' Today's date is picked because both reports were saved today.
                   list.mcDate.SetDate(Date.Today)
                   ' fGrid is a non-public property of the list window, so it is read by
                   ' reflection.
                   Dim g = CType(list.GetType().GetProperty("fGrid", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(list), C1.Win.C1FlexGrid.C1FlexGrid)
                   For Each title In titles
                       ' FindRow returns -1 when nothing matches, so a title missing from the list
                       ' fails the assertion below; here the match is case-sensitive, whole-cell
                       ' and without wrapping.
                       g.Row = g.FindRow(title, 1, g.Cols("DAYREPORT_TITLE").Index, True, True, False)
                       Assert.True(g.Row >= 1, title & " not listed")
                       ' The grid's click handler is what loads the picked report's title and
                       ' content into the window.
                       Press(list, "fGrid_Click")
                       Assert.Equal(title, list.lblSlipTitle.Text)
                       Assert.Equal("한 일 " & title, list.rTxt.Text)
                   Next
                   list.btnExit.PerformClick()
               End Sub)
        WaitClosed(list)
    End Sub

    <Fact>
    Public Sub UpdateHistoryShowsAtLoginAndFromHelp()
        App.Main()
        ' "0" turns automatic showing on, so the history window appears when the login window
        ' opens.
        modGlobalFunction.Reg_Set_Value("SOFTWARE", modGlobalVal.REGKEY_APPNAME, "NOAUTOVIEW_UPDATE_HISTORY", "0")
        Dim lw As fmLogin = Nothing
        ' The login window is created in a call posted to the main window, because opening it
        ' shows fmUpdateHistory modally; lw is set inside that call and used later.
        UI.Run(Sub() LightERP.My.MyProject.Forms.fmMain.BeginInvoke(New MethodInvoker(Sub()
                                                                                   lw = New fmLogin
                                                                                   lw.Show()
                                                                               End Sub)))
        Dim h = WaitFor(Of fmUpdateHistory)()
        UI.Run(Sub()
                   Assert.NotEqual("", h.rtxtBox.Text)
                   h.chkNoAutoView.Checked = True
                   ' Setting Checked from code does not raise Click, so the handler is run by
                   ' Press; the registry value is expected to read "1" afterwards.
                   Press(h, "chkNoAutoView_Click")
                   h.btnExit.PerformClick()
               End Sub)
        WaitClosed(h)
        Assert.Equal("1", Reg("NOAUTOVIEW_UPDATE_HISTORY"))
        UI.Run(Sub() lw.Dispose())
        Assert.True(LogIn(AdminId, "1111"))
        ' From the Help menu the history still opens, even with automatic showing turned off.
        h = OpenModal(Of fmUpdateHistory)(Sub() LightERP.My.MyProject.Forms.fmMain.mnuHelp_UpdateHistory.PerformClick())
        UI.Run(Sub() h.btnExit.PerformClick())
        WaitClosed(h)
    End Sub

    <Fact>
    Public Sub ScreensWithoutCodeOpenFromTheMenuAndClose()
        ' m is the main window that App.Main returns; its menu items open every screen below.
        Dim m = App.Main()
        ' Four modal screens are opened and closed one at a time; each must close before the next
        ' opener runs.
        For Each opener In New Func(Of Form)() {
                Function() OpenModal(Of fmInfoClientMech)(Sub() m.mnuBaseInfo_ClientMech.PerformClick()),
                Function() OpenModal(Of fmSlipEstimate)(Sub() m.mnuSlipJob_Estimate.PerformClick()),
                Function() OpenModal(Of fmSlipTaxInvoiceNormal)(Sub() m.mnuSlipJob_TaxInvoice.PerformClick()),
                Function() OpenModal(Of fm코드관리)(Sub() m.mnuBaseInfo_Code.PerformClick())}
            Dim f = opener()
            UI.Run(Sub() f.Close())
            WaitClosed(f)
        Next
        ' These three open as MDI children of the main window instead of modal dialogs.
        Dim ret = App.Open(Of fmSlipReturnNorravia)(Sub(x) x.mnuSlipJob_ReturnNorravia.PerformClick())
        Dim del = App.Open(Of fmSlipDeleteRequest)(Sub(x) x.mnuSlipJob_DeleteRequest.PerformClick())
        Dim msg = App.Open(Of fmMessenger)(Sub(x) x.mnuAdmin_Messenger.PerformClick())
        UI.Run(Sub()
                   ret.Close()
                   del.Close()
                   ' The messenger is closed through its own 종료 menu item instead of Close.
                   msg.종료ToolStripMenuItem.PerformClick()
                   ' DoEvents handles the pending close messages, so MdiChildren no longer lists
                   ' the three windows when it is checked.
                   Application.DoEvents()
                   Assert.Empty(m.MdiChildren.Where(Function(c) c Is ret OrElse c Is del OrElse c Is msg))
               End Sub)
    End Sub

End Class
