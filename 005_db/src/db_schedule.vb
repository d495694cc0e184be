' Describes a posting schedule for an account: which ads go to which targets, whether it posts,
' bumps or both, and how often it restarts and renews. It also holds the delays between posts and
' bumps, its status and trigger times, and sleep ranges. Helper methods on the item derive the
' post count, a readable summary, and delays in minutes, with minute-based delays raised to the
' configured minimum. The collection is opened per user id under "schedule".
Imports gen.general
Public Class db_schedule
    Enum schedulestatus
        waiting
        working
        pause
        complete
    End Enum

    Enum timetype
        minutes
        hours
        days
    End Enum
    Enum actiontype
        postbump
        post
        bump
    End Enum
    Enum bumptype
        keepall
        deletelast
        directdelete
    End Enum

    Public Class sleep
        Public startindex As Integer
        Public endindex As Integer
        Public Sub New()

        End Sub
        Public Sub New(_startindex As Integer, _endindex As Integer)
            startindex = _startindex
            endindex = _endindex
        End Sub
    End Class
    Public Class item
        Inherits baseitem
        Public block As Boolean
        Public active As Boolean
        Public index As Integer
        Public name As String
        Public note As String
        Public group As String
        Public start As Date
        Public expired As Date
        Public ads As List(Of String)
        Public target As List(Of String)
        Public action As actiontype
        Public bumpstyle As bumptype
        Public restart_every As Integer
        Public restart_every_type As timetype
        Public renew_every As Integer
        Public renew_every_type As timetype
        Public post_delay As Integer
        Public post_delay_type As timetype
        Public bump_delay As Integer
        Public bump_delay_type As timetype
        Public status As schedulestatus

        Public lasttrigger As Date?
        Public nexttrigger As Date?
        Public lastpost As Date?

        ''' <summary>
        ''' Both indexes start at 0 on a newly built item.
        ''' </summary>
        Public index_target As Integer = 0
        Public index_ads As Integer = 0

        Public session As String
        Public session_date As Date?

        Public sleep As List(Of db_schedule.sleep)
        Public basesleep_start As Date
        Public basesleep_end As Date
        Public basesleep_startdate As Boolean = True

        ''' <summary>
        ''' Gives one post per ad and target pair, e.g. 3 ads and 4 targets give 12; the result is 0
        ''' when either list is Nothing.
        ''' </summary>
        Public Function PostCount() As Integer
            If ads IsNot Nothing AndAlso target IsNot Nothing Then
                Return ads.Count * target.Count
            Else
                Return 0
            End If
        End Function
        Public Overrides Function ToString() As String
            Dim str As String = ""

            Select Case action
                Case actiontype.postbump
                    str += "Post and bump"
                Case actiontype.post
                    str += "Post"
                Case actiontype.bump
                    str += "Bump"
            End Select
            ' A positive restart_every gives a repeating summary such as "Post every 2 hours start
            ' at ... and end at ...". Zero or less gives a one-time summary with only the start
            ' time, and "Never" is the fallback text handed to DateFormat.
            If restart_every > 0 Then
                Select Case restart_every_type
                    Case timetype.minutes
                        str += " every " & restart_every & " minutes"
                    Case timetype.hours
                        str += " every " & restart_every & " hours"
                    Case timetype.days
                        str += " every " & restart_every & " days"
                End Select

                str += " start at " & generalFunc.DateFormat(start, generalFunc.DateFormatType.Simple24Hour, "Never") & " and end at " & generalFunc.DateFormat(expired, generalFunc.DateFormatType.Simple24Hour, "Never")
            Else
                str += " for one time at " & generalFunc.DateFormat(start, generalFunc.DateFormatType.Simple24Hour, "Never")
            End If

            Return str
        End Function
        ''' <summary>
        ''' Returns the post delay in minutes by default: hours are multiplied by 60 and days by
        ''' 1440, so 2 days gives 2880. With changetominute False, hour and day values come back
        ''' unconverted in their own unit.
        ''' </summary>
        Public Function PostDelay(Optional changetominute As Boolean = True) As Integer
            Select Case post_delay_type
                Case timetype.hours
                    If changetominute Then Return post_delay * 60 Else Return post_delay
                Case timetype.days
                    If changetominute Then Return post_delay * 60 * 24 Else Return post_delay
                ' Minutes, and any other type value, are raised to settingFunc.MinimumDelay
                ' whenever they are below it. Converted hour and day values are not checked
                ' against that minimum.
                Case Else
                    If post_delay < gen.setting.settingFunc.MinimumDelay Then Return gen.setting.settingFunc.MinimumDelay Else Return post_delay
            End Select
        End Function
        ''' <summary>
        ''' Applies the same conversion and minimum rule as PostDelay to bump_delay and
        ''' bump_delay_type, e.g. 3 hours gives 180 minutes.
        ''' </summary>
        Public Function BumpDelay(Optional changetominute As Boolean = True) As Integer
            Select Case bump_delay_type
                Case timetype.hours
                    If changetominute Then Return bump_delay * 60 Else Return bump_delay
                Case timetype.days
                    If changetominute Then Return bump_delay * 60 * 24 Else Return bump_delay
                Case Else
                    If bump_delay < gen.setting.settingFunc.MinimumDelay Then Return gen.setting.settingFunc.MinimumDelay Else Return bump_delay
            End Select
        End Function
    End Class
    Public Class collection
        Inherits basecollection(Of item)
        Public Sub New(userid As String)
            MyBase.New(userid, "schedule", "xml")
        End Sub
    End Class
End Class
