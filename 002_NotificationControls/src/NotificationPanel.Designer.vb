Namespace Global.ctrl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class noti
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
        Me.pnl_noti_border = New System.Windows.Forms.Panel()
        Me.pnl_noti_body = New System.Windows.Forms.Panel()
        Me.pnl_noti_close = New System.Windows.Forms.Button()
        Me.pnl_noti_message = New System.Windows.Forms.Label()
        Me.pnl_noti_title = New System.Windows.Forms.Label()
        Me.pnl_noti_icon = New System.Windows.Forms.Panel()
        Me.pnl_noti_border.SuspendLayout()
        Me.pnl_noti_body.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_noti_border
        '
        Me.pnl_noti_border.AutoSize = True
        Me.pnl_noti_border.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnl_noti_border.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnl_noti_border.Controls.Add(Me.pnl_noti_body)
        Me.pnl_noti_border.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_noti_border.Location = New System.Drawing.Point(0, 0)
        Me.pnl_noti_border.Name = "pnl_noti_border"
        Me.pnl_noti_border.Padding = New System.Windows.Forms.Padding(1)
        Me.pnl_noti_border.Size = New System.Drawing.Size(300, 60)
        Me.pnl_noti_border.TabIndex = 1
        '
        'pnl_noti_body
        '
        Me.pnl_noti_body.AutoSize = True
        Me.pnl_noti_body.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnl_noti_body.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.pnl_noti_body.Controls.Add(Me.pnl_noti_close)
        Me.pnl_noti_body.Controls.Add(Me.pnl_noti_message)
        Me.pnl_noti_body.Controls.Add(Me.pnl_noti_title)
        Me.pnl_noti_body.Controls.Add(Me.pnl_noti_icon)
        Me.pnl_noti_body.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_noti_body.Location = New System.Drawing.Point(1, 1)
        Me.pnl_noti_body.MinimumSize = New System.Drawing.Size(0, 25)
        Me.pnl_noti_body.Name = "pnl_noti_body"
        Me.pnl_noti_body.Padding = New System.Windows.Forms.Padding(7)
        Me.pnl_noti_body.Size = New System.Drawing.Size(298, 58)
        Me.pnl_noti_body.TabIndex = 1
        '
        'pnl_noti_close
        '
        Me.pnl_noti_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_noti_close.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnl_noti_close.FlatAppearance.BorderSize = 0
        Me.pnl_noti_close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pnl_noti_close.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnl_noti_close.Location = New System.Drawing.Point(247, 2)
        Me.pnl_noti_close.Name = "pnl_noti_close"
        Me.pnl_noti_close.Size = New System.Drawing.Size(48, 21)
        Me.pnl_noti_close.TabIndex = 3
        Me.pnl_noti_close.Text = "close"
        Me.pnl_noti_close.UseVisualStyleBackColor = True
        '
        'pnl_noti_message
        '
        Me.pnl_noti_message.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_noti_message.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.pnl_noti_message.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.pnl_noti_message.Location = New System.Drawing.Point(47, 26)
        Me.pnl_noti_message.MinimumSize = New System.Drawing.Size(100, 17)
        Me.pnl_noti_message.Name = "pnl_noti_message"
        Me.pnl_noti_message.Size = New System.Drawing.Size(244, 25)
        Me.pnl_noti_message.TabIndex = 2
        Me.pnl_noti_message.Text = "Message"
        '
        'pnl_noti_title
        '
        Me.pnl_noti_title.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_noti_title.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnl_noti_title.Location = New System.Drawing.Point(47, 7)
        Me.pnl_noti_title.Name = "pnl_noti_title"
        Me.pnl_noti_title.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.pnl_noti_title.Size = New System.Drawing.Size(244, 19)
        Me.pnl_noti_title.TabIndex = 1
        Me.pnl_noti_title.Text = "Title"
        Me.pnl_noti_title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnl_noti_icon
        '
        Me.pnl_noti_icon.BackgroundImage = Global.NotificationControls.My.Resources.Resources.msg_i_32
        Me.pnl_noti_icon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnl_noti_icon.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnl_noti_icon.Location = New System.Drawing.Point(7, 7)
        Me.pnl_noti_icon.MaximumSize = New System.Drawing.Size(40, 40)
        Me.pnl_noti_icon.MinimumSize = New System.Drawing.Size(40, 40)
        Me.pnl_noti_icon.Name = "pnl_noti_icon"
        Me.pnl_noti_icon.Size = New System.Drawing.Size(40, 40)
        Me.pnl_noti_icon.TabIndex = 0
        '
        'NotificationPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.pnl_noti_border)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 0)
        Me.Name = "NotificationPanel"
        Me.Size = New System.Drawing.Size(300, 60)
        Me.pnl_noti_border.ResumeLayout(False)
        Me.pnl_noti_border.PerformLayout()
        Me.pnl_noti_body.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnl_noti_border As System.Windows.Forms.Panel
    Friend WithEvents pnl_noti_body As System.Windows.Forms.Panel
    Friend WithEvents pnl_noti_close As System.Windows.Forms.Button
    Friend WithEvents pnl_noti_message As System.Windows.Forms.Label
    Friend WithEvents pnl_noti_title As System.Windows.Forms.Label
    Friend WithEvents pnl_noti_icon As System.Windows.Forms.Panel

End Class
End Namespace
