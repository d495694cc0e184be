''' <summary>
''' Records each post made for an account: where it went (own wall, page or group), what kind of ad
''' it carried, which ad and schedule produced it, its URL and its bump state. The collection is
''' opened per user id under "posthistory". action.unmonitorAction opens that collection for an
''' email and deletes one record by id.
''' </summary>
Public Class db_posthistory

    Enum target_type
        ''' <summary>
        ''' The numeric values match db_target.item_type, where ownwall, page and group are also 0,
        ''' 1 and 2.
        ''' </summary>
        ownwall = 0
        page = 1
        group = 2
    End Enum
    Enum ads_type
        text = 0
        link = 1
        picture = 2
    End Enum

    Public Class item
        Inherits baseitem

        Public targettype As target_type
        Public adstype As ads_type
        Public [date] As Date
        Public postid As String
        Public targetid As String
        Public targetname As String
        Public adsid As String
        Public adsname As String
        Public scheduleid As String
        Public schedulename As String
        Public url As String
        ''' <summary>
        ''' This is nullable, so a post that has not been bumped has no date here; the full
        ''' constructor leaves it unset and totalbump at 0.
        ''' </summary>
        Public lastbump As Date?
        Public totalbump As Integer
        Public lastcommenturl As String
        ''' <summary>
        ''' The account the post belongs to: the user id its collection saved it under.
        ''' </summary>
        Public ReadOnly Property email As String
            Get
                Return userid
            End Get
        End Property
        Public Sub New()

        End Sub
        Public Sub New(_targettype As target_type, _adstype As ads_type, _url As String, _postid As String, _targetid As String, _targetname As String, _adsid As String, _adsname As String, _scheduleid As String, _schedulename As String)
            [date] = Now
            targettype = _targettype
            adstype = _adstype
            url = _url
            postid = _postid
            targetid = _targetid
            targetname = _targetname
            adsid = _adsid
            adsname = _adsname
            scheduleid = _scheduleid
            schedulename = _schedulename
        End Sub
    End Class
    Public Class collection
        Inherits basecollection(Of item)
        Public Sub New(userid As String)
            MyBase.New(userid, "posthistory", "xml")
        End Sub
    End Class
    Public Class action
        ''' <summary>
        ''' Stops monitoring a post: its history record in the account's collection is soft
        ''' deleted. Returns False when there is no such record.
        ''' </summary>
        Public Shared Function unmonitorAction(id As String, email As String, Optional sendnoti As Boolean = True) As Boolean
            ' The email is passed as the collection's user id, the same value item.email reads
            ' back.
            Dim col As New collection(email)
            Return col.DeleteFile(id)
        End Function
    End Class
End Class
