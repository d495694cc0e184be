''' <summary>
''' Holds saved HTML with a title, a description and screen image bytes. The full constructor stamps
''' the current time, and the collection is opened with an empty user id rather than an account's,
''' under the name "html".
''' </summary>
Public Class db_html
    Public Class item
        Inherits baseitem
        Public [date] As Date
        Public title As String
        Public description As String
        Public html As String
        Public screen As Byte()
        Public Sub New()

        End Sub
        Public Sub New(_title As String, _description As String, _html As String, _screen As Byte())
            [date] = Now
            title = _title
            description = _description
            html = _html
            screen = _screen
        End Sub
    End Class
    Public Class collection
        Inherits basecollection(Of item)
        Public Sub New()
            MyBase.New("", "html", "xml")
        End Sub
    End Class

End Class
