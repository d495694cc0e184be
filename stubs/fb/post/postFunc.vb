' Stands in for the Facebook client library: works on the posts of store/storeFunc.vb.
Imports System.Xml.Linq
Imports fb.login.loginFunc

Namespace post
Public Module postFunc

    ''' <summary>
    ''' The numbers are the ones reports carry as "Error Code : n": 0 fail to connect Facebook,
    ''' 1 permission error, 2 to 4 Facebook interface updated, 5 picture not found, 6 waiting admin
    ''' approval, 7 cannot load link preview, 8 no error.
    ''' </summary>
    Enum errorcode
        failtobumpbytextandnoresultonstyle = 2
        failtodeleteandnohiddenpostexist = 3
        failtocommentandnoresult = 4
        success = 8
    End Enum

    ''' <summary>
    ''' Bumps the post by commenting again the text of the account's last comment on it. Without the
    ''' post or such a comment it fails, and the caller comments a text of its own.
    ''' </summary>
    Public Function Bump(wb As WebBrowser, item As db.db_posthistory.item, user As user) As errorcode
        Dim result = errorcode.failtobumpbytextandnoresultonstyle
        store.storeFunc.Use(Function(doc)
                                Dim post = store.storeFunc.GetPost(doc, user.email, item.targetid, item.postid)
                                Dim last = post?.Elements("comment").LastOrDefault(Function(c) c.@email = user.email)
                                If last Is Nothing Then Return False
                                AddComment(post, user, last.Value)
                                result = errorcode.success
                                Return True
                            End Function)
        Return result
    End Function

    ''' <summary>
    ''' Comments text on the post and leaves the comment's address in objectoutput.href. Without the
    ''' post it fails.
    ''' </summary>
    Public Function LikeComment(wb As WebBrowser, item As db.db_posthistory.item, user As user, text As Func(Of String)) As errorcode
        Dim result = errorcode.failtocommentandnoresult
        store.storeFunc.Use(Function(doc)
                                Dim post = store.storeFunc.GetPost(doc, user.email, item.targetid, item.postid)
                                If post Is Nothing Then Return False
                                objectoutput.href = "https://www.facebook.com/" & post.@id & "?comment_id=" & AddComment(post, user, text.Invoke())
                                result = errorcode.success
                                Return True
                            End Function)
        Return result
    End Function

    ''' <summary>
    ''' Removes the post. Without the post it fails with the code callers take as already gone.
    ''' </summary>
    Public Function DeletePost(wb As WebBrowser, item As db.db_posthistory.item, user As user) As errorcode
        Dim result = errorcode.failtodeleteandnohiddenpostexist
        store.storeFunc.Use(Function(doc)
                                Dim post = store.storeFunc.GetPost(doc, user.email, item.targetid, item.postid)
                                If post Is Nothing Then Return False
                                post.Remove()
                                result = errorcode.success
                                Return True
                            End Function)
        Return result
    End Function

    Private Function AddComment(post As XElement, user As user, text As String) As String
        Dim id = CStr(post.Elements("comment").Count + 1)
        post.Add(New XElement("comment", New XAttribute("id", id), New XAttribute("email", user.email), New XAttribute("date", Now), text))
        Return id
    End Function
End Module

''' <summary>
''' What the last call left behind: the address of the comment LikeComment made.
''' </summary>
Public Module objectoutput
    Public href As Object
End Module
End Namespace
