' Stands in for the Facebook client library: logs in against the accounts of store/storeFunc.vb.
Imports System.Xml.Linq

Namespace login
Public Module loginFunc

    Public Class user
        Public id As String
        Public name As String
        Public email As String
        Public expired As Date
        Public id2 As String
        Public pass As String

        Public Sub New(id As String, name As String, email As String, expired As Date, id2 As String, pass As String)
            Me.id = id
            Me.name = name
            Me.email = email
            Me.expired = expired
            Me.id2 = id2
            Me.pass = pass
        End Sub
    End Class

    Enum AutoLoginResult
        Success
        AskLoginInfo
        LoginFail
    End Enum

    ''' <summary>
    ''' Logs user in and hands the result to callback. While another account's session in the store
    ''' is less than sessiontimeout minutes old, asklogout is asked first: any answer but Ok keeps
    ''' that session and gives keptsession. Without a stored account or a password it asks for the
    ''' login info; a wrong password fails. On success the account's id and name are set on user and
    ''' its session starts. The browser is not needed, and neither are retry and tried, as the store
    ''' never fails to load.
    ''' </summary>
    Public Sub AutoLogin(wb As WebBrowser, user As user, sessiontimeout As Integer, asklogout As Func(Of MsgBoxResult), callback As Action(Of AutoLoginResult),
                         Optional retry As Integer = 2, Optional tried As Integer = 0, Optional keptsession As AutoLoginResult = AutoLoginResult.AskLoginInfo)
        Dim session As XElement = Nothing
        store.storeFunc.Use(Function(doc)
                                session = doc.Root.Element("session")
                                Return False
                            End Function)
        If session IsNot Nothing AndAlso user IsNot Nothing AndAlso Not String.Equals(session.@email, user.email, StringComparison.OrdinalIgnoreCase) AndAlso
           Now < CType(session.Attribute("date"), Date).AddMinutes(sessiontimeout) AndAlso asklogout.Invoke() <> MsgBoxResult.Ok Then
            callback.Invoke(keptsession)
            Return
        End If

        Dim result = AutoLoginResult.AskLoginInfo
        store.storeFunc.Use(Function(doc)
                                Dim account = If(user Is Nothing, Nothing, store.storeFunc.GetAccount(doc, user.email))
                                If account Is Nothing OrElse user.pass Is Nothing Then Return False
                                If account.@pass <> user.pass Then
                                    result = AutoLoginResult.LoginFail
                                    Return False
                                End If
                                user.id = account.@id
                                user.name = account.@name
                                doc.Root.Element("session")?.Remove()
                                doc.Root.Add(New XElement("session", New XAttribute("email", user.email), New XAttribute("date", Now)))
                                result = AutoLoginResult.Success
                                Return True
                            End Function)
        callback.Invoke(result)
    End Sub
End Module
End Namespace
