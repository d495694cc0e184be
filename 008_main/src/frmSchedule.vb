Imports gen.general
Imports gen.ui

Public Class frmSchedule

    ''' <summary>
    ''' Set by the move and delete actions once row order no longer matches the stored indexes;
    ''' me_Deactivate reads it and clears it, so renumbering is saved once when the form loses focus
    ''' instead of on every click.
    ''' </summary>
    Private ItemPositionChanged As Boolean = False

    ''' <summary>
    ''' btnChangeDate's Click is attached here with AddHandler rather than a Handles clause; adding
    ''' a Handles clause for the same handler as well would make it run twice per click.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler btnChangeDate.Click, AddressOf btnChangeDate_Click
    End Sub

    Private Sub me_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        ' Clear the flag before starting the background save, so a second Deactivate during the
        ' save does not queue another renumbering for the same order.
        If ItemPositionChanged Then
            ItemPositionChanged = False
            ' Snapshot the row keys in on-screen order on the UI thread; the background function
            ' then works only on this list and never touches the ListView.
            Dim resultA As List(Of String) =
            lv.Items.Cast(Of ListViewItem) _
            .Select(Function(item) item.Name).ToList

            ' Renumber in the background: each key that still has a file gets the next index,
            ' starting at 0. A key whose file is gone does not use up an index. Example: rows X
            ' (stored 5), gone, Y (stored 0) give X=0 and Y=1, and both are saved.
            generalFunc.BGFunc(
                Function(ByVal arg As Object) As Boolean
                    Dim maincollection As New db.db_schedule.collection(CURRENT_USER.email)
                    Dim idx As Integer = -1
                    For Each a As String In resultA
                        Dim file As db.db_schedule.item = maincollection.GetFile(a, False)
                        If file IsNot Nothing Then
                            idx += 1
                            ' Only files whose index actually changed are written, so reordering
                            ' two rows in a long list saves at most the rows whose position moved.
                            If file.index <> idx Then
                                file.index = idx
                                file = maincollection.SaveFile(file, False, False)
                            End If
                        End If
                    Next
                    Return True
                End Function,
                Sub(ByVal result As Boolean)
                    generalFunc.WriteLog("frmSchedule.me_Deactivate", "Adjust schedule index", EventLogEntryType.SuccessAudit)
                End Sub,
                Nothing,
                False)
        End If
    End Sub

    Private Sub me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The form fills the MDI client area with no border, so it acts as an embedded page rather
        ' than a floating window.
        FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Width = MAINFORM.MDIClient.Width
        Height = MAINFORM.MDIClient.Height
        ' ColumnSorter is installed here; lv_ColumnClick hands clicks to generalFunc.SortColumn,
        ' which works against it.
        lv.ListViewItemSorter = New gen.ColumnSorter
    End Sub

    Private Sub me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Tag starts as "0" from the designer and is cleared once the form is shown.
        Tag = Nothing
        ' The first SetCtrlA and LoadSchedule are run through FuncTimer, so they start after the
        ' Shown handler has returned rather than inline in it.
        generalFunc.FuncTimer(
            Sub()
                generalFunc.SetCtrlA(lv)
                LoadSchedule()
            End Sub, 1)
    End Sub

    Private Sub me_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Recomputes the width of column 2 (Schedule) with 120 as the extra argument every time
        ' the form resizes.
        generalFunc.ListViewColumnSize(lv, 2, 120)
    End Sub

    Private Sub lv_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles lv.ColumnClick
        generalFunc.SortColumn(sender, e)
    End Sub

    Private Sub LoadSchedule()
        ' With no current user nothing happens: the watcher path, buttons and list all stay as
        ' they were.
        If CURRENT_USER IsNot Nothing Then
            ' Watches <user app data>\data\<email>\schedule, the per-user schedule folder; the
            ' designer limits it to *.xml files.
            wtch.Path = String.Format("{0}\data\{1}\schedule", generalFunc.UserAppDataDir(), CURRENT_USER.email)
            ' The watcher stays off for the whole reload and is turned back on only in
            ' LoadScheduleItemsDone, so reads during the load cannot start another reload.
            DisableWatch()
            ' Every selection-dependent button is disabled until the load finishes;
            ' LoadScheduleItemsDone then calls lv_SelectedIndexChanged to enable them again from
            ' the actual selection.
            btnChangeDate.Enabled = False
            btnEdit.Enabled = False
            btnSimulation.Enabled = False
            btnDuplicate.Enabled = False
            btnManageGroup.Enabled = False
            btnEditNote.Enabled = False
            btnDelete.Enabled = False
            btnMoveUp.Enabled = False
            btnMoveDown.Enabled = False
            btnActiveDeactive.Enabled = False
            pnlFormTitle.Visible = False
            prg.Show(My.Resources.update_16)
            ' Groups are loaded first and schedules only in this callback's nested BGFunc, because
            ' CreateScheduleItem looks up lv.Groups by key; if the group did not exist yet, the
            ' item would fall into no group.
            generalFunc.BGFunc(
            Function(ByVal argA As Object) As List(Of db.db_groupschedule.item)
                Dim scheduleGroup As New db.db_groupschedule.collection(CURRENT_USER.email)
                Dim groupList As List(Of db.db_groupschedule.item) = scheduleGroup.GetListOfData(Nothing, -1)

                If groupList IsNot Nothing AndAlso groupList.Count > 0 Then
                    ' Groups come back ordered by their stored index; an empty or missing list
                    ' returns Nothing, which the callback treats as "no groups".
                    Return (From i As db.db_groupschedule.item In groupList Order By i.index Select i).ToList
                End If
                Return Nothing
            End Function,
            Sub(ByVal resultA As List(Of db.db_groupschedule.item))
                If resultA IsNot Nothing AndAlso resultA.Count > 0 Then
                    For Each g As db.db_groupschedule.item In resultA
                        ' The string indexer returns Nothing for an unknown key. An existing group
                        ' is renamed in place rather than added again, so items already assigned
                        ' to it stay attached.
                        If lv.Groups(g.key) IsNot Nothing Then
                            lv.Groups(g.key).Header = g.name
                            ' Tag keeps the bare group name, so later header rebuilds can append "
                            ' (n Items)" without repeating an earlier count.
                            lv.Groups(g.key).Tag = g.name
                        Else
                            lv.Groups.Add(g.key, g.name).Tag = g.name
                        End If
                    Next
                    generalFunc.WriteLog("frmSchedule.LoadSchedule",
                        New generalFunc.WriteLogArg() {
                            New generalFunc.WriteLogArg("Action", "Load schedule group from database"),
                            New generalFunc.WriteLogArg("Schedule Group Count", lv.Groups.Count)},
                        EventLogEntryType.Information)
                End If

                Dim beginUpdate As Boolean = False
                ' BeginUpdate is only used when the list starts empty. The flag goes along so
                ' LoadScheduleItemsDone calls the matching EndUpdate, and refreshes of a filled
                ' list are not suspended.
                If lv.Items.Count = 0 Then
                    lv.BeginUpdate()
                    beginUpdate = True
                End If

                generalFunc.BGFunc(
                    Function(ByVal argB As Object) As List(Of db.db_schedule.item)
                        Dim maincollection As New db.db_schedule.collection(CURRENT_USER.email)
                        Dim scheduleList As List(Of db.db_schedule.item) = maincollection.GetListOfData(Nothing, -1)

                        If scheduleList IsNot Nothing AndAlso scheduleList.Count > 0 Then
                            ' Schedules are ordered by their stored index, the same value that
                            ' me_Deactivate renumbers, so the on-screen order survives a reload.
                            Return (From item As db.db_schedule.item In scheduleList Order By item.index Select item).ToList
                        End If
                        Return Nothing
                    End Function,
                    Sub(ByVal resultB As List(Of db.db_schedule.item))
                        LoadScheduleItems(resultB, beginUpdate)
                    End Sub,
                    Nothing,
                    Nothing)
            End Sub,
            Nothing,
            Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Builds one row with fixed column positions: 0 = status icon, 1 = name, 2 = schedule text
    ''' from item.ToString, 3 = note, 4 = post count, 5 = last trigger, 6 = next trigger. Other
    ''' methods index SubItems by these numbers.
    ''' </summary>
    Private Function CreateScheduleItem(ByVal lv As ListView, ByVal i As db.db_schedule.item) As ListViewItem
        Dim item As New ListViewItem
        ' Inactive schedules are drawn in GrayText; SwapActive applies the same colour rule when
        ' the state is toggled.
        If i.active Then
            item.ForeColor = Color.FromKnownColor(KnownColor.WindowText)
        Else
            item.ForeColor = Color.FromKnownColor(KnownColor.GrayText)
        End If
        ' Name holds the schedule key. Every save, delete, edit and reorder path finds the file
        ' through it.
        item.Name = i.key
        item.Text = ""
        item.ImageIndex = TypeToImage(i)
        item.SubItems.Add(i.name)
        item.SubItems.Add(i.ToString)
        ' With no note the cell is blank. Otherwise the cell shows the note or "[view note]",
        ' depending on the ShowNotes setting, while the real text is kept in Tag.
        item.SubItems.Add(If(i.note IsNot Nothing, If(gen.setting.settingFunc.ShowNotes, i.note, "[view note]"), ""))
        ' Format "#,##0" groups thousands, for example 12345 posts shows as "12,345".
        item.SubItems.Add(Format(i.PostCount(), "#,##0"))
        ' A schedule that has never fired shows "Never"; a missing next trigger shows an empty
        ' cell.
        item.SubItems.Add(generalFunc.DateFormat(i.lasttrigger, generalFunc.DateFormatType.DateTime, "Never"))
        item.SubItems.Add(generalFunc.DateFormat(i.nexttrigger, generalFunc.DateFormatType.DateTime, ""))
        ' Tags keep the raw values next to the formatted text; btnEditNote_Click compares notes
        ' through SubItems(3).Tag.
        item.SubItems(3).Tag = i.note
        item.SubItems(4).Tag = i.PostCount()
        item.SubItems(5).Tag = i.lasttrigger
        item.SubItems(6).Tag = i.nexttrigger
        If i.group IsNot Nothing Then
            ' If the group key is not in lv.Groups, the indexer yields Nothing and the row appears
            ' ungrouped.
            item.Group = lv.Groups(i.group)
        Else
            item.Group = Nothing
        End If
        Return item
    End Function

    ''' <summary>
    ''' Fills the rows through ListViewAddItems with CreateScheduleItem, LoadScheduleItemsProgress and
    ''' LoadScheduleItemsDone. No schedule at all comes as Nothing and is taken as an empty list.
    ''' </summary>
    Private Sub LoadScheduleItems(ByVal items As List(Of db.db_schedule.item), ByVal beginUpdate As Boolean)
        If items Is Nothing Then items = New List(Of db.db_schedule.item)
        generalFunc.ListViewAddItems(lv, items, AddressOf CreateScheduleItem,
            Sub(index As Integer) LoadScheduleItemsProgress(items, index),
            Sub() LoadScheduleItemsDone(items, beginUpdate))
    End Sub

    Private Sub LoadScheduleItemsDone(ByVal items As List(Of db.db_schedule.item), ByVal beginUpdate As Boolean)
        ' Rows are matched to items by position, so when the new list is shorter the surplus rows
        ' are removed from the end. Example: 10 rows and 7 items removes rows 9, 8 and 7.
        If items.Count < lv.Items.Count Then
            For i As Integer = lv.Items.Count - 1 To items.Count Step -1
                lv.Items(i).Remove()
            Next
        End If
        If lv.Groups IsNot Nothing AndAlso lv.Groups.Count > 0 Then
            For Each g As ListViewGroup In lv.Groups
                ' Only non-empty groups get a new header such as "Work (4 Items)"; an empty group
                ' keeps whatever header it already had.
                If g.Items IsNot Nothing AndAlso g.Items.Count > 0 Then
                    g.Header = CStr(g.Tag) & " (" & g.Items.Count & " Items)"
                End If
            Next
        End If
        If beginUpdate Then lv.EndUpdate()
        ' The progress bar and title panel are swapped only if the title was hidden, so a load
        ' started without showing the bar does not flash the title.
        If Not pnlFormTitle.Visible Then
            prg.Hide()
            pnlFormTitle.Visible = True
        End If
        btnClearAll.Enabled = True
        EnableWatch()
        noti.Hide()
        generalFunc.WriteLog("frmSchedule.LoadSchedule",
            New generalFunc.WriteLogArg() {
                New generalFunc.WriteLogArg("Action", "Load schedule from database"),
                New generalFunc.WriteLogArg("Schedule Count", lv.Items.Count)},
            EventLogEntryType.Information)
        ' Calling the selection handler directly brings the button states and the title count in
        ' line with whatever is selected after the reload.
        lv_SelectedIndexChanged(lv, New EventArgs)
    End Sub

    Private Sub LoadScheduleItemsProgress(ByVal items As List(Of db.db_schedule.item), ByVal index As Integer)
        ' The bar only moves for lists over 100 items, the same threshold used elsewhere to decide
        ' when to show progress.
        If items.Count > 100 Then prg.Value = index
    End Sub

    ''' <summary>
    ''' Returns an index into il, whose keys pair each state as inactive (even) and active (odd):
    ''' 0/1 pause, 2/3 start, 4/5 stop. Example: an active repeating schedule that started yesterday
    ''' and expires tomorrow gets 3.
    ''' </summary>
    Private Function TypeToImage(ByVal i As db.db_schedule.item) As Integer
        ' A repeating schedule counts as finished once it is past its expiry. A one-off schedule
        ' that has started counts as running while it still has a next trigger, and as finished
        ' once it has none.
        If i.restart_every > 0 Then
            If i.start <= Now Then
                If i.expired <= Now Then
                    Return If(i.active, 5, 4)
                Else
                    Return If(i.active, 3, 2)
                End If
            Else
                Return If(i.active, 1, 0)
            End If
        Else
            If i.start <= Now Then
                If i.nexttrigger IsNot Nothing Then
                    Return If(i.active, 3, 2)
                Else
                    Return If(i.active, 5, 4)
                End If
            Else
                Return If(i.active, 1, 0)
            End If
        End If
    End Function

    ''' <summary>
    ''' Odd image indexes are the active variants, so the active state can be read back from the
    ''' icon without loading the file.
    ''' </summary>
    Private Function ImageToActive(ByVal imageindex As Integer) As Boolean
        Select Case imageindex
            Case 1, 3, 5
                Return True
            Case Else
                Return False
        End Select
    End Function

    Private Sub SwapActive(ByVal lv As ListViewItem)
        ' Toggles between the two images of a pair, keeping the pause/start/stop kind and flipping
        ' only active, for example 2 becomes 3. Any other index becomes -1, which ImageToActive
        ' treats as inactive.
        Select Case lv.ImageIndex
            Case 0
                lv.ImageIndex = 1
            Case 1
                lv.ImageIndex = 0
            Case 2
                lv.ImageIndex = 3
            Case 3
                lv.ImageIndex = 2
            Case 4
                lv.ImageIndex = 5
            Case 5
                lv.ImageIndex = 4
            Case Else
                lv.ImageIndex = -1
        End Select
        If ImageToActive(lv.ImageIndex) Then
            lv.ForeColor = Color.FromKnownColor(KnownColor.WindowText)
        Else
            lv.ForeColor = Color.FromKnownColor(KnownColor.GrayText)
        End If
    End Sub

    Private Sub btnEditNote_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEditNote.Click
        ' The box opens with the shared note only if every selected row has the same note.
        ' Example: notes "a","a","b" open it empty; notes "a","a" open it with "a".
        Dim firstNote As String = CStr(lv.SelectedItems(0).SubItems(3).Tag)
        For Each i As ListViewItem In lv.SelectedItems
            If firstNote <> CStr(i.SubItems(3).Tag) Then
                firstNote = ""
                Exit For
            End If
        Next
        ' CStr of a missing Tag gives Nothing; it is turned into an empty string so the comparison
        ' after the dialog works on text.
        If firstNote Is Nothing Then firstNote = ""

        Dim newNote As String = dlg.dialog.InputBox(
            Of String)(
                If(lv.SelectedItems.Count = 1,
                    String.Format("Set <b>note</b> for <b>{0}</b>.", lv.SelectedItems(0).SubItems(1).Text),
                    String.Format("Set <b>note</b> for <b>{0} selected schedule</b>.", lv.SelectedItems.Count)),
                firstNote.ToString,
                Nothing,
                False,
                10,
                Nothing,
                Nothing,
                Nothing,
                Nothing,
                dlg.dialog.InputBoxType.MultiLineText,
                Nothing,
                Nothing,
                Windows.Forms.DialogResult.None,
                Nothing,
                Nothing,
                ctrl.btn.ButtonStyle.Primary,
                ctrl.btn.ButtonStyle.Default)

        ' A Nothing result from the dialog means no note was returned, and nothing is saved. An
        ' unchanged note is also skipped, so no files are rewritten.
        If newNote IsNot Nothing Then
            If newNote <> firstNote Then
                DisableWatch()
                ' The progress bar is only shown for more than 100 selected rows; smaller batches
                ' finish without it.
                If lv.SelectedItems.Count > 100 Then
                    pnlFormTitle.Visible = False
                    prg.Show(My.Resources.pencil)
                End If
                Dim resultA As List(Of String) =
                    lv.SelectedItems.Cast(Of ListViewItem) _
                    .Select(Function(i) i.Name).ToList
                generalFunc.BGFunc(
                    Function(ByVal arg As Object) As Boolean
                        Dim maincollection As New db.db_schedule.collection(CURRENT_USER.email)
                        For Each a As String In resultA
                            Dim file As db.db_schedule.item = maincollection.GetFile(a, False)
                            If file IsNot Nothing Then
                                file.note = newNote
                                maincollection.SaveFile(file, False, False)
                            End If
                        Next
                        Return True
                    End Function,
                    Sub(ByVal result As Boolean)
                        ' The rows are updated from the UI selection once the files are saved,
                        ' using the same ShowNotes display rule as CreateScheduleItem.
                        For Each item As ListViewItem In lv.SelectedItems
                            item.SubItems(3).Text = If(gen.setting.settingFunc.ShowNotes, newNote, "[view note]")
                            item.SubItems(3).Tag = newNote
                        Next
                        generalFunc.WriteLog("frmSchedule.btnEditNote_Click",
                            New generalFunc.WriteLogArg() {
                                New generalFunc.WriteLogArg("Action", "Change note"),
                                New generalFunc.WriteLogArg("Note", Replace(newNote, vbCrLf, "<br/>")),
                                New generalFunc.WriteLogArg("Schedule Count", lv.SelectedItems.Count),
                                New generalFunc.WriteLogArg("Schedule", generalFunc.GetListViewItemName(lv, 1, generalFunc.GetListViewItemNameType.SelectedItems))},
                            EventLogEntryType.SuccessAudit)
                        prg.Hide()
                        pnlFormTitle.Visible = True
                        EnableWatch()
                    End Sub,
                    Nothing,
                    False)
            End If
        End If
    End Sub

    Private Sub btnManageGroup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnManageGroup.Click
        ' groupIndex and groupResult are passed to the group dialog and read afterwards to learn
        ' which entry and which button were chosen.
        Dim groupIndex As Integer = 0
        Dim groupResult As Windows.Forms.DialogResult
        generalFunc.BGFunc(
            Function(ByVal arg As Object) As List(Of db.db_groupschedule.item)
                Dim scheduleGroup As New db.db_groupschedule.collection(CURRENT_USER.email)
                Return scheduleGroup.GetListOfData(Nothing, -1)
            End Function,
            Sub(ByVal result As List(Of db.db_groupschedule.item))
                Dim groups As New List(Of String)
                ' Entry 0 is always "Default", meaning no group; the real groups follow in stored
                ' index order.
                groups.Add("Default")
                If result IsNot Nothing AndAlso result.Count > 0 Then
                    groups.AddRange((From g As db.db_groupschedule.item In result Order By g.index Select g.name).ToList)
                End If

                dlg.dialog.InputBox(
                    Of Integer)(
                        If(lv.SelectedItems.Count = 1,
                            String.Format("Set <b>group</b> for <b>{0}</b>.", lv.SelectedItems(0).SubItems(1).Text),
                            String.Format("Set <b>group</b> for <b>{0} selected schedule</b>.", lv.SelectedItems.Count)),
                        groupIndex,
                        "Set Schedule Group",
                        True,
                        1,
                        0,
                        0,
                        groups,
                        Nothing,
                        dlg.dialog.InputBoxType.ComboBox,
                        Nothing,
                        "Manage group",
                        groupResult,
                        Nothing,
                        Nothing,
                        ctrl.btn.ButtonStyle.Primary,
                        ctrl.btn.ButtonStyle.Default)

                ' Retry is the dialog's "Manage group" button. It opens the group manager with
                ' this form as sender instead of applying a group.
                If groupResult = Windows.Forms.DialogResult.Retry Then
                    MAINFORM.Launch(Of frmManageGroup)(MAINFORM.frmManageGroup, Nothing, False, False)
                    MAINFORM.frmManageGroup.mysender = Me
                ElseIf groupResult = Windows.Forms.DialogResult.OK Then
                    DisableWatch()
                    Dim groupKey As String = Nothing
                    ' Index n > 0 maps to ordered(n - 1), the same ordering used for the combo
                    ' list. Example: groups A (index 1) and B (index 2) give the list Default, A,
                    ' B, and choosing 2 selects B.
                    If groupIndex > 0 Then
                        Dim ordered As List(Of db.db_groupschedule.item) =
                            (From g As db.db_groupschedule.item In result Order By g.index Select g).ToList
                        groupKey = ordered(groupIndex - 1).key
                    End If

                    generalFunc.BGFunc(
                        Function(ByVal arg2 As List(Of String)) As Boolean
                            Dim maincollection As New db.db_schedule.collection(CURRENT_USER.email)
                            For Each a As String In arg2
                                Dim file As db.db_schedule.item = maincollection.GetFile(a, False)
                                ' VB string <> treats Nothing like "", so choosing Default skips
                                ' files that already have no group, and only real changes are
                                ' saved.
                                If file IsNot Nothing AndAlso file.group <> groupKey Then
                                    file.group = groupKey
                                    maincollection.SaveFile(file, False, False)
                                End If
                            Next
                            Return True
                        End Function,
                        Sub(ByVal result2 As Boolean)
                            ' Rows are re-grouped by key in the UI; a Nothing key removes the rows
                            ' from any group.
                            If groupKey IsNot Nothing Then
                                For Each item As ListViewItem In lv.SelectedItems
                                    item.Group = lv.Groups(groupKey)
                                Next
                            Else
                                For Each item As ListViewItem In lv.SelectedItems
                                    item.Group = Nothing
                                Next
                            End If
                            If lv.Groups IsNot Nothing AndAlso lv.Groups.Count > 0 Then
                                For Each lvg As ListViewGroup In lv.Groups
                                    If lvg.Items IsNot Nothing AndAlso lvg.Items.Count > 0 Then
                                        lvg.Header = CStr(lvg.Tag) & " (" & lvg.Items.Count & " Items)"
                                    End If
                                Next
                            End If
                            EnableWatch()
                        End Sub,
                        lv.SelectedItems.Cast(Of ListViewItem) _
                        .Select(Function(item) item.Name).ToList,
                        False)
                End If
            End Sub,
            Nothing,
            Nothing)
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        If dlg.dialog.MsgBox(
            If(lv.SelectedItems.Count = 1,
            String.Format("Are you sure to <b style='color:#a94442'>delete</b> schedule <b>{0}</b>.", lv.SelectedItems(0).SubItems(1).Text),
            String.Format("Are you sure to <b style='color:#a94442'>delete</b> <b>{0} selected schedule</b>.", lv.SelectedItems.Count)),
            MsgBoxStyle.YesNo Or MsgBoxStyle.Question,
            Nothing,
            Nothing,
            False,
            Nothing,
            "Delete",
            Nothing,
            Nothing,
            ctrl.btn.ButtonStyle.Danger,
            ctrl.btn.ButtonStyle.Default,
            ctrl.btn.ButtonStyle.Default,
            My.Resources.bin32) = Windows.Forms.DialogResult.Yes Then

            DisableWatch()
            If lv.SelectedItems.Count > 100 Then
                pnlFormTitle.Visible = False
                prg.Show(My.Resources.bin)
            End If
            Dim resultA As List(Of String) =
                lv.SelectedItems.Cast(Of ListViewItem) _
                .Select(Function(i) i.Name).ToList

            generalFunc.BGFunc(
                Function(ByVal arg As Object) As Boolean
                    Dim maincollection As New db.db_schedule.collection(CURRENT_USER.email)
                    For Each a As String In resultA
                        ' Each schedule's job is removed from ScheduleManager before its file is
                        ' deleted, so no trigger stays behind for a file that no longer exists.
                        ScheduleManager.ScheduleManagerFunc.Delete(CURRENT_USER.email, a, Nothing)
                        maincollection.DeleteFile(a)
                    Next
                    Return True
                End Function,
                Sub(ByVal result As Boolean)
                    generalFunc.WriteLog("frmSchedule.btnDelete_Click",
                        New generalFunc.WriteLogArg() {
                            New generalFunc.WriteLogArg("Action", "Delete selected schedule"),
                            New generalFunc.WriteLogArg("Schedule Count", lv.SelectedItems.Count),
                            New generalFunc.WriteLogArg("Schedule", generalFunc.GetListViewItemName(lv, 1, generalFunc.GetListViewItemNameType.SelectedItems))},
                        EventLogEntryType.SuccessAudit)
                    ' Rows are removed only after every file is handled. The remaining rows then
                    ' have gaps in their stored indexes, so ItemPositionChanged makes
                    ' me_Deactivate renumber them.
                    lv.BeginUpdate()
                    For Each a As String In resultA
                        lv.Items.RemoveByKey(a)
                    Next
                    lv.EndUpdate()
                    ItemPositionChanged = True
                    prg.Hide()
                    pnlFormTitle.Visible = True
                    EnableWatch()
                    FormTitleUpdate("Schedule", lv)
                End Sub,
                Nothing,
                False)
        End If
    End Sub

    Private Sub btnClearAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClearAll.Click
        If dlg.dialog.MsgBox(
        String.Format("Are you sure to <b style='color:#a94442'>clear all</b> {0} schedule.", lv.Items.Count),
        MsgBoxStyle.YesNo Or MsgBoxStyle.Question,
        Nothing,
        Nothing,
        False,
        Nothing,
        "Clear",
        Nothing,
        Nothing,
        ctrl.btn.ButtonStyle.Danger,
        ctrl.btn.ButtonStyle.Default,
        ctrl.btn.ButtonStyle.Default,
        My.Resources.broom32) = Windows.Forms.DialogResult.Yes Then

            DisableWatch()
            If lv.SelectedItems.Count > 100 Then
                pnlFormTitle.Visible = False
                prg.Show(My.Resources.bin)
            End If
            ' Clear All acts on every row, not just the selection, and uses the same two-step
            ' job-then-file deletion as Delete.
            Dim resultA As List(Of String) =
                lv.Items.Cast(Of ListViewItem) _
                .Select(Function(i) i.Name).ToList

            generalFunc.BGFunc(
                Function(ByVal arg As Object) As Boolean
                    Dim maincollection As New db.db_schedule.collection(CURRENT_USER.email)
                    For Each a As String In resultA
                        ScheduleManager.ScheduleManagerFunc.Delete(CURRENT_USER.email, a, Nothing)
                        maincollection.DeleteFile(a)
                    Next
                    Return True
                End Function,
                Sub(ByVal result As Boolean)
                    If result Then
                        generalFunc.WriteLog("frmSchedule.btnClearAll_Click",
                            New generalFunc.WriteLogArg() {
                                New generalFunc.WriteLogArg("Action", "Delete all schedule"),
                                New generalFunc.WriteLogArg("Schedule Count", lv.Items.Count)},
                            EventLogEntryType.SuccessAudit)
                        ' With the list empty, every action that needs rows is disabled, including
                        ' Clear All itself, until the next load enables it again.
                        lv.Items.Clear()
                        btnChangeDate.Enabled = False
                        btnActiveDeactive.Enabled = False
                        btnMoveUp.Enabled = False
                        btnMoveDown.Enabled = False
                        btnDelete.Enabled = False
                        btnEditNote.Enabled = False
                        btnDuplicate.Enabled = False
                        btnManageGroup.Enabled = False
                        btnEdit.Enabled = False
                        btnSimulation.Enabled = False
                        btnClearAll.Enabled = False
                        EnableWatch()
                    Else
                        EnableWatch()
                        generalFunc.WriteLog("frmSchedule.btnClearAll_Click", "Fail delete all schedule", EventLogEntryType.Error)
                    End If
                    prg.Hide()
                    pnlFormTitle.Visible = True
                    FormTitleUpdate("Schedule", lv)
                End Sub,
                Nothing,
                False)
        End If
    End Sub

    Private Sub lv_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lv.MouseDoubleClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If lv.SelectedItems.Count > 0 Then
                ' A double-click on column 3 (Note) edits the note; anywhere else it opens the
                ' full editor.
                If generalFunc.IsOnColumn(CType(sender, ListView), e, 3) Then
                    btnEditNote.PerformClick()
                Else
                    btnEdit.PerformClick()
                End If
            End If
        End If
    End Sub

    Private Sub lv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.SelectedIndexChanged
        If lv.SelectedItems IsNot Nothing AndAlso lv.SelectedItems.Count > 0 Then
            btnChangeDate.Enabled = True
            btnActiveDeactive.Enabled = True
            btnDelete.Enabled = True
            btnEditNote.Enabled = True
            btnDuplicate.Enabled = True
            btnManageGroup.Enabled = True
            ' Edit and Simulation work on a single schedule, so they stay enabled only when
            ' exactly one row is selected.
            If lv.SelectedItems.Count = 1 Then
                btnEdit.Enabled = True
                btnSimulation.Enabled = True
            Else
                btnEdit.Enabled = False
                btnSimulation.Enabled = False
            End If

            ' SelectedItems is in list order, so item 0 is the topmost selected row and the last
            ' item is the bottom one. Example: with 5 rows and rows 1 and 4 selected, Move Up is
            ' enabled and Move Down is not.
            If lv.SelectedItems(0).Index = 0 Then
                btnMoveUp.Enabled = False
            Else
                btnMoveUp.Enabled = True
            End If
            If lv.SelectedItems(lv.SelectedItems.Count - 1).Index = lv.Items.Count - 1 Then
                btnMoveDown.Enabled = False
            Else
                btnMoveDown.Enabled = True
            End If
        Else
            btnChangeDate.Enabled = False
            btnActiveDeactive.Enabled = False
            btnMoveUp.Enabled = False
            btnMoveDown.Enabled = False
            btnDelete.Enabled = False
            btnEditNote.Enabled = False
            btnDuplicate.Enabled = False
            btnManageGroup.Enabled = False
            btnEdit.Enabled = False
            btnSimulation.Enabled = False
        End If
        FormTitleUpdate("Schedule", lv)
    End Sub

    ''' <summary>
    ''' Builds titles such as "Schedule [12 Item Loaded | 3 Item Selected]", or "Schedule [No Item
    ''' Loaded]" when the list is empty.
    ''' </summary>
    Private Sub FormTitleUpdate(ByVal title As String, ByVal lv As ListView)
        If lv.Items IsNot Nothing AndAlso lv.Items.Count > 0 Then
            If lv.SelectedItems IsNot Nothing AndAlso lv.SelectedItems.Count > 0 Then
                lblFormTitle.Text = title &
                    " [" & lv.Items.Count & " Item Loaded | " & lv.SelectedItems.Count & " Item Selected]"
            Else
                lblFormTitle.Text = title & " [" & lv.Items.Count & " Item Loaded]"
            End If
        Else
            lblFormTitle.Text = title & " [No Item Loaded]"
        End If
    End Sub

    ''' <summary>
    ''' Pairs a schedule key with the active state its row showed at click time, so the background
    ''' work toggles from what the user saw without reading the ListView.
    ''' </summary>
    Public Class argdata
        Public id As String
        Public isactive As Boolean

        Public Sub New(ByVal _id As String, ByVal _isactive As Boolean)
            id = _id
            isactive = _isactive
        End Sub
    End Class

    Private Sub btnActiveDeactive_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnActiveDeactive.Click
        If lv.SelectedItems.Count > 100 Then
            pnlFormTitle.Visible = False
            prg.Show(My.Resources.check_16_activedeactive)
        End If
        Dim resultA As List(Of argdata) =
            lv.SelectedItems.Cast(Of ListViewItem) _
            .Select(Function(i) New argdata(i.Name, ImageToActive(i.ImageIndex))).ToList
        DisableWatch()
        generalFunc.BGFunc(
            Function(ByVal arg As Object) As Boolean
                Dim maincollection As New db.db_schedule.collection(CURRENT_USER.email)
                For Each a As argdata In resultA
                    Dim file As db.db_schedule.item = maincollection.GetFile(a.id, False)
                    If file IsNot Nothing Then
                        ' The new state is the opposite of the displayed one, not of the stored
                        ' one.
                        file.active = Not a.isactive
                        ' When no next trigger is set and the expiry falls within the next 3
                        ' minutes, the next trigger is set to 3 minutes from now. Example: expiry
                        ' 10:02 with the time now 10:00 gives a trigger at 10:03.
                        If file.nexttrigger Is Nothing Then
                            If file.expired <= Now.AddMinutes(3) Then
                                file.nexttrigger = Now.AddMinutes(3)
                            End If
                        End If
                        file = maincollection.SaveFile(file, False, False)
                        If file IsNot Nothing Then
                            ' The saved file decides the job: active with a next trigger creates a
                            ' ScheduleManager job at that time, and anything else deletes the job,
                            ' so pausing removes pending triggers.
                            If file.active AndAlso file.nexttrigger IsNot Nothing Then
                                ScheduleManager.ScheduleManagerFunc.Create(
                                    file.nexttrigger.Value,
                                    CURRENT_USER.email,
                                    file.key,
                                    file.session)
                            Else
                                ScheduleManager.ScheduleManagerFunc.Delete(
                                    CURRENT_USER.email,
                                    file.key,
                                    Nothing)
                            End If
                        End If
                    End If
                Next
                Return True
            End Function,
            Sub(ByVal result As Boolean)
                ' Icons and colours are flipped from the rows' current images rather than reloaded
                ' from the files.
                For Each item As ListViewItem In lv.SelectedItems
                    SwapActive(item)
                Next
                generalFunc.WriteLog("frmSchedule.btnActiveDeactive_Click",
                    New generalFunc.WriteLogArg() {
                        New generalFunc.WriteLogArg("Action", "Active or deactive selected schedule"),
                        New generalFunc.WriteLogArg("Schedule Count", lv.SelectedItems.Count),
                        New generalFunc.WriteLogArg("Schedule", generalFunc.GetListViewItemName(lv, 1, generalFunc.GetListViewItemNameType.SelectedItems))},
                    EventLogEntryType.SuccessAudit)
                prg.Hide()
                pnlFormTitle.Visible = True
                EnableWatch()
            End Sub,
            Nothing,
            False)
    End Sub

    Private Sub btnMoveUp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMoveUp.Click
        lv.BeginUpdate()
        ' Each selected row, top first, is replaced by a copy inserted one place higher, or where a
        ' column sort puts it. The Name key is written again on the copy, and the copy is selected
        ' again because removing the original drops it from the selection.
        For Each isel As ListViewItem In lv.SelectedItems
            Dim idx As Integer = isel.Index
            Dim n As String = isel.Name
            Dim copy As ListViewItem = lv.Items.Insert(idx - 1, CType(isel.Clone, ListViewItem))
            isel.Remove()
            copy.Name = n
            copy.Selected = True
        Next
        lv.EndUpdate()
        ' Only the screen order changes here; the new order is saved by me_Deactivate.
        ItemPositionChanged = True
    End Sub

    Private Sub btnMoveDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMoveDown.Click
        lv.BeginUpdate()
        ' Runs bottom-up so a row moved down does not land on a selected row that has not been
        ' handled yet.
        For i As Integer = lv.SelectedItems.Count - 1 To 0 Step -1
            Dim isel As ListViewItem = lv.SelectedItems(i)
            Dim idx As Integer = lv.SelectedItems(i).Index
            Dim n As String = lv.SelectedItems(i).Name
            ' The copy goes in at idx + 2 because the original still holds idx; removing the
            ' original afterwards leaves the copy at idx + 1. Example: A,B,C with A moved gives
            ' A,B,A',C and then B,A',C. With a column sort on, the sort places the copy instead.
            Dim copy As ListViewItem = lv.Items.Insert(idx + 2, CType(isel.Clone, ListViewItem))
            copy.Name = n
            copy.Selected = True
            isel.Remove()
        Next
        lv.EndUpdate()
        ItemPositionChanged = True
    End Sub

    Private Sub btnDuplicate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDuplicate.Click
        If dlg.dialog.MsgBox(
            String.Format("Are you sure to <b>duplicate</b> {0} selected schedule.", lv.SelectedItems.Count),
            MsgBoxStyle.YesNo Or MsgBoxStyle.Question,
            Nothing,
            Nothing,
            False,
            Nothing,
            Nothing,
            Nothing,
            Nothing,
            ctrl.btn.ButtonStyle.Primary,
            ctrl.btn.ButtonStyle.Default,
            ctrl.btn.ButtonStyle.Default,
            My.Resources.page_copy32) = Windows.Forms.DialogResult.Yes Then

            DisableWatch()

            Dim resultA As List(Of String) =
                lv.SelectedItems.Cast(Of ListViewItem) _
                    .Select(Function(i) i.Name).ToList
            ' Copies get indexes after the current last row, in selection order. Example: 8 rows
            ' and 2 duplicated give indexes 8 and 9. The count is read here, on the UI thread.
            Dim idx As Integer = lv.Items.Count

            generalFunc.BGFunc(
            Function(ByVal arg As List(Of String)) As Boolean
                Dim maincollection As New db.db_schedule.collection(CURRENT_USER.email)
                For Each a As String In arg
                    Dim file As db.db_schedule.item = maincollection.GetFile(a, False)
                    If file IsNot Nothing Then
                        file = maincollection.clone(file)
                        ' The key is cleared so the copy is stored as a new schedule instead of
                        ' overwriting the original.
                        file.key = Nothing
                        file.index = idx
                        file.name = "Copy of " & file.name

                        maincollection.SaveFile(file, False, False)
                        ' Scheduling follows the same rule as the active toggle: a job is created
                        ' for an active copy with a next trigger and deleted otherwise.
                        If file.active AndAlso file.nexttrigger IsNot Nothing Then
                            ScheduleManager.ScheduleManagerFunc.Create(
                                file.nexttrigger.Value,
                                CURRENT_USER.email,
                                file.key,
                                file.session)
                        Else
                            ScheduleManager.ScheduleManagerFunc.Delete(
                                CURRENT_USER.email,
                                file.key,
                                Nothing)
                        End If
                        idx += 1
                    End If
                Next
                Return True
            End Function,
            Sub(ByVal result As Boolean)
                If result Then
                    generalFunc.WriteLog("frmSchedule.btnDuplicate_Click",
                        New generalFunc.WriteLogArg() {
                            New generalFunc.WriteLogArg("Action", "Duplicate selected schedule"),
                            New generalFunc.WriteLogArg("Schedule Count", lv.SelectedItems.Count),
                            New generalFunc.WriteLogArg("Schedule", generalFunc.GetListViewItemName(lv, 1, generalFunc.GetListViewItemNameType.SelectedItems))},
                        EventLogEntryType.SuccessAudit)
                    ' The list is fully reloaded rather than patched, so the copies appear with
                    ' their saved keys and indexes.
                    LoadSchedule()
                End If
            End Sub,
            resultA,
            False)
        End If
    End Sub

    ''' <summary>
    ''' Moves each selected schedule to start on the day chosen, at its own time of day. The expiry,
    ''' and a sleep base of its own, move by the same days, so the run keeps its length; the next
    ''' trigger becomes the new start and the job follows the same rule as the active toggle.
    ''' </summary>
    Private Sub btnChangeDate_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim first As db.db_schedule.item = (New db.db_schedule.collection(CURRENT_USER.email)).GetFile(lv.SelectedItems(0).Name, False)
        Dim newDate As Date = If(first IsNot Nothing, first.start, Now)
        Dim dateResult As Windows.Forms.DialogResult
        dlg.dialog.InputBox(
            Of Date)(
                If(lv.SelectedItems.Count = 1,
                    String.Format("Set <b>start date</b> for <b>{0}</b>.", lv.SelectedItems(0).SubItems(1).Text),
                    String.Format("Set <b>start date</b> for <b>{0} selected schedule</b>.", lv.SelectedItems.Count)),
                newDate,
                "Change Start Date",
                False,
                1,
                Nothing,
                Nothing,
                Nothing,
                Nothing,
                dlg.dialog.InputBoxType.Calendar,
                Nothing,
                Nothing,
                dateResult,
                Nothing,
                Nothing,
                ctrl.btn.ButtonStyle.Primary,
                ctrl.btn.ButtonStyle.Default)

        If dateResult = Windows.Forms.DialogResult.OK Then
            DisableWatch()
            Dim resultA As List(Of String) =
                lv.SelectedItems.Cast(Of ListViewItem) _
                .Select(Function(i) i.Name).ToList
            generalFunc.BGFunc(
                Function(ByVal arg As Object) As Boolean
                    Dim maincollection As New db.db_schedule.collection(CURRENT_USER.email)
                    For Each a As String In resultA
                        Dim file As db.db_schedule.item = maincollection.GetFile(a, False)
                        If file IsNot Nothing Then
                            Dim days As Integer = (newDate.Date - file.start.Date).Days
                            file.start = file.start.AddDays(days)
                            file.expired = file.expired.AddDays(days)
                            If Not file.basesleep_startdate Then
                                file.basesleep_start = file.basesleep_start.AddDays(days)
                                file.basesleep_end = file.basesleep_end.AddDays(days)
                            End If
                            file.nexttrigger = file.start
                            file = maincollection.SaveFile(file, False, False)
                            If file IsNot Nothing Then
                                If file.active Then
                                    ScheduleManager.ScheduleManagerFunc.Create(
                                        file.nexttrigger.Value,
                                        CURRENT_USER.email,
                                        file.key,
                                        file.session)
                                Else
                                    ScheduleManager.ScheduleManagerFunc.Delete(
                                        CURRENT_USER.email,
                                        file.key,
                                        Nothing)
                                End If
                            End If
                        End If
                    Next
                    Return True
                End Function,
                Sub(ByVal result As Boolean)
                    generalFunc.WriteLog("frmSchedule.btnChangeDate_Click",
                        New generalFunc.WriteLogArg() {
                            New generalFunc.WriteLogArg("Action", "Change start date"),
                            New generalFunc.WriteLogArg("Start Date", generalFunc.DateFormat(newDate, generalFunc.DateFormatType.ShortDate, "Never")),
                            New generalFunc.WriteLogArg("Schedule Count", resultA.Count),
                            New generalFunc.WriteLogArg("Schedule", generalFunc.GetListViewItemName(lv, 1, generalFunc.GetListViewItemNameType.SelectedItems))},
                        EventLogEntryType.SuccessAudit)
                    LoadSchedule()
                End Sub,
                Nothing,
                False)
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAdd.Click
        MAINFORM.Launch(Of frmScheduleEditor)(MAINFORM.frmScheduleEditor, Nothing, False, False)
        MAINFORM.frmScheduleEditor.mysender = Me
        ' A Nothing key opens the editor for a new schedule; btnEdit_Click passes the selected
        ' row's key instead.
        MAINFORM.frmScheduleEditor.key = Nothing
    End Sub

    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEdit.Click
        MAINFORM.Launch(Of frmScheduleEditor)(MAINFORM.frmScheduleEditor, Nothing, False, False)
        MAINFORM.frmScheduleEditor.mysender = Me
        MAINFORM.frmScheduleEditor.key = lv.SelectedItems(0).Name
    End Sub

    Private Sub btnSimulation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSimulation.Click
        Dim schedule As db.db_schedule.collection = New db.db_schedule.collection(CURRENT_USER.email)
        ' The file is read on the UI thread, and the simulation opens only if the file still
        ' exists.
        Dim item As db.db_schedule.item = schedule.GetFile(lv.SelectedItems(0).Name, False)
        If item IsNot Nothing Then
            MAINFORM.Launch(Of frmScheduleSimulation)(MAINFORM.frmScheduleSimulation, Nothing, False, False)
            MAINFORM.frmScheduleSimulation.mysender = Me
            MAINFORM.frmScheduleSimulation.schedule = item
        End If
    End Sub

    Private Sub btnImport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnImport.Click
        ' This button is labelled "Refresh" and simply reloads groups and schedules.
        LoadSchedule()
    End Sub

    ''' <summary>
    ''' Every write path turns the watcher off before saving and on again after, so the form's own
    ''' file changes do not start a reload.
    ''' </summary>
    Private Sub EnableWatch()
        wtch.EnableRaisingEvents = True
    End Sub

    Private Sub DisableWatch()
        wtch.EnableRaisingEvents = False
    End Sub

    ''' <summary>
    ''' The watcher's SynchronizingObject is this form, so this runs on the UI thread. Turning the
    ''' watcher off at once stops the other events from the same burst, and LoadSchedule runs after
    ''' a FuncTimer delay of 3000 and turns the watcher back on when it finishes.
    ''' </summary>
    Private Sub wtch_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles wtch.Changed, wtch.Created
        DisableWatch()
        generalFunc.FuncTimer(
            Sub()
                LoadSchedule()
            End Sub, 3000)
    End Sub
End Class
