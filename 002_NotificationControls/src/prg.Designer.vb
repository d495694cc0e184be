Namespace Global.ctrl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class prg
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
        Me.pnl_prg_icon = New System.Windows.Forms.Panel()
        Me.lbl_prg_caption = New System.Windows.Forms.Label()
        Me.pb = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'pnl_prg_icon
        '
        Me.pnl_prg_icon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnl_prg_icon.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnl_prg_icon.Location = New System.Drawing.Point(0, 0)
        Me.pnl_prg_icon.Name = "pnl_prg_icon"
        Me.pnl_prg_icon.Size = New System.Drawing.Size(24, 21)
        Me.pnl_prg_icon.TabIndex = 0
        '
        'lbl_prg_caption
        '
        Me.lbl_prg_caption.AutoSize = True
        Me.lbl_prg_caption.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbl_prg_caption.Location = New System.Drawing.Point(24, 0)
        Me.lbl_prg_caption.Name = "lbl_prg_caption"
        Me.lbl_prg_caption.Size = New System.Drawing.Size(0, 13)
        Me.lbl_prg_caption.TabIndex = 1
        Me.lbl_prg_caption.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pb
        '
        Me.pb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pb.Location = New System.Drawing.Point(24, 0)
        Me.pb.Name = "pb"
        Me.pb.Size = New System.Drawing.Size(276, 21)
        Me.pb.TabIndex = 2
        '
        'prg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.pb)
        Me.Controls.Add(Me.lbl_prg_caption)
        Me.Controls.Add(Me.pnl_prg_icon)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "prg"
        Me.Size = New System.Drawing.Size(300, 21)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnl_prg_icon As System.Windows.Forms.Panel
    Friend WithEvents lbl_prg_caption As System.Windows.Forms.Label
    Friend WithEvents pb As System.Windows.Forms.ProgressBar

End Class
End Namespace
