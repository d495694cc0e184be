Imports fb.login
Imports gen.general
Imports ctrl
Imports gen.IO
Imports gen.registry
Imports main.service_guest
Imports gen.setting
Imports System.Net

''' <summary>
''' Hosts the application's borderless main window. Every page is a chromeless MDI child sized to
''' fill the MdiClient, and Launch is the single path that checks login, offers to save a dirty
''' editor, highlights the tab button and creates or brings forward a page. Load restores the last
''' registry user through an asynchronous lookup before LoadBaseUI shows the loading and report
''' pages; Shown then maximizes, asks for login or fetches a server notice, and starts the schedule
''' monitor. The monitor chains checks of the work module and uses pnlTopIcon.Tag as a busy flag,
''' which the icon click also takes while its dialog is open. Dragging, maximizing and corner
''' resizing are handled by hand on the title and resizer panels, and the update check downloads
''' newer builds either into an update folder or to a file the user picks.
''' </summary>
Public Class frmMain
    Inherits Form
    ''' <summary>
    ''' Holds the window bounds captured just before ChangeWindowState maximizes the form, so a
    ''' later restore can put the window back; the constructor sets every field once.
    ''' </summary>
    Private Class WindowStateInfo
        Public x As Integer, y As Integer, width As Integer, height As Integer
        Sub New(_x As Integer, _y As Integer, _width As Integer, _height As Integer)
            x = _x : y = _y : width = _width : height = _height
        End Sub
    End Class

    ''' <summary>
    ''' Last state of the background work module as seen by ScheduleMonitor: run means the module is
    ''' running and schedule_work.dat is absent, work means it is running and that file exists, stop
    ''' means it is not running. pnlTopIcon_Click picks its dialog from this value.
    ''' </summary>
    Public Enum ScheduleMonitorStatus As Integer
        run = 0
        work = 1
        [stop] = 2
    End Enum

#Region "Win32 API"
    ''' <summary>
    ''' Index values for GetWindowLong/SetWindowLong, plus the two style bits that are cleared on
    ''' the MdiClient to remove the sunken frame around the page area.
    ''' </summary>
    Private Const GWL_STYLE As Integer = (-16&)
    Private Const GWL_EXSTYLE As Integer = (-20&)
    Private Const WS_BORDER As Integer = &H800000
    Private Const WS_EX_CLIENTEDGE As Integer = &H200

    Public Declare Auto Function RegisterApplicationRestart Lib "kernel32.dll" Alias "RegisterApplicationRestart" (ByVal pszCommandline As String, ByVal dwFlags As Integer) As UInteger
    ''' <summary>
    ''' The MdiClient style words are read, changed and written back through these user32 calls. If
    ''' the entry point cannot be resolved, the call raises EntryPointNotFoundException, which is
    ''' why me_Load wraps them.
    ''' </summary>
    Private Declare Function GetWindowLong Lib "User32.dll" Alias "GetWindowLong" (ByVal HWND As IntPtr, ByVal Index As Integer) As Integer
    Private Declare Function SetWindowLong Lib "user32.dll" Alias "SetWindowLong" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As IntPtr) As Integer

    'MDIClient member variable for form
    Friend MDIClient As MdiClient

    ''' <summary>
    ''' A form with IsMdiContainer keeps its MdiClient among its Controls. This returns the first
    ''' match, or Nothing when there is none, so every caller checks the result before styling it or
    ''' sizing pages from it.
    ''' </summary>
    Private Function getMDIClient() As MdiClient
        Dim client As MdiClient = Nothing
        For Each ctl As Control In Me.Controls
            client = TryCast(ctl, MdiClient)
            If client IsNot Nothing Then Exit For
        Next
        Return client
    End Function
#End Region

#Region "Form"
    ''' <summary>
    ''' Each page field holds at most one live instance. Launch creates the page when the field is
    ''' Nothing, and CloseForm disposes it and sets the field back to Nothing; both take the field
    ''' ByRef, so they update it directly.
    ''' </summary>
    Friend frmLoading As frmLoading
    Friend frmReport As frmReport
    Friend frmHistory As frmHistory
    Friend frmSchedule As frmSchedule
    Friend frmScheduleEditor As frmScheduleEditor
    Friend frmScheduleSimulation As frmScheduleSimulation
    Friend frmAds As frmAds
    Friend frmAdsEditor As frmAdsEditor
    Friend frmTarget As frmTarget
    Friend frmImportTarget As frmImportTarget
    Friend frmManageGroup As frmManageGroup
    Friend frmSetting As frmSetting
    Friend frmAbout As frmAbout
    Friend frmUser As frmUser
    Friend frmFBSupportDashboard As frmFBSupportDashboard
    Friend frmPostCount As frmPostCount
    Friend frmSuggestion As frmSuggestion
    Friend frmReportBug As frmReportBug
    Friend frmLog As frmLog
    Friend frmPlugin As frmPlugin
    Friend frmLogin As frmLogin

    ''' <summary>
    ''' Startup order: publish this form to the shared modules, then either restore the last user
    ''' (when auto-logout is off and the registry has one) or go straight to LoadBaseUI with no
    ''' user, leaving login to me_Shown.
    ''' </summary>
    Private Sub me_Load(sender As Object, e As EventArgs) Handles Me.Load
        general.MAINFORM = Me
        dlg.dialog.MAINFORM = Me
        Dim lastuser As String
        Dim exstyle, style As Integer
        If Not settingFunc.AutoLogoutOnExit Then
            lastuser = registryFunc.Read(Of String)("account", "lastuser", Nothing, False)
            If lastuser IsNot Nothing Then
                lblTopVersion.Text = generalFunc.ApplicationVersion()
                lblExpDate.Visible = False
                ' Placeholder text while the label is hidden; the label only becomes visible once
                ' the asynchronous lookup below confirms a user that has not expired.
                lblExpDate.Text = "Exp Date : " & generalFunc.DateFormat(Now, generalFunc.DateFormatType.ShortDate, "Never")
                MDIClient = getMDIClient()
                If MDIClient IsNot Nothing Then
                    MDIClient.BackColor = Color.WhiteSmoke
                    ' user32 is not there under Mono (README): the login below must still run.
                    Try
                    ' Each style word is read and written back with the single bit removed by And
                    ' Not, so every other style bit survives. For example, a style that has
                    ' WS_BORDER set loses only the &H800000 bit.
                    style = GetWindowLong(MDIClient.Handle, GWL_STYLE)
                    exstyle = GetWindowLong(MDIClient.Handle, GWL_EXSTYLE)
                    SetWindowLong(MDIClient.Handle, GWL_STYLE, New IntPtr(style And Not WS_BORDER))
                    SetWindowLong(MDIClient.Handle, GWL_EXSTYLE, New IntPtr(exstyle And Not WS_EX_CLIENTEDGE))
                    Catch ex As EntryPointNotFoundException
                    End Try
                End If
                ' LoadBaseUI runs inside the callback whether or not the user is valid, so the
                ' base pages appear only after the lookup ends. A missing user, or one whose
                ' expiry is not later than Now, leaves CURRENT_USER unset, and me_Shown then opens
                ' the login panel.
                general.GetUserInfo(lastuser, Sub(userinfo As loginFunc.user)
                                                  If userinfo IsNot Nothing AndAlso userinfo.expired > Now Then
                                                      general.CURRENT_USER = userinfo
                                                      btnTitleButtonUser.Text = general.CURRENT_USER.name
                                                      btnTitleButtonUser.Image = My.Resources.user_16
                                                      lblExpDate.Visible = True
                                                      lblExpDate.Text = "Exp Date : " & generalFunc.DateFormat(general.CURRENT_USER.expired, generalFunc.DateFormatType.ShortDate, "Never")
                                                      ' Warns when expiry is under three days away. With
                                                      ' expiry two days from now, AddDays(-3) gives
                                                      ' yesterday, which is before Now, so the error icon
                                                      ' is shown; with expiry five days out it gives two
                                                      ' days from now, so the check icon is shown.
                                                      If general.CURRENT_USER.expired.AddDays(-3) < Now Then
                                                          lblExpDate.Image = My.Resources.error_small
                                                      Else
                                                          lblExpDate.Image = My.Resources.check_16
                                                      End If
                                                      ' Per-user working folders under data\<email> are
                                                      ' created on every successful restore, so later
                                                      ' pages can assume the report, schedule and
                                                      ' posthistory folders exist.
                                                      ioFunc.CreateDirectory(generalFunc.UserAppDataDir() & "\data\" & general.CURRENT_USER.email & "\report")
                                                      ioFunc.CreateDirectory(generalFunc.UserAppDataDir() & "\data\" & general.CURRENT_USER.email & "\schedule")
                                                      ioFunc.CreateDirectory(generalFunc.UserAppDataDir() & "\data\" & general.CURRENT_USER.email & "\posthistory")
                                                  End If
                                                  LoadBaseUI()
                                              End Sub, True)
            Else
                LoadBaseUI()
            End If
        Else
            LoadBaseUI()
        End If
    End Sub

    ''' <summary>
    ''' Brings up the two pages that need no login. frmLoading goes first with isloading True, which
    ''' skips both the login gate and the loading overlay for itself; frmReport then goes with
    ''' isreport True and btnReport as sender, so the report tab starts highlighted.
    ''' </summary>
    Private Sub LoadBaseUI()
        lblTopVersion.Text = generalFunc.ApplicationVersion()
        MDIClient = getMDIClient()
        Launch(frmLoading, Nothing, True, False)
        Launch(frmReport, btnReport, False, True)
        Dim exstyle, style As Integer
        If MDIClient IsNot Nothing Then
            MDIClient.BackColor = Color.WhiteSmoke
            ' Repeats the MdiClient border stripping so it also happens on the paths that skip the
            ' restore block in me_Load.
            style = GetWindowLong(MDIClient.Handle, GWL_STYLE)
            exstyle = GetWindowLong(MDIClient.Handle, GWL_EXSTYLE)
            SetWindowLong(MDIClient.Handle, GWL_STYLE, New IntPtr(style And Not WS_BORDER))
            SetWindowLong(MDIClient.Handle, GWL_EXSTYLE, New IntPtr(exstyle And Not WS_EX_CLIENTEDGE))
        End If
    End Sub

    ''' <summary>
    ''' Keeps the login popup anchored under the user button and stretches every MDI child to the
    ''' MdiClient size, so the borderless pages always fill the area after a resize or maximize.
    ''' </summary>
    Private Sub me_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If frmLogin IsNot Nothing AndAlso frmLogin.Visible Then
            ' Aligns the popup's right edge with the button's right edge, just below it. For
            ' example, with a 120 wide button and a 300 wide popup, X is -180 relative to the
            ' button and Y is the button's height.
            frmLogin.Location = btnTitleButtonUser.PointToScreen(New Point(btnTitleButtonUser.Width - frmLogin.Width, btnTitleButtonUser.Height))
        End If
        Dim children As Form() = MdiChildren
        If children IsNot Nothing AndAlso children.Count() > 0 Then
            If ActiveMdiChild IsNot Nothing Then
                ActiveMdiChild.Width = MDIClient.Width
                ActiveMdiChild.Height = MDIClient.Height
            End If
            For Each child As Form In children
                child.Width = MDIClient.Width
                child.Height = MDIClient.Height
            Next
        End If
    End Sub
#End Region

#Region "Button Style"
    ''' <summary>
    ''' Flat-button palette. highlightBG also serves as the marker Launch compares against to tell
    ''' whether the clicked tab is already the selected one.
    ''' </summary>
    Private normalBG As Color = Color.FromArgb(103, 103, 103)
    Private normalBG_HOVER As Color = Color.FromArgb(113, 113, 113)
    Private highlightBG As Color = Color.FromArgb(75, 103, 161)
    Private highlightBG_HOVER As Color = Color.FromArgb(85, 113, 171)

    ''' <summary>
    ''' Returns a flat button to the normal gray look, with one shade lighter for both hover and
    ''' pressed.
    ''' </summary>
    Private Sub resetButtonStyle(ByVal btn As Button)
        btn.BackColor = normalBG
        btn.FlatAppearance.MouseDownBackColor = normalBG_HOVER
        btn.FlatAppearance.MouseOverBackColor = normalBG_HOVER
        btn.FlatAppearance.BorderColor = normalBG
    End Sub

    ''' <summary>
    ''' The only way pages are opened. frm is the caller's page field, passed ByRef so a newly
    ''' created or disposed instance is written back to it. isloading and isreport bypass the login
    ''' gate; isloading also skips the overlay and the wait for the page to finish loading.
    ''' </summary>
    Friend Sub Launch(Of F As {Form, New})(ByRef frm As F, Optional sender As btn = Nothing, Optional isloading As Boolean = False, Optional isreport As Boolean = False)
        Dim allow As Boolean = True
        ' Login gate. With neither flag set and no CURRENT_USER, the login panel is opened instead
        ' and nothing else happens, so page state and tab highlight stay unchanged.
        If Not isloading AndAlso Not isreport Then
            If general.CURRENT_USER Is Nothing Then
                allow = False
                btnTitleButtonUser.PerformClick()
            End If
        End If
        If allow Then
            ' Before switching pages, a dirty editor on the active child gets a prompt. Yes runs
            ' that page's own save action, No goes on and drops the changes, and Cancel leaves
            ' Launch at once with everything unchanged.
            If ActiveMdiChild IsNot Nothing Then
                Select Case ActiveMdiChild.Name
                    Case "frmAdsEditor"
                        Dim adsEditor As frmAdsEditor = DirectCast(ActiveMdiChild, frmAdsEditor)
                        If adsEditor.change Then
                            Dim answer As DialogResult = dlg.dialog.MsgBox("Do you want to save the changes you have done?", MsgBoxStyle.YesNoCancel, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing, btn.ButtonStyle.Small_Gradient_Theme_Blue, btn.ButtonStyle.Small_Gradient_Theme_Gray, btn.ButtonStyle.Small_Gradient_Theme_Gray, My.Resources.disk32)
                            If answer = DialogResult.Yes Then
                                adsEditor.btnSave.PerformClick()
                            ElseIf answer = DialogResult.Cancel Then
                                Exit Sub
                            End If
                        End If
                    Case "frmScheduleEditor"
                        ' Opening the simulation from the schedule editor skips the prompt, so the
                        ' editor keeps its unsaved changes while the simulation is shown.
                        If Not TypeOf frm Is frmScheduleSimulation Then
                            Dim scheduleEditor As frmScheduleEditor = DirectCast(ActiveMdiChild, frmScheduleEditor)
                            If scheduleEditor.change Then
                                Dim answer As DialogResult = dlg.dialog.MsgBox("Do you want to save the changes you have done?", MsgBoxStyle.YesNoCancel, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing, btn.ButtonStyle.Small_Gradient_Theme_Blue, btn.ButtonStyle.Small_Gradient_Theme_Gray, btn.ButtonStyle.Small_Gradient_Theme_Gray, My.Resources.disk32)
                                If answer = DialogResult.Yes Then
                                    scheduleEditor.btnSave.PerformClick()
                                ElseIf answer = DialogResult.Cancel Then
                                    Exit Sub
                                End If
                            End If
                        End If
                    Case "frmImportTarget"
                        Dim importTarget As frmImportTarget = DirectCast(ActiveMdiChild, frmImportTarget)
                        If importTarget.change Then
                            Dim answer As DialogResult = dlg.dialog.MsgBox("Do you want to save the changes you have done?", MsgBoxStyle.YesNoCancel, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing, btn.ButtonStyle.Small_Gradient_Theme_Blue, btn.ButtonStyle.Small_Gradient_Theme_Gray, btn.ButtonStyle.Small_Gradient_Theme_Gray, My.Resources.disk32)
                            If answer = DialogResult.Yes Then
                                ' For the import page, Yes runs the import of the selected entries
                                ' rather than a save.
                                importTarget.btnImportSelected.PerformClick()
                            ElseIf answer = DialogResult.Cancel Then
                                Exit Sub
                            End If
                        End If
                    Case "frmSetting"
                        Dim setting As frmSetting = DirectCast(ActiveMdiChild, frmSetting)
                        If setting.change Then
                            Dim answer As DialogResult = dlg.dialog.MsgBox("Do you want to save the changes you have done?", MsgBoxStyle.YesNoCancel, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing, btn.ButtonStyle.Small_Gradient_Theme_Blue, btn.ButtonStyle.Small_Gradient_Theme_Gray, btn.ButtonStyle.Small_Gradient_Theme_Gray, My.Resources.disk32)
                            If answer = DialogResult.Yes Then
                                setting.btnSave.PerformClick()
                            ElseIf answer = DialogResult.Cancel Then
                                Exit Sub
                            End If
                        End If
                End Select
            End If

            ' Tab highlighting. Clicking the button that already has highlightBG returns here,
            ' which also skips the create or bring-forward step below; otherwise all six tab
            ' buttons go dark and only the sender turns blue.
            If sender IsNot Nothing Then
                If sender.BackColor = highlightBG Then Exit Sub
                btnReport.ColorStyle = btn.ButtonStyle.Small_Gradient_Theme_Dark
                btnHistory.ColorStyle = btn.ButtonStyle.Small_Gradient_Theme_Dark
                btnAds.ColorStyle = btn.ButtonStyle.Small_Gradient_Theme_Dark
                btnSchedule.ColorStyle = btn.ButtonStyle.Small_Gradient_Theme_Dark
                btnTarget.ColorStyle = btn.ButtonStyle.Small_Gradient_Theme_Dark
                btnSetting.ColorStyle = btn.ButtonStyle.Small_Gradient_Theme_Dark
                sender.ColorStyle = btn.ButtonStyle.Small_Gradient_Theme_Blue
            End If

            ' Runs at most twice. An existing page named in the list below is brought forward. Any
            ' other existing instance, such as frmAdsEditor, is closed, disposed and cleared, so
            ' the second pass builds a fresh one; launching the ads editor again therefore always
            ' starts from a new form.
            Do
                If frm Is Nothing Then
                    ' The overlay goes up before construction, so a slow page constructor runs
                    ' behind it.
                    If Not isloading Then showLoading()
                    frm = New F()
                    ' The page is made borderless and sized to the MdiClient before Show, so it
                    ' appears already filling the area.
                    frm.MdiParent = Me
                    frm.FormBorderStyle = FormBorderStyle.None
                    frm.Width = MDIClient.Width
                    frm.Height = MDIClient.Height
                    frm.Show()
                    If Not isloading Then
                        ' Copied to a local because Visual Basic does not allow a ByRef parameter
                        ' such as frm to be used inside a lambda.
                        Dim launched As Form = frm
                        ' The condition refreshes the loading animation and returns True only once
                        ' the new page's Tag is Nothing, so a page that has set its Tag keeps it
                        ' False. The completion part hides the overlay and records settings-family
                        ' pages for btnSetting.
                        generalFunc.DoUntilTimer(Function()
                                                     frmLoading.picLoading.Refresh()
                                                     If launched.Tag Is Nothing Then
                                                         Return True
                                                     Else
                                                         Return False
                                                     End If
                                                 End Function,
                                                 Sub()
                                                     hideLoading()
                                                     Select Case launched.Name
                                                         Case "frmSetting", "frmAbout", "frmFBSupportDashboard", "frmPostCount", "frmReportBug", "frmSuggestion", "frmLog", "frmUser", "frmPlugin"
                                                             last_setting_dialog = launched.Name
                                                     End Select
                                                 End Sub, 1)
                    End If
                    Exit Do
                End If
                ' An instance already exists: reusable pages are shown again as they are, and
                ' every other kind falls to Case Else to be rebuilt.
                Select Case frm.Name
                    Case "frmLoading", "frmReport", "frmHistory", "frmSchedule", "frmAds", "frmTarget", "frmSetting", "frmAbout", "frmFBSupportDashboard", "frmPostCount", "frmReportBug", "frmSuggestion", "frmLog", "frmUser", "frmPlugin"
                        ' Mono raises Deactivate on the page left only when the page comes through Activate (README).
                        If Type.GetType("Mono.Runtime") IsNot Nothing Then frm.Activate()
                        frm.BringToFront()
                        Select Case frm.Name
                            ' These pages all sit behind btnSetting, so remembering which one was
                            ' shown lets btnSetting_Click reopen the same one.
                            Case "frmSetting", "frmAbout", "frmFBSupportDashboard", "frmPostCount", "frmReportBug", "frmSuggestion", "frmLog", "frmUser", "frmPlugin"
                                last_setting_dialog = frm.Name
                        End Select
                        Exit Do
                    Case Else
                        ' Clearing the field makes the next loop pass take the creation branch.
                        frm.Close()
                        frm.Dispose()
                        frm = Nothing
                End Select
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Puts the loading page over the MDI area at the MdiClient's size and TopMost. Refresh forces
    ''' an immediate paint instead of waiting for the message loop, which matters because the caller
    ''' goes on to build a page on the same thread. Does nothing if frmLoading was never created.
    ''' </summary>
    Friend Sub showLoading()
        If frmLoading IsNot Nothing Then
            frmLoading.Show()
            frmLoading.Refresh()
            frmLoading.Width = MDIClient.Width
            frmLoading.Height = MDIClient.Height
            frmLoading.TopMost = True
            frmLoading.BringToFront()
            frmLoading.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' TopMost is cleared before hiding so the loading page does not stay above other windows the
    ''' next time it is shown.
    ''' </summary>
    Friend Sub hideLoading()
        If frmLoading IsNot Nothing Then
            frmLoading.TopMost = False
            frmLoading.Refresh()
            frmLoading.Hide()
        End If
    End Sub
#End Region

#Region "Form Moving"
    ''' <summary>
    ''' Hand-made window chrome state. drag and mousex/mousey drive title-bar moves, LastWinState
    ''' holds the restore bounds, CurrentWinState tracks the maximize toggle (WindowState is not
    ''' used for maximizing), and the two corner flags drive the resizer.
    ''' </summary>
    Private LastForm As Form = Nothing
    Private drag As Boolean = False
    Private mousex, mousey As Integer
    Private LastWinState As WindowStateInfo = Nothing
    Private CurrentWinState As FormWindowState = FormWindowState.Normal
    ''' <summary>
    ''' Starts True, matching me_Shown, which maximizes the window on first show.
    ''' </summary>
    Private maximized As Boolean = True
    Private onCornerBottomRight, movingCornerBottomRight As Boolean

    ''' <summary>
    ''' Double-clicking the title goes through the maximize button, so the icon, border panels and
    ''' state stay updated in one place.
    ''' </summary>
    Private Sub pnlTITLE_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlTitle.DoubleClick, lblTitleCaptionText.DoubleClick
        btnTitleButtonMax.PerformClick()
    End Sub

    Private Sub pnlTITLE_MouseDown(ByVal sender As System.Object, ByVal e As MouseEventArgs) Handles pnlTitle.MouseDown, lblTitleCaptionText.MouseDown
        ' Dragging only starts with the default cursor and a normal-sized window, so a press while
        ' the resize cursor is showing, or while maximized, does not move the form. The stored
        ' offset is the cursor position minus the form corner; for example, cursor X 500 with Left
        ' 200 gives mousex 300.
        If Me.Cursor = Cursors.Default AndAlso CurrentWinState = FormWindowState.Normal Then
            drag = True
            mousex = Windows.Forms.Cursor.Position.X - Me.Left
            mousey = Windows.Forms.Cursor.Position.Y - Me.Top
        End If
    End Sub

    Private Sub pnlTITLE_MouseMove(ByVal sender As System.Object, ByVal e As MouseEventArgs) Handles pnlTitle.MouseMove, lblTitleCaptionText.MouseMove
        If drag Then
            ' Keeps the grab point under the cursor: with mousex 300, moving the cursor to X 600
            ' sets Left to 300.
            Me.Top = Windows.Forms.Cursor.Position.Y - mousey
            Me.Left = Windows.Forms.Cursor.Position.X - mousex
        End If
    End Sub

    Private Sub pnlTITLE_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlTitle.MouseUp, lblTitleCaptionText.MouseUp
        drag = False
    End Sub

    Private Sub btnMin_Click(sender As Object, e As System.EventArgs) Handles btnTitleButtonMin.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Toggles between the self-managed maximized and normal states. Maximizing hides the four
    ''' border panels and the corner resizer; restoring shows them again.
    ''' </summary>
    Private Sub btnMax_Click(sender As Object, e As System.EventArgs) Handles btnTitleButtonMax.Click
        Dim b As ctrl.btn = CType(sender, ctrl.btn)
        If CurrentWinState = FormWindowState.Normal Then
            b.Image = My.Resources.max_gray
            maximized = True
            pnlBorderTop.Visible = False
            pnlBorderBottom.Visible = False
            pnlBorderLeft.Visible = False
            pnlBorderRight.Visible = False
            pnlResizer.Visible = False
            ChangeWindowState(Me, FormWindowState.Maximized)
            CurrentWinState = FormWindowState.Maximized
        Else
            b.Image = My.Resources.full_gray
            maximized = False
            pnlBorderTop.Visible = True
            pnlBorderBottom.Visible = True
            pnlBorderLeft.Visible = True
            pnlBorderRight.Visible = True
            pnlResizer.Visible = True
            ChangeWindowState(Me, FormWindowState.Normal)
            CurrentWinState = FormWindowState.Normal
        End If
    End Sub

    ''' <summary>
    ''' Handles only Normal and Maximized; other values change nothing. Maximizing fills
    ''' Screen.PrimaryScreen.WorkingArea from (0,0), which leaves the taskbar uncovered, and
    ''' restoring does nothing until some bounds have been saved.
    ''' </summary>
    Private Sub ChangeWindowState(ByVal frm As Form, ByVal winstate As FormWindowState)
        If winstate = FormWindowState.Normal Then
            If LastWinState IsNot Nothing Then
                frm.StartPosition = FormStartPosition.Manual
                frm.Location = New Point(LastWinState.x, LastWinState.y)
                frm.Width = LastWinState.width
                frm.Height = LastWinState.height
                frm.Refresh()
            End If
        ElseIf winstate = FormWindowState.Maximized Then
            ' Captured before the resize so a restore returns to the bounds the window had before
            ' maximizing.
            LastWinState = New WindowStateInfo(frm.Location.X, frm.Location.Y, frm.Width, frm.Height)
            frm.StartPosition = FormStartPosition.Manual
            frm.Location = New Point(0, 0)
            frm.Width = Screen.PrimaryScreen.WorkingArea.Width
            frm.Height = Screen.PrimaryScreen.WorkingArea.Height
            frm.Refresh()
        End If
    End Sub

    Private Sub btnClose_Click(sender As Object, e As System.EventArgs) Handles btnTitleBtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Hovering the corner panel arms the resize cursor and flag; leaving it clears both.
    ''' </summary>
    Private Sub pnlResizer_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles pnlResizer.MouseHover
        Cursor = Cursors.SizeNWSE
        onCornerBottomRight = True
    End Sub

    Private Sub pnlResizer_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles pnlResizer.MouseLeave
        onCornerBottomRight = False
        Cursor = Cursors.Default
    End Sub

    Private Sub Borderless_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlResizer.MouseUp
        stopResizer()
    End Sub

    ''' <summary>
    ''' Only a left-button press changes the armed state; it starts a resize only if the cursor was
    ''' over the corner when the press happened.
    ''' </summary>
    Private Sub Borderless_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlResizer.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If onCornerBottomRight Then
                movingCornerBottomRight = True
            Else
                movingCornerBottomRight = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Resizing is ignored while maximized; otherwise each move applies the new size only when a
    ''' resize is in progress.
    ''' </summary>
    Private Sub Borderless_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlResizer.MouseMove
        If maximized Then Exit Sub
        startResizer()
    End Sub

    Private Sub startResizer()
        ' The new size runs from the window's top-left corner to the cursor. For example, a
        ' location of (100,50) and a cursor at (900,650) give a size of 800x600.
        If movingCornerBottomRight Then Size = New Size(Cursor.Position.X - Location.X, Cursor.Position.Y - Location.Y)
    End Sub

    ''' <summary>
    ''' Ends a corner resize on mouse-up and restores the normal cursor.
    ''' </summary>
    Private Sub stopResizer()
        movingCornerBottomRight = False
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The caption text is dark while the window is active and light gray while it is inactive,
    ''' standing in for the missing system title bar.
    ''' </summary>
    Private Sub me_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        lblTitleCaptionText.ForeColor = Color.FromArgb(51, 51, 51)
    End Sub

    Private Sub me_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        lblTitleCaptionText.ForeColor = Color.FromArgb(181, 181, 181)
    End Sub

    ''' <summary>
    ''' Keeps the login popup attached under the user button while the window is dragged.
    ''' </summary>
    Private Sub frmMain_Move(sender As Object, e As EventArgs) Handles Me.Move
        If frmLogin IsNot Nothing AndAlso frmLogin.Visible Then
            frmLogin.Location = btnTitleButtonUser.PointToScreen(New Point(btnTitleButtonUser.Width - frmLogin.Width, btnTitleButtonUser.Height))
        End If
    End Sub
#End Region

#Region "Set/Reset Form"
    ''' <summary>
    ''' The value ScheduleMonitor last wrote; pnlTopIcon_Click reads it to choose its dialog.
    ''' </summary>
    Public CurrentScheduleMonitorStatus As ScheduleMonitorStatus = ScheduleMonitorStatus.run
    ''' <summary>
    ''' Starts as, and is reset by CloseAllForms to, "frmSetting", so the settings tab opens the
    ''' main settings page until another settings-family page has been shown.
    ''' </summary>
    Private last_setting_dialog As String = "frmSetting"

    ''' <summary>
    ''' First show: maximize, which saves the starting bounds as the restore target; then open the
    ''' login panel when there is no user, or fetch the server notice, which needs the user's email.
    ''' The update check is started by calling the label's click handler directly. Tag is cleared so
    ''' the first monitor check is not skipped.
    ''' </summary>
    Private Sub me_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ChangeWindowState(Me, FormWindowState.Maximized)
        CurrentWinState = FormWindowState.Maximized
        If general.CURRENT_USER Is Nothing Then
            btnTitleButtonUser.PerformClick()
        Else
            GetServerNotice()
        End If
        If settingFunc.CheckUpdateOnStartUp Then lblBottomCheckUpdate_Click(lblBottomCheckUpdate, Nothing)
        pnlTopIcon.Tag = Nothing
        ScheduleMonitor()
    End Sub

    ''' <summary>
    ''' Self-chaining monitor. Each callback passed to FuncTimer asks IsWorkModuleRun, updates the
    ''' icon and status, clears the busy flag and calls ScheduleMonitor again, so a single call
    ''' starts a chain of checks.
    ''' </summary>
    Private Sub ScheduleMonitor()
        generalFunc.FuncTimer(Sub()
                                  ' pnlTopIcon.Tag works as the busy flag: Nothing means free, 1
                                  ' means a check is running, and 0 means the icon click owns it.
                                  ' A callback that finds it set does nothing, which ends the
                                  ' chain until someone calls ScheduleMonitor again.
                                  If pnlTopIcon.Tag Is Nothing Then
                                      pnlTopIcon.Tag = 1
                                      generalFunc.IsWorkModuleRun(Sub(isrun As Boolean)
                                                                      If isrun Then
                                                                          ' A running module plus schedule_work.dat gives work
                                                                          ' and the blue plane, a running module alone gives
                                                                          ' run and the white plane, and no module gives stop
                                                                          ' and the red plane.
                                                                          If ioFunc.FileExists(generalFunc.UserAppDataDir() & "\schedule_work.dat") Then
                                                                              pnlTopIcon.BackgroundImage = My.Resources.plane_blue
                                                                              CurrentScheduleMonitorStatus = ScheduleMonitorStatus.work
                                                                          Else
                                                                              pnlTopIcon.BackgroundImage = My.Resources.plane_white
                                                                              CurrentScheduleMonitorStatus = ScheduleMonitorStatus.run
                                                                          End If
                                                                      Else
                                                                          pnlTopIcon.BackgroundImage = My.Resources.plane_red
                                                                          CurrentScheduleMonitorStatus = ScheduleMonitorStatus.stop
                                                                      End If
                                                                      ' The flag must be cleared before re-arming;
                                                                      ' otherwise the next callback would see it set and
                                                                      ' the chain would stop.
                                                                      pnlTopIcon.Tag = Nothing
                                                                      ScheduleMonitor()
                                                                  End Sub)
                                  End If
                              End Sub, 1000)
    End Sub

    Private Sub btnReport_Click(sender As Object, e As EventArgs) Handles btnReport.Click
        ' The report tab passes isreport True, so it opens even with no user; the other tabs go
        ' through the login gate.
        Launch(frmReport, CType(sender, btn), False, True)
    End Sub

    Private Sub btnHistory_Click(sender As Object, e As EventArgs) Handles btnHistory.Click
        Launch(frmHistory, CType(sender, btn), False, False)
    End Sub

    Private Sub btnSchedule_Click(sender As Object, e As EventArgs) Handles btnSchedule.Click
        Launch(frmSchedule, CType(sender, btn), False, False)
    End Sub

    Private Sub btnAds_Click(sender As Object, e As EventArgs) Handles btnAds.Click
        Launch(frmAds, CType(sender, btn), False, False)
    End Sub

    Private Sub btnTarget_Click(sender As Object, e As EventArgs) Handles btnTarget.Click
        Launch(frmTarget, CType(sender, btn), False, False)
    End Sub

    ''' <summary>
    ''' Reopens whichever settings-family page was last shown. A value not listed here does nothing.
    ''' </summary>
    Private Sub btnSetting_Click(sender As Object, e As EventArgs) Handles btnSetting.Click
        Select Case last_setting_dialog
            Case "frmSetting"
                Launch(frmSetting, CType(sender, btn), False, False)
            Case "frmAbout"
                Launch(frmAbout, CType(sender, btn), False, False)
            Case "frmFBSupportDashboard"
                Launch(frmFBSupportDashboard, CType(sender, btn), False, False)
            Case "frmPostCount"
                Launch(frmPostCount, CType(sender, btn), False, False)
            Case "frmReportBug"
                Launch(frmReportBug, CType(sender, btn), False, False)
            Case "frmSuggestion"
                Launch(frmSuggestion, CType(sender, btn), False, False)
            Case "frmLog"
                Launch(frmLog, CType(sender, btn), False, False)
            Case "frmUser"
                Launch(frmUser, CType(sender, btn), False, False)
            Case "frmPlugin"
                Launch(frmPlugin, CType(sender, btn), False, False)
        End Select
    End Sub

    ''' <summary>
    ''' The login panel is created once and its VisibleChanged handler attached once; after that it
    ''' is only moved under the button and shown. With no user it is shown owned by this window;
    ''' with a user it is simply made visible.
    ''' </summary>
    Private Sub btnTitleButtonUser_Click(sender As Object, e As EventArgs) Handles btnTitleButtonUser.Click
        If frmLogin Is Nothing Then
            frmLogin = New frmLogin()
            AddHandler frmLogin.VisibleChanged, AddressOf frmLogin_VisibleChanged
            frmLogin.StartPosition = FormStartPosition.Manual
            frmLogin.Location = btnTitleButtonUser.PointToScreen(New Point(btnTitleButtonUser.Width - frmLogin.Width, btnTitleButtonUser.Height))
            If general.CURRENT_USER IsNot Nothing Then
                frmLogin.Visible = True
            Else
                frmLogin.Show(Me)
            End If
        Else
            frmLogin.Location = btnTitleButtonUser.PointToScreen(New Point(btnTitleButtonUser.Width - frmLogin.Width, btnTitleButtonUser.Height))
            frmLogin.Visible = True
        End If
    End Sub

    Private Sub frmLogin_VisibleChanged(sender As Object, e As EventArgs)
        ' Hiding the panel while a user is set reloads the report page, so a new login shows that
        ' user's data. The main window is brought forward on every visibility change.
        If frmLogin IsNot Nothing AndAlso Not frmLogin.Visible AndAlso general.CURRENT_USER IsNot Nothing Then
            If frmReport IsNot Nothing Then frmReport.LoadReport()
        End If
        Me.BringToFront()
    End Sub

    ''' <summary>
    ''' Resets the workspace. The existing loading page is brought forward over the area first,
    ''' every page except loading and login is closed and cleared, the web browser is stopped and
    ''' blanked, and the report tab is rebuilt and highlighted through Launch.
    ''' </summary>
    Friend Sub CloseAllForms()
        Launch(frmLoading, Nothing, True, False)
        CloseForm(frmReport)
        CloseForm(frmHistory)
        CloseForm(frmSchedule)
        CloseForm(frmScheduleEditor)
        CloseForm(frmScheduleSimulation)
        CloseForm(frmAds)
        CloseForm(frmAdsEditor)
        CloseForm(frmTarget)
        CloseForm(frmImportTarget)
        CloseForm(frmManageGroup)
        CloseForm(frmSetting)
        CloseForm(frmAbout)
        CloseForm(frmUser)
        CloseForm(frmFBSupportDashboard)
        CloseForm(frmPostCount)
        CloseForm(frmSuggestion)
        CloseForm(frmReportBug)
        CloseForm(frmLog)
        CloseForm(frmPlugin)
        wb.Stop()
        wb.Navigate("about:blank")
        btnReport.ColorStyle = btn.ButtonStyle.Small_Gradient_Theme_Dark
        ' Without this reset, btnSetting would try to reopen a settings page whose field was just
        ' cleared to Nothing; with it, the tab opens the main settings page again.
        last_setting_dialog = "frmSetting"
        generalFunc.ClearMemory()
        Launch(frmReport, btnReport, False, True)
    End Sub

    ''' <summary>
    ''' Takes the field ByRef so the caller's reference becomes Nothing, which makes the next Launch
    ''' create a fresh page; a field that is already Nothing is left alone.
    ''' </summary>
    Private Sub CloseForm(Of T As {Form, New})(ByRef frm As T)
        If frm IsNot Nothing Then
            frm.Close()
            frm.Dispose()
            frm = Nothing
        End If
    End Sub

    Private Sub me_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Records the close reason in the application log each time the main window closes.
        generalFunc.WriteLog("frmMain.me_FormClosed", New generalFunc.WriteLogArg() {New generalFunc.WriteLogArg("Close Reason", e.CloseReason.ToString())}, EventLogEntryType.Information)
    End Sub

    ''' <summary>
    ''' Setting Tag to 0 pauses the monitor, so a pending check neither repaints the icon nor
    ''' changes the status while a dialog is open. Every branch ends, directly or after its wait, by
    ''' clearing Tag and calling ScheduleMonitor to resume the chain.
    ''' </summary>
    Private Sub pnlTopIcon_Click(sender As Object, e As EventArgs) Handles pnlTopIcon.Click
        pnlTopIcon.Tag = 0
        Select Case CurrentScheduleMonitorStatus
            Case ScheduleMonitorStatus.run
                If dlg.dialog.MsgBox("AutoPost Schedule currently scanning your schedule.<br/><br/>" & vbCrLf & vbCrLf & "Did you like to <b style='color:#a94442'>stop</b> AutoPost Schedule now?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.SystemModal, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing, btn.ButtonStyle.Small_Gradient_Theme_Red, btn.ButtonStyle.Small_Gradient_Theme_Gray, btn.ButtonStyle.Small_Gradient_Theme_Gray, Nothing) = DialogResult.Yes Then
                    ' The condition is True when data\queue\ is missing or holds no files matched
                    ' by "run". The stop file is therefore only written once the queued runs
                    ' finish, and monitoring stays paused until then.
                    generalFunc.DoUntilTimer(Function()
                                                 If ioFunc.DirectoryExists(generalFunc.UserAppDataDir() & "\data\queue\") Then
                                                     If ioFunc.GetDirectoryFileCount(generalFunc.UserAppDataDir() & "\data\queue\", "run", Nothing) = 0 Then
                                                         Return True
                                                     Else
                                                         Return False
                                                     End If
                                                 Else
                                                     Return True
                                                 End If
                                             End Function,
                                             Sub()
                                                 ' Writes an empty schedule_stop.dat as the stop
                                                 ' request, the same file DownloadFileCallback writes
                                                 ' before an update installs.
                                                 ioFunc.SaveTextFile(generalFunc.UserAppDataDir() & "\schedule_stop.dat", "")
                                                 generalFunc.WriteLog("pnlTopIcon_Click", "Shutdown schedule module", EventLogEntryType.Information)
                                                 pnlTopIcon.Tag = Nothing
                                                 ScheduleMonitor()
                                             End Sub, 1000)
                Else
                    pnlTopIcon.Tag = Nothing
                    ScheduleMonitor()
                End If
            Case ScheduleMonitorStatus.work
                dlg.dialog.MsgBox("AutoPost Schedule currently running and proccesing your schedule.", MsgBoxStyle.SystemModal, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing, btn.ButtonStyle.Small_Gradient_Theme_Blue, btn.ButtonStyle.Small_Gradient_Theme_Gray, btn.ButtonStyle.Small_Gradient_Theme_Gray, Nothing)
                pnlTopIcon.Tag = Nothing
                ScheduleMonitor()
            Case ScheduleMonitorStatus.stop
                If dlg.dialog.MsgBox("Schedule currently stop.<br/><br/>" & vbCrLf & vbCrLf & "Did you like to <b style='color:#3c763d'>start</b> AutoPost Schedule now?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Exclamation, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing, btn.ButtonStyle.Small_Gradient_Theme_Blue, btn.ButtonStyle.Small_Gradient_Theme_Gray, btn.ButtonStyle.Small_Gradient_Theme_Gray, Nothing) = DialogResult.Yes Then
                    ' Starts the work module from the application folder; the resumed monitor then
                    ' reports its new state.
                    generalFunc.ProcessStart(generalFunc.ApplicationDir() & "\work.exe", Nothing)
                    generalFunc.WriteLog("pnlTopIcon_Click", "Start schedule module", EventLogEntryType.SuccessAudit)
                    pnlTopIcon.Tag = Nothing
                    ScheduleMonitor()
                Else
                    pnlTopIcon.Tag = Nothing
                    ScheduleMonitor()
                End If
            Case Else
                pnlTopIcon.Tag = Nothing
                ScheduleMonitor()
        End Select
    End Sub

    Private Sub pnlTopIcon_Paint(sender As Object, e As PaintEventArgs) Handles pnlTopIcon.Paint
    End Sub
#End Region

#Region "Notice"
    Private ServerNoticeURL As String

    ''' <summary>
    ''' Only runs when tips on startup are enabled. The web-service call runs through BGFunc, and
    ''' the result callback shows the notice. It reads CURRENT_USER.email, so it must only be called
    ''' once a user is set, as me_Shown ensures.
    ''' </summary>
    Friend Sub GetServerNotice()
        If settingFunc.ShowTipsOnStartUp Then
            generalFunc.BGFunc(Of Object, notice_item)(Function(arg As Object)
                                                           Dim guest As New guestSoapClient()
                                                           Return guest.Notice(general.CURRENT_USER.email, generalFunc.ApplicationVersion())
                                                       End Function,
                                                       Sub(result As notice_item)
                                                           If result IsNot Nothing Then
                                                               noti.ShowClose = False
                                                               noti.Width = result.Width
                                                               ServerNoticeURL = result.Url
                                                               ' The stored URL decides both the hand cursor here
                                                               ' and whether noti_Click opens anything; an empty or
                                                               ' missing URL makes the notice non-clickable.
                                                               If ServerNoticeURL IsNot Nothing AndAlso ServerNoticeURL <> "" Then
                                                                   noti.Cursor = Cursors.Hand
                                                               Else
                                                                   noti.Cursor = Cursors.Default
                                                               End If
                                                               noti.Show(result.Color, result.Title, result.Message, result.Duration, Nothing, True)
                                                           End If
                                                       End Sub, Nothing, Nothing)
        End If
    End Sub

    Private Sub noti_Click(sender As Object, e As EventArgs) Handles noti.Click
        If ServerNoticeURL IsNot Nothing AndAlso ServerNoticeURL <> "" Then generalFunc.OpenInDefaultBrowser(ServerNoticeURL)
    End Sub

    Private Sub btnYouTube_Click(sender As Object, e As EventArgs) Handles btnYouTube.Click
        generalFunc.OpenInDefaultBrowser("https://www.youtube.com/watch?v=VIDEO_ID&index=1&list=PLAYLIST_ID")
    End Sub

    Private Sub btnFacebook_Click(sender As Object, e As EventArgs) Handles btnFacebook.Click
        ' The address is built from FBURL's normal form plus a fixed messages path.
        generalFunc.OpenInDefaultBrowser(generalFunc.FBURL(generalFunc.FBurltype.Normal, True) & "/messages/read/?fbid=PAGE_ID")
    End Sub

    Private Sub btnTitleCaptionIcon_Click(sender As Object, e As EventArgs) Handles btnTitleCaptionIcon.Click
        generalFunc.OpenInDefaultBrowser("http://www.vendor-site.example/")
    End Sub

    ''' <summary>
    ''' When the network is available, shows the request-code dialog modally over a dimming overlay,
    ''' prefilled with the current user's email, and disposes both afterwards. Reads CURRENT_USER,
    ''' so it relies on a user being set.
    ''' </summary>
    Private Sub lblExpDate_Click(sender As Object, e As EventArgs) Handles lblExpDate.Click
        If generalFunc.NETWORKAVAIABLE Then
            Dim requestForm As frmRequestCode
            Dim overlay As Form = generalFunc.OverlayForm(Me)
            requestForm = New frmRequestCode()
            requestForm.defaultuser = general.CURRENT_USER.email
            requestForm.ShowDialog(Me)
            requestForm.Dispose()
            overlay.Dispose()
        Else
            dlg.dialog.MsgBox("Fail to connect server. Please check your internet connection.", MsgBoxStyle.Critical, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing, btn.ButtonStyle.Small_Gradient_Theme_Blue, btn.ButtonStyle.Small_Gradient_Theme_Gray, btn.ButtonStyle.Small_Gradient_Theme_Gray, My.Resources.transmit_error)
        End If
    End Sub
#End Region

#Region "Timer"
    ''' <summary>
    ''' Nothing until a check finds a newer version. Once set, clicks on the update label stop
    ''' checking and instead offer a manual download of that version.
    ''' </summary>
    Private LatestVersion As String = Nothing

    ''' <summary>
    ''' Two modes, chosen by LatestVersion. The first click checks the server in the background and
    ''' either reports being current, auto-downloads the new version, or announces it; later clicks
    ''' after a newer version is found open a save dialog for a manual download.
    ''' </summary>
    Private Sub lblBottomCheckUpdate_Click(sender As Object, e As EventArgs) Handles lblBottomCheckUpdate.Click
        Dim saveDialog As SaveFileDialog
        Dim client As WebClient
        Dim url As String
        If LatestVersion Is Nothing Then
            lblBottomCheckUpdate.Image = My.Resources.loading_small_dark
            lblBottomCheckUpdate.Text = "Checking..."
            generalFunc.BGFunc(Of Object, String)(Function(arg As Object)
                                                      Dim guest As New guestSoapClient()
                                                      Return guest.GetLatestVersion(settingFunc.CheckBetaUpdate)
                                                  End Function,
                                                  Sub(result As String)
                                                      If result IsNot Nothing Then
                                                          Dim updateDir, downloadDir As String
                                                          Dim updateClient As WebClient
                                                          Dim downloadUrl As String
                                                          ' Only a strictly higher VersionToNumber counts as
                                                          ' an update. An equal or lower result shows the
                                                          ' "latest version" text, and FuncTimer with 10000
                                                          ' later restores the idle label while LatestVersion
                                                          ' stays Nothing, so the next click checks again.
                                                          If generalFunc.VersionToNumber(result) > generalFunc.VersionToNumber(generalFunc.ApplicationVersion()) Then
                                                              LatestVersion = result
                                                              If settingFunc.AutoUpdate Then
                                                                  updateDir = generalFunc.UserAppDataDir() & "\update"
                                                                  downloadDir = generalFunc.UserAppDataDir() & "\download"
                                                                  ' The download folder is emptied before each
                                                                  ' attempt, while the update folder is kept, so an
                                                                  ' installer already stored for this version skips
                                                                  ' the download.
                                                                  ioFunc.DeleteDirectory(downloadDir)
                                                                  ioFunc.CreateDirectory(downloadDir)
                                                                  ioFunc.CreateDirectory(updateDir)
                                                                  If Not ioFunc.FileExists(updateDir & "\" & LatestVersion & ".exe") Then
                                                                      ' Tag 0 marks a download in progress and "" marks
                                                                      ' the label as idle.
                                                                      lblBottomCheckUpdate.Tag = 0
                                                                      lblBottomCheckUpdate.Image = My.Resources.loading_small_dark
                                                                      downloadUrl = "http://www.vendor-site.example/main/download/default.ashx?f=" & LatestVersion
                                                                      updateClient = New WebClient()
                                                                      AddHandler updateClient.DownloadFileCompleted, AddressOf DownloadFileCallback
                                                                      AddHandler updateClient.DownloadProgressChanged, AddressOf DownloadProgressCallback
                                                                      lblBottomCheckUpdate.Text = "Downloading 0%"
                                                                      ' The third argument is the user state: the target
                                                                      ' path, which DownloadFileCallback reads back as
                                                                      ' e.UserState to find the file.
                                                                      updateClient.DownloadFileAsync(New Uri(downloadUrl), downloadDir & "\" & LatestVersion & ".exe", downloadDir & "\" & LatestVersion & ".exe")
                                                                  Else
                                                                      lblBottomCheckUpdate.Tag = ""
                                                                      lblBottomCheckUpdate.Image = My.Resources.check_16
                                                                      lblBottomCheckUpdate.Text = "Auto update to " & LatestVersion & " next start"
                                                                  End If
                                                              Else
                                                                  lblBottomCheckUpdate.Text = "Version " & result & " available"
                                                                  lblBottomCheckUpdate.Image = My.Resources.inbox_download
                                                              End If
                                                          Else
                                                              lblBottomCheckUpdate.Image = My.Resources.check_16
                                                              lblBottomCheckUpdate.Text = "You are using latest version"
                                                              generalFunc.FuncTimer(Sub()
                                                                                        lblBottomCheckUpdate.Image = My.Resources.update_16
                                                                                        lblBottomCheckUpdate.Text = "Checking for update"
                                                                                    End Sub, 10000)
                                                          End If
                                                      Else
                                                          lblBottomCheckUpdate.Image = My.Resources.error_small
                                                          lblBottomCheckUpdate.Text = "Checking update fail"
                                                          generalFunc.FuncTimer(Sub()
                                                                                    lblBottomCheckUpdate.Image = My.Resources.update_16
                                                                                    lblBottomCheckUpdate.Text = "Checking for update"
                                                                                End Sub, 10000)
                                                      End If
                                                  End Sub, Nothing, Nothing)
        Else
            ' CStr(0) is "0", so clicks during a download fall through here and do nothing;
            ' CStr(Nothing) is "", so a label whose Tag was never set also counts as idle.
            If CStr(lblBottomCheckUpdate.Tag) = "" Then
                saveDialog = New SaveFileDialog()
                saveDialog.FileName = "AutoPost_" & LatestVersion & ".exe"
                saveDialog.SupportMultiDottedExtensions = True
                saveDialog.Filter = "Executable File|*.exe"
                If saveDialog.ShowDialog() = DialogResult.OK Then
                    lblBottomCheckUpdate.Tag = 0
                    lblBottomCheckUpdate.Image = My.Resources.loading_small_dark
                    url = "http://www.vendor-site.example/main/download/default.ashx?f=" & LatestVersion
                    client = New WebClient()
                    AddHandler client.DownloadFileCompleted, AddressOf DownloadFileCallback
                    AddHandler client.DownloadProgressChanged, AddressOf DownloadProgressCallback
                    lblBottomCheckUpdate.Text = "Downloading 0%"
                    ' Saves to the chosen path. Which branch DownloadFileCallback takes depends on
                    ' AutoUpdate when the download completes: when it is on, the file is moved
                    ' into the update folder instead of the user being offered an install.
                    client.DownloadFileAsync(New Uri(url), saveDialog.FileName, saveDialog.FileName)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the percentage reported by WebClient on each progress event.
    ''' </summary>
    Private Sub DownloadProgressCallback(sender As Object, e As DownloadProgressChangedEventArgs)
        lblBottomCheckUpdate.Text = "Downloading " & CStr(e.ProgressPercentage) & "%"
        lblBottomCheckUpdate.Invalidate()
    End Sub

    ''' <summary>
    ''' Cancelled or failed downloads just reset the label. A successful one is either staged as
    ''' update\&lt;version&gt;.exe when AutoUpdate is on, or offered for immediate install. Tag ends
    ''' as "" on every path, so with LatestVersion set, a later click opens the save dialog.
    ''' </summary>
    Private Sub DownloadFileCallback(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs)
        Dim updateDir, downloadDir As String
        If Not e.Cancelled AndAlso e.Error Is Nothing Then
            If settingFunc.AutoUpdate Then
                updateDir = generalFunc.UserAppDataDir() & "\update"
                downloadDir = generalFunc.UserAppDataDir() & "\download"
                ' The update folder is wiped and recreated so only the new installer stays there.
                ' For example, a LatestVersion of 2.0 moves the downloaded file to update\2.0.exe,
                ' after which the download folder is removed.
                ioFunc.DeleteDirectory(updateDir)
                ioFunc.CreateDirectory(updateDir)
                If ioFunc.FileExists(e.UserState.ToString()) Then
                    ioFunc.RenameFile(e.UserState.ToString(), updateDir & "\" & LatestVersion & ".exe")
                    ioFunc.DeleteDirectory(downloadDir)
                    If ioFunc.FileExists(updateDir & "\" & LatestVersion & ".exe") Then
                        lblBottomCheckUpdate.Tag = ""
                        lblBottomCheckUpdate.Image = My.Resources.check_16
                        lblBottomCheckUpdate.Text = "Auto update to " & LatestVersion & " next start"
                    Else
                        lblBottomCheckUpdate.Tag = ""
                        lblBottomCheckUpdate.Image = My.Resources.update_16
                        lblBottomCheckUpdate.Text = "Checking for update"
                    End If
                Else
                    lblBottomCheckUpdate.Tag = ""
                    lblBottomCheckUpdate.Image = My.Resources.update_16
                    lblBottomCheckUpdate.Text = "Checking for update"
                End If
            Else
                lblBottomCheckUpdate.Tag = ""
                lblBottomCheckUpdate.Image = My.Resources.check_16
                lblBottomCheckUpdate.Text = "Download Complete"
                If dlg.dialog.MsgBox("Download complete. Install now?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing, btn.ButtonStyle.Small_Gradient_Theme_Blue, btn.ButtonStyle.Small_Gradient_Theme_Gray, btn.ButtonStyle.Small_Gradient_Theme_Gray, Nothing) = DialogResult.Yes Then
                    ' Before installing, a running work module is sent the stop file. The
                    ' installer then runs, with /SILENT except on Windows XP, and the main window
                    ' closes.
                    If generalFunc.IsWorkModuleRun() Then
                        ioFunc.SaveTextFile(generalFunc.UserAppDataDir() & "\schedule_stop.dat", "")
                        generalFunc.WriteLog("DownloadFileCallback", "Stop schedule module for update", EventLogEntryType.Information)
                    End If
                    If generalFunc.IsWinXP() Then
                        generalFunc.ProcessStart(e.UserState.ToString(), Nothing)
                    Else
                        generalFunc.ProcessStart(e.UserState.ToString(), "/SILENT")
                    End If
                    Close()
                Else
                    lblBottomCheckUpdate.Tag = ""
                    lblBottomCheckUpdate.Image = My.Resources.update_16
                    lblBottomCheckUpdate.Text = "Checking for update"
                End If
            End If
        Else
            ' Cancelled or failed download: the label goes back to idle text. No error is shown.
            lblBottomCheckUpdate.Tag = ""
            lblBottomCheckUpdate.Image = My.Resources.update_16
            lblBottomCheckUpdate.Text = "Checking for update"
        End If
    End Sub

    Private Sub lblBottomCheckUpdate_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblBottomCheckUpdate.LinkClicked
    End Sub
#End Region

End Class
