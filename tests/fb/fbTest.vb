Imports fb.login.loginFunc
Imports Xunit

''' <summary>
''' The calls into fb as 008_main makes them, on a store of two accounts in a temp folder.
''' </summary>
Public Class fbTest
    Private ReadOnly wb As WebBrowser = Nothing
    Private ReadOnly ann As New user(Nothing, Nothing, "ann@example.com", Now.AddYears(1), Nothing, "secret")

    Public Sub New()
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Environment.SetEnvironmentVariable("FB_DATA", folder)
        IO.File.WriteAllText(IO.Path.Combine(folder, "facebook.xml"),
            "<facebook><account email='ann@example.com' pass='secret' id='1001' name='Ann'>" &
            "<target id='2001' type='group' name='Cars for sale' member='1200'><post id='2001_1'><comment id='1' email='ann@example.com'>up</comment></post><post id='2001_2'/></target>" &
            "<target id='3001' type='page' name='Ann shop'/></account>" &
            "<account email='bob@example.com' pass='pw' id='1002' name='Bob'/></facebook>")
    End Sub

    Private Function Login(user As user, Optional asklogout As MsgBoxResult = MsgBoxResult.Ok) As AutoLoginResult
        Dim result = AutoLoginResult.Success
        AutoLogin(wb, user, 10, Function() asklogout, Sub(r As AutoLoginResult) result = r)
        Return result
    End Function

    Private Function Post(id As String) As db.db_posthistory.item
        Return New db.db_posthistory.item(db.db_posthistory.target_type.group, db.db_posthistory.ads_type.text, Nothing, id, "2001", "Cars for sale", "a1", "ad", Nothing, Nothing)
    End Function

    <Fact>
    Public Sub LoginSucceedsOnlyForStoredPassword()
        Assert.Equal(AutoLoginResult.LoginFail, Login(New user(Nothing, Nothing, "ann@example.com", Now, Nothing, "wrong")))
        Assert.Equal(AutoLoginResult.AskLoginInfo, Login(New user(Nothing, Nothing, "nobody@example.com", Now, Nothing, "x")))
        Assert.Equal(AutoLoginResult.Success, Login(ann))
        Assert.Equal("Ann", ann.name)
        ' Ann's session is still active: keeping it gives the caller's result, logging it out lets Bob in.
        Assert.Equal(AutoLoginResult.AskLoginInfo, Login(New user(Nothing, Nothing, "bob@example.com", Now, Nothing, "pw"), MsgBoxResult.No))
        Assert.Equal(AutoLoginResult.Success, Login(New user(Nothing, Nothing, "bob@example.com", Now, Nothing, "pw")))
    End Sub

    <Fact>
    Public Sub LoadTargetListsGroupWithMemberCount()
        Dim listoftarget As List(Of fb.target.targetFunc.target) = Nothing
        fb.target.targetFunc.LoadTarget(wb, ann, forceread:=True, callback:=Sub(l As List(Of fb.target.targetFunc.target), msg As String) listoftarget = l)
        Dim group = listoftarget.Single(Function(t) t.type = fb.target.targetFunc.targettype.Group)
        Assert.Equal("Cars for sale", group.name)
        Dim member = 0
        fb.target.targetFunc.GetMember(wb, group.id, Sub(m As Integer) member = m)
        Assert.Equal(1200, member)
    End Sub

    <Fact>
    Public Sub BumpAndCommentAddComments()
        Assert.Equal(fb.post.postFunc.errorcode.success, fb.post.Bump(wb, Post("2001_1"), ann))
        ' A post without an earlier comment of the account can't be bumped: the caller comments it.
        Assert.Equal(fb.post.postFunc.errorcode.failtobumpbytextandnoresultonstyle, fb.post.Bump(wb, Post("2001_2"), ann))
        Assert.Equal(fb.post.postFunc.errorcode.success, fb.post.LikeComment(wb, Post("2001_2"), ann, Function() "still for sale"))
        Assert.EndsWith("2001_2?comment_id=1", CType(fb.post.objectoutput.href, String))
        Dim store = XDocument.Load(IO.Path.Combine(Environment.GetEnvironmentVariable("FB_DATA"), "facebook.xml"))
        Assert.Equal({"up", "up", "still for sale"}, store...<comment>.Select(Function(c) c.Value))
    End Sub

    <Fact>
    Public Sub DeletePostRemovesItOnce()
        Assert.Equal(fb.post.postFunc.errorcode.success, fb.post.DeletePost(wb, Post("2001_1"), ann))
        Assert.Equal(fb.post.postFunc.errorcode.failtodeleteandnohiddenpostexist, fb.post.DeletePost(wb, Post("2001_1"), ann))
    End Sub
End Class
