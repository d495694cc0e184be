''' <summary>
''' Keeps one integer member value per key for a user id. SetMember loads the item for a key,
''' updates or creates it, then saves it. GetMember reads the value back and gives -1 when no item
''' exists.
''' </summary>
Public Class db_groupmember
    ' --------------------------------------------------------------------------------
    ' *** Store member each group.
    ' *** Normal use.
    ' --------------------------------------------------------------------------------
    Public Class item
        Inherits baseitem
        Public member As Integer = -1
        Public Sub New()

        End Sub
        Public Sub New(_key As String, _member As Integer)
            member = _member
            key = _key
        End Sub
    End Class
    Public Class collection
        Inherits basecollection(Of item)
        Public Sub New(userid As String)
            MyBase.New(userid, "groupmember", "xml")
        End Sub
        Public Sub SetMember(key As String, member As Integer)
            Dim _file As item = GetFile(key, False)
            If _file IsNot Nothing Then
                _file.member = member
            Else
                ' No stored item exists for this key yet, so a new one is built carrying the key;
                ' both branches then reach the same SaveFile call.
                _file = New item(key, member)
            End If
            SaveFile(_file, False, False)
        End Sub
        Public Function GetMember(key As String) As Integer
            Dim _file As item = GetFile(key, False)
            If _file IsNot Nothing Then
                Return _file.member
            Else
                ' This is the same value as the field default, so a caller cannot tell a missing
                ' key from a stored -1.
                Return -1
            End If
        End Function
    End Class
End Class
