Imports System.Threading

''' <summary>
''' Runs the program's forms on one UI thread, as the program does, and answers the message boxes they show
''' (Mono's MessageBoxForm) so that no test hangs on a modal box. Each box's text is kept in Messages.
''' </summary>
Public Module UI
    Private host As Form
    Private ReadOnly started As New ManualResetEvent(False)
    Private ReadOnly work As New Queue(Of Action)
    Private ReadOnly handled As New HashSet(Of Form)
    ''' <summary>Texts of the message boxes shown, oldest first.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Buttons to press on the next message boxes ("Yes", "No", "OK", "Cancel"); when empty, Yes or OK.</summary>
    Public ReadOnly Answers As New Queue(Of String)
    ''' <summary>Called for every other form that opens modally (e.g. fmLogin at the start); returns whether it dealt with it.</summary>
    Public DialogHandler As Func(Of Form, Boolean)

    Public Sub Run(action As Action)
        Run(Of Object)(Function()
                           action()
                           Return Nothing
                       End Function)
    End Sub

    ''' <summary>Runs f on the UI thread (Mono's Control.Invoke would run it on the calling thread) and waits for it.</summary>
    Public Function Run(Of T)(f As Func(Of T)) As T
        If host Is Nothing Then Start()
        Dim result As T, err As Exception = Nothing, done As New ManualResetEvent(False)
        SyncLock work
            work.Enqueue(Sub()
                             Try
                                 result = f()
                             Catch ex As Exception
                                 err = ex
                             End Try
                             done.Set()
                         End Sub)
        End SyncLock
        If Not done.WaitOne(TimeSpan.FromSeconds(90)) Then Throw New TimeoutException("the UI did not finish; messages: " & String.Join(" | ", Messages))
        If err IsNot Nothing Then Throw New Exception(err.ToString())
        Return result
    End Function

    Private Sub Start()
        Dim th As New Thread(Sub()
                                 host = New Form With {.ShowInTaskbar = False, .Size = New Drawing.Size(1, 1)}
                                 Dim tm As New System.Windows.Forms.Timer With {.Interval = 50}
                                 AddHandler tm.Tick, AddressOf Tick
                                 tm.Start()
                                 Dim answer As New System.Windows.Forms.Timer With {.Interval = 50}
                                 AddHandler answer.Tick, AddressOf AnswerBoxes
                                 answer.Start()
                                 AddHandler host.Load, Sub() started.Set()
                                 Application.Run(host)
                             End Sub)
        th.SetApartmentState(ApartmentState.STA)
        th.IsBackground = True
        th.Start()
        started.WaitOne()
    End Sub

    ''' <summary>Starts the next piece of a test's work; Mono fires no tick of a timer whose handler still runs (in a modal loop).</summary>
    Private Sub Tick(sender As Object, e As EventArgs)
        Dim a As Action = Nothing
        SyncLock work
            If work.Count > 0 Then a = work.Dequeue()
        End SyncLock
        If a IsNot Nothing Then a()
    End Sub

    ''' <summary>Answers each new box and dialog through a posted call, so that a box it opens in turn is answered too.</summary>
    Private Sub AnswerBoxes(sender As Object, e As EventArgs)
        handled.RemoveWhere(Function(x) x.IsDisposed)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse handled.Contains(f) Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                handled.Add(f)
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                Dim want As String = If(Answers.Count > 0, Answers.Dequeue(), "")
                Dim buttons = f.Controls.OfType(Of Button)().ToList()
                Dim b = buttons.FirstOrDefault(Function(x) x.Text.Replace("&", "") = want)
                If b Is Nothing Then b = buttons.FirstOrDefault(Function(x) x.Text.Replace("&", "") = "Yes" OrElse x.Text.Replace("&", "") = "OK")
                If b Is Nothing Then b = buttons.First()
                host.BeginInvoke(New MethodInvoker(AddressOf b.PerformClick))
            ElseIf f.Modal AndAlso f.Enabled AndAlso DialogHandler IsNot Nothing Then
                handled.Add(f)
                host.BeginInvoke(New MethodInvoker(Sub() If Not DialogHandler(f) Then handled.Remove(f)))
            End If
        Next
    End Sub
End Module

''' <summary>
''' Starts the program as its start does (fmMain's Load connects and shows fmLogin) against the test database,
''' logging in as the seed user user through the login window. The database name comes from LIGHTERP_TEST_DB.
''' </summary>
Public Module App
    Public ReadOnly TestDatabase As String = If(Environment.GetEnvironmentVariable("LIGHTERP_TEST_DB"), "LIGHTERP_TEST")

    Public Sub UseTestDatabase()
        LightERP.modGlobalFunction.Reg_Set_Value("SOFTWARE", LightERP.modGlobalVal.REGKEY_APPNAME, "DATABASENAME", TestDatabase)
        LightERP.modGlobalFunction.Reg_Set_Value("SOFTWARE", LightERP.modGlobalVal.REGKEY_APPNAME, "NOAUTOVIEW_UPDATE_HISTORY", "1")
        Dim dir = Application.StartupPath
        IO.File.Copy(IO.Path.Combine(dir, "new.rtf"), IO.Path.Combine(dir, "old.rtf"), True)
    End Sub

    ''' <summary>Shows fmMain once, logged in as user; returns it.</summary>
    Public Function Main() As LightERP.fmMain
        Return UI.Run(Function()
                          If LightERP.My.MyProject.Forms.fmMain.Visible Then Return LightERP.My.MyProject.Forms.fmMain
                          UseTestDatabase()
                          ' The stand-in makes a missing database on the first login, which can take longer than the program waits.
                          Using warmUp As New SqlClient.SqlConnection("Data Source=127.0.0.1,49512;Initial Catalog=" & TestDatabase & ";User ID=sa;Password=x;Connect Timeout=120")
                              warmUp.Open()
                          End Using
                          UI.DialogHandler = Function(f)
                                                 Dim login = TryCast(f, LightERP.fmLogin)
                                                 If login Is Nothing Then Return False
                                                 If Not login.btnLogin.Enabled Then login.btnExit.PerformClick() : Return True
                                                 login.txtID.Text = "user"
                                                 login.txtPassword.Text = "1111"
                                                 login.btnLogin.PerformClick()
                                                 Return True
                                             End Function
                          LightERP.My.MyProject.Forms.fmMain.Show()
                          Return LightERP.My.MyProject.Forms.fmMain
                      End Function)
    End Function

    ''' <summary>Opens a screen through one of fmMain's menu handlers and returns the MDI child it opened.</summary>
    Public Function Open(Of T As Form)(menu As Action(Of LightERP.fmMain)) As T
        Dim m = Main()
        Return UI.Run(Function()
                          menu(m)
                          Application.DoEvents()
                          Return m.MdiChildren.OfType(Of T)().First()
                      End Function)
    End Function
End Module
