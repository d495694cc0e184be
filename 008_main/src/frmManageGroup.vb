Imports gen.general.generalFunc
Imports dlg.dialog
Imports ctrl.noti.ColorStyleType
''' <summary>
''' Lists, creates, renames, deletes and reorders the signed-in user's groups in one of three group
''' stores, picked by the Name of the form held in mysender: frmTarget uses the target groups,
''' frmAds or frmAdsEditor use the ads groups, and frmSchedule or frmScheduleEditor use the schedule
''' groups. Each action runs its store work through BGFunc and then updates the ListView in a second
''' callback. Each ListView row keeps the group key in Name and the group name in Text. Reordering
''' and deleting only set ItemPositionChanged; the new order is written back as stored indexes when
''' the form is deactivated. mysender must be set before the form is shown, because every handler
''' reads mysender.Name.
''' </summary>
Public Class frmManageGroup
    ''' <summary>
    ''' The opening form. Its Name picks the group store in every Select Case here. A name outside
    ''' the listed ones makes LoadGroup add nothing, and makes groupname return its fallback label.
    ''' </summary>
    Friend mysender As Form
    ''' <summary>
    ''' Set by the move buttons and by delete. me_Deactivate reads it and then writes the on-screen
    ''' order back to the store, so stored indexes follow the list only after the form loses
    ''' activation.
    ''' </summary>
    Private ItemPositionChanged As Boolean = False

    ''' <summary>
    ''' Sizes the borderless form to fill the main window's MDI client area. It also installs the
    ''' column sorter on the list.
    ''' </summary>
    Private Sub me_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Width = MAINFORM.MDIClient.Width
        Me.Height = MAINFORM.MDIClient.Height

        lv.ListViewItemSorter = New gen.ColumnSorter()
    End Sub

    ''' <summary>
    ''' Clears the Tag the designer set, then defers the first load through FuncTimer until after
    ''' the form is on screen. StartUp therefore runs once per Shown event.
    ''' </summary>
    Private Sub me_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Me.Tag = Nothing

        FuncTimer(Sub()
                      SetCtrlA(lv)
                      Me.StartUp()
                  End Sub, 1)
    End Sub

    ''' <summary>
    ''' Re-fits the name column whenever the form is resized.
    ''' </summary>
    Private Sub me_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        ListViewColumnSize(lv, 0, 120)
    End Sub

    ''' <summary>
    ''' Passes a column header click on to the shared SortColumn helper.
    ''' </summary>
    Private Sub lv_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lv.ColumnClick
        SortColumn(sender, e)
    End Sub

    ''' <summary>
    ''' Keeps the base title in lblFormTitle.Tag, because FormTitleUpdate adds live counts to it and
    ''' needs the unmodified text each time. For frmAds the base title is "Manage Ads Group".
    ''' </summary>
    Public Sub StartUp()
        Me.lblFormTitle.Tag = "Manage " & groupname(True) & " Group"

        Me.LoadGroup()
    End Sub

    ''' <summary>
    ''' Hides the title and shows an indeterminate progress bar. It then fetches the whole group
    ''' list for the current user's email on a background worker. The callback adds one row per
    ''' group, ordered by the stored index. The three cases differ only in the group item type.
    ''' </summary>
    Public Sub LoadGroup()
        Me.pnlFormTitle.Visible = False
        Me.prg.Show(My.Resources.update_16)

        ' Any other sender name falls through to the empty Case Else, so no load starts and the
        ' progress bar stays visible.
        Select Case Me.mysender.Name
            Case "frmTarget"
                ' Only the store read runs in this first lambda. Everything that touches controls
                ' is in the second lambda, which receives its result.
                BGFunc(Function(arg As String) As List(Of db.db_grouptarget.item)
                           Dim gcollection As New db.db_grouptarget.collection(CURRENT_USER.email)
                           Return gcollection.GetListOfData()
                       End Function,
                Sub(result As List(Of db.db_grouptarget.item))
                    ' A Nothing or empty result leaves the list untouched and keeps Clear All
                    ' disabled.
                    If Not result Is Nothing AndAlso result.Count > 0 Then
                        Dim item_List As List(Of db.db_grouptarget.item)
                        Dim prg_show As Boolean = False
                        ' A determinate progress bar is shown only for more than 200 groups. With
                        ' 250 groups the bar runs from 0 to 250 and moves once per added row.
                        If result.Count > 200 Then
                            prg_show = True
                            Me.prg.Show(result.Count, 0, 0, Nothing, My.Resources.update_16)
                        End If

                        item_List = result.Cast(Of db.db_grouptarget.item).ToList()
                        ' Rows are shown in ascending stored index. This index is the order that
                        ' me_Deactivate writes back after moves, so the list reopens in the order
                        ' the user left it.
                        item_List = (From item As db.db_grouptarget.item In item_List
                                    Order By item.index
                                    Select item).ToList()

                        For Each item As db.db_grouptarget.item In item_List
                            ' The group key goes into the row's Name. Delete, edit and reorder
                            ' later look the group up by this value, so it must stay the store
                            ' key.
                            Me.lv.Items.Add(item.key, item.name, -1)
                            If prg_show Then Me.prg.Value = lv.Items.Count
                        Next

                        btnClearAll.Enabled = True
                    Else
                        btnClearAll.Enabled = False
                    End If

                    ' Writes an audit entry with the group type, the number of rows loaded and the
                    ' names taken from column 0 of the list.
                    WriteLog("frmManageGroup.LoadGroup", New WriteLogArg() {
                                    New WriteLogArg("Group Type", groupname(True)),
                                    New WriteLogArg("Group Count", lv.Items.Count),
                                    New WriteLogArg("Group Loaded", GetListViewItemName(lv, 0, GetListViewItemNameType.TEXT))
                            }, EventLogEntryType.SuccessAudit)

                    ' Restores the title and hides the progress bar, whether or not any groups
                    ' were found. It then shows either the count or "[No Item Loaded]".
                    Me.pnlFormTitle.Visible = True
                    Me.prg.Hide()
                    FormTitleUpdate(Me.lblFormTitle.Tag, Me.lv)
                End Sub)

            ' Same flow as the target case, using the ads group store. The ads list editor opens
            ' the same groups as the ads list.
            Case "frmAds", "frmAdsEditor"
                BGFunc(Function(arg As String) As List(Of db.db_groupads.item)
                           Dim gcollection As New db.db_groupads.collection(CURRENT_USER.email)
                           Return gcollection.GetListOfData()
                       End Function,
                Sub(result As List(Of db.db_groupads.item))
                    If Not result Is Nothing AndAlso result.Count > 0 Then
                        Dim item_List As List(Of db.db_groupads.item)
                        Dim prg_show As Boolean = False
                        If result.Count > 200 Then
                            prg_show = True
                            Me.prg.Show(result.Count, 0, 0, Nothing, My.Resources.update_16)
                        End If

                        item_List = result.Cast(Of db.db_groupads.item).ToList()
                        item_List = (From item As db.db_groupads.item In item_List
                                    Order By item.index
                                    Select item).ToList()

                        For Each item As db.db_groupads.item In item_List
                            Me.lv.Items.Add(item.key, item.name, -1)
                            If prg_show Then Me.prg.Value = lv.Items.Count
                        Next
                        btnClearAll.Enabled = True
                    Else
                        btnClearAll.Enabled = False
                    End If

                    WriteLog("frmManageGroup.LoadGroup", New WriteLogArg() {
                                    New WriteLogArg("Group Type", groupname(True)),
                                    New WriteLogArg("Group Count", lv.Items.Count),
                                    New WriteLogArg("Group Loaded", GetListViewItemName(lv, 0, GetListViewItemNameType.TEXT))
                            }, EventLogEntryType.SuccessAudit)

                    Me.pnlFormTitle.Visible = True
                    Me.prg.Hide()
                    FormTitleUpdate(Me.lblFormTitle.Tag, Me.lv)
                End Sub)

            ' Same flow as the target case, using the schedule group store.
            Case "frmSchedule", "frmScheduleEditor"
                BGFunc(Function(arg As String) As List(Of db.db_groupschedule.item)
                           Dim gcollection As New db.db_groupschedule.collection(CURRENT_USER.email)
                           Return gcollection.GetListOfData()
                       End Function,
                Sub(result As List(Of db.db_groupschedule.item))
                    If Not result Is Nothing AndAlso result.Count > 0 Then
                        Dim item_List As List(Of db.db_groupschedule.item)
                        Dim prg_show As Boolean = False
                        If result.Count > 200 Then
                            prg_show = True
                            Me.prg.Show(result.Count, 0, 0, Nothing, My.Resources.update_16)
                        End If

                        item_List = result.Cast(Of db.db_groupschedule.item).ToList()
                        item_List = (From item As db.db_groupschedule.item In item_List
                                    Order By item.index
                                    Select item).ToList()

                        For Each item As db.db_groupschedule.item In item_List
                            Me.lv.Items.Add(item.key, item.name, -1)
                            If prg_show Then Me.prg.Value = lv.Items.Count
                        Next
                        btnClearAll.Enabled = True
                    Else
                        btnClearAll.Enabled = False
                    End If

                    WriteLog("frmManageGroup.LoadGroup", New WriteLogArg() {
                                    New WriteLogArg("Group Type", groupname(True)),
                                    New WriteLogArg("Group Count", lv.Items.Count),
                                    New WriteLogArg("Group Loaded", GetListViewItemName(lv, 0, GetListViewItemNameType.TEXT))
                            }, EventLogEntryType.SuccessAudit)

                    Me.pnlFormTitle.Visible = True
                    Me.prg.Hide()
                    FormTitleUpdate(Me.lblFormTitle.Tag, Me.lv)
                End Sub)

            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Brings the opening form back through MAINFORM.Launch. Only the target list and the ads list
    ''' are told to reload, so that added, renamed or deleted groups appear there. The editors and
    ''' the schedule list are relaunched without a reload call.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As System.EventArgs) Handles btnCancel.Click
        Select Case mysender.Name
            Case "frmTarget"
                MAINFORM.Launch(Of frmTarget)(MAINFORM.frmTarget, Nothing, False, False)
                MAINFORM.frmTarget.LoadTarget()

            Case "frmAds"
                MAINFORM.Launch(Of frmAds)(MAINFORM.frmAds, Nothing, False, False)
                MAINFORM.frmAds.LoadAds()

            Case "frmAdsEditor"
                MAINFORM.Launch(Of frmAdsEditor)(MAINFORM.frmAdsEditor, Nothing, False, False)

            Case "frmSchedule"
                MAINFORM.Launch(Of frmSchedule)(MAINFORM.frmSchedule, Nothing, False, False)

            Case "frmScheduleEditor"
                MAINFORM.Launch(Of frmScheduleEditor)(MAINFORM.frmScheduleEditor, Nothing, False, False)
        End Select
    End Sub

    ''' <summary>
    ''' Asks for confirmation, naming the number of selected rows. Then it deletes each selected
    ''' group from the store in the background, and afterwards removes the same rows from the list.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As System.EventArgs) Handles btnDelete.Click
        Dim msg As String = String.Format("Are you sure to <b style='color:#a94442'>delete</b> {0} selected group for " & groupname(False) & ".", lv.SelectedItems.Count)

        If dlg.dialog.MsgBox(msg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, , , , , "Delete", , , ctrl.btn.ButtonStyle.Danger, , , My.Resources.bin32) = Windows.Forms.DialogResult.Yes Then
            ' The keys are copied on the UI thread before the background work starts. The worker
            ' then uses only this list and never reads the ListView.
            Dim items As List(Of String) = (From item As ListViewItem In lv.SelectedItems.Cast(Of ListViewItem) Select item.Name).ToList()
            ' Unlike the other handlers, this worker picks the store from mysender.Name directly
            ' rather than from a BGFunc argument. It always returns True.
            BGFunc(Function(arg As Object) As Boolean
                       Select Case mysender.Name
                           Case "frmTarget"
                               Dim gcollection As New db.db_grouptarget.collection(CURRENT_USER.email)
                               For Each item As String In items
                                   gcollection.DeleteFile(item)
                               Next
                           Case "frmAds", "frmAdsEditor"
                               Dim gcollection As New db.db_groupads.collection(CURRENT_USER.email)
                               For Each item As String In items
                                   gcollection.DeleteFile(item)
                               Next
                           Case "frmSchedule", "frmScheduleEditor"
                               Dim gcollection As New db.db_groupschedule.collection(CURRENT_USER.email)
                               For Each item As String In items
                                   gcollection.DeleteFile(item)
                               Next
                       End Select

                       Return True
                   End Function,
                   Sub(result As Boolean)
                       WriteLog("frmManageGroup.btnDelete_Click", New WriteLogArg() {
                                    New WriteLogArg("Action", "Delete selected group"),
                                    New WriteLogArg("Group Type", groupname(True)),
                                    New WriteLogArg("Group Count", lv.SelectedItems.Count),
                                    New WriteLogArg("Group", GetListViewItemName(lv, 0, GetListViewItemNameType.TEXT))
                            }, EventLogEntryType.SuccessAudit)

                       ' Rows are removed by the key stored in their Name, the same key sent to
                       ' DeleteFile.
                       For Each item As String In items
                           lv.Items.RemoveByKey(item)
                       Next

                       ' Deleting leaves gaps in the stored indexes, so the flag makes
                       ' me_Deactivate renumber what remains. If groups indexed 0, 1 and 2 lose
                       ' index 1, the survivors are saved as 0 and 1.
                       Me.ItemPositionChanged = True
                       FormTitleUpdate(Me.lblFormTitle.Tag, Me.lv)
                   End Sub)
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation with the total row count, then calls DeleteAll on the store picked by
    ''' the sender name. The name is passed as the third BGFunc argument and arrives as arg.
    ''' </summary>
    Private Sub btnClearAll_Click(sender As Object, e As System.EventArgs) Handles btnClearAll.Click
        Dim msg As String = String.Format("Are you sure to <b style='color:#a94442'>clear all</b> {0} group for " & groupname(False) & ".", lv.Items.Count)

        If dlg.dialog.MsgBox(msg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, , , , , "Clear", , , ctrl.btn.ButtonStyle.Danger, , , My.Resources.broom32) = Windows.Forms.DialogResult.Yes Then
            BGFunc(Function(arg As String) As Boolean
                       Select Case arg
                           Case "frmTarget"
                               Dim gcollection As New db.db_grouptarget.collection(CURRENT_USER.email)
                               gcollection.DeleteAll()
                           Case "frmAds", "frmAdsEditor"
                               Dim gcollection As New db.db_groupads.collection(CURRENT_USER.email)
                               gcollection.DeleteAll()
                           Case "frmSchedule", "frmScheduleEditor"
                               Dim gcollection As New db.db_groupschedule.collection(CURRENT_USER.email)
                               gcollection.DeleteAll()
                       End Select
                       Return True
                   End Function,
                    Sub(result As Boolean)
                        ' The row count is logged before lv.Items.Clear, so the entry records how
                        ' many groups were removed. Clear All is then disabled until a group is
                        ' added again.
                        If result Then
                            WriteLog("frmManageGroup.btnClearAll_Click", New WriteLogArg() {
                                                    New WriteLogArg("Action", "Delete all group"),
                                                    New WriteLogArg("Group Count", lv.Items.Count)
                                                }, EventLogEntryType.SuccessAudit)
                            lv.Items.Clear()
                            Me.btnClearAll.Enabled = False
                            FormTitleUpdate(Me.lblFormTitle.Tag, Me.lv)
                        Else

                            WriteLog("frmManageGroup.btnClearAll_Click", "Fail delete all group", EventLogEntryType.Error)
                        End If
                    End Sub, mysender.Name)
        End If
    End Sub

    ''' <summary>
    ''' Maps the sender form's name to the group type used in titles, dialogs and log entries. With
    ''' titlecase False it returns lower case, so "Ads" becomes "ads" for message text.
    ''' </summary>
    Private Function groupname(Optional ByVal titlecase As Boolean = False) As String
        Dim result As String = ""
        Select Case mysender.Name
            Case "frmTarget"
                result = "Target"
            Case "frmAds", "frmAdsEditor"
                result = "Ads"
            Case "frmSchedule", "frmScheduleEditor"
                result = "Schedule"
            Case Else
                result = "Unknow group type"
        End Select

        If titlecase Then
            Return result
        Else
            Return result.ToLower
        End If
    End Function

    ''' <summary>
    ''' Renames the single selected group in two background steps. The first checks that no other
    ''' group already uses the new name. The second loads the group by key, changes its name and
    ''' saves it. btnEdit is only enabled when exactly one row is selected, so SelectedItems(0) is
    ''' that row.
    ''' </summary>
    Private Sub btnEdit_Click(sender As Object, e As System.EventArgs) Handles btnEdit.Click
        Dim key As String
        ' The old name is captured before the prompt so both names can be logged after the save.
        Dim legacy_name As String = lv.SelectedItems(0).Text

        Dim newName As String = dlg.dialog.InputBox(Of String)("Edit <b>name</b> for selected group.", legacy_name.ToString)

        key = lv.SelectedItems(0).Name
        ' An InputBox result that is Nothing or empty ends the edit with no change.
        If Not newName Is Nothing AndAlso newName <> "" Then
            BGFunc(Function(arg As String) As Boolean
                       Select Case arg
                           Case "frmTarget"
                               Dim gcollection As New db.db_grouptarget.collection(CURRENT_USER.email)
                               Dim glist As List(Of db.db_grouptarget.item) = gcollection.GetListOfData()
                               If Not glist Is Nothing AndAlso glist.Count > 0 Then
                                   ' Excludes the group's own key from the search, so keeping the
                                   ' current name is not counted as a duplicate. If another group
                                   ' already has the new name, this returns False.
                                   Dim existingGroup As db.db_grouptarget.item = (From item As db.db_grouptarget.item In glist
                                                                                Where item.name = newName AndAlso item.key <> key
                                                                                Select item).FirstOrDefault

                                   If Not existingGroup Is Nothing Then Return False
                               End If

                           Case "frmAds", "frmAdsEditor"
                               Dim gcollection As New db.db_groupads.collection(CURRENT_USER.email)
                               Dim glist As List(Of db.db_groupads.item) = gcollection.GetListOfData()
                               If Not glist Is Nothing AndAlso glist.Count > 0 Then
                                   Dim existingGroup As db.db_groupads.item = (From item As db.db_groupads.item In glist
                                                                                Where item.name = newName AndAlso item.key <> key
                                                                                Select item).FirstOrDefault

                                   If Not existingGroup Is Nothing Then Return False
                               End If

                           Case "frmSchedule", "frmScheduleEditor"
                               Dim gcollection As New db.db_groupschedule.collection(CURRENT_USER.email)
                               Dim glist As List(Of db.db_groupschedule.item) = gcollection.GetListOfData()
                               If Not glist Is Nothing AndAlso glist.Count > 0 Then
                                   Dim existingGroup As db.db_groupschedule.item = (From item As db.db_groupschedule.item In glist
                                                                                Where item.name = newName AndAlso item.key <> key
                                                                                Select item).FirstOrDefault

                                   If Not existingGroup Is Nothing Then Return False
                               End If
                       End Select
                       Return True
                   End Function,
               Sub(result As Boolean)
                   If result Then
                       ' Runs only after the name check passed. It returns True when the name was
                       ' unchanged or when SaveFile returned an item. It returns False when the
                       ' key is no longer in the store or the save returned Nothing.
                       BGFunc(Function(arg As String) As Boolean
                                  Select Case arg
                                      Case "frmTarget"
                                          Dim gcollection As New db.db_grouptarget.collection(CURRENT_USER.email)
                                          Dim gitem As db.db_grouptarget.item = gcollection.GetFile(key)
                                          If Not gitem Is Nothing Then
                                              ' An unchanged name skips SaveFile but still counts
                                              ' as success, so the row text is simply rewritten
                                              ' with the same value.
                                              If gitem.name <> newName Then
                                                  gitem.name = newName
                                                  gitem = gcollection.SaveFile(gitem)
                                                  If Not gitem Is Nothing Then Return True
                                              Else
                                                  Return True
                                              End If
                                          End If

                                      Case "frmAds", "frmAdsEditor"
                                          Dim gcollection As New db.db_groupads.collection(CURRENT_USER.email)
                                          Dim gitem As db.db_groupads.item = gcollection.GetFile(key)
                                          If Not gitem Is Nothing Then
                                              If gitem.name <> newName Then
                                                  gitem.name = newName
                                                  gitem = gcollection.SaveFile(gitem)
                                                  If Not gitem Is Nothing Then Return True
                                              Else
                                                  Return True
                                              End If
                                          End If

                                      Case "frmSchedule", "frmScheduleEditor"
                                          Dim gcollection As New db.db_groupschedule.collection(CURRENT_USER.email)
                                          Dim gitem As db.db_groupschedule.item = gcollection.GetFile(key)
                                          If Not gitem Is Nothing Then
                                              If gitem.name <> newName Then
                                                  gitem.name = newName
                                                  gitem = gcollection.SaveFile(gitem)
                                                  If Not gitem Is Nothing Then Return True
                                              Else
                                                  Return True
                                              End If
                                          End If
                                  End Select
                                  Return False
                              End Function,
                          Sub(resultB As Boolean)
                              If resultB Then
                                  WriteLog("frmManageGroup.btnEdit_Click", New WriteLogArg() {
                                              New WriteLogArg("Action", "Edit existing group"),
                                              New WriteLogArg("Group Type", groupname(True)),
                                              New WriteLogArg("Old Title", legacy_name),
                                              New WriteLogArg("New Title", newName)
                                  }, EventLogEntryType.SuccessAudit)

                                  ' The row's key stays as it was; only the displayed name
                                  ' changes.
                                  lv.Items(key).Text = newName
                              Else
                                  WriteLog("frmManageGroup.btnEdit_Click", New WriteLogArg() {
                                              New WriteLogArg("Action", "Fail save edited group"),
                                              New WriteLogArg("Group Type", groupname(True)),
                                              New WriteLogArg("Old Title", legacy_name),
                                              New WriteLogArg("New Title", newName)
                                   }, EventLogEntryType.Error)

                                  ' On Retry, PerformClick opens the edit prompt again for the
                                  ' same selected row, so the user can retry with any name.
                                  If dlg.dialog.MsgBox("Fail to save <b>" & newName & "</b>. Did you like to retry?",
                                                       MsgBoxStyle.RetryCancel Or MsgBoxStyle.Critical) = Windows.Forms.DialogResult.Retry Then
                                      btnEdit.PerformClick()
                                  End If
                              End If
                          End Sub, mysender.Name)
                   Else
                       ' A duplicate name is logged and reported. The prompt then reopens through
                       ' PerformClick, which repeats until the user enters a free name or cancels
                       ' with an empty answer.
                       WriteLog("frmManageGroup.btnEdit_Click", "Group <b>" & newName & " already exists</b>", EventLogEntryType.Error)
                       dlg.dialog.MsgBox("Group <b>" & newName & " already exists</b>. Please provide new group name.", MsgBoxStyle.Critical)
                       btnEdit.PerformClick()
                   End If
               End Sub, mysender.Name)
        End If
    End Sub

    ''' <summary>
    ''' Creates a group in two background steps. The first rejects a name that any existing group
    ''' already uses. The second saves a new item, and the key from the saved item becomes the new
    ''' row's Name.
    ''' </summary>
    Private Sub btnAdd_Click(sender As Object, e As System.EventArgs) Handles btnAdd.Click
        Dim newName As String = dlg.dialog.InputBox(Of String)("Add new <b>group name</b>.")
        If Not newName Is Nothing AndAlso newName <> "" Then
            BGFunc(Function(arg As String) As Boolean
                       Select Case arg
                           Case "frmTarget"
                               Dim gcollection As New db.db_grouptarget.collection(CURRENT_USER.email)
                               Dim glist As List(Of db.db_grouptarget.item) = gcollection.GetListOfData()
                               ' A Nothing or empty store list skips the duplicate search, so the
                               ' first group can always be added.
                               If Not glist Is Nothing AndAlso glist.Count > 0 Then
                                   Dim existingGroup As db.db_grouptarget.item = (From item As db.db_grouptarget.item In glist
                                                                                Where item.name = newName
                                                                                Select item).FirstOrDefault

                                   If Not existingGroup Is Nothing Then Return False
                               End If

                           Case "frmAds", "frmAdsEditor"
                               Dim gcollection As New db.db_groupads.collection(CURRENT_USER.email)
                               Dim glist As List(Of db.db_groupads.item) = gcollection.GetListOfData()
                               If Not glist Is Nothing AndAlso glist.Count > 0 Then
                                   Dim existingGroup As db.db_groupads.item = (From item As db.db_groupads.item In glist
                                                                                Where item.name = newName
                                                                                Select item).FirstOrDefault

                                   If Not existingGroup Is Nothing Then Return False
                               End If

                           Case "frmSchedule", "frmScheduleEditor"
                               Dim gcollection As New db.db_groupschedule.collection(CURRENT_USER.email)
                               Dim glist As List(Of db.db_groupschedule.item) = gcollection.GetListOfData()
                               If Not glist Is Nothing AndAlso glist.Count > 0 Then
                                   Dim existingGroup As db.db_groupschedule.item = (From item As db.db_groupschedule.item In glist
                                                                                Where item.name = newName
                                                                                Select item).FirstOrDefault

                                   If Not existingGroup Is Nothing Then Return False
                               End If
                       End Select
                       Return True
                   End Function,
               Sub(result As Boolean)
                   If result Then
                       ' The new item's index is the store's current file count, which puts it
                       ' after the existing groups. With three groups indexed 0 to 2, the new one
                       ' gets index 3 and loads last.
                       BGFunc(Function(arg As String) As Object
                                  Select Case arg
                                      Case "frmTarget"
                                          Dim gcollection As New db.db_grouptarget.collection(CURRENT_USER.email)
                                          Return gcollection.SaveFile(New db.db_grouptarget.item(newName, gcollection.GetFileCount()))
                                      Case "frmAds", "frmAdsEditor"
                                          Dim gcollection As New db.db_groupads.collection(CURRENT_USER.email)
                                          Return gcollection.SaveFile(New db.db_groupads.item(newName, gcollection.GetFileCount()))
                                      Case "frmSchedule", "frmScheduleEditor"
                                          Dim gcollection As New db.db_groupschedule.collection(CURRENT_USER.email)
                                          Return gcollection.SaveFile(New db.db_groupschedule.item(newName, gcollection.GetFileCount()))
                                  End Select
                                  Return Nothing
                              End Function,
                          Sub(resultB As Object)
                              ' SaveFile's result is Nothing on failure. Otherwise it is the
                              ' stored item, cast back to the type for this sender, and its key is
                              ' used for the row.
                              If Not resultB Is Nothing Then
                                  Select Case mysender.Name
                                      Case "frmTarget"
                                          Dim item As db.db_grouptarget.item = resultB
                                          lv.Items.Add(item.key, newName, -1)

                                      Case "frmAds", "frmAdsEditor"
                                          Dim item As db.db_groupads.item = resultB
                                          lv.Items.Add(item.key, newName, -1)

                                      Case "frmSchedule", "frmScheduleEditor"
                                          Dim item As db.db_groupschedule.item = resultB
                                          lv.Items.Add(item.key, newName, -1)
                                  End Select

                                  ' Adding a group always leaves at least one row, so Clear All is
                                  ' turned back on.
                                  btnClearAll.Enabled = True

                                  WriteLog("frmManageGroup.btnAdd_Click", New WriteLogArg() {
                                                New WriteLogArg("Action", "Add new group"),
                                                New WriteLogArg("Group Type", groupname(True)),
                                                New WriteLogArg("Group Title", newName)
                                    }, EventLogEntryType.SuccessAudit)
                              Else
                                  WriteLog("frmManageGroup.btnAdd_Click", New WriteLogArg() {
                                                      New WriteLogArg("Action", "Fail save new group"),
                                                      New WriteLogArg("Group Type", groupname(True)),
                                                      New WriteLogArg("Group Title", newName)
                                                      }, EventLogEntryType.Error)

                                  ' Retry runs the whole add flow again, starting with a fresh
                                  ' name prompt.
                                  If dlg.dialog.MsgBox("Fail to save <b>" & newName & "</b>. Did you like to retry?",
                                                       MsgBoxStyle.RetryCancel Or MsgBoxStyle.Critical) = Windows.Forms.DialogResult.Retry Then
                                      btnAdd.PerformClick()
                                  End If
                              End If
                              ' Runs on both success and failure, so the title count always
                              ' matches the rows currently in the list.
                              FormTitleUpdate(Me.lblFormTitle.Tag, Me.lv)
                          End Sub, mysender.Name)
                   Else
                       ' A duplicate name is logged and reported, then the add prompt reopens
                       ' until a free name is entered or the prompt is cancelled.
                       WriteLog("frmManageGroup.btnAdd_Click", "Group <b>" & newName & " already exists</b>", EventLogEntryType.Error)
                       dlg.dialog.MsgBox("Group <b>" & newName & " already exists</b>. Please provide new group name.", MsgBoxStyle.Critical)
                       btnAdd.PerformClick()
                   End If
               End Sub, mysender.Name)
        End If
    End Sub

    ''' <summary>
    ''' Enables buttons to match the current selection. Delete works for any selection. Edit works
    ''' only when a single row is selected. Move Up and Move Down depend on whether the selection
    ''' already touches the top or bottom of the list.
    ''' </summary>
    Private Sub lv_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles lv.SelectedIndexChanged
        If Not lv.SelectedItems Is Nothing AndAlso lv.SelectedItems.Count > 0 Then
            btnDelete.Enabled = True

            If lv.SelectedItems.Count > 1 Then
                Me.btnEdit.Enabled = False
            Else
                Me.btnEdit.Enabled = True
            End If

            ' Uses the first selected row as the topmost. In a list of five rows with rows 1 and 4
            ' selected, Move Up stays enabled and Move Down is disabled, because row 4 is the last
            ' row.
            If lv.SelectedItems(0).Index = 0 Then
                Me.btnMoveUp.Enabled = False
            Else
                Me.btnMoveUp.Enabled = True
            End If

            If lv.SelectedItems(lv.SelectedItems.Count - 1).Index = lv.Items.Count - 1 Then
                Me.btnMoveDown.Enabled = False
            Else
                Me.btnMoveDown.Enabled = True
            End If
        Else
            Me.btnDelete.Enabled = False
            Me.btnMoveUp.Enabled = False
            Me.btnMoveDown.Enabled = False
            Me.btnDelete.Enabled = False
            Me.btnEdit.Enabled = False
        End If

        FormTitleUpdate(Me.lblFormTitle.Tag, Me.lv)
    End Sub

    ''' <summary>
    ''' Builds the title from the base text plus live counts. For example, "Manage Target Group"
    ''' with 12 rows and 2 selected becomes "Manage Target Group [12 Item Loaded | 2 Item
    ''' Selected]". An empty list shows "[No Item Loaded]".
    ''' </summary>
    Private Sub FormTitleUpdate(ByVal title As String, ByVal lv As ListView)
        If Not lv.Items Is Nothing AndAlso lv.Items.Count > 0 Then
            If Not lv.SelectedItems Is Nothing AndAlso lv.SelectedItems.Count > 0 Then
                Me.lblFormTitle.Text = title & " [" & lv.Items.Count & " Item Loaded | " & lv.SelectedItems.Count & " Item Selected]"
            Else
                Me.lblFormTitle.Text = title & " [" & lv.Items.Count & " Item Loaded]"
            End If
        Else
            Me.lblFormTitle.Text = title & " [No Item Loaded]"
        End If
    End Sub

    ''' <summary>
    ''' Moves each selected row up one place by inserting a clone above it and removing the
    ''' original. A row at index 3 is cloned into index 2, which pushes the original to 4, and the
    ''' original is then removed; with a column sort on, the sort places the clone. The button is
    ''' disabled when a selected row is already at index 0.
    ''' </summary>
    Private Sub btnMoveUp_Click(sender As Object, e As System.EventArgs) Handles btnMoveUp.Click
        For Each item As ListViewItem In lv.SelectedItems
            Dim itemIndex As Integer = item.Index
            Dim itemKey As String = item.Name

            Dim itemClone As ListViewItem = lv.Items.Insert(itemIndex - 1, item.Clone())
            item.Remove()
            ' The key is copied onto the clone after insertion, so the moved row still carries the
            ' group key used by delete, edit and the saved order.
            itemClone.Name = itemKey
            ' Selecting the clone keeps the moved row highlighted, ready for another move.
            itemClone.Selected = True
        Next

        ' Only the on-screen order changes here. The stored indexes are updated when the form is
        ' deactivated.
        Me.ItemPositionChanged = True
    End Sub

    ''' <summary>
    ''' Moves each selected row down one place. It walks the selection from the last entry back to
    ''' the first, so the lowest row moves before the rows above it.
    ''' </summary>
    Private Sub btnMoveDown_Click(sender As Object, e As System.EventArgs) Handles btnMoveDown.Click
        For i As Integer = lv.SelectedItems.Count - 1 To 0 Step -1
            Dim item As ListViewItem = lv.SelectedItems(i)
            Dim itemIndex As Integer = lv.SelectedItems(i).Index
            Dim itemKey As String = lv.SelectedItems(i).Name
            ' The clone goes in two places down because the original still sits at itemIndex. Once
            ' the original is removed, the clone shifts up to itemIndex + 1. In a list of five
            ' rows, a row at index 2 is cloned into 4 and ends at 3, unless a column sort places it.
            Dim itemClone As ListViewItem = lv.Items.Insert(itemIndex + 2, item.Clone())
            itemClone.Name = itemKey
            itemClone.Selected = True
            item.Remove()
        Next

        Me.ItemPositionChanged = True
    End Sub

    ''' <summary>
    ''' When rows were moved or deleted, this sends the displayed order of keys to the background
    ''' worker. The worker numbers the groups from 0 in that order and saves only those whose index
    ''' changed.
    ''' </summary>
    Private Sub me_Deactivate(sender As Object, e As System.EventArgs) Handles Me.Deactivate
        If Me.ItemPositionChanged Then
            Dim item_list As List(Of String)
            ' The flag is cleared before the background write starts, so a move made while the
            ' save runs sets it again. That move is then written on the next deactivation.
            Me.ItemPositionChanged = False
            ' Keys are read from the ListView on the UI thread. The worker uses only this
            ' snapshot.
            item_list = (From item As ListViewItem In Me.lv.Items.Cast(Of ListViewItem)() Select item.Name).ToList()

            BGFunc(Function(arg As String) As Boolean
                       ' Starts at -1 so the first group found gets index 0. Keys missing from the
                       ' store are skipped without taking a number, so the indexes stay
                       ' continuous.
                       Dim index As Integer = -1
                       Select Case arg
                           Case "frmTarget"
                               Dim collection As New db.db_grouptarget.collection(CURRENT_USER.email)
                               For Each key As String In item_list
                                   Dim item As db.db_grouptarget.item = collection.GetFile(key)
                                   If Not item Is Nothing Then
                                       index = index + 1
                                       ' Only groups whose index differs are saved. If rows a, b
                                       ' and c stored 0, 1 and 2 are now shown as b, a, c, then
                                       ' only b (now 0) and a (now 1) are written.
                                       If item.index <> index Then
                                           item.index = index
                                           item = collection.SaveFile(item)
                                       End If
                                   End If
                               Next

                           Case "frmAds", "frmAdsEditor"
                               Dim collection As New db.db_groupads.collection(CURRENT_USER.email)
                               For Each key As String In item_list
                                   Dim item As db.db_groupads.item = collection.GetFile(key)
                                   If Not item Is Nothing Then
                                       index = index + 1
                                       If item.index <> index Then
                                           item.index = index
                                           item = collection.SaveFile(item)
                                       End If
                                   End If
                               Next

                           Case "frmSchedule", "frmScheduleEditor"
                               Dim collection As New db.db_groupschedule.collection(CURRENT_USER.email)
                               For Each key As String In item_list
                                   Dim item As db.db_groupschedule.item = collection.GetFile(key)
                                   If Not item Is Nothing Then
                                       index = index + 1
                                       If item.index <> index Then
                                           item.index = index
                                           item = collection.SaveFile(item)
                                       End If
                                   End If
                               Next
                       End Select

                       Return True
                   End Function, Sub(result As Boolean)
                                     WriteLog("frmManageGroup.me_Deactivate", "Adjust group index", EventLogEntryType.SuccessAudit)
                                 End Sub, Me.mysender.Name)
        End If
    End Sub
End Class
