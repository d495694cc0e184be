Partial Class frmScheduleEditor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScheduleEditor))
        Me.pnlDivider = New System.Windows.Forms.Panel()
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.btnCancel = New ctrl.btn()
        Me.btnSetActiveInactive = New ctrl.btn()
        Me.btnDelete = New ctrl.btn()
        Me.btnEditNote = New ctrl.btn()
        Me.btnManageGroup = New ctrl.btn()
        Me.btnSimulation = New ctrl.btn()
        Me.btnSaveAs = New ctrl.btn()
        Me.btnSave = New ctrl.btn()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.pnlEditor = New System.Windows.Forms.Panel()
        Me.pnlTarget = New System.Windows.Forms.Panel()
        Me.lvTarget = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ilTarget = New System.Windows.Forms.ImageList(Me.components)
        Me.lblTarget = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.btnMoveDownTarget = New ctrl.btn()
        Me.btnMoveUpTarget = New ctrl.btn()
        Me.btnClearTarget = New ctrl.btn()
        Me.btnDeleteTarget = New ctrl.btn()
        Me.btnAddTarget = New ctrl.btn()
        Me.pnlAds = New System.Windows.Forms.Panel()
        Me.lvAds = New System.Windows.Forms.ListView()
        Me.lvTarget_Type = New System.Windows.Forms.ColumnHeader()
        Me.lvTarget_Name = New System.Windows.Forms.ColumnHeader()
        Me.ilAds = New System.Windows.Forms.ImageList(Me.components)
        Me.lblAds = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.btnMoveDownAds = New ctrl.btn()
        Me.btnMoveUpAds = New ctrl.btn()
        Me.btnClearAds = New ctrl.btn()
        Me.btnDeleteAds = New ctrl.btn()
        Me.btnAddAds = New ctrl.btn()
        Me.pnlBumpStyle = New System.Windows.Forms.Panel()
        Me.lblBumpStyle = New System.Windows.Forms.Label()
        Me.cboBumpStyle = New System.Windows.Forms.ComboBox()
        Me.pnlBumpDelay = New System.Windows.Forms.Panel()
        Me.lblBumpDelayMin = New System.Windows.Forms.Label()
        Me.lblBumpDelayMinutes = New System.Windows.Forms.Label()
        Me.numBumpDelay = New System.Windows.Forms.NumericUpDown()
        Me.lblBumpDelay = New System.Windows.Forms.Label()
        Me.pnlPostDelay = New System.Windows.Forms.Panel()
        Me.lblPostDelayMin = New System.Windows.Forms.Label()
        Me.lblPostDelayMinutes = New System.Windows.Forms.Label()
        Me.numPostDelay = New System.Windows.Forms.NumericUpDown()
        Me.lblPostDelay = New System.Windows.Forms.Label()
        Me.pnlRenewPost = New System.Windows.Forms.Panel()
        Me.cboRenewPostType = New System.Windows.Forms.ComboBox()
        Me.numRenewPost = New System.Windows.Forms.NumericUpDown()
        Me.lblRenewPost = New System.Windows.Forms.Label()
        Me.pnlActivity = New System.Windows.Forms.Panel()
        Me.cboAction = New System.Windows.Forms.ComboBox()
        Me.lblAction = New System.Windows.Forms.Label()
        Me.pnlRestartEvery = New System.Windows.Forms.Panel()
        Me.lblMinRestartEvery = New System.Windows.Forms.Label()
        Me.numRestartEvery = New System.Windows.Forms.NumericUpDown()
        Me.lblRestartEvery = New System.Windows.Forms.Label()
        Me.cboRestartEveryType = New System.Windows.Forms.ComboBox()
        Me.pnlSleep = New System.Windows.Forms.Panel()
        Me.lvSleep = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblSleep = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkBaseOnStart = New System.Windows.Forms.CheckBox()
        Me.btnClearSleep = New ctrl.btn()
        Me.btnDeleteSleep = New ctrl.btn()
        Me.btnAddSleep = New ctrl.btn()
        Me.pnlCanSleep = New System.Windows.Forms.Panel()
        Me.chkSleep = New System.Windows.Forms.CheckBox()
        Me.pnlEndDate = New System.Windows.Forms.Panel()
        Me.dtDateEnd = New System.Windows.Forms.DateTimePicker()
        Me.dtTimeEnd = New System.Windows.Forms.DateTimePicker()
        Me.lblEndDate = New System.Windows.Forms.Label()
        Me.pnlBasic = New System.Windows.Forms.Panel()
        Me.chkOneTimeOnly = New System.Windows.Forms.CheckBox()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.dtDateStart = New System.Windows.Forms.DateTimePicker()
        Me.dtTimeStart = New System.Windows.Forms.DateTimePicker()
        Me.notiinactive = New ctrl.noti()
        Me.noti = New ctrl.noti()
        Me.pnlButton.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.pnlEditor.SuspendLayout()
        Me.pnlTarget.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.pnlAds.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.pnlBumpStyle.SuspendLayout()
        Me.pnlBumpDelay.SuspendLayout()
        CType(Me.numBumpDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPostDelay.SuspendLayout()
        CType(Me.numPostDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRenewPost.SuspendLayout()
        CType(Me.numRenewPost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlActivity.SuspendLayout()
        Me.pnlRestartEvery.SuspendLayout()
        CType(Me.numRestartEvery, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSleep.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlCanSleep.SuspendLayout()
        Me.pnlEndDate.SuspendLayout()
        Me.pnlBasic.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlDivider
        '
        Me.pnlDivider.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlDivider.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDivider.Location = New System.Drawing.Point(172, 0)
        Me.pnlDivider.Name = "pnlDivider"
        Me.pnlDivider.Size = New System.Drawing.Size(1, 553)
        Me.pnlDivider.TabIndex = 14
        '
        'pnlButton
        '
        Me.pnlButton.AutoScroll = True
        Me.pnlButton.Controls.Add(Me.btnCancel)
        Me.pnlButton.Controls.Add(Me.btnSetActiveInactive)
        Me.pnlButton.Controls.Add(Me.btnDelete)
        Me.pnlButton.Controls.Add(Me.btnEditNote)
        Me.pnlButton.Controls.Add(Me.btnManageGroup)
        Me.pnlButton.Controls.Add(Me.btnSimulation)
        Me.pnlButton.Controls.Add(Me.btnSaveAs)
        Me.pnlButton.Controls.Add(Me.btnSave)
        Me.pnlButton.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlButton.Location = New System.Drawing.Point(0, 0)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(172, 553)
        Me.pnlButton.TabIndex = 13
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnCancel.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnCancel.ColorStyle = ctrl.btn.ButtonStyle.Option6
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Image = My.Resources.arrow_right
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(0, 512)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.ShowBottomBorder = False
        Me.btnCancel.ShowTopBorder = True
        Me.btnCancel.Size = New System.Drawing.Size(172, 41)
        Me.btnCancel.TabIndex = 96
        Me.btnCancel.Text = "Back"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.TextPadding = 8
        '
        'btnSetActiveInactive
        '
        Me.btnSetActiveInactive.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnSetActiveInactive.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSetActiveInactive.ColorStyle = ctrl.btn.ButtonStyle.Option6
        Me.btnSetActiveInactive.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSetActiveInactive.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnSetActiveInactive.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetActiveInactive.ForeColor = System.Drawing.Color.Black
        Me.btnSetActiveInactive.Image = CType(resources.GetObject("btnSetActiveInactive.Image"), System.Drawing.Bitmap)
        Me.btnSetActiveInactive.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSetActiveInactive.Location = New System.Drawing.Point(0, 246)
        Me.btnSetActiveInactive.Name = "btnSetActiveInactive"
        Me.btnSetActiveInactive.ShowBottomBorder = True
        Me.btnSetActiveInactive.ShowTopBorder = False
        Me.btnSetActiveInactive.Size = New System.Drawing.Size(172, 41)
        Me.btnSetActiveInactive.TabIndex = 95
        Me.btnSetActiveInactive.Text = "Set Inactive"
        Me.btnSetActiveInactive.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSetActiveInactive.TextPadding = 8
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnDelete.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnDelete.ColorStyle = ctrl.btn.ButtonStyle.Option6
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnDelete.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Black
        Me.btnDelete.Image = My.Resources.bin
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(0, 205)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.ShowBottomBorder = True
        Me.btnDelete.ShowTopBorder = False
        Me.btnDelete.Size = New System.Drawing.Size(172, 41)
        Me.btnDelete.TabIndex = 94
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.TextPadding = 8
        '
        'btnEditNote
        '
        Me.btnEditNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnEditNote.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnEditNote.ColorStyle = ctrl.btn.ButtonStyle.Option6
        Me.btnEditNote.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEditNote.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnEditNote.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditNote.ForeColor = System.Drawing.Color.Black
        Me.btnEditNote.Image = My.Resources.note
        Me.btnEditNote.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditNote.Location = New System.Drawing.Point(0, 164)
        Me.btnEditNote.Name = "btnEditNote"
        Me.btnEditNote.ShowBottomBorder = True
        Me.btnEditNote.ShowTopBorder = False
        Me.btnEditNote.Size = New System.Drawing.Size(172, 41)
        Me.btnEditNote.TabIndex = 93
        Me.btnEditNote.Text = "Edit Note"
        Me.btnEditNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditNote.TextPadding = 8
        '
        'btnManageGroup
        '
        Me.btnManageGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnManageGroup.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnManageGroup.ColorStyle = ctrl.btn.ButtonStyle.Option6
        Me.btnManageGroup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnManageGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnManageGroup.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnManageGroup.ForeColor = System.Drawing.Color.Black
        Me.btnManageGroup.Image = My.Resources.category_group
        Me.btnManageGroup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnManageGroup.Location = New System.Drawing.Point(0, 123)
        Me.btnManageGroup.Name = "btnManageGroup"
        Me.btnManageGroup.ShowBottomBorder = True
        Me.btnManageGroup.ShowTopBorder = False
        Me.btnManageGroup.Size = New System.Drawing.Size(172, 41)
        Me.btnManageGroup.TabIndex = 92
        Me.btnManageGroup.Text = "Manage Group"
        Me.btnManageGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnManageGroup.TextPadding = 8
        '
        'btnSimulation
        '
        Me.btnSimulation.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnSimulation.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSimulation.ColorStyle = ctrl.btn.ButtonStyle.Option6
        Me.btnSimulation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSimulation.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnSimulation.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSimulation.ForeColor = System.Drawing.Color.Black
        Me.btnSimulation.Image = My.Resources.flask
        Me.btnSimulation.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSimulation.Location = New System.Drawing.Point(0, 82)
        Me.btnSimulation.Name = "btnSimulation"
        Me.btnSimulation.ShowBottomBorder = True
        Me.btnSimulation.ShowTopBorder = False
        Me.btnSimulation.Size = New System.Drawing.Size(172, 41)
        Me.btnSimulation.TabIndex = 100
        Me.btnSimulation.Text = "Simulation"
        Me.btnSimulation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSimulation.TextPadding = 8
        '
        'btnSaveAs
        '
        Me.btnSaveAs.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnSaveAs.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSaveAs.ColorStyle = ctrl.btn.ButtonStyle.Option6
        Me.btnSaveAs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveAs.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnSaveAs.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveAs.ForeColor = System.Drawing.Color.Black
        Me.btnSaveAs.Image = My.Resources.save_as
        Me.btnSaveAs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveAs.Location = New System.Drawing.Point(0, 41)
        Me.btnSaveAs.Name = "btnSaveAs"
        Me.btnSaveAs.ShowBottomBorder = True
        Me.btnSaveAs.ShowTopBorder = False
        Me.btnSaveAs.Size = New System.Drawing.Size(172, 41)
        Me.btnSaveAs.TabIndex = 91
        Me.btnSaveAs.Text = "Save As"
        Me.btnSaveAs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveAs.TextPadding = 8
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnSave.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSave.ColorStyle = ctrl.btn.ButtonStyle.Option6
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnSave.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Image = My.Resources.save_16
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(0, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.ShowBottomBorder = True
        Me.btnSave.ShowTopBorder = False
        Me.btnSave.Size = New System.Drawing.Size(172, 41)
        Me.btnSave.TabIndex = 90
        Me.btnSave.Text = "Save"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.TextPadding = 8
        '
        'pnlBody
        '
        Me.pnlBody.AutoScroll = True
        Me.pnlBody.BackColor = System.Drawing.SystemColors.Control
        Me.pnlBody.Controls.Add(Me.pnlEditor)
        Me.pnlBody.Controls.Add(Me.notiinactive)
        Me.pnlBody.Controls.Add(Me.noti)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(173, 0)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Padding = New System.Windows.Forms.Padding(10, 10, 100, 100)
        Me.pnlBody.Size = New System.Drawing.Size(679, 553)
        Me.pnlBody.TabIndex = 15
        '
        'pnlEditor
        '
        Me.pnlEditor.AutoSize = True
        Me.pnlEditor.Controls.Add(Me.pnlTarget)
        Me.pnlEditor.Controls.Add(Me.pnlAds)
        Me.pnlEditor.Controls.Add(Me.pnlBumpStyle)
        Me.pnlEditor.Controls.Add(Me.pnlBumpDelay)
        Me.pnlEditor.Controls.Add(Me.pnlPostDelay)
        Me.pnlEditor.Controls.Add(Me.pnlRenewPost)
        Me.pnlEditor.Controls.Add(Me.pnlActivity)
        Me.pnlEditor.Controls.Add(Me.pnlRestartEvery)
        Me.pnlEditor.Controls.Add(Me.pnlSleep)
        Me.pnlEditor.Controls.Add(Me.pnlCanSleep)
        Me.pnlEditor.Controls.Add(Me.pnlEndDate)
        Me.pnlEditor.Controls.Add(Me.pnlBasic)
        Me.pnlEditor.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlEditor.Location = New System.Drawing.Point(10, 130)
        Me.pnlEditor.MaximumSize = New System.Drawing.Size(672, 980)
        Me.pnlEditor.Name = "pnlEditor"
        Me.pnlEditor.Padding = New System.Windows.Forms.Padding(0, 0, 0, 50)
        Me.pnlEditor.Size = New System.Drawing.Size(552, 899)
        Me.pnlEditor.TabIndex = 1
        Me.pnlEditor.Visible = False
        '
        'pnlTarget
        '
        Me.pnlTarget.Controls.Add(Me.lvTarget)
        Me.pnlTarget.Controls.Add(Me.lblTarget)
        Me.pnlTarget.Controls.Add(Me.Panel11)
        Me.pnlTarget.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTarget.Location = New System.Drawing.Point(0, 624)
        Me.pnlTarget.Name = "pnlTarget"
        Me.pnlTarget.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.pnlTarget.Size = New System.Drawing.Size(552, 225)
        Me.pnlTarget.TabIndex = 67
        '
        'lvTarget
        '
        Me.lvTarget.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvTarget.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvTarget.FullRowSelect = True
        Me.lvTarget.GridLines = True
        Me.lvTarget.HideSelection = False
        Me.lvTarget.Location = New System.Drawing.Point(150, 5)
        Me.lvTarget.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lvTarget.Name = "lvTarget"
        Me.lvTarget.Size = New System.Drawing.Size(258, 220)
        Me.lvTarget.SmallImageList = Me.ilTarget
        Me.lvTarget.TabIndex = 60
        Me.lvTarget.UseCompatibleStateImageBehavior = False
        Me.lvTarget.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Type"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Name"
        Me.ColumnHeader2.Width = 500
        '
        'ilTarget
        '
        Me.ilTarget.ImageStream = CType(resources.GetObject("ilTarget.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilTarget.TransparentColor = System.Drawing.Color.Transparent
        Me.ilTarget.Images.SetKeyName(0, "user.png")
        Me.ilTarget.Images.SetKeyName(1, "flag_orange.png")
        Me.ilTarget.Images.SetKeyName(2, "group.png")
        Me.ilTarget.Images.SetKeyName(3, "error1.png")
        '
        'lblTarget
        '
        Me.lblTarget.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTarget.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTarget.Location = New System.Drawing.Point(0, 5)
        Me.lblTarget.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblTarget.Name = "lblTarget"
        Me.lblTarget.Padding = New System.Windows.Forms.Padding(20, 5, 0, 0)
        Me.lblTarget.Size = New System.Drawing.Size(150, 220)
        Me.lblTarget.TabIndex = 59
        Me.lblTarget.Text = "Target"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.btnMoveDownTarget)
        Me.Panel11.Controls.Add(Me.btnMoveUpTarget)
        Me.Panel11.Controls.Add(Me.btnClearTarget)
        Me.Panel11.Controls.Add(Me.btnDeleteTarget)
        Me.Panel11.Controls.Add(Me.btnAddTarget)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel11.Location = New System.Drawing.Point(408, 5)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Panel11.Size = New System.Drawing.Size(144, 220)
        Me.Panel11.TabIndex = 61
        '
        'btnMoveDownTarget
        '
        Me.btnMoveDownTarget.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnMoveDownTarget.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnMoveDownTarget.ColorStyle = ctrl.btn.ButtonStyle.Option4
        Me.btnMoveDownTarget.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMoveDownTarget.Enabled = False
        Me.btnMoveDownTarget.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoveDownTarget.ForeColor = System.Drawing.Color.Black
        Me.btnMoveDownTarget.Image = CType(resources.GetObject("btnMoveDownTarget.Image"), System.Drawing.Bitmap)
        Me.btnMoveDownTarget.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMoveDownTarget.Location = New System.Drawing.Point(5, 154)
        Me.btnMoveDownTarget.Name = "btnMoveDownTarget"
        Me.btnMoveDownTarget.ShowBottomBorder = False
        Me.btnMoveDownTarget.ShowTopBorder = False
        Me.btnMoveDownTarget.Size = New System.Drawing.Size(142, 32)
        Me.btnMoveDownTarget.TabIndex = 9
        Me.btnMoveDownTarget.Text = "Move Down"
        Me.btnMoveDownTarget.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMoveDownTarget.TextPadding = 8
        '
        'btnMoveUpTarget
        '
        Me.btnMoveUpTarget.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnMoveUpTarget.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnMoveUpTarget.ColorStyle = ctrl.btn.ButtonStyle.Option4
        Me.btnMoveUpTarget.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMoveUpTarget.Enabled = False
        Me.btnMoveUpTarget.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoveUpTarget.ForeColor = System.Drawing.Color.Black
        Me.btnMoveUpTarget.Image = CType(resources.GetObject("btnMoveUpTarget.Image"), System.Drawing.Bitmap)
        Me.btnMoveUpTarget.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMoveUpTarget.Location = New System.Drawing.Point(5, 115)
        Me.btnMoveUpTarget.Name = "btnMoveUpTarget"
        Me.btnMoveUpTarget.ShowBottomBorder = False
        Me.btnMoveUpTarget.ShowTopBorder = False
        Me.btnMoveUpTarget.Size = New System.Drawing.Size(142, 32)
        Me.btnMoveUpTarget.TabIndex = 8
        Me.btnMoveUpTarget.Text = "Move Up"
        Me.btnMoveUpTarget.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMoveUpTarget.TextPadding = 8
        '
        'btnClearTarget
        '
        Me.btnClearTarget.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnClearTarget.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnClearTarget.ColorStyle = ctrl.btn.ButtonStyle.Option4
        Me.btnClearTarget.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClearTarget.Enabled = False
        Me.btnClearTarget.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearTarget.ForeColor = System.Drawing.Color.Black
        Me.btnClearTarget.Image = CType(resources.GetObject("btnClearTarget.Image"), System.Drawing.Bitmap)
        Me.btnClearTarget.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearTarget.Location = New System.Drawing.Point(5, 77)
        Me.btnClearTarget.Name = "btnClearTarget"
        Me.btnClearTarget.ShowBottomBorder = False
        Me.btnClearTarget.ShowTopBorder = False
        Me.btnClearTarget.Size = New System.Drawing.Size(142, 32)
        Me.btnClearTarget.TabIndex = 7
        Me.btnClearTarget.Text = "Clear All"
        Me.btnClearTarget.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearTarget.TextPadding = 8
        '
        'btnDeleteTarget
        '
        Me.btnDeleteTarget.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnDeleteTarget.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnDeleteTarget.ColorStyle = ctrl.btn.ButtonStyle.Option4
        Me.btnDeleteTarget.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteTarget.Enabled = False
        Me.btnDeleteTarget.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteTarget.ForeColor = System.Drawing.Color.Black
        Me.btnDeleteTarget.Image = My.Resources.bin
        Me.btnDeleteTarget.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteTarget.Location = New System.Drawing.Point(5, 38)
        Me.btnDeleteTarget.Name = "btnDeleteTarget"
        Me.btnDeleteTarget.ShowBottomBorder = False
        Me.btnDeleteTarget.ShowTopBorder = False
        Me.btnDeleteTarget.Size = New System.Drawing.Size(142, 32)
        Me.btnDeleteTarget.TabIndex = 6
        Me.btnDeleteTarget.Text = "Remove"
        Me.btnDeleteTarget.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteTarget.TextPadding = 8
        '
        'btnAddTarget
        '
        Me.btnAddTarget.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnAddTarget.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnAddTarget.ColorStyle = ctrl.btn.ButtonStyle.Option1
        Me.btnAddTarget.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddTarget.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddTarget.ForeColor = System.Drawing.Color.White
        Me.btnAddTarget.Image = My.Resources.add
        Me.btnAddTarget.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddTarget.Location = New System.Drawing.Point(5, 0)
        Me.btnAddTarget.Name = "btnAddTarget"
        Me.btnAddTarget.ShowBottomBorder = False
        Me.btnAddTarget.ShowTopBorder = False
        Me.btnAddTarget.Size = New System.Drawing.Size(142, 32)
        Me.btnAddTarget.TabIndex = 5
        Me.btnAddTarget.Text = "Choose Target"
        Me.btnAddTarget.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddTarget.TextPadding = 8
        '
        'pnlAds
        '
        Me.pnlAds.Controls.Add(Me.lvAds)
        Me.pnlAds.Controls.Add(Me.lblAds)
        Me.pnlAds.Controls.Add(Me.Panel10)
        Me.pnlAds.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlAds.Location = New System.Drawing.Point(0, 403)
        Me.pnlAds.Name = "pnlAds"
        Me.pnlAds.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.pnlAds.Size = New System.Drawing.Size(552, 221)
        Me.pnlAds.TabIndex = 66
        '
        'lvAds
        '
        Me.lvAds.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvTarget_Type, Me.lvTarget_Name})
        Me.lvAds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvAds.FullRowSelect = True
        Me.lvAds.GridLines = True
        Me.lvAds.HideSelection = False
        Me.lvAds.Location = New System.Drawing.Point(150, 5)
        Me.lvAds.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lvAds.Name = "lvAds"
        Me.lvAds.Size = New System.Drawing.Size(258, 216)
        Me.lvAds.SmallImageList = Me.ilAds
        Me.lvAds.TabIndex = 60
        Me.lvAds.UseCompatibleStateImageBehavior = False
        Me.lvAds.View = System.Windows.Forms.View.Details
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
        'ilAds
        '
        Me.ilAds.ImageStream = CType(resources.GetObject("ilAds.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilAds.TransparentColor = System.Drawing.Color.Transparent
        Me.ilAds.Images.SetKeyName(0, "text_large_cap.png")
        Me.ilAds.Images.SetKeyName(1, "link.png")
        Me.ilAds.Images.SetKeyName(2, "picture.png")
        '
        'lblAds
        '
        Me.lblAds.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblAds.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAds.Location = New System.Drawing.Point(0, 5)
        Me.lblAds.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblAds.Name = "lblAds"
        Me.lblAds.Padding = New System.Windows.Forms.Padding(20, 5, 0, 0)
        Me.lblAds.Size = New System.Drawing.Size(150, 216)
        Me.lblAds.TabIndex = 59
        Me.lblAds.Text = "Ads"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.btnMoveDownAds)
        Me.Panel10.Controls.Add(Me.btnMoveUpAds)
        Me.Panel10.Controls.Add(Me.btnClearAds)
        Me.Panel10.Controls.Add(Me.btnDeleteAds)
        Me.Panel10.Controls.Add(Me.btnAddAds)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel10.Location = New System.Drawing.Point(408, 5)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Panel10.Size = New System.Drawing.Size(144, 216)
        Me.Panel10.TabIndex = 2
        '
        'btnMoveDownAds
        '
        Me.btnMoveDownAds.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnMoveDownAds.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnMoveDownAds.ColorStyle = ctrl.btn.ButtonStyle.Option4
        Me.btnMoveDownAds.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMoveDownAds.Enabled = False
        Me.btnMoveDownAds.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoveDownAds.ForeColor = System.Drawing.Color.Black
        Me.btnMoveDownAds.Image = CType(resources.GetObject("btnMoveDownAds.Image"), System.Drawing.Bitmap)
        Me.btnMoveDownAds.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMoveDownAds.Location = New System.Drawing.Point(5, 155)
        Me.btnMoveDownAds.Name = "btnMoveDownAds"
        Me.btnMoveDownAds.ShowBottomBorder = False
        Me.btnMoveDownAds.ShowTopBorder = False
        Me.btnMoveDownAds.Size = New System.Drawing.Size(139, 32)
        Me.btnMoveDownAds.TabIndex = 9
        Me.btnMoveDownAds.Text = "Move Down"
        Me.btnMoveDownAds.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMoveDownAds.TextPadding = 8
        '
        'btnMoveUpAds
        '
        Me.btnMoveUpAds.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnMoveUpAds.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnMoveUpAds.ColorStyle = ctrl.btn.ButtonStyle.Option4
        Me.btnMoveUpAds.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMoveUpAds.Enabled = False
        Me.btnMoveUpAds.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoveUpAds.ForeColor = System.Drawing.Color.Black
        Me.btnMoveUpAds.Image = CType(resources.GetObject("btnMoveUpAds.Image"), System.Drawing.Bitmap)
        Me.btnMoveUpAds.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMoveUpAds.Location = New System.Drawing.Point(5, 116)
        Me.btnMoveUpAds.Name = "btnMoveUpAds"
        Me.btnMoveUpAds.ShowBottomBorder = False
        Me.btnMoveUpAds.ShowTopBorder = False
        Me.btnMoveUpAds.Size = New System.Drawing.Size(139, 32)
        Me.btnMoveUpAds.TabIndex = 8
        Me.btnMoveUpAds.Text = "Move Up"
        Me.btnMoveUpAds.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMoveUpAds.TextPadding = 8
        '
        'btnClearAds
        '
        Me.btnClearAds.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnClearAds.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnClearAds.ColorStyle = ctrl.btn.ButtonStyle.Option4
        Me.btnClearAds.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClearAds.Enabled = False
        Me.btnClearAds.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearAds.ForeColor = System.Drawing.Color.Black
        Me.btnClearAds.Image = CType(resources.GetObject("btnClearAds.Image"), System.Drawing.Bitmap)
        Me.btnClearAds.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearAds.Location = New System.Drawing.Point(5, 78)
        Me.btnClearAds.Name = "btnClearAds"
        Me.btnClearAds.ShowBottomBorder = False
        Me.btnClearAds.ShowTopBorder = False
        Me.btnClearAds.Size = New System.Drawing.Size(139, 32)
        Me.btnClearAds.TabIndex = 7
        Me.btnClearAds.Text = "Clear All"
        Me.btnClearAds.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearAds.TextPadding = 8
        '
        'btnDeleteAds
        '
        Me.btnDeleteAds.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnDeleteAds.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnDeleteAds.ColorStyle = ctrl.btn.ButtonStyle.Option4
        Me.btnDeleteAds.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteAds.Enabled = False
        Me.btnDeleteAds.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteAds.ForeColor = System.Drawing.Color.Black
        Me.btnDeleteAds.Image = My.Resources.bin
        Me.btnDeleteAds.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteAds.Location = New System.Drawing.Point(5, 39)
        Me.btnDeleteAds.Name = "btnDeleteAds"
        Me.btnDeleteAds.ShowBottomBorder = False
        Me.btnDeleteAds.ShowTopBorder = False
        Me.btnDeleteAds.Size = New System.Drawing.Size(139, 32)
        Me.btnDeleteAds.TabIndex = 6
        Me.btnDeleteAds.Text = "Remove"
        Me.btnDeleteAds.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteAds.TextPadding = 8
        '
        'btnAddAds
        '
        Me.btnAddAds.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnAddAds.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnAddAds.ColorStyle = ctrl.btn.ButtonStyle.Option1
        Me.btnAddAds.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddAds.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddAds.ForeColor = System.Drawing.Color.White
        Me.btnAddAds.Image = My.Resources.add
        Me.btnAddAds.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddAds.Location = New System.Drawing.Point(5, 1)
        Me.btnAddAds.Name = "btnAddAds"
        Me.btnAddAds.ShowBottomBorder = False
        Me.btnAddAds.ShowTopBorder = False
        Me.btnAddAds.Size = New System.Drawing.Size(139, 32)
        Me.btnAddAds.TabIndex = 5
        Me.btnAddAds.Text = "Choose Ads"
        Me.btnAddAds.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddAds.TextPadding = 8
        '
        'pnlBumpStyle
        '
        Me.pnlBumpStyle.Controls.Add(Me.lblBumpStyle)
        Me.pnlBumpStyle.Controls.Add(Me.cboBumpStyle)
        Me.pnlBumpStyle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBumpStyle.Location = New System.Drawing.Point(0, 378)
        Me.pnlBumpStyle.Name = "pnlBumpStyle"
        Me.pnlBumpStyle.Size = New System.Drawing.Size(552, 25)
        Me.pnlBumpStyle.TabIndex = 65
        Me.pnlBumpStyle.Visible = False
        '
        'lblBumpStyle
        '
        Me.lblBumpStyle.AutoSize = True
        Me.lblBumpStyle.Location = New System.Drawing.Point(19, 6)
        Me.lblBumpStyle.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblBumpStyle.Name = "lblBumpStyle"
        Me.lblBumpStyle.Size = New System.Drawing.Size(64, 13)
        Me.lblBumpStyle.TabIndex = 59
        Me.lblBumpStyle.Text = "Bump Style"
        '
        'cboBumpStyle
        '
        Me.cboBumpStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBumpStyle.FormattingEnabled = True
        Me.cboBumpStyle.Items.AddRange(New Object() {"Keep last and latest bump", "Keep latest bump", "Delete latest bump"})
        Me.cboBumpStyle.Location = New System.Drawing.Point(150, 3)
        Me.cboBumpStyle.Name = "cboBumpStyle"
        Me.cboBumpStyle.Size = New System.Drawing.Size(223, 21)
        Me.cboBumpStyle.TabIndex = 61
        '
        'pnlBumpDelay
        '
        Me.pnlBumpDelay.Controls.Add(Me.lblBumpDelayMin)
        Me.pnlBumpDelay.Controls.Add(Me.lblBumpDelayMinutes)
        Me.pnlBumpDelay.Controls.Add(Me.numBumpDelay)
        Me.pnlBumpDelay.Controls.Add(Me.lblBumpDelay)
        Me.pnlBumpDelay.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBumpDelay.Location = New System.Drawing.Point(0, 353)
        Me.pnlBumpDelay.Name = "pnlBumpDelay"
        Me.pnlBumpDelay.Size = New System.Drawing.Size(552, 25)
        Me.pnlBumpDelay.TabIndex = 64
        Me.pnlBumpDelay.Visible = False
        '
        'lblBumpDelayMin
        '
        Me.lblBumpDelayMin.AutoSize = True
        Me.lblBumpDelayMin.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBumpDelayMin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.lblBumpDelayMin.Location = New System.Drawing.Point(331, 5)
        Me.lblBumpDelayMin.Name = "lblBumpDelayMin"
        Me.lblBumpDelayMin.Size = New System.Drawing.Size(96, 13)
        Me.lblBumpDelayMin.TabIndex = 63
        Me.lblBumpDelayMin.Text = "(Min : 6 minutes)"
        '
        'lblBumpDelayMinutes
        '
        Me.lblBumpDelayMinutes.AutoSize = True
        Me.lblBumpDelayMinutes.Location = New System.Drawing.Point(276, 5)
        Me.lblBumpDelayMinutes.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblBumpDelayMinutes.Name = "lblBumpDelayMinutes"
        Me.lblBumpDelayMinutes.Size = New System.Drawing.Size(49, 13)
        Me.lblBumpDelayMinutes.TabIndex = 61
        Me.lblBumpDelayMinutes.Text = "Minutes"
        '
        'numBumpDelay
        '
        Me.numBumpDelay.Location = New System.Drawing.Point(150, 3)
        Me.numBumpDelay.Name = "numBumpDelay"
        Me.numBumpDelay.Size = New System.Drawing.Size(123, 22)
        Me.numBumpDelay.TabIndex = 60
        '
        'lblBumpDelay
        '
        Me.lblBumpDelay.AutoSize = True
        Me.lblBumpDelay.Location = New System.Drawing.Point(19, 5)
        Me.lblBumpDelay.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblBumpDelay.Name = "lblBumpDelay"
        Me.lblBumpDelay.Size = New System.Drawing.Size(68, 13)
        Me.lblBumpDelay.TabIndex = 59
        Me.lblBumpDelay.Text = "Bump Delay"
        '
        'pnlPostDelay
        '
        Me.pnlPostDelay.Controls.Add(Me.lblPostDelayMin)
        Me.pnlPostDelay.Controls.Add(Me.lblPostDelayMinutes)
        Me.pnlPostDelay.Controls.Add(Me.numPostDelay)
        Me.pnlPostDelay.Controls.Add(Me.lblPostDelay)
        Me.pnlPostDelay.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPostDelay.Location = New System.Drawing.Point(0, 328)
        Me.pnlPostDelay.Name = "pnlPostDelay"
        Me.pnlPostDelay.Size = New System.Drawing.Size(552, 25)
        Me.pnlPostDelay.TabIndex = 63
        '
        'lblPostDelayMin
        '
        Me.lblPostDelayMin.AutoSize = True
        Me.lblPostDelayMin.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPostDelayMin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.lblPostDelayMin.Location = New System.Drawing.Point(331, 5)
        Me.lblPostDelayMin.Name = "lblPostDelayMin"
        Me.lblPostDelayMin.Size = New System.Drawing.Size(96, 13)
        Me.lblPostDelayMin.TabIndex = 62
        Me.lblPostDelayMin.Text = "(Min : 6 minutes)"
        '
        'lblPostDelayMinutes
        '
        Me.lblPostDelayMinutes.AutoSize = True
        Me.lblPostDelayMinutes.Location = New System.Drawing.Point(276, 5)
        Me.lblPostDelayMinutes.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblPostDelayMinutes.Name = "lblPostDelayMinutes"
        Me.lblPostDelayMinutes.Size = New System.Drawing.Size(49, 13)
        Me.lblPostDelayMinutes.TabIndex = 61
        Me.lblPostDelayMinutes.Text = "Minutes"
        '
        'numPostDelay
        '
        Me.numPostDelay.Location = New System.Drawing.Point(150, 3)
        Me.numPostDelay.Name = "numPostDelay"
        Me.numPostDelay.Size = New System.Drawing.Size(123, 22)
        Me.numPostDelay.TabIndex = 60
        '
        'lblPostDelay
        '
        Me.lblPostDelay.AutoSize = True
        Me.lblPostDelay.Location = New System.Drawing.Point(19, 5)
        Me.lblPostDelay.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblPostDelay.Name = "lblPostDelay"
        Me.lblPostDelay.Size = New System.Drawing.Size(60, 13)
        Me.lblPostDelay.TabIndex = 59
        Me.lblPostDelay.Text = "Post Delay"
        '
        'pnlRenewPost
        '
        Me.pnlRenewPost.Controls.Add(Me.cboRenewPostType)
        Me.pnlRenewPost.Controls.Add(Me.numRenewPost)
        Me.pnlRenewPost.Controls.Add(Me.lblRenewPost)
        Me.pnlRenewPost.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRenewPost.Location = New System.Drawing.Point(0, 303)
        Me.pnlRenewPost.Name = "pnlRenewPost"
        Me.pnlRenewPost.Size = New System.Drawing.Size(552, 25)
        Me.pnlRenewPost.TabIndex = 62
        Me.pnlRenewPost.Visible = False
        '
        'cboRenewPostType
        '
        Me.cboRenewPostType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRenewPostType.FormattingEnabled = True
        Me.cboRenewPostType.Items.AddRange(New Object() {"Minutes", "Hours", "Days"})
        Me.cboRenewPostType.Location = New System.Drawing.Point(279, 2)
        Me.cboRenewPostType.Name = "cboRenewPostType"
        Me.cboRenewPostType.Size = New System.Drawing.Size(94, 21)
        Me.cboRenewPostType.TabIndex = 61
        '
        'numRenewPost
        '
        Me.numRenewPost.Location = New System.Drawing.Point(150, 3)
        Me.numRenewPost.Name = "numRenewPost"
        Me.numRenewPost.Size = New System.Drawing.Size(123, 22)
        Me.numRenewPost.TabIndex = 60
        '
        'lblRenewPost
        '
        Me.lblRenewPost.AutoSize = True
        Me.lblRenewPost.Location = New System.Drawing.Point(19, 5)
        Me.lblRenewPost.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblRenewPost.Name = "lblRenewPost"
        Me.lblRenewPost.Size = New System.Drawing.Size(67, 13)
        Me.lblRenewPost.TabIndex = 59
        Me.lblRenewPost.Text = "Renew Post"
        '
        'pnlActivity
        '
        Me.pnlActivity.Controls.Add(Me.cboAction)
        Me.pnlActivity.Controls.Add(Me.lblAction)
        Me.pnlActivity.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlActivity.Location = New System.Drawing.Point(0, 278)
        Me.pnlActivity.Name = "pnlActivity"
        Me.pnlActivity.Size = New System.Drawing.Size(552, 25)
        Me.pnlActivity.TabIndex = 71
        Me.pnlActivity.Visible = False
        '
        'cboAction
        '
        Me.cboAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAction.FormattingEnabled = True
        Me.cboAction.Items.AddRange(New Object() {"Post & Bump", "Post Only", "Bump Only"})
        Me.cboAction.Location = New System.Drawing.Point(150, 3)
        Me.cboAction.Name = "cboAction"
        Me.cboAction.Size = New System.Drawing.Size(223, 21)
        Me.cboAction.TabIndex = 58
        '
        'lblAction
        '
        Me.lblAction.AutoSize = True
        Me.lblAction.Location = New System.Drawing.Point(19, 6)
        Me.lblAction.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblAction.Name = "lblAction"
        Me.lblAction.Size = New System.Drawing.Size(43, 13)
        Me.lblAction.TabIndex = 56
        Me.lblAction.Text = "Activity"
        '
        'pnlRestartEvery
        '
        Me.pnlRestartEvery.Controls.Add(Me.lblMinRestartEvery)
        Me.pnlRestartEvery.Controls.Add(Me.numRestartEvery)
        Me.pnlRestartEvery.Controls.Add(Me.lblRestartEvery)
        Me.pnlRestartEvery.Controls.Add(Me.cboRestartEveryType)
        Me.pnlRestartEvery.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRestartEvery.Location = New System.Drawing.Point(0, 253)
        Me.pnlRestartEvery.Name = "pnlRestartEvery"
        Me.pnlRestartEvery.Size = New System.Drawing.Size(552, 25)
        Me.pnlRestartEvery.TabIndex = 69
        '
        'lblMinRestartEvery
        '
        Me.lblMinRestartEvery.AutoSize = True
        Me.lblMinRestartEvery.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinRestartEvery.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.lblMinRestartEvery.Location = New System.Drawing.Point(379, 5)
        Me.lblMinRestartEvery.Name = "lblMinRestartEvery"
        Me.lblMinRestartEvery.Size = New System.Drawing.Size(79, 13)
        Me.lblMinRestartEvery.TabIndex = 56
        Me.lblMinRestartEvery.Text = "(Min : 1 hour)"
        Me.lblMinRestartEvery.Visible = False
        '
        'numRestartEvery
        '
        Me.numRestartEvery.Location = New System.Drawing.Point(150, 3)
        Me.numRestartEvery.Name = "numRestartEvery"
        Me.numRestartEvery.Size = New System.Drawing.Size(123, 22)
        Me.numRestartEvery.TabIndex = 54
        '
        'lblRestartEvery
        '
        Me.lblRestartEvery.AutoSize = True
        Me.lblRestartEvery.Location = New System.Drawing.Point(19, 5)
        Me.lblRestartEvery.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblRestartEvery.Name = "lblRestartEvery"
        Me.lblRestartEvery.Size = New System.Drawing.Size(72, 13)
        Me.lblRestartEvery.TabIndex = 50
        Me.lblRestartEvery.Text = "Restart Every"
        '
        'cboRestartEveryType
        '
        Me.cboRestartEveryType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRestartEveryType.FormattingEnabled = True
        Me.cboRestartEveryType.Items.AddRange(New Object() {"Minutes", "Hours", "Days"})
        Me.cboRestartEveryType.Location = New System.Drawing.Point(279, 2)
        Me.cboRestartEveryType.Name = "cboRestartEveryType"
        Me.cboRestartEveryType.Size = New System.Drawing.Size(94, 21)
        Me.cboRestartEveryType.TabIndex = 55
        '
        'pnlSleep
        '
        Me.pnlSleep.Controls.Add(Me.lvSleep)
        Me.pnlSleep.Controls.Add(Me.lblSleep)
        Me.pnlSleep.Controls.Add(Me.Panel1)
        Me.pnlSleep.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSleep.Location = New System.Drawing.Point(0, 112)
        Me.pnlSleep.Name = "pnlSleep"
        Me.pnlSleep.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.pnlSleep.Size = New System.Drawing.Size(552, 141)
        Me.pnlSleep.TabIndex = 68
        Me.pnlSleep.Visible = False
        '
        'lvSleep
        '
        Me.lvSleep.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lvSleep.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvSleep.FullRowSelect = True
        Me.lvSleep.GridLines = True
        Me.lvSleep.HideSelection = False
        Me.lvSleep.Location = New System.Drawing.Point(150, 0)
        Me.lvSleep.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lvSleep.Name = "lvSleep"
        Me.lvSleep.Size = New System.Drawing.Size(258, 138)
        Me.lvSleep.TabIndex = 63
        Me.lvSleep.UseCompatibleStateImageBehavior = False
        Me.lvSleep.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Start"
        Me.ColumnHeader3.Width = 130
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "End"
        Me.ColumnHeader4.Width = 500
        '
        'lblSleep
        '
        Me.lblSleep.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSleep.Location = New System.Drawing.Point(0, 0)
        Me.lblSleep.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblSleep.Name = "lblSleep"
        Me.lblSleep.Padding = New System.Windows.Forms.Padding(20, 5, 0, 0)
        Me.lblSleep.Size = New System.Drawing.Size(150, 138)
        Me.lblSleep.TabIndex = 62
        Me.lblSleep.Text = "Sleep"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkBaseOnStart)
        Me.Panel1.Controls.Add(Me.btnClearSleep)
        Me.Panel1.Controls.Add(Me.btnDeleteSleep)
        Me.Panel1.Controls.Add(Me.btnAddSleep)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(408, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Panel1.Size = New System.Drawing.Size(144, 138)
        Me.Panel1.TabIndex = 61
        '
        'chkBaseOnStart
        '
        Me.chkBaseOnStart.AutoSize = True
        Me.chkBaseOnStart.Checked = True
        Me.chkBaseOnStart.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBaseOnStart.Location = New System.Drawing.Point(5, 116)
        Me.chkBaseOnStart.Name = "chkBaseOnStart"
        Me.chkBaseOnStart.Size = New System.Drawing.Size(119, 17)
        Me.chkBaseOnStart.TabIndex = 51
        Me.chkBaseOnStart.Text = "Base on start date"
        Me.chkBaseOnStart.UseVisualStyleBackColor = True
        '
        'btnClearSleep
        '
        Me.btnClearSleep.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnClearSleep.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnClearSleep.ColorStyle = ctrl.btn.ButtonStyle.Option4
        Me.btnClearSleep.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClearSleep.Enabled = False
        Me.btnClearSleep.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearSleep.ForeColor = System.Drawing.Color.Black
        Me.btnClearSleep.Image = CType(resources.GetObject("btnClearSleep.Image"), System.Drawing.Bitmap)
        Me.btnClearSleep.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearSleep.Location = New System.Drawing.Point(5, 78)
        Me.btnClearSleep.Name = "btnClearSleep"
        Me.btnClearSleep.ShowBottomBorder = False
        Me.btnClearSleep.ShowTopBorder = False
        Me.btnClearSleep.Size = New System.Drawing.Size(139, 32)
        Me.btnClearSleep.TabIndex = 7
        Me.btnClearSleep.Text = "Clear All"
        Me.btnClearSleep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearSleep.TextPadding = 8
        '
        'btnDeleteSleep
        '
        Me.btnDeleteSleep.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnDeleteSleep.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnDeleteSleep.ColorStyle = ctrl.btn.ButtonStyle.Option4
        Me.btnDeleteSleep.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteSleep.Enabled = False
        Me.btnDeleteSleep.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteSleep.ForeColor = System.Drawing.Color.Black
        Me.btnDeleteSleep.Image = My.Resources.bin
        Me.btnDeleteSleep.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteSleep.Location = New System.Drawing.Point(5, 39)
        Me.btnDeleteSleep.Name = "btnDeleteSleep"
        Me.btnDeleteSleep.ShowBottomBorder = False
        Me.btnDeleteSleep.ShowTopBorder = False
        Me.btnDeleteSleep.Size = New System.Drawing.Size(139, 32)
        Me.btnDeleteSleep.TabIndex = 6
        Me.btnDeleteSleep.Text = "Remove"
        Me.btnDeleteSleep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteSleep.TextPadding = 8
        '
        'btnAddSleep
        '
        Me.btnAddSleep.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnAddSleep.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnAddSleep.ColorStyle = ctrl.btn.ButtonStyle.Option1
        Me.btnAddSleep.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddSleep.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddSleep.ForeColor = System.Drawing.Color.White
        Me.btnAddSleep.Image = My.Resources.add
        Me.btnAddSleep.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddSleep.Location = New System.Drawing.Point(5, 1)
        Me.btnAddSleep.Name = "btnAddSleep"
        Me.btnAddSleep.ShowBottomBorder = False
        Me.btnAddSleep.ShowTopBorder = False
        Me.btnAddSleep.Size = New System.Drawing.Size(139, 32)
        Me.btnAddSleep.TabIndex = 5
        Me.btnAddSleep.Text = "Add Sleep"
        Me.btnAddSleep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddSleep.TextPadding = 8
        '
        'pnlCanSleep
        '
        Me.pnlCanSleep.Controls.Add(Me.chkSleep)
        Me.pnlCanSleep.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCanSleep.Location = New System.Drawing.Point(0, 87)
        Me.pnlCanSleep.Name = "pnlCanSleep"
        Me.pnlCanSleep.Size = New System.Drawing.Size(552, 25)
        Me.pnlCanSleep.TabIndex = 70
        Me.pnlCanSleep.Visible = False
        '
        'chkSleep
        '
        Me.chkSleep.AutoSize = True
        Me.chkSleep.Location = New System.Drawing.Point(150, 3)
        Me.chkSleep.Name = "chkSleep"
        Me.chkSleep.Size = New System.Drawing.Size(77, 17)
        Me.chkSleep.TabIndex = 50
        Me.chkSleep.Text = "Can Sleep"
        Me.chkSleep.UseVisualStyleBackColor = True
        '
        'pnlEndDate
        '
        Me.pnlEndDate.Controls.Add(Me.dtDateEnd)
        Me.pnlEndDate.Controls.Add(Me.dtTimeEnd)
        Me.pnlEndDate.Controls.Add(Me.lblEndDate)
        Me.pnlEndDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlEndDate.Location = New System.Drawing.Point(0, 62)
        Me.pnlEndDate.Name = "pnlEndDate"
        Me.pnlEndDate.Size = New System.Drawing.Size(552, 25)
        Me.pnlEndDate.TabIndex = 72
        '
        'dtDateEnd
        '
        Me.dtDateEnd.CustomFormat = ""
        Me.dtDateEnd.Location = New System.Drawing.Point(150, 0)
        Me.dtDateEnd.Name = "dtDateEnd"
        Me.dtDateEnd.Size = New System.Drawing.Size(197, 22)
        Me.dtDateEnd.TabIndex = 48
        '
        'dtTimeEnd
        '
        Me.dtTimeEnd.CustomFormat = "hh:mm tt"
        Me.dtTimeEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtTimeEnd.Location = New System.Drawing.Point(353, 0)
        Me.dtTimeEnd.Name = "dtTimeEnd"
        Me.dtTimeEnd.ShowUpDown = True
        Me.dtTimeEnd.Size = New System.Drawing.Size(94, 22)
        Me.dtTimeEnd.TabIndex = 49
        '
        'lblEndDate
        '
        Me.lblEndDate.AutoSize = True
        Me.lblEndDate.Location = New System.Drawing.Point(19, 3)
        Me.lblEndDate.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(54, 13)
        Me.lblEndDate.TabIndex = 47
        Me.lblEndDate.Text = "End Date"
        '
        'pnlBasic
        '
        Me.pnlBasic.Controls.Add(Me.chkOneTimeOnly)
        Me.pnlBasic.Controls.Add(Me.txtTitle)
        Me.pnlBasic.Controls.Add(Me.lblTitle)
        Me.pnlBasic.Controls.Add(Me.lblStartDate)
        Me.pnlBasic.Controls.Add(Me.dtDateStart)
        Me.pnlBasic.Controls.Add(Me.dtTimeStart)
        Me.pnlBasic.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBasic.Location = New System.Drawing.Point(0, 0)
        Me.pnlBasic.Name = "pnlBasic"
        Me.pnlBasic.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.pnlBasic.Size = New System.Drawing.Size(552, 62)
        Me.pnlBasic.TabIndex = 61
        '
        'chkOneTimeOnly
        '
        Me.chkOneTimeOnly.AutoSize = True
        Me.chkOneTimeOnly.Location = New System.Drawing.Point(451, 39)
        Me.chkOneTimeOnly.Name = "chkOneTimeOnly"
        Me.chkOneTimeOnly.Size = New System.Drawing.Size(98, 17)
        Me.chkOneTimeOnly.TabIndex = 50
        Me.chkOneTimeOnly.Text = "One time only"
        Me.chkOneTimeOnly.UseVisualStyleBackColor = True
        '
        'txtTitle
        '
        Me.txtTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTitle.Location = New System.Drawing.Point(150, 11)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(402, 22)
        Me.txtTitle.TabIndex = 42
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Location = New System.Drawing.Point(19, 14)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(28, 13)
        Me.lblTitle.TabIndex = 41
        Me.lblTitle.Text = "Title"
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.Location = New System.Drawing.Point(19, 40)
        Me.lblStartDate.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(58, 13)
        Me.lblStartDate.TabIndex = 43
        Me.lblStartDate.Text = "Start Date"
        '
        'dtDateStart
        '
        Me.dtDateStart.CustomFormat = ""
        Me.dtDateStart.Location = New System.Drawing.Point(150, 37)
        Me.dtDateStart.Name = "dtDateStart"
        Me.dtDateStart.Size = New System.Drawing.Size(197, 22)
        Me.dtDateStart.TabIndex = 45
        '
        'dtTimeStart
        '
        Me.dtTimeStart.CustomFormat = "hh:mm tt"
        Me.dtTimeStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtTimeStart.Location = New System.Drawing.Point(353, 37)
        Me.dtTimeStart.Name = "dtTimeStart"
        Me.dtTimeStart.ShowUpDown = True
        Me.dtTimeStart.Size = New System.Drawing.Size(94, 22)
        Me.dtTimeStart.TabIndex = 46
        '
        'notiinactive
        '
        Me.notiinactive.Animation = True
        Me.notiinactive.AnimationSpeed = 5
        Me.notiinactive.AutoClose = 0
        Me.notiinactive.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.notiinactive.BackColor = System.Drawing.Color.Transparent
        Me.notiinactive.ColorStyle = ctrl.noti.ColorStyleType.ColorStyle_Option2
        Me.notiinactive.Dock = System.Windows.Forms.DockStyle.Top
        Me.notiinactive.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.notiinactive.Icon = Nothing
        Me.notiinactive.Location = New System.Drawing.Point(10, 70)
        Me.notiinactive.MaximumSize = New System.Drawing.Size(672, 1000)
        Me.notiinactive.Message = "Click set active to activate this schedule"
        Me.notiinactive.MinimumSize = New System.Drawing.Size(300, 0)
        Me.notiinactive.Name = "notiinactive"
        Me.notiinactive.OpenHeight = 60
        Me.notiinactive.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.notiinactive.ShowClose = True
        Me.notiinactive.Size = New System.Drawing.Size(552, 60)
        Me.notiinactive.TabIndex = 59
        Me.notiinactive.Title = "Schedule currently inactive"
        Me.notiinactive.Visible = False
        '
        'noti
        '
        Me.noti.Animation = True
        Me.noti.AnimationSpeed = 5
        Me.noti.AutoClose = 0
        Me.noti.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.noti.BackColor = System.Drawing.Color.Transparent
        Me.noti.ColorStyle = ctrl.noti.ColorStyleType.ColorStyle_Option5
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
        Me.noti.Size = New System.Drawing.Size(552, 60)
        Me.noti.TabIndex = 58
        Me.noti.Title = "Title"
        Me.noti.Visible = False
        '
        'frmScheduleEditor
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
        Me.Name = "frmScheduleEditor"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "0"
        Me.pnlButton.ResumeLayout(False)
        Me.pnlBody.ResumeLayout(False)
        Me.pnlBody.PerformLayout()
        Me.pnlEditor.ResumeLayout(False)
        Me.pnlTarget.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.pnlAds.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.pnlBumpStyle.ResumeLayout(False)
        Me.pnlBumpStyle.PerformLayout()
        Me.pnlBumpDelay.ResumeLayout(False)
        Me.pnlBumpDelay.PerformLayout()
        CType(Me.numBumpDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPostDelay.ResumeLayout(False)
        Me.pnlPostDelay.PerformLayout()
        CType(Me.numPostDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRenewPost.ResumeLayout(False)
        Me.pnlRenewPost.PerformLayout()
        CType(Me.numRenewPost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlActivity.ResumeLayout(False)
        Me.pnlActivity.PerformLayout()
        Me.pnlRestartEvery.ResumeLayout(False)
        Me.pnlRestartEvery.PerformLayout()
        CType(Me.numRestartEvery, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSleep.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlCanSleep.ResumeLayout(False)
        Me.pnlCanSleep.PerformLayout()
        Me.pnlEndDate.ResumeLayout(False)
        Me.pnlEndDate.PerformLayout()
        Me.pnlBasic.ResumeLayout(False)
        Me.pnlBasic.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
