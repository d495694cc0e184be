Imports System.IO
Imports System.Reflection
Imports main
Imports Xunit

''' <summary>
''' The program as it starts and as its main window opens its pages, with the guest service stand-in
''' on the address main.exe.config gives.
''' </summary>
Public Class mainTests
    Inherits pageTests

    ''' <summary>
    ''' Pumps the window messages until done holds, at most 30 seconds.
    ''' </summary>
    Friend Shared Sub WaitFor(done As Func(Of Boolean))
        Dim deadline = Now.AddSeconds(30)
        While Not done() AndAlso Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.True(done())
    End Sub

    ''' <summary>
    ''' A click on the list's column header, as the user makes it.
    ''' </summary>
    Friend Shared Sub ClickColumn(lv As ListView, column As Integer)
        GetType(ListView).GetMethod("OnColumnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(lv, {New ColumnClickEventArgs(column)})
    End Sub

    Private Shared Function Controls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Controls(c)))
    End Function

    ''' <summary>
    ''' Waits for a dialog the program's own thread shows, types text into it and clicks button, on
    ''' that thread. Returns the message the dialog showed.
    ''' </summary>
    Private Shared Function Answer(name As String, button As String, Optional text As String = Nothing) As String
        Dim msg As String = Nothing
        Dim done As Boolean = False
        Dim deadline = Now.AddSeconds(30)
        While Not done AndAlso Now < deadline
            Threading.Thread.Sleep(100)
            Dim f As Form = Nothing
            Try
                f = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(o) o.Name = name AndAlso o.Visible)
            Catch ex As InvalidOperationException
            End Try
            If f IsNot Nothing Then f.Invoke(New MethodInvoker(
                Sub()
                    Dim b = Controls(f).OfType(Of ctrl.btn).FirstOrDefault(Function(x) x.Visible AndAlso x.Text = button)
                    If b Is Nothing Then Return
                    If text IsNot Nothing Then Controls(f).OfType(Of TextBox).First().Text = text
                    msg = CStr(f.GetType().GetField("msg", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                    done = True
                    b.PerformClick()
                End Sub))
        End While
        Assert.True(done)
        Return msg
    End Function

    Friend Shared Function OpenMain(email As String) As frmMain
        general.CURRENT_USER = New fb.login.loginFunc.user("1001", "Ann", email, Now.AddDays(30), Nothing, "secret")
        general.SaveUserInfo(general.CURRENT_USER)
        For Each d In {"report", "schedule", "posthistory"}
            gen.IO.ioFunc.CreateDirectory(gen.general.generalFunc.UserAppDataDir() & "\data\" & email & "\" & d)
        Next
        Dim f As New frmMain()
        f.Show()
        WaitFor(Function() f.frmReport IsNot Nothing AndAlso f.frmReport.Tag Is Nothing)
        Return f
    End Function

    <Fact>
    Sub StartRefusesAnInvalidProductKey()
        gen.setting.settingFunc.ProductKey = Nothing
        general.MAINFORM = Nothing
        dlg.dialog.MAINFORM = Nothing
        Dim t As New Threading.Thread(Sub()
                                          Try
                                              Call New main.My.MyApplication().Run(New String() {})
                                          Catch ex As Exception
                                          End Try
                                      End Sub)
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.Start()

        Assert.Equal("Product Key", Answer("frmInputBox", "OK", "AAAA-BBBB-CCCC"))
        Assert.Equal("Invalid product key.", Answer("frmMsgBox", "OK"))
        ' It asks again. With the service gone, the start ends on the failed call before any main window.
        server.Stop()
        Answer("frmInputBox", "OK", "AAAA-BBBB-CCCC")
        Assert.True(t.Join(30000))
        Assert.Null(gen.setting.settingFunc.ProductKey)
        Assert.Null(general.MAINFORM)
    End Sub

    <Fact>
    Sub MainWindowOpensEachLeftMenuPage()
        Using f = OpenMain("ann@example.com")
            For Each page In {New With {.button = f.btnHistory, .form = New Func(Of Form)(Function() f.frmHistory)},
                              New With {.button = f.btnSchedule, .form = New Func(Of Form)(Function() f.frmSchedule)},
                              New With {.button = f.btnAds, .form = New Func(Of Form)(Function() f.frmAds)},
                              New With {.button = f.btnTarget, .form = New Func(Of Form)(Function() f.frmTarget)},
                              New With {.button = f.btnSetting, .form = New Func(Of Form)(Function() f.frmSetting)},
                              New With {.button = f.btnReport, .form = New Func(Of Form)(Function() f.frmReport)}}
                page.button.PerformClick()
                WaitFor(Function() page.form.Invoke() IsNot Nothing AndAlso page.form.Invoke().Tag Is Nothing AndAlso Not f.frmLoading.Visible)
                Assert.Same(page.form.Invoke(), f.ActiveMdiChild)
            Next
            ' Errors in the program's own code; under Mono the user32 calls of LoadBaseUI fail (README),
            ' and Mono's layout throws at times on its own.
            Assert.Empty(errors.Where(Function(e) Not TypeOf e Is EntryPointNotFoundException AndAlso
                                          {"main.", "gen.", "db.", "ctrl.", "dlg.", "fb."}.Any(Function(n) e.StackTrace.Contains("at " & n))))
        End Using
    End Sub

    <Fact>
    Sub LoginIsRefusedWithoutAnExpiryAhead()
        ' An account the Facebook stand-in knows; the guest stand-in gives no account an expiry.
        Dim fbdir = Environment.GetEnvironmentVariable("FB_DATA")
        File.WriteAllText(Path.Combine(fbdir, "facebook.xml"), "<facebook><account email='bob@example.com' pass='pw' id='1002' name='Bob'/></facebook>")
        general.CURRENT_USER = Nothing
        Using f As New frmMain()
            f.Show()
            WaitFor(Function() f.frmLogin IsNot Nothing AndAlso f.frmLogin.Visible)
            For Each attempt In {({"wrong", "Login fail"}), ({"pw", "Fail to get expired date"})}
                f.frmLogin.cboEmail.Text = "bob@example.com"
                f.frmLogin.txtPassword.Text = attempt(0)
                f.frmLogin.btnLogin.PerformClick()
                WaitFor(Function() f.frmLogin.btnLogin.Enabled AndAlso f.frmLogin.noti.Visible AndAlso f.frmLogin.noti.Title = attempt(1))
            Next
            Assert.True(f.frmLogin.Visible)
            Assert.Null(general.CURRENT_USER)
        End Using
    End Sub

    <Fact>
    Sub SimulationListsWhenPostsRun()
        ' Two ads to one target ten minutes apart, run each hour from 8:00 until 9:30; a sleep from
        ' 9:00 to 9:15 holds back the second run.
        Dim start = Today.AddHours(8)
        Using f = OpenMain("sim@example.com")
            Call New db.db_schedule.collection("sim@example.com").SaveFile(New db.db_schedule.item With {
                .name = "Morning", .active = True, .action = db.db_schedule.actiontype.post, .start = start, .expired = start.AddMinutes(90),
                .ads = New List(Of String) From {"a1", "a2"}, .target = New List(Of String) From {"t1"}, .post_delay = 10,
                .restart_every = 1, .restart_every_type = db.db_schedule.timetype.hours,
                .sleep = New List(Of db.db_schedule.sleep) From {New db.db_schedule.sleep(60, 75)}})
            f.btnSchedule.PerformClick()
            WaitFor(Function() f.frmSchedule IsNot Nothing AndAlso f.frmSchedule.lv.Items.Count = 1)
            f.frmSchedule.lv.Items(0).Selected = True
            f.frmSchedule.btnSimulation.PerformClick()
            WaitFor(Function() f.frmScheduleSimulation IsNot Nothing AndAlso f.frmScheduleSimulation.lv.Items.Count > 0)
            Assert.Equal({0, 10, 75, 85}.Select(Function(m) gen.general.generalFunc.DateFormat(start.AddMinutes(m), gen.general.generalFunc.DateFormatType.DateTime, "")),
                         f.frmScheduleSimulation.lv.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
        End Using
    End Sub
End Class
