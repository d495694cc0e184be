Imports System.Reflection
Imports main
Imports Xunit

''' <summary>
''' The main window's pages as its menus open them, on the stored items of an account the test made.
''' </summary>
Public Class pagesTests
    Implements IDisposable

    ''' <summary>
    ''' The program's own handler logs and goes on; so do the tests.
    ''' </summary>
    Public Sub New()
        AddHandler Application.ThreadException, AddressOf OnError
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Application.ThreadException, AddressOf OnError
        general.CURRENT_USER = Nothing
        ' Dialogs opened after the test have no main window to sit on.
        dlg.dialog.MAINFORM = Nothing
    End Sub

    Private Sub OnError(sender As Object, e As Threading.ThreadExceptionEventArgs)
    End Sub

    ''' <summary>
    ''' Clicks the named button of the dialog named form once the dialog is on screen.
    ''' </summary>
    Private Shared Sub Answer(form As String, button As String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(o) o.Name = form AndAlso o.Visible)
                               If d Is Nothing Then Return
                               t.Dispose()
                               CType(d.Controls.Find(button, True)(0), ctrl.btn).PerformClick()
                           End Sub
        t.Start()
    End Sub

    <Fact>
    Sub ReportListsStoredItemsAndItsToolsActOnThem()
        Dim email = "report@example.com"
        Dim ad = New db.db_ads.collection(email).SaveFile(New db.db_ads.item With {.name = "Summer sale", .active = True, .ads = New List(Of String) From {"Cheap"}, .bumptext = New List(Of String) From {"up"}})
        Dim schedule = New db.db_schedule.collection(email).SaveFile(New db.db_schedule.item With {.name = "Morning", .active = True})
        Dim reports As New db.db_report.collection(email)
        reports.SaveFile(New db.db_report.item(db.db_report.icon.Critical, db.db_report.action.post, "Error Code : 2", Nothing, Nothing, "t1", "Cars", ad.key, ad.name))
        reports.SaveFile(New db.db_report.item(db.db_report.icon.Tick, db.db_report.action.info, "Schedule paused", schedule.key, schedule.name))
        Using f = mainTests.OpenMain(email)
            Dim report = f.frmReport
            mainTests.WaitFor(Function() report.lv.Items.Count = 2)
            Dim adrow = report.lv.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(6).Text = "Summer sale")
            Assert.Equal({"post", "", "Cars", "Summer sale", "Facebook interface updated"}, {3, 4, 5, 6, 7}.Select(Function(c) adrow.SubItems(c).Text))

            ' Schedule delete, on the schedule's row: the schedule goes, and so does its queued run.
            ScheduleManager.ScheduleManagerFunc.Create(Now.AddHours(1), email, schedule.key, Nothing)
            Dim dir = gen.general.generalFunc.UserAppDataDir() & "\data\schedule"
            Dim queued = Function() If(IO.Directory.Exists(dir), IO.Directory.GetFiles(dir, "*" & schedule.key & ".queue", IO.SearchOption.AllDirectories).Length, 0)
            mainTests.WaitFor(Function() queued() = 1)
            report.lv.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(4).Text = "Morning").Selected = True
            report.btnTools.PerformClick()
            mainTests.WaitFor(Function() report.btn_schedule_delete.Enabled)
            Assert.False(report.btn_ads_edit.Enabled)
            Answer("frmMsgBox", "PrimaryButton")
            report.btn_schedule_delete.PerformClick()
            mainTests.WaitFor(Function() New db.db_schedule.collection(email).GetFile(schedule.key, True) Is Nothing AndAlso queued() = 0)

            ' Ads edit, on the ad's row: the ad's editor opens with the ad.
            report.lv.SelectedItems.Clear()
            adrow.Selected = True
            mainTests.WaitFor(Function() Not report.pnlTools.Visible)
            report.btnTools.PerformClick()
            mainTests.WaitFor(Function() report.btn_ads_edit.Enabled)
            Assert.False(report.btn_schedule_delete.Enabled)
            report.btn_ads_edit.PerformClick()
            mainTests.WaitFor(Function() f.frmAdsEditor IsNot Nothing AndAlso f.frmAdsEditor.txtTitle.Text = "Summer sale")
            Assert.Same(f.frmAdsEditor, f.ActiveMdiChild)
        End Using
    End Sub

    <Fact>
    Sub BumpRaisesTheDayBumpCount()
        Dim email = "bump@example.com"
        Call New db.db_posthistory.collection(email).SaveFile(New db.db_posthistory.item(db.db_posthistory.target_type.group, db.db_posthistory.ads_type.text, "2001_1", "2001_1", "2001", "Cars", "a1", "Summer sale", "s1", "Morning"))
        Using f = mainTests.OpenMain(email)
            f.btnHistory.PerformClick()
            mainTests.WaitFor(Function() f.frmHistory IsNot Nothing AndAlso f.frmHistory.lv.Items.Count = 1)
            f.frmHistory.lv.Items(0).Checked = True
            Answer("frmHistoryControl", "btnSave")
            f.frmHistory.btnBump.PerformClick()
            mainTests.WaitFor(Function() If(New db.db_postcount.collection(email).GetFile(Format(Now, "yyyyMMdd"), True)?.bump, 0) = 1)
        End Using
    End Sub

    <Fact>
    Sub HtmlLogListsStoredEntries()
        Dim html As New db.db_html.collection()
        html.DeleteAll(True)
        html.SaveFile(New db.db_html.item("Post fail", "<b>No</b> composer", "<html></html>", Nothing))
        html.SaveFile(New db.db_html.item("Bump fail", "No comment box", "<html></html>", Nothing))
        Using f = mainTests.OpenMain("log@example.com")
            f.Launch(f.frmLog)
            mainTests.WaitFor(Function() f.frmLog.Tag Is Nothing)
            f.frmLog.btnShowHTMLReport.PerformClick()
            mainTests.WaitFor(Function() f.frmLog.lv.Items.Count = 2)
            Assert.Equal({"[Bump fail] No comment box", "[Post fail] No composer"}, f.frmLog.lv.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text).OrderBy(Function(t) t))
        End Using
    End Sub

    <Fact>
    Sub ColumnClickSortsTheGroups()
        Dim email = "group@example.com"
        Dim groups As New db.db_groupads.collection(email)
        For Each g In {"Toys", "Cars", "Food"}
            groups.SaveFile(New db.db_groupads.item(g, groups.GetFileCount()))
        Next
        Using f = mainTests.OpenMain(email)
            f.btnAds.PerformClick()
            mainTests.WaitFor(Function() f.frmAds IsNot Nothing AndAlso f.frmAds.Tag Is Nothing)
            f.Launch(f.frmManageGroup)
            f.frmManageGroup.mysender = f.frmAds
            Dim lv = f.frmManageGroup.lv
            mainTests.WaitFor(Function() lv.Items.Count = 3)
            Assert.Equal({"Toys", "Cars", "Food"}, lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            GetType(ListView).GetMethod("OnColumnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(lv, {New ColumnClickEventArgs(0)})
            Assert.Equal({"Cars", "Food", "Toys"}, lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        End Using
    End Sub
End Class
