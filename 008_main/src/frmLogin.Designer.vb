<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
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
        Me.pnlBorderBottom = New System.Windows.Forms.Panel()
        Me.pnlBorderTop = New System.Windows.Forms.Panel()
        Me.pnlBorderRight = New System.Windows.Forms.Panel()
        Me.pnlBorderLeft = New System.Windows.Forms.Panel()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.pnlEditor = New System.Windows.Forms.Panel()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.cboEmail = New System.Windows.Forms.ComboBox()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.noti = New ctrl.noti()
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.btnCancel = New ctrl.btn()
        Me.btnLogin = New ctrl.btn()
        Me.pnlBody.SuspendLayout()
        Me.pnlEditor.SuspendLayout()
        Me.pnlButton.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBorderBottom
        '
        Me.pnlBorderBottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlBorderBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBorderBottom.Location = New System.Drawing.Point(1, 134)
        Me.pnlBorderBottom.Name = "pnlBorderBottom"
        Me.pnlBorderBottom.Size = New System.Drawing.Size(298, 1)
        Me.pnlBorderBottom.TabIndex = 10
        '
        'pnlBorderTop
        '
        Me.pnlBorderTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlBorderTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBorderTop.Location = New System.Drawing.Point(1, 0)
        Me.pnlBorderTop.Name = "pnlBorderTop"
        Me.pnlBorderTop.Size = New System.Drawing.Size(298, 1)
        Me.pnlBorderTop.TabIndex = 9
        '
        'pnlBorderRight
        '
        Me.pnlBorderRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlBorderRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlBorderRight.Location = New System.Drawing.Point(299, 0)
        Me.pnlBorderRight.Name = "pnlBorderRight"
        Me.pnlBorderRight.Size = New System.Drawing.Size(1, 135)
        Me.pnlBorderRight.TabIndex = 8
        '
        'pnlBorderLeft
        '
        Me.pnlBorderLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlBorderLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlBorderLeft.Location = New System.Drawing.Point(0, 0)
        Me.pnlBorderLeft.Name = "pnlBorderLeft"
        Me.pnlBorderLeft.Size = New System.Drawing.Size(1, 135)
        Me.pnlBorderLeft.TabIndex = 7
        '
        'pnlBody
        '
        Me.pnlBody.AutoSize = True
        Me.pnlBody.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlBody.Controls.Add(Me.pnlEditor)
        Me.pnlBody.Controls.Add(Me.noti)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(1, 1)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlBody.Size = New System.Drawing.Size(298, 82)
        Me.pnlBody.TabIndex = 13
        '
        'pnlEditor
        '
        Me.pnlEditor.AutoSize = True
        Me.pnlEditor.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlEditor.Controls.Add(Me.txtPassword)
        Me.pnlEditor.Controls.Add(Me.lblPassword)
        Me.pnlEditor.Controls.Add(Me.cboEmail)
        Me.pnlEditor.Controls.Add(Me.lblEmail)
        Me.pnlEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlEditor.Location = New System.Drawing.Point(10, 10)
        Me.pnlEditor.MinimumSize = New System.Drawing.Size(278, 48)
        Me.pnlEditor.Name = "pnlEditor"
        Me.pnlEditor.Size = New System.Drawing.Size(278, 62)
        Me.pnlEditor.TabIndex = 36
        '
        'txtPassword
        '
        Me.txtPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPassword.Location = New System.Drawing.Point(70, 26)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(208, 22)
        Me.txtPassword.TabIndex = 39
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(3, 29)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(56, 13)
        Me.lblPassword.TabIndex = 38
        Me.lblPassword.Text = "Password"
        '
        'cboEmail
        '
        Me.cboEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboEmail.FormattingEnabled = True
        Me.cboEmail.Location = New System.Drawing.Point(70, 0)
        Me.cboEmail.Name = "cboEmail"
        Me.cboEmail.Size = New System.Drawing.Size(208, 21)
        Me.cboEmail.TabIndex = 37
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(3, 3)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(34, 13)
        Me.lblEmail.TabIndex = 36
        Me.lblEmail.Text = "Email"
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
        Me.noti.MinimumSize = New System.Drawing.Size(278, 0)
        Me.noti.Name = "noti"
        Me.noti.OpenHeight = 60
        Me.noti.Padding = New System.Windows.Forms.Padding(0, 0, 0, 7)
        Me.noti.ShowClose = True
        Me.noti.Size = New System.Drawing.Size(278, 60)
        Me.noti.TabIndex = 38
        Me.noti.Title = "Title"
        Me.noti.Visible = False
        '
        'pnlButton
        '
        Me.pnlButton.Controls.Add(Me.btnCancel)
        Me.pnlButton.Controls.Add(Me.btnLogin)
        Me.pnlButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButton.Location = New System.Drawing.Point(1, 83)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(298, 51)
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
        Me.btnCancel.Location = New System.Drawing.Point(198, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.ShowBottomBorder = False
        Me.btnCancel.ShowTopBorder = False
        Me.btnCancel.Size = New System.Drawing.Size(89, 32)
        Me.btnCancel.TabIndex = 41
        Me.btnCancel.Text = "Close"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancel.TextPadding = 0
        '
        'btnLogin
        '
        Me.btnLogin.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnLogin.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnLogin.ColorStyle = ctrl.btn.ButtonStyle.blue
        Me.btnLogin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLogin.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLogin.ForeColor = System.Drawing.Color.White
        Me.btnLogin.Image = Nothing
        Me.btnLogin.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLogin.Location = New System.Drawing.Point(103, 8)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.ShowBottomBorder = False
        Me.btnLogin.ShowTopBorder = False
        Me.btnLogin.Size = New System.Drawing.Size(89, 32)
        Me.btnLogin.TabIndex = 40
        Me.btnLogin.Text = "Login"
        Me.btnLogin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnLogin.TextPadding = 0
        '
        'frmLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(300, 135)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.pnlButton)
        Me.Controls.Add(Me.pnlBorderBottom)
        Me.Controls.Add(Me.pnlBorderTop)
        Me.Controls.Add(Me.pnlBorderRight)
        Me.Controls.Add(Me.pnlBorderLeft)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogin"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.pnlBody.ResumeLayout(False)
        Me.pnlBody.PerformLayout()
        Me.pnlEditor.ResumeLayout(False)
        Me.pnlEditor.PerformLayout()
        Me.pnlButton.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlBorderBottom As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderTop As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderRight As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderLeft As System.Windows.Forms.Panel
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents pnlEditor As System.Windows.Forms.Panel
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents cboEmail As System.Windows.Forms.ComboBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents noti As ctrl.noti
    Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As ctrl.btn
    Friend WithEvents btnLogin As ctrl.btn
End Class
