Imports Xunit

''' <summary>
''' Items saved and read through the db collections the way the forms use them. Each test keeps
''' its data in a folder of its own: UserAppDataDir lies under ApplicationData, which Mono takes
''' from XDG_CONFIG_HOME.
''' </summary>
Public Class collectionTests
    Implements IDisposable
    Private ReadOnly dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "dbtest" & Guid.NewGuid.ToString("N"))
    Private ReadOnly oldconfig As String = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME")

    Public Sub New()
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", dir)
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", oldconfig)
        If IO.Directory.Exists(dir) Then IO.Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub SavedTargetAdAndScheduleReadBack()
        ' frmImportTarget saves an own wall under the name Own; IsExists knows only saved keys.
        Call New db.db_target.collection("a@x").SaveFile(New db.db_target.item(db.db_target.item_type.Own, "100", "My wall", 0))
        Dim targets As New db.db_target.collection("a@x")
        Assert.Equal(db.db_target.item_type.ownwall, targets.GetFile("100", True).type)
        Assert.Equal("My wall", targets.GetFile("100", True).name)
        Assert.True(targets.IsExists("100"))
        Assert.False(targets.IsExists("101"))

        ' frmAdsEditor saves a new ad without a key and keeps the key of the returned item.
        Dim ad = New db.db_ads.collection("a@x").SaveFile(New db.db_ads.item With {.key = Nothing, .name = "Sale", .price = "1,500.00",
                                                          .ads = New List(Of String) From {"see www.example.com"}, .listofpost = Nothing}, False, False)
        Dim readad = New db.db_ads.collection("a@x").GetFile(ad.key, True)
        Assert.Equal("Sale", readad.name)
        Assert.Equal("see www.example.com", readad.ads.Single)
        Assert.Equal(db.db_ads.type.link, readad.type(Nothing))

        Dim schedule = New db.db_schedule.collection("a@x").SaveFile(New db.db_schedule.item With {.name = "Daily", .start = New Date(2030, 1, 2, 3, 4, 5),
                                                                     .ads = New List(Of String) From {ad.key}, .target = New List(Of String) From {"100"}}, False, False)
        Dim readschedule = New db.db_schedule.collection("a@x").GetFile(schedule.key, True)
        Assert.Equal(New Date(2030, 1, 2, 3, 4, 5), readschedule.start)
        Assert.Null(readschedule.lasttrigger)
        Assert.Equal(1, readschedule.PostCount)
    End Sub

    <Fact>
    Public Sub NewGroupsTakeTheCountAsIndexAndListInIndexOrder()
        ' frmManageGroup gives each new group the current count as its index, saving right away.
        Dim groups As New db.db_groupads.collection("b@x")
        For Each name In {"first", "second", "third"}
            groups.SaveFile(New db.db_groupads.item(name, groups.GetFileCount()))
        Next
        Dim names = From g In New db.db_groupads.collection("b@x").GetListOfData(Nothing, -1) Order By g.index Select g.name & g.index
        Assert.Equal({"first0", "second1", "third2"}, names)
    End Sub

    <Fact>
    Public Sub SoftDeleteHidesAnItemAndDeleteAllClears()
        Dim targets As New db.db_target.collection("c@x")
        For i = 0 To 2
            targets.SaveFile(New db.db_target.item(db.db_target.item_type.group, "g" & i, "Group " & i, i), False, False)
        Next
        Assert.Equal(3, targets.GetFileCount(Nothing))
        Assert.True(targets.DeleteFile("g1"))
        Assert.Null(targets.GetFile("g1"))
        Assert.False(targets.IsExists("g1"))
        Assert.True(IO.File.Exists(targets.dbpath & "g1.del"))
        Assert.Equal({"g0", "g2"}, targets.GetListOfData(Nothing, -1).Select(Function(t) t.key).OrderBy(Function(k) k))
        targets.DeleteAll(False)
        Assert.Equal(0, targets.GetFileCount(Nothing))
        Assert.Null(targets.GetListOfData(Nothing, -1))
    End Sub

    <Fact>
    Public Sub TwoUsersDataKeptApart()
        Call New db.db_target.collection("d@x").SaveFile(New db.db_target.item(db.db_target.item_type.page, "200", "Page of d", 0))
        Call New db.db_target.collection("e@x").SaveFile(New db.db_target.item(db.db_target.item_type.page, "200", "Page of e", 0))
        Call New db.db_target.collection("e@x").SaveFile(New db.db_target.item(db.db_target.item_type.page, "201", "Second of e", 1))
        Assert.Equal("Page of d", New db.db_target.collection("d@x").GetFile("200").name)
        Assert.Equal("Page of e", New db.db_target.collection("e@x").GetFile("200").name)
        Assert.Equal(1, New db.db_target.collection("d@x").GetFileCount(Nothing))
        Assert.False(New db.db_target.collection("d@x").IsExists("201"))
    End Sub

    <Fact>
    Public Sub BumpRecordsTheCommentOnTheAdsPost()
        ' frmHistory reads the ad forced, stamps the comment on the post for the target and saves
        ' it forced; a later cached read sees the comment.
        Dim ads As New db.db_ads.collection("f@x")
        Dim ad = ads.SaveFile(New db.db_ads.item With {.name = "Sale", .listofpost = New List(Of db.db_ads.post) From {New db.db_ads.post With {.targetid = "100"}}})
        Assert.Null(ads.GetFile(ad.key, False).listofpost(0).commenturl)
        Dim forced = ads.GetFile(ad.key, True)
        Assert.Equal(-1, forced.postindex("999"))
        forced.listofpost(forced.postindex("100")).commenturl = "https://example.com/c/1"
        ads.SaveFile(forced, False, True)
        Assert.Equal("https://example.com/c/1", New db.db_ads.collection("f@x").GetFile(ad.key, False).listofpost(0).commenturl)
    End Sub

    <Fact>
    Public Sub UnmonitorActionRemovesThePostFromMonitoring()
        Dim history As New db.db_posthistory.collection("g@x")
        Dim post = history.SaveFile(New db.db_posthistory.item(db.db_posthistory.target_type.group, db.db_posthistory.ads_type.text,
                                                               "https://example.com/p/1", "p1", "100", "Group", "ad1", "Sale", "s1", "Daily"), False, False)
        ' frmHistory's delete chain passes the email read from the stored post.
        Dim stored = history.GetFile(post.key, True)
        Assert.True(db.db_posthistory.action.unmonitorAction(stored.key, stored.email, sendnoti:=False))
        Assert.Null(history.GetFile(post.key, False))
        Assert.Equal(0, history.GetFileCount(Nothing))
        Assert.False(db.db_posthistory.action.unmonitorAction(stored.key, stored.email, sendnoti:=False))
    End Sub
End Class
