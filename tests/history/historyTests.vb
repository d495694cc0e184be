Imports System.IO
Imports System.Reflection
Imports db
Imports main
Imports Xunit

''' <summary>
''' The post history page and the daily post count page as the main window opens them, on posts
''' the test stores and a Facebook stand-in store that holds them.
''' </summary>
Public Class historyTests
    Inherits pageTests

    Private ReadOnly fbdir As String = Environment.GetEnvironmentVariable("FB_DATA")

    ''' <summary>
    ''' Ann's account on the stand-in with the posts 2001_1 and 2001_2 in the group 2001, and one
    ''' history record for each, the second made a day earlier.
    ''' </summary>
    Private Function Posts(email As String, Optional adsid As String = "a1") As List(Of db_posthistory.item)
        File.WriteAllText(Path.Combine(fbdir, "facebook.xml"), "<facebook><account email='" & email & "' pass='secret' id='1001' name='Ann'>" &
                          "<target id='2001' type='group' name='Cars'><post id='2001_1'/><post id='2001_2'/></target></account></facebook>")
        Dim col As New db_posthistory.collection(email)
        Return {"2001_1", "2001_2"}.Select(Function(id, n) col.SaveFile(New db_posthistory.item(db_posthistory.target_type.group, db_posthistory.ads_type.text,
                                                                                              "2001/posts/" & id, id, "2001", "Cars", adsid, "Car ad", "s1", "Morning") With {.date = Now.AddDays(-n)})).ToList()
    End Function

    Private Function OpenHistory(email As String) As main.frmMain
        Dim f = mainTests.OpenMain(email)
        f.btnHistory.PerformClick()
        mainTests.WaitFor(Function() f.frmHistory IsNot Nothing AndAlso f.frmHistory.lv.Items.Count = 2 AndAlso f.frmHistory.btnRefresh.Enabled)
        Return f
    End Function

    Private Function Store() As XDocument
        Return XDocument.Load(Path.Combine(fbdir, "facebook.xml"))
    End Function

    <Fact>
    Sub HistoryListsPostsByDayAndPreviewsOne()
        Posts("h3@example.com")
        Using f = OpenHistory("h3@example.com")
            Dim lv = f.frmHistory.lv
            Assert.Equal({"Morning", "Morning"}, lv.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text))
            Assert.Equal({Today, Today.AddDays(-1)}, lv.Items.Cast(Of ListViewItem).Select(Function(i) CDate(i.SubItems(1).Tag).Date))
            Assert.Equal(2, lv.Groups.Cast(Of ListViewGroup).Count(Function(g) g.Header.EndsWith(" (1 Items)")))
            ' Two more posts stored meanwhile, as the schedule module does: the page follows its folder.
            Posts("h3@example.com")
            mainTests.WaitFor(Function() lv.Items.Count = 4)
            Assert.Equal(2, lv.Groups.Cast(Of ListViewGroup).Count(Function(g) g.Header.EndsWith(" (2 Items)")))
            ' Preview of the row clicked logs the account in on Facebook and shows the post.
            lv.Items(0).Selected = True
            GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(lv, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
            f.frmHistory.btnPreview.PerformClick()
            mainTests.WaitFor(Function() f.frmHistory.wbPreview.Visible AndAlso Not f.frmHistory.ploading_preview.Visible)
            Assert.Equal("h3@example.com", Store().Root.<session>.@email)
        End Using
    End Sub

    <Fact>
    Sub BumpCommentsThePostOfTheAdsTarget()
        ' The ad knows its post on the target, so the bump comments the text given at once.
        Dim ad = New db_ads.collection("h4@example.com").SaveFile(New db_ads.item With {.name = "Car ad", .ads = New List(Of String) From {"Car"},
                                                                  .listofpost = New List(Of db_ads.post) From {New db_ads.post With {.targetid = "2001"}}})
        Dim post = Posts("h4@example.com", ad.key)(0)
        Using f = OpenHistory("h4@example.com")
            f.frmHistory.lv.Items(post.key).Checked = True
            dialogTest.Answer(Of frmHistoryControl)(Sub(c)
                                                      c.txtBump.Text = "still for sale"
                                                      c.btnSave.PerformClick()
                                                  End Sub)
            f.frmHistory.btnBump.PerformClick()
            mainTests.WaitFor(Function() Not f.frmHistory.pnlWork.Visible AndAlso f.frmHistory.lv.Items(post.key).SubItems(6).Text = "1")
        End Using
        Dim comment = Store()...<post>.First(Function(p) p.@id = "2001_1").<comment>.Single()
        Assert.Equal("still for sale", comment.Value)
        Dim href = New db_ads.collection("h4@example.com").GetFile(ad.key, True).listofpost(0).commenturl
        Assert.EndsWith("2001_1?comment_id=" & comment.@id, href)
        Assert.Equal(href, New db_posthistory.collection("h4@example.com").GetFile(post.key, True).lastcommenturl)
    End Sub

    <Fact>
    Sub DeleteAndUnmonitorDropTheCheckedPost()
        ' Delete takes the post off Facebook too; unmonitor only stops tracking it.
        Dim made = Posts("h5@example.com")
        Using f = OpenHistory("h5@example.com")
            For Each job In {New With {.post = made(0), .button = f.frmHistory.btnDelete}, New With {.post = made(1), .button = f.frmHistory.btnUnmonitor}}
                f.frmHistory.lv.Items(job.post.key).Checked = True
                Reply(Of dlg.frmMsgBox)()
                job.button.PerformClick()
                mainTests.WaitFor(Function() Not f.frmHistory.pnlWork.Visible AndAlso f.frmHistory.lv.Items(job.post.key) Is Nothing)
                Assert.False(New db_posthistory.collection("h5@example.com").IsExists(job.post.key))
            Next
        End Using
        Assert.Equal({"2001_2"}, Store()...<post>.Select(Function(p) p.@id))
    End Sub

    <Fact>
    Sub DeleteDropsThePostFacebookNoLongerHas()
        ' Facebook answers failtodeleteandnohiddenpostexist for a post already gone: the record goes all the same.
        Dim made = Posts("h6@example.com")
        Dim doc = Store()
        doc...<post>.Remove()
        doc.Save(Path.Combine(fbdir, "facebook.xml"))
        Using f = OpenHistory("h6@example.com")
            f.frmHistory.lv.Items(made(0).key).Checked = True
            Reply(Of dlg.frmMsgBox)()
            f.frmHistory.btnDelete.PerformClick()
            mainTests.WaitFor(Function() Not f.frmHistory.pnlWork.Visible AndAlso f.frmHistory.lv.Items(made(0).key) Is Nothing)
            Assert.False(New db_posthistory.collection("h6@example.com").IsExists(made(0).key))
        End Using
    End Sub

    <Fact>
    Sub PostCountListsEachDayNewestFirst()
        Dim col As New db_postcount.collection("h24@example.com")
        col.SaveFile(New db_postcount.item With {.date = Today.AddDays(-1), .key = Format(Today.AddDays(-1), "yyyyMMdd"), .posttext_complete = 2, .postlink_complete = 1, .postpicture_fail = 1})
        col.SaveFile(New db_postcount.item With {.bump = 4})
        Using f = mainTests.OpenMain("h24@example.com")
            f.btnSetting.PerformClick()
            mainTests.WaitFor(Function() f.frmSetting IsNot Nothing AndAlso f.frmSetting.Tag Is Nothing)
            f.frmSetting.btnPostCount.PerformClick()
            mainTests.WaitFor(Function() f.frmPostCount IsNot Nothing AndAlso f.frmPostCount.lv.Items.Count = 2)
            Assert.Equal({"0 posts|0 posts|4 posts", "3 posts|1 posts|0 posts"},
                         f.frmPostCount.lv.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Skip(1).Select(Function(s) s.Text))))
        End Using
    End Sub
End Class
