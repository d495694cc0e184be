Namespace Global.ctrl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.pnlBorderBottom = New System.Windows.Forms.Panel
        Me.pnlBorderTop = New System.Windows.Forms.Panel
        Me.pnlBorderRight = New System.Windows.Forms.Panel
        Me.lblTitleCaptionText = New System.Windows.Forms.Label
        Me.btnTitleBtnClose = New btn
        Me.pnlTitleButton = New System.Windows.Forms.Panel
        Me.pnlBorderLeft = New System.Windows.Forms.Panel
        Me.pnlTitle = New System.Windows.Forms.Panel
        Me.pnlContainer = New System.Windows.Forms.Panel
        Me.pnlTitleButton.SuspendLayout()
        Me.pnlTitle.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBorderBottom
        '
        Me.pnlBorderBottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlBorderBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBorderBottom.Location = New System.Drawing.Point(1, 146)
        Me.pnlBorderBottom.Name = "pnlBorderBottom"
        Me.pnlBorderBottom.Size = New System.Drawing.Size(286, 1)
        Me.pnlBorderBottom.TabIndex = 25
        '
        'pnlBorderTop
        '
        Me.pnlBorderTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlBorderTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBorderTop.Location = New System.Drawing.Point(1, 31)
        Me.pnlBorderTop.Name = "pnlBorderTop"
        Me.pnlBorderTop.Size = New System.Drawing.Size(286, 1)
        Me.pnlBorderTop.TabIndex = 24
        '
        'pnlBorderRight
        '
        Me.pnlBorderRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlBorderRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlBorderRight.Location = New System.Drawing.Point(287, 31)
        Me.pnlBorderRight.Name = "pnlBorderRight"
        Me.pnlBorderRight.Size = New System.Drawing.Size(1, 116)
        Me.pnlBorderRight.TabIndex = 23
        '
        'lblTitleCaptionText
        '
        Me.lblTitleCaptionText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitleCaptionText.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitleCaptionText.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitleCaptionText.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitleCaptionText.Location = New System.Drawing.Point(0, 0)
        Me.lblTitleCaptionText.Name = "lblTitleCaptionText"
        Me.lblTitleCaptionText.Size = New System.Drawing.Size(288, 31)
        Me.lblTitleCaptionText.TabIndex = 8
        Me.lblTitleCaptionText.Text = "AutoPost"
        Me.lblTitleCaptionText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnTitleBtnClose
        '
        Me.btnTitleBtnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.btnTitleBtnClose.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnTitleBtnClose.ColorStyle = btn.ButtonStyle.Red
        Me.btnTitleBtnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTitleBtnClose.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTitleBtnClose.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTitleBtnClose.ForeColor = System.Drawing.Color.White
        Me.btnTitleBtnClose.Image = Global.NotificationControls.My.Resources.Resources.close_gray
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
        'pnlTitleButton
        '
        Me.pnlTitleButton.AutoSize = True
        Me.pnlTitleButton.Controls.Add(Me.btnTitleBtnClose)
        Me.pnlTitleButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlTitleButton.Location = New System.Drawing.Point(243, 0)
        Me.pnlTitleButton.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTitleButton.Name = "pnlTitleButton"
        Me.pnlTitleButton.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.pnlTitleButton.Size = New System.Drawing.Size(45, 31)
        Me.pnlTitleButton.TabIndex = 5
        '
        'pnlBorderLeft
        '
        Me.pnlBorderLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlBorderLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlBorderLeft.Location = New System.Drawing.Point(0, 31)
        Me.pnlBorderLeft.Name = "pnlBorderLeft"
        Me.pnlBorderLeft.Size = New System.Drawing.Size(1, 116)
        Me.pnlBorderLeft.TabIndex = 22
        '
        'pnlTitle
        '
        Me.pnlTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.pnlTitle.Controls.Add(Me.pnlTitleButton)
        Me.pnlTitle.Controls.Add(Me.lblTitleCaptionText)
        Me.pnlTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTitle.Location = New System.Drawing.Point(0, 0)
        Me.pnlTitle.Name = "pnlTitle"
        Me.pnlTitle.Size = New System.Drawing.Size(288, 31)
        Me.pnlTitle.TabIndex = 26
        '
        'pnlContainer
        '
        Me.pnlContainer.AutoSize = True
        Me.pnlContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContainer.Location = New System.Drawing.Point(1, 32)
        Me.pnlContainer.Name = "pnlContainer"
        Me.pnlContainer.Size = New System.Drawing.Size(286, 114)
        Me.pnlContainer.TabIndex = 27
        '
        'TitledPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.Controls.Add(Me.pnlContainer)
        Me.Controls.Add(Me.pnlBorderBottom)
        Me.Controls.Add(Me.pnlBorderTop)
        Me.Controls.Add(Me.pnlBorderRight)
        Me.Controls.Add(Me.pnlBorderLeft)
        Me.Controls.Add(Me.pnlTitle)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "TitledPanel"
        Me.Size = New System.Drawing.Size(288, 147)
        Me.pnlTitleButton.ResumeLayout(False)
        Me.pnlTitle.ResumeLayout(False)
        Me.pnlTitle.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlBorderBottom As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderTop As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderRight As System.Windows.Forms.Panel
    Friend WithEvents lblTitleCaptionText As System.Windows.Forms.Label
    Friend WithEvents btnTitleBtnClose As btn
    Friend WithEvents pnlTitleButton As System.Windows.Forms.Panel
    Friend WithEvents pnlBorderLeft As System.Windows.Forms.Panel
    Friend WithEvents pnlTitle As System.Windows.Forms.Panel
    Friend WithEvents pnlContainer As System.Windows.Forms.Panel

End Class
End Namespace
