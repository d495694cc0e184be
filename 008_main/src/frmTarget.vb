Imports gen.general
Imports fb
Imports db
Imports dlg
Imports gen
Imports gen.setting
Imports main.service_guest

Partial Public Class frmTarget

#Region " Variable "

    ''' <summary>
    ''' Move Up, Move Down and Delete set this flag, and me_Deactivate reads it and clears it. A
    ''' changed row order is written to the database only when the form loses activation, not at the
    ''' moment a row moves. Sorting by a column header does not set it.
    ''' </summary>
    Private ItemPositionChanged As Boolean = False

#End Region

#Region " Data "

    ''' <summary>
    ''' Carries the dialog's ID, title and type into the background save in btnAdd_Click, so the
    ''' worker function reads no controls. The type holds the add dialog's combo box SelectedIndex
    ''' and is passed as it stands to the db_target.item constructor. Only the parameterless
    ''' constructor with an object initializer is used in this file.
    ''' </summary>
    Private Class argdata
        Public id As String
        Public name As String
        Public type As Integer
        Public Sub New()
        End Sub
        Public Sub New(ByVal _id As String, ByVal _name As String)
            id = _id
            name = _name
        End Sub
        Public Sub New(ByVal _id As String, ByVal _name As String, ByVal _type As Integer)
            id = _id
            name = _name
            type = _type
        End Sub
    End Class
    ''' <summary>
    ''' Pairs a target key with the active state decoded from that row's image index.
    ''' btnActiveDeactive_Click builds one per selected row on the UI thread, and its background
    ''' function writes the opposite state for each one.
    ''' </summary>
    Public Class argdata2
        Public id As String
        Public isactive As Boolean
        Public Sub New()
        End Sub
        Public Sub New(ByVal _id As String, ByVal _isactive As Boolean)
            id = _id
            isactive = _isactive
        End Sub
    End Class

#End Region

#Region " Loading "

    ''' <summary>
    ''' Sizes the borderless form to fill MAINFORM.MDIClient and installs a ColumnSorter, which
    ''' SortColumn depends on when a header is clicked.
    ''' </summary>
    Private Sub me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Width = MAINFORM.MDIClient.Width
        Me.Height = MAINFORM.MDIClient.Height
        Me.lv.ListViewItemSorter = New ColumnSorter()

    End Sub
    ''' <summary>
    ''' Clears the Tag that the designer sets to "0". FuncTimer runs SetCtrlA and LoadTarget one
    ''' tick later, after the form is first shown, instead of inside the Shown event itself.
    ''' </summary>
    Private Sub me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Me.Tag = Nothing
        FuncTimer(Sub()
                      SetCtrlA(Me.lv)
                      LoadTarget()
                  End Sub, 1)

    End Sub
    ''' <summary>
    ''' Makes the same column width call that LoadTarget makes after showing or hiding the Member
    ''' column, so a resize and a reload lay the columns out the same way.
    ''' </summary>
    Private Sub me_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ListViewColumnSize(Me.lv, 1, 120)

    End Sub

    ''' <summary>
    ''' Sorting is delegated to SortColumn and works with the ColumnSorter installed in me_Load. It
    ''' rearranges rows on screen only and does not mark the order for saving.
    ''' </summary>
    Private Sub lv_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lv.ColumnClick

        SortColumn(sender, e)

    End Sub
    ''' <summary>
    ''' Fills the list in two chained background jobs. The first loads target groups and creates or
    ''' renames ListView groups keyed by group key. The second runs only after that, so rows can
    ''' join a group by key. It loads the targets with their stored member counts and builds or
    ''' updates the rows through ListViewAddItems. Every button that depends on a selection stays
    ''' disabled until the last callback, which re-enables the reload buttons and replays
    ''' lv_SelectedIndexChanged. The method is Friend so other forms can call it, and Refresh simply
    ''' calls it again.
    ''' </summary>
    Friend Sub LoadTarget()

        'Show or hide member count
        If settingFunc.ShowMemberCount Then
            ' With Top docking, SendToBack makes btnRefresh dock first, which keeps it above
            ' Refresh Member at the top of the button stack.
            btnRefreshMember.Visible = True
            btnRefresh.SendToBack()
            ' Column 4 is Member. Setting its width to 0 hides it, but SubItems(4) still exists,
            ' so the member count code can keep writing to it without checking the setting.
            Me.lv.Columns(4).Width = 70
        Else
            btnRefreshMember.Visible = False
            Me.lv.Columns(4).Width = 0
        End If
        ListViewColumnSize(Me.lv, 1, 120)

        'Disabled button
        Me.btnRefresh.Enabled = False
        ' The buttons that need a selection are turned off while loading. The final callback calls
        ' lv_SelectedIndexChanged, which sets them again to match whatever is selected after the
        ' reload.
        Me.btnRefreshMember.Enabled = False
        Me.btnManageGroup.Enabled = False
        Me.btnEditNote.Enabled = False
        Me.btnDelete.Enabled = False
        Me.btnMoveUp.Enabled = False
        Me.btnMoveDown.Enabled = False
        Me.btnActiveDeactive.Enabled = False

        'Hiding form title
        Me.pnlFormTitle.Visible = False

        'Show progress
        Me.prg.Show(My.Resources.update_16)

        'Loading target to interface
        BGFunc(Of Object, List(Of db_grouptarget.item))(
            Function(argA As Object)
                ' Groups are ordered by their stored index, so the ListView groups are created in
                ' that order. When there are no groups the function returns Nothing and the UI
                ' step skips group handling entirely.
                Dim grouptargets As New db_grouptarget.collection(CURRENT_USER.email)
                Dim listgroup As List(Of db_grouptarget.item) = grouptargets.GetListOfData(Nothing, -1)
                If listgroup IsNot Nothing AndAlso listgroup.Count > 0 Then
                    Return (From i In listgroup Order By i.index Select i).ToList
                Else
                    Return Nothing
                End If
            End Function,
            Sub(resultA As List(Of db_grouptarget.item))
                If resultA IsNot Nothing AndAlso resultA.Count > 0 Then
                    For Each grp As db_grouptarget.item In resultA
                        ' Looking a group up by key gives Nothing when it is absent, so a reload
                        ' renames existing groups instead of adding duplicates. Tag keeps the bare
                        ' name because Header later gets a count suffix and is always rebuilt from
                        ' Tag. For example, Tag "Work" with 3 rows becomes the header "Work (3
                        ' Items)".
                        If Me.lv.Groups(grp.key) IsNot Nothing Then
                            Me.lv.Groups(grp.key).Header = grp.name
                            Me.lv.Groups(grp.key).Tag = grp.name
                        Else
                            Me.lv.Groups.Add(grp.key, grp.name).Tag = grp.name
                        End If
                    Next
                    WriteLog("frmTarget.LoadTarget", New WriteLogArg() {New WriteLogArg("Action", "Load target group from database"),
                                                                        New WriteLogArg("Target Group Count", Me.lv.Groups.Count)}, EventLogEntryType.Information)
                End If
                ' BeginUpdate is called only when the list starts empty. isbeginupdate records
                ' that fact, so the final callback calls EndUpdate only when it pairs with this
                ' BeginUpdate.
                Dim isbeginupdate As Boolean = False
                If Me.lv.Items.Count = 0 Then
                    Me.lv.BeginUpdate()
                    isbeginupdate = True
                End If
                BGFunc(Function(argB As Object)
                           Dim targets As New db_target.collection(CURRENT_USER.email)
                           Dim groupmembers As New db_groupmember.collection(CURRENT_USER.email)
                           Dim listtarget As List(Of db_target.item) = targets.GetListOfData(Nothing, -1)
                           If listtarget IsNot Nothing AndAlso listtarget.Count > 0 Then
                               ' A member record is loaded only for targets of type Group. Every
                               ' other target, and any group without a saved record, gets member
                               ' -1. Rows are ordered by the stored index, so a group with a saved
                               ' count of 1200 carries 1200 and a page carries -1.
                               Return listtarget.Select(Function(item) New With {.item = item, .member = If(item.type = db_target.item_type.Group, groupmembers.GetFile(item.key, False), Nothing)}) _
                                                .OrderBy(Function(a) a.item.index) _
                                                .Select(Function(a) New With {.item = a.item, .member = If(a.member IsNot Nothing, a.member.member, -1)}).ToList
                           Else
                               Return Nothing
                           End If
                       End Function,
                       Sub(resultB)
                           ' ListViewAddItems receives the data, a row builder, a per-row progress
                           ' callback and a completion callback. The row builder below defines the
                           ' five-column layout that btnAdd_Click repeats by hand for new rows.
                           ListViewAddItems(Me.lv, resultB,
                               Function(lvtarget, i)
                                   Dim lvitem As New ListViewItem
                                   ' Inactive targets are drawn in grey text.
                                   ' btnActiveDeactive_Click recolours rows the same way after it
                                   ' toggles them.
                                   If i.item.active Then
                                       lvitem.ForeColor = Color.FromKnownColor(KnownColor.WindowText)
                                   Else
                                       lvitem.ForeColor = Color.FromKnownColor(KnownColor.GrayText)
                                   End If
                                   ' The row Name holds the target key. Every handler maps a row
                                   ' back to its database record through GetFile(Name).
                                   ' GetMemberFromServer finds rows with lv.Items(key), and
                                   ' btnOpenLink_Click appends the Name to the link.
                                   lvitem.Name = i.item.key
                                   ' The type text in column 0 also serves as the group marker.
                                   ' GetMemberFromServer and GetMember select groups by comparing
                                   ' this text with "Group", so TargetTypeToString must keep
                                   ' returning exactly that string.
                                   lvitem.Text = TargetTypeToString(i.item.type)
                                   ' The image index encodes type, active state and problem state
                                   ' together. The toggle handler later decodes these from the
                                   ' index instead of reading the database again.
                                   lvitem.ImageIndex = TargetTypeToImageKey(i.item.type, i.item.active, i.item.problem())
                                   lvitem.SubItems.Add(i.item.name)
                                   ' The Note column shows either the note itself or "[view
                                   ' note]", depending on ShowNotes. The actual note is kept in
                                   ' SubItems(2).Tag, where btnEditNote_Click reads it. When the
                                   ' note is Nothing, both the text and the Tag show it as empty.
                                   lvitem.SubItems.Add(If(i.item.note IsNot Nothing, If(settingFunc.ShowNotes, i.item.note, "[view note]"), ""))
                                   lvitem.SubItems.Add(If(i.item.prefix IsNot Nothing, i.item.prefix, ""))
                                   ' The count is formatted with thousands separators, so 12345
                                   ' shows as "12,345". A value of -1 shows as blank. The raw
                                   ' number, including -1, goes into the Tag, and GetMember reads
                                   ' that Tag to decide whether a group still needs a count.
                                   lvitem.SubItems.Add(If(i.member > -1, Format(i.member, "#,##0"), ""))
                                   lvitem.SubItems(2).Tag = i.item.note
                                   lvitem.SubItems(4).Tag = i.member
                                   ' The group is looked up by key. If the first job created no
                                   ' group with that key, the lookup gives Nothing and the row is
                                   ' shown ungrouped.
                                   If i.item.group IsNot Nothing Then
                                       lvitem.Group = lvtarget.Groups(i.item.group)
                                   Else
                                       lvitem.Group = Nothing
                                   End If
                                   Return lvitem
                               End Function,
                               Sub(index As Integer)
                                   ' The progress bar advances per row only when more than 100
                                   ' rows load, which is the same threshold the bulk edit handlers
                                   ' use.
                                   If resultB.Count > 100 Then Me.prg.Value = index
                               End Sub,
                               Sub()
                                   ' Removes leftover rows past the new row count, working from
                                   ' the end so the remaining indices stay valid during removal.
                                   ' For example, with 10 rows shown and 7 loaded, it removes rows
                                   ' 9, 8 and 7.
                                   ' No target at all comes as Nothing, which leaves no row.
                                   Dim count As Integer = If(resultB IsNot Nothing, resultB.Count, 0)
                                   If count < Me.lv.Items.Count Then
                                       For itemindex As Integer = Me.lv.Items.Count - 1 To count Step -1
                                           Me.lv.Items(itemindex).Remove()
                                       Next
                                   End If
                                   ' Rebuilds each group header from its Tag and current row count
                                   ' once all rows are placed.
                                   If Me.lv.Groups IsNot Nothing AndAlso Me.lv.Groups.Count > 0 Then
                                       For Each lvgroup As ListViewGroup In Me.lv.Groups
                                           If lvgroup.Items IsNot Nothing AndAlso lvgroup.Items.Count > 0 Then lvgroup.Header = CStr(lvgroup.Tag) & " (" & lvgroup.Items.Count & " Items)"
                                       Next
                                   End If
                                   If isbeginupdate Then Me.lv.EndUpdate()
                                   ' LoadTarget hid the title at the start, so this restores it
                                   ' and hides the progress bar.
                                   If Not Me.pnlFormTitle.Visible Then
                                       Me.prg.Hide()
                                       Me.pnlFormTitle.Visible = True
                                   End If
                                   Me.btnClearAll.Enabled = True
                                   Me.btnRefresh.Enabled = True
                                   Me.btnRefreshMember.Enabled = True
                                   Me.noti.Hide()
                                   WriteLog("frmTarget.LoadTarget", New WriteLogArg() {New WriteLogArg("Action", "Load target from database"),
                                                                                       New WriteLogArg("Target Count", Me.lv.Items.Count)}, EventLogEntryType.Information)
                                   ' Calls the selection handler directly so the button states and
                                   ' the title counts match the reloaded list and its selection.
                                   lv_SelectedIndexChanged(Me.lv, New EventArgs())
                               End Sub)
                       End Sub, Nothing, Nothing)
            End Sub, Nothing, Nothing)

    End Sub
    ''' <summary>
    ''' These strings are shown in column 0 and also matched elsewhere. "Group" in particular must
    ''' stay the same, because the member count code selects rows by that text. Any other type gives
    ''' "Unknow".
    ''' </summary>
    Private Function TargetTypeToString(ByVal targetitemtype As fb.target.targetFunc.targettype) As String
        Select Case targetitemtype
            Case fb.target.targetFunc.targettype.Group : Return "Group"
            Case fb.target.targetFunc.targettype.Page : Return "Page"
            Case fb.target.targetFunc.targettype.OwnWall : Return "Own wall"
            Case Else : Return "Unknow"
        End Select
    End Function
    ''' <summary>
    ''' Returns an index into il, whose designer keys are: 0/1 group off/on, 2/3 own wall off/on,
    ''' 4/5 page off/on, 6/7 warning off/on. Active always gives an odd index. The problem flag only
    ''' changes group rows, moving them to the warning images. For example, an active group with a
    ''' problem gives 7 and an inactive page gives 4. An unknown type gives -1, meaning no image.
    ''' </summary>
    Private Function TargetTypeToImageKey(ByVal targetitemtype As fb.target.targetFunc.targettype, ByVal isactive As Boolean, ByVal isproblem As Boolean) As Integer
        If isactive Then
            Select Case targetitemtype
                Case fb.target.targetFunc.targettype.Group : If isproblem Then Return 7 Else Return 1
                Case fb.target.targetFunc.targettype.Page : Return 5
                Case fb.target.targetFunc.targettype.OwnWall : Return 3
                Case Else : Return -1
            End Select
        Else
            Select Case targetitemtype
                Case fb.target.targetFunc.targettype.Group : If isproblem Then Return 6 Else Return 0
                Case fb.target.targetFunc.targettype.Page : Return 4
                Case fb.target.targetFunc.targettype.OwnWall : Return 2
                Case Else : Return -1
            End Select
        End If
    End Function
    ''' <summary>
    ''' Decodes active state from the image index: odd indices are active, and everything else,
    ''' including -1, counts as inactive.
    ''' </summary>
    Private Function ImageKeyToIsActive(ByVal imagekey As Integer) As Boolean
        Select Case imagekey
            Case 1, 3, 5, 7 'Active
                Return True
            Case Else 'Deactive
                Return False
        End Select
    End Function
    ''' <summary>
    ''' Only group images can carry the problem state, so 6 and 7 mean a problem and every other
    ''' index does not.
    ''' </summary>
    Private Function ImageKeyToIsProblem(ByVal imagekey As Integer) As Boolean
        If ImageKeyToTargetType(imagekey) = db_target.item_type.Group Then
            Select Case imagekey
                Case 6, 7 'Deactive-Problem, Active-Problem
                    Return True
                Case Else
                    Return False
            End Select
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Decodes the target type from the image index. Any index not listed, including -1 for an
    ''' unknown type, is treated as OwnWall.
    ''' </summary>
    Private Function ImageKeyToTargetType(ByVal imagekey As Integer) As db_target.item_type
        Select Case imagekey
            Case 0, 1, 6, 7 : Return db_target.item_type.Group
            Case 4, 5 : Return db_target.item_type.Page
            Case Else : Return db_target.item_type.OwnWall
        End Select
    End Function

    ''' <summary>
    ''' Opens the import form only when NETWORKAVAIABLE is set. Otherwise it shows an error notice
    ''' that closes after 5000 ms.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImport.Click

        If NETWORKAVAIABLE Then
            MAINFORM.Launch(Of frmImportTarget)(MAINFORM.frmImportTarget, Nothing, False, False)
        Else
            noti.Show(ctrl.noti.ColorStyleType.Error, "Fail to connect server", "Please check your internet connection.", 5000, My.Resources.transmit_error, True)
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Shows the add dialog modally. A Retry result means the dialog asked for an import instead,
    ''' so it reruns the Import button, including its network check. OK saves the new target in the
    ''' background and appends its row at the end of the list.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddNew.Click

        Dim f As frmAddTarget
        ' The value from OverlayForm(MAINFORM) is disposed as soon as the dialog returns, before
        ' any save begins.
        Dim fp As Form = OverlayForm(MAINFORM)
        f = New frmAddTarget
        Dim dr As DialogResult = f.ShowDialog()
        fp.Dispose()
        If dr = Windows.Forms.DialogResult.Retry Then
            'Import again
            btnImport.PerformClick()
        ElseIf dr = Windows.Forms.DialogResult.OK Then
            ' The argdata argument is built from the dialog fields at the moment BGFunc is called,
            ' so the worker function receives plain values.
            BGFunc(Of argdata, db_target.item)(
                Function(arg As argdata)
                    Dim targets As New db_target.collection(CURRENT_USER.email)
                    ' The new target's index is the current target count, which places it last.
                    ' For example, with five targets indexed 0 to 4, the new one gets 5. The
                    ' dialog's combo box position is used directly as the type.
                    Return targets.SaveFile(New db_target.item(arg.type, arg.id, arg.name, targets.GetFileCount(Nothing)), False, False)
                End Function,
                Sub(result As db_target.item)
                    ' A Nothing result from SaveFile is logged as a failed add, and no row is
                    ' added.
                    If result IsNot Nothing Then
                        ' Builds the same five columns that LoadTarget builds. The image never
                        ' shows a problem. The note Tag is Nothing, and the member Tag is -1, the
                        ' "unknown count" value that GetMember treats as needing a read. The row
                        ' joins no group.
                        Me.lv.Items.Add(result.key, TargetTypeToString(result.type), TargetTypeToImageKey(result.type, result.active, False))
                        Me.lv.Items(Me.lv.Items.Count - 1).SubItems.Add(result.name)
                        Me.lv.Items(Me.lv.Items.Count - 1).SubItems.Add("").Tag = Nothing
                        Me.lv.Items(Me.lv.Items.Count - 1).SubItems.Add("")
                        Me.lv.Items(Me.lv.Items.Count - 1).SubItems.Add("").Tag = -1
                        WriteLog("frmTarget.btnAdd_Click", New WriteLogArg() {New WriteLogArg("Action", "Manual add target"),
                                                                              New WriteLogArg("Key", result.key),
                                                                              New WriteLogArg("Name", result.name),
                                                                              New WriteLogArg("Type", TargetTypeToString(result.type)),
                                                                              New WriteLogArg("Index", result.index)}, EventLogEntryType.SuccessAudit)
                    Else
                        WriteLog("frmTarget.btnAdd_Click", New WriteLogArg() {New WriteLogArg("Action", "Manual add target fail"),
                                                                              New WriteLogArg("Key", f.txtID.Text),
                                                                              New WriteLogArg("Name", f.txtTitle.Text),
                                                                              New WriteLogArg("Type", TargetTypeToString(f.cboType.SelectedIndex))}, EventLogEntryType.Error)
                    End If
                End Sub, New argdata With {.id = f.txtID.Text, .name = f.txtTitle.Text, .type = f.cboType.SelectedIndex}, Nothing)
        End If
        f.Dispose()

    End Sub
    ''' <summary>
    ''' Works only with a selection; the button is enabled only when rows are selected. The default
    ''' prefix is the common prefix text of all selected rows, or empty when they differ. For
    ''' example, "A","A" offers "A", while "A","B" offers "".
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEditPrefix.Click

        'Check prefix
        Dim prefix As String = Me.lv.SelectedItems(0).SubItems(3).Text
        For Each lvitem As ListViewItem In Me.lv.SelectedItems
            If prefix <> lvitem.SubItems(3).Text Then
                prefix = ""
                Exit For
            End If
        Next
        If prefix Is Nothing Then prefix = ""

        ' A Nothing result means the dialog was cancelled. Nothing is saved if the text is
        ' unchanged from the offered default.
        Dim newprefix As String = dialog.InputBox(Of String)(If(Me.lv.SelectedItems.Count = 1, String.Format("Set <b>prefix</b> for <b>{0}</b>.", Me.lv.SelectedItems(0).SubItems(1).Text), String.Format("Set <b>prefix</b> for <b>{0} selected target</b>.", Me.lv.SelectedItems.Count)), _
                                                  prefix.ToString, Nothing, False, 1, Nothing, Nothing, Nothing, Nothing, dialog.InputBoxType.Text, Nothing, Nothing, _
                                                  Windows.Forms.DialogResult.None, Nothing, Nothing, ctrl.btn.ButtonStyle.Primary, ctrl.btn.ButtonStyle.Normal)

        If newprefix IsNot Nothing Then
            If newprefix <> prefix Then
                'Show progress bar if many item
                If Me.lv.SelectedItems.Count > 100 Then
                    Me.pnlFormTitle.Visible = False
                    Me.prg.Show(My.Resources.bin)
                End If
                'Change target prefix
                Dim listkey As List(Of String) = (From i As ListViewItem In Me.lv.SelectedItems Select i.Name).ToList
                BGFunc(Of Object, Boolean)(
                    Function(arg As Object)
                        Dim targets As New db_target.collection(CURRENT_USER.email)
                        For Each key As String In listkey
                            ' Keys with no database record are skipped. Each found target is saved
                            ' on its own.
                            Dim target As db_target.item = targets.GetFile(key, False)
                            If target IsNot Nothing Then
                                target.prefix = newprefix
                                targets.SaveFile(target, False, False)
                            End If
                        Next
                        Return True
                    End Function,
                    Sub(result As Boolean)
                        ' After saving, the new prefix is written to the rows that are selected at
                        ' that moment. The progress bar is then hidden and the title shown,
                        ' whether or not it was hidden at the start.
                        For Each lvitem As ListViewItem In Me.lv.SelectedItems
                            lvitem.SubItems(3).Text = newprefix
                        Next
                        WriteLog("frmTarget.btnEdit_Click", New WriteLogArg() {New WriteLogArg("Action", "Change prefix"),
                                                                               New WriteLogArg("Prefix", newprefix),
                                                                               New WriteLogArg("Target Count", Me.lv.SelectedItems.Count),
                                                                               New WriteLogArg("Target", GetListViewItemName(Me.lv, 1, GetListViewItemNameType.Selected))}, EventLogEntryType.SuccessAudit)
                        Me.prg.Hide()
                        Me.pnlFormTitle.Visible = True
                    End Sub, Nothing, False)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Mirrors the prefix edit, but compares the real notes stored in SubItems(2).Tag rather than
    ''' the displayed text, which may only read "[view note]". Two rows with different notes, both
    ''' showing "[view note]", therefore offer an empty default.
    ''' </summary>
    Private Sub btnEditNote_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEditNote.Click

        'Check note
        Dim note As String = Me.lv.SelectedItems(0).SubItems(2).Tag
        For Each lvitem As ListViewItem In Me.lv.SelectedItems
            If note <> CStr(lvitem.SubItems(2).Tag) Then
                note = ""
                Exit For
            End If
        Next
        ' Rows with no note hold Nothing in the Tag. This turns a shared Nothing into an empty
        ' default so the comparison and the dialog receive a string.
        If note Is Nothing Then note = ""

        'Show note input
        Dim newnote As String = dialog.InputBox(Of String)(If(Me.lv.SelectedItems.Count = 1, String.Format("Set <b>note</b> for <b>{0}</b>.", Me.lv.SelectedItems(0).SubItems(1).Text), String.Format("Set <b>note</b> for <b>{0} selected target</b>.", Me.lv.SelectedItems.Count)), _
                                                  note.ToString, Nothing, False, 10, Nothing, Nothing, Nothing, Nothing, dialog.InputBoxType.Text, Nothing, Nothing, _
                                                  Windows.Forms.DialogResult.None, Nothing, Nothing, ctrl.btn.ButtonStyle.Primary, ctrl.btn.ButtonStyle.Normal)
        If newnote IsNot Nothing Then
            If newnote <> note Then
                'Show progress bar if many item
                If Me.lv.SelectedItems.Count > 100 Then
                    Me.pnlFormTitle.Visible = False
                    Me.prg.Show(My.Resources.pencil)
                End If
                'Save note to database
                Dim listkey As List(Of String) = (From i As ListViewItem In Me.lv.SelectedItems Select i.Name).ToList
                BGFunc(Of Object, Boolean)(
                    Function(arg As Object)
                        Dim targets As New db_target.collection(CURRENT_USER.email)
                        For Each key As String In listkey
                            Dim target As db_target.item = targets.GetFile(key, False)
                            If target IsNot Nothing Then
                                target.note = newnote
                                targets.SaveFile(target, False, False)
                            End If
                        Next
                        Return True
                    End Function,
                    Sub(result As Boolean)
                        For Each lvitem As ListViewItem In Me.lv.SelectedItems
                            ' The display follows ShowNotes, as in LoadTarget. The Tag keeps the
                            ' full note so the next edit offers the real text.
                            lvitem.SubItems(2).Text = If(settingFunc.ShowNotes, newnote, "[view note]")
                            lvitem.SubItems(2).Tag = newnote
                        Next
                        ' Line breaks are replaced with "<br/>" only in the log entry. The saved
                        ' note keeps them.
                        WriteLog("frmTarget.btnEditNote_Click", New WriteLogArg() {New WriteLogArg("Action", "Change note"),
                                                                                   New WriteLogArg("Note", Replace(newnote, vbCrLf, "<br/>")),
                                                                                   New WriteLogArg("Target Count", Me.lv.SelectedItems.Count),
                                                                                   New WriteLogArg("Target", GetListViewItemName(Me.lv, 1, GetListViewItemNameType.Selected))}, EventLogEntryType.SuccessAudit)
                        Me.prg.Hide()
                        Me.pnlFormTitle.Visible = True
                    End Sub, Nothing, False)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Loads the groups in the background, then offers a combo box with "Default" at position 0
    ''' followed by the group names in index order. The code reads groupindex and dr after the
    ''' dialog, so it relies on the dialog writing the chosen position and the pressed button into
    ''' them.
    ''' </summary>
    Private Sub btnManageGroup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnManageGroup.Click

        Dim groupindex As Integer = 0
        Dim dr As DialogResult
        BGFunc(Of Object, List(Of db_grouptarget.item))(
            Function(arg As Object)
                Dim grouptargets As New db_grouptarget.collection(CURRENT_USER.email)
                Return grouptargets.GetListOfData(Nothing, -1)
            End Function,
            Sub(result As List(Of db_grouptarget.item))
                Dim listgroup As List(Of db_grouptarget.item) = result
                Dim listgroupname As New List(Of String)
                listgroupname.Add("Default")
                ' For example, with groups "Work" at index 0 and "Fun" at index 1, the choices are
                ' Default, Work, Fun. Choosing position 2 maps back to the second sorted group,
                ' "Fun".
                If result IsNot Nothing AndAlso result.Count > 0 Then listgroupname.AddRange((From i In listgroup Order By i.index Select i.name).ToList)
                dialog.InputBox(Of Integer)(If(Me.lv.SelectedItems.Count = 1, String.Format("Set <b>group</b> for <b>{0}</b>.", Me.lv.SelectedItems(0).SubItems(1).Text), String.Format("Set <b>group</b> for <b>{0} selected target</b>.", Me.lv.SelectedItems.Count)), _
                                            groupindex, "Set Target Group", True, 1, 0, 0, listgroupname, Nothing, dialog.InputBoxType.ComboBox, Nothing, "Manage group", _
                                            dr, Nothing, Nothing, ctrl.btn.ButtonStyle.Primary, ctrl.btn.ButtonStyle.Normal)
                ' Retry comes from the dialog's "Manage group" button. It opens frmManageGroup and
                ' then sets its mysender to this form, after Launch.
                If dr = Windows.Forms.DialogResult.Retry Then
                    MAINFORM.Launch(Of frmManageGroup)(MAINFORM.frmManageGroup, Nothing, False, False)
                    MAINFORM.frmManageGroup.mysender = Me
                ElseIf dr = Windows.Forms.DialogResult.OK Then
                    Dim groupkey As String = Nothing
                    ' Position 0 leaves groupkey as Nothing, which means ungrouped. Any other
                    ' position is mapped through a list sorted the same way as the combo box
                    ' names, minus one for the "Default" entry.
                    If groupindex > 0 Then
                        Dim listsortedgroup As List(Of db_grouptarget.item) = (From i In listgroup Order By i.index Select i).ToList
                        groupkey = listsortedgroup(groupindex - 1).key
                    End If
                    BGFunc(Of List(Of String), Boolean)(
                        Function(arg2 As List(Of String))
                            Dim targets As New db_target.collection(CURRENT_USER.email)
                            For Each key As String In arg2
                                Dim target As db_target.item = targets.GetFile(key, False)
                                ' Only targets whose group actually changes are saved again.
                                If target IsNot Nothing AndAlso target.group <> groupkey Then
                                    target.group = groupkey
                                    targets.SaveFile(target, False, False)
                                End If
                            Next
                            Return True
                        End Function,
                        Sub(result2 As Boolean)
                            ' Moves the selected rows into the ListView group with that key, or
                            ' out of any group for Default, and then rebuilds the headers the same
                            ' way LoadTarget does.
                            If groupkey IsNot Nothing Then
                                For Each lvitem As ListViewItem In Me.lv.SelectedItems
                                    lvitem.Group = Me.lv.Groups(groupkey)
                                Next
                            Else
                                For Each lvitem As ListViewItem In Me.lv.SelectedItems
                                    lvitem.Group = Nothing
                                Next
                            End If
                            If Me.lv.Groups IsNot Nothing AndAlso Me.lv.Groups.Count > 0 Then
                                For Each lvgroup As ListViewGroup In Me.lv.Groups
                                    If lvgroup.Items IsNot Nothing AndAlso lvgroup.Items.Count > 0 Then lvgroup.Header = CStr(lvgroup.Tag) & " (" & lvgroup.Items.Count & " Items)"
                                Next
                            End If
                        End Sub, (From i As ListViewItem In Me.lv.SelectedItems Select i.Name).ToList, False)
                End If
            End Sub, Nothing, Nothing)

    End Sub
    ''' <summary>
    ''' Asks for confirmation, then deletes the selected keys in the background. Afterwards it
    ''' removes their rows, marks the order as changed, refreshes the title and removes the deleted
    ''' keys from schedules.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Dim r As DialogResult = dialog.MsgBox(If(Me.lv.SelectedItems.Count = 1, String.Format("Are you sure to <b style='color:#a94442'>delete</b> target <b>{0}</b>.", Me.lv.SelectedItems(0).SubItems(1).Text), String.Format("Are you sure to <b style='color:#a94442'>delete</b> <b>{0} selected target</b>.", Me.lv.SelectedItems.Count)), _
                                              MsgBoxStyle.YesNo + MsgBoxStyle.Question, Nothing, Nothing, False, Nothing, "Delete", Nothing, Nothing, _
                                              ctrl.btn.ButtonStyle.Danger, ctrl.btn.ButtonStyle.Normal, ctrl.btn.ButtonStyle.Normal, My.Resources.bin32)
        If Not r = Windows.Forms.DialogResult.Yes Then Exit Sub
        'Show progress bar if many item
        If Me.lv.SelectedItems.Count > 100 Then
            Me.pnlFormTitle.Visible = False
            Me.prg.Show(My.Resources.bin)
        End If
        'Delete target
        Dim listkey As List(Of String) = (From j As ListViewItem In Me.lv.SelectedItems Select j.Name).ToList
        BGFunc(Of Object, Boolean)(
            Function(arg As Object)
                Dim targets As New db_target.collection(CURRENT_USER.email)
                For Each key As String In listkey
                    targets.DeleteFile(key)
                Next
                Return True
            End Function,
            Sub(result As Boolean)
                WriteLog("frmTarget.btnDelete_Click", New WriteLogArg() {New WriteLogArg("Action", "Delete selected target"),
                                                                         New WriteLogArg("Target Count", Me.lv.SelectedItems.Count),
                                                                         New WriteLogArg("Target", GetListViewItemName(Me.lv, 1, GetListViewItemNameType.Selected))}, EventLogEntryType.SuccessAudit)
                Me.lv.BeginUpdate()
                For Each key As String In listkey
                    Me.lv.Items.RemoveByKey(key)
                Next
                Me.lv.EndUpdate()
                ' Setting the flag makes me_Deactivate renumber the remaining targets from 0,
                ' which closes the gaps in the index sequence left by the deleted rows.
                Me.ItemPositionChanged = True
                Me.prg.Hide()
                Me.pnlFormTitle.Visible = True
                FormTitleUpdate("Target", Me.lv)
                CleanUpSchedule()
            End Sub, Nothing, False)

    End Sub
    ''' <summary>
    ''' Runs only while MAINFORM.frmSchedule exists. Each schedule whose target list holds a key
    ''' that no longer exists is saved with only the surviving keys. For example, targets {A,B,C}
    ''' with B deleted become {A,C}. EnableRaisingEvents on frmSchedule.wtch is switched off before
    ''' the saves and back on when nothing changed. If anything changed, the schedule form is
    ''' closed, disposed and set to Nothing.
    ''' </summary>
    Private Sub CleanUpSchedule()

        'Cleanup schedule
        If MAINFORM.frmSchedule IsNot Nothing Then
            Dim targets As New db_target.collection(CURRENT_USER.email)
            Dim schedules As New db_schedule.collection(CURRENT_USER.email)
            Dim listschedule As List(Of db_schedule.item) = schedules.GetListOfData(Nothing, -1)
            If listschedule IsNot Nothing AndAlso listschedule.Count > 0 Then
                MAINFORM.frmSchedule.wtch.EnableRaisingEvents = False
                BGFunc(Of Object, Boolean)(
                    Function(arg As Object)
                        Dim ischanged As Boolean = False
                        For Each schedule As db_schedule.item In listschedule
                            If schedule.target IsNot Nothing AndAlso schedule.target.Count > 0 Then
                                ' The list is rebuilt and saved only when at least one key fails
                                ' IsExists, so schedules that are already consistent are not
                                ' written again.
                                If (From a In schedule.target Where Not targets.IsExists(a) Select a).FirstOrDefault IsNot Nothing Then
                                    schedule.target = (From a In schedule.target Where targets.IsExists(a) Select a).ToList
                                    schedule = schedules.SaveFile(schedule, False, False)
                                    ischanged = True
                                End If
                            End If
                        Next
                        Return ischanged
                    End Function,
                    Sub(result As Boolean)
                        If result Then
                            MAINFORM.frmSchedule.Close()
                            MAINFORM.frmSchedule.Dispose()
                            MAINFORM.frmSchedule = Nothing
                        ElseIf MAINFORM.frmSchedule IsNot Nothing Then
                            MAINFORM.frmSchedule.wtch.EnableRaisingEvents = True
                        End If
                    End Sub, Nothing, False)
            End If
        End If

    End Sub
    ''' <summary>
    ''' After confirming with the current row count, deletes every target in the background. It then
    ''' clears the list, disables every button that needs a row, including Clear All itself, and
    ''' cleans the schedules. The title is refreshed on both branches.
    ''' </summary>
    Private Sub btnClearAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearAll.Click

        If dialog.MsgBox(String.Format("Are you sure to <b style='color:#a94442'>clear all</b> {0} target.", Me.lv.Items.Count), _
                         MsgBoxStyle.YesNo + MsgBoxStyle.Question, Nothing, Nothing, False, Nothing, "Clear", Nothing, Nothing, _
                         ctrl.btn.ButtonStyle.Danger, ctrl.btn.ButtonStyle.Normal, ctrl.btn.ButtonStyle.Normal, My.Resources.broom32) = Windows.Forms.DialogResult.Yes Then

            'Cleanup target
            BGFunc(Of Object, Boolean)(
                Function(arg As Object)
                    Dim targets As New db_target.collection(CURRENT_USER.email)
                    targets.DeleteAll(False)
                    Return True
                End Function,
                Sub(result As Boolean)
                    If result Then
                        WriteLog("frmTarget.btnClearAll_Click", New WriteLogArg() {New WriteLogArg("Action", "Delete all target"),
                                                                                   New WriteLogArg("Target Count", Me.lv.Items.Count)}, EventLogEntryType.SuccessAudit)
                        Me.lv.Items.Clear()
                        Me.lblFormTitle.Text = "Target [No Item Loaded]"
                        btnActiveDeactive.Enabled = False
                        btnMoveUp.Enabled = False
                        btnMoveDown.Enabled = False
                        btnDelete.Enabled = False
                        btnEditNote.Enabled = False
                        btnEditPrefix.Enabled = False
                        btnManageGroup.Enabled = False
                        btnOpenLink.Enabled = False
                        btnClearAll.Enabled = False
                        CleanUpSchedule()
                    Else
                        WriteLog("frmTarget.btnClearAll_Click", "Fail delete all target", EventLogEntryType.Error)
                    End If
                    FormTitleUpdate("Target", Me.lv)
                End Sub, Nothing, False)

        End If

    End Sub

    ''' <summary>
    ''' A left double-click on the Note column (index 2) opens the note edit. On the Prefix column
    ''' (index 3) it opens the prefix edit. A double-click elsewhere, or with no selection, does
    ''' nothing.
    ''' </summary>
    Private Sub lv_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lv.MouseDoubleClick

        If e.Button = Windows.Forms.MouseButtons.Left Then
            If Me.lv.SelectedItems.Count > 0 Then
                Dim _myLV As ListView = sender
                If IsOnColumn(_myLV, e, 2) Then
                    btnEditNote.PerformClick()
                ElseIf IsOnColumn(_myLV, e, 3) Then
                    btnEditPrefix.PerformClick()
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Enables the row actions when something is selected. Open In Browser works only for a single
    ''' row. Move Up and Move Down are judged by the first and last selected rows, which relies on
    ''' SelectedItems being in list order. For example, with rows 0 to 4 and rows 2 and 4 selected,
    ''' Up is enabled and Down is disabled.
    ''' </summary>
    Private Sub lv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.SelectedIndexChanged

        If lv.SelectedItems IsNot Nothing AndAlso lv.SelectedItems.Count > 0 Then
            btnActiveDeactive.Enabled = True
            btnDelete.Enabled = True
            btnEditNote.Enabled = True
            btnEditPrefix.Enabled = True
            btnManageGroup.Enabled = True
            If Me.lv.SelectedItems.Count > 1 Then
                btnOpenLink.Enabled = False
            Else
                btnOpenLink.Enabled = True
            End If

            If lv.SelectedItems(0).Index = 0 Then
                btnMoveUp.Enabled = False
            Else
                btnMoveUp.Enabled = True
            End If

            ' Disabling Move Down when the last selected row is the last row is what keeps the
            ' insert position in btnMoveDown_Click within the list.
            If Me.lv.SelectedItems(Me.lv.SelectedItems.Count - 1).Index = Me.lv.Items.Count - 1 Then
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
            btnEditPrefix.Enabled = False
            btnManageGroup.Enabled = False
            btnOpenLink.Enabled = False
        End If
        FormTitleUpdate(title:="Target", lv:=lv)

    End Sub
    ''' <summary>
    ''' For example, 12 rows with 3 selected give "Target [12 Item Loaded | 3 Item Selected]". With
    ''' nothing selected it shows only the loaded count, and an empty list gives "Target [No Item
    ''' Loaded]".
    ''' </summary>
    Private Sub FormTitleUpdate(ByVal title As String, ByVal lv As ListView)

        ' ============================================================== this is form title info
        If lv.Items IsNot Nothing AndAlso lv.Items.Count > 0 Then
            If lv.SelectedItems IsNot Nothing AndAlso lv.SelectedItems.Count > 0 Then
                Me.lblFormTitle.Text = title & " [" & lv.Items.Count & " Item Loaded | " & lv.SelectedItems.Count & " Item Selected]"
            Else
                Me.lblFormTitle.Text = title & " [" & lv.Items.Count & " Item Loaded]"
            End If
        Else
            Me.lblFormTitle.Text = title & " [No Item Loaded]"
        End If
        ' ==============================================================

    End Sub
    ''' <summary>
    ''' Flips each selected target separately rather than setting one state for all of them. A mixed
    ''' selection of one active and one inactive target ends up with their states swapped. The
    ''' current state of each row is read from its image index, not from the database.
    ''' </summary>
    Private Sub btnActiveDeactive_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnActiveDeactive.Click

        'Toggle selected target active state
        'Show progress bar if many item
        If Me.lv.SelectedItems.Count > 100 Then
            Me.pnlFormTitle.Visible = False
            Me.prg.Show(My.Resources.check_16_activedeactive)
        End If
        'Active or deactive target
        Dim listtarget As List(Of argdata2) = (From j As ListViewItem In Me.lv.SelectedItems Select New argdata2(j.Name, ImageKeyToIsActive(j.ImageIndex))).ToList
        BGFunc(Of Object, Boolean)(
            Function(arg As Object)
                Dim targets As New db_target.collection(CURRENT_USER.email)
                For Each targetdata As argdata2 In listtarget
                    Dim target As db_target.item = targets.GetFile(targetdata.id, False)
                    If target IsNot Nothing Then
                        target.active = Not targetdata.isactive
                        targets.SaveFile(target, False, False)
                    End If
                Next
                Return True
            End Function,
            Sub(result As Boolean)
                For Each lvitem As ListViewItem In Me.lv.SelectedItems
                    ' Rebuilds the image from the decoded type, the flipped active state and the
                    ' kept problem flag. For example, 7 (active group with a problem) becomes 6,
                    ' so the warning icon stays.
                    lvitem.ImageIndex = TargetTypeToImageKey(ImageKeyToTargetType(lvitem.ImageIndex), Not ImageKeyToIsActive(lvitem.ImageIndex), ImageKeyToIsProblem(lvitem.ImageIndex))
                    ' The text colour is set from the new image, so it always matches the state
                    ' just written.
                    If ImageKeyToIsActive(lvitem.ImageIndex) Then
                        lvitem.ForeColor = Color.FromKnownColor(KnownColor.WindowText)
                    Else
                        lvitem.ForeColor = Color.FromKnownColor(KnownColor.GrayText)
                    End If
                Next
                WriteLog("frmTarget.btnActiveDeactive_Click", New WriteLogArg() {New WriteLogArg("Action", "Active or deactive selected target"),
                                                                                 New WriteLogArg("Target Count", Me.lv.SelectedItems.Count),
                                                                                 New WriteLogArg("Target", GetListViewItemName(Me.lv, 1, GetListViewItemNameType.Selected))}, EventLogEntryType.SuccessAudit)
                Me.prg.Hide()
                Me.pnlFormTitle.Visible = True
            End Sub, Nothing, False)

    End Sub
    ''' <summary>
    ''' The link is FBURL(FBurltype.Facebook, True) followed by the first selected row's key. The
    ''' button is enabled only for a single selected row.
    ''' </summary>
    Private Sub btnOpenLink_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpenLink.Click

        OpenInDefaultBrowser(FBURL(FBurltype.Facebook, True) & Me.lv.SelectedItems(0).Name)

    End Sub

    ''' <summary>
    ''' Inserts a copy of each selected row one place higher and then removes the original, which
    ''' has shifted down by one. For example, with rows A,B,C and C selected, the copy gives
    ''' A,C',B,C and the removal leaves A,C',B; with a column sort on, the sort places the copy.
    ''' The copy's Name is set again because every handler
    ''' finds the database record by Name. The button is enabled only when the first selected row is
    ''' not at index 0.
    ''' </summary>
    Private Sub btnMoveUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMoveUp.Click

        Me.lv.BeginUpdate()
        For Each itm As ListViewItem In Me.lv.SelectedItems
            Dim _idx As Integer = itm.Index
            Dim _name As String = itm.Name
            Dim _copy As ListViewItem = Me.lv.Items.Insert(_idx - 1, CType(itm.Clone, ListViewItem))
            itm.Remove()

            _copy.Name = _name
            _copy.Selected = True
        Next
        Me.lv.EndUpdate()
        Me.ItemPositionChanged = True

    End Sub
    ''' <summary>
    ''' Walks the selection from last to first so rows lower down move before the rows above them.
    ''' The copy goes to position _idx+2 because the original still occupies _idx, and removing the
    ''' original then leaves the copy at _idx+1. For example, with A,B,C and A selected, the copy
    ''' gives B after A,B,A',C and the removal leaves B,A',C. The original is kept in a variable
    ''' and removed by reference, wherever a column sort has put the copy.
    ''' </summary>
    Private Sub btnMoveDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMoveDown.Click

        Me.lv.BeginUpdate()
        For i As Integer = Me.lv.SelectedItems.Count - 1 To 0 Step -1
            Dim _itm As ListViewItem = Me.lv.SelectedItems(i)
            Dim _idx As Integer = Me.lv.SelectedItems(i).Index
            Dim _name As String = Me.lv.SelectedItems(i).Name
            Dim _copy As ListViewItem = Me.lv.Items.Insert(_idx + 2, CType(_itm.Clone, ListViewItem))
            _copy.Name = _name
            _copy.Selected = True
            _itm.Remove()
        Next
        Me.lv.EndUpdate()
        Me.ItemPositionChanged = True

    End Sub

    ''' <summary>
    ''' Writes the current row order back as target indices, counting from 0, but only when a move
    ''' or a delete set the flag. Keys that no longer exist in the database are skipped without
    ''' using up a number, and only targets whose index changes are saved. For example, rows B,A,C
    ''' stored as 1,0,2 save B as 0 and A as 1, and leave C alone.
    ''' </summary>
    Private Sub me_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate

        'Update target order
        If Me.ItemPositionChanged Then
            ' The flag is cleared before the background save starts, so another change made while
            ' it runs sets it again for the next deactivation.
            Me.ItemPositionChanged = False
            Dim listkey As List(Of String) = (From item As ListViewItem In Me.lv.Items Select item.Name).ToList
            BGFunc(Of Object, Boolean)(
                Function(arg As Object)
                    Dim targets As New db_target.collection(CURRENT_USER.email)
                    Dim index As Integer = -1
                    For Each key As String In listkey
                        Dim target As db_target.item = targets.GetFile(key, False)
                        If target IsNot Nothing Then
                            index = index + 1
                            If target.index <> index Then
                                target.index = index
                                target = targets.SaveFile(target, False, False)
                            End If
                        End If
                    Next
                    Return True
                End Function,
                Sub(result As Boolean)
                    WriteLog("frmTarget.me_Deactivate", "Adjust target index", EventLogEntryType.SuccessAudit)
                End Sub, Nothing, False)
        End If

    End Sub
    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.Click

        LoadTarget()

    End Sub
    ''' <summary>
    ''' After confirmation, runs in two phases. First GetMemberFromServer applies the stored counts
    ''' from the service. Then GetMember visits every row with forceread True, reading a live count
    ''' through wb for each group. The title and both refresh buttons are restored only in the last
    ''' callback.
    ''' </summary>
    Private Sub btnRefreshMember_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshMember.Click

        If dialog.MsgBox("Refreshing member count maybe <b>take more time</b> dependent on your group count." & vbCrLf & "<br/>" & vbCrLf & "<br/>Do you like to continue?", _
                         MsgBoxStyle.YesNo + MsgBoxStyle.Question, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing, _
                         ctrl.btn.ButtonStyle.Primary, ctrl.btn.ButtonStyle.Normal, ctrl.btn.ButtonStyle.Normal, Nothing) = Windows.Forms.DialogResult.Yes Then
            Me.pnlFormTitle.Visible = False
            Me.btnRefresh.Enabled = False
            Me.btnRefreshMember.Enabled = False
            Me.prg.Show(My.Resources.inbox_download)
            GetMemberFromServer(Sub()
                                    ' The progress bar is shown again with the row count as its
                                    ' first argument. GetMember then sets Value to index + 1 for
                                    ' each row it visits.
                                    Me.prg.Show(Me.lv.Items.Count, 0, 0, Nothing, My.Resources.refreshgroup)
                                    GetMember(Me.wb, Me.prg, 0, Sub()
                                                                    Me.pnlFormTitle.Visible = True
                                                                    Me.btnRefresh.Enabled = True
                                                                    Me.btnRefreshMember.Enabled = True
                                                                End Sub, True)
                                End Sub)
        End If

    End Sub
    ''' <summary>
    ''' Collects the keys of rows whose type text is "Group", asks the guest SOAP service for their
    ''' counts, saves each returned count locally, and writes it into the Member column. Any
    ''' exception makes the worker return Nothing. Every branch, including no rows and no groups,
    ''' ends by invoking callback, so the caller's chain always continues.
    ''' </summary>
    Private Sub GetMemberFromServer(ByVal callback As Action)

        If Me.lv.Items IsNot Nothing AndAlso Me.lv.Items.Count > 0 Then
            Dim alllistgroup As List(Of String) = (From i As ListViewItem In Me.lv.Items Where i.SubItems(0).Text = "Group" Select i.Name).ToList
            If alllistgroup IsNot Nothing AndAlso alllistgroup.Count > 0 Then
                BGFunc(Of List(Of String), TargetMemberCountData())(
                    Function(arg As List(Of String))
                        Try
                            Dim client As New guestSoapClient
                            Dim listid As New ArrayOfString
                            listid.AddRange(arg)
                            Dim listmember As TargetMemberCountData() = client.GetMemberCount(listid)
                            If listmember IsNot Nothing AndAlso listmember.Count > 0 Then
                                Dim groupmembers As New db_groupmember.collection(CURRENT_USER.email)
                                For Each data As TargetMemberCountData In listmember
                                    Dim groupmember As New db_groupmember.item(data.key, data.member)
                                    groupmember = groupmembers.SaveFile(groupmember, False, False)
                                Next
                            End If
                            Return listmember
                        Catch ex As Exception
                            Return Nothing
                        End Try
                    End Function,
                    Sub(result As TargetMemberCountData())
                        If result IsNot Nothing AndAlso result.Count > 0 Then
                            For Each data As TargetMemberCountData In result
                                ' Rows are found by target key through the row Name. Both the
                                ' formatted text and the raw Tag are updated, in the same way
                                ' LoadTarget sets them.
                                Me.lv.Items(data.key).SubItems(4).Text = Format(data.member, "#,##0")
                                Me.lv.Items(data.key).SubItems(4).Tag = data.member
                            Next
                            callback.Invoke()
                        Else
                            callback.Invoke()
                        End If
                    End Sub, alllistgroup, Nothing)
            Else
                callback.Invoke()
            End If
        Else
            callback.Invoke()
        End If

    End Sub
    ''' <summary>
    ''' Walks the rows one at a time by calling itself. For a group row that still needs a count,
    ''' the next step starts only from inside the count callback, so reads run one after another and
    ''' never in parallel. Other rows advance at once. Past the last row it resets and hides fp and
    ''' then runs callback.
    ''' </summary>
    Private Sub GetMember(ByVal wb As WebBrowser, ByVal fp As ctrl.prg, ByVal index As Integer, ByVal callback As Action, ByVal forceread As Boolean)

        If index < Me.lv.Items.Count Then
            fp.Value = index + 1
            If Me.lv.Items(index).SubItems(0).Text = "Group" Then
                ' Without forceread, only rows whose Tag is not a positive count are read, such as
                ' -1 (unknown) or 0. The one call in this file always passes True, so every group
                ' is read.
                If forceread OrElse Not CInt(Me.lv.Items(index).SubItems(4).Tag) > 0 Then
                    GetMember(wb, Me.lv.Items(index).Name, Sub(membercount As Integer)
                                                               ' A count of -1 means the read failed. The row then
                                                               ' keeps its previous value and the walk still moves
                                                               ' on.
                                                               If membercount > -1 Then
                                                                   Me.lv.Items(index).SubItems(4).Text = Format(membercount, "#,##0")
                                                                   Me.lv.Items(index).SubItems(4).Tag = membercount
                                                               End If
                                                               index = index + 1
                                                               GetMember(wb, fp, index, callback, forceread)
                                                           End Sub, forceread)
                Else
                    index = index + 1
                    GetMember(wb, fp, index, callback, forceread)
                End If
            Else
                index = index + 1
                GetMember(wb, fp, index, callback, forceread)
            End If
        Else
            fp.Value = 0
            fp.Hide()
            callback.Invoke()
        End If

    End Sub
    ''' <summary>
    ''' With forceread, reads a live count through fb.target.targetFunc.GetMember with wb. A
    ''' successful count is saved locally and sent to the service in a background job whose result
    ''' is not waited for. Without forceread, a stored record is used when one exists, and otherwise
    ''' it falls back to a live read. callback always receives the count, and that includes -1.
    ''' </summary>
    Private Sub GetMember(ByVal wb As WebBrowser, ByVal id As String, ByVal callback As Action(Of Integer), ByVal forceread As Boolean)

        Dim groupmembers As New db_groupmember.collection(CURRENT_USER.email)
        Dim groupmember As db_groupmember.item
        If forceread Then
            fb.target.targetFunc.GetMember(wb, id, Sub(membercount As Integer)
                                                       If membercount > -1 Then
                                                           BGFunc(Of Object, Boolean)(Function(arg As Object)
                                                                                          groupmember = New db_groupmember.item(id, membercount)
                                                                                          groupmembers.SaveFile(groupmember, False, False)
                                                                                          Dim client As New guestSoapClient
                                                                                          Return client.SetMemberCount(id, membercount)
                                                                                      End Function, Nothing, Nothing, False)
                                                       End If
                                                       callback.Invoke(membercount)
                                                   End Sub)
        Else
            If groupmembers.IsExists(id) Then
                groupmember = groupmembers.GetFile(id, False)
                If groupmember IsNot Nothing Then
                    callback.Invoke(groupmember.member)
                Else
                    GetMember(wb, id, callback, True)
                End If
            Else
                GetMember(wb, id, callback, True)
            End If
        End If

    End Sub

#End Region

End Class
