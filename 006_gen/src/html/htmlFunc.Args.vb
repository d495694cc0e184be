' Holds the inputs for the callback-based searches in htmlFunc, so getObjectListByTag and
' getObjectListByAttrRegEx can each hand one object to BGFunc instead of loose arguments.
Imports gen.general.generalFunc

Namespace html
Partial Public Module htmlFunc
    Class getObjectListByTagArg
        Public wb As HtmlDocument
        Public tagName As String

        Sub New()
        End Sub

        Sub New(_wb As HtmlDocument, _tagName As String)
            wb = _wb
            tagName = _tagName
        End Sub
    End Class

    Private Class getObjectListByAttrRegExArg
        Public wb As HtmlDocument
        Public tagName As String
        Public attrName As String
        Public attrValueRegEx As String
        Public iscontain As Boolean
        ''' <summary>
        ''' Tag-matched elements already collected by getObjectListByTag; the regex work function
        ''' filters this list instead of querying the document again.
        ''' </summary>
        Public obj As List(Of HtmlElement)

        Sub New()
        End Sub

        Sub New(_wb As HtmlDocument, _tagName As String, _attrName As String, _attrValueRegEx As String, _iscontain As Boolean, _obj As List(Of HtmlElement))
            wb = _wb
            tagName = _tagName
            attrName = _attrName
            attrValueRegEx = _attrValueRegEx
            iscontain = _iscontain
            obj = _obj
        End Sub

    End Class

End Module
End Namespace
