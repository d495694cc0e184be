Namespace key
''' <summary>
''' Hashing of the account values.
''' </summary>
Public Module keyFunc

    Private _md5 As Security.Cryptography.MD5 = Nothing

    ''' <summary>
    ''' Makes the hasher ready at start-up, so the first hash does not pay for it.
    ''' </summary>
    Public Sub InitKeyValue()
        If _md5 Is Nothing Then _md5 = Security.Cryptography.MD5.Create()
    End Sub

    ''' <summary>
    ''' The MD5 of value's UTF-8 bytes as 32 lower-case hex digits.
    ''' </summary>
    Public Function MD5(value As String) As String
        InitKeyValue()
        Dim hash As Byte()
        SyncLock _md5
            hash = _md5.ComputeHash(Text.Encoding.UTF8.GetBytes(If(value, "")))
        End SyncLock
        Return String.Concat(hash.Select(Function(b) b.ToString("x2")))
    End Function

End Module
End Namespace
