Imports gen
Imports gen.general.generalFunc
Imports db

''' <summary>
''' Lists the signed-in user's daily post totals in a details ListView, refilled by LoadPostCount on
''' first show and on every Reload click.
''' </summary>
Public Class frmPostCount
    Private Sub me_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        ' Takes the size of MAINFORM's MDI client area so the borderless form fills it.
        Me.Width = MAINFORM.MDIClient.Width
        Me.Height = MAINFORM.MDIClient.Height

        ' The sorter is attached before any rows exist, so clicks on column headers handled by
        ' SortColumn apply to every later load.
        Me.lv.ListViewItemSorter = New ColumnSorter()
    End Sub

    Private Sub me_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The designer sets Tag to "0", and it stays that way until the form is first shown.
        Me.Tag = Nothing

        ' Loading is not called directly here but handed to FuncTimer with an argument of 1.
        FuncTimer(Sub()
                      Call LoadPostCount()
                  End Sub, 1)
    End Sub

    Private Sub me_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Call ListViewColumnSize(Me.lv, 0, 120)
    End Sub

    Private Sub lv_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lv.ColumnClick
        Call SortColumn(sender, e)
    End Sub

    Private Sub btnAbout_Click(sender As Object, e As EventArgs) Handles btnAbout.Click
        Call MAINFORM.Launch(Of frmAbout)(MAINFORM.frmAbout, Nothing, False, False)
    End Sub

    Private Sub btnSetting_Click(sender As Object, e As EventArgs) Handles btnSetting.Click
        Call MAINFORM.Launch(Of frmSetting)(MAINFORM.frmSetting, Nothing, False, False)
    End Sub

    Private Sub btnUser_Click(sender As Object, e As EventArgs) Handles btnUser.Click
        Call MAINFORM.Launch(Of frmUser)(MAINFORM.frmUser, Nothing, False, False)
    End Sub

    Private Sub btnFBSupportDashboard_Click(sender As Object, e As EventArgs) Handles btnFBSupportDashboard.Click
        Call MAINFORM.Launch(Of frmFBSupportDashboard)(MAINFORM.frmFBSupportDashboard, Nothing, False, False)
    End Sub

    Private Sub btnReportBug_Click(sender As Object, e As EventArgs) Handles btnReportBug.Click
        Call MAINFORM.Launch(Of frmReportBug)(MAINFORM.frmReportBug, Nothing, False, False)
    End Sub

    Private Sub btnSuggestion_Click(sender As Object, e As EventArgs) Handles btnSuggestion.Click
        Call MAINFORM.Launch(Of frmSuggestion)(MAINFORM.frmSuggestion, Nothing, False, False)
    End Sub

    Private Sub btnLog_Click(sender As Object, e As EventArgs) Handles btnLog.Click
        Call MAINFORM.Launch(Of frmLog)(MAINFORM.frmLog, Nothing, False, False)
    End Sub

    Private Sub btnPlugin_Click(sender As Object, e As EventArgs) Handles btnPlugin.Click
        Call MAINFORM.Launch(Of frmPlugin)(MAINFORM.frmPlugin, Nothing, False, False)
    End Sub

    ''' <summary>
    ''' Reload stays disabled from here until the completion callback re-enables it, so a second
    ''' click cannot start another fetch while one is running.
    ''' </summary>
    Friend Sub LoadPostCount()
        Me.btnReload.Enabled = False
        Me.pnlFormTitle.Visible = False

        Call Me.prg.Show(My.Resources.inbox_download)

        ' Rows are cleared before the fetch starts, so the list is empty while the progress bar is
        ' up and never mixes old and new rows.
        Me.lv.Items.Clear()

        ' BGFunc takes a worker that returns a list or Nothing, and a completion that receives
        ' that value as postcount.
        BGFunc(Of Object, List(Of db_postcount.item))(Function(arg)
                                                          Dim c As db_postcount.collection = New db_postcount.collection(CURRENT_USER.email)
                                                          ' The records come from db_postcount.collection for
                                                          ' CURRENT_USER's email, so each user only sees their
                                                          ' own counts.
                                                          Dim rec = c.GetListOfData(Nothing, -1)

                                                          If (rec IsNot Nothing AndAlso rec.Count > 0) Then
                                                              ' Puts the newest day first; records dated the 3rd,
                                                              ' 5th and 4th come out as 5th, 4th, 3rd.
                                                              Return (From i In rec Order By i.date Descending
                                                                      Select i).ToList()
                                                          End If

                                                          ' A null or empty result becomes Nothing, which the
                                                          ' completion treats as no rows: the list stays empty
                                                          ' and the title reads "[No Item Loaded]".
                                                          Return Nothing
                                                      End Function, Sub(postcount)

                                                                        Call Me.noti.Hide()
                                                                        Call Me.prg.Hide()

                                                                        If (postcount IsNot Nothing AndAlso postcount.Count > 0) Then
                                                                            Dim count = 0

                                                                            For Each item In postcount
                                                                                Dim newitem As ListViewItem = New ListViewItem()

                                                                                ' count is the 1-based number of rows added so far.
                                                                                count += 1

                                                                                newitem.Text = Format(item.date, "dd-MMM-yyyy")

                                                                                ' The raw date and the raw counts are kept in Tag
                                                                                ' next to the display text, because text like "12
                                                                                ' posts" sorts before "9 posts" when compared as
                                                                                ' strings.
                                                                                newitem.Tag = item.date

                                                                                newitem.SubItems.Add(String.Format("{0} posts", item.complete))
                                                                                newitem.SubItems.Add(String.Format("{0} posts", item.fail))
                                                                                newitem.SubItems.Add(String.Format("{0} posts", item.bump))

                                                                                newitem.SubItems(1).Tag = item.complete
                                                                                newitem.SubItems(2).Tag = item.fail
                                                                                newitem.SubItems(3).Tag = item.bump

                                                                                Me.lv.Items.Add(newitem)

                                                                                ' The progress value is only moved for lists of more
                                                                                ' than 100 rows, and prg's Maximum is left at the
                                                                                ' designer's 100.
                                                                                If (postcount.Count > 100) Then
                                                                                    Me.prg.Value = count
                                                                                End If
                                                                            Next
                                                                        End If

                                                                        ' Undoes the set-up done at the start of
                                                                        ' LoadPostCount on both the empty and the filled
                                                                        ' path: the title returns, progress hides and Reload
                                                                        ' is enabled again.
                                                                        Me.pnlFormTitle.Visible = True
                                                                        Call Me.prg.Hide()

                                                                        Me.btnReload.Enabled = True
                                                                        ' Runs after the rows are added so the title shows
                                                                        ' the final count.
                                                                        Call FormTitleUpdate("Post Count", Me.lv)

                                                                        ' Logs the number of rows actually shown, which is 0
                                                                        ' when nothing was returned.
                                                                        Call WriteLog("frmPostCount.LoadPostCount", New WriteLogArg() {New WriteLogArg("Action", "Load post count from database"), New WriteLogArg("Item Count", Me.lv.Items.Count)}, EventLogEntryType.Information)
                                                                    End Sub, Nothing, Nothing)
    End Sub

    Private Sub btnReload_Click(sender As Object, e As EventArgs) Handles btnReload.Click
        Call Me.LoadPostCount()
    End Sub

    ''' <summary>
    ''' Builds the title from the list's state; with 7 rows and 2 selected it gives "Post Count [7
    ''' Item Loaded | 2 Item Selected]", and with 7 rows and none selected "Post Count [7 Item
    ''' Loaded]".
    ''' </summary>
    Private Sub FormTitleUpdate(title As String, lv As ListView)
        If (lv.Items IsNot Nothing AndAlso lv.Items.Count > 0) Then
            If (lv.SelectedItems IsNot Nothing AndAlso lv.SelectedItems.Count > 0) Then
                Me.lblFormTitle.Text = title + " [" & lv.Items.Count & " Item Loaded | " & lv.SelectedItems.Count & " Item Selected]"
            Else
                Me.lblFormTitle.Text = title + " [" & lv.Items.Count & " Item Loaded]"
            End If
        Else
            Me.lblFormTitle.Text = title + " [No Item Loaded]"
        End If
    End Sub
End Class
