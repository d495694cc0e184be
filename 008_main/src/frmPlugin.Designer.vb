<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPlugin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPlugin))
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
        Me.list = New System.Windows.Forms.FlowLayoutPanel()
        Me.noti = New ctrl.noti()
        Me.pblButton.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.SuspendLayout()
        '
        'pblButton
        '
        Me.pblButton.AutoScroll = True
        Me.pblButton.BackColor = System.Drawing.Color.WhiteSmoke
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
        Me.pblButton.TabIndex = 10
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
        Me.btnLog.TabIndex = 26
        Me.btnLog.Text = "Event Log"
        Me.btnLog.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLog.TextPadding = 8
        '
        'btnPlugin
        '
        Me.btnPlugin.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnPlugin.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnPlugin.ColorStyle = ctrl.btn.ButtonStyle.Dark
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
        Me.btnSuggestion.TabIndex = 25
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
        Me.btnReportBug.TabIndex = 24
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
        Me.btnPostCount.TabIndex = 23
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
        Me.btnFBSupportDashboard.TabIndex = 22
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
        Me.btnUser.TabIndex = 21
        Me.btnUser.Text = "User"
        Me.btnUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUser.TextPadding = 8
        '
        'btnSetting
        '
        Me.btnSetting.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnSetting.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSetting.ColorStyle = ctrl.btn.ButtonStyle.Light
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
        Me.pnlDivider.TabIndex = 12
        '
        'pnlBody
        '
        Me.pnlBody.Controls.Add(Me.list)
        Me.pnlBody.Controls.Add(Me.noti)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(173, 0)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlBody.Size = New System.Drawing.Size(679, 553)
        Me.pnlBody.TabIndex = 13
        '
        'list
        '
        Me.list.AutoScroll = True
        Me.list.Dock = System.Windows.Forms.DockStyle.Fill
        Me.list.Location = New System.Drawing.Point(10, 10)
        Me.list.Name = "list"
        Me.list.Size = New System.Drawing.Size(659, 473)
        Me.list.TabIndex = 1
        '
        'noti
        '
        Me.noti.Animation = True
        Me.noti.AnimationSpeed = 5
        Me.noti.AutoClose = 0
        Me.noti.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.noti.BackColor = System.Drawing.Color.Transparent
        Me.noti.ColorStyle = ctrl.noti.ColorStyleType.Normal
        Me.noti.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.noti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noti.Icon = Nothing
        Me.noti.Location = New System.Drawing.Point(10, 483)
        Me.noti.Message = "Mouse hover on plugin to view more information about that plugin here."
        Me.noti.MinimumSize = New System.Drawing.Size(300, 0)
        Me.noti.Name = "noti"
        Me.noti.OpenHeight = 60
        Me.noti.ShowClose = False
        Me.noti.Size = New System.Drawing.Size(659, 60)
        Me.noti.TabIndex = 2
        Me.noti.Title = "Tips"
        '
        'frmPlugin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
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
        Me.Name = "frmPlugin"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.pblButton.ResumeLayout(False)
        Me.pnlBody.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pblButton As System.Windows.Forms.Panel
    Friend WithEvents btnLog As ctrl.btn
    Friend WithEvents btnPlugin As ctrl.btn
    Friend WithEvents btnSuggestion As ctrl.btn
    Friend WithEvents btnReportBug As ctrl.btn
    Friend WithEvents btnPostCount As ctrl.btn
    Friend WithEvents btnFBSupportDashboard As ctrl.btn
    Friend WithEvents btnUser As ctrl.btn
    Friend WithEvents btnSetting As ctrl.btn
    Friend WithEvents btnAbout As ctrl.btn
    Friend WithEvents pnlDivider As System.Windows.Forms.Panel
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents list As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents noti As ctrl.noti
End Class
