Namespace ValriLio
Partial Class GSTINVerify
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txt_code = New System.Windows.Forms.TextBox()
        Me.pic_box_captcha = New System.Windows.Forms.PictureBox()
        Me.pnlCapcha = New System.Windows.Forms.Panel()
        Me.btnRefreshCapcha = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnProceed = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.pnlGSTINForm = New System.Windows.Forms.Panel()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.btnPrev = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnNext = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtGSTIN = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPartyName = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.pnlGSTN = New System.Windows.Forms.Panel()
        Me.btnUpdate = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblBusActivities = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.lblConBuss = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.lblGSTINStatus = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.lblPayerType = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.lblDtCancel = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.lblDtReg = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.lblSJursidiction = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.lblCJurisdiction = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lblGSTN = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.lblLegalName = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.btnClose = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.WebUrlTimer = New System.Windows.Forms.Timer(Me.components)
        Me.CapchaTimer = New System.Windows.Forms.Timer(Me.components)
        Me.pnLogin = New System.Windows.Forms.Panel()
        Me.pnlGSTStatus = New System.Windows.Forms.Panel()
        Me.cmbQPeriod = New System.Windows.Forms.ComboBox()
        Me.cmbQFinYear = New System.Windows.Forms.ComboBox()
        Me.cmbQRetType = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnStatusUpdate = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dgtrackStatus = New System.Windows.Forms.DataGridView()
        Me.cdgMonthId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cdgARN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cdgReturnType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cdgFinYear = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cdgTaxPeriod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cdgDtoFile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cdgStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cdgMdoFile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblAssGSTIN = New System.Windows.Forms.Label()
        Me.lblAssName = New System.Windows.Forms.Label()
        Me.LblPass = New System.Windows.Forms.Label()
        Me.txtPassword = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lbUser = New System.Windows.Forms.Label()
        Me.txtUsername = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.rdAPINo = New System.Windows.Forms.RadioButton()
        Me.rdAPIYes = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pnlProfileDet = New System.Windows.Forms.Panel()
        Me.btnOthBuss = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnPOS = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnDataSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnContact = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnProfile = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.pnlPOS = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dgPOS = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlContact = New System.Windows.Forms.Panel()
        Me.btnAuthSignFill = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblContact = New System.Windows.Forms.Label()
        Me.dgContact = New System.Windows.Forms.DataGridView()
        Me.cdgName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cdgMobile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cdgEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnGSTPractFill = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.pnlProfile = New System.Windows.Forms.Panel()
        Me.dgBussActive = New System.Windows.Forms.DataGridView()
        Me.cdgBussActivity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblCompRating = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lblTaxPayer = New System.Windows.Forms.Label()
        Me.lblConstBuss = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblStateJuri = New System.Windows.Forms.Label()
        Me.lblCenterJuri = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblGSTIN = New System.Windows.Forms.Label()
        Me.dgPropName = New System.Windows.Forms.DataGridView()
        Me.cdgPropName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlBussiness = New System.Windows.Forms.Panel()
        Me.btnOutState = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblOthBusiness = New System.Windows.Forms.Label()
        Me.dgBussiness = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnWithState = New mySWTOOL.melraRel.MyButton.StylishButton()
        CType(Me.pic_box_captcha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCapcha.SuspendLayout()
        Me.pnlGSTINForm.SuspendLayout()
        Me.pnlGSTN.SuspendLayout()
        Me.pnLogin.SuspendLayout()
        Me.pnlGSTStatus.SuspendLayout()
        CType(Me.dgtrackStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlProfileDet.SuspendLayout()
        Me.pnlPOS.SuspendLayout()
        CType(Me.dgPOS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlContact.SuspendLayout()
        CType(Me.dgContact, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlProfile.SuspendLayout()
        CType(Me.dgBussActive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgPropName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBussiness.SuspendLayout()
        CType(Me.dgBussiness, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txt_code
        '
        Me.txt_code.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_code.Location = New System.Drawing.Point(7, 87)
        Me.txt_code.MaxLength = 10
        Me.txt_code.Name = "txt_code"
        Me.txt_code.Size = New System.Drawing.Size(165, 29)
        Me.txt_code.TabIndex = 44
        Me.txt_code.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pic_box_captcha
        '
        Me.pic_box_captcha.BackColor = System.Drawing.Color.Transparent
        Me.pic_box_captcha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic_box_captcha.Location = New System.Drawing.Point(7, 8)
        Me.pic_box_captcha.Name = "pic_box_captcha"
        Me.pic_box_captcha.Size = New System.Drawing.Size(280, 73)
        Me.pic_box_captcha.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_box_captcha.TabIndex = 45
        Me.pic_box_captcha.TabStop = False
        '
        'pnlCapcha
        '
        Me.pnlCapcha.Controls.Add(Me.btnRefreshCapcha)
        Me.pnlCapcha.Controls.Add(Me.btnProceed)
        Me.pnlCapcha.Controls.Add(Me.txt_code)
        Me.pnlCapcha.Controls.Add(Me.pic_box_captcha)
        Me.pnlCapcha.Location = New System.Drawing.Point(141, 141)
        Me.pnlCapcha.Name = "pnlCapcha"
        Me.pnlCapcha.Size = New System.Drawing.Size(294, 125)
        Me.pnlCapcha.TabIndex = 47
        '
        'btnRefreshCapcha
        '
        Me.btnRefreshCapcha.Location = New System.Drawing.Point(178, 91)
        Me.btnRefreshCapcha.Name = "btnRefreshCapcha"
        Me.btnRefreshCapcha.Size = New System.Drawing.Size(16, 21)
        Me.btnRefreshCapcha.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.m6
        Me.btnRefreshCapcha.TabIndex = 53
        Me.btnRefreshCapcha.Text = "R"
        Me.btnRefreshCapcha.UseVisualStyleBackColor = True
        '
        'btnProceed
        '
        Me.btnProceed.Location = New System.Drawing.Point(200, 87)
        Me.btnProceed.Name = "btnProceed"
        Me.btnProceed.Size = New System.Drawing.Size(87, 29)
        Me.btnProceed.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.m6
        Me.btnProceed.TabIndex = 52
        Me.btnProceed.Text = "Proceed"
        Me.btnProceed.UseVisualStyleBackColor = True
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(0, 351)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(577, 24)
        Me.ProgressBar.TabIndex = 48
        '
        'lblProgress
        '
        Me.lblProgress.BackColor = System.Drawing.Color.White
        Me.lblProgress.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgress.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblProgress.Location = New System.Drawing.Point(-3, 275)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(578, 101)
        Me.lblProgress.TabIndex = 49
        Me.lblProgress.Text = "Please wait..."
        Me.lblProgress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHeader
        '
        Me.lblHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(577, 26)
        Me.lblHeader.TabIndex = 50
        Me.lblHeader.Text = "GSTIN VERIFICATION"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlGSTINForm
        '
        Me.pnlGSTINForm.Controls.Add(Me.lblCount)
        Me.pnlGSTINForm.Controls.Add(Me.btnPrev)
        Me.pnlGSTINForm.Controls.Add(Me.btnNext)
        Me.pnlGSTINForm.Controls.Add(Me.Label2)
        Me.pnlGSTINForm.Controls.Add(Me.txtGSTIN)
        Me.pnlGSTINForm.Controls.Add(Me.Label1)
        Me.pnlGSTINForm.Controls.Add(Me.txtPartyName)
        Me.pnlGSTINForm.Controls.Add(Me.ProgressBar)
        Me.pnlGSTINForm.Controls.Add(Me.pnlGSTN)
        Me.pnlGSTINForm.Location = New System.Drawing.Point(-1, 29)
        Me.pnlGSTINForm.Name = "pnlGSTINForm"
        Me.pnlGSTINForm.Size = New System.Drawing.Size(577, 380)
        Me.pnlGSTINForm.TabIndex = 51
        Me.pnlGSTINForm.Visible = False
        '
        'lblCount
        '
        Me.lblCount.BackColor = System.Drawing.Color.Yellow
        Me.lblCount.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount.Location = New System.Drawing.Point(454, 52)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(110, 21)
        Me.lblCount.TabIndex = 54
        Me.lblCount.Text = "Please wait..."
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPrev
        '
        Me.btnPrev.Location = New System.Drawing.Point(11, 49)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(43, 24)
        Me.btnPrev.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.m6
        Me.btnPrev.TabIndex = 53
        Me.btnPrev.Text = "Prev"
        Me.btnPrev.UseVisualStyleBackColor = True
        Me.btnPrev.Visible = False
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnNext.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Location = New System.Drawing.Point(512, 19)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(53, 26)
        Me.btnNext.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.m6
        Me.btnNext.TabIndex = 53
        Me.btnNext.Text = "NEXT"
        Me.btnNext.UseCompatibleTextRendering = True
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(73, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 14)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "GSTIN"
        '
        'txtGSTIN
        '
        Me.txtGSTIN.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGSTIN.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtGSTIN.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGSTIN.AllowHelp = False
        Me.txtGSTIN.AllowsNegative = False
        Me.txtGSTIN.AllowsSpaces = True
        Me.txtGSTIN.AllowType = False
        Me.txtGSTIN.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.txtGSTIN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGSTIN.CharCase = False
        Me.txtGSTIN.conStr = Nothing
        Me.txtGSTIN.DecimalsPlaces = CType(0, Short)
        Me.txtGSTIN.EnableHelpButton = False
        Me.txtGSTIN.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGSTIN.ForeColor = System.Drawing.Color.Black
        Me.txtGSTIN.HasParentCntrl = True
        Me.txtGSTIN.HelpFieldName = ""
        Me.txtGSTIN.HelpImage = Nothing
        Me.txtGSTIN.HelpKeyField = ""
        Me.txtGSTIN.InActiveBackColor = System.Drawing.Color.White
        Me.txtGSTIN.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtGSTIN.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGSTIN.Location = New System.Drawing.Point(128, 49)
        Me.txtGSTIN.MaxValue = 999999999999999.0R
        Me.txtGSTIN.MinValue = 0.0R
        Me.txtGSTIN.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1._None
        Me.txtGSTIN.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1._None
        Me.txtGSTIN.Name = "txtGSTIN"
        Me.txtGSTIN.OpenHelpUp = False
        Me.txtGSTIN.PinCode = False
        Me.txtGSTIN.Size = New System.Drawing.Size(320, 26)
        Me.txtGSTIN.TabIndex = 50
        Me.txtGSTIN.TableName = ""
        Me.txtGSTIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 14)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "NAME"
        '
        'txtPartyName
        '
        Me.txtPartyName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPartyName.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPartyName.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPartyName.AllowHelp = False
        Me.txtPartyName.AllowsNegative = False
        Me.txtPartyName.AllowsSpaces = True
        Me.txtPartyName.AllowType = False
        Me.txtPartyName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.txtPartyName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPartyName.CharCase = False
        Me.txtPartyName.conStr = Nothing
        Me.txtPartyName.DecimalsPlaces = CType(0, Short)
        Me.txtPartyName.EnableHelpButton = False
        Me.txtPartyName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPartyName.ForeColor = System.Drawing.Color.Black
        Me.txtPartyName.HasParentCntrl = True
        Me.txtPartyName.HelpFieldName = ""
        Me.txtPartyName.HelpImage = Nothing
        Me.txtPartyName.HelpKeyField = ""
        Me.txtPartyName.InActiveBackColor = System.Drawing.Color.White
        Me.txtPartyName.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPartyName.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPartyName.Location = New System.Drawing.Point(69, 19)
        Me.txtPartyName.MaxValue = 999999999999999.0R
        Me.txtPartyName.MinValue = 0.0R
        Me.txtPartyName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1._None
        Me.txtPartyName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1._None
        Me.txtPartyName.Name = "txtPartyName"
        Me.txtPartyName.OpenHelpUp = False
        Me.txtPartyName.PinCode = False
        Me.txtPartyName.Size = New System.Drawing.Size(438, 26)
        Me.txtPartyName.TabIndex = 50
        Me.txtPartyName.TableName = ""
        '
        'pnlGSTN
        '
        Me.pnlGSTN.BackColor = System.Drawing.Color.Lavender
        Me.pnlGSTN.Controls.Add(Me.btnUpdate)
        Me.pnlGSTN.Controls.Add(Me.lblBusActivities)
        Me.pnlGSTN.Controls.Add(Me.Label45)
        Me.pnlGSTN.Controls.Add(Me.lblConBuss)
        Me.pnlGSTN.Controls.Add(Me.Label44)
        Me.pnlGSTN.Controls.Add(Me.lblGSTINStatus)
        Me.pnlGSTN.Controls.Add(Me.Label43)
        Me.pnlGSTN.Controls.Add(Me.lblPayerType)
        Me.pnlGSTN.Controls.Add(Me.Label42)
        Me.pnlGSTN.Controls.Add(Me.lblDtCancel)
        Me.pnlGSTN.Controls.Add(Me.Label41)
        Me.pnlGSTN.Controls.Add(Me.lblDtReg)
        Me.pnlGSTN.Controls.Add(Me.Label39)
        Me.pnlGSTN.Controls.Add(Me.lblSJursidiction)
        Me.pnlGSTN.Controls.Add(Me.Label40)
        Me.pnlGSTN.Controls.Add(Me.lblCJurisdiction)
        Me.pnlGSTN.Controls.Add(Me.Label38)
        Me.pnlGSTN.Controls.Add(Me.lblGSTN)
        Me.pnlGSTN.Controls.Add(Me.Label35)
        Me.pnlGSTN.Controls.Add(Me.lblLegalName)
        Me.pnlGSTN.Controls.Add(Me.Label53)
        Me.pnlGSTN.Location = New System.Drawing.Point(-2, 80)
        Me.pnlGSTN.Name = "pnlGSTN"
        Me.pnlGSTN.Size = New System.Drawing.Size(579, 269)
        Me.pnlGSTN.TabIndex = 74
        Me.pnlGSTN.Visible = False
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnUpdate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.Location = New System.Drawing.Point(196, 233)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(167, 29)
        Me.btnUpdate.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.m6
        Me.btnUpdate.TabIndex = 75
        Me.btnUpdate.Text = "UPDATE NAME"
        Me.btnUpdate.UseCompatibleTextRendering = True
        Me.btnUpdate.UseVisualStyleBackColor = False
        '
        'lblBusActivities
        '
        Me.lblBusActivities.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblBusActivities.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBusActivities.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblBusActivities.Location = New System.Drawing.Point(210, 266)
        Me.lblBusActivities.Name = "lblBusActivities"
        Me.lblBusActivities.Size = New System.Drawing.Size(355, 23)
        Me.lblBusActivities.TabIndex = 64
        Me.lblBusActivities.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblBusActivities.UseMnemonic = False
        Me.lblBusActivities.Visible = False
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.White
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Gray
        Me.Label45.Location = New System.Drawing.Point(209, 244)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(355, 19)
        Me.Label45.TabIndex = 63
        Me.Label45.Text = "Nature of Business Activities"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label45.Visible = False
        '
        'lblConBuss
        '
        Me.lblConBuss.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblConBuss.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConBuss.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblConBuss.Location = New System.Drawing.Point(209, 194)
        Me.lblConBuss.Name = "lblConBuss"
        Me.lblConBuss.Size = New System.Drawing.Size(356, 23)
        Me.lblConBuss.TabIndex = 62
        Me.lblConBuss.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblConBuss.UseMnemonic = False
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.White
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Gray
        Me.Label44.Location = New System.Drawing.Point(209, 172)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(356, 19)
        Me.Label44.TabIndex = 61
        Me.Label44.Text = "Constitution of Business"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGSTINStatus
        '
        Me.lblGSTINStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblGSTINStatus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGSTINStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblGSTINStatus.Location = New System.Drawing.Point(209, 140)
        Me.lblGSTINStatus.Name = "lblGSTINStatus"
        Me.lblGSTINStatus.Size = New System.Drawing.Size(356, 23)
        Me.lblGSTINStatus.TabIndex = 60
        Me.lblGSTINStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGSTINStatus.UseMnemonic = False
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.White
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Gray
        Me.Label43.Location = New System.Drawing.Point(209, 118)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(356, 19)
        Me.Label43.TabIndex = 59
        Me.Label43.Text = "GSTN/UIN Status"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPayerType
        '
        Me.lblPayerType.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPayerType.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPayerType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblPayerType.Location = New System.Drawing.Point(13, 194)
        Me.lblPayerType.Name = "lblPayerType"
        Me.lblPayerType.Size = New System.Drawing.Size(191, 23)
        Me.lblPayerType.TabIndex = 58
        Me.lblPayerType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPayerType.UseMnemonic = False
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.White
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Gray
        Me.Label42.Location = New System.Drawing.Point(13, 172)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(191, 19)
        Me.Label42.TabIndex = 57
        Me.Label42.Text = "Taxpayer Type"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDtCancel
        '
        Me.lblDtCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDtCancel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDtCancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblDtCancel.Location = New System.Drawing.Point(13, 266)
        Me.lblDtCancel.Name = "lblDtCancel"
        Me.lblDtCancel.Size = New System.Drawing.Size(191, 23)
        Me.lblDtCancel.TabIndex = 56
        Me.lblDtCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDtCancel.UseMnemonic = False
        Me.lblDtCancel.Visible = False
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.White
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Gray
        Me.Label41.Location = New System.Drawing.Point(13, 244)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(191, 19)
        Me.Label41.TabIndex = 55
        Me.Label41.Text = "Date of Cancellation"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label41.Visible = False
        '
        'lblDtReg
        '
        Me.lblDtReg.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDtReg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDtReg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblDtReg.Location = New System.Drawing.Point(13, 140)
        Me.lblDtReg.Name = "lblDtReg"
        Me.lblDtReg.Size = New System.Drawing.Size(191, 23)
        Me.lblDtReg.TabIndex = 54
        Me.lblDtReg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDtReg.UseMnemonic = False
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.White
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Gray
        Me.Label39.Location = New System.Drawing.Point(13, 118)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(191, 19)
        Me.Label39.TabIndex = 53
        Me.Label39.Text = "Date of registration"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSJursidiction
        '
        Me.lblSJursidiction.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSJursidiction.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSJursidiction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblSJursidiction.Location = New System.Drawing.Point(406, 89)
        Me.lblSJursidiction.Name = "lblSJursidiction"
        Me.lblSJursidiction.Size = New System.Drawing.Size(159, 23)
        Me.lblSJursidiction.TabIndex = 52
        Me.lblSJursidiction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSJursidiction.UseMnemonic = False
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.White
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Gray
        Me.Label40.Location = New System.Drawing.Point(406, 67)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(159, 19)
        Me.Label40.TabIndex = 51
        Me.Label40.Text = "State Jurisdiction"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCJurisdiction
        '
        Me.lblCJurisdiction.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCJurisdiction.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCJurisdiction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCJurisdiction.Location = New System.Drawing.Point(209, 89)
        Me.lblCJurisdiction.Name = "lblCJurisdiction"
        Me.lblCJurisdiction.Size = New System.Drawing.Size(191, 23)
        Me.lblCJurisdiction.TabIndex = 50
        Me.lblCJurisdiction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCJurisdiction.UseMnemonic = False
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.White
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Gray
        Me.Label38.Location = New System.Drawing.Point(209, 67)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(191, 19)
        Me.Label38.TabIndex = 49
        Me.Label38.Text = "Centre Jurisdiction"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGSTN
        '
        Me.lblGSTN.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblGSTN.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGSTN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblGSTN.Location = New System.Drawing.Point(12, 89)
        Me.lblGSTN.Name = "lblGSTN"
        Me.lblGSTN.Size = New System.Drawing.Size(191, 23)
        Me.lblGSTN.TabIndex = 48
        Me.lblGSTN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGSTN.UseMnemonic = False
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.White
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Gray
        Me.Label35.Location = New System.Drawing.Point(12, 67)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(191, 19)
        Me.Label35.TabIndex = 47
        Me.Label35.Text = "GSTN/UIN"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLegalName
        '
        Me.lblLegalName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblLegalName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLegalName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblLegalName.Location = New System.Drawing.Point(13, 37)
        Me.lblLegalName.Name = "lblLegalName"
        Me.lblLegalName.Size = New System.Drawing.Size(553, 23)
        Me.lblLegalName.TabIndex = 46
        Me.lblLegalName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLegalName.UseMnemonic = False
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.White
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Gray
        Me.Label53.Location = New System.Drawing.Point(13, 15)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(553, 19)
        Me.Label53.TabIndex = 45
        Me.Label53.Text = "Legal Name of Business"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Red
        Me.btnClose.Location = New System.Drawing.Point(546, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(27, 25)
        Me.btnClose.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.m6
        Me.btnClose.TabIndex = 54
        Me.btnClose.Text = "X"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'WebUrlTimer
        '
        '
        'CapchaTimer
        '
        '
        'pnLogin
        '
        Me.pnLogin.BackColor = System.Drawing.Color.FloralWhite
        Me.pnLogin.Controls.Add(Me.lblAssGSTIN)
        Me.pnLogin.Controls.Add(Me.lblAssName)
        Me.pnLogin.Controls.Add(Me.LblPass)
        Me.pnLogin.Controls.Add(Me.txtPassword)
        Me.pnLogin.Controls.Add(Me.lbUser)
        Me.pnLogin.Controls.Add(Me.txtUsername)
        Me.pnLogin.Controls.Add(Me.rdAPINo)
        Me.pnLogin.Controls.Add(Me.rdAPIYes)
        Me.pnLogin.Controls.Add(Me.Label3)
        Me.pnLogin.Controls.Add(Me.pnlGSTStatus)
        Me.pnLogin.Controls.Add(Me.pnlProfileDet)
        Me.pnLogin.Location = New System.Drawing.Point(-1, 29)
        Me.pnLogin.Name = "pnLogin"
        Me.pnLogin.Size = New System.Drawing.Size(579, 349)
        Me.pnLogin.TabIndex = 55
        Me.pnLogin.Visible = False
        '
        'pnlGSTStatus
        '
        Me.pnlGSTStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlGSTStatus.Controls.Add(Me.cmbQPeriod)
        Me.pnlGSTStatus.Controls.Add(Me.cmbQFinYear)
        Me.pnlGSTStatus.Controls.Add(Me.cmbQRetType)
        Me.pnlGSTStatus.Controls.Add(Me.Label10)
        Me.pnlGSTStatus.Controls.Add(Me.Label9)
        Me.pnlGSTStatus.Controls.Add(Me.Label8)
        Me.pnlGSTStatus.Controls.Add(Me.btnStatusUpdate)
        Me.pnlGSTStatus.Controls.Add(Me.Label6)
        Me.pnlGSTStatus.Controls.Add(Me.dgtrackStatus)
        Me.pnlGSTStatus.Location = New System.Drawing.Point(0, 63)
        Me.pnlGSTStatus.Name = "pnlGSTStatus"
        Me.pnlGSTStatus.Size = New System.Drawing.Size(579, 284)
        Me.pnlGSTStatus.TabIndex = 73
        Me.pnlGSTStatus.Visible = False
        '
        'cmbQPeriod
        '
        Me.cmbQPeriod.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbQPeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQPeriod.ForeColor = System.Drawing.Color.Black
        Me.cmbQPeriod.FormattingEnabled = True
        Me.cmbQPeriod.Items.AddRange(New Object() {"ALL", "April", "May", "June", "July", "August", "September", "October", "November", "December", "January", "February", "March"})
        Me.cmbQPeriod.Location = New System.Drawing.Point(378, 256)
        Me.cmbQPeriod.Name = "cmbQPeriod"
        Me.cmbQPeriod.Size = New System.Drawing.Size(87, 22)
        Me.cmbQPeriod.TabIndex = 5
        Me.cmbQPeriod.TabStop = False
        '
        'cmbQFinYear
        '
        Me.cmbQFinYear.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbQFinYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQFinYear.ForeColor = System.Drawing.Color.Black
        Me.cmbQFinYear.FormattingEnabled = True
        Me.cmbQFinYear.Items.AddRange(New Object() {"ALL", "2016-2017", "2017-2018", "2018-2019", "2019-2020", "2020-2021", "2021-2022", "2022-2023", "2023-2024", "2024-2025"})
        Me.cmbQFinYear.Location = New System.Drawing.Point(219, 256)
        Me.cmbQFinYear.Name = "cmbQFinYear"
        Me.cmbQFinYear.Size = New System.Drawing.Size(87, 22)
        Me.cmbQFinYear.TabIndex = 4
        Me.cmbQFinYear.TabStop = False
        '
        'cmbQRetType
        '
        Me.cmbQRetType.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbQRetType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQRetType.ForeColor = System.Drawing.Color.Black
        Me.cmbQRetType.FormattingEnabled = True
        Me.cmbQRetType.Items.AddRange(New Object() {"ALL", "GSTR3B", "GSTR1", "GSTR2A", "GSTR2", "GSTR1A", "GSTR3", "GSTR4", "ITC04"})
        Me.cmbQRetType.Location = New System.Drawing.Point(90, 256)
        Me.cmbQRetType.Name = "cmbQRetType"
        Me.cmbQRetType.Size = New System.Drawing.Size(87, 22)
        Me.cmbQRetType.TabIndex = 3
        Me.cmbQRetType.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(309, 260)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 14)
        Me.Label10.TabIndex = 58
        Me.Label10.Text = "TAX PERIOD"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(180, 260)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 14)
        Me.Label9.TabIndex = 58
        Me.Label9.Text = "YEAR"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 261)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 14)
        Me.Label8.TabIndex = 58
        Me.Label8.Text = "RETURN TYPE"
        '
        'btnStatusUpdate
        '
        Me.btnStatusUpdate.Location = New System.Drawing.Point(487, 3)
        Me.btnStatusUpdate.Name = "btnStatusUpdate"
        Me.btnStatusUpdate.Size = New System.Drawing.Size(81, 22)
        Me.btnStatusUpdate.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.m6
        Me.btnStatusUpdate.TabIndex = 2
        Me.btnStatusUpdate.Text = "Update ARN"
        Me.btnStatusUpdate.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(-2, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(576, 23)
        Me.Label6.TabIndex = 68
        Me.Label6.Text = "ASSESSEE RETURN STATUS"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgtrackStatus
        '
        Me.dgtrackStatus.AllowUserToAddRows = False
        Me.dgtrackStatus.AllowUserToDeleteRows = False
        Me.dgtrackStatus.AllowUserToOrderColumns = True
        Me.dgtrackStatus.AllowUserToResizeColumns = False
        Me.dgtrackStatus.AllowUserToResizeRows = False
        Me.dgtrackStatus.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgtrackStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgtrackStatus.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cdgMonthId, Me.cdgARN, Me.cdgReturnType, Me.cdgFinYear, Me.cdgTaxPeriod, Me.cdgDtoFile, Me.cdgStatus, Me.cdgMdoFile})
        Me.dgtrackStatus.GridColor = System.Drawing.Color.Gray
        Me.dgtrackStatus.Location = New System.Drawing.Point(-3, 31)
        Me.dgtrackStatus.MultiSelect = False
        Me.dgtrackStatus.Name = "dgtrackStatus"
        Me.dgtrackStatus.ReadOnly = True
        Me.dgtrackStatus.RowHeadersVisible = False
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgtrackStatus.RowsDefaultCellStyle = DataGridViewCellStyle13
        Me.dgtrackStatus.Size = New System.Drawing.Size(580, 221)
        Me.dgtrackStatus.TabIndex = 1
        '
        'cdgMonthId
        '
        Me.cdgMonthId.HeaderText = "MonthId"
        Me.cdgMonthId.Name = "cdgMonthId"
        Me.cdgMonthId.ReadOnly = True
        Me.cdgMonthId.Visible = False
        Me.cdgMonthId.Width = 30
        '
        'cdgARN
        '
        Me.cdgARN.HeaderText = "ARN"
        Me.cdgARN.Name = "cdgARN"
        Me.cdgARN.ReadOnly = True
        '
        'cdgReturnType
        '
        Me.cdgReturnType.HeaderText = "Return Type"
        Me.cdgReturnType.Name = "cdgReturnType"
        Me.cdgReturnType.ReadOnly = True
        '
        'cdgFinYear
        '
        Me.cdgFinYear.HeaderText = "Financial Year"
        Me.cdgFinYear.Name = "cdgFinYear"
        Me.cdgFinYear.ReadOnly = True
        '
        'cdgTaxPeriod
        '
        Me.cdgTaxPeriod.HeaderText = "Tax Period"
        Me.cdgTaxPeriod.Name = "cdgTaxPeriod"
        Me.cdgTaxPeriod.ReadOnly = True
        '
        'cdgDtoFile
        '
        Me.cdgDtoFile.HeaderText = "Date of Filling"
        Me.cdgDtoFile.Name = "cdgDtoFile"
        Me.cdgDtoFile.ReadOnly = True
        '
        'cdgStatus
        '
        Me.cdgStatus.HeaderText = "Status"
        Me.cdgStatus.Name = "cdgStatus"
        Me.cdgStatus.ReadOnly = True
        '
        'cdgMdoFile
        '
        Me.cdgMdoFile.HeaderText = "Mode of filling"
        Me.cdgMdoFile.Name = "cdgMdoFile"
        Me.cdgMdoFile.ReadOnly = True
        '
        'lblAssGSTIN
        '
        Me.lblAssGSTIN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblAssGSTIN.Location = New System.Drawing.Point(215, 34)
        Me.lblAssGSTIN.Name = "lblAssGSTIN"
        Me.lblAssGSTIN.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblAssGSTIN.Size = New System.Drawing.Size(183, 20)
        Me.lblAssGSTIN.TabIndex = 71
        Me.lblAssGSTIN.Text = "GSTIN"
        Me.lblAssGSTIN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAssName
        '
        Me.lblAssName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblAssName.Location = New System.Drawing.Point(215, 10)
        Me.lblAssName.Name = "lblAssName"
        Me.lblAssName.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblAssName.Size = New System.Drawing.Size(358, 17)
        Me.lblAssName.TabIndex = 72
        Me.lblAssName.Text = "NAME"
        Me.lblAssName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPass
        '
        Me.LblPass.AutoSize = True
        Me.LblPass.Location = New System.Drawing.Point(5, 37)
        Me.LblPass.Name = "LblPass"
        Me.LblPass.Size = New System.Drawing.Size(66, 14)
        Me.LblPass.TabIndex = 66
        Me.LblPass.Text = "PASSWORD"
        '
        'txtPassword
        '
        Me.txtPassword.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPassword.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPassword.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPassword.AllowHelp = False
        Me.txtPassword.AllowsNegative = False
        Me.txtPassword.AllowsSpaces = True
        Me.txtPassword.AllowType = False
        Me.txtPassword.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All
        Me.txtPassword.CharCase = True
        Me.txtPassword.conStr = Nothing
        Me.txtPassword.DecimalsPlaces = CType(0, Short)
        Me.txtPassword.EnableHelpButton = False
        Me.txtPassword.ForeColor = System.Drawing.Color.Black
        Me.txtPassword.HasParentCntrl = True
        Me.txtPassword.HelpFieldName = ""
        Me.txtPassword.HelpImage = Nothing
        Me.txtPassword.HelpKeyField = ""
        Me.txtPassword.InActiveBackColor = System.Drawing.Color.White
        Me.txtPassword.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPassword.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPassword.Location = New System.Drawing.Point(76, 34)
        Me.txtPassword.MaxValue = 999999999999999.0R
        Me.txtPassword.MinValue = 0.0R
        Me.txtPassword.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1._None
        Me.txtPassword.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1._None
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.OpenHelpUp = False
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.PinCode = False
        Me.txtPassword.Size = New System.Drawing.Size(133, 20)
        Me.txtPassword.TabIndex = 65
        Me.txtPassword.TableName = ""
        '
        'lbUser
        '
        Me.lbUser.AutoSize = True
        Me.lbUser.Location = New System.Drawing.Point(5, 11)
        Me.lbUser.Name = "lbUser"
        Me.lbUser.Size = New System.Drawing.Size(63, 14)
        Me.lbUser.TabIndex = 64
        Me.lbUser.Text = "USERNAME"
        '
        'txtUsername
        '
        Me.txtUsername.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtUsername.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtUsername.ActiveForeColor = System.Drawing.Color.Black
        Me.txtUsername.AllowHelp = False
        Me.txtUsername.AllowsNegative = False
        Me.txtUsername.AllowsSpaces = True
        Me.txtUsername.AllowType = False
        Me.txtUsername.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All
        Me.txtUsername.CharCase = True
        Me.txtUsername.conStr = Nothing
        Me.txtUsername.DecimalsPlaces = CType(0, Short)
        Me.txtUsername.EnableHelpButton = False
        Me.txtUsername.ForeColor = System.Drawing.Color.Black
        Me.txtUsername.HasParentCntrl = True
        Me.txtUsername.HelpFieldName = ""
        Me.txtUsername.HelpImage = Nothing
        Me.txtUsername.HelpKeyField = ""
        Me.txtUsername.InActiveBackColor = System.Drawing.Color.White
        Me.txtUsername.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtUsername.InActiveForeColor = System.Drawing.Color.Black
        Me.txtUsername.Location = New System.Drawing.Point(76, 8)
        Me.txtUsername.MaxValue = 999999999999999.0R
        Me.txtUsername.MinValue = 0.0R
        Me.txtUsername.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1._None
        Me.txtUsername.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1._None
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.OpenHelpUp = False
        Me.txtUsername.PinCode = False
        Me.txtUsername.Size = New System.Drawing.Size(133, 20)
        Me.txtUsername.TabIndex = 63
        Me.txtUsername.TableName = ""
        '
        'rdAPINo
        '
        Me.rdAPINo.AutoSize = True
        Me.rdAPINo.BackColor = System.Drawing.Color.White
        Me.rdAPINo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdAPINo.Location = New System.Drawing.Point(524, 35)
        Me.rdAPINo.Name = "rdAPINo"
        Me.rdAPINo.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.rdAPINo.Size = New System.Drawing.Size(41, 18)
        Me.rdAPINo.TabIndex = 68
        Me.rdAPINo.TabStop = True
        Me.rdAPINo.Text = "No"
        Me.rdAPINo.UseVisualStyleBackColor = False
        '
        'rdAPIYes
        '
        Me.rdAPIYes.AutoSize = True
        Me.rdAPIYes.BackColor = System.Drawing.Color.White
        Me.rdAPIYes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdAPIYes.Location = New System.Drawing.Point(477, 35)
        Me.rdAPIYes.Name = "rdAPIYes"
        Me.rdAPIYes.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.rdAPIYes.Size = New System.Drawing.Size(47, 18)
        Me.rdAPIYes.TabIndex = 68
        Me.rdAPIYes.TabStop = True
        Me.rdAPIYes.Text = "Yes"
        Me.rdAPIYes.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(404, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label3.Size = New System.Drawing.Size(162, 19)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "API Access"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlProfileDet
        '
        Me.pnlProfileDet.BackColor = System.Drawing.Color.White
        Me.pnlProfileDet.Controls.Add(Me.btnOthBuss)
        Me.pnlProfileDet.Controls.Add(Me.btnPOS)
        Me.pnlProfileDet.Controls.Add(Me.btnDataSave)
        Me.pnlProfileDet.Controls.Add(Me.btnContact)
        Me.pnlProfileDet.Controls.Add(Me.btnProfile)
        Me.pnlProfileDet.Controls.Add(Me.pnlPOS)
        Me.pnlProfileDet.Controls.Add(Me.pnlContact)
        Me.pnlProfileDet.Controls.Add(Me.pnlProfile)
        Me.pnlProfileDet.Controls.Add(Me.pnlBussiness)
        Me.pnlProfileDet.Location = New System.Drawing.Point(0, 63)
        Me.pnlProfileDet.Name = "pnlProfileDet"
        Me.pnlProfileDet.Size = New System.Drawing.Size(577, 286)
        Me.pnlProfileDet.TabIndex = 67
        Me.pnlProfileDet.Visible = False
        '
        'btnOthBuss
        '
        Me.btnOthBuss.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOthBuss.Location = New System.Drawing.Point(335, 2)
        Me.btnOthBuss.Name = "btnOthBuss"
        Me.btnOthBuss.Size = New System.Drawing.Size(112, 26)
        Me.btnOthBuss.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.m6
        Me.btnOthBuss.TabIndex = 69
        Me.btnOthBuss.Text = "Other Bussiness"
        Me.btnOthBuss.UseMnemonic = False
        Me.btnOthBuss.UseVisualStyleBackColor = False
        '
        'btnPOS
        '
        Me.btnPOS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPOS.Location = New System.Drawing.Point(138, 2)
        Me.btnPOS.Name = "btnPOS"
        Me.btnPOS.Size = New System.Drawing.Size(125, 26)
        Me.btnPOS.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.m6
        Me.btnPOS.TabIndex = 69
        Me.btnPOS.Text = "Place of Business"
        Me.btnPOS.UseMnemonic = False
        Me.btnPOS.UseVisualStyleBackColor = False
        '
        'btnDataSave
        '
        Me.btnDataSave.BackColor = System.Drawing.Color.Honeydew
        Me.btnDataSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDataSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnDataSave.Location = New System.Drawing.Point(467, 2)
        Me.btnDataSave.Name = "btnDataSave"
        Me.btnDataSave.Size = New System.Drawing.Size(106, 26)
        Me.btnDataSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.m6
        Me.btnDataSave.TabIndex = 67
        Me.btnDataSave.Text = "UPDATE DATA"
        Me.btnDataSave.UseMnemonic = False
        Me.btnDataSave.UseVisualStyleBackColor = False
        '
        'btnContact
        '
        Me.btnContact.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContact.Location = New System.Drawing.Point(269, 2)
        Me.btnContact.Name = "btnContact"
        Me.btnContact.Size = New System.Drawing.Size(60, 26)
        Me.btnContact.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.m6
        Me.btnContact.TabIndex = 54
        Me.btnContact.Text = "Contact"
        Me.btnContact.UseMnemonic = False
        Me.btnContact.UseVisualStyleBackColor = False
        '
        'btnProfile
        '
        Me.btnProfile.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProfile.Location = New System.Drawing.Point(8, 2)
        Me.btnProfile.Name = "btnProfile"
        Me.btnProfile.Size = New System.Drawing.Size(125, 26)
        Me.btnProfile.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.m6
        Me.btnProfile.TabIndex = 61
        Me.btnProfile.Text = "Assessee Profile"
        Me.btnProfile.UseMnemonic = False
        Me.btnProfile.UseVisualStyleBackColor = False
        '
        'pnlPOS
        '
        Me.pnlPOS.Controls.Add(Me.Label5)
        Me.pnlPOS.Controls.Add(Me.dgPOS)
        Me.pnlPOS.Location = New System.Drawing.Point(0, 30)
        Me.pnlPOS.Name = "pnlPOS"
        Me.pnlPOS.Size = New System.Drawing.Size(577, 256)
        Me.pnlPOS.TabIndex = 61
        Me.pnlPOS.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(6, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(567, 20)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "Place of Business"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgPOS
        '
        Me.dgPOS.AllowUserToAddRows = False
        Me.dgPOS.AllowUserToDeleteRows = False
        Me.dgPOS.AllowUserToOrderColumns = True
        Me.dgPOS.AllowUserToResizeColumns = False
        Me.dgPOS.AllowUserToResizeRows = False
        Me.dgPOS.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dgPOS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPOS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
        Me.dgPOS.GridColor = System.Drawing.Color.Gainsboro
        Me.dgPOS.Location = New System.Drawing.Point(7, 39)
        Me.dgPOS.Name = "dgPOS"
        Me.dgPOS.ReadOnly = True
        Me.dgPOS.RowHeadersVisible = False
        Me.dgPOS.Size = New System.Drawing.Size(565, 210)
        Me.dgPOS.TabIndex = 0
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Type"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Nature of Business"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 200
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Address"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 240
        '
        'pnlContact
        '
        Me.pnlContact.Controls.Add(Me.btnAuthSignFill)
        Me.pnlContact.Controls.Add(Me.lblContact)
        Me.pnlContact.Controls.Add(Me.dgContact)
        Me.pnlContact.Controls.Add(Me.btnGSTPractFill)
        Me.pnlContact.Location = New System.Drawing.Point(0, 30)
        Me.pnlContact.Name = "pnlContact"
        Me.pnlContact.Size = New System.Drawing.Size(577, 256)
        Me.pnlContact.TabIndex = 59
        Me.pnlContact.Visible = False
        '
        'btnAuthSignFill
        '
        Me.btnAuthSignFill.BackColor = System.Drawing.Color.Honeydew
        Me.btnAuthSignFill.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAuthSignFill.Location = New System.Drawing.Point(138, 5)
        Me.btnAuthSignFill.Name = "btnAuthSignFill"
        Me.btnAuthSignFill.Size = New System.Drawing.Size(125, 26)
        Me.btnAuthSignFill.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.m6
        Me.btnAuthSignFill.TabIndex = 60
        Me.btnAuthSignFill.Text = "Authorised Signatory"
        Me.btnAuthSignFill.UseVisualStyleBackColor = False
        '
        'lblContact
        '
        Me.lblContact.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblContact.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContact.ForeColor = System.Drawing.Color.Black
        Me.lblContact.Location = New System.Drawing.Point(9, 34)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(560, 20)
        Me.lblContact.TabIndex = 59
        Me.lblContact.Text = "Contact Details"
        Me.lblContact.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgContact
        '
        Me.dgContact.AllowUserToAddRows = False
        Me.dgContact.AllowUserToDeleteRows = False
        Me.dgContact.AllowUserToOrderColumns = True
        Me.dgContact.AllowUserToResizeColumns = False
        Me.dgContact.AllowUserToResizeRows = False
        Me.dgContact.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dgContact.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgContact.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cdgName, Me.cdgMobile, Me.cdgEmail})
        Me.dgContact.GridColor = System.Drawing.Color.Gainsboro
        Me.dgContact.Location = New System.Drawing.Point(9, 60)
        Me.dgContact.Name = "dgContact"
        Me.dgContact.ReadOnly = True
        Me.dgContact.RowHeadersVisible = False
        Me.dgContact.Size = New System.Drawing.Size(560, 190)
        Me.dgContact.TabIndex = 0
        '
        'cdgName
        '
        Me.cdgName.HeaderText = "Name"
        Me.cdgName.Name = "cdgName"
        Me.cdgName.ReadOnly = True
        Me.cdgName.Width = 200
        '
        'cdgMobile
        '
        Me.cdgMobile.HeaderText = "Mobile"
        Me.cdgMobile.Name = "cdgMobile"
        Me.cdgMobile.ReadOnly = True
        '
        'cdgEmail
        '
        Me.cdgEmail.HeaderText = "Email Address"
        Me.cdgEmail.Name = "cdgEmail"
        Me.cdgEmail.ReadOnly = True
        Me.cdgEmail.Width = 155
        '
        'btnGSTPractFill
        '
        Me.btnGSTPractFill.BackColor = System.Drawing.Color.Honeydew
        Me.btnGSTPractFill.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGSTPractFill.Location = New System.Drawing.Point(8, 5)
        Me.btnGSTPractFill.Name = "btnGSTPractFill"
        Me.btnGSTPractFill.Size = New System.Drawing.Size(125, 26)
        Me.btnGSTPractFill.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.m6
        Me.btnGSTPractFill.TabIndex = 60
        Me.btnGSTPractFill.Text = "GST Practitioner"
        Me.btnGSTPractFill.UseVisualStyleBackColor = False
        '
        'pnlProfile
        '
        Me.pnlProfile.BackColor = System.Drawing.Color.Ivory
        Me.pnlProfile.Controls.Add(Me.dgBussActive)
        Me.pnlProfile.Controls.Add(Me.Label20)
        Me.pnlProfile.Controls.Add(Me.Label21)
        Me.pnlProfile.Controls.Add(Me.Label22)
        Me.pnlProfile.Controls.Add(Me.Label23)
        Me.pnlProfile.Controls.Add(Me.Label18)
        Me.pnlProfile.Controls.Add(Me.Label19)
        Me.pnlProfile.Controls.Add(Me.Label24)
        Me.pnlProfile.Controls.Add(Me.lblCompRating)
        Me.pnlProfile.Controls.Add(Me.lblStatus)
        Me.pnlProfile.Controls.Add(Me.lblTaxPayer)
        Me.pnlProfile.Controls.Add(Me.lblConstBuss)
        Me.pnlProfile.Controls.Add(Me.Label7)
        Me.pnlProfile.Controls.Add(Me.lblStateJuri)
        Me.pnlProfile.Controls.Add(Me.lblCenterJuri)
        Me.pnlProfile.Controls.Add(Me.Label17)
        Me.pnlProfile.Controls.Add(Me.lblName)
        Me.pnlProfile.Controls.Add(Me.Label16)
        Me.pnlProfile.Controls.Add(Me.lblGSTIN)
        Me.pnlProfile.Controls.Add(Me.dgPropName)
        Me.pnlProfile.Location = New System.Drawing.Point(0, 30)
        Me.pnlProfile.Name = "pnlProfile"
        Me.pnlProfile.Size = New System.Drawing.Size(577, 256)
        Me.pnlProfile.TabIndex = 66
        '
        'dgBussActive
        '
        Me.dgBussActive.AllowUserToAddRows = False
        Me.dgBussActive.AllowUserToDeleteRows = False
        Me.dgBussActive.AllowUserToOrderColumns = True
        Me.dgBussActive.AllowUserToResizeColumns = False
        Me.dgBussActive.AllowUserToResizeRows = False
        Me.dgBussActive.BackgroundColor = System.Drawing.Color.Azure
        Me.dgBussActive.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cdgBussActivity})
        Me.dgBussActive.Location = New System.Drawing.Point(341, 146)
        Me.dgBussActive.Name = "dgBussActive"
        Me.dgBussActive.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgBussActive.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgBussActive.Size = New System.Drawing.Size(224, 110)
        Me.dgBussActive.TabIndex = 67
        '
        'cdgBussActivity
        '
        Me.cdgBussActivity.HeaderText = "Business Activity"
        Me.cdgBussActivity.Name = "cdgBussActivity"
        Me.cdgBussActivity.Width = 200
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(310, 96)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(114, 19)
        Me.Label20.TabIndex = 64
        Me.Label20.Text = "Status"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(171, 96)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(133, 19)
        Me.Label21.TabIndex = 65
        Me.Label21.Text = "Tax Payer Type"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(12, 96)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(154, 19)
        Me.Label22.TabIndex = 62
        Me.Label22.Text = "Constitution of Business"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(428, 5)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(135, 19)
        Me.Label23.TabIndex = 63
        Me.Label23.Text = "Date of registration"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(428, 50)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(135, 19)
        Me.Label18.TabIndex = 61
        Me.Label18.Text = "State Jurisdiction"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(171, 50)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(251, 19)
        Me.Label19.TabIndex = 60
        Me.Label19.Text = "Center Jurisdiction"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(428, 96)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(135, 19)
        Me.Label24.TabIndex = 59
        Me.Label24.Text = "Compliance Rating"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCompRating
        '
        Me.lblCompRating.BackColor = System.Drawing.Color.Honeydew
        Me.lblCompRating.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompRating.Location = New System.Drawing.Point(428, 119)
        Me.lblCompRating.Name = "lblCompRating"
        Me.lblCompRating.Size = New System.Drawing.Size(135, 19)
        Me.lblCompRating.TabIndex = 59
        Me.lblCompRating.Text = "Compliance Rating"
        Me.lblCompRating.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Honeydew
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(310, 119)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(114, 19)
        Me.lblStatus.TabIndex = 59
        Me.lblStatus.Text = "GSTIN / UIN Status"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTaxPayer
        '
        Me.lblTaxPayer.BackColor = System.Drawing.Color.Honeydew
        Me.lblTaxPayer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxPayer.Location = New System.Drawing.Point(171, 119)
        Me.lblTaxPayer.Name = "lblTaxPayer"
        Me.lblTaxPayer.Size = New System.Drawing.Size(133, 19)
        Me.lblTaxPayer.TabIndex = 59
        Me.lblTaxPayer.Text = "Tax Payer Type"
        Me.lblTaxPayer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblConstBuss
        '
        Me.lblConstBuss.BackColor = System.Drawing.Color.Honeydew
        Me.lblConstBuss.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConstBuss.Location = New System.Drawing.Point(12, 119)
        Me.lblConstBuss.Name = "lblConstBuss"
        Me.lblConstBuss.Size = New System.Drawing.Size(154, 19)
        Me.lblConstBuss.TabIndex = 59
        Me.lblConstBuss.Text = "Constitution of Business"
        Me.lblConstBuss.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Honeydew
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(428, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(135, 19)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = "Date of registration"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStateJuri
        '
        Me.lblStateJuri.BackColor = System.Drawing.Color.Honeydew
        Me.lblStateJuri.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStateJuri.Location = New System.Drawing.Point(428, 74)
        Me.lblStateJuri.Name = "lblStateJuri"
        Me.lblStateJuri.Size = New System.Drawing.Size(135, 19)
        Me.lblStateJuri.TabIndex = 59
        Me.lblStateJuri.Text = "State Juridiction"
        Me.lblStateJuri.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCenterJuri
        '
        Me.lblCenterJuri.BackColor = System.Drawing.Color.Honeydew
        Me.lblCenterJuri.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCenterJuri.Location = New System.Drawing.Point(171, 74)
        Me.lblCenterJuri.Name = "lblCenterJuri"
        Me.lblCenterJuri.Size = New System.Drawing.Size(251, 19)
        Me.lblCenterJuri.TabIndex = 59
        Me.lblCenterJuri.Text = "Center Jurdiction"
        Me.lblCenterJuri.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(12, 50)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(154, 19)
        Me.Label17.TabIndex = 59
        Me.Label17.Text = "GSTIN"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.Honeydew
        Me.lblName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(12, 28)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(410, 19)
        Me.lblName.TabIndex = 59
        Me.lblName.Text = "NAME"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(12, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(410, 19)
        Me.Label16.TabIndex = 59
        Me.Label16.Text = "Name"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGSTIN
        '
        Me.lblGSTIN.BackColor = System.Drawing.Color.Honeydew
        Me.lblGSTIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGSTIN.Location = New System.Drawing.Point(12, 74)
        Me.lblGSTIN.Name = "lblGSTIN"
        Me.lblGSTIN.Size = New System.Drawing.Size(154, 19)
        Me.lblGSTIN.TabIndex = 59
        Me.lblGSTIN.Text = "GSTIN"
        Me.lblGSTIN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgPropName
        '
        Me.dgPropName.AllowUserToAddRows = False
        Me.dgPropName.AllowUserToDeleteRows = False
        Me.dgPropName.AllowUserToOrderColumns = True
        Me.dgPropName.AllowUserToResizeColumns = False
        Me.dgPropName.AllowUserToResizeRows = False
        Me.dgPropName.BackgroundColor = System.Drawing.Color.GhostWhite
        Me.dgPropName.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cdgPropName})
        Me.dgPropName.GridColor = System.Drawing.Color.Gray
        Me.dgPropName.Location = New System.Drawing.Point(11, 146)
        Me.dgPropName.MultiSelect = False
        Me.dgPropName.Name = "dgPropName"
        Me.dgPropName.ReadOnly = True
        Me.dgPropName.RowHeadersVisible = False
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgPropName.RowsDefaultCellStyle = DataGridViewCellStyle14
        Me.dgPropName.Size = New System.Drawing.Size(324, 110)
        Me.dgPropName.TabIndex = 66
        '
        'cdgPropName
        '
        Me.cdgPropName.HeaderText = "Name of Propriotor"
        Me.cdgPropName.Name = "cdgPropName"
        Me.cdgPropName.ReadOnly = True
        Me.cdgPropName.Width = 305
        '
        'pnlBussiness
        '
        Me.pnlBussiness.BackColor = System.Drawing.Color.Ivory
        Me.pnlBussiness.Controls.Add(Me.btnOutState)
        Me.pnlBussiness.Controls.Add(Me.lblOthBusiness)
        Me.pnlBussiness.Controls.Add(Me.dgBussiness)
        Me.pnlBussiness.Controls.Add(Me.btnWithState)
        Me.pnlBussiness.Location = New System.Drawing.Point(0, 30)
        Me.pnlBussiness.Name = "pnlBussiness"
        Me.pnlBussiness.Size = New System.Drawing.Size(577, 256)
        Me.pnlBussiness.TabIndex = 61
        Me.pnlBussiness.Visible = False
        '
        'btnOutState
        '
        Me.btnOutState.BackColor = System.Drawing.Color.MintCream
        Me.btnOutState.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOutState.Location = New System.Drawing.Point(107, 17)
        Me.btnOutState.Name = "btnOutState"
        Me.btnOutState.Size = New System.Drawing.Size(87, 26)
        Me.btnOutState.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.m6
        Me.btnOutState.TabIndex = 60
        Me.btnOutState.Text = "Outside State"
        Me.btnOutState.UseVisualStyleBackColor = False
        '
        'lblOthBusiness
        '
        Me.lblOthBusiness.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblOthBusiness.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOthBusiness.ForeColor = System.Drawing.Color.Black
        Me.lblOthBusiness.Location = New System.Drawing.Point(2, 48)
        Me.lblOthBusiness.Name = "lblOthBusiness"
        Me.lblOthBusiness.Size = New System.Drawing.Size(571, 20)
        Me.lblOthBusiness.TabIndex = 59
        Me.lblOthBusiness.Text = "Other Business"
        Me.lblOthBusiness.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgBussiness
        '
        Me.dgBussiness.AllowUserToAddRows = False
        Me.dgBussiness.AllowUserToDeleteRows = False
        Me.dgBussiness.AllowUserToOrderColumns = True
        Me.dgBussiness.AllowUserToResizeColumns = False
        Me.dgBussiness.AllowUserToResizeRows = False
        Me.dgBussiness.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgBussiness.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgBussiness.ColumnHeadersHeight = 25
        Me.dgBussiness.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        Me.dgBussiness.GridColor = System.Drawing.Color.Gainsboro
        Me.dgBussiness.Location = New System.Drawing.Point(3, 72)
        Me.dgBussiness.Name = "dgBussiness"
        Me.dgBussiness.ReadOnly = True
        Me.dgBussiness.RowHeadersVisible = False
        Me.dgBussiness.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToFirstHeader
        Me.dgBussiness.Size = New System.Drawing.Size(570, 181)
        Me.dgBussiness.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "GSTIN"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 140
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Date of Reg."
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Address"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 300
        '
        'btnWithState
        '
        Me.btnWithState.BackColor = System.Drawing.Color.MintCream
        Me.btnWithState.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWithState.Location = New System.Drawing.Point(9, 17)
        Me.btnWithState.Name = "btnWithState"
        Me.btnWithState.Size = New System.Drawing.Size(94, 26)
        Me.btnWithState.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.m6
        Me.btnWithState.TabIndex = 60
        Me.btnWithState.Text = "Within State"
        Me.btnWithState.UseVisualStyleBackColor = False
        '
        'GSTINVerify
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(577, 406)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.pnLogin)
        Me.Controls.Add(Me.pnlGSTINForm)
        Me.Controls.Add(Me.pnlCapcha)
        Me.Controls.Add(Me.lblProgress)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "GSTINVerify"
        CType(Me.pic_box_captcha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCapcha.ResumeLayout(False)
        Me.pnlCapcha.PerformLayout()
        Me.pnlGSTINForm.ResumeLayout(False)
        Me.pnlGSTINForm.PerformLayout()
        Me.pnlGSTN.ResumeLayout(False)
        Me.pnLogin.ResumeLayout(False)
        Me.pnLogin.PerformLayout()
        Me.pnlGSTStatus.ResumeLayout(False)
        Me.pnlGSTStatus.PerformLayout()
        CType(Me.dgtrackStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlProfileDet.ResumeLayout(False)
        Me.pnlPOS.ResumeLayout(False)
        CType(Me.dgPOS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlContact.ResumeLayout(False)
        CType(Me.dgContact, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlProfile.ResumeLayout(False)
        CType(Me.dgBussActive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgPropName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBussiness.ResumeLayout(False)
        CType(Me.dgBussiness, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
