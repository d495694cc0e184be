Imports gen.general
Imports gen.general.generalFunc
Imports gen.setting
Imports gen.IO.ioFunc
Imports dlg

''' <summary>
''' Settings page hosted inside MAINFORM's MDI client area. LoadSetting copies the values held by
''' settingFunc into the controls. Save copies the controls back into settingFunc, and Reset writes
''' fixed defaults into settingFunc. The change field tracks edits made since the last load, save or
''' reset.
''' </summary>
Public Class frmSetting
    ''' <summary>
    ''' Unsaved-edit flag. The change handlers below set it to True. It is cleared at the end of
    ''' LoadSetting and inside the completion callbacks of Save and Reset. Not every control is
    ''' wired to a handler that sets it.
    ''' </summary>
    Friend change As Boolean
    ''' <summary>
    ''' Borderless form sized to exactly fill MAINFORM's MDI client area, so it looks like an
    ''' embedded page rather than a window.
    ''' </summary>
    Private Sub me_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MyBase.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        MyBase.Width = MAINFORM.MDIClient.Width
        MyBase.Height = MAINFORM.MDIClient.Height
    End Sub
    ''' <summary>
    ''' Tag is cleared here; the designer sets it to "0". Controls are filled through FuncTimer
    ''' rather than directly inside Shown, so the form paints before LoadSetting runs.
    ''' </summary>
    Private Sub me_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        MyBase.Tag = Nothing
        FuncTimer(Sub() LoadSetting(), 1)
    End Sub
    ''' <summary>
    ''' Each sidebar button passes MAINFORM.Launch the target form type and the matching instance
    ''' field on MAINFORM. Every sibling button below uses the same Nothing/False/False arguments,
    ''' so only the type and field differ.
    ''' </summary>
    Private Sub btnAbout_Click(sender As Object, e As EventArgs) Handles btnAbout.Click
        MAINFORM.Launch(Of frmAbout)(MAINFORM.frmAbout, Nothing, False, False)
    End Sub
    Private Sub btnUser_Click(sender As Object, e As EventArgs) Handles btnUser.Click
        MAINFORM.Launch(Of frmUser)(MAINFORM.frmUser, Nothing, False, False)
    End Sub
    Private Sub btnFBSupportDashboard_Click(sender As Object, e As EventArgs) Handles btnFBSupportDashboard.Click
        MAINFORM.Launch(Of frmFBSupportDashboard)(MAINFORM.frmFBSupportDashboard, Nothing, False, False)
    End Sub
    Private Sub btnPostCount_Click(sender As Object, e As EventArgs) Handles btnPostCount.Click
        MAINFORM.Launch(Of frmPostCount)(MAINFORM.frmPostCount, Nothing, False, False)
    End Sub
    Private Sub btnReportBug_Click(sender As Object, e As EventArgs) Handles btnReportBug.Click
        MAINFORM.Launch(Of frmReportBug)(MAINFORM.frmReportBug, Nothing, False, False)
    End Sub
    Private Sub btnSuggestion_Click(sender As Object, e As EventArgs) Handles btnSuggestion.Click
        MAINFORM.Launch(Of frmSuggestion)(MAINFORM.frmSuggestion, Nothing, False, False)
    End Sub
    Private Sub btnLog_Click(sender As Object, e As EventArgs) Handles btnLog.Click
        MAINFORM.Launch(Of frmLog)(MAINFORM.frmLog, Nothing, False, False)
    End Sub
    Private Sub btnPlugin_Click(sender As Object, e As EventArgs) Handles btnPlugin.Click
        MAINFORM.Launch(Of frmPlugin)(MAINFORM.frmPlugin, Nothing, False, False)
    End Sub
    ''' <summary>
    ''' Fills every control from settingFunc. It runs on first show and again after Reset. The guard
    ''' branch only disables controls and never re-enables them. Unlocking happens only in
    ''' btnRemoveGuard_Click, so calling this again after the guard was removed leaves the controls
    ''' editable.
    ''' </summary>
    Friend Sub LoadSetting()
        ' Locks daily post, daily bump, minimum delay, session timeout and the between-schedule
        ' delay, plus the unit labels beside them. lblMinute2 sits beside session timeout,
        ' lblMinute3 beside minimum delay, lblPost1 beside daily post and lblBump beside daily
        ' bump. Daily fail, report, history, auto sleep and recheck stay editable. Keep this list
        ' identical to the one in btnRemoveGuard_Click.
        If settingFunc.SettingGuard = True Then
            Me.btnRemoveGuard.Visible = True
            Me.guardDailyBump.Visible = True
            Me.guardDailyPost.Visible = True
            Me.guardMinPostAndBumpDelay.Visible = True
            Me.guardSessionTimeout.Visible = True
            Me.guargDelaySchedule.Visible = True

            Me.chkDelayBetweenSchedule.Enabled = False

            Me.lblDailyBump.Enabled = False
            Me.lblDailyPost.Enabled = False
            Me.lblMinPostAndBumpDelay.Enabled = False
            Me.lblSessionTimeout.Enabled = False
            Me.cboDailyBump.Enabled = False
            Me.cboDailyPost.Enabled = False
            Me.cboMinPostAndBumpDelay.Enabled = False
            Me.cboSessionTimeout.Enabled = False
            Me.lblMinute2.Enabled = False
            Me.lblMinute3.Enabled = False
            Me.lblPost1.Enabled = False
            Me.lblBump.Enabled = False
        End If

        ' On Windows XP the checkbox is forced unchecked and disabled, whatever
        ' settingFunc.PostLinkAsText holds. Because Save reads the checkbox, saving on XP stores
        ' False for this setting.
        If generalFunc.IsWinXP() Then
            Me.chkPostLinkAsText.Checked = False
            Me.chkPostLinkAsText.Enabled = False
        Else
            Me.chkPostLinkAsText.Checked = settingFunc.PostLinkAsText
            Me.chkPostLinkAsText.Enabled = True
        End If

        ' The Language value is used as an item index, so 0 selects English and 1 selects Malay. A
        ' stored value outside 0..1 would make this assignment throw. The combo is disabled in the
        ' designer, so the user cannot change it here.
        Me.cboLanguage.SelectedIndex = settingFunc.Language
        Me.chkShowMemberCount.Checked = settingFunc.ShowMemberCount
        Me.chkShowNotes.Checked = settingFunc.ShowNotes
        Me.chkUseAltServer.Checked = settingFunc.UseAltFBServer
        Me.chkKeepEventLog.Checked = settingFunc.KeepEventLog
        Me.chkKeepWarningAndErrorLog.Checked = settingFunc.KeepErrorAndWarningLog
        Me.chkShowTips.Checked = settingFunc.ShowTipsOnStartUp
        Me.chkCheckUpdate.Checked = settingFunc.CheckUpdateOnStartUp
        Me.chkCheckBeta.Checked = settingFunc.CheckBetaUpdate
        Me.chkAutoUpdate.Checked = settingFunc.AutoUpdate
        Me.chkEnterPassOnLogin.Checked = settingFunc.RequiredPasswordOnSwitchUser
        Me.chkAutoLogoutOnExit.Checked = settingFunc.AutoLogoutOnExit
        Me.chkAdvanceSchedule.Checked = settingFunc.AdvanceSchedule
        Me.chkShowScheduleStartStopInfo.Checked = settingFunc.ShowScheduleStarStopInfo
        Me.chkDelayBetweenSchedule.Checked = settingFunc.DelayBetweenSchedule
        Me.chkRandomDelay.Checked = settingFunc.UseRandomDelay
        ' NumericUpDown.Value throws ArgumentOutOfRangeException when the stored value lies
        ' outside the control's Minimum/Maximum. The ranges are: auto sleep 0–120, session timeout
        ' 0–60, minimum delay 0–60, recheck and random delay 1–180, daily post/fail/bump 1–10000,
        ' report/history 1–60000. For example, a stored PostLimit of 0 would throw, because the
        ' minimum is 1.
        Me.cboAutoSleep.Value = settingFunc.AutoSleep
        Me.cboScheduleRecheck.Value = settingFunc.ScheduleRecheck
        Me.cboScheduleDelay.Value = settingFunc.RandomScheduleDelay
        Me.cboSessionTimeout.Value = settingFunc.UserSessionTimeOut
        Me.cboMinPostAndBumpDelay.Value = settingFunc.MinimumDelay

        Me.cboDailyPost.Value = settingFunc.PostLimit
        Me.cboDailyFail.Value = settingFunc.FailLimit
        Me.cboDailyBump.Value = settingFunc.BumpLimit

        Me.cboReport.Value = settingFunc.ReportLimit
        Me.cboHistory.Value = settingFunc.HistoryLimit

        ' A CheckBox raises CheckedChanged only when its state actually changes. If the stored
        ' value equals the designer default, the dependent enabling would never run, so both
        ' handlers are called explicitly to sync their dependent controls.
        chkKeepEventLog_CheckedChanged(Me.chkKeepEventLog, New EventArgs)
        chkRandomDelay_CheckedChanged(Me.chkRandomDelay, New EventArgs)
        ' Logs the values held by settingFunc, not the control states. On XP the logged
        ' PostLinkAsText can therefore differ from the disabled checkbox.
        WriteLog("frmSetting.LoadSetting", {
                 New WriteLogArg("Action", "Load Setting"),
                 New WriteLogArg("Language", settingFunc.Language),
                 New WriteLogArg("Show Member Count", settingFunc.ShowMemberCount.ToString),
                 New WriteLogArg("Show Notes", settingFunc.ShowNotes.ToString),
                 New WriteLogArg("Use Alt Server", settingFunc.UseAltFBServer.ToString),
                 New WriteLogArg("Keep Event Log", settingFunc.KeepEventLog.ToString),
                 New WriteLogArg("Keep Warning And Error Log", settingFunc.KeepErrorAndWarningLog.ToString),
                 New WriteLogArg("Show Tips", settingFunc.ShowTipsOnStartUp.ToString),
                 New WriteLogArg("Check Update", settingFunc.CheckUpdateOnStartUp.ToString),
                 New WriteLogArg("Check Beta Update", settingFunc.CheckBetaUpdate.ToString),
                 New WriteLogArg("Auto Update", settingFunc.AutoUpdate.ToString),
                 New WriteLogArg("Required Pass", settingFunc.RequiredPasswordOnSwitchUser.ToString),
                 New WriteLogArg("Auto Logout", settingFunc.AutoLogoutOnExit.ToString),
                 New WriteLogArg("Post Link As Text", settingFunc.PostLinkAsText.ToString),
                 New WriteLogArg("Advance Schedule", settingFunc.AdvanceSchedule.ToString),
                 New WriteLogArg("Show Schedule Start Stop Info", settingFunc.ShowScheduleStarStopInfo.ToString),
                 New WriteLogArg("Delay Between Schedule", settingFunc.DelayBetweenSchedule.ToString),
                 New WriteLogArg("Random Delay", settingFunc.UseRandomDelay.ToString),
                 New WriteLogArg("Auto Sleep", settingFunc.AutoSleep & " minute"),
                 New WriteLogArg("Schedule Recheck", settingFunc.ScheduleRecheck & " minute"),
                 New WriteLogArg("Random Schedule Delay", settingFunc.RandomScheduleDelay & " minutes"),
                 New WriteLogArg("Session Timeout", settingFunc.UserSessionTimeOut & " minute"),
                 New WriteLogArg("Min Delay", settingFunc.MinimumDelay & " minute"),
                 New WriteLogArg("Daily Post", settingFunc.PostLimit & " post"),
                 New WriteLogArg("Daily Fail", settingFunc.FailLimit & " post"),
                 New WriteLogArg("Daily Bump", settingFunc.BumpLimit & " post"),
                 New WriteLogArg("Report Limit", settingFunc.ReportLimit & " item"),
                 New WriteLogArg("History Limit", settingFunc.HistoryLimit & " item")
                 }, EventLogEntryType.SuccessAudit)
        ' This must stay last. Every assignment above fires a change handler that sets the flag to
        ' True, so clearing it earlier would leave a freshly loaded form marked as edited.
        change = False
    End Sub
    ''' <summary>
    ''' All control values are read on the UI thread into the anonymous object passed at the end.
    ''' The first function receives that snapshot as arg and writes it into settingFunc without
    ''' touching any control. Its returned object goes to the completion sub as result.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        BGFunc(Function(arg)
                   ' The combo's SelectedIndex is cast straight to the language enum. Item order
                   ' in cboLanguage must therefore match the enum order.
                   settingFunc.Language = CType(arg.Language, settingFunc.languagetype)
                   settingFunc.ShowMemberCount = arg.ShowMemberCount
                   settingFunc.ShowNotes = arg.ShowNotes
                   settingFunc.UseAltFBServer = arg.UseAltFBServer
                   settingFunc.KeepEventLog = arg.KeepEventLog
                   settingFunc.KeepErrorAndWarningLog = arg.KeepErrorAndWarningLog
                   settingFunc.ShowTipsOnStartUp = arg.ShowTipsOnStartUp
                   settingFunc.CheckUpdateOnStartUp = arg.CheckUpdateOnStartUp
                   settingFunc.CheckBetaUpdate = arg.CheckBetaUpdate
                   settingFunc.AutoUpdate = arg.AutoUpdate
                   settingFunc.RequiredPasswordOnSwitchUser = arg.RequiredPasswordOnSwitchUser
                   settingFunc.AutoLogoutOnExit = arg.AutoLogoutOnExit
                   settingFunc.PostLinkAsText = arg.PostLinkAsText
                   settingFunc.AdvanceSchedule = arg.AdvanceSchedule
                   settingFunc.ShowScheduleStarStopInfo = arg.ShowScheduleStartStopInfo
                   settingFunc.DelayBetweenSchedule = arg.DelayBetweenSchedule
                   settingFunc.UseRandomDelay = arg.UseRandomDelay

                   ' The NumericUpDown values arrive as Decimal. With the default of zero decimal
                   ' places they are already whole numbers, so Convert.ToInt32 only changes the
                   ' type.
                   settingFunc.UserSessionTimeOut = Convert.ToInt32(arg.UserSessionTimeOut)
                   settingFunc.MinimumDelay = Convert.ToInt32(arg.MinimumDelay)

                   settingFunc.PostLimit = Convert.ToInt32(arg.PostLimit)
                   settingFunc.FailLimit = Convert.ToInt32(arg.FailLimit)
                   settingFunc.BumpLimit = Convert.ToInt32(arg.BumpLimit)

                   ' These four values are captured before they are overwritten, so the returned
                   ' flags compare the old value with the new one. For example, ReportLimit 100
                   ' changed to 200 gives reloadreport = True, while leaving HistoryLimit at 100
                   ' gives reloadhistory = False.
                   Dim OldReportLimit As Integer = settingFunc.ReportLimit
                   Dim OldHistroyLimit As Integer = settingFunc.HistoryLimit
                   Dim OldScheduleRecheck As Integer = settingFunc.ScheduleRecheck
                   Dim OldAutoSleep As Integer = settingFunc.AutoSleep

                   settingFunc.ReportLimit = Convert.ToInt32(arg.ReportLimit)
                   settingFunc.HistoryLimit = Convert.ToInt32(arg.HistoryLimit)
                   settingFunc.ScheduleRecheck = Convert.ToInt32(arg.ScheduleRecheck)
                   settingFunc.RandomScheduleDelay = Convert.ToInt32(arg.ScheduleDelay)
                   settingFunc.AutoSleep = Convert.ToInt32(arg.AutoSleep)

                   Return New With {.reloadreport = OldReportLimit <> settingFunc.ReportLimit,
                                    .reloadhistory = OldHistroyLimit <> settingFunc.HistoryLimit,
                                    .schedulerecheck = OldScheduleRecheck <> settingFunc.ScheduleRecheck,
                                    .autosleep = OldAutoSleep <> settingFunc.AutoSleep}
               End Function,
               Sub(result)
                   ' The inner BGFunc's function just returns True. Its completion sub, which
                   ' receives result and False, does the visible work: it clears change, shows the
                   ' green notice, writes the log and checks whether schedules are running.
                   BGFunc(Function(asyncArg)
                              Return True
                          End Function,
                          Sub(asyncResultB As Boolean)
                              change = False
                              noti.Show(ctrl.noti.ColorStyleType.Green, "Setting saved", "Your setting has been saved.", 5000, My.Resources.disk32, True)
                              ' As in LoadSetting, the logged values are read back from
                              ' settingFunc after the save. The log therefore records what was
                              ' stored, not the raw control states.
                              WriteLog("frmSetting.btnSave_Click", {
                                       New WriteLogArg("Action", "Save Setting"),
                                       New WriteLogArg("Language", settingFunc.Language),
                                       New WriteLogArg("Show Member Count", settingFunc.ShowMemberCount.ToString),
                                       New WriteLogArg("Show Notes", settingFunc.ShowNotes.ToString),
                                       New WriteLogArg("Use Alt Server", settingFunc.UseAltFBServer.ToString),
                                       New WriteLogArg("Keep Event Log", settingFunc.KeepEventLog.ToString),
                                       New WriteLogArg("Keep Warning And Error Log", settingFunc.KeepErrorAndWarningLog.ToString),
                                       New WriteLogArg("Show Tips", settingFunc.ShowTipsOnStartUp.ToString),
                                       New WriteLogArg("Check Update", settingFunc.CheckUpdateOnStartUp.ToString),
                                       New WriteLogArg("Check Beta Update", settingFunc.CheckBetaUpdate.ToString),
                                       New WriteLogArg("Auto Update", settingFunc.AutoUpdate.ToString),
                                       New WriteLogArg("Required Pass", settingFunc.RequiredPasswordOnSwitchUser.ToString),
                                       New WriteLogArg("Auto Logout", settingFunc.AutoLogoutOnExit.ToString),
                                       New WriteLogArg("Post Link As Text", settingFunc.PostLinkAsText.ToString),
                                       New WriteLogArg("Advance Schedule", settingFunc.AdvanceSchedule.ToString),
                                       New WriteLogArg("Show Schedule Start Stop Info", settingFunc.ShowScheduleStarStopInfo.ToString),
                                       New WriteLogArg("Delay Between Schedule", settingFunc.DelayBetweenSchedule.ToString),
                                       New WriteLogArg("Random Delay", settingFunc.UseRandomDelay.ToString),
                                       New WriteLogArg("Auto Sleep", settingFunc.AutoSleep & " minute"),
                                       New WriteLogArg("Schedule Recheck", settingFunc.ScheduleRecheck & " minute"),
                                       New WriteLogArg("Random Schedule Delay", settingFunc.RandomScheduleDelay & " minutes"),
                                       New WriteLogArg("Session Timeout", settingFunc.UserSessionTimeOut & " minute"),
                                       New WriteLogArg("Min Delay", settingFunc.MinimumDelay & " minute"),
                                       New WriteLogArg("Daily Post", settingFunc.PostLimit & " post"),
                                       New WriteLogArg("Daily Fail", settingFunc.FailLimit & " post"),
                                       New WriteLogArg("Daily Bump", settingFunc.BumpLimit & " post"),
                                       New WriteLogArg("Report Limit", settingFunc.ReportLimit & " item"),
                                       New WriteLogArg("History Limit", settingFunc.HistoryLimit & " item")
                                       }, EventLogEntryType.SuccessAudit)
                              ' If the work module is not running, nothing more happens. If it is,
                              ' DoUntilTimer keeps testing until the queue directory holds no
                              ' files matching "run". Only then does it write an empty
                              ' schedule_restart.dat, so the restart marker never appears while a
                              ' queued run is still present.
                              IsWorkModuleRun(Sub(isrun As Boolean)
                                                  If isrun = True Then
                                                      DoUntilTimer(Function() GetDirectoryFileCount(UserAppDataDir() & "\data\queue\", "run", Nothing) = 0,
                                                                   Sub()
                                                                       SaveTextFile(UserAppDataDir() & "\schedule_restart.dat", "")
                                                                   End Sub, 1000)
                                                  End If
                                              End Sub)
                          End Sub, result, False)
               End Sub,
               New With {.Language = cboLanguage.SelectedIndex,
                         .ShowMemberCount = chkShowMemberCount.Checked,
                         .ShowNotes = chkShowNotes.Checked,
                         .UseAltFBServer = chkUseAltServer.Checked,
                         .KeepEventLog = chkKeepEventLog.Checked,
                         .KeepErrorAndWarningLog = chkKeepWarningAndErrorLog.Checked,
                         .ShowTipsOnStartUp = chkShowTips.Checked,
                         .CheckUpdateOnStartUp = chkCheckUpdate.Checked,
                         .CheckBetaUpdate = chkCheckBeta.Checked,
                         .AutoUpdate = chkAutoUpdate.Checked,
                         .RequiredPasswordOnSwitchUser = chkEnterPassOnLogin.Checked,
                         .AutoLogoutOnExit = chkAutoLogoutOnExit.Checked,
                         .PostLinkAsText = chkPostLinkAsText.Checked,
                         .AdvanceSchedule = chkAdvanceSchedule.Checked,
                         .ShowScheduleStartStopInfo = chkShowScheduleStartStopInfo.Checked,
                         .DelayBetweenSchedule = chkDelayBetweenSchedule.Checked,
                         .UseRandomDelay = chkRandomDelay.Checked,
                         .UserSessionTimeOut = cboSessionTimeout.Value,
                         .MinimumDelay = cboMinPostAndBumpDelay.Value,
                         .PostLimit = cboDailyPost.Value,
                         .FailLimit = cboDailyFail.Value,
                         .BumpLimit = cboDailyBump.Value,
                         .ReportLimit = cboReport.Value,
                         .HistoryLimit = cboHistory.Value,
                         .ScheduleRecheck = cboScheduleRecheck.Value,
                         .ScheduleDelay = cboScheduleDelay.Value,
                         .AutoSleep = cboAutoSleep.Value}, Nothing)
    End Sub
    ''' <summary>
    ''' Runs only after the user answers Yes in the confirmation dialog. Defaults are written
    ''' directly into settingFunc without reading any control, and the form is then refilled from
    ''' them. SettingGuard is not touched, so a removed guard stays removed after a reset.
    ''' </summary>
    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        If dialog.MsgBox(String.Format("Are you sure to <b>reset setting</b> to default setting now?", 0), MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing, ctrl.btn.ButtonStyle.Blue, ctrl.btn.ButtonStyle.Gray, ctrl.btn.ButtonStyle.Gray, Nothing) = Windows.Forms.DialogResult.Yes Then
            BGFunc(Function(arg As Object)
                       Dim OldReportLimit As Integer = settingFunc.ReportLimit
                       Dim OldHistroyLimit As Integer = settingFunc.HistoryLimit
                       Dim OldScheduleRecheck As Integer = settingFunc.ScheduleRecheck
                       Dim OldAutoSleep As Integer = settingFunc.AutoSleep

                       ' Language 0 is the first combo item, English.
                       settingFunc.Language = settingFunc.languagetype.English
                       settingFunc.ShowMemberCount = False
                       settingFunc.ShowNotes = False
                       settingFunc.UseAltFBServer = False
                       settingFunc.KeepEventLog = True
                       settingFunc.KeepErrorAndWarningLog = True
                       settingFunc.ShowTipsOnStartUp = True
                       settingFunc.CheckUpdateOnStartUp = True
                       ' Defaults that depend on the machine. AutoUpdate is False on XP and True
                       ' elsewhere. PostLinkAsText is True only when GetIEVersion() is below 9, so
                       ' version 8 gives True and version 11 gives False.
                       settingFunc.AutoUpdate = Not IsWinXP()
                       settingFunc.CheckBetaUpdate = True
                       settingFunc.RequiredPasswordOnSwitchUser = False
                       settingFunc.AutoLogoutOnExit = True
                       settingFunc.PostLinkAsText = If(GetIEVersion() >= 9, False, True)
                       ' These defaults all lie inside the matching control ranges, so the
                       ' LoadSetting call that follows cannot throw on them. Auto sleep 0 fits its
                       ' range of 0–120, and bump 300 fits its range of 1–10000.
                       settingFunc.AutoSleep = 0
                       settingFunc.ScheduleRecheck = 5
                       settingFunc.RandomScheduleDelay = 3
                       settingFunc.UserSessionTimeOut = 10
                       settingFunc.MinimumDelay = 6
                       settingFunc.PostLimit = 60
                       settingFunc.FailLimit = 20
                       settingFunc.BumpLimit = 300
                       settingFunc.ReportLimit = 100
                       settingFunc.HistoryLimit = 100

                       settingFunc.AdvanceSchedule = False
                       settingFunc.ShowScheduleStarStopInfo = False
                       settingFunc.DelayBetweenSchedule = True
                       settingFunc.UseRandomDelay = True

                       ' Same old-versus-new flags as Save, computed from the values captured at
                       ' the start of this function.
                       Return New With {.reloadreport = OldReportLimit <> settingFunc.ReportLimit,
                                        .reloadhistory = OldHistroyLimit <> settingFunc.HistoryLimit,
                                        .schedulerecheck = OldScheduleRecheck <> settingFunc.ScheduleRecheck,
                                        .autosleep = OldAutoSleep <> settingFunc.AutoSleep}
                   End Function,
                   Sub(result)
                       BGFunc(Function(asyncArg)
                                  Return True
                              End Function,
                              Sub(asyncResultB As Boolean)
                                  change = False
                                  ' Unlike Save, this notice passes Nothing for the icon.
                                  noti.Show(ctrl.noti.ColorStyleType.Green, "Setting reset", "Your setting has been reset to default setting.", 5000, Nothing, True)

                                  WriteLog("frmSetting.btnReset_Click", {
                                           New WriteLogArg("Action", "Reset Setting")
                                           }, System.Diagnostics.EventLogEntryType.SuccessAudit)
                                  ' Refills the controls from the new defaults. Its final change =
                                  ' False also overrides any change flags set while the controls
                                  ' are being repopulated.
                                  FuncTimer(Sub() LoadSetting(), 1)
                              End Sub, result, False)
                   End Sub,
                   Nothing, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' The language combo is disabled by the designer, so this fires only when code sets
    ''' SelectedIndex, as LoadSetting does.
    ''' </summary>
    Private Sub cbo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboLanguage.SelectedIndexChanged
        change = True
    End Sub
    ''' <summary>
    ''' Shared handler that only marks the form dirty, for checkboxes with no dependent controls.
    ''' Checkboxes that enable other controls have their own handlers below, which also set the
    ''' flag.
    ''' </summary>
    Private Sub chk_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnterPassOnLogin.CheckedChanged, chkAutoLogoutOnExit.CheckedChanged, chkShowMemberCount.CheckedChanged, chkUseAltServer.CheckedChanged, chkShowTips.CheckedChanged, chkKeepWarningAndErrorLog.CheckedChanged, chkCheckBeta.CheckedChanged, chkPostLinkAsText.CheckedChanged, chkAdvanceSchedule.CheckedChanged
        change = True
    End Sub
    ''' <summary>
    ''' One handler for all ten numeric inputs. Any value change, including those made by
    ''' LoadSetting, marks the form as edited.
    ''' </summary>
    Private Sub cboAutoSleep_ValueChanged(sender As Object, e As EventArgs) Handles cboAutoSleep.ValueChanged, cboSessionTimeout.ValueChanged, cboMinPostAndBumpDelay.ValueChanged, cboDailyPost.ValueChanged, cboDailyFail.ValueChanged, cboDailyBump.ValueChanged, cboReport.ValueChanged, cboHistory.ValueChanged, cboScheduleRecheck.ValueChanged, cboScheduleDelay.ValueChanged
        change = True
    End Sub
    ''' <summary>
    ''' The warning-and-error-only option can be edited only while the event log is kept. Disabling
    ''' it does not clear its checked state, so Save still stores whatever it holds.
    ''' </summary>
    Private Sub chkKeepEventLog_CheckedChanged(sender As Object, e As EventArgs) Handles chkKeepEventLog.CheckedChanged
        change = True
        Me.chkKeepWarningAndErrorLog.Enabled = Me.chkKeepEventLog.Checked
    End Sub
    ''' <summary>
    ''' Beta checking can be edited only while update checking on startup is on. As above, a
    ''' disabled checkbox keeps its value and is still saved.
    ''' </summary>
    Private Sub chkCheckUpdate_CheckedChanged(sender As Object, e As EventArgs) Handles chkCheckUpdate.CheckedChanged
        change = True
        Me.chkCheckBeta.Enabled = Me.chkCheckUpdate.Checked
    End Sub
    Private Sub btnRemoveGuard_Click(sender As Object, e As EventArgs) Handles btnRemoveGuard.Click
        ' The dialog text mixes simple markup tags with line breaks. The tags are for
        ' dialog.MsgBox's formatting and the vbCrLf pairs add plain line breaks.
        Dim msg As String = ""
        msg += "<b>Warning!</b><br/><br/>" + vbCrLf & vbCrLf
        msg += "Removing <b>setting guard protection</b> will put your Facebook account in <b>highly risk blocked</b> by Facebook <b>if you make a bad setting</b> (Posting too much and fast).<br/><br/>" + vbCrLf & vbCrLf
        msg += "If you click <b>Remove Guard</b>, this protection will be removed permanently and you will never see this protection again." + vbCrLf & vbCrLf
        ' Only Yes removes the guard; No and Cancel leave everything as it is. SettingGuard is
        ' assigned straight to settingFunc here rather than going through Save. The controls are
        ' unlocked at once without reloading the form.
        If dialog.MsgBox(msg, MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNoCancel, Nothing, Nothing, False, Nothing, "Remove Guard", Nothing, Nothing, ctrl.btn.ButtonStyle.Yellow, ctrl.btn.ButtonStyle.Gray, ctrl.btn.ButtonStyle.Gray, Nothing) = Windows.Forms.DialogResult.Yes Then
            settingFunc.SettingGuard = False
            Me.btnRemoveGuard.Visible = False
            Me.guardDailyBump.Visible = False
            Me.guardDailyPost.Visible = False
            Me.guardMinPostAndBumpDelay.Visible = False
            Me.guardSessionTimeout.Visible = False
            Me.guargDelaySchedule.Visible = False

            ' Exact mirror of the locking block in LoadSetting. Any control added to one list must
            ' be added to the other, or it stays locked or unlocked out of step.
            Me.chkDelayBetweenSchedule.Enabled = True

            Me.lblDailyBump.Enabled = True
            Me.lblDailyPost.Enabled = True
            Me.lblMinPostAndBumpDelay.Enabled = True
            Me.lblSessionTimeout.Enabled = True
            Me.cboDailyBump.Enabled = True
            Me.cboDailyPost.Enabled = True
            Me.cboMinPostAndBumpDelay.Enabled = True
            Me.cboSessionTimeout.Enabled = True
            Me.lblMinute2.Enabled = True
            Me.lblMinute3.Enabled = True
            Me.lblPost1.Enabled = True
            Me.lblBump.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Every lock icon, including guargDelaySchedule, routes through btnRemoveGuard's click. A
    ''' click on any padlock therefore shows the same warning and removes all the locks together.
    ''' </summary>
    Private Sub guardSessionTimeout_Click(sender As Object, e As EventArgs) Handles guardSessionTimeout.Click, guardMinPostAndBumpDelay.Click, guardDailyPost.Click, guardDailyBump.Click, guargDelaySchedule.Click
        Me.btnRemoveGuard.PerformClick()
    End Sub
    ''' <summary>
    ''' The additional random delay input and its labels can be edited only while random delay is
    ''' enabled. The stored RandomScheduleDelay value is still saved when they are disabled.
    ''' </summary>
    Private Sub chkRandomDelay_CheckedChanged(sender As Object, e As EventArgs) Handles chkRandomDelay.CheckedChanged
        change = True
        Me.lblScheduleDelay.Enabled = Me.chkRandomDelay.Checked
        Me.lblScheduleDelay_Minutes.Enabled = Me.chkRandomDelay.Checked
        Me.cboScheduleDelay.Enabled = Me.chkRandomDelay.Checked
    End Sub

End Class
