<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAds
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAds))
        Me.pnlButton = New System.Windows.Forms.Panel
        Me.btnActiveDeactive = New ctrl.btn
        Me.btnMoveDown = New ctrl.btn
        Me.btnMoveUp = New ctrl.btn
        Me.btnClearAll = New ctrl.btn
        Me.btnDelete = New ctrl.btn
        Me.btnEditNote = New ctrl.btn
        Me.btnManageGroup = New ctrl.btn
        Me.btnDuplicate = New ctrl.btn
        Me.btnEdit = New ctrl.btn
        Me.btnAddNew = New ctrl.btn
        Me.btnRefresh = New ctrl.btn
        Me.pnlBody = New System.Windows.Forms.Panel
        Me.lv = New System.Windows.Forms.ListView
        Me.lvAds_Type = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lvAds_Name = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lvAds_Note = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.il = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlToolBox = New System.Windows.Forms.Panel
        Me.pnlFormTitle = New System.Windows.Forms.Panel
        Me.lblFormTitle = New System.Windows.Forms.Label
        Me.prg = New ctrl.prg
        Me.noti = New ctrl.noti
        Me.pnlDivider = New System.Windows.Forms.Panel
        Me.pnlButton.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.pnlToolBox.SuspendLayout()
        Me.pnlFormTitle.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlButton
        '
        Me.pnlButton.AutoScroll = True
        Me.pnlButton.Controls.Add(Me.btnActiveDeactive)
        Me.pnlButton.Controls.Add(Me.btnMoveDown)
        Me.pnlButton.Controls.Add(Me.btnMoveUp)
        Me.pnlButton.Controls.Add(Me.btnClearAll)
        Me.pnlButton.Controls.Add(Me.btnDelete)
        Me.pnlButton.Controls.Add(Me.btnEditNote)
        Me.pnlButton.Controls.Add(Me.btnManageGroup)
        Me.pnlButton.Controls.Add(Me.btnDuplicate)
        Me.pnlButton.Controls.Add(Me.btnEdit)
        Me.pnlButton.Controls.Add(Me.btnAddNew)
        Me.pnlButton.Controls.Add(Me.btnRefresh)
        Me.pnlButton.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlButton.Location = New System.Drawing.Point(0, 0)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(172, 553)
        Me.pnlButton.TabIndex = 7
        '
        'btnActiveDeactive
        '
        Me.btnActiveDeactive.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnActiveDeactive.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnActiveDeactive.ColorStyle = ctrl.btn.ButtonStyle.Blue_GlassBarTop
        Me.btnActiveDeactive.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnActiveDeactive.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnActiveDeactive.Enabled = False
        Me.btnActiveDeactive.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActiveDeactive.ForeColor = System.Drawing.Color.Black
        Me.btnActiveDeactive.Image = My.Resources.check_16_activedeactive
        Me.btnActiveDeactive.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnActiveDeactive.Location = New System.Drawing.Point(0, 410)
        Me.btnActiveDeactive.Name = "btnActiveDeactive"
        Me.btnActiveDeactive.ShowBottomBorder = True
        Me.btnActiveDeactive.ShowTopBorder = False
        Me.btnActiveDeactive.Size = New System.Drawing.Size(172, 41)
        Me.btnActiveDeactive.TabIndex = 82
        Me.btnActiveDeactive.Text = "Active @ Deactive"
        Me.btnActiveDeactive.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnActiveDeactive.TextPadding = 8
        '
        'btnMoveDown
        '
        Me.btnMoveDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnMoveDown.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnMoveDown.ColorStyle = ctrl.btn.ButtonStyle.Blue_GlassBarTop
        Me.btnMoveDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMoveDown.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnMoveDown.Enabled = False
        Me.btnMoveDown.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoveDown.ForeColor = System.Drawing.Color.Black
        Me.btnMoveDown.Image = My.Resources.down_16
        Me.btnMoveDown.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMoveDown.Location = New System.Drawing.Point(0, 369)
        Me.btnMoveDown.Name = "btnMoveDown"
        Me.btnMoveDown.ShowBottomBorder = True
        Me.btnMoveDown.ShowTopBorder = False
        Me.btnMoveDown.Size = New System.Drawing.Size(172, 41)
        Me.btnMoveDown.TabIndex = 81
        Me.btnMoveDown.Text = "Move Down"
        Me.btnMoveDown.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMoveDown.TextPadding = 8
        '
        'btnMoveUp
        '
        Me.btnMoveUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnMoveUp.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnMoveUp.ColorStyle = ctrl.btn.ButtonStyle.Blue_GlassBarTop
        Me.btnMoveUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMoveUp.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnMoveUp.Enabled = False
        Me.btnMoveUp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoveUp.ForeColor = System.Drawing.Color.Black
        Me.btnMoveUp.Image = My.Resources.up_16
        Me.btnMoveUp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMoveUp.Location = New System.Drawing.Point(0, 328)
        Me.btnMoveUp.Name = "btnMoveUp"
        Me.btnMoveUp.ShowBottomBorder = True
        Me.btnMoveUp.ShowTopBorder = False
        Me.btnMoveUp.Size = New System.Drawing.Size(172, 41)
        Me.btnMoveUp.TabIndex = 80
        Me.btnMoveUp.Text = "Move Up"
        Me.btnMoveUp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMoveUp.TextPadding = 8
        '
        'btnClearAll
        '
        Me.btnClearAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnClearAll.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnClearAll.ColorStyle = ctrl.btn.ButtonStyle.Blue_GlassBarTop
        Me.btnClearAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClearAll.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnClearAll.Enabled = False
        Me.btnClearAll.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearAll.ForeColor = System.Drawing.Color.Black
        Me.btnClearAll.Image = My.Resources.clean_16
        Me.btnClearAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearAll.Location = New System.Drawing.Point(0, 287)
        Me.btnClearAll.Name = "btnClearAll"
        Me.btnClearAll.ShowBottomBorder = True
        Me.btnClearAll.ShowTopBorder = False
        Me.btnClearAll.Size = New System.Drawing.Size(172, 41)
        Me.btnClearAll.TabIndex = 79
        Me.btnClearAll.Text = "Clear All"
        Me.btnClearAll.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearAll.TextPadding = 8
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnDelete.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnDelete.ColorStyle = ctrl.btn.ButtonStyle.Blue_GlassBarTop
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnDelete.Enabled = False
        Me.btnDelete.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Black
        Me.btnDelete.Image = My.Resources.bin
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(0, 246)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.ShowBottomBorder = True
        Me.btnDelete.ShowTopBorder = False
        Me.btnDelete.Size = New System.Drawing.Size(172, 41)
        Me.btnDelete.TabIndex = 78
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.TextPadding = 8
        '
        'btnEditNote
        '
        Me.btnEditNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnEditNote.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnEditNote.ColorStyle = ctrl.btn.ButtonStyle.Blue_GlassBarTop
        Me.btnEditNote.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEditNote.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnEditNote.Enabled = False
        Me.btnEditNote.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditNote.ForeColor = System.Drawing.Color.Black
        Me.btnEditNote.Image = My.Resources.note
        Me.btnEditNote.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditNote.Location = New System.Drawing.Point(0, 205)
        Me.btnEditNote.Name = "btnEditNote"
        Me.btnEditNote.ShowBottomBorder = True
        Me.btnEditNote.ShowTopBorder = False
        Me.btnEditNote.Size = New System.Drawing.Size(172, 41)
        Me.btnEditNote.TabIndex = 77
        Me.btnEditNote.Text = "Edit Note"
        Me.btnEditNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditNote.TextPadding = 8
        '
        'btnManageGroup
        '
        Me.btnManageGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnManageGroup.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnManageGroup.ColorStyle = ctrl.btn.ButtonStyle.Blue_GlassBarTop
        Me.btnManageGroup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnManageGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnManageGroup.Enabled = False
        Me.btnManageGroup.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnManageGroup.ForeColor = System.Drawing.Color.Black
        Me.btnManageGroup.Image = My.Resources.category_group
        Me.btnManageGroup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnManageGroup.Location = New System.Drawing.Point(0, 164)
        Me.btnManageGroup.Name = "btnManageGroup"
        Me.btnManageGroup.ShowBottomBorder = True
        Me.btnManageGroup.ShowTopBorder = False
        Me.btnManageGroup.Size = New System.Drawing.Size(172, 41)
        Me.btnManageGroup.TabIndex = 76
        Me.btnManageGroup.Text = "Manage Group"
        Me.btnManageGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnManageGroup.TextPadding = 8
        '
        'btnDuplicate
        '
        Me.btnDuplicate.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnDuplicate.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnDuplicate.ColorStyle = ctrl.btn.ButtonStyle.Blue_GlassBarTop
        Me.btnDuplicate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDuplicate.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnDuplicate.Enabled = False
        Me.btnDuplicate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDuplicate.ForeColor = System.Drawing.Color.Black
        Me.btnDuplicate.Image = My.Resources.duplicate_16
        Me.btnDuplicate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDuplicate.Location = New System.Drawing.Point(0, 123)
        Me.btnDuplicate.Name = "btnDuplicate"
        Me.btnDuplicate.ShowBottomBorder = True
        Me.btnDuplicate.ShowTopBorder = False
        Me.btnDuplicate.Size = New System.Drawing.Size(172, 41)
        Me.btnDuplicate.TabIndex = 75
        Me.btnDuplicate.Text = "Duplicate"
        Me.btnDuplicate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDuplicate.TextPadding = 8
        '
        'btnEdit
        '
        Me.btnEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnEdit.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnEdit.ColorStyle = ctrl.btn.ButtonStyle.Blue_GlassBarTop
        Me.btnEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnEdit.Enabled = False
        Me.btnEdit.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.ForeColor = System.Drawing.Color.Black
        Me.btnEdit.Image = My.Resources.pencil
        Me.btnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEdit.Location = New System.Drawing.Point(0, 82)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.ShowBottomBorder = True
        Me.btnEdit.ShowTopBorder = False
        Me.btnEdit.Size = New System.Drawing.Size(172, 41)
        Me.btnEdit.TabIndex = 74
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEdit.TextPadding = 8
        '
        'btnAddNew
        '
        Me.btnAddNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnAddNew.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnAddNew.ColorStyle = ctrl.btn.ButtonStyle.Blue_GlassBarTop
        Me.btnAddNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddNew.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnAddNew.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddNew.ForeColor = System.Drawing.Color.Black
        Me.btnAddNew.Image = My.Resources.add
        Me.btnAddNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddNew.Location = New System.Drawing.Point(0, 41)
        Me.btnAddNew.Name = "btnAddNew"
        Me.btnAddNew.ShowBottomBorder = True
        Me.btnAddNew.ShowTopBorder = False
        Me.btnAddNew.Size = New System.Drawing.Size(172, 41)
        Me.btnAddNew.TabIndex = 73
        Me.btnAddNew.Text = "Add New"
        Me.btnAddNew.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddNew.TextPadding = 8
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnRefresh.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnRefresh.ColorStyle = ctrl.btn.ButtonStyle.Blue_GlassBarTop
        Me.btnRefresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnRefresh.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.ForeColor = System.Drawing.Color.Black
        Me.btnRefresh.Image = My.Resources.update_16
        Me.btnRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.Location = New System.Drawing.Point(0, 0)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.ShowBottomBorder = True
        Me.btnRefresh.ShowTopBorder = False
        Me.btnRefresh.Size = New System.Drawing.Size(172, 41)
        Me.btnRefresh.TabIndex = 83
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.TextPadding = 8
        '
        'pnlBody
        '
        Me.pnlBody.BackColor = System.Drawing.SystemColors.Control
        Me.pnlBody.Controls.Add(Me.lv)
        Me.pnlBody.Controls.Add(Me.pnlToolBox)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(173, 0)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlBody.Size = New System.Drawing.Size(679, 553)
        Me.pnlBody.TabIndex = 9
        '
        'lv
        '
        Me.lv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvAds_Type, Me.lvAds_Name, Me.lvAds_Note})
        Me.lv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv.FullRowSelect = True
        Me.lv.GridLines = True
        Me.lv.HideSelection = False
        Me.lv.Location = New System.Drawing.Point(10, 120)
        Me.lv.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(659, 423)
        Me.lv.SmallImageList = Me.il
        Me.lv.TabIndex = 10
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'lvAds_Type
        '
        Me.lvAds_Type.Text = "Type"
        Me.lvAds_Type.Width = 100
        '
        'lvAds_Name
        '
        Me.lvAds_Name.Text = "Title"
        Me.lvAds_Name.Width = 500
        '
        'lvAds_Note
        '
        Me.lvAds_Note.Text = "Note"
        Me.lvAds_Note.Width = 150
        '
        'il
        '
        Me.il.ImageStream = CType(resources.GetObject("il.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.il.TransparentColor = System.Drawing.Color.Transparent
        Me.il.Images.SetKeyName(0, "ads_text_deactive.png")
        Me.il.Images.SetKeyName(1, "ads_text_active.png")
        Me.il.Images.SetKeyName(2, "ads_picture_deactive.png")
        Me.il.Images.SetKeyName(3, "ads_picture_active.png")
        Me.il.Images.SetKeyName(4, "ads_link_deactive.png")
        Me.il.Images.SetKeyName(5, "ads_link_active.png")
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
        Me.pnlToolBox.Size = New System.Drawing.Size(659, 110)
        Me.pnlToolBox.TabIndex = 49
        '
        'pnlFormTitle
        '
        Me.pnlFormTitle.AutoSize = True
        Me.pnlFormTitle.Controls.Add(Me.lblFormTitle)
        Me.pnlFormTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFormTitle.Location = New System.Drawing.Point(0, 81)
        Me.pnlFormTitle.Name = "pnlFormTitle"
        Me.pnlFormTitle.Size = New System.Drawing.Size(659, 24)
        Me.pnlFormTitle.TabIndex = 13
        '
        'lblFormTitle
        '
        Me.lblFormTitle.AutoSize = True
        Me.lblFormTitle.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFormTitle.Location = New System.Drawing.Point(-3, 3)
        Me.lblFormTitle.Name = "lblFormTitle"
        Me.lblFormTitle.Padding = New System.Windows.Forms.Padding(0, 0, 0, 8)
        Me.lblFormTitle.Size = New System.Drawing.Size(27, 21)
        Me.lblFormTitle.TabIndex = 0
        Me.lblFormTitle.Text = "Ads"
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
        Me.prg.Size = New System.Drawing.Size(659, 21)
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
        Me.noti.ColorStyle = ctrl.noti.ColorStyleType.Blue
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
        Me.noti.Size = New System.Drawing.Size(659, 60)
        Me.noti.TabIndex = 14
        Me.noti.Title = "Title"
        Me.noti.Visible = False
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
        'frmAds
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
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
        Me.Name = "frmAds"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "0"
        Me.pnlButton.ResumeLayout(False)
        Me.pnlBody.ResumeLayout(False)
        Me.pnlBody.PerformLayout()
        Me.pnlToolBox.ResumeLayout(False)
        Me.pnlToolBox.PerformLayout()
        Me.pnlFormTitle.ResumeLayout(False)
        Me.pnlFormTitle.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents pnlDivider As System.Windows.Forms.Panel
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents lvAds_Type As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvAds_Name As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvAds_Note As System.Windows.Forms.ColumnHeader
    Friend WithEvents pnlToolBox As System.Windows.Forms.Panel
    Friend WithEvents pnlFormTitle As System.Windows.Forms.Panel
    Friend WithEvents lblFormTitle As System.Windows.Forms.Label
    Friend WithEvents prg As ctrl.prg
    Friend WithEvents noti As ctrl.noti
    Friend WithEvents btnActiveDeactive As ctrl.btn
    Friend WithEvents btnMoveDown As ctrl.btn
    Friend WithEvents btnMoveUp As ctrl.btn
    Friend WithEvents btnClearAll As ctrl.btn
    Friend WithEvents btnDelete As ctrl.btn
    Friend WithEvents btnEditNote As ctrl.btn
    Friend WithEvents btnManageGroup As ctrl.btn
    Friend WithEvents btnDuplicate As ctrl.btn
    Friend WithEvents btnEdit As ctrl.btn
    Friend WithEvents btnAddNew As ctrl.btn
    Friend WithEvents il As System.Windows.Forms.ImageList
    Friend WithEvents btnRefresh As ctrl.btn
End Class
