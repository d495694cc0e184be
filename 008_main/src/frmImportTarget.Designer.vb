<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportTarget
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportTarget))
        Me.il = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.lv = New System.Windows.Forms.ListView()
        Me.lvTarget_Type = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvTarget_Name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvTarget_Member = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pnlToolBox = New System.Windows.Forms.Panel()
        Me.pnlFormTitle = New System.Windows.Forms.Panel()
        Me.chkSelectAll = New System.Windows.Forms.CheckBox()
        Me.lblFormTitle = New System.Windows.Forms.Label()
        Me.pblButton = New System.Windows.Forms.Panel()
        Me.pnlDivider = New System.Windows.Forms.Panel()
        Me.pnlWBContainer = New System.Windows.Forms.Panel()
        Me.pnlWB = New System.Windows.Forms.Panel()
        Me.wb = New System.Windows.Forms.WebBrowser()
        Me.prg = New ctrl.prg()
        Me.noti = New ctrl.noti()
        Me.Btn1 = New ctrl.btn()
        Me.btnCancel = New ctrl.btn()
        Me.btnRefreshMember = New ctrl.btn()
        Me.btnRefresh = New ctrl.btn()
        Me.btnImportSelected = New ctrl.btn()
        Me.btnImportAll = New ctrl.btn()
        Me.pnlBody.SuspendLayout()
        Me.pnlToolBox.SuspendLayout()
        Me.pnlFormTitle.SuspendLayout()
        Me.pblButton.SuspendLayout()
        Me.pnlWBContainer.SuspendLayout()
        Me.pnlWB.SuspendLayout()
        Me.SuspendLayout()
        '
        'il
        '
        Me.il.ImageStream = CType(resources.GetObject("il.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.il.TransparentColor = System.Drawing.Color.Transparent
        Me.il.Images.SetKeyName(0, "user-16.png")
        Me.il.Images.SetKeyName(1, "group-16.png")
        Me.il.Images.SetKeyName(2, "flag-16.png")
        Me.il.Images.SetKeyName(3, "error1.png")
        '
        'pnlBody
        '
        Me.pnlBody.BackColor = System.Drawing.SystemColors.Control
        Me.pnlBody.Controls.Add(Me.lv)
        Me.pnlBody.Controls.Add(Me.pnlToolBox)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(172, 0)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlBody.Size = New System.Drawing.Size(380, 553)
        Me.pnlBody.TabIndex = 17
        '
        'lv
        '
        Me.lv.Activation = System.Windows.Forms.ItemActivation.TwoClick
        Me.lv.CausesValidation = False
        Me.lv.CheckBoxes = True
        Me.lv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvTarget_Type, Me.lvTarget_Name, Me.lvTarget_Member})
        Me.lv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv.FullRowSelect = True
        Me.lv.GridLines = True
        Me.lv.HideSelection = False
        Me.lv.Location = New System.Drawing.Point(10, 120)
        Me.lv.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(360, 423)
        Me.lv.SmallImageList = Me.il
        Me.lv.TabIndex = 11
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
        'lvTarget_Member
        '
        Me.lvTarget_Member.Text = "Member"
        Me.lvTarget_Member.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lvTarget_Member.Width = 70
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
        Me.pnlToolBox.Size = New System.Drawing.Size(360, 110)
        Me.pnlToolBox.TabIndex = 44
        '
        'pnlFormTitle
        '
        Me.pnlFormTitle.AutoSize = True
        Me.pnlFormTitle.Controls.Add(Me.chkSelectAll)
        Me.pnlFormTitle.Controls.Add(Me.lblFormTitle)
        Me.pnlFormTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFormTitle.Location = New System.Drawing.Point(0, 81)
        Me.pnlFormTitle.Name = "pnlFormTitle"
        Me.pnlFormTitle.Size = New System.Drawing.Size(360, 24)
        Me.pnlFormTitle.TabIndex = 13
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSelectAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkSelectAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.chkSelectAll.Location = New System.Drawing.Point(321, 0)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.chkSelectAll.Size = New System.Drawing.Size(39, 24)
        Me.chkSelectAll.TabIndex = 0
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
        Me.lblFormTitle.Size = New System.Drawing.Size(77, 21)
        Me.lblFormTitle.TabIndex = 0
        Me.lblFormTitle.Text = "Import Target"
        '
        'pblButton
        '
        Me.pblButton.AutoScroll = True
        Me.pblButton.Controls.Add(Me.Btn1)
        Me.pblButton.Controls.Add(Me.btnCancel)
        Me.pblButton.Controls.Add(Me.btnRefreshMember)
        Me.pblButton.Controls.Add(Me.btnRefresh)
        Me.pblButton.Controls.Add(Me.btnImportSelected)
        Me.pblButton.Controls.Add(Me.pnlDivider)
        Me.pblButton.Controls.Add(Me.btnImportAll)
        Me.pblButton.Dock = System.Windows.Forms.DockStyle.Left
        Me.pblButton.Location = New System.Drawing.Point(0, 0)
        Me.pblButton.Name = "pblButton"
        Me.pblButton.Size = New System.Drawing.Size(172, 553)
        Me.pblButton.TabIndex = 16
        '
        'pnlDivider
        '
        Me.pnlDivider.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlDivider.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlDivider.Location = New System.Drawing.Point(171, 41)
        Me.pnlDivider.Name = "pnlDivider"
        Me.pnlDivider.Size = New System.Drawing.Size(1, 512)
        Me.pnlDivider.TabIndex = 66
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
        Me.pnlWBContainer.TabIndex = 18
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
        Me.prg.Size = New System.Drawing.Size(360, 21)
        Me.prg.TabIndex = 17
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
        Me.noti.ColorStyle = ctrl.noti.ColorStyleType.LightRed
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
        Me.noti.Size = New System.Drawing.Size(360, 60)
        Me.noti.TabIndex = 16
        Me.noti.Title = "Title"
        Me.noti.Visible = False
        '
        'Btn1
        '
        Me.Btn1.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Btn1.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Btn1.ColorStyle = ctrl.btn.ButtonStyle.LightGray
        Me.Btn1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Btn1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn1.ForeColor = System.Drawing.Color.Black
        Me.Btn1.Image = My.Resources.refreshgroup
        Me.Btn1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn1.Location = New System.Drawing.Point(0, 164)
        Me.Btn1.Name = "Btn1"
        Me.Btn1.ShowBottomBorder = True
        Me.Btn1.ShowTopBorder = False
        Me.Btn1.Size = New System.Drawing.Size(171, 41)
        Me.Btn1.TabIndex = 68
        Me.Btn1.Text = "Refresh Member"
        Me.Btn1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn1.TextPadding = 8
        Me.Btn1.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnCancel.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnCancel.ColorStyle = ctrl.btn.ButtonStyle.LightGray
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
        Me.btnCancel.Size = New System.Drawing.Size(171, 41)
        Me.btnCancel.TabIndex = 65
        Me.btnCancel.Text = "Back"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.TextPadding = 8
        '
        'btnRefreshMember
        '
        Me.btnRefreshMember.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnRefreshMember.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnRefreshMember.ColorStyle = ctrl.btn.ButtonStyle.LightGray
        Me.btnRefreshMember.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefreshMember.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnRefreshMember.Enabled = False
        Me.btnRefreshMember.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshMember.ForeColor = System.Drawing.Color.Black
        Me.btnRefreshMember.Image = My.Resources.refreshgroup
        Me.btnRefreshMember.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefreshMember.Location = New System.Drawing.Point(0, 123)
        Me.btnRefreshMember.Name = "btnRefreshMember"
        Me.btnRefreshMember.ShowBottomBorder = True
        Me.btnRefreshMember.ShowTopBorder = False
        Me.btnRefreshMember.Size = New System.Drawing.Size(171, 41)
        Me.btnRefreshMember.TabIndex = 64
        Me.btnRefreshMember.Text = "Refresh Member"
        Me.btnRefreshMember.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefreshMember.TextPadding = 8
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnRefresh.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnRefresh.ColorStyle = ctrl.btn.ButtonStyle.LightGray
        Me.btnRefresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnRefresh.Enabled = False
        Me.btnRefresh.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.ForeColor = System.Drawing.Color.Black
        Me.btnRefresh.Image = My.Resources.update_16
        Me.btnRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.Location = New System.Drawing.Point(0, 82)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.ShowBottomBorder = True
        Me.btnRefresh.ShowTopBorder = False
        Me.btnRefresh.Size = New System.Drawing.Size(171, 41)
        Me.btnRefresh.TabIndex = 63
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.TextPadding = 8
        '
        'btnImportSelected
        '
        Me.btnImportSelected.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnImportSelected.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnImportSelected.ColorStyle = ctrl.btn.ButtonStyle.LightGray
        Me.btnImportSelected.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImportSelected.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnImportSelected.Enabled = False
        Me.btnImportSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportSelected.ForeColor = System.Drawing.Color.Black
        Me.btnImportSelected.Image = My.Resources.import_16
        Me.btnImportSelected.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImportSelected.Location = New System.Drawing.Point(0, 41)
        Me.btnImportSelected.Name = "btnImportSelected"
        Me.btnImportSelected.ShowBottomBorder = True
        Me.btnImportSelected.ShowTopBorder = False
        Me.btnImportSelected.Size = New System.Drawing.Size(171, 41)
        Me.btnImportSelected.TabIndex = 62
        Me.btnImportSelected.Text = "Import Selected"
        Me.btnImportSelected.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImportSelected.TextPadding = 8
        '
        'btnImportAll
        '
        Me.btnImportAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnImportAll.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnImportAll.ColorStyle = ctrl.btn.ButtonStyle.LightGray
        Me.btnImportAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImportAll.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnImportAll.Enabled = False
        Me.btnImportAll.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportAll.ForeColor = System.Drawing.Color.Black
        Me.btnImportAll.Image = My.Resources.import_16
        Me.btnImportAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImportAll.Location = New System.Drawing.Point(0, 0)
        Me.btnImportAll.Name = "btnImportAll"
        Me.btnImportAll.ShowBottomBorder = True
        Me.btnImportAll.ShowTopBorder = False
        Me.btnImportAll.Size = New System.Drawing.Size(172, 41)
        Me.btnImportAll.TabIndex = 67
        Me.btnImportAll.Text = "Import All"
        Me.btnImportAll.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImportAll.TextPadding = 8
        '
        'frmImportTarget
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(852, 553)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.pblButton)
        Me.Controls.Add(Me.pnlWBContainer)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImportTarget"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "0"
        Me.pnlBody.ResumeLayout(False)
        Me.pnlBody.PerformLayout()
        Me.pnlToolBox.ResumeLayout(False)
        Me.pnlToolBox.PerformLayout()
        Me.pnlFormTitle.ResumeLayout(False)
        Me.pnlFormTitle.PerformLayout()
        Me.pblButton.ResumeLayout(False)
        Me.pnlWBContainer.ResumeLayout(False)
        Me.pnlWB.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents il As System.Windows.Forms.ImageList
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents lvTarget_Type As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvTarget_Name As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvTarget_Member As System.Windows.Forms.ColumnHeader
    Friend WithEvents pnlToolBox As System.Windows.Forms.Panel
    Friend WithEvents pnlFormTitle As System.Windows.Forms.Panel
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents lblFormTitle As System.Windows.Forms.Label
    Friend WithEvents prg As ctrl.prg
    Friend WithEvents noti As ctrl.noti
    Friend WithEvents pblButton As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As ctrl.btn
    Friend WithEvents btnRefreshMember As ctrl.btn
    Friend WithEvents btnRefresh As ctrl.btn
    Friend WithEvents btnImportSelected As ctrl.btn
    Friend WithEvents pnlDivider As System.Windows.Forms.Panel
    Friend WithEvents pnlWBContainer As System.Windows.Forms.Panel
    Friend WithEvents pnlWB As System.Windows.Forms.Panel
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
    Friend WithEvents btnImportAll As ctrl.btn
    Friend WithEvents Btn1 As ctrl.btn
End Class
