Imports main
Imports Xunit
Imports tests.dialogTest
Imports tests.mainTests

''' <summary>
''' The main window's pages as its menus open them, on the stored items of an account the test made.
''' </summary>
Public Class pagesTests
    Inherits pageTests

    <Fact>
    Sub ReportListsStoredItemsAndItsToolsActOnThem()
        Dim email = "report@example.com"
        Dim ad = New db.db_ads.collection(email).SaveFile(New db.db_ads.item With {.name = "Summer sale", .active = True, .ads = New List(Of String) From {"Cheap"}, .bumptext = New List(Of String) From {"up"}})
        Dim schedule = New db.db_schedule.collection(email).SaveFile(New db.db_schedule.item With {.name = "Morning", .active = True})
        Dim reports As New db.db_report.collection(email)
        reports.SaveFile(New db.db_report.item(db.db_report.icon.Critical, db.db_report.action.post, "Error Code : 2", Nothing, Nothing, "t1", "Cars", ad.key, ad.name))
        reports.SaveFile(New db.db_report.item(db.db_report.icon.Tick, db.db_report.action.info, "Schedule paused", schedule.key, schedule.name))
        Call New db.db_target.collection(email).SaveFile(New db.db_target.item(db.db_target.item_type.group, "t1", "Cars", 0))
        Using f = OpenMain(email)
            Dim report = f.frmReport
            WaitFor(Function() report.lv.Items.Count = 2)
            Assert.True(report.lv.Height > 0)
            Dim adrow = report.lv.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(6).Text = "Summer sale")
            Assert.Equal({"post", "", "Cars", "Summer sale", "Facebook interface updated"}, {3, 4, 5, 6, 7}.Select(Function(c) adrow.SubItems(c).Text))

            ' Schedule delete, on the schedule's row: the schedule goes, and so does its queued run.
            ScheduleManager.ScheduleManagerFunc.Create(Now.AddHours(1), email, schedule.key, Nothing)
            Dim dir = gen.general.generalFunc.UserAppDataDir() & "\data\schedule"
            Dim queued = Function() If(IO.Directory.Exists(dir), IO.Directory.GetFiles(dir, "*" & schedule.key & ".queue", IO.SearchOption.AllDirectories).Length, 0)
            WaitFor(Function() queued() = 1)
            report.lv.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(4).Text = "Morning").Selected = True
            report.btnTools.PerformClick()
            WaitFor(Function() report.btn_schedule_delete.Enabled)
            Assert.False(report.btn_ads_edit.Enabled)
            Answer(Of dlg.frmMsgBox)(Sub(d) Find(Of ctrl.btn)(d, "PrimaryButton").PerformClick())
            report.btn_schedule_delete.PerformClick()
            WaitFor(Function() New db.db_schedule.collection(email).GetFile(schedule.key, True) Is Nothing AndAlso queued() = 0)

            ' Ads edit, on the ad's row: the ad's editor opens with the ad.
            report.lv.SelectedItems.Clear()
            adrow.Selected = True
            WaitFor(Function() Not report.pnlTools.Visible)
            report.btnTools.PerformClick()
            WaitFor(Function() report.btn_ads_edit.Enabled)
            Assert.False(report.btn_schedule_delete.Enabled)
            report.btn_ads_edit.PerformClick()
            WaitFor(Function() f.frmAdsEditor IsNot Nothing AndAlso f.frmAdsEditor.txtTitle.Text = "Summer sale")
            Assert.Same(f.frmAdsEditor, f.ActiveMdiChild)

            ' Ads and target delete, on the same row: the open Ads and Target pages list them no more.
            f.btnAds.PerformClick()
            WaitFor(Function() f.frmAds IsNot Nothing AndAlso f.frmAds.lv.Items.Count = 1 AndAlso f.frmAds.btnRefresh.Enabled)
            f.btnTarget.PerformClick()
            WaitFor(Function() f.frmTarget IsNot Nothing AndAlso f.frmTarget.lv.Items.Count = 1 AndAlso f.frmTarget.btnRefresh.Enabled)
            f.btnReport.PerformClick()
            For Each action In {New With {.button = report.btn_ads_delete, .page = CType(f.frmAds.lv, ListView)},
                                New With {.button = report.btn_target_delete, .page = CType(f.frmTarget.lv, ListView)}}
                WaitFor(Function() action.button.Enabled)
                Answer(Of dlg.frmMsgBox)(Sub(d) Find(Of ctrl.btn)(d, "PrimaryButton").PerformClick())
                action.button.PerformClick()
                WaitFor(Function() action.page.Items.Count = 0)
            Next

            ' Sorted by description, a reload shows each entry once.
            ClickColumn(report.lv, 7)
            reports.SaveFile(New db.db_report.item(db.db_report.icon.Tick, db.db_report.action.info, "Waiting for network", Nothing, Nothing))
            WaitFor(Function() report.lv.Items.Count = 3)
            Assert.Equal({"Facebook interface updated", "Schedule paused", "Waiting for network"}, report.lv.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(7).Text))
        End Using
    End Sub

    <Fact>
    Sub BumpRaisesTheDayBumpCount()
        Dim email = "bump@example.com"
        Dim dayBumps = Function() If(New db.db_postcount.collection(email).GetFile(Format(Now, "yyyyMMdd"), True)?.bump, 0)
        Call New db.db_posthistory.collection(email).SaveFile(New db.db_posthistory.item(db.db_posthistory.target_type.group, db.db_posthistory.ads_type.text, "2001_1", "2001_1", "2001", "Cars", "a1", "Summer sale", "s1", "Morning"))
        Using f = OpenMain(email)
            f.btnHistory.PerformClick()
            WaitFor(Function() f.frmHistory IsNot Nothing AndAlso f.frmHistory.lv.Items.Count = 1)
            f.frmHistory.lv.Items(0).Checked = True
            Answer(Of frmHistoryControl)(Sub(d) d.btnSave.PerformClick())
            f.frmHistory.btnBump.PerformClick()
            WaitFor(Function() dayBumps() = 1)
            ' With the day's count at the limit, the next bump stops before the post.
            gen.setting.settingFunc.BumpLimit = 1
            Try
                WaitFor(Function() Not f.frmHistory.pnlWork.Visible AndAlso f.frmHistory.btnRefresh.Enabled)
                f.frmHistory.lv.Items(0).Checked = True
                Answer(Of frmHistoryControl)(Sub(d) d.btnSave.PerformClick())
                f.frmHistory.btnBump.PerformClick()
                WaitFor(Function() f.frmHistory.noti.Title = "Bump limit full" OrElse dayBumps() > 1)
                Assert.Equal(1, dayBumps())
            Finally
                gen.setting.settingFunc.BumpLimit = 300
            End Try
        End Using
    End Sub

    <Fact>
    Sub HtmlLogListsStoredEntries()
        Dim html As New db.db_html.collection()
        html.DeleteAll(True)
        html.SaveFile(New db.db_html.item("Post fail", "<b>No</b> composer", "<html></html>", Nothing))
        html.SaveFile(New db.db_html.item("Bump fail", "No comment box", "<html></html>", Nothing))
        Using f = OpenMain("html@example.com")
            f.Launch(f.frmLog)
            ' The switch to the HTML log takes the click once the event log has loaded.
            WaitFor(Function()
                        If f.frmLog.btnShowHTMLReport.Text = "HTML Log" Then f.frmLog.btnShowHTMLReport.PerformClick()
                        Return f.frmLog.lv.Items.Count = 2
                    End Function)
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
        Using f = OpenMain(email)
            f.btnAds.PerformClick()
            WaitFor(Function() f.frmAds IsNot Nothing AndAlso f.frmAds.Tag Is Nothing)
            f.Launch(f.frmManageGroup)
            f.frmManageGroup.mysender = f.frmAds
            Dim lv = f.frmManageGroup.lv
            WaitFor(Function() lv.Items.Count = 3)
            Assert.Equal({"Toys", "Cars", "Food"}, lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            ' A moved group's place is stored when Back returns to the open Ads page.
            lv.Items(2).Selected = True
            f.frmManageGroup.btnMoveUp.PerformClick()
            f.frmManageGroup.btnCancel.PerformClick()
            WaitFor(Function() groups.GetListOfData().OrderBy(Function(g) g.index).Select(Function(g) g.name).SequenceEqual({"Toys", "Food", "Cars"}))
            Assert.Same(f.frmAds, f.ActiveMdiChild)
            ClickColumn(lv, 0)
            Assert.Equal({"Cars", "Food", "Toys"}, lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        End Using
    End Sub
End Class
