<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.pnlTitle = New System.Windows.Forms.Panel()
        Me.pnlTitleButton = New System.Windows.Forms.Panel()
        Me.btnTitleButtonUser = New ctrl.btn()
        Me.btnTitleButtonMin = New ctrl.btn()
        Me.btnTitleButtonMax = New ctrl.btn()
        Me.btnTitleBtnClose = New ctrl.btn()
        Me.pnlTitleCaption = New System.Windows.Forms.Panel()
        Me.btnTitleCaptionIcon = New ctrl.btn()
        Me.btnYouTube = New ctrl.btn()
        Me.btnFacebook = New ctrl.btn()
        Me.lblTitleCaptionText = New System.Windows.Forms.Label()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.noti = New ctrl.noti()
        Me.lblTopVersion = New System.Windows.Forms.Label()
        Me.lblTopTitle = New System.Windows.Forms.Label()
        Me.pnlTopIcon = New System.Windows.Forms.Panel()
        Me.pnlLeft = New System.Windows.Forms.Panel()
        Me.btnSetting = New ctrl.btn()
        Me.btnTarget = New ctrl.btn()
        Me.btnAds = New ctrl.btn()
        Me.btnSchedule = New ctrl.btn()
        Me.btnHistory = New ctrl.btn()
        Me.btnReport = New ctrl.btn()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.lblExpDate = New System.Windows.Forms.LinkLabel()
        Me.pnlResizer = New System.Windows.Forms.Panel()
        Me.lblBottomCheckUpdate = New System.Windows.Forms.LinkLabel()
        Me.pnlBorderRight = New System.Windows.Forms.Panel()
        Me.pnlBorderLeft = New System.Windows.Forms.Panel()
        Me.pnlBorderBottom = New System.Windows.Forms.Panel()
        Me.pnlBorderTop = New System.Windows.Forms.Panel()
        Me.pnlWBContainer = New System.Windows.Forms.Panel()
        Me.pnlWB = New System.Windows.Forms.Panel()
        Me.wb = New System.Windows.Forms.WebBrowser()
        Me.pnlTitle.SuspendLayout()
        Me.pnlTitleButton.SuspendLayout()
        Me.pnlTitleCaption.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        Me.pnlLeft.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.pnlWBContainer.SuspendLayout()
        Me.pnlWB.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTitle
        '
        Me.pnlTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlTitle.Controls.Add(Me.pnlTitleButton)
        Me.pnlTitle.Controls.Add(Me.pnlTitleCaption)
        Me.pnlTitle.Controls.Add(Me.lblTitleCaptionText)
        Me.pnlTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTitle.Location = New System.Drawing.Point(1, 1)
        Me.pnlTitle.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTitle.Name = "pnlTitle"
        Me.pnlTitle.Size = New System.Drawing.Size(1022, 31)
        Me.pnlTitle.TabIndex = 1
        '
        'pnlTitleButton
        '
        Me.pnlTitleButton.AutoSize = True
        Me.pnlTitleButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlTitleButton.Controls.Add(Me.btnTitleButtonUser)
        Me.pnlTitleButton.Controls.Add(Me.btnTitleButtonMin)
        Me.pnlTitleButton.Controls.Add(Me.btnTitleButtonMax)
        Me.pnlTitleButton.Controls.Add(Me.btnTitleBtnClose)
        Me.pnlTitleButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlTitleButton.Location = New System.Drawing.Point(837, 0)
        Me.pnlTitleButton.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTitleButton.Name = "pnlTitleButton"
        Me.pnlTitleButton.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.pnlTitleButton.Size = New System.Drawing.Size(185, 31)
        Me.pnlTitleButton.TabIndex = 4
        '
        'btnTitleButtonUser
        '
        Me.btnTitleButtonUser.AutoSize = True
        Me.btnTitleButtonUser.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnTitleButtonUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnTitleButtonUser.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnTitleButtonUser.ColorStyle = ctrl.btn.ButtonStyle.Gray
        Me.btnTitleButtonUser.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTitleButtonUser.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnTitleButtonUser.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTitleButtonUser.ForeColor = System.Drawing.Color.Black
        Me.btnTitleButtonUser.Image = My.Resources.key_solid
        Me.btnTitleButtonUser.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTitleButtonUser.Location = New System.Drawing.Point(0, 0)
        Me.btnTitleButtonUser.Name = "btnTitleButtonUser"
        Me.btnTitleButtonUser.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnTitleButtonUser.ShowBottomBorder = False
        Me.btnTitleButtonUser.ShowTopBorder = False
        Me.btnTitleButtonUser.Size = New System.Drawing.Size(70, 31)
        Me.btnTitleButtonUser.TabIndex = 17
        Me.btnTitleButtonUser.Text = "Login"
        Me.btnTitleButtonUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTitleButtonUser.TextPadding = 8
        '
        'btnTitleButtonMin
        '
        Me.btnTitleButtonMin.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnTitleButtonMin.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnTitleButtonMin.ColorStyle = ctrl.btn.ButtonStyle.Gray
        Me.btnTitleButtonMin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTitleButtonMin.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnTitleButtonMin.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTitleButtonMin.ForeColor = System.Drawing.Color.Black
        Me.btnTitleButtonMin.Image = My.Resources.min
        Me.btnTitleButtonMin.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnTitleButtonMin.Location = New System.Drawing.Point(70, 0)
        Me.btnTitleButtonMin.Name = "btnTitleButtonMin"
        Me.btnTitleButtonMin.ShowBottomBorder = False
        Me.btnTitleButtonMin.ShowTopBorder = False
        Me.btnTitleButtonMin.Size = New System.Drawing.Size(35, 31)
        Me.btnTitleButtonMin.TabIndex = 15
        Me.btnTitleButtonMin.Text = Nothing
        Me.btnTitleButtonMin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnTitleButtonMin.TextPadding = 8
        '
        'btnTitleButtonMax
        '
        Me.btnTitleButtonMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnTitleButtonMax.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnTitleButtonMax.ColorStyle = ctrl.btn.ButtonStyle.Gray
        Me.btnTitleButtonMax.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTitleButtonMax.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnTitleButtonMax.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTitleButtonMax.ForeColor = System.Drawing.Color.Black
        Me.btnTitleButtonMax.Image = My.Resources.max
        Me.btnTitleButtonMax.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnTitleButtonMax.Location = New System.Drawing.Point(105, 0)
        Me.btnTitleButtonMax.Name = "btnTitleButtonMax"
        Me.btnTitleButtonMax.ShowBottomBorder = False
        Me.btnTitleButtonMax.ShowTopBorder = False
        Me.btnTitleButtonMax.Size = New System.Drawing.Size(35, 31)
        Me.btnTitleButtonMax.TabIndex = 14
        Me.btnTitleButtonMax.Text = Nothing
        Me.btnTitleButtonMax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnTitleButtonMax.TextPadding = 8
        '
        'btnTitleBtnClose
        '
        Me.btnTitleBtnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnTitleBtnClose.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnTitleBtnClose.ColorStyle = ctrl.btn.ButtonStyle.Small_Gradient_Theme_Red
        Me.btnTitleBtnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTitleBtnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnTitleBtnClose.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTitleBtnClose.ForeColor = System.Drawing.Color.White
        Me.btnTitleBtnClose.Image = My.Resources.close_gray
        Me.btnTitleBtnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnTitleBtnClose.Location = New System.Drawing.Point(140, 0)
        Me.btnTitleBtnClose.Name = "btnTitleBtnClose"
        Me.btnTitleBtnClose.ShowBottomBorder = False
        Me.btnTitleBtnClose.ShowTopBorder = False
        Me.btnTitleBtnClose.Size = New System.Drawing.Size(35, 31)
        Me.btnTitleBtnClose.TabIndex = 4
        Me.btnTitleBtnClose.Text = Nothing
        Me.btnTitleBtnClose.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTitleBtnClose.TextPadding = 8
        '
        'pnlTitleCaption
        '
        Me.pnlTitleCaption.AutoSize = True
        Me.pnlTitleCaption.Controls.Add(Me.btnTitleCaptionIcon)
        Me.pnlTitleCaption.Controls.Add(Me.btnYouTube)
        Me.pnlTitleCaption.Controls.Add(Me.btnFacebook)
        Me.pnlTitleCaption.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlTitleCaption.Location = New System.Drawing.Point(0, 0)
        Me.pnlTitleCaption.Name = "pnlTitleCaption"
        Me.pnlTitleCaption.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.pnlTitleCaption.Size = New System.Drawing.Size(115, 31)
        Me.pnlTitleCaption.TabIndex = 6
        '
        'btnTitleCaptionIcon
        '
        Me.btnTitleCaptionIcon.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnTitleCaptionIcon.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnTitleCaptionIcon.ColorStyle = ctrl.btn.ButtonStyle.Gray
        Me.btnTitleCaptionIcon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTitleCaptionIcon.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnTitleCaptionIcon.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTitleCaptionIcon.ForeColor = System.Drawing.Color.Black
        Me.btnTitleCaptionIcon.Image = My.Resources.icon24
        Me.btnTitleCaptionIcon.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnTitleCaptionIcon.Location = New System.Drawing.Point(10, 0)
        Me.btnTitleCaptionIcon.Name = "btnTitleCaptionIcon"
        Me.btnTitleCaptionIcon.ShowBottomBorder = False
        Me.btnTitleCaptionIcon.ShowTopBorder = False
        Me.btnTitleCaptionIcon.Size = New System.Drawing.Size(35, 31)
        Me.btnTitleCaptionIcon.TabIndex = 16
        Me.btnTitleCaptionIcon.Text = Nothing
        Me.btnTitleCaptionIcon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnTitleCaptionIcon.TextPadding = 8
        '
        'btnYouTube
        '
        Me.btnYouTube.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnYouTube.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnYouTube.ColorStyle = ctrl.btn.ButtonStyle.Gray
        Me.btnYouTube.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnYouTube.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnYouTube.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnYouTube.ForeColor = System.Drawing.Color.Black
        Me.btnYouTube.Image = My.Resources.youtube1
        Me.btnYouTube.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnYouTube.Location = New System.Drawing.Point(45, 0)
        Me.btnYouTube.Name = "btnYouTube"
        Me.btnYouTube.ShowBottomBorder = False
        Me.btnYouTube.ShowTopBorder = False
        Me.btnYouTube.Size = New System.Drawing.Size(35, 31)
        Me.btnYouTube.TabIndex = 25
        Me.btnYouTube.Text = Nothing
        Me.btnYouTube.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnYouTube.TextPadding = 8
        '
        'btnFacebook
        '
        Me.btnFacebook.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnFacebook.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnFacebook.ColorStyle = ctrl.btn.ButtonStyle.Gray
        Me.btnFacebook.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFacebook.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnFacebook.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFacebook.ForeColor = System.Drawing.Color.Black
        Me.btnFacebook.Image = My.Resources.facebook1
        Me.btnFacebook.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnFacebook.Location = New System.Drawing.Point(80, 0)
        Me.btnFacebook.Name = "btnFacebook"
        Me.btnFacebook.ShowBottomBorder = False
        Me.btnFacebook.ShowTopBorder = False
        Me.btnFacebook.Size = New System.Drawing.Size(35, 31)
        Me.btnFacebook.TabIndex = 24
        Me.btnFacebook.Text = Nothing
        Me.btnFacebook.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnFacebook.TextPadding = 8
        '
        'lblTitleCaptionText
        '
        Me.lblTitleCaptionText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitleCaptionText.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitleCaptionText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblTitleCaptionText.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitleCaptionText.Location = New System.Drawing.Point(0, 0)
        Me.lblTitleCaptionText.Name = "lblTitleCaptionText"
        Me.lblTitleCaptionText.Size = New System.Drawing.Size(1022, 31)
        Me.lblTitleCaptionText.TabIndex = 7
        Me.lblTitleCaptionText.Text = "AutoPost"
        Me.lblTitleCaptionText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlTop.Controls.Add(Me.noti)
        Me.pnlTop.Controls.Add(Me.lblTopVersion)
        Me.pnlTop.Controls.Add(Me.lblTopTitle)
        Me.pnlTop.Controls.Add(Me.pnlTopIcon)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(1, 32)
        Me.pnlTop.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1022, 64)
        Me.pnlTop.TabIndex = 2
        '
        'noti
        '
        Me.noti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.noti.Animation = True
        Me.noti.AnimationSpeed = 5
        Me.noti.AutoClose = 0
        Me.noti.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.noti.BackColor = System.Drawing.Color.Transparent
        Me.noti.ColorStyle = ctrl.noti.ColorStyleType.Style_5_Gradient
        Me.noti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noti.Icon = Nothing
        Me.noti.Location = New System.Drawing.Point(722, 0)
        Me.noti.Message = "Message"
        Me.noti.MinimumSize = New System.Drawing.Size(300, 0)
        Me.noti.Name = "noti"
        Me.noti.OpenHeight = 64
        Me.noti.Padding = New System.Windows.Forms.Padding(5, 5, 10, 5)
        Me.noti.ShowClose = True
        Me.noti.Size = New System.Drawing.Size(300, 64)
        Me.noti.TabIndex = 7
        Me.noti.Title = "Title"
        Me.noti.Visible = False
        '
        'lblTopVersion
        '
        Me.lblTopVersion.AutoSize = True
        Me.lblTopVersion.ForeColor = System.Drawing.Color.DarkGray
        Me.lblTopVersion.Location = New System.Drawing.Point(123, 36)
        Me.lblTopVersion.Name = "lblTopVersion"
        Me.lblTopVersion.Size = New System.Drawing.Size(80, 13)
        Me.lblTopVersion.TabIndex = 6
        Me.lblTopVersion.Text = "version 7.0.0.0"
        Me.lblTopVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTopTitle
        '
        Me.lblTopTitle.AutoSize = True
        Me.lblTopTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTopTitle.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTopTitle.Location = New System.Drawing.Point(122, 16)
        Me.lblTopTitle.Name = "lblTopTitle"
        Me.lblTopTitle.Size = New System.Drawing.Size(80, 21)
        Me.lblTopTitle.TabIndex = 5
        Me.lblTopTitle.Text = "AutoPost"
        '
        'pnlTopIcon
        '
        Me.pnlTopIcon.BackgroundImage = My.Resources.plane_white
        Me.pnlTopIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlTopIcon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlTopIcon.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlTopIcon.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopIcon.Name = "pnlTopIcon"
        Me.pnlTopIcon.Size = New System.Drawing.Size(105, 64)
        Me.pnlTopIcon.TabIndex = 4
        '
        'pnlLeft
        '
        Me.pnlLeft.AutoScroll = True
        Me.pnlLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.pnlLeft.Controls.Add(Me.btnSetting)
        Me.pnlLeft.Controls.Add(Me.btnTarget)
        Me.pnlLeft.Controls.Add(Me.btnAds)
        Me.pnlLeft.Controls.Add(Me.btnSchedule)
        Me.pnlLeft.Controls.Add(Me.btnHistory)
        Me.pnlLeft.Controls.Add(Me.btnReport)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(1, 96)
        Me.pnlLeft.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(105, 571)
        Me.pnlLeft.TabIndex = 3
        '
        'btnSetting
        '
        Me.btnSetting.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.btnSetting.ButtonPadding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.btnSetting.ColorStyle = ctrl.btn.ButtonStyle.Small_Gradient_Theme_Dark
        Me.btnSetting.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSetting.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnSetting.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetting.ForeColor = System.Drawing.Color.White
        Me.btnSetting.Image = My.Resources.cog
        Me.btnSetting.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSetting.Location = New System.Drawing.Point(0, 410)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.ShowBottomBorder = True
        Me.btnSetting.ShowTopBorder = False
        Me.btnSetting.Size = New System.Drawing.Size(105, 82)
        Me.btnSetting.TabIndex = 17
        Me.btnSetting.Text = "Setting"
        Me.btnSetting.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSetting.TextPadding = 4
        '
        'btnTarget
        '
        Me.btnTarget.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.btnTarget.ButtonPadding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.btnTarget.ColorStyle = ctrl.btn.ButtonStyle.Small_Gradient_Theme_Dark
        Me.btnTarget.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTarget.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnTarget.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTarget.ForeColor = System.Drawing.Color.White
        Me.btnTarget.Image = My.Resources.book_addresses
        Me.btnTarget.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnTarget.Location = New System.Drawing.Point(0, 328)
        Me.btnTarget.Name = "btnTarget"
        Me.btnTarget.ShowBottomBorder = True
        Me.btnTarget.ShowTopBorder = False
        Me.btnTarget.Size = New System.Drawing.Size(105, 82)
        Me.btnTarget.TabIndex = 16
        Me.btnTarget.Text = "Target"
        Me.btnTarget.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnTarget.TextPadding = 4
        '
        'btnAds
        '
        Me.btnAds.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.btnAds.ButtonPadding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.btnAds.ColorStyle = ctrl.btn.ButtonStyle.Small_Gradient_Theme_Dark
        Me.btnAds.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAds.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnAds.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAds.ForeColor = System.Drawing.Color.White
        Me.btnAds.Image = My.Resources.newspaper
        Me.btnAds.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAds.Location = New System.Drawing.Point(0, 246)
        Me.btnAds.Name = "btnAds"
        Me.btnAds.ShowBottomBorder = True
        Me.btnAds.ShowTopBorder = False
        Me.btnAds.Size = New System.Drawing.Size(105, 82)
        Me.btnAds.TabIndex = 15
        Me.btnAds.Text = "Ads"
        Me.btnAds.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAds.TextPadding = 4
        '
        'btnSchedule
        '
        Me.btnSchedule.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.btnSchedule.ButtonPadding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.btnSchedule.ColorStyle = ctrl.btn.ButtonStyle.Small_Gradient_Theme_Dark
        Me.btnSchedule.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSchedule.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnSchedule.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSchedule.ForeColor = System.Drawing.Color.White
        Me.btnSchedule.Image = My.Resources.date_large
        Me.btnSchedule.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSchedule.Location = New System.Drawing.Point(0, 164)
        Me.btnSchedule.Name = "btnSchedule"
        Me.btnSchedule.ShowBottomBorder = True
        Me.btnSchedule.ShowTopBorder = False
        Me.btnSchedule.Size = New System.Drawing.Size(105, 82)
        Me.btnSchedule.TabIndex = 14
        Me.btnSchedule.Text = "Schedule"
        Me.btnSchedule.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSchedule.TextPadding = 4
        '
        'btnHistory
        '
        Me.btnHistory.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.btnHistory.ButtonPadding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.btnHistory.ColorStyle = ctrl.btn.ButtonStyle.Small_Gradient_Theme_Dark
        Me.btnHistory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHistory.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnHistory.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHistory.ForeColor = System.Drawing.Color.White
        Me.btnHistory.Image = My.Resources.clock_history_frame
        Me.btnHistory.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnHistory.Location = New System.Drawing.Point(0, 82)
        Me.btnHistory.Name = "btnHistory"
        Me.btnHistory.ShowBottomBorder = True
        Me.btnHistory.ShowTopBorder = False
        Me.btnHistory.Size = New System.Drawing.Size(105, 82)
        Me.btnHistory.TabIndex = 12
        Me.btnHistory.Text = "History"
        Me.btnHistory.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnHistory.TextPadding = 4
        '
        'btnReport
        '
        Me.btnReport.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.btnReport.ButtonPadding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.btnReport.ColorStyle = ctrl.btn.ButtonStyle.Small_Gradient_Theme_Dark
        Me.btnReport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReport.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnReport.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReport.ForeColor = System.Drawing.Color.White
        Me.btnReport.Image = My.Resources.report
        Me.btnReport.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnReport.Location = New System.Drawing.Point(0, 0)
        Me.btnReport.Name = "btnReport"
        Me.btnReport.ShowBottomBorder = True
        Me.btnReport.ShowTopBorder = False
        Me.btnReport.Size = New System.Drawing.Size(105, 82)
        Me.btnReport.TabIndex = 13
        Me.btnReport.Text = "Report"
        Me.btnReport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnReport.TextPadding = 4
        '
        'pnlBottom
        '
        Me.pnlBottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlBottom.Controls.Add(Me.lblExpDate)
        Me.pnlBottom.Controls.Add(Me.pnlResizer)
        Me.pnlBottom.Controls.Add(Me.lblBottomCheckUpdate)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(106, 624)
        Me.pnlBottom.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(917, 43)
        Me.pnlBottom.TabIndex = 5
        '
        'lblExpDate
        '
        Me.lblExpDate.ActiveLinkColor = System.Drawing.Color.White
        Me.lblExpDate.AutoSize = True
        Me.lblExpDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblExpDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblExpDate.Image = My.Resources.check_16
        Me.lblExpDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblExpDate.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblExpDate.LinkColor = System.Drawing.Color.White
        Me.lblExpDate.Location = New System.Drawing.Point(657, 0)
        Me.lblExpDate.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblExpDate.Name = "lblExpDate"
        Me.lblExpDate.Padding = New System.Windows.Forms.Padding(25, 15, 10, 15)
        Me.lblExpDate.Size = New System.Drawing.Size(129, 43)
        Me.lblExpDate.TabIndex = 3
        Me.lblExpDate.TabStop = True
        Me.lblExpDate.Tag = ""
        Me.lblExpDate.Text = "Exp Date : 12-Jan"
        Me.lblExpDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblExpDate.Visible = False
        '
        'pnlResizer
        '
        Me.pnlResizer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlResizer.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlResizer.BackgroundImage = My.Resources.resize
        Me.pnlResizer.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.pnlResizer.Location = New System.Drawing.Point(901, 27)
        Me.pnlResizer.Name = "pnlResizer"
        Me.pnlResizer.Size = New System.Drawing.Size(16, 16)
        Me.pnlResizer.TabIndex = 2
        Me.pnlResizer.Visible = False
        '
        'lblBottomCheckUpdate
        '
        Me.lblBottomCheckUpdate.ActiveLinkColor = System.Drawing.Color.White
        Me.lblBottomCheckUpdate.AutoSize = True
        Me.lblBottomCheckUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBottomCheckUpdate.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblBottomCheckUpdate.Image = My.Resources.update_16
        Me.lblBottomCheckUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBottomCheckUpdate.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblBottomCheckUpdate.LinkColor = System.Drawing.Color.White
        Me.lblBottomCheckUpdate.Location = New System.Drawing.Point(786, 0)
        Me.lblBottomCheckUpdate.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblBottomCheckUpdate.Name = "lblBottomCheckUpdate"
        Me.lblBottomCheckUpdate.Padding = New System.Windows.Forms.Padding(25, 15, 10, 15)
        Me.lblBottomCheckUpdate.Size = New System.Drawing.Size(131, 43)
        Me.lblBottomCheckUpdate.TabIndex = 1
        Me.lblBottomCheckUpdate.TabStop = True
        Me.lblBottomCheckUpdate.Tag = ""
        Me.lblBottomCheckUpdate.Text = "Check for update"
        Me.lblBottomCheckUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlBorderRight
        '
        Me.pnlBorderRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlBorderRight.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnlBorderRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlBorderRight.Location = New System.Drawing.Point(1023, 1)
        Me.pnlBorderRight.Name = "pnlBorderRight"
        Me.pnlBorderRight.Size = New System.Drawing.Size(1, 666)
        Me.pnlBorderRight.TabIndex = 7
        Me.pnlBorderRight.Visible = False
        '
        'pnlBorderLeft
        '
        Me.pnlBorderLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlBorderLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlBorderLeft.Location = New System.Drawing.Point(0, 1)
        Me.pnlBorderLeft.Name = "pnlBorderLeft"
        Me.pnlBorderLeft.Size = New System.Drawing.Size(1, 666)
        Me.pnlBorderLeft.TabIndex = 8
        Me.pnlBorderLeft.Visible = False
        '
        'pnlBorderBottom
        '
        Me.pnlBorderBottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlBorderBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBorderBottom.Location = New System.Drawing.Point(0, 667)
        Me.pnlBorderBottom.Name = "pnlBorderBottom"
        Me.pnlBorderBottom.Size = New System.Drawing.Size(1024, 1)
        Me.pnlBorderBottom.TabIndex = 9
        Me.pnlBorderBottom.Visible = False
        '
        'pnlBorderTop
        '
        Me.pnlBorderTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlBorderTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBorderTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlBorderTop.Name = "pnlBorderTop"
        Me.pnlBorderTop.Size = New System.Drawing.Size(1024, 1)
        Me.pnlBorderTop.TabIndex = 10
        Me.pnlBorderTop.Visible = False
        '
        'pnlWBContainer
        '
        Me.pnlWBContainer.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlWBContainer.Controls.Add(Me.pnlWB)
        Me.pnlWBContainer.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlWBContainer.Location = New System.Drawing.Point(723, 96)
        Me.pnlWBContainer.Name = "pnlWBContainer"
        Me.pnlWBContainer.Padding = New System.Windows.Forms.Padding(5, 0, 10, 0)
        Me.pnlWBContainer.Size = New System.Drawing.Size(300, 528)
        Me.pnlWBContainer.TabIndex = 12
        Me.pnlWBContainer.Visible = False
        '
        'pnlWB
        '
        Me.pnlWB.BackColor = System.Drawing.SystemColors.ControlDark
        Me.pnlWB.Controls.Add(Me.wb)
        Me.pnlWB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlWB.Location = New System.Drawing.Point(5, 0)
        Me.pnlWB.Name = "pnlWB"
        Me.pnlWB.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlWB.Size = New System.Drawing.Size(285, 528)
        Me.pnlWB.TabIndex = 1
        '
        'wb
        '
        Me.wb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wb.Location = New System.Drawing.Point(1, 1)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.ScriptErrorsSuppressed = True
        Me.wb.ScrollBarsEnabled = False
        Me.wb.Size = New System.Drawing.Size(283, 526)
        Me.wb.TabIndex = 0
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 668)
        Me.Controls.Add(Me.pnlWBContainer)
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.pnlLeft)
        Me.Controls.Add(Me.pnlTop)
        Me.Controls.Add(Me.pnlTitle)
        Me.Controls.Add(Me.pnlBorderRight)
        Me.Controls.Add(Me.pnlBorderLeft)
        Me.Controls.Add(Me.pnlBorderBottom)
        Me.Controls.Add(Me.pnlBorderTop)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MinimumSize = New System.Drawing.Size(1022, 668)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AutoPost"
        Me.pnlTitle.ResumeLayout(False)
        Me.pnlTitle.PerformLayout()
        Me.pnlTitleButton.ResumeLayout(False)
        Me.pnlTitleButton.PerformLayout()
        Me.pnlTitleCaption.ResumeLayout(False)
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        Me.pnlLeft.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.pnlBottom.PerformLayout()
        Me.pnlWBContainer.ResumeLayout(False)
        Me.pnlWB.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTitle As System.Windows.Forms.Panel
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents pnlLeft As System.Windows.Forms.Panel
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents lblTopTitle As System.Windows.Forms.Label
    Friend WithEvents lblTopVersion As System.Windows.Forms.Label
    Friend WithEvents pnlTitleButton As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderRight As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderLeft As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderBottom As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderTop As System.Windows.Forms.Panel
    Friend WithEvents lblBottomCheckUpdate As System.Windows.Forms.LinkLabel
    Friend WithEvents pnlTopIcon As System.Windows.Forms.Panel
    Friend WithEvents pnlTitleCaption As System.Windows.Forms.Panel
    Friend WithEvents lblTitleCaptionText As Label
    Friend WithEvents pnlResizer As Panel
    Friend WithEvents pnlWBContainer As Panel
    Friend WithEvents pnlWB As Panel
    Friend WithEvents wb As WebBrowser
    Public WithEvents btnSetting As ctrl.btn
    Public WithEvents btnTarget As ctrl.btn
    Public WithEvents btnAds As ctrl.btn
    Public WithEvents btnSchedule As ctrl.btn
    Public WithEvents btnHistory As ctrl.btn
    Public WithEvents btnReport As ctrl.btn
    Friend WithEvents btnTitleBtnClose As ctrl.btn
    Friend WithEvents btnTitleButtonMin As ctrl.btn
    Friend WithEvents btnTitleButtonMax As ctrl.btn
    Friend WithEvents btnTitleButtonUser As ctrl.btn
    Friend WithEvents btnTitleCaptionIcon As ctrl.btn
    Friend WithEvents noti As ctrl.noti
    Friend WithEvents btnYouTube As ctrl.btn
    Friend WithEvents btnFacebook As ctrl.btn
    Friend WithEvents lblExpDate As LinkLabel
End Class
