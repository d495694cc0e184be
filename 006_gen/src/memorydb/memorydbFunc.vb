Namespace memorydb
''' <summary>
''' An in-memory store of values by key for this process, shared by all threads: db's collections
''' keep their file lists, dates and loaded items here.
''' </summary>
Public Module memorydbFunc

    Private ReadOnly _db As New Concurrent.ConcurrentDictionary(Of String, Object)

    Public Sub Write(key As String, value As Object)
        _db(key) = value
    End Sub

    ''' <summary>
    ''' The value under key, or T's default when there is none.
    ''' </summary>
    Public Function Read(Of T)(key As String) As T
        Dim v As Object = Nothing
        If _db.TryGetValue(key, v) Then Return CType(v, T)
        Return Nothing
    End Function

    Public Function IsExists(key As String) As Boolean
        Return _db.ContainsKey(key)
    End Function

    Public Sub Delete(key As String)
        Dim v As Object = Nothing
        _db.TryRemove(key, v)
    End Sub

End Module
End Namespace
