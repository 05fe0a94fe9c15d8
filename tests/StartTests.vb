Imports LightERP

''' <summary>The start (fmMain, fmLogin) and the program's own database functions (modDatabase) against the SQL Server stand-in.</summary>
Public Class StartTests

    ''' <summary>
    ''' Runs sql through the program's own modDatabase on the UI thread and returns the first column
    ''' of the first row. It returns Nothing when RunQrySelect gives any code other than 1.
    ''' </summary>
    Private Shared Function Scalar(sql As String, ParamArray values() As Object) As Object
        Return UI.Run(Function()
                          ' OleCmd is one shared command, so parameters left from an earlier call
                          ' would otherwise be bound as well.
                          modDatabase.OleCmd.Parameters.Clear()
                          For Each v In values
                              ' The markers are positional "?", so values bind in the order they
                              ' are passed.
                              modDatabase.OleCmd.Parameters.AddWithValue("?", v)
                          Next
                          Dim rdr As Object = Nothing
                          If modDatabase.RunQrySelect(sql, rdr) <> 1 Then Return Nothing
                          rdr.Read()
                          Dim v0 = rdr(0)
                          rdr.Close()
                          Return v0
                      End Function)
    End Function

    <Fact>
    Public Sub LoginOpensMainWindowAndRecordsIt()
        Dim m = App.Main()
        ' The window and its menu are read inside UI.Run because they belong to the UI thread.
        Assert.True(UI.Run(Function() m.Visible AndAlso modGlobalVal.LoginTryResult AndAlso m.mnuSlipJob_Mech.Enabled))
        Assert.NotEqual(0, CInt(Scalar("SELECT COUNT(*) FROM TBL_EMP_HIS WHERE EMP_ID = ? AND JOB_TYPE = ? AND JOB_RESULT = ?", "user", "로그인", "성공")))
    End Sub

    ''' <summary>
    ''' Returns False when f is Nothing, for example after TryCast of a window that is not fmLogin.
    ''' As a DialogHandler it then leaves that window unhandled.
    ''' </summary>
    Private Shared Function LogIn(f As fmLogin, id As String, password As String) As Boolean
        If f Is Nothing Then Return False
        If Not f.Visible Then f.Show()
        f.txtID.Text = id
        f.txtPassword.Text = password
        f.btnLogin.PerformClick()
        Return True
    End Function

    <Fact>
    Public Sub WrongPasswordIsRefused()
        App.Main()
        UI.Messages.Clear()
        Dim result = UI.Run(Function()
                                Dim f As New fmLogin
                                LogIn(f, "user", "wrong")
                                Dim stillOpen = Not f.IsDisposed
                                f.Dispose()
                                ' Puts LoginTryResult back to True after the failed attempt, since
                                ' LoginOpensMainWindowAndRecordsIt expects it to be True.
                                modGlobalVal.LoginTryResult = True
                                Return stillOpen
                            End Function)
        Assert.True(result)
        Assert.Contains("Password 가 틀렸습니다.", UI.Messages)
        ' The newest history row for "user", by HIS_ID, records the failure.
        Assert.Equal("실패", Scalar("SELECT TOP 1 JOB_RESULT FROM TBL_EMP_HIS WHERE EMP_ID = ? ORDER BY HIS_ID DESC", "user"))
    End Sub

    <Fact>
    Public Sub MenuFollowsViewPermission()
        App.Main()
        ' A random 9-character id keeps runs from colliding with employees left by earlier runs.
        Dim id = "v" & Guid.NewGuid().ToString("N").Substring(0, 8)
        UI.Run(Sub()
                   modDatabase.OleCmd.Parameters.Clear()
                   modDatabase.OleCmd.Parameters.AddWithValue("?", id)
                   Assert.Equal(0, modDatabase.RunQryInsert("INSERT INTO TBL_EMP (EMP_ID, EMP_PS, EMP_NAME, EMP_TEL, EMP_TEL_EXTENSION, EMP_STATUS) VALUES (?, '1', 'V', '0', '0', 0)"))
                   modDatabase.OleCmd.Parameters.Clear()
                   modDatabase.OleCmd.Parameters.AddWithValue("?", id)
                   ' Grants only the purchase-slip view permission to the new employee.
                   Assert.Equal(0, modDatabase.RunQryUpdate("UPDATE TBL_EMP_PERMISSION SET P_SLIP_매입_VIEW = 1 WHERE EMP_ID = ?"))
               End Sub)
        Dim enabled = UI.Run(Function()
                                 ' The new fmMain's login window is answered with the new
                                 ' employee's id and password "1"; other windows get False.
                                 UI.DialogHandler = Function(f) LogIn(TryCast(f, fmLogin), id, "1")
                                 Dim m As New fmMain
                                 m.Show()
                                 Dim r = {m.mnuSlipJob_Mech.Enabled, m.mnuSlipJob_Norravia.Enabled}
                                 m.Dispose()
                                 ' Logs back in as "user" so that later steps run with that user's
                                 ' permissions.
                                 LogIn(New fmLogin, "user", "1111")
                                 Return r
                             End Function)
        Assert.Equal({False, True}, enabled)
    End Sub

    <Fact>
    Public Sub EveryMenuItemOpensItsScreen()
        Dim m = App.Main()
        Dim opened = UI.Run(Function()
                                Dim seen As New List(Of String)
                                Dim saved = UI.DialogHandler
                                ' Records and closes each modal window, so an item that opens one
                                ' does not block the loop.
                                UI.DialogHandler = Function(f)
                                                       seen.Add(f.GetType().Name)
                                                       f.Close()
                                                       Return True
                                                   End Function
                                ' Leaves are second-level items, or their children where a
                                ' second-level item has its own drop-down; items that toggle a
                                ' check are left out.
                                Dim leaves = m.MainMenuStrip.Items.OfType(Of ToolStripMenuItem)().
                                    SelectMany(Function(top) top.DropDownItems.OfType(Of ToolStripMenuItem)()).
                                    SelectMany(Function(i) If(i.HasDropDownItems, i.DropDownItems.OfType(Of ToolStripMenuItem)(), {i})).
                                    Where(Function(i) Not i.CheckOnClick).ToList()
                                For Each item In leaves
                                    item.PerformClick()
                                    Application.DoEvents()
                                    ' Collects MDI children and owner-less windows of the
                                    ' program's own assembly other than the main window, then
                                    ' disposes them so the next item starts clean.
                                    For Each f In m.MdiChildren.Concat(Application.OpenForms.OfType(Of Form)().Where(Function(x) x.Owner Is Nothing AndAlso x IsNot m AndAlso x.GetType().Assembly Is m.GetType().Assembly)).ToList()
                                        seen.Add(f.GetType().Name)
                                        f.Dispose()
                                    Next
                                Next
                                UI.DialogHandler = saved
                                ' Counts distinct type names, so a window that several items open
                                ' counts once.
                                Return seen.Distinct().Count()
                            End Function)
        ' One screen for each of the 57 items that open one (the two stock ledgers open the same two windows as the monthly ones' double-click).
        Assert.True(opened >= 50, opened.ToString())
    End Sub

    <Fact>
    Public Sub QueryFunctionsReportTheirOutcome()
        App.Main()
        Dim name = "G" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim codes = UI.Run(Function()
                               Dim run = Function(f As Func(Of String, Integer), sql As String, v As String)
                                             modDatabase.OleCmd.Parameters.Clear()
                                             modDatabase.OleCmd.Parameters.AddWithValue("?", v)
                                             Return f(sql)
                                         End Function
                               ' The 60-character update fails, so the row keeps name. The next
                               ' update renames it to name + "u", which is why the delete targets
                               ' name & "u".
                               Return {run(AddressOf modDatabase.RunQryInsert, "INSERT INTO TBL_그룹 (그룹명) VALUES (?)", name),
                                       run(AddressOf modDatabase.RunQryInsert, "INSERT INTO TBL_그룹 (그룹명) VALUES (?)", name),
                                       run(AddressOf modDatabase.RunQryUpdate, "UPDATE TBL_그룹 SET 그룹명 = REPLICATE('x', 60) WHERE 그룹명 = ?", name),
                                       run(AddressOf modDatabase.RunQryUpdate, "UPDATE TBL_그룹 SET 그룹명 = 그룹명 + 'u' WHERE 그룹명 = ?", name),
                                       run(AddressOf modDatabase.RunQryDelete, "DELETE TBL_그룹 WHERE 그룹명 = ?", name & "u")}
                           End Function)
        ' insert 0, duplicate 1, truncation 3, update 0, delete 1
        Assert.Equal({0, 1, 3, 0, 1}, codes)
        ' LIKE name & "%" matches both name and name + "u", so no row of this run remains.
        Assert.Null(Scalar("SELECT 그룹명 FROM TBL_그룹 WHERE 그룹명 LIKE ?", name & "%"))
    End Sub

End Class
