<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.fbd = New System.Windows.Forms.FolderBrowserDialog()
        Me.frmBG = New ctrl.frm()
        Me.pnlEditor = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.noti = New ctrl.noti()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkExport_Replace = New System.Windows.Forms.CheckBox()
        Me.chkImport_Replace = New System.Windows.Forms.CheckBox()
        Me.chkImport_Clear = New System.Windows.Forms.CheckBox()
        Me.chkExport_Clear = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.lbl_restart = New System.Windows.Forms.Label()
        Me.btnClose = New ctrl.btn()
        Me.pnlLoading = New System.Windows.Forms.Panel()
        Me.btnClearAll = New ctrl.btn()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnImport = New ctrl.btn()
        Me.pnl_restart = New System.Windows.Forms.Panel()
        Me.btnExport = New ctrl.btn()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.picLoading = New System.Windows.Forms.PictureBox()
        Me.frmBG.WorkingArea.SuspendLayout()
        Me.frmBG.SuspendLayout()
        Me.pnlEditor.SuspendLayout()
        Me.pnlButton.SuspendLayout()
        Me.pnlLoading.SuspendLayout()
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmBG
        '
        Me.frmBG.AutoSize = True
        Me.frmBG.Caption = "Database Manager"
        Me.frmBG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmBG.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmBG.Location = New System.Drawing.Point(0, 0)
        Me.frmBG.Name = "frmBG"
        Me.frmBG.Size = New System.Drawing.Size(427, 336)
        Me.frmBG.TabIndex = 0
        '
        'frmBG.WorkingArea
        '
        Me.frmBG.WorkingArea.AutoSize = True
        Me.frmBG.WorkingArea.Controls.Add(Me.pnlEditor)
        Me.frmBG.WorkingArea.Controls.Add(Me.pnlLoading)
        Me.frmBG.WorkingArea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmBG.WorkingArea.Location = New System.Drawing.Point(1, 32)
        Me.frmBG.WorkingArea.Name = "WorkingArea"
        Me.frmBG.WorkingArea.Size = New System.Drawing.Size(425, 303)
        Me.frmBG.WorkingArea.TabIndex = 27
        '
        'pnlEditor
        '
        Me.pnlEditor.Controls.Add(Me.Label7)
        Me.pnlEditor.Controls.Add(Me.Panel5)
        Me.pnlEditor.Controls.Add(Me.Label5)
        Me.pnlEditor.Controls.Add(Me.Label6)
        Me.pnlEditor.Controls.Add(Me.btnClearAll)
        Me.pnlEditor.Controls.Add(Me.noti)
        Me.pnlEditor.Controls.Add(Me.Panel3)
        Me.pnlEditor.Controls.Add(Me.Panel2)
        Me.pnlEditor.Controls.Add(Me.Panel1)
        Me.pnlEditor.Controls.Add(Me.chkExport_Replace)
        Me.pnlEditor.Controls.Add(Me.chkImport_Replace)
        Me.pnlEditor.Controls.Add(Me.chkImport_Clear)
        Me.pnlEditor.Controls.Add(Me.chkExport_Clear)
        Me.pnlEditor.Controls.Add(Me.Label3)
        Me.pnlEditor.Controls.Add(Me.Label4)
        Me.pnlEditor.Controls.Add(Me.Label2)
        Me.pnlEditor.Controls.Add(Me.Label1)
        Me.pnlEditor.Controls.Add(Me.btnImport)
        Me.pnlEditor.Controls.Add(Me.pnlButton)
        Me.pnlEditor.Controls.Add(Me.btnExport)
        Me.pnlEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlEditor.Location = New System.Drawing.Point(0, 0)
        Me.pnlEditor.Name = "pnlEditor"
        Me.pnlEditor.Size = New System.Drawing.Size(425, 303)
        Me.pnlEditor.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(260, 201)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 13)
        Me.Label7.TabIndex = 136
        Me.Label7.Text = "Admin && Agent Only"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel5.Location = New System.Drawing.Point(11, 191)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(403, 1)
        Me.Panel5.TabIndex = 135
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(134, 220)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(242, 13)
        Me.Label5.TabIndex = 132
        Me.Label5.Text = "Reset all data including setting (Master Reset)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(134, 201)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 13)
        Me.Label6.TabIndex = 131
        Me.Label6.Text = "Clear Database"
        '
        'noti
        '
        Me.noti.Animation = True
        Me.noti.AnimationSpeed = 5
        Me.noti.AutoClose = 0
        Me.noti.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.noti.BackColor = System.Drawing.Color.Transparent
        Me.noti.ColorStyle = ctrl.noti.ColorStyleType.Primary
        Me.noti.Dock = System.Windows.Forms.DockStyle.Top
        Me.noti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noti.Icon = Nothing
        Me.noti.Location = New System.Drawing.Point(0, 0)
        Me.noti.Message = "Message"
        Me.noti.MinimumSize = New System.Drawing.Size(300, 0)
        Me.noti.Name = "noti"
        Me.noti.OpenHeight = 73
        Me.noti.Padding = New System.Windows.Forms.Padding(10)
        Me.noti.ShowClose = True
        Me.noti.Size = New System.Drawing.Size(425, 73)
        Me.noti.TabIndex = 129
        Me.noti.Title = "Title"
        Me.noti.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel1.Location = New System.Drawing.Point(11, 100)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(403, 1)
        Me.Panel1.TabIndex = 126
        '
        'chkExport_Replace
        '
        Me.chkExport_Replace.AutoSize = True
        Me.chkExport_Replace.Checked = True
        Me.chkExport_Replace.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExport_Replace.Location = New System.Drawing.Point(138, 47)
        Me.chkExport_Replace.Name = "chkExport_Replace"
        Me.chkExport_Replace.Size = New System.Drawing.Size(114, 17)
        Me.chkExport_Replace.TabIndex = 125
        Me.chkExport_Replace.Text = "Replace same file"
        Me.chkExport_Replace.UseVisualStyleBackColor = True
        '
        'chkImport_Replace
        '
        Me.chkImport_Replace.AutoSize = True
        Me.chkImport_Replace.Checked = True
        Me.chkImport_Replace.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkImport_Replace.Location = New System.Drawing.Point(137, 145)
        Me.chkImport_Replace.Name = "chkImport_Replace"
        Me.chkImport_Replace.Size = New System.Drawing.Size(114, 17)
        Me.chkImport_Replace.TabIndex = 124
        Me.chkImport_Replace.Text = "Replace same file"
        Me.chkImport_Replace.UseVisualStyleBackColor = True
        '
        'chkImport_Clear
        '
        Me.chkImport_Clear.AutoSize = True
        Me.chkImport_Clear.Location = New System.Drawing.Point(137, 165)
        Me.chkImport_Clear.Name = "chkImport_Clear"
        Me.chkImport_Clear.Size = New System.Drawing.Size(216, 17)
        Me.chkImport_Clear.TabIndex = 123
        Me.chkImport_Clear.Text = "Clear current database before import"
        Me.chkImport_Clear.UseVisualStyleBackColor = True
        '
        'chkExport_Clear
        '
        Me.chkExport_Clear.AutoSize = True
        Me.chkExport_Clear.Location = New System.Drawing.Point(138, 70)
        Me.chkExport_Clear.Name = "chkExport_Clear"
        Me.chkExport_Clear.Size = New System.Drawing.Size(205, 17)
        Me.chkExport_Clear.TabIndex = 122
        Me.chkExport_Clear.Text = "Clear current database after export"
        Me.chkExport_Clear.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(134, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(204, 13)
        Me.Label3.TabIndex = 121
        Me.Label3.Text = "Import database from specific location"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(134, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 13)
        Me.Label4.TabIndex = 120
        Me.Label4.Text = "Import Database"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(135, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(240, 13)
        Me.Label2.TabIndex = 119
        Me.Label2.Text = "Export current database into specific location"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(135, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 118
        Me.Label1.Text = "Export Database"
        '
        'pnlButton
        '
        Me.pnlButton.Controls.Add(Me.lbl_restart)
        Me.pnlButton.Controls.Add(Me.pnl_restart)
        Me.pnlButton.Controls.Add(Me.btnClose)
        Me.pnlButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButton.Location = New System.Drawing.Point(0, 252)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(425, 51)
        Me.pnlButton.TabIndex = 117
        '
        'lbl_restart
        '
        Me.lbl_restart.AutoSize = True
        Me.lbl_restart.Location = New System.Drawing.Point(34, 18)
        Me.lbl_restart.Name = "lbl_restart"
        Me.lbl_restart.Size = New System.Drawing.Size(125, 13)
        Me.lbl_restart.TabIndex = 133
        Me.lbl_restart.Text = "Please restart AutoPost"
        Me.lbl_restart.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnClose.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnClose.ColorStyle = ctrl.btn.ButtonStyle.CloseButton
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Image = Nothing
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(326, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.ShowBottomBorder = False
        Me.btnClose.ShowTopBorder = False
        Me.btnClose.Size = New System.Drawing.Size(89, 32)
        Me.btnClose.TabIndex = 38
        Me.btnClose.Text = "Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnClose.TextPadding = 0
        '
        'pnlLoading
        '
        Me.pnlLoading.Controls.Add(Me.Panel4)
        Me.pnlLoading.Controls.Add(Me.picLoading)
        Me.pnlLoading.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlLoading.Location = New System.Drawing.Point(0, 0)
        Me.pnlLoading.Name = "pnlLoading"
        Me.pnlLoading.Size = New System.Drawing.Size(425, 303)
        Me.pnlLoading.TabIndex = 1
        '
        'btnClearAll
        '
        Me.btnClearAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnClearAll.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnClearAll.ColorStyle = ctrl.btn.ButtonStyle.DangerButton
        Me.btnClearAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClearAll.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearAll.ForeColor = System.Drawing.Color.White
        Me.btnClearAll.Image = My.Resources.Resources.database_delete
        Me.btnClearAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearAll.Location = New System.Drawing.Point(11, 201)
        Me.btnClearAll.Name = "btnClearAll"
        Me.btnClearAll.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.btnClearAll.ShowBottomBorder = False
        Me.btnClearAll.ShowTopBorder = False
        Me.btnClearAll.Size = New System.Drawing.Size(116, 32)
        Me.btnClearAll.TabIndex = 130
        Me.btnClearAll.Text = "Clear All"
        Me.btnClearAll.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearAll.TextPadding = 8
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel3.Location = New System.Drawing.Point(358, 165)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(16, 16)
        Me.Panel3.TabIndex = 128
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel2.Location = New System.Drawing.Point(358, 71)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(16, 16)
        Me.Panel2.TabIndex = 127
        '
        'btnImport
        '
        Me.btnImport.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(63, Byte), Integer))
        Me.btnImport.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnImport.ColorStyle = ctrl.btn.ButtonStyle.Warning
        Me.btnImport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImport.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImport.ForeColor = System.Drawing.Color.Black
        Me.btnImport.Image = My.Resources.Resources.folder_database
        Me.btnImport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImport.Location = New System.Drawing.Point(11, 110)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.btnImport.ShowBottomBorder = False
        Me.btnImport.ShowTopBorder = False
        Me.btnImport.Size = New System.Drawing.Size(116, 32)
        Me.btnImport.TabIndex = 116
        Me.btnImport.Text = "Import"
        Me.btnImport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImport.TextPadding = 8
        '
        'pnl_restart
        '
        Me.pnl_restart.BackgroundImage = CType(resources.GetObject("pnl_restart.BackgroundImage"), System.Drawing.Image)
        Me.pnl_restart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnl_restart.Location = New System.Drawing.Point(12, 17)
        Me.pnl_restart.Name = "pnl_restart"
        Me.pnl_restart.Size = New System.Drawing.Size(16, 16)
        Me.pnl_restart.TabIndex = 129
        Me.pnl_restart.Visible = False
        '
        'btnExport
        '
        Me.btnExport.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnExport.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnExport.ColorStyle = ctrl.btn.ButtonStyle.Primary
        Me.btnExport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExport.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExport.ForeColor = System.Drawing.Color.White
        Me.btnExport.Image = My.Resources.Resources.database_save
        Me.btnExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExport.Location = New System.Drawing.Point(12, 12)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.btnExport.ShowBottomBorder = False
        Me.btnExport.ShowTopBorder = False
        Me.btnExport.Size = New System.Drawing.Size(116, 32)
        Me.btnExport.TabIndex = 115
        Me.btnExport.Text = "Export"
        Me.btnExport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExport.TextPadding = 8
        '
        'Panel4
        '
        Me.Panel4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BackgroundImage = My.Resources.Resources.cog
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel4.Location = New System.Drawing.Point(200, 139)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(26, 26)
        Me.Panel4.TabIndex = 13
        '
        'picLoading
        '
        Me.picLoading.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.picLoading.Image = CType(resources.GetObject("picLoading.Image"), System.Drawing.Image)
        Me.picLoading.Location = New System.Drawing.Point(186, 125)
        Me.picLoading.Name = "picLoading"
        Me.picLoading.Size = New System.Drawing.Size(53, 53)
        Me.picLoading.TabIndex = 12
        Me.picLoading.TabStop = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(427, 336)
        Me.Controls.Add(Me.frmBG)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.frmBG.WorkingArea.ResumeLayout(False)
        Me.frmBG.ResumeLayout(False)
        Me.frmBG.PerformLayout()
        Me.pnlEditor.ResumeLayout(False)
        Me.pnlEditor.PerformLayout()
        Me.pnlButton.ResumeLayout(False)
        Me.pnlButton.PerformLayout()
        Me.pnlLoading.ResumeLayout(False)
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents frmBG As ctrl.frm
    Friend WithEvents fbd As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents pnlEditor As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkExport_Replace As System.Windows.Forms.CheckBox
    Friend WithEvents chkImport_Replace As System.Windows.Forms.CheckBox
    Friend WithEvents chkImport_Clear As System.Windows.Forms.CheckBox
    Friend WithEvents chkExport_Clear As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnImport As ctrl.btn
    Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents btnClose As ctrl.btn
    Friend WithEvents btnExport As ctrl.btn
    Friend WithEvents pnlLoading As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents picLoading As System.Windows.Forms.PictureBox
    Friend WithEvents noti As ctrl.noti
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnClearAll As ctrl.btn
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_restart As System.Windows.Forms.Label
    Friend WithEvents pnl_restart As System.Windows.Forms.Panel

End Class
