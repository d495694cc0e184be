<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTarget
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTarget))
        Me.pblButton = New System.Windows.Forms.Panel()
        Me.btnActiveDeactive = New ctrl.btn()
        Me.btnMoveDown = New ctrl.btn()
        Me.btnMoveUp = New ctrl.btn()
        Me.btnClearAll = New ctrl.btn()
        Me.btnDelete = New ctrl.btn()
        Me.btnEditNote = New ctrl.btn()
        Me.btnManageGroup = New ctrl.btn()
        Me.btnOpenLink = New ctrl.btn()
        Me.btnEditPrefix = New ctrl.btn()
        Me.btnAddNew = New ctrl.btn()
        Me.btnImport = New ctrl.btn()
        Me.btnRefreshMember = New ctrl.btn()
        Me.btnRefresh = New ctrl.btn()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.lv = New System.Windows.Forms.ListView()
        Me.lvTarget_Type = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvTarget_Name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvTarget_Note = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvTarget_Prefix = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvTarget_Member = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.il = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlToolBox = New System.Windows.Forms.Panel()
        Me.pnlFormTitle = New System.Windows.Forms.Panel()
        Me.lblFormTitle = New System.Windows.Forms.Label()
        Me.prg = New ctrl.prg()
        Me.noti = New ctrl.noti()
        Me.pnlDivider = New System.Windows.Forms.Panel()
        Me.pnlWBContainer = New System.Windows.Forms.Panel()
        Me.pnlWB = New System.Windows.Forms.Panel()
        Me.wb = New System.Windows.Forms.WebBrowser()
        Me.pblButton.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.pnlToolBox.SuspendLayout()
        Me.pnlFormTitle.SuspendLayout()
        Me.pnlWBContainer.SuspendLayout()
        Me.pnlWB.SuspendLayout()
        Me.SuspendLayout()
        '
        'pblButton
        '
        Me.pblButton.AutoScroll = True
        Me.pblButton.Controls.Add(Me.btnActiveDeactive)
        Me.pblButton.Controls.Add(Me.btnMoveDown)
        Me.pblButton.Controls.Add(Me.btnMoveUp)
        Me.pblButton.Controls.Add(Me.btnClearAll)
        Me.pblButton.Controls.Add(Me.btnDelete)
        Me.pblButton.Controls.Add(Me.btnEditNote)
        Me.pblButton.Controls.Add(Me.btnManageGroup)
        Me.pblButton.Controls.Add(Me.btnOpenLink)
        Me.pblButton.Controls.Add(Me.btnEditPrefix)
        Me.pblButton.Controls.Add(Me.btnAddNew)
        Me.pblButton.Controls.Add(Me.btnImport)
        Me.pblButton.Controls.Add(Me.btnRefreshMember)
        Me.pblButton.Controls.Add(Me.btnRefresh)
        Me.pblButton.Dock = System.Windows.Forms.DockStyle.Left
        Me.pblButton.Location = New System.Drawing.Point(0, 0)
        Me.pblButton.Name = "pblButton"
        Me.pblButton.Size = New System.Drawing.Size(172, 553)
        Me.pblButton.TabIndex = 7
        '
        'btnActiveDeactive
        '
        Me.btnActiveDeactive.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnActiveDeactive.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnActiveDeactive.ColorStyle = ctrl.btn.ButtonStyle.FlatButton
        Me.btnActiveDeactive.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnActiveDeactive.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnActiveDeactive.Enabled = False
        Me.btnActiveDeactive.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActiveDeactive.ForeColor = System.Drawing.Color.Black
        Me.btnActiveDeactive.Image = My.Resources.check_16_activedeactive
        Me.btnActiveDeactive.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnActiveDeactive.Location = New System.Drawing.Point(0, 492)
        Me.btnActiveDeactive.Name = "btnActiveDeactive"
        Me.btnActiveDeactive.ShowBottomBorder = True
        Me.btnActiveDeactive.ShowTopBorder = False
        Me.btnActiveDeactive.Size = New System.Drawing.Size(172, 41)
        Me.btnActiveDeactive.TabIndex = 71
        Me.btnActiveDeactive.Text = "Active @ Deactive"
        Me.btnActiveDeactive.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnActiveDeactive.TextPadding = 8
        '
        'btnMoveDown
        '
        Me.btnMoveDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnMoveDown.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnMoveDown.ColorStyle = ctrl.btn.ButtonStyle.FlatButton
        Me.btnMoveDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMoveDown.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnMoveDown.Enabled = False
        Me.btnMoveDown.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoveDown.ForeColor = System.Drawing.Color.Black
        Me.btnMoveDown.Image = My.Resources.down_16
        Me.btnMoveDown.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMoveDown.Location = New System.Drawing.Point(0, 451)
        Me.btnMoveDown.Name = "btnMoveDown"
        Me.btnMoveDown.ShowBottomBorder = True
        Me.btnMoveDown.ShowTopBorder = False
        Me.btnMoveDown.Size = New System.Drawing.Size(172, 41)
        Me.btnMoveDown.TabIndex = 70
        Me.btnMoveDown.Text = "Move Down"
        Me.btnMoveDown.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMoveDown.TextPadding = 8
        '
        'btnMoveUp
        '
        Me.btnMoveUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnMoveUp.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnMoveUp.ColorStyle = ctrl.btn.ButtonStyle.FlatButton
        Me.btnMoveUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMoveUp.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnMoveUp.Enabled = False
        Me.btnMoveUp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoveUp.ForeColor = System.Drawing.Color.Black
        Me.btnMoveUp.Image = My.Resources.up_16
        Me.btnMoveUp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMoveUp.Location = New System.Drawing.Point(0, 410)
        Me.btnMoveUp.Name = "btnMoveUp"
        Me.btnMoveUp.ShowBottomBorder = True
        Me.btnMoveUp.ShowTopBorder = False
        Me.btnMoveUp.Size = New System.Drawing.Size(172, 41)
        Me.btnMoveUp.TabIndex = 69
        Me.btnMoveUp.Text = "Move Up"
        Me.btnMoveUp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMoveUp.TextPadding = 8
        '
        'btnClearAll
        '
        Me.btnClearAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnClearAll.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnClearAll.ColorStyle = ctrl.btn.ButtonStyle.FlatButton
        Me.btnClearAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClearAll.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnClearAll.Enabled = False
        Me.btnClearAll.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearAll.ForeColor = System.Drawing.Color.Black
        Me.btnClearAll.Image = My.Resources.clean_16
        Me.btnClearAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearAll.Location = New System.Drawing.Point(0, 369)
        Me.btnClearAll.Name = "btnClearAll"
        Me.btnClearAll.ShowBottomBorder = True
        Me.btnClearAll.ShowTopBorder = False
        Me.btnClearAll.Size = New System.Drawing.Size(172, 41)
        Me.btnClearAll.TabIndex = 68
        Me.btnClearAll.Text = "Clear All"
        Me.btnClearAll.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearAll.TextPadding = 8
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnDelete.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnDelete.ColorStyle = ctrl.btn.ButtonStyle.FlatButton
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnDelete.Enabled = False
        Me.btnDelete.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Black
        Me.btnDelete.Image = My.Resources.bin
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(0, 328)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.ShowBottomBorder = True
        Me.btnDelete.ShowTopBorder = False
        Me.btnDelete.Size = New System.Drawing.Size(172, 41)
        Me.btnDelete.TabIndex = 67
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.TextPadding = 8
        '
        'btnEditNote
        '
        Me.btnEditNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnEditNote.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnEditNote.ColorStyle = ctrl.btn.ButtonStyle.FlatButton
        Me.btnEditNote.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEditNote.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnEditNote.Enabled = False
        Me.btnEditNote.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditNote.ForeColor = System.Drawing.Color.Black
        Me.btnEditNote.Image = My.Resources.note
        Me.btnEditNote.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditNote.Location = New System.Drawing.Point(0, 287)
        Me.btnEditNote.Name = "btnEditNote"
        Me.btnEditNote.ShowBottomBorder = True
        Me.btnEditNote.ShowTopBorder = False
        Me.btnEditNote.Size = New System.Drawing.Size(172, 41)
        Me.btnEditNote.TabIndex = 66
        Me.btnEditNote.Text = "Edit Note"
        Me.btnEditNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditNote.TextPadding = 8
        '
        'btnManageGroup
        '
        Me.btnManageGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnManageGroup.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnManageGroup.ColorStyle = ctrl.btn.ButtonStyle.FlatButton
        Me.btnManageGroup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnManageGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnManageGroup.Enabled = False
        Me.btnManageGroup.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnManageGroup.ForeColor = System.Drawing.Color.Black
        Me.btnManageGroup.Image = My.Resources.category_group
        Me.btnManageGroup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnManageGroup.Location = New System.Drawing.Point(0, 246)
        Me.btnManageGroup.Name = "btnManageGroup"
        Me.btnManageGroup.ShowBottomBorder = True
        Me.btnManageGroup.ShowTopBorder = False
        Me.btnManageGroup.Size = New System.Drawing.Size(172, 41)
        Me.btnManageGroup.TabIndex = 65
        Me.btnManageGroup.Text = "Manage Group"
        Me.btnManageGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnManageGroup.TextPadding = 8
        '
        'btnOpenLink
        '
        Me.btnOpenLink.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnOpenLink.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnOpenLink.ColorStyle = ctrl.btn.ButtonStyle.FlatButton
        Me.btnOpenLink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOpenLink.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnOpenLink.Enabled = False
        Me.btnOpenLink.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenLink.ForeColor = System.Drawing.Color.Black
        Me.btnOpenLink.Image = My.Resources.link_go
        Me.btnOpenLink.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOpenLink.Location = New System.Drawing.Point(0, 205)
        Me.btnOpenLink.Name = "btnOpenLink"
        Me.btnOpenLink.ShowBottomBorder = True
        Me.btnOpenLink.ShowTopBorder = False
        Me.btnOpenLink.Size = New System.Drawing.Size(172, 41)
        Me.btnOpenLink.TabIndex = 64
        Me.btnOpenLink.Text = "Open In Browser"
        Me.btnOpenLink.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOpenLink.TextPadding = 8
        '
        'btnEditPrefix
        '
        Me.btnEditPrefix.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnEditPrefix.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnEditPrefix.ColorStyle = ctrl.btn.ButtonStyle.FlatButton
        Me.btnEditPrefix.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEditPrefix.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnEditPrefix.Enabled = False
        Me.btnEditPrefix.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditPrefix.ForeColor = System.Drawing.Color.Black
        Me.btnEditPrefix.Image = My.Resources.pencil
        Me.btnEditPrefix.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditPrefix.Location = New System.Drawing.Point(0, 164)
        Me.btnEditPrefix.Name = "btnEditPrefix"
        Me.btnEditPrefix.ShowBottomBorder = True
        Me.btnEditPrefix.ShowTopBorder = False
        Me.btnEditPrefix.Size = New System.Drawing.Size(172, 41)
        Me.btnEditPrefix.TabIndex = 63
        Me.btnEditPrefix.Text = "Edit Prefix"
        Me.btnEditPrefix.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditPrefix.TextPadding = 8
        '
        'btnAddNew
        '
        Me.btnAddNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnAddNew.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnAddNew.ColorStyle = ctrl.btn.ButtonStyle.FlatButton
        Me.btnAddNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddNew.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnAddNew.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddNew.ForeColor = System.Drawing.Color.Black
        Me.btnAddNew.Image = My.Resources.add
        Me.btnAddNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddNew.Location = New System.Drawing.Point(0, 123)
        Me.btnAddNew.Name = "btnAddNew"
        Me.btnAddNew.ShowBottomBorder = True
        Me.btnAddNew.ShowTopBorder = False
        Me.btnAddNew.Size = New System.Drawing.Size(172, 41)
        Me.btnAddNew.TabIndex = 62
        Me.btnAddNew.Text = "Add New"
        Me.btnAddNew.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddNew.TextPadding = 8
        '
        'btnImport
        '
        Me.btnImport.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnImport.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnImport.ColorStyle = ctrl.btn.ButtonStyle.FlatButton
        Me.btnImport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImport.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnImport.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImport.ForeColor = System.Drawing.Color.Black
        Me.btnImport.Image = My.Resources.import_16
        Me.btnImport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImport.Location = New System.Drawing.Point(0, 82)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.ShowBottomBorder = True
        Me.btnImport.ShowTopBorder = False
        Me.btnImport.Size = New System.Drawing.Size(172, 41)
        Me.btnImport.TabIndex = 61
        Me.btnImport.Text = "Import"
        Me.btnImport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImport.TextPadding = 8
        '
        'btnRefreshMember
        '
        Me.btnRefreshMember.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnRefreshMember.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnRefreshMember.ColorStyle = ctrl.btn.ButtonStyle.FlatButton
        Me.btnRefreshMember.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefreshMember.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnRefreshMember.Enabled = False
        Me.btnRefreshMember.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshMember.ForeColor = System.Drawing.Color.Black
        Me.btnRefreshMember.Image = My.Resources.refreshgroup
        Me.btnRefreshMember.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefreshMember.Location = New System.Drawing.Point(0, 41)
        Me.btnRefreshMember.Name = "btnRefreshMember"
        Me.btnRefreshMember.ShowBottomBorder = True
        Me.btnRefreshMember.ShowTopBorder = False
        Me.btnRefreshMember.Size = New System.Drawing.Size(172, 41)
        Me.btnRefreshMember.TabIndex = 83
        Me.btnRefreshMember.Text = "Refresh Member"
        Me.btnRefreshMember.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefreshMember.TextPadding = 8
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnRefresh.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnRefresh.ColorStyle = ctrl.btn.ButtonStyle.FlatButton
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
        Me.btnRefresh.TabIndex = 82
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
        Me.pnlBody.Size = New System.Drawing.Size(379, 553)
        Me.pnlBody.TabIndex = 9
        '
        'lv
        '
        Me.lv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvTarget_Type, Me.lvTarget_Name, Me.lvTarget_Note, Me.lvTarget_Prefix, Me.lvTarget_Member})
        Me.lv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv.FullRowSelect = True
        Me.lv.GridLines = True
        Me.lv.HideSelection = False
        Me.lv.Location = New System.Drawing.Point(10, 120)
        Me.lv.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(359, 423)
        Me.lv.SmallImageList = Me.il
        Me.lv.TabIndex = 10
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'lvTarget_Type
        '
        Me.lvTarget_Type.Text = "Type"
        Me.lvTarget_Type.Width = 100
        '
        'lvTarget_Name
        '
        Me.lvTarget_Name.Text = "Name"
        Me.lvTarget_Name.Width = 500
        '
        'lvTarget_Note
        '
        Me.lvTarget_Note.Text = "Note"
        Me.lvTarget_Note.Width = 150
        '
        'lvTarget_Prefix
        '
        Me.lvTarget_Prefix.Text = "Prefix"
        Me.lvTarget_Prefix.Width = 120
        '
        'lvTarget_Member
        '
        Me.lvTarget_Member.Text = "Member"
        Me.lvTarget_Member.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lvTarget_Member.Width = 70
        '
        'il
        '
        Me.il.ImageStream = CType(resources.GetObject("il.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.il.TransparentColor = System.Drawing.Color.Transparent
        Me.il.Images.SetKeyName(0, "target_group_deactive.png")
        Me.il.Images.SetKeyName(1, "target_group_active.png")
        Me.il.Images.SetKeyName(2, "target_ownwall_deactive.png")
        Me.il.Images.SetKeyName(3, "target_ownwall_active.png")
        Me.il.Images.SetKeyName(4, "target_page_deactive.png")
        Me.il.Images.SetKeyName(5, "target_page_active.png")
        Me.il.Images.SetKeyName(6, "target_warning_deactive.png")
        Me.il.Images.SetKeyName(7, "target_warning_active.png")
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
        Me.pnlToolBox.Size = New System.Drawing.Size(359, 110)
        Me.pnlToolBox.TabIndex = 49
        '
        'pnlFormTitle
        '
        Me.pnlFormTitle.AutoSize = True
        Me.pnlFormTitle.Controls.Add(Me.lblFormTitle)
        Me.pnlFormTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFormTitle.Location = New System.Drawing.Point(0, 81)
        Me.pnlFormTitle.Name = "pnlFormTitle"
        Me.pnlFormTitle.Size = New System.Drawing.Size(359, 24)
        Me.pnlFormTitle.TabIndex = 13
        '
        'lblFormTitle
        '
        Me.lblFormTitle.AutoSize = True
        Me.lblFormTitle.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFormTitle.Location = New System.Drawing.Point(-3, 3)
        Me.lblFormTitle.Name = "lblFormTitle"
        Me.lblFormTitle.Padding = New System.Windows.Forms.Padding(0, 0, 0, 8)
        Me.lblFormTitle.Size = New System.Drawing.Size(39, 21)
        Me.lblFormTitle.TabIndex = 0
        Me.lblFormTitle.Text = "Target"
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
        Me.prg.Size = New System.Drawing.Size(359, 21)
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
        Me.noti.Size = New System.Drawing.Size(359, 60)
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
        'pnlWBContainer
        '
        Me.pnlWBContainer.BackColor = System.Drawing.SystemColors.Control
        Me.pnlWBContainer.Controls.Add(Me.pnlWB)
        Me.pnlWBContainer.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlWBContainer.Location = New System.Drawing.Point(552, 0)
        Me.pnlWBContainer.Name = "pnlWBContainer"
        Me.pnlWBContainer.Padding = New System.Windows.Forms.Padding(5, 10, 10, 10)
        Me.pnlWBContainer.Size = New System.Drawing.Size(300, 553)
        Me.pnlWBContainer.TabIndex = 19
        Me.pnlWBContainer.Visible = False
        '
        'pnlWB
        '
        Me.pnlWB.BackColor = System.Drawing.SystemColors.ControlDark
        Me.pnlWB.Controls.Add(Me.wb)
        Me.pnlWB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlWB.Location = New System.Drawing.Point(5, 10)
        Me.pnlWB.Name = "pnlWB"
        Me.pnlWB.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlWB.Size = New System.Drawing.Size(285, 533)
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
        Me.wb.Size = New System.Drawing.Size(283, 531)
        Me.wb.TabIndex = 0
        '
        'frmTarget
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(852, 553)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.pnlDivider)
        Me.Controls.Add(Me.pblButton)
        Me.Controls.Add(Me.pnlWBContainer)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTarget"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "0"
        Me.pblButton.ResumeLayout(False)
        Me.pnlBody.ResumeLayout(False)
        Me.pnlBody.PerformLayout()
        Me.pnlToolBox.ResumeLayout(False)
        Me.pnlToolBox.PerformLayout()
        Me.pnlFormTitle.ResumeLayout(False)
        Me.pnlFormTitle.PerformLayout()
        Me.pnlWBContainer.ResumeLayout(False)
        Me.pnlWB.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pblButton As System.Windows.Forms.Panel
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents pnlDivider As System.Windows.Forms.Panel
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents lvTarget_Type As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvTarget_Name As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvTarget_Note As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvTarget_Prefix As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvTarget_Member As System.Windows.Forms.ColumnHeader
    Friend WithEvents il As System.Windows.Forms.ImageList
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
    Friend WithEvents btnOpenLink As ctrl.btn
    Friend WithEvents btnEditPrefix As ctrl.btn
    Friend WithEvents btnAddNew As ctrl.btn
    Friend WithEvents btnImport As ctrl.btn
    Friend WithEvents btnRefresh As ctrl.btn
    Friend WithEvents btnRefreshMember As ctrl.btn
    Friend WithEvents pnlWBContainer As System.Windows.Forms.Panel
    Friend WithEvents pnlWB As System.Windows.Forms.Panel
    Friend WithEvents wb As System.Windows.Forms.WebBrowser

End Class
