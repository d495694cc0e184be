Imports ctrl
Imports db
Imports gen.general
Imports gen.setting
Imports System.ComponentModel
Imports System.IO

''' <summary>
''' Shows the signed-in user's report entries in a details list view and keeps it in step with the
''' XML files in that user's report folder. LoadReport hands the database read to
''' generalFunc.BGFunc, whose completion delegate then updates the list, title, progress bar and
''' file watcher. The watcher is switched off for the length of each load or clear and switched back
''' on at the end of the load. Any selection change collapses the tools panel; opening it enables a
''' group of buttons only when a selected row carries a key in the matching subitem Tag. The delete
''' and deactivate buttons collect the distinct keys with GetKey, confirm with a dialog, change the
''' records in the background and then ask an open ads or target form to reload.
''' </summary>
Public Class frmReport

#Region "# Form Control"
    ''' <summary>
    ''' Fills the MDI client area of MAINFORM, since the form has no border or control box and is
    ''' sized to its host rather than by the user.
    ''' </summary>
    Private Sub me_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Mono's layout of a scrolling form throws on its scroll bar and docks nothing (README).
        If Type.GetType("Mono.Runtime") IsNot Nothing Then Me.AutoScroll = False
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Width = MAINFORM.MDIClient.Width
        Me.Height = MAINFORM.MDIClient.Height

        ' Installed once here; lv_ColumnClick passes every header click on to
        ' generalFunc.SortColumn.
        lv.ListViewItemSorter = New gen.ColumnSorter
    End Sub
    Private Sub me_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' The designer starts Tag at "0"; it is cleared once the form has been shown.
        Me.Tag = Nothing
        ' The first load goes through generalFunc.FuncTimer with a delay argument of 1 instead of
        ' running inline, so the Shown handler returns before the report is read.
        generalFunc.FuncTimer(
            Sub()
                generalFunc.SetCtrlA(lv)
                LoadReport()
            End Sub, 1)
    End Sub
    Private Sub me_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        ' Runs on every resize; 7 is the index of the Description column, the last of the eight
        ' columns added in the designer.
        generalFunc.ListViewColumnSize(lv, 7, 120)
    End Sub
#End Region

#Region "# Sorting Listview"
    Private Sub lv_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles lv.ColumnClick
        gen.general.generalFunc.SortColumn(sender, e)
    End Sub
#End Region

#Region "# Report"
    ''' <summary>
    ''' pnlFormTitle.Visible doubles as a busy flag. It is hidden below and shown again only in the
    ''' completion delegate, so a call made while a load is running (from Refresh, Clear All or the
    ''' watcher) does nothing.
    ''' </summary>
    Friend Sub LoadReport()
        If pnlFormTitle.Visible Then
            ' With no signed-in user there is neither a folder to watch nor a collection to read,
            ' so the method returns with the title still visible.
            If CURRENT_USER Is Nothing Then Exit Sub

            ' The watched path is rebuilt on every load from the current user's email, so it
            ' follows a change of user.
            wtch.Path = generalFunc.UserAppDataDir() & "\data\" & CURRENT_USER.email & "\report"

            ' Kept off until the completion delegate calls EnableWatch, so file changes made
            ' during the read don't queue another reload.
            DisableWatch()

            pnlFormTitle.Visible = False
            prg.Show(My.Resources.inbox_download)

            ' BeginUpdate is called only when the list starts empty, and chk_insert records that
            ' so the EndUpdate in the completion is paired with it and never called on its own.
            Dim chk_insert As Boolean = False
            If lv.Items.Count = 0 Then
                lv.BeginUpdate()
                chk_insert = True
            End If

            ' The first delegate reads and orders the data; the second receives its return value
            ' and updates the controls. The last two arguments are the input for the first
            ' delegate and a flag, both Nothing here.
            generalFunc.BGFunc(Of Object, List(Of db_report.item))(
                Function(arg As Object)
                    Dim col As New db_report.collection(CURRENT_USER.email)
                    ' settingFunc.ReportLimit caps how many entries are read.
                    Dim items As List(Of db_report.item) = col.GetListOfData(Nothing, settingFunc.ReportLimit)
                    If items IsNot Nothing AndAlso items.Count > 0 Then
                        ' Both branches order the entries newest first. When the setting is off,
                        ' entries whose description contains either schedule start or complete
                        ' marker text are left out.
                        If settingFunc.ShowScheduleStarStopInfo Then
                            Return (From i In items Order By i.date Descending Select i).ToList
                        Else
                            Return (From i In items Order By i.date Descending Where i.description.Contains("Start process schedule") = False AndAlso i.description.Contains("Complete process schedule in") = False Select i).ToList
                        End If
                    End If
                    ' Also reached when the collection returns no entries at all, not only when it
                    ' returns Nothing.
                    Return Nothing
                End Function,
                Sub(items As List(Of db_report.item))
                    ' Rows are matched to entries by position, as on the history page: a row already
                    ' shown is replaced and the rest are added. No entries come back as Nothing,
                    ' which counts as 0.
                    Dim cnt As Integer = If(items Is Nothing, 0, items.Count)
                    generalFunc.AddListViewItem(lv, items, Function(l, i) CreateReportItem(i),
                        Sub()
                            ' Drops surplus rows from the end when fewer entries come back than rows are
                            ' shown. With 10 rows and 7 entries the loop removes indices 9, 8 and 7.
                            ' Counting down keeps the remaining indices valid while it removes.
                            If cnt < lv.Items.Count Then
                                For i = lv.Items.Count - 1 To cnt Step -1
                                    lv.Items(i).Remove()
                                Next
                            End If
                        End Sub, False, Nothing)
                    ' Relabels each non-empty group from its Tag plus a count. A group tagged "X"
                    ' holding 3 rows becomes "X (3 Items)".
                    If lv.Groups IsNot Nothing AndAlso lv.Groups.Count > 0 Then
                        For Each lvg As ListViewGroup In lv.Groups
                            If lvg.Items IsNot Nothing AndAlso lvg.Items.Count > 0 Then lvg.Header = lvg.Tag & " (" & lvg.Items.Count & " Items)"
                        Next
                    End If

                    If chk_insert Then lv.EndUpdate()

                    ' Undoes the swap made at the start, clearing the busy flag that blocks the
                    ' next LoadReport.
                    If Not pnlFormTitle.Visible Then
                        prg.Hide()
                        pnlFormTitle.Visible = True
                    End If

                    EnableWatch()
                    generalFunc.WriteLog("frmReport.LoadReport", {New generalFunc.WriteLogArg("Action", "Load report from database"), New generalFunc.WriteLogArg("Report Count", lv.Items.Count)}, EventLogEntryType.Information)

                    ' Called directly so the tools panel collapses and the title shows the new
                    ' counts even when the selection itself didn't change.
                    lv_SelectedIndexChanged(lv, New EventArgs)
                End Sub,
                Nothing, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Builds one row in the designer's column order: icon, date, +delay, activity, schedule,
    ''' target, ads and description. The schedule, target and ads cells keep their record keys in
    ''' Tag, where IsContain and GetKey look for them. Rows made on the same day share one group.
    ''' </summary>
    Private Function CreateReportItem(i As db_report.item) As ListViewItem
        Dim item As New ListViewItem
        item.Text = ""
        item.ImageIndex = i.icon
        item.SubItems.Add(generalFunc.DateFormat(i.date, generalFunc.DateFormatType.FullNotCurrentYear, "Never")).Tag = i.date
        item.SubItems.Add(Format(i.delay, "#,##0"))
        item.SubItems.Add(i.action.ToString)
        item.SubItems.Add(i.schedule_name).Tag = i.schedule_key
        item.SubItems.Add(i.target_name).Tag = i.target_key
        item.SubItems.Add(i.ads_name).Tag = i.ads_key
        item.SubItems.Add(TranslateDescription(i.description))
        Dim grpkey As String = Format(i.date, "yyyyMMdd")
        If lv.Groups(grpkey) Is Nothing Then lv.Groups.Add(grpkey, generalFunc.DateFormat(i.date, generalFunc.DateFormatType.Full, "Never")).Tag = generalFunc.DateFormat(i.date, generalFunc.DateFormatType.Full, "Never")
        item.Group = lv.Groups(grpkey)
        Return item
    End Function
    ''' <summary>
    ''' Every selection change collapses the tools panel, so it only opens again through the Tools
    ''' button and then reflects the current selection.
    ''' </summary>
    Private Sub lv_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv.SelectedIndexChanged
        btnTool(False)
        FormTitleUpdate("Report", lv)
    End Sub
    ''' <summary>
    ''' Strips the "Error Code : " prefix and converts the rest to postFunc.errorcode. For example,
    ''' "Error Code : 5" becomes "Picture not found" and code 8 becomes an empty string. Unlisted
    ''' codes and text without the prefix come back unchanged, and a null input comes back as
    ''' Nothing. A remainder that is not a number makes the conversion throw.
    ''' </summary>
    Private Function TranslateDescription(str As String) As String
        If str?.StartsWith("Error Code : ") Then
            Dim eid As fb.post.postFunc.errorcode = Replace(str, "Error Code : ", "")

            Select Case eid
                Case 2, 3, 4 : Return "Facebook interface updated"
                Case 0 : Return "Fail to connect Facebook"
                Case 1 : Return "Permission error"
                Case 5 : Return "Picture not found"
                Case 6 : Return "Post waiting admin approval"
                Case 7 : Return "Cannot load link preview"
                Case 8 : Return ""
                Case Else : Return str
            End Select
        Else
            Return str
        End If
    End Function
    ''' <summary>
    ''' Slides pnlTools open or shut in steps of 50 pixels. A height strictly between 0 and 400
    ''' means a slide is still running, so either direction exits at once. This prevents two slides
    ''' from running against each other.
    ''' </summary>
    Private Sub btnTool(show As Boolean)
        If show Then
            If Not pnlTools.Visible Then
                ' Opening needs at least one selected row. Without one it falls through to the
                ' close branch, which does nothing while the panel is hidden.
                If lv.SelectedItems IsNot Nothing AndAlso lv.SelectedItems.Count > 0 Then
                    If pnlTools.Height > 0 AndAlso pnlTools.Height < 400 Then Exit Sub
                    ' Starting at 1 gives the ticks 1, 51, … 351, 401, so the stop test below
                    ' ends the slide after eight steps.
                    pnlTools.Height = 1
                    pnlTools.Visible = True
                    btnTools.Image = My.Resources.arrow_down
                    btnTools.ColorStyle = btn.ButtonStyle.Warning

                    ' Every group starts disabled so nothing can be clicked during the slide. The
                    ' completion delegate then decides what to enable from the selection.
                    lblSchedule.Enabled = False
                    btn_schedule_deactive.Enabled = False
                    btn_schedule_edit.Enabled = False
                    btn_schedule_delete.Enabled = False

                    lblAds.Enabled = False
                    btn_ads_deactive.Enabled = False
                    btn_ads_edit.Enabled = False
                    btn_ads_delete.Enabled = False

                    lblTarget.Enabled = False
                    btn_target_deactive.Enabled = False
                    btn_target_delete.Enabled = False

                    generalFunc.DoLoopTimer(
                        Sub()
                            pnlTools.Height += 50
                            My.Application.DoEvents()
                        End Sub,
                        Function() As Boolean
                            If pnlTools.Height >= 400 Then Return True
                            Return False
                        End Function,
                        Sub()
                            ' With one selected row the edit buttons follow their group. With
                            ' several rows edit stays off, because the edit handlers open an
                            ' editor only when GetKey returns exactly one key. The target group
                            ' has no edit button.
                            If lv.SelectedItems.Count = 1 Then
                                ' IsContain checks the Tag of subitem 4, 5 or 6 across the
                                ' selection. Any one selected row with a key is enough to enable
                                ' the whole group.
                                If IsContain(4) Then
                                    lblSchedule.Enabled = True
                                    btn_schedule_deactive.Enabled = True
                                    btn_schedule_edit.Enabled = True
                                    btn_schedule_delete.Enabled = True
                                Else
                                    lblSchedule.Enabled = False
                                    btn_schedule_deactive.Enabled = False
                                    btn_schedule_edit.Enabled = False
                                    btn_schedule_delete.Enabled = False
                                End If

                                If IsContain(6) Then
                                    lblAds.Enabled = True
                                    btn_ads_deactive.Enabled = True
                                    btn_ads_edit.Enabled = True
                                    btn_ads_delete.Enabled = True
                                Else
                                    lblAds.Enabled = False
                                    btn_ads_deactive.Enabled = False
                                    btn_ads_edit.Enabled = False
                                    btn_ads_delete.Enabled = False
                                End If

                                If IsContain(5) Then
                                    lblTarget.Enabled = True
                                    btn_target_deactive.Enabled = True
                                    btn_target_delete.Enabled = True
                                Else
                                    lblTarget.Enabled = False
                                    btn_target_deactive.Enabled = False
                                    btn_target_delete.Enabled = False
                                End If
                            Else
                                If IsContain(4) Then
                                    lblSchedule.Enabled = True
                                    btn_schedule_deactive.Enabled = True
                                    btn_schedule_edit.Enabled = False
                                    btn_schedule_delete.Enabled = True
                                Else
                                    lblSchedule.Enabled = False
                                    btn_schedule_deactive.Enabled = False
                                    btn_schedule_edit.Enabled = False
                                    btn_schedule_delete.Enabled = False
                                End If

                                If IsContain(6) Then
                                    lblAds.Enabled = True
                                    btn_ads_deactive.Enabled = True
                                    btn_ads_edit.Enabled = False
                                    btn_ads_delete.Enabled = True
                                Else
                                    lblAds.Enabled = False
                                    btn_ads_deactive.Enabled = False
                                    btn_ads_edit.Enabled = False
                                    btn_ads_delete.Enabled = False
                                End If

                                If IsContain(5) Then
                                    lblTarget.Enabled = True
                                    btn_target_deactive.Enabled = True
                                    btn_target_delete.Enabled = True
                                Else
                                    lblTarget.Enabled = False
                                    btn_target_deactive.Enabled = False
                                    btn_target_delete.Enabled = False
                                End If
                            End If
                        End Sub, 1)
                Else
                    btnTool(False)
                End If
            End If
        Else
            If pnlTools.Visible Then
                If pnlTools.Height > 0 AndAlso pnlTools.Height < 400 Then Exit Sub
                ' Starting at 399, eight steps of 50 take the height to 0 or below, where the stop
                ' test below ends the slide.
                pnlTools.Height = 399
                pnlTools.Visible = True

                generalFunc.DoLoopTimer(
                    Sub()
                        pnlTools.Height -= 50
                        My.Application.DoEvents()
                    End Sub,
                    Function() As Boolean
                        If pnlTools.Height <= 0 Then Return True
                        Return False
                    End Function,
                    Sub()
                        ' Hidden only after the slide finishes. The arrow and transparent style
                        ' show that the next click on Tools will open the panel.
                        pnlTools.Visible = False
                        btnTools.Image = My.Resources.arrow_left
                        btnTools.ColorStyle = btn.ButtonStyle.Transparent
                    End Sub, 1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True as soon as any selected row has a non-null Tag in the given subitem, and False
    ''' when nothing is selected. Every selected row must have at least column + 1 subitems, or the
    ''' index throws.
    ''' </summary>
    Private Function IsContain(column As Integer) As Boolean
        IsContain = False

        For Each lvi As ListViewItem In lv.SelectedItems
            If lvi.SubItems(column).Tag IsNot Nothing Then
                Return True
            End If
        Next
    End Function
    ''' <summary>
    ''' Collects the distinct non-null subitem Tags of the selected rows in selection order. Tags
    ''' "a", "b", "a" give ["a", "b"]. It returns Nothing rather than an empty list when there is no
    ''' selection or no tag.
    ''' </summary>
    Private Function GetKey(column As Integer) As List(Of String)
        If lv.SelectedItems IsNot Nothing AndAlso lv.SelectedItems.Count > 0 Then
            Dim itmKey As New List(Of String)

            For Each lvi As ListViewItem In lv.SelectedItems
                Dim grp As String = lvi.SubItems(column).Tag
                If grp IsNot Nothing Then
                    If itmKey.Count > 0 Then
                        ' The Where and FirstOrDefault pair serves only as a containment test, so
                        ' a key that is already listed is not added again.
                        If itmKey.Where(Function(ik) ik = grp).Select(Function(ik) ik).FirstOrDefault Is Nothing Then itmKey.Add(grp)
                    Else
                        itmKey.Add(grp)
                    End If
                End If
            Next

            If itmKey.Count > 0 Then Return itmKey
        End If

        Return Nothing
    End Function

#Region "# Button Tools"
    ''' <summary>
    ''' Toggles the panel by its current visibility. btnTool ignores the click while a slide is
    ''' still running.
    ''' </summary>
    Private Sub btnTools_Click(sender As Object, e As EventArgs) Handles btnTools.Click
        If pnlTools.Visible Then
            btnTool(False)
        Else
            btnTool(True)
        End If
    End Sub
    Private Sub btnClearAll_Click(sender As Object, e As EventArgs) Handles btnClearAll.Click
        Dim msg As String = "Are you sure to <b style='color:#a94442'>clear all</b> report."
        Dim DontAskAgain As Boolean = False
        Dim answer As DialogResult = dlg.dialog.MsgBox(msg, MsgBoxStyle.YesNo + MsgBoxStyle.Question, Nothing, Nothing, DontAskAgain, Nothing, "Clear", Nothing, Nothing, btn.ButtonStyle.Primary, btn.ButtonStyle.Warning, btn.ButtonStyle.Warning, My.Resources.broom32)

        ' The watcher is switched off before the files are removed. On the success path LoadReport
        ' turns it back on when its reload completes, and the failure path turns it back on here
        ' itself.
        If answer = Windows.Forms.DialogResult.Yes Then
            DisableWatch()
            generalFunc.BGFunc(Of Object, Boolean)(
                Function(arg As Object)
                    Dim col As New db_report.collection(CURRENT_USER.email)
                    col.DeleteAll(False)
                    Return True
                End Function,
                Sub(result As Boolean)
                    If result = True Then
                        generalFunc.WriteLog("frmReport.btnClearAll_Click", "Clear report from database", EventLogEntryType.Information)
                        LoadReport()
                    Else
                        EnableWatch()
                        generalFunc.WriteLog("frmReport.btnClearAll_Click", "Fail clear report from database", EventLogEntryType.Error)
                        noti.Show(ctrl.noti.ColorStyleType.Danger, "Fail clear report", "Please try again later", 5000, Nothing, True)
                    End If
                    ' Runs before the reload started by LoadReport has finished, so the counts
                    ' shown here still come from the rows present when the clear completed.
                    FormTitleUpdate("Report", lv)
                End Sub,
                Nothing, False)
        End If
    End Sub
    ''' <summary>
    ''' Schedule keys come from subitem 4 Tags. The dialog counts distinct keys, not rows, so three
    ''' rows sharing two schedules read "delete 2 selected schedule". The list of keys is passed as
    ''' the background argument.
    ''' </summary>
    Private Sub btn_schedule_delete_Click(sender As Object, e As EventArgs) Handles btn_schedule_delete.Click
        Dim key As List(Of String) = GetKey(4)
        If key IsNot Nothing AndAlso key.Count > 0 Then
            Dim msg As String = String.Format("Are you sure to <b style='color:#a94442'>delete</b> {0} selected schedule.", key.Count)
            Dim DontAskAgain As Boolean = False
            Dim answer As DialogResult = dlg.dialog.MsgBox(msg, MsgBoxStyle.YesNo + MsgBoxStyle.Question, Nothing, Nothing, DontAskAgain, Nothing, "Delete", Nothing, Nothing, btn.ButtonStyle.Primary, btn.ButtonStyle.Warning, btn.ButtonStyle.Warning, My.Resources.bin32)

            If answer = Windows.Forms.DialogResult.Yes Then
                generalFunc.BGFunc(Of List(Of String), Boolean)(
                    Function(arg As List(Of String))
                        Dim col As New db_schedule.collection(CURRENT_USER.email)
                        For Each k In arg
                            col.DeleteFile(k)
                        Next
                        Return True
                    End Function,
                    Sub(result As Boolean)
                        ' The schedule module's queued runs go as well, as on the schedule list.
                        If result Then
                            For Each k In key
                                ScheduleManager.ScheduleManagerFunc.Delete(CURRENT_USER.email, k, Nothing)
                            Next
                        End If
                    End Sub,
                    key, False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Ads keys come from subitem 6 Tags. After deletion, the ads page the main window holds reloads
    ''' when it is open.
    ''' </summary>
    Private Sub btn_ads_delete_Click(sender As Object, e As EventArgs) Handles btn_ads_delete.Click
        Dim key As List(Of String) = GetKey(6)
        If key IsNot Nothing AndAlso key.Count > 0 Then
            Dim msg As String = String.Format("Are you sure to <b style='color:#a94442'>delete</b> {0} selected ads.", key.Count)
            Dim DontAskAgain As Boolean = False
            Dim answer As DialogResult = dlg.dialog.MsgBox(msg, MsgBoxStyle.YesNo + MsgBoxStyle.Question, Nothing, Nothing, DontAskAgain, Nothing, "Delete", Nothing, Nothing, btn.ButtonStyle.Primary, btn.ButtonStyle.Warning, btn.ButtonStyle.Warning, My.Resources.bin32)

            If answer = Windows.Forms.DialogResult.Yes Then
                generalFunc.BGFunc(Of List(Of String), Boolean)(
                    Function(arg As List(Of String))
                        Dim col As New db_ads.collection(CURRENT_USER.email)
                        For Each k In arg
                            col.DeleteFile(k)
                        Next
                        Return True
                    End Function,
                    Sub(result As Boolean)
                        If result Then
                            If MAINFORM.frmAds IsNot Nothing Then MAINFORM.frmAds.LoadAds()
                        End If
                    End Sub,
                    key, False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Target keys come from subitem 5 Tags. The target page the main window holds is refreshed when
    ''' it is open.
    ''' </summary>
    Private Sub btn_target_delete_Click(sender As Object, e As EventArgs) Handles btn_target_delete.Click
        Dim key As List(Of String) = GetKey(5)
        If key IsNot Nothing AndAlso key.Count > 0 Then
            Dim msg As String = String.Format("Are you sure to <b style='color:#a94442'>delete</b> {0} selected target.", key.Count)
            Dim DontAskAgain As Boolean = False
            Dim answer As DialogResult = dlg.dialog.MsgBox(msg, MsgBoxStyle.YesNo + MsgBoxStyle.Question, Nothing, Nothing, DontAskAgain, Nothing, "Delete", Nothing, Nothing, btn.ButtonStyle.Primary, btn.ButtonStyle.Warning, btn.ButtonStyle.Warning, My.Resources.bin32)

            If answer = Windows.Forms.DialogResult.Yes Then
                generalFunc.BGFunc(Of List(Of String), Boolean)(
                    Function(arg As List(Of String))
                        Dim col As New db_target.collection(CURRENT_USER.email)
                        For Each k In arg
                            col.DeleteFile(k)
                        Next
                        Return True
                    End Function,
                    Sub(result As Boolean)
                        If result Then
                            If MAINFORM.frmTarget IsNot Nothing Then MAINFORM.frmTarget.LoadTarget()
                        End If
                    End Sub,
                    key, False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each schedule is loaded, set inactive and saved again. A key whose file GetFile can't return
    ''' is skipped, so the loop never fails on a missing file.
    ''' </summary>
    Private Sub btn_schedule_deactive_Click(sender As Object, e As EventArgs) Handles btn_schedule_deactive.Click
        Dim key As List(Of String) = GetKey(4)
        If key IsNot Nothing AndAlso key.Count > 0 Then
            Dim msg As String = String.Format("Are you sure to <b>deactive</b> {0} selected schedule.", key.Count)
            Dim DontAskAgain As Boolean = False
            Dim answer As DialogResult = dlg.dialog.MsgBox(msg, MsgBoxStyle.YesNo + MsgBoxStyle.Question, Nothing, Nothing, DontAskAgain, Nothing, Nothing, Nothing, Nothing, btn.ButtonStyle.Default, btn.ButtonStyle.Warning, btn.ButtonStyle.Warning, Nothing)

            If answer = Windows.Forms.DialogResult.Yes Then
                generalFunc.BGFunc(Of List(Of String), Boolean)(
                    Function(arg As List(Of String))
                        Dim col As New db_schedule.collection(CURRENT_USER.email)
                        For Each k In arg
                            Dim i As db_schedule.item = col.GetFile(k, False)
                            If i IsNot Nothing Then
                                i.active = False
                                i = col.SaveFile(i, False, False)
                            End If
                        Next
                        Return True
                    End Function,
                    Sub(result As Boolean)
                        ' The schedule module's queued runs go as well, as on the schedule list.
                        If result Then
                            For Each k In key
                                ScheduleManager.ScheduleManagerFunc.Delete(CURRENT_USER.email, k, Nothing)
                            Next
                        End If
                    End Sub,
                    key, False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Ads keys come from subitem 6 Tags, as in the ads delete handler. An existing ads form is
    ''' reloaded afterwards.
    ''' </summary>
    Private Sub btn_ads_deactive_Click(sender As Object, e As EventArgs) Handles btn_ads_deactive.Click
        Dim key As List(Of String) = GetKey(6)
        If key IsNot Nothing AndAlso key.Count > 0 Then
            Dim msg As String = String.Format("Are you sure to <b>deactive</b> {0} selected ads.", key.Count)
            Dim DontAskAgain As Boolean = False
            Dim answer As DialogResult = dlg.dialog.MsgBox(msg, MsgBoxStyle.YesNo + MsgBoxStyle.Question, Nothing, Nothing, DontAskAgain, Nothing, Nothing, Nothing, Nothing, btn.ButtonStyle.Default, btn.ButtonStyle.Warning, btn.ButtonStyle.Warning, Nothing)

            If answer = Windows.Forms.DialogResult.Yes Then
                generalFunc.BGFunc(Of List(Of String), Boolean)(
                    Function(arg As List(Of String))
                        Dim col As New db_ads.collection(CURRENT_USER.email)
                        For Each k In arg
                            Dim i As db_ads.item = col.GetFile(k, False)
                            If i IsNot Nothing Then
                                i.active = False
                                i = col.SaveFile(i, False, False)
                            End If
                        Next
                        Return True
                    End Function,
                    Sub(result As Boolean)
                        If result Then
                            If MAINFORM.frmAds IsNot Nothing Then MAINFORM.frmAds.LoadAds()
                        End If
                    End Sub,
                    key, False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Target keys come from subitem 5 Tags. Missing files are skipped, and an existing target form
    ''' is reloaded afterwards.
    ''' </summary>
    Private Sub btn_target_deactive_Click(sender As Object, e As EventArgs) Handles btn_target_deactive.Click
        Dim key As List(Of String) = GetKey(5)
        If key IsNot Nothing AndAlso key.Count > 0 Then
            Dim msg As String = String.Format("Are you sure to <b>deactive</b> {0} selected target.", key.Count)
            Dim DontAskAgain As Boolean = False
            Dim answer As DialogResult = dlg.dialog.MsgBox(msg, MsgBoxStyle.YesNo + MsgBoxStyle.Question, Nothing, Nothing, DontAskAgain, Nothing, Nothing, Nothing, Nothing, btn.ButtonStyle.Default, btn.ButtonStyle.Warning, btn.ButtonStyle.Warning, Nothing)

            If answer = Windows.Forms.DialogResult.Yes Then
                generalFunc.BGFunc(Of List(Of String), Boolean)(
                    Function(arg As List(Of String))
                        Dim col As New db_target.collection(CURRENT_USER.email)
                        For Each k In arg
                            Dim i As db_target.item = col.GetFile(k, False)
                            If i IsNot Nothing Then
                                i.active = False
                                i = col.SaveFile(i, False, False)
                            End If
                        Next
                        Return True
                    End Function,
                    Sub(result As Boolean)
                        If result Then
                            If MAINFORM.frmTarget IsNot Nothing Then MAINFORM.frmTarget.LoadTarget()
                        End If
                    End Sub,
                    key, False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Acts only when the selection reduces to exactly one ads key. mysender and key are set after
    ''' Launch returns, on the instance that MAINFORM.frmAdsEditor refers to.
    ''' </summary>
    Private Sub btn_ads_edit_Click(sender As Object, e As EventArgs) Handles btn_ads_edit.Click
        Dim key As List(Of String) = GetKey(6)
        If key IsNot Nothing AndAlso key.Count = 1 Then
            MAINFORM.Launch(Of frmAdsEditor)(MAINFORM.frmAdsEditor, Nothing, False, False)
            MAINFORM.frmAdsEditor.mysender = Me
            MAINFORM.frmAdsEditor.key = key(0)
        End If
    End Sub
    ''' <summary>
    ''' Acts only when the selection reduces to exactly one schedule key, then hands that key and
    ''' this form to the schedule editor that MAINFORM launched.
    ''' </summary>
    Private Sub btn_schedule_edit_Click(sender As Object, e As EventArgs) Handles btn_schedule_edit.Click
        Dim key As List(Of String) = GetKey(4)
        If key IsNot Nothing AndAlso key.Count = 1 Then
            MAINFORM.Launch(Of frmScheduleEditor)(MAINFORM.frmScheduleEditor, Nothing, False, False)
            MAINFORM.frmScheduleEditor.mysender = Me
            MAINFORM.frmScheduleEditor.key = key(0)
        End If
    End Sub
    ''' <summary>
    ''' Does nothing while a load is already running, because of the pnlFormTitle guard in
    ''' LoadReport.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        LoadReport()
    End Sub
#End Region

#End Region

#Region "# Form Title Control"
    ''' <summary>
    ''' The lv parameter hides the form's field of the same name. With 25 rows and 3 selected the
    ''' title reads "Report [25 Item Loaded | 3 Item Selected]".
    ''' </summary>
    Private Sub FormTitleUpdate(title As String, lv As ListView)
        If lv.Items IsNot Nothing AndAlso lv.Items.Count > 0 Then
            If lv.SelectedItems IsNot Nothing AndAlso lv.SelectedItems.Count > 0 Then
                lblFormTitle.Text = title & " [" & lv.Items.Count & " Item Loaded | " & lv.SelectedItems.Count & " Item Selected]"
            Else
                lblFormTitle.Text = title & " [" & lv.Items.Count & " Item Loaded]"
            End If
        Else
            lblFormTitle.Text = title & " [No Item Loaded]"
        End If
    End Sub
#End Region

#Region "# Auto Refresh Form"
    ''' <summary>
    ''' The pair only toggles EnableRaisingEvents. LoadReport, Clear All and the Changed handler use
    ''' it to keep reloads from overlapping.
    ''' </summary>
    Private Sub EnableWatch()
        wtch.EnableRaisingEvents = True
    End Sub
    Private Sub DisableWatch()
        wtch.EnableRaisingEvents = False
    End Sub
    ''' <summary>
    ''' Fires only for *.xml files and runs on the UI thread, because the designer sets the filter
    ''' and SynchronizingObject = Me. The watcher is switched off first so that a burst of changes
    ''' leads to a single LoadReport call after the 3000 delay, which turns it back on when it
    ''' completes.
    ''' </summary>
    Private Sub wtch_Changed(sender As Object, e As System.IO.FileSystemEventArgs) Handles wtch.Changed, wtch.Created
        DisableWatch()
        generalFunc.FuncTimer(Sub() LoadReport(), 3000)
    End Sub
#End Region

End Class
