Imports gen

Public Class frmFBSupportDashboard

    ''' <summary>
    ''' The form drops its border and takes the width and height of the main window's MDI client
    ''' area, so it fills that area when loaded.
    ''' </summary>
    Private Sub me_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Width = general.MAINFORM.MDIClient.Width
        Me.Height = general.MAINFORM.MDIClient.Height

    End Sub

    ''' <summary>
    ''' The Tag value set in the designer is cleared on first show. LoadFBSupport is then handed to
    ''' FuncTimer instead of being called directly inside the Shown handler.
    ''' </summary>
    Private Sub me_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Me.Tag = Nothing
        gen.general.generalFunc.FuncTimer(New Action(Sub() LoadFBSupport()), 1)
    End Sub

    ''' <summary>
    ''' Each side button hands the main form's matching form field to MAINFORM.Launch. All of them
    ''' pass the same Nothing, False, False arguments.
    ''' </summary>
    Private Sub btnAbout_Click(sender As System.Object, e As System.EventArgs) Handles btnAbout.Click
        general.MAINFORM.Launch(Of frmAbout)(general.MAINFORM.frmAbout, Nothing, False, False)
    End Sub

    Private Sub btnSetting_Click(sender As System.Object, e As System.EventArgs) Handles btnSetting.Click
        general.MAINFORM.Launch(Of frmSetting)(general.MAINFORM.frmSetting, Nothing, False, False)
    End Sub

    Private Sub btnUser_Click(sender As System.Object, e As System.EventArgs) Handles btnUser.Click
        general.MAINFORM.Launch(Of frmUser)(general.MAINFORM.frmUser, Nothing, False, False)
    End Sub

    Private Sub btnPostCount_Click(sender As System.Object, e As System.EventArgs) Handles btnPostCount.Click
        general.MAINFORM.Launch(Of frmPostCount)(general.MAINFORM.frmPostCount, Nothing, False, False)
    End Sub

    Private Sub btnReportBug_Click(sender As System.Object, e As System.EventArgs) Handles btnReportBug.Click
        general.MAINFORM.Launch(Of frmReportBug)(general.MAINFORM.frmReportBug, Nothing, False, False)
    End Sub

    Private Sub btnSuggestion_Click(sender As System.Object, e As System.EventArgs) Handles btnSuggestion.Click
        general.MAINFORM.Launch(Of frmSuggestion)(general.MAINFORM.frmSuggestion, Nothing, False, False)
    End Sub

    Private Sub btnLog_Click(sender As System.Object, e As System.EventArgs) Handles btnLog.Click
        general.MAINFORM.Launch(Of frmLog)(general.MAINFORM.frmLog, Nothing, False, False)
    End Sub

    Private Sub btnPlugin_Click(sender As System.Object, e As System.EventArgs) Handles btnPlugin.Click
        general.MAINFORM.Launch(Of frmPlugin)(general.MAINFORM.frmPlugin, Nothing, False, False)
    End Sub

    ''' <summary>
    ''' With no network, only an error dialog appears and no control is touched. Otherwise Reload is
    ''' disabled and the browser and title are hidden before AutoLogin starts. Every branch of the
    ''' result callback shows the title again, hides the progress bar and re-enables Reload.
    ''' </summary>
    Friend Sub LoadFBSupport()
        If gen.general.generalFunc.NETWORKAVAIABLE Then 'SHOW FB SUPPORT 
            Me.btnReload.Enabled = False
            Me.pnlWB.BackColor = Color.FromKnownColor(KnownColor.Control)
            Me.wb.Visible = False
            Me.pnlFormTitle.Visible = False
            ' The key icon marks the login phase. On success the same progress bar switches to the
            ' download icon while the page loads.
            Me.prg.Show(My.Resources.key_solid)

            ' AutoLogin receives the browser, the current user, the configured session timeout, a
            ' prompt function, a result callback, and then 2, 0 and AskLoginInfo as its trailing
            ' arguments.
            fb.login.loginFunc.AutoLogin(Me.wb, general.CURRENT_USER, gen.setting.settingFunc.UserSessionTimeOut,
                                         Function() As MsgBoxResult
                                             ' This prompt covers another session that is still
                                             ' active. Yes maps to Ok. No, Cancel or closing the
                                             ' dialog all map to No, which is the MsgBoxResult
                                             ' AutoLogin gets back.
                                             If dlg.dialog.MsgBox("Other user session still active. Do you like to logout that user and continue login your account?",
                                                                  MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNoCancel, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing,
                                                                  ctrl.btn.ButtonStyle.Red, ctrl.btn.ButtonStyle.Gray, ctrl.btn.ButtonStyle.Gray, My.Resources.key_solid1) = Windows.Forms.DialogResult.Yes Then
                                                 Return Microsoft.VisualBasic.MsgBoxResult.Ok
                                             Else
                                                 Return Microsoft.VisualBasic.MsgBoxResult.No
                                             End If

                                         End Function,
                                         Sub(AutoLoginResult) 'AutoLogin Response
                                             If AutoLoginResult = fb.login.loginFunc.AutoLoginResult.Success Then
                                                 Me.prg.Show(My.Resources.inbox_download)
                                                 ' The base URL depends on the detected IE version,
                                                 ' and "support" is appended to it. For example, if
                                                 ' GetIEVersion returns 8, the mbasic URL is used; if
                                                 ' it returns 11, the www URL is used.
                                                 Dim url As String = If(gen.general.generalFunc.GetIEVersion < 9, gen.general.generalFunc.FBURL(gen.general.generalFunc.FBurltype.mbasic, True), gen.general.generalFunc.FBURL(gen.general.generalFunc.FBurltype.www, True)) + "support"
                                                 ' The completion callback never checks iscomplete.
                                                 ' The browser is shown and Reload is re-enabled
                                                 ' whether the navigation finished or not.
                                                 gen.html.htmlFunc.NavigateTo(Me.wb, url,
                                                    Sub(iscomplete)
                                                        ' The darker background shows through pnlWB's
                                                        ' 1-pixel padding and frames the browser once it
                                                        ' becomes visible.
                                                        Me.pnlWB.BackColor = Color.FromKnownColor(KnownColor.ControlDark)
                                                        Me.wb.Visible = True
                                                        Me.pnlFormTitle.Visible = True
                                                        Me.prg.Hide()
                                                        Me.btnReload.Enabled = True
                                                    End Sub, 120000)
                                             ElseIf AutoLoginResult = fb.login.loginFunc.AutoLoginResult.AskLoginInfo Then
                                                 ' When login info is needed, a red notice is shown
                                                 ' and the browser stays hidden.
                                                 Me.noti.Show(ctrl.noti.ColorStyleType.Red, "Login fail", "Please login to continue", 0, My.Resources.key_solid1, True)
                                                 Me.pnlFormTitle.Visible = True
                                                 Me.prg.Hide()
                                                 Me.btnReload.Enabled = True
                                             Else
                                                 ' Any other login result restores the controls
                                                 ' without a message and leaves the browser hidden.
                                                 Me.pnlFormTitle.Visible = True
                                                 Me.prg.Hide()
                                                 Me.btnReload.Enabled = True
                                             End If

                                         End Sub, 2, 0, fb.login.loginFunc.AutoLoginResult.AskLoginInfo)
        Else 'SHOW NO INTERNET CONNECTION
            ' Nothing was hidden or disabled before this point, so no controls need restoring
            ' after the dialog.
            dlg.dialog.MsgBox("Fail to connect server. Please check your internet connection.", MsgBoxStyle.Critical, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing,
                              ctrl.btn.ButtonStyle.Blue, ctrl.btn.ButtonStyle.Gray, ctrl.btn.ButtonStyle.Gray, My.Resources.transmit_error)
        End If
    End Sub

    ''' <summary>
    ''' Reload runs the full network check and login sequence again, not just a page refresh.
    ''' </summary>
    Private Sub btnReload_Click(sender As System.Object, e As System.EventArgs) Handles btnReload.Click
        LoadFBSupport()
    End Sub
End Class
