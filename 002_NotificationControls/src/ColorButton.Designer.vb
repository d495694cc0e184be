Namespace Global.ctrl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class btn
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
        Me.BorderBottom = New System.Windows.Forms.Panel()
        Me.borderTop = New System.Windows.Forms.Panel()
        Me.TextLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'BorderBottom
        '
        Me.BorderBottom.BackColor = System.Drawing.Color.Gray
        Me.BorderBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BorderBottom.Location = New System.Drawing.Point(0, 31)
        Me.BorderBottom.Name = "BorderBottom"
        Me.BorderBottom.Size = New System.Drawing.Size(142, 1)
        Me.BorderBottom.TabIndex = 1
        Me.BorderBottom.Visible = False
        '
        'borderTop
        '
        Me.borderTop.BackColor = System.Drawing.Color.Gray
        Me.borderTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.borderTop.Location = New System.Drawing.Point(0, 0)
        Me.borderTop.Name = "borderTop"
        Me.borderTop.Size = New System.Drawing.Size(142, 1)
        Me.borderTop.TabIndex = 2
        Me.borderTop.Visible = False
        '
        'TextLabel
        '
        Me.TextLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.TextLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TextLabel.Location = New System.Drawing.Point(0, 1)
        Me.TextLabel.MinimumSize = New System.Drawing.Size(30, 30)
        Me.TextLabel.Name = "TextLabel"
        Me.TextLabel.Size = New System.Drawing.Size(142, 30)
        Me.TextLabel.TabIndex = 4
        Me.TextLabel.Text = "Button"
        Me.TextLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ColorButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TextLabel)
        Me.Controls.Add(Me.borderTop)
        Me.Controls.Add(Me.BorderBottom)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ColorButton"
        Me.Size = New System.Drawing.Size(142, 32)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BorderBottom As System.Windows.Forms.Panel
    Friend WithEvents borderTop As System.Windows.Forms.Panel
    Friend WithEvents TextLabel As System.Windows.Forms.Label

End Class
End Namespace
