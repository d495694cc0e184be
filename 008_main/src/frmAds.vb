Imports gen.general.generalFunc
Imports dlg.dialog
Imports db.db_ads
Imports gen.DragDrop
Imports gen
Imports gen.setting
Imports db

''' <summary>
''' Lists the signed-in user's ads in lv and runs each action against the db_ads store in the
''' background; every row's Name holds the ad key, and every action looks records up by that key.
''' </summary>
Public Class frmAds

    ''' <summary>
    ''' Pairs an ad key with the active state read from its row icon when the click happens, so the
    ''' worker can flip each ad without reading the ListView.
    ''' </summary>
    Public Class argdata
        Public id As String
        Public isactive As Boolean
        Public Sub New(ByVal _id As String, ByVal _isactive As Boolean)
            id = _id
            isactive = _isactive
        End Sub
    End Class
    ''' <summary>
    ''' Set by delete, move up and move down; me_Deactivate reads it and clears it, then writes the
    ''' new display order back as each ad's index.
    ''' </summary>
    Private ItemPositionChanged As Boolean = False
    
    Private Sub me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None

        ' Fills the MDI client area; the form has no border or control box, so this size is its
        ' whole frame.
        Me.Width = MAINFORM.MDIClient.Width
        Me.Height = MAINFORM.MDIClient.Height

        '' For Sorting
        lv.ListViewItemSorter = New ColumnSorter

    End Sub

    Private Sub me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Clears the "0" the designer put in Tag once the form is on screen.
        Tag = Nothing
        ' Hands FirstLoad to FuncTimer with 1 instead of calling it here, so the first load is started
        ' through the timer rather than inside the Shown handler.
        gen.general.generalFunc.FuncTimer(AddressOf FirstLoad, 1)
    End Sub

    Private Sub me_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Passes column 1 (Title) and 120 to ListViewColumnSize on every resize.
        ListViewColumnSize(lv, 1, 120)
    End Sub

    Private Sub lv_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lv.ColumnClick
        SortColumn(sender, e)
    End Sub

    ''' <summary>
    ''' Reloads in two chained background steps: groups first, then ads from inside the group
    ''' callback. The order matters because __createItem finds an ad's group by key in lv.Groups, so
    ''' those groups must exist before the rows are built. Add New and Clear All stay usable during
    ''' the load; the other buttons wait until the reload's end runs lv_SelectedIndexChanged.
    ''' </summary>
    Friend Sub LoadAds()
        btnRefresh.Enabled = False
        btnEdit.Enabled = False
        btnDuplicate.Enabled = False
        btnManageGroup.Enabled = False
        btnEditNote.Enabled = False
        btnDelete.Enabled = False
        btnMoveUp.Enabled = False
        btnMoveDown.Enabled = False
        btnActiveDeactive.Enabled = False

        pnlFormTitle.Visible = False
        prg.Show(My.Resources.inbox_download)

        Dim __loadGroup =
        Function(arg As Object)
            Dim c As New db.db_groupads.collection(CURRENT_USER.email)

            ' Passing Nothing and -1 is the same call every list load in this form uses. An empty
            ' result becomes Nothing, and the callback then skips the group step.
            Dim groups = c.GetListOfData(Nothing, -1)
            If groups IsNot Nothing AndAlso groups.Count > 0 Then
                Return (From i In groups Order By i.index Select i).ToList
            Else
                Return Nothing
            End If
        End Function
        Dim __loadGroupResult =
        Sub(resultA As List(Of db.db_groupads.item))
            If resultA IsNot Nothing AndAlso resultA.Count > 0 Then
                For Each ig In resultA
                    ' Existing groups are updated in place by key rather than recreated, so rows
                    ' already in them keep their group. Groups missing from the new result are not
                    ' removed here.
                    If lv.Groups(ig.key) IsNot Nothing Then
                        lv.Groups(ig.key).Header = ig.name
                        ' Tag keeps the bare group name; btnManageGroup rebuilds headers as Tag
                        ' plus an item count, so counts never stack on top of each other.
                        lv.Groups(ig.key).Tag = ig.name
                    Else
                        lv.Groups.Add(ig.key, ig.name).Tag = ig.name
                    End If
                Next

                WriteLog("frmAds.LoadAds", New WriteLogArg() {
                             New WriteLogArg("Action", "Load ads group from database"),
                             New WriteLogArg("Ads Group Count", CStr(lv.Groups.Count))
                         }, EventLogEntryType.Information)
            End If


            Dim __loadName =
             Function(arg As Object)
                 Dim c As New db.db_ads.collection(CURRENT_USER.email)
                 Dim cgm As New db.db_groupmember.collection(CURRENT_USER.email)

                 Dim files = c.GetListOfData(Nothing, -1)
                 If files IsNot Nothing AndAlso files.Count > 0 Then
                     ' Rows are built in stored index order; me_Deactivate writes that same order
                     ' back after moves and deletes.
                     Return (From item In files Order By item.index Select item).ToList
                 Else
                     Return Nothing
                 End If
             End Function
            ' Builds one row: Name is the ad key, Text is the type label, the icon encodes both
            ' type and active state, subitem 1 is the title and subitem 2 is the note.
            Dim __createItem =
            Function(lv As ListView, i As db.db_ads.item) As ListViewItem
                Dim newItem As New ListViewItem
                ' Inactive ads are drawn in GrayText; btnActiveDeactive keeps this colour in step
                ' with the icon.
                If i.active Then
                    newItem.ForeColor = Color.FromKnownColor(KnownColor.WindowText)
                Else
                    newItem.ForeColor = Color.FromKnownColor(KnownColor.GrayText)
                End If
                newItem.Name = i.key
                newItem.Text = TypeToString(i.type(Nothing))
                newItem.ImageIndex = TypeToImageKey(i.type(Nothing), i.active)
                newItem.SubItems.Add(i.name)
                ' A missing note shows as "". When ShowNotes is off, any existing note shows as
                ' "[view note]". The real text always goes into the subitem's Tag, which
                ' btnEditNote compares and prefills from.
                newItem.SubItems.Add(If(i.note IsNot Nothing, If(settingFunc.ShowNotes, i.note, "[view note]"), ""))
                newItem.SubItems(2).Tag = i.note
                If i.group IsNot Nothing Then
                    ' Looking up a key that is not in lv.Groups returns Nothing, so an ad whose
                    ' group was removed shows ungrouped.
                    newItem.Group = lv.Groups(i.group)
                Else
                    newItem.Group = Nothing
                End If
                Return newItem
            End Function

            ' Drawing is suspended only for the first fill of an empty list; on a refresh, rows
            ' are replaced in place while the list stays drawn.
            Dim PauseRendering = False
            If lv.Items.Count = 0 Then
                lv.BeginUpdate()
                PauseRendering = True
            End If

            Dim __loadNameResult =
            Sub(resultB As List(Of db.db_ads.item))
                If resultB Is Nothing Then resultB = New List(Of db.db_ads.item)

                Dim __renderProgress =
                Sub(index As Integer)
                    If resultB.Count > 100 Then prg.Value = index
                End Sub
                ' Trims rows left over from a longer earlier list, from the end downward so the
                ' lower indexes stay valid. Example: 5 rows shown and 3 loaded, so rows 0 to 2
                ' were replaced and this loop removes 4 and then 3.
                Dim __renderDone =
                Sub()
                    If resultB.Count < lv.Items.Count Then
                        For index = lv.Items.Count - 1 To resultB.Count Step -1
                            lv.Items(index).Remove()
                        Next
                    End If

                    If PauseRendering Then
                        lv.EndUpdate()
                    End If

                    ' Only undoes the progress view if LoadAds itself hid the title; a load
                    ' started while another action's progress bar is up leaves it alone.
                    If pnlFormTitle.Visible = False Then
                        prg.Hide()
                        pnlFormTitle.Visible = True
                    End If

                    btnClearAll.Enabled = True
                    btnRefresh.Enabled = True
                    noti.Hide()

                    WriteLog("frmAds.LoadAds", New WriteLogArg() {
                     New WriteLogArg("Action", "Load ads from database"),
                     New WriteLogArg("Ads Count", CStr(lv.Items.Count))
                 }, EventLogEntryType.Information)

                    ' Called directly so the buttons and the title count match the new rows, since
                    ' replacing rows does not raise the selection event.
                    lv_SelectedIndexChanged(lv, New EventArgs)
                End Sub

                ' The progress bar is only driven for more than 100 ads. Its Maximum is the count,
                ' and Value follows the row index.
                If resultB.Count > 100 Then prg.Maximum = resultB.Count
                For index As Integer = 0 To resultB.Count - 1
                    Dim lvItem = __createItem(lv, resultB(index))
                    ' A row that already exists at this index is overwritten; otherwise the new
                    ' row is appended.
                    If index < lv.Items.Count Then
                        lv.Items(index) = lvItem
                    Else
                        lv.Items.Add(lvItem)
                    End If
                    __renderProgress(index)
                Next
                __renderDone()
            End Sub

            BGFunc(Of Object, List(Of db.db_ads.item))(__loadName, __loadNameResult, Nothing, Nothing)
        End Sub
        BGFunc(Of Object, List(Of db.db_groupads.item))(__loadGroup, __loadGroupResult, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Any value other than text, link or image is shown as "Unknow".
    ''' </summary>
    Private Function TypeToString(ByVal adsitemtype As db.db_ads.type) As String
        Select Case adsitemtype
            Case db.db_ads.type.text : Return "Text"
            Case db.db_ads.type.link : Return "Link"
            Case db.db_ads.type.image : Return "Picture"
            Case Else
                Return "Unknow"
        End Select
    End Function

    ''' <summary>
    ''' Maps type and state to an index in il, whose keys run text, picture, link, each as an
    ''' inactive and then an active pair. Active is always the odd index: text 0/1, picture 2/3,
    ''' link 4/5. An unknown type gives -1, which shows no icon.
    ''' </summary>
    Private Function TypeToImageKey(ByVal adsitemtype As db.db_ads.type, ByVal isactive As Boolean) As Integer
        If isactive Then
            Select Case adsitemtype
                Case db.db_ads.type.text : Return 1
                Case db.db_ads.type.link : Return 5
                Case db.db_ads.type.image : Return 3
                Case Else
                    Return -1
            End Select
        Else
            Select Case adsitemtype
                Case db.db_ads.type.text : Return 0
                Case db.db_ads.type.link : Return 4
                Case db.db_ads.type.image : Return 2
                Case Else
                    Return -1
            End Select
        End If
    End Function

    ''' <summary>
    ''' Reads the active state back from the icon: odd indexes 1, 3 and 5 are active, and anything
    ''' else, including -1, counts as inactive.
    ''' </summary>
    Private Function ImageKeyToIsActive(ByVal imagekey As Integer) As Boolean
        Select Case imagekey
            Case 1, 3, 5
                Return True
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' The reverse of TypeToImageKey for type. Every index outside 0 to 5, including -1, falls back
    ''' to image.
    ''' </summary>
    Private Function ImageKeyToAdsType(ByVal imagekey As Integer) As db.db_ads.type
        Select Case imagekey
            Case 0, 1 : Return db.db_ads.type.text
            Case 4, 5 : Return db.db_ads.type.link
            Case 2, 3 : Return db.db_ads.type.image
            Case Else : Return db.db_ads.type.image
        End Select
    End Function

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNew.Click
        ' The editor's properties are set after Launch and LoadAds is called last, so the editor
        ' loads with mysender and key already in place; a key of Nothing opens it for a new ad.
        MAINFORM.Launch(Of frmAdsEditor)(MAINFORM.frmAdsEditor, Nothing, False, False)
        MAINFORM.frmAdsEditor.mysender = Me
        MAINFORM.frmAdsEditor.key = Nothing
        MAINFORM.frmAdsEditor.LoadAds()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        MAINFORM.Launch(Of frmAdsEditor)(MAINFORM.frmAdsEditor, Nothing, False, False)
        MAINFORM.frmAdsEditor.mysender = Me
        ' lv_SelectedIndexChanged enables this button only for a single selection, so
        ' SelectedItems(0) is the row being edited.
        MAINFORM.frmAdsEditor.key = lv.SelectedItems(0).Name
        MAINFORM.frmAdsEditor.LoadAds()
    End Sub

    Private Sub btnEditNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditNote.Click
        ' Prefills the note shared by every selected ad and blanks it if any differs. Example:
        ' notes "a", "a", "b" give "". It compares the Tag, not the shown text, so "[view note]"
        ' never leaks into the comparison.
        Dim currentnote As String = lv.SelectedItems(0).SubItems(2).Tag

        For Each item As ListViewItem In lv.SelectedItems
            If currentnote <> CStr(item.SubItems(2).Tag) Then
                currentnote = ""
                Exit For
            End If
        Next
        If currentnote Is Nothing Then currentnote = ""


        Dim newnote As String = InputBox(Of String)(If(lv.SelectedItems.Count = 1,
        String.Format("Set <b>note</b> for <b>{0}</b>.", lv.SelectedItems(0).SubItems(1).Text),
        String.Format("Set <b>note</b> for <b>{0} selected ads</b>.", lv.SelectedItems.Count)),
                                        currentnote.ToString, Nothing, False, 10, Nothing, Nothing, Nothing, Nothing,
                                        InputBoxType.TextBox, Nothing, Nothing, Windows.Forms.DialogResult.None, Nothing, Nothing,
                                        ctrl.btn.ButtonStyle.Blue_Glass, ctrl.btn.ButtonStyle.Gray_Glass)

        ' Nothing means the dialog was dismissed, and unchanged text means there is nothing to
        ' save, so both stop before any write.
        If newnote Is Nothing Then Return
        If newnote = currentnote Then Return

        If lv.SelectedItems.Count > 100 Then
            pnlFormTitle.Visible = False
            prg.Show(My.Resources.pencil)
        End If

        ' Keys are copied into a plain list up front so the worker reads a list rather than the
        ' ListView.
        Dim itemkeys = lv.SelectedItems.Cast(Of ListViewItem).Select(Function(i) i.Name).ToList

        Dim updateitems =
        Function(arg As Object) As Boolean
            Dim c As New db.db_ads.collection(CURRENT_USER.email)

            For Each itemkey As String In itemkeys
                Dim item = c.GetFile(itemkey, False)
                ' Keys whose record no longer exists are skipped silently.
                If item Is Nothing Then Continue For

                item.note = newnote
                c.SaveFile(item, False, False)
            Next

            Return True
        End Function
        Dim updateitemsresult =
        Sub(result As Boolean)
            ' The rows updated here are whatever is selected when the worker finishes, and their
            ' display again depends on ShowNotes.
            For Each item As ListViewItem In lv.SelectedItems
                item.SubItems(2).Text = If(settingFunc.ShowNotes, newnote, "[view note]")
                item.SubItems(2).Tag = newnote
            Next

            WriteLog("frmAds.btnEditNote_Click", New WriteLogArg() {
                                     New WriteLogArg("Action", "Change note"),
                                     New WriteLogArg("Note", Replace(newnote, vbCrLf, "<br/>")),
                                     New WriteLogArg("Ads Count", lv.SelectedItems.Count),
                                     New WriteLogArg("Ads", GetListViewItemName(lv, 1, GetListViewItemNameType.Tag))
                                 }, EventLogEntryType.SuccessAudit)

            prg.Hide()
            pnlFormTitle.Visible = True
        End Sub
        BGFunc(Of Object, Boolean)(updateitems, updateitemsresult, Nothing, False)
    End Sub

    Private Sub btnManageGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnManageGroup.Click
        ' Holds the combo index picked in InputBox, read after the call; 0 is the "Default" entry
        ' and means no group.
        Dim group As Integer = 0
        Dim dlgResult As Windows.Forms.DialogResult
        Dim __renderItemFunc As Func(Of Object, List(Of db.db_groupads.item))
        Dim __renderItemFuncResult As Action(Of List(Of db.db_groupads.item))

        __renderItemFunc =
        Function(arg As Object)
            Dim c As New db.db_groupads.collection(CURRENT_USER.email)

            Return c.GetListOfData(Nothing, -1)
        End Function
        __renderItemFuncResult =
        Sub(result As List(Of db.db_groupads.item))
            Dim groupselect As New List(Of String)
            Dim sortedgroups = result

            ' Entry 0 is always "Default", so entry n is the n-th group by index; that lets group
            ' - 1 index into groupsorted below.
            groupselect.Add("Default")
            If result IsNot Nothing AndAlso result.Count > 0 Then
                groupselect.AddRange((From i In sortedgroups Order By i.index Select i.name).ToList)
            End If

            InputBox(Of Integer)(If(lv.SelectedItems.Count = 1,
                                           String.Format("Set <b>group</b> for <b>{0}</b>.", lv.SelectedItems(0).SubItems(1).Text),
                                           String.Format("Set <b>group</b> for <b>{0} selected ads</b>.", lv.SelectedItems.Count)),
                        group, "Set Ads Group",
                                True, 1, 0, 0, groupselect, Nothing, InputBoxType.ComboBox, Nothing, "Manage group", dlgResult,
                                Nothing, Nothing, ctrl.btn.ButtonStyle.Blue_Glass, ctrl.btn.ButtonStyle.Gray_Glass)

            ' The dialog's extra "Manage group" button comes back as Retry; it opens the group
            ' manager with this form as sender and changes no ads.
            If dlgResult = Windows.Forms.DialogResult.Retry Then
                MAINFORM.Launch(Of frmManageGroup)(MAINFORM.frmManageGroup, Nothing, False, False)
                MAINFORM.frmManageGroup.mysender = Me

                Exit Sub
            End If

            If dlgResult <> Windows.Forms.DialogResult.OK Then Exit Sub

            Dim groupkey As String = Nothing

            Dim updateitems =
            Function(arg2 As List(Of String)) As Boolean
                Dim c As New db.db_ads.collection(CURRENT_USER.email)
                For Each itemkey As String In arg2
                    Dim item = c.GetFile(itemkey, False)
                    ' Ads already in the target group are not saved again. VB string equality
                    ' treats Nothing and "" alike, so ungrouped ads match a groupkey of Nothing.
                    If item Is Nothing OrElse item.group = groupkey Then Continue For

                    item.group = groupkey
                    c.SaveFile(item, False, False)
                Next

                Return True
            End Function
            Dim updateitemsresult =
            Sub(result2 As Boolean)
                If groupkey IsNot Nothing Then
                    For Each item As ListViewItem In lv.SelectedItems
                        item.Group = lv.Groups(groupkey)
                    Next
                Else
                    For Each item As ListViewItem In lv.SelectedItems
                        item.Group = Nothing
                    Next
                End If

                ' Headers are rebuilt from Tag plus the current count, for example "Promo (4
                ' Items)". Groups left with no items keep whatever header they had.
                If lv.Groups IsNot Nothing AndAlso lv.Groups.Count > 0 Then
                    For Each iGroup As ListViewGroup In lv.Groups
                        If iGroup.Items IsNot Nothing AndAlso iGroup.Items.Count > 0 Then
                            iGroup.Header = CStr(iGroup.Tag) & " (" & iGroup.Items.Count & " Items)"
                        End If
                    Next
                End If
            End Sub
            ' Maps the combo index to a key using the same index order the list was built from.
            ' Example: group = 2 picks the second group by index, at groupsorted(1).
            If group > 0 Then
                Dim groupsorted = (From i In sortedgroups Order By i.index Select i).ToList
                groupkey = groupsorted(group - 1).key
            End If
            ' The selected keys are passed as the worker's argument, taken when the dialog is
            ' confirmed.
            BGFunc(Of List(Of String), Boolean)(updateitems, updateitemsresult, lv.SelectedItems.Cast(Of ListViewItem).Select(Function(i) i.Name).ToList, False)

        End Sub

        BGFunc(Of Object, List(Of db.db_groupads.item))(__renderItemFunc, __renderItemFuncResult, Nothing, Nothing)
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim delete = MsgBox(If(lv.SelectedItems.Count = 1,
                                         String.Format("Are you sure to <b style='color:#a94442'>delete</b> ads <b>{0}</b>.", lv.SelectedItems(0).SubItems(1).Text),
                                         String.Format("Are you sure to <b style='color:#a94442'>delete</b> <b>{0} selected ads</b>.", lv.SelectedItems.Count)),
                                         vbYesNo + vbQuestion, Nothing, Nothing, False, Nothing, "Delete", Nothing, Nothing,
                                         ctrl.btn.ButtonStyle.Red_Glass, ctrl.btn.ButtonStyle.Gray_Glass, ctrl.btn.ButtonStyle.Gray_Glass,
                                         My.Resources.bin32)

        ' Only an explicit Yes deletes; any other answer leaves the ads untouched.
        If delete <> Windows.Forms.DialogResult.Yes Then Exit Sub

        If lv.SelectedItems.Count > 100 Then
            pnlFormTitle.Visible = False
            prg.Show(My.Resources.bin)
        End If

        ' Keys are captured before the worker runs, and the worker deletes them one by one.
        Dim itemkeys = lv.SelectedItems.Cast(Of ListViewItem).Select(Function(i) i.Name).ToList

        Dim __delete =
            Function(arg As Object) As Boolean
                Dim c As New db.db_ads.collection(CURRENT_USER.email)

                For Each itemkey As String In itemkeys
                    c.DeleteFile(itemkey)
                Next

                Return True
            End Function
        Dim __deleteresult =
            Sub(result As Boolean)
                ' Logged before the rows are removed, so the selected count and names still
                ' describe the deleted ads.
                WriteLog("frmAds.btnDelete_Click", New WriteLogArg() {
                             New WriteLogArg("Action", "Delete selected ads"),
                             New WriteLogArg("Ads Count", lv.SelectedItems.Count),
                             New WriteLogArg("Ads", GetListViewItemName(lv, 1, GetListViewItemNameType.Tag))
                         }, EventLogEntryType.SuccessAudit)

                lv.BeginUpdate()
                For Each itemkey As String In itemkeys
                    lv.Items.RemoveByKey(itemkey)
                Next
                lv.EndUpdate()

                ' Deleting leaves gaps in the stored index sequence; raising the flag lets
                ' me_Deactivate renumber the remaining ads from 0.
                ItemPositionChanged = True

                prg.Hide()
                pnlFormTitle.Visible = True

                ' Runs after the deletes have finished, so schedules are checked against what is
                ' still stored.
                CleanUpSchedule()

                FormTitleUpdate("Ads", lv)
            End Sub
        BGFunc(Of Object, Boolean)(__delete, __deleteresult, Nothing, False)
    End Sub

    ''' <summary>
    ''' Drops ad keys that no longer exist from every schedule, but only while the schedule form is
    ''' open. Example: a schedule holding a, b and c after b was deleted is saved as a and c. If any
    ''' schedule changed, the schedule form is closed, disposed and cleared from MAINFORM.
    ''' </summary>
    Private Sub CleanUpSchedule()
        If MAINFORM.frmSchedule IsNot Nothing Then
            Dim cA As New db.db_ads.collection(CURRENT_USER.email)
            Dim cS As New db.db_schedule.collection(CURRENT_USER.email)
            ' The schedule list is read here on the calling thread, and the worker only filters
            ' and saves it.
            Dim listS = cS.GetListOfData(Nothing, -1)

            If listS IsNot Nothing AndAlso listS.Count > 0 Then
                Dim __cleanup =
                Function(arg As Object) As Boolean
                    Dim result As Boolean = False

                    For Each item In listS
                        ' Schedules with no ads are skipped without being read or saved.
                        If item.ads Is Nothing OrElse item.ads.Count <= 0 Then Continue For

                        ' A schedule is rewritten only if at least one of its keys is missing, so
                        ' unchanged schedules are never saved.
                        If (From adsid In item.ads Where cA.IsExists(adsid) = False Select adsid).FirstOrDefault IsNot Nothing Then
                            item.ads = (From adsid In item.ads Where cA.IsExists(adsid) Select adsid).ToList
                            item = cS.SaveFile(item, False, False)
                            result = True
                        End If
                    Next

                    Return result
                End Function
                Dim __cleanupResult =
                Sub(result As Boolean)
                    If result Then
                        MAINFORM.frmSchedule.Close()
                        MAINFORM.frmSchedule.Dispose()
                        MAINFORM.frmSchedule = Nothing
                    ElseIf MAINFORM.frmSchedule IsNot Nothing Then
                        MAINFORM.frmSchedule.wtch.EnableRaisingEvents = True
                    End If
                End Sub

                ' Event raising on the schedule form's wtch is turned off before the worker saves
                ' any schedules.
                MAINFORM.frmSchedule.wtch.EnableRaisingEvents = False
                BGFunc(Of Object, Boolean)(__cleanup, __cleanupResult, Nothing, False)
            End If
        End If
    End Sub

    Private Sub btnClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAll.Click

        Dim delete = MsgBox(String.Format("Are you sure to <b style='color:#a94442'>clear all</b> {0} ads.", lv.Items.Count), _
                                         vbYesNo + vbQuestion, Nothing, Nothing, False, Nothing, "Clear", Nothing, Nothing, _
                                         ctrl.btn.ButtonStyle.Red_Glass, ctrl.btn.ButtonStyle.Gray_Glass, ctrl.btn.ButtonStyle.Gray_Glass, _
                                         My.Resources.broom32)

        If delete <> Windows.Forms.DialogResult.Yes Then Exit Sub

        BGFunc(Of Object, Boolean)(
            Function(arg As Object) As Boolean
                Dim c As New db.db_ads.collection(CURRENT_USER.email)

                ' Removes every stored ad for the user in one call, not just the selected ones.
                c.DeleteAll(False)

                Return True
            End Function,
            Sub(result As Boolean)
                If result = True Then
                    ' Logged before Items.Clear so the count is the number of ads removed.
                    WriteLog("frmAds.btnClearAll_Click", New WriteLogArg() {
                                 New WriteLogArg("Action", "Delete all ads"),
                                 New WriteLogArg("Ads Count", lv.Items.Count)
                             }, EventLogEntryType.SuccessAudit)

                    lv.Items.Clear()

                    ' Every selection-dependent button is disabled directly, since clearing the
                    ' list leaves nothing selected. Clear All is disabled as well until the next
                    ' LoadAds turns it back on.
                    btnActiveDeactive.Enabled = False
                    btnMoveUp.Enabled = False
                    btnMoveDown.Enabled = False
                    btnDelete.Enabled = False
                    btnEditNote.Enabled = False
                    btnDuplicate.Enabled = False
                    btnManageGroup.Enabled = False
                    btnEdit.Enabled = False
                    btnClearAll.Enabled = False

                    ' All ads are gone at this point, so CleanUpSchedule strips every ad key from
                    ' the schedules.
                    CleanUpSchedule()

                    FormTitleUpdate("Ads", lv)
                Else
                    WriteLog("frmAds.btnClearAll_Click", "Fail delete all ads", EventLogEntryType.Error)
                End If
            End Sub,
            Nothing, False
        )


    End Sub

    Private Sub lv_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lv.MouseDoubleClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Double-click reuses the buttons' click handlers, so a note-column hit behaves
            ' exactly like Edit Note and anything else like Edit.
            If lv.SelectedItems.Count > 0 Then
                ''' Check if double click in column index 2 then show edit note form'
                ''' Or show edit form
                If IsOnColumn(sender, e, 2) Then
                    btnEditNote.PerformClick()
                Else
                    btnEdit.PerformClick()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps the buttons in step with the selection and is also called directly after a reload.
    ''' Edit needs exactly one row, while the bulk actions accept any number.
    ''' </summary>
    Private Sub lv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv.SelectedIndexChanged
        If lv.SelectedItems IsNot Nothing AndAlso lv.SelectedItems.Count > 0 Then
            btnActiveDeactive.Enabled = True
            btnDelete.Enabled = True
            btnEditNote.Enabled = True
            btnDuplicate.Enabled = True
            btnManageGroup.Enabled = True

            If lv.SelectedItems.Count = 1 Then
                btnEdit.Enabled = True
            Else
                btnEdit.Enabled = False
            End If

            ' SelectedItems runs in list order, so item 0 is the topmost selected row. Move Up
            ' turns off when it is already at index 0. Example: rows 0 and 3 of 5 selected gives
            ' Up off and Down on.
            If lv.SelectedItems(0).Index = 0 Then
                btnMoveUp.Enabled = False
            Else
                btnMoveUp.Enabled = True
            End If

            ' Move Down turns off when the bottom-most selected row is already the last row, so
            ' btnMoveDown can always insert at i + 2.
            If lv.SelectedItems(lv.SelectedItems.Count - 1).Index = lv.Items.Count - 1 Then
                btnMoveDown.Enabled = False
            Else
                btnMoveDown.Enabled = True
            End If
        Else
            btnActiveDeactive.Enabled = False
            btnMoveUp.Enabled = False
            btnMoveDown.Enabled = False
            btnDelete.Enabled = False
            btnEditNote.Enabled = False
            btnDuplicate.Enabled = False
            btnManageGroup.Enabled = False
            btnEdit.Enabled = False
        End If

        FormTitleUpdate("Ads", lv)
    End Sub

    ''' <summary>
    ''' Examples: 12 rows with 3 selected gives "Ads [12 Item Loaded | 3 Item Selected]"; 12 rows
    ''' with none selected gives "Ads [12 Item Loaded]"; an empty list gives "Ads [No Item Loaded]".
    ''' </summary>
    Private Sub FormTitleUpdate(ByVal title As String, ByVal lv As ListView)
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

    Private Sub btnActiveDeactive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActiveDeactive.Click

        If lv.SelectedItems.Count > 100 Then
            pnlFormTitle.Visible = False
            prg.Show(My.Resources.check_16_activedeactive)
        End If

        ' Each ad's current state is read from its icon, so a mixed selection flips each ad on its
        ' own rather than setting them all to one value.
        Dim activeitems = lv.SelectedItems.Cast(Of ListViewItem).Select(Function(i) New argdata(i.Name, ImageKeyToIsActive(i.ImageIndex))).ToList

        Dim __activeFunc =
        Function(arg1 As Object) As Boolean
            Dim c As New db.db_ads.collection(CURRENT_USER.email)

            For Each arg As argdata In activeitems
                Dim item = c.GetFile(arg.id, False)
                If item Is Nothing Then Continue For

                ' Saved as the opposite of the state captured at click time, not of whatever is
                ' stored now.
                item.active = Not arg.isactive
                c.SaveFile(item, False, False)
            Next

            Return True
        End Function

        Dim __activeFuncResult =
        Sub(Result As Boolean)
            ForEachTimer(lv.SelectedItems.Cast(Of ListViewItem).ToList, Sub(i, index)

                                                                            ' Recomputes the icon from the type it encodes and
                                                                            ' the negated state. Example: 4 (link, inactive)
                                                                            ' becomes link, active, which is 5. The colour below
                                                                            ' then follows the new icon.
                                                                            i.ImageIndex = TypeToImageKey(ImageKeyToAdsType(i.ImageIndex), Not ImageKeyToIsActive(i.ImageIndex))

                                                                            If ImageKeyToIsActive(i.ImageIndex) Then
                                                                                i.ForeColor = Color.FromKnownColor(KnownColor.WindowText)
                                                                            Else
                                                                                i.ForeColor = Color.FromKnownColor(KnownColor.GrayText)
                                                                            End If
                                                                        End Sub,
                         Sub()
                             WriteLog("frmAds.btnActiveDeactive_Click", New WriteLogArg() {
                                          New WriteLogArg("Action", "Active or deactive selected ads"),
                                          New WriteLogArg("Ads Count", lv.SelectedItems.Count),
                                          New WriteLogArg("Ads", GetListViewItemName(lv, 1, GetListViewItemNameType.Tag))
                                      }, EventLogEntryType.SuccessAudit)
                             ' Runs once all rows are flipped; the log still sees the same
                             ' selection.
                             prg.Hide()
                             pnlFormTitle.Visible = True
                         End Sub, 1)
        End Sub

        BGFunc(Of Object, Boolean)(__activeFunc, __activeFuncResult, Nothing, False)
    End Sub

    Private Sub btnMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveUp.Click
        ' Each selected row, in list order, is swapped upward one place as a clone. Example: the
        ' row at 3 has its clone inserted at 2, the original moves to 4 and is removed, and the
        ' clone is selected. With a column sort on, the sort places the clone instead. Only the
        ' list changes here; the new order is saved in me_Deactivate.
        lv.BeginUpdate()

        For Each item As ListViewItem In lv.SelectedItems
            Dim index As Integer = item.Index
            Dim name As String = item.Name

            Dim clone As ListViewItem = lv.Items.Insert(index - 1, CType(item.Clone, ListViewItem))
            item.Remove()

            ' The key is written onto the clone explicitly so the rule that Name is the ad key
            ' still holds after the move.
            clone.Name = name
            clone.Selected = True
        Next

        lv.EndUpdate()

        ItemPositionChanged = True
    End Sub

    Private Sub btnMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveDown.Click
        lv.BeginUpdate()

        ' Walks the selection from the bottom up, so the rows it has not reached yet, and their
        ' places in SelectedItems, are not shifted by earlier moves.
        For index As Integer = (lv.SelectedItems.Count - 1) To 0 Step -1
            Dim item As ListViewItem = lv.SelectedItems(index)
            Dim i As Integer = lv.SelectedItems(index).Index
            Dim key = lv.SelectedItems(index).Name

            ' Inserting at i + 2 places the clone after the row below it, and removing the
            ' original at i then moves it to i + 1. Example: [A, B, C] moving B becomes [A, B, C,
            ' B'] and then [A, C, B'].
            Dim clone As ListViewItem = lv.Items.Insert(i + 2, CType(item.Clone, ListViewItem))
            clone.Name = key
            clone.Selected = True
            ' The original is removed by reference, wherever a column sort has put the clone.
            item.Remove()
        Next

        lv.EndUpdate()

        ItemPositionChanged = True
    End Sub

    ''' <summary>
    ''' The order is saved when the form loses activation, not after each move, so a run of moves
    ''' costs one renumbering.
    ''' </summary>
    Private Sub me_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        If ItemPositionChanged = True Then
            ' Cleared before the background save starts, so a later deactivation does not repeat
            ' it unless something else moves.
            ItemPositionChanged = False

            ' The display order is captured as a key list, so the worker reads no rows.
            Dim itemkeys = lv.Items.Cast(Of ListViewItem).Select(Function(item) item.Name).ToList

            Dim __saveFunc =
            Function(arg As Object) As Boolean
                Dim c As New db.db_ads.collection(CURRENT_USER.email)

                Dim index As Integer = -1
                For Each iditem In itemkeys
                    Dim item = c.GetFile(iditem, False)
                    If item Is Nothing Then Continue For

                    ' Numbers only the keys that still exist, giving 0, 1, 2 and so on with no
                    ' gaps, and saves only the records whose index differs. Example: keys k3, k1,
                    ' k2 stored as 2, 0, 1 all become 0, 1, 2.
                    index = index + 1
                    If item.index <> index Then
                        item.index = index
                        item = c.SaveFile(item, False, False)
                    End If
                Next

                Return True
            End Function
            Dim __saveFuncResult =
            Sub(result As Boolean)
                WriteLog("frmAds.me_Deactivate", "Adjust ads index", EventLogEntryType.SuccessAudit)
            End Sub
            BGFunc(Of Object, Boolean)(__saveFunc, __saveFuncResult, Nothing, False)
        End If
    End Sub

    Private Sub btnDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDuplicate.Click
        Dim duplicate = MsgBox(String.Format("Are you sure to <b>duplicate</b> {0} selected ads.", lv.SelectedItems.Count),
                               vbYesNo + vbQuestion, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing,
                               ctrl.btn.ButtonStyle.Blue_Glass, ctrl.btn.ButtonStyle.Gray_Glass, ctrl.btn.ButtonStyle.Gray_Glass,
                               My.Resources.page_copy32)
        If duplicate <> Windows.Forms.DialogResult.Yes Then Exit Sub

        Dim arg = lv.SelectedItems.Cast(Of ListViewItem).Select(Function(i) i.Name).ToList
        BGFunc(Of List(Of String), Boolean)(
        Function(arg2 As List(Of String)) As Boolean
            ' Copies go after the current rows in selection order. Example: with 10 rows,
            ' duplicating two ads gives indexes 10 and 11.
            Dim oldcount = lv.Items.Count
            Dim c As New db.db_ads.collection(CURRENT_USER.email)
            ''''''''' Duplicate
            For Each key As String In arg2
                Dim sourceitem = c.GetFile(key, False)
                If sourceitem Is Nothing Then Continue For

                ' ads and bumptext are taken from the source before c.clone and put back on the
                ' copy afterwards.
                Dim ads = sourceitem.ads
                Dim bumptext = sourceitem.bumptext

                sourceitem = c.clone(sourceitem)
                ' The key is cleared so the saved copy does not carry the source's key.
                sourceitem.key = Nothing
                sourceitem.index = oldcount
                sourceitem.name = "Copy of " & sourceitem.name
                sourceitem.ads = ads
                sourceitem.bumptext = bumptext

                c.SaveFile(sourceitem, False, False)

                oldcount = oldcount + 1
            Next

            Return True
        End Function,
        Sub(result As Boolean)
            If result Then
                WriteLog("frmAds.btnDuplicate_Click", New WriteLogArg() {
                             New WriteLogArg("Action", "Duplicate selected ads"),
                             New WriteLogArg("Ads Count", lv.SelectedItems.Count),
                             New WriteLogArg("Ads", GetListViewItemName(lv, 1, GetListViewItemNameType.Tag))
                         }, EventLogEntryType.SuccessAudit)

                ' A full reload shows the new copies, with keys from the store and the "Copy of"
                ' names.
                LoadAds()
            End If
        End Sub, arg, False)
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRefresh.Click
        ' Reloads from the store; rows are replaced in place, and rows beyond the new count are
        ' removed.
        LoadAds()
    End Sub

    ''' <summary>
    ''' The first load after the form is shown, run via FuncTimer from me_Shown; it calls SetCtrlA
    ''' on lv and then loads the groups and ads.
    ''' </summary>
    Private Sub FirstLoad()
        SetCtrlA(lv)

        LoadAds()
    End Sub

End Class
