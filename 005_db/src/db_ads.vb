Imports System.Text.RegularExpressions
Public Class db_ads
    ''' <summary>
    ''' Values match db_posthistory.ads_type. pic is another name for image.
    ''' </summary>
    Enum type
        text = 0
        link = 1
        image = 2
        pic = 2
    End Enum
    ''' <summary>
    ''' One post made from the ad on a target, with the last comment left on it.
    ''' </summary>
    Public Class post
        Public targetid As String
        Public commentdate As Date?
        Public commenturl As String
    End Class
    Public Class item
        Inherits baseitem
        Public active As Boolean
        Public index As Integer
        Public name As String
        Public note As String
        Public group As String
        Public price As String
        Public ads As List(Of String)
        Public bumptext As List(Of String)
        Public picture As List(Of String)
        Public randompicture As Boolean
        Public listofpost As List(Of post)
        Public Sub New()

        End Sub
        ''' <summary>
        ''' An ad with a picture is an image ad; otherwise it is a link ad when the text (or, for
        ''' Nothing, any of its texts) holds a web address, else a text ad.
        ''' </summary>
        Public Function type(Optional adstext As String = Nothing) As db_ads.type
            If picture IsNot Nothing AndAlso picture.Count > 0 Then Return db_ads.type.image
            Dim texts = If(adstext Is Nothing, ads, New List(Of String) From {adstext})
            If texts IsNot Nothing AndAlso texts.Any(Function(t) t IsNot Nothing AndAlso Regex.IsMatch(t, "(https?://|www\.)\S+", RegexOptions.IgnoreCase)) Then
                Return db_ads.type.link
            End If
            Return db_ads.type.text
        End Function
        ''' <summary>
        ''' Position in listofpost of the post made on the target, -1 when there is none.
        ''' </summary>
        Public Function postindex(targetid As String) As Integer
            If listofpost Is Nothing Then Return -1
            Return listofpost.FindIndex(Function(p) p.targetid = targetid)
        End Function
    End Class
    Public Class collection
        Inherits basecollection(Of db_ads.item)
        Public Sub New(userid As String)
            MyBase.New(userid, "ads", "xml")
        End Sub
    End Class

End Class
