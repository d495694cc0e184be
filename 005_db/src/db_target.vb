''' <summary>
''' Stores an account's posting targets, each an own wall, page or group with a key, name and index.
''' The full constructor makes new targets active, and problem reports whether the key is listed in
''' db_problemtarget.
''' </summary>
Public Class db_target
    ''' <summary>
    ''' [me] and Own are extra names for 0, so they equal ownwall. Because several names share that
    ''' value, turning 0 back into text may yield any of them, so compare values rather than names.
    ''' </summary>
    Enum item_type
        ownwall = 0
        page = 1
        group = 2
        'other names of ownwall
        [me] = 0
        Own = 0
    End Enum
    Public Class item
        Inherits baseitem
        Public type As item_type
        Public active As Boolean
        Public index As Integer
        Public name As String
        Public prefix As String
        Public note As String
        Public group As String
        Public Sub New()

        End Sub
        Public Sub New(_type As item_type, _key As String, _name As String, _index As Integer)
            active = True
            index = _index
            type = _type
            key = _key
            name = _name
        End Sub
        ''' <summary>
        ''' An empty or Nothing key returns False without opening anything. Otherwise a new
        ''' problem-target collection is built on each call and asked whether the key exists.
        ''' </summary>
        Public Function problem() As Boolean
            If key IsNot Nothing AndAlso key <> "" Then
                Dim _problemtargets As New db.db_problemtarget.collection
                Return _problemtargets.IsExists(key)
            Else
                Return False
            End If
        End Function
    End Class
    Public Class collection
        Inherits basecollection(Of db_target.item)
        Public Sub New(userid As String)
            MyBase.New(userid, "target", "xml")
        End Sub
    End Class

End Class
