<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportBug
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReportBug))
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
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.pnlEditor = New System.Windows.Forms.Panel()
        Me.chkSendEmail = New System.Windows.Forms.CheckBox()
        Me.pnlPicture = New System.Windows.Forms.Panel()
        Me.lblPicture = New System.Windows.Forms.Label()
        Me.capAccExpiredDate = New System.Windows.Forms.Label()
        Me.lblAccExpiredDate = New System.Windows.Forms.Label()
        Me.capApplicationVersion = New System.Windows.Forms.Label()
        Me.lblApplicationVersion = New System.Windows.Forms.Label()
        Me.capUserAccountControl = New System.Windows.Forms.Label()
        Me.lblUserAccountControl = New System.Windows.Forms.Label()
        Me.capInternetExplorer = New System.Windows.Forms.Label()
        Me.lblInternetExplorer = New System.Windows.Forms.Label()
        Me.capOperatingSystem = New System.Windows.Forms.Label()
        Me.lblOperatingSystem = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.txtContactEmail = New System.Windows.Forms.TextBox()
        Me.lblContactEmail = New System.Windows.Forms.Label()
        Me.noti = New ctrl.noti()
        Me.pnlController = New System.Windows.Forms.Panel()
        Me.btnDeletePicture = New ctrl.btn()
        Me.btnSend = New ctrl.btn()
        Me.btnPicture = New ctrl.btn()
        Me.pblButton.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.pnlEditor.SuspendLayout()
        Me.pnlController.SuspendLayout()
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
        Me.pblButton.TabIndex = 16
        '
        'btnLog
        '
        Me.btnLog.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnLog.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnLog.ColorStyle = ctrl.btn.ButtonStyle.TransparentBlank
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
        Me.btnPlugin.ColorStyle = ctrl.btn.ButtonStyle.TransparentBlank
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
        Me.btnPlugin.TabIndex = 44
        Me.btnPlugin.Text = "Plugins"
        Me.btnPlugin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPlugin.TextPadding = 8
        '
        'btnSuggestion
        '
        Me.btnSuggestion.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnSuggestion.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSuggestion.ColorStyle = ctrl.btn.ButtonStyle.TransparentBlank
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
        Me.btnReportBug.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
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
        Me.btnPostCount.ColorStyle = ctrl.btn.ButtonStyle.TransparentBlank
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
        Me.btnFBSupportDashboard.ColorStyle = ctrl.btn.ButtonStyle.TransparentBlank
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
        Me.btnUser.ColorStyle = ctrl.btn.ButtonStyle.TransparentBlank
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
        Me.btnSetting.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnSetting.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSetting.ColorStyle = ctrl.btn.ButtonStyle.TransparentBlank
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
        Me.btnAbout.ColorStyle = ctrl.btn.ButtonStyle.TransparentBlank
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
        Me.pnlDivider.TabIndex = 17
        '
        'pnlBody
        '
        Me.pnlBody.AutoScroll = True
        Me.pnlBody.BackColor = System.Drawing.SystemColors.Control
        Me.pnlBody.Controls.Add(Me.pnlEditor)
        Me.pnlBody.Controls.Add(Me.noti)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(173, 0)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlBody.Size = New System.Drawing.Size(529, 553)
        Me.pnlBody.TabIndex = 18
        '
        'pnlEditor
        '
        Me.pnlEditor.Controls.Add(Me.chkSendEmail)
        Me.pnlEditor.Controls.Add(Me.pnlPicture)
        Me.pnlEditor.Controls.Add(Me.lblPicture)
        Me.pnlEditor.Controls.Add(Me.capAccExpiredDate)
        Me.pnlEditor.Controls.Add(Me.lblAccExpiredDate)
        Me.pnlEditor.Controls.Add(Me.capApplicationVersion)
        Me.pnlEditor.Controls.Add(Me.lblApplicationVersion)
        Me.pnlEditor.Controls.Add(Me.capUserAccountControl)
        Me.pnlEditor.Controls.Add(Me.lblUserAccountControl)
        Me.pnlEditor.Controls.Add(Me.capInternetExplorer)
        Me.pnlEditor.Controls.Add(Me.lblInternetExplorer)
        Me.pnlEditor.Controls.Add(Me.capOperatingSystem)
        Me.pnlEditor.Controls.Add(Me.lblOperatingSystem)
        Me.pnlEditor.Controls.Add(Me.txtMessage)
        Me.pnlEditor.Controls.Add(Me.lblMessage)
        Me.pnlEditor.Controls.Add(Me.txtTitle)
        Me.pnlEditor.Controls.Add(Me.lblTitle)
        Me.pnlEditor.Controls.Add(Me.txtContactEmail)
        Me.pnlEditor.Controls.Add(Me.lblContactEmail)
        Me.pnlEditor.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlEditor.Location = New System.Drawing.Point(10, 70)
        Me.pnlEditor.Name = "pnlEditor"
        Me.pnlEditor.Size = New System.Drawing.Size(488, 531)
        Me.pnlEditor.TabIndex = 0
        '
        'chkSendEmail
        '
        Me.chkSendEmail.AutoSize = True
        Me.chkSendEmail.Checked = True
        Me.chkSendEmail.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSendEmail.Location = New System.Drawing.Point(342, 4)
        Me.chkSendEmail.Name = "chkSendEmail"
        Me.chkSendEmail.Size = New System.Drawing.Size(159, 23)
        Me.chkSendEmail.TabIndex = 70
        Me.chkSendEmail.Text = "Contact me via email"
        Me.chkSendEmail.UseVisualStyleBackColor = True
        '
        'pnlPicture
        '
        Me.pnlPicture.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlPicture.BackgroundImage = My.Resources.picture_add
        Me.pnlPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlPicture.Location = New System.Drawing.Point(133, 371)
        Me.pnlPicture.MaximumSize = New System.Drawing.Size(179, 159)
        Me.pnlPicture.Name = "pnlPicture"
        Me.pnlPicture.Size = New System.Drawing.Size(148, 159)
        Me.pnlPicture.TabIndex = 69
        '
        'lblPicture
        '
        Me.lblPicture.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPicture.AutoSize = True
        Me.lblPicture.Location = New System.Drawing.Point(1, 371)
        Me.lblPicture.Name = "lblPicture"
        Me.lblPicture.Size = New System.Drawing.Size(51, 19)
        Me.lblPicture.TabIndex = 68
        Me.lblPicture.Text = "Picture"
        '
        'capAccExpiredDate
        '
        Me.capAccExpiredDate.AutoSize = True
        Me.capAccExpiredDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capAccExpiredDate.Location = New System.Drawing.Point(130, 135)
        Me.capAccExpiredDate.Name = "capAccExpiredDate"
        Me.capAccExpiredDate.Size = New System.Drawing.Size(91, 19)
        Me.capAccExpiredDate.TabIndex = 67
        Me.capAccExpiredDate.Text = "12-Jan-2016"
        '
        'lblAccExpiredDate
        '
        Me.lblAccExpiredDate.AutoSize = True
        Me.lblAccExpiredDate.Location = New System.Drawing.Point(1, 135)
        Me.lblAccExpiredDate.Name = "lblAccExpiredDate"
        Me.lblAccExpiredDate.Size = New System.Drawing.Size(111, 19)
        Me.lblAccExpiredDate.TabIndex = 66
        Me.lblAccExpiredDate.Text = "Acc Expired Date"
        '
        'capApplicationVersion
        '
        Me.capApplicationVersion.AutoSize = True
        Me.capApplicationVersion.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capApplicationVersion.Location = New System.Drawing.Point(130, 109)
        Me.capApplicationVersion.Name = "capApplicationVersion"
        Me.capApplicationVersion.Size = New System.Drawing.Size(53, 19)
        Me.capApplicationVersion.TabIndex = 65
        Me.capApplicationVersion.Text = "7.0.0.0"
        '
        'lblApplicationVersion
        '
        Me.lblApplicationVersion.AutoSize = True
        Me.lblApplicationVersion.Location = New System.Drawing.Point(1, 109)
        Me.lblApplicationVersion.Name = "lblApplicationVersion"
        Me.lblApplicationVersion.Size = New System.Drawing.Size(127, 19)
        Me.lblApplicationVersion.TabIndex = 64
        Me.lblApplicationVersion.Text = "Application Version"
        '
        'capUserAccountControl
        '
        Me.capUserAccountControl.AutoSize = True
        Me.capUserAccountControl.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capUserAccountControl.Location = New System.Drawing.Point(130, 83)
        Me.capUserAccountControl.Name = "capUserAccountControl"
        Me.capUserAccountControl.Size = New System.Drawing.Size(67, 19)
        Me.capUserAccountControl.TabIndex = 63
        Me.capUserAccountControl.Text = "Deactive"
        '
        'lblUserAccountControl
        '
        Me.lblUserAccountControl.AutoSize = True
        Me.lblUserAccountControl.Location = New System.Drawing.Point(1, 83)
        Me.lblUserAccountControl.Name = "lblUserAccountControl"
        Me.lblUserAccountControl.Size = New System.Drawing.Size(141, 19)
        Me.lblUserAccountControl.TabIndex = 62
        Me.lblUserAccountControl.Text = "User Account Control"
        '
        'capInternetExplorer
        '
        Me.capInternetExplorer.AutoSize = True
        Me.capInternetExplorer.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capInternetExplorer.Location = New System.Drawing.Point(130, 57)
        Me.capInternetExplorer.Name = "capInternetExplorer"
        Me.capInternetExplorer.Size = New System.Drawing.Size(36, 19)
        Me.capInternetExplorer.TabIndex = 61
        Me.capInternetExplorer.Text = "IE11"
        '
        'lblInternetExplorer
        '
        Me.lblInternetExplorer.AutoSize = True
        Me.lblInternetExplorer.Location = New System.Drawing.Point(1, 57)
        Me.lblInternetExplorer.Name = "lblInternetExplorer"
        Me.lblInternetExplorer.Size = New System.Drawing.Size(111, 19)
        Me.lblInternetExplorer.TabIndex = 60
        Me.lblInternetExplorer.Text = "Internet Explorer"
        '
        'capOperatingSystem
        '
        Me.capOperatingSystem.AutoSize = True
        Me.capOperatingSystem.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capOperatingSystem.Location = New System.Drawing.Point(130, 31)
        Me.capOperatingSystem.Name = "capOperatingSystem"
        Me.capOperatingSystem.Size = New System.Drawing.Size(94, 19)
        Me.capOperatingSystem.TabIndex = 59
        Me.capOperatingSystem.Text = "Windows 8.1"
        '
        'lblOperatingSystem
        '
        Me.lblOperatingSystem.AutoSize = True
        Me.lblOperatingSystem.Location = New System.Drawing.Point(1, 31)
        Me.lblOperatingSystem.Name = "lblOperatingSystem"
        Me.lblOperatingSystem.Size = New System.Drawing.Size(119, 19)
        Me.lblOperatingSystem.TabIndex = 58
        Me.lblOperatingSystem.Text = "Operating System"
        '
        'txtMessage
        '
        Me.txtMessage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMessage.Location = New System.Drawing.Point(133, 188)
        Me.txtMessage.MaximumSize = New System.Drawing.Size(473, 1000)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(354, 177)
        Me.txtMessage.TabIndex = 57
        Me.txtMessage.Tag = "Please explain about this report."
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Location = New System.Drawing.Point(1, 192)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(63, 19)
        Me.lblMessage.TabIndex = 56
        Me.lblMessage.Text = "Message"
        '
        'txtTitle
        '
        Me.txtTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTitle.Location = New System.Drawing.Point(133, 159)
        Me.txtTitle.MaximumSize = New System.Drawing.Size(473, 22)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(354, 22)
        Me.txtTitle.TabIndex = 55
        Me.txtTitle.Tag = "Write your report title"
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Location = New System.Drawing.Point(1, 162)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(34, 19)
        Me.lblTitle.TabIndex = 54
        Me.lblTitle.Text = "Title"
        '
        'txtContactEmail
        '
        Me.txtContactEmail.Location = New System.Drawing.Point(133, 2)
        Me.txtContactEmail.Name = "txtContactEmail"
        Me.txtContactEmail.Size = New System.Drawing.Size(203, 26)
        Me.txtContactEmail.TabIndex = 53
        Me.txtContactEmail.Tag = "example@domain.com"
        '
        'lblContactEmail
        '
        Me.lblContactEmail.AutoSize = True
        Me.lblContactEmail.Location = New System.Drawing.Point(1, 5)
        Me.lblContactEmail.Name = "lblContactEmail"
        Me.lblContactEmail.Size = New System.Drawing.Size(93, 19)
        Me.lblContactEmail.TabIndex = 52
        Me.lblContactEmail.Text = "Contact Email"
        '
        'noti
        '
        Me.noti.Animation = True
        Me.noti.AnimationSpeed = 5
        Me.noti.AutoClose = 0
        Me.noti.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.noti.BackColor = System.Drawing.Color.Transparent
        Me.noti.ColorStyle = ctrl.noti.ColorStyleType.Flat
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
        Me.noti.Size = New System.Drawing.Size(488, 60)
        Me.noti.TabIndex = 15
        Me.noti.Title = "Title"
        Me.noti.Visible = False
        '
        'pnlController
        '
        Me.pnlController.BackColor = System.Drawing.SystemColors.Control
        Me.pnlController.Controls.Add(Me.btnDeletePicture)
        Me.pnlController.Controls.Add(Me.btnSend)
        Me.pnlController.Controls.Add(Me.btnPicture)
        Me.pnlController.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlController.Location = New System.Drawing.Point(702, 0)
        Me.pnlController.Name = "pnlController"
        Me.pnlController.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlController.Size = New System.Drawing.Size(150, 553)
        Me.pnlController.TabIndex = 40
        '
        'btnDeletePicture
        '
        Me.btnDeletePicture.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnDeletePicture.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnDeletePicture.ColorStyle = ctrl.btn.ButtonStyle.Light
        Me.btnDeletePicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeletePicture.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeletePicture.ForeColor = System.Drawing.Color.Black
        Me.btnDeletePicture.Image = My.Resources.picture_delete
        Me.btnDeletePicture.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeletePicture.Location = New System.Drawing.Point(6, 86)
        Me.btnDeletePicture.Name = "btnDeletePicture"
        Me.btnDeletePicture.ShowBottomBorder = False
        Me.btnDeletePicture.ShowTopBorder = False
        Me.btnDeletePicture.Size = New System.Drawing.Size(136, 32)
        Me.btnDeletePicture.TabIndex = 12
        Me.btnDeletePicture.Text = "Remove Picture"
        Me.btnDeletePicture.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeletePicture.TextPadding = 8
        '
        'btnSend
        '
        Me.btnSend.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnSend.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSend.ColorStyle = ctrl.btn.ButtonStyle.Dark_Blue
        Me.btnSend.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSend.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend.ForeColor = System.Drawing.Color.White
        Me.btnSend.Image = My.Resources.inbox_upload
        Me.btnSend.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSend.Location = New System.Drawing.Point(6, 10)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.ShowBottomBorder = False
        Me.btnSend.ShowTopBorder = False
        Me.btnSend.Size = New System.Drawing.Size(136, 32)
        Me.btnSend.TabIndex = 11
        Me.btnSend.Text = "Send"
        Me.btnSend.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSend.TextPadding = 8
        '
        'btnPicture
        '
        Me.btnPicture.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnPicture.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnPicture.ColorStyle = ctrl.btn.ButtonStyle.Light
        Me.btnPicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPicture.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPicture.ForeColor = System.Drawing.Color.Black
        Me.btnPicture.Image = My.Resources.picture_add1
        Me.btnPicture.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPicture.Location = New System.Drawing.Point(6, 48)
        Me.btnPicture.Name = "btnPicture"
        Me.btnPicture.ShowBottomBorder = False
        Me.btnPicture.ShowTopBorder = False
        Me.btnPicture.Size = New System.Drawing.Size(136, 32)
        Me.btnPicture.TabIndex = 10
        Me.btnPicture.Text = "Add Picture"
        Me.btnPicture.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPicture.TextPadding = 8
        '
        'frmReportBug
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 19.0!)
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
        Me.Name = "frmReportBug"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "0"
        Me.pblButton.ResumeLayout(False)
        Me.pnlBody.ResumeLayout(False)
        Me.pnlEditor.ResumeLayout(False)
        Me.pnlEditor.PerformLayout()
        Me.pnlController.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pblButton As System.Windows.Forms.Panel
    Friend WithEvents pnlDivider As System.Windows.Forms.Panel
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents pnlController As System.Windows.Forms.Panel
    Friend WithEvents pnlEditor As System.Windows.Forms.Panel
    Friend WithEvents pnlPicture As System.Windows.Forms.Panel
    Friend WithEvents lblPicture As System.Windows.Forms.Label
    Friend WithEvents capAccExpiredDate As System.Windows.Forms.Label
    Friend WithEvents lblAccExpiredDate As System.Windows.Forms.Label
    Friend WithEvents capApplicationVersion As System.Windows.Forms.Label
    Friend WithEvents lblApplicationVersion As System.Windows.Forms.Label
    Friend WithEvents capUserAccountControl As System.Windows.Forms.Label
    Friend WithEvents lblUserAccountControl As System.Windows.Forms.Label
    Friend WithEvents capInternetExplorer As System.Windows.Forms.Label
    Friend WithEvents lblInternetExplorer As System.Windows.Forms.Label
    Friend WithEvents capOperatingSystem As System.Windows.Forms.Label
    Friend WithEvents lblOperatingSystem As System.Windows.Forms.Label
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtContactEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblContactEmail As System.Windows.Forms.Label
    Friend WithEvents btnLog As ctrl.btn
    Friend WithEvents btnSuggestion As ctrl.btn
    Friend WithEvents btnReportBug As ctrl.btn
    Friend WithEvents btnPostCount As ctrl.btn
    Friend WithEvents btnFBSupportDashboard As ctrl.btn
    Friend WithEvents btnUser As ctrl.btn
    Friend WithEvents btnSetting As ctrl.btn
    Friend WithEvents btnAbout As ctrl.btn
    Friend WithEvents noti As ctrl.noti
    Friend WithEvents btnSend As ctrl.btn
    Friend WithEvents btnPicture As ctrl.btn
    Friend WithEvents btnDeletePicture As ctrl.btn
    Friend WithEvents chkSendEmail As System.Windows.Forms.CheckBox
    Friend WithEvents btnPlugin As ctrl.btn
End Class
