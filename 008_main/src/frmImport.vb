Imports gen.general
Imports System.Collections.Generic
Imports gen.setting

''' <summary>
''' Lets the user pick saved adverts or posting targets to add to the schedule editor that opened
''' it. Before the form is shown, importfrom and mysender must be set, because LoadItem reads both
''' once Shown fires. LoadItem reads the current user's records, orders them by index, and lists
''' only those whose key is not already an item name in the editor's matching list. Checking rows
''' enables Import Selected and updates the title counts, and the All checkbox checks or unchecks
''' either every row or only the highlighted rows. The caller reads the outcome from DialogResult:
''' OK means import the checked rows, Yes means import all rows, Cancel means do nothing.
''' </summary>
Public Class frmImport
    ''' <summary>
    ''' Picks which records LoadItem queries and which branch fills the list. It also decides
    ''' whether the Member column can be shown.
    ''' </summary>
    Friend importfrom As importfromtype
    ''' <summary>
    ''' Editor whose lvAds or lvTarget item keys mark entries as already scheduled, so LoadItem
    ''' leaves them out of this list.
    ''' </summary>
    Friend mysender As frmScheduleEditor
    Friend Enum importfromtype
        ads
        target
    End Enum
    ''' <summary>
    ''' Carries the ads query result from the data step of LoadItem to its fill step. Each list is
    ''' Nothing when the query returned nothing, not an empty list.
    ''' </summary>
    Class importadsresult
        Public item As List(Of db.db_ads.item)
        Public group As List(Of db.db_groupads.item)
        Public Sub New()

        End Sub
        Public Sub New(ByVal _item As List(Of db.db_ads.item), ByVal _group As List(Of db.db_groupads.item))
            item = _item
            group = _group
        End Sub
    End Class
    ''' <summary>
    ''' Pairs a target with its group member count. The count is -1 when the target is not a group
    ''' or has no member record.
    ''' </summary>
    Class importtargetitemresult
        Public item As db.db_target.item
        Public member As Integer
        Public Sub New()

        End Sub
        Public Sub New(ByVal _item As db.db_target.item, ByVal _member As Integer)
            item = _item
            member = _member
        End Sub
    End Class
    ''' <summary>
    ''' Carries the target query result between the two steps of LoadItem. An empty query result is
    ''' stored as Nothing.
    ''' </summary>
    Class importtargetresult
        Public item As List(Of importtargetitemresult)
        Public group As List(Of db.db_grouptarget.item)
        Public Sub New()

        End Sub
        Public Sub New(ByVal _item As List(Of importtargetitemresult), ByVal _group As List(Of db.db_grouptarget.item))
            item = _item
            group = _group
        End Sub
    End Class
    Private Sub me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Column clicks are routed to generalFunc.SortColumn, which works with this sorter.
        lv.ListViewItemSorter = New gen.ColumnSorter
    End Sub

    Private Sub me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The designer sets Tag to "0", and it is cleared here once the form is on screen.
        Me.Tag = Nothing
        ' The list is filled from this callback after the form has been shown.
        generalFunc.FuncTimer(Sub()
                                  generalFunc.SetCtrlA(lv)
                                  LoadItem()
                              End Sub, 1)
    End Sub
    Private Sub me_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Uses the same column sizing call as LoadItem, so the layout stays the same when the
        ' window size changes.
        generalFunc.ListViewColumnSize(lv, 1, 120)
    End Sub
    Private Sub lv_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lv.ColumnClick
        generalFunc.SortColumn(sender, e)
    End Sub
    ''' <summary>
    ''' Rebuilds the list from scratch. The first lambda queries the store and returns a result
    ''' object, and the second lambda takes that object as arg and fills lv. Both lambdas switch on
    ''' importfrom, so the field must not change between them.
    ''' </summary>
    Friend Sub LoadItem()
        ' A width of 0 hides the Member column. It is visible, at width 70, only in target mode
        ' with ShowMemberCount on.
        If importfrom = importfromtype.target Then
            If settingFunc.ShowMemberCount Then
                lv.Columns(2).Width = 70
            Else
                lv.Columns(2).Width = 0
            End If
        Else
            lv.Columns(2).Width = 0
        End If
        generalFunc.ListViewColumnSize(lv, 1, 120)

        ' Nothing is checked after the clear, so Import Selected starts disabled. lv_ItemChecked
        ' enables it again.
        btnImportSelected.Enabled = False

        lv.Items.Clear()
        lv.Groups.Clear()
        ' The title row is hidden while the progress bar is shown. The fill step reverses both.
        pnlFormTitle.Visible = False
        prg.Show(My.Resources.update_16)
        generalFunc.BGFunc(Of Object, Object)(Function()
                               Select Case importfrom
                                   Case importfromtype.ads
                                       Dim ads As New db.db_ads.collection(CURRENT_USER.email)
                                       Dim r1 As List(Of db.db_ads.item) = ads.GetListOfData(Nothing, -1)
                                       Dim adsgroup As New db.db_groupads.collection(CURRENT_USER.email)
                                       Dim r2 As List(Of db.db_groupads.item) = adsgroup.GetListOfData(Nothing, -1)
                                       ' Sorts each list by index. A null or empty query result
                                       ' becomes Nothing, which the fill step reads as "no rows".
                                       Return New importadsresult(If(r1 IsNot Nothing AndAlso r1.Count > 0, r1.OrderBy(Function(i) i.index).Select(Function(i) i).ToList, Nothing), If(r2 IsNot Nothing AndAlso r2.Count > 0, r2.OrderBy(Function(i) i.index).Select(Function(i) i).ToList, Nothing))
                                   Case importfromtype.target
                                       Dim target As New db.db_target.collection(CURRENT_USER.email)
                                       Dim r1 As List(Of db.db_target.item) = target.GetListOfData(Nothing, -1)
                                       Dim member As New db.db_groupmember.collection(CURRENT_USER.email)
                                       Dim targetgroup As New db.db_grouptarget.collection(CURRENT_USER.email)
                                       Dim r2 As List(Of db.db_grouptarget.item) = targetgroup.GetListOfData(Nothing, -1)
                                       ' Only group targets get a member lookup. For example, a
                                       ' group whose member record holds 1234 becomes an entry
                                       ' with member 1234, while a page, or a group with no
                                       ' record, gets -1.
                                       Return New importtargetresult(If(r1 IsNot Nothing AndAlso r1.Count > 0, r1.OrderBy(Function(i) i.index).Select(Function(i) New With {.i = i, .m = If(i.type = db.db_target.item_type.group, member.GetFile(i.key, False), Nothing)}).OrderBy(Function(a) a.i.index).Select(Function(a) New importtargetitemresult(a.i, If(a.i.type = db.db_target.item_type.group AndAlso a.m IsNot Nothing, a.m.member, -1))).ToList, Nothing), If(r2 IsNot Nothing AndAlso r2.Count > 0, r2.OrderBy(Function(i) i.index).Select(Function(i) i).ToList, Nothing))

                               End Select
                               ' Reached only when importfrom matches neither case. The fill step
                               ' then casts Nothing and has no item list to add.
                               Return Nothing
                           End Function, Sub(ByVal arg)
                                             Dim objResult As Object = arg
                                             ' Stops the fill if the list was disposed before the
                                             ' data arrived, for example because the dialog was
                                             ' closed while the query ran.
                                             If lv.IsDisposed Then Exit Sub
                                             Select Case importfrom
                                                 Case importfromtype.ads
                                                     Dim obj As importadsresult = objResult
                                                     If obj.group IsNot Nothing Then
                                                         For Each g As db.db_groupads.item In obj.group
                                                             lv.Groups.Add(g.key, g.name).Tag = g.name
                                                         Next
                                                     End If
                                                     If obj.item IsNot Nothing AndAlso obj.item.Count > 0 Then
                                                         Dim i As Integer
                                                         For i = 0 To obj.item.Count - 1
                                                             ' For lists over 100 entries, the bar is updated
                                                             ' only every 100 rows. With 250 ads, Value is set at
                                                             ' i = 0, 100 and 200.
                                                             If obj.item.Count > 100 AndAlso i Mod 100 = 0 Then prg.Value = i
                                                             ' ContainsKey matches ListViewItem.Name. This list
                                                             ' sets Name to the same key, so an ad already in the
                                                             ' editor is skipped.
                                                             If Not mysender.lvAds.Items.ContainsKey(obj.item(i).key) Then
                                                                 Dim _lvitem As New ListViewItem
                                                                 ' Inactive ads are still listed, but in grey text.
                                                                 If obj.item(i).active Then _lvitem.ForeColor = Color.FromKnownColor(KnownColor.WindowText) Else _lvitem.ForeColor = Color.FromKnownColor(KnownColor.GrayText)
                                                                 _lvitem.Name = obj.item(i).key
                                                                 _lvitem.Text = AdsTypeToString(obj.item(i).type)
                                                                 _lvitem.ImageIndex = AdsTypeToImage(obj.item(i).type)
                                                                 _lvitem.SubItems.Add(obj.item(i).name)
                                                                 ' Ads have no member count, so the third column is
                                                                 ' left blank to keep the columns aligned.
                                                                 _lvitem.SubItems.Add("")
                                                                 If obj.item(i).group IsNot Nothing Then
                                                                     _lvitem.Group = lv.Groups(obj.item(i).group)
                                                                 End If
                                                                 lv.Items.Add(_lvitem)
                                                             End If
                                                         Next
                                                     End If
                                                     If lv.Groups IsNot Nothing AndAlso lv.Groups.Count > 0 Then
                                                         For Each lvgroup As ListViewGroup In lv.Groups
                                                             ' Adds the item count to the group caption taken
                                                             ' from Tag. For example, Tag "Promo" with 3 rows
                                                             ' becomes "Promo (3 Items)". Empty groups keep their
                                                             ' header.
                                                             If lvgroup.Items IsNot Nothing AndAlso lvgroup.Items.Count > 0 Then lvgroup.Header = lvgroup.Tag & " (" & lvgroup.Items.Count & " Items)"
                                                         Next
                                                     End If
                                                     lv.EndUpdate()
                                                     ' An empty list here means every ad is already
                                                     ' scheduled or none exist. In that case Import All
                                                     ' stays disabled, as the designer set it.
                                                     If lv.Items Is Nothing OrElse lv.Items.Count = 0 Then
                                                         noti.Show(ctrl.noti.ColorStyleType.info, "All ads already imported", "Please create new ads to import on schedule", 5000, Nothing, True)
                                                     Else
                                                         btnImportAll.Enabled = True
                                                     End If
                                                     prg.Hide()
                                                     pnlFormTitle.Visible = True
                                                 Case importfromtype.target
                                                     Dim obj As importtargetresult = objResult
                                                     If obj.group IsNot Nothing Then
                                                         For Each g As db.db_grouptarget.item In obj.group
                                                             lv.Groups.Add(g.key, g.name).Tag = g.name
                                                         Next
                                                     End If
                                                     If obj.item IsNot Nothing AndAlso obj.item.Count > 0 Then
                                                         Dim i As Integer
                                                         For i = 0 To obj.item.Count - 1
                                                             If obj.item.Count > 100 AndAlso i Mod 100 = 0 Then prg.Value = i
                                                             ' The same key check as in the ads branch, made
                                                             ' against the editor's target list.
                                                             If Not mysender.lvTarget.Items.ContainsKey(obj.item(i).item.key) Then
                                                                 Dim _lvitem As New ListViewItem
                                                                 If obj.item(i).item.active Then _lvitem.ForeColor = Color.FromKnownColor(KnownColor.WindowText) Else _lvitem.ForeColor = Color.FromKnownColor(KnownColor.GrayText)
                                                                 _lvitem.Name = obj.item(i).item.key
                                                                 _lvitem.Text = TargetTypeToString(obj.item(i).item.type)
                                                                 ' A group flagged with a problem gets the error icon
                                                                 ' instead of the group icon.
                                                                 _lvitem.ImageIndex = TargetTypeToImage(obj.item(i).item.type, obj.item(i).item.problem)
                                                                 _lvitem.SubItems.Add(obj.item(i).item.name)
                                                                 If obj.item(i).item.type = db.db_target.item_type.group Then
                                                                     ' The cell shows the count with thousand separators,
                                                                     ' and its Tag keeps the raw number. A count of 1234
                                                                     ' shows as "1,234", and -1 shows as "-1".
                                                                     _lvitem.SubItems.Add(Format(obj.item(i).member, "#,##0")).Tag = obj.item(i).member
                                                                 Else
                                                                     _lvitem.SubItems.Add("")
                                                                 End If
                                                                 If obj.item(i).item.group IsNot Nothing Then
                                                                     _lvitem.Group = lv.Groups(obj.item(i).item.group)
                                                                 End If
                                                                 lv.Items.Add(_lvitem)
                                                             End If
                                                         Next
                                                     End If
                                                     If lv.Groups IsNot Nothing AndAlso lv.Groups.Count > 0 Then
                                                         For Each lvgroup As ListViewGroup In lv.Groups
                                                             If lvgroup.Items IsNot Nothing AndAlso lvgroup.Items.Count > 0 Then lvgroup.Header = lvgroup.Tag & " (" & lvgroup.Items.Count & " Items)"
                                                         Next
                                                     End If
                                                     lv.EndUpdate()
                                                     If lv.Items Is Nothing OrElse lv.Items.Count = 0 Then
                                                         ' With no targets left to list, an error notice is
                                                         ' shown and Import All stays disabled.
                                                         noti.Show(ctrl.noti.ColorStyleType.error, "No target imported", "Please import target from Facebook first before import to schedule", 5000, Nothing, True)
                                                     Else
                                                         btnImportAll.Enabled = True
                                                     End If
                                                     prg.Hide()
                                                     pnlFormTitle.Visible = True
                                             End Select
                                         End Sub, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Returns an index into ilAds, whose images are keyed text, link and picture in that order. -1
    ''' means no image.
    ''' </summary>
    Private Function AdsTypeToImage(ByVal type As db.db_ads.type) As Integer
        Select Case type
            Case db.db_ads.type.text : Return 0
            Case db.db_ads.type.link : Return 1
            Case db.db_ads.type.pic : Return 2
            Case Else : Return -1
        End Select
    End Function
    Friend Shared Function AdsTypeToString(ByVal type As db.db_ads.type) As String
        Select Case type
            Case db.db_ads.type.text : Return "Text"
            Case db.db_ads.type.link : Return "Link"
            Case db.db_ads.type.pic : Return "Picture"
            ' Returns -1 through implicit conversion, so an unknown type shows as the text "-1".
            Case Else : Return -1
        End Select
    End Function
    ''' <summary>
    ''' Returns an index into ilTarget: 0 user, 1 page flag, 2 group, 3 error. A group with problem
    ''' True gets 3.
    ''' </summary>
    Private Function TargetTypeToImage(ByVal type As db.db_target.item_type, ByVal problem As Boolean) As Integer
        Select Case type
            Case db.db_target.item_type.me : Return 0
            Case db.db_target.item_type.page : Return 1
            Case db.db_target.item_type.group : Return If(problem, 3, 2)
            Case Else : Return -1
        End Select
    End Function
    Friend Shared Function TargetTypeToString(ByVal type As db.db_target.item_type) As String
        Select Case type
            Case db.db_target.item_type.me : Return "Own Wall"
            Case db.db_target.item_type.page : Return "Page"
            Case db.db_target.item_type.group : Return "Group"
            ' As with ads, an unknown type shows as "-1".
            Case Else : Return -1
        End Select
    End Function
    ''' <summary>
    ''' OK tells the caller to import only the checked rows.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportSelected.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmBG_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmBG.Close
        ' Closing through the frame's own close button takes the Cancel path, so the result is
        ' always Cancel.
        btnCancel.PerformClick()
    End Sub

    ''' <summary>
    ''' Runs for every check change, including the bulk checking done from the All box. The button
    ''' and the title counts therefore follow the checked set.
    ''' </summary>
    Private Sub lv_ItemChecked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lv.ItemChecked
        If lv.CheckedItems IsNot Nothing AndAlso lv.CheckedItems.Count > 0 Then
            btnImportSelected.Enabled = True
        Else
            btnImportSelected.Enabled = False
        End If
        FormTitleUpdate(lblFormTitle.Tag, lv)
    End Sub
    Private Sub lv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv.SelectedIndexChanged
        If lv.SelectedItems IsNot Nothing AndAlso lv.SelectedItems.Count > 0 Then
            ' The caption warns that the All box will act only on the highlighted rows when more
            ' than one row is highlighted. This matches the branches in
            ' chkSelectAll_CheckedChanged.
            If lv.SelectedItems.Count > 1 Then chkSelectAll.Text = "Selected" Else chkSelectAll.Text = "All"
        Else
            chkSelectAll.Text = "All"
        End If
    End Sub
    ''' <summary>
    ''' Builds the title from the label's Tag. For example, 40 rows with 5 checked gives "Tag [40
    ''' Item Loaded | 5 Item Selected]", and an empty list gives "Tag [No Item Loaded]".
    ''' </summary>
    Private Sub FormTitleUpdate(ByVal title As String, ByVal lv As ListView)
        If lv.Items IsNot Nothing AndAlso lv.Items.Count > 0 Then
            If lv.CheckedItems IsNot Nothing AndAlso lv.CheckedItems.Count > 0 Then
                lblFormTitle.Text = title & " [" & lv.Items.Count & " Item Loaded | " & lv.CheckedItems.Count & " Item Selected]" : Exit Sub
            Else
                lblFormTitle.Text = title & " [" & lv.Items.Count & " Item Loaded]" : Exit Sub
            End If
        End If
        lblFormTitle.Text = title & " [No Item Loaded]"
    End Sub

    ''' <summary>
    ''' With more than one row highlighted, only those rows are checked or unchecked; otherwise
    ''' every row is. A single highlighted row counts as none.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        If lv.SelectedItems IsNot Nothing AndAlso lv.SelectedItems.Count > 0 Then
            If lv.SelectedItems.Count > 1 Then
                ' Above 100 rows, the title row is swapped for a progress bar sized to the row
                ' count, for example 150 rows gives a bar sized 150. The completion callback swaps
                ' them back.
                If lv.SelectedItems.Count > 100 Then
                    pnlFormTitle.Visible = False
                    prg.Show(lv.SelectedItems.Count, 0, 0, Nothing, My.Resources.loading_small)
                End If
                ' True here and False in the other branches match the highlighted-rows and
                ' all-rows scopes. The first callback restores the title and refreshes the counts,
                ' and the second advances the bar by row index.
                generalFunc.CheckListViewItem(lv, chkSelectAll.Checked, Sub()
                                                                            If Not pnlFormTitle.Visible Then
                                                                                pnlFormTitle.Visible = True
                                                                                prg.Hide()
                                                                            End If
                                                                            FormTitleUpdate(lblFormTitle.Tag, lv)
                                                                        End Sub, True,
                                                                        Sub(index As Integer)
                                                                            If lv.SelectedItems.Count > 100 Then prg.Value = index
                                                                        End Sub)
            Else
                ' Exactly one row is highlighted, so the box acts on the whole list, just as when
                ' nothing is highlighted.
                If lv.Items.Count > 100 Then
                    pnlFormTitle.Visible = False
                    prg.Show(lv.Items.Count, 0, 0, Nothing, My.Resources.loading_small)
                End If
                generalFunc.CheckListViewItem(lv, chkSelectAll.Checked, Sub()
                                                                            If Not pnlFormTitle.Visible Then
                                                                                pnlFormTitle.Visible = True
                                                                                prg.Hide()
                                                                            End If
                                                                            FormTitleUpdate(lblFormTitle.Tag, lv)
                                                                        End Sub, False,
                                                                        Sub(index As Integer)
                                                                            If lv.Items.Count > 100 Then prg.Value = index
                                                                        End Sub)
            End If
        Else
            ' Nothing is highlighted, so every row is checked or unchecked. The progress bar is
            ' shown only above 100 rows.
            If lv.Items.Count > 100 Then
                pnlFormTitle.Visible = False
                prg.Show(lv.Items.Count, 0, 0, Nothing, My.Resources.loading_small)
            End If
            generalFunc.CheckListViewItem(lv, chkSelectAll.Checked, Sub()
                                                                        If Not pnlFormTitle.Visible Then
                                                                            pnlFormTitle.Visible = True
                                                                            prg.Hide()
                                                                        End If
                                                                        FormTitleUpdate(lblFormTitle.Tag, lv)
                                                                    End Sub, False,
                                                                    Sub(index As Integer)
                                                                        If lv.Items.Count > 100 Then prg.Value = index
                                                                    End Sub)
        End If
    End Sub

    ''' <summary>
    ''' Yes, as opposed to OK, tells the caller to import every listed row whether or not it is
    ''' checked.
    ''' </summary>
    Private Sub btnImportAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportAll.Click
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

End Class
