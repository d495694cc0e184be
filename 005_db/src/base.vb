''' <summary>
''' Root of every collection. basecollection holds the storage; nothing is kept here.
''' </summary>
Public MustInherit Class base

End Class
