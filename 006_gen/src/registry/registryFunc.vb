
Namespace registry
''' <summary>
''' Values of the program under HKEY_CURRENT_USER\Software\(product name)\(section), kept as text.
''' A section may hold sub keys, as "account\name@mail".
''' </summary>
Public Module registryFunc

    Private Function SectionPath(section As String) As String
        Return "Software\" & general.generalFunc.ApplicationName(False) & If(String.IsNullOrEmpty(section), "", "\" & section)
    End Function

    ''' <summary>
    ''' The stored value converted to T, or defaultvalue when nothing is stored. With safe True a
    ''' stored text that does not convert to T also gives defaultvalue; with False the conversion
    ''' error reaches the caller.
    ''' </summary>
    Public Function Read(Of T)(section As String, name As String, defaultvalue As T, safe As Boolean) As T
        Using k = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(SectionPath(section))
            If k Is Nothing Then Return defaultvalue
            Dim v = k.GetValue(name)
            If v Is Nothing Then Return defaultvalue
            If safe Then
                Try
                    Return CType(v, T)
                Catch ex As InvalidCastException
                    Return defaultvalue
                End Try
            End If
            Return CType(v, T)
        End Using
    End Function

    ''' <summary>
    ''' Stores value as text; Nothing removes the value. A date is kept in the round-trip form.
    ''' </summary>
    Public Sub Write(Of T)(section As String, name As String, value As T)
        Using k = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(SectionPath(section))
            If value Is Nothing Then
                k.DeleteValue(name, False)
            ElseIf TypeOf value Is Date Then
                k.SetValue(name, CType(CObj(value), Date).ToString("o"), Microsoft.Win32.RegistryValueKind.String)
            Else
                k.SetValue(name, CStr(CObj(value)), Microsoft.Win32.RegistryValueKind.String)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Removes one value, or with name Nothing the whole section and what is under it.
    ''' </summary>
    Public Sub Delete(section As String, name As String)
        If name Is Nothing Then
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(SectionPath(section), False)
        Else
            Using k = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(SectionPath(section), True)
                If k IsNot Nothing Then k.DeleteValue(name, False)
            End Using
        End If
    End Sub

End Module
End Namespace
