Imports dlg.dialog
Imports db.db_target
Imports db.db_groupmember
Imports gen.general.generalFunc
Imports gen.setting.settingFunc
Imports ctrl
Imports fb.login.loginFunc
Imports fb.target.targetFunc
Imports main.general

Public Class frmImportTarget
    ''' <summary>
    ''' Set to True by lv_ItemChecked while at least one row is checked, and reset to False when the
    ''' list reloads or an import finishes. Within this class it is only written, never read.
    ''' </summary>
    Friend change As Boolean

#Region " Form / Ctrl Event Procedure "

    ''' <summary>
    ''' Sizes the form to fill the main window's MDI client area. It also installs a column sorter
    ''' before any rows exist, which gives lv_ColumnClick a sorter to drive.
    ''' </summary>
    Private Sub me_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Width = MAINFORM.MDIClient.Width
        Me.Height = MAINFORM.MDIClient.Height

        'listview
        lv.ListViewItemSorter = New gen.ColumnSorter
    End Sub

    ''' <summary>
    ''' Loading starts here rather than in Load, so the form is already on screen while the login
    ''' and fetch callbacks run. The designer sets Tag to "0", and it is cleared before anything
    ''' else.
    ''' </summary>
    Private Sub me_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Me.Tag = Nothing
        SetCtrlA(lv)
        LoadTarget()
    End Sub

    ''' <summary>
    ''' Refits the Name column (index 1) to the new list width. The arguments match the ones
    ''' LoadTarget uses after it changes the Member column width.
    ''' </summary>
    Private Sub me_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        gen.general.generalFunc.ListViewColumnSize(lv, 1, 120)
    End Sub

    ''' <summary>
    ''' Sorting goes through SortColumn, which works with the ColumnSorter installed in me_Load.
    ''' </summary>
    Private Sub lv_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lv.ColumnClick
        SortColumn(sender, e)
    End Sub

    ''' <summary>
    ''' Back leaves without saving. Checked rows are dropped, and the main window switches to
    ''' frmTarget.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        MAINFORM.Launch(Of frmTarget)(MAINFORM.frmTarget)
    End Sub
#End Region

#Region " Sub Routine & Function "

#Region " ClassModule "
    ''' <summary>
    ''' Plain snapshot of one list row: the target id, its display name, and its db_target item type
    ''' stored as an Integer. The import handlers build these from lv first, so the function passed
    ''' to BGFunc works on plain values instead of reading the ListView.
    ''' </summary>
    Private Class argdata
        Public id As String
        Public name As String
        Public type As Integer

        Public Sub New(_id As String, _name As String, _type As Integer)
            id = _id
            name = _name
            type = _type
        End Sub
    End Class
#End Region

    ''' <summary>
    ''' Rebuilds the list in a chain of callbacks. It auto-logs in, fetches the user's targets,
    ''' drops those already saved for this user, sorts the rest by name and fills lv. When
    ''' ShowMemberCount is set, it then loads member counts. Buttons stay disabled until the last
    ''' step of whichever branch finishes. forceload is passed on as forceread: Shown uses the
    ''' default False, and btnRefresh passes True.
    ''' </summary>
    Friend Sub LoadTarget(Optional forceload As Boolean = False)
        ' Import All starts disabled and is turned back on only on the success paths further down.
        ' Login failure and an empty fetch leave it off.
        btnImportAll.Enabled = False
        'memcount visibility
        If ShowMemberCount Then
            lv.Columns(2).Width = 70
            btnRefreshMember.Visible = True
        Else
            lv.Columns(2).Width = 0
            btnRefreshMember.Visible = False
        End If
        ' Refits the Name column because the Member column's width may have just changed.
        gen.general.generalFunc.ListViewColumnSize(lv, 1, 120)

        ' Nothing is checked after a reload, so change is reset. Refresh and Refresh Member are
        ' disabled so that a second load or count refresh cannot start while this one's callbacks
        ' are still pending.
        change = False
        pnlFormTitle.Visible = False
        btnRefresh.Enabled = False
        btnRefreshMember.Enabled = False
        lv.Items.Clear()

        ' The progress bar shows only an icon during login. The bar is swapped to a download icon
        ' once login succeeds.
        prg.Show(My.Resources.key_solid)
        ' The third argument is asked only when another user's session is still active. Yes maps
        ' to MsgBoxResult.Ok and lets the login continue; No and Cancel both map to
        ' MsgBoxResult.No.
        fb.login.loginFunc.AutoLogin(wb, CURRENT_USER,
                                     UserSessionTimeOut, Function() If(DialogResult.Yes = MsgBox("Other user session still active. Do you like to logout that user and continue login your account?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNoCancel, btnstyle_right:=btn.ButtonStyle.CallCenter, icon:=My.Resources.key_solid1), MsgBoxResult.Ok, MsgBoxResult.No) _
                                     , Sub(AutoLoginResult As AutoLoginResult)
                                           ' Success goes on to fetch targets. LoginFail resets
                                           ' the screen and sends the user to log in. Any other
                                           ' result returns to frmTarget.
                                           Select Case AutoLoginResult
                                               Case AutoLoginResult.Success
                                                   prg.Show(My.Resources.inbox_download)
                                                   ' The callback gets the fetched list together with a
                                                   ' message. The message is shown to the user only
                                                   ' when the list is Nothing.
                                                   fb.target.targetFunc.LoadTarget(wb, CURRENT_USER, forceread:=forceload, callback:=Sub(listoftarget As System.Collections.Generic.List(Of fb.target.targetFunc.target), msg As String)

                                                       ' Nothing means the fetch failed. An empty but
                                                       ' non-Nothing list still takes this branch, which
                                                       ' ends with zero rows and a "[No Item Loaded]"
                                                       ' title.
                                                       If listoftarget IsNot Nothing Then
                                                           chkSelectAll.Visible = True

                                                           ' The function below returns the filtered, sorted
                                                           ' list, and BGFunc hands it to the callback that
                                                           ' fills lv. Reading and filtering never touch the
                                                           ' form's controls.
                                                           gen.general.generalFunc.BGFunc(Of System.Object, Generic.List(Of fb.target.targetFunc.target))(
                                                               Function(arg) As Generic.List(Of fb.target.targetFunc.target)
                                                                   ' The target collection is opened with the current
                                                                   ' user's email, so the filter only compares against
                                                                   ' this user's saved targets.
                                                                   Dim col As New db_target.collection(CURRENT_USER.email)
                                                                   Dim result As Generic.List(Of fb.target.targetFunc.target)
                                                                   Dim listofitem As Generic.List(Of db_target.item)
                                                                   Dim filteredlistoftarget As Generic.List(Of fb.target.targetFunc.target)
                                                                   Dim sortedlistoftarget As Generic.List(Of fb.target.targetFunc.target)

                                                                   'get list of target in db
                                                                   listofitem = col.GetListOfData()

                                                                   'check list of listoftarget and get the target that not exists in db
                                                                   If listofitem IsNot Nothing AndAlso listofitem.Count > 0 Then
                                                                       ' Keeps a fetched target only when no saved item has
                                                                       ' a key equal to its id. Example: fetched ids A, B
                                                                       ' and C with saved keys B and D leave A and C. Each
                                                                       ' target scans the whole saved list.
                                                                       filteredlistoftarget = (From i In listoftarget
                                                                                               Where listofitem.FirstOrDefault(Function(j) j.key = i.id) Is Nothing).ToList

                                                                       'list sorting
                                                                       sortedlistoftarget = (From i In filteredlistoftarget Order By i.name).ToList

                                                                       ' Only the unsaved targets remain, ordered by name.
                                                                       result = sortedlistoftarget
                                                                   Else
                                                                       'list sorting
                                                                       sortedlistoftarget = (From i In listoftarget Order By i.name).ToList

                                                                       ' With no saved items, or a Nothing result from the
                                                                       ' database, every fetched target is listed, ordered
                                                                       ' by name.
                                                                       result = sortedlistoftarget
                                                                   End If

                                                                   Return result
                                                               End Function _
                                                               , callback:=Sub(result As Generic.List(Of fb.target.targetFunc.target))
                                                                               'fill listview
                                                                               For Each i In result
                                                                                   ' The row's Name is the target id, so rows can later
                                                                                   ' be looked up by id. The row's Text is the type
                                                                                   ' string, which the member-count code compares
                                                                                   ' against "Group". The ImageIndex is turned back
                                                                                   ' into a db_target type on import.
                                                                                   Dim lvi As New ListViewItem
                                                                                   lvi.Name = i.id
                                                                                   lvi.Text = TargetTypeToString(i.type)
                                                                                   lvi.ImageIndex = TargetTypeToImageKey(i.type, i.problem)
                                                                                   lvi.SubItems.Add(i.name)
                                                                                   ' The Member cell starts empty with no Tag.
                                                                                   ' GetMember converts that missing Tag to 0, so a
                                                                                   ' group without a count always counts as needing a
                                                                                   ' fetch.
                                                                                   lvi.SubItems.Add("")
                                                                                   lv.Items.Add(lvi)
                                                                               Next

                                                                               'logging
                                                                               WriteLog("frmImportTarget.LoadTarget", {New WriteLogArg("Total Target", result.Count), New WriteLogArg("Target Loaded", GetListViewItemName(lv, 1))})
                                                                               ' The title shows the loaded count even though it
                                                                               ' stays hidden until the branch below finishes.
                                                                               FormTitleUpdate("Import Target", lv)

                                                                               ' Member counts come first from the server cache.
                                                                               ' GetMember is then called with forceread True, so
                                                                               ' every Group row is also fetched live afterwards.
                                                                               ' Import All, Refresh and Refresh Member stay
                                                                               ' disabled until the last group is done.
                                                                               If ShowMemberCount Then
                                                                                   btnRefreshMember.Enabled = False
                                                                                   prg.Show(My.Resources.inbox_download)

                                                                                   ' GetMemberFromServer always invokes its callback,
                                                                                   ' even on error or empty data. The live walk
                                                                                   ' therefore starts in every case.
                                                                                   GetMemberFromServer(Sub()
                                                                                                           GetMember(wb, prg, 0, forceread:=True, callback:=Sub()
                                                                                                                                                                btnImportAll.Enabled = True
                                                                                                                                                                btnRefresh.Enabled = True
                                                                                                                                                                btnRefreshMember.Enabled = True
                                                                                                                                                                prg.Hide()
                                                                                                                                                                pnlFormTitle.Visible = True
                                                                                                                                                            End Sub)
                                                                                                       End Sub)
                                                                               Else
                                                                                   ' Without member counts, loading ends right after
                                                                                   ' the list is filled.
                                                                                   btnImportAll.Enabled = True
                                                                                   btnRefresh.Enabled = True
                                                                                   btnRefreshMember.Enabled = True
                                                                                   prg.Hide()
                                                                                   pnlFormTitle.Visible = True
                                                                               End If
                                                                           End Sub
                                                           )
                                                       Else
                                                           'logging
                                                           WriteLog("frmImportTarget.LoadTarget", "No target from Facebook", EventLogEntryType.Warning)
                                                           ' Refresh stays enabled after a failed fetch so the
                                                           ' user can try again. Import All and the select-all
                                                           ' box are disabled or hidden because there is
                                                           ' nothing to import.
                                                           btnImportAll.Enabled = False
                                                           btnRefresh.Enabled = True
                                                           btnRefreshMember.Enabled = False
                                                           chkSelectAll.Visible = False

                                                           pnlFormTitle.Visible = True
                                                           prg.Hide()
                                                           MsgBox(msg, MsgBoxStyle.Critical)
                                                       End If
                                                   End Sub)
                                               ' The login-fail path resets the screen the same way
                                               ' as a failed fetch, then shows a warning notice.
                                               Case AutoLoginResult.LoginFail
                                                   btnImportAll.Enabled = False
                                                   btnRefresh.Enabled = True
                                                   btnRefreshMember.Enabled = False
                                                   chkSelectAll.Visible = False

                                                   pnlFormTitle.Visible = True
                                                   prg.Hide()
                                                   WriteLog("frmImportTarget.LoadTarget", "Login Fail", EventLogEntryType.Warning)
                                                   noti.Show(noti.ColorStyleType.Yellow, "Login fail", "Please login to continue", icon:=My.Resources.key_solid1, animation:=True)
                                                   ' Hands control to the main window's user title
                                                   ' button, matching the notice that asks the user to
                                                   ' log in.
                                                   MAINFORM.btnTitleButtonUser.PerformClick()
                                               ' Any result other than Success or LoginFail leaves
                                               ' this screen and shows frmTarget.
                                               Case Else
                                                   MAINFORM.Launch(Of frmTarget)(MAINFORM.frmTarget)
                                           End Select
                                       End Sub)
    End Sub

    ''' <summary>
    ''' Walks the rows from index to the end, one row at a time. The next row starts only inside the
    ''' previous fetch's callback, so live fetches never overlap. Non-group rows and groups that can
    ''' be skipped recurse immediately. Example: rows Group, Page, Group fetch row 0, skip row 1,
    ''' fetch row 2, and then index 3 equals Count, which finishes. Finishing resets and hides fp
    ''' before invoking callback.
    ''' </summary>
    Private Sub GetMember(wb As WebBrowser, fp As ctrl.prg, index As Integer, callback As System.Action, forceread As Boolean)
        If index < lv.Items.Count Then
            ' The progress value is the 1-based number of the row being handled.
            fp.Value = index + 1

            ' Groups are recognised by the "Group" text written by TargetTypeToString, not by the
            ' row's image or type.
            If lv.Items(index).SubItems(0).Text = "Group" Then
                ' A missing Tag converts to 0, and so does a zero count. Either one triggers a
                ' fetch even when forceread is False.
                If forceread OrElse CType(lv.Items(index).SubItems(2).Tag, Integer) <= 0 Then
                    'get member from fb only if member count is 0 or reading is forced
                    GetMember(wb, lv.Items(index).Name, Sub(membercount As Integer)
                                                            'update member count
                                                            If membercount > -1 Then
                                                                ' The text is formatted for display, for example
                                                                ' 12345 becomes "12,345". The raw Integer goes into
                                                                ' Tag, which the <= 0 test reads.
                                                                lv.Items(index).SubItems(2).Text = Format(membercount, "#,##0")
                                                                lv.Items(index).SubItems(2).Tag = membercount
                                                            End If

                                                            ' index is a ByVal parameter captured by the lambda.
                                                            ' Incrementing it here only affects the recursive
                                                            ' call that follows.
                                                            index += 1
                                                            GetMember(wb, fp, index, callback, forceread)
                                                        End Sub, forceread)
                Else
                    index += 1
                    GetMember(wb, fp, index, callback, forceread)
                End If
            Else
                index += 1
                GetMember(wb, fp, index, callback, forceread)
            End If
        Else
            ' The end of the list has been reached. The progress bar is reset and hidden before
            ' the caller's callback runs.
            fp.Value = 0
            fp.Hide()
            callback.Invoke()
        End If
    End Sub

    ''' <summary>
    ''' Gets one group's member count. When forceread is set, the count is read live through
    ''' fb.target.targetFunc, and a valid result is saved to the local member file and sent to the
    ''' guest service. Otherwise the locally saved count is used, and a live read happens only when
    ''' no saved count can be read. The callback always receives a count, with -1 for a failed live
    ''' read.
    ''' </summary>
    Private Sub GetMember(wb As WebBrowser, id As String, callback As System.Action(Of Integer), forceread As Boolean)
        ' The collection is created before branching so the live-read lambda can capture it and
        ' save into it.
        Dim col As New db_groupmember.collection(CURRENT_USER.email)

        If forceread Then
            fb.target.targetFunc.GetMember(wb, id, Sub(membercount As Integer)
                                                       ' Only counts of 0 or more are saved locally and
                                                       ' reported to the service. A -1 is passed to the
                                                       ' callback without being stored.
                                                       If membercount > -1 Then
                                                           ' The local file is written before the service call,
                                                           ' so a failing service call does not stop the local
                                                           ' save.
                                                           gen.general.generalFunc.BGFunc(Of System.Object, Boolean)(Function(arg)
                                                                                                                         Dim _member As New db_groupmember.item(id, membercount)

                                                                                                                         col.SaveFile(_member)
                                                                                                                         Dim service As New main.service_guest.guestSoapClient()
                                                                                                                         Try
                                                                                                                             Dim ok As Boolean = service.SetMemberCount(id, membercount)
                                                                                                                             service.Close()
                                                                                                                             Return ok
                                                                                                                         Catch
                                                                                                                             service.Abort()
                                                                                                                             Throw
                                                                                                                         End Try
                                                                                                                     End Function)
                                                       End If

                                                       ' Runs for every live result, including -1, so the
                                                       ' caller always continues.
                                                       callback(membercount)
                                                   End Sub)
        Else
            ' Cached path: a saved item for this id is used directly.
            If col.IsExists(id) Then
                Dim _member As db_groupmember.item
                _member = col.GetFile(id)

                ' GetFile can return Nothing even though IsExists reported the id. That case falls
                ' back to a live read.
                If Not _member Is Nothing Then
                    callback(_member.member)
                Else
                    ' The recursive call passes forceread True, which takes the live branch. The
                    ' recursion therefore ends after one step.
                    GetMember(wb, id, callback, True)
                End If
            Else
                GetMember(wb, id, callback, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills Member cells from counts cached on the guest service and saves each returned count to
    ''' the local member collection. callback is invoked exactly once on every path: no rows, no
    ''' Group rows, a service error, an empty reply, or a normal reply.
    ''' </summary>
    Private Sub GetMemberFromServer(callback As System.Action)
        If lv.Items IsNot Nothing AndAlso lv.Items.Count > 0 Then
            Dim listofid As Generic.List(Of String)
            ' Row Names hold target ids, so this yields the ids of the Group rows only.
            listofid = (From i As ListViewItem In lv.Items
                        Where i.SubItems(0).Text = "Group"
                        Select i.Name).ToList

            If listofid IsNot Nothing AndAlso listofid.Count > 0 Then
                ' listofid, the last argument to BGFunc, arrives in the function as arg. The
                ' callback receives the service's array, or Nothing.
                gen.general.generalFunc.BGFunc(Of System.Collections.Generic.List(Of String), main.service_guest.TargetMemberCountData())(Function(arg)
                                                                                                                                              Dim service As main.service_guest.guestSoapClient
                                                                                                                                              Dim listofidarr As main.service_guest.ArrayOfString
                                                                                                                                              Dim listofserverdata As main.service_guest.TargetMemberCountData()

                                                                                                                                              ' Any exception during the service call or the local
                                                                                                                                              ' saves returns Nothing. The callback treats that
                                                                                                                                              ' the same as an empty reply.
                                                                                                                                              Try
                                                                                                                                                  service = New main.service_guest.guestSoapClient()
                                                                                                                                                  listofidarr = New main.service_guest.ArrayOfString()
                                                                                                                                                  ' ArrayOfString is the collection type the service
                                                                                                                                                  ' proxy expects for a list of ids.
                                                                                                                                                  listofidarr.AddRange(arg)
                                                                                                                                                  listofserverdata = service.GetMemberCount(listofidarr)
                                                                                                                                                  service.Close()

                                                                                                                                                  ' Saving each server count locally lets later
                                                                                                                                                  ' non-forced GetMember calls read it from the cache
                                                                                                                                                  ' instead of fetching live.
                                                                                                                                                  If listofserverdata IsNot Nothing AndAlso listofserverdata.Count > 0 Then
                                                                                                                                                      Dim col As New db_groupmember.collection(CURRENT_USER.email)
                                                                                                                                                      Dim filemember As db_groupmember.item
                                                                                                                                                      For Each data In listofserverdata
                                                                                                                                                          filemember = New db_groupmember.item(data.key, data.member)
                                                                                                                                                          filemember = col.SaveFile(filemember)
                                                                                                                                                      Next
                                                                                                                                                  End If

                                                                                                                                                  Return listofserverdata
                                                                                                                                              Catch ex As Exception
                                                                                                                                                  If service IsNot Nothing Then service.Abort()
                                                                                                                                                  Return Nothing
                                                                                                                                              End Try
                                                                                                                                          End Function, Sub(result As main.service_guest.TargetMemberCountData())
                                                                                                                                                            ' Rows are looked up by Name, which is the target
                                                                                                                                                            ' id. Each returned key therefore updates the Member
                                                                                                                                                            ' cell of the matching row.
                                                                                                                                                            If result IsNot Nothing AndAlso result.Count > 0 Then
                                                                                                                                                                For Each data In result
                                                                                                                                                                    lv.Items(data.key).SubItems(2).Text = Format(data.member, "#,##0")
                                                                                                                                                                    lv.Items(data.key).SubItems(2).Tag = data.member
                                                                                                                                                                Next
                                                                                                                                                                callback.Invoke()
                                                                                                                                                            Else
                                                                                                                                                                callback.Invoke()
                                                                                                                                                            End If
                                                                                                                                                        End Sub, listofid)
            Else
                callback.Invoke()
            End If
        Else
            callback.Invoke()
        End If
    End Sub

    ''' <summary>
    ''' The returned text is both the Type column's display value and the marker that GetMember and
    ''' GetMemberFromServer compare with "Group". Changing the "Group" string would stop member
    ''' counts from loading.
    ''' </summary>
    Private Function TargetTypeToString(targetitemtype As fb.target.targetFunc.targettype) As String
        Select Case targetitemtype
            Case fb.target.targetFunc.targettype.Group
                Return "Group"
            Case fb.target.targetFunc.targettype.Page
                Return "Page"
            Case fb.target.targetFunc.targettype.Own
                Return "Own wall"
            Case Else
                Return "Unknow"
        End Select
    End Function

    ''' <summary>
    ''' Picks an index into the image list, whose keys are 0 user-16, 1 group-16, 2 flag-16 and 3
    ''' error1. A group flagged as a problem gets index 3. An unknown type returns -1, which leaves
    ''' the row without an image.
    ''' </summary>
    Private Function TargetTypeToImageKey(targetitemtype As fb.target.targetFunc.targettype, isproblem As Boolean) As Integer
        Select Case targetitemtype
            Case fb.target.targetFunc.targettype.Group
                If isproblem Then
                    Return 3
                Else
                    Return 1
                End If
            Case fb.target.targetFunc.targettype.Page
                Return 2
            Case fb.target.targetFunc.targettype.Own
                Return 0
            Case Else
                Return -1
        End Select
    End Function

    ''' <summary>
    ''' Reverses TargetTypeToImageKey when importing. Indexes 1 and 3 both become Group, so the
    ''' problem flag is not stored. Any other index, including -1, also becomes Group.
    ''' </summary>
    Private Function ImageKeyToTargetType(imgkey As Integer) As db_target.item_type
        Select Case imgkey
            Case 1, 3
                Return db_target.item_type.Group
            Case 2
                Return db_target.item_type.Page
            Case 0
                Return db_target.item_type.Own
            Case Else
                Return db_target.item_type.Group
        End Select
    End Function

#End Region

#Region " Button / LV Control "

    ''' <summary>
    ''' A manual refresh forces a fresh read from the target source instead of whatever the loader
    ''' may reuse.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        LoadTarget(forceload:=True)
    End Sub

    ''' <summary>
    ''' Checks or unchecks rows to match the box. When more than one row is selected, only those
    ''' rows change (the True argument). With one or no rows selected, every row changes. Above 100
    ''' affected rows, the title is hidden and a progress bar counts each row. The completion
    ''' callback restores the title only when it was hidden, then refreshes it.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelectAll.CheckedChanged
        If lv.SelectedItems IsNot Nothing AndAlso lv.SelectedItems.Count > 0 Then
            If lv.SelectedItems.Count > 1 Then
                'select all only on selected
                If lv.SelectedItems.Count > 100 Then
                    pnlFormTitle.Visible = False
                    prg.Show(lv.SelectedItems.Count, 0, 0, , My.Resources.loading_small)
                End If

                CheckListViewItem(lv, chkSelectAll.Checked, Sub()
                                                                If Not pnlFormTitle.Visible Then
                                                                    pnlFormTitle.Visible = True
                                                                    prg.Hide()
                                                                End If
                                                                FormTitleUpdate("Import Target", lv)
                                                            End Sub, True, Sub(index As Integer)
                                                                               ' The threshold is tested again on every step. The
                                                                               ' progress value therefore moves only while more
                                                                               ' than 100 rows are selected.
                                                                               If lv.SelectedItems.Count > 100 Then
                                                                                   prg.Value = index
                                                                               End If
                                                                           End Sub)
            Else
                ' A single selected row still falls here, matching lv_SelectedIndexChanged, which
                ' shows "All" unless more than one row is selected.
                If lv.Items.Count > 100 Then
                    pnlFormTitle.Visible = False
                    prg.Show(lv.Items.Count, 0, 0, , My.Resources.loading_small)
                End If

                CheckListViewItem(lv, chkSelectAll.Checked, Sub()
                                                                If Not pnlFormTitle.Visible Then
                                                                    pnlFormTitle.Visible = True
                                                                    prg.Hide()
                                                                End If
                                                                FormTitleUpdate("Import Target", lv)
                                                            End Sub, False, Sub(index As Integer)
                                                                                If lv.Items.Count > 100 Then
                                                                                    prg.Value = index
                                                                                End If
                                                                            End Sub)
            End If
        Else
            ' With no selection every row is toggled. Example: 250 rows shows a progress bar that
            ' runs 0 to 250.
            If lv.Items.Count > 100 Then
                pnlFormTitle.Visible = False
                prg.Show(lv.Items.Count, 0, 0, , My.Resources.loading_small)
            End If

            CheckListViewItem(lv, chkSelectAll.Checked, Sub()
                                                            If Not pnlFormTitle.Visible Then
                                                                pnlFormTitle.Visible = True
                                                                prg.Hide()
                                                            End If
                                                            FormTitleUpdate("Import Target", lv)
                                                        End Sub, False, Sub(index As Integer)
                                                                            If lv.Items.Count > 100 Then
                                                                                prg.Value = index
                                                                            End If
                                                                        End Sub)
        End If
    End Sub

    ''' <summary>
    ''' Saves every checked row as a target for the current user. The rows are copied into argdata
    ''' first, and then each one is saved with an increasing seed. Success and failure names are
    ''' collected for the log. When saving ends, frmTarget is shown and reloaded, so it lists the
    ''' new targets.
    ''' </summary>
    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImportSelected.Click
        ' Over 100 checked rows, the title is swapped for a progress bar while saving.
        If lv.CheckedItems IsNot Nothing AndAlso lv.CheckedItems.Count > 100 Then
            pnlFormTitle.Hide()
            prg.Show(My.Resources.import_16)
        End If
        Dim listofvisibletarget As Generic.List(Of argdata)
        ' Each checked row becomes id = row Name, name = Name column text, and type = the
        ' db_target type rebuilt from the row image.
        listofvisibletarget = (From i As ListViewItem In lv.CheckedItems
                               Select New argdata(i.Name, i.SubItems(1).Text, ImageKeyToTargetType(i.ImageIndex))).ToList

        ' Both lists are filled inside the saving function and read only in the completion
        ' callback that follows it.
        Dim okdata As New Generic.List(Of String)
        Dim faildata As New Generic.List(Of String)

        'insert to db
        gen.general.generalFunc.BGFunc(Of System.Object, Boolean)(Function(arg)
                                                                      'insert if not exists
                                                                      Dim col As New db_target.collection(CURRENT_USER.email)
                                                                      ' seed starts at the stored file count and goes up
                                                                      ' by one for every target attempted, failed ones
                                                                      ' included. Example: 5 files stored and 3 checked
                                                                      ' rows give seeds 5, 6 and 7.
                                                                      Dim seed As Integer
                                                                      Dim colresult As db_target.item

                                                                      seed = col.GetFileCount

                                                                      For Each i In listofvisibletarget
                                                                          ' SaveFile returning Nothing puts the name on the
                                                                          ' failed list. Any other return counts as imported.
                                                                          colresult = col.SaveFile(New db_target.item(i.type, i.id, i.name, seed))
                                                                          If Not colresult Is Nothing Then
                                                                              'success
                                                                              okdata.Add(i.name)
                                                                          Else
                                                                              'fail
                                                                              faildata.Add(i.name)
                                                                          End If

                                                                          seed += 1
                                                                      Next

                                                                      Return True
                                                                  End Function, Sub(result As Boolean)
                                                                                    'logging
                                                                                    WriteLog("frmImportTarget.LoadTarget", {New WriteLogArg("Action", "Import selected target"), New WriteLogArg("Imported", okdata.Count), New WriteLogArg("Failed", faildata.Count), New WriteLogArg("Imported", GetListOfStringName(okdata)), New WriteLogArg("Failed Imported", GetListOfStringName(faildata))})
                                                                                    ' The import is done, so change is cleared before
                                                                                    ' the main window switches to frmTarget. That list
                                                                                    ' is reloaded so the imported entries show up.
                                                                                    change = False
                                                                                    MAINFORM.Launch(Of frmTarget)(MAINFORM.frmTarget)
                                                                                    MAINFORM.frmTarget.LoadTarget()
                                                                                End Sub)
    End Sub

    ''' <summary>
    ''' Re-reads every group's member count live after the user confirms. The message is built with
    ''' line breaks for the dialog. Refresh Member and Refresh stay disabled until the walk ends.
    ''' GetMember hides the progress bar itself before this callback re-enables them.
    ''' </summary>
    Private Sub btnRefreshMember_Click(sender As Object, e As EventArgs) Handles btnRefreshMember.Click
        If DialogResult.Yes = MsgBox("Refreshing member count maybe <b>take more time</b> dependent on your group count." + vbCrLf + _
                                        "<br/>" + vbCrLf + _
                                        "<br/>Do you like to continue?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) Then
            pnlFormTitle.Visible = False
            btnRefresh.Enabled = False
            btnRefreshMember.Enabled = False
            ' The progress maximum is the full row count, because GetMember sets one step per row,
            ' pages and own wall included.
            prg.Show(lv.Items.Count, 0, 0, , My.Resources.refreshgroup)
            GetMember(wb, prg, 0, forceread:=True, callback:=Sub()
                                                                 pnlFormTitle.Visible = True
                                                                 btnRefresh.Enabled = True
                                                                 btnRefreshMember.Enabled = True
                                                             End Sub)
        End If
    End Sub

    ''' <summary>
    ''' Runs once for each row whose check state changes, including every row during a bulk check.
    ''' Import Selected is enabled only while something is checked, and the title is refreshed each
    ''' time.
    ''' </summary>
    Private Sub lv_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles lv.ItemChecked
        If lv.CheckedItems IsNot Nothing AndAlso lv.CheckedItems.Count > 0 Then
            btnImportSelected.Enabled = True
            change = True
        Else
            btnImportSelected.Enabled = False
            change = False
        End If

        FormTitleUpdate("Import Target", lv)
    End Sub

    ''' <summary>
    ''' The label tells the user what the select-all box will affect: "Selected" when more than one
    ''' row is selected, which is when only those rows are toggled.
    ''' </summary>
    Private Sub lv_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv.SelectedIndexChanged
        If lv.SelectedItems IsNot Nothing AndAlso lv.SelectedItems.Count > 1 Then
            chkSelectAll.Text = "Selected"
        Else
            chkSelectAll.Text = "All"
        End If
    End Sub

    ''' <summary>
    ''' Builds the title from the row counts, for example "Import Target [12 Item Loaded | 3 Item
    ''' Selected]" or "Import Target [12 Item Loaded]". The lv parameter hides the form's own list
    ''' field inside this method.
    ''' </summary>
    Private Sub FormTitleUpdate(title As String, lv As ListView)
        If lv.Items IsNot Nothing AndAlso lv.Items.Count > 0 Then
            If lv.CheckedItems IsNot Nothing AndAlso lv.CheckedItems.Count > 0 Then
                lblFormTitle.Text = title & " [" & lv.Items.Count & " Item Loaded | " & lv.CheckedItems.Count & " Item Selected]"
            Else
                lblFormTitle.Text = title & " [" & lv.Items.Count & " Item Loaded]"
            End If
        Else
            lblFormTitle.Text = title + " [No Item Loaded]"
        End If
    End Sub

    ''' <summary>
    ''' Same saving flow as btnImport_Click, but every row in the list is imported whether it is
    ''' checked or not.
    ''' </summary>
    Private Sub btnImportAll_Click(sender As Object, e As EventArgs) Handles btnImportAll.Click
        ' Over 100 rows, the title is replaced by the import progress bar while saving.
        If lv.Items IsNot Nothing AndAlso lv.Items.Count > 100 Then
            pnlFormTitle.Hide()
            prg.Show(My.Resources.import_16)
        End If

        Dim listofvisibletarget As Generic.List(Of argdata)
        ' Every row's id, name and type are copied before saving starts, so the function passed to
        ' BGFunc never reads lv.
        listofvisibletarget = (From i As ListViewItem In lv.Items
                               Select New argdata(i.Name, i.SubItems(1).Text, ImageKeyToTargetType(i.ImageIndex))).ToList

        Dim okdata As New Generic.List(Of String)
        Dim faildata As New Generic.List(Of String)

        'insert to db
        gen.general.generalFunc.BGFunc(Of System.Object, Boolean)(Function(arg)
                                                                      'insert if not exists
                                                                      Dim col As New db_target.collection(CURRENT_USER.email)
                                                                      Dim seed As Integer
                                                                      Dim colresult As db_target.item

                                                                      ' seed continues from the stored file count and goes
                                                                      ' up by one per target attempted, failures included.
                                                                      seed = col.GetFileCount

                                                                      For Each i In listofvisibletarget
                                                                          colresult = col.SaveFile(New db_target.item(i.type, i.id, i.name, seed))
                                                                          If Not colresult Is Nothing Then
                                                                              'success
                                                                              okdata.Add(i.name)
                                                                          Else
                                                                              'fail
                                                                              faildata.Add(i.name)
                                                                          End If

                                                                          seed += 1
                                                                      Next

                                                                      Return True
                                                                  End Function, Sub(result As Boolean)
                                                                                    'logging
                                                                                    WriteLog("frmImportTarget.LoadTarget", {New WriteLogArg("Action", "Import all target"), New WriteLogArg("Imported", okdata.Count), New WriteLogArg("Failed", faildata.Count), New WriteLogArg("Imported", GetListOfStringName(okdata)), New WriteLogArg("Failed Imported", GetListOfStringName(faildata))})
                                                                                    ' Clears change and returns to frmTarget, reloading
                                                                                    ' it so the newly imported targets appear there.
                                                                                    change = False
                                                                                    MAINFORM.Launch(Of frmTarget)(MAINFORM.frmTarget)
                                                                                    MAINFORM.frmTarget.LoadTarget()
                                                                                End Sub)
    End Sub
#End Region

    ''' <summary>
    ''' Calls LoadTargetV2 with a forced read and reports only how many targets came back, on the
    ''' button's own text. The list view is not touched. The designer leaves this button hidden.
    ''' </summary>
    Private Sub Btn1_Click(sender As Object, e As EventArgs) Handles Btn1.Click
        Btn1.Text = "Loading"
        fb.target.targetFunc.LoadTargetV2(wb, CURRENT_USER, True, Sub(listoftarget As System.Collections.Generic.List(Of fb.target.targetFunc.target), msg As String)
                                                                      ' A Nothing result and an empty list both show
                                                                      ' "Complete (0)".
                                                                      If listoftarget IsNot Nothing AndAlso listoftarget.Count > 0 Then
                                                                          Btn1.Text = "Complete (" & listoftarget.Count & ")"
                                                                      Else
                                                                          Btn1.Text = "Complete (0)"
                                                                      End If

                                                                  End Sub)
    End Sub
End Class
