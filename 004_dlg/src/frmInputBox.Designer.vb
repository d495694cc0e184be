<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInputBox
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
        Me.wbCaption = New System.Windows.Forms.WebBrowser()
        Me.pnlTitleButton = New System.Windows.Forms.Panel()
        Me.btnTitleBtnClose = New StyledButton()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CancelButton = New StyledButton()
        Me.SaveButton = New StyledButton()
        Me.link = New System.Windows.Forms.LinkLabel()
        Me.lblTitleCaptionText = New System.Windows.Forms.Label()
        Me.pnlTitle = New System.Windows.Forms.Panel()
        Me.pnlBorderBottom = New System.Windows.Forms.Panel()
        Me.pnlBorderTop = New System.Windows.Forms.Panel()
        Me.pnlBorderRight = New System.Windows.Forms.Panel()
        Me.pnlBorderLeft = New System.Windows.Forms.Panel()
        Me.lblCaption = New System.Windows.Forms.Label()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.cbo = New System.Windows.Forms.ComboBox()
        Me.num = New System.Windows.Forms.NumericUpDown()
        Me.txt = New System.Windows.Forms.TextBox()
        Me.dt = New System.Windows.Forms.DateTimePicker()
        Me.pnlTitleButton.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.pnlTitle.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        CType(Me.num, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'wbCaption
        '
        Me.wbCaption.Location = New System.Drawing.Point(11, 14)
        Me.wbCaption.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbCaption.Name = "wbCaption"
        Me.wbCaption.ScriptErrorsSuppressed = True
        Me.wbCaption.ScrollBarsEnabled = False
        Me.wbCaption.Size = New System.Drawing.Size(345, 32)
        Me.wbCaption.TabIndex = 0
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
        Me.btnTitleBtnClose.ButtonPadding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.btnTitleBtnClose.ColorStyle = StyledButton.ButtonStyle.Close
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
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.CancelButton)
        Me.FlowLayoutPanel1.Controls.Add(Me.SaveButton)
        Me.FlowLayoutPanel1.Controls.Add(Me.link)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(1, 111)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Padding = New System.Windows.Forms.Padding(4, 6, 4, 3)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(366, 51)
        Me.FlowLayoutPanel1.TabIndex = 12
        '
        'CancelButton
        '
        Me.CancelButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.CancelButton.ButtonPadding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.CancelButton.ColorStyle = StyledButton.ButtonStyle.Light
        Me.CancelButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CancelButton.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelButton.ForeColor = System.Drawing.Color.Black
        Me.CancelButton.Image = Nothing
        Me.CancelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CancelButton.Location = New System.Drawing.Point(266, 9)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.ShowBottomBorder = False
        Me.CancelButton.ShowTopBorder = False
        Me.CancelButton.Size = New System.Drawing.Size(89, 32)
        Me.CancelButton.TabIndex = 38
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CancelButton.TextPadding = 0
        '
        'SaveButton
        '
        Me.SaveButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.SaveButton.ButtonPadding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.SaveButton.ColorStyle = StyledButton.ButtonStyle.Primary
        Me.SaveButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SaveButton.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveButton.ForeColor = System.Drawing.Color.White
        Me.SaveButton.Image = Nothing
        Me.SaveButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SaveButton.Location = New System.Drawing.Point(171, 9)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.ShowBottomBorder = False
        Me.SaveButton.ShowTopBorder = False
        Me.SaveButton.Size = New System.Drawing.Size(89, 32)
        Me.SaveButton.TabIndex = 37
        Me.SaveButton.Text = "Save"
        Me.SaveButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SaveButton.TextPadding = 0
        '
        'link
        '
        Me.link.Dock = System.Windows.Forms.DockStyle.Fill
        Me.link.Location = New System.Drawing.Point(10, 6)
        Me.link.Name = "link"
        Me.link.Size = New System.Drawing.Size(155, 38)
        Me.link.TabIndex = 6
        Me.link.TabStop = True
        Me.link.Text = "link"
        Me.link.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.link.Visible = False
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
        Me.pnlBorderBottom.Location = New System.Drawing.Point(1, 162)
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
        Me.pnlBorderRight.Size = New System.Drawing.Size(1, 163)
        Me.pnlBorderRight.TabIndex = 8
        '
        'pnlBorderLeft
        '
        Me.pnlBorderLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlBorderLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlBorderLeft.Location = New System.Drawing.Point(0, 0)
        Me.pnlBorderLeft.Name = "pnlBorderLeft"
        Me.pnlBorderLeft.Size = New System.Drawing.Size(1, 163)
        Me.pnlBorderLeft.TabIndex = 7
        '
        'lblCaption
        '
        Me.lblCaption.AutoSize = True
        Me.lblCaption.Location = New System.Drawing.Point(11, 14)
        Me.lblCaption.MaximumSize = New System.Drawing.Size(345, 0)
        Me.lblCaption.MinimumSize = New System.Drawing.Size(345, 0)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(345, 13)
        Me.lblCaption.TabIndex = 3
        Me.lblCaption.Text = "Label1"
        '
        'pnlBody
        '
        Me.pnlBody.AutoSize = True
        Me.pnlBody.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlBody.Controls.Add(Me.lblCaption)
        Me.pnlBody.Controls.Add(Me.wbCaption)
        Me.pnlBody.Controls.Add(Me.cbo)
        Me.pnlBody.Controls.Add(Me.num)
        Me.pnlBody.Controls.Add(Me.txt)
        Me.pnlBody.Controls.Add(Me.dt)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(1, 32)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.pnlBody.Size = New System.Drawing.Size(366, 79)
        Me.pnlBody.TabIndex = 13
        '
        'cbo
        '
        Me.cbo.FormattingEnabled = True
        Me.cbo.Location = New System.Drawing.Point(11, 52)
        Me.cbo.Name = "cbo"
        Me.cbo.Size = New System.Drawing.Size(345, 21)
        Me.cbo.TabIndex = 6
        Me.cbo.Visible = False
        '
        'num
        '
        Me.num.Location = New System.Drawing.Point(11, 53)
        Me.num.Name = "num"
        Me.num.Size = New System.Drawing.Size(345, 22)
        Me.num.TabIndex = 5
        Me.num.Visible = False
        '
        'txt
        '
        Me.txt.Location = New System.Drawing.Point(11, 53)
        Me.txt.Multiline = True
        Me.txt.Name = "txt"
        Me.txt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt.Size = New System.Drawing.Size(345, 20)
        Me.txt.TabIndex = 4
        Me.txt.Visible = False
        '
        'dt
        '
        Me.dt.Location = New System.Drawing.Point(11, 52)
        Me.dt.Name = "dt"
        Me.dt.Size = New System.Drawing.Size(345, 22)
        Me.dt.TabIndex = 7
        Me.dt.Visible = False
        '
        'frmInputBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(368, 163)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.pnlTitle)
        Me.Controls.Add(Me.pnlBorderBottom)
        Me.Controls.Add(Me.pnlBorderTop)
        Me.Controls.Add(Me.pnlBorderRight)
        Me.Controls.Add(Me.pnlBorderLeft)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(368, 900)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(368, 163)
        Me.Name = "frmInputBox"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.pnlTitleButton.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.pnlTitle.ResumeLayout(False)
        Me.pnlTitle.PerformLayout()
        Me.pnlBody.ResumeLayout(False)
        Me.pnlBody.PerformLayout()
        CType(Me.num, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents wbCaption As System.Windows.Forms.WebBrowser
    Friend WithEvents pnlTitleButton As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblTitleCaptionText As System.Windows.Forms.Label
    Friend WithEvents pnlTitle As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderBottom As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderTop As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderRight As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderLeft As System.Windows.Forms.Panel
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents txt As System.Windows.Forms.TextBox
    Friend WithEvents dt As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbo As System.Windows.Forms.ComboBox
    Friend WithEvents num As System.Windows.Forms.NumericUpDown
    Friend WithEvents link As System.Windows.Forms.LinkLabel
    Friend Shadows WithEvents CancelButton As StyledButton
    Friend WithEvents SaveButton As StyledButton
    Friend WithEvents btnTitleBtnClose As StyledButton
End Class
