Imports fb
Imports gen.general
Imports gen.setting
Imports db
Imports dlg
Imports db.db_posthistory
Imports db.db_schedule
''' <summary>
''' Lists the signed-in user's post-history records in a checkable ListView grouped by day, and runs
''' the bulk actions on them. LoadHistory reads the records on a BGFunc worker, sorts them newest
''' first and fills the list through AddListViewItem. A FileSystemWatcher on the user's posthistory
''' folder reloads the list after file changes; it is switched off while a load or a batch job is
''' running. Bump and delete run as self-rescheduling chains: DoBump or DoDelete sets up the work
''' panel and the two progress bars, then RecurDoBump or RecurDoDelete handles the post at index
''' prgAll.Value. Each step logs in through a hidden browser, acts on a worker, and calls itself
''' again after a per-post countdown. Every chain ends by clicking btnStop, which hides the work
''' panel, restores the buttons and reloads the list.
''' </summary>
Public Class frmHistory

    ''' <summary>
    ''' True while a load is in flight. LoadHistory returns at once while it is set, so refreshes
    ''' requested by the watcher, the Refresh button and btnStop during a load are dropped rather
    ''' than overlapped. Both completion branches of LoadHistory clear it.
    ''' </summary>
    Private CurrentIsLoad As Boolean = False
    ''' <summary>
    ''' Stretches the borderless form over the main window's MDI client area and installs the column
    ''' sorter that SortColumn works with.
    ''' </summary>
    Private Sub me_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Width = MAINFORM.MDIClient.Width
        Me.Height = MAINFORM.MDIClient.Height
        Me.lv.ListViewItemSorter = New gen.ColumnSorter()
    End Sub
    ''' <summary>
    ''' Clears Tag, then queues the list setup and the first load through FuncTimer instead of
    ''' running them inside the Shown handler.
    ''' </summary>
    Private Sub me_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.Tag = Nothing
        FuncTimer(Sub()
                      SetCtrlA(lv)
                      ' Column index 2 is the Schedule column; the Check column takes index 0 and
                      ' Date index 1. The same call runs on resize and when the preview panel is
                      ' toggled, because both change the list's width.
                      ListViewColumnSize(lv, 2, 120)
                      LoadHistory()
                  End Sub, 1)
    End Sub

    Private Sub me_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        ListViewColumnSize(lv, 2, 120)
    End Sub
    ''' <summary>
    ''' Dialog shared by the Bump and Delete handlers. It is created on first use and then reused,
    ''' so each caller sets the caption, panels, size and action it needs before calling ShowDialog.
    ''' </summary>
    Private fHC As frmHistoryControl

    Private Sub lv_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lv.ColumnClick
        SortColumn(sender, e)
    End Sub
    ''' <summary>
    ''' Rebuilds the list from the user's posthistory collection. At most settingFunc.HistoryLimit
    ''' records are read on a worker and sorted newest first. The completion callback fills the rows
    ''' and groups, trims leftover rows, rewrites the group headers with their counts, re-arms the
    ''' watcher, and re-derives the button states from the current selection and checks.
    ''' </summary>
    Private Sub LoadHistory()
        ' Guard against re-entry: a second call made while a load is running returns here without
        ' doing anything.
        If CurrentIsLoad Then
            Exit Sub
        Else
            CurrentIsLoad = True
        End If

        If CURRENT_USER IsNot Nothing Then
            ' The watcher follows the same per-user folder that the email-keyed collections use.
            ' Setting the path on every load keeps it pointed at the current user.
            wtch.Path = UserAppDataDir() & "\data\" & CURRENT_USER.email & "\posthistory"

            ' Disarmed so that file writes made during the load cannot queue another reload.
            ' EnableWatch re-arms it in both completion branches.
            DisableWatch()
            prg.Show(My.Resources.inbox_download)
            pnlFormTitle.Visible = False
            ' All action buttons are disabled for the duration of the load. At the end, btnRefresh
            ' is re-enabled directly, and the lv_MouseUp and lv_ItemChecked calls restore the rest
            ' according to the selection and checks.
            btnRefresh.Enabled = False
            btnBump.Enabled = False
            btnDelete.Enabled = False
            btnOpenLink.Enabled = False
            btnPreview.Enabled = False
            btnUnmonitor.Enabled = False

            ' BeginUpdate is used only when the list starts empty. The same flag decides the
            ' matching EndUpdate in both completion branches, so the update calls always stay
            ' paired.
            Dim startup As Boolean = False
            If lv.Items.Count = 0 Then
                lv.BeginUpdate()
                startup = True
            End If

            BGFunc(Of Object, List(Of db_posthistory.item))(Function(arg)
                       Dim col As New db_posthistory.collection(CURRENT_USER.email)
                       ' A Nothing result passes straight through to the completion callback,
                       ' which treats it the same as an empty list.
                       Dim lst As List(Of db_posthistory.item) = col.GetListOfData(Nothing, settingFunc.HistoryLimit)
                       If lst IsNot Nothing Then
                           ' Rows are added newest first. Groups are created in the order their
                           ' first row appears, so the most recent day's group comes first.
                           Return (From i In lst Order By i.date Descending Select i).ToList()
                       Else
                           Return Nothing
                       End If

                   End Function,
                   Sub(result As List(Of db_posthistory.item))

                       If result IsNot Nothing AndAlso result.Count > 0 Then

                           ' With more than 100 rows, a determinate bar with maximum result.Count
                           ' is shown and advanced by the per-row callback. Smaller loads hide the
                           ' bar and show the title immediately.
                           If result.Count > 100 Then
                               prg.Show(result.Count, 0, 0, Nothing, My.Resources.loading_small)
                           Else
                               prg.Hide()
                               pnlFormTitle.Visible = True
                           End If
                           ' Groups are rebuilt from nothing on every load; the row builder
                           ' recreates each one by its key.
                           lv.Groups.Clear()

                           AddListViewItem(lv, result,
                                          Function(lv, i)
                                              Dim item As New ListViewItem()
                                              ' Name holds the record key. Preview, Open in
                                              ' Browser, Bump, Delete and Unmonitor all read the
                                              ' record id back from Name.
                                              item.Name = i.key
                                              item.Text = ""
                                              ' adstype is used directly as an index into the
                                              ' image list, which holds three images at indexes 0,
                                              ' 1 and 2.
                                              item.ImageIndex = i.adstype
                                              ' SubItems(0) is the item's own text cell, so this
                                              ' is SubItems(1). Its Tag keeps the raw date, which
                                              ' is what the Bump and Delete handlers order the
                                              ' checked posts by.
                                              item.SubItems.Add(DateFormat(i.date, DateFormatType.ExtendFullNotCurrentYear, "Never")).Tag = i.date
                                              item.SubItems.Add(i.schedulename)
                                              item.SubItems.Add(i.adsname)
                                              item.SubItems.Add(i.targetname)
                                              ' Beside the formatted text, the raw last-bump date
                                              ' and the raw total are kept in Tag.
                                              item.SubItems.Add(DateFormat(i.lastbump, DateFormatType.FullNotCurrentYear, "Never")).Tag = i.lastbump
                                              item.SubItems.Add(Format(i.totalbump, "#,##0")).Tag = i.totalbump

                                              ' The group key drops the time of day, so every post
                                              ' made on the same calendar day shares one group,
                                              ' whatever its hour.
                                              Dim grpkey As String = Format(i.date, "yyyyMMdd")
                                              If lv.Groups(grpkey) Is Nothing Then
                                                  ' The group's Tag keeps the bare header text. The
                                                  ' header can then be rebuilt with a new count on
                                                  ' every load without earlier counts piling up.
                                                  lv.Groups.Add(grpkey, DateFormat(i.date, DateFormatType.Full, "Never")).Tag = DateFormat(i.date, DateFormatType.Full, "Never")
                                              End If
                                              item.Group = lv.Groups(grpkey)
                                              Return item
                                          End Function,
                                          Sub()
                                              ' Removes surplus rows from the end, down to index
                                              ' result.Count. Example: with 120 rows shown and 115
                                              ' records returned, indexes 119 down to 115 are
                                              ' removed, which is five rows.
                                              If result.Count < lv.Items.Count Then
                                                  For i As Integer = lv.Items.Count - 1 To result.Count Step -1
                                                      lv.Items(i).Remove()
                                                  Next
                                              End If
                                              ' Each group that has rows is relabelled "text (N
                                              ' Items)" from its Tag. A group with no rows keeps
                                              ' its previous header.
                                              If lv.Groups IsNot Nothing AndAlso lv.Groups.Count > 0 Then
                                                  For Each grp As ListViewGroup In lv.Groups
                                                      If grp.Items IsNot Nothing AndAlso grp.Items.Count > 0 Then
                                                          grp.Header = CStr(grp.Tag) & " (" & grp.Items.Count & " Items)"
                                                      End If
                                                  Next
                                              End If

                                              If startup Then
                                                  lv.EndUpdate()
                                              End If

                                              ' Only the path for more than 100 rows leaves the
                                              ' title hidden at this point; this restores it and
                                              ' hides the bar.
                                              If pnlFormTitle.Visible = False Then
                                                  prg.Hide()
                                                  pnlFormTitle.Visible = True
                                              End If
                                              btnRefresh.Enabled = True
                                              EnableWatch()

                                              WriteLog("frmAds.LoadAds",
                                                       {New WriteLogArg("Action", "Load history from database"),
                                                        New WriteLogArg("History Count", lv.Items.Count)},
                                                       EventLogEntryType.Information)

                                              ' The flag is released before the two handler calls
                                              ' below. Those calls pass synthetic arguments to
                                              ' recompute the selection-based buttons and the
                                              ' check-based buttons.
                                              Me.CurrentIsLoad = False
                                              lv_MouseUp(lv, New MouseEventArgs(Windows.Forms.MouseButtons.Left, 1, 0, 0, 0))
                                              lv_ItemChecked(lv, Nothing)
                                          End Sub,
                                          False,
                                          Sub(index As Integer)
                                              ' The bar only exists for loads of more than 100
                                              ' rows, so smaller loads skip the progress updates.
                                              If result.Count > 100 Then
                                                  prg.Value = index
                                              End If
                                          End Sub)

                       Else
                           ' The result is empty or Nothing: every row is dropped, and the rest of
                           ' this branch repeats the tail of the fill path so that the flags, the
                           ' watcher and the buttons end in the same state.
                           If lv.Items.Count > 0 Then
                               lv.Items.Clear()
                           End If

                           If lv.Groups IsNot Nothing AndAlso lv.Groups.Count > 0 Then
                               For Each grp As ListViewGroup In lv.Groups
                                   If grp.Items IsNot Nothing AndAlso grp.Items.Count > 0 Then
                                       grp.Header = CStr(grp.Tag) & " (" & grp.Items.Count & " Items)"
                                   End If
                               Next
                           End If

                           If startup Then
                               lv.EndUpdate()
                           End If

                           If pnlFormTitle.Visible = False Then
                               prg.Hide()
                               pnlFormTitle.Visible = True
                           End If
                           btnRefresh.Enabled = True
                           EnableWatch()

                           WriteLog("frmAds.LoadAds",
                                    {New WriteLogArg("Action", "Load history from database"),
                                     New WriteLogArg("History Count", lv.Items.Count)},
                                    EventLogEntryType.Information)

                           Me.CurrentIsLoad = False
                           lv_MouseUp(lv, New MouseEventArgs(Windows.Forms.MouseButtons.Left, 1, 0, 0, 0))
                           lv_ItemChecked(lv, Nothing)
                       End If
                   End Sub, Nothing, Nothing)

        Else
            CurrentIsLoad = False
        End If

    End Sub
    ''' <summary>
    ''' Does nothing while offline except hide the preview panel and show an error. Online, it shows
    ''' the loading overlay, reads the record by key on a worker, and then runs AutoLogin in
    ''' wbPreviewAUTH. The AutoLogin callback opens the post in wbPreview and restores the title.
    ''' </summary>
    Private Sub ShowPreview(ByVal key As String)
        If NETWORKAVAIABLE Then
            pnlWBPreviewBack.BackColor = Color.FromKnownColor(KnownColor.Control)
            wbPreview.Visible = False
            ploadingicon_preview.BackgroundImage = My.Resources.inbox_download
            ploading_preview.Visible = True
            ploadingicon_preview.Visible = True
            ' The key is handed to the worker as its argument, which is the key value passed near
            ' the end of this call.
            BGFunc(Of String, db_posthistory.item)(Function(historyid As String)
                       Dim dbcol As New db_posthistory.collection(CURRENT_USER.email)

                       Return dbcol.GetFile(historyid, False)

                   End Function,
                   Sub(result As db_posthistory.item)
                       ' When GetFile returns Nothing, nothing further runs and the loading
                       ' overlay stays as it is.
                       If result IsNot Nothing Then

                           ploadingicon_preview.BackgroundImage = My.Resources.key_solid
                           ploadingicon_preview.BackgroundImage = My.Resources.key_solid
                           prg.Show(My.Resources.key_solid)
                           pnlFormTitle.Visible = False

                           fb.login.loginFunc.AutoLogin(wbPreviewAUTH, CURRENT_USER, settingFunc.UserSessionTimeOut,
                                                        Function()
                                                            ' When another session is active, AutoLogin calls
                                                            ' this function: Yes maps to Ok, and No or Cancel
                                                            ' map to No.
                                                            If dlg.dialog.MsgBox("Other user session still active. Do you like to logout that user and continue login your account?",
                                                                                 MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing,
                                                                                 ctrl.btn.ButtonStyle.Warning, ctrl.btn.ButtonStyle.[Default], ctrl.btn.ButtonStyle.[Default], My.Resources.key_solid1) = Windows.Forms.DialogResult.Yes Then
                                                                Return MsgBoxResult.Ok
                                                            Else
                                                                Return MsgBoxResult.No
                                                            End If
                                                        End Function,
                                                        Sub(result1 As fb.login.loginFunc.AutoLoginResult)
                                                            ' The view is restored whatever result1 holds; the
                                                            ' result is not inspected.
                                                            wbPreview.Navigate(FBURL(FBurltype.Normal, True) & result.url)
                                                            pnlWBPreviewBack.BackColor = Color.FromKnownColor(KnownColor.ControlDark)
                                                            wbPreview.Visible = True
                                                            ploadingicon_preview.Visible = False
                                                            ploading_preview.Visible = False
                                                            pnlFormTitle.Visible = True
                                                            prg.Hide()
                                                        End Sub, 2, 0, fb.login.loginFunc.AutoLoginResult.Success)
                       End If
                   End Sub,
                   key, Nothing)
        Else
            pnlWBPreview.Visible = False
            dlg.dialog.MsgBox("Fail to connect server. Please check your internet connection.", MsgBoxStyle.Critical, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing,
                              ctrl.btn.ButtonStyle.Primary, ctrl.btn.ButtonStyle.[Default], ctrl.btn.ButtonStyle.[Default], My.Resources.transmit_error)
        End If
    End Sub

    ''' <summary>
    ''' Toggles the preview panel. Opening it previews the first selected row; lv_MouseUp enables
    ''' this button only when exactly one row is selected.
    ''' </summary>
    Private Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.Click
        If pnlWBPreview.Visible Then
            pnlWBPreview.Visible = False
        Else
            pnlWBPreview.Visible = True
            ShowPreview(lv.SelectedItems(0).Name)
        End If

        ' Showing or hiding the right-docked preview panel changes the list's width.
        ListViewColumnSize(lv, 2, 120)
    End Sub

    ''' <summary>
    ''' Also ends every bump and delete chain through PerformClick. The work panel is hidden before
    ''' LoadHistory runs because EnableWatch will not re-arm the watcher while that panel is
    ''' visible.
    ''' </summary>
    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        pnlWork.Visible = False
        btnUnmonitor.Visible = True
        btnBump.Visible = True
        btnDelete.Visible = True
        LoadHistory()
    End Sub

    ''' <summary>
    ''' Values follow the item order of cboBumpDelayType, whose SelectedIndex is passed in as a
    ''' timetype. DoBump and DoDelete use it to convert the delay into seconds.
    ''' </summary>
    Private Enum timetype
        second = 0
        minute = 1
        hour = 2
    End Enum
    ''' <summary>
    ''' Fills the shared dialog from the saved registry settings and the checked rows. If the user
    ''' confirms, it saves the new settings and starts DoBump. The overlay form is disposed
    ''' whichever way the dialog closes.
    ''' </summary>
    Private Sub btnBump_Click(sender As Object, e As EventArgs) Handles btnBump.Click
        Dim ov As Form = OverlayForm(MAINFORM)

        If fHC Is Nothing Then
            fHC = New frmHistoryControl()
        End If
        fHC.lblCaption.Text = If(lv.CheckedItems.Count > 1, "Bump " & lv.CheckedItems.Count & " checked posts.", "Bump checked post.")
        ' Defaults used when nothing is saved yet: delay-type index 1 (minute), delay 1, and style
        ' index 1.
        fHC.cboBumpDelayType.SelectedIndex = settingFunc.RegistrySetting("bump_delaytype", 1)
        fHC.numBumpDelay.Value = CInt(settingFunc.RegistrySetting("bump_delay", 1))
        fHC.lblBumpDelay.Text = "Bump Delay"
        fHC.cboBumpStyle.SelectedIndex = settingFunc.RegistrySetting("bump_style", 1)
        fHC.tabBump.TabPages.Clear()

        ' All bump texts are stored as one string joined with ';', defaulting to "up". For
        ' example, "up;hi" becomes two tabs, "Bump 1" and "Bump 2", each holding its text in Tag.
        ' A text containing ';' is split at that point.
        Dim bumptextstr As String = settingFunc.RegistrySetting("bump_text", "up")
        Dim bumptexts As List(Of String) = bumptextstr.Split({";"c}).ToList()

        For Each t In bumptexts
            fHC.tabBump.TabPages.Add("Bump " & fHC.tabBump.TabPages.Count + 1)
            fHC.tabBump.TabPages.Item(fHC.tabBump.TabPages.Count - 1).Tag = t
            fHC.tabBump.TabPages.Item(fHC.tabBump.TabPages.Count - 1).UseVisualStyleBackColor = True
        Next
        ' Split always returns at least one element, so tab 0 exists and its text is loaded into
        ' the editor.
        fHC.txtBump.Text = fHC.tabBump.TabPages.Item(0).Tag
        ' At most five texts are allowed; at five, Add is disabled. Delete is disabled when only
        ' one text remains, so the dialog cannot remove the last one.
        If bumptexts.Count >= 5 Then
            fHC.btnAddBump.Enabled = False
        Else
            fHC.btnAddBump.Enabled = True
        End If
        If bumptexts.Count = 1 Then
            fHC.btnDeleteBump.Enabled = False
        Else
            fHC.btnDeleteBump.Enabled = True
        End If

        fHC.btnSave.ColorStyle = ctrl.btn.ButtonStyle.Primary
        fHC.btnSave.Text = "Bump"
        fHC.action = frmHistoryControl.actiontype.Bump

        ' Keys of the checked rows, ordered by the raw date in SubItems(1).Tag, oldest post first.
        ' RecurDoBump walks this list by index.
        fHC.listofpost = (From i As Windows.Forms.ListViewItem In lv.CheckedItems Order By i.SubItems(1).Tag Select i.Name).ToList()
        fHC.pnlBumpStyle.Visible = True
        fHC.pnlBumpText.Visible = True

        ' The delay only applies between posts, so its panel is shown only for two or more. The
        ' full height is 300+6+8+20+8 = 342, and the panel's own height is subtracted when it is
        ' hidden.
        If lv.CheckedItems.Count > 1 Then
            fHC.pnlBumpDelay.Visible = True
            fHC.Height = 300 + 6 + 8 + 20 + 8
        Else
            fHC.pnlBumpDelay.Visible = False
            fHC.Height = 300 + 6 + 8 + 20 + 8 - fHC.pnlBumpDelay.Height
        End If
        fHC.Width = 477
        If fHC.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Tabs whose text is Nothing or empty are dropped before the texts are saved and
            ' handed to DoBump.
            Dim newbumptexts As List(Of String) = (From i As TabPage In fHC.tabBump.TabPages Let Tag = CStr(i.Tag) Where Tag IsNot Nothing AndAlso Not Tag = "" Select Tag).ToList()
            ' These settings are persisted before the chain starts, so the next dialog opens with
            ' them.
            settingFunc.RegistrySetting("bump_delay") = fHC.numBumpDelay.Value
            settingFunc.RegistrySetting("bump_delaytype") = fHC.cboBumpDelayType.SelectedIndex
            settingFunc.RegistrySetting("bump_style") = fHC.cboBumpStyle.SelectedIndex
            settingFunc.RegistrySetting("bump_text") = String.Join(";", newbumptexts.ToArray())
            DoBump(fHC.listofpost, fHC.numBumpDelay.Value, fHC.cboBumpDelayType.SelectedIndex, fHC.cboBumpStyle.SelectedIndex, newbumptexts)
        End If
        ov.Dispose()
    End Sub
    ''' <summary>
    ''' Sets up the work panel and the progress bars, then starts RecurDoBump. The delay is
    ''' converted to seconds: 2 minutes become 120, and 1 hour becomes 1*60*60 = 3600. Offline, it
    ''' only shows the connection error.
    ''' </summary>
    Private Sub DoBump(ByVal posthistoryid As List(Of String), ByVal delay As Integer, ByVal delaytype As timetype, ByVal bumpstyle As db_schedule.bumptype, ByVal bumptext As List(Of String))
        If NETWORKAVAIABLE Then
            DisableWatch()
            btnUnmonitor.Visible = False
            btnBump.Visible = False
            btnDelete.Visible = False
            pnlLoadingIcon.BackgroundImage = My.Resources.bell
            lblLoadingCaption.Text = "Bump"
            pnlWork.Visible = True

            ' Case Else covers the hour index and any other index.
            Select Case delaytype
                Case timetype.second
                    delay = delay
                Case timetype.minute
                    delay = delay * 60
                Case Else
                    delay = delay * 60 * 60
            End Select

            ' A positive delay becomes prgNext.Maximum, the number of one-second countdown ticks
            ' run between posts. A zero delay sets prgNext_Instant, so the chain moves to the next
            ' post without a countdown and prgNext only shows a marquee.
            If delay > 0 Then
                prgNext_Instant = False
                prgNext.Value = 0 : prgNext.Maximum = delay
                lblNext.Text = "Working"
            Else
                prgNext_Instant = True
                lblNext.Text = "Working"
                prgNext.Style = ProgressBarStyle.Marquee
            End If

            ' prgAll.Value does two jobs: it is the progress count and the index of the next post
            ' in posthistoryid. Maximum is the number of posts.
            prgAll.Value = 0 : prgAll.Maximum = posthistoryid.Count
            lblAll.Text = "0/" & prgAll.Maximum
            RecurDoBump(posthistoryid, bumptext, bumpstyle)
        Else
            dlg.dialog.MsgBox("Fail to connect server. Please check your internet connection.", MsgBoxStyle.Critical, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing,
                              ctrl.btn.ButtonStyle.Primary, ctrl.btn.ButtonStyle.[Default], ctrl.btn.ButtonStyle.[Default], My.Resources.transmit_error)
        End If
    End Sub
    ''' <summary>
    ''' Handles the post at index prgAll.Value. It checks the daily limit, picks a random bump text,
    ''' loads the history record and its ad entry, logs in through wbWorkAUTH, and then either bumps
    ''' the post or comments on it. Every path finishes by advancing to the next index after the
    ''' countdown or by ending the chain through btnStop.
    ''' </summary>
    Private Sub RecurDoBump(ByVal posthistoryid As List(Of String), ByVal bumptext As List(Of String), ByVal bumpstyle As db_schedule.bumptype)
        ' Repaints the form so the progress labels show their new values before this step starts
        ' its work.
        Me.Refresh()
        ' Only true when the chain starts with no posts, where Maximum is 0. After that, the chain
        ' ends itself: it only advances while Value+1 < Maximum. With 3 posts, indexes 0, 1 and 2
        ' are handled; after index 2, 2+1 < 3 is false and the completion notice runs.
        If prgAll.Value = prgAll.Maximum Then
            noti.Show(ctrl.noti.ColorStyleType.Success, "Bump complete", "Complete bump " & prgAll.Maximum & " posts", 5000, Nothing, True)
            btnStop.PerformClick()
        Else
            ' Compares today's stored count with settingFunc.BumpLimit. Because the test is <, a
            ' post is processed only while the count is below the limit: with a limit of 50 and a
            ' count of 50, the chain stops.
            If GetBumpCount(CURRENT_USER.email) < settingFunc.BumpLimit Then

                ' Random.Next excludes its upper bound, so any index from 0 to Count-1 can be
                ' picked. The shared rnd field gives each post an independent pick.
                Dim tar_bumptext As String = bumptext(rnd.Next(0, bumptext.Count))

                Dim tar_dbcol As New db_posthistory.collection(CURRENT_USER.email)
                Dim tar_posthistory As db_posthistory.item = tar_dbcol.GetFile(posthistoryid.Item(prgAll.Value), True)
                If tar_posthistory IsNot Nothing Then
                    Dim tar_admin_dbcol As New db_ads.collection(CURRENT_USER.email)
                    Dim tar_admin As db_ads.item = tar_admin_dbcol.GetFile(tar_posthistory.adsid, True)

                    ' Stays -1 when the ad record is missing. Otherwise it holds whatever
                    ' postindex returns for the post's target, and that value chooses between the
                    ' bump path and the comment-only path below.
                    Dim tar_postindex As Integer = -1
                    If tar_admin IsNot Nothing Then
                        tar_postindex = tar_admin.postindex(tar_posthistory.targetid)
                    End If

                    ' The session prompt is answered with Ok automatically, so a running batch
                    ' never waits for the user. The callback runs without inspecting
                    ' autologinresult.
                    login.loginFunc.AutoLogin(wbWorkAUTH, CURRENT_USER, settingFunc.UserSessionTimeOut, Function() MsgBoxResult.Ok,
                        Sub(autologinresult As login.loginFunc.AutoLoginResult)
                            ' A post with no matching ad entry is bumped first; a comment follows
                            ' only when the bump reports failtobumpbytextandnoresultonstyle.
                            If tar_postindex = -1 Then
                                BGFunc(Of Object, fb.post.postFunc.errorcode)(Function(arg)
                                                                                  Return fb.post.Bump(wbWorkAUTH, tar_posthistory, CURRENT_USER)
                                                                              End Function,
                                    Sub(result As fb.post.postFunc.errorcode)
                                        ' Waits one second before handling the bump result.
                                        System.Threading.Thread.Sleep(1000)
                                        Dim isdeleted As Boolean = False

                                        Dim errcodeB As fb.post.postFunc.errorcode = result

                                        ' For the failtobumpbytextandnoresultonstyle result, the
                                        ' record is left untouched here, because the comment path
                                        ' below stamps and saves it. Any other result counts as a
                                        ' bump: lastbump, totalbump and the save happen
                                        ' immediately.
                                        If Not isdeleted AndAlso errcodeB = fb.post.postFunc.errorcode.failtobumpbytextandnoresultonstyle Then

                                        Else
                                            tar_posthistory.lastbump = Now
                                            tar_posthistory.totalbump += 1
                                            tar_dbcol.SaveFile(tar_posthistory, False, True)
                                            SetBumpCount(CURRENT_USER.email)
                                        End If

                                        ' This result falls back to a comment, using the randomly
                                        ' picked text.
                                        If errcodeB = fb.post.postFunc.errorcode.failtobumpbytextandnoresultonstyle Then
                                            BGFunc(Of Object, fb.post.postFunc.errorcode)(Function(arg)
                                                                                              Return fb.post.LikeComment(wbWorkAUTH, tar_posthistory, CURRENT_USER, Function() tar_bumptext)
                                                                                          End Function,
                                                Sub(result1 As fb.post.postFunc.errorcode)
                                                    ' On success, the comment URL is read from
                                                    ' fb.post.objectoutput.href right after the call. It
                                                    ' is stored on the ad's post entry, when one exists,
                                                    ' and on the history record.
                                                    If result1 = fb.post.postFunc.errorcode.success Then
                                                        Dim href As String = CType(fb.post.objectoutput.href, String)

                                                        If tar_postindex > -1 Then
                                                            tar_admin.listofpost(tar_postindex).commentdate = Now
                                                            tar_admin.listofpost(tar_postindex).commenturl = href
                                                            tar_admin_dbcol.SaveFile(tar_admin, False, True)
                                                        End If

                                                        tar_posthistory.lastcommenturl = href
                                                    End If

                                                    ' The post is stamped and counted even when the
                                                    ' comment failed, so totalbump counts attempts that
                                                    ' completed this step.
                                                    tar_posthistory.lastbump = Now
                                                    tar_posthistory.totalbump += 1
                                                    tar_dbcol.SaveFile(tar_posthistory, False, True)
                                                    SetBumpCount(CURRENT_USER.email)

                                                    ' Advancing moves prgAll to the next index. The next
                                                    ' RecurDoBump then starts either after a countdown
                                                    ' of prgNext.Maximum ticks or, when prgNext_Instant
                                                    ' is set, at once. On the last post, the completion
                                                    ' notice runs and btnStop ends the chain.
                                                    If prgAll.Value + 1 < prgAll.Maximum Then
                                                        prgAll.Value += 1 : lblAll.Text = prgAll.Value & "/" & prgAll.Maximum

                                                        If Not prgNext_Instant Then
                                                            prgNext.Value = 0 : prgNext.Style = ProgressBarStyle.Blocks

                                                            ' Each tick adds one to prgNext, and the label shows
                                                            ' Maximum minus Value. With a 120-second delay the
                                                            ' label counts from 119 down to 0, then the done
                                                            ' callback switches back to marquee and calls
                                                            ' RecurDoBump for the new index.
                                                            ForLoopTimer(prgNext.Maximum, Sub()
                                                                                              prgNext.Value += 1 : lblNext.Text = PrettyDuration(prgNext.Maximum - prgNext.Value, False)
                                                                                          End Sub,
                                                                         Sub()
                                                                             lblNext.Text = "Working" : prgNext.Style = ProgressBarStyle.Marquee
                                                                             RecurDoBump(posthistoryid, bumptext, bumpstyle)
                                                                         End Sub, 1000)
                                                        Else
                                                            lblNext.Text = "Working" : prgNext.Style = ProgressBarStyle.Marquee
                                                            RecurDoBump(posthistoryid, bumptext, bumpstyle)
                                                        End If

                                                    Else
                                                        noti.Show(ctrl.noti.ColorStyleType.Success, "Bump complete", "Complete bump " & prgAll.Maximum & " posts", 5000, Nothing, True)
                                                        btnStop.PerformClick()
                                                    End If

                                                End Sub, Nothing, Nothing)
                                        Else
                                            ' Any other bump result simply advances, with no
                                            ' comment attempt.
                                            If prgAll.Value + 1 < prgAll.Maximum Then
                                                prgAll.Value += 1 : lblAll.Text = prgAll.Value & "/" & prgAll.Maximum

                                                If Not prgNext_Instant Then
                                                    prgNext.Value = 0 : prgNext.Style = ProgressBarStyle.Blocks

                                                    ForLoopTimer(prgNext.Maximum, Sub()
                                                                                      prgNext.Value += 1 : lblNext.Text = PrettyDuration(prgNext.Maximum - prgNext.Value, False)
                                                                                  End Sub,
                                                                 Sub()
                                                                     lblNext.Text = "Working" : prgNext.Style = ProgressBarStyle.Marquee
                                                                     RecurDoBump(posthistoryid, bumptext, bumpstyle)
                                                                 End Sub, 1000)
                                                Else
                                                    lblNext.Text = "Working" : prgNext.Style = ProgressBarStyle.Marquee
                                                    RecurDoBump(posthistoryid, bumptext, bumpstyle)
                                                End If

                                            Else
                                                noti.Show(ctrl.noti.ColorStyleType.Success, "Bump complete", "Complete bump " & prgAll.Maximum & " posts", 5000, Nothing, True)
                                                btnStop.PerformClick()
                                            End If
                                        End If
                                    End Sub, Nothing, Nothing)
                            Else
                                ' When the post's target has an entry in the ad, the bump step is
                                ' skipped and the post is commented on directly.
                                BGFunc(Of Object, fb.post.postFunc.errorcode)(Function(arg)
                                                                                  Return fb.post.LikeComment(wbWorkAUTH, tar_posthistory, CURRENT_USER, Function() tar_bumptext)
                                                                              End Function,
                                    Sub(result1 As fb.post.postFunc.errorcode)
                                        If result1 = fb.post.postFunc.errorcode.success Then
                                            Dim href As String = CType(fb.post.objectoutput.href, String)

                                            If tar_postindex > -1 Then
                                                tar_admin.listofpost(tar_postindex).commentdate = Now
                                                tar_admin.listofpost(tar_postindex).commenturl = href
                                                tar_admin_dbcol.SaveFile(tar_admin, False, True)
                                            End If

                                            tar_posthistory.lastcommenturl = href
                                        End If

                                        tar_posthistory.lastbump = Now
                                        tar_posthistory.totalbump += 1
                                        tar_dbcol.SaveFile(tar_posthistory, False, True)
                                        SetBumpCount(CURRENT_USER.email)

                                        If prgAll.Value + 1 < prgAll.Maximum Then
                                            prgAll.Value += 1 : lblAll.Text = prgAll.Value & "/" & prgAll.Maximum

                                            If Not prgNext_Instant Then
                                                prgNext.Value = 0 : prgNext.Style = ProgressBarStyle.Blocks
                                                ForLoopTimer(prgNext.Maximum, Sub()
                                                                                  prgNext.Value += 1 : lblNext.Text = PrettyDuration(prgNext.Maximum - prgNext.Value, False)
                                                                              End Sub,
                                                             Sub()
                                                                 lblNext.Text = "Working" : prgNext.Style = ProgressBarStyle.Marquee
                                                                 RecurDoBump(posthistoryid, bumptext, bumpstyle)
                                                             End Sub, 1000)
                                            Else
                                                lblNext.Text = "Working" : prgNext.Style = ProgressBarStyle.Marquee
                                                RecurDoBump(posthistoryid, bumptext, bumpstyle)
                                            End If

                                        Else
                                            noti.Show(ctrl.noti.ColorStyleType.Success, "Bump complete", "Complete bump " & prgAll.Maximum & " posts", 5000, Nothing, True)
                                            btnStop.PerformClick()
                                        End If

                                    End Sub, Nothing, Nothing)
                            End If

                        End Sub, 2, 0, login.loginFunc.AutoLoginResult.Success)

                Else
                    ' The history record could not be loaded, so this index is skipped and the
                    ' chain advances as usual.
                    If prgAll.Value + 1 < prgAll.Maximum Then
                        prgAll.Value += 1 : lblAll.Text = prgAll.Value & "/" & prgAll.Maximum
                        If Not prgNext_Instant Then
                            prgNext.Value = 0 : prgNext.Style = ProgressBarStyle.Blocks
                            ForLoopTimer(prgNext.Maximum, Sub()
                                                              prgNext.Value += 1 : lblNext.Text = PrettyDuration(prgNext.Maximum - prgNext.Value, False)

                                                          End Sub,
                                   Sub()
                                       lblNext.Text = "Working" : prgNext.Style = ProgressBarStyle.Marquee
                                       RecurDoBump(posthistoryid, bumptext, bumpstyle)
                                   End Sub, 1000)

                        Else
                            lblNext.Text = "Working" : prgNext.Style = ProgressBarStyle.Marquee
                            RecurDoBump(posthistoryid, bumptext, bumpstyle)
                        End If


                    Else
                        noti.Show(ctrl.noti.ColorStyleType.Success, "Bump complete", "Complete bump " & prgAll.Maximum & " posts", 5000, Nothing, True)
                        btnStop.PerformClick()
                    End If


                End If
            Else
                ' Once the daily limit is reached, the chain stops here and the remaining posts are
                ' left unprocessed.
                noti.Show(ctrl.noti.ColorStyleType.Danger, "Bump limit full", "Please wait until tomorrow or change bump limit in setting", 5000, Nothing, True)
                btnStop.PerformClick()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Reads today's counter from the user's postcount collection, keyed by today's date as
    ''' yyyyMMdd. When there is no record for today, a fresh item's bump value is returned.
    ''' </summary>
    Private Function GetBumpCount(ByVal email As String) As Integer
        Dim PostCount As New db_postcount.collection(email)

        Dim pc As db_postcount.item = PostCount.GetFile(Format(Now, "yyyyMMdd"), True)
        If pc Is Nothing Then
            pc = New db_postcount.item()
            pc.key = Format(Now, "yyyyMMdd")
        End If

        Return pc.bump
    End Function

    ''' <summary>
    ''' Read, add one, save: loads today's counter by the yyyyMMdd key, creates it when missing,
    ''' increments bump and writes it back.
    ''' </summary>
    Private Sub SetBumpCount(ByVal email As String)
        Dim PostCount As New db_postcount.collection(email)

        Dim pc As db_postcount.item = PostCount.GetFile(Format(Now, "yyyyMMdd"), True)
        If pc Is Nothing Then
            pc = New db_postcount.item()
            pc.key = Format(Now, "yyyyMMdd")
        End If
        pc.bump += 1
        PostCount.SaveFile(pc, False, True)
    End Sub

    ''' <summary>
    ''' With several checked posts, the shared dialog collects a delay between deletions. A single
    ''' checked post only gets a confirmation and is deleted with a fixed one-second delay. The
    ''' button is enabled only when at least one row is checked.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If lv.CheckedItems.Count > 1 Then
            Dim ov As Form = OverlayForm(MAINFORM)

            If fHC Is Nothing Then
                fHC = New frmHistoryControl()
            End If
            fHC.lblCaption.Text = If(lv.CheckedItems.Count > 1, "Delete " & lv.CheckedItems.Count & " checked posts.", "Delete checked post.")
            ' The delete delay reads and writes the same registry keys as the bump delay, so the
            ' two actions share one saved delay.
            fHC.cboBumpDelayType.SelectedIndex = settingFunc.RegistrySetting("bump_delaytype", 1)
            fHC.numBumpDelay.Value = CInt(settingFunc.RegistrySetting("bump_delay", 1))
            fHC.lblBumpDelay.Text = "Delete Delay"
            fHC.btnSave.ColorStyle = ctrl.btn.ButtonStyle.Danger
            fHC.btnSave.Text = "Delete"
            fHC.action = frmHistoryControl.actiontype.Delete

            fHC.listofpost = (From i As Windows.Forms.ListViewItem In lv.CheckedItems Order By i.SubItems(1).Tag Select i.Name).ToList()
            ' The style and text panels belong to Bump only. The height is the same 342 base minus
            ' both hidden panels' heights.
            fHC.pnlBumpStyle.Visible = False
            fHC.pnlBumpText.Visible = False
            fHC.Height = 300 + 6 + 8 + 20 + 8 - fHC.pnlBumpStyle.Height - fHC.pnlBumpText.Height
            fHC.Width = 368
            If fHC.ShowDialog() = Windows.Forms.DialogResult.OK Then
                settingFunc.RegistrySetting("bump_delay") = fHC.numBumpDelay.Value
                settingFunc.RegistrySetting("bump_delaytype") = fHC.cboBumpDelayType.SelectedIndex
                ' The index is cast to timetype, following the combo's second, minute, hour order.
                DoDelete(fHC.listofpost, fHC.numBumpDelay.Value, CType(fHC.cboBumpDelayType.SelectedIndex, timetype))
            End If
            ov.Dispose()

        Else
            If dlg.dialog.MsgBox("Are you sure to <b style='color:#a94442'>delete</b> checked post.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Nothing, Nothing, False, Nothing, "Delete", Nothing, Nothing,
                                 ctrl.btn.ButtonStyle.Danger, ctrl.btn.ButtonStyle.[Default], ctrl.btn.ButtonStyle.[Default], My.Resources.bin32) = Windows.Forms.DialogResult.Yes Then
                ' Exactly one row is checked in this branch, so the descending order has no effect
                ' on the result.
                Dim posthistorykeys As List(Of String) = (From i As Windows.Forms.ListViewItem In lv.CheckedItems Order By i.SubItems(1).Tag Descending Select i.Name).ToList()
                ' With a single post the countdown never runs, because 0+1 < 1 is false; the
                ' one-second value only sets prgNext.Maximum.
                DoDelete(posthistorykeys, 1, timetype.second)
            End If

        End If
    End Sub
    ''' <summary>
    ''' Same setup as DoBump, with the bin icon and a "Delete" caption. It repaints before the first
    ''' step. Offline, it only shows the connection error.
    ''' </summary>
    Private Sub DoDelete(ByVal posthistoryid As List(Of String), ByVal delay As Integer, ByVal delaytype As timetype)
        If NETWORKAVAIABLE Then
            DisableWatch()
            btnUnmonitor.Visible = False
            btnBump.Visible = False
            btnDelete.Visible = False
            pnlLoadingIcon.BackgroundImage = My.Resources.bin
            lblLoadingCaption.Text = "Delete"
            pnlWork.Visible = True

            Select Case delaytype
                Case timetype.second
                    delay = delay
                Case timetype.minute
                    delay = delay * 60
                Case Else
                    delay = delay * 60 * 60
            End Select

            If delay > 0 Then
                prgNext_Instant = False
                prgNext.Value = 0 : prgNext.Maximum = delay
                lblNext.Text = "Working"
            Else
                prgNext_Instant = True
                prgNext.Style = ProgressBarStyle.Marquee
                lblNext.Text = "Working"
            End If
            prgAll.Value = 0 : prgAll.Maximum = posthistoryid.Count
            lblAll.Text = "0/" & prgAll.Maximum
            Me.Refresh()
            RecurDoDelete(posthistoryid)
        Else
            dlg.dialog.MsgBox("Fail to connect server. Please check your internet connection.", MsgBoxStyle.Critical, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing,
                              ctrl.btn.ButtonStyle.Primary, ctrl.btn.ButtonStyle.[Default], ctrl.btn.ButtonStyle.[Default], My.Resources.transmit_error)
        End If
    End Sub

    ''' <summary>
    ''' Set by DoBump and DoDelete when the delay converts to zero seconds. Each chain then skips
    ''' the ForLoopTimer countdown and calls its next step directly.
    ''' </summary>
    Private prgNext_Instant As Boolean = False
    ''' <summary>
    ''' One shared Random used for picking bump texts across every step of every chain.
    ''' </summary>
    Private rnd As New Random
    ''' <summary>
    ''' Deletes the post at index prgAll.Value online, then stops tracking it locally when it is
    ''' confirmed gone. The chain advances whether or not the deletion worked. Records that cannot
    ''' be loaded are skipped.
    ''' </summary>
    Private Sub RecurDoDelete(ByVal posthistoryid As List(Of String))
        If prgAll.Value = prgAll.Maximum Then
            noti.Show(ctrl.noti.ColorStyleType.Success, "Delete complete", "Complete delete " & prgAll.Maximum & " posts", 5000, Nothing, True)
            btnStop.PerformClick()
        Else
            Dim tar_dbcol As New db_posthistory.collection(CURRENT_USER.email)
            Dim tar_posthistory As db_posthistory.item = tar_dbcol.GetFile(posthistoryid.Item(prgAll.Value), True)

            If tar_posthistory IsNot Nothing Then
                Dim tar_admin_dbcol As New db_ads.collection(CURRENT_USER.email)
                Dim tar_admin As db_ads.item = tar_admin_dbcol.GetFile(tar_posthistory.adsid, True)
                Dim tar_postindex As Integer = -1
                If tar_admin IsNot Nothing Then
                    tar_postindex = tar_admin.postindex(tar_posthistory.targetid)
                End If


                ' As in the bump chain, the session prompt is answered with Ok automatically, and
                ' the callback proceeds without checking the login result.
                login.loginFunc.AutoLogin(wbWorkAUTH, CURRENT_USER, settingFunc.UserSessionTimeOut, Function() MsgBoxResult.Ok,
                                          Sub(autologinresult As login.loginFunc.AutoLoginResult)

                                              BGFunc(Of Object, fb.post.postFunc.errorcode)(Function(arg)
                                                                                                Return fb.post.DeletePost(wbWorkAUTH, tar_posthistory, CURRENT_USER)

                                                                                            End Function,
                                     Sub(result As fb.post.postFunc.errorcode)
                                         ' Both success and failtodeleteandnohiddenpostexist are
                                         ' treated as the post being gone, so the local history
                                         ' record is dropped. Any other result keeps the record
                                         ' and moves on.
                                         If result = fb.post.postFunc.errorcode.success OrElse result = fb.post.postFunc.errorcode.failtodeleteandnohiddenpostexist Then
                                             BGFunc(Of Object, Boolean)(Function(arg)
                                                                            ' Reads the id at prgAll.Value before the callback
                                                                            ' advances it, so this removes the current post's
                                                                            ' record. Incrementing prgAll any earlier would
                                                                            ' unmonitor the wrong post. sendnoti is False so a
                                                                            ' batch raises no notices.
                                                                            Return db_posthistory.action.unmonitorAction(posthistoryid.Item(prgAll.Value), tar_posthistory.email, sendnoti:=False)
                                                                        End Function,
                                                Sub(result2 As Boolean)

                                                    If prgAll.Value + 1 < prgAll.Maximum Then
                                                        prgAll.Value += 1 : lblAll.Text = prgAll.Value & "/" & prgAll.Maximum
                                                        If Not prgNext_Instant Then
                                                            prgNext.Value = 0 : prgNext.Style = ProgressBarStyle.Blocks
                                                            ForLoopTimer(prgNext.Maximum, Sub()
                                                                                              prgNext.Value += 1 : lblNext.Text = PrettyDuration(prgNext.Maximum - prgNext.Value, False)
                                                                                          End Sub,
                                             Sub()
                                                 lblNext.Text = "Working" : prgNext.Style = ProgressBarStyle.Marquee
                                                 RecurDoDelete(posthistoryid)
                                             End Sub, 1000)
                                                        Else
                                                            lblNext.Text = "Working" : prgNext.Style = ProgressBarStyle.Marquee
                                                            RecurDoDelete(posthistoryid)
                                                        End If
                                                    Else
                                                        noti.Show(ctrl.noti.ColorStyleType.Success, "Delete complete", "Complete delete " & prgAll.Maximum & " posts", 5000, Nothing, True)
                                                        btnStop.PerformClick()
                                                    End If

                                                End Sub, Nothing, False)
                                         Else
                                             ' The deletion failed with some other code: the
                                             ' record stays tracked and the chain advances to the
                                             ' next post.
                                             If prgAll.Value + 1 < prgAll.Maximum Then
                                                 prgAll.Value += 1 : lblAll.Text = prgAll.Value & "/" & prgAll.Maximum
                                                 If Not prgNext_Instant Then
                                                     prgNext.Value = 0 : prgNext.Style = ProgressBarStyle.Blocks
                                                     ForLoopTimer(prgNext.Maximum, Sub()
                                                                                       prgNext.Value += 1 : lblNext.Text = PrettyDuration(prgNext.Maximum - prgNext.Value, False)
                                                                                   End Sub,
                                          Sub()
                                              lblNext.Text = "Working" : prgNext.Style = ProgressBarStyle.Marquee
                                              RecurDoDelete(posthistoryid)

                                          End Sub, 1000)
                                                 Else
                                                     lblNext.Text = "Working" : prgNext.Style = ProgressBarStyle.Marquee
                                                     RecurDoDelete(posthistoryid)
                                                 End If


                                             Else
                                                 noti.Show(ctrl.noti.ColorStyleType.Success, "Delete complete", "Complete delete " & prgAll.Maximum & " posts", 5000, Nothing, True)
                                                 btnStop.PerformClick()
                                             End If

                                         End If

                                     End Sub, Nothing, Nothing)

                                          End Sub, 2, 0, login.loginFunc.AutoLoginResult.Success)
            Else



                ' The history record was not found, so there is nothing to delete online; the
                ' index is skipped.
                If prgAll.Value + 1 < prgAll.Maximum Then
                    prgAll.Value += 1 : lblAll.Text = prgAll.Value & "/" & prgAll.Maximum
                    If Not prgNext_Instant Then
                        prgNext.Value = 0 : prgNext.Style = ProgressBarStyle.Blocks
                        ForLoopTimer(prgNext.Maximum, Sub()
                                                          prgNext.Value += 1 : lblNext.Text = PrettyDuration(prgNext.Maximum - prgNext.Value, False)

                                                      End Sub,
                         Sub()
                             lblNext.Text = "Working" : prgNext.Style = ProgressBarStyle.Marquee
                             RecurDoDelete(posthistoryid)
                         End Sub, 1000)
                    Else
                        lblNext.Text = "Working" : prgNext.Style = ProgressBarStyle.Marquee
                        RecurDoDelete(posthistoryid)
                    End If

                Else
                    noti.Show(ctrl.noti.ColorStyleType.Success, "Delete complete", "Complete delete " & prgAll.Maximum & " posts", 5000, Nothing, True)
                    btnStop.PerformClick()
                End If


            End If
        End If

    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        LoadHistory()
    End Sub

    ''' <summary>
    ''' Enables Delete, Unmonitor and Bump when any row is checked. LoadHistory calls this handler
    ''' with Nothing for e, so it must not read its arguments.
    ''' </summary>
    Private Sub lv_ItemChecked(sender As Object, e As System.Windows.Forms.ItemCheckedEventArgs) Handles lv.ItemChecked
        If lv.CheckedItems IsNot Nothing AndAlso lv.CheckedItems.Count > 0 Then
            btnDelete.Enabled = True
            btnUnmonitor.Enabled = True
            btnBump.Enabled = True
        Else
            btnDelete.Enabled = False
            btnUnmonitor.Enabled = False
            btnBump.Enabled = False
        End If

        Me.FormTitleUpdate("Post History", lv)
    End Sub

    ''' <summary>
    ''' When two or more rows are selected, CheckListViewItem is called with True, matching the
    ''' "Selected" label that lv_MouseUp sets. Otherwise it runs over every row. A bar is shown
    ''' above 100 rows, and the title is updated when the checking finishes.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelectAll.CheckedChanged
        If lv.SelectedItems IsNot Nothing AndAlso lv.SelectedItems.Count > 0 Then
            If lv.SelectedItems.Count > 1 Then
                If lv.SelectedItems.Count > 100 Then
                    pnlFormTitle.Visible = False
                    prg.Show(lv.SelectedItems.Count, 0, 0, Nothing, My.Resources.loading_small)
                End If
                CheckListViewItem(lv, chkSelectAll.Checked, Sub()
                                                                If pnlFormTitle.Visible = False Then
                                                                    pnlFormTitle.Visible = True
                                                                    prg.Hide()
                                                                End If
                                                                Me.FormTitleUpdate("Post History", lv)
                                                            End Sub, True,
                                  Sub(index As Integer)
                                      If lv.SelectedItems.Count > 100 Then
                                          prg.Value = index
                                      End If

                                  End Sub)
            Else
                ' A single selected row falls into this branch, which works on all rows; this
                ' matches the "All" label that lv_MouseUp sets for one selection.
                If lv.Items.Count > 100 Then
                    pnlFormTitle.Visible = False
                    prg.Show(lv.Items.Count, 0, 0, Nothing, My.Resources.loading_small)
                End If
                CheckListViewItem(lv, chkSelectAll.Checked, Sub()
                                                                If pnlFormTitle.Visible = False Then
                                                                    pnlFormTitle.Visible = True
                                                                    prg.Hide()
                                                                End If
                                                                Me.FormTitleUpdate("Post History", lv)
                                                            End Sub, False, Sub(index As Integer)
                                                                                If lv.Items.Count > 100 Then
                                                                                    prg.Value = index
                                                                                End If
                                                                            End Sub)
            End If

        Else
            If lv.Items.Count > 100 Then
                pnlFormTitle.Visible = False
                prg.Show(lv.Items.Count, 0, 0, Nothing, My.Resources.loading_small)
            End If
            CheckListViewItem(lv, chkSelectAll.Checked, Sub()
                                                            If pnlFormTitle.Visible = False Then
                                                                pnlFormTitle.Visible = True
                                                                prg.Hide()
                                                            End If
                                                            Me.FormTitleUpdate("Post History", lv)
                                                        End Sub, False, Sub(index As Integer)
                                                                            If lv.Items.Count > 100 Then
                                                                                prg.Value = index
                                                                            End If
                                                                        End Sub)
        End If
    End Sub

    ''' <summary>
    ''' Uses the first selected row, since this button is enabled only for exactly one selection.
    ''' The record is loaded on a worker, and its stored url is appended to FBURL(FBurltype.Normal,
    ''' True) before the page opens in the default browser. A missing record opens nothing.
    ''' </summary>
    Private Sub btnOpenLink_Click(sender As Object, e As EventArgs) Handles btnOpenLink.Click
        BGFunc(Of String, db_posthistory.item)(Function(historyid As String)
                   Dim dbcol As New db_posthistory.collection(CURRENT_USER.email)

                   Return dbcol.GetFile(historyid, False)

               End Function,
               Sub(result As db_posthistory.item)
                   If result IsNot Nothing Then
                       Dim url As String = FBURL(FBurltype.Normal, True) & result.url
                       OpenInDefaultBrowser(url)
                   End If

               End Sub, lv.SelectedItems(0).Name, Nothing)
    End Sub

    ''' <summary>
    ''' Removes the checked posts from local tracking only: their history files are deleted on a
    ''' worker, and no network call is made. The rows are then removed directly instead of
    ''' reloading, with the watcher off, so these deletions do not trigger a reload.
    ''' </summary>
    Private Sub btnUnmonitor_Click(sender As Object, e As EventArgs) Handles btnUnmonitor.Click

        Dim title As String
        If lv.CheckedItems.Count = 1 Then
            title = "Are you sure to <b style='color:#a94442'>unmonitor</b> this post?"
        Else
            title = String.Format("Are you sure to <b style='color:#a94442'>unmonitor</b> <b>{0} selected post</b>.", lv.CheckedItems.Count)
        End If
        If dlg.dialog.MsgBox(title, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Nothing, Nothing, False, Nothing, "Unmonitor", Nothing, Nothing,
                             ctrl.btn.ButtonStyle.Danger, ctrl.btn.ButtonStyle.[Default], ctrl.btn.ButtonStyle.[Default], My.Resources.link_delete1) = Windows.Forms.DialogResult.Yes Then
            DisableWatch()
            ' Above 100 checked rows, the title is swapped for an indeterminate bar. The
            ' completion callback hides the bar and shows the title in every case.
            If lv.CheckedItems.Count > 100 Then
                pnlFormTitle.Visible = False
                prg.Show(My.Resources.link_delete)
            End If
            ' The keys are copied on the UI thread before the worker starts, so the worker never
            ' touches the ListView.
            Dim posthistoryids As List(Of String) = (From i As Windows.Forms.ListViewItem In lv.CheckedItems Select i.Name).ToList()

            BGFunc(Of Object, Boolean)(Function(arg)
                       Dim col As New db_posthistory.collection(CURRENT_USER.email)

                       For Each posthistoryid In posthistoryids
                           col.DeleteFile(posthistoryid)
                       Next

                       Return True

                   End Function, Sub(result As Boolean)
                                     WriteLog("frmAds.btnDelete_Click",
                                              {New WriteLogArg("Action", "Unmonitor checked post history"),
                                               New WriteLogArg("Post History Count", lv.CheckedItems.Count)},
                                              EventLogEntryType.SuccessAudit)

                                     lv.BeginUpdate()
                                     For Each itm As Windows.Forms.ListViewItem In lv.CheckedItems
                                         itm.Remove()
                                     Next
                                     lv.EndUpdate()

                                     prg.Hide()
                                     pnlFormTitle.Visible = True
                                     EnableWatch()

                                 End Sub, Nothing, False)

        End If
    End Sub
    ''' <summary>
    ''' Re-arms the watcher only while no bump or delete chain is showing the work panel, so a
    ''' chain's own record saves never trigger a reload mid-run.
    ''' </summary>
    Private Sub EnableWatch()
        If Not pnlWork.Visible Then
            wtch.EnableRaisingEvents = True
        End If


    End Sub
    Private Sub DisableWatch()
        wtch.EnableRaisingEvents = False
    End Sub
    ''' <summary>
    ''' The watcher only reports *.xml files and is synchronized with this form. It disarms itself
    ''' and reloads after a 3000 delay through FuncTimer, so a burst of file writes leads to a
    ''' single reload, which then re-arms the watcher.
    ''' </summary>
    Private Sub wtch_Changed(sender As Object, e As System.IO.FileSystemEventArgs) Handles wtch.Changed, wtch.Created
        DisableWatch()

        FuncTimer(Sub()
                      LoadHistory()
                  End Sub, 3000)


    End Sub
    ''' <summary>
    ''' Index of the row last handled by lv_MouseUp; it starts at -1. Releasing the mouse again on
    ''' the same row does not reload the preview.
    ''' </summary>
    Private last_selected_item_index As Integer = -1

    ''' <summary>
    ''' Also called by LoadHistory with a synthetic left click. It reloads the preview when the
    ''' first selected row changes while the panel is open, and sets the Preview, Open in Browser
    ''' and "All"/"Selected" states from the number of selected rows.
    ''' </summary>
    Private Sub lv_MouseUp(sender As Object, e As MouseEventArgs) Handles lv.MouseUp
        If lv.SelectedItems IsNot Nothing AndAlso lv.SelectedItems.Count > 0 Then
            Dim index As Integer = -1
            If lv.SelectedItems IsNot Nothing Then
                index = lv.SelectedItems.Item(0).Index
            Else
                index = -1
            End If

            If last_selected_item_index <> index Then
                last_selected_item_index = index
                If index > -1 Then
                    If pnlWBPreview.Visible Then
                        ' Waits 500 through FuncTimer, then previews whichever row is selected at
                        ' that moment.
                        FuncTimer(Sub()
                                      ShowPreview(lv.SelectedItems(0).Name)
                                  End Sub, 500)
                    End If
                Else
                    pnlWBPreview.Visible = False
                End If

            End If

            ' Preview and Open in Browser act on one record, so they are enabled only when exactly
            ' one row is selected.
            If lv.SelectedItems.Count = 1 Then
                chkSelectAll.Text = "All"
                btnPreview.Enabled = True
                btnOpenLink.Enabled = True
            Else
                chkSelectAll.Text = "Selected"
                btnPreview.Enabled = False
                btnOpenLink.Enabled = False
            End If

        Else
            chkSelectAll.Text = "All"
            btnPreview.Enabled = False
            btnOpenLink.Enabled = False
        End If

        Me.FormTitleUpdate("Post History", lv)
    End Sub
    ''' <summary>
    ''' Writes the title with the row and check counts. For example, 250 rows with 3 checked gives
    ''' "Post History [250 Item Loaded | 3 Item Selected]", and an empty list gives "[No Item
    ''' Loaded]". The lv parameter shadows the form's field.
    ''' </summary>
    Private Sub FormTitleUpdate(ByVal title As String, ByVal lv As Windows.Forms.ListView)
        If lv.Items IsNot Nothing AndAlso lv.Items.Count > 0 Then
            If lv.CheckedItems IsNot Nothing AndAlso lv.CheckedItems.Count > 0 Then
                lblFormTitle.Text = title & " [" & lv.Items.Count & " Item Loaded | " & lv.CheckedItems.Count & " Item Selected]"
            Else
                lblFormTitle.Text = title & " [" & lv.Items.Count & " Item Loaded]"
            End If
        Else
            lblFormTitle.Text = title & " [No Item Loaded]"
        End If
    End Sub
End Class
