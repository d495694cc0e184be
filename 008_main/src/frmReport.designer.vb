Imports ctrl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReport))
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.pnlTools = New System.Windows.Forms.Panel()
        Me.btn_target_delete = New btn()
        Me.btn_target_deactive = New btn()
        Me.lblTarget = New System.Windows.Forms.Label()
        Me.btn_ads_delete = New btn()
        Me.btn_ads_edit = New btn()
        Me.btn_ads_deactive = New btn()
        Me.lblAds = New System.Windows.Forms.Label()
        Me.btn_schedule_delete = New btn()
        Me.btn_schedule_edit = New btn()
        Me.btn_schedule_deactive = New btn()
        Me.lblSchedule = New System.Windows.Forms.Label()
        Me.btnTools = New btn()
        Me.btnClearAll = New btn()
        Me.btnRefresh = New btn()
        Me.pnlDivider = New System.Windows.Forms.Panel()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.lv = New System.Windows.Forms.ListView()
        Me.lvReport_Icon = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvReport_Date = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvReport_Delay = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvReport_Activity = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvReport_Schedule = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvReport_Target = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvReport_Ads = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvReport_Description = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.li = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlToolBox = New System.Windows.Forms.Panel()
        Me.pnlFormTitle = New System.Windows.Forms.Panel()
        Me.lblFormTitle = New System.Windows.Forms.Label()
        Me.prg = New ctrl.prg()
        Me.noti = New ctrl.noti()
        Me.wtch = New System.IO.FileSystemWatcher()
        Me.pnlButton.SuspendLayout()
        Me.pnlTools.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.pnlToolBox.SuspendLayout()
        Me.pnlFormTitle.SuspendLayout()
        CType(Me.wtch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlButton
        '
        Me.pnlButton.AutoScroll = True
        Me.pnlButton.Controls.Add(Me.pnlTools)
        Me.pnlButton.Controls.Add(Me.btnTools)
        Me.pnlButton.Controls.Add(Me.btnClearAll)
        Me.pnlButton.Controls.Add(Me.btnRefresh)
        Me.pnlButton.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlButton.Location = New System.Drawing.Point(0, 0)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(172, 553)
        Me.pnlButton.TabIndex = 0
        '
        'pnlTools
        '
        Me.pnlTools.Controls.Add(Me.btn_target_delete)
        Me.pnlTools.Controls.Add(Me.btn_target_deactive)
        Me.pnlTools.Controls.Add(Me.lblTarget)
        Me.pnlTools.Controls.Add(Me.btn_ads_delete)
        Me.pnlTools.Controls.Add(Me.btn_ads_edit)
        Me.pnlTools.Controls.Add(Me.btn_ads_deactive)
        Me.pnlTools.Controls.Add(Me.lblAds)
        Me.pnlTools.Controls.Add(Me.btn_schedule_delete)
        Me.pnlTools.Controls.Add(Me.btn_schedule_edit)
        Me.pnlTools.Controls.Add(Me.btn_schedule_deactive)
        Me.pnlTools.Controls.Add(Me.lblSchedule)
        Me.pnlTools.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTools.Location = New System.Drawing.Point(0, 123)
        Me.pnlTools.Name = "pnlTools"
        Me.pnlTools.Size = New System.Drawing.Size(172, 400)
        Me.pnlTools.TabIndex = 35
        Me.pnlTools.Visible = False
        '
        'btn_target_delete
        '
        Me.btn_target_delete.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btn_target_delete.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btn_target_delete.ColorStyle = btn.ButtonStyle.Transparent
        Me.btn_target_delete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_target_delete.Dock = System.Windows.Forms.DockStyle.Top
        Me.btn_target_delete.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_target_delete.ForeColor = System.Drawing.Color.Black
        Me.btn_target_delete.Image = My.Resources.bin
        Me.btn_target_delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_target_delete.Location = New System.Drawing.Point(0, 347)
        Me.btn_target_delete.Name = "btn_target_delete"
        Me.btn_target_delete.ShowBottomBorder = True
        Me.btn_target_delete.ShowTopBorder = False
        Me.btn_target_delete.Size = New System.Drawing.Size(172, 41)
        Me.btn_target_delete.TabIndex = 49
        Me.btn_target_delete.Text = "Delete"
        Me.btn_target_delete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_target_delete.TextPadding = 8
        '
        'btn_target_deactive
        '
        Me.btn_target_deactive.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btn_target_deactive.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btn_target_deactive.ColorStyle = btn.ButtonStyle.Transparent
        Me.btn_target_deactive.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_target_deactive.Dock = System.Windows.Forms.DockStyle.Top
        Me.btn_target_deactive.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_target_deactive.ForeColor = System.Drawing.Color.Black
        Me.btn_target_deactive.Image = My.Resources.check_16_deactive
        Me.btn_target_deactive.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_target_deactive.Location = New System.Drawing.Point(0, 306)
        Me.btn_target_deactive.Name = "btn_target_deactive"
        Me.btn_target_deactive.ShowBottomBorder = True
        Me.btn_target_deactive.ShowTopBorder = False
        Me.btn_target_deactive.Size = New System.Drawing.Size(172, 41)
        Me.btn_target_deactive.TabIndex = 48
        Me.btn_target_deactive.Text = "Deactive"
        Me.btn_target_deactive.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_target_deactive.TextPadding = 8
        '
        'lblTarget
        '
        Me.lblTarget.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTarget.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTarget.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTarget.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.lblTarget.Location = New System.Drawing.Point(0, 286)
        Me.lblTarget.Name = "lblTarget"
        Me.lblTarget.Padding = New System.Windows.Forms.Padding(15, 3, 3, 3)
        Me.lblTarget.Size = New System.Drawing.Size(172, 20)
        Me.lblTarget.TabIndex = 52
        Me.lblTarget.Text = "Target"
        '
        'btn_ads_delete
        '
        Me.btn_ads_delete.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btn_ads_delete.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btn_ads_delete.ColorStyle = btn.ButtonStyle.Transparent
        Me.btn_ads_delete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_ads_delete.Dock = System.Windows.Forms.DockStyle.Top
        Me.btn_ads_delete.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ads_delete.ForeColor = System.Drawing.Color.Black
        Me.btn_ads_delete.Image = My.Resources.bin
        Me.btn_ads_delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ads_delete.Location = New System.Drawing.Point(0, 245)
        Me.btn_ads_delete.Name = "btn_ads_delete"
        Me.btn_ads_delete.ShowBottomBorder = True
        Me.btn_ads_delete.ShowTopBorder = False
        Me.btn_ads_delete.Size = New System.Drawing.Size(172, 41)
        Me.btn_ads_delete.TabIndex = 47
        Me.btn_ads_delete.Text = "Delete"
        Me.btn_ads_delete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ads_delete.TextPadding = 8
        '
        'btn_ads_edit
        '
        Me.btn_ads_edit.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btn_ads_edit.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btn_ads_edit.ColorStyle = btn.ButtonStyle.Transparent
        Me.btn_ads_edit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_ads_edit.Dock = System.Windows.Forms.DockStyle.Top
        Me.btn_ads_edit.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ads_edit.ForeColor = System.Drawing.Color.Black
        Me.btn_ads_edit.Image = My.Resources.pencil
        Me.btn_ads_edit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ads_edit.Location = New System.Drawing.Point(0, 204)
        Me.btn_ads_edit.Name = "btn_ads_edit"
        Me.btn_ads_edit.ShowBottomBorder = True
        Me.btn_ads_edit.ShowTopBorder = False
        Me.btn_ads_edit.Size = New System.Drawing.Size(172, 41)
        Me.btn_ads_edit.TabIndex = 46
        Me.btn_ads_edit.Text = "Edit"
        Me.btn_ads_edit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ads_edit.TextPadding = 8
        '
        'btn_ads_deactive
        '
        Me.btn_ads_deactive.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btn_ads_deactive.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btn_ads_deactive.ColorStyle = btn.ButtonStyle.Transparent
        Me.btn_ads_deactive.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_ads_deactive.Dock = System.Windows.Forms.DockStyle.Top
        Me.btn_ads_deactive.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ads_deactive.ForeColor = System.Drawing.Color.Black
        Me.btn_ads_deactive.Image = My.Resources.check_16_deactive
        Me.btn_ads_deactive.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ads_deactive.Location = New System.Drawing.Point(0, 163)
        Me.btn_ads_deactive.Name = "btn_ads_deactive"
        Me.btn_ads_deactive.ShowBottomBorder = True
        Me.btn_ads_deactive.ShowTopBorder = False
        Me.btn_ads_deactive.Size = New System.Drawing.Size(172, 41)
        Me.btn_ads_deactive.TabIndex = 45
        Me.btn_ads_deactive.Text = "Deactive"
        Me.btn_ads_deactive.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ads_deactive.TextPadding = 8
        '
        'lblAds
        '
        Me.lblAds.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblAds.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAds.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAds.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.lblAds.Location = New System.Drawing.Point(0, 143)
        Me.lblAds.Name = "lblAds"
        Me.lblAds.Padding = New System.Windows.Forms.Padding(15, 3, 3, 3)
        Me.lblAds.Size = New System.Drawing.Size(172, 20)
        Me.lblAds.TabIndex = 51
        Me.lblAds.Text = "Ads"
        '
        'btn_schedule_delete
        '
        Me.btn_schedule_delete.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btn_schedule_delete.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btn_schedule_delete.ColorStyle = btn.ButtonStyle.Transparent
        Me.btn_schedule_delete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_schedule_delete.Dock = System.Windows.Forms.DockStyle.Top
        Me.btn_schedule_delete.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_schedule_delete.ForeColor = System.Drawing.Color.Black
        Me.btn_schedule_delete.Image = My.Resources.bin
        Me.btn_schedule_delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_schedule_delete.Location = New System.Drawing.Point(0, 102)
        Me.btn_schedule_delete.Name = "btn_schedule_delete"
        Me.btn_schedule_delete.ShowBottomBorder = True
        Me.btn_schedule_delete.ShowTopBorder = False
        Me.btn_schedule_delete.Size = New System.Drawing.Size(172, 41)
        Me.btn_schedule_delete.TabIndex = 44
        Me.btn_schedule_delete.Text = "Delete"
        Me.btn_schedule_delete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_schedule_delete.TextPadding = 8
        '
        'btn_schedule_edit
        '
        Me.btn_schedule_edit.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btn_schedule_edit.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btn_schedule_edit.ColorStyle = btn.ButtonStyle.Transparent
        Me.btn_schedule_edit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_schedule_edit.Dock = System.Windows.Forms.DockStyle.Top
        Me.btn_schedule_edit.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_schedule_edit.ForeColor = System.Drawing.Color.Black
        Me.btn_schedule_edit.Image = My.Resources.pencil
        Me.btn_schedule_edit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_schedule_edit.Location = New System.Drawing.Point(0, 61)
        Me.btn_schedule_edit.Name = "btn_schedule_edit"
        Me.btn_schedule_edit.ShowBottomBorder = True
        Me.btn_schedule_edit.ShowTopBorder = False
        Me.btn_schedule_edit.Size = New System.Drawing.Size(172, 41)
        Me.btn_schedule_edit.TabIndex = 43
        Me.btn_schedule_edit.Text = "Edit"
        Me.btn_schedule_edit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_schedule_edit.TextPadding = 8
        '
        'btn_schedule_deactive
        '
        Me.btn_schedule_deactive.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btn_schedule_deactive.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btn_schedule_deactive.ColorStyle = btn.ButtonStyle.Transparent
        Me.btn_schedule_deactive.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_schedule_deactive.Dock = System.Windows.Forms.DockStyle.Top
        Me.btn_schedule_deactive.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_schedule_deactive.ForeColor = System.Drawing.Color.Black
        Me.btn_schedule_deactive.Image = My.Resources.check_16_deactive
        Me.btn_schedule_deactive.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_schedule_deactive.Location = New System.Drawing.Point(0, 20)
        Me.btn_schedule_deactive.Name = "btn_schedule_deactive"
        Me.btn_schedule_deactive.ShowBottomBorder = True
        Me.btn_schedule_deactive.ShowTopBorder = False
        Me.btn_schedule_deactive.Size = New System.Drawing.Size(172, 41)
        Me.btn_schedule_deactive.TabIndex = 42
        Me.btn_schedule_deactive.Text = "Deactive"
        Me.btn_schedule_deactive.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_schedule_deactive.TextPadding = 8
        '
        'lblSchedule
        '
        Me.lblSchedule.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblSchedule.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSchedule.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSchedule.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.lblSchedule.Location = New System.Drawing.Point(0, 0)
        Me.lblSchedule.Name = "lblSchedule"
        Me.lblSchedule.Padding = New System.Windows.Forms.Padding(15, 3, 3, 3)
        Me.lblSchedule.Size = New System.Drawing.Size(172, 20)
        Me.lblSchedule.TabIndex = 50
        Me.lblSchedule.Text = "Schedule"
        '
        'btnTools
        '
        Me.btnTools.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnTools.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnTools.ColorStyle = btn.ButtonStyle.Transparent
        Me.btnTools.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTools.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnTools.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTools.ForeColor = System.Drawing.Color.Black
        Me.btnTools.Image = My.Resources.arrow_left
        Me.btnTools.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTools.Location = New System.Drawing.Point(0, 82)
        Me.btnTools.Name = "btnTools"
        Me.btnTools.ShowBottomBorder = True
        Me.btnTools.ShowTopBorder = False
        Me.btnTools.Size = New System.Drawing.Size(172, 41)
        Me.btnTools.TabIndex = 34
        Me.btnTools.Text = "Tools"
        Me.btnTools.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTools.TextPadding = 8
        '
        'btnClearAll
        '
        Me.btnClearAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnClearAll.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnClearAll.ColorStyle = btn.ButtonStyle.Transparent
        Me.btnClearAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClearAll.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnClearAll.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearAll.ForeColor = System.Drawing.Color.Black
        Me.btnClearAll.Image = My.Resources.clean_16
        Me.btnClearAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearAll.Location = New System.Drawing.Point(0, 41)
        Me.btnClearAll.Name = "btnClearAll"
        Me.btnClearAll.ShowBottomBorder = True
        Me.btnClearAll.ShowTopBorder = False
        Me.btnClearAll.Size = New System.Drawing.Size(172, 41)
        Me.btnClearAll.TabIndex = 33
        Me.btnClearAll.Text = "Clear All"
        Me.btnClearAll.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearAll.TextPadding = 8
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnRefresh.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnRefresh.ColorStyle = btn.ButtonStyle.Transparent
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
        Me.btnRefresh.TabIndex = 32
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.TextPadding = 8
        '
        'pnlDivider
        '
        Me.pnlDivider.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlDivider.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDivider.Location = New System.Drawing.Point(172, 0)
        Me.pnlDivider.Name = "pnlDivider"
        Me.pnlDivider.Size = New System.Drawing.Size(1, 553)
        Me.pnlDivider.TabIndex = 2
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
        Me.pnlBody.TabIndex = 3
        '
        'lv
        '
        Me.lv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvReport_Icon, Me.lvReport_Date, Me.lvReport_Delay, Me.lvReport_Activity, Me.lvReport_Schedule, Me.lvReport_Target, Me.lvReport_Ads, Me.lvReport_Description})
        Me.lv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv.FullRowSelect = True
        Me.lv.GridLines = True
        Me.lv.Location = New System.Drawing.Point(10, 120)
        Me.lv.Margin = New System.Windows.Forms.Padding(0)
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(659, 423)
        Me.lv.SmallImageList = Me.li
        Me.lv.TabIndex = 3
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'lvReport_Icon
        '
        Me.lvReport_Icon.Text = ""
        Me.lvReport_Icon.Width = 30
        '
        'lvReport_Date
        '
        Me.lvReport_Date.Text = "Date"
        Me.lvReport_Date.Width = 100
        '
        'lvReport_Delay
        '
        Me.lvReport_Delay.Text = "+Delay"
        '
        'lvReport_Activity
        '
        Me.lvReport_Activity.Text = "Activity"
        '
        'lvReport_Schedule
        '
        Me.lvReport_Schedule.Text = "Schedule"
        Me.lvReport_Schedule.Width = 150
        '
        'lvReport_Target
        '
        Me.lvReport_Target.Text = "Target"
        Me.lvReport_Target.Width = 150
        '
        'lvReport_Ads
        '
        Me.lvReport_Ads.Text = "Ads"
        Me.lvReport_Ads.Width = 150
        '
        'lvReport_Description
        '
        Me.lvReport_Description.Text = "Description"
        Me.lvReport_Description.Width = 200
        '
        'li
        '
        Me.li.ImageStream = CType(resources.GetObject("li.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.li.TransparentColor = System.Drawing.Color.Transparent
        Me.li.Images.SetKeyName(0, "tick.png")
        Me.li.Images.SetKeyName(1, "msg-i-16.png")
        Me.li.Images.SetKeyName(2, "cross.png")
        Me.li.Images.SetKeyName(3, "error.png")
        Me.li.Images.SetKeyName(4, "question.png")
        Me.li.Images.SetKeyName(5, "key_solid.png")
        Me.li.Images.SetKeyName(6, "date_go.png")
        Me.li.Images.SetKeyName(7, "delete.png")
        Me.li.Images.SetKeyName(8, "lock.png")
        Me.li.Images.SetKeyName(9, "counter.png")
        Me.li.Images.SetKeyName(10, "bumponly.png")
        Me.li.Images.SetKeyName(11, "postonly.png")
        Me.li.Images.SetKeyName(12, "check-16-deactive.png")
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
        Me.lblFormTitle.Size = New System.Drawing.Size(42, 21)
        Me.lblFormTitle.TabIndex = 0
        Me.lblFormTitle.Text = "Report"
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
        'wtch
        '
        Me.wtch.EnableRaisingEvents = True
        Me.wtch.Filter = "*.xml"
        Me.wtch.SynchronizingObject = Me
        '
        'frmReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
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
        Me.Name = "frmReport"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "0"
        Me.pnlButton.ResumeLayout(False)
        Me.pnlTools.ResumeLayout(False)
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
    Friend WithEvents pnlDivider As System.Windows.Forms.Panel
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents lvReport_Icon As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvReport_Date As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvReport_Activity As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvReport_Schedule As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvReport_Target As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvReport_Ads As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvReport_Description As System.Windows.Forms.ColumnHeader
    Friend WithEvents pnlToolBox As System.Windows.Forms.Panel
    Friend WithEvents pnlFormTitle As System.Windows.Forms.Panel
    Friend WithEvents lblFormTitle As System.Windows.Forms.Label
    Friend WithEvents prg As ctrl.prg
    Friend WithEvents noti As ctrl.noti
    Friend WithEvents pnlTools As System.Windows.Forms.Panel
    Friend WithEvents btn_target_delete As ctrl.btn
    Friend WithEvents btn_target_deactive As ctrl.btn
    Friend WithEvents lblTarget As System.Windows.Forms.Label
    Friend WithEvents btn_ads_delete As ctrl.btn
    Friend WithEvents btn_ads_edit As ctrl.btn
    Friend WithEvents btn_ads_deactive As ctrl.btn
    Friend WithEvents lblAds As System.Windows.Forms.Label
    Friend WithEvents btn_schedule_delete As ctrl.btn
    Friend WithEvents btn_schedule_edit As ctrl.btn
    Friend WithEvents btn_schedule_deactive As ctrl.btn
    Friend WithEvents lblSchedule As System.Windows.Forms.Label
    Friend WithEvents btnTools As ctrl.btn
    Friend WithEvents btnClearAll As ctrl.btn
    Friend WithEvents btnRefresh As ctrl.btn
    Friend WithEvents li As System.Windows.Forms.ImageList
    Friend WithEvents wtch As System.IO.FileSystemWatcher
    Friend WithEvents lvReport_Delay As System.Windows.Forms.ColumnHeader
End Class
