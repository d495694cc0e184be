<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHistory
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHistory))
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.lv = New System.Windows.Forms.ListView()
        Me.lvPostHistory_Check = New System.Windows.Forms.ColumnHeader()
        Me.lvPostHistory_Date = New System.Windows.Forms.ColumnHeader()
        Me.lvPostHistory_Schedule = New System.Windows.Forms.ColumnHeader()
        Me.lvPostHistory_Ads = New System.Windows.Forms.ColumnHeader()
        Me.lvPostHistory_Target = New System.Windows.Forms.ColumnHeader()
        Me.lvPostHistory_LastBump = New System.Windows.Forms.ColumnHeader()
        Me.lvPostHistory_TotalBump = New System.Windows.Forms.ColumnHeader()
        Me.il = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlToolBox = New System.Windows.Forms.Panel()
        Me.pnlFormTitle = New System.Windows.Forms.Panel()
        Me.chkSelectAll = New System.Windows.Forms.CheckBox()
        Me.lblFormTitle = New System.Windows.Forms.Label()
        Me.prg = New ctrl.prg()
        Me.noti = New ctrl.noti()
        Me.pnlWork = New System.Windows.Forms.Panel()
        Me.pnlWorkBody = New System.Windows.Forms.Panel()
        Me.pnlWorking_Next = New System.Windows.Forms.Panel()
        Me.prgNext = New System.Windows.Forms.ProgressBar()
        Me.lblNext = New System.Windows.Forms.Label()
        Me.pnlWorking_All = New System.Windows.Forms.Panel()
        Me.prgAll = New System.Windows.Forms.ProgressBar()
        Me.lblAll = New System.Windows.Forms.Label()
        Me.pnlLoading = New System.Windows.Forms.Panel()
        Me.lblLoadingCaption = New System.Windows.Forms.Label()
        Me.pnlLoadingIcon = New System.Windows.Forms.Panel()
        Me.picLoading = New System.Windows.Forms.PictureBox()
        Me.pnlWorkAction = New System.Windows.Forms.Panel()
        Me.btnStop = New ctrl.btn()
        Me.pnlWBPreview = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.wbWorkAUTH = New System.Windows.Forms.WebBrowser()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.wbWork = New System.Windows.Forms.WebBrowser()
        Me.ploadingicon_preview = New System.Windows.Forms.Panel()
        Me.ploading_preview = New System.Windows.Forms.PictureBox()
        Me.pnlWBPreviewBack = New System.Windows.Forms.Panel()
        Me.wbPreview = New System.Windows.Forms.WebBrowser()
        Me.pnlWBContainer = New System.Windows.Forms.Panel()
        Me.pnlWB = New System.Windows.Forms.Panel()
        Me.wbPreviewAUTH = New System.Windows.Forms.WebBrowser()
        Me.pnlDivider = New System.Windows.Forms.Panel()
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.btnDelete = New ctrl.btn()
        Me.btnBump = New ctrl.btn()
        Me.btnUnmonitor = New ctrl.btn()
        Me.btnOpenLink = New ctrl.btn()
        Me.btnPreview = New ctrl.btn()
        Me.btnRefresh = New ctrl.btn()
        Me.wtch = New System.IO.FileSystemWatcher()
        Me.pnlBody.SuspendLayout()
        Me.pnlToolBox.SuspendLayout()
        Me.pnlFormTitle.SuspendLayout()
        Me.pnlWork.SuspendLayout()
        Me.pnlWorkBody.SuspendLayout()
        Me.pnlWorking_Next.SuspendLayout()
        Me.pnlWorking_All.SuspendLayout()
        Me.pnlLoading.SuspendLayout()
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWorkAction.SuspendLayout()
        Me.pnlWBPreview.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.ploading_preview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWBPreviewBack.SuspendLayout()
        Me.pnlWBContainer.SuspendLayout()
        Me.pnlWB.SuspendLayout()
        Me.pnlButton.SuspendLayout()
        CType(Me.wtch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBody
        '
        Me.pnlBody.BackColor = System.Drawing.SystemColors.Control
        Me.pnlBody.Controls.Add(Me.lv)
        Me.pnlBody.Controls.Add(Me.pnlToolBox)
        Me.pnlBody.Controls.Add(Me.pnlWork)
        Me.pnlBody.Controls.Add(Me.pnlWBPreview)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(173, 0)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlBody.Size = New System.Drawing.Size(679, 553)
        Me.pnlBody.TabIndex = 6
        '
        'lv
        '
        Me.lv.CheckBoxes = True
        Me.lv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvPostHistory_Check, Me.lvPostHistory_Date, Me.lvPostHistory_Schedule, Me.lvPostHistory_Ads, Me.lvPostHistory_Target, Me.lvPostHistory_LastBump, Me.lvPostHistory_TotalBump})
        Me.lv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv.FullRowSelect = True
        Me.lv.GridLines = True
        Me.lv.HideSelection = False
        Me.lv.Location = New System.Drawing.Point(10, 120)
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(332, 339)
        Me.lv.SmallImageList = Me.il
        Me.lv.TabIndex = 1
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'lvPostHistory_Check
        '
        Me.lvPostHistory_Check.Text = ""
        Me.lvPostHistory_Check.Width = 40
        '
        'lvPostHistory_Date
        '
        Me.lvPostHistory_Date.Text = "Date"
        Me.lvPostHistory_Date.Width = 100
        '
        'lvPostHistory_Schedule
        '
        Me.lvPostHistory_Schedule.Text = "Schedule"
        '
        'lvPostHistory_Ads
        '
        Me.lvPostHistory_Ads.Text = "Ads"
        Me.lvPostHistory_Ads.Width = 180
        '
        'lvPostHistory_Target
        '
        Me.lvPostHistory_Target.Text = "Target"
        Me.lvPostHistory_Target.Width = 180
        '
        'lvPostHistory_LastBump
        '
        Me.lvPostHistory_LastBump.Text = "Last Bump"
        Me.lvPostHistory_LastBump.Width = 100
        '
        'lvPostHistory_TotalBump
        '
        Me.lvPostHistory_TotalBump.Text = "Total Bump"
        Me.lvPostHistory_TotalBump.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lvPostHistory_TotalBump.Width = 70
        '
        'il
        '
        Me.il.ImageStream = CType(resources.GetObject("il.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.il.TransparentColor = System.Drawing.Color.Transparent
        Me.il.Images.SetKeyName(0, "text_large_cap.png")
        Me.il.Images.SetKeyName(1, "link.png")
        Me.il.Images.SetKeyName(2, "picture.png")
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
        Me.pnlToolBox.Size = New System.Drawing.Size(332, 110)
        Me.pnlToolBox.TabIndex = 49
        '
        'pnlFormTitle
        '
        Me.pnlFormTitle.AutoSize = True
        Me.pnlFormTitle.Controls.Add(Me.chkSelectAll)
        Me.pnlFormTitle.Controls.Add(Me.lblFormTitle)
        Me.pnlFormTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFormTitle.Location = New System.Drawing.Point(0, 81)
        Me.pnlFormTitle.Name = "pnlFormTitle"
        Me.pnlFormTitle.Size = New System.Drawing.Size(332, 24)
        Me.pnlFormTitle.TabIndex = 13
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSelectAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkSelectAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.chkSelectAll.Location = New System.Drawing.Point(293, 0)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.chkSelectAll.Size = New System.Drawing.Size(39, 24)
        Me.chkSelectAll.TabIndex = 1
        Me.chkSelectAll.Text = "All"
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'lblFormTitle
        '
        Me.lblFormTitle.AutoSize = True
        Me.lblFormTitle.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFormTitle.Location = New System.Drawing.Point(-3, 3)
        Me.lblFormTitle.Name = "lblFormTitle"
        Me.lblFormTitle.Padding = New System.Windows.Forms.Padding(0, 0, 0, 8)
        Me.lblFormTitle.Size = New System.Drawing.Size(44, 21)
        Me.lblFormTitle.TabIndex = 0
        Me.lblFormTitle.Text = "History"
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
        Me.prg.Size = New System.Drawing.Size(332, 21)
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
        Me.noti.ColorStyle = ctrl.noti.ColorStyleType.Info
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
        Me.noti.Size = New System.Drawing.Size(332, 60)
        Me.noti.TabIndex = 14
        Me.noti.Title = "Title"
        Me.noti.Visible = False
        '
        'pnlWork
        '
        Me.pnlWork.Controls.Add(Me.pnlWorkBody)
        Me.pnlWork.Controls.Add(Me.pnlLoading)
        Me.pnlWork.Controls.Add(Me.pnlWorkAction)
        Me.pnlWork.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlWork.Location = New System.Drawing.Point(10, 459)
        Me.pnlWork.Name = "pnlWork"
        Me.pnlWork.Size = New System.Drawing.Size(332, 84)
        Me.pnlWork.TabIndex = 3
        Me.pnlWork.Visible = False
        '
        'pnlWorkBody
        '
        Me.pnlWorkBody.Controls.Add(Me.pnlWorking_Next)
        Me.pnlWorkBody.Controls.Add(Me.pnlWorking_All)
        Me.pnlWorkBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlWorkBody.Location = New System.Drawing.Point(83, 0)
        Me.pnlWorkBody.Name = "pnlWorkBody"
        Me.pnlWorkBody.Size = New System.Drawing.Size(166, 84)
        Me.pnlWorkBody.TabIndex = 1
        '
        'pnlWorking_Next
        '
        Me.pnlWorking_Next.Controls.Add(Me.prgNext)
        Me.pnlWorking_Next.Controls.Add(Me.lblNext)
        Me.pnlWorking_Next.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlWorking_Next.Location = New System.Drawing.Point(0, 41)
        Me.pnlWorking_Next.Name = "pnlWorking_Next"
        Me.pnlWorking_Next.Size = New System.Drawing.Size(166, 41)
        Me.pnlWorking_Next.TabIndex = 5
        '
        'prgNext
        '
        Me.prgNext.Dock = System.Windows.Forms.DockStyle.Top
        Me.prgNext.Location = New System.Drawing.Point(0, 23)
        Me.prgNext.Name = "prgNext"
        Me.prgNext.Size = New System.Drawing.Size(166, 16)
        Me.prgNext.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.prgNext.TabIndex = 2
        Me.prgNext.Value = 80
        '
        'lblNext
        '
        Me.lblNext.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblNext.Location = New System.Drawing.Point(0, 0)
        Me.lblNext.Name = "lblNext"
        Me.lblNext.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.lblNext.Size = New System.Drawing.Size(166, 23)
        Me.lblNext.TabIndex = 3
        Me.lblNext.Text = "Working"
        Me.lblNext.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'pnlWorking_All
        '
        Me.pnlWorking_All.Controls.Add(Me.prgAll)
        Me.pnlWorking_All.Controls.Add(Me.lblAll)
        Me.pnlWorking_All.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlWorking_All.Location = New System.Drawing.Point(0, 0)
        Me.pnlWorking_All.Name = "pnlWorking_All"
        Me.pnlWorking_All.Size = New System.Drawing.Size(166, 41)
        Me.pnlWorking_All.TabIndex = 1
        '
        'prgAll
        '
        Me.prgAll.Dock = System.Windows.Forms.DockStyle.Top
        Me.prgAll.Location = New System.Drawing.Point(0, 23)
        Me.prgAll.Name = "prgAll"
        Me.prgAll.Size = New System.Drawing.Size(166, 16)
        Me.prgAll.TabIndex = 2
        Me.prgAll.Value = 10
        '
        'lblAll
        '
        Me.lblAll.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAll.Location = New System.Drawing.Point(0, 0)
        Me.lblAll.Name = "lblAll"
        Me.lblAll.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.lblAll.Size = New System.Drawing.Size(166, 23)
        Me.lblAll.TabIndex = 3
        Me.lblAll.Text = "10/100"
        Me.lblAll.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'pnlLoading
        '
        Me.pnlLoading.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlLoading.Controls.Add(Me.lblLoadingCaption)
        Me.pnlLoading.Controls.Add(Me.pnlLoadingIcon)
        Me.pnlLoading.Controls.Add(Me.picLoading)
        Me.pnlLoading.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLoading.Location = New System.Drawing.Point(0, 0)
        Me.pnlLoading.Name = "pnlLoading"
        Me.pnlLoading.Padding = New System.Windows.Forms.Padding(15)
        Me.pnlLoading.Size = New System.Drawing.Size(83, 84)
        Me.pnlLoading.TabIndex = 0
        '
        'lblLoadingCaption
        '
        Me.lblLoadingCaption.Font = New System.Drawing.Font("Segoe UI", 7.0!)
        Me.lblLoadingCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblLoadingCaption.Location = New System.Drawing.Point(15, 69)
        Me.lblLoadingCaption.Name = "lblLoadingCaption"
        Me.lblLoadingCaption.Size = New System.Drawing.Size(53, 18)
        Me.lblLoadingCaption.TabIndex = 0
        Me.lblLoadingCaption.Text = "Delete"
        Me.lblLoadingCaption.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pnlLoadingIcon
        '
        Me.pnlLoadingIcon.BackColor = System.Drawing.Color.Transparent
        Me.pnlLoadingIcon.BackgroundImage = My.Resources.bin
        Me.pnlLoadingIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlLoadingIcon.Location = New System.Drawing.Point(28, 29)
        Me.pnlLoadingIcon.Name = "pnlLoadingIcon"
        Me.pnlLoadingIcon.Size = New System.Drawing.Size(26, 26)
        Me.pnlLoadingIcon.TabIndex = 0
        '
        'picLoading
        '
        Me.picLoading.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picLoading.Image = CType(resources.GetObject("picLoading.Image"), System.Drawing.Image)
        Me.picLoading.Location = New System.Drawing.Point(15, 15)
        Me.picLoading.MaximumSize = New System.Drawing.Size(53, 53)
        Me.picLoading.MinimumSize = New System.Drawing.Size(53, 53)
        Me.picLoading.Name = "picLoading"
        Me.picLoading.Size = New System.Drawing.Size(53, 53)
        Me.picLoading.TabIndex = 3
        Me.picLoading.TabStop = False
        '
        'pnlWorkAction
        '
        Me.pnlWorkAction.Controls.Add(Me.btnStop)
        Me.pnlWorkAction.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlWorkAction.Location = New System.Drawing.Point(249, 0)
        Me.pnlWorkAction.Name = "pnlWorkAction"
        Me.pnlWorkAction.Padding = New System.Windows.Forms.Padding(5, 5, 0, 3)
        Me.pnlWorkAction.Size = New System.Drawing.Size(83, 84)
        Me.pnlWorkAction.TabIndex = 2
        '
        'btnStop
        '
        Me.btnStop.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnStop.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnStop.ColorStyle = ctrl.btn.ButtonStyle.Danger
        Me.btnStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnStop.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.ForeColor = System.Drawing.Color.White
        Me.btnStop.Image = Nothing
        Me.btnStop.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStop.Location = New System.Drawing.Point(5, 5)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.ShowBottomBorder = False
        Me.btnStop.ShowTopBorder = False
        Me.btnStop.Size = New System.Drawing.Size(78, 76)
        Me.btnStop.TabIndex = 0
        Me.btnStop.Text = "Stop"
        Me.btnStop.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnStop.TextPadding = 8
        '
        'pnlWBPreview
        '
        Me.pnlWBPreview.Controls.Add(Me.Panel3)
        Me.pnlWBPreview.Controls.Add(Me.Panel1)
        Me.pnlWBPreview.Controls.Add(Me.ploadingicon_preview)
        Me.pnlWBPreview.Controls.Add(Me.ploading_preview)
        Me.pnlWBPreview.Controls.Add(Me.pnlWBPreviewBack)
        Me.pnlWBPreview.Controls.Add(Me.pnlWBContainer)
        Me.pnlWBPreview.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlWBPreview.Location = New System.Drawing.Point(342, 10)
        Me.pnlWBPreview.Name = "pnlWBPreview"
        Me.pnlWBPreview.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.pnlWBPreview.Size = New System.Drawing.Size(327, 533)
        Me.pnlWBPreview.TabIndex = 2
        Me.pnlWBPreview.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(5, 83)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Panel3.Size = New System.Drawing.Size(322, 150)
        Me.Panel3.TabIndex = 21
        Me.Panel3.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel4.Controls.Add(Me.wbWorkAUTH)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel4.Size = New System.Drawing.Size(322, 145)
        Me.Panel4.TabIndex = 1
        '
        'wbWorkAUTH
        '
        Me.wbWorkAUTH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbWorkAUTH.Location = New System.Drawing.Point(1, 1)
        Me.wbWorkAUTH.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbWorkAUTH.Name = "wbWorkAUTH"
        Me.wbWorkAUTH.ScriptErrorsSuppressed = True
        Me.wbWorkAUTH.ScrollBarsEnabled = False
        Me.wbWorkAUTH.Size = New System.Drawing.Size(320, 143)
        Me.wbWorkAUTH.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(5, 233)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Panel1.Size = New System.Drawing.Size(322, 150)
        Me.Panel1.TabIndex = 20
        Me.Panel1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel2.Controls.Add(Me.wbWork)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel2.Size = New System.Drawing.Size(322, 145)
        Me.Panel2.TabIndex = 1
        '
        'wbWork
        '
        Me.wbWork.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbWork.Location = New System.Drawing.Point(1, 1)
        Me.wbWork.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbWork.Name = "wbWork"
        Me.wbWork.ScriptErrorsSuppressed = True
        Me.wbWork.ScrollBarsEnabled = False
        Me.wbWork.Size = New System.Drawing.Size(320, 143)
        Me.wbWork.TabIndex = 0
        '
        'ploadingicon_preview
        '
        Me.ploadingicon_preview.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ploadingicon_preview.BackColor = System.Drawing.Color.Transparent
        Me.ploadingicon_preview.BackgroundImage = My.Resources.key_solid
        Me.ploadingicon_preview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ploadingicon_preview.Location = New System.Drawing.Point(154, 251)
        Me.ploadingicon_preview.Name = "ploadingicon_preview"
        Me.ploadingicon_preview.Size = New System.Drawing.Size(26, 26)
        Me.ploadingicon_preview.TabIndex = 6
        '
        'ploading_preview
        '
        Me.ploading_preview.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ploading_preview.Image = CType(resources.GetObject("ploading_preview.Image"), System.Drawing.Image)
        Me.ploading_preview.Location = New System.Drawing.Point(140, 238)
        Me.ploading_preview.Name = "ploading_preview"
        Me.ploading_preview.Size = New System.Drawing.Size(53, 53)
        Me.ploading_preview.TabIndex = 5
        Me.ploading_preview.TabStop = False
        '
        'pnlWBPreviewBack
        '
        Me.pnlWBPreviewBack.BackColor = System.Drawing.SystemColors.ControlDark
        Me.pnlWBPreviewBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlWBPreviewBack.Controls.Add(Me.wbPreview)
        Me.pnlWBPreviewBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlWBPreviewBack.Location = New System.Drawing.Point(5, 0)
        Me.pnlWBPreviewBack.Name = "pnlWBPreviewBack"
        Me.pnlWBPreviewBack.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlWBPreviewBack.Size = New System.Drawing.Size(322, 383)
        Me.pnlWBPreviewBack.TabIndex = 0
        '
        'wbPreview
        '
        Me.wbPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbPreview.Location = New System.Drawing.Point(1, 1)
        Me.wbPreview.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbPreview.Name = "wbPreview"
        Me.wbPreview.ScriptErrorsSuppressed = True
        Me.wbPreview.Size = New System.Drawing.Size(320, 381)
        Me.wbPreview.TabIndex = 1
        '
        'pnlWBContainer
        '
        Me.pnlWBContainer.BackColor = System.Drawing.SystemColors.Control
        Me.pnlWBContainer.Controls.Add(Me.pnlWB)
        Me.pnlWBContainer.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlWBContainer.Location = New System.Drawing.Point(5, 383)
        Me.pnlWBContainer.Name = "pnlWBContainer"
        Me.pnlWBContainer.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.pnlWBContainer.Size = New System.Drawing.Size(322, 150)
        Me.pnlWBContainer.TabIndex = 19
        Me.pnlWBContainer.Visible = False
        '
        'pnlWB
        '
        Me.pnlWB.BackColor = System.Drawing.SystemColors.ControlDark
        Me.pnlWB.Controls.Add(Me.wbPreviewAUTH)
        Me.pnlWB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlWB.Location = New System.Drawing.Point(0, 5)
        Me.pnlWB.Name = "pnlWB"
        Me.pnlWB.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlWB.Size = New System.Drawing.Size(322, 145)
        Me.pnlWB.TabIndex = 1
        '
        'wbPreviewAUTH
        '
        Me.wbPreviewAUTH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbPreviewAUTH.Location = New System.Drawing.Point(1, 1)
        Me.wbPreviewAUTH.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbPreviewAUTH.Name = "wbPreviewAUTH"
        Me.wbPreviewAUTH.ScriptErrorsSuppressed = True
        Me.wbPreviewAUTH.ScrollBarsEnabled = False
        Me.wbPreviewAUTH.Size = New System.Drawing.Size(320, 143)
        Me.wbPreviewAUTH.TabIndex = 0
        '
        'pnlDivider
        '
        Me.pnlDivider.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlDivider.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDivider.Location = New System.Drawing.Point(172, 0)
        Me.pnlDivider.Name = "pnlDivider"
        Me.pnlDivider.Size = New System.Drawing.Size(1, 553)
        Me.pnlDivider.TabIndex = 5
        '
        'pnlButton
        '
        Me.pnlButton.AutoScroll = True
        Me.pnlButton.Controls.Add(Me.btnDelete)
        Me.pnlButton.Controls.Add(Me.btnBump)
        Me.pnlButton.Controls.Add(Me.btnUnmonitor)
        Me.pnlButton.Controls.Add(Me.btnOpenLink)
        Me.pnlButton.Controls.Add(Me.btnPreview)
        Me.pnlButton.Controls.Add(Me.btnRefresh)
        Me.pnlButton.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlButton.Location = New System.Drawing.Point(0, 0)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(172, 553)
        Me.pnlButton.TabIndex = 4
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnDelete.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnDelete.ColorStyle = ctrl.btn.ButtonStyle.None
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnDelete.Enabled = False
        Me.btnDelete.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Black
        Me.btnDelete.Image = My.Resources.bin
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(0, 205)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.ShowBottomBorder = True
        Me.btnDelete.ShowTopBorder = False
        Me.btnDelete.Size = New System.Drawing.Size(172, 41)
        Me.btnDelete.TabIndex = 86
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.TextPadding = 8
        '
        'btnBump
        '
        Me.btnBump.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnBump.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnBump.ColorStyle = ctrl.btn.ButtonStyle.None
        Me.btnBump.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBump.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnBump.Enabled = False
        Me.btnBump.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBump.ForeColor = System.Drawing.Color.Black
        Me.btnBump.Image = My.Resources.bell
        Me.btnBump.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBump.Location = New System.Drawing.Point(0, 164)
        Me.btnBump.Name = "btnBump"
        Me.btnBump.ShowBottomBorder = True
        Me.btnBump.ShowTopBorder = False
        Me.btnBump.Size = New System.Drawing.Size(172, 41)
        Me.btnBump.TabIndex = 85
        Me.btnBump.Text = "Bump"
        Me.btnBump.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBump.TextPadding = 8
        '
        'btnUnmonitor
        '
        Me.btnUnmonitor.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnUnmonitor.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnUnmonitor.ColorStyle = ctrl.btn.ButtonStyle.None
        Me.btnUnmonitor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUnmonitor.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnUnmonitor.Enabled = False
        Me.btnUnmonitor.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnmonitor.ForeColor = System.Drawing.Color.Black
        Me.btnUnmonitor.Image = My.Resources.link_delete
        Me.btnUnmonitor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUnmonitor.Location = New System.Drawing.Point(0, 123)
        Me.btnUnmonitor.Name = "btnUnmonitor"
        Me.btnUnmonitor.ShowBottomBorder = True
        Me.btnUnmonitor.ShowTopBorder = False
        Me.btnUnmonitor.Size = New System.Drawing.Size(172, 41)
        Me.btnUnmonitor.TabIndex = 84
        Me.btnUnmonitor.Text = "Unmonitor Post"
        Me.btnUnmonitor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUnmonitor.TextPadding = 8
        '
        'btnOpenLink
        '
        Me.btnOpenLink.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnOpenLink.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnOpenLink.ColorStyle = ctrl.btn.ButtonStyle.None
        Me.btnOpenLink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOpenLink.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnOpenLink.Enabled = False
        Me.btnOpenLink.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenLink.ForeColor = System.Drawing.Color.Black
        Me.btnOpenLink.Image = My.Resources.link_go
        Me.btnOpenLink.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOpenLink.Location = New System.Drawing.Point(0, 82)
        Me.btnOpenLink.Name = "btnOpenLink"
        Me.btnOpenLink.ShowBottomBorder = True
        Me.btnOpenLink.ShowTopBorder = False
        Me.btnOpenLink.Size = New System.Drawing.Size(172, 41)
        Me.btnOpenLink.TabIndex = 83
        Me.btnOpenLink.Text = "Open in Browser"
        Me.btnOpenLink.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOpenLink.TextPadding = 8
        '
        'btnPreview
        '
        Me.btnPreview.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnPreview.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnPreview.ColorStyle = ctrl.btn.ButtonStyle.None
        Me.btnPreview.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPreview.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnPreview.Enabled = False
        Me.btnPreview.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreview.ForeColor = System.Drawing.Color.Black
        Me.btnPreview.Image = My.Resources.application_view_gallery
        Me.btnPreview.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPreview.Location = New System.Drawing.Point(0, 41)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.ShowBottomBorder = True
        Me.btnPreview.ShowTopBorder = False
        Me.btnPreview.Size = New System.Drawing.Size(172, 41)
        Me.btnPreview.TabIndex = 82
        Me.btnPreview.Text = "Preview"
        Me.btnPreview.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPreview.TextPadding = 8
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnRefresh.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnRefresh.ColorStyle = ctrl.btn.ButtonStyle.None
        Me.btnRefresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnRefresh.Enabled = False
        Me.btnRefresh.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.ForeColor = System.Drawing.Color.Black
        Me.btnRefresh.Image = My.Resources.update_16
        Me.btnRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.Location = New System.Drawing.Point(0, 0)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.ShowBottomBorder = True
        Me.btnRefresh.ShowTopBorder = False
        Me.btnRefresh.Size = New System.Drawing.Size(172, 41)
        Me.btnRefresh.TabIndex = 81
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.TextPadding = 8
        '
        'wtch
        '
        Me.wtch.EnableRaisingEvents = True
        Me.wtch.Filter = "*.xml"
        Me.wtch.SynchronizingObject = Me
        '
        'frmHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(852, 553)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.pnlDivider)
        Me.Controls.Add(Me.pnlButton)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHistory"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "0"
        Me.pnlBody.ResumeLayout(False)
        Me.pnlBody.PerformLayout()
        Me.pnlToolBox.ResumeLayout(False)
        Me.pnlToolBox.PerformLayout()
        Me.pnlFormTitle.ResumeLayout(False)
        Me.pnlFormTitle.PerformLayout()
        Me.pnlWork.ResumeLayout(False)
        Me.pnlWorkBody.ResumeLayout(False)
        Me.pnlWorking_Next.ResumeLayout(False)
        Me.pnlWorking_All.ResumeLayout(False)
        Me.pnlLoading.ResumeLayout(False)
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWorkAction.ResumeLayout(False)
        Me.pnlWBPreview.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.ploading_preview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWBPreviewBack.ResumeLayout(False)
        Me.pnlWBContainer.ResumeLayout(False)
        Me.pnlWB.ResumeLayout(False)
        Me.pnlButton.ResumeLayout(False)
        CType(Me.wtch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents pnlDivider As System.Windows.Forms.Panel
    Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents lvPostHistory_Check As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvPostHistory_Date As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvPostHistory_Schedule As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvPostHistory_Ads As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvPostHistory_Target As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvPostHistory_LastBump As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvPostHistory_TotalBump As System.Windows.Forms.ColumnHeader
    Friend WithEvents pnlWork As System.Windows.Forms.Panel
    Friend WithEvents pnlLoading As System.Windows.Forms.Panel
    Friend WithEvents pnlWBPreview As System.Windows.Forms.Panel
    Friend WithEvents pnlWBPreviewBack As System.Windows.Forms.Panel
    Friend WithEvents pnlLoadingIcon As System.Windows.Forms.Panel
    Friend WithEvents picLoading As System.Windows.Forms.PictureBox
    Friend WithEvents pnlWorkBody As System.Windows.Forms.Panel
    Friend WithEvents lblLoadingCaption As System.Windows.Forms.Label
    Friend WithEvents pnlWorkAction As System.Windows.Forms.Panel
    Friend WithEvents pnlWorking_Next As System.Windows.Forms.Panel
    Friend WithEvents prgNext As System.Windows.Forms.ProgressBar
    Friend WithEvents lblNext As System.Windows.Forms.Label
    Friend WithEvents pnlWorking_All As System.Windows.Forms.Panel
    Friend WithEvents prgAll As System.Windows.Forms.ProgressBar
    Friend WithEvents lblAll As System.Windows.Forms.Label
    Friend WithEvents wbPreview As System.Windows.Forms.WebBrowser
    Friend WithEvents ploadingicon_preview As System.Windows.Forms.Panel
    Friend WithEvents ploading_preview As System.Windows.Forms.PictureBox
    Friend WithEvents pnlToolBox As System.Windows.Forms.Panel
    Friend WithEvents pnlFormTitle As System.Windows.Forms.Panel
    Friend WithEvents lblFormTitle As System.Windows.Forms.Label
    Friend WithEvents prg As ctrl.prg
    Friend WithEvents noti As ctrl.noti
    Friend WithEvents btnStop As ctrl.btn
    Friend WithEvents btnDelete As ctrl.btn
    Friend WithEvents btnBump As ctrl.btn
    Friend WithEvents btnUnmonitor As ctrl.btn
    Friend WithEvents btnOpenLink As ctrl.btn
    Friend WithEvents btnPreview As ctrl.btn
    Friend WithEvents btnRefresh As ctrl.btn
    Friend WithEvents il As System.Windows.Forms.ImageList
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents wtch As System.IO.FileSystemWatcher
    Friend WithEvents pnlWBContainer As System.Windows.Forms.Panel
    Friend WithEvents pnlWB As System.Windows.Forms.Panel
    Friend WithEvents wbPreviewAUTH As System.Windows.Forms.WebBrowser
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents wbWork As System.Windows.Forms.WebBrowser
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents wbWorkAUTH As System.Windows.Forms.WebBrowser
End Class
