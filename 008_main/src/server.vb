Module server
    Friend Sub GetExpiredDate(email As String, callback As Action(Of Date?))
        If email IsNot Nothing AndAlso email = "" = False Then
            Dim s As New service_guest.guestSoapClient
            callback.Invoke(s.GetExpiredDateV3(email, gen.general.generalFunc.ApplicationVersion(), gen.setting.settingFunc.ProductKey))
        Else
            callback.Invoke(Nothing)
        End If
    End Sub
End Module
