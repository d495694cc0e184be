<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddTarget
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
        Me.pnlTitleButton = New System.Windows.Forms.Panel()
        Me.btnTitleBtnClose = New ctrl.btn()
        Me.lblTitleCaptionText = New System.Windows.Forms.Label()
        Me.pnlTitle = New System.Windows.Forms.Panel()
        Me.pnlBorderBottom = New System.Windows.Forms.Panel()
        Me.pnlBorderTop = New System.Windows.Forms.Panel()
        Me.pnlBorderRight = New System.Windows.Forms.Panel()
        Me.pnlBorderLeft = New System.Windows.Forms.Panel()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.pnlEditor = New System.Windows.Forms.Panel()
        Me.cboType = New System.Windows.Forms.ComboBox()
        Me.lblType = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.lblID = New System.Windows.Forms.Label()
        Me.noti = New ctrl.noti()
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.btnCancel = New ctrl.btn()
        Me.btnSave = New ctrl.btn()
        Me.linkImport = New System.Windows.Forms.LinkLabel()
        Me.pnlTitleButton.SuspendLayout()
        Me.pnlTitle.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.pnlEditor.SuspendLayout()
        Me.pnlButton.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTitleButton
        '
        Me.pnlTitleButton.AutoSize = True
        Me.pnlTitleButton.Controls.Add(Me.btnTitleBtnClose)
        Me.pnlTitleButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlTitleButton.Location = New System.Drawing.Point(321, 0)
        Me.pnlTitleButton.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTitleButton.Name = "pnlTitleButton"
        Me.pnlTitleButton.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.pnlTitleButton.Size = New System.Drawing.Size(45, 31)
        Me.pnlTitleButton.TabIndex = 5
        '
        'btnTitleBtnClose
        '
        Me.btnTitleBtnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnTitleBtnClose.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnTitleBtnClose.ColorStyle = ctrl.btn.ButtonStyle.red
        Me.btnTitleBtnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTitleBtnClose.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTitleBtnClose.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTitleBtnClose.ForeColor = System.Drawing.Color.White
        Me.btnTitleBtnClose.Image = My.Resources.close_gray
        Me.btnTitleBtnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnTitleBtnClose.Location = New System.Drawing.Point(0, 0)
        Me.btnTitleBtnClose.Name = "btnTitleBtnClose"
        Me.btnTitleBtnClose.ShowBottomBorder = False
        Me.btnTitleBtnClose.ShowTopBorder = False
        Me.btnTitleBtnClose.Size = New System.Drawing.Size(35, 31)
        Me.btnTitleBtnClose.TabIndex = 1
        Me.btnTitleBtnClose.Text = Nothing
        Me.btnTitleBtnClose.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTitleBtnClose.TextPadding = 8
        '
        'lblTitleCaptionText
        '
        Me.lblTitleCaptionText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitleCaptionText.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitleCaptionText.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitleCaptionText.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitleCaptionText.Location = New System.Drawing.Point(0, 0)
        Me.lblTitleCaptionText.Name = "lblTitleCaptionText"
        Me.lblTitleCaptionText.Size = New System.Drawing.Size(366, 31)
        Me.lblTitleCaptionText.TabIndex = 8
        Me.lblTitleCaptionText.Text = "Add Target"
        Me.lblTitleCaptionText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlTitle
        '
        Me.pnlTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlTitle.Controls.Add(Me.pnlTitleButton)
        Me.pnlTitle.Controls.Add(Me.lblTitleCaptionText)
        Me.pnlTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTitle.Location = New System.Drawing.Point(1, 1)
        Me.pnlTitle.Name = "pnlTitle"
        Me.pnlTitle.Size = New System.Drawing.Size(366, 31)
        Me.pnlTitle.TabIndex = 11
        '
        'pnlBorderBottom
        '
        Me.pnlBorderBottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlBorderBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBorderBottom.Location = New System.Drawing.Point(1, 165)
        Me.pnlBorderBottom.Name = "pnlBorderBottom"
        Me.pnlBorderBottom.Size = New System.Drawing.Size(366, 1)
        Me.pnlBorderBottom.TabIndex = 10
        '
        'pnlBorderTop
        '
        Me.pnlBorderTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlBorderTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBorderTop.Location = New System.Drawing.Point(1, 0)
        Me.pnlBorderTop.Name = "pnlBorderTop"
        Me.pnlBorderTop.Size = New System.Drawing.Size(366, 1)
        Me.pnlBorderTop.TabIndex = 9
        '
        'pnlBorderRight
        '
        Me.pnlBorderRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlBorderRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlBorderRight.Location = New System.Drawing.Point(367, 0)
        Me.pnlBorderRight.Name = "pnlBorderRight"
        Me.pnlBorderRight.Size = New System.Drawing.Size(1, 166)
        Me.pnlBorderRight.TabIndex = 8
        '
        'pnlBorderLeft
        '
        Me.pnlBorderLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlBorderLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlBorderLeft.Location = New System.Drawing.Point(0, 0)
        Me.pnlBorderLeft.Name = "pnlBorderLeft"
        Me.pnlBorderLeft.Size = New System.Drawing.Size(1, 166)
        Me.pnlBorderLeft.TabIndex = 7
        '
        'pnlBody
        '
        Me.pnlBody.AutoSize = True
        Me.pnlBody.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlBody.Controls.Add(Me.pnlEditor)
        Me.pnlBody.Controls.Add(Me.noti)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(1, 32)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlBody.Size = New System.Drawing.Size(366, 82)
        Me.pnlBody.TabIndex = 13
        '
        'pnlEditor
        '
        Me.pnlEditor.AutoSize = True
        Me.pnlEditor.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlEditor.Controls.Add(Me.cboType)
        Me.pnlEditor.Controls.Add(Me.lblType)
        Me.pnlEditor.Controls.Add(Me.txtTitle)
        Me.pnlEditor.Controls.Add(Me.lblTitle)
        Me.pnlEditor.Controls.Add(Me.txtID)
        Me.pnlEditor.Controls.Add(Me.lblID)
        Me.pnlEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlEditor.Location = New System.Drawing.Point(10, 70)
        Me.pnlEditor.MinimumSize = New System.Drawing.Size(346, 73)
        Me.pnlEditor.Name = "pnlEditor"
        Me.pnlEditor.Size = New System.Drawing.Size(346, 73)
        Me.pnlEditor.TabIndex = 36
        '
        'cboType
        '
        Me.cboType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.FormattingEnabled = True
        Me.cboType.Items.AddRange(New Object() {"Own wall", "Page", "Group"})
        Me.cboType.Location = New System.Drawing.Point(110, 52)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(236, 21)
        Me.cboType.TabIndex = 41
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.Location = New System.Drawing.Point(3, 55)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(30, 13)
        Me.lblType.TabIndex = 40
        Me.lblType.Text = "Type"
        '
        'txtTitle
        '
        Me.txtTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTitle.Location = New System.Drawing.Point(110, 26)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(236, 22)
        Me.txtTitle.TabIndex = 39
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Location = New System.Drawing.Point(3, 29)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(28, 13)
        Me.lblTitle.TabIndex = 38
        Me.lblTitle.Text = "Title"
        '
        'txtID
        '
        Me.txtID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtID.Location = New System.Drawing.Point(110, 0)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(236, 22)
        Me.txtID.TabIndex = 37
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.Location = New System.Drawing.Point(3, 3)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(18, 13)
        Me.lblID.TabIndex = 36
        Me.lblID.Text = "ID"
        '
        'noti
        '
        Me.noti.Animation = True
        Me.noti.AnimationSpeed = 5
        Me.noti.AutoClose = 0
        Me.noti.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.noti.BackColor = System.Drawing.Color.Transparent
        Me.noti.ColorStyle = ctrl.noti.ColorStyleType.Gray
        Me.noti.Dock = System.Windows.Forms.DockStyle.Top
        Me.noti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noti.Icon = Nothing
        Me.noti.Location = New System.Drawing.Point(10, 10)
        Me.noti.Message = "Message"
        Me.noti.MinimumSize = New System.Drawing.Size(300, 0)
        Me.noti.Name = "noti"
        Me.noti.OpenHeight = 60
        Me.noti.Padding = New System.Windows.Forms.Padding(0, 0, 0, 7)
        Me.noti.ShowClose = True
        Me.noti.Size = New System.Drawing.Size(346, 60)
        Me.noti.TabIndex = 38
        Me.noti.Title = "Title"
        Me.noti.Visible = False
        '
        'pnlButton
        '
        Me.pnlButton.Controls.Add(Me.btnCancel)
        Me.pnlButton.Controls.Add(Me.btnSave)
        Me.pnlButton.Controls.Add(Me.linkImport)
        Me.pnlButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButton.Location = New System.Drawing.Point(1, 114)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(366, 51)
        Me.pnlButton.TabIndex = 14
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnCancel.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnCancel.ColorStyle = ctrl.btn.ButtonStyle.white
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Image = Nothing
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(266, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.ShowBottomBorder = False
        Me.btnCancel.ShowTopBorder = False
        Me.btnCancel.Size = New System.Drawing.Size(89, 32)
        Me.btnCancel.TabIndex = 36
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancel.TextPadding = 0
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnSave.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnSave.ColorStyle = ctrl.btn.ButtonStyle.blue
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Image = Nothing
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(171, 8)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.ShowBottomBorder = False
        Me.btnSave.ShowTopBorder = False
        Me.btnSave.Size = New System.Drawing.Size(89, 32)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "Save"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSave.TextPadding = 0
        '
        'linkImport
        '
        Me.linkImport.AutoSize = True
        Me.linkImport.Location = New System.Drawing.Point(11, 19)
        Me.linkImport.Name = "linkImport"
        Me.linkImport.Size = New System.Drawing.Size(76, 13)
        Me.linkImport.TabIndex = 6
        Me.linkImport.TabStop = True
        Me.linkImport.Text = "Import Target"
        '
        'frmAddTarget
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(368, 166)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.pnlButton)
        Me.Controls.Add(Me.pnlTitle)
        Me.Controls.Add(Me.pnlBorderBottom)
        Me.Controls.Add(Me.pnlBorderTop)
        Me.Controls.Add(Me.pnlBorderRight)
        Me.Controls.Add(Me.pnlBorderLeft)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddTarget"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.pnlTitleButton.ResumeLayout(False)
        Me.pnlTitle.ResumeLayout(False)
        Me.pnlTitle.PerformLayout()
        Me.pnlBody.ResumeLayout(False)
        Me.pnlBody.PerformLayout()
        Me.pnlEditor.ResumeLayout(False)
        Me.pnlEditor.PerformLayout()
        Me.pnlButton.ResumeLayout(False)
        Me.pnlButton.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlTitleButton As System.Windows.Forms.Panel
    Friend WithEvents lblTitleCaptionText As System.Windows.Forms.Label
    Friend WithEvents pnlTitle As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderBottom As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderTop As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderRight As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderLeft As System.Windows.Forms.Panel
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents linkImport As System.Windows.Forms.LinkLabel
    Friend WithEvents btnSave As ctrl.btn
    Friend WithEvents btnCancel As ctrl.btn
    Friend WithEvents btnTitleBtnClose As ctrl.btn
    Friend WithEvents pnlEditor As System.Windows.Forms.Panel
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents noti As ctrl.noti
End Class
