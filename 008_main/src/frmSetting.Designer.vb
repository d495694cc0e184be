<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSetting
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetting))
        Me.pblButton = New System.Windows.Forms.Panel()
        Me.btnLog = New ctrl.btn()
        Me.btnPlugin = New ctrl.btn()
        Me.btnSuggestion = New ctrl.btn()
        Me.btnReportBug = New ctrl.btn()
        Me.btnPostCount = New ctrl.btn()
        Me.btnFBSupportDashboard = New ctrl.btn()
        Me.btnUser = New ctrl.btn()
        Me.btnSetting = New ctrl.btn()
        Me.btnAbout = New ctrl.btn()
        Me.pnlDivider = New System.Windows.Forms.Panel()
        Me.pnlController = New System.Windows.Forms.Panel()
        Me.btnRemoveGuard = New ctrl.btn()
        Me.btnSave = New ctrl.btn()
        Me.btnReset = New ctrl.btn()
        Me.lblLanguage = New System.Windows.Forms.Label()
        Me.cboLanguage = New System.Windows.Forms.ComboBox()
        Me.chkShowMemberCount = New System.Windows.Forms.CheckBox()
        Me.chkUseAltServer = New System.Windows.Forms.CheckBox()
        Me.chkKeepEventLog = New System.Windows.Forms.CheckBox()
        Me.chkShowTips = New System.Windows.Forms.CheckBox()
        Me.chkCheckUpdate = New System.Windows.Forms.CheckBox()
        Me.lblAutoSleep = New System.Windows.Forms.Label()
        Me.cboAutoSleep = New System.Windows.Forms.NumericUpDown()
        Me.lblMinute1 = New System.Windows.Forms.Label()
        Me.lblSessionTimeout = New System.Windows.Forms.Label()
        Me.cboSessionTimeout = New System.Windows.Forms.NumericUpDown()
        Me.lblMinute2 = New System.Windows.Forms.Label()
        Me.lblMinPostAndBumpDelay = New System.Windows.Forms.Label()
        Me.cboMinPostAndBumpDelay = New System.Windows.Forms.NumericUpDown()
        Me.lblDailyPost = New System.Windows.Forms.Label()
        Me.cboDailyPost = New System.Windows.Forms.NumericUpDown()
        Me.lblPost1 = New System.Windows.Forms.Label()
        Me.lblDailyFail = New System.Windows.Forms.Label()
        Me.cboDailyFail = New System.Windows.Forms.NumericUpDown()
        Me.lblPost2 = New System.Windows.Forms.Label()
        Me.lblDailyBump = New System.Windows.Forms.Label()
        Me.cboDailyBump = New System.Windows.Forms.NumericUpDown()
        Me.lblBump = New System.Windows.Forms.Label()
        Me.lblReport = New System.Windows.Forms.Label()
        Me.cboReport = New System.Windows.Forms.NumericUpDown()
        Me.lblItem1 = New System.Windows.Forms.Label()
        Me.lblHistory = New System.Windows.Forms.Label()
        Me.cboHistory = New System.Windows.Forms.NumericUpDown()
        Me.lblItem2 = New System.Windows.Forms.Label()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.pnlLimit = New System.Windows.Forms.Panel()
        Me.guardDailyBump = New System.Windows.Forms.Panel()
        Me.guardDailyPost = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlGeneral = New System.Windows.Forms.Panel()
        Me.chkAutoUpdate = New System.Windows.Forms.CheckBox()
        Me.chkShowNotes = New System.Windows.Forms.CheckBox()
        Me.chkRandomDelay = New System.Windows.Forms.CheckBox()
        Me.guargDelaySchedule = New System.Windows.Forms.Panel()
        Me.chkDelayBetweenSchedule = New System.Windows.Forms.CheckBox()
        Me.chkAdvanceSchedule = New System.Windows.Forms.CheckBox()
        Me.guardSessionTimeout = New System.Windows.Forms.Panel()
        Me.guardMinPostAndBumpDelay = New System.Windows.Forms.Panel()
        Me.chkPostLinkAsText = New System.Windows.Forms.CheckBox()
        Me.lblScheduleDelay_Minutes = New System.Windows.Forms.Label()
        Me.lblScheduleDelay = New System.Windows.Forms.Label()
        Me.cboScheduleDelay = New System.Windows.Forms.NumericUpDown()
        Me.chkCheckBeta = New System.Windows.Forms.CheckBox()
        Me.chkKeepWarningAndErrorLog = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblScheduleRecheck = New System.Windows.Forms.Label()
        Me.cboScheduleRecheck = New System.Windows.Forms.NumericUpDown()
        Me.chkAutoLogoutOnExit = New System.Windows.Forms.CheckBox()
        Me.chkEnterPassOnLogin = New System.Windows.Forms.CheckBox()
        Me.lblGeneral = New System.Windows.Forms.Label()
        Me.lblMinute3 = New System.Windows.Forms.Label()
        Me.noti = New ctrl.noti()
        Me.chkShowScheduleStartStopInfo = New System.Windows.Forms.CheckBox()
        Me.pblButton.SuspendLayout()
        Me.pnlController.SuspendLayout()
        CType(Me.cboAutoSleep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSessionTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMinPostAndBumpDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDailyPost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDailyFail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDailyBump, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBody.SuspendLayout()
        Me.pnlLimit.SuspendLayout()
        Me.pnlGeneral.SuspendLayout()
        CType(Me.cboScheduleDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboScheduleRecheck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pblButton
        '
        Me.pblButton.AutoScroll = True
        Me.pblButton.Controls.Add(Me.btnLog)
        Me.pblButton.Controls.Add(Me.btnPlugin)
        Me.pblButton.Controls.Add(Me.btnSuggestion)
        Me.pblButton.Controls.Add(Me.btnReportBug)
        Me.pblButton.Controls.Add(Me.btnPostCount)
        Me.pblButton.Controls.Add(Me.btnFBSupportDashboard)
        Me.pblButton.Controls.Add(Me.btnUser)
        Me.pblButton.Controls.Add(Me.btnSetting)
        Me.pblButton.Controls.Add(Me.btnAbout)
        Me.pblButton.Dock = System.Windows.Forms.DockStyle.Left
        Me.pblButton.Location = New System.Drawing.Point(0, 0)
        Me.pblButton.Name = "pblButton"
        Me.pblButton.Size = New System.Drawing.Size(172, 553)
        Me.pblButton.TabIndex = 7
        '
        'btnLog
        '
        Me.btnLog.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnLog.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnLog.ColorStyle = ctrl.btn.ButtonStyle.Light
        Me.btnLog.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLog.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnLog.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLog.ForeColor = System.Drawing.Color.Black
        Me.btnLog.Image = My.Resources.action_log
        Me.btnLog.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLog.Location = New System.Drawing.Point(0, 328)
        Me.btnLog.Name = "btnLog"
        Me.btnLog.ShowBottomBorder = True
        Me.btnLog.ShowTopBorder = False
        Me.btnLog.Size = New System.Drawing.Size(172, 41)
        Me.btnLog.TabIndex = 42
        Me.btnLog.Text = "Event Log"
        Me.btnLog.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLog.TextPadding = 8
        '
        'btnPlugin
        '
        Me.btnPlugin.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnPlugin.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnPlugin.ColorStyle = ctrl.btn.ButtonStyle.Light
        Me.btnPlugin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPlugin.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnPlugin.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlugin.ForeColor = System.Drawing.Color.Black
        Me.btnPlugin.Image = My.Resources.plugin
        Me.btnPlugin.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPlugin.Location = New System.Drawing.Point(0, 287)
        Me.btnPlugin.Name = "btnPlugin"
        Me.btnPlugin.ShowBottomBorder = True
        Me.btnPlugin.ShowTopBorder = False
        Me.btnPlugin.Size = New System.Drawing.Size(172, 41)
        Me.btnPlugin.TabIndex = 43
        Me.btnPlugin.Text = "Plugins"
        Me.btnPlugin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPlugin.TextPadding = 8
        '
        'btnSuggestion
        '
        Me.btnSuggestion.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnSuggestion.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSuggestion.ColorStyle = ctrl.btn.ButtonStyle.Light
        Me.btnSuggestion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSuggestion.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnSuggestion.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSuggestion.ForeColor = System.Drawing.Color.Black
        Me.btnSuggestion.Image = My.Resources.question
        Me.btnSuggestion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSuggestion.Location = New System.Drawing.Point(0, 246)
        Me.btnSuggestion.Name = "btnSuggestion"
        Me.btnSuggestion.ShowBottomBorder = True
        Me.btnSuggestion.ShowTopBorder = False
        Me.btnSuggestion.Size = New System.Drawing.Size(172, 41)
        Me.btnSuggestion.TabIndex = 41
        Me.btnSuggestion.Text = "Inquiry"
        Me.btnSuggestion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSuggestion.TextPadding = 8
        '
        'btnReportBug
        '
        Me.btnReportBug.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnReportBug.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnReportBug.ColorStyle = ctrl.btn.ButtonStyle.Light
        Me.btnReportBug.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReportBug.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnReportBug.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReportBug.ForeColor = System.Drawing.Color.Black
        Me.btnReportBug.Image = CType(resources.GetObject("btnReportBug.Image"), System.Drawing.Bitmap)
        Me.btnReportBug.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReportBug.Location = New System.Drawing.Point(0, 205)
        Me.btnReportBug.Name = "btnReportBug"
        Me.btnReportBug.ShowBottomBorder = True
        Me.btnReportBug.ShowTopBorder = False
        Me.btnReportBug.Size = New System.Drawing.Size(172, 41)
        Me.btnReportBug.TabIndex = 40
        Me.btnReportBug.Text = "Report Bug"
        Me.btnReportBug.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReportBug.TextPadding = 8
        '
        'btnPostCount
        '
        Me.btnPostCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnPostCount.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnPostCount.ColorStyle = ctrl.btn.ButtonStyle.Light
        Me.btnPostCount.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPostCount.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnPostCount.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPostCount.ForeColor = System.Drawing.Color.Black
        Me.btnPostCount.Image = My.Resources.counter
        Me.btnPostCount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPostCount.Location = New System.Drawing.Point(0, 164)
        Me.btnPostCount.Name = "btnPostCount"
        Me.btnPostCount.ShowBottomBorder = True
        Me.btnPostCount.ShowTopBorder = False
        Me.btnPostCount.Size = New System.Drawing.Size(172, 41)
        Me.btnPostCount.TabIndex = 39
        Me.btnPostCount.Text = "Post Count"
        Me.btnPostCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPostCount.TextPadding = 8
        '
        'btnFBSupportDashboard
        '
        Me.btnFBSupportDashboard.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnFBSupportDashboard.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnFBSupportDashboard.ColorStyle = ctrl.btn.ButtonStyle.Light
        Me.btnFBSupportDashboard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFBSupportDashboard.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnFBSupportDashboard.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFBSupportDashboard.ForeColor = System.Drawing.Color.Black
        Me.btnFBSupportDashboard.Image = CType(resources.GetObject("btnFBSupportDashboard.Image"), System.Drawing.Bitmap)
        Me.btnFBSupportDashboard.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFBSupportDashboard.Location = New System.Drawing.Point(0, 123)
        Me.btnFBSupportDashboard.Name = "btnFBSupportDashboard"
        Me.btnFBSupportDashboard.ShowBottomBorder = True
        Me.btnFBSupportDashboard.ShowTopBorder = False
        Me.btnFBSupportDashboard.Size = New System.Drawing.Size(172, 41)
        Me.btnFBSupportDashboard.TabIndex = 38
        Me.btnFBSupportDashboard.Text = "FB Support Dashboard"
        Me.btnFBSupportDashboard.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFBSupportDashboard.TextPadding = 8
        '
        'btnUser
        '
        Me.btnUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnUser.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnUser.ColorStyle = ctrl.btn.ButtonStyle.Light
        Me.btnUser.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUser.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnUser.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUser.ForeColor = System.Drawing.Color.Black
        Me.btnUser.Image = CType(resources.GetObject("btnUser.Image"), System.Drawing.Bitmap)
        Me.btnUser.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUser.Location = New System.Drawing.Point(0, 82)
        Me.btnUser.Name = "btnUser"
        Me.btnUser.ShowBottomBorder = True
        Me.btnUser.ShowTopBorder = False
        Me.btnUser.Size = New System.Drawing.Size(172, 41)
        Me.btnUser.TabIndex = 37
        Me.btnUser.Text = "User"
        Me.btnUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUser.TextPadding = 8
        '
        'btnSetting
        '
        Me.btnSetting.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnSetting.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSetting.ColorStyle = ctrl.btn.ButtonStyle.Gray
        Me.btnSetting.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSetting.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnSetting.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetting.ForeColor = System.Drawing.Color.Black
        Me.btnSetting.Image = My.Resources.setting_16
        Me.btnSetting.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSetting.Location = New System.Drawing.Point(0, 41)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.ShowBottomBorder = True
        Me.btnSetting.ShowTopBorder = False
        Me.btnSetting.Size = New System.Drawing.Size(172, 41)
        Me.btnSetting.TabIndex = 36
        Me.btnSetting.Text = "Setting"
        Me.btnSetting.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSetting.TextPadding = 8
        '
        'btnAbout
        '
        Me.btnAbout.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnAbout.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnAbout.ColorStyle = ctrl.btn.ButtonStyle.Light
        Me.btnAbout.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAbout.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnAbout.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbout.ForeColor = System.Drawing.Color.Black
        Me.btnAbout.Image = CType(resources.GetObject("btnAbout.Image"), System.Drawing.Bitmap)
        Me.btnAbout.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAbout.Location = New System.Drawing.Point(0, 0)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.ShowBottomBorder = True
        Me.btnAbout.ShowTopBorder = False
        Me.btnAbout.Size = New System.Drawing.Size(172, 41)
        Me.btnAbout.TabIndex = 35
        Me.btnAbout.Text = "About AutoPost"
        Me.btnAbout.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAbout.TextPadding = 8
        '
        'pnlDivider
        '
        Me.pnlDivider.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlDivider.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDivider.Location = New System.Drawing.Point(172, 0)
        Me.pnlDivider.Name = "pnlDivider"
        Me.pnlDivider.Size = New System.Drawing.Size(1, 553)
        Me.pnlDivider.TabIndex = 8
        '
        'pnlController
        '
        Me.pnlController.BackColor = System.Drawing.SystemColors.Control
        Me.pnlController.Controls.Add(Me.btnRemoveGuard)
        Me.pnlController.Controls.Add(Me.btnSave)
        Me.pnlController.Controls.Add(Me.btnReset)
        Me.pnlController.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlController.Location = New System.Drawing.Point(702, 0)
        Me.pnlController.Name = "pnlController"
        Me.pnlController.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlController.Size = New System.Drawing.Size(150, 553)
        Me.pnlController.TabIndex = 38
        '
        'btnRemoveGuard
        '
        Me.btnRemoveGuard.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(63, Byte), Integer))
        Me.btnRemoveGuard.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnRemoveGuard.ColorStyle = ctrl.btn.ButtonStyle.Yellow
        Me.btnRemoveGuard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRemoveGuard.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveGuard.ForeColor = System.Drawing.Color.Black
        Me.btnRemoveGuard.Image = My.Resources.lock_open
        Me.btnRemoveGuard.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRemoveGuard.Location = New System.Drawing.Point(6, 85)
        Me.btnRemoveGuard.Name = "btnRemoveGuard"
        Me.btnRemoveGuard.ShowBottomBorder = False
        Me.btnRemoveGuard.ShowTopBorder = False
        Me.btnRemoveGuard.Size = New System.Drawing.Size(136, 32)
        Me.btnRemoveGuard.TabIndex = 10
        Me.btnRemoveGuard.Text = "Remove Guard"
        Me.btnRemoveGuard.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRemoveGuard.TextPadding = 8
        Me.btnRemoveGuard.Visible = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnSave.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSave.ColorStyle = ctrl.btn.ButtonStyle.Blue
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Image = My.Resources.save_16
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(6, 9)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.ShowBottomBorder = False
        Me.btnSave.ShowTopBorder = False
        Me.btnSave.Size = New System.Drawing.Size(136, 32)
        Me.btnSave.TabIndex = 9
        Me.btnSave.Text = "Save"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.TextPadding = 8
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnReset.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnReset.ColorStyle = ctrl.btn.ButtonStyle.Gray
        Me.btnReset.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReset.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.ForeColor = System.Drawing.Color.Black
        Me.btnReset.Image = My.Resources.clean_16
        Me.btnReset.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReset.Location = New System.Drawing.Point(6, 47)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.ShowBottomBorder = False
        Me.btnReset.ShowTopBorder = False
        Me.btnReset.Size = New System.Drawing.Size(136, 32)
        Me.btnReset.TabIndex = 8
        Me.btnReset.Text = "Reset"
        Me.btnReset.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReset.TextPadding = 8
        '
        'lblLanguage
        '
        Me.lblLanguage.AutoSize = True
        Me.lblLanguage.Location = New System.Drawing.Point(23, 33)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.Size = New System.Drawing.Size(58, 13)
        Me.lblLanguage.TabIndex = 0
        Me.lblLanguage.Text = "Language"
        '
        'cboLanguage
        '
        Me.cboLanguage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLanguage.Enabled = False
        Me.cboLanguage.FormattingEnabled = True
        Me.cboLanguage.Items.AddRange(New Object() {"English", "Malay"})
        Me.cboLanguage.Location = New System.Drawing.Point(155, 30)
        Me.cboLanguage.MaximumSize = New System.Drawing.Size(278, 0)
        Me.cboLanguage.Name = "cboLanguage"
        Me.cboLanguage.Size = New System.Drawing.Size(251, 21)
        Me.cboLanguage.TabIndex = 1
        '
        'chkShowMemberCount
        '
        Me.chkShowMemberCount.AutoSize = True
        Me.chkShowMemberCount.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkShowMemberCount.Location = New System.Drawing.Point(26, 63)
        Me.chkShowMemberCount.Name = "chkShowMemberCount"
        Me.chkShowMemberCount.Size = New System.Drawing.Size(219, 17)
        Me.chkShowMemberCount.TabIndex = 2
        Me.chkShowMemberCount.Text = "Show member count for group target"
        Me.chkShowMemberCount.UseVisualStyleBackColor = True
        '
        'chkUseAltServer
        '
        Me.chkUseAltServer.AutoSize = True
        Me.chkUseAltServer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkUseAltServer.Location = New System.Drawing.Point(26, 109)
        Me.chkUseAltServer.Name = "chkUseAltServer"
        Me.chkUseAltServer.Size = New System.Drawing.Size(188, 17)
        Me.chkUseAltServer.TabIndex = 3
        Me.chkUseAltServer.Text = "Use alternative Facebook server"
        Me.chkUseAltServer.UseVisualStyleBackColor = True
        '
        'chkKeepEventLog
        '
        Me.chkKeepEventLog.AutoSize = True
        Me.chkKeepEventLog.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkKeepEventLog.Location = New System.Drawing.Point(26, 132)
        Me.chkKeepEventLog.Name = "chkKeepEventLog"
        Me.chkKeepEventLog.Size = New System.Drawing.Size(102, 17)
        Me.chkKeepEventLog.TabIndex = 5
        Me.chkKeepEventLog.Text = "Keep event log"
        Me.chkKeepEventLog.UseVisualStyleBackColor = True
        '
        'chkShowTips
        '
        Me.chkShowTips.AutoSize = True
        Me.chkShowTips.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkShowTips.Location = New System.Drawing.Point(26, 178)
        Me.chkShowTips.Name = "chkShowTips"
        Me.chkShowTips.Size = New System.Drawing.Size(187, 17)
        Me.chkShowTips.TabIndex = 6
        Me.chkShowTips.Text = "Show tips and news on startup"
        Me.chkShowTips.UseVisualStyleBackColor = True
        '
        'chkCheckUpdate
        '
        Me.chkCheckUpdate.AutoSize = True
        Me.chkCheckUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkCheckUpdate.Location = New System.Drawing.Point(26, 201)
        Me.chkCheckUpdate.Name = "chkCheckUpdate"
        Me.chkCheckUpdate.Size = New System.Drawing.Size(154, 17)
        Me.chkCheckUpdate.TabIndex = 7
        Me.chkCheckUpdate.Text = "Check update on startup"
        Me.chkCheckUpdate.UseVisualStyleBackColor = True
        '
        'lblAutoSleep
        '
        Me.lblAutoSleep.AutoSize = True
        Me.lblAutoSleep.Location = New System.Drawing.Point(25, 451)
        Me.lblAutoSleep.Name = "lblAutoSleep"
        Me.lblAutoSleep.Size = New System.Drawing.Size(111, 13)
        Me.lblAutoSleep.TabIndex = 8
        Me.lblAutoSleep.Text = "Auto sleep after idle"
        '
        'cboAutoSleep
        '
        Me.cboAutoSleep.Location = New System.Drawing.Point(206, 449)
        Me.cboAutoSleep.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.cboAutoSleep.Name = "cboAutoSleep"
        Me.cboAutoSleep.Size = New System.Drawing.Size(75, 22)
        Me.cboAutoSleep.TabIndex = 12
        '
        'lblMinute1
        '
        Me.lblMinute1.AutoSize = True
        Me.lblMinute1.Location = New System.Drawing.Point(287, 451)
        Me.lblMinute1.Name = "lblMinute1"
        Me.lblMinute1.Size = New System.Drawing.Size(49, 13)
        Me.lblMinute1.TabIndex = 13
        Me.lblMinute1.Text = "Minutes"
        '
        'lblSessionTimeout
        '
        Me.lblSessionTimeout.AutoSize = True
        Me.lblSessionTimeout.Location = New System.Drawing.Point(25, 477)
        Me.lblSessionTimeout.Name = "lblSessionTimeout"
        Me.lblSessionTimeout.Size = New System.Drawing.Size(116, 13)
        Me.lblSessionTimeout.TabIndex = 14
        Me.lblSessionTimeout.Text = "Session for each user"
        '
        'cboSessionTimeout
        '
        Me.cboSessionTimeout.Location = New System.Drawing.Point(206, 475)
        Me.cboSessionTimeout.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.cboSessionTimeout.Name = "cboSessionTimeout"
        Me.cboSessionTimeout.Size = New System.Drawing.Size(75, 22)
        Me.cboSessionTimeout.TabIndex = 15
        '
        'lblMinute2
        '
        Me.lblMinute2.AutoSize = True
        Me.lblMinute2.Location = New System.Drawing.Point(287, 477)
        Me.lblMinute2.Name = "lblMinute2"
        Me.lblMinute2.Size = New System.Drawing.Size(49, 13)
        Me.lblMinute2.TabIndex = 16
        Me.lblMinute2.Text = "Minutes"
        '
        'lblMinPostAndBumpDelay
        '
        Me.lblMinPostAndBumpDelay.AutoSize = True
        Me.lblMinPostAndBumpDelay.Location = New System.Drawing.Point(25, 503)
        Me.lblMinPostAndBumpDelay.Name = "lblMinPostAndBumpDelay"
        Me.lblMinPostAndBumpDelay.Size = New System.Drawing.Size(128, 13)
        Me.lblMinPostAndBumpDelay.TabIndex = 17
        Me.lblMinPostAndBumpDelay.Text = "Min post && bump delay"
        '
        'cboMinPostAndBumpDelay
        '
        Me.cboMinPostAndBumpDelay.Location = New System.Drawing.Point(206, 501)
        Me.cboMinPostAndBumpDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.cboMinPostAndBumpDelay.Name = "cboMinPostAndBumpDelay"
        Me.cboMinPostAndBumpDelay.Size = New System.Drawing.Size(75, 22)
        Me.cboMinPostAndBumpDelay.TabIndex = 18
        Me.cboMinPostAndBumpDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblDailyPost
        '
        Me.lblDailyPost.AutoSize = True
        Me.lblDailyPost.Location = New System.Drawing.Point(25, 27)
        Me.lblDailyPost.Name = "lblDailyPost"
        Me.lblDailyPost.Size = New System.Drawing.Size(58, 13)
        Me.lblDailyPost.TabIndex = 23
        Me.lblDailyPost.Text = "Daily post"
        '
        'cboDailyPost
        '
        Me.cboDailyPost.Location = New System.Drawing.Point(206, 25)
        Me.cboDailyPost.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.cboDailyPost.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.cboDailyPost.Name = "cboDailyPost"
        Me.cboDailyPost.Size = New System.Drawing.Size(75, 22)
        Me.cboDailyPost.TabIndex = 24
        Me.cboDailyPost.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblPost1
        '
        Me.lblPost1.AutoSize = True
        Me.lblPost1.Location = New System.Drawing.Point(287, 27)
        Me.lblPost1.Name = "lblPost1"
        Me.lblPost1.Size = New System.Drawing.Size(34, 13)
        Me.lblPost1.TabIndex = 25
        Me.lblPost1.Text = "Posts"
        '
        'lblDailyFail
        '
        Me.lblDailyFail.AutoSize = True
        Me.lblDailyFail.Location = New System.Drawing.Point(25, 53)
        Me.lblDailyFail.Name = "lblDailyFail"
        Me.lblDailyFail.Size = New System.Drawing.Size(51, 13)
        Me.lblDailyFail.TabIndex = 26
        Me.lblDailyFail.Text = "Daily fail"
        '
        'cboDailyFail
        '
        Me.cboDailyFail.Location = New System.Drawing.Point(206, 51)
        Me.cboDailyFail.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.cboDailyFail.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.cboDailyFail.Name = "cboDailyFail"
        Me.cboDailyFail.Size = New System.Drawing.Size(75, 22)
        Me.cboDailyFail.TabIndex = 27
        Me.cboDailyFail.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblPost2
        '
        Me.lblPost2.AutoSize = True
        Me.lblPost2.Location = New System.Drawing.Point(287, 53)
        Me.lblPost2.Name = "lblPost2"
        Me.lblPost2.Size = New System.Drawing.Size(34, 13)
        Me.lblPost2.TabIndex = 28
        Me.lblPost2.Text = "Posts"
        '
        'lblDailyBump
        '
        Me.lblDailyBump.AutoSize = True
        Me.lblDailyBump.Location = New System.Drawing.Point(25, 79)
        Me.lblDailyBump.Name = "lblDailyBump"
        Me.lblDailyBump.Size = New System.Drawing.Size(65, 13)
        Me.lblDailyBump.TabIndex = 29
        Me.lblDailyBump.Text = "Daily bump"
        '
        'cboDailyBump
        '
        Me.cboDailyBump.Location = New System.Drawing.Point(206, 77)
        Me.cboDailyBump.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.cboDailyBump.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.cboDailyBump.Name = "cboDailyBump"
        Me.cboDailyBump.Size = New System.Drawing.Size(75, 22)
        Me.cboDailyBump.TabIndex = 30
        Me.cboDailyBump.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblBump
        '
        Me.lblBump.AutoSize = True
        Me.lblBump.Location = New System.Drawing.Point(287, 79)
        Me.lblBump.Name = "lblBump"
        Me.lblBump.Size = New System.Drawing.Size(37, 13)
        Me.lblBump.TabIndex = 31
        Me.lblBump.Text = "Bump"
        '
        'lblReport
        '
        Me.lblReport.AutoSize = True
        Me.lblReport.Location = New System.Drawing.Point(25, 105)
        Me.lblReport.Name = "lblReport"
        Me.lblReport.Size = New System.Drawing.Size(42, 13)
        Me.lblReport.TabIndex = 32
        Me.lblReport.Text = "Report"
        '
        'cboReport
        '
        Me.cboReport.Location = New System.Drawing.Point(206, 103)
        Me.cboReport.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        Me.cboReport.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.cboReport.Name = "cboReport"
        Me.cboReport.Size = New System.Drawing.Size(75, 22)
        Me.cboReport.TabIndex = 33
        Me.cboReport.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblItem1
        '
        Me.lblItem1.AutoSize = True
        Me.lblItem1.Location = New System.Drawing.Point(287, 105)
        Me.lblItem1.Name = "lblItem1"
        Me.lblItem1.Size = New System.Drawing.Size(29, 13)
        Me.lblItem1.TabIndex = 34
        Me.lblItem1.Text = "Item"
        '
        'lblHistory
        '
        Me.lblHistory.AutoSize = True
        Me.lblHistory.Location = New System.Drawing.Point(25, 131)
        Me.lblHistory.Name = "lblHistory"
        Me.lblHistory.Size = New System.Drawing.Size(43, 13)
        Me.lblHistory.TabIndex = 35
        Me.lblHistory.Text = "History"
        '
        'cboHistory
        '
        Me.cboHistory.Location = New System.Drawing.Point(206, 129)
        Me.cboHistory.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        Me.cboHistory.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.cboHistory.Name = "cboHistory"
        Me.cboHistory.Size = New System.Drawing.Size(75, 22)
        Me.cboHistory.TabIndex = 36
        Me.cboHistory.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblItem2
        '
        Me.lblItem2.AutoSize = True
        Me.lblItem2.Location = New System.Drawing.Point(287, 131)
        Me.lblItem2.Name = "lblItem2"
        Me.lblItem2.Size = New System.Drawing.Size(29, 13)
        Me.lblItem2.TabIndex = 37
        Me.lblItem2.Text = "Item"
        '
        'pnlBody
        '
        Me.pnlBody.AutoScroll = True
        Me.pnlBody.BackColor = System.Drawing.SystemColors.Control
        Me.pnlBody.Controls.Add(Me.pnlLimit)
        Me.pnlBody.Controls.Add(Me.pnlGeneral)
        Me.pnlBody.Controls.Add(Me.noti)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(173, 0)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlBody.Size = New System.Drawing.Size(529, 553)
        Me.pnlBody.TabIndex = 13
        '
        'pnlLimit
        '
        Me.pnlLimit.Controls.Add(Me.guardDailyBump)
        Me.pnlLimit.Controls.Add(Me.guardDailyPost)
        Me.pnlLimit.Controls.Add(Me.Label1)
        Me.pnlLimit.Controls.Add(Me.lblItem2)
        Me.pnlLimit.Controls.Add(Me.cboHistory)
        Me.pnlLimit.Controls.Add(Me.lblHistory)
        Me.pnlLimit.Controls.Add(Me.lblItem1)
        Me.pnlLimit.Controls.Add(Me.cboReport)
        Me.pnlLimit.Controls.Add(Me.lblReport)
        Me.pnlLimit.Controls.Add(Me.lblBump)
        Me.pnlLimit.Controls.Add(Me.cboDailyBump)
        Me.pnlLimit.Controls.Add(Me.lblDailyBump)
        Me.pnlLimit.Controls.Add(Me.lblPost2)
        Me.pnlLimit.Controls.Add(Me.cboDailyFail)
        Me.pnlLimit.Controls.Add(Me.lblDailyFail)
        Me.pnlLimit.Controls.Add(Me.lblPost1)
        Me.pnlLimit.Controls.Add(Me.cboDailyPost)
        Me.pnlLimit.Controls.Add(Me.lblDailyPost)
        Me.pnlLimit.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLimit.Location = New System.Drawing.Point(10, 665)
        Me.pnlLimit.Name = "pnlLimit"
        Me.pnlLimit.Size = New System.Drawing.Size(492, 178)
        Me.pnlLimit.TabIndex = 39
        '
        'guardDailyBump
        '
        Me.guardDailyBump.BackgroundImage = My.Resources.lock
        Me.guardDailyBump.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.guardDailyBump.Cursor = System.Windows.Forms.Cursors.Hand
        Me.guardDailyBump.Location = New System.Drawing.Point(180, 73)
        Me.guardDailyBump.Name = "guardDailyBump"
        Me.guardDailyBump.Size = New System.Drawing.Size(24, 24)
        Me.guardDailyBump.TabIndex = 39
        Me.guardDailyBump.Visible = False
        '
        'guardDailyPost
        '
        Me.guardDailyPost.BackgroundImage = My.Resources.lock
        Me.guardDailyPost.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.guardDailyPost.Cursor = System.Windows.Forms.Cursors.Hand
        Me.guardDailyPost.Location = New System.Drawing.Point(180, 23)
        Me.guardDailyPost.Name = "guardDailyPost"
        Me.guardDailyPost.Size = New System.Drawing.Size(24, 24)
        Me.guardDailyPost.TabIndex = 33
        Me.guardDailyPost.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "Limit"
        '
        'pnlGeneral
        '
        Me.pnlGeneral.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pnlGeneral.Controls.Add(Me.chkShowScheduleStartStopInfo)
        Me.pnlGeneral.Controls.Add(Me.chkAutoUpdate)
        Me.pnlGeneral.Controls.Add(Me.chkShowNotes)
        Me.pnlGeneral.Controls.Add(Me.chkRandomDelay)
        Me.pnlGeneral.Controls.Add(Me.guargDelaySchedule)
        Me.pnlGeneral.Controls.Add(Me.chkDelayBetweenSchedule)
        Me.pnlGeneral.Controls.Add(Me.chkAdvanceSchedule)
        Me.pnlGeneral.Controls.Add(Me.guardSessionTimeout)
        Me.pnlGeneral.Controls.Add(Me.guardMinPostAndBumpDelay)
        Me.pnlGeneral.Controls.Add(Me.chkPostLinkAsText)
        Me.pnlGeneral.Controls.Add(Me.lblScheduleDelay_Minutes)
        Me.pnlGeneral.Controls.Add(Me.lblScheduleDelay)
        Me.pnlGeneral.Controls.Add(Me.cboScheduleDelay)
        Me.pnlGeneral.Controls.Add(Me.chkCheckBeta)
        Me.pnlGeneral.Controls.Add(Me.chkKeepWarningAndErrorLog)
        Me.pnlGeneral.Controls.Add(Me.Label2)
        Me.pnlGeneral.Controls.Add(Me.lblScheduleRecheck)
        Me.pnlGeneral.Controls.Add(Me.cboScheduleRecheck)
        Me.pnlGeneral.Controls.Add(Me.chkAutoLogoutOnExit)
        Me.pnlGeneral.Controls.Add(Me.chkEnterPassOnLogin)
        Me.pnlGeneral.Controls.Add(Me.lblGeneral)
        Me.pnlGeneral.Controls.Add(Me.lblLanguage)
        Me.pnlGeneral.Controls.Add(Me.cboLanguage)
        Me.pnlGeneral.Controls.Add(Me.chkShowMemberCount)
        Me.pnlGeneral.Controls.Add(Me.chkUseAltServer)
        Me.pnlGeneral.Controls.Add(Me.chkKeepEventLog)
        Me.pnlGeneral.Controls.Add(Me.chkShowTips)
        Me.pnlGeneral.Controls.Add(Me.chkCheckUpdate)
        Me.pnlGeneral.Controls.Add(Me.lblAutoSleep)
        Me.pnlGeneral.Controls.Add(Me.cboAutoSleep)
        Me.pnlGeneral.Controls.Add(Me.lblMinute1)
        Me.pnlGeneral.Controls.Add(Me.lblSessionTimeout)
        Me.pnlGeneral.Controls.Add(Me.cboSessionTimeout)
        Me.pnlGeneral.Controls.Add(Me.lblMinute2)
        Me.pnlGeneral.Controls.Add(Me.lblMinute3)
        Me.pnlGeneral.Controls.Add(Me.lblMinPostAndBumpDelay)
        Me.pnlGeneral.Controls.Add(Me.cboMinPostAndBumpDelay)
        Me.pnlGeneral.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlGeneral.Location = New System.Drawing.Point(10, 70)
        Me.pnlGeneral.Name = "pnlGeneral"
        Me.pnlGeneral.Size = New System.Drawing.Size(492, 595)
        Me.pnlGeneral.TabIndex = 38
        '
        'chkAutoUpdate
        '
        Me.chkAutoUpdate.AutoSize = True
        Me.chkAutoUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkAutoUpdate.Location = New System.Drawing.Point(26, 247)
        Me.chkAutoUpdate.Name = "chkAutoUpdate"
        Me.chkAutoUpdate.Size = New System.Drawing.Size(152, 17)
        Me.chkAutoUpdate.TabIndex = 39
        Me.chkAutoUpdate.Text = "Auto update application"
        Me.chkAutoUpdate.UseVisualStyleBackColor = True
        '
        'chkShowNotes
        '
        Me.chkShowNotes.AutoSize = True
        Me.chkShowNotes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkShowNotes.Location = New System.Drawing.Point(26, 86)
        Me.chkShowNotes.Name = "chkShowNotes"
        Me.chkShowNotes.Size = New System.Drawing.Size(256, 17)
        Me.chkShowNotes.TabIndex = 38
        Me.chkShowNotes.Text = "Show notes text on schedule, ads and target"
        Me.chkShowNotes.UseVisualStyleBackColor = True
        '
        'chkRandomDelay
        '
        Me.chkRandomDelay.AutoSize = True
        Me.chkRandomDelay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkRandomDelay.Location = New System.Drawing.Point(26, 385)
        Me.chkRandomDelay.Name = "chkRandomDelay"
        Me.chkRandomDelay.Size = New System.Drawing.Size(233, 17)
        Me.chkRandomDelay.TabIndex = 37
        Me.chkRandomDelay.Text = "Add random delay to existing post delay"
        Me.chkRandomDelay.UseVisualStyleBackColor = True
        '
        'guargDelaySchedule
        '
        Me.guargDelaySchedule.BackgroundImage = My.Resources.lock
        Me.guargDelaySchedule.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.guargDelaySchedule.Cursor = System.Windows.Forms.Cursors.Hand
        Me.guargDelaySchedule.Location = New System.Drawing.Point(331, 404)
        Me.guargDelaySchedule.Name = "guargDelaySchedule"
        Me.guargDelaySchedule.Size = New System.Drawing.Size(24, 24)
        Me.guargDelaySchedule.TabIndex = 36
        Me.guargDelaySchedule.Visible = False
        '
        'chkDelayBetweenSchedule
        '
        Me.chkDelayBetweenSchedule.AutoSize = True
        Me.chkDelayBetweenSchedule.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkDelayBetweenSchedule.Location = New System.Drawing.Point(26, 408)
        Me.chkDelayBetweenSchedule.Name = "chkDelayBetweenSchedule"
        Me.chkDelayBetweenSchedule.Size = New System.Drawing.Size(299, 17)
        Me.chkDelayBetweenSchedule.TabIndex = 35
        Me.chkDelayBetweenSchedule.Text = "Add delay between schedule (Use min && bump delay)"
        Me.chkDelayBetweenSchedule.UseVisualStyleBackColor = True
        '
        'chkAdvanceSchedule
        '
        Me.chkAdvanceSchedule.AutoSize = True
        Me.chkAdvanceSchedule.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkAdvanceSchedule.Location = New System.Drawing.Point(26, 339)
        Me.chkAdvanceSchedule.Name = "chkAdvanceSchedule"
        Me.chkAdvanceSchedule.Size = New System.Drawing.Size(183, 17)
        Me.chkAdvanceSchedule.TabIndex = 34
        Me.chkAdvanceSchedule.Text = "Show advance schedule editor"
        Me.chkAdvanceSchedule.UseVisualStyleBackColor = True
        '
        'guardSessionTimeout
        '
        Me.guardSessionTimeout.BackgroundImage = My.Resources.lock
        Me.guardSessionTimeout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.guardSessionTimeout.Cursor = System.Windows.Forms.Cursors.Hand
        Me.guardSessionTimeout.Location = New System.Drawing.Point(180, 473)
        Me.guardSessionTimeout.Name = "guardSessionTimeout"
        Me.guardSessionTimeout.Size = New System.Drawing.Size(24, 24)
        Me.guardSessionTimeout.TabIndex = 33
        Me.guardSessionTimeout.Visible = False
        '
        'guardMinPostAndBumpDelay
        '
        Me.guardMinPostAndBumpDelay.BackgroundImage = My.Resources.lock
        Me.guardMinPostAndBumpDelay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.guardMinPostAndBumpDelay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.guardMinPostAndBumpDelay.Location = New System.Drawing.Point(180, 498)
        Me.guardMinPostAndBumpDelay.Name = "guardMinPostAndBumpDelay"
        Me.guardMinPostAndBumpDelay.Size = New System.Drawing.Size(24, 24)
        Me.guardMinPostAndBumpDelay.TabIndex = 32
        Me.guardMinPostAndBumpDelay.Visible = False
        '
        'chkPostLinkAsText
        '
        Me.chkPostLinkAsText.AutoSize = True
        Me.chkPostLinkAsText.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkPostLinkAsText.Location = New System.Drawing.Point(26, 316)
        Me.chkPostLinkAsText.Name = "chkPostLinkAsText"
        Me.chkPostLinkAsText.Size = New System.Drawing.Size(129, 17)
        Me.chkPostLinkAsText.TabIndex = 31
        Me.chkPostLinkAsText.Text = "Disable link preview"
        Me.chkPostLinkAsText.UseVisualStyleBackColor = True
        '
        'lblScheduleDelay_Minutes
        '
        Me.lblScheduleDelay_Minutes.AutoSize = True
        Me.lblScheduleDelay_Minutes.Location = New System.Drawing.Point(287, 555)
        Me.lblScheduleDelay_Minutes.Name = "lblScheduleDelay_Minutes"
        Me.lblScheduleDelay_Minutes.Size = New System.Drawing.Size(49, 13)
        Me.lblScheduleDelay_Minutes.TabIndex = 30
        Me.lblScheduleDelay_Minutes.Text = "Minutes"
        '
        'lblScheduleDelay
        '
        Me.lblScheduleDelay.AutoSize = True
        Me.lblScheduleDelay.Location = New System.Drawing.Point(25, 555)
        Me.lblScheduleDelay.Name = "lblScheduleDelay"
        Me.lblScheduleDelay.Size = New System.Drawing.Size(131, 13)
        Me.lblScheduleDelay.TabIndex = 28
        Me.lblScheduleDelay.Text = "Addtional random delay"
        '
        'cboScheduleDelay
        '
        Me.cboScheduleDelay.Location = New System.Drawing.Point(206, 553)
        Me.cboScheduleDelay.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.cboScheduleDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.cboScheduleDelay.Name = "cboScheduleDelay"
        Me.cboScheduleDelay.Size = New System.Drawing.Size(75, 22)
        Me.cboScheduleDelay.TabIndex = 29
        Me.cboScheduleDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkCheckBeta
        '
        Me.chkCheckBeta.AutoSize = True
        Me.chkCheckBeta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkCheckBeta.Location = New System.Drawing.Point(26, 224)
        Me.chkCheckBeta.Name = "chkCheckBeta"
        Me.chkCheckBeta.Size = New System.Drawing.Size(123, 17)
        Me.chkCheckBeta.TabIndex = 27
        Me.chkCheckBeta.Text = "Check beta update"
        Me.chkCheckBeta.UseVisualStyleBackColor = True
        '
        'chkKeepWarningAndErrorLog
        '
        Me.chkKeepWarningAndErrorLog.AutoSize = True
        Me.chkKeepWarningAndErrorLog.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkKeepWarningAndErrorLog.Location = New System.Drawing.Point(26, 155)
        Me.chkKeepWarningAndErrorLog.Name = "chkKeepWarningAndErrorLog"
        Me.chkKeepWarningAndErrorLog.Size = New System.Drawing.Size(193, 17)
        Me.chkKeepWarningAndErrorLog.TabIndex = 26
        Me.chkKeepWarningAndErrorLog.Text = "Keep warning and error log only"
        Me.chkKeepWarningAndErrorLog.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(287, 529)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Minutes"
        '
        'lblScheduleRecheck
        '
        Me.lblScheduleRecheck.AutoSize = True
        Me.lblScheduleRecheck.Location = New System.Drawing.Point(25, 529)
        Me.lblScheduleRecheck.Name = "lblScheduleRecheck"
        Me.lblScheduleRecheck.Size = New System.Drawing.Size(152, 13)
        Me.lblScheduleRecheck.TabIndex = 23
        Me.lblScheduleRecheck.Text = "Schedule recheck for missed"
        '
        'cboScheduleRecheck
        '
        Me.cboScheduleRecheck.Location = New System.Drawing.Point(206, 527)
        Me.cboScheduleRecheck.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.cboScheduleRecheck.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.cboScheduleRecheck.Name = "cboScheduleRecheck"
        Me.cboScheduleRecheck.Size = New System.Drawing.Size(75, 22)
        Me.cboScheduleRecheck.TabIndex = 24
        Me.cboScheduleRecheck.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkAutoLogoutOnExit
        '
        Me.chkAutoLogoutOnExit.AutoSize = True
        Me.chkAutoLogoutOnExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkAutoLogoutOnExit.Location = New System.Drawing.Point(26, 293)
        Me.chkAutoLogoutOnExit.Name = "chkAutoLogoutOnExit"
        Me.chkAutoLogoutOnExit.Size = New System.Drawing.Size(154, 17)
        Me.chkAutoLogoutOnExit.TabIndex = 22
        Me.chkAutoLogoutOnExit.Text = "Automatic logout on exit"
        Me.chkAutoLogoutOnExit.UseVisualStyleBackColor = True
        '
        'chkEnterPassOnLogin
        '
        Me.chkEnterPassOnLogin.AutoSize = True
        Me.chkEnterPassOnLogin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkEnterPassOnLogin.Location = New System.Drawing.Point(26, 270)
        Me.chkEnterPassOnLogin.Name = "chkEnterPassOnLogin"
        Me.chkEnterPassOnLogin.Size = New System.Drawing.Size(199, 17)
        Me.chkEnterPassOnLogin.TabIndex = 21
        Me.chkEnterPassOnLogin.Text = "Enter password when switch user"
        Me.chkEnterPassOnLogin.UseVisualStyleBackColor = True
        '
        'lblGeneral
        '
        Me.lblGeneral.AutoSize = True
        Me.lblGeneral.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeneral.Location = New System.Drawing.Point(3, 9)
        Me.lblGeneral.Name = "lblGeneral"
        Me.lblGeneral.Size = New System.Drawing.Size(47, 13)
        Me.lblGeneral.TabIndex = 20
        Me.lblGeneral.Text = "General"
        '
        'lblMinute3
        '
        Me.lblMinute3.AutoSize = True
        Me.lblMinute3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblMinute3.Location = New System.Drawing.Point(287, 503)
        Me.lblMinute3.Name = "lblMinute3"
        Me.lblMinute3.Size = New System.Drawing.Size(49, 13)
        Me.lblMinute3.TabIndex = 19
        Me.lblMinute3.Text = "Minutes"
        '
        'noti
        '
        Me.noti.Animation = True
        Me.noti.AnimationSpeed = 5
        Me.noti.AutoClose = 0
        Me.noti.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.noti.BackColor = System.Drawing.Color.Transparent
        Me.noti.ColorStyle = ctrl.noti.ColorStyleType.Red
        Me.noti.Dock = System.Windows.Forms.DockStyle.Top
        Me.noti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noti.Icon = Nothing
        Me.noti.Location = New System.Drawing.Point(10, 10)
        Me.noti.MaximumSize = New System.Drawing.Size(672, 1000)
        Me.noti.Message = "Message"
        Me.noti.MinimumSize = New System.Drawing.Size(300, 0)
        Me.noti.Name = "noti"
        Me.noti.OpenHeight = 60
        Me.noti.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.noti.ShowClose = True
        Me.noti.Size = New System.Drawing.Size(492, 60)
        Me.noti.TabIndex = 58
        Me.noti.Title = "Title"
        Me.noti.Visible = False
        '
        'chkShowScheduleStartStopInfo
        '
        Me.chkShowScheduleStartStopInfo.AutoSize = True
        Me.chkShowScheduleStartStopInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkShowScheduleStartStopInfo.Location = New System.Drawing.Point(26, 362)
        Me.chkShowScheduleStartStopInfo.Name = "chkShowScheduleStartStopInfo"
        Me.chkShowScheduleStartStopInfo.Size = New System.Drawing.Size(319, 17)
        Me.chkShowScheduleStartStopInfo.TabIndex = 40
        Me.chkShowScheduleStartStopInfo.Text = "Show schedule start and complete information on report"
        Me.chkShowScheduleStartStopInfo.UseVisualStyleBackColor = True
        '
        'frmSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(852, 553)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.pnlController)
        Me.Controls.Add(Me.pnlDivider)
        Me.Controls.Add(Me.pblButton)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetting"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "0"
        Me.pblButton.ResumeLayout(False)
        Me.pnlController.ResumeLayout(False)
        CType(Me.cboAutoSleep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSessionTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMinPostAndBumpDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDailyPost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDailyFail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDailyBump, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBody.ResumeLayout(False)
        Me.pnlLimit.ResumeLayout(False)
        Me.pnlLimit.PerformLayout()
        Me.pnlGeneral.ResumeLayout(False)
        Me.pnlGeneral.PerformLayout()
        CType(Me.cboScheduleDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboScheduleRecheck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pblButton As System.Windows.Forms.Panel
    Friend WithEvents pnlDivider As System.Windows.Forms.Panel
    Friend WithEvents pnlController As System.Windows.Forms.Panel
    Friend WithEvents lblLanguage As System.Windows.Forms.Label
    Friend WithEvents cboLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents chkShowMemberCount As System.Windows.Forms.CheckBox
    Friend WithEvents chkUseAltServer As System.Windows.Forms.CheckBox
    Friend WithEvents chkKeepEventLog As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowTips As System.Windows.Forms.CheckBox
    Friend WithEvents chkCheckUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents lblAutoSleep As System.Windows.Forms.Label
    Friend WithEvents cboAutoSleep As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMinute1 As System.Windows.Forms.Label
    Friend WithEvents lblSessionTimeout As System.Windows.Forms.Label
    Friend WithEvents cboSessionTimeout As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMinute2 As System.Windows.Forms.Label
    Friend WithEvents lblMinPostAndBumpDelay As System.Windows.Forms.Label
    Friend WithEvents cboMinPostAndBumpDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMinute3 As System.Windows.Forms.Label
    Friend WithEvents lblDailyPost As System.Windows.Forms.Label
    Friend WithEvents cboDailyPost As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblPost1 As System.Windows.Forms.Label
    Friend WithEvents lblDailyFail As System.Windows.Forms.Label
    Friend WithEvents cboDailyFail As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblPost2 As System.Windows.Forms.Label
    Friend WithEvents lblDailyBump As System.Windows.Forms.Label
    Friend WithEvents cboDailyBump As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblBump As System.Windows.Forms.Label
    Friend WithEvents lblReport As System.Windows.Forms.Label
    Friend WithEvents cboReport As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblItem1 As System.Windows.Forms.Label
    Friend WithEvents lblHistory As System.Windows.Forms.Label
    Friend WithEvents cboHistory As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblItem2 As System.Windows.Forms.Label
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents pnlLimit As System.Windows.Forms.Panel
    Friend WithEvents pnlGeneral As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblGeneral As System.Windows.Forms.Label
    Friend WithEvents chkAutoLogoutOnExit As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnterPassOnLogin As System.Windows.Forms.CheckBox
    Friend WithEvents btnLog As ctrl.btn
    Friend WithEvents btnSuggestion As ctrl.btn
    Friend WithEvents btnReportBug As ctrl.btn
    Friend WithEvents btnPostCount As ctrl.btn
    Friend WithEvents btnFBSupportDashboard As ctrl.btn
    Friend WithEvents btnUser As ctrl.btn
    Friend WithEvents btnSetting As ctrl.btn
    Friend WithEvents btnAbout As ctrl.btn
    Friend WithEvents btnSave As ctrl.btn
    Friend WithEvents btnReset As ctrl.btn
    Friend WithEvents noti As ctrl.noti
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblScheduleRecheck As System.Windows.Forms.Label
    Friend WithEvents cboScheduleRecheck As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkKeepWarningAndErrorLog As System.Windows.Forms.CheckBox
    Friend WithEvents chkCheckBeta As System.Windows.Forms.CheckBox
    Friend WithEvents lblScheduleDelay_Minutes As System.Windows.Forms.Label
    Friend WithEvents lblScheduleDelay As System.Windows.Forms.Label
    Friend WithEvents cboScheduleDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkPostLinkAsText As System.Windows.Forms.CheckBox
    Friend WithEvents btnRemoveGuard As ctrl.btn
    Friend WithEvents guardDailyBump As System.Windows.Forms.Panel
    Friend WithEvents guardDailyPost As System.Windows.Forms.Panel
    Friend WithEvents guardMinPostAndBumpDelay As System.Windows.Forms.Panel
    Friend WithEvents guardSessionTimeout As System.Windows.Forms.Panel
    Friend WithEvents btnPlugin As ctrl.btn
    Friend WithEvents chkAdvanceSchedule As System.Windows.Forms.CheckBox
    Friend WithEvents guargDelaySchedule As System.Windows.Forms.Panel
    Friend WithEvents chkDelayBetweenSchedule As System.Windows.Forms.CheckBox
    Friend WithEvents chkRandomDelay As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowNotes As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowScheduleStartStopInfo As System.Windows.Forms.CheckBox
End Class
