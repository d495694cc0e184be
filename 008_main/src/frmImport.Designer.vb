<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImport))
        Me.ilAds = New System.Windows.Forms.ImageList(Me.components)
        Me.ilTarget = New System.Windows.Forms.ImageList(Me.components)
        Me.frmBG = New ctrl.frm
        Me.pnlBody = New System.Windows.Forms.Panel
        Me.lv = New System.Windows.Forms.ListView
        Me.lvTarget_Type = New System.Windows.Forms.ColumnHeader
        Me.lvTarget_Name = New System.Windows.Forms.ColumnHeader
        Me.lvTarget_Member = New System.Windows.Forms.ColumnHeader
        Me.pnlToolBox = New System.Windows.Forms.Panel
        Me.pnlFormTitle = New System.Windows.Forms.Panel
        Me.chkSelectAll = New System.Windows.Forms.CheckBox
        Me.lblFormTitle = New System.Windows.Forms.Label
        Me.prg = New ctrl.prg
        Me.noti = New ctrl.noti
        Me.pnlButton = New System.Windows.Forms.Panel
        Me.btnImportAll = New ctrl.btn
        Me.btnCancel = New ctrl.btn
        Me.btnImportSelected = New ctrl.btn
        Me.frmBG.WorkingArea.SuspendLayout()
        Me.frmBG.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.pnlToolBox.SuspendLayout()
        Me.pnlFormTitle.SuspendLayout()
        Me.pnlButton.SuspendLayout()
        Me.SuspendLayout()
        '
        'ilAds
        '
        Me.ilAds.ImageStream = CType(resources.GetObject("ilAds.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilAds.TransparentColor = System.Drawing.Color.Transparent
        Me.ilAds.Images.SetKeyName(0, "text_large_cap.png")
        Me.ilAds.Images.SetKeyName(1, "link.png")
        Me.ilAds.Images.SetKeyName(2, "picture.png")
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
        'frmBG
        '
        Me.frmBG.AutoSize = True
        Me.frmBG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmBG.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmBG.Location = New System.Drawing.Point(0, 0)
        Me.frmBG.Name = "frmBG"
        Me.frmBG.Size = New System.Drawing.Size(515, 553)
        Me.frmBG.TabIndex = 0
        '
        'frmBG.WorkingArea
        '
        Me.frmBG.WorkingArea.AutoSize = True
        Me.frmBG.WorkingArea.Controls.Add(Me.pnlBody)
        Me.frmBG.WorkingArea.Controls.Add(Me.pnlButton)
        Me.frmBG.WorkingArea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmBG.WorkingArea.Location = New System.Drawing.Point(1, 32)
        Me.frmBG.WorkingArea.Name = "WorkingArea"
        Me.frmBG.WorkingArea.Size = New System.Drawing.Size(513, 520)
        Me.frmBG.WorkingArea.TabIndex = 27
        '
        'pnlBody
        '
        Me.pnlBody.BackColor = System.Drawing.SystemColors.Control
        Me.pnlBody.Controls.Add(Me.lv)
        Me.pnlBody.Controls.Add(Me.pnlToolBox)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(0, 0)
        Me.pnlBody.Margin = New System.Windows.Forms.Padding(1)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Padding = New System.Windows.Forms.Padding(10, 10, 10, 0)
        Me.pnlBody.Size = New System.Drawing.Size(513, 469)
        Me.pnlBody.TabIndex = 18
        '
        'lv
        '
        Me.lv.CheckBoxes = True
        Me.lv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvTarget_Type, Me.lvTarget_Name, Me.lvTarget_Member})
        Me.lv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv.FullRowSelect = True
        Me.lv.GridLines = True
        Me.lv.HideSelection = False
        Me.lv.Location = New System.Drawing.Point(10, 120)
        Me.lv.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(493, 349)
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
        Me.pnlToolBox.Size = New System.Drawing.Size(493, 110)
        Me.pnlToolBox.TabIndex = 45
        '
        'pnlFormTitle
        '
        Me.pnlFormTitle.AutoSize = True
        Me.pnlFormTitle.Controls.Add(Me.chkSelectAll)
        Me.pnlFormTitle.Controls.Add(Me.lblFormTitle)
        Me.pnlFormTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFormTitle.Location = New System.Drawing.Point(0, 81)
        Me.pnlFormTitle.Name = "pnlFormTitle"
        Me.pnlFormTitle.Size = New System.Drawing.Size(493, 24)
        Me.pnlFormTitle.TabIndex = 13
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSelectAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkSelectAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.chkSelectAll.Location = New System.Drawing.Point(454, 0)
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
        Me.lblFormTitle.Size = New System.Drawing.Size(0, 21)
        Me.lblFormTitle.TabIndex = 0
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
        Me.noti.ColorStyle = ctrl.noti.ColorStyleType.LightGray
        Me.noti.Dock = System.Windows.Forms.DockStyle.Top
        Me.noti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noti.Icon = Nothing
        Me.noti.Location = New System.Drawing.Point(0, 0)
        Me.noti.Message = ""
        Me.noti.MinimumSize = New System.Drawing.Size(300, 0)
        Me.noti.Name = "noti"
        Me.noti.OpenHeight = 60
        Me.noti.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.noti.ShowClose = True
        Me.noti.Size = New System.Drawing.Size(493, 60)
        Me.noti.TabIndex = 16
        Me.noti.Title = ""
        Me.noti.Visible = False
        '
        'pnlButton
        '
        Me.pnlButton.Controls.Add(Me.btnImportAll)
        Me.pnlButton.Controls.Add(Me.btnCancel)
        Me.pnlButton.Controls.Add(Me.btnImportSelected)
        Me.pnlButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButton.Location = New System.Drawing.Point(0, 469)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(513, 51)
        Me.pnlButton.TabIndex = 19
        '
        'btnImportAll
        '
        Me.btnImportAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImportAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnImportAll.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnImportAll.ColorStyle = ctrl.btn.ButtonStyle.Orange
        Me.btnImportAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImportAll.Enabled = False
        Me.btnImportAll.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportAll.ForeColor = System.Drawing.Color.Black
        Me.btnImportAll.Image = Nothing
        Me.btnImportAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImportAll.Location = New System.Drawing.Point(319, 8)
        Me.btnImportAll.Name = "btnImportAll"
        Me.btnImportAll.ShowBottomBorder = False
        Me.btnImportAll.ShowTopBorder = False
        Me.btnImportAll.Size = New System.Drawing.Size(89, 32)
        Me.btnImportAll.TabIndex = 37
        Me.btnImportAll.Text = "Import All"
        Me.btnImportAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnImportAll.TextPadding = 0
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnCancel.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnCancel.ColorStyle = ctrl.btn.ButtonStyle.Orange
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Image = Nothing
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(414, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.ShowBottomBorder = False
        Me.btnCancel.ShowTopBorder = False
        Me.btnCancel.Size = New System.Drawing.Size(89, 32)
        Me.btnCancel.TabIndex = 36
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancel.TextPadding = 0
        '
        'btnImportSelected
        '
        Me.btnImportSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImportSelected.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnImportSelected.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnImportSelected.ColorStyle = ctrl.btn.ButtonStyle.Blue
        Me.btnImportSelected.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImportSelected.Enabled = False
        Me.btnImportSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportSelected.ForeColor = System.Drawing.Color.White
        Me.btnImportSelected.Image = Nothing
        Me.btnImportSelected.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImportSelected.Location = New System.Drawing.Point(176, 8)
        Me.btnImportSelected.Name = "btnImportSelected"
        Me.btnImportSelected.ShowBottomBorder = False
        Me.btnImportSelected.ShowTopBorder = False
        Me.btnImportSelected.Size = New System.Drawing.Size(137, 32)
        Me.btnImportSelected.TabIndex = 7
        Me.btnImportSelected.Text = "Import Selected"
        Me.btnImportSelected.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnImportSelected.TextPadding = 0
        '
        'frmImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(515, 553)
        Me.ControlBox = False
        Me.Controls.Add(Me.frmBG)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImport"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "0"
        Me.frmBG.WorkingArea.ResumeLayout(False)
        Me.frmBG.ResumeLayout(False)
        Me.frmBG.PerformLayout()
        Me.pnlBody.ResumeLayout(False)
        Me.pnlBody.PerformLayout()
        Me.pnlToolBox.ResumeLayout(False)
        Me.pnlToolBox.PerformLayout()
        Me.pnlFormTitle.ResumeLayout(False)
        Me.pnlFormTitle.PerformLayout()
        Me.pnlButton.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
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
    Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As ctrl.btn
    Friend WithEvents btnImportSelected As ctrl.btn
    Friend WithEvents ilAds As System.Windows.Forms.ImageList
    Friend WithEvents ilTarget As System.Windows.Forms.ImageList
    Friend WithEvents frmBG As ctrl.frm
    Friend WithEvents btnImportAll As ctrl.btn
End Class
