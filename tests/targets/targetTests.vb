Imports System.IO
Imports System.Reflection
Imports main
Imports Xunit
Imports tests.dialogTest
Imports tests.mainTests

''' <summary>
''' The Target page as the main window opens it: its list, the add and import forms and the groups.
''' </summary>
Public Class targetTests
    Inherits pageTests

    Private Shared Function Targets(email As String, ParamArray items() As db.db_target.item) As db.db_target.collection
        Dim col As New db.db_target.collection(email)
        For Each i In items
            col.SaveFile(i)
        Next
        Return col
    End Function

    Private Shared Function OpenTarget(email As String) As frmMain
        Dim f = OpenMain(email)
        f.btnTarget.PerformClick()
        WaitFor(Function() f.frmTarget IsNot Nothing AndAlso f.frmTarget.btnRefresh.Enabled AndAlso Not f.frmLoading.Visible)
        Return f
    End Function

    Private Shared Sub Enter(text As String)
        Answer(Of dlg.frmInputBox)(Sub(d)
                                       Find(Of TextBox)(d, "txt").Text = text
                                       Find(Of ctrl.btn)(d, "SaveButton").PerformClick()
                                   End Sub)
    End Sub

    Private Shared Sub Yes()
        Answer(Of dlg.frmMsgBox)(Sub(d) Find(Of ctrl.btn)(d, "PrimaryButton").PerformClick())
    End Sub

    <Fact>
    Sub TargetListEditsAreStored()
        Dim email = "list@example.com"
        Dim col = Targets(email, New db.db_target.item(db.db_target.item_type.group, "2001", "Cars for sale", 0),
                                 New db.db_target.item(db.db_target.item_type.page, "3001", "Ann shop", 1))
        Dim work = New db.db_grouptarget.collection(email).SaveFile(New db.db_grouptarget.item("Work", 0))
        Using f = OpenTarget(email)
            Dim page = f.frmTarget
            Assert.Equal({"Group", "Page"}, page.lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            page.lv.Items("3001").Selected = True
            page.btnActiveDeactive.PerformClick()
            WaitFor(Function() Not col.GetFile("3001", True).active)
            Enter("Call first")
            page.btnEditNote.PerformClick()
            WaitFor(Function() col.GetFile("3001", True).note = "Call first")
            Enter("Hi! ")
            page.btnEditPrefix.PerformClick()
            WaitFor(Function() col.GetFile("3001", True).prefix = "Hi! ")
            Answer(Of dlg.frmInputBox)(Sub(d)
                                           Find(Of ComboBox)(d, "cbo").SelectedIndex = 1
                                           Find(Of ctrl.btn)(d, "SaveButton").PerformClick()
                                       End Sub)
            page.btnManageGroup.PerformClick()
            WaitFor(Function() col.GetFile("3001", True).group = work.key)
            ' The new order is stored when the page loses the focus to another, one already open too.
            page.btnMoveUp.PerformClick()
            f.btnReport.PerformClick()
            WaitFor(Function() col.GetFile("3001", True).index = 0 AndAlso col.GetFile("2001", True).index = 1)
            f.btnTarget.PerformClick()
            page.lv.SelectedItems.Clear()
            page.lv.Items("2001").Selected = True
            Yes()
            page.btnDelete.PerformClick()
            WaitFor(Function() Not col.IsExists("2001") AndAlso page.lv.Items.Count = 1)
            Yes()
            page.btnClearAll.PerformClick()
            WaitFor(Function() col.GetFileCount() = 0 AndAlso page.lv.Items.Count = 0)
            ' With no target stored a load still ends.
            page.btnRefresh.PerformClick()
            WaitFor(Function() page.btnRefresh.Enabled AndAlso page.pnlFormTitle.Visible)
        End Using
    End Sub

    <Fact>
    Sub TargetAddedByHandIsStoredLast()
        Dim email = "add@example.com"
        Dim col = Targets(email, New db.db_target.item(db.db_target.item_type.page, "3001", "Ann shop", 0))
        Using f = OpenTarget(email)
            Answer(Of frmAddTarget)(Sub(d)
                                        d.txtID.Text = "2001"
                                        d.txtTitle.Text = "Cars for sale"
                                        d.cboType.SelectedIndex = 2
                                        d.btnSave.PerformClick()
                                    End Sub)
            f.frmTarget.btnAddNew.PerformClick()
            WaitFor(Function() f.frmTarget.lv.Items.ContainsKey("2001"))
            Dim added = col.GetFile("2001", True)
            Assert.Equal({"Group", "Cars for sale", "1"}, {f.frmTarget.lv.Items("2001").Text, added.name, CStr(added.index)})
            Assert.Equal(db.db_target.item_type.group, added.type)
        End Using
    End Sub

    <Fact>
    Sub ImportListsTheUnsavedTargetsAndStoresTheChecked()
        Dim email = "import@example.com"
        File.WriteAllText(Path.Combine(Environment.GetEnvironmentVariable("FB_DATA"), "facebook.xml"),
            "<facebook><account email='import@example.com' pass='secret' id='1001' name='Ann'><target id='2001' type='group' name='Cars for sale'/>" &
            "<target id='3001' type='page' name='Ann shop'/><target id='2002' type='group' name='Bikes'/></account></facebook>")
        Dim col = Targets(email, New db.db_target.item(db.db_target.item_type.page, "3001", "Ann shop", 0))
        Using f = OpenTarget(email)
            f.frmTarget.btnImport.PerformClick()
            WaitFor(Function() f.frmImportTarget IsNot Nothing AndAlso f.frmImportTarget.btnImportAll.Enabled)
            Dim page = f.frmImportTarget
            Assert.Equal({"Bikes", "Cars for sale"}, page.lv.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
            page.lv.Items("2002").Checked = True
            page.btnImportSelected.PerformClick()
            WaitFor(Function() f.ActiveMdiChild Is f.frmTarget AndAlso f.frmTarget.lv.Items.ContainsKey("2002"))
            Assert.Equal(db.db_target.item_type.group, col.GetFile("2002", True).type)
            Assert.False(col.IsExists("2001"))
        End Using
    End Sub

    <Fact>
    Sub MemberCountsComeFromTheServiceThenFacebookAndAreSentBack()
        Dim email = "member@example.com"
        gen.setting.settingFunc.ShowMemberCount = True
        File.WriteAllText(Path.Combine(datadir, "membercount.txt"), "2002" & vbTab & "500")
        File.WriteAllText(Path.Combine(Environment.GetEnvironmentVariable("FB_DATA"), "facebook.xml"),
            "<facebook><account email='member@example.com' pass='secret' id='1001' name='Ann'><target id='2001' type='group' name='Cars for sale' member='1200'/>" &
            "<target id='2002' type='group' name='Bikes'/></account></facebook>")
        Targets(email, New db.db_target.item(db.db_target.item_type.group, "2001", "Cars for sale", 0),
                       New db.db_target.item(db.db_target.item_type.group, "2002", "Bikes", 1))
        Using f = OpenTarget(email)
            Yes()
            f.frmTarget.btnRefreshMember.PerformClick()
            ' 2002 keeps the service's count, as Facebook gives none; 1200 read for 2001 goes to the service.
            WaitFor(Function() f.frmTarget.btnRefreshMember.Enabled AndAlso File.ReadAllText(Path.Combine(datadir, "membercount.txt")).Contains("2001" & vbTab & "1200"))
            Assert.Equal({"1,200", "500"}, f.frmTarget.lv.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(4).Text))
            Assert.Equal(1200, New db.db_groupmember.collection(email).GetFile("2001", True).member)
        End Using
    End Sub

    <Fact>
    Sub TargetGroupsAreAddedRenamedAndDeleted()
        Dim email = "group@example.com"
        Targets(email, New db.db_target.item(db.db_target.item_type.page, "3001", "Ann shop", 0))
        Using f = OpenTarget(email)
            f.frmTarget.lv.Items("3001").Selected = True
            ' The group choice's "Manage group" link opens the target groups.
            Answer(Of dlg.frmInputBox)(Sub(d)
                                           Dim link = Find(Of LinkLabel)(d, "link")
                                           link.GetType().GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
                                       End Sub)
            f.frmTarget.btnManageGroup.PerformClick()
            WaitFor(Function() f.frmManageGroup IsNot Nothing AndAlso f.frmManageGroup.lblFormTitle.Text = "Manage Target Group [No Item Loaded]")
            Dim page = f.frmManageGroup
            For Each name In {"Work", "Fun"}
                Enter(name)
                page.btnAdd.PerformClick()
                WaitFor(Function() page.lv.Items.Count > 0 AndAlso page.lv.Items(page.lv.Items.Count - 1).Text = name)
            Next
            page.lv.Items(1).Selected = True
            Enter("Weekend")
            page.btnEdit.PerformClick()
            WaitFor(Function() page.lv.Items(1).Text = "Weekend")
            page.lv.Items(1).Selected = False
            page.lv.Items(0).Selected = True
            ' A name already taken is refused, and a Cancel at the second prompt leaves the row as stored.
            Dim cancelled = False
            Enter("Weekend")
            Answer(Of dlg.frmMsgBox)(Sub(d)
                                         Answer(Of dlg.frmInputBox)(Sub(i)
                                                                        cancelled = True
                                                                        Find(Of ctrl.btn)(i, "CancelButton").PerformClick()
                                                                    End Sub)
                                         Find(Of ctrl.btn)(d, "PrimaryButton").PerformClick()
                                     End Sub)
            page.btnEdit.PerformClick()
            WaitFor(Function() cancelled)
            Assert.Equal("Work", page.lv.Items(0).Text)
            Yes()
            page.btnDelete.PerformClick()
            WaitFor(Function() page.lv.Items.Count = 1)
            Assert.Equal({"Weekend"}, New db.db_grouptarget.collection(email).GetListOfData().Select(Function(g) g.name))
            page.btnCancel.PerformClick()
            WaitFor(Function() f.ActiveMdiChild Is f.frmTarget)
        End Using
    End Sub
End Class
