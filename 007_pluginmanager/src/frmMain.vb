Imports dlg.dialog
Imports gen.general
Imports gen.IO

Public Class frmMain

#Region " Var "

    ''' <summary>
    ''' Bundles the three arguments of GetListOfPlugin so that one value can be handed to BGFunc.
    ''' Both tabs in LoadData pass ApplicationVersion(), no search text and page 1.
    ''' </summary>
    Public Class argData
        Public version As String
        Public search As String
        Public page As Integer
        Public Sub New()
        End Sub
        Public Sub New(_version As String, _search As String, _page As Integer)
            version = _version
            search = _search
            page = _page
        End Sub
    End Class

#End Region

#Region " Form "

    ''' <summary>
    ''' Closing frmBG also closes this form.
    ''' </summary>
    Private Sub frmBG_Close(sender As System.Object, e As System.EventArgs) Handles frmBG.Close
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the Uninstall button changes between tabs, because removal works only on the installed
    ''' list. Column 2 of the shown list is resized with 120 before the reload.
    ''' </summary>
    Private Sub tab_Click(sender As Object, e As System.EventArgs) Handles tab.Click
        Select Case tab.SelectedIndex
            Case 0
                ListViewColumnSize(lvInstall, 2, 120)
                btnUninstall.Visible = True

            Case 1
                ListViewColumnSize(lvOnline, 2, 120)
                btnUninstall.Visible = False
        End Select

        ' LoadData reuses a list that already has rows, so switching back and forth between tabs
        ' does not query the service again.
        LoadData()

    End Sub

    ''' <summary>
    ''' Both tabs load the same remote catalogue and differ only in which entries keep a row. Tab 0
    ''' keeps entries whose DLL exists under the plugin folder, and tab 1 keeps those whose DLL does
    ''' not. Together the two lists split the catalogue by local presence. A list is filled only
    ''' while it is empty, so callers clear it first to force a reload.
    ''' </summary>
    Private Sub LoadData()
        Select Case tab.SelectedIndex
            Case 0
                If lvInstall.Items Is Nothing OrElse lvInstall.Items.Count = 0 Then
                    ' BGFunc is given a function that calls the SOAP service with the argData, and
                    ' a handler that receives that function's List result. A Nothing result from
                    ' the service leaves the list untouched.
                    BGFunc(Of argData, List(Of service_plugin.item))(Function(arg As argData) As List(Of service_plugin.item)
                                                                         Dim service_plugin As New service_plugin.pluginSoapClient()
                                                                         Dim res As service_plugin.ArrayOfItem = _
                                                                         service_plugin.GetListOfPlugin(arg.version, arg.search, arg.page)
                                                                         If Not res Is Nothing Then Return res.ToList()
                                                                         Return Nothing
                                                                     End Function, Sub(res As List(Of service_plugin.item))
                                                                                       If Not res Is Nothing Then
                                                                                           ' Each row has empty item text, then subitems for
                                                                                           ' date, name, service version and, when installed,
                                                                                           ' the local version. The name therefore sits at
                                                                                           ' SubItems(2), which the uninstall prompt reads.
                                                                                           AddListViewItem(Of service_plugin.item)(lvInstall, res, _
                                                                                               Function(lv As ListView, i As service_plugin.item) As ListViewItem
                                                                                                   Dim lvi As New ListViewItem
                                                                                                   ' The row's Name holds the plugin key. Download and
                                                                                                   ' uninstall turn it into the file name key & ".dll".
                                                                                                   lvi.Name = i.key
                                                                                                   lvi.Text = ""
                                                                                                   ' A date with no usable value is shown as "Never".
                                                                                                   lvi.SubItems.Add(DateFormat(i.date, DateFormatType.Days, "Never"))
                                                                                                   lvi.SubItems.Add(i.name)
                                                                                                   lvi.SubItems.Add(i.version)
                                                                                                   ' A key that is empty or has characters not allowed
                                                                                                   ' in file names gives no row, before any file path
                                                                                                   ' is built from it.
                                                                                                   If Not IsPluginFileName(i.key) Then Return Nothing
                                                                                                   Dim fname As String = ApplicationDir() & "\plugin\" & i.key & ".dll"
                                                                                                   If FileExists(fname) Then
                                                                                                       ' This is the ProductVersion of the DLL on disk. It
                                                                                                       ' can differ from i.version, which the service
                                                                                                       ' reported.
                                                                                                       Dim pluginVersionInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(fname)
                                                                                                       lvi.SubItems.Add(pluginVersionInfo.ProductVersion)
                                                                                                       Return lvi
                                                                                                   Else
                                                                                                       ' This subitem is added, but the row is discarded
                                                                                                       ' anyway because the DLL is absent, so the entry
                                                                                                       ' belongs to the Online tab instead.
                                                                                                       lvi.SubItems.Add("")
                                                                                                       Return Nothing
                                                                                                   End If
                                                                                               End Function, _
                                                                                               Sub()
                                                                                               End Sub, False, Nothing)
                                                                                       End If
                                                                                   End Sub, New argData(ApplicationVersion(), Nothing, 1), Nothing)
                End If


            Case 1
                If lvOnline.Items Is Nothing OrElse lvOnline.Items.Count = 0 Then
                    BGFunc(Of argData, List(Of service_plugin.item))(Function(arg As argData) As List(Of service_plugin.item)
                                                                         Dim service_plugin As New service_plugin.pluginSoapClient()
                                                                         Dim res As service_plugin.ArrayOfItem = _
                                                                        service_plugin.GetListOfPlugin(arg.version, arg.search, arg.page)
                                                                         If Not res Is Nothing Then Return res.ToList()
                                                                         Return Nothing

                                                                     End Function, Sub(res As List(Of service_plugin.item))
                                                                                       If Not res Is Nothing Then
                                                                                           AddListViewItem(Of service_plugin.item)(lvOnline, res, _
                                                                                               Function(lv As ListView, i As service_plugin.item) As ListViewItem
                                                                                                   Dim lvi As New ListViewItem
                                                                                                   lvi.Name = i.key
                                                                                                   lvi.Text = ""
                                                                                                   lvi.SubItems.Add(DateFormat(i.date, DateFormatType.Days, "Never"))
                                                                                                   lvi.SubItems.Add(i.name)
                                                                                                   lvi.SubItems.Add(i.version)
                                                                                                   ' The check mirrors the installed tab with the
                                                                                                   ' result inverted. For example, key "abc" with
                                                                                                   ' plugin\abc.dll present appears only on tab 0, and
                                                                                                   ' appears only here once that file is removed.
                                                                                                   If Not IsPluginFileName(i.key) Then Return Nothing
                                                                                                   Dim fname As String = ApplicationDir() & "\plugin\" & i.key & ".dll"
                                                                                                   If FileExists(fname) Then
                                                                                                       Return Nothing
                                                                                                   Else
                                                                                                       Return lvi
                                                                                                   End If
                                                                                               End Function, _
                                                                                               Sub()
                                                                                               End Sub, False, Nothing)
                                                                                       End If
                                                                                   End Sub, New argData(ApplicationVersion(), Nothing, 1), Nothing)
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Shown sets up the same state that tab_Click sets for tab 0 and then loads the installed
    ''' list.
    ''' </summary>
    Private Sub frmMain_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown

        ListViewColumnSize(lvInstall, 2, 120)
        btnUninstall.Visible = True
        LoadData()

    End Sub

#End Region

#Region " Download "

    Private Sub btnDownload_Click(sender As System.Object, e As System.EventArgs) Handles btnDownload.Click
        ' Either tab can download. On tab 0 this re-downloads installed plugins, replacing them
        ' with the current service copy.
        Dim lv As ListView
        Select Case tab.SelectedIndex
            Case 0
                lv = lvInstall
            Case Else
                lv = lvOnline
        End Select
        ' With nothing checked, the click does nothing.
        If Not lv.CheckedItems Is Nothing AndAlso lv.CheckedItems.Count > 0 Then

            ' Controls stay disabled for the whole download chain and are re-enabled only in the
            ' callback passed to RecurDownload.
            btnUninstall.Enabled = False
            btnDownload.Enabled = False
            tab.Enabled = False
            lv.Enabled = False
            prg.Show(lv.CheckedItems.Count, 0, 0, Nothing, Nothing)

            ' The staging folder is deleted and recreated, so the move step later sees only files
            ' from this run.
            DeleteDirectory(ApplicationDir() & "\plugin\download\")
            CreateDirectory(ApplicationDir() & "\plugin\download\")
            ' The checked rows' Name values are the plugin keys, and downloading starts at index
            ' 0.
            RecurDownload(lv.CheckedItems.Cast(Of ListViewItem).Select(Function(i As ListViewItem) i.Name).ToList(), _
                          0, _
                           Sub()

                               tab.Enabled = True
                               lv.Enabled = True
                               btnUninstall.Enabled = True
                               btnDownload.Enabled = True
                               prg.Hide()

                               ' Each staged file replaces the installed one separately. A failure
                               ' on one file is swallowed, and the loop goes on with the next.
                               If DirectoryExists(ApplicationDir() & "\plugin\download\") Then
                                   ' Each returned entry is used as a base name, with ".dll"
                                   ' appended for both the staged and installed paths.
                                   For Each dll_str As String In GetDirectoryFileName(ApplicationDir() & "\plugin\download\", "dll", Nothing, System.IO.SearchOption.TopDirectoryOnly, False)
                                       Try
                                           ' The installed file makes way for the newer one.
                                           DeleteFile(ApplicationDir() & "\plugin\" & dll_str & ".dll")
                                           RenameFile(ApplicationDir() & "\plugin\download\" & dll_str & ".dll", _
                                               ApplicationDir() & "\plugin\" & dll_str & ".dll")
                                       Catch ex As Exception

                                       End Try
                                   Next
                                   ' Staged files that failed to move are removed here together
                                   ' with the folder.
                                   DeleteDirectory(ApplicationDir() & "\plugin\download\")
                                   ' LoadData fills an empty list only: both are emptied for the new state.
                                   lvInstall.Items.Clear()
                                   lvOnline.Items.Clear()
                                   LoadData()

                               End If

                           End Sub)

        End If
    End Sub

    ''' <summary>
    ''' Downloads the keys one at a time. The next index starts only from the completion callback of
    ''' the previous download, and callback runs once index passes the end. For keys {"a", "b|c"}:
    ''' index 0 downloads a.dll, then index 1 is skipped because '|' is not allowed in file names,
    ''' and index 2 equals Count, so callback runs.
    ''' </summary>
    Private Sub RecurDownload(key As List(Of String), index As Integer, callback As Action)
        ' A Nothing or empty list goes straight to callback, so the caller's cleanup still runs.
        If Not key Is Nothing AndAlso key.Count > 0 AndAlso index < key.Count Then
            prg.Show(100, 0, index, Nothing, Nothing)
            If Not IsPluginFileName(key(index)) Then
                ' Skipping recurses at once without downloading, so the chain still reaches
                ' callback.
                RecurDownload(key, index + 1, callback)
                Return
            End If
            ' The key is appended to the query string, and the file is written into the staging
            ' folder, not over the installed DLL.
            DownloadFile(String.Concat("http://plugins.example/main/plugin/download.ashx?f=", key(index)), _
                             ApplicationDir() & "\plugin\download\" & key(index) & ".dll", Sub(iscomplete As Boolean)
                                                                                                ' The completion flag is not checked, so the chain
                                                                                                ' moves on whether or not this download completed.
                                                                                                RecurDownload(key, index + 1, callback)
                                                                                            End Sub, Nothing)
        Else
            callback.Invoke()
        End If

    End Sub

    ''' <summary>
    ''' Rejects empty keys and keys with any character from GetInvalidFileNameChars. That set
    ''' includes the path separators, so every path built from an accepted key names a file directly
    ''' inside the folder it is joined to.
    ''' </summary>
    Private Shared Function IsPluginFileName(key As String) As Boolean
        Return Not String.IsNullOrEmpty(key) AndAlso key.IndexOfAny(System.IO.Path.GetInvalidFileNameChars()) < 0
    End Function

#End Region

#Region " Delete "

    ''' <summary>
    ''' Removes the DLLs of the checked installed plugins after the user confirms. Each deleted
    ''' plugin then shows up on the Online tab after the reload.
    ''' </summary>
    Private Sub btnUninstall_Click(sender As Object, e As System.EventArgs) Handles btnUninstall.Click
        If Not lvInstall.CheckedItems Is Nothing AndAlso lvInstall.CheckedItems.Count > 0 Then
            Dim msg_title As String
            ' One checked plugin is named through its SubItems(2) text, the name column. Several
            ' are described only by their count.
            If lvInstall.CheckedItems.Count = 1 Then
                msg_title = String.Format("Are you sure to <b style='color:#a94442'>delete</b> plugin <b>{0}</b>.", _
                                   lvInstall.CheckedItems(0).SubItems(2).Text)
            Else
                msg_title = String.Format("Are you sure to <b style='color:#a94442'>delete</b> <b>{0} selected plugin</b>.", _
                                   lvInstall.CheckedItems.Count)
            End If

            ' This MsgBox overload takes the HTML-like prompt, a "Delete" caption, button styles
            ' and an icon, and reports the choice as a DialogResult. Only Yes continues.
            If MsgBox(msg_title, _
                      MsgBoxStyle.Question + MsgBoxStyle.YesNo, _
                      Nothing, Nothing, False, Nothing, "Delete", Nothing, Nothing, ctrl.btn.ButtonStyle.Danger, ctrl.btn.ButtonStyle.Default, ctrl.btn.ButtonStyle.Default, My.Resources.bin32) = Windows.Forms.DialogResult.Yes Then


                btnUninstall.Enabled = False
                btnDownload.Enabled = False
                tab.Enabled = False
                lvInstall.Enabled = False

                ' Deletion runs on this thread. A key that fails IsPluginFileName is skipped, and
                ' a failed delete is swallowed, so the remaining items are still processed.
                For Each i As ListViewItem In lvInstall.CheckedItems
                    Try
                        If IsPluginFileName(i.Name) Then
                            DeleteFile(ApplicationDir() & "\plugin\" & i.Name & ".dll")
                        End If
                    Catch ex As Exception

                    End Try

                Next


                tab.Enabled = True
                lvInstall.Enabled = True
                btnUninstall.Enabled = True
                btnDownload.Enabled = True
                ' Both lists are cleared because LoadData refills only empty lists, and a removed
                ' plugin must leave tab 0 and appear on tab 1.
                lvInstall.Items.Clear()
                lvOnline.Items.Clear()
                LoadData()

            End If
        End If
    End Sub

#End Region

End Class
