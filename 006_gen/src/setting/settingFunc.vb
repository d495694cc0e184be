' Exposes the program's options as typed properties that store text values under the "setting"
' group through Read and Write, plus a separate string accessor over My.Settings. Each typed
' property calls RegistrySetting with a lowercase key and a default. On the way in, that default
' is turned into text. The returned text is then converted back to Integer, Boolean or the
' language enum by CInt or VB's implicit conversion. Setters go the other way, so writing 5 or
' True stores the text "5" or "True", and only UTTCAP keeps state in the module by caching its
' value after the first read.
Imports gen.registry
Imports gen.general

Namespace setting
Public Module settingFunc

#Region "Application Setting"
    ''' <summary>
    ''' Indexed property over My.Settings looked up by name; the setting object is assigned into a
    ''' String, so a non-string setting comes back as its text form.
    ''' </summary>
    Public Property ApplicationSetting(name As String, Optional defaultvalue As String = Nothing) As String
        Get
            Dim v As String = My.Settings(name)
            ' Only Nothing triggers the default; an empty string is returned as it is.
            If v Is Nothing Then
                Return defaultvalue
            Else
                Return v
            End If
        End Get
        Set(value As String)
            ' The named setting is replaced in memory; an unknown name raises
            ' SettingsPropertyNotFoundException here and in the getter.
            My.Settings(name) = value
        End Set
    End Property
#End Region

#Region "Registry Setting"
    ''' <summary>
    ''' Every typed setting below goes through this pair, always under the "setting" group. Because
    ''' defaultvalue is String, a caller's number or Boolean default is converted to text first,
    ''' e.g. 300 becomes "300" and True becomes "True".
    ''' </summary>
    Public Property RegistrySetting(name As String, Optional defaultvalue As String = Nothing) As String
        Get
            ' The fourth argument is fixed at False for every read made through this property.
            Return Read(Of String)("setting", name, defaultvalue, False)
        End Get
        Set(value As String)
            Write("setting", name, value)
        End Set
    End Property

#End Region

#Region "Actual Setting"
    ''' <summary>
    ''' Member order fixes the stored numbers, English 0 and Malay 1, so inserting a member before
    ''' an existing one changes what already stored values mean.
    ''' </summary>
    Enum languagetype
        English
        Malay
    End Enum

    ''' <summary>
    ''' Integer getters parse the stored text with CInt, so non-numeric text such as "abc" raises
    ''' InvalidCastException instead of falling back to the default, and decimal text is rounded,
    ''' e.g. "2.5" gives 2 and "3.5" gives 4.
    ''' </summary>
    Public Property AutoSleep As Integer
        Get
            Return CInt(RegistrySetting("autosleep", 0))
        End Get
        Set(value As Integer)
            ' The Integer is implicitly converted to text, e.g. 15 is stored as "15".
            RegistrySetting("autosleep") = value
        End Set
    End Property

    Public Property ScheduleRecheck As Integer
        Get
            Return CInt(RegistrySetting("schedulerecheck", 5))
        End Get
        Set(value As Integer)
            RegistrySetting("schedulerecheck") = value
        End Set
    End Property

    Public Property UserSessionTimeOut As Integer
        Get
            Return CInt(RegistrySetting("usersessiontimeout", 10))
        End Get
        Set(value As Integer)
            RegistrySetting("usersessiontimeout") = value
        End Set
    End Property

    Public Property MinimumDelay As Integer
        Get
            Return CInt(RegistrySetting("mindelay", 6))
        End Get
        Set(value As Integer)
            RegistrySetting("mindelay") = value
        End Set
    End Property

    Public Property BumpLimit As Integer
        Get
            Return CInt(RegistrySetting("bumplimit", 300))
        End Get
        Set(value As Integer)
            RegistrySetting("bumplimit") = value
        End Set
    End Property

    Public Property PostLimit As Integer
        Get
            Return CInt(RegistrySetting("postlimit", 60))
        End Get
        Set(value As Integer)
            RegistrySetting("postlimit") = value
        End Set
    End Property

    Public Property FailLimit As Integer
        Get
            Return CInt(RegistrySetting("faillimit", 20))
        End Get
        Set(value As Integer)
            RegistrySetting("faillimit") = value
        End Set
    End Property

    Public Property BumpText As String
        Get
            Return RegistrySetting("bumptext", "up")
        End Get
        Set(value As String)
            RegistrySetting("bumptext") = value
        End Set
    End Property

    Public Property ReportLimit As Integer
        Get
            Return CInt(RegistrySetting("reportlimit", 100))
        End Get
        Set(value As Integer)
            RegistrySetting("reportlimit") = value
        End Set
    End Property

    Public Property HistoryLimit As Integer
        Get
            Return CInt(RegistrySetting("historylimit", 100))
        End Get
        Set(value As Integer)
            RegistrySetting("historylimit") = value
        End Set
    End Property
    
    Public Property RandomScheduleDelay As Integer
        Get
            Return CInt(RegistrySetting("randomscheduledelay", 3))
        End Get
        Set(value As Integer)
            RegistrySetting("randomscheduledelay") = value
        End Set
    End Property

    ''' <summary>
    ''' CInt reads the stored number back and the Integer is implicitly converted to languagetype.
    ''' English round-trips as "0" and Malay as "1". A stored number outside the enum, such as 7, is
    ''' returned unchecked as languagetype 7.
    ''' </summary>
    Public Property Language As languagetype
        Get
            Return CInt(RegistrySetting("language", 0))
        End Get
        Set(value As languagetype)
            ' Converting an enum to String in VB yields its underlying number, so the setter
            ' stores "1" for Malay rather than the member name.
            RegistrySetting("language") = value
        End Set
    End Property

    ''' <summary>
    ''' Boolean getters rely on implicit String to Boolean conversion. "True" or "False" in any
    ''' letter case parse directly, and numeric text counts as True unless it is zero, e.g. "0" is
    ''' False and "2" is True. Any other text throws InvalidCastException.
    ''' </summary>
    Public Property ShowMemberCount As Boolean
        Get
            Return RegistrySetting("showmembercount", False)
        End Get
        Set(value As Boolean)
            RegistrySetting("showmembercount") = value
        End Set
    End Property

    Public Property UseAltFBServer As Boolean
        Get
            Return RegistrySetting("usealtfbserver", False)
        End Get
        Set(value As Boolean)
            RegistrySetting("usealtfbserver") = value
        End Set
    End Property

    Public Property ShowScheduleStarStopInfo As Boolean
        Get
            Return RegistrySetting("showschedulestartstopinfo", False)
        End Get
        Set(value As Boolean)
            RegistrySetting("showschedulestartstopinfo") = value
        End Set
    End Property

    Public Property UseRandomDelay As Boolean
        Get
            Return RegistrySetting("userandomdelay", True)
        End Get
        Set(value As Boolean)
            RegistrySetting("userandomdelay") = value
        End Set
    End Property

    Public Property ShowNotes As Boolean
        Get
            Return RegistrySetting("shownotes", False)
        End Get
        Set(value As Boolean)
            RegistrySetting("shownotes") = value
        End Set
    End Property

    Public Property ShowTipsOnStartUp As Boolean
        Get
            Return RegistrySetting("showtipsonstartup", True)
        End Get
        Set(value As Boolean)
            RegistrySetting("showtipsonstartup") = value
        End Set
    End Property

    Public Property CheckUpdateOnStartUp As Boolean
        Get
            Return RegistrySetting("checkupdateonstartup", True)
        End Get
        Set(value As Boolean)
            RegistrySetting("checkupdateonstartup") = value
        End Set
    End Property

    Public Property CheckBetaUpdate As Boolean
        Get
            Return RegistrySetting("checkbetaupdate", True)
        End Get
        Set(value As Boolean)
            RegistrySetting("checkbetaupdate") = value
        End Set
    End Property

    ''' <summary>
    ''' Only the default depends on IsWinXP: there an absent value reads as False, elsewhere True,
    ''' and once a value is stored it wins on every system.
    ''' </summary>
    Public Property AutoUpdate As Boolean
        Get
            Dim def As Boolean = True
            If IsWinXP() Then
                def = False
            End If
            Return RegistrySetting("autoupdate", def)
        End Get
        Set(value As Boolean)
            RegistrySetting("autoupdate") = value
        End Set
    End Property

    Public Property RequiredPasswordOnSwitchUser As Boolean
        Get
            Return RegistrySetting("reqpassonswitchuser", False)
        End Get
        Set(value As Boolean)
            RegistrySetting("reqpassonswitchuser") = value
        End Set
    End Property

    Public Property AutoLogoutOnExit As Boolean
        Get
            Return RegistrySetting("autologoutonexit", True)
        End Get
        Set(value As Boolean)
            RegistrySetting("autologoutonexit") = value
        End Set
    End Property

    Public Property KeepEventLog As Boolean
        Get
            Return RegistrySetting("keepeventlog", True)
        End Get
        Set(value As Boolean)
            RegistrySetting("keepeventlog") = value
        End Set
    End Property

    Public Property KeepErrorAndWarningLog As Boolean
        Get
            Return RegistrySetting("keeperrorandwarninglog", True)
        End Get
        Set(value As Boolean)
            RegistrySetting("keeperrorandwarninglog") = value
        End Set
    End Property

    Public Property DelayBetweenSchedule As Boolean
        Get
            Return RegistrySetting("delaybetweenschedule", True)
        End Get
        Set(value As Boolean)
            RegistrySetting("delaybetweenschedule") = value
        End Set
    End Property

    Public Property PostLinkAsText As Boolean
        Get
            Dim def As Boolean = True
            ' The default turns on GetIEVersion, e.g. 8 yields True while 9 or higher yields
            ' False; a stored value overrides either.
            If GetIEVersion() >= 9 Then
                def = False
            End If
            Return RegistrySetting("postlinkastext", def)
        End Get
        Set(value As Boolean)
            RegistrySetting("postlinkastext") = value
        End Set
    End Property

    Public Property ScheduleModuleHide As Boolean
        Get
            Return RegistrySetting("schedulemodulehide", True)
        End Get
        Set(value As Boolean)
            RegistrySetting("schedulemodulehide") = value
        End Set
    End Property

    Public Property StartScheduleModuleOnStartUp As Boolean
        Get
            Return RegistrySetting("startschedulemoduleonstartup", True)
        End Get
        Set(value As Boolean)
            RegistrySetting("startschedulemoduleonstartup") = value
        End Set
    End Property

    Public Property SettingGuard As Boolean
        Get
            Return RegistrySetting("settingguard", True)
        End Get
        Set(value As Boolean)
            RegistrySetting("settingguard") = value
        End Set
    End Property

    Public Property AdvanceSchedule As Boolean
        Get
            Return RegistrySetting("advanceschedule", False)
        End Get
        Set(value As Boolean)
            RegistrySetting("advanceschedule") = value
        End Set
    End Property

    Public Property ProductKey As String
        Get
            ' No default is passed, so an absent key yields whatever Read returns for a Nothing
            ' default.
            Return RegistrySetting("productkey")
        End Get
        Set(value As String)
            RegistrySetting("productkey") = value
        End Set
    End Property

    Public Property ProblemTargetVersion As Integer
        Get
            ' The default is already text here, "0", unlike the numeric defaults above; after CInt
            ' the result is the same 0.
            Return CInt(RegistrySetting("problemtargetversion", "0"))
        End Get
        Set(value As Integer)
            RegistrySetting("problemtargetversion") = value
        End Set
    End Property

    ''' <summary>
    ''' Cache for UTTCAP shared by all callers; Nothing means the stored value has not yet been read
    ''' in this process.
    ''' </summary>
    Private _UTTCAP As Nullable(Of Boolean) = Nothing
    Public Property UTTCAP As Boolean
        Get
            ' The stored value is read only on the first get, and later gets return the cache. A
            ' change written to the "uttcap" key in any other way is therefore not seen until the
            ' process restarts.
            If Not _UTTCAP.HasValue Then
                _UTTCAP = CBool(RegistrySetting("uttcap", False))
            End If
            ' HasValue is guaranteed by this point, so the Nullable converts to its Boolean value.
            Return _UTTCAP
        End Get
        Set(value As Boolean)
            ' The cache is updated before the write, so subsequent gets return the new value
            ' without rereading.
            _UTTCAP = value
            RegistrySetting("uttcap") = _UTTCAP
        End Set
    End Property

#End Region

End Module
End Namespace
