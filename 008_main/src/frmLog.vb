Imports gen.general
Public Class frmLog
    ''' <summary>
    ''' Carries one event log entry's fields from the worker thread to the UI thread as the
    ''' UserState of ReportProgress. key is the entry's Index and becomes the list item's name,
    ''' while msg later feeds the details pane.
    ''' </summary>
    Public Class argdata
        Public key As Integer
        Public ico As EventLogEntryType
        Public [date] As Date
        Public title As String
        Public msg As String

        Public Sub New(_key As Integer, _ico As EventLogEntryType, _date As Date, _title As String, _msg As String)
            key = _key
            ico = _ico
            [date] = _date
            title = _title
            msg = _msg
        End Sub
    End Class

    ''' <summary>
    ''' False means the list shows the tool's Windows event log entries and true means it shows the
    ''' saved HTML logs. btnShowHTMLReport_Click flips it, and LoadLog, lv_SelectedIndexChanged and
    ''' btnClear_Click each branch on it, so all three must agree on which source is active.
    ''' </summary>
    Private HTMLReport As Boolean = False

#Region "Form Event"
    ''' <summary>
    ''' The sorter is attached here, before any rows exist, so column clicks passed to
    ''' generalFunc.SortColumn act on a list that already has a ColumnSorter.
    ''' </summary>
    Private Sub me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None

        Me.Width = MAINFORM.MDIClient.Width
        Me.Height = MAINFORM.MDIClient.Height

        lv.ListViewItemSorter = New gen.ColumnSorter
    End Sub
    ''' <summary>
    ''' LoadLog is handed to generalFunc.FuncTimer instead of being called directly inside the Shown
    ''' handler.
    ''' </summary>
    Private Sub me_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Me.Tag = Nothing
        Call generalFunc.FuncTimer(Sub() LoadLog(), 1)
    End Sub
    ''' <summary>
    ''' The same column fit runs again after every selection change in lv_SelectedIndexChanged.
    ''' </summary>
    Private Sub me_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        Call generalFunc.ListViewColumnSize(lv, 2, 120)
    End Sub
    Private Sub lv_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles lv.ColumnClick
        Call generalFunc.SortColumn(sender, e)
    End Sub
#End Region


#Region "Left Menu"
    ''' <summary>
    ''' Each left-menu button opens its screen through MAINFORM.Launch, passing the matching form
    ''' field held on MAINFORM.
    ''' </summary>
    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        MAINFORM.Launch(Of frmAbout)(MAINFORM.frmAbout, Nothing, False, False)
    End Sub
    Private Sub btnSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetting.Click
        MAINFORM.Launch(Of frmSetting)(MAINFORM.frmSetting, Nothing, False, False)
    End Sub

    Private Sub btnUser_Click(sender As Object, e As System.EventArgs) Handles btnUser.Click
        MAINFORM.Launch(Of frmUser)(MAINFORM.frmUser, Nothing, False, False)
    End Sub
    Private Sub btnFBSupportDashboard_Click(sender As Object, e As System.EventArgs) Handles btnFBSupportDashboard.Click
        MAINFORM.Launch(Of frmFBSupportDashboard)(MAINFORM.frmFBSupportDashboard, Nothing, False, False)
    End Sub
    Private Sub btnPostCount_Click(sender As Object, e As System.EventArgs) Handles btnPostCount.Click
        MAINFORM.Launch(Of frmPostCount)(MAINFORM.frmPostCount, Nothing, False, False)
    End Sub

    Private Sub btnReportBug_Click(sender As Object, e As EventArgs) Handles btnReportBug.Click
        MAINFORM.Launch(Of frmReportBug)(MAINFORM.frmReportBug, Nothing, False, False)
    End Sub

    Private Sub btnSuggestion_Click(sender As Object, e As EventArgs) Handles btnSuggestion.Click
        MAINFORM.Launch(Of frmSuggestion)(MAINFORM.frmSuggestion, Nothing, False, False)
    End Sub

    Private Sub btnPlugin_Click(sender As Object, e As System.EventArgs) Handles btnPlugin.Click
        MAINFORM.Launch(Of frmPlugin)(MAINFORM.frmPlugin, Nothing, False, False)
    End Sub
#End Region


    ''' <summary>
    ''' Rebuilds the browser page for the active view. It also clears the list and starts the
    ''' background read, which bw_ProgressChanged and bw_RunWorkerCompleted finish for the event log
    ''' and ShowHTMLList for the HTML log.
    ''' </summary>
    Private Sub LoadLog()
        If HTMLReport Then
            Dim doc As String

            prg.Show(My.Resources.inbox_download)

            pnlFormTitle.Visible = False
            lblFormTitle.Text = "HTML Log"

            pnlDetails.Visible = False

            doc = ""
            doc += "<html>"
            doc += "<head>"
            doc += "<style>"
            doc += "    body{font-family:""Segoe UI"";font-size:8.25pt;padding:10;margin:0;text-align:justify;background-color:Window;}"
            doc += "</style>"
            doc += "</head>"
            doc += "<body>"
            ' lv_SelectedIndexChanged looks up this codearea div by id to show a stored file, so
            ' the id must stay in step with that lookup.
            doc += "<div id='codearea'>Loading</div>"
            doc += "</body>"
            doc += "</html>"

            wb.Navigate("about:blank")
            Call gen.html.htmlFunc.NavigateTo(wb, "about:blank", Sub()
                                                                      wb.Visible = True
                                                                      If wb.Document IsNot Nothing Then wb.Document.Write(doc)
                                                                  End Sub, 120000)
            lv.Items.Clear()
            lv.BeginUpdate()
            generalFunc.BGFunc(Of Object, List(Of db.db_html.item))(AddressOf LoadHTMLList, AddressOf ShowHTMLList, Nothing, Nothing)
        Else
            lblFormTitle.Text = "Event Log"
            pnlFormTitle.Visible = False

            prg.Show(My.Resources.update_16)
            ' RunWorkerAsync throws if the worker is still running, so a reload during a read
            ' shows a message instead of starting a second pass.
            If Not bw.IsBusy Then
                Dim doc As String

                doc = ""
                doc += "<html>"
                doc += "<head>"
                doc += "<style>"
                ' The td-title, td-sep and td-value classes style the detail table that
                ' lv_SelectedIndexChanged writes into this page's body for each selection.
                doc += "    table.tbl {width:100% !important;border-collapse:collapse !important;font-family:""Segoe UI"";font-size:8.25pt;padding:0;margin:0;text-align:justify;background-color:Window;}"
                doc += "    td.td-title {width:100px; text-align:right !important;vertical-align:top !important;}"
                doc += "    td.td-value {font-weight:bold !important;}"
                doc += "    td.td-sep {width:10px;text-align:center !important;vertical-align:top !important;}"
                doc += "    ul{padding:0px !important; margin:0px !important;}"
                doc += "    body{font-family:""Segoe UI"";font-size:8.25pt;padding:0;margin:0;text-align:justify;background-color:Window}"
                doc += "</style>"
                doc += "</head>"
                doc += "<body>Loading"
                doc += "</body>"
                doc += "</html>"

                Call gen.html.htmlFunc.NavigateTo(wb, "about:blank", Sub()
                                                                          If wb.Document IsNot Nothing Then wb.Document.Write(doc)

                                                                          ' With more than 100 entries the title is hidden and
                                                                          ' a bar appears, its maximum set to the entry count;
                                                                          ' otherwise the title stays and no bar is shown.
                                                                          ' Later handlers treat a hidden title as meaning the
                                                                          ' bar is in use.
                                                                          If el.Entries.Count > 100 Then
                                                                              pnlFormTitle.Visible = False
                                                                              prg.Show(el.Entries.Count, 0, 0, Nothing, My.Resources.loading_small)
                                                                          Else
                                                                              pnlFormTitle.Visible = True
                                                                              prg.Hide()
                                                                          End If
                                                                          pnlDetails.Visible = False
                                                                          lv.Columns(0).Width = 30
                                                                          ' BeginUpdate stays open for the whole read, and
                                                                          ' bw_RunWorkerCompleted closes it with EndUpdate.
                                                                          ' Reload, toggle and clear remain disabled until
                                                                          ' then.
                                                                          lv.Items.Clear()
                                                                          lv.BeginUpdate()

                                                                          btnReload.Enabled = False
                                                                          btnShowHTMLReport.Enabled = False

                                                                          btnClear.Enabled = False
                                                                          bw.RunWorkerAsync(el)
                                                                      End Sub, 120000)
            Else
                dlg.dialog.MsgBox("Please wait until current process complete.", MsgBoxStyle.Critical, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing, ctrl.btn.ButtonStyle.Blue, ctrl.btn.ButtonStyle.Gray, ctrl.btn.ButtonStyle.Gray, Nothing)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Turns an entry type into an index of the il image list. Information gives 1
    ''' (information.png), Warning gives 3 (error.png), Error gives 4 (cross.png), and SuccessAudit
    ''' or any other type gives 0 (tick.png). Index 2 is never returned.
    ''' </summary>
    Private Function logstate(state As Integer) As Integer
        Select Case state
            Case EventLogEntryType.Information
                Return 1
            Case EventLogEntryType.Warning
                Return 3
            Case EventLogEntryType.Error
                Return 4
            Case EventLogEntryType.SuccessAudit
                Return 0
            Case Else
                Return 0
        End Select
    End Function
    Private Sub btnReload_Click(sender As Object, e As EventArgs) Handles btnReload.Click
        Call LoadLog()
    End Sub

    ''' <summary>
    ''' Details show only when exactly one row is selected; zero or several rows hide the pane. The
    ''' column fit at the end runs in every case.
    ''' </summary>
    Private Sub lv_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv.SelectedIndexChanged
        If lv.SelectedItems.Count = 1 Then
            If HTMLReport Then
                ' ListViewItemByHTML stores the record key in the item's Name, and it is read back
                ' here to fetch that file.
                Dim title As String = lv.SelectedItems(0).Name
                Dim dbhtml As New db.db_html.collection
                Dim file As db.db_html.item = dbhtml.GetFile(title, False)

                If Not file Is Nothing Then
                    Dim elm As HtmlElement = gen.html.htmlFunc.getObjectByID(wb, "codearea")
                    If Not elm Is Nothing Then
                        ' Putting a line break between adjacent tags puts each tag on its own
                        ' line. InnerText makes the markup show as text rather than render.
                        elm.InnerText = Replace(file.html, "><", ">" & vbNewLine & "<")
                        pnlDetails.Visible = True
                    Else
                        ' The codearea div exists only on the page LoadLog writes for the HTML
                        ' view, so while the event log page is loaded this branch hides the pane.
                        pnlDetails.Visible = False
                    End If
                Else
                    pnlDetails.Visible = False
                End If
            Else
                ' The row's Tag holds the entry message that bw_ProgressChanged stored. The date
                ' cell reads the raw Date kept in the second subitem's Tag rather than its
                ' formatted text.
                Dim tag As String = lv.SelectedItems(0).Tag
                Dim doc As String

                doc = ""
                doc += "<table class='tbl'>"
                doc += "<tbody>"
                doc += "<tr>"
                doc += "<td class='td-title'>Date</td>"
                doc += "<td class='td-sep'>:</td>"
                doc += "<td class='td-value'><b>" & generalFunc.DateFormat(lv.SelectedItems(0).SubItems.Item(1).Tag, generalFunc.DateFormatType.LongDateTime, "Never") & "</b></td>"
                doc += "</tr>"
                doc += "<tr>"
                doc += "<td class='td-title'>Title</td>"
                doc += "<td class='td-sep'>:</td>"
                doc += "<td class='td-value'><b>" & lv.SelectedItems(0).SubItems.Item(2).Text & "</b></td>"
                doc += "</tr>"
                doc += "</tbody>"
                doc += "</table>"
                ' A Nothing or empty message leaves out the second table, so only date and title
                ' appear.
                If Not tag Is Nothing AndAlso tag <> "" Then
                    doc += "<table class='tbl'>"
                    doc += "<tbody>"
                    doc += "<tr>"
                    doc += "<td><hr/></td>"
                    doc += "</tr>"
                    doc += "<tr>"
                    doc += "<td>" & tag & "</td>"
                    doc += "</tr>"
                    doc += "</tbody>"
                    doc += "</table>"
                End If
                ' Only the body is replaced, which keeps the styles LoadLog wrote into the head.
                If wb.Document IsNot Nothing Then wb.Document.Body.InnerHtml = doc

                pnlDetails.Visible = True
            End If
        Else
            pnlDetails.Visible = False
        End If
        Call generalFunc.ListViewColumnSize(lv, 2, 120)
    End Sub

#Region "Load Async"
    ''' <summary>
    ''' Runs on the worker thread and touches no controls. n counts every entry, so progress runs
    ''' from 1 to Entries.Count, matching the bar maximum set in LoadLog. Only entries whose
    ''' InstanceId is 10510 carry data; the others report Nothing and just advance the count.
    ''' </summary>
    Private Sub bw_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bw.DoWork
        Dim n As Integer = 0, sel As EventLog = e.Argument
        For Each x As EventLogEntry In sel.Entries
            n += 1

            If x.InstanceId = 10510 Then
                CType(sender, System.ComponentModel.BackgroundWorker).ReportProgress(n, New argdata(x.Index, x.EntryType, x.TimeWritten, x.Source, x.Message))
            Else
                CType(sender, System.ComponentModel.BackgroundWorker).ReportProgress(n, Nothing)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Runs on the UI thread once per reported entry. Entries without data are ignored here, and
    ''' the bar is moved only when LoadLog hid the title to show it.
    ''' </summary>
    Private Sub bw_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bw.ProgressChanged
        If Not e.UserState Is Nothing Then
            Dim dt As argdata = e.UserState
            Dim date_key As String

            If Not pnlFormTitle.Visible Then
                prg.Value = e.ProgressPercentage
            End If

            ' Every row is inserted at index 0, so the last entries read end up at the top. The
            ' image index comes from logstate.
            lv.Items.Insert(0, dt.key.ToString, "", logstate(dt.ico))
            lv.Items(0).SubItems.Add(generalFunc.DateFormat(dt.date, generalFunc.DateFormatType.FullDateTime, "Never"))
            lv.Items(0).SubItems.Add(dt.title)

            lv.Items(0).SubItems.Item(1).Tag = dt.date
            lv.Items(0).Tag = dt.msg

            ' Entries written on the same calendar day share one yyyyMMdd key and so one group.
            ' The group Tag keeps the plain short date, which lets the completion handler append a
            ' count without repeating it.
            date_key = Format(dt.date, "yyyyMMdd")
            If lv.Groups(date_key) Is Nothing Then
                lv.Groups.Add(date_key, generalFunc.DateFormat(dt.date, generalFunc.DateFormatType.ShortDate, "Never")).Tag = generalFunc.DateFormat(dt.date, generalFunc.DateFormatType.ShortDate, "Never")
            End If
            lv.Items(0).Group = lv.Groups(date_key)
        End If
    End Sub
    ''' <summary>
    ''' Each group header becomes its Tag plus a count, so a group holding 3 rows reads "&lt;short
    ''' date&gt; (3 Items)". Groups with no rows keep the plain date.
    ''' </summary>
    Private Sub bw_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw.RunWorkerCompleted
        If Not lv.Groups Is Nothing AndAlso lv.Groups.Count > 0 Then
            For Each g As ListViewGroup In lv.Groups
                If Not g.Items Is Nothing AndAlso g.Items.Count > 0 Then
                    g.Header = g.Tag & " (" & g.Items.Count & " Items)"
                End If
            Next
        End If
        ' Closes the BeginUpdate opened in LoadLog. Clear is enabled only when rows exist.
        lv.EndUpdate()
        If lv.Items.Count > 0 Then
            btnClear.Enabled = True
        Else
            btnClear.Enabled = False
        End If
        btnReload.Enabled = True
        btnShowHTMLReport.Enabled = True

        ' A hidden title means LoadLog showed the bar, so only then is the bar hidden and the
        ' title restored.
        If Not pnlFormTitle.Visible Then
            prg.Hide()
            pnlFormTitle.Visible = True
        End If

        If Not gen.setting.settingFunc.KeepEventLog Then
            noti.Show(ctrl.noti.ColorStyleType.Red, "Event log disable", "You must enable event log from setting to keep track AutoPost activity.", 5000, Nothing, True)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' The prompt quotes the current row count. In the event log view, EventLog.Clear empties the
    ''' whole Application log that el points to, not just this tool's entries; the list then
    ''' reloads.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        If dlg.dialog.MsgBox(String.Format("Are you sure to <b style='color:#a94442'>clear all</b> {0} log.", lv.Items.Count), MsgBoxStyle.Question + MsgBoxStyle.YesNo, Nothing, Nothing, False, Nothing, "Clear", Nothing, Nothing, ctrl.btn.ButtonStyle.Red, ctrl.btn.ButtonStyle.Gray, ctrl.btn.ButtonStyle.Gray, My.Resources.broom32) = Windows.Forms.DialogResult.Yes Then
            If HTMLReport Then
                Dim dbhtml As New db.db_html.collection
                dbhtml.DeleteAll(False)
            Else
                el.Clear()
            End If
            Call LoadLog()
        End If
    End Sub
    ''' <summary>
    ''' The button always names and shows the icon of the view it will switch to, not the one on
    ''' screen.
    ''' </summary>
    Private Sub btnShowHTMLReport_Click(sender As Object, e As EventArgs) Handles btnShowHTMLReport.Click
        HTMLReport = Not HTMLReport
        If HTMLReport Then
            btnShowHTMLReport.Image = My.Resources.action_log
            btnShowHTMLReport.Text = "Event Log"
        Else
            btnShowHTMLReport.Image = My.Resources.html
            btnShowHTMLReport.Text = "HTML Log"
        End If
        Call LoadLog()
    End Sub

    ''' <summary>
    ''' Fetches every stored HTML record and returns them newest date first. It returns Nothing when
    ''' the store gives Nothing or an empty list.
    ''' </summary>
    Private Shared Function LoadHTMLList(arg As Object) As List(Of db.db_html.item)
        Dim html As New db.db_html.collection()
        Dim result As List(Of db.db_html.item) = html.GetListOfData(Nothing, -1)

        If Not result Is Nothing AndAlso result.Count > 0 Then
            Return (From i As db.db_html.item In result Order By i.date Descending Select i).ToList
        End If

        Return Nothing
    End Function
    ''' <summary>
    ''' More than 100 records brings up a bar sized to the record count. Groups are cleared before
    ''' generalFunc.AddListViewItem builds the rows through ListViewItemByHTML, reports progress to
    ''' HTMLListProgress and finishes in HTMLListLoaded.
    ''' </summary>
    Private Sub ShowHTMLList(result As List(Of db.db_html.item))
        If Not result Is Nothing AndAlso result.Count > 0 Then
            If result.Count > 100 Then
                prg.Show(result.Count, 0, 0, Nothing, My.Resources.loading_small)
            End If

            lv.Groups.Clear()
            generalFunc.AddListViewItem(Of db.db_html.item)(lv, result, AddressOf ListViewItemByHTML, AddressOf HTMLListLoaded, False, AddressOf HTMLListProgress)
        Else
            ' With nothing to show, this ends the list update and restores the buttons as
            ' HTMLListLoaded would, but leaves Clear disabled.
            lv.EndUpdate()
            btnClear.Enabled = False
            btnReload.Enabled = True
            btnShowHTMLReport.Enabled = True
            prg.Hide()
            pnlFormTitle.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Builds one row for an HTML record. It is Shared, so it works only on the list passed in, and
    ''' it groups rows by day with the same yyyyMMdd keys as the event log path.
    ''' </summary>
    Private Shared Function ListViewItemByHTML(lv As ListView, i As db.db_html.item) As ListViewItem
        Dim lvItem As New ListViewItem
        Dim date_key As String

        lvItem.Name = i.key
        lvItem.SubItems.Add(generalFunc.DateFormat(i.date, generalFunc.DateFormatType.FullDateTime, "Never"))
        ' The Title column shows the record title in brackets, followed by its description with
        ' HTML removed.
        lvItem.SubItems.Add("[" & i.title & "] " & generalFunc.RemoveHTML(i.description) & "")
        lvItem.SubItems.Item(1).Tag = i.date

        date_key = Format(i.date, "yyyyMMdd")
        If lv.Groups(date_key) Is Nothing Then
            lv.Groups.Add(date_key, generalFunc.DateFormat(i.date, generalFunc.DateFormatType.ShortDate, "Never")).Tag = generalFunc.DateFormat(i.date, generalFunc.DateFormatType.ShortDate, "Never")
        End If
        lvItem.Group = lv.Groups(date_key)

        Return lvItem
    End Function
    ''' <summary>
    ''' Mirrors bw_RunWorkerCompleted for the HTML view. Here the bar is always hidden and no event
    ''' log setting notice is shown.
    ''' </summary>
    Private Sub HTMLListLoaded()
        If Not lv.Groups Is Nothing AndAlso lv.Groups.Count > 0 Then
            For Each g As ListViewGroup In lv.Groups
                If Not g.Items Is Nothing AndAlso g.Items.Count > 0 Then
                    g.Header = g.Tag & " (" & g.Items.Count & " Items)"
                End If
            Next
        End If
        lv.EndUpdate()
        If lv.Items.Count > 0 Then
            btnClear.Enabled = True
        Else
            btnClear.Enabled = False
        End If
        btnReload.Enabled = True
        btnShowHTMLReport.Enabled = True

        prg.Hide()
        pnlFormTitle.Visible = True
    End Sub
    Private Sub HTMLListProgress(index As Integer)
        prg.Value = index
    End Sub
End Class
