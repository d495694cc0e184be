<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFBSupportDashboard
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFBSupportDashboard))
        Me.pnlDivider = New System.Windows.Forms.Panel()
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
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.pnlWB = New System.Windows.Forms.Panel()
        Me.wb = New System.Windows.Forms.WebBrowser()
        Me.pnlToolBox = New System.Windows.Forms.Panel()
        Me.pnlFormTitle = New System.Windows.Forms.Panel()
        Me.lblFormTitle = New System.Windows.Forms.Label()
        Me.prg = New ctrl.prg()
        Me.noti = New ctrl.noti()
        Me.pnlController = New System.Windows.Forms.Panel()
        Me.btnReload = New ctrl.btn()
        Me.pblButton.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.pnlWB.SuspendLayout()
        Me.pnlToolBox.SuspendLayout()
        Me.pnlFormTitle.SuspendLayout()
        Me.pnlController.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlDivider
        '
        Me.pnlDivider.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlDivider.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDivider.Location = New System.Drawing.Point(172, 0)
        Me.pnlDivider.Name = "pnlDivider"
        Me.pnlDivider.Size = New System.Drawing.Size(1, 514)
        Me.pnlDivider.TabIndex = 14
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
        Me.pblButton.Size = New System.Drawing.Size(172, 514)
        Me.pblButton.TabIndex = 13
        '
        'btnLog
        '
        Me.btnLog.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnLog.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnLog.ColorStyle = ctrl.btn.ButtonStyle.Custom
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
        Me.btnLog.TabIndex = 34
        Me.btnLog.Text = "Event Log"
        Me.btnLog.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLog.TextPadding = 8
        '
        'btnPlugin
        '
        Me.btnPlugin.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnPlugin.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnPlugin.ColorStyle = ctrl.btn.ButtonStyle.Custom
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
        Me.btnSuggestion.ColorStyle = ctrl.btn.ButtonStyle.Custom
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
        Me.btnSuggestion.TabIndex = 33
        Me.btnSuggestion.Text = "Inquiry"
        Me.btnSuggestion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSuggestion.TextPadding = 8
        '
        'btnReportBug
        '
        Me.btnReportBug.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnReportBug.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnReportBug.ColorStyle = ctrl.btn.ButtonStyle.Custom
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
        Me.btnReportBug.TabIndex = 32
        Me.btnReportBug.Text = "Report Bug"
        Me.btnReportBug.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReportBug.TextPadding = 8
        '
        'btnPostCount
        '
        Me.btnPostCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnPostCount.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnPostCount.ColorStyle = ctrl.btn.ButtonStyle.Custom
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
        Me.btnPostCount.TabIndex = 31
        Me.btnPostCount.Text = "Post Count"
        Me.btnPostCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPostCount.TextPadding = 8
        '
        'btnFBSupportDashboard
        '
        Me.btnFBSupportDashboard.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnFBSupportDashboard.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnFBSupportDashboard.ColorStyle = ctrl.btn.ButtonStyle.Gray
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
        Me.btnFBSupportDashboard.TabIndex = 30
        Me.btnFBSupportDashboard.Text = "FB Support Dashboard"
        Me.btnFBSupportDashboard.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFBSupportDashboard.TextPadding = 8
        '
        'btnUser
        '
        Me.btnUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnUser.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnUser.ColorStyle = ctrl.btn.ButtonStyle.Custom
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
        Me.btnUser.TabIndex = 29
        Me.btnUser.Text = "User"
        Me.btnUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUser.TextPadding = 8
        '
        'btnSetting
        '
        Me.btnSetting.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnSetting.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSetting.ColorStyle = ctrl.btn.ButtonStyle.Custom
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
        Me.btnSetting.TabIndex = 28
        Me.btnSetting.Text = "Setting"
        Me.btnSetting.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSetting.TextPadding = 8
        '
        'btnAbout
        '
        Me.btnAbout.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnAbout.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnAbout.ColorStyle = ctrl.btn.ButtonStyle.Custom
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
        Me.btnAbout.TabIndex = 27
        Me.btnAbout.Text = "About AutoPost"
        Me.btnAbout.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAbout.TextPadding = 8
        '
        'pnlBody
        '
        Me.pnlBody.BackColor = System.Drawing.SystemColors.Control
        Me.pnlBody.Controls.Add(Me.pnlWB)
        Me.pnlBody.Controls.Add(Me.pnlToolBox)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(173, 0)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlBody.Size = New System.Drawing.Size(513, 514)
        Me.pnlBody.TabIndex = 15
        '
        'pnlWB
        '
        Me.pnlWB.BackColor = System.Drawing.SystemColors.Control
        Me.pnlWB.Controls.Add(Me.wb)
        Me.pnlWB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlWB.Location = New System.Drawing.Point(10, 120)
        Me.pnlWB.Name = "pnlWB"
        Me.pnlWB.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlWB.Size = New System.Drawing.Size(493, 384)
        Me.pnlWB.TabIndex = 0
        '
        'wb
        '
        Me.wb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wb.Location = New System.Drawing.Point(1, 1)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.ScriptErrorsSuppressed = True
        Me.wb.Size = New System.Drawing.Size(491, 382)
        Me.wb.TabIndex = 0
        Me.wb.Visible = False
        '
        'pnlToolBox
        '
        Me.pnlToolBox.AutoSize = True
        Me.pnlToolBox.Controls.Add(Me.pnlFormTitle)
        Me.pnlToolBox.Controls.Add(Me.prg)
        Me.pnlToolBox.Controls.Add(Me.noti)
        Me.pnlToolBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlToolBox.Location = New System.Drawing.Point(10, 10)
        Me.pnlToolBox.MinimumSize = New System.Drawing.Size(0, 29)
        Me.pnlToolBox.Name = "pnlToolBox"
        Me.pnlToolBox.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.pnlToolBox.Size = New System.Drawing.Size(493, 110)
        Me.pnlToolBox.TabIndex = 49
        '
        'pnlFormTitle
        '
        Me.pnlFormTitle.AutoSize = True
        Me.pnlFormTitle.Controls.Add(Me.lblFormTitle)
        Me.pnlFormTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFormTitle.Location = New System.Drawing.Point(0, 81)
        Me.pnlFormTitle.Name = "pnlFormTitle"
        Me.pnlFormTitle.Size = New System.Drawing.Size(493, 24)
        Me.pnlFormTitle.TabIndex = 13
        '
        'lblFormTitle
        '
        Me.lblFormTitle.AutoSize = True
        Me.lblFormTitle.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFormTitle.Location = New System.Drawing.Point(-3, 3)
        Me.lblFormTitle.Name = "lblFormTitle"
        Me.lblFormTitle.Padding = New System.Windows.Forms.Padding(0, 0, 0, 8)
        Me.lblFormTitle.Size = New System.Drawing.Size(162, 21)
        Me.lblFormTitle.TabIndex = 0
        Me.lblFormTitle.Text = "Facebook Support Dashboard"
        '
        'prg
        '
        Me.prg.Caption = ""
        Me.prg.Dock = System.Windows.Forms.DockStyle.Top
        Me.prg.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prg.Icon = Nothing
        Me.prg.Location = New System.Drawing.Point(0, 60)
        Me.prg.Maximum = 100
        Me.prg.Minimum = 0
        Me.prg.Name = "prg"
        Me.prg.ProgressBarStyle = System.Windows.Forms.ProgressBarStyle.Blocks
        Me.prg.Size = New System.Drawing.Size(493, 21)
        Me.prg.TabIndex = 15
        Me.prg.Value = 0
        Me.prg.Visible = False
        '
        'noti
        '
        Me.noti.Animation = True
        Me.noti.AnimationSpeed = 5
        Me.noti.AutoClose = 0
        Me.noti.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.noti.BackColor = System.Drawing.Color.Transparent
        Me.noti.ColorStyle = ctrl.noti.ColorStyleType.Yellow
        Me.noti.Dock = System.Windows.Forms.DockStyle.Top
        Me.noti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noti.Icon = Nothing
        Me.noti.Location = New System.Drawing.Point(0, 0)
        Me.noti.Message = "Message"
        Me.noti.MinimumSize = New System.Drawing.Size(300, 0)
        Me.noti.Name = "noti"
        Me.noti.OpenHeight = 60
        Me.noti.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.noti.ShowClose = True
        Me.noti.Size = New System.Drawing.Size(493, 60)
        Me.noti.TabIndex = 14
        Me.noti.Title = "Title"
        Me.noti.Visible = False
        '
        'pnlController
        '
        Me.pnlController.BackColor = System.Drawing.SystemColors.Control
        Me.pnlController.Controls.Add(Me.btnReload)
        Me.pnlController.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlController.Location = New System.Drawing.Point(686, 0)
        Me.pnlController.Name = "pnlController"
        Me.pnlController.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlController.Size = New System.Drawing.Size(150, 514)
        Me.pnlController.TabIndex = 39
        '
        'btnReload
        '
        Me.btnReload.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnReload.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnReload.ColorStyle = ctrl.btn.ButtonStyle.Blue
        Me.btnReload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReload.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReload.ForeColor = System.Drawing.Color.White
        Me.btnReload.Image = My.Resources.update_16
        Me.btnReload.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReload.Location = New System.Drawing.Point(6, 9)
        Me.btnReload.Name = "btnReload"
        Me.btnReload.ShowBottomBorder = False
        Me.btnReload.ShowTopBorder = False
        Me.btnReload.Size = New System.Drawing.Size(136, 32)
        Me.btnReload.TabIndex = 9
        Me.btnReload.Text = "Reload"
        Me.btnReload.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReload.TextPadding = 8
        '
        'frmFBSupportDashboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(836, 514)
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.pnlDivider)
        Me.Controls.Add(Me.pblButton)
        Me.Controls.Add(Me.pnlController)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFBSupportDashboard"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "0"
        Me.pblButton.ResumeLayout(False)
        Me.pnlBody.ResumeLayout(False)
        Me.pnlBody.PerformLayout()
        Me.pnlWB.ResumeLayout(False)
        Me.pnlToolBox.ResumeLayout(False)
        Me.pnlToolBox.PerformLayout()
        Me.pnlFormTitle.ResumeLayout(False)
        Me.pnlFormTitle.PerformLayout()
        Me.pnlController.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlDivider As System.Windows.Forms.Panel
    Friend WithEvents pblButton As System.Windows.Forms.Panel
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents pnlWB As System.Windows.Forms.Panel
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
    Friend WithEvents btnLog As ctrl.btn
    Friend WithEvents btnSuggestion As ctrl.btn
    Friend WithEvents btnReportBug As ctrl.btn
    Friend WithEvents btnPostCount As ctrl.btn
    Friend WithEvents btnFBSupportDashboard As ctrl.btn
    Friend WithEvents btnUser As ctrl.btn
    Friend WithEvents btnSetting As ctrl.btn
    Friend WithEvents btnAbout As ctrl.btn
    Friend WithEvents pnlToolBox As System.Windows.Forms.Panel
    Friend WithEvents pnlFormTitle As System.Windows.Forms.Panel
    Friend WithEvents lblFormTitle As System.Windows.Forms.Label
    Friend WithEvents prg As ctrl.prg
    Friend WithEvents noti As ctrl.noti
    Friend WithEvents pnlController As System.Windows.Forms.Panel
    Friend WithEvents btnReload As ctrl.btn
    Friend WithEvents btnPlugin As ctrl.btn
End Class
