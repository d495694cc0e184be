<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHistoryControl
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
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.pnlBumpText = New System.Windows.Forms.Panel()
        Me.pnlBumpText_Container = New System.Windows.Forms.Panel()
        Me.txtBump = New System.Windows.Forms.TextBox()
        Me.btnDeleteBump = New ctrl.btn()
        Me.btnAddBump = New ctrl.btn()
        Me.tabBump = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lblBumpText = New System.Windows.Forms.Label()
        Me.pnlBumpStyle = New System.Windows.Forms.Panel()
        Me.cboBumpStyle = New System.Windows.Forms.ComboBox()
        Me.lblBumpStyle = New System.Windows.Forms.Label()
        Me.pnlBumpDelay = New System.Windows.Forms.Panel()
        Me.numBumpDelay = New System.Windows.Forms.NumericUpDown()
        Me.pnlBumpDelay_Divider = New System.Windows.Forms.Panel()
        Me.lblBumpDelay = New System.Windows.Forms.Label()
        Me.cboBumpDelayType = New System.Windows.Forms.ComboBox()
        Me.lblCaption = New System.Windows.Forms.Label()
        Me.noti = New ctrl.noti()
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.btnCancel = New ctrl.btn()
        Me.btnSave = New ctrl.btn()
        Me.frmBG.WorkingArea.SuspendLayout()
        Me.frmBG.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.pnlBumpText.SuspendLayout()
        Me.pnlBumpText_Container.SuspendLayout()
        Me.tabBump.SuspendLayout()
        Me.pnlBumpStyle.SuspendLayout()
        Me.pnlBumpDelay.SuspendLayout()
        CType(Me.numBumpDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButton.SuspendLayout()
        Me.SuspendLayout()
        '
        'frmBG
        '
        Me.frmBG.AutoSize = True
        Me.frmBG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmBG.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmBG.Location = New System.Drawing.Point(0, 0)
        Me.frmBG.Name = "frmBG"
        Me.frmBG.Size = New System.Drawing.Size(477, 342)
        Me.frmBG.TabIndex = 0
        '
        'frmBG.WorkingArea
        '
        Me.frmBG.WorkingArea.Controls.Add(Me.pnlBody)
        Me.frmBG.WorkingArea.Controls.Add(Me.pnlButton)
        Me.frmBG.WorkingArea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmBG.WorkingArea.Location = New System.Drawing.Point(1, 32)
        Me.frmBG.WorkingArea.Name = "WorkingArea"
        Me.frmBG.WorkingArea.Size = New System.Drawing.Size(475, 309)
        Me.frmBG.WorkingArea.TabIndex = 27
        '
        'pnlBody
        '
        Me.pnlBody.Controls.Add(Me.pnlBumpText)
        Me.pnlBody.Controls.Add(Me.pnlBumpStyle)
        Me.pnlBody.Controls.Add(Me.pnlBumpDelay)
        Me.pnlBody.Controls.Add(Me.lblCaption)
        Me.pnlBody.Controls.Add(Me.noti)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(0, 0)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Padding = New System.Windows.Forms.Padding(10, 10, 10, 0)
        Me.pnlBody.Size = New System.Drawing.Size(475, 258)
        Me.pnlBody.TabIndex = 22
        '
        'pnlBumpText
        '
        Me.pnlBumpText.Controls.Add(Me.pnlBumpText_Container)
        Me.pnlBumpText.Controls.Add(Me.lblBumpText)
        Me.pnlBumpText.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBumpText.Location = New System.Drawing.Point(10, 152)
        Me.pnlBumpText.Name = "pnlBumpText"
        Me.pnlBumpText.Size = New System.Drawing.Size(455, 160)
        Me.pnlBumpText.TabIndex = 99
        '
        'pnlBumpText_Container
        '
        Me.pnlBumpText_Container.Controls.Add(Me.txtBump)
        Me.pnlBumpText_Container.Controls.Add(Me.btnDeleteBump)
        Me.pnlBumpText_Container.Controls.Add(Me.btnAddBump)
        Me.pnlBumpText_Container.Controls.Add(Me.tabBump)
        Me.pnlBumpText_Container.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBumpText_Container.Location = New System.Drawing.Point(122, 0)
        Me.pnlBumpText_Container.Name = "pnlBumpText_Container"
        Me.pnlBumpText_Container.Size = New System.Drawing.Size(333, 160)
        Me.pnlBumpText_Container.TabIndex = 67
        '
        'txtBump
        '
        Me.txtBump.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBump.Location = New System.Drawing.Point(6, 46)
        Me.txtBump.Multiline = True
        Me.txtBump.Name = "txtBump"
        Me.txtBump.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBump.Size = New System.Drawing.Size(319, 107)
        Me.txtBump.TabIndex = 98
        '
        'btnDeleteBump
        '
        Me.btnDeleteBump.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteBump.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnDeleteBump.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnDeleteBump.ColorStyle = ctrl.btn.ButtonStyle.Light
        Me.btnDeleteBump.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteBump.Enabled = False
        Me.btnDeleteBump.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteBump.ForeColor = System.Drawing.Color.Black
        Me.btnDeleteBump.Image = Global.main.My.Resources.bin
        Me.btnDeleteBump.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDeleteBump.Location = New System.Drawing.Point(293, 1)
        Me.btnDeleteBump.Name = "btnDeleteBump"
        Me.btnDeleteBump.ShowBottomBorder = False
        Me.btnDeleteBump.ShowTopBorder = False
        Me.btnDeleteBump.Size = New System.Drawing.Size(37, 36)
        Me.btnDeleteBump.TabIndex = 97
        Me.btnDeleteBump.Text = Nothing
        Me.btnDeleteBump.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDeleteBump.TextPadding = 8
        '
        'btnAddBump
        '
        Me.btnAddBump.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddBump.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnAddBump.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnAddBump.ColorStyle = ctrl.btn.ButtonStyle.Dark
        Me.btnAddBump.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddBump.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddBump.ForeColor = System.Drawing.Color.White
        Me.btnAddBump.Image = Global.main.My.Resources.add
        Me.btnAddBump.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAddBump.Location = New System.Drawing.Point(253, 1)
        Me.btnAddBump.Name = "btnAddBump"
        Me.btnAddBump.ShowBottomBorder = False
        Me.btnAddBump.ShowTopBorder = False
        Me.btnAddBump.Size = New System.Drawing.Size(36, 36)
        Me.btnAddBump.TabIndex = 96
        Me.btnAddBump.Text = Nothing
        Me.btnAddBump.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAddBump.TextPadding = 0
        '
        'tabBump
        '
        Me.tabBump.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabBump.Controls.Add(Me.TabPage2)
        Me.tabBump.ItemSize = New System.Drawing.Size(62, 38)
        Me.tabBump.Location = New System.Drawing.Point(0, 1)
        Me.tabBump.Name = "tabBump"
        Me.tabBump.SelectedIndex = 0
        Me.tabBump.Size = New System.Drawing.Size(332, 159)
        Me.tabBump.TabIndex = 67
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 42)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(324, 113)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Bump 1"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lblBumpText
        '
        Me.lblBumpText.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblBumpText.Location = New System.Drawing.Point(0, 0)
        Me.lblBumpText.Margin = New System.Windows.Forms.Padding(10, 10, 3, 0)
        Me.lblBumpText.Name = "lblBumpText"
        Me.lblBumpText.Size = New System.Drawing.Size(122, 160)
        Me.lblBumpText.TabIndex = 66
        Me.lblBumpText.Text = "Bump Text"
        '
        'pnlBumpStyle
        '
        Me.pnlBumpStyle.Controls.Add(Me.cboBumpStyle)
        Me.pnlBumpStyle.Controls.Add(Me.lblBumpStyle)
        Me.pnlBumpStyle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBumpStyle.Location = New System.Drawing.Point(10, 127)
        Me.pnlBumpStyle.Name = "pnlBumpStyle"
        Me.pnlBumpStyle.Size = New System.Drawing.Size(455, 25)
        Me.pnlBumpStyle.TabIndex = 98
        '
        'cboBumpStyle
        '
        Me.cboBumpStyle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboBumpStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBumpStyle.FormattingEnabled = True
        Me.cboBumpStyle.Items.AddRange(New Object() {"Keep last and latest bump", "Keep latest bump", "Delete latest bump"})
        Me.cboBumpStyle.Location = New System.Drawing.Point(122, 0)
        Me.cboBumpStyle.Name = "cboBumpStyle"
        Me.cboBumpStyle.Size = New System.Drawing.Size(333, 21)
        Me.cboBumpStyle.TabIndex = 64
        '
        'lblBumpStyle
        '
        Me.lblBumpStyle.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblBumpStyle.Location = New System.Drawing.Point(0, 0)
        Me.lblBumpStyle.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblBumpStyle.Name = "lblBumpStyle"
        Me.lblBumpStyle.Size = New System.Drawing.Size(122, 25)
        Me.lblBumpStyle.TabIndex = 63
        Me.lblBumpStyle.Text = "Bump Style"
        '
        'pnlBumpDelay
        '
        Me.pnlBumpDelay.Controls.Add(Me.numBumpDelay)
        Me.pnlBumpDelay.Controls.Add(Me.pnlBumpDelay_Divider)
        Me.pnlBumpDelay.Controls.Add(Me.lblBumpDelay)
        Me.pnlBumpDelay.Controls.Add(Me.cboBumpDelayType)
        Me.pnlBumpDelay.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBumpDelay.Location = New System.Drawing.Point(10, 103)
        Me.pnlBumpDelay.Name = "pnlBumpDelay"
        Me.pnlBumpDelay.Size = New System.Drawing.Size(455, 24)
        Me.pnlBumpDelay.TabIndex = 97
        '
        'numBumpDelay
        '
        Me.numBumpDelay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numBumpDelay.Location = New System.Drawing.Point(122, 0)
        Me.numBumpDelay.Name = "numBumpDelay"
        Me.numBumpDelay.Size = New System.Drawing.Size(250, 22)
        Me.numBumpDelay.TabIndex = 62
        '
        'pnlBumpDelay_Divider
        '
        Me.pnlBumpDelay_Divider.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlBumpDelay_Divider.Location = New System.Drawing.Point(372, 0)
        Me.pnlBumpDelay_Divider.Name = "pnlBumpDelay_Divider"
        Me.pnlBumpDelay_Divider.Size = New System.Drawing.Size(5, 24)
        Me.pnlBumpDelay_Divider.TabIndex = 72
        '
        'lblBumpDelay
        '
        Me.lblBumpDelay.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblBumpDelay.Location = New System.Drawing.Point(0, 0)
        Me.lblBumpDelay.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblBumpDelay.Name = "lblBumpDelay"
        Me.lblBumpDelay.Size = New System.Drawing.Size(122, 24)
        Me.lblBumpDelay.TabIndex = 61
        Me.lblBumpDelay.Text = "Bump Delay"
        '
        'cboBumpDelayType
        '
        Me.cboBumpDelayType.Dock = System.Windows.Forms.DockStyle.Right
        Me.cboBumpDelayType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBumpDelayType.FormattingEnabled = True
        Me.cboBumpDelayType.Items.AddRange(New Object() {"Second", "Minutes"})
        Me.cboBumpDelayType.Location = New System.Drawing.Point(377, 0)
        Me.cboBumpDelayType.Name = "cboBumpDelayType"
        Me.cboBumpDelayType.Size = New System.Drawing.Size(78, 21)
        Me.cboBumpDelayType.TabIndex = 71
        '
        'lblCaption
        '
        Me.lblCaption.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCaption.Location = New System.Drawing.Point(10, 70)
        Me.lblCaption.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(455, 33)
        Me.lblCaption.TabIndex = 96
        Me.lblCaption.Text = "Bump {0} selected post"
        '
        'noti
        '
        Me.noti.Animation = True
        Me.noti.AnimationSpeed = 5
        Me.noti.AutoClose = 0
        Me.noti.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.noti.BackColor = System.Drawing.Color.Transparent
        Me.noti.ColorStyle = ctrl.noti.ColorStyleType.Orange
        Me.noti.Dock = System.Windows.Forms.DockStyle.Top
        Me.noti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noti.Icon = Nothing
        Me.noti.Location = New System.Drawing.Point(10, 10)
        Me.noti.Message = "Message"
        Me.noti.MinimumSize = New System.Drawing.Size(300, 0)
        Me.noti.Name = "noti"
        Me.noti.OpenHeight = 60
        Me.noti.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.noti.ShowClose = True
        Me.noti.Size = New System.Drawing.Size(455, 60)
        Me.noti.TabIndex = 100
        Me.noti.Title = "Title"
        Me.noti.Visible = False
        '
        'pnlButton
        '
        Me.pnlButton.Controls.Add(Me.btnCancel)
        Me.pnlButton.Controls.Add(Me.btnSave)
        Me.pnlButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButton.Location = New System.Drawing.Point(0, 258)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(475, 51)
        Me.pnlButton.TabIndex = 101
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnCancel.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnCancel.ColorStyle = ctrl.btn.ButtonStyle.Light
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Image = Nothing
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(376, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.ShowBottomBorder = False
        Me.btnCancel.ShowTopBorder = False
        Me.btnCancel.Size = New System.Drawing.Size(89, 32)
        Me.btnCancel.TabIndex = 38
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancel.TextPadding = 0
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(14, Byte), Integer))
        Me.btnSave.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnSave.ColorStyle = ctrl.btn.ButtonStyle.Green
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Image = Nothing
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(281, 8)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.ShowBottomBorder = False
        Me.btnSave.ShowTopBorder = False
        Me.btnSave.Size = New System.Drawing.Size(89, 32)
        Me.btnSave.TabIndex = 37
        Me.btnSave.Text = "Start"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSave.TextPadding = 0
        '
        'frmHistoryControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(477, 342)
        Me.ControlBox = False
        Me.Controls.Add(Me.frmBG)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHistoryControl"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.frmBG.WorkingArea.ResumeLayout(False)
        Me.frmBG.ResumeLayout(False)
        Me.pnlBody.ResumeLayout(False)
        Me.pnlBumpText.ResumeLayout(False)
        Me.pnlBumpText_Container.ResumeLayout(False)
        Me.pnlBumpText_Container.PerformLayout()
        Me.tabBump.ResumeLayout(False)
        Me.pnlBumpStyle.ResumeLayout(False)
        Me.pnlBumpDelay.ResumeLayout(False)
        CType(Me.numBumpDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButton.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents frmBG As ctrl.frm
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents cboBumpDelayType As System.Windows.Forms.ComboBox
    Friend WithEvents tabBump As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lblBumpText As System.Windows.Forms.Label
    Friend WithEvents lblBumpStyle As System.Windows.Forms.Label
    Friend WithEvents cboBumpStyle As System.Windows.Forms.ComboBox
    Friend WithEvents numBumpDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblBumpDelay As System.Windows.Forms.Label
    Friend WithEvents btnCancel As ctrl.btn
    Friend WithEvents btnSave As ctrl.btn
    Friend WithEvents pnlBumpStyle As System.Windows.Forms.Panel
    Friend WithEvents pnlBumpDelay As System.Windows.Forms.Panel
    Friend WithEvents pnlBumpDelay_Divider As System.Windows.Forms.Panel
    Friend WithEvents pnlBumpText As System.Windows.Forms.Panel
    Friend WithEvents pnlBumpText_Container As System.Windows.Forms.Panel
    Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents txtBump As System.Windows.Forms.TextBox
    Friend WithEvents btnDeleteBump As ctrl.btn
    Friend WithEvents btnAddBump As ctrl.btn
    Friend WithEvents noti As ctrl.noti
End Class
