Imports gen.general.generalFunc
Imports gen.registry.registryFunc
Imports fb.login

''' <summary>
''' The popup under frmMain's title-bar user button. It logs an account in through fb.login with the
''' e-mail and password typed here, then asks the server for the account's expiry through
''' GetUserInfo, and only while that expiry is ahead takes the account as CURRENT_USER and keeps it in
''' the account list. frmMain watches the popup hide (frmLogin_VisibleChanged) to reload its report.
''' </summary>
Public Class frmLogin
    Private Sub me_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The e-mail box offers the accounts kept in the registry; frmUser closes this form when it
        ' removes one, so the list is read again the next time.
        Dim users = GetUserList()
        If users IsNot Nothing Then cboEmail.Items.AddRange(users.Where(Function(u) u <> "").ToArray())
        If CURRENT_USER IsNot Nothing Then cboEmail.Text = CURRENT_USER.email
    End Sub

    Private Sub txtPassword_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPassword.KeyDown
        If e.KeyCode = Keys.Enter Then btnLogin.PerformClick()
    End Sub

    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        Dim email As String = Trim(cboEmail.Text)
        If email = "" OrElse txtPassword.Text = "" Then
            noti.Show(ctrl.noti.ColorStyleType.Fail, "Incomplete login information", "Please provide email and password", 0, Nothing, True)
        ElseIf Not NETWORKAVAIABLE Then
            noti.Show(ctrl.noti.ColorStyleType.Error, "Fail to connect server", "Please check your internet connection.", 5000, My.Resources.transmit_error, True)
        Else
            pnlEditor.Enabled = False
            btnLogin.Enabled = False
            btnLogin.Image = My.Resources.loading_small
            Dim user As New loginFunc.user(Nothing, Nothing, email, Nothing, Nothing, txtPassword.Text)
            loginFunc.AutoLogin(MAINFORM.wb, user, gen.setting.settingFunc.UserSessionTimeOut,
                                Function() As MsgBoxResult
                                    If dlg.dialog.MsgBox("Other user session still active. Do you like to logout that user and continue login your account?",
                                                         MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNoCancel, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing,
                                                         ctrl.btn.ButtonStyle.Red, ctrl.btn.ButtonStyle.Gray, ctrl.btn.ButtonStyle.Gray, My.Resources.key_solid1) = Windows.Forms.DialogResult.Yes Then
                                        Return MsgBoxResult.Ok
                                    Else
                                        Return MsgBoxResult.No
                                    End If
                                End Function,
                                Sub(result As loginFunc.AutoLoginResult)
                                    If result = loginFunc.AutoLoginResult.Success Then
                                        ' The server's expiry decides; the stored one is not trusted.
                                        GetUserInfo(email, Sub(userinfo) LoginDone(user, userinfo), False)
                                    Else
                                        LoginDone(Nothing, Nothing)
                                        noti.Show(ctrl.noti.ColorStyleType.Fail, "Login fail", "Please check your email and password.", 0, Nothing, True)
                                    End If
                                End Sub)
        End If
    End Sub

    ''' <summary>
    ''' userinfo carries the expiry the server gave, Nothing when it gave none. The account becomes
    ''' CURRENT_USER only while that expiry is ahead; otherwise the popup stays and says why.
    ''' </summary>
    Private Sub LoginDone(user As loginFunc.user, userinfo As loginFunc.user)
        pnlEditor.Enabled = True
        btnLogin.Enabled = True
        btnLogin.Image = Nothing
        If user Is Nothing Then Exit Sub
        If userinfo Is Nothing Then
            noti.Show(ctrl.noti.ColorStyleType.Error, "Fail to get expired date", "Please check your internet connection and try again.", 0, My.Resources.transmit_error, True)
        ElseIf userinfo.expired > Now Then
            user.expired = userinfo.expired
            CURRENT_USER = user
            SaveUserInfo(user)
            Dim users = GetUserList()
            If users Is Nothing Then users = New List(Of String)
            If Not users.Contains(user.email) Then
                users.Add(user.email)
                Write("account", "user", String.Join(";", users.Where(Function(u) u <> "")))
            End If
            Write("account", "lastuser", user.email)
            gen.IO.ioFunc.CreateDirectory(UserAppDataDir() & "\data\" & user.email & "\report")
            gen.IO.ioFunc.CreateDirectory(UserAppDataDir() & "\data\" & user.email & "\schedule")
            gen.IO.ioFunc.CreateDirectory(UserAppDataDir() & "\data\" & user.email & "\posthistory")
            MAINFORM.btnTitleButtonUser.Text = If(user.name, user.email)
            MAINFORM.btnTitleButtonUser.Image = My.Resources.user_16
            MAINFORM.lblExpDate.Visible = True
            MAINFORM.lblExpDate.Text = "Exp Date : " & DateFormat(user.expired, DateFormatType.ShortDate, "Never")
            MAINFORM.lblExpDate.Image = If(user.expired.AddDays(-3) < Now, My.Resources.error_small, My.Resources.check_16)
            txtPassword.Text = ""
            Me.Visible = False
        Else
            noti.Show(ctrl.noti.ColorStyleType.Fail, "Account expired", "This account expired on " & DateFormat(userinfo.expired, DateFormatType.ShortDate, "Never") & ". Please extend it before login.", 0, Nothing, True)
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Visible = False
    End Sub
End Class
