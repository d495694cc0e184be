Module general
    Friend CURRENT_USER As fb.login.loginFunc.user = Nothing
    Friend MAINFORM As frmMain

    Friend Sub SaveUserInfo(user As fb.login.loginFunc.user)
        gen.registry.registryFunc.Write(Of Date)("account\" & user.email, "expdate", user.expired)
        gen.registry.registryFunc.Write(Of String)("account\" & user.email, "email", user.email)
        gen.registry.registryFunc.Write(Of String)("account\" & user.email, "id", user.id)
        gen.registry.registryFunc.Write(Of String)("account\" & user.email, "id2", user.id2)
        gen.registry.registryFunc.Write(Of String)("account\" & user.email, "name", user.name)
        gen.registry.registryFunc.Write(Of String)("account\" & user.email, "pass", user.pass)
        gen.registry.registryFunc.Write(Of Date)("account\" & user.email, "lastlogin", Now)
    End Sub

    Friend Sub GetUserInfo(email As String, callback As Action(Of fb.login.loginFunc.user), Optional connectedtofbonly As Boolean = True)
        Dim storedemail = gen.registry.registryFunc.Read(Of String)("account\" & email, "email", Nothing, True)
        If email = storedemail Then
            Dim expdate As Date = gen.registry.registryFunc.Read(Of Date)("account\" & email, "expdate", Nothing, True)
            Dim id = gen.registry.registryFunc.Read(Of String)("account\" & email, "id", Nothing, True)
            Dim id2 = gen.registry.registryFunc.Read(Of String)("account\" & email, "id2", Nothing, True)
            Dim name = gen.registry.registryFunc.Read(Of String)("account\" & email, "name", Nothing, True)
            Dim pass = gen.registry.registryFunc.Read(Of String)("account\" & email, "pass", Nothing, True)
            Dim lastlogin As Date = gen.registry.registryFunc.Read(Of Date)("account\" & email, "lastlogin", Nothing, True)
            GetExpDate(email, Sub(expdate2)
                                  If expdate2 IsNot Nothing Then
                                      callback.Invoke(New fb.login.loginFunc.user(id, name, storedemail, expdate2.Value, id2, pass))
                                  Else
                                      callback.Invoke(Nothing)
                                  End If
                              End Sub)
        Else
            If connectedtofbonly Then
                callback.Invoke(Nothing)
            Else
                GetExpDate(email, Sub(expdate2)
                                      If expdate2 IsNot Nothing Then
                                          callback.Invoke(New fb.login.loginFunc.user(Nothing, Nothing, email, expdate2.Value, Nothing, Nothing))
                                      Else
                                          callback.Invoke(Nothing)
                                      End If
                                  End Sub)
            End If
        End If
    End Sub

    Friend Sub GetExpDate(user As String, callback As Action(Of Date?), Optional retry As Integer = 0)
        Dim ClientExpDate As Date = gen.registry.registryFunc.Read(Of Date)("account\" & user, "expdate", Nothing, True)
        gen.general.generalFunc.BGFunc(
                Function(arg)
                    Return New With {.email = arg.email, .newexpdate = New service_guest.guestSoapClient().GetExpiredDateV3(arg.email, arg.version, arg.productkey), .oldexpdate = arg.expdate}
                End Function,
                Sub(result)
                    callback.Invoke(result?.newexpdate)
                End Sub, New With {.email = user, .version = gen.general.generalFunc.ApplicationVersion(), .expdate = ClientExpDate, .productkey = gen.setting.settingFunc.ProductKey},
                Nothing)
    End Sub

    Friend Function GetUserList() As List(Of String)
        Dim user = gen.registry.registryFunc.Read(Of String)("account", "user", Nothing, True)
        If user IsNot Nothing Then
            Dim users = user.Split(";"c)
            If users IsNot Nothing AndAlso users.Count > 0 Then
                Return users.ToList()
            End If
        End If
        Return Nothing
    End Function

    Friend Function GetUserPassMD5(email As String) As String
        Return gen.key.keyFunc.MD5(gen.registry.registryFunc.Read(Of String)("account\" & email, "pass", "nopass", False))
    End Function
End Module
