<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddSleep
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
        Me.start_time = New System.Windows.Forms.DateTimePicker()
        Me.start_date = New System.Windows.Forms.DateTimePicker()
        Me.end_time = New System.Windows.Forms.DateTimePicker()
        Me.end_date = New System.Windows.Forms.DateTimePicker()
        Me.lblEnd = New System.Windows.Forms.Label()
        Me.lblStart = New System.Windows.Forms.Label()
        Me.noti = New ctrl.noti()
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.btnCancel = New ctrl.btn()
        Me.btnSave = New ctrl.btn()
        Me.frmBG.WorkingArea.SuspendLayout()
        Me.frmBG.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.pnlButton.SuspendLayout()
        Me.SuspendLayout()
        '
        'frmBG
        '
        Me.frmBG.AutoSize = True
        Me.frmBG.Caption = "Add Sleep"
        Me.frmBG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmBG.Location = New System.Drawing.Point(0, 0)
        Me.frmBG.Name = "frmBG"
        Me.frmBG.Size = New System.Drawing.Size(361, 151)
        Me.frmBG.TabIndex = 0
        '
        'frmBG.WorkingArea
        '
        Me.frmBG.WorkingArea.Controls.Add(Me.pnlBody)
        Me.frmBG.WorkingArea.Controls.Add(Me.noti)
        Me.frmBG.WorkingArea.Controls.Add(Me.pnlButton)
        Me.frmBG.WorkingArea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmBG.WorkingArea.Location = New System.Drawing.Point(1, 32)
        Me.frmBG.WorkingArea.Name = "WorkingArea"
        Me.frmBG.WorkingArea.Size = New System.Drawing.Size(359, 118)
        Me.frmBG.WorkingArea.TabIndex = 27
        '
        'pnlBody
        '
        Me.pnlBody.AutoSize = True
        Me.pnlBody.Controls.Add(Me.start_time)
        Me.pnlBody.Controls.Add(Me.start_date)
        Me.pnlBody.Controls.Add(Me.end_time)
        Me.pnlBody.Controls.Add(Me.end_date)
        Me.pnlBody.Controls.Add(Me.lblEnd)
        Me.pnlBody.Controls.Add(Me.lblStart)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(0, 62)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlBody.Size = New System.Drawing.Size(359, 5)
        Me.pnlBody.TabIndex = 22
        '
        'start_time
        '
        Me.start_time.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.start_time.CustomFormat = "hh:mm tt"
        Me.start_time.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.start_time.Location = New System.Drawing.Point(259, 9)
        Me.start_time.Name = "start_time"
        Me.start_time.ShowUpDown = True
        Me.start_time.Size = New System.Drawing.Size(88, 20)
        Me.start_time.TabIndex = 59
        '
        'start_date
        '
        Me.start_date.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.start_date.CustomFormat = "dd-MMM-yyyy"
        Me.start_date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.start_date.Location = New System.Drawing.Point(91, 9)
        Me.start_date.Name = "start_date"
        Me.start_date.Size = New System.Drawing.Size(162, 20)
        Me.start_date.TabIndex = 58
        '
        'end_time
        '
        Me.end_time.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.end_time.CustomFormat = "hh:mm tt"
        Me.end_time.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.end_time.Location = New System.Drawing.Point(259, 35)
        Me.end_time.Name = "end_time"
        Me.end_time.ShowUpDown = True
        Me.end_time.Size = New System.Drawing.Size(88, 20)
        Me.end_time.TabIndex = 57
        '
        'end_date
        '
        Me.end_date.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.end_date.CustomFormat = "dd-MMM-yyyy"
        Me.end_date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.end_date.Location = New System.Drawing.Point(91, 35)
        Me.end_date.Name = "end_date"
        Me.end_date.Size = New System.Drawing.Size(162, 20)
        Me.end_date.TabIndex = 56
        '
        'lblEnd
        '
        Me.lblEnd.AutoSize = True
        Me.lblEnd.Location = New System.Drawing.Point(12, 38)
        Me.lblEnd.Name = "lblEnd"
        Me.lblEnd.Size = New System.Drawing.Size(26, 13)
        Me.lblEnd.TabIndex = 55
        Me.lblEnd.Text = "End"
        '
        'lblStart
        '
        Me.lblStart.AutoSize = True
        Me.lblStart.Location = New System.Drawing.Point(12, 15)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(29, 13)
        Me.lblStart.TabIndex = 54
        Me.lblStart.Text = "Start"
        '
        'noti
        '
        Me.noti.Animation = True
        Me.noti.AnimationSpeed = 5
        Me.noti.AutoClose = 0
        Me.noti.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.noti.BackColor = System.Drawing.Color.Transparent
        Me.noti.ColorStyle = ctrl.noti.ColorStyleType.Custom
        Me.noti.Dock = System.Windows.Forms.DockStyle.Top
        Me.noti.Icon = Nothing
        Me.noti.Location = New System.Drawing.Point(0, 0)
        Me.noti.Message = "Message"
        Me.noti.MinimumSize = New System.Drawing.Size(300, 0)
        Me.noti.Name = "noti"
        Me.noti.OpenHeight = 62
        Me.noti.Padding = New System.Windows.Forms.Padding(10, 10, 10, 0)
        Me.noti.ShowClose = True
        Me.noti.Size = New System.Drawing.Size(359, 62)
        Me.noti.TabIndex = 61
        Me.noti.Title = "Title"
        Me.noti.Visible = False
        '
        'pnlButton
        '
        Me.pnlButton.Controls.Add(Me.btnCancel)
        Me.pnlButton.Controls.Add(Me.btnSave)
        Me.pnlButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButton.Location = New System.Drawing.Point(0, 67)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(359, 51)
        Me.pnlButton.TabIndex = 23
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnCancel.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnCancel.ColorStyle = ctrl.btn.ButtonStyle.Metro
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Image = Nothing
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(259, 8)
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
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnSave.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnSave.ColorStyle = ctrl.btn.ButtonStyle.Dark
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Image = Nothing
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(164, 8)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.ShowBottomBorder = False
        Me.btnSave.ShowTopBorder = False
        Me.btnSave.Size = New System.Drawing.Size(89, 32)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "Add"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSave.TextPadding = 0
        '
        'frmAddSleep
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(361, 151)
        Me.ControlBox = False
        Me.Controls.Add(Me.frmBG)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddSleep"
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.frmBG.WorkingArea.ResumeLayout(False)
        Me.frmBG.WorkingArea.PerformLayout()
        Me.frmBG.ResumeLayout(False)
        Me.pnlBody.ResumeLayout(False)
        Me.pnlBody.PerformLayout()
        Me.pnlButton.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents frmBG As ctrl.frm
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As ctrl.btn
    Friend WithEvents btnSave As ctrl.btn
    Friend WithEvents start_time As System.Windows.Forms.DateTimePicker
    Friend WithEvents start_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents end_time As System.Windows.Forms.DateTimePicker
    Friend WithEvents end_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblEnd As System.Windows.Forms.Label
    Friend WithEvents lblStart As System.Windows.Forms.Label
    Friend WithEvents noti As ctrl.noti
End Class
