' Defines the stored record for a group of ads, a name and an index, and its collection, which is
' opened per user id under the name "groupads" with the "xml" argument.
Imports gen.general
Public Class db_groupads
    Public Class item
        Inherits baseitem
        Public name As String
        Public index As Integer

        Public Sub New()

        End Sub
        Public Sub New(_name As String, _index As Integer)
            name = _name
            index = _index
        End Sub
    End Class
    Public Class collection
        Inherits basecollection(Of item)
        Public Sub New(userid As String)
            MyBase.New(userid, "groupads", "xml")
        End Sub
    End Class

End Class
