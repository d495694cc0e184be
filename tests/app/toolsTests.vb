Imports System.IO
Imports System.Reflection
Imports main
Imports gen.setting
Imports Xunit
Imports tests.mainTests

''' <summary>
''' The main window's own tools and the settings pages, as a user reaches them from frmMain.
''' </summary>
Public Class toolsTests
    Inherits pageTests

    ''' <summary>
    ''' A click on a control that has no PerformClick (panel, link label), as the mouse gives it.
    ''' </summary>
    Friend Shared Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Answers the next message box with its first button (Yes, OK or the caption given there).
    ''' </summary>
    Private Shared Sub Confirm()
        dialogTest.Answer(Of dlg.frmMsgBox)(Sub(b) dialogTest.Find(Of ctrl.btn)(b, "PrimaryButton").PerformClick())
    End Sub

    ''' <summary>
    ''' Opens the settings page, then the sibling page its sidebar button leads to.
    ''' </summary>
    Private Shared Function OpenSettingPage(Of T As Form)(f As frmMain, sidebar As Func(Of frmSetting, ctrl.btn), page As Func(Of T)) As T
        f.btnSetting.PerformClick()
        WaitFor(Function() f.frmSetting IsNot Nothing AndAlso f.frmSetting.Tag Is Nothing AndAlso Not f.frmLoading.Visible)
        sidebar(f.frmSetting).PerformClick()
        WaitFor(Function() page() IsNot Nothing AndAlso page().Tag Is Nothing AndAlso Not f.frmLoading.Visible)
        Return page()
    End Function

    <Fact>
    Sub PlaneIconStartsAndStopsTheScheduleModule()
        ' The program's folder is the test host's here: work.exe and the gen.dll it loads go there.
        Dim files = {"work.exe", "gen.dll"}.Select(Function(n) New With {.from = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, n), .[to] = gen.general.generalFunc.ApplicationDir() & "/" & n}).ToList()
        files.ForEach(Sub(n) File.Copy(n.from, n.to, True))
        ' work.exe keeps its files under its product name, main; the tests under gen's.
        Dim workdir = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/main/"
        Directory.CreateDirectory(workdir)
        Try
            Using f = OpenMain("plane@example.com")
                WaitFor(Function() f.CurrentScheduleMonitorStatus = frmMain.ScheduleMonitorStatus.stop)
                Confirm()
                Click(f.pnlTopIcon)
                WaitFor(Function() f.CurrentScheduleMonitorStatus = frmMain.ScheduleMonitorStatus.run)
                Confirm()
                Click(f.pnlTopIcon)
                Dim stopfile = gen.general.generalFunc.UserAppDataDir() & "\schedule_stop.dat"
                WaitFor(Function() File.Exists(stopfile))
                File.Move(stopfile, workdir & "schedule_stop.dat")
                WaitFor(Function() f.CurrentScheduleMonitorStatus = frmMain.ScheduleMonitorStatus.stop)
            End Using
        Finally
            If gen.general.generalFunc.IsWorkModuleRun() Then File.WriteAllText(workdir & "schedule_stop.dat", "")
            files.ForEach(Sub(n) File.Delete(n.to))
        End Try
    End Sub

    <Fact>
    Sub StartTellsOfANewerVersion()
        ' An automatic update would download from the vendor's own address: only the answer is tried.
        Dim autoupdate As Boolean = settingFunc.AutoUpdate
        settingFunc.AutoUpdate = False
        server.latestversion = "99.0.0.0"
        Try
            Using f = OpenMain("update@example.com")
                WaitFor(Function() f.lblBottomCheckUpdate.Text = "Version 99.0.0.0 available")
            End Using
        Finally
            settingFunc.AutoUpdate = autoupdate
        End Try
    End Sub

    <Fact>
    Sub ExpiryLinkSendsAPaymentForAnInvoice()
        For Each name In {"paymentmethod.xml", "currency.txt"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", name), Path.Combine(datadir, name))
        Next
        ' The accounts the log-in form has kept.
        Dim users = gen.registry.registryFunc.Read(Of String)("account", "user", Nothing, True)
        gen.registry.registryFunc.Write(Of String)("account", "user", "pay@example.com")
        Try
            Using f = OpenMain("pay@example.com")
                Dim key As String = Nothing, price As String = Nothing, payto As String = Nothing, amount As String = Nothing
                Dim rc As Func(Of frmRequestCode) = Function() Application.OpenForms.OfType(Of frmRequestCode).FirstOrDefault()
                ' Options (PayPal, the longest period, USD), then the terms, then the invoice; Pay Later closes it.
                pluginTests.When(Function() rc() IsNot Nothing AndAlso CDbl(rc().capPrice.Tag) > 0,
                       Sub()
                           rc().cboPaymentType.SelectedIndex = 1
                           rc().cboCurrency.Text = "USD - US Dollar"
                           pluginTests.When(Function() rc().capPrice.Text.StartsWith("USD ") AndAlso CDbl(rc().capPrice.Tag) > 0,
                                  Sub()
                                      price = rc().capPrice.Text
                                      rc().btn_next_2.PerformClick()
                                      rc().btn_next_1.PerformClick()
                                      pluginTests.When(Function() rc().p4.Parent.Controls.GetChildIndex(rc().p4) = 0,
                                             Sub()
                                                 key = rc().capPaymentID2.Text
                                                 payto = rc().capAdminName2.Text
                                                 amount = rc().capAmount2.Text
                                                 rc().btn_cancel_4.PerformClick()
                                             End Sub)
                                  End Sub)
                       End Sub)
                Dim deadline = Now.AddSeconds(30)
                pluginTests.When(Function() Now > deadline OrElse key IsNot Nothing, Sub() Application.OpenForms.Cast(Of Form).Where(Function(o) o.Modal).Reverse().ToList().ForEach(Sub(o) o.Close()))
                Click(f.lblExpDate)
                Assert.Equal({"USD 13.10", "USD 13.10", "Example Sdn Bhd"}, {price, amount, payto})
                Dim stored = XElement.Load(Path.Combine(datadir, "payment", key & ".xml"))
                Assert.Equal({"pay@example.com", "2"}, {"email", "paymentunit"}.Select(Function(n) stored.Elements().Single(Function(e) e.Name.LocalName = n).Value))
            End Using
        Finally
            gen.registry.registryFunc.Write(Of String)("account", "user", users)
        End Try
    End Sub

    <Fact>
    Sub SettingSavedIsKeptInTheRegistry()
        Dim old As Integer = settingFunc.HistoryLimit
        settingFunc.HistoryLimit = 1234
        Try
            Using f = OpenMain("setting@example.com")
                f.btnSetting.PerformClick()
                WaitFor(Function() f.frmSetting IsNot Nothing AndAlso f.frmSetting.cboHistory.Value = 1234)
                f.frmSetting.cboHistory.Value = 4321
                f.frmSetting.btnSave.PerformClick()
                WaitFor(Function() f.frmSetting.noti.Visible AndAlso f.frmSetting.noti.Title = "Setting saved")
                Assert.Equal(4321, settingFunc.HistoryLimit)
            End Using
        Finally
            settingFunc.HistoryLimit = old
        End Try
    End Sub

    <Fact>
    Sub BugReportAndInquirySentAreStored()
        Using f = OpenMain("bug@example.com")
            Dim bug = OpenSettingPage(f, Function(s) s.btnReportBug, Function() f.frmReportBug)
            WaitFor(Function() bug.capApplicationVersion.Text = gen.general.generalFunc.ApplicationVersion())
            bug.txtContactEmail.Text = "me@example.com"
            bug.txtTitle.Text = "Crash"
            bug.txtMessage.Text = "It stopped."
            bug.btnSend.PerformClick()
            WaitFor(Function() bug.noti.Visible AndAlso bug.noti.Title = "Bug report sent")

            bug.btnSuggestion.PerformClick()
            WaitFor(Function() f.frmSuggestion IsNot Nothing AndAlso f.frmSuggestion.Tag Is Nothing AndAlso f.frmSuggestion.txtContactEmail.Text = "me@example.com")
            Dim inquiry = f.frmSuggestion
            inquiry.txtTitle.Text = "Price"
            inquiry.txtMessage.Text = "How much?"
            inquiry.btnSend.PerformClick()
            WaitFor(Function() inquiry.noti.Visible AndAlso inquiry.noti.Title = "Inquiry sent")

            For Each sent In {({"bug", "It stopped."}), ({"suggest", "How much?"})}
                Dim stored = XElement.Load(Directory.GetFiles(Path.Combine(datadir, sent(0))).Single())
                Assert.Equal(sent(1), stored.Elements().Single(Function(e) e.Name.LocalName = "msg").Value)
            Next
        End Using
    End Sub

    <Fact>
    Sub EventLogListsAndClearsTheEntries()
        Dim logdir = Path.Combine(datadir, "eventlog")
        Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", "local:" & logdir)
        Try
            Using f = OpenMain("log@example.com")
                gen.general.generalFunc.WriteLog("toolsTests", "Written here", EventLogEntryType.Error)
                Dim log = OpenSettingPage(f, Function(s) s.btnLog, Function() f.frmLog)
                WaitFor(Function() log.btnClear.Enabled AndAlso log.lv.Items.Cast(Of ListViewItem).Any(Function(i) i.SubItems(2).Text = "toolsTests"))
                log.lv.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(2).Text = "toolsTests").Selected = True
                Assert.True(log.pnlDetails.Visible)
                Confirm()
                log.btnClear.PerformClick()
                WaitFor(Function() log.btnReload.Enabled AndAlso log.lv.Items.Count = 0)
            End Using
        Finally
            Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", Nothing)
        End Try
    End Sub

    <Fact>
    Sub ServerNoticeShowsInTheMainWindow()
        File.WriteAllText(Path.Combine(datadir, "notice.xml"),
            "<notice_item xmlns='http://tempuri.org/'><Color>Blue</Color><Title>Sale</Title><Message>Half price.</Message><Duration>0</Duration><Width>300</Width></notice_item>")
        Using f = OpenMain("notice@example.com")
            WaitFor(Function() f.noti.Visible AndAlso f.noti.Title = "Sale")
        End Using
    End Sub

    <Fact>
    Sub TitleButtonsRestoreAndMaximiseTheWindow()
        Using f = OpenMain("window@example.com")
            Dim full = Screen.PrimaryScreen.WorkingArea.Size
            Assert.Equal(full, f.Size)
            f.btnTitleButtonMax.PerformClick()
            Assert.True(f.pnlResizer.Visible)
            Assert.NotEqual(full, f.Size)
            f.btnTitleButtonMax.PerformClick()
            Assert.Equal(full, f.Size)
        End Using
    End Sub
End Class
