<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSchedule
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSchedule))
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.btnActiveDeactive = New ctrl.btn()
        Me.btnMoveDown = New ctrl.btn()
        Me.btnMoveUp = New ctrl.btn()
        Me.btnClearAll = New ctrl.btn()
        Me.btnDelete = New ctrl.btn()
        Me.btnEditNote = New ctrl.btn()
        Me.btnManageGroup = New ctrl.btn()
        Me.btnDuplicate = New ctrl.btn()
        Me.btnChangeDate = New ctrl.btn()
        Me.btnEdit = New ctrl.btn()
        Me.btnAdd = New ctrl.btn()
        Me.btnSimulation = New ctrl.btn()
        Me.btnImport = New ctrl.btn()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.lv = New System.Windows.Forms.ListView()
        Me.lvPost_Active = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvPost_Title = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvPost_Schedule = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvPost_Note = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvPost_Post = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvPost_LastTrigger = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvPost_NextTrigger = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.il = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlToolBox = New System.Windows.Forms.Panel()
        Me.pnlFormTitle = New System.Windows.Forms.Panel()
        Me.lblFormTitle = New System.Windows.Forms.Label()
        Me.prg = New ctrl.prg()
        Me.noti = New ctrl.noti()
        Me.pnlDivider = New System.Windows.Forms.Panel()
        Me.wtch = New System.IO.FileSystemWatcher()
        Me.pnlButton.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.pnlToolBox.SuspendLayout()
        Me.pnlFormTitle.SuspendLayout()
        CType(Me.wtch, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnlButton.Controls.Add(Me.btnChangeDate)
        Me.pnlButton.Controls.Add(Me.btnEdit)
        Me.pnlButton.Controls.Add(Me.btnAdd)
        Me.pnlButton.Controls.Add(Me.btnSimulation)
        Me.pnlButton.Controls.Add(Me.btnImport)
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
        Me.btnActiveDeactive.ColorStyle = ctrl.btn.ButtonStyle.Transparent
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
        Me.btnActiveDeactive.TabIndex = 106
        Me.btnActiveDeactive.Text = "Active @ Deactive"
        Me.btnActiveDeactive.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnActiveDeactive.TextPadding = 8
        '
        'btnMoveDown
        '
        Me.btnMoveDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnMoveDown.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnMoveDown.ColorStyle = ctrl.btn.ButtonStyle.Transparent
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
        Me.btnMoveDown.TabIndex = 105
        Me.btnMoveDown.Text = "Move Down"
        Me.btnMoveDown.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMoveDown.TextPadding = 8
        '
        'btnMoveUp
        '
        Me.btnMoveUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnMoveUp.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnMoveUp.ColorStyle = ctrl.btn.ButtonStyle.Transparent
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
        Me.btnMoveUp.TabIndex = 104
        Me.btnMoveUp.Text = "Move Up"
        Me.btnMoveUp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMoveUp.TextPadding = 8
        '
        'btnClearAll
        '
        Me.btnClearAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnClearAll.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnClearAll.ColorStyle = ctrl.btn.ButtonStyle.Transparent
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
        Me.btnClearAll.TabIndex = 103
        Me.btnClearAll.Text = "Clear All"
        Me.btnClearAll.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearAll.TextPadding = 8
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnDelete.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnDelete.ColorStyle = ctrl.btn.ButtonStyle.Transparent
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
        Me.btnDelete.TabIndex = 102
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.TextPadding = 8
        '
        'btnEditNote
        '
        Me.btnEditNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnEditNote.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnEditNote.ColorStyle = ctrl.btn.ButtonStyle.Transparent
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
        Me.btnEditNote.TabIndex = 101
        Me.btnEditNote.Text = "Edit Note"
        Me.btnEditNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditNote.TextPadding = 8
        '
        'btnManageGroup
        '
        Me.btnManageGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnManageGroup.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnManageGroup.ColorStyle = ctrl.btn.ButtonStyle.Transparent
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
        Me.btnManageGroup.TabIndex = 100
        Me.btnManageGroup.Text = "Manage Group"
        Me.btnManageGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnManageGroup.TextPadding = 8
        '
        'btnDuplicate
        '
        Me.btnDuplicate.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnDuplicate.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnDuplicate.ColorStyle = ctrl.btn.ButtonStyle.Transparent
        Me.btnDuplicate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDuplicate.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnDuplicate.Enabled = False
        Me.btnDuplicate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDuplicate.ForeColor = System.Drawing.Color.Black
        Me.btnDuplicate.Image = CType(resources.GetObject("btnDuplicate.Image"), System.Drawing.Bitmap)
        Me.btnDuplicate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDuplicate.Location = New System.Drawing.Point(0, 205)
        Me.btnDuplicate.Name = "btnDuplicate"
        Me.btnDuplicate.ShowBottomBorder = True
        Me.btnDuplicate.ShowTopBorder = False
        Me.btnDuplicate.Size = New System.Drawing.Size(172, 41)
        Me.btnDuplicate.TabIndex = 108
        Me.btnDuplicate.Text = "Duplicate"
        Me.btnDuplicate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDuplicate.TextPadding = 8
        '
        'btnChangeDate
        '
        Me.btnChangeDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnChangeDate.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnChangeDate.ColorStyle = ctrl.btn.ButtonStyle.Transparent
        Me.btnChangeDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChangeDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnChangeDate.Enabled = False
        Me.btnChangeDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeDate.ForeColor = System.Drawing.Color.Black
        Me.btnChangeDate.Image = My.Resources.date_edit
        Me.btnChangeDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChangeDate.Location = New System.Drawing.Point(0, 164)
        Me.btnChangeDate.Name = "btnChangeDate"
        Me.btnChangeDate.ShowBottomBorder = True
        Me.btnChangeDate.ShowTopBorder = False
        Me.btnChangeDate.Size = New System.Drawing.Size(172, 41)
        Me.btnChangeDate.TabIndex = 107
        Me.btnChangeDate.Text = "Change Start Date"
        Me.btnChangeDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChangeDate.TextPadding = 8
        '
        'btnEdit
        '
        Me.btnEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnEdit.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnEdit.ColorStyle = ctrl.btn.ButtonStyle.Transparent
        Me.btnEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnEdit.Enabled = False
        Me.btnEdit.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.ForeColor = System.Drawing.Color.Black
        Me.btnEdit.Image = My.Resources.pencil
        Me.btnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEdit.Location = New System.Drawing.Point(0, 123)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.ShowBottomBorder = True
        Me.btnEdit.ShowTopBorder = False
        Me.btnEdit.Size = New System.Drawing.Size(172, 41)
        Me.btnEdit.TabIndex = 98
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEdit.TextPadding = 8
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnAdd.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnAdd.ColorStyle = ctrl.btn.ButtonStyle.Transparent
        Me.btnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdd.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnAdd.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.Black
        Me.btnAdd.Image = My.Resources.add
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(0, 82)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.ShowBottomBorder = True
        Me.btnAdd.ShowTopBorder = False
        Me.btnAdd.Size = New System.Drawing.Size(172, 41)
        Me.btnAdd.TabIndex = 97
        Me.btnAdd.Text = "Add New"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.TextPadding = 8
        '
        'btnSimulation
        '
        Me.btnSimulation.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnSimulation.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSimulation.ColorStyle = ctrl.btn.ButtonStyle.Transparent
        Me.btnSimulation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSimulation.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnSimulation.Enabled = False
        Me.btnSimulation.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSimulation.ForeColor = System.Drawing.Color.Black
        Me.btnSimulation.Image = My.Resources.flask
        Me.btnSimulation.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSimulation.Location = New System.Drawing.Point(0, 41)
        Me.btnSimulation.Name = "btnSimulation"
        Me.btnSimulation.ShowBottomBorder = True
        Me.btnSimulation.ShowTopBorder = False
        Me.btnSimulation.Size = New System.Drawing.Size(172, 41)
        Me.btnSimulation.TabIndex = 99
        Me.btnSimulation.Text = "Simulation"
        Me.btnSimulation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSimulation.TextPadding = 8
        '
        'btnImport
        '
        Me.btnImport.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnImport.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnImport.ColorStyle = ctrl.btn.ButtonStyle.Transparent
        Me.btnImport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImport.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnImport.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImport.ForeColor = System.Drawing.Color.Black
        Me.btnImport.Image = My.Resources.update_16
        Me.btnImport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImport.Location = New System.Drawing.Point(0, 0)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.ShowBottomBorder = True
        Me.btnImport.ShowTopBorder = False
        Me.btnImport.Size = New System.Drawing.Size(172, 41)
        Me.btnImport.TabIndex = 96
        Me.btnImport.Text = "Refresh"
        Me.btnImport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImport.TextPadding = 8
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
        Me.lv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvPost_Active, Me.lvPost_Title, Me.lvPost_Schedule, Me.lvPost_Note, Me.lvPost_Post, Me.lvPost_LastTrigger, Me.lvPost_NextTrigger})
        Me.lv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv.FullRowSelect = True
        Me.lv.GridLines = True
        Me.lv.HideSelection = False
        Me.lv.Location = New System.Drawing.Point(10, 120)
        Me.lv.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(659, 423)
        Me.lv.SmallImageList = Me.il
        Me.lv.TabIndex = 11
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'lvPost_Active
        '
        Me.lvPost_Active.Text = ""
        Me.lvPost_Active.Width = 56
        '
        'lvPost_Title
        '
        Me.lvPost_Title.Text = "Title"
        Me.lvPost_Title.Width = 180
        '
        'lvPost_Schedule
        '
        Me.lvPost_Schedule.Text = "Schedule"
        '
        'lvPost_Note
        '
        Me.lvPost_Note.Text = "Note"
        Me.lvPost_Note.Width = 100
        '
        'lvPost_Post
        '
        Me.lvPost_Post.Text = "Post"
        '
        'lvPost_LastTrigger
        '
        Me.lvPost_LastTrigger.Text = "Last Trigger"
        Me.lvPost_LastTrigger.Width = 100
        '
        'lvPost_NextTrigger
        '
        Me.lvPost_NextTrigger.Text = "Next Trigger"
        Me.lvPost_NextTrigger.Width = 100
        '
        'il
        '
        Me.il.ImageStream = CType(resources.GetObject("il.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.il.TransparentColor = System.Drawing.Color.Transparent
        Me.il.Images.SetKeyName(0, "schedule_pause_deactive.png")
        Me.il.Images.SetKeyName(1, "schedule_pause_active.png")
        Me.il.Images.SetKeyName(2, "schedule_start_deactive.png")
        Me.il.Images.SetKeyName(3, "schedule_start_active.png")
        Me.il.Images.SetKeyName(4, "schedule_stop_deactive.png")
        Me.il.Images.SetKeyName(5, "schedule_stop_active.png")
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
        Me.lblFormTitle.Size = New System.Drawing.Size(54, 21)
        Me.lblFormTitle.TabIndex = 0
        Me.lblFormTitle.Text = "Schedule"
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
        Me.noti.AnimationSpeed = CType(5, Byte)
        Me.noti.AutoClose = 0
        Me.noti.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.noti.BackColor = System.Drawing.Color.Transparent
        Me.noti.ColorStyle = ctrl.noti.ColorStyleType.Information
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
        'wtch
        '
        Me.wtch.EnableRaisingEvents = True
        Me.wtch.Filter = "*.xml"
        Me.wtch.SynchronizingObject = Me
        '
        'frmSchedule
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
        Me.Name = "frmSchedule"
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
        CType(Me.wtch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents pnlDivider As System.Windows.Forms.Panel
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents lvPost_Active As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvPost_Title As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvPost_Schedule As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvPost_Note As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvPost_Post As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvPost_LastTrigger As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvPost_NextTrigger As System.Windows.Forms.ColumnHeader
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
    Friend WithEvents btnChangeDate As ctrl.btn
    Friend WithEvents btnEdit As ctrl.btn
    Friend WithEvents btnAdd As ctrl.btn
    Friend WithEvents btnSimulation As ctrl.btn
    Friend WithEvents btnImport As ctrl.btn
    Friend WithEvents il As System.Windows.Forms.ImageList
    Friend WithEvents wtch As System.IO.FileSystemWatcher
End Class
