<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdsEditor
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
        Me.pnlDivider = New System.Windows.Forms.Panel()
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.pnlEditor = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblPrice = New System.Windows.Forms.Label()
        Me.txtPrice = New System.Windows.Forms.TextBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.txtBump = New System.Windows.Forms.TextBox()
        Me.tabBump = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txtAds = New System.Windows.Forms.TextBox()
        Me.lblBumpText = New System.Windows.Forms.Label()
        Me.chkRandomPicture = New System.Windows.Forms.CheckBox()
        Me.lblPicture = New System.Windows.Forms.Label()
        Me.lblAdsText = New System.Windows.Forms.Label()
        Me.tabAds = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.p3 = New System.Windows.Forms.Panel()
        Me.p2 = New System.Windows.Forms.Panel()
        Me.p1 = New System.Windows.Forms.Panel()
        Me.btnDeleteAds = New ctrl.btn()
        Me.btnDeleteBump = New ctrl.btn()
        Me.btnAddAds = New ctrl.btn()
        Me.btnAddBump = New ctrl.btn()
        Me.btn_del_p3 = New ctrl.btn()
        Me.btn_del_p2 = New ctrl.btn()
        Me.btn_del_p1 = New ctrl.btn()
        Me.notiinactive = New ctrl.noti()
        Me.noti = New ctrl.noti()
        Me.btnCancel = New ctrl.btn()
        Me.btnSetActiveInactive = New ctrl.btn()
        Me.btnDelete = New ctrl.btn()
        Me.btnEditNote = New ctrl.btn()
        Me.btnManageGroup = New ctrl.btn()
        Me.btnSaveAs = New ctrl.btn()
        Me.btnSave = New ctrl.btn()
        Me.pnlButton.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.pnlEditor.SuspendLayout()
        Me.tabBump.SuspendLayout()
        Me.tabAds.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.p3.SuspendLayout()
        Me.p2.SuspendLayout()
        Me.p1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlDivider
        '
        Me.pnlDivider.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlDivider.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDivider.Location = New System.Drawing.Point(172, 0)
        Me.pnlDivider.Name = "pnlDivider"
        Me.pnlDivider.Size = New System.Drawing.Size(1, 553)
        Me.pnlDivider.TabIndex = 11
        '
        'pnlButton
        '
        Me.pnlButton.AutoScroll = True
        Me.pnlButton.Controls.Add(Me.btnCancel)
        Me.pnlButton.Controls.Add(Me.btnSetActiveInactive)
        Me.pnlButton.Controls.Add(Me.btnDelete)
        Me.pnlButton.Controls.Add(Me.btnEditNote)
        Me.pnlButton.Controls.Add(Me.btnManageGroup)
        Me.pnlButton.Controls.Add(Me.btnSaveAs)
        Me.pnlButton.Controls.Add(Me.btnSave)
        Me.pnlButton.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlButton.Location = New System.Drawing.Point(0, 0)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(172, 553)
        Me.pnlButton.TabIndex = 10
        '
        'pnlBody
        '
        Me.pnlBody.AutoScroll = True
        Me.pnlBody.BackColor = System.Drawing.SystemColors.Control
        Me.pnlBody.Controls.Add(Me.pnlEditor)
        Me.pnlBody.Controls.Add(Me.notiinactive)
        Me.pnlBody.Controls.Add(Me.noti)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(173, 0)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Padding = New System.Windows.Forms.Padding(0, 0, 100, 0)
        Me.pnlBody.Size = New System.Drawing.Size(679, 553)
        Me.pnlBody.TabIndex = 12
        '
        'pnlEditor
        '
        Me.pnlEditor.Controls.Add(Me.Label3)
        Me.pnlEditor.Controls.Add(Me.Label2)
        Me.pnlEditor.Controls.Add(Me.Label1)
        Me.pnlEditor.Controls.Add(Me.lblPrice)
        Me.pnlEditor.Controls.Add(Me.txtPrice)
        Me.pnlEditor.Controls.Add(Me.btnDeleteAds)
        Me.pnlEditor.Controls.Add(Me.btnDeleteBump)
        Me.pnlEditor.Controls.Add(Me.btnAddAds)
        Me.pnlEditor.Controls.Add(Me.lblTitle)
        Me.pnlEditor.Controls.Add(Me.btnAddBump)
        Me.pnlEditor.Controls.Add(Me.txtTitle)
        Me.pnlEditor.Controls.Add(Me.txtBump)
        Me.pnlEditor.Controls.Add(Me.tabBump)
        Me.pnlEditor.Controls.Add(Me.txtAds)
        Me.pnlEditor.Controls.Add(Me.lblBumpText)
        Me.pnlEditor.Controls.Add(Me.chkRandomPicture)
        Me.pnlEditor.Controls.Add(Me.lblPicture)
        Me.pnlEditor.Controls.Add(Me.lblAdsText)
        Me.pnlEditor.Controls.Add(Me.tabAds)
        Me.pnlEditor.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlEditor.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlEditor.Location = New System.Drawing.Point(0, 160)
        Me.pnlEditor.MaximumSize = New System.Drawing.Size(672, 980)
        Me.pnlEditor.Name = "pnlEditor"
        Me.pnlEditor.Padding = New System.Windows.Forms.Padding(0, 0, 0, 50)
        Me.pnlEditor.Size = New System.Drawing.Size(562, 875)
        Me.pnlEditor.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label3.Location = New System.Drawing.Point(474, 355)
        Me.Label3.Margin = New System.Windows.Forms.Padding(10, 10, 3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 98
        Me.Label3.Text = "Optional"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label2.Location = New System.Drawing.Point(474, 596)
        Me.Label2.Margin = New System.Windows.Forms.Padding(10, 10, 3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 97
        Me.Label2.Text = "Optional"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label1.Location = New System.Drawing.Point(114, 308)
        Me.Label1.Margin = New System.Windows.Forms.Padding(10, 10, 3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 96
        Me.Label1.Text = "Optional"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblPrice
        '
        Me.lblPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPrice.Location = New System.Drawing.Point(9, 308)
        Me.lblPrice.Margin = New System.Windows.Forms.Padding(10, 10, 3, 0)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(31, 13)
        Me.lblPrice.TabIndex = 94
        Me.lblPrice.Text = "Price"
        Me.lblPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPrice
        '
        Me.txtPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtPrice.Location = New System.Drawing.Point(12, 324)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(180, 22)
        Me.txtPrice.TabIndex = 95
        '
        'lblTitle
        '
        Me.lblTitle.Location = New System.Drawing.Point(9, 10)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(10, 10, 3, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(31, 13)
        Me.lblTitle.TabIndex = 41
        Me.lblTitle.Text = "Title"
        '
        'txtTitle
        '
        Me.txtTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTitle.Location = New System.Drawing.Point(12, 26)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(543, 22)
        Me.txtTitle.TabIndex = 42
        '
        'txtBump
        '
        Me.txtBump.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBump.Location = New System.Drawing.Point(16, 661)
        Me.txtBump.Multiline = True
        Me.txtBump.Name = "txtBump"
        Me.txtBump.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBump.Size = New System.Drawing.Size(532, 166)
        Me.txtBump.TabIndex = 55
        '
        'tabBump
        '
        Me.tabBump.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabBump.Controls.Add(Me.TabPage2)
        Me.tabBump.ItemSize = New System.Drawing.Size(62, 38)
        Me.tabBump.Location = New System.Drawing.Point(9, 616)
        Me.tabBump.Name = "tabBump"
        Me.tabBump.SelectedIndex = 0
        Me.tabBump.Size = New System.Drawing.Size(546, 218)
        Me.tabBump.TabIndex = 52
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 42)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(538, 172)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Bump 1"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'txtAds
        '
        Me.txtAds.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAds.Location = New System.Drawing.Point(19, 120)
        Me.txtAds.Multiline = True
        Me.txtAds.Name = "txtAds"
        Me.txtAds.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAds.Size = New System.Drawing.Size(529, 171)
        Me.txtAds.TabIndex = 51
        '
        'lblBumpText
        '
        Me.lblBumpText.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblBumpText.AutoSize = True
        Me.lblBumpText.Location = New System.Drawing.Point(7, 596)
        Me.lblBumpText.Margin = New System.Windows.Forms.Padding(10, 10, 3, 0)
        Me.lblBumpText.Name = "lblBumpText"
        Me.lblBumpText.Size = New System.Drawing.Size(60, 13)
        Me.lblBumpText.TabIndex = 48
        Me.lblBumpText.Text = "Bump Text"
        '
        'chkRandomPicture
        '
        Me.chkRandomPicture.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkRandomPicture.AutoSize = True
        Me.chkRandomPicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkRandomPicture.Location = New System.Drawing.Point(12, 566)
        Me.chkRandomPicture.Name = "chkRandomPicture"
        Me.chkRandomPicture.Size = New System.Drawing.Size(134, 17)
        Me.chkRandomPicture.TabIndex = 47
        Me.chkRandomPicture.Text = "Random post picture"
        Me.chkRandomPicture.UseVisualStyleBackColor = True
        '
        'lblPicture
        '
        Me.lblPicture.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPicture.AutoSize = True
        Me.lblPicture.Location = New System.Drawing.Point(9, 355)
        Me.lblPicture.Margin = New System.Windows.Forms.Padding(10, 10, 3, 0)
        Me.lblPicture.Name = "lblPicture"
        Me.lblPicture.Size = New System.Drawing.Size(42, 13)
        Me.lblPicture.TabIndex = 46
        Me.lblPicture.Text = "Picture"
        '
        'lblAdsText
        '
        Me.lblAdsText.AutoSize = True
        Me.lblAdsText.Location = New System.Drawing.Point(9, 59)
        Me.lblAdsText.Margin = New System.Windows.Forms.Padding(10, 10, 3, 0)
        Me.lblAdsText.Name = "lblAdsText"
        Me.lblAdsText.Size = New System.Drawing.Size(49, 13)
        Me.lblAdsText.TabIndex = 44
        Me.lblAdsText.Text = "Ads Text"
        '
        'tabAds
        '
        Me.tabAds.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabAds.Controls.Add(Me.TabPage1)
        Me.tabAds.ItemSize = New System.Drawing.Size(62, 38)
        Me.tabAds.Location = New System.Drawing.Point(12, 75)
        Me.tabAds.Name = "tabAds"
        Me.tabAds.SelectedIndex = 0
        Me.tabAds.Size = New System.Drawing.Size(543, 223)
        Me.tabAds.TabIndex = 43
        '
        'TabPage1
        '
        Me.TabPage1.Location = New System.Drawing.Point(4, 42)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(535, 177)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Ads 1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.Controls.Add(Me.p3, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.p2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.p1, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(10, 371)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 189.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(545, 189)
        Me.TableLayoutPanel1.TabIndex = 45
        '
        'p3
        '
        Me.p3.BackgroundImage = My.Resources.picture_add
        Me.p3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.p3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p3.Controls.Add(Me.btn_del_p3)
        Me.p3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p3.Location = New System.Drawing.Point(365, 3)
        Me.p3.Name = "p3"
        Me.p3.Size = New System.Drawing.Size(177, 183)
        Me.p3.TabIndex = 2
        '
        'p2
        '
        Me.p2.BackgroundImage = My.Resources.picture_add
        Me.p2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.p2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p2.Controls.Add(Me.btn_del_p2)
        Me.p2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p2.Location = New System.Drawing.Point(184, 3)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(175, 183)
        Me.p2.TabIndex = 1
        '
        'p1
        '
        Me.p1.BackgroundImage = My.Resources.picture_add
        Me.p1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.p1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p1.Controls.Add(Me.btn_del_p1)
        Me.p1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p1.Location = New System.Drawing.Point(3, 3)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(175, 183)
        Me.p1.TabIndex = 0
        '
        'btnDeleteAds
        '
        Me.btnDeleteAds.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteAds.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnDeleteAds.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnDeleteAds.ColorStyle = ctrl.btn.ButtonStyle.ActionDefault
        Me.btnDeleteAds.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteAds.Enabled = False
        Me.btnDeleteAds.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteAds.ForeColor = System.Drawing.Color.Black
        Me.btnDeleteAds.Image = My.Resources.bin
        Me.btnDeleteAds.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDeleteAds.Location = New System.Drawing.Point(515, 76)
        Me.btnDeleteAds.Name = "btnDeleteAds"
        Me.btnDeleteAds.ShowBottomBorder = False
        Me.btnDeleteAds.ShowTopBorder = False
        Me.btnDeleteAds.Size = New System.Drawing.Size(37, 36)
        Me.btnDeleteAds.TabIndex = 91
        Me.btnDeleteAds.Text = Nothing
        Me.btnDeleteAds.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDeleteAds.TextPadding = 8
        '
        'btnDeleteBump
        '
        Me.btnDeleteBump.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteBump.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btnDeleteBump.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btnDeleteBump.ColorStyle = ctrl.btn.ButtonStyle.ActionDefault
        Me.btnDeleteBump.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteBump.Enabled = False
        Me.btnDeleteBump.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteBump.ForeColor = System.Drawing.Color.Black
        Me.btnDeleteBump.Image = My.Resources.bin
        Me.btnDeleteBump.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDeleteBump.Location = New System.Drawing.Point(515, 617)
        Me.btnDeleteBump.Name = "btnDeleteBump"
        Me.btnDeleteBump.ShowBottomBorder = False
        Me.btnDeleteBump.ShowTopBorder = False
        Me.btnDeleteBump.Size = New System.Drawing.Size(37, 36)
        Me.btnDeleteBump.TabIndex = 93
        Me.btnDeleteBump.Text = Nothing
        Me.btnDeleteBump.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDeleteBump.TextPadding = 8
        '
        'btnAddAds
        '
        Me.btnAddAds.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddAds.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnAddAds.ButtonPadding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.btnAddAds.ColorStyle = ctrl.btn.ButtonStyle.ActionPrimary
        Me.btnAddAds.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddAds.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddAds.ForeColor = System.Drawing.Color.White
        Me.btnAddAds.Image = My.Resources.add
        Me.btnAddAds.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddAds.Location = New System.Drawing.Point(393, 76)
        Me.btnAddAds.Name = "btnAddAds"
        Me.btnAddAds.ShowBottomBorder = False
        Me.btnAddAds.ShowTopBorder = False
        Me.btnAddAds.Size = New System.Drawing.Size(118, 36)
        Me.btnAddAds.TabIndex = 90
        Me.btnAddAds.Text = "Add Ads Text"
        Me.btnAddAds.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddAds.TextPadding = 8
        '
        'btnAddBump
        '
        Me.btnAddBump.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddBump.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnAddBump.ButtonPadding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.btnAddBump.ColorStyle = ctrl.btn.ButtonStyle.ActionPrimary
        Me.btnAddBump.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddBump.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddBump.ForeColor = System.Drawing.Color.White
        Me.btnAddBump.Image = My.Resources.add
        Me.btnAddBump.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddBump.Location = New System.Drawing.Point(393, 617)
        Me.btnAddBump.Name = "btnAddBump"
        Me.btnAddBump.ShowBottomBorder = False
        Me.btnAddBump.ShowTopBorder = False
        Me.btnAddBump.Size = New System.Drawing.Size(118, 36)
        Me.btnAddBump.TabIndex = 92
        Me.btnAddBump.Text = "Add Bump Text"
        Me.btnAddBump.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddBump.TextPadding = 8
        '
        'btn_del_p3
        '
        Me.btn_del_p3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_del_p3.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btn_del_p3.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btn_del_p3.ColorStyle = ctrl.btn.ButtonStyle.ActionDefault
        Me.btn_del_p3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_del_p3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_del_p3.ForeColor = System.Drawing.Color.Black
        Me.btn_del_p3.Image = My.Resources.bin
        Me.btn_del_p3.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_del_p3.Location = New System.Drawing.Point(135, 142)
        Me.btn_del_p3.Name = "btn_del_p3"
        Me.btn_del_p3.ShowBottomBorder = False
        Me.btn_del_p3.ShowTopBorder = False
        Me.btn_del_p3.Size = New System.Drawing.Size(37, 36)
        Me.btn_del_p3.TabIndex = 95
        Me.btn_del_p3.Text = Nothing
        Me.btn_del_p3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_del_p3.TextPadding = 8
        '
        'btn_del_p2
        '
        Me.btn_del_p2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_del_p2.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btn_del_p2.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btn_del_p2.ColorStyle = ctrl.btn.ButtonStyle.ActionDefault
        Me.btn_del_p2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_del_p2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_del_p2.ForeColor = System.Drawing.Color.Black
        Me.btn_del_p2.Image = My.Resources.bin
        Me.btn_del_p2.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_del_p2.Location = New System.Drawing.Point(133, 142)
        Me.btn_del_p2.Name = "btn_del_p2"
        Me.btn_del_p2.ShowBottomBorder = False
        Me.btn_del_p2.ShowTopBorder = False
        Me.btn_del_p2.Size = New System.Drawing.Size(37, 36)
        Me.btn_del_p2.TabIndex = 95
        Me.btn_del_p2.Text = Nothing
        Me.btn_del_p2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_del_p2.TextPadding = 8
        '
        'btn_del_p1
        '
        Me.btn_del_p1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_del_p1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btn_del_p1.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btn_del_p1.ColorStyle = ctrl.btn.ButtonStyle.ActionDefault
        Me.btn_del_p1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_del_p1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_del_p1.ForeColor = System.Drawing.Color.Black
        Me.btn_del_p1.Image = My.Resources.bin
        Me.btn_del_p1.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_del_p1.Location = New System.Drawing.Point(133, 142)
        Me.btn_del_p1.Name = "btn_del_p1"
        Me.btn_del_p1.ShowBottomBorder = False
        Me.btn_del_p1.ShowTopBorder = False
        Me.btn_del_p1.Size = New System.Drawing.Size(37, 36)
        Me.btn_del_p1.TabIndex = 94
        Me.btn_del_p1.Text = Nothing
        Me.btn_del_p1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_del_p1.TextPadding = 8
        '
        'notiinactive
        '
        Me.notiinactive.Animation = True
        Me.notiinactive.AnimationSpeed = 5
        Me.notiinactive.AutoClose = 0
        Me.notiinactive.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.notiinactive.BackColor = System.Drawing.Color.Transparent
        Me.notiinactive.ColorStyle = ctrl.noti.ColorStyleType.ActionWarning
        Me.notiinactive.Dock = System.Windows.Forms.DockStyle.Top
        Me.notiinactive.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.notiinactive.Icon = Nothing
        Me.notiinactive.Location = New System.Drawing.Point(0, 80)
        Me.notiinactive.MaximumSize = New System.Drawing.Size(672, 1000)
        Me.notiinactive.Message = "Click set active to activate this ads"
        Me.notiinactive.MinimumSize = New System.Drawing.Size(300, 0)
        Me.notiinactive.Name = "notiinactive"
        Me.notiinactive.OpenHeight = 80
        Me.notiinactive.Padding = New System.Windows.Forms.Padding(10)
        Me.notiinactive.ShowClose = True
        Me.notiinactive.Size = New System.Drawing.Size(562, 80)
        Me.notiinactive.TabIndex = 58
        Me.notiinactive.Title = "Ads currently inactive"
        Me.notiinactive.Visible = False
        '
        'noti
        '
        Me.noti.Animation = True
        Me.noti.AnimationSpeed = 5
        Me.noti.AutoClose = 0
        Me.noti.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.noti.BackColor = System.Drawing.Color.Transparent
        Me.noti.ColorStyle = ctrl.noti.ColorStyleType.ActionCustom
        Me.noti.Dock = System.Windows.Forms.DockStyle.Top
        Me.noti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noti.Icon = Nothing
        Me.noti.Location = New System.Drawing.Point(0, 0)
        Me.noti.MaximumSize = New System.Drawing.Size(672, 1000)
        Me.noti.Message = "Message"
        Me.noti.MinimumSize = New System.Drawing.Size(300, 0)
        Me.noti.Name = "noti"
        Me.noti.OpenHeight = 80
        Me.noti.Padding = New System.Windows.Forms.Padding(10)
        Me.noti.ShowClose = True
        Me.noti.Size = New System.Drawing.Size(562, 80)
        Me.noti.TabIndex = 57
        Me.noti.Title = "Title"
        Me.noti.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnCancel.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnCancel.ColorStyle = ctrl.btn.ButtonStyle.ActionSecondary
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Image = My.Resources.arrow_right
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(0, 512)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.ShowBottomBorder = False
        Me.btnCancel.ShowTopBorder = True
        Me.btnCancel.Size = New System.Drawing.Size(172, 41)
        Me.btnCancel.TabIndex = 89
        Me.btnCancel.Text = "Back"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.TextPadding = 8
        '
        'btnSetActiveInactive
        '
        Me.btnSetActiveInactive.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnSetActiveInactive.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSetActiveInactive.ColorStyle = ctrl.btn.ButtonStyle.ActionSecondary
        Me.btnSetActiveInactive.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSetActiveInactive.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnSetActiveInactive.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetActiveInactive.ForeColor = System.Drawing.Color.Black
        Me.btnSetActiveInactive.Image = My.Resources.check_16_deactive
        Me.btnSetActiveInactive.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSetActiveInactive.Location = New System.Drawing.Point(0, 205)
        Me.btnSetActiveInactive.Name = "btnSetActiveInactive"
        Me.btnSetActiveInactive.ShowBottomBorder = True
        Me.btnSetActiveInactive.ShowTopBorder = False
        Me.btnSetActiveInactive.Size = New System.Drawing.Size(172, 41)
        Me.btnSetActiveInactive.TabIndex = 88
        Me.btnSetActiveInactive.Text = "Set Inactive"
        Me.btnSetActiveInactive.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSetActiveInactive.TextPadding = 8
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnDelete.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnDelete.ColorStyle = ctrl.btn.ButtonStyle.ActionSecondary
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnDelete.Enabled = False
        Me.btnDelete.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Black
        Me.btnDelete.Image = My.Resources.bin
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(0, 164)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.ShowBottomBorder = True
        Me.btnDelete.ShowTopBorder = False
        Me.btnDelete.Size = New System.Drawing.Size(172, 41)
        Me.btnDelete.TabIndex = 87
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.TextPadding = 8
        '
        'btnEditNote
        '
        Me.btnEditNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnEditNote.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnEditNote.ColorStyle = ctrl.btn.ButtonStyle.ActionSecondary
        Me.btnEditNote.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEditNote.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnEditNote.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditNote.ForeColor = System.Drawing.Color.Black
        Me.btnEditNote.Image = My.Resources.note
        Me.btnEditNote.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditNote.Location = New System.Drawing.Point(0, 123)
        Me.btnEditNote.Name = "btnEditNote"
        Me.btnEditNote.ShowBottomBorder = True
        Me.btnEditNote.ShowTopBorder = False
        Me.btnEditNote.Size = New System.Drawing.Size(172, 41)
        Me.btnEditNote.TabIndex = 86
        Me.btnEditNote.Text = "Edit Note"
        Me.btnEditNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditNote.TextPadding = 8
        '
        'btnManageGroup
        '
        Me.btnManageGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnManageGroup.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnManageGroup.ColorStyle = ctrl.btn.ButtonStyle.ActionSecondary
        Me.btnManageGroup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnManageGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnManageGroup.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnManageGroup.ForeColor = System.Drawing.Color.Black
        Me.btnManageGroup.Image = My.Resources.category_group
        Me.btnManageGroup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnManageGroup.Location = New System.Drawing.Point(0, 82)
        Me.btnManageGroup.Name = "btnManageGroup"
        Me.btnManageGroup.ShowBottomBorder = True
        Me.btnManageGroup.ShowTopBorder = False
        Me.btnManageGroup.Size = New System.Drawing.Size(172, 41)
        Me.btnManageGroup.TabIndex = 85
        Me.btnManageGroup.Text = "Manage Group"
        Me.btnManageGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnManageGroup.TextPadding = 8
        '
        'btnSaveAs
        '
        Me.btnSaveAs.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnSaveAs.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSaveAs.ColorStyle = ctrl.btn.ButtonStyle.ActionSecondary
        Me.btnSaveAs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveAs.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnSaveAs.Enabled = False
        Me.btnSaveAs.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveAs.ForeColor = System.Drawing.Color.Black
        Me.btnSaveAs.Image = My.Resources.save_as
        Me.btnSaveAs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveAs.Location = New System.Drawing.Point(0, 41)
        Me.btnSaveAs.Name = "btnSaveAs"
        Me.btnSaveAs.ShowBottomBorder = True
        Me.btnSaveAs.ShowTopBorder = False
        Me.btnSaveAs.Size = New System.Drawing.Size(172, 41)
        Me.btnSaveAs.TabIndex = 84
        Me.btnSaveAs.Text = "Save As"
        Me.btnSaveAs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveAs.TextPadding = 8
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnSave.ButtonPadding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btnSave.ColorStyle = ctrl.btn.ButtonStyle.ActionSecondary
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnSave.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Image = My.Resources.save_16
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(0, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.ShowBottomBorder = True
        Me.btnSave.ShowTopBorder = False
        Me.btnSave.Size = New System.Drawing.Size(172, 41)
        Me.btnSave.TabIndex = 83
        Me.btnSave.Text = "Save"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.TextPadding = 8
        '
        'frmAdsEditor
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
        Me.Name = "frmAdsEditor"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "0"
        Me.pnlButton.ResumeLayout(False)
        Me.pnlBody.ResumeLayout(False)
        Me.pnlEditor.ResumeLayout(False)
        Me.pnlEditor.PerformLayout()
        Me.tabBump.ResumeLayout(False)
        Me.tabAds.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.p3.ResumeLayout(False)
        Me.p2.ResumeLayout(False)
        Me.p1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlDivider As System.Windows.Forms.Panel
    Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents pnlEditor As System.Windows.Forms.Panel
    Friend WithEvents txtBump As System.Windows.Forms.TextBox
    Friend WithEvents tabBump As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txtAds As System.Windows.Forms.TextBox
    Friend WithEvents lblBumpText As System.Windows.Forms.Label
    Friend WithEvents chkRandomPicture As System.Windows.Forms.CheckBox
    Friend WithEvents lblPicture As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents p3 As System.Windows.Forms.Panel
    Friend WithEvents p2 As System.Windows.Forms.Panel
    Friend WithEvents p1 As System.Windows.Forms.Panel
    Friend WithEvents lblAdsText As System.Windows.Forms.Label
    Friend WithEvents tabAds As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents noti As ctrl.noti
    Friend WithEvents btnCancel As ctrl.btn
    Friend WithEvents btnSetActiveInactive As ctrl.btn
    Friend WithEvents btnDelete As ctrl.btn
    Friend WithEvents btnEditNote As ctrl.btn
    Friend WithEvents btnManageGroup As ctrl.btn
    Friend WithEvents btnSaveAs As ctrl.btn
    Friend WithEvents btnSave As ctrl.btn
    Friend WithEvents btnDeleteAds As ctrl.btn
    Friend WithEvents btnAddAds As ctrl.btn
    Friend WithEvents btnDeleteBump As ctrl.btn
    Friend WithEvents btnAddBump As ctrl.btn
    Friend WithEvents btn_del_p3 As ctrl.btn
    Friend WithEvents btn_del_p2 As ctrl.btn
    Friend WithEvents btn_del_p1 As ctrl.btn
    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents notiinactive As ctrl.noti
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
