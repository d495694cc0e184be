Imports fb.login
Imports db.singleton
Imports ctrl
Imports gen.IO.ioFunc
Imports gen.registry.registryFunc
Imports gen.general.generalFunc
Imports dlg.dialog

''' <summary>
''' Lists the registered accounts in lv, keyed by email, and drives reload, expiry extension and
''' deletion from the side buttons. The other side buttons only ask MAINFORM.Launch to open their
''' screens.
''' </summary>
Public Class frmUser

#Region "DEFINE EVENT"
    ''' <summary>
    ''' Sizes the borderless form to fill MAINFORM's MDI client. It also installs a gen.ColumnSorter
    ''' so that column clicks can reorder the rows.
    ''' </summary>
    Private Sub me_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Width = MAINFORM.MDIClient.Width
        Me.Height = MAINFORM.MDIClient.Height

        lv.ListViewItemSorter = New gen.ColumnSorter()
    End Sub

    Private Sub me_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        ' The designer starts Tag at "0". It is cleared here, once the form is first shown.
        Me.Tag = Nothing

        ' The first load is handed to FuncTimer with an argument of 1 rather than being run inside
        ' the Shown handler itself.
        FuncTimer(Sub() LoadUser(), 1)
    End Sub

    Private Sub me_Resize(sender As Object, e As System.EventArgs) Handles MyBase.Resize
        ' Refits column index 1 (Name) through ListViewColumnSize every time the form is resized.
        ListViewColumnSize(lv, 1, 120)
    End Sub

    Private Sub lv_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lv.ColumnClick
        SortColumn(sender, e)
    End Sub

    Private Sub btnAbout_Click(sender As System.Object, e As System.EventArgs) Handles btnAbout.Click
        MAINFORM.Launch(Of frmAbout)(MAINFORM.frmAbout, Nothing, False, False)
    End Sub

    Private Sub btnSetting_Click(sender As System.Object, e As System.EventArgs) Handles btnSetting.Click
        MAINFORM.Launch(Of frmSetting)(MAINFORM.frmSetting, Nothing, False, False)
    End Sub

    Private Sub btnFBSupportDashboard_Click(sender As System.Object, e As System.EventArgs) Handles btnFBSupportDashboard.Click
        MAINFORM.Launch(Of frmFBSupportDashboard)(MAINFORM.frmFBSupportDashboard, Nothing, False, False)
    End Sub

    Private Sub btnPostCount_Click(sender As System.Object, e As System.EventArgs) Handles btnPostCount.Click
        MAINFORM.Launch(Of frmPostCount)(MAINFORM.frmPostCount, Nothing, False, False)
    End Sub

    Private Sub btnReportBug_Click(sender As System.Object, e As System.EventArgs) Handles btnReportBug.Click
        MAINFORM.Launch(Of frmReportBug)(MAINFORM.frmReportBug, Nothing, False, False)
    End Sub

    Private Sub btnSuggestion_Click(sender As System.Object, e As System.EventArgs) Handles btnSuggestion.Click
        MAINFORM.Launch(Of frmSuggestion)(MAINFORM.frmSuggestion, Nothing, False, False)
    End Sub

    Private Sub btnLog_Click(sender As System.Object, e As System.EventArgs) Handles btnLog.Click
        MAINFORM.Launch(Of frmLog)(MAINFORM.frmLog, Nothing, False, False)
    End Sub

    Private Sub btnPlugin_Click(sender As System.Object, e As System.EventArgs) Handles btnPlugin.Click
        MAINFORM.Launch(Of frmPlugin)(MAINFORM.frmPlugin, Nothing, False, False)
    End Sub
#End Region

    ''' <summary>
    ''' Rebuilds the list by fetching the account list once and then walking it with ForEachTimer.
    ''' Each account goes to GetUserInfo, whose callback appends a row. The final callback restores
    ''' the UI and logs the count.
    ''' </summary>
    Friend Sub LoadUser()
        ' With no network, only the error notification appears. The existing rows and button
        ' states stay as they were.
        If NETWORKAVAIABLE Then
            Dim laccount = GetUserList()

            '///Change UI
            btnReload.Enabled = False
            btnRemoveUser.Enabled = False

            pnlFormTitle.Visible = False
            ' The title panel is hidden while the progress bar is shown. Both are swapped back in
            ' the completion callback.
            prg.Show(My.Resources.inbox_download)
            '///

            '///Add Account To ListView
            lv.Items.Clear()
            ' This is paired with EndUpdate in the completion callback only. The list stays in
            ' update mode until ForEachTimer reaches its final callback.
            lv.BeginUpdate()

            ForEachTimer(Of String)(laccount,
                                    Sub(u, index)
                                        GetUserInfo(u,
                                                Sub(userinfo)
                                                    If Not userinfo Is Nothing Then
                                                        ' The item key is the email. The delete handler's
                                                        ' ContainsKey checks and frmRequestCode's
                                                        ' defaultuser both rely on this key.
                                                        lv.Items.Add(userinfo.email, "", ExpiredDatetoImageKey(userinfo.expired))
                                                        ' Falls back to the email when the account has no
                                                        ' name.
                                                        lv.Items(lv.Items.Count - 1).SubItems.Add(IIf(userinfo.name Is Nothing, userinfo.email, userinfo.name))
                                                        ' The formatted date is shown, with "Never" passed
                                                        ' to DateFormat as its fallback text. The raw Date
                                                        ' is kept on the sub-item's Tag.
                                                        lv.Items(lv.Items.Count - 1).SubItems.Add(DateFormat(userinfo.expired, DateFormatType.Full, "Never")).Tag = userinfo.expired
                                                    End If

                                                    ' Runs after every account callback, so the item
                                                    ' count in the title grows as the rows arrive.
                                                    FormTitleUpdate("User", lv)
                                                End Sub, False)
                                    End Sub,
                                    Sub()
                                        '///Change UI
                                        pnlFormTitle.Visible = True
                                        prg.Hide()
                                        lv.EndUpdate()
                                        btnReload.Enabled = True
                                        lv_SelectedIndexChanged(lv, New EventArgs())
                                        '///
                                        WriteLog("frmUser.LoadUser",
                                                 {New WriteLogArg("Action", "Load All User"),
                                                  New WriteLogArg("User Count", lv.Items.Count),
                                                  New WriteLogArg("User", GetListViewItemName(lv, 1, GetListViewItemNameType.All))},
                                                 EventLogEntryType.SuccessAudit)
                                    End Sub, 1)
            '///
        Else
            noti.Show(noti.ColorStyleType.Error, "Fail to connect server", "Please check your internet connection.", 5000, My.Resources.transmit_error, True)
        End If


    End Sub

    ''' <summary>
    ''' Maps an expiry date to an index in the li image list: 0 is tick, 1 is cross, 2 is error. For
    ''' example, with Now on day 10, an expiry on day 15 gives 0 because day 12 is still later. An
    ''' expiry on day 12 gives 2, and one on day 9 gives 1.
    ''' </summary>
    Private Function ExpiredDatetoImageKey(expdate As Date) As Integer
        '///Green
        If expdate > Now Then
            ' Anything expiring within three days of now falls through to the warning icon. An
            ' expiry exactly equal to Now already counts as expired.
            If expdate.AddDays(-3) > Now Then
                Return 0
            Else
                '///Yellow
                Return 2
            End If
        Else
            '///RED
            Return 1
        End If
    End Function

    Private Sub btnRequestCode_Click(sender As System.Object, e As System.EventArgs) Handles btnRequestCode.Click
        If NETWORKAVAIABLE Then
#Region "Disable drop down menu"
            ' The overlay covers MAINFORM while the modal dialog is open. It is disposed only
            ' after ShowDialog returns.
            Dim parentoverlay = OverlayForm(MAINFORM)
#End Region
            Dim frm As New frmRequestCode

            If Not lv.SelectedItems Is Nothing AndAlso lv.SelectedItems.Count > 0 Then
                ' Pre-fills the dialog with the first selected row's key, which is the account's
                ' email.
                frm.defaultuser = lv.SelectedItems.Item(0).Name
            End If

            frm.ShowDialog(Me)
            frm.Dispose()

            parentoverlay.Dispose()
        Else
            noti.Show(noti.ColorStyleType.Error, "Fail to connect server", "Please check your internet connection.", 5000, My.Resources.transmit_error, True)
        End If
    End Sub

    Private Sub btnRemoveUser_Click(sender As System.Object, e As System.EventArgs) Handles btnRemoveUser.Click

        '//IF selected user is current user
        If lv.SelectedItems.ContainsKey(CURRENT_USER.email) Then
            MsgBox("You cannot delete your own account.", MsgBoxStyle.Critical, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing, ctrl.btn.ButtonStyle.OpacityInit, ctrl.btn.ButtonStyle.Solid, ctrl.btn.ButtonStyle.Solid, Nothing)
        Else
            Dim msg As String
            If lv.SelectedItems.Count = 1 Then
                ' A single selection names the account by its Name column. Multiple selections
                ' show only the count.
                msg = String.Format("Are you sure to <b style='color:#a94442'>delete</b> <b>{0}</b> account from AutoPost?", lv.SelectedItems.Item(0).SubItems(1).Text)
            Else
                msg = String.Format("Are you sure to <b style='color:#a94442'>delete</b> <b>{0} selected account</b>.", lv.SelectedItems.Count)
            End If


            If MsgBox(msg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Nothing, Nothing, False, Nothing, "Delete", Nothing, Nothing, ctrl.btn.ButtonStyle.Danger, ctrl.btn.ButtonStyle.Solid, ctrl.btn.ButtonStyle.Solid, My.Resources.bin32) = DialogResult.Yes Then

                '//Perform Remove User From All Account List
                Dim laccount = GetUserList()
                laccount = laccount.Where(Function(u) Not lv.SelectedItems.ContainsKey(u)).Select(Function(u) u).ToList

                Write("account", "user", String.Join(";", laccount))
                ' Any existing login form is closed and disposed, and the reference is cleared.
                ' This leaves MAINFORM.frmLogin as Nothing afterwards.
                If Not MAINFORM.frmLogin Is Nothing Then
                    MAINFORM.frmLogin.Close()
                    MAINFORM.frmLogin.Dispose()
                    MAINFORM.frmLogin = Nothing
                End If

                Dim removedItems = lv.SelectedItems.Cast(Of ListViewItem).ToList
                Dim removedNames = GetListViewItemName(lv, 1, GetListViewItemNameType.Selected)

                '//Perform Delete Account Regist & Data Folder
                BGFunc(Function(arg)
                           ' Works on the list of selected keys captured when BGFunc was called.
                           ' For each one, it removes that account's registry key under account
                           ' and its data folder.
                           For Each u In arg
                               Delete("account\" & u, Nothing)
                               DeleteDirectory(UserAppDataDir() & "\data" & "\" & u)
                           Next

                           Return True
                       End Function,
                       Sub(result)
                           ' This completion callback runs after the deletions. It logs the
                           ' deletion, removes the deleted rows and refreshes the title.
                           WriteLog("frmUser.btnRemoveUser_Click",
                                    {New WriteLogArg("Action", "Delete Selected User"),
                                     New WriteLogArg("User Count", removedItems.Count),
                                     New WriteLogArg("User", removedNames)},
                                    EventLogEntryType.SuccessAudit)

                           For Each i As ListViewItem In removedItems
                               i.Remove()
                           Next

                           '//End
                           FormTitleUpdate("User", lv)
                       End Sub, lv.SelectedItems.Cast(Of ListViewItem).Select(Function(i) i.Name).ToList, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Delete is enabled only while at least one row is selected. The title is refreshed as well,
    ''' so the selected count stays in step.
    ''' </summary>
    Private Sub lv_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles lv.SelectedIndexChanged
        If Not lv.SelectedItems Is Nothing AndAlso lv.SelectedItems.Count > 0 Then
            btnRemoveUser.Enabled = True
        Else
            btnRemoveUser.Enabled = False
        End If

        FormTitleUpdate("User", lv)
    End Sub

    ''' <summary>
    ''' For example, 5 rows with 2 selected give "User [5 Item Loaded | 2 Item Selected]". With no
    ''' rows, the title reads "User [No Item Loaded]".
    ''' </summary>
    Private Sub FormTitleUpdate(title As String, lv As ListView)
        If Not lv.Items Is Nothing AndAlso lv.Items.Count > 0 Then
            If Not lv.SelectedItems Is Nothing AndAlso lv.SelectedItems.Count > 0 Then
                lblFormTitle.Text = title & " [" & lv.Items.Count & " Item Loaded | " & lv.SelectedItems.Count & " Item Selected]"
            Else
                lblFormTitle.Text = title & " [" & lv.Items.Count & " Item Loaded]"
            End If
        Else
            lblFormTitle.Text = title & " [No Item Loaded]"
        End If
    End Sub

    Private Sub btnReload_Click(sender As Object, e As EventArgs) Handles btnReload.Click
        ' Clears the list and fetches everything again through the same path as the first load.
        LoadUser()
    End Sub

    Private Sub pnlController_Paint(sender As Object, e As PaintEventArgs) Handles pnlController.Paint

    End Sub

End Class
