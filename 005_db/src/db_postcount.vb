''' <summary>
''' Counts posts per day for a user id. It keeps completed and failed totals for link, text and
''' picture posts, plus a separate bump count.
''' </summary>
Public Class db_postcount
    Public Class item
        Inherits baseitem
        Public [date] As Date
        Public postlink_complete As Integer
        Public postlink_fail As Integer
        Public posttext_complete As Integer
        Public posttext_fail As Integer
        Public postpicture_complete As Integer
        Public postpicture_fail As Integer
        Public bump As Integer = 0
        Public ReadOnly Property complete As Integer
            Get
                ' Adds the three completed counters, e.g. 2 link + 3 text + 1 picture gives 6;
                ' bump is not added here or in fail.
                Return postlink_complete + posttext_complete + postpicture_complete

            End Get
        End Property
        Public ReadOnly Property fail As Integer
            Get
                Return postlink_fail + posttext_fail + postpicture_fail

            End Get
        End Property
        Public Sub New()
            [date] = Now.Date
            ' The key comes from today's date alone, so items created on the same day share the
            ' same eight-digit key.
            key = Format([date], "yyyyMMdd")
        End Sub
    End Class
    Public Class collection
        Inherits basecollection(Of item)
        Public Sub New(userid As String)
            MyBase.New(userid, "postcount", "xml")
        End Sub
    End Class
End Class
