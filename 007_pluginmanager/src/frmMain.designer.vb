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
        Me.frmBG = New ctrl.frm()
        Me.prg = New ctrl.prg()
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.btnUninstall = New ctrl.btn()
        Me.btnDownload = New ctrl.btn()
        Me.btnCancel = New ctrl.btn()
        Me.tab = New System.Windows.Forms.TabControl()
        Me.tabInstalled = New System.Windows.Forms.TabPage()
        Me.lvInstall = New System.Windows.Forms.ListView()
        Me.lvInstall_Check = New System.Windows.Forms.ColumnHeader()
        Me.lvInstall_Date = New System.Windows.Forms.ColumnHeader()
        Me.lvInstall_Title = New System.Windows.Forms.ColumnHeader()
        Me.lvInstall_Version = New System.Windows.Forms.ColumnHeader()
        Me.lvInstall_InstalledVersion = New System.Windows.Forms.ColumnHeader()
        Me.tabOnline = New System.Windows.Forms.TabPage()
        Me.lvOnline = New System.Windows.Forms.ListView()
        Me.lvOnline_Check = New System.Windows.Forms.ColumnHeader()
        Me.lvOnline_Date = New System.Windows.Forms.ColumnHeader()
        Me.lvOnline_Title = New System.Windows.Forms.ColumnHeader()
        Me.lvOnline_Version = New System.Windows.Forms.ColumnHeader()
        Me.frmBG.WorkingArea.SuspendLayout()
        Me.frmBG.SuspendLayout()
        Me.pnlButton.SuspendLayout()
        Me.tab.SuspendLayout()
        Me.tabInstalled.SuspendLayout()
        Me.tabOnline.SuspendLayout()
        Me.SuspendLayout()
        '
        'frmBG
        '
        Me.frmBG.AutoSize = True
        Me.frmBG.Caption = "Plugin Manager"
        Me.frmBG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmBG.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmBG.Location = New System.Drawing.Point(0, 0)
        Me.frmBG.Name = "frmBG"
        Me.frmBG.Size = New System.Drawing.Size(526, 412)
        Me.frmBG.TabIndex = 0
        '
        'frmBG.WorkingArea
        '
        Me.frmBG.WorkingArea.AutoSize = True
        Me.frmBG.WorkingArea.Controls.Add(Me.prg)
        Me.frmBG.WorkingArea.Controls.Add(Me.pnlButton)
        Me.frmBG.WorkingArea.Controls.Add(Me.tab)
        Me.frmBG.WorkingArea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmBG.WorkingArea.Location = New System.Drawing.Point(1, 32)
        Me.frmBG.WorkingArea.Name = "WorkingArea"
        Me.frmBG.WorkingArea.Size = New System.Drawing.Size(524, 379)
        Me.frmBG.WorkingArea.TabIndex = 27
        '
        'prg
        '
        Me.prg.Caption = ""
        Me.prg.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prg.Icon = Nothing
        Me.prg.Location = New System.Drawing.Point(124, 27)
        Me.prg.Maximum = 100
        Me.prg.Minimum = 0
        Me.prg.Name = "prg"
        Me.prg.ProgressBarStyle = System.Windows.Forms.ProgressBarStyle.Blocks
        Me.prg.Size = New System.Drawing.Size(390, 18)
        Me.prg.TabIndex = 103
        Me.prg.Value = 0
        Me.prg.Visible = False
        '
        'pnlButton
        '
        Me.pnlButton.Controls.Add(Me.btnUninstall)
        Me.pnlButton.Controls.Add(Me.btnDownload)
        Me.pnlButton.Controls.Add(Me.btnCancel)
        Me.pnlButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButton.Location = New System.Drawing.Point(0, 328)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(524, 51)
        Me.pnlButton.TabIndex = 102
        '
        'btnUninstall
        '
        Me.btnUninstall.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUninstall.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnUninstall.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnUninstall.ColorStyle = ctrl.btn.ButtonStyle.Danger
        Me.btnUninstall.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUninstall.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUninstall.ForeColor = System.Drawing.Color.White
        Me.btnUninstall.Image = Nothing
        Me.btnUninstall.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUninstall.Location = New System.Drawing.Point(106, 8)
        Me.btnUninstall.Name = "btnUninstall"
        Me.btnUninstall.ShowBottomBorder = False
        Me.btnUninstall.ShowTopBorder = False
        Me.btnUninstall.Size = New System.Drawing.Size(89, 32)
        Me.btnUninstall.TabIndex = 40
        Me.btnUninstall.Text = "Uninstall"
        Me.btnUninstall.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnUninstall.TextPadding = 0
        '
        'btnDownload
        '
        Me.btnDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnDownload.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnDownload.ColorStyle = ctrl.btn.ButtonStyle.Primary
        Me.btnDownload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDownload.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownload.ForeColor = System.Drawing.Color.White
        Me.btnDownload.Image = Nothing
        Me.btnDownload.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDownload.Location = New System.Drawing.Point(11, 8)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.ShowBottomBorder = False
        Me.btnDownload.ShowTopBorder = False
        Me.btnDownload.Size = New System.Drawing.Size(89, 32)
        Me.btnDownload.TabIndex = 39
        Me.btnDownload.Text = "Install"
        Me.btnDownload.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDownload.TextPadding = 0
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnCancel.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnCancel.ColorStyle = ctrl.btn.ButtonStyle.Default
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Image = Nothing
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(425, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.ShowBottomBorder = False
        Me.btnCancel.ShowTopBorder = False
        Me.btnCancel.Size = New System.Drawing.Size(89, 32)
        Me.btnCancel.TabIndex = 38
        Me.btnCancel.Text = "Close"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancel.TextPadding = 0
        '
        'tab
        '
        Me.tab.Controls.Add(Me.tabInstalled)
        Me.tab.Controls.Add(Me.tabOnline)
        Me.tab.ItemSize = New System.Drawing.Size(62, 38)
        Me.tab.Location = New System.Drawing.Point(11, 10)
        Me.tab.Name = "tab"
        Me.tab.SelectedIndex = 0
        Me.tab.Size = New System.Drawing.Size(503, 312)
        Me.tab.TabIndex = 44
        '
        'tabInstalled
        '
        Me.tabInstalled.Controls.Add(Me.lvInstall)
        Me.tabInstalled.Location = New System.Drawing.Point(4, 42)
        Me.tabInstalled.Name = "tabInstalled"
        Me.tabInstalled.Padding = New System.Windows.Forms.Padding(3)
        Me.tabInstalled.Size = New System.Drawing.Size(495, 266)
        Me.tabInstalled.TabIndex = 0
        Me.tabInstalled.Text = "Installed"
        Me.tabInstalled.UseVisualStyleBackColor = True
        '
        'lvInstall
        '
        Me.lvInstall.CheckBoxes = True
        Me.lvInstall.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvInstall_Check, Me.lvInstall_Date, Me.lvInstall_Title, Me.lvInstall_Version, Me.lvInstall_InstalledVersion})
        Me.lvInstall.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvInstall.FullRowSelect = True
        Me.lvInstall.GridLines = True
        Me.lvInstall.Location = New System.Drawing.Point(3, 3)
        Me.lvInstall.Name = "lvInstall"
        Me.lvInstall.Size = New System.Drawing.Size(489, 260)
        Me.lvInstall.TabIndex = 4
        Me.lvInstall.UseCompatibleStateImageBehavior = False
        Me.lvInstall.View = System.Windows.Forms.View.Details
        '
        'lvInstall_Check
        '
        Me.lvInstall_Check.Text = ""
        Me.lvInstall_Check.Width = 30
        '
        'lvInstall_Date
        '
        Me.lvInstall_Date.Text = "Date"
        Me.lvInstall_Date.Width = 120
        '
        'lvInstall_Title
        '
        Me.lvInstall_Title.Text = "Title"
        '
        'lvInstall_Version
        '
        Me.lvInstall_Version.Text = "Version"
        Me.lvInstall_Version.Width = 80
        '
        'lvInstall_InstalledVersion
        '
        Me.lvInstall_InstalledVersion.Text = "Inst Version"
        Me.lvInstall_InstalledVersion.Width = 80
        '
        'tabOnline
        '
        Me.tabOnline.Controls.Add(Me.lvOnline)
        Me.tabOnline.Location = New System.Drawing.Point(4, 42)
        Me.tabOnline.Name = "tabOnline"
        Me.tabOnline.Padding = New System.Windows.Forms.Padding(3)
        Me.tabOnline.Size = New System.Drawing.Size(495, 266)
        Me.tabOnline.TabIndex = 1
        Me.tabOnline.Text = "Online"
        Me.tabOnline.UseVisualStyleBackColor = True
        '
        'lvOnline
        '
        Me.lvOnline.CheckBoxes = True
        Me.lvOnline.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvOnline_Check, Me.lvOnline_Date, Me.lvOnline_Title, Me.lvOnline_Version})
        Me.lvOnline.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvOnline.FullRowSelect = True
        Me.lvOnline.GridLines = True
        Me.lvOnline.Location = New System.Drawing.Point(3, 3)
        Me.lvOnline.Name = "lvOnline"
        Me.lvOnline.Size = New System.Drawing.Size(489, 260)
        Me.lvOnline.TabIndex = 3
        Me.lvOnline.UseCompatibleStateImageBehavior = False
        Me.lvOnline.View = System.Windows.Forms.View.Details
        '
        'lvOnline_Check
        '
        Me.lvOnline_Check.Text = ""
        Me.lvOnline_Check.Width = 30
        '
        'lvOnline_Date
        '
        Me.lvOnline_Date.Text = "Date"
        Me.lvOnline_Date.Width = 120
        '
        'lvOnline_Title
        '
        Me.lvOnline_Title.Text = "Title"
        '
        'lvOnline_Version
        '
        Me.lvOnline_Version.Text = "Version"
        Me.lvOnline_Version.Width = 80
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(526, 412)
        Me.Controls.Add(Me.frmBG)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.pnlButton.ResumeLayout(False)
        Me.tab.ResumeLayout(False)
        Me.tabInstalled.ResumeLayout(False)
        Me.tabOnline.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents frmBG As ctrl.frm
    Friend WithEvents tab As System.Windows.Forms.TabControl
    Friend WithEvents tabInstalled As System.Windows.Forms.TabPage
    Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As ctrl.btn
    Friend WithEvents tabOnline As System.Windows.Forms.TabPage
    Friend WithEvents lvOnline As System.Windows.Forms.ListView
    Friend WithEvents lvOnline_Check As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvOnline_Date As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvOnline_Title As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvOnline_Version As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnUninstall As ctrl.btn
    Friend WithEvents btnDownload As ctrl.btn
    Friend WithEvents lvInstall As System.Windows.Forms.ListView
    Friend WithEvents lvInstall_Check As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvInstall_Date As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvInstall_Title As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvInstall_Version As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvInstall_InstalledVersion As System.Windows.Forms.ColumnHeader
    Friend WithEvents prg As ctrl.prg
End Class
