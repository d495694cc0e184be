''' <summary>
''' Logs report entries for an account. Each entry has a time, an icon, the kind of action (post,
''' bump or info), a description and optional schedule, target and ad keys and names. The
''' constructor stamps the current time, and the collection is opened per user id under "report".
''' </summary>
Public Class db_report
    Enum icon
        Tick
        Information
        Critical
        Exclamation
        Question
        Key
        Postpone
        Inactive
        Block
        Limit
        BumpOnly
        PostOnly
        WaitingApproval
    End Enum

    Enum action
        post
        bump
        info
    End Enum
    Public Class item
        Inherits baseitem
        Public [date] As Date
        Public delay As Integer
        Public description As String
        ''' <summary>
        ''' The field names shadow the enum names, so the types are written as db_report.icon and
        ''' db_report.action.
        ''' </summary>
        Public icon As db_report.icon
        Public action As db_report.action
        Public schedule_key As String
        Public schedule_name As String
        Public target_key As String
        Public target_name As String
        Public ads_key As String
        Public ads_name As String


        Public Sub New()

        End Sub
        ''' <summary>
        ''' The schedule, target and ad arguments default to Nothing, so info entries can leave them
        ''' out. Delay is not set here and stays 0 unless a caller assigns it.
        ''' </summary>
        Public Sub New(_icon As db_report.icon, _action As db_report.action, _description As String, Optional _schedule_key As String = Nothing, Optional _schedule_name As String = Nothing, Optional _target_key As String = Nothing, Optional _target_name As String = Nothing, Optional _ads_key As String = Nothing, Optional _ads_name As String = Nothing)
            [date] = Now
            icon = _icon
            action = _action
            description = _description
            schedule_key = _schedule_key
            schedule_name = _schedule_name
            target_key = _target_key
            target_name = _target_name
            ads_key = _ads_key
            ads_name = _ads_name
        End Sub
    End Class
    Public Class collection
        Inherits basecollection(Of item)
        Public Sub New(userid As String)
            MyBase.New(userid, "report", "xml")
        End Sub
    End Class
End Class
