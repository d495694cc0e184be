Imports System.IO
Imports System.Reflection
Imports main
Imports Xunit

''' <summary>
''' The schedule list and the schedule editor as the main window opens them, for an account the
''' test made with two ads and two targets.
''' </summary>
Public Class scheduleTests
    Implements IDisposable

    Private ReadOnly email As String = "s" & Guid.NewGuid().ToString("N").Substring(0, 8) & "@example.com"
    Private ReadOnly f As frmMain
    Private ReadOnly schedules As New db.db_schedule.collection(email)

    Public Sub New()
        AddHandler Application.ThreadException, AddressOf OnError
        f = mainTests.OpenMain(email)
        Dim ads As New db.db_ads.collection(email)
        ads.SaveFile(New db.db_ads.item With {.key = "a1", .name = "Red car", .active = True, .index = 0, .ads = New List(Of String) From {"Red car for sale"}})
        ads.SaveFile(New db.db_ads.item With {.key = "a2", .name = "Blue van", .active = True, .index = 1, .ads = New List(Of String) From {"Blue van for sale"}})
        Dim targets As New db.db_target.collection(email)
        targets.SaveFile(New db.db_target.item(db.db_target.item_type.group, "2001", "Cars for sale", 0))
        targets.SaveFile(New db.db_target.item(db.db_target.item_type.page, "3001", "Ann's shop", 1))
    End Sub

    ''' <summary>
    ''' The left menu's Schedule page, once its list is loaded.
    ''' </summary>
    Private Sub OpenList()
        mainTests.WaitFor(Function() Not f.frmLoading.Visible)
        f.btnSchedule.PerformClick()
        mainTests.WaitFor(Function() f.frmSchedule IsNot Nothing AndAlso f.frmSchedule.btnClearAll.Enabled AndAlso Not f.frmLoading.Visible)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
        RemoveHandler Application.ThreadException, AddressOf OnError
        general.CURRENT_USER = Nothing
        general.MAINFORM = Nothing
        dlg.dialog.MAINFORM = Nothing
    End Sub

    ''' <summary>
    ''' Mono's layout throws while the main window starts; without a handler its error dialog would
    ''' stop the test.
    ''' </summary>
    Private Sub OnError(sender As Object, e As Threading.ThreadExceptionEventArgs)
    End Sub

    ''' <summary>
    ''' The queue files ScheduleManager keeps for a schedule.
    ''' </summary>
    Private Function QueueFiles(key As String) As String()
        Dim dir = CStr(GetType(ScheduleManager.ScheduleManagerFunc).GetField("SCHEDULEPATH", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing))
        If Not Directory.Exists(dir) Then Return New String() {}
        Return Directory.GetFiles(dir, email & " " & key & ".queue", SearchOption.AllDirectories)
    End Function

    Private Function Seed(name As String) As db.db_schedule.item
        Dim start = Now.Date.AddDays(2).AddHours(9)
        Return schedules.SaveFile(New db.db_schedule.item With {.name = name, .active = True, .start = start, .nexttrigger = start, .expired = Now.Date.AddDays(40),
                                  .restart_every = 1, .restart_every_type = db.db_schedule.timetype.days, .renew_every = 1, .renew_every_type = db.db_schedule.timetype.days,
                                  .post_delay = 6, .bump_delay = 6, .ads = New List(Of String) From {"a1", "a2"}, .target = New List(Of String) From {"2001", "3001"}})
    End Function

    ''' <summary>
    ''' Opens the editor on a row of the list, as its Edit button does.
    ''' </summary>
    Private Function Edit(key As String) As frmScheduleEditor
        mainTests.WaitFor(Function() f.frmSchedule.lv.Items.ContainsKey(key))
        f.frmSchedule.lv.SelectedItems.Clear()
        f.frmSchedule.lv.Items(key).Selected = True
        f.frmSchedule.btnEdit.PerformClick()
        mainTests.WaitFor(Function() f.frmScheduleEditor IsNot Nothing AndAlso f.frmScheduleEditor.pnlEditor.Visible AndAlso f.frmScheduleEditor.lvTarget.Items.Count > 0)
        Return f.frmScheduleEditor
    End Function

    ''' <summary>
    ''' A stored schedule, opened in the editor from the list.
    ''' </summary>
    Private Function EditSeeded(name As String) As frmScheduleEditor
        Dim key = Seed(name).key
        OpenList()
        Return Edit(key)
    End Function

    Private Shared Sub AnswerYes()
        dialogTest.Answer(Of dlg.frmMsgBox)(Sub(d) dialogTest.Find(Of ctrl.btn)(d, "PrimaryButton").PerformClick())
    End Sub

    Private Shared Sub ImportAll(btn As ctrl.btn)
        ' Waits by a timer of its own: a wait inside this tick would hold the import's load under it.
        dialogTest.Answer(Of frmImport)(Sub(d) pluginTests.When(Function() d.btnImportAll.Enabled, Sub() d.btnImportAll.PerformClick()))
        btn.PerformClick()
    End Sub

    <Fact>
    Sub NewScheduleSavedOpensAgainWithItsAdsTargetsAndSleep()
        OpenList()
        f.frmSchedule.btnAdd.PerformClick()
        mainTests.WaitFor(Function() f.frmScheduleEditor IsNot Nothing AndAlso f.frmScheduleEditor.pnlEditor.Visible AndAlso Not f.frmLoading.Visible)
        Dim ed = f.frmScheduleEditor
        ed.txtTitle.Text = "Morning"
        ImportAll(ed.btnAddAds)
        ImportAll(ed.btnAddTarget)
        ed.chkSleep.Checked = True
        Dim sleep = ed.dtDateStart.Value.Date.AddDays(1).AddHours(ed.dtTimeStart.Value.Hour).AddMinutes(ed.dtTimeStart.Value.Minute)
        dialogTest.Answer(Of frmAddSleep)(Sub(d)
                                              d.start_date.Value = sleep : d.start_time.Value = sleep
                                              d.end_date.Value = sleep.AddHours(2) : d.end_time.Value = sleep.AddHours(2)
                                              d.btnSave.PerformClick()
                                          End Sub)
        ed.btnAddSleep.PerformClick()
        ed.btnSave.PerformClick()
        mainTests.WaitFor(Function() ed.key IsNot Nothing AndAlso QueueFiles(ed.key).Length = 1)

        Dim key = ed.key
        Dim saved = schedules.GetFile(key, True)
        Assert.Equal({"a1", "a2"}, saved.ads)
        Assert.Equal({"2001", "3001"}, saved.target)
        Assert.Equal(1440, saved.sleep.Single().startindex)
        Assert.Equal(1560, saved.sleep.Single().endindex)

        ed.btnCancel.PerformClick()
        ed = Edit(key)
        mainTests.WaitFor(Function() ed.lvAds.Items.Count = 2 AndAlso ed.lvSleep.Items.Count = 1)
        Assert.Equal("Morning", ed.txtTitle.Text)
        Assert.Equal({"Red car", "Blue van"}, ed.lvAds.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
        Assert.Equal({"Cars for sale", "Ann's shop"}, ed.lvTarget.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
        Assert.Equal(1440, CInt(ed.lvSleep.Items(0).Tag))
        Assert.False(ed.change)

        ' Sorted by Name, a row moved up stays where the sort puts it, and each row keeps its own ad.
        mainTests.ClickColumn(ed.lvAds, 1)
        ed.lvAds.Items(1).Selected = True
        ed.btnMoveUpAds.PerformClick()
        ed.btnSave.PerformClick()
        mainTests.WaitFor(Function() schedules.GetFile(key, True).ads.SequenceEqual({"a2", "a1"}))
    End Sub

    <Fact>
    Sub SaveAsMakesASecondSchedule()
        Dim ed = EditSeeded("Morning")
        Dim first = schedules.GetFile(ed.key, True)
        ' 4 pairs at 57 minutes need 228 minutes, 3.8 hours: a restart every hour is raised to 4 hours.
        ed.numPostDelay.Value = 57
        ed.cboRestartEveryType.SelectedIndex = 1
        Assert.Equal("(Min : 4 hours)", ed.lblMinRestartEvery.Text)
        dialogTest.Answer(Of dlg.frmInputBox)(Sub(d)
                                                  dialogTest.Find(Of TextBox)(d, "txt").Text = "Evening"
                                                  dialogTest.Find(Of ctrl.btn)(d, "SaveButton").PerformClick()
                                              End Sub)
        ed.btnSaveAs.PerformClick()
        mainTests.WaitFor(Function() ed.key <> first.key AndAlso QueueFiles(ed.key).Length = 1)

        Dim copy = schedules.GetFile(ed.key, True)
        Assert.Equal("Evening", copy.name)
        Assert.Equal(first.ads, copy.ads)
        Assert.Equal(4, copy.restart_every)
        Assert.Equal("Morning", schedules.GetFile(first.key, True).name)
    End Sub

    <Fact>
    Sub DeleteRemovesTheScheduleAndItsQueueFile()
        Dim ed = EditSeeded("Sale {50%} today"), key = ed.key
        ed.btnSave.PerformClick()
        mainTests.WaitFor(Function() QueueFiles(key).Length = 1)
        AnswerYes()
        ed.btnDelete.PerformClick()
        mainTests.WaitFor(Function() Not schedules.IsExists(key) AndAlso QueueFiles(key).Length = 0 AndAlso f.ActiveMdiChild Is f.frmSchedule)
    End Sub

    <Fact>
    Sub BackWithChangesAsksToSaveThem()
        Dim ed = EditSeeded("Morning"), key = ed.key
        ed.txtTitle.Text = "Evening"
        AnswerYes()
        ed.btnCancel.PerformClick()
        mainTests.WaitFor(Function() schedules.GetFile(key, True).name = "Evening" AndAlso f.ActiveMdiChild Is f.frmSchedule)
    End Sub

    <Fact>
    Sub ListShowsTheSchedulesAndChangeStartDateMovesOne()
        Dim a = Seed("Morning"), b = Seed("Evening")
        OpenList()
        Assert.Equal({"Evening", "Morning"}, f.frmSchedule.lv.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).OrderBy(Function(s) s))
        ' A moved row's place is stored when the page gives way to another, one already open too.
        f.frmSchedule.lv.Items(1).Selected = True
        f.frmSchedule.btnMoveUp.PerformClick()
        Dim order = f.frmSchedule.lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Name).ToList()
        f.btnReport.PerformClick()
        mainTests.WaitFor(Function() order.Select(Function(k) schedules.GetFile(k, True).index).SequenceEqual({0, 1}))
        f.btnSchedule.PerformClick()
        f.frmSchedule.lv.SelectedItems.Clear()
        f.frmSchedule.lv.Items(b.key).Selected = True
        Dim day = Now.Date.AddDays(10)
        dialogTest.Answer(Of dlg.frmInputBox)(Sub(d)
                                                  dialogTest.Find(Of DateTimePicker)(d, "dt").Value = day
                                                  dialogTest.Find(Of ctrl.btn)(d, "SaveButton").PerformClick()
                                              End Sub)
        f.frmSchedule.btnChangeDate.PerformClick()
        mainTests.WaitFor(Function() schedules.GetFile(b.key, True).start = day.AddHours(9) AndAlso QueueFiles(b.key).Length = 1)
        Assert.Equal(a.start, schedules.GetFile(a.key, True).start)
    End Sub
End Class
