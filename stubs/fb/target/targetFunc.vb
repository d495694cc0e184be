' Stands in for the Facebook client library: reads the targets of store/storeFunc.vb.
Imports fb.login.loginFunc

Namespace target
Public Module targetFunc

    ''' <summary>
    ''' Same order as db.db_target.item_type, the two are cast into each other. Own is OwnWall.
    ''' </summary>
    Enum targettype
        OwnWall = 0
        Page = 1
        Group = 2
        Own = OwnWall
    End Enum

    Public Class target
        Public id As String
        Public name As String
        Public type As targettype
        Public problem As Boolean
    End Class

    ''' <summary>
    ''' Hands callback the groups, pages and own wall of user's account, or Nothing with a message
    ''' when the store has no such account. The store is read each time, so forceread changes
    ''' nothing.
    ''' </summary>
    Public Sub LoadTarget(wb As WebBrowser, user As user, Optional forceread As Boolean = False, Optional callback As Action(Of List(Of target), String) = Nothing)
        Dim listoftarget As List(Of target) = Nothing
        store.storeFunc.Use(Function(doc)
                                Dim account = store.storeFunc.GetAccount(doc, user.email)
                                If account IsNot Nothing Then
                                    listoftarget = (From t In account.Elements("target")
                                                    Select New target With {.id = t.@id, .name = t.@name, .problem = t.@problem = "true",
                                                                            .type = [Enum].Parse(GetType(targettype), t.@type, True)}).ToList
                                End If
                                Return False
                            End Function)
        callback?.Invoke(listoftarget, If(listoftarget Is Nothing, "Fail to load target of " & user.email & " from Facebook", Nothing))
    End Sub

    Public Sub LoadTargetV2(wb As WebBrowser, user As user, forceread As Boolean, callback As Action(Of List(Of target), String))
        LoadTarget(wb, user, forceread, callback)
    End Sub

    ''' <summary>
    ''' Hands callback the member count of the group id, or -1 when no account has that group or
    ''' the group has no count.
    ''' </summary>
    Public Sub GetMember(wb As WebBrowser, id As String, callback As Action(Of Integer))
        Dim member As Integer = -1
        store.storeFunc.Use(Function(doc)
                                Dim group = doc.Root.Elements("account").Elements("target").FirstOrDefault(Function(t) t.@id = id AndAlso t.@type = "group" AndAlso t.@member IsNot Nothing)
                                If group IsNot Nothing Then member = CInt(group.@member)
                                Return False
                            End Function)
        callback.Invoke(member)
    End Sub
End Module
End Namespace
