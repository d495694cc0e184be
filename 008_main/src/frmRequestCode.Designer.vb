<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRequestCode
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRequestCode))
        Me.frmBG = New ctrl.frm()
        Me.p2 = New System.Windows.Forms.Panel()
        Me.p_body_2 = New System.Windows.Forms.Panel()
        Me.norefund = New ctrl.noti()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlExtendInfo = New System.Windows.Forms.Panel()
        Me.lblNormalPrice = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.capPrice = New System.Windows.Forms.Label()
        Me.capWaitingVerify = New System.Windows.Forms.Label()
        Me.cboPaymentType = New System.Windows.Forms.ComboBox()
        Me.cboCurrency = New System.Windows.Forms.ComboBox()
        Me.lblExtendDays = New System.Windows.Forms.Label()
        Me.cboExtendDays = New System.Windows.Forms.ComboBox()
        Me.lblPaymentType = New System.Windows.Forms.Label()
        Me.lblWaitingVerify = New System.Windows.Forms.Label()
        Me.lblPrice = New System.Windows.Forms.Label()
        Me.pnlEmail = New System.Windows.Forms.Panel()
        Me.cboFBEmail = New System.Windows.Forms.ComboBox()
        Me.txtContactEmail = New System.Windows.Forms.TextBox()
        Me.lblContactEmail = New System.Windows.Forms.Label()
        Me.chkFBEmailContact = New System.Windows.Forms.CheckBox()
        Me.lblFBEmail = New System.Windows.Forms.Label()
        Me.noti_2 = New ctrl.noti()
        Me.p_button_2 = New System.Windows.Forms.Panel()
        Me.btn_next_2 = New ctrl.btn()
        Me.btn_back_2 = New ctrl.btn()
        Me.p1 = New System.Windows.Forms.Panel()
        Me.p_body_1 = New System.Windows.Forms.Panel()
        Me.pnlWB = New System.Windows.Forms.Panel()
        Me.wb = New System.Windows.Forms.WebBrowser()
        Me.p_button_1 = New System.Windows.Forms.Panel()
        Me.btn_next_1 = New ctrl.btn()
        Me.btn_cancel_1 = New ctrl.btn()
        Me.p5 = New System.Windows.Forms.Panel()
        Me.p_body_5 = New System.Windows.Forms.Panel()
        Me.capInvoiceURL = New System.Windows.Forms.Label()
        Me.lblInvoiceUrl = New System.Windows.Forms.Label()
        Me.capUserContactEmail = New System.Windows.Forms.Label()
        Me.lblUserContactEmail = New System.Windows.Forms.Label()
        Me.capWaitingVerify2 = New System.Windows.Forms.Label()
        Me.lblPaymentVerify2 = New System.Windows.Forms.Label()
        Me.capPaymentID = New System.Windows.Forms.Label()
        Me.lblRequestID = New System.Windows.Forms.Label()
        Me.lblRequestSent = New System.Windows.Forms.Label()
        Me.p_button_5 = New System.Windows.Forms.Panel()
        Me.btn_next_5 = New ctrl.btn()
        Me.p4 = New System.Windows.Forms.Panel()
        Me.p_button_4 = New System.Windows.Forms.Panel()
        Me.btn_next_4 = New ctrl.btn()
        Me.btn_cancel_4 = New ctrl.btn()
        Me.p_body_4 = New System.Windows.Forms.Panel()
        Me.capInvoiceURL2 = New System.Windows.Forms.Label()
        Me.lblInvoiceUrl2 = New System.Windows.Forms.Label()
        Me.capAdminEmail2 = New System.Windows.Forms.Label()
        Me.lblAdminEmail2 = New System.Windows.Forms.Label()
        Me.capAdminContactNo2 = New System.Windows.Forms.Label()
        Me.lblAdminContactNo2 = New System.Windows.Forms.Label()
        Me.capPaymentID2 = New System.Windows.Forms.Label()
        Me.lblPaymentID2 = New System.Windows.Forms.Label()
        Me.capAmount2 = New System.Windows.Forms.Label()
        Me.lblAmount2 = New System.Windows.Forms.Label()
        Me.capAdminName2 = New System.Windows.Forms.Label()
        Me.lblAdminName2 = New System.Windows.Forms.Label()
        Me.lblPayPalRedirect = New System.Windows.Forms.Label()
        Me.p0 = New System.Windows.Forms.Panel()
        Me.ploadingicon_preview = New System.Windows.Forms.Panel()
        Me.ploading_preview = New System.Windows.Forms.PictureBox()
        Me.p3 = New System.Windows.Forms.Panel()
        Me.p_body_3 = New System.Windows.Forms.Panel()
        Me.pnlLoadingIcon = New System.Windows.Forms.Panel()
        Me.picLoading = New System.Windows.Forms.PictureBox()
        Me.noti_3 = New ctrl.noti()
        Me.capAdminEmail = New System.Windows.Forms.Label()
        Me.lblAdminEmail = New System.Windows.Forms.Label()
        Me.capAdminContactNo = New System.Windows.Forms.Label()
        Me.lblAdminContactNo = New System.Windows.Forms.Label()
        Me.capAmount = New System.Windows.Forms.Label()
        Me.lblAmount = New System.Windows.Forms.Label()
        Me.lblReceipt = New System.Windows.Forms.Label()
        Me.picReceipt = New System.Windows.Forms.PictureBox()
        Me.capAccNo = New System.Windows.Forms.Label()
        Me.lblAccNo = New System.Windows.Forms.Label()
        Me.capAdminName = New System.Windows.Forms.Label()
        Me.capBank = New System.Windows.Forms.Label()
        Me.lblAdminName = New System.Windows.Forms.Label()
        Me.lblBank = New System.Windows.Forms.Label()
        Me.lblPleaseBankIn = New System.Windows.Forms.Label()
        Me.p_button_3 = New System.Windows.Forms.Panel()
        Me.btn_next_3 = New ctrl.btn()
        Me.btn_back_3 = New ctrl.btn()
        Me.frmBG.WorkingArea.SuspendLayout()
        Me.frmBG.SuspendLayout()
        Me.p2.SuspendLayout()
        Me.p_body_2.SuspendLayout()
        Me.pnlExtendInfo.SuspendLayout()
        Me.pnlEmail.SuspendLayout()
        Me.p_button_2.SuspendLayout()
        Me.p1.SuspendLayout()
        Me.p_body_1.SuspendLayout()
        Me.pnlWB.SuspendLayout()
        Me.p_button_1.SuspendLayout()
        Me.p5.SuspendLayout()
        Me.p_body_5.SuspendLayout()
        Me.p_button_5.SuspendLayout()
        Me.p4.SuspendLayout()
        Me.p_button_4.SuspendLayout()
        Me.p_body_4.SuspendLayout()
        Me.p0.SuspendLayout()
        CType(Me.ploading_preview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p3.SuspendLayout()
        Me.p_body_3.SuspendLayout()
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picReceipt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p_button_3.SuspendLayout()
        Me.SuspendLayout()
        '
        'frmBG
        '
        Me.frmBG.AutoSize = True
        Me.frmBG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmBG.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmBG.Location = New System.Drawing.Point(0, 0)
        Me.frmBG.Name = "frmBG"
        Me.frmBG.Size = New System.Drawing.Size(459, 469)
        Me.frmBG.TabIndex = 0
        '
        'frmBG.WorkingArea
        '
        Me.frmBG.WorkingArea.AutoSize = True
        Me.frmBG.WorkingArea.Controls.Add(Me.p3)
        Me.frmBG.WorkingArea.Controls.Add(Me.p2)
        Me.frmBG.WorkingArea.Controls.Add(Me.p1)
        Me.frmBG.WorkingArea.Controls.Add(Me.p5)
        Me.frmBG.WorkingArea.Controls.Add(Me.p4)
        Me.frmBG.WorkingArea.Controls.Add(Me.p0)
        Me.frmBG.WorkingArea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmBG.WorkingArea.Location = New System.Drawing.Point(1, 32)
        Me.frmBG.WorkingArea.Name = "WorkingArea"
        Me.frmBG.WorkingArea.Size = New System.Drawing.Size(457, 436)
        Me.frmBG.WorkingArea.TabIndex = 27
        '
        'p2
        '
        Me.p2.AutoSize = True
        Me.p2.Controls.Add(Me.p_body_2)
        Me.p2.Controls.Add(Me.p_button_2)
        Me.p2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p2.Location = New System.Drawing.Point(0, 0)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(457, 436)
        Me.p2.TabIndex = 19
        '
        'p_body_2
        '
        Me.p_body_2.Controls.Add(Me.norefund)
        Me.p_body_2.Controls.Add(Me.Panel1)
        Me.p_body_2.Controls.Add(Me.pnlExtendInfo)
        Me.p_body_2.Controls.Add(Me.pnlEmail)
        Me.p_body_2.Controls.Add(Me.noti_2)
        Me.p_body_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p_body_2.Location = New System.Drawing.Point(0, 0)
        Me.p_body_2.Name = "p_body_2"
        Me.p_body_2.Padding = New System.Windows.Forms.Padding(10)
        Me.p_body_2.Size = New System.Drawing.Size(457, 383)
        Me.p_body_2.TabIndex = 7
        '
        'norefund
        '
        Me.norefund.Animation = True
        Me.norefund.AnimationSpeed = 5
        Me.norefund.AutoClose = 0
        Me.norefund.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.norefund.BackColor = System.Drawing.Color.Transparent
        Me.norefund.ColorStyle = ctrl.noti.ColorStyleType.Error
        Me.norefund.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.norefund.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.norefund.Icon = My.Resources.error_big
        Me.norefund.Location = New System.Drawing.Point(10, 316)
        Me.norefund.Message = "We will not make refunds. Please make sure you make the right decision."
        Me.norefund.MinimumSize = New System.Drawing.Size(300, 0)
        Me.norefund.Name = "norefund"
        Me.norefund.OpenHeight = 60
        Me.norefund.ShowClose = False
        Me.norefund.Size = New System.Drawing.Size(437, 57)
        Me.norefund.TabIndex = 14
        Me.norefund.Title = "Remember"
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(10, 276)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.Panel1.Size = New System.Drawing.Size(437, 10)
        Me.Panel1.TabIndex = 13
        '
        'pnlExtendInfo
        '
        Me.pnlExtendInfo.AutoSize = True
        Me.pnlExtendInfo.Controls.Add(Me.lblNormalPrice)
        Me.pnlExtendInfo.Controls.Add(Me.Label1)
        Me.pnlExtendInfo.Controls.Add(Me.capPrice)
        Me.pnlExtendInfo.Controls.Add(Me.capWaitingVerify)
        Me.pnlExtendInfo.Controls.Add(Me.cboPaymentType)
        Me.pnlExtendInfo.Controls.Add(Me.cboCurrency)
        Me.pnlExtendInfo.Controls.Add(Me.lblExtendDays)
        Me.pnlExtendInfo.Controls.Add(Me.cboExtendDays)
        Me.pnlExtendInfo.Controls.Add(Me.lblPaymentType)
        Me.pnlExtendInfo.Controls.Add(Me.lblWaitingVerify)
        Me.pnlExtendInfo.Controls.Add(Me.lblPrice)
        Me.pnlExtendInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlExtendInfo.Location = New System.Drawing.Point(10, 149)
        Me.pnlExtendInfo.Name = "pnlExtendInfo"
        Me.pnlExtendInfo.Size = New System.Drawing.Size(437, 127)
        Me.pnlExtendInfo.TabIndex = 11
        '
        'lblNormalPrice
        '
        Me.lblNormalPrice.AutoSize = True
        Me.lblNormalPrice.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Strikeout)
        Me.lblNormalPrice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.lblNormalPrice.Location = New System.Drawing.Point(216, 114)
        Me.lblNormalPrice.Name = "lblNormalPrice"
        Me.lblNormalPrice.Size = New System.Drawing.Size(126, 13)
        Me.lblNormalPrice.TabIndex = 14
        Me.lblNormalPrice.Text = "Normal Price MYR 10.00"
        Me.lblNormalPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNormalPrice.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Currency"
        '
        'capPrice
        '
        Me.capPrice.AutoSize = True
        Me.capPrice.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.capPrice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.capPrice.Location = New System.Drawing.Point(148, 114)
        Me.capPrice.Name = "capPrice"
        Me.capPrice.Size = New System.Drawing.Size(62, 13)
        Me.capPrice.TabIndex = 11
        Me.capPrice.Text = "MYR 10.00"
        '
        'capWaitingVerify
        '
        Me.capWaitingVerify.AutoSize = True
        Me.capWaitingVerify.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capWaitingVerify.Location = New System.Drawing.Point(148, 87)
        Me.capWaitingVerify.Name = "capWaitingVerify"
        Me.capWaitingVerify.Size = New System.Drawing.Size(40, 13)
        Me.capWaitingVerify.TabIndex = 10
        Me.capWaitingVerify.Text = "1 days"
        '
        'cboPaymentType
        '
        Me.cboPaymentType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPaymentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaymentType.FormattingEnabled = True
        Me.cboPaymentType.Items.AddRange(New Object() {"Bank in to Maybank", "Bank in to CIMB", "Bank in from MEPS to Maybank", "Bank in from MEPS to CIMB", "PayPal", "Visa", "MasterCard"})
        Me.cboPaymentType.Location = New System.Drawing.Point(150, 3)
        Me.cboPaymentType.Name = "cboPaymentType"
        Me.cboPaymentType.Size = New System.Drawing.Size(286, 21)
        Me.cboPaymentType.TabIndex = 9
        '
        'cboCurrency
        '
        Me.cboCurrency.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrency.FormattingEnabled = True
        Me.cboCurrency.Items.AddRange(New Object() {"AED - United Arab Emirates Dirham", "AFN - Afghan Afghani", "ALL - Albanian Lek", "AMD - Armenian Dram", "ANG - Netherlands Antillean Guilder", "AOA - Angolan Kwanza", "ARS - Argentine Peso", "AUD - Australian Dollar", "AWG - Aruban Florin", "AZN - Azerbaijani Manat", "BAM - Bosnia-Herzegovina Convertible Mark", "BBD - Barbadian Dollar", "BDT - Bangladeshi Taka", "BGN - Bulgarian Lev", "BHD - Bahraini Dinar", "BIF - Burundian Franc", "BMD - Bermudan Dollar", "BND - Brunei Dollar", "BOB - Bolivian Boliviano", "BRL - Brazilian Real", "BSD - Bahamian Dollar", "BTC - Bitcoin", "BTN - Bhutanese Ngultrum", "BWP - Botswanan Pula", "BYR - Belarusian Ruble", "BZD - Belize Dollar", "CAD - Canadian Dollar", "CDF - Congolese Franc", "CHF - Swiss Franc", "CLF - Chilean Unit of Account", "CLP - Chilean Peso", "CNH - CNH", "CNY - Chinese Yuan", "COP - Colombian Peso", "CRC - Costa Rican Colón", "CUP - Cuban Peso", "CVE - Cape Verdean Escudo", "CZK - Czech Republic Koruna", "DEM - German Mark", "DJF - Djiboutian Franc", "DKK - Danish Krone", "DOP - Dominican Peso", "DZD - Algerian Dinar", "EGP - Egyptian Pound", "ERN - Eritrean Nakfa", "ETB - Ethiopian Birr", "EUR - Euro", "FIM - Finnish Markka", "FJD - Fijian Dollar", "FKP - Falkland Islands Pound", "FRF - French Franc", "GBP - British Pound Sterling", "GEL - Georgian Lari", "GHS - Ghanaian Cedi", "GIP - Gibraltar Pound", "GMD - Gambian Dalasi", "GNF - Guinean Franc", "GTQ - Guatemalan Quetzal", "GYD - Guyanaese Dollar", "HKD - Hong Kong Dollar", "HNL - Honduran Lempira", "HRK - Croatian Kuna", "HTG - Haitian Gourde", "HUF - Hungarian Forint", "IDR - Indonesian Rupiah", "IEP - Irish Pound", "ILS - Israeli New Sheqel", "INR - Indian Rupee", "IQD - Iraqi Dinar", "IRR - Iranian Rial", "ISK - Icelandic Króna", "ITL - Italian Lira", "JMD - Jamaican Dollar", "JOD - Jordanian Dinar", "JPY - Japanese Yen", "KES - Kenyan Shilling", "KGS - Kyrgystani Som", "KHR - Cambodian Riel", "KMF - Comorian Franc", "KPW - North Korean Won", "KRW - South Korean Won", "KWD - Kuwaiti Dinar", "KYD - Cayman Islands Dollar", "KZT - Kazakhstani Tenge", "LAK - Laotian Kip", "LBP - Lebanese Pound", "LKR - Sri Lankan Rupee", "LRD - Liberian Dollar", "LSL - Lesotho Loti", "LTL - Lithuanian Litas", "LVL - Latvian Lats", "LYD - Libyan Dinar", "MAD - Moroccan Dirham", "MDL - Moldovan Leu", "MGA - Malagasy Ariary", "MKD - Macedonian Denar", "MMK - Myanmar Kyat", "MNT - Mongolian Tugrik", "MOP - Macanese Pataca", "MRO - Mauritanian Ouguiya", "MUR - Mauritian Rupee", "MVR - Maldivian Rufiyaa", "MWK - Malawian Kwacha", "MXN - Mexican Peso", "MYR - Malaysian Ringgit", "MZN - Mozambican Metical", "NAD - Namibian Dollar", "NGN - Nigerian Naira", "NIO - Nicaraguan Córdoba", "NOK - Norwegian Krone", "NPR - Nepalese Rupee", "NZD - New Zealand Dollar", "OMR - Omani Rial", "PAB - Panamanian Balboa", "PEN - Peruvian Nuevo Sol", "PGK - Papua New Guinean Kina", "PHP - Philippine Peso", "PKG - PKG", "PKR - Pakistani Rupee", "PLN - Polish Zloty", "PYG - Paraguayan Guarani", "QAR - Qatari Rial", "RON - Romanian Leu", "RSD - Serbian Dinar", "RUB - Russian Ruble", "RWF - Rwandan Franc", "SAR - Saudi Riyal", "SBD - Solomon Islands Dollar", "SCR - Seychellois Rupee", "SDG - Sudanese Pound", "SEK - Swedish Krona", "SGD - Singapore Dollar", "SHP - St. Helena Pound", "SLL - Sierra Leonean Leone", "SOS - Somali Shilling", "SRD - Surinamese Dollar", "STD - São Tomé & Príncipe Dobra", "SVC - Salvadoran Colón", "SYP - Syrian Pound", "SZL - Swazi Lilangeni", "THB - Thai Baht", "TJS - Tajikistani Somoni", "TMT - Turkmenistani Manat", "TND - Tunisian Dinar", "TOP - Tongan Paʻanga", "TRY - Turkish Lira", "TTD - Trinidad & Tobago Dollar", "TWD - New Taiwan Dollar", "TZS - Tanzanian Shilling", "UAH - Ukrainian Hryvnia", "UGX - Ugandan Shilling", "USD - US Dollar", "UYU - Uruguayan Peso", "UZS - Uzbekistan Som", "VEF - Venezuelan Bolívar", "VND - Vietnamese Dong", "VUV - Vanuatu Vatu", "WST - Samoan Tala", "XAF - CFA Franc BEAC", "XCD - East Caribbean Dollar", "XDR - Special Drawing Rights", "XOF - CFA Franc BCEAO", "XPF - CFP Franc", "YER - Yemeni Rial", "ZAR - South African Rand", "ZMK - Zambian Kwacha", "ZMW - Zambian Kwacha", "ZWL - Zimbabwean Dollar"})
        Me.cboCurrency.Location = New System.Drawing.Point(150, 57)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(286, 21)
        Me.cboCurrency.TabIndex = 13
        '
        'lblExtendDays
        '
        Me.lblExtendDays.AutoSize = True
        Me.lblExtendDays.Location = New System.Drawing.Point(4, 33)
        Me.lblExtendDays.Name = "lblExtendDays"
        Me.lblExtendDays.Size = New System.Drawing.Size(69, 13)
        Me.lblExtendDays.TabIndex = 0
        Me.lblExtendDays.Text = "Extend Days"
        '
        'cboExtendDays
        '
        Me.cboExtendDays.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboExtendDays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboExtendDays.FormattingEnabled = True
        Me.cboExtendDays.Items.AddRange(New Object() {"7 days", "30 days", "90 days", "180 days", "365 days"})
        Me.cboExtendDays.Location = New System.Drawing.Point(150, 30)
        Me.cboExtendDays.Name = "cboExtendDays"
        Me.cboExtendDays.Size = New System.Drawing.Size(286, 21)
        Me.cboExtendDays.TabIndex = 1
        '
        'lblPaymentType
        '
        Me.lblPaymentType.AutoSize = True
        Me.lblPaymentType.Location = New System.Drawing.Point(4, 6)
        Me.lblPaymentType.Name = "lblPaymentType"
        Me.lblPaymentType.Size = New System.Drawing.Size(76, 13)
        Me.lblPaymentType.TabIndex = 8
        Me.lblPaymentType.Text = "Payment Type"
        '
        'lblWaitingVerify
        '
        Me.lblWaitingVerify.AutoSize = True
        Me.lblWaitingVerify.Location = New System.Drawing.Point(5, 87)
        Me.lblWaitingVerify.Name = "lblWaitingVerify"
        Me.lblWaitingVerify.Size = New System.Drawing.Size(80, 13)
        Me.lblWaitingVerify.TabIndex = 2
        Me.lblWaitingVerify.Text = "Waiting Verify"
        '
        'lblPrice
        '
        Me.lblPrice.AutoSize = True
        Me.lblPrice.Location = New System.Drawing.Point(5, 114)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(31, 13)
        Me.lblPrice.TabIndex = 4
        Me.lblPrice.Text = "Price"
        '
        'pnlEmail
        '
        Me.pnlEmail.AutoSize = True
        Me.pnlEmail.Controls.Add(Me.cboFBEmail)
        Me.pnlEmail.Controls.Add(Me.txtContactEmail)
        Me.pnlEmail.Controls.Add(Me.lblContactEmail)
        Me.pnlEmail.Controls.Add(Me.chkFBEmailContact)
        Me.pnlEmail.Controls.Add(Me.lblFBEmail)
        Me.pnlEmail.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlEmail.Location = New System.Drawing.Point(10, 70)
        Me.pnlEmail.Name = "pnlEmail"
        Me.pnlEmail.Size = New System.Drawing.Size(437, 79)
        Me.pnlEmail.TabIndex = 10
        '
        'cboFBEmail
        '
        Me.cboFBEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboFBEmail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFBEmail.FormattingEnabled = True
        Me.cboFBEmail.Items.AddRange(New Object() {"email1@gmail.com", "email2@gmail.com", "email3@gmail.com", "email4@gmail.com"})
        Me.cboFBEmail.Location = New System.Drawing.Point(151, 1)
        Me.cboFBEmail.Name = "cboFBEmail"
        Me.cboFBEmail.Size = New System.Drawing.Size(286, 21)
        Me.cboFBEmail.TabIndex = 17
        '
        'txtContactEmail
        '
        Me.txtContactEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtContactEmail.Location = New System.Drawing.Point(150, 54)
        Me.txtContactEmail.Name = "txtContactEmail"
        Me.txtContactEmail.Size = New System.Drawing.Size(287, 22)
        Me.txtContactEmail.TabIndex = 16
        Me.txtContactEmail.Visible = False
        '
        'lblContactEmail
        '
        Me.lblContactEmail.AutoSize = True
        Me.lblContactEmail.Location = New System.Drawing.Point(5, 57)
        Me.lblContactEmail.Name = "lblContactEmail"
        Me.lblContactEmail.Size = New System.Drawing.Size(77, 13)
        Me.lblContactEmail.TabIndex = 13
        Me.lblContactEmail.Text = "Contact Email"
        Me.lblContactEmail.Visible = False
        '
        'chkFBEmailContact
        '
        Me.chkFBEmailContact.AutoSize = True
        Me.chkFBEmailContact.Checked = True
        Me.chkFBEmailContact.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFBEmailContact.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkFBEmailContact.Location = New System.Drawing.Point(150, 31)
        Me.chkFBEmailContact.Name = "chkFBEmailContact"
        Me.chkFBEmailContact.Size = New System.Drawing.Size(179, 17)
        Me.chkFBEmailContact.TabIndex = 12
        Me.chkFBEmailContact.Text = "Contact me using my FB Email"
        Me.chkFBEmailContact.UseVisualStyleBackColor = True
        '
        'lblFBEmail
        '
        Me.lblFBEmail.AutoSize = True
        Me.lblFBEmail.Location = New System.Drawing.Point(5, 7)
        Me.lblFBEmail.Name = "lblFBEmail"
        Me.lblFBEmail.Size = New System.Drawing.Size(50, 13)
        Me.lblFBEmail.TabIndex = 10
        Me.lblFBEmail.Text = "FB Email"
        '
        'noti_2
        '
        Me.noti_2.Animation = True
        Me.noti_2.AnimationSpeed = 5
        Me.noti_2.AutoClose = 0
        Me.noti_2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.noti_2.BackColor = System.Drawing.Color.Transparent
        Me.noti_2.ColorStyle = ctrl.noti.ColorStyleType.Ready
        Me.noti_2.Dock = System.Windows.Forms.DockStyle.Top
        Me.noti_2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noti_2.Icon = Nothing
        Me.noti_2.Location = New System.Drawing.Point(10, 10)
        Me.noti_2.Message = "Message"
        Me.noti_2.MinimumSize = New System.Drawing.Size(300, 0)
        Me.noti_2.Name = "noti_2"
        Me.noti_2.OpenHeight = 60
        Me.noti_2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.noti_2.ShowClose = True
        Me.noti_2.Size = New System.Drawing.Size(437, 60)
        Me.noti_2.TabIndex = 12
        Me.noti_2.Title = "Title"
        Me.noti_2.Visible = False
        '
        'p_button_2
        '
        Me.p_button_2.Controls.Add(Me.btn_next_2)
        Me.p_button_2.Controls.Add(Me.btn_back_2)
        Me.p_button_2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.p_button_2.Location = New System.Drawing.Point(0, 383)
        Me.p_button_2.Name = "p_button_2"
        Me.p_button_2.Padding = New System.Windows.Forms.Padding(10)
        Me.p_button_2.Size = New System.Drawing.Size(457, 53)
        Me.p_button_2.TabIndex = 6
        '
        'btn_next_2
        '
        Me.btn_next_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn_next_2.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btn_next_2.ColorStyle = ctrl.btn.ButtonStyle.Confirm
        Me.btn_next_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_next_2.Dock = System.Windows.Forms.DockStyle.Right
        Me.btn_next_2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_next_2.ForeColor = System.Drawing.Color.White
        Me.btn_next_2.Image = My.Resources.arrow_left_white
        Me.btn_next_2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_next_2.Location = New System.Drawing.Point(357, 10)
        Me.btn_next_2.Name = "btn_next_2"
        Me.btn_next_2.ShowBottomBorder = False
        Me.btn_next_2.ShowTopBorder = False
        Me.btn_next_2.Size = New System.Drawing.Size(90, 33)
        Me.btn_next_2.TabIndex = 10
        Me.btn_next_2.Text = "Next"
        Me.btn_next_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_next_2.TextPadding = 8
        '
        'btn_back_2
        '
        Me.btn_back_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btn_back_2.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btn_back_2.ColorStyle = ctrl.btn.ButtonStyle.Cancel
        Me.btn_back_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_back_2.Dock = System.Windows.Forms.DockStyle.Left
        Me.btn_back_2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_back_2.ForeColor = System.Drawing.Color.Black
        Me.btn_back_2.Image = Nothing
        Me.btn_back_2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_back_2.Location = New System.Drawing.Point(10, 10)
        Me.btn_back_2.Name = "btn_back_2"
        Me.btn_back_2.ShowBottomBorder = False
        Me.btn_back_2.ShowTopBorder = False
        Me.btn_back_2.Size = New System.Drawing.Size(90, 33)
        Me.btn_back_2.TabIndex = 9
        Me.btn_back_2.Text = "Cancel"
        Me.btn_back_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_back_2.TextPadding = 8
        '
        'p1
        '
        Me.p1.AutoSize = True
        Me.p1.Controls.Add(Me.p_body_1)
        Me.p1.Controls.Add(Me.p_button_1)
        Me.p1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p1.Location = New System.Drawing.Point(0, 0)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(457, 436)
        Me.p1.TabIndex = 18
        '
        'p_body_1
        '
        Me.p_body_1.Controls.Add(Me.pnlWB)
        Me.p_body_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p_body_1.Location = New System.Drawing.Point(0, 0)
        Me.p_body_1.Name = "p_body_1"
        Me.p_body_1.Padding = New System.Windows.Forms.Padding(10, 10, 10, 0)
        Me.p_body_1.Size = New System.Drawing.Size(457, 383)
        Me.p_body_1.TabIndex = 7
        '
        'pnlWB
        '
        Me.pnlWB.BackColor = System.Drawing.SystemColors.ControlDark
        Me.pnlWB.Controls.Add(Me.wb)
        Me.pnlWB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlWB.Location = New System.Drawing.Point(10, 10)
        Me.pnlWB.Name = "pnlWB"
        Me.pnlWB.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlWB.Size = New System.Drawing.Size(437, 373)
        Me.pnlWB.TabIndex = 0
        '
        'wb
        '
        Me.wb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wb.Location = New System.Drawing.Point(1, 1)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.Size = New System.Drawing.Size(435, 371)
        Me.wb.TabIndex = 0
        '
        'p_button_1
        '
        Me.p_button_1.Controls.Add(Me.btn_next_1)
        Me.p_button_1.Controls.Add(Me.btn_cancel_1)
        Me.p_button_1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.p_button_1.Location = New System.Drawing.Point(0, 383)
        Me.p_button_1.Name = "p_button_1"
        Me.p_button_1.Padding = New System.Windows.Forms.Padding(10)
        Me.p_button_1.Size = New System.Drawing.Size(457, 53)
        Me.p_button_1.TabIndex = 6
        '
        'btn_next_1
        '
        Me.btn_next_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn_next_1.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btn_next_1.ColorStyle = ctrl.btn.ButtonStyle.Confirm
        Me.btn_next_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_next_1.Dock = System.Windows.Forms.DockStyle.Right
        Me.btn_next_1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_next_1.ForeColor = System.Drawing.Color.White
        Me.btn_next_1.Image = My.Resources.arrow_left_white
        Me.btn_next_1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_next_1.Location = New System.Drawing.Point(294, 10)
        Me.btn_next_1.Name = "btn_next_1"
        Me.btn_next_1.ShowBottomBorder = False
        Me.btn_next_1.ShowTopBorder = False
        Me.btn_next_1.Size = New System.Drawing.Size(153, 33)
        Me.btn_next_1.TabIndex = 10
        Me.btn_next_1.Text = "Agree && Continue"
        Me.btn_next_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_next_1.TextPadding = 8
        '
        'btn_cancel_1
        '
        Me.btn_cancel_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btn_cancel_1.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btn_cancel_1.ColorStyle = ctrl.btn.ButtonStyle.Cancel
        Me.btn_cancel_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_cancel_1.Dock = System.Windows.Forms.DockStyle.Left
        Me.btn_cancel_1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_cancel_1.ForeColor = System.Drawing.Color.Black
        Me.btn_cancel_1.Image = My.Resources.arrow_right
        Me.btn_cancel_1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel_1.Location = New System.Drawing.Point(10, 10)
        Me.btn_cancel_1.Name = "btn_cancel_1"
        Me.btn_cancel_1.ShowBottomBorder = False
        Me.btn_cancel_1.ShowTopBorder = False
        Me.btn_cancel_1.Size = New System.Drawing.Size(90, 33)
        Me.btn_cancel_1.TabIndex = 9
        Me.btn_cancel_1.Text = "Back"
        Me.btn_cancel_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_cancel_1.TextPadding = 8
        '
        'p5
        '
        Me.p5.AutoSize = True
        Me.p5.Controls.Add(Me.p_body_5)
        Me.p5.Controls.Add(Me.p_button_5)
        Me.p5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p5.Location = New System.Drawing.Point(0, 0)
        Me.p5.Name = "p5"
        Me.p5.Size = New System.Drawing.Size(457, 436)
        Me.p5.TabIndex = 22
        '
        'p_body_5
        '
        Me.p_body_5.Controls.Add(Me.capInvoiceURL)
        Me.p_body_5.Controls.Add(Me.lblInvoiceUrl)
        Me.p_body_5.Controls.Add(Me.capUserContactEmail)
        Me.p_body_5.Controls.Add(Me.lblUserContactEmail)
        Me.p_body_5.Controls.Add(Me.capWaitingVerify2)
        Me.p_body_5.Controls.Add(Me.lblPaymentVerify2)
        Me.p_body_5.Controls.Add(Me.capPaymentID)
        Me.p_body_5.Controls.Add(Me.lblRequestID)
        Me.p_body_5.Controls.Add(Me.lblRequestSent)
        Me.p_body_5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p_body_5.Location = New System.Drawing.Point(0, 0)
        Me.p_body_5.Name = "p_body_5"
        Me.p_body_5.Padding = New System.Windows.Forms.Padding(10)
        Me.p_body_5.Size = New System.Drawing.Size(457, 383)
        Me.p_body_5.TabIndex = 7
        '
        'capInvoiceURL
        '
        Me.capInvoiceURL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.capInvoiceURL.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capInvoiceURL.Location = New System.Drawing.Point(158, 102)
        Me.capInvoiceURL.Name = "capInvoiceURL"
        Me.capInvoiceURL.Size = New System.Drawing.Size(256, 42)
        Me.capInvoiceURL.TabIndex = 35
        Me.capInvoiceURL.Text = "http://url"
        '
        'lblInvoiceUrl
        '
        Me.lblInvoiceUrl.AutoSize = True
        Me.lblInvoiceUrl.Location = New System.Drawing.Point(16, 102)
        Me.lblInvoiceUrl.Name = "lblInvoiceUrl"
        Me.lblInvoiceUrl.Size = New System.Drawing.Size(66, 13)
        Me.lblInvoiceUrl.TabIndex = 34
        Me.lblInvoiceUrl.Text = "Invoice URL"
        '
        'capUserContactEmail
        '
        Me.capUserContactEmail.AutoSize = True
        Me.capUserContactEmail.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capUserContactEmail.Location = New System.Drawing.Point(158, 81)
        Me.capUserContactEmail.Name = "capUserContactEmail"
        Me.capUserContactEmail.Size = New System.Drawing.Size(127, 13)
        Me.capUserContactEmail.TabIndex = 22
        Me.capUserContactEmail.Text = "example@domain.com"
        '
        'lblUserContactEmail
        '
        Me.lblUserContactEmail.AutoSize = True
        Me.lblUserContactEmail.Location = New System.Drawing.Point(15, 81)
        Me.lblUserContactEmail.Name = "lblUserContactEmail"
        Me.lblUserContactEmail.Size = New System.Drawing.Size(103, 13)
        Me.lblUserContactEmail.TabIndex = 21
        Me.lblUserContactEmail.Text = "Your Contact Email"
        '
        'capWaitingVerify2
        '
        Me.capWaitingVerify2.AutoSize = True
        Me.capWaitingVerify2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capWaitingVerify2.Location = New System.Drawing.Point(157, 59)
        Me.capWaitingVerify2.Name = "capWaitingVerify2"
        Me.capWaitingVerify2.Size = New System.Drawing.Size(86, 13)
        Me.capWaitingVerify2.TabIndex = 20
        Me.capWaitingVerify2.Text = "3 working days"
        '
        'lblPaymentVerify2
        '
        Me.lblPaymentVerify2.AutoSize = True
        Me.lblPaymentVerify2.Location = New System.Drawing.Point(14, 59)
        Me.lblPaymentVerify2.Name = "lblPaymentVerify2"
        Me.lblPaymentVerify2.Size = New System.Drawing.Size(82, 13)
        Me.lblPaymentVerify2.TabIndex = 19
        Me.lblPaymentVerify2.Text = "Payment Verify"
        '
        'capPaymentID
        '
        Me.capPaymentID.AutoSize = True
        Me.capPaymentID.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capPaymentID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.capPaymentID.Location = New System.Drawing.Point(158, 38)
        Me.capPaymentID.Name = "capPaymentID"
        Me.capPaymentID.Size = New System.Drawing.Size(79, 13)
        Me.capPaymentID.TabIndex = 18
        Me.capPaymentID.Text = "000000000000"
        '
        'lblRequestID
        '
        Me.lblRequestID.AutoSize = True
        Me.lblRequestID.Location = New System.Drawing.Point(15, 38)
        Me.lblRequestID.Name = "lblRequestID"
        Me.lblRequestID.Size = New System.Drawing.Size(76, 13)
        Me.lblRequestID.TabIndex = 17
        Me.lblRequestID.Text = "Reference No"
        '
        'lblRequestSent
        '
        Me.lblRequestSent.AutoSize = True
        Me.lblRequestSent.Location = New System.Drawing.Point(14, 13)
        Me.lblRequestSent.Name = "lblRequestSent"
        Me.lblRequestSent.Size = New System.Drawing.Size(351, 13)
        Me.lblRequestSent.TabIndex = 16
        Me.lblRequestSent.Text = "We already receive your request. We will contact you by email later."
        '
        'p_button_5
        '
        Me.p_button_5.Controls.Add(Me.btn_next_5)
        Me.p_button_5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.p_button_5.Location = New System.Drawing.Point(0, 383)
        Me.p_button_5.Name = "p_button_5"
        Me.p_button_5.Padding = New System.Windows.Forms.Padding(10)
        Me.p_button_5.Size = New System.Drawing.Size(457, 53)
        Me.p_button_5.TabIndex = 6
        '
        'btn_next_5
        '
        Me.btn_next_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn_next_5.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btn_next_5.ColorStyle = ctrl.btn.ButtonStyle.Confirm
        Me.btn_next_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_next_5.Dock = System.Windows.Forms.DockStyle.Right
        Me.btn_next_5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_next_5.ForeColor = System.Drawing.Color.White
        Me.btn_next_5.Image = Nothing
        Me.btn_next_5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_next_5.Location = New System.Drawing.Point(357, 10)
        Me.btn_next_5.Name = "btn_next_5"
        Me.btn_next_5.ShowBottomBorder = False
        Me.btn_next_5.ShowTopBorder = False
        Me.btn_next_5.Size = New System.Drawing.Size(90, 33)
        Me.btn_next_5.TabIndex = 10
        Me.btn_next_5.Text = "Finish"
        Me.btn_next_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_next_5.TextPadding = 8
        '
        'p4
        '
        Me.p4.AutoSize = True
        Me.p4.Controls.Add(Me.p_button_4)
        Me.p4.Controls.Add(Me.p_body_4)
        Me.p4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p4.Location = New System.Drawing.Point(0, 0)
        Me.p4.Name = "p4"
        Me.p4.Size = New System.Drawing.Size(457, 436)
        Me.p4.TabIndex = 21
        '
        'p_button_4
        '
        Me.p_button_4.Controls.Add(Me.btn_next_4)
        Me.p_button_4.Controls.Add(Me.btn_cancel_4)
        Me.p_button_4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.p_button_4.Location = New System.Drawing.Point(0, 383)
        Me.p_button_4.Name = "p_button_4"
        Me.p_button_4.Padding = New System.Windows.Forms.Padding(10)
        Me.p_button_4.Size = New System.Drawing.Size(457, 53)
        Me.p_button_4.TabIndex = 6
        '
        'btn_next_4
        '
        Me.btn_next_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn_next_4.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btn_next_4.ColorStyle = ctrl.btn.ButtonStyle.Confirm
        Me.btn_next_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_next_4.Dock = System.Windows.Forms.DockStyle.Right
        Me.btn_next_4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_next_4.ForeColor = System.Drawing.Color.White
        Me.btn_next_4.Image = My.Resources.arrow_left_white
        Me.btn_next_4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_next_4.Location = New System.Drawing.Point(313, 10)
        Me.btn_next_4.Name = "btn_next_4"
        Me.btn_next_4.ShowBottomBorder = False
        Me.btn_next_4.ShowTopBorder = False
        Me.btn_next_4.Size = New System.Drawing.Size(134, 33)
        Me.btn_next_4.TabIndex = 10
        Me.btn_next_4.Text = "Go to PayPal"
        Me.btn_next_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_next_4.TextPadding = 8
        '
        'btn_cancel_4
        '
        Me.btn_cancel_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btn_cancel_4.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btn_cancel_4.ColorStyle = ctrl.btn.ButtonStyle.Cancel
        Me.btn_cancel_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_cancel_4.Dock = System.Windows.Forms.DockStyle.Left
        Me.btn_cancel_4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_cancel_4.ForeColor = System.Drawing.Color.Black
        Me.btn_cancel_4.Image = Nothing
        Me.btn_cancel_4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel_4.Location = New System.Drawing.Point(10, 10)
        Me.btn_cancel_4.Name = "btn_cancel_4"
        Me.btn_cancel_4.ShowBottomBorder = False
        Me.btn_cancel_4.ShowTopBorder = False
        Me.btn_cancel_4.Size = New System.Drawing.Size(90, 33)
        Me.btn_cancel_4.TabIndex = 9
        Me.btn_cancel_4.Text = "Pay Later"
        Me.btn_cancel_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_cancel_4.TextPadding = 8
        '
        'p_body_4
        '
        Me.p_body_4.Controls.Add(Me.capInvoiceURL2)
        Me.p_body_4.Controls.Add(Me.lblInvoiceUrl2)
        Me.p_body_4.Controls.Add(Me.capAdminEmail2)
        Me.p_body_4.Controls.Add(Me.lblAdminEmail2)
        Me.p_body_4.Controls.Add(Me.capAdminContactNo2)
        Me.p_body_4.Controls.Add(Me.lblAdminContactNo2)
        Me.p_body_4.Controls.Add(Me.capPaymentID2)
        Me.p_body_4.Controls.Add(Me.lblPaymentID2)
        Me.p_body_4.Controls.Add(Me.capAmount2)
        Me.p_body_4.Controls.Add(Me.lblAmount2)
        Me.p_body_4.Controls.Add(Me.capAdminName2)
        Me.p_body_4.Controls.Add(Me.lblAdminName2)
        Me.p_body_4.Controls.Add(Me.lblPayPalRedirect)
        Me.p_body_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p_body_4.Location = New System.Drawing.Point(0, 0)
        Me.p_body_4.Name = "p_body_4"
        Me.p_body_4.Padding = New System.Windows.Forms.Padding(10)
        Me.p_body_4.Size = New System.Drawing.Size(457, 436)
        Me.p_body_4.TabIndex = 7
        '
        'capInvoiceURL2
        '
        Me.capInvoiceURL2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.capInvoiceURL2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capInvoiceURL2.Location = New System.Drawing.Point(158, 144)
        Me.capInvoiceURL2.Name = "capInvoiceURL2"
        Me.capInvoiceURL2.Size = New System.Drawing.Size(256, 45)
        Me.capInvoiceURL2.TabIndex = 33
        Me.capInvoiceURL2.Text = "http://url"
        '
        'lblInvoiceUrl2
        '
        Me.lblInvoiceUrl2.AutoSize = True
        Me.lblInvoiceUrl2.Location = New System.Drawing.Point(16, 144)
        Me.lblInvoiceUrl2.Name = "lblInvoiceUrl2"
        Me.lblInvoiceUrl2.Size = New System.Drawing.Size(66, 13)
        Me.lblInvoiceUrl2.TabIndex = 32
        Me.lblInvoiceUrl2.Text = "Invoice URL"
        '
        'capAdminEmail2
        '
        Me.capAdminEmail2.AutoSize = True
        Me.capAdminEmail2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capAdminEmail2.Location = New System.Drawing.Point(158, 81)
        Me.capAdminEmail2.Name = "capAdminEmail2"
        Me.capAdminEmail2.Size = New System.Drawing.Size(144, 13)
        Me.capAdminEmail2.TabIndex = 31
        Me.capAdminEmail2.Text = "support@vendor.example"
        '
        'lblAdminEmail2
        '
        Me.lblAdminEmail2.AutoSize = True
        Me.lblAdminEmail2.Location = New System.Drawing.Point(15, 81)
        Me.lblAdminEmail2.Name = "lblAdminEmail2"
        Me.lblAdminEmail2.Size = New System.Drawing.Size(34, 13)
        Me.lblAdminEmail2.TabIndex = 30
        Me.lblAdminEmail2.Text = "Email"
        '
        'capAdminContactNo2
        '
        Me.capAdminContactNo2.AutoSize = True
        Me.capAdminContactNo2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capAdminContactNo2.Location = New System.Drawing.Point(158, 60)
        Me.capAdminContactNo2.Name = "capAdminContactNo2"
        Me.capAdminContactNo2.Size = New System.Drawing.Size(93, 13)
        Me.capAdminContactNo2.TabIndex = 29
        Me.capAdminContactNo2.Text = "+0-000-000-0000"
        '
        'lblAdminContactNo2
        '
        Me.lblAdminContactNo2.AutoSize = True
        Me.lblAdminContactNo2.Location = New System.Drawing.Point(15, 60)
        Me.lblAdminContactNo2.Name = "lblAdminContactNo2"
        Me.lblAdminContactNo2.Size = New System.Drawing.Size(65, 13)
        Me.lblAdminContactNo2.TabIndex = 28
        Me.lblAdminContactNo2.Text = "Contact No"
        '
        'capPaymentID2
        '
        Me.capPaymentID2.AutoSize = True
        Me.capPaymentID2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capPaymentID2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.capPaymentID2.Location = New System.Drawing.Point(158, 123)
        Me.capPaymentID2.Name = "capPaymentID2"
        Me.capPaymentID2.Size = New System.Drawing.Size(67, 13)
        Me.capPaymentID2.TabIndex = 23
        Me.capPaymentID2.Text = "0000000000"
        '
        'lblPaymentID2
        '
        Me.lblPaymentID2.AutoSize = True
        Me.lblPaymentID2.Location = New System.Drawing.Point(16, 123)
        Me.lblPaymentID2.Name = "lblPaymentID2"
        Me.lblPaymentID2.Size = New System.Drawing.Size(76, 13)
        Me.lblPaymentID2.TabIndex = 22
        Me.lblPaymentID2.Text = "Reference No"
        '
        'capAmount2
        '
        Me.capAmount2.AutoSize = True
        Me.capAmount2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capAmount2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.capAmount2.Location = New System.Drawing.Point(158, 102)
        Me.capAmount2.Name = "capAmount2"
        Me.capAmount2.Size = New System.Drawing.Size(53, 13)
        Me.capAmount2.TabIndex = 21
        Me.capAmount2.Text = "MYR0.00"
        '
        'lblAmount2
        '
        Me.lblAmount2.AutoSize = True
        Me.lblAmount2.Location = New System.Drawing.Point(16, 102)
        Me.lblAmount2.Name = "lblAmount2"
        Me.lblAmount2.Size = New System.Drawing.Size(48, 13)
        Me.lblAmount2.TabIndex = 20
        Me.lblAmount2.Text = "Amount"
        '
        'capAdminName2
        '
        Me.capAdminName2.AutoSize = True
        Me.capAdminName2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capAdminName2.Location = New System.Drawing.Point(157, 39)
        Me.capAdminName2.Name = "capAdminName2"
        Me.capAdminName2.Size = New System.Drawing.Size(205, 13)
        Me.capAdminName2.TabIndex = 15
        Me.capAdminName2.Text = "Account Holder Name"
        '
        'lblAdminName2
        '
        Me.lblAdminName2.AutoSize = True
        Me.lblAdminName2.Location = New System.Drawing.Point(14, 39)
        Me.lblAdminName2.Name = "lblAdminName2"
        Me.lblAdminName2.Size = New System.Drawing.Size(39, 13)
        Me.lblAdminName2.TabIndex = 11
        Me.lblAdminName2.Text = "Pay To"
        '
        'lblPayPalRedirect
        '
        Me.lblPayPalRedirect.AutoSize = True
        Me.lblPayPalRedirect.Location = New System.Drawing.Point(13, 14)
        Me.lblPayPalRedirect.Name = "lblPayPalRedirect"
        Me.lblPayPalRedirect.Size = New System.Drawing.Size(347, 13)
        Me.lblPayPalRedirect.TabIndex = 0
        Me.lblPayPalRedirect.Text = "You will be redirect to PayPal. Please click Go to PayPal to continue"
        '
        'p0
        '
        Me.p0.BackColor = System.Drawing.Color.WhiteSmoke
        Me.p0.Controls.Add(Me.ploadingicon_preview)
        Me.p0.Controls.Add(Me.ploading_preview)
        Me.p0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p0.Location = New System.Drawing.Point(0, 0)
        Me.p0.Name = "p0"
        Me.p0.Padding = New System.Windows.Forms.Padding(10)
        Me.p0.Size = New System.Drawing.Size(457, 436)
        Me.p0.TabIndex = 23
        '
        'ploadingicon_preview
        '
        Me.ploadingicon_preview.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ploadingicon_preview.BackColor = System.Drawing.Color.Transparent
        Me.ploadingicon_preview.BackgroundImage = My.Resources.inbox_download
        Me.ploadingicon_preview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ploadingicon_preview.Location = New System.Drawing.Point(215, 205)
        Me.ploadingicon_preview.Name = "ploadingicon_preview"
        Me.ploadingicon_preview.Size = New System.Drawing.Size(26, 26)
        Me.ploadingicon_preview.TabIndex = 10
        '
        'ploading_preview
        '
        Me.ploading_preview.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ploading_preview.Image = CType(resources.GetObject("ploading_preview.Image"), System.Drawing.Image)
        Me.ploading_preview.Location = New System.Drawing.Point(202, 192)
        Me.ploading_preview.Name = "ploading_preview"
        Me.ploading_preview.Size = New System.Drawing.Size(53, 53)
        Me.ploading_preview.TabIndex = 9
        Me.ploading_preview.TabStop = False
        '
        'p3
        '
        Me.p3.AutoSize = True
        Me.p3.Controls.Add(Me.p_body_3)
        Me.p3.Controls.Add(Me.p_button_3)
        Me.p3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p3.Location = New System.Drawing.Point(0, 0)
        Me.p3.Name = "p3"
        Me.p3.Size = New System.Drawing.Size(457, 436)
        Me.p3.TabIndex = 20
        '
        'p_body_3
        '
        Me.p_body_3.Controls.Add(Me.pnlLoadingIcon)
        Me.p_body_3.Controls.Add(Me.picLoading)
        Me.p_body_3.Controls.Add(Me.noti_3)
        Me.p_body_3.Controls.Add(Me.capAdminEmail)
        Me.p_body_3.Controls.Add(Me.lblAdminEmail)
        Me.p_body_3.Controls.Add(Me.capAdminContactNo)
        Me.p_body_3.Controls.Add(Me.lblAdminContactNo)
        Me.p_body_3.Controls.Add(Me.capAmount)
        Me.p_body_3.Controls.Add(Me.lblAmount)
        Me.p_body_3.Controls.Add(Me.lblReceipt)
        Me.p_body_3.Controls.Add(Me.picReceipt)
        Me.p_body_3.Controls.Add(Me.capAccNo)
        Me.p_body_3.Controls.Add(Me.lblAccNo)
        Me.p_body_3.Controls.Add(Me.capAdminName)
        Me.p_body_3.Controls.Add(Me.capBank)
        Me.p_body_3.Controls.Add(Me.lblAdminName)
        Me.p_body_3.Controls.Add(Me.lblBank)
        Me.p_body_3.Controls.Add(Me.lblPleaseBankIn)
        Me.p_body_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p_body_3.Location = New System.Drawing.Point(0, 0)
        Me.p_body_3.Name = "p_body_3"
        Me.p_body_3.Padding = New System.Windows.Forms.Padding(10, 10, 10, 0)
        Me.p_body_3.Size = New System.Drawing.Size(457, 383)
        Me.p_body_3.TabIndex = 7
        '
        'pnlLoadingIcon
        '
        Me.pnlLoadingIcon.BackColor = System.Drawing.Color.Transparent
        Me.pnlLoadingIcon.BackgroundImage = My.Resources.setting_16
        Me.pnlLoadingIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlLoadingIcon.Location = New System.Drawing.Point(215, 265)
        Me.pnlLoadingIcon.Name = "pnlLoadingIcon"
        Me.pnlLoadingIcon.Size = New System.Drawing.Size(26, 26)
        Me.pnlLoadingIcon.TabIndex = 27
        Me.pnlLoadingIcon.Visible = False
        '
        'picLoading
        '
        Me.picLoading.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picLoading.Image = CType(resources.GetObject("picLoading.Image"), System.Drawing.Image)
        Me.picLoading.Location = New System.Drawing.Point(202, 251)
        Me.picLoading.MaximumSize = New System.Drawing.Size(53, 53)
        Me.picLoading.MinimumSize = New System.Drawing.Size(53, 53)
        Me.picLoading.Name = "picLoading"
        Me.picLoading.Size = New System.Drawing.Size(53, 53)
        Me.picLoading.TabIndex = 28
        Me.picLoading.TabStop = False
        Me.picLoading.Visible = False
        '
        'noti_3
        '
        Me.noti_3.Animation = True
        Me.noti_3.AnimationSpeed = 5
        Me.noti_3.AutoClose = 0
        Me.noti_3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.noti_3.BackColor = System.Drawing.Color.Transparent
        Me.noti_3.ColorStyle = ctrl.noti.ColorStyleType.Ready
        Me.noti_3.Dock = System.Windows.Forms.DockStyle.Top
        Me.noti_3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noti_3.Icon = Nothing
        Me.noti_3.Location = New System.Drawing.Point(10, 10)
        Me.noti_3.Message = "Message"
        Me.noti_3.MinimumSize = New System.Drawing.Size(300, 0)
        Me.noti_3.Name = "noti_3"
        Me.noti_3.OpenHeight = 60
        Me.noti_3.ShowClose = True
        Me.noti_3.Size = New System.Drawing.Size(437, 60)
        Me.noti_3.TabIndex = 26
        Me.noti_3.Title = "Title"
        Me.noti_3.Visible = False
        '
        'capAdminEmail
        '
        Me.capAdminEmail.AutoSize = True
        Me.capAdminEmail.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capAdminEmail.Location = New System.Drawing.Point(158, 79)
        Me.capAdminEmail.Name = "capAdminEmail"
        Me.capAdminEmail.Size = New System.Drawing.Size(144, 13)
        Me.capAdminEmail.TabIndex = 25
        Me.capAdminEmail.Text = "support@vendor.example"
        '
        'lblAdminEmail
        '
        Me.lblAdminEmail.AutoSize = True
        Me.lblAdminEmail.Location = New System.Drawing.Point(14, 79)
        Me.lblAdminEmail.Name = "lblAdminEmail"
        Me.lblAdminEmail.Size = New System.Drawing.Size(34, 13)
        Me.lblAdminEmail.TabIndex = 24
        Me.lblAdminEmail.Text = "Email"
        '
        'capAdminContactNo
        '
        Me.capAdminContactNo.AutoSize = True
        Me.capAdminContactNo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capAdminContactNo.Location = New System.Drawing.Point(158, 59)
        Me.capAdminContactNo.Name = "capAdminContactNo"
        Me.capAdminContactNo.Size = New System.Drawing.Size(93, 13)
        Me.capAdminContactNo.TabIndex = 23
        Me.capAdminContactNo.Text = "+0-000-000-0000"
        '
        'lblAdminContactNo
        '
        Me.lblAdminContactNo.AutoSize = True
        Me.lblAdminContactNo.Location = New System.Drawing.Point(14, 59)
        Me.lblAdminContactNo.Name = "lblAdminContactNo"
        Me.lblAdminContactNo.Size = New System.Drawing.Size(65, 13)
        Me.lblAdminContactNo.TabIndex = 22
        Me.lblAdminContactNo.Text = "Contact No"
        '
        'capAmount
        '
        Me.capAmount.AutoSize = True
        Me.capAmount.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.capAmount.Location = New System.Drawing.Point(158, 139)
        Me.capAmount.Name = "capAmount"
        Me.capAmount.Size = New System.Drawing.Size(53, 13)
        Me.capAmount.TabIndex = 21
        Me.capAmount.Text = "MYR0.00"
        '
        'lblAmount
        '
        Me.lblAmount.AutoSize = True
        Me.lblAmount.Location = New System.Drawing.Point(14, 139)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(48, 13)
        Me.lblAmount.TabIndex = 20
        Me.lblAmount.Text = "Amount"
        '
        'lblReceipt
        '
        Me.lblReceipt.AutoSize = True
        Me.lblReceipt.Location = New System.Drawing.Point(14, 159)
        Me.lblReceipt.Name = "lblReceipt"
        Me.lblReceipt.Size = New System.Drawing.Size(45, 13)
        Me.lblReceipt.TabIndex = 19
        Me.lblReceipt.Text = "Receipt"
        '
        'picReceipt
        '
        Me.picReceipt.BackgroundImage = My.Resources.picture_add
        Me.picReceipt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picReceipt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picReceipt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picReceipt.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.picReceipt.Location = New System.Drawing.Point(10, 180)
        Me.picReceipt.Name = "picReceipt"
        Me.picReceipt.Size = New System.Drawing.Size(437, 203)
        Me.picReceipt.TabIndex = 18
        Me.picReceipt.TabStop = False
        '
        'capAccNo
        '
        Me.capAccNo.AutoSize = True
        Me.capAccNo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capAccNo.Location = New System.Drawing.Point(158, 119)
        Me.capAccNo.Name = "capAccNo"
        Me.capAccNo.Size = New System.Drawing.Size(87, 13)
        Me.capAccNo.TabIndex = 17
        Me.capAccNo.Text = "000000-00-0000"
        '
        'lblAccNo
        '
        Me.lblAccNo.AutoSize = True
        Me.lblAccNo.Location = New System.Drawing.Point(14, 119)
        Me.lblAccNo.Name = "lblAccNo"
        Me.lblAccNo.Size = New System.Drawing.Size(93, 13)
        Me.lblAccNo.TabIndex = 16
        Me.lblAccNo.Text = "Account Number"
        '
        'capAdminName
        '
        Me.capAdminName.AutoSize = True
        Me.capAdminName.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capAdminName.Location = New System.Drawing.Point(157, 39)
        Me.capAdminName.Name = "capAdminName"
        Me.capAdminName.Size = New System.Drawing.Size(205, 13)
        Me.capAdminName.TabIndex = 15
        Me.capAdminName.Text = "Account Holder Name"
        '
        'capBank
        '
        Me.capBank.AutoSize = True
        Me.capBank.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capBank.Location = New System.Drawing.Point(158, 99)
        Me.capBank.Name = "capBank"
        Me.capBank.Size = New System.Drawing.Size(64, 13)
        Me.capBank.TabIndex = 14
        Me.capBank.Text = "CIMB Bank"
        '
        'lblAdminName
        '
        Me.lblAdminName.AutoSize = True
        Me.lblAdminName.Location = New System.Drawing.Point(14, 39)
        Me.lblAdminName.Name = "lblAdminName"
        Me.lblAdminName.Size = New System.Drawing.Size(39, 13)
        Me.lblAdminName.TabIndex = 11
        Me.lblAdminName.Text = "Pay To"
        '
        'lblBank
        '
        Me.lblBank.AutoSize = True
        Me.lblBank.Location = New System.Drawing.Point(14, 99)
        Me.lblBank.Name = "lblBank"
        Me.lblBank.Size = New System.Drawing.Size(33, 13)
        Me.lblBank.TabIndex = 13
        Me.lblBank.Text = "Bank"
        '
        'lblPleaseBankIn
        '
        Me.lblPleaseBankIn.AutoSize = True
        Me.lblPleaseBankIn.Location = New System.Drawing.Point(13, 14)
        Me.lblPleaseBankIn.Name = "lblPleaseBankIn"
        Me.lblPleaseBankIn.Size = New System.Drawing.Size(335, 13)
        Me.lblPleaseBankIn.TabIndex = 0
        Me.lblPleaseBankIn.Text = "Please bankin and take a picture of your receipt then click send."
        '
        'p_button_3
        '
        Me.p_button_3.Controls.Add(Me.btn_next_3)
        Me.p_button_3.Controls.Add(Me.btn_back_3)
        Me.p_button_3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.p_button_3.Location = New System.Drawing.Point(0, 383)
        Me.p_button_3.Name = "p_button_3"
        Me.p_button_3.Padding = New System.Windows.Forms.Padding(10)
        Me.p_button_3.Size = New System.Drawing.Size(457, 53)
        Me.p_button_3.TabIndex = 6
        '
        'btn_next_3
        '
        Me.btn_next_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btn_next_3.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btn_next_3.ColorStyle = ctrl.btn.ButtonStyle.Confirm
        Me.btn_next_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_next_3.Dock = System.Windows.Forms.DockStyle.Right
        Me.btn_next_3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_next_3.ForeColor = System.Drawing.Color.White
        Me.btn_next_3.Image = My.Resources.arrow_left_white
        Me.btn_next_3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_next_3.Location = New System.Drawing.Point(357, 10)
        Me.btn_next_3.Name = "btn_next_3"
        Me.btn_next_3.ShowBottomBorder = False
        Me.btn_next_3.ShowTopBorder = False
        Me.btn_next_3.Size = New System.Drawing.Size(90, 33)
        Me.btn_next_3.TabIndex = 8
        Me.btn_next_3.Text = "Next"
        Me.btn_next_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_next_3.TextPadding = 8
        '
        'btn_back_3
        '
        Me.btn_back_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btn_back_3.ButtonPadding = New System.Windows.Forms.Padding(0)
        Me.btn_back_3.ColorStyle = ctrl.btn.ButtonStyle.Cancel
        Me.btn_back_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_back_3.Dock = System.Windows.Forms.DockStyle.Left
        Me.btn_back_3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_back_3.ForeColor = System.Drawing.Color.Black
        Me.btn_back_3.Image = My.Resources.arrow_right
        Me.btn_back_3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_back_3.Location = New System.Drawing.Point(10, 10)
        Me.btn_back_3.Name = "btn_back_3"
        Me.btn_back_3.ShowBottomBorder = False
        Me.btn_back_3.ShowTopBorder = False
        Me.btn_back_3.Size = New System.Drawing.Size(90, 33)
        Me.btn_back_3.TabIndex = 7
        Me.btn_back_3.Text = "Back"
        Me.btn_back_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btn_back_3.TextPadding = 8
        '
        'frmRequestCode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(459, 469)
        Me.ControlBox = False
        Me.Controls.Add(Me.frmBG)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRequestCode"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.frmBG.WorkingArea.ResumeLayout(False)
        Me.frmBG.WorkingArea.PerformLayout()
        Me.frmBG.ResumeLayout(False)
        Me.frmBG.PerformLayout()
        Me.p2.ResumeLayout(False)
        Me.p_body_2.ResumeLayout(False)
        Me.p_body_2.PerformLayout()
        Me.pnlExtendInfo.ResumeLayout(False)
        Me.pnlExtendInfo.PerformLayout()
        Me.pnlEmail.ResumeLayout(False)
        Me.pnlEmail.PerformLayout()
        Me.p_button_2.ResumeLayout(False)
        Me.p1.ResumeLayout(False)
        Me.p_body_1.ResumeLayout(False)
        Me.pnlWB.ResumeLayout(False)
        Me.p_button_1.ResumeLayout(False)
        Me.p5.ResumeLayout(False)
        Me.p_body_5.ResumeLayout(False)
        Me.p_body_5.PerformLayout()
        Me.p_button_5.ResumeLayout(False)
        Me.p4.ResumeLayout(False)
        Me.p_button_4.ResumeLayout(False)
        Me.p_body_4.ResumeLayout(False)
        Me.p_body_4.PerformLayout()
        Me.p0.ResumeLayout(False)
        CType(Me.ploading_preview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p3.ResumeLayout(False)
        Me.p_body_3.ResumeLayout(False)
        Me.p_body_3.PerformLayout()
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picReceipt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p_button_3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents frmBG As ctrl.frm
    Friend WithEvents p5 As System.Windows.Forms.Panel
    Friend WithEvents p_body_5 As System.Windows.Forms.Panel
    Friend WithEvents capWaitingVerify2 As System.Windows.Forms.Label
    Friend WithEvents lblPaymentVerify2 As System.Windows.Forms.Label
    Friend WithEvents capPaymentID As System.Windows.Forms.Label
    Friend WithEvents lblRequestID As System.Windows.Forms.Label
    Friend WithEvents lblRequestSent As System.Windows.Forms.Label
    Friend WithEvents p_button_5 As System.Windows.Forms.Panel
    Friend WithEvents btn_next_5 As ctrl.btn
    Friend WithEvents p1 As System.Windows.Forms.Panel
    Friend WithEvents p_body_1 As System.Windows.Forms.Panel
    Friend WithEvents pnlWB As System.Windows.Forms.Panel
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
    Friend WithEvents p_button_1 As System.Windows.Forms.Panel
    Friend WithEvents btn_next_1 As ctrl.btn
    Friend WithEvents btn_cancel_1 As ctrl.btn
    Friend WithEvents p2 As System.Windows.Forms.Panel
    Friend WithEvents p_body_2 As System.Windows.Forms.Panel
    Friend WithEvents pnlExtendInfo As System.Windows.Forms.Panel
    Friend WithEvents capPrice As System.Windows.Forms.Label
    Friend WithEvents capWaitingVerify As System.Windows.Forms.Label
    Friend WithEvents cboPaymentType As System.Windows.Forms.ComboBox
    Friend WithEvents lblExtendDays As System.Windows.Forms.Label
    Friend WithEvents cboExtendDays As System.Windows.Forms.ComboBox
    Friend WithEvents lblPaymentType As System.Windows.Forms.Label
    Friend WithEvents lblWaitingVerify As System.Windows.Forms.Label
    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend WithEvents pnlEmail As System.Windows.Forms.Panel
    Friend WithEvents txtContactEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblContactEmail As System.Windows.Forms.Label
    Friend WithEvents chkFBEmailContact As System.Windows.Forms.CheckBox
    Friend WithEvents lblFBEmail As System.Windows.Forms.Label
    Friend WithEvents p_button_2 As System.Windows.Forms.Panel
    Friend WithEvents btn_next_2 As ctrl.btn
    Friend WithEvents btn_back_2 As ctrl.btn
    Friend WithEvents p3 As System.Windows.Forms.Panel
    Friend WithEvents p_body_3 As System.Windows.Forms.Panel
    Friend WithEvents capAmount As System.Windows.Forms.Label
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents lblReceipt As System.Windows.Forms.Label
    Friend WithEvents picReceipt As System.Windows.Forms.PictureBox
    Friend WithEvents capAccNo As System.Windows.Forms.Label
    Friend WithEvents lblAccNo As System.Windows.Forms.Label
    Friend WithEvents capAdminName As System.Windows.Forms.Label
    Friend WithEvents capBank As System.Windows.Forms.Label
    Friend WithEvents lblAdminName As System.Windows.Forms.Label
    Friend WithEvents lblBank As System.Windows.Forms.Label
    Friend WithEvents lblPleaseBankIn As System.Windows.Forms.Label
    Friend WithEvents p_button_3 As System.Windows.Forms.Panel
    Friend WithEvents btn_next_3 As ctrl.btn
    Friend WithEvents btn_back_3 As ctrl.btn
    Friend WithEvents p4 As System.Windows.Forms.Panel
    Friend WithEvents p_body_4 As System.Windows.Forms.Panel
    Friend WithEvents capPaymentID2 As System.Windows.Forms.Label
    Friend WithEvents lblPaymentID2 As System.Windows.Forms.Label
    Friend WithEvents capAmount2 As System.Windows.Forms.Label
    Friend WithEvents lblAmount2 As System.Windows.Forms.Label
    Friend WithEvents capAdminName2 As System.Windows.Forms.Label
    Friend WithEvents lblAdminName2 As System.Windows.Forms.Label
    Friend WithEvents lblPayPalRedirect As System.Windows.Forms.Label
    Friend WithEvents p_button_4 As System.Windows.Forms.Panel
    Friend WithEvents btn_next_4 As ctrl.btn
    Friend WithEvents btn_cancel_4 As ctrl.btn
    Friend WithEvents cboFBEmail As System.Windows.Forms.ComboBox
    Friend WithEvents p0 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents capAdminEmail As System.Windows.Forms.Label
    Friend WithEvents lblAdminEmail As System.Windows.Forms.Label
    Friend WithEvents capAdminContactNo As System.Windows.Forms.Label
    Friend WithEvents lblAdminContactNo As System.Windows.Forms.Label
    Friend WithEvents capAdminEmail2 As System.Windows.Forms.Label
    Friend WithEvents lblAdminEmail2 As System.Windows.Forms.Label
    Friend WithEvents capAdminContactNo2 As System.Windows.Forms.Label
    Friend WithEvents lblAdminContactNo2 As System.Windows.Forms.Label
    Friend WithEvents capUserContactEmail As System.Windows.Forms.Label
    Friend WithEvents lblUserContactEmail As System.Windows.Forms.Label
    Friend WithEvents noti_2 As ctrl.noti
    Friend WithEvents noti_3 As ctrl.noti
    Friend WithEvents capInvoiceURL2 As System.Windows.Forms.Label
    Friend WithEvents lblInvoiceUrl2 As System.Windows.Forms.Label
    Friend WithEvents capInvoiceURL As System.Windows.Forms.Label
    Friend WithEvents lblInvoiceUrl As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents norefund As ctrl.noti
    Friend WithEvents ploadingicon_preview As System.Windows.Forms.Panel
    Friend WithEvents ploading_preview As System.Windows.Forms.PictureBox
    Friend WithEvents pnlLoadingIcon As System.Windows.Forms.Panel
    Friend WithEvents picLoading As System.Windows.Forms.PictureBox
    Friend WithEvents lblNormalPrice As System.Windows.Forms.Label
End Class
