Namespace setting
''' <summary>
''' The accessors of generalFunc.UserContactEmail under the names frmRequestCode calls.
''' </summary>
Partial Public Module settingFunc

    Public Function get_UserContactEmail(email As String) As String
        Return general.generalFunc.UserContactEmail(email)
    End Function

    Public Sub set_UserContactEmail(email As String, value As String)
        general.generalFunc.UserContactEmail(email) = value
    End Sub

End Module
End Namespace
