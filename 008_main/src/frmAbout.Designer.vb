<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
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
        Me.btnYoutube = New ctrl.btn()
        Me.btnFB = New ctrl.btn()
        Me.lblFollowUs = New System.Windows.Forms.Label()
        Me.linkContactUs = New System.Windows.Forms.LinkLabel()
        Me.linkWeb = New System.Windows.Forms.LinkLabel()
        Me.lblContactUs = New System.Windows.Forms.Label()
        Me.lblWeb = New System.Windows.Forms.Label()
        Me.lblCopyright = New System.Windows.Forms.Label()
        Me.lblAppVersion = New System.Windows.Forms.Label()
        Me.lblAppTitle = New System.Windows.Forms.Label()
        Me.pnlIcon = New System.Windows.Forms.Panel()
        Me.pblButton.SuspendLayout()
        Me.pnlBody.SuspendLayout()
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
        Me.pblButton.TabIndex = 9
        '
        'btnLog
        '
        Me.btnLog.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnLog.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnLog.ColorStyle = ctrl.btn.ButtonStyle.ButtonStyleDefault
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
        Me.btnLog.TabIndex = 26
        Me.btnLog.Text = "Event Log"
        Me.btnLog.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLog.TextPadding = 8
        '
        'btnPlugin
        '
        Me.btnPlugin.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnPlugin.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnPlugin.ColorStyle = ctrl.btn.ButtonStyle.ButtonStyleDefault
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
        Me.btnSuggestion.ColorStyle = ctrl.btn.ButtonStyle.ButtonStyleDefault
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
        Me.btnSuggestion.TabIndex = 25
        Me.btnSuggestion.Text = "Inquiry"
        Me.btnSuggestion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSuggestion.TextPadding = 8
        '
        'btnReportBug
        '
        Me.btnReportBug.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnReportBug.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnReportBug.ColorStyle = ctrl.btn.ButtonStyle.ButtonStyleDefault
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
        Me.btnReportBug.TabIndex = 24
        Me.btnReportBug.Text = "Report Bug"
        Me.btnReportBug.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReportBug.TextPadding = 8
        '
        'btnPostCount
        '
        Me.btnPostCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnPostCount.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnPostCount.ColorStyle = ctrl.btn.ButtonStyle.ButtonStyleDefault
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
        Me.btnPostCount.TabIndex = 23
        Me.btnPostCount.Text = "Post Count"
        Me.btnPostCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPostCount.TextPadding = 8
        '
        'btnFBSupportDashboard
        '
        Me.btnFBSupportDashboard.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnFBSupportDashboard.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnFBSupportDashboard.ColorStyle = ctrl.btn.ButtonStyle.ButtonStyleDefault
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
        Me.btnFBSupportDashboard.TabIndex = 22
        Me.btnFBSupportDashboard.Text = "FB Support Dashboard"
        Me.btnFBSupportDashboard.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFBSupportDashboard.TextPadding = 8
        '
        'btnUser
        '
        Me.btnUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnUser.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnUser.ColorStyle = ctrl.btn.ButtonStyle.ButtonStyleDefault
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
        Me.btnUser.TabIndex = 21
        Me.btnUser.Text = "User"
        Me.btnUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUser.TextPadding = 8
        '
        'btnSetting
        '
        Me.btnSetting.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnSetting.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSetting.ColorStyle = ctrl.btn.ButtonStyle.ButtonStyleDefault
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
        Me.btnSetting.TabIndex = 20
        Me.btnSetting.Text = "Setting"
        Me.btnSetting.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSetting.TextPadding = 8
        '
        'btnAbout
        '
        Me.btnAbout.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnAbout.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnAbout.ColorStyle = ctrl.btn.ButtonStyle.ButtonStyleSelected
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
        Me.btnAbout.TabIndex = 19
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
        Me.pnlDivider.TabIndex = 11
        '
        'pnlBody
        '
        Me.pnlBody.BackColor = System.Drawing.SystemColors.Control
        Me.pnlBody.Controls.Add(Me.btnYoutube)
        Me.pnlBody.Controls.Add(Me.btnFB)
        Me.pnlBody.Controls.Add(Me.lblFollowUs)
        Me.pnlBody.Controls.Add(Me.linkContactUs)
        Me.pnlBody.Controls.Add(Me.linkWeb)
        Me.pnlBody.Controls.Add(Me.lblContactUs)
        Me.pnlBody.Controls.Add(Me.lblWeb)
        Me.pnlBody.Controls.Add(Me.lblCopyright)
        Me.pnlBody.Controls.Add(Me.lblAppVersion)
        Me.pnlBody.Controls.Add(Me.lblAppTitle)
        Me.pnlBody.Controls.Add(Me.pnlIcon)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(173, 0)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlBody.Size = New System.Drawing.Size(679, 553)
        Me.pnlBody.TabIndex = 12
        '
        'btnYoutube
        '
        Me.btnYoutube.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnYoutube.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnYoutube.ColorStyle = ctrl.btn.ButtonStyle.ButtonStyleDanger
        Me.btnYoutube.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnYoutube.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnYoutube.ForeColor = System.Drawing.Color.White
        Me.btnYoutube.Image = My.Resources.youtube
        Me.btnYoutube.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnYoutube.Location = New System.Drawing.Point(78, 211)
        Me.btnYoutube.Name = "btnYoutube"
        Me.btnYoutube.ShowBottomBorder = False
        Me.btnYoutube.ShowTopBorder = False
        Me.btnYoutube.Size = New System.Drawing.Size(39, 39)
        Me.btnYoutube.TabIndex = 18
        Me.btnYoutube.Text = Nothing
        Me.btnYoutube.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnYoutube.TextPadding = 8
        '
        'btnFB
        '
        Me.btnFB.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnFB.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnFB.ColorStyle = ctrl.btn.ButtonStyle.ButtonStylePrimary
        Me.btnFB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFB.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFB.ForeColor = System.Drawing.Color.White
        Me.btnFB.Image = My.Resources.facebook
        Me.btnFB.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnFB.Location = New System.Drawing.Point(33, 211)
        Me.btnFB.Name = "btnFB"
        Me.btnFB.ShowBottomBorder = False
        Me.btnFB.ShowTopBorder = False
        Me.btnFB.Size = New System.Drawing.Size(39, 39)
        Me.btnFB.TabIndex = 17
        Me.btnFB.Tag = "/"
        Me.btnFB.Text = Nothing
        Me.btnFB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFB.TextPadding = 8
        '
        'lblFollowUs
        '
        Me.lblFollowUs.AutoSize = True
        Me.lblFollowUs.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFollowUs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblFollowUs.Location = New System.Drawing.Point(14, 195)
        Me.lblFollowUs.Margin = New System.Windows.Forms.Padding(3, 20, 3, 0)
        Me.lblFollowUs.Name = "lblFollowUs"
        Me.lblFollowUs.Size = New System.Drawing.Size(58, 13)
        Me.lblFollowUs.TabIndex = 14
        Me.lblFollowUs.Text = "Follow Us"
        Me.lblFollowUs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'linkContactUs
        '
        Me.linkContactUs.AutoSize = True
        Me.linkContactUs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.linkContactUs.Location = New System.Drawing.Point(30, 165)
        Me.linkContactUs.Margin = New System.Windows.Forms.Padding(20, 3, 3, 0)
        Me.linkContactUs.Name = "linkContactUs"
        Me.linkContactUs.Size = New System.Drawing.Size(136, 13)
        Me.linkContactUs.TabIndex = 13
        Me.linkContactUs.TabStop = True
        Me.linkContactUs.Tag = "mailto:support@socialtool.example"
        Me.linkContactUs.Text = "support@socialtool.example"
        '
        'linkWeb
        '
        Me.linkWeb.AutoSize = True
        Me.linkWeb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.linkWeb.Location = New System.Drawing.Point(30, 115)
        Me.linkWeb.Margin = New System.Windows.Forms.Padding(20, 3, 3, 0)
        Me.linkWeb.Name = "linkWeb"
        Me.linkWeb.Size = New System.Drawing.Size(84, 13)
        Me.linkWeb.TabIndex = 12
        Me.linkWeb.TabStop = True
        Me.linkWeb.Tag = "http://socialtool.example"
        Me.linkWeb.Text = "socialtool.example"
        '
        'lblContactUs
        '
        Me.lblContactUs.AutoSize = True
        Me.lblContactUs.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactUs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblContactUs.Location = New System.Drawing.Point(14, 149)
        Me.lblContactUs.Margin = New System.Windows.Forms.Padding(3, 20, 3, 0)
        Me.lblContactUs.Name = "lblContactUs"
        Me.lblContactUs.Size = New System.Drawing.Size(63, 13)
        Me.lblContactUs.TabIndex = 11
        Me.lblContactUs.Text = "Contact Us"
        Me.lblContactUs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWeb
        '
        Me.lblWeb.AutoSize = True
        Me.lblWeb.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblWeb.Location = New System.Drawing.Point(13, 99)
        Me.lblWeb.Margin = New System.Windows.Forms.Padding(3, 20, 3, 0)
        Me.lblWeb.Name = "lblWeb"
        Me.lblWeb.Size = New System.Drawing.Size(31, 13)
        Me.lblWeb.TabIndex = 10
        Me.lblWeb.Text = "Web"
        Me.lblWeb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblCopyright.Location = New System.Drawing.Point(93, 54)
        Me.lblCopyright.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(192, 13)
        Me.lblCopyright.TabIndex = 9
        Me.lblCopyright.Text = "Copyright EvlaVik 2012 - 2015"
        Me.lblCopyright.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAppVersion
        '
        Me.lblAppVersion.AutoSize = True
        Me.lblAppVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblAppVersion.Location = New System.Drawing.Point(93, 38)
        Me.lblAppVersion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.lblAppVersion.Name = "lblAppVersion"
        Me.lblAppVersion.Size = New System.Drawing.Size(80, 13)
        Me.lblAppVersion.TabIndex = 8
        Me.lblAppVersion.Text = "version 7.0.0.0"
        Me.lblAppVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAppTitle
        '
        Me.lblAppTitle.AutoSize = True
        Me.lblAppTitle.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAppTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblAppTitle.Location = New System.Drawing.Point(92, 22)
        Me.lblAppTitle.Name = "lblAppTitle"
        Me.lblAppTitle.Size = New System.Drawing.Size(56, 13)
        Me.lblAppTitle.TabIndex = 7
        Me.lblAppTitle.Text = "AutoPost"
        '
        'pnlIcon
        '
        Me.pnlIcon.BackgroundImage = My.Resources.plane_blue
        Me.pnlIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlIcon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlIcon.Location = New System.Drawing.Point(13, 12)
        Me.pnlIcon.Name = "pnlIcon"
        Me.pnlIcon.Size = New System.Drawing.Size(71, 64)
        Me.pnlIcon.TabIndex = 5
        '
        'frmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(852, 553)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.pnlDivider)
        Me.Controls.Add(Me.pblButton)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "0"
        Me.pblButton.ResumeLayout(False)
        Me.pnlBody.ResumeLayout(False)
        Me.pnlBody.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pblButton As System.Windows.Forms.Panel
    Friend WithEvents pnlDivider As System.Windows.Forms.Panel
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents pnlIcon As System.Windows.Forms.Panel
    Friend WithEvents lblFollowUs As System.Windows.Forms.Label
    Friend WithEvents linkContactUs As System.Windows.Forms.LinkLabel
    Friend WithEvents linkWeb As System.Windows.Forms.LinkLabel
    Friend WithEvents lblContactUs As System.Windows.Forms.Label
    Friend WithEvents lblWeb As System.Windows.Forms.Label
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents lblAppVersion As System.Windows.Forms.Label
    Friend WithEvents lblAppTitle As System.Windows.Forms.Label
    Friend WithEvents btnAbout As ctrl.btn
    Friend WithEvents btnLog As ctrl.btn
    Friend WithEvents btnSuggestion As ctrl.btn
    Friend WithEvents btnReportBug As ctrl.btn
    Friend WithEvents btnPostCount As ctrl.btn
    Friend WithEvents btnFBSupportDashboard As ctrl.btn
    Friend WithEvents btnUser As ctrl.btn
    Friend WithEvents btnSetting As ctrl.btn
    Friend WithEvents btnYoutube As ctrl.btn
    Friend WithEvents btnFB As ctrl.btn
    Friend WithEvents btnPlugin As ctrl.btn
End Class
