<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMsgBox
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
        Me.pnlBorderLeft = New System.Windows.Forms.Panel
        Me.pnlBorderRight = New System.Windows.Forms.Panel
        Me.pnlBorderTop = New System.Windows.Forms.Panel
        Me.pnlBorderBottom = New System.Windows.Forms.Panel
        Me.pnlTitle = New System.Windows.Forms.Panel
        Me.pnlTitleButton = New System.Windows.Forms.Panel
        Me.btnTitleBtnClose = New StyledButton
        Me.lblTitleCaptionText = New System.Windows.Forms.Label
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.TertiaryButton = New StyledButton
        Me.SecondaryButton = New StyledButton
        Me.PrimaryButton = New StyledButton
        Me.pnlBody = New System.Windows.Forms.Panel
        Me.chk = New System.Windows.Forms.CheckBox
        Me.pnlIcon = New System.Windows.Forms.Panel
        Me.lblCaption = New System.Windows.Forms.Label
        Me.wbCaption = New System.Windows.Forms.WebBrowser
        Me.pnlTitle.SuspendLayout()
        Me.pnlTitleButton.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBorderLeft
        '
        Me.pnlBorderLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlBorderLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlBorderLeft.Location = New System.Drawing.Point(0, 0)
        Me.pnlBorderLeft.Name = "pnlBorderLeft"
        Me.pnlBorderLeft.Size = New System.Drawing.Size(1, 164)
        Me.pnlBorderLeft.TabIndex = 0
        '
        'pnlBorderRight
        '
        Me.pnlBorderRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlBorderRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlBorderRight.Location = New System.Drawing.Point(367, 0)
        Me.pnlBorderRight.Name = "pnlBorderRight"
        Me.pnlBorderRight.Size = New System.Drawing.Size(1, 164)
        Me.pnlBorderRight.TabIndex = 1
        '
        'pnlBorderTop
        '
        Me.pnlBorderTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlBorderTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBorderTop.Location = New System.Drawing.Point(1, 0)
        Me.pnlBorderTop.Name = "pnlBorderTop"
        Me.pnlBorderTop.Size = New System.Drawing.Size(366, 1)
        Me.pnlBorderTop.TabIndex = 2
        '
        'pnlBorderBottom
        '
        Me.pnlBorderBottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlBorderBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBorderBottom.Location = New System.Drawing.Point(1, 163)
        Me.pnlBorderBottom.Name = "pnlBorderBottom"
        Me.pnlBorderBottom.Size = New System.Drawing.Size(366, 1)
        Me.pnlBorderBottom.TabIndex = 3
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
        Me.pnlTitle.TabIndex = 4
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
        Me.btnTitleBtnClose.ColorStyle = StyledButton.ButtonStyle.Red
        Me.btnTitleBtnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTitleBtnClose.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTitleBtnClose.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTitleBtnClose.ForeColor = System.Drawing.Color.White
        Me.btnTitleBtnClose.Image = My.Resources.Resources.close_gray
        Me.btnTitleBtnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnTitleBtnClose.Location = New System.Drawing.Point(0, 0)
        Me.btnTitleBtnClose.Name = "btnTitleBtnClose"
        Me.btnTitleBtnClose.ShowBottomBorder = False
        Me.btnTitleBtnClose.ShowTopBorder = False
        Me.btnTitleBtnClose.Size = New System.Drawing.Size(35, 31)
        Me.btnTitleBtnClose.TabIndex = 2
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
        Me.lblTitleCaptionText.Text = "AutoPost"
        Me.lblTitleCaptionText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.TertiaryButton)
        Me.FlowLayoutPanel1.Controls.Add(Me.SecondaryButton)
        Me.FlowLayoutPanel1.Controls.Add(Me.PrimaryButton)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(1, 112)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Padding = New System.Windows.Forms.Padding(4, 6, 4, 3)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(366, 51)
        Me.FlowLayoutPanel1.TabIndex = 5
        '
        'TertiaryButton
        '
        Me.TertiaryButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.TertiaryButton.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.TertiaryButton.ColorStyle = StyledButton.ButtonStyle.Gray
        Me.TertiaryButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TertiaryButton.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TertiaryButton.ForeColor = System.Drawing.Color.Black
        Me.TertiaryButton.Image = Nothing
        Me.TertiaryButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TertiaryButton.Location = New System.Drawing.Point(266, 9)
        Me.TertiaryButton.Name = "TertiaryButton"
        Me.TertiaryButton.ShowBottomBorder = False
        Me.TertiaryButton.ShowTopBorder = False
        Me.TertiaryButton.Size = New System.Drawing.Size(89, 32)
        Me.TertiaryButton.TabIndex = 39
        Me.TertiaryButton.Text = "Cancel"
        Me.TertiaryButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TertiaryButton.TextPadding = 0
        '
        'SecondaryButton
        '
        Me.SecondaryButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.SecondaryButton.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.SecondaryButton.ColorStyle = StyledButton.ButtonStyle.Gray
        Me.SecondaryButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SecondaryButton.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondaryButton.ForeColor = System.Drawing.Color.Black
        Me.SecondaryButton.Image = Nothing
        Me.SecondaryButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SecondaryButton.Location = New System.Drawing.Point(171, 9)
        Me.SecondaryButton.Name = "SecondaryButton"
        Me.SecondaryButton.ShowBottomBorder = False
        Me.SecondaryButton.ShowTopBorder = False
        Me.SecondaryButton.Size = New System.Drawing.Size(89, 32)
        Me.SecondaryButton.TabIndex = 38
        Me.SecondaryButton.Text = "Cancel"
        Me.SecondaryButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SecondaryButton.TextPadding = 0
        '
        'PrimaryButton
        '
        Me.PrimaryButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PrimaryButton.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.PrimaryButton.ColorStyle = StyledButton.ButtonStyle.Blue
        Me.PrimaryButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PrimaryButton.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrimaryButton.ForeColor = System.Drawing.Color.White
        Me.PrimaryButton.Image = Nothing
        Me.PrimaryButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PrimaryButton.Location = New System.Drawing.Point(76, 9)
        Me.PrimaryButton.Name = "PrimaryButton"
        Me.PrimaryButton.ShowBottomBorder = False
        Me.PrimaryButton.ShowTopBorder = False
        Me.PrimaryButton.Size = New System.Drawing.Size(89, 32)
        Me.PrimaryButton.TabIndex = 37
        Me.PrimaryButton.Text = "Save"
        Me.PrimaryButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PrimaryButton.TextPadding = 0
        '
        'pnlBody
        '
        Me.pnlBody.AutoSize = True
        Me.pnlBody.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlBody.Controls.Add(Me.chk)
        Me.pnlBody.Controls.Add(Me.pnlIcon)
        Me.pnlBody.Controls.Add(Me.lblCaption)
        Me.pnlBody.Controls.Add(Me.wbCaption)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(1, 32)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.pnlBody.Size = New System.Drawing.Size(366, 80)
        Me.pnlBody.TabIndex = 6
        '
        'chk
        '
        Me.chk.AutoSize = True
        Me.chk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chk.Location = New System.Drawing.Point(69, 57)
        Me.chk.Name = "chk"
        Me.chk.Size = New System.Drawing.Size(127, 17)
        Me.chk.TabIndex = 2
        Me.chk.Text = "Show this next time"
        Me.chk.UseVisualStyleBackColor = True
        '
        'pnlIcon
        '
        Me.pnlIcon.BackgroundImage = My.Resources.Resources.msg_x_32
        Me.pnlIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlIcon.Location = New System.Drawing.Point(4, 6)
        Me.pnlIcon.Name = "pnlIcon"
        Me.pnlIcon.Size = New System.Drawing.Size(58, 54)
        Me.pnlIcon.TabIndex = 1
        '
        'lblCaption
        '
        Me.lblCaption.AutoSize = True
        Me.lblCaption.Location = New System.Drawing.Point(66, 19)
        Me.lblCaption.MaximumSize = New System.Drawing.Size(287, 0)
        Me.lblCaption.MinimumSize = New System.Drawing.Size(287, 0)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(287, 13)
        Me.lblCaption.TabIndex = 3
        Me.lblCaption.Text = "Label1"
        '
        'wbCaption
        '
        Me.wbCaption.Location = New System.Drawing.Point(66, 19)
        Me.wbCaption.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbCaption.Name = "wbCaption"
        Me.wbCaption.ScriptErrorsSuppressed = True
        Me.wbCaption.ScrollBarsEnabled = False
        Me.wbCaption.Size = New System.Drawing.Size(287, 20)
        Me.wbCaption.TabIndex = 0
        '
        'frmMsgBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(368, 164)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.pnlTitle)
        Me.Controls.Add(Me.pnlBorderBottom)
        Me.Controls.Add(Me.pnlBorderTop)
        Me.Controls.Add(Me.pnlBorderRight)
        Me.Controls.Add(Me.pnlBorderLeft)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(368, 900)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(368, 164)
        Me.Name = "frmMsgBox"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.pnlTitle.ResumeLayout(False)
        Me.pnlTitle.PerformLayout()
        Me.pnlTitleButton.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.pnlBody.ResumeLayout(False)
        Me.pnlBody.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlBorderLeft As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderRight As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderTop As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderBottom As System.Windows.Forms.Panel
    Friend WithEvents pnlTitle As System.Windows.Forms.Panel
    Friend WithEvents pnlTitleButton As System.Windows.Forms.Panel
    Friend WithEvents lblTitleCaptionText As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents pnlIcon As System.Windows.Forms.Panel
    Friend WithEvents wbCaption As System.Windows.Forms.WebBrowser
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents chk As System.Windows.Forms.CheckBox
    Friend WithEvents TertiaryButton As StyledButton
    Friend WithEvents SecondaryButton As StyledButton
    Friend WithEvents PrimaryButton As StyledButton
    Friend WithEvents btnTitleBtnClose As StyledButton
End Class
