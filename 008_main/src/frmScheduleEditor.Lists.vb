Imports gen.general
Imports gen.general.generalFunc

Partial Class frmScheduleEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row data for the ads and target lists: key becomes the item name, type selects the icon, and
    ''' active picks normal or grey text; problem is used only for target icons and defaults to
    ''' False.
    ''' </summary>
    Private Class argdata
        Public key As String
        Public type As Integer
        Public typename As String
        Public name As String
        Public problem As Boolean
        Public active As Boolean
        Public Sub New(_key As String, _type As Integer, _typename As String, _name As String, _active As Boolean, Optional _problem As Boolean = False)
            key = _key
            type = _type
            typename = _typename
            name = _name
            active = _active
            problem = _problem
        End Sub
    End Class
    ''' <summary>
    ''' With no rows, or a null list, the loader is never started, so the clear button is disabled
    ''' here instead.
    ''' </summary>
    Private Sub Create_LoadAds(resultB As List(Of argdata))
        If resultB IsNot Nothing AndAlso resultB.Count > 0 Then
            AddListViewItem(Of argdata)(lvAds, resultB, _
                            AddressOf Create_CreateItemAds, _
                            AddressOf Create_NoMoreAds, _
                            False, AddressOf Create_UpdateItemAds)
        Else
            btnClearAds.Enabled = False
            lblAds.Image = Nothing
        End If
    End Sub
    ''' <summary>
    ''' The type is used directly as the image index, so it must match the ads image list; inactive
    ''' ads are drawn in GrayText.
    ''' </summary>
    Private Shared Function Create_CreateItemAds(ByVal lv As ListView, ByVal i As argdata) As ListViewItem
        Dim it As New ListViewItem
        it.Name = i.key
        it.Text = i.typename
        it.ImageIndex = i.type
        it.SubItems.Add(i.name)
        If i.active Then it.ForeColor = Drawing.Color.FromKnownColor(Drawing.KnownColor.WindowText) Else it.ForeColor = Drawing.Color.FromKnownColor(Drawing.KnownColor.GrayText)
        Return it
    End Function
    ''' <summary>
    ''' Ends the batch update and takes the label count from the list itself rather than from the
    ''' last progress index. It clears change so that loading alone never leaves the form marked as
    ''' edited.
    ''' </summary>
    Private Sub Create_NoMoreAds()
        lvAds.EndUpdate()
        btnClearAds.Enabled = True
        lblAds.Image = Nothing
        lblAds.Text = "Ads [" & lvAds.Items.Count & " Item]"
        AdjutEndDateMin()
        change = False
    End Sub
    ''' <summary>
    ''' Called with the running index while rows are added, so the label counts up as the list
    ''' fills.
    ''' </summary>
    Private Sub Create_UpdateItemAds(index As Integer)
        lblAds.Text = "Ads [" & index & " Item]"
    End Sub
    Private Sub Create_LoadTarget(resultC As List(Of argdata))
        If resultC IsNot Nothing AndAlso resultC.Count > 0 Then
            AddListViewItem(Of argdata)(lvTarget, resultC, _
                            AddressOf Create_CreateItem, _
                             AddressOf Create_NoMore, _
                             False, AddressOf Create_UpdateItem)
        Else
            btnClearTarget.Enabled = False
            lblTarget.Image = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Unlike the ads builder, the image index comes from TargetImageKey, which also takes the
    ''' problem flag, so a target with a problem can get a different icon.
    ''' </summary>
    Private Function Create_CreateItem(ByVal lv As ListView, ByVal i As argdata) As ListViewItem
        Dim it As New ListViewItem
        it.Name = i.key
        it.Text = i.typename
        it.ImageIndex = TargetImageKey(i.type, i.problem)
        it.SubItems.Add(i.name)
        If i.active Then it.ForeColor = Drawing.Color.FromKnownColor(Drawing.KnownColor.WindowText) Else it.ForeColor = Drawing.Color.FromKnownColor(Drawing.KnownColor.GrayText)
        Return it
    End Function
    ''' <summary>
    ''' Same completion steps as the ads list, and it also calls AdjutEndDateMin, so both lists can
    ''' affect the end-date limit.
    ''' </summary>
    Private Sub Create_NoMore()
        lvTarget.EndUpdate()
        btnClearTarget.Enabled = True
        lblTarget.Image = Nothing
        lblTarget.Text = "Target [" & lvTarget.Items.Count & " Item]"
        AdjutEndDateMin()
        change = False
    End Sub
    Private Sub Create_UpdateItem(index As Integer)
        lblTarget.Text = "Target [" & index & " Item]"
    End Sub

'##################################################
    Private Shared Function Create_CreateItemSleep(lv As System.Windows.Forms.ListView, i As db.db_schedule.sleep) As System.Windows.Forms.ListViewItem
        Dim it As New ListViewItem
        it.Text = ""
        it.Tag = i.startindex
        it.SubItems.Add("")
        it.SubItems(1).Tag = i.endindex
        Return it
    End Function
    ''' <summary>
    ''' Loading any sleep rows also ticks chkSleep and refreshes the sleep schedule display before
    ''' the count is shown.
    ''' </summary>
    Private Sub Create_NoMoreSleep()
        lvSleep.EndUpdate()
        UpdateSleepSchedule()
        chkSleep.Checked = True
        btnClearSleep.Enabled = True
        change = False
        lblSleep.Text = "Sleep [" & lvSleep.Items.Count & " Item]"
    End Sub
    Private Sub Create_UpdateItemSleep(index As Integer)
        lblSleep.Text = "Sleep [" & index & " Item]"
    End Sub
    Private Shared Function Create_startwith(r As String) As Boolean
        Return r.StartsWith("")
    End Function
    Private Shared Function Create_fromresult(r As String) As String
        Return r
    End Function
'##################################################

    Private Sub Save_UpdateKey(newkey As String)
        If newkey IsNot Nothing Then key = newkey
    End Sub
    Private Shared Function Save_getkey_T(t As ListViewItem) As String
        Return t.Name
    End Function
    Private Shared Function Save_getkey_A(t As ListViewItem) As String
        Return t.Name
    End Function
    ''' <summary>
    ''' Reverses Create_CreateItemSleep, for example Tag 3 and sub-item Tag 7 give sleep(3, 7); CInt
    ''' throws if a Tag is not numeric.
    ''' </summary>
    Private Shared Function Save_getsleep(t As ListViewItem) As db.db_schedule.sleep
        Return New db.db_schedule.sleep(CInt(t.Tag), CInt(t.SubItems(1).Tag))
    End Function

    '///////////////////////////////////////////// DELETE SCHEDULE /////////////////////////////////////////////
    Private Shared Function Delete_GroupCollection(ByVal arg As Object) As List(Of db.db_groupschedule.item)
        Return (New db.db_groupschedule.collection(CURRENT_USER.email)).GetListOfData(Nothing, -1)
    End Function
    Private Shared Function Delete_order(i As db.db_groupschedule.item) As Integer
        Return i.index
    End Function
    Private Shared Function Delete_groupname(i As db.db_groupschedule.item) As String
        Return i.name
    End Function
    Private Shared Function Delete_GroupIndex(i As db.db_groupschedule.item) As Integer
        Return i.index
    End Function
    Private Shared Function Delete_ChoiceGroup(i As db.db_groupschedule.item) As db.db_groupschedule.item
        Return i
    End Function
    Private Shared Function Delete_startwith(r As String) As Boolean
        Return r.StartsWith(String.Empty)
    End Function
    Private Shared Function Delete_fromresult(r As String) As String
        Return r
    End Function
    ''' <summary>
    ''' The stored record is read first so that its key can be passed to the scheduler, and the
    ''' scheduler entry is removed before the store entry. Only the result of DeleteFile is
    ''' returned, so it alone decides which log entry is written.
    ''' </summary>
    Private Function Delete_SaveFile(arg As Object) As Boolean
        Dim col As New db.db_schedule.collection(CURRENT_USER.email)
        Dim rescheck As db.db_schedule.item = col.GetFile(key, False)
        ScheduleManager.ScheduleManagerFunc.Delete(CURRENT_USER.email, rescheck.key, Nothing)
        Return col.DeleteFile(key)
    End Function
    ''' <summary>
    ''' Both outcomes are logged with the same source name, key and schedule title; only the action
    ''' text and the entry type differ.
    ''' </summary>
    Private Sub Delete_UpdateComplete(result As Boolean)
        If result Then
            WriteLog("frmScheduleEditor.btnDelete_Click", _
                     New generalFunc.WriteLogArg() { _
                         New generalFunc.WriteLogArg("Action", "Delete Schedule"), _
                         New generalFunc.WriteLogArg("Key", key), _
                         New generalFunc.WriteLogArg("Name", thisScheduleTitle())}, _
                     EventLogEntryType.SuccessAudit)
            ' Clearing change before the Cancel click keeps the close path from treating the
            ' deleted schedule as having unsaved edits.
            change = False
            btnCancel.PerformClick()
        Else
            ' On failure the form stays open and change keeps its value.
            WriteLog("frmScheduleEditor.btnDelete_Click", _
                     New generalFunc.WriteLogArg() { _
                         New generalFunc.WriteLogArg("Action", "Fail Delete Schedule"), _
                         New generalFunc.WriteLogArg("Key", key), _
                         New generalFunc.WriteLogArg("Name", thisScheduleTitle())}, _
                     EventLogEntryType.Error)
        End If
    End Sub
    '///////////////////////////////////////////////////////////////////////////////////////////////////////////////

    '####################################################################################################################################
    Private Shared Function SaveSetting_getkey_T(t As ListViewItem) As String
        Return t.Name
    End Function
    Private Shared Function SaveSetting_getkey_A(t As ListViewItem) As String
        Return t.Name
    End Function
    ''' <summary>
    ''' Reads the sleep rows exactly like Save_getsleep, so both readers depend on the same Tag
    ''' layout.
    ''' </summary>
    Private Shared Function SaveSetting_getsleep(t As ListViewItem) As db.db_schedule.sleep
        Return New db.db_schedule.sleep(CInt(t.Tag), CInt(t.SubItems(1).Tag))
    End Function
    '####################################################################################################################################
End Class
