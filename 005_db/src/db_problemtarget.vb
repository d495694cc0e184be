''' <summary>
''' Marks targets as problems by key alone. db_target.item.problem checks keys here, in a "target"
''' collection opened with an empty user id.
''' </summary>
Public Class db_problemtarget
    Public Class item
        Inherits baseitem
        Public Sub New()

        End Sub
        Public Sub New(_key As String)
            key = _key

        End Sub
    End Class
    Public Class collection
        Inherits basecollection(Of item)
        Public Sub New()
            MyBase.New("", "target", "xml")
        End Sub
    End Class

End Class
