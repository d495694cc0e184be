<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScheduleSimulation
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
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.btnCancel = New ctrl.btn()
        Me.pnlDivider = New System.Windows.Forms.Panel()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.lv = New System.Windows.Forms.ListView()
        Me.lvSimulation_No = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvSimulation_Date = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvSimulation_Action = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvSimulation_Ads = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvSimulation_Target = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pnlToolBox = New System.Windows.Forms.Panel()
        Me.pnlFormTitle = New System.Windows.Forms.Panel()
        Me.lblFormTitle = New System.Windows.Forms.Label()
        Me.prg = New ctrl.prg()
        Me.pnlButton.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.pnlToolBox.SuspendLayout()
        Me.pnlFormTitle.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlButton
        '
        Me.pnlButton.AutoScroll = True
        Me.pnlButton.Controls.Add(Me.btnCancel)
        Me.pnlButton.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlButton.Location = New System.Drawing.Point(0, 0)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(172, 553)
        Me.pnlButton.TabIndex = 7
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnCancel.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnCancel.ColorStyle = ctrl.btn.ButtonStyle.Transparent
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Image = My.Resources.arrow_left
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(0, 0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.ShowBottomBorder = True
        Me.btnCancel.ShowTopBorder = False
        Me.btnCancel.Size = New System.Drawing.Size(172, 41)
        Me.btnCancel.TabIndex = 96
        Me.btnCancel.Text = "Back"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.TextPadding = 8
        '
        'pnlDivider
        '
        Me.pnlDivider.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlDivider.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDivider.Location = New System.Drawing.Point(172, 0)
        Me.pnlDivider.Name = "pnlDivider"
        Me.pnlDivider.Size = New System.Drawing.Size(1, 553)
        Me.pnlDivider.TabIndex = 8
        '
        'pnlBody
        '
        Me.pnlBody.BackColor = System.Drawing.SystemColors.Control
        Me.pnlBody.Controls.Add(Me.lv)
        Me.pnlBody.Controls.Add(Me.pnlToolBox)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(173, 0)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlBody.Size = New System.Drawing.Size(679, 553)
        Me.pnlBody.TabIndex = 9
        '
        'lv
        '
        Me.lv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvSimulation_No, Me.lvSimulation_Date, Me.lvSimulation_Action, Me.lvSimulation_Ads, Me.lvSimulation_Target})
        Me.lv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv.FullRowSelect = True
        Me.lv.GridLines = True
        Me.lv.HideSelection = False
        Me.lv.Location = New System.Drawing.Point(10, 39)
        Me.lv.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(659, 504)
        Me.lv.TabIndex = 11
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'lvSimulation_No
        '
        Me.lvSimulation_No.Text = "No"
        Me.lvSimulation_No.Width = 56
        '
        'lvSimulation_Date
        '
        Me.lvSimulation_Date.Text = "Date"
        Me.lvSimulation_Date.Width = 140
        '
        'lvSimulation_Action
        '
        Me.lvSimulation_Action.Text = "Action"
        Me.lvSimulation_Action.Width = 100
        '
        'lvSimulation_Ads
        '
        Me.lvSimulation_Ads.Text = "Ads"
        Me.lvSimulation_Ads.Width = 180
        '
        'lvSimulation_Target
        '
        Me.lvSimulation_Target.Text = "Target"
        Me.lvSimulation_Target.Width = 180
        '
        'pnlToolBox
        '
        Me.pnlToolBox.AutoSize = True
        Me.pnlToolBox.Controls.Add(Me.pnlFormTitle)
        Me.pnlToolBox.Controls.Add(Me.prg)
        Me.pnlToolBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlToolBox.Location = New System.Drawing.Point(10, 10)
        Me.pnlToolBox.MinimumSize = New System.Drawing.Size(0, 29)
        Me.pnlToolBox.Name = "pnlToolBox"
        Me.pnlToolBox.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.pnlToolBox.Size = New System.Drawing.Size(659, 29)
        Me.pnlToolBox.TabIndex = 49
        '
        'pnlFormTitle
        '
        Me.pnlFormTitle.AutoSize = True
        Me.pnlFormTitle.Controls.Add(Me.lblFormTitle)
        Me.pnlFormTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFormTitle.Location = New System.Drawing.Point(0, 21)
        Me.pnlFormTitle.Name = "pnlFormTitle"
        Me.pnlFormTitle.Size = New System.Drawing.Size(659, 24)
        Me.pnlFormTitle.TabIndex = 13
        '
        'lblFormTitle
        '
        Me.lblFormTitle.AutoSize = True
        Me.lblFormTitle.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFormTitle.Location = New System.Drawing.Point(-3, 3)
        Me.lblFormTitle.Name = "lblFormTitle"
        Me.lblFormTitle.Padding = New System.Windows.Forms.Padding(0, 0, 0, 8)
        Me.lblFormTitle.Size = New System.Drawing.Size(63, 21)
        Me.lblFormTitle.TabIndex = 0
        Me.lblFormTitle.Text = "Simulation"
        '
        'prg
        '
        Me.prg.Caption = ""
        Me.prg.Dock = System.Windows.Forms.DockStyle.Top
        Me.prg.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prg.Icon = Nothing
        Me.prg.Location = New System.Drawing.Point(0, 0)
        Me.prg.Maximum = 100
        Me.prg.Minimum = 0
        Me.prg.Name = "prg"
        Me.prg.ProgressBarStyle = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.prg.Size = New System.Drawing.Size(659, 21)
        Me.prg.TabIndex = 15
        Me.prg.Value = 0
        Me.prg.Visible = False
        '
        'frmScheduleSimulation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(852, 553)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.pnlDivider)
        Me.Controls.Add(Me.pnlButton)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmScheduleSimulation"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "0"
        Me.pnlButton.ResumeLayout(False)
        Me.pnlBody.ResumeLayout(False)
        Me.pnlBody.PerformLayout()
        Me.pnlToolBox.ResumeLayout(False)
        Me.pnlToolBox.PerformLayout()
        Me.pnlFormTitle.ResumeLayout(False)
        Me.pnlFormTitle.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As ctrl.btn
    Friend WithEvents pnlDivider As System.Windows.Forms.Panel
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents lvSimulation_No As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvSimulation_Date As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvSimulation_Action As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvSimulation_Ads As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvSimulation_Target As System.Windows.Forms.ColumnHeader
    Friend WithEvents pnlToolBox As System.Windows.Forms.Panel
    Friend WithEvents pnlFormTitle As System.Windows.Forms.Panel
    Friend WithEvents lblFormTitle As System.Windows.Forms.Label
    Friend WithEvents prg As ctrl.prg
End Class
