Namespace ValriLio
Partial Class FrmReturnDet
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmReturnDet))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BtnExt = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtAckNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CmbStatus = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CmbFlMethod = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CmbFilled = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtFlDt = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.BtnRetSave = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtRetDue = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtPrevRefNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtPrevSubDt = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PnlRetDet = New System.Windows.Forms.Panel()
        Me.TxtRStatus = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.CboRetThru = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CmbItrNo = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.PnlRevDet = New System.Windows.Forms.Panel()
        Me.pnlOLTool = New System.Windows.Forms.Panel()
        Me.txtAISTISPass = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.btnOrderPdf = New System.Windows.Forms.Button()
        Me.lblOrderPdt = New System.Windows.Forms.Label()
        Me.lbl26ASDatad = New System.Windows.Forms.Label()
        Me.btn26ASData = New System.Windows.Forms.Button()
        Me.btnTISData = New System.Windows.Forms.Button()
        Me.lblAISDatad = New System.Windows.Forms.Label()
        Me.lblTISDatad = New System.Windows.Forms.Label()
        Me.btnAISData = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lblFileLocation = New System.Windows.Forms.Label()
        Me.lblLastUpdated = New System.Windows.Forms.Label()
        Me.lblProfiled = New System.Windows.Forms.Label()
        Me.btnProfileData = New System.Windows.Forms.Button()
        Me.lblRSd = New System.Windows.Forms.Label()
        Me.btnITRV = New System.Windows.Forms.Button()
        Me.btnITRForm = New System.Windows.Forms.Button()
        Me.btnDirectDataCollection = New System.Windows.Forms.Button()
        Me.btnRetHistory = New System.Windows.Forms.Button()
        Me.btnOtherAYHistory = New System.Windows.Forms.Button()
        Me.btnProceed = New System.Windows.Forms.Button()
        Me.btnRetStatus = New System.Windows.Forms.Button()
        Me.lblItrVd = New System.Windows.Forms.Label()
        Me.lblRHd = New System.Windows.Forms.Label()
        Me.lblITRFd = New System.Windows.Forms.Label()
        Me.chkOptOrderIntM = New System.Windows.Forms.CheckBox()
        Me.chkOpt26AsText = New System.Windows.Forms.CheckBox()
        Me.chkOptTISText = New System.Windows.Forms.CheckBox()
        Me.chkOptAISText = New System.Windows.Forms.CheckBox()
        Me.chkOptRS = New System.Windows.Forms.CheckBox()
        Me.chkOptRH = New System.Windows.Forms.CheckBox()
        Me.chkOptITRV = New System.Windows.Forms.CheckBox()
        Me.chkOptFORM = New System.Windows.Forms.CheckBox()
        Me.chkOptProfile = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.pnlRetDetail = New System.Windows.Forms.Panel()
        Me.btnCSV = New System.Windows.Forms.Button()
        Me.btnretHBack = New System.Windows.Forms.Button()
        Me.DgITDetail = New System.Windows.Forms.DataGridView()
        Me.lblAssRHName = New System.Windows.Forms.Label()
        Me.pnlReturnInformation = New System.Windows.Forms.Panel()
        Me.btnBackStatus = New System.Windows.Forms.Button()
        Me.lblITRForm = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.btnReturHSDet = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.lblRetStatus = New System.Windows.Forms.Label()
        Me.lblRetType = New System.Windows.Forms.Label()
        Me.lblACKNumber = New System.Windows.Forms.Label()
        Me.lblRFilingDate = New System.Windows.Forms.Label()
        Me.lblAssRSName = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.pnlProfileData = New System.Windows.Forms.Panel()
        Me.btnBackProfile = New System.Windows.Forms.Button()
        Me.TabAssInfo = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtAadhar = New System.Windows.Forms.TextBox()
        Me.lblAadharLinked = New System.Windows.Forms.Label()
        Me.lblAadhar = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtAssPAN = New System.Windows.Forms.TextBox()
        Me.txtAssStatus = New System.Windows.Forms.TextBox()
        Me.txtAssGender = New System.Windows.Forms.TextBox()
        Me.txtAssAddr = New System.Windows.Forms.TextBox()
        Me.txtAssName = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbladddr = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.dtAssDOB = New System.Windows.Forms.MaskedTextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.pnl_user_contact = New System.Windows.Forms.Panel()
        Me.txt_sec_emailid = New System.Windows.Forms.TextBox()
        Me.txt_sec_mobileno = New System.Windows.Forms.TextBox()
        Me.txt_email_id = New System.Windows.Forms.TextBox()
        Me.txt_mobile_no = New System.Windows.Forms.TextBox()
        Me.lbl_sec_emailid = New System.Windows.Forms.Label()
        Me.lbl_sec_mobileno = New System.Windows.Forms.Label()
        Me.lbl_email = New System.Windows.Forms.Label()
        Me.lbl_mobile = New System.Windows.Forms.Label()
        Me.pnl_user_contact_step2 = New System.Windows.Forms.Panel()
        Me.btn_Cancel_pnlContact_step2 = New System.Windows.Forms.Button()
        Me.btn_Save_pnlContact_step2 = New System.Windows.Forms.Button()
        Me.txt_emailpin = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txt_mobilepin = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.txtWStatus = New System.Windows.Forms.TextBox()
        Me.txtWemail = New System.Windows.Forms.TextBox()
        Me.txtWBld = New System.Windows.Forms.TextBox()
        Me.txtWWard = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtWAC = New System.Windows.Forms.TextBox()
        Me.txtWRange = New System.Windows.Forms.TextBox()
        Me.txtWAoNo = New System.Windows.Forms.TextBox()
        Me.taxWAType = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.dgBankDet = New System.Windows.Forms.DataGridView()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.cmb_country = New System.Windows.Forms.ComboBox()
        Me.txt_pincode = New System.Windows.Forms.TextBox()
        Me.txt_town = New System.Windows.Forms.TextBox()
        Me.txt_area = New System.Windows.Forms.TextBox()
        Me.txt_street = New System.Windows.Forms.TextBox()
        Me.txt_flatno = New System.Windows.Forms.TextBox()
        Me.lbl_state = New System.Windows.Forms.Label()
        Me.lbl_town = New System.Windows.Forms.Label()
        Me.lbl_area = New System.Windows.Forms.Label()
        Me.lbl_street = New System.Windows.Forms.Label()
        Me.lbl_flat = New System.Windows.Forms.Label()
        Me.cmb_state = New System.Windows.Forms.ComboBox()
        Me.lbl_pincode = New System.Windows.Forms.Label()
        Me.lbl_country = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtcontactPan = New System.Windows.Forms.TextBox()
        Me.txtdesignation = New System.Windows.Forms.TextBox()
        Me.txtfirstName = New System.Windows.Forms.TextBox()
        Me.txtmiddleName = New System.Windows.Forms.TextBox()
        Me.txtSurname = New System.Windows.Forms.TextBox()
        Me.dtrodob = New System.Windows.Forms.MaskedTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnProceedAY = New System.Windows.Forms.Button()
        Me.cboAssYear = New System.Windows.Forms.ComboBox()
        Me.PnlRetDet.SuspendLayout()
        Me.PnlRevDet.SuspendLayout()
        Me.pnlOLTool.SuspendLayout()
        Me.pnlRetDetail.SuspendLayout()
        CType(Me.DgITDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlReturnInformation.SuspendLayout()
        Me.pnlProfileData.SuspendLayout()
        Me.TabAssInfo.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.pnl_user_contact.SuspendLayout()
        Me.pnl_user_contact_step2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.dgBankDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnExt
        '
        Me.BtnExt.BackColor = System.Drawing.Color.White
        Me.BtnExt.FlatAppearance.BorderSize = 0
        Me.BtnExt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExt.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExt.ForeColor = System.Drawing.Color.Red
        Me.BtnExt.Location = New System.Drawing.Point(755, 16)
        Me.BtnExt.Name = "BtnExt"
        Me.BtnExt.Size = New System.Drawing.Size(27, 25)
        Me.BtnExt.TabIndex = 3
        Me.BtnExt.TabStop = False
        Me.BtnExt.Text = "X"
        Me.BtnExt.UseVisualStyleBackColor = False
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Maroon
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.lblTitle.Size = New System.Drawing.Size(796, 54)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "ITR RETURN DETAIL"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(140, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 15)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "STATUS"
        '
        'TxtAckNo
        '
        Me.TxtAckNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAckNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAckNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAckNo.AllowHelp = False
        Me.TxtAckNo.AllowsNegative = False
        Me.TxtAckNo.AllowsSpaces = True
        Me.TxtAckNo.AllowType = False
        Me.TxtAckNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPERCASE
        Me.TxtAckNo.BackColor = System.Drawing.Color.White
        Me.TxtAckNo.CharCase = True
        Me.TxtAckNo.conStr = Nothing
        Me.TxtAckNo.DecimalsPlaces = CType(0, Short)
        Me.TxtAckNo.EnableHelpButton = False
        Me.TxtAckNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAckNo.ForeColor = System.Drawing.Color.Black
        Me.TxtAckNo.HasParentCntrl = True
        Me.TxtAckNo.HelpFieldName = ""
        Me.TxtAckNo.HelpImage = Nothing
        Me.TxtAckNo.HelpKeyField = ""
        Me.TxtAckNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAckNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAckNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAckNo.Location = New System.Drawing.Point(308, 174)
        Me.TxtAckNo.MaxLength = 20
        Me.TxtAckNo.MaxValue = 999999999999999.0R
        Me.TxtAckNo.MinValue = 0R
        Me.TxtAckNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllType
        Me.TxtAckNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtAckNo.Name = "TxtAckNo"
        Me.TxtAckNo.OpenHelpUp = False
        Me.TxtAckNo.PinCode = False
        Me.TxtAckNo.Size = New System.Drawing.Size(237, 20)
        Me.TxtAckNo.TabIndex = 7
        Me.TxtAckNo.TableName = ""
        '
        'CmbStatus
        '
        Me.CmbStatus.BackColor = System.Drawing.Color.White
        Me.CmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbStatus.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbStatus.FormattingEnabled = True
        Me.CmbStatus.Items.AddRange(New Object() {"PENDING", "UPDER PROCESS", "PREPARED", "SUBMITTED"})
        Me.CmbStatus.Location = New System.Drawing.Point(308, 34)
        Me.CmbStatus.Name = "CmbStatus"
        Me.CmbStatus.Size = New System.Drawing.Size(125, 22)
        Me.CmbStatus.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(140, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(153, 15)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "RETURN FILING METHOD"
        '
        'CmbFlMethod
        '
        Me.CmbFlMethod.BackColor = System.Drawing.Color.White
        Me.CmbFlMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFlMethod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbFlMethod.FormattingEnabled = True
        Me.CmbFlMethod.Items.AddRange(New Object() {"ORIGINAL", "REVISED"})
        Me.CmbFlMethod.Location = New System.Drawing.Point(308, 91)
        Me.CmbFlMethod.Name = "CmbFlMethod"
        Me.CmbFlMethod.Size = New System.Drawing.Size(100, 22)
        Me.CmbFlMethod.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(140, 121)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 15)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "RETURN FILED"
        '
        'CmbFilled
        '
        Me.CmbFilled.BackColor = System.Drawing.Color.White
        Me.CmbFilled.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFilled.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbFilled.FormattingEnabled = True
        Me.CmbFilled.Items.AddRange(New Object() {"ELECTRONIC", "PAPER"})
        Me.CmbFilled.Location = New System.Drawing.Point(308, 119)
        Me.CmbFilled.Name = "CmbFilled"
        Me.CmbFilled.Size = New System.Drawing.Size(100, 22)
        Me.CmbFilled.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(140, 150)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 15)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "FILING DATE"
        '
        'TxtFlDt
        '
        Me.TxtFlDt.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtFlDt.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtFlDt.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtFlDt.AllowBlank = True
        Me.TxtFlDt.BackColor = System.Drawing.Color.White
        Me.TxtFlDt.CalOnUp = False
        Me.TxtFlDt.calVisible = True
        Me.TxtFlDt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFlDt.ForeColor = System.Drawing.Color.Black
        Me.TxtFlDt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtFlDt.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtFlDt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtFlDt.InsertKeyMode = System.Windows.Forms.InsertKeyMode.[Overwrite]
        Me.TxtFlDt.Location = New System.Drawing.Point(308, 148)
        Me.TxtFlDt.Mask = "00/00/0000"
        Me.TxtFlDt.MaxDate = New Date(0L)
        Me.TxtFlDt.MinDate = New Date(0L)
        Me.TxtFlDt.Name = "TxtFlDt"
        Me.TxtFlDt.ShowCalButton = True
        Me.TxtFlDt.Size = New System.Drawing.Size(73, 20)
        Me.TxtFlDt.TabIndex = 6
        Me.TxtFlDt.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtFlDt.ToolTipText = "Invalid Date !!"
        Me.TxtFlDt.ValidatingType = GetType(Date)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(140, 176)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(158, 15)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "ACKNOWLEDGEMENT NO."
        '
        'BtnRetSave
        '
        Me.BtnRetSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnRetSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRetSave.ForeColor = System.Drawing.Color.Black
        Me.BtnRetSave.Location = New System.Drawing.Point(597, 366)
        Me.BtnRetSave.Name = "BtnRetSave"
        Me.BtnRetSave.Size = New System.Drawing.Size(80, 62)
        Me.BtnRetSave.TabIndex = 10
        Me.BtnRetSave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&SAVE"
        Me.BtnRetSave.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(140, 66)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 15)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "RETURN DUE DATE"
        '
        'TxtRetDue
        '
        Me.TxtRetDue.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtRetDue.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtRetDue.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtRetDue.AllowBlank = True
        Me.TxtRetDue.BackColor = System.Drawing.Color.White
        Me.TxtRetDue.CalOnUp = False
        Me.TxtRetDue.calVisible = True
        Me.TxtRetDue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRetDue.ForeColor = System.Drawing.Color.Black
        Me.TxtRetDue.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRetDue.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtRetDue.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRetDue.InsertKeyMode = System.Windows.Forms.InsertKeyMode.[Overwrite]
        Me.TxtRetDue.Location = New System.Drawing.Point(308, 64)
        Me.TxtRetDue.Mask = "00/00/0000"
        Me.TxtRetDue.MaxDate = New Date(0L)
        Me.TxtRetDue.MinDate = New Date(0L)
        Me.TxtRetDue.Name = "TxtRetDue"
        Me.TxtRetDue.ShowCalButton = True
        Me.TxtRetDue.Size = New System.Drawing.Size(73, 20)
        Me.TxtRetDue.TabIndex = 2
        Me.TxtRetDue.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtRetDue.ToolTipText = "Invalid Date !!"
        Me.TxtRetDue.ValidatingType = GetType(Date)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(19, 77)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 15)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "REF. NO"
        '
        'TxtPrevRefNo
        '
        Me.TxtPrevRefNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPrevRefNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPrevRefNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPrevRefNo.AllowHelp = False
        Me.TxtPrevRefNo.AllowsNegative = False
        Me.TxtPrevRefNo.AllowsSpaces = True
        Me.TxtPrevRefNo.AllowType = False
        Me.TxtPrevRefNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPERCASE
        Me.TxtPrevRefNo.BackColor = System.Drawing.Color.White
        Me.TxtPrevRefNo.CharCase = True
        Me.TxtPrevRefNo.conStr = Nothing
        Me.TxtPrevRefNo.DecimalsPlaces = CType(0, Short)
        Me.TxtPrevRefNo.EnableHelpButton = False
        Me.TxtPrevRefNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrevRefNo.ForeColor = System.Drawing.Color.Black
        Me.TxtPrevRefNo.HasParentCntrl = True
        Me.TxtPrevRefNo.HelpFieldName = ""
        Me.TxtPrevRefNo.HelpImage = Nothing
        Me.TxtPrevRefNo.HelpKeyField = ""
        Me.TxtPrevRefNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPrevRefNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPrevRefNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPrevRefNo.Location = New System.Drawing.Point(187, 76)
        Me.TxtPrevRefNo.MaxLength = 20
        Me.TxtPrevRefNo.MaxValue = 999999999999999.0R
        Me.TxtPrevRefNo.MinValue = 0R
        Me.TxtPrevRefNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllType
        Me.TxtPrevRefNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtPrevRefNo.Name = "TxtPrevRefNo"
        Me.TxtPrevRefNo.OpenHelpUp = False
        Me.TxtPrevRefNo.PinCode = False
        Me.TxtPrevRefNo.Size = New System.Drawing.Size(237, 21)
        Me.TxtPrevRefNo.TabIndex = 12
        Me.TxtPrevRefNo.TableName = ""
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(19, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(405, 38)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "ORIGINAL RETURN FILING DETAL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(in case of Revised Return)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtPrevSubDt
        '
        Me.TxtPrevSubDt.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtPrevSubDt.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtPrevSubDt.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtPrevSubDt.AllowBlank = True
        Me.TxtPrevSubDt.BackColor = System.Drawing.Color.White
        Me.TxtPrevSubDt.CalOnUp = False
        Me.TxtPrevSubDt.calVisible = True
        Me.TxtPrevSubDt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrevSubDt.ForeColor = System.Drawing.Color.Black
        Me.TxtPrevSubDt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPrevSubDt.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtPrevSubDt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPrevSubDt.InsertKeyMode = System.Windows.Forms.InsertKeyMode.[Overwrite]
        Me.TxtPrevSubDt.Location = New System.Drawing.Point(187, 49)
        Me.TxtPrevSubDt.Mask = "00/00/0000"
        Me.TxtPrevSubDt.MaxDate = New Date(0L)
        Me.TxtPrevSubDt.MinDate = New Date(0L)
        Me.TxtPrevSubDt.Name = "TxtPrevSubDt"
        Me.TxtPrevSubDt.ShowCalButton = True
        Me.TxtPrevSubDt.Size = New System.Drawing.Size(100, 21)
        Me.TxtPrevSubDt.TabIndex = 11
        Me.TxtPrevSubDt.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtPrevSubDt.ToolTipText = "Invalid Date !!"
        Me.TxtPrevSubDt.ValidatingType = GetType(Date)
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(19, 53)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(105, 15)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "SUBMITION DATE"
        '
        'PnlRetDet
        '
        Me.PnlRetDet.BackColor = System.Drawing.Color.White
        Me.PnlRetDet.Controls.Add(Me.TxtRStatus)
        Me.PnlRetDet.Controls.Add(Me.Label32)
        Me.PnlRetDet.Controls.Add(Me.CboRetThru)
        Me.PnlRetDet.Controls.Add(Me.Label29)
        Me.PnlRetDet.Controls.Add(Me.CmbItrNo)
        Me.PnlRetDet.Controls.Add(Me.Label30)
        Me.PnlRetDet.Controls.Add(Me.PnlRevDet)
        Me.PnlRetDet.Controls.Add(Me.TxtRetDue)
        Me.PnlRetDet.Controls.Add(Me.Label10)
        Me.PnlRetDet.Controls.Add(Me.BtnRetSave)
        Me.PnlRetDet.Controls.Add(Me.Label8)
        Me.PnlRetDet.Controls.Add(Me.TxtFlDt)
        Me.PnlRetDet.Controls.Add(Me.Label7)
        Me.PnlRetDet.Controls.Add(Me.CmbFilled)
        Me.PnlRetDet.Controls.Add(Me.Label5)
        Me.PnlRetDet.Controls.Add(Me.CmbFlMethod)
        Me.PnlRetDet.Controls.Add(Me.Label4)
        Me.PnlRetDet.Controls.Add(Me.CmbStatus)
        Me.PnlRetDet.Controls.Add(Me.TxtAckNo)
        Me.PnlRetDet.Controls.Add(Me.Label3)
        Me.PnlRetDet.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlRetDet.Location = New System.Drawing.Point(0, 57)
        Me.PnlRetDet.Name = "PnlRetDet"
        Me.PnlRetDet.Size = New System.Drawing.Size(796, 469)
        Me.PnlRetDet.TabIndex = 0
        Me.PnlRetDet.Visible = False
        '
        'TxtRStatus
        '
        Me.TxtRStatus.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRStatus.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRStatus.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRStatus.AllowHelp = False
        Me.TxtRStatus.AllowsNegative = False
        Me.TxtRStatus.AllowsSpaces = True
        Me.TxtRStatus.AllowType = False
        Me.TxtRStatus.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPERCASE
        Me.TxtRStatus.BackColor = System.Drawing.Color.White
        Me.TxtRStatus.CharCase = True
        Me.TxtRStatus.conStr = Nothing
        Me.TxtRStatus.DecimalsPlaces = CType(0, Short)
        Me.TxtRStatus.EnableHelpButton = False
        Me.TxtRStatus.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRStatus.ForeColor = System.Drawing.Color.Black
        Me.TxtRStatus.HasParentCntrl = True
        Me.TxtRStatus.HelpFieldName = ""
        Me.TxtRStatus.HelpImage = Nothing
        Me.TxtRStatus.HelpKeyField = ""
        Me.TxtRStatus.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRStatus.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRStatus.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRStatus.Location = New System.Drawing.Point(308, 257)
        Me.TxtRStatus.MaxLength = 50
        Me.TxtRStatus.MaxValue = 999999999999999.0R
        Me.TxtRStatus.MinValue = 0R
        Me.TxtRStatus.Multiline = True
        Me.TxtRStatus.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllType
        Me.TxtRStatus.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtRStatus.Name = "TxtRStatus"
        Me.TxtRStatus.OpenHelpUp = False
        Me.TxtRStatus.PinCode = False
        Me.TxtRStatus.Size = New System.Drawing.Size(237, 61)
        Me.TxtRStatus.TabIndex = 25
        Me.TxtRStatus.TableName = ""
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(140, 259)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(122, 15)
        Me.Label32.TabIndex = 26
        Me.Label32.Text = "STATUS AT WEBSITE"
        '
        'CboRetThru
        '
        Me.CboRetThru.BackColor = System.Drawing.Color.White
        Me.CboRetThru.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboRetThru.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboRetThru.FormattingEnabled = True
        Me.CboRetThru.Items.AddRange(New Object() {"", "AADHAR", "EVC", "WITH DSC"})
        Me.CboRetThru.Location = New System.Drawing.Point(308, 228)
        Me.CboRetThru.Name = "CboRetThru"
        Me.CboRetThru.Size = New System.Drawing.Size(133, 24)
        Me.CboRetThru.TabIndex = 142
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(140, 230)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(159, 15)
        Me.Label29.TabIndex = 143
        Me.Label29.Text = "RETURN FILED THROUGH"
        '
        'CmbItrNo
        '
        Me.CmbItrNo.BackColor = System.Drawing.Color.White
        Me.CmbItrNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbItrNo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbItrNo.FormattingEnabled = True
        Me.CmbItrNo.Items.AddRange(New Object() {"", "ITR 1", "ITR 2", "ITR 3", "ITR 4", "ITR 4S", "ITR 5", "ITR 6", "ITR 7", "ITR 8"})
        Me.CmbItrNo.Location = New System.Drawing.Point(308, 199)
        Me.CmbItrNo.Name = "CmbItrNo"
        Me.CmbItrNo.Size = New System.Drawing.Size(73, 24)
        Me.CmbItrNo.TabIndex = 140
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(140, 201)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(95, 15)
        Me.Label30.TabIndex = 141
        Me.Label30.Text = "RETURN FORM"
        '
        'PnlRevDet
        '
        Me.PnlRevDet.BackColor = System.Drawing.Color.White
        Me.PnlRevDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlRevDet.Controls.Add(Me.Label15)
        Me.PnlRevDet.Controls.Add(Me.TxtPrevRefNo)
        Me.PnlRevDet.Controls.Add(Me.Label16)
        Me.PnlRevDet.Controls.Add(Me.Label19)
        Me.PnlRevDet.Controls.Add(Me.TxtPrevSubDt)
        Me.PnlRevDet.Enabled = False
        Me.PnlRevDet.Location = New System.Drawing.Point(120, 324)
        Me.PnlRevDet.Name = "PnlRevDet"
        Me.PnlRevDet.Size = New System.Drawing.Size(448, 103)
        Me.PnlRevDet.TabIndex = 9
        '
        'pnlOLTool
        '
        Me.pnlOLTool.BackColor = System.Drawing.Color.White
        Me.pnlOLTool.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlOLTool.Controls.Add(Me.txtAISTISPass)
        Me.pnlOLTool.Controls.Add(Me.Button2)
        Me.pnlOLTool.Controls.Add(Me.Label74)
        Me.pnlOLTool.Controls.Add(Me.btnOrderPdf)
        Me.pnlOLTool.Controls.Add(Me.lblOrderPdt)
        Me.pnlOLTool.Controls.Add(Me.lbl26ASDatad)
        Me.pnlOLTool.Controls.Add(Me.btn26ASData)
        Me.pnlOLTool.Controls.Add(Me.btnTISData)
        Me.pnlOLTool.Controls.Add(Me.lblAISDatad)
        Me.pnlOLTool.Controls.Add(Me.lblTISDatad)
        Me.pnlOLTool.Controls.Add(Me.btnAISData)
        Me.pnlOLTool.Controls.Add(Me.Button1)
        Me.pnlOLTool.Controls.Add(Me.lblFileLocation)
        Me.pnlOLTool.Controls.Add(Me.lblLastUpdated)
        Me.pnlOLTool.Controls.Add(Me.lblProfiled)
        Me.pnlOLTool.Controls.Add(Me.btnProfileData)
        Me.pnlOLTool.Controls.Add(Me.lblRSd)
        Me.pnlOLTool.Controls.Add(Me.btnITRV)
        Me.pnlOLTool.Controls.Add(Me.btnITRForm)
        Me.pnlOLTool.Controls.Add(Me.btnDirectDataCollection)
        Me.pnlOLTool.Controls.Add(Me.btnRetHistory)
        Me.pnlOLTool.Controls.Add(Me.btnOtherAYHistory)
        Me.pnlOLTool.Controls.Add(Me.btnProceed)
        Me.pnlOLTool.Controls.Add(Me.btnRetStatus)
        Me.pnlOLTool.Controls.Add(Me.lblItrVd)
        Me.pnlOLTool.Controls.Add(Me.lblRHd)
        Me.pnlOLTool.Controls.Add(Me.lblITRFd)
        Me.pnlOLTool.Controls.Add(Me.chkOptOrderIntM)
        Me.pnlOLTool.Controls.Add(Me.chkOpt26AsText)
        Me.pnlOLTool.Controls.Add(Me.chkOptTISText)
        Me.pnlOLTool.Controls.Add(Me.chkOptAISText)
        Me.pnlOLTool.Controls.Add(Me.chkOptRS)
        Me.pnlOLTool.Controls.Add(Me.chkOptRH)
        Me.pnlOLTool.Controls.Add(Me.chkOptITRV)
        Me.pnlOLTool.Controls.Add(Me.chkOptFORM)
        Me.pnlOLTool.Controls.Add(Me.chkOptProfile)
        Me.pnlOLTool.Controls.Add(Me.Label31)
        Me.pnlOLTool.Location = New System.Drawing.Point(0, 57)
        Me.pnlOLTool.Name = "pnlOLTool"
        Me.pnlOLTool.Size = New System.Drawing.Size(796, 469)
        Me.pnlOLTool.TabIndex = 152
        Me.pnlOLTool.Visible = False
        '
        'txtAISTISPass
        '
        Me.txtAISTISPass.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAISTISPass.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAISTISPass.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAISTISPass.Location = New System.Drawing.Point(672, 392)
        Me.txtAISTISPass.Name = "txtAISTISPass"
        Me.txtAISTISPass.ReadOnly = True
        Me.txtAISTISPass.Size = New System.Drawing.Size(119, 14)
        Me.txtAISTISPass.TabIndex = 475
        Me.txtAISTISPass.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button2.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Button2.ForeColor = System.Drawing.Color.Navy
        Me.Button2.Location = New System.Drawing.Point(772, 372)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(18, 18)
        Me.Button2.TabIndex = 474
        Me.Button2.Text = "C"
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Label74.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label74.Location = New System.Drawing.Point(671, 375)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(97, 15)
        Me.Label74.TabIndex = 473
        Me.Label74.Text = "AIS/TIS Password"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label74.Visible = False
        '
        'btnOrderPdf
        '
        Me.btnOrderPdf.BackColor = System.Drawing.Color.LightYellow
        Me.btnOrderPdf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOrderPdf.Location = New System.Drawing.Point(437, 368)
        Me.btnOrderPdf.Name = "btnOrderPdf"
        Me.btnOrderPdf.Size = New System.Drawing.Size(42, 25)
        Me.btnOrderPdf.TabIndex = 470
        Me.btnOrderPdf.Text = "View"
        Me.btnOrderPdf.UseVisualStyleBackColor = False
        Me.btnOrderPdf.Visible = False
        '
        'lblOrderPdt
        '
        Me.lblOrderPdt.BackColor = System.Drawing.Color.GhostWhite
        Me.lblOrderPdt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrderPdt.Location = New System.Drawing.Point(359, 366)
        Me.lblOrderPdt.Name = "lblOrderPdt"
        Me.lblOrderPdt.Size = New System.Drawing.Size(73, 28)
        Me.lblOrderPdt.TabIndex = 471
        Me.lblOrderPdt.Text = "dd/mm/yyyy"
        Me.lblOrderPdt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblOrderPdt.Visible = False
        '
        'lbl26ASDatad
        '
        Me.lbl26ASDatad.BackColor = System.Drawing.Color.GhostWhite
        Me.lbl26ASDatad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl26ASDatad.Location = New System.Drawing.Point(359, 249)
        Me.lbl26ASDatad.Name = "lbl26ASDatad"
        Me.lbl26ASDatad.Size = New System.Drawing.Size(73, 28)
        Me.lbl26ASDatad.TabIndex = 467
        Me.lbl26ASDatad.Text = "dd/mm/yyyy"
        Me.lbl26ASDatad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl26ASDatad.Visible = False
        '
        'btn26ASData
        '
        Me.btn26ASData.BackColor = System.Drawing.Color.LightYellow
        Me.btn26ASData.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn26ASData.Location = New System.Drawing.Point(437, 251)
        Me.btn26ASData.Name = "btn26ASData"
        Me.btn26ASData.Size = New System.Drawing.Size(42, 25)
        Me.btn26ASData.TabIndex = 464
        Me.btn26ASData.Text = "View"
        Me.btn26ASData.UseVisualStyleBackColor = False
        Me.btn26ASData.Visible = False
        '
        'btnTISData
        '
        Me.btnTISData.BackColor = System.Drawing.Color.LightYellow
        Me.btnTISData.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTISData.ForeColor = System.Drawing.Color.Black
        Me.btnTISData.Location = New System.Drawing.Point(437, 329)
        Me.btnTISData.Name = "btnTISData"
        Me.btnTISData.Size = New System.Drawing.Size(42, 25)
        Me.btnTISData.TabIndex = 466
        Me.btnTISData.Text = "View"
        Me.btnTISData.UseVisualStyleBackColor = False
        Me.btnTISData.Visible = False
        '
        'lblAISDatad
        '
        Me.lblAISDatad.BackColor = System.Drawing.Color.GhostWhite
        Me.lblAISDatad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAISDatad.ForeColor = System.Drawing.Color.Black
        Me.lblAISDatad.Location = New System.Drawing.Point(359, 288)
        Me.lblAISDatad.Name = "lblAISDatad"
        Me.lblAISDatad.Size = New System.Drawing.Size(73, 28)
        Me.lblAISDatad.TabIndex = 468
        Me.lblAISDatad.Text = "dd/mm/yyyy"
        Me.lblAISDatad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblAISDatad.Visible = False
        '
        'lblTISDatad
        '
        Me.lblTISDatad.BackColor = System.Drawing.Color.GhostWhite
        Me.lblTISDatad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTISDatad.ForeColor = System.Drawing.Color.Black
        Me.lblTISDatad.Location = New System.Drawing.Point(359, 327)
        Me.lblTISDatad.Name = "lblTISDatad"
        Me.lblTISDatad.Size = New System.Drawing.Size(73, 28)
        Me.lblTISDatad.TabIndex = 469
        Me.lblTISDatad.Text = "dd/mm/yyyy"
        Me.lblTISDatad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTISDatad.Visible = False
        '
        'btnAISData
        '
        Me.btnAISData.BackColor = System.Drawing.Color.LightYellow
        Me.btnAISData.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAISData.ForeColor = System.Drawing.Color.Black
        Me.btnAISData.Location = New System.Drawing.Point(437, 290)
        Me.btnAISData.Name = "btnAISData"
        Me.btnAISData.Size = New System.Drawing.Size(42, 25)
        Me.btnAISData.TabIndex = 465
        Me.btnAISData.Text = "View"
        Me.btnAISData.UseVisualStyleBackColor = False
        Me.btnAISData.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Button1.ForeColor = System.Drawing.Color.Navy
        Me.Button1.Location = New System.Drawing.Point(765, 425)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 20)
        Me.Button1.TabIndex = 416
        Me.Button1.Text = "GO"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'lblFileLocation
        '
        Me.lblFileLocation.BackColor = System.Drawing.Color.Snow
        Me.lblFileLocation.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileLocation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFileLocation.Location = New System.Drawing.Point(-1, 412)
        Me.lblFileLocation.Name = "lblFileLocation"
        Me.lblFileLocation.Padding = New System.Windows.Forms.Padding(5, 5, 0, 0)
        Me.lblFileLocation.Size = New System.Drawing.Size(796, 42)
        Me.lblFileLocation.TabIndex = 417
        Me.lblFileLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFileLocation.Visible = False
        '
        'lblLastUpdated
        '
        Me.lblLastUpdated.BackColor = System.Drawing.Color.White
        Me.lblLastUpdated.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastUpdated.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblLastUpdated.Location = New System.Drawing.Point(8, 392)
        Me.lblLastUpdated.Name = "lblLastUpdated"
        Me.lblLastUpdated.Size = New System.Drawing.Size(148, 15)
        Me.lblLastUpdated.TabIndex = 458
        Me.lblLastUpdated.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLastUpdated.UseCompatibleTextRendering = True
        Me.lblLastUpdated.Visible = False
        '
        'lblProfiled
        '
        Me.lblProfiled.BackColor = System.Drawing.Color.GhostWhite
        Me.lblProfiled.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfiled.Location = New System.Drawing.Point(359, 210)
        Me.lblProfiled.Name = "lblProfiled"
        Me.lblProfiled.Size = New System.Drawing.Size(73, 28)
        Me.lblProfiled.TabIndex = 154
        Me.lblProfiled.Text = "dd/mm/yyyy"
        Me.lblProfiled.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblProfiled.Visible = False
        '
        'btnProfileData
        '
        Me.btnProfileData.BackColor = System.Drawing.Color.LightYellow
        Me.btnProfileData.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProfileData.Location = New System.Drawing.Point(437, 212)
        Me.btnProfileData.Name = "btnProfileData"
        Me.btnProfileData.Size = New System.Drawing.Size(42, 25)
        Me.btnProfileData.TabIndex = 153
        Me.btnProfileData.Text = "View"
        Me.btnProfileData.UseVisualStyleBackColor = False
        Me.btnProfileData.Visible = False
        '
        'lblRSd
        '
        Me.lblRSd.BackColor = System.Drawing.Color.GhostWhite
        Me.lblRSd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRSd.Location = New System.Drawing.Point(359, 56)
        Me.lblRSd.Name = "lblRSd"
        Me.lblRSd.Size = New System.Drawing.Size(73, 24)
        Me.lblRSd.TabIndex = 151
        Me.lblRSd.Text = "dd/mm/yyyy"
        Me.lblRSd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRSd.Visible = False
        '
        'btnITRV
        '
        Me.btnITRV.BackColor = System.Drawing.Color.LightYellow
        Me.btnITRV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnITRV.Location = New System.Drawing.Point(437, 134)
        Me.btnITRV.Name = "btnITRV"
        Me.btnITRV.Size = New System.Drawing.Size(42, 25)
        Me.btnITRV.TabIndex = 149
        Me.btnITRV.Text = "View"
        Me.btnITRV.UseVisualStyleBackColor = False
        Me.btnITRV.Visible = False
        '
        'btnITRForm
        '
        Me.btnITRForm.BackColor = System.Drawing.Color.LightYellow
        Me.btnITRForm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnITRForm.Location = New System.Drawing.Point(437, 173)
        Me.btnITRForm.Name = "btnITRForm"
        Me.btnITRForm.Size = New System.Drawing.Size(42, 25)
        Me.btnITRForm.TabIndex = 150
        Me.btnITRForm.Text = "View"
        Me.btnITRForm.UseVisualStyleBackColor = False
        Me.btnITRForm.Visible = False
        '
        'btnDirectDataCollection
        '
        Me.btnDirectDataCollection.BackColor = System.Drawing.Color.MintCream
        Me.btnDirectDataCollection.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnDirectDataCollection.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDirectDataCollection.Location = New System.Drawing.Point(500, 286)
        Me.btnDirectDataCollection.Name = "btnDirectDataCollection"
        Me.btnDirectDataCollection.Size = New System.Drawing.Size(100, 68)
        Me.btnDirectDataCollection.TabIndex = 72
        Me.btnDirectDataCollection.Text = "QUICK DATA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "COLLECTION" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM ITD"
        Me.btnDirectDataCollection.UseVisualStyleBackColor = False
        '
        'btnRetHistory
        '
        Me.btnRetHistory.BackColor = System.Drawing.Color.LightYellow
        Me.btnRetHistory.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRetHistory.Location = New System.Drawing.Point(437, 95)
        Me.btnRetHistory.Name = "btnRetHistory"
        Me.btnRetHistory.Size = New System.Drawing.Size(42, 25)
        Me.btnRetHistory.TabIndex = 75
        Me.btnRetHistory.Text = "View"
        Me.btnRetHistory.UseVisualStyleBackColor = False
        Me.btnRetHistory.Visible = False
        '
        'btnOtherAYHistory
        '
        Me.btnOtherAYHistory.BackColor = System.Drawing.Color.Ivory
        Me.btnOtherAYHistory.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOtherAYHistory.Location = New System.Drawing.Point(500, 56)
        Me.btnOtherAYHistory.Name = "btnOtherAYHistory"
        Me.btnOtherAYHistory.Size = New System.Drawing.Size(100, 47)
        Me.btnOtherAYHistory.TabIndex = 148
        Me.btnOtherAYHistory.Text = "OTHER AY" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RETURN SUMMARY"
        Me.btnOtherAYHistory.UseVisualStyleBackColor = False
        Me.btnOtherAYHistory.Visible = False
        '
        'btnProceed
        '
        Me.btnProceed.BackColor = System.Drawing.Color.Honeydew
        Me.btnProceed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProceed.Location = New System.Drawing.Point(69, 344)
        Me.btnProceed.Name = "btnProceed"
        Me.btnProceed.Size = New System.Drawing.Size(77, 49)
        Me.btnProceed.TabIndex = 73
        Me.btnProceed.Text = "Collect Data" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "via Browser"
        Me.btnProceed.UseVisualStyleBackColor = False
        Me.btnProceed.Visible = False
        '
        'btnRetStatus
        '
        Me.btnRetStatus.BackColor = System.Drawing.Color.LightYellow
        Me.btnRetStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRetStatus.Location = New System.Drawing.Point(437, 56)
        Me.btnRetStatus.Name = "btnRetStatus"
        Me.btnRetStatus.Size = New System.Drawing.Size(42, 25)
        Me.btnRetStatus.TabIndex = 74
        Me.btnRetStatus.Text = "View"
        Me.btnRetStatus.UseVisualStyleBackColor = False
        Me.btnRetStatus.Visible = False
        '
        'lblItrVd
        '
        Me.lblItrVd.BackColor = System.Drawing.Color.GhostWhite
        Me.lblItrVd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItrVd.Location = New System.Drawing.Point(359, 132)
        Me.lblItrVd.Name = "lblItrVd"
        Me.lblItrVd.Size = New System.Drawing.Size(73, 28)
        Me.lblItrVd.TabIndex = 80
        Me.lblItrVd.Text = "dd/mm/yyyy"
        Me.lblItrVd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblItrVd.Visible = False
        '
        'lblRHd
        '
        Me.lblRHd.BackColor = System.Drawing.Color.GhostWhite
        Me.lblRHd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRHd.Location = New System.Drawing.Point(359, 93)
        Me.lblRHd.Name = "lblRHd"
        Me.lblRHd.Size = New System.Drawing.Size(73, 28)
        Me.lblRHd.TabIndex = 79
        Me.lblRHd.Text = "dd/mm/yyyy"
        Me.lblRHd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRHd.Visible = False
        '
        'lblITRFd
        '
        Me.lblITRFd.BackColor = System.Drawing.Color.GhostWhite
        Me.lblITRFd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblITRFd.Location = New System.Drawing.Point(359, 171)
        Me.lblITRFd.Name = "lblITRFd"
        Me.lblITRFd.Size = New System.Drawing.Size(73, 28)
        Me.lblITRFd.TabIndex = 81
        Me.lblITRFd.Text = "dd/mm/yyyy"
        Me.lblITRFd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblITRFd.Visible = False
        '
        'chkOptOrderIntM
        '
        Me.chkOptOrderIntM.AutoSize = True
        Me.chkOptOrderIntM.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptOrderIntM.ForeColor = System.Drawing.Color.DarkMagenta
        Me.chkOptOrderIntM.Location = New System.Drawing.Point(221, 371)
        Me.chkOptOrderIntM.Name = "chkOptOrderIntM"
        Me.chkOptOrderIntM.Size = New System.Drawing.Size(140, 19)
        Me.chkOptOrderIntM.TabIndex = 472
        Me.chkOptOrderIntM.Text = "ORDER / INTIMATION"
        Me.chkOptOrderIntM.UseVisualStyleBackColor = True
        Me.chkOptOrderIntM.Visible = False
        '
        'chkOpt26AsText
        '
        Me.chkOpt26AsText.AutoSize = True
        Me.chkOpt26AsText.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpt26AsText.ForeColor = System.Drawing.Color.DarkMagenta
        Me.chkOpt26AsText.Location = New System.Drawing.Point(221, 254)
        Me.chkOpt26AsText.Name = "chkOpt26AsText"
        Me.chkOpt26AsText.Size = New System.Drawing.Size(124, 19)
        Me.chkOpt26AsText.TabIndex = 461
        Me.chkOpt26AsText.Text = "FORM 26AS DATA"
        Me.chkOpt26AsText.UseVisualStyleBackColor = True
        '
        'chkOptTISText
        '
        Me.chkOptTISText.AutoSize = True
        Me.chkOptTISText.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptTISText.ForeColor = System.Drawing.Color.DarkMagenta
        Me.chkOptTISText.Location = New System.Drawing.Point(221, 332)
        Me.chkOptTISText.Name = "chkOptTISText"
        Me.chkOptTISText.Size = New System.Drawing.Size(83, 19)
        Me.chkOptTISText.TabIndex = 463
        Me.chkOptTISText.Text = "TIS - DATA"
        Me.chkOptTISText.UseVisualStyleBackColor = True
        '
        'chkOptAISText
        '
        Me.chkOptAISText.AutoSize = True
        Me.chkOptAISText.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptAISText.ForeColor = System.Drawing.Color.DarkMagenta
        Me.chkOptAISText.Location = New System.Drawing.Point(221, 293)
        Me.chkOptAISText.Name = "chkOptAISText"
        Me.chkOptAISText.Size = New System.Drawing.Size(77, 19)
        Me.chkOptAISText.TabIndex = 462
        Me.chkOptAISText.Text = "AIS DATA"
        Me.chkOptAISText.UseVisualStyleBackColor = True
        '
        'chkOptRS
        '
        Me.chkOptRS.AutoSize = True
        Me.chkOptRS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptRS.ForeColor = System.Drawing.Color.DarkMagenta
        Me.chkOptRS.Location = New System.Drawing.Point(221, 59)
        Me.chkOptRS.Name = "chkOptRS"
        Me.chkOptRS.Size = New System.Drawing.Size(119, 19)
        Me.chkOptRS.TabIndex = 68
        Me.chkOptRS.Text = "RETURN STATUS"
        Me.chkOptRS.UseVisualStyleBackColor = True
        '
        'chkOptRH
        '
        Me.chkOptRH.AutoSize = True
        Me.chkOptRH.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptRH.ForeColor = System.Drawing.Color.DarkMagenta
        Me.chkOptRH.Location = New System.Drawing.Point(221, 98)
        Me.chkOptRH.Name = "chkOptRH"
        Me.chkOptRH.Size = New System.Drawing.Size(125, 19)
        Me.chkOptRH.TabIndex = 69
        Me.chkOptRH.Text = "RETURN HISTORY"
        Me.chkOptRH.UseVisualStyleBackColor = True
        '
        'chkOptITRV
        '
        Me.chkOptITRV.AutoSize = True
        Me.chkOptITRV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptITRV.ForeColor = System.Drawing.Color.DarkMagenta
        Me.chkOptITRV.Location = New System.Drawing.Point(221, 137)
        Me.chkOptITRV.Name = "chkOptITRV"
        Me.chkOptITRV.Size = New System.Drawing.Size(86, 19)
        Me.chkOptITRV.TabIndex = 70
        Me.chkOptITRV.Text = "ITR-V ACK."
        Me.chkOptITRV.UseVisualStyleBackColor = True
        '
        'chkOptFORM
        '
        Me.chkOptFORM.AutoSize = True
        Me.chkOptFORM.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptFORM.ForeColor = System.Drawing.Color.DarkMagenta
        Me.chkOptFORM.Location = New System.Drawing.Point(221, 176)
        Me.chkOptFORM.Name = "chkOptFORM"
        Me.chkOptFORM.Size = New System.Drawing.Size(80, 19)
        Me.chkOptFORM.TabIndex = 71
        Me.chkOptFORM.Text = "ITR FORM"
        Me.chkOptFORM.UseVisualStyleBackColor = True
        '
        'chkOptProfile
        '
        Me.chkOptProfile.AutoSize = True
        Me.chkOptProfile.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptProfile.ForeColor = System.Drawing.Color.DarkMagenta
        Me.chkOptProfile.Location = New System.Drawing.Point(221, 215)
        Me.chkOptProfile.Name = "chkOptProfile"
        Me.chkOptProfile.Size = New System.Drawing.Size(116, 19)
        Me.chkOptProfile.TabIndex = 152
        Me.chkOptProfile.Text = "PROFILE DETAIL"
        Me.chkOptProfile.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Snow
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Location = New System.Drawing.Point(179, 36)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(452, 335)
        Me.Label31.TabIndex = 476
        '
        'pnlRetDetail
        '
        Me.pnlRetDetail.BackColor = System.Drawing.Color.White
        Me.pnlRetDetail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlRetDetail.Controls.Add(Me.btnCSV)
        Me.pnlRetDetail.Controls.Add(Me.btnretHBack)
        Me.pnlRetDetail.Controls.Add(Me.DgITDetail)
        Me.pnlRetDetail.Controls.Add(Me.lblAssRHName)
        Me.pnlRetDetail.Location = New System.Drawing.Point(0, 57)
        Me.pnlRetDetail.Name = "pnlRetDetail"
        Me.pnlRetDetail.Size = New System.Drawing.Size(796, 469)
        Me.pnlRetDetail.TabIndex = 57
        Me.pnlRetDetail.Visible = False
        '
        'btnCSV
        '
        Me.btnCSV.BackColor = System.Drawing.Color.White
        Me.btnCSV.BackgroundImage = CType(resources.GetObject("btnCSV.BackgroundImage"), System.Drawing.Image)
        Me.btnCSV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnCSV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCSV.Location = New System.Drawing.Point(697, 18)
        Me.btnCSV.Name = "btnCSV"
        Me.btnCSV.Size = New System.Drawing.Size(39, 38)
        Me.btnCSV.TabIndex = 415
        Me.btnCSV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCSV.UseVisualStyleBackColor = False
        '
        'btnretHBack
        '
        Me.btnretHBack.BackColor = System.Drawing.Color.White
        Me.btnretHBack.Location = New System.Drawing.Point(742, 18)
        Me.btnretHBack.Name = "btnretHBack"
        Me.btnretHBack.Size = New System.Drawing.Size(47, 38)
        Me.btnretHBack.TabIndex = 47
        Me.btnretHBack.Text = "Back"
        Me.btnretHBack.UseVisualStyleBackColor = False
        '
        'DgITDetail
        '
        Me.DgITDetail.AllowUserToAddRows = False
        Me.DgITDetail.AllowUserToDeleteRows = False
        Me.DgITDetail.AllowUserToOrderColumns = True
        Me.DgITDetail.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DgITDetail.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgITDetail.BackgroundColor = System.Drawing.Color.White
        Me.DgITDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgITDetail.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgITDetail.Location = New System.Drawing.Point(11, 78)
        Me.DgITDetail.Name = "DgITDetail"
        Me.DgITDetail.ReadOnly = True
        Me.DgITDetail.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DgITDetail.Size = New System.Drawing.Size(774, 380)
        Me.DgITDetail.TabIndex = 0
        '
        'lblAssRHName
        '
        Me.lblAssRHName.BackColor = System.Drawing.Color.Honeydew
        Me.lblAssRHName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAssRHName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssRHName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAssRHName.Location = New System.Drawing.Point(0, 0)
        Me.lblAssRHName.Name = "lblAssRHName"
        Me.lblAssRHName.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.lblAssRHName.Size = New System.Drawing.Size(794, 66)
        Me.lblAssRHName.TabIndex = 48
        Me.lblAssRHName.Text = "RETURN HISTORY"
        Me.lblAssRHName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlReturnInformation
        '
        Me.pnlReturnInformation.BackColor = System.Drawing.Color.White
        Me.pnlReturnInformation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlReturnInformation.Controls.Add(Me.btnBackStatus)
        Me.pnlReturnInformation.Controls.Add(Me.lblITRForm)
        Me.pnlReturnInformation.Controls.Add(Me.Label25)
        Me.pnlReturnInformation.Controls.Add(Me.btnReturHSDet)
        Me.pnlReturnInformation.Controls.Add(Me.Button3)
        Me.pnlReturnInformation.Controls.Add(Me.btnUpdate)
        Me.pnlReturnInformation.Controls.Add(Me.lblRetStatus)
        Me.pnlReturnInformation.Controls.Add(Me.lblRetType)
        Me.pnlReturnInformation.Controls.Add(Me.lblACKNumber)
        Me.pnlReturnInformation.Controls.Add(Me.lblRFilingDate)
        Me.pnlReturnInformation.Controls.Add(Me.lblAssRSName)
        Me.pnlReturnInformation.Controls.Add(Me.Label14)
        Me.pnlReturnInformation.Controls.Add(Me.Label9)
        Me.pnlReturnInformation.Controls.Add(Me.Label20)
        Me.pnlReturnInformation.Controls.Add(Me.Label24)
        Me.pnlReturnInformation.Location = New System.Drawing.Point(0, 57)
        Me.pnlReturnInformation.Name = "pnlReturnInformation"
        Me.pnlReturnInformation.Size = New System.Drawing.Size(796, 469)
        Me.pnlReturnInformation.TabIndex = 455
        Me.pnlReturnInformation.Visible = False
        '
        'btnBackStatus
        '
        Me.btnBackStatus.BackColor = System.Drawing.Color.White
        Me.btnBackStatus.Location = New System.Drawing.Point(738, 8)
        Me.btnBackStatus.Name = "btnBackStatus"
        Me.btnBackStatus.Size = New System.Drawing.Size(47, 38)
        Me.btnBackStatus.TabIndex = 459
        Me.btnBackStatus.Text = "Back"
        Me.btnBackStatus.UseVisualStyleBackColor = False
        '
        'lblITRForm
        '
        Me.lblITRForm.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblITRForm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblITRForm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblITRForm.Location = New System.Drawing.Point(152, 100)
        Me.lblITRForm.Name = "lblITRForm"
        Me.lblITRForm.Size = New System.Drawing.Size(477, 23)
        Me.lblITRForm.TabIndex = 44
        Me.lblITRForm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(287, 79)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(206, 17)
        Me.Label25.TabIndex = 39
        Me.Label25.Text = "ITR FORM"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnReturHSDet
        '
        Me.btnReturHSDet.BackColor = System.Drawing.Color.LavenderBlush
        Me.btnReturHSDet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReturHSDet.Location = New System.Drawing.Point(397, 384)
        Me.btnReturHSDet.Name = "btnReturHSDet"
        Me.btnReturHSDet.Size = New System.Drawing.Size(121, 36)
        Me.btnReturHSDet.TabIndex = 57
        Me.btnReturHSDet.Text = "STATUS HISTORY"
        Me.btnReturHSDet.UseVisualStyleBackColor = False
        Me.btnReturHSDet.Visible = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(166, 384)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(206, 36)
        Me.Button3.TabIndex = 56
        Me.Button3.Text = "OTHER AY RETURN SUMMARY"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.Location = New System.Drawing.Point(549, 384)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(94, 36)
        Me.btnUpdate.TabIndex = 55
        Me.btnUpdate.Text = "UPDATE"
        Me.btnUpdate.UseVisualStyleBackColor = False
        '
        'lblRetStatus
        '
        Me.lblRetStatus.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRetStatus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRetStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblRetStatus.Location = New System.Drawing.Point(152, 308)
        Me.lblRetStatus.Name = "lblRetStatus"
        Me.lblRetStatus.Size = New System.Drawing.Size(477, 41)
        Me.lblRetStatus.TabIndex = 54
        Me.lblRetStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRetType
        '
        Me.lblRetType.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRetType.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRetType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblRetType.Location = New System.Drawing.Point(152, 256)
        Me.lblRetType.Name = "lblRetType"
        Me.lblRetType.Size = New System.Drawing.Size(477, 23)
        Me.lblRetType.TabIndex = 52
        Me.lblRetType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblACKNumber
        '
        Me.lblACKNumber.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblACKNumber.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblACKNumber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblACKNumber.Location = New System.Drawing.Point(152, 152)
        Me.lblACKNumber.Name = "lblACKNumber"
        Me.lblACKNumber.Size = New System.Drawing.Size(477, 23)
        Me.lblACKNumber.TabIndex = 47
        Me.lblACKNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRFilingDate
        '
        Me.lblRFilingDate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRFilingDate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRFilingDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblRFilingDate.Location = New System.Drawing.Point(152, 204)
        Me.lblRFilingDate.Name = "lblRFilingDate"
        Me.lblRFilingDate.Size = New System.Drawing.Size(477, 23)
        Me.lblRFilingDate.TabIndex = 45
        Me.lblRFilingDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAssRSName
        '
        Me.lblAssRSName.BackColor = System.Drawing.Color.Azure
        Me.lblAssRSName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAssRSName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssRSName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAssRSName.Location = New System.Drawing.Point(0, 0)
        Me.lblAssRSName.Name = "lblAssRSName"
        Me.lblAssRSName.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.lblAssRSName.Size = New System.Drawing.Size(794, 55)
        Me.lblAssRSName.TabIndex = 458
        Me.lblAssRSName.Text = "RETURN STATUS"
        Me.lblAssRSName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(287, 287)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(206, 17)
        Me.Label14.TabIndex = 53
        Me.Label14.Text = "STATUS"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(287, 235)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(206, 17)
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "RETURN FILING TYPE"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(287, 183)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(206, 17)
        Me.Label20.TabIndex = 43
        Me.Label20.Text = "RETURN FILING DATE"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(287, 131)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(206, 17)
        Me.Label24.TabIndex = 39
        Me.Label24.Text = "ACKNOWLEDGEMENT NUMBER"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlProfileData
        '
        Me.pnlProfileData.BackColor = System.Drawing.Color.White
        Me.pnlProfileData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlProfileData.Controls.Add(Me.btnBackProfile)
        Me.pnlProfileData.Controls.Add(Me.TabAssInfo)
        Me.pnlProfileData.Location = New System.Drawing.Point(0, 57)
        Me.pnlProfileData.Name = "pnlProfileData"
        Me.pnlProfileData.Size = New System.Drawing.Size(796, 469)
        Me.pnlProfileData.TabIndex = 457
        Me.pnlProfileData.Visible = False
        '
        'btnBackProfile
        '
        Me.btnBackProfile.BackColor = System.Drawing.Color.White
        Me.btnBackProfile.Location = New System.Drawing.Point(733, 22)
        Me.btnBackProfile.Name = "btnBackProfile"
        Me.btnBackProfile.Size = New System.Drawing.Size(47, 38)
        Me.btnBackProfile.TabIndex = 56
        Me.btnBackProfile.Text = "Back"
        Me.btnBackProfile.UseVisualStyleBackColor = False
        '
        'TabAssInfo
        '
        Me.TabAssInfo.Controls.Add(Me.TabPage1)
        Me.TabAssInfo.Controls.Add(Me.TabPage2)
        Me.TabAssInfo.Controls.Add(Me.TabPage5)
        Me.TabAssInfo.Controls.Add(Me.TabPage6)
        Me.TabAssInfo.Controls.Add(Me.TabPage3)
        Me.TabAssInfo.Controls.Add(Me.TabPage4)
        Me.TabAssInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabAssInfo.Location = New System.Drawing.Point(113, 77)
        Me.TabAssInfo.Name = "TabAssInfo"
        Me.TabAssInfo.Padding = New System.Drawing.Point(15, 3)
        Me.TabAssInfo.SelectedIndex = 0
        Me.TabAssInfo.Size = New System.Drawing.Size(568, 313)
        Me.TabAssInfo.TabIndex = 55
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Ivory
        Me.TabPage1.Controls.Add(Me.txtAadhar)
        Me.TabPage1.Controls.Add(Me.lblAadharLinked)
        Me.TabPage1.Controls.Add(Me.lblAadhar)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtAssPAN)
        Me.TabPage1.Controls.Add(Me.txtAssStatus)
        Me.TabPage1.Controls.Add(Me.txtAssGender)
        Me.TabPage1.Controls.Add(Me.txtAssAddr)
        Me.TabPage1.Controls.Add(Me.txtAssName)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.lbladddr)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.dtAssDOB)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(560, 287)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "PAN Information"
        '
        'txtAadhar
        '
        Me.txtAadhar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAadhar.Location = New System.Drawing.Point(70, 211)
        Me.txtAadhar.Name = "txtAadhar"
        Me.txtAadhar.Size = New System.Drawing.Size(189, 21)
        Me.txtAadhar.TabIndex = 64
        '
        'lblAadharLinked
        '
        Me.lblAadharLinked.AutoSize = True
        Me.lblAadharLinked.BackColor = System.Drawing.Color.White
        Me.lblAadharLinked.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAadharLinked.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblAadharLinked.Location = New System.Drawing.Point(277, 215)
        Me.lblAadharLinked.Name = "lblAadharLinked"
        Me.lblAadharLinked.Size = New System.Drawing.Size(45, 15)
        Me.lblAadharLinked.TabIndex = 63
        Me.lblAadharLinked.Text = "Linked"
        Me.lblAadharLinked.Visible = False
        '
        'lblAadhar
        '
        Me.lblAadhar.AutoSize = True
        Me.lblAadhar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAadhar.Location = New System.Drawing.Point(12, 215)
        Me.lblAadhar.Name = "lblAadhar"
        Me.lblAadhar.Size = New System.Drawing.Size(46, 15)
        Me.lblAadhar.TabIndex = 62
        Me.lblAadhar.Text = "Aadhar"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 15)
        Me.Label1.TabIndex = 58
        Me.Label1.Text = "P A N"
        '
        'txtAssPAN
        '
        Me.txtAssPAN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAssPAN.Location = New System.Drawing.Point(70, 55)
        Me.txtAssPAN.MaxLength = 10
        Me.txtAssPAN.Name = "txtAssPAN"
        Me.txtAssPAN.Size = New System.Drawing.Size(114, 21)
        Me.txtAssPAN.TabIndex = 47
        '
        'txtAssStatus
        '
        Me.txtAssStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAssStatus.Location = New System.Drawing.Point(70, 103)
        Me.txtAssStatus.Name = "txtAssStatus"
        Me.txtAssStatus.Size = New System.Drawing.Size(319, 21)
        Me.txtAssStatus.TabIndex = 51
        '
        'txtAssGender
        '
        Me.txtAssGender.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAssGender.Location = New System.Drawing.Point(70, 151)
        Me.txtAssGender.Name = "txtAssGender"
        Me.txtAssGender.Size = New System.Drawing.Size(114, 21)
        Me.txtAssGender.TabIndex = 50
        '
        'txtAssAddr
        '
        Me.txtAssAddr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAssAddr.Location = New System.Drawing.Point(70, 127)
        Me.txtAssAddr.Name = "txtAssAddr"
        Me.txtAssAddr.Size = New System.Drawing.Size(479, 21)
        Me.txtAssAddr.TabIndex = 49
        '
        'txtAssName
        '
        Me.txtAssName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAssName.Location = New System.Drawing.Point(70, 79)
        Me.txtAssName.Name = "txtAssName"
        Me.txtAssName.Size = New System.Drawing.Size(479, 21)
        Me.txtAssName.TabIndex = 48
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(12, 106)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(42, 15)
        Me.Label18.TabIndex = 56
        Me.Label18.Text = "Status"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 154)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 15)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "Gender"
        '
        'lbladddr
        '
        Me.lbladddr.AutoSize = True
        Me.lbladddr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbladddr.Location = New System.Drawing.Point(12, 132)
        Me.lbladddr.Name = "lbladddr"
        Me.lbladddr.Size = New System.Drawing.Size(53, 15)
        Me.lbladddr.TabIndex = 54
        Me.lbladddr.Text = "Address"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(12, 82)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(41, 15)
        Me.Label23.TabIndex = 53
        Me.Label23.Text = "Name"
        '
        'dtAssDOB
        '
        Me.dtAssDOB.Location = New System.Drawing.Point(70, 176)
        Me.dtAssDOB.Mask = "99/99/9999"
        Me.dtAssDOB.Name = "dtAssDOB"
        Me.dtAssDOB.Size = New System.Drawing.Size(93, 20)
        Me.dtAssDOB.TabIndex = 52
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(12, 179)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(33, 15)
        Me.Label17.TabIndex = 57
        Me.Label17.Text = "DOB"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage2.Controls.Add(Me.pnl_user_contact)
        Me.TabPage2.Controls.Add(Me.pnl_user_contact_step2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(560, 287)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Contact Detail"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'pnl_user_contact
        '
        Me.pnl_user_contact.BackColor = System.Drawing.Color.Azure
        Me.pnl_user_contact.Controls.Add(Me.txt_sec_emailid)
        Me.pnl_user_contact.Controls.Add(Me.txt_sec_mobileno)
        Me.pnl_user_contact.Controls.Add(Me.txt_email_id)
        Me.pnl_user_contact.Controls.Add(Me.txt_mobile_no)
        Me.pnl_user_contact.Controls.Add(Me.lbl_sec_emailid)
        Me.pnl_user_contact.Controls.Add(Me.lbl_sec_mobileno)
        Me.pnl_user_contact.Controls.Add(Me.lbl_email)
        Me.pnl_user_contact.Controls.Add(Me.lbl_mobile)
        Me.pnl_user_contact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_user_contact.Location = New System.Drawing.Point(3, 3)
        Me.pnl_user_contact.Name = "pnl_user_contact"
        Me.pnl_user_contact.Size = New System.Drawing.Size(554, 281)
        Me.pnl_user_contact.TabIndex = 58
        '
        'txt_sec_emailid
        '
        Me.txt_sec_emailid.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_sec_emailid.Location = New System.Drawing.Point(241, 166)
        Me.txt_sec_emailid.Name = "txt_sec_emailid"
        Me.txt_sec_emailid.Size = New System.Drawing.Size(200, 21)
        Me.txt_sec_emailid.TabIndex = 51
        '
        'txt_sec_mobileno
        '
        Me.txt_sec_mobileno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_sec_mobileno.Location = New System.Drawing.Point(241, 141)
        Me.txt_sec_mobileno.MaxLength = 10
        Me.txt_sec_mobileno.Name = "txt_sec_mobileno"
        Me.txt_sec_mobileno.Size = New System.Drawing.Size(200, 21)
        Me.txt_sec_mobileno.TabIndex = 49
        '
        'txt_email_id
        '
        Me.txt_email_id.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_email_id.Location = New System.Drawing.Point(241, 116)
        Me.txt_email_id.Name = "txt_email_id"
        Me.txt_email_id.Size = New System.Drawing.Size(200, 21)
        Me.txt_email_id.TabIndex = 47
        '
        'txt_mobile_no
        '
        Me.txt_mobile_no.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_mobile_no.Location = New System.Drawing.Point(241, 93)
        Me.txt_mobile_no.MaxLength = 10
        Me.txt_mobile_no.Name = "txt_mobile_no"
        Me.txt_mobile_no.Size = New System.Drawing.Size(200, 21)
        Me.txt_mobile_no.TabIndex = 46
        '
        'lbl_sec_emailid
        '
        Me.lbl_sec_emailid.AutoSize = True
        Me.lbl_sec_emailid.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_sec_emailid.Location = New System.Drawing.Point(113, 169)
        Me.lbl_sec_emailid.Name = "lbl_sec_emailid"
        Me.lbl_sec_emailid.Size = New System.Drawing.Size(114, 15)
        Me.lbl_sec_emailid.TabIndex = 54
        Me.lbl_sec_emailid.Text = "Secondary Email-Id"
        '
        'lbl_sec_mobileno
        '
        Me.lbl_sec_mobileno.AutoSize = True
        Me.lbl_sec_mobileno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_sec_mobileno.Location = New System.Drawing.Point(113, 144)
        Me.lbl_sec_mobileno.Name = "lbl_sec_mobileno"
        Me.lbl_sec_mobileno.Size = New System.Drawing.Size(123, 15)
        Me.lbl_sec_mobileno.TabIndex = 53
        Me.lbl_sec_mobileno.Text = "Secondary Mobile No"
        '
        'lbl_email
        '
        Me.lbl_email.AutoSize = True
        Me.lbl_email.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_email.Location = New System.Drawing.Point(113, 119)
        Me.lbl_email.Name = "lbl_email"
        Me.lbl_email.Size = New System.Drawing.Size(53, 15)
        Me.lbl_email.TabIndex = 50
        Me.lbl_email.Text = "Email-Id"
        '
        'lbl_mobile
        '
        Me.lbl_mobile.AutoSize = True
        Me.lbl_mobile.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mobile.Location = New System.Drawing.Point(113, 95)
        Me.lbl_mobile.Name = "lbl_mobile"
        Me.lbl_mobile.Size = New System.Drawing.Size(62, 15)
        Me.lbl_mobile.TabIndex = 48
        Me.lbl_mobile.Text = "Mobile No"
        '
        'pnl_user_contact_step2
        '
        Me.pnl_user_contact_step2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnl_user_contact_step2.Controls.Add(Me.btn_Cancel_pnlContact_step2)
        Me.pnl_user_contact_step2.Controls.Add(Me.btn_Save_pnlContact_step2)
        Me.pnl_user_contact_step2.Controls.Add(Me.txt_emailpin)
        Me.pnl_user_contact_step2.Controls.Add(Me.Label27)
        Me.pnl_user_contact_step2.Controls.Add(Me.txt_mobilepin)
        Me.pnl_user_contact_step2.Controls.Add(Me.Label28)
        Me.pnl_user_contact_step2.Location = New System.Drawing.Point(16, 27)
        Me.pnl_user_contact_step2.Name = "pnl_user_contact_step2"
        Me.pnl_user_contact_step2.Size = New System.Drawing.Size(518, 152)
        Me.pnl_user_contact_step2.TabIndex = 57
        Me.pnl_user_contact_step2.Visible = False
        '
        'btn_Cancel_pnlContact_step2
        '
        Me.btn_Cancel_pnlContact_step2.BackColor = System.Drawing.Color.CadetBlue
        Me.btn_Cancel_pnlContact_step2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Cancel_pnlContact_step2.ForeColor = System.Drawing.Color.White
        Me.btn_Cancel_pnlContact_step2.Location = New System.Drawing.Point(46, 97)
        Me.btn_Cancel_pnlContact_step2.Name = "btn_Cancel_pnlContact_step2"
        Me.btn_Cancel_pnlContact_step2.Size = New System.Drawing.Size(72, 34)
        Me.btn_Cancel_pnlContact_step2.TabIndex = 43
        Me.btn_Cancel_pnlContact_step2.Text = "Cancel"
        Me.btn_Cancel_pnlContact_step2.UseVisualStyleBackColor = False
        '
        'btn_Save_pnlContact_step2
        '
        Me.btn_Save_pnlContact_step2.BackColor = System.Drawing.Color.CadetBlue
        Me.btn_Save_pnlContact_step2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Save_pnlContact_step2.ForeColor = System.Drawing.Color.White
        Me.btn_Save_pnlContact_step2.Location = New System.Drawing.Point(400, 88)
        Me.btn_Save_pnlContact_step2.Name = "btn_Save_pnlContact_step2"
        Me.btn_Save_pnlContact_step2.Size = New System.Drawing.Size(72, 34)
        Me.btn_Save_pnlContact_step2.TabIndex = 42
        Me.btn_Save_pnlContact_step2.Text = "SUBMIT"
        Me.btn_Save_pnlContact_step2.UseVisualStyleBackColor = False
        '
        'txt_emailpin
        '
        Me.txt_emailpin.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_emailpin.Location = New System.Drawing.Point(196, 60)
        Me.txt_emailpin.MaxLength = 6
        Me.txt_emailpin.Name = "txt_emailpin"
        Me.txt_emailpin.Size = New System.Drawing.Size(200, 21)
        Me.txt_emailpin.TabIndex = 39
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(114, 64)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(62, 15)
        Me.Label27.TabIndex = 41
        Me.Label27.Text = "Email PIN"
        '
        'txt_mobilepin
        '
        Me.txt_mobilepin.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_mobilepin.Location = New System.Drawing.Point(196, 21)
        Me.txt_mobilepin.MaxLength = 6
        Me.txt_mobilepin.Name = "txt_mobilepin"
        Me.txt_mobilepin.Size = New System.Drawing.Size(200, 21)
        Me.txt_mobilepin.TabIndex = 38
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(114, 25)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(66, 15)
        Me.Label28.TabIndex = 40
        Me.Label28.Text = "Mobile PIN"
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.GhostWhite
        Me.TabPage5.Controls.Add(Me.txtWStatus)
        Me.TabPage5.Controls.Add(Me.txtWemail)
        Me.TabPage5.Controls.Add(Me.txtWBld)
        Me.TabPage5.Controls.Add(Me.txtWWard)
        Me.TabPage5.Controls.Add(Me.Label47)
        Me.TabPage5.Controls.Add(Me.txtWAC)
        Me.TabPage5.Controls.Add(Me.txtWRange)
        Me.TabPage5.Controls.Add(Me.txtWAoNo)
        Me.TabPage5.Controls.Add(Me.taxWAType)
        Me.TabPage5.Controls.Add(Me.Label49)
        Me.TabPage5.Controls.Add(Me.Label50)
        Me.TabPage5.Controls.Add(Me.Label51)
        Me.TabPage5.Controls.Add(Me.Label52)
        Me.TabPage5.Controls.Add(Me.Label53)
        Me.TabPage5.Controls.Add(Me.Label54)
        Me.TabPage5.Controls.Add(Me.Label55)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(560, 287)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "AO Info"
        '
        'txtWStatus
        '
        Me.txtWStatus.Enabled = False
        Me.txtWStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWStatus.Location = New System.Drawing.Point(287, 148)
        Me.txtWStatus.Name = "txtWStatus"
        Me.txtWStatus.Size = New System.Drawing.Size(254, 21)
        Me.txtWStatus.TabIndex = 89
        '
        'txtWemail
        '
        Me.txtWemail.Enabled = False
        Me.txtWemail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWemail.Location = New System.Drawing.Point(286, 123)
        Me.txtWemail.Name = "txtWemail"
        Me.txtWemail.Size = New System.Drawing.Size(254, 21)
        Me.txtWemail.TabIndex = 92
        '
        'txtWBld
        '
        Me.txtWBld.Enabled = False
        Me.txtWBld.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWBld.Location = New System.Drawing.Point(286, 97)
        Me.txtWBld.Name = "txtWBld"
        Me.txtWBld.Size = New System.Drawing.Size(254, 21)
        Me.txtWBld.TabIndex = 91
        '
        'txtWWard
        '
        Me.txtWWard.Enabled = False
        Me.txtWWard.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWWard.Location = New System.Drawing.Point(287, 71)
        Me.txtWWard.Name = "txtWWard"
        Me.txtWWard.Size = New System.Drawing.Size(254, 21)
        Me.txtWWard.TabIndex = 90
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(23, 74)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(65, 15)
        Me.Label47.TabIndex = 88
        Me.Label47.Text = "Area Code"
        '
        'txtWAC
        '
        Me.txtWAC.Enabled = False
        Me.txtWAC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWAC.Location = New System.Drawing.Point(117, 71)
        Me.txtWAC.MaxLength = 10
        Me.txtWAC.Name = "txtWAC"
        Me.txtWAC.Size = New System.Drawing.Size(68, 21)
        Me.txtWAC.TabIndex = 73
        '
        'txtWRange
        '
        Me.txtWRange.Enabled = False
        Me.txtWRange.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWRange.Location = New System.Drawing.Point(117, 123)
        Me.txtWRange.Name = "txtWRange"
        Me.txtWRange.Size = New System.Drawing.Size(68, 21)
        Me.txtWRange.TabIndex = 80
        '
        'txtWAoNo
        '
        Me.txtWAoNo.Enabled = False
        Me.txtWAoNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWAoNo.Location = New System.Drawing.Point(117, 148)
        Me.txtWAoNo.Name = "txtWAoNo"
        Me.txtWAoNo.Size = New System.Drawing.Size(68, 21)
        Me.txtWAoNo.TabIndex = 75
        '
        'taxWAType
        '
        Me.taxWAType.Enabled = False
        Me.taxWAType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taxWAType.Location = New System.Drawing.Point(117, 97)
        Me.taxWAType.Name = "taxWAType"
        Me.taxWAType.Size = New System.Drawing.Size(68, 21)
        Me.taxWAType.TabIndex = 74
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(23, 126)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(77, 15)
        Me.Label49.TabIndex = 87
        Me.Label49.Text = "Range Code"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(198, 151)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(42, 15)
        Me.Label50.TabIndex = 85
        Me.Label50.Text = "Status"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(197, 126)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(52, 15)
        Me.Label51.TabIndex = 86
        Me.Label51.Text = "Email Id"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(197, 100)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(89, 15)
        Me.Label52.TabIndex = 83
        Me.Label52.Text = "Building Name"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(198, 74)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(70, 15)
        Me.Label53.TabIndex = 84
        Me.Label53.Text = "Jurisdiction"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(23, 151)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(71, 15)
        Me.Label54.TabIndex = 82
        Me.Label54.Text = "AO Number"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(23, 100)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(51, 15)
        Me.Label55.TabIndex = 81
        Me.Label55.Text = "AO Type"
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.White
        Me.TabPage6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage6.Controls.Add(Me.dgBankDet)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(560, 287)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Bank Details"
        '
        'dgBankDet
        '
        Me.dgBankDet.AllowUserToAddRows = False
        Me.dgBankDet.AllowUserToDeleteRows = False
        Me.dgBankDet.AllowUserToOrderColumns = True
        Me.dgBankDet.AllowUserToResizeRows = False
        Me.dgBankDet.BackgroundColor = System.Drawing.Color.MintCream
        Me.dgBankDet.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgBankDet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgBankDet.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgBankDet.Location = New System.Drawing.Point(2, 0)
        Me.dgBankDet.Name = "dgBankDet"
        Me.dgBankDet.ReadOnly = True
        Me.dgBankDet.RowHeadersWidth = 25
        Me.dgBankDet.Size = New System.Drawing.Size(557, 240)
        Me.dgBankDet.TabIndex = 74
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Ivory
        Me.TabPage3.Controls.Add(Me.cmb_country)
        Me.TabPage3.Controls.Add(Me.txt_pincode)
        Me.TabPage3.Controls.Add(Me.txt_town)
        Me.TabPage3.Controls.Add(Me.txt_area)
        Me.TabPage3.Controls.Add(Me.txt_street)
        Me.TabPage3.Controls.Add(Me.txt_flatno)
        Me.TabPage3.Controls.Add(Me.lbl_state)
        Me.TabPage3.Controls.Add(Me.lbl_town)
        Me.TabPage3.Controls.Add(Me.lbl_area)
        Me.TabPage3.Controls.Add(Me.lbl_street)
        Me.TabPage3.Controls.Add(Me.lbl_flat)
        Me.TabPage3.Controls.Add(Me.cmb_state)
        Me.TabPage3.Controls.Add(Me.lbl_pincode)
        Me.TabPage3.Controls.Add(Me.lbl_country)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(560, 287)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Address"
        '
        'cmb_country
        '
        Me.cmb_country.Enabled = False
        Me.cmb_country.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_country.FormattingEnabled = True
        Me.cmb_country.Location = New System.Drawing.Point(224, 205)
        Me.cmb_country.Name = "cmb_country"
        Me.cmb_country.Size = New System.Drawing.Size(171, 23)
        Me.cmb_country.TabIndex = 47
        '
        'txt_pincode
        '
        Me.txt_pincode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_pincode.Location = New System.Drawing.Point(224, 155)
        Me.txt_pincode.MaxLength = 6
        Me.txt_pincode.Name = "txt_pincode"
        Me.txt_pincode.Size = New System.Drawing.Size(171, 21)
        Me.txt_pincode.TabIndex = 45
        '
        'txt_town
        '
        Me.txt_town.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_town.Location = New System.Drawing.Point(224, 130)
        Me.txt_town.Name = "txt_town"
        Me.txt_town.Size = New System.Drawing.Size(224, 21)
        Me.txt_town.TabIndex = 44
        '
        'txt_area
        '
        Me.txt_area.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_area.Location = New System.Drawing.Point(224, 106)
        Me.txt_area.Name = "txt_area"
        Me.txt_area.Size = New System.Drawing.Size(224, 21)
        Me.txt_area.TabIndex = 43
        '
        'txt_street
        '
        Me.txt_street.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_street.Location = New System.Drawing.Point(224, 82)
        Me.txt_street.Name = "txt_street"
        Me.txt_street.Size = New System.Drawing.Size(224, 21)
        Me.txt_street.TabIndex = 42
        '
        'txt_flatno
        '
        Me.txt_flatno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_flatno.Location = New System.Drawing.Point(224, 58)
        Me.txt_flatno.Name = "txt_flatno"
        Me.txt_flatno.Size = New System.Drawing.Size(224, 21)
        Me.txt_flatno.TabIndex = 41
        '
        'lbl_state
        '
        Me.lbl_state.AutoSize = True
        Me.lbl_state.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_state.Location = New System.Drawing.Point(113, 183)
        Me.lbl_state.Name = "lbl_state"
        Me.lbl_state.Size = New System.Drawing.Size(35, 15)
        Me.lbl_state.TabIndex = 39
        Me.lbl_state.Text = "State"
        '
        'lbl_town
        '
        Me.lbl_town.AutoSize = True
        Me.lbl_town.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_town.Location = New System.Drawing.Point(113, 133)
        Me.lbl_town.Name = "lbl_town"
        Me.lbl_town.Size = New System.Drawing.Size(100, 15)
        Me.lbl_town.TabIndex = 37
        Me.lbl_town.Text = "Town/City/District"
        '
        'lbl_area
        '
        Me.lbl_area.AutoSize = True
        Me.lbl_area.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_area.Location = New System.Drawing.Point(113, 109)
        Me.lbl_area.Name = "lbl_area"
        Me.lbl_area.Size = New System.Drawing.Size(76, 15)
        Me.lbl_area.TabIndex = 36
        Me.lbl_area.Text = "Area/Locality"
        '
        'lbl_street
        '
        Me.lbl_street.AutoSize = True
        Me.lbl_street.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_street.Location = New System.Drawing.Point(113, 85)
        Me.lbl_street.Name = "lbl_street"
        Me.lbl_street.Size = New System.Drawing.Size(72, 15)
        Me.lbl_street.TabIndex = 35
        Me.lbl_street.Text = "Road/Street"
        '
        'lbl_flat
        '
        Me.lbl_flat.AutoSize = True
        Me.lbl_flat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_flat.Location = New System.Drawing.Point(113, 61)
        Me.lbl_flat.Name = "lbl_flat"
        Me.lbl_flat.Size = New System.Drawing.Size(105, 15)
        Me.lbl_flat.TabIndex = 34
        Me.lbl_flat.Text = "Flat/Door/Building"
        '
        'cmb_state
        '
        Me.cmb_state.Enabled = False
        Me.cmb_state.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_state.FormattingEnabled = True
        Me.cmb_state.Location = New System.Drawing.Point(224, 179)
        Me.cmb_state.Name = "cmb_state"
        Me.cmb_state.Size = New System.Drawing.Size(171, 23)
        Me.cmb_state.TabIndex = 46
        '
        'lbl_pincode
        '
        Me.lbl_pincode.AutoSize = True
        Me.lbl_pincode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_pincode.Location = New System.Drawing.Point(113, 159)
        Me.lbl_pincode.Name = "lbl_pincode"
        Me.lbl_pincode.Size = New System.Drawing.Size(52, 15)
        Me.lbl_pincode.TabIndex = 38
        Me.lbl_pincode.Text = "Pincode"
        '
        'lbl_country
        '
        Me.lbl_country.AutoSize = True
        Me.lbl_country.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_country.Location = New System.Drawing.Point(113, 207)
        Me.lbl_country.Name = "lbl_country"
        Me.lbl_country.Size = New System.Drawing.Size(49, 15)
        Me.lbl_country.TabIndex = 40
        Me.lbl_country.Text = "Country"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.FloralWhite
        Me.TabPage4.Controls.Add(Me.Label11)
        Me.TabPage4.Controls.Add(Me.txtcontactPan)
        Me.TabPage4.Controls.Add(Me.txtdesignation)
        Me.TabPage4.Controls.Add(Me.txtfirstName)
        Me.TabPage4.Controls.Add(Me.txtmiddleName)
        Me.TabPage4.Controls.Add(Me.txtSurname)
        Me.TabPage4.Controls.Add(Me.dtrodob)
        Me.TabPage4.Controls.Add(Me.Label12)
        Me.TabPage4.Controls.Add(Me.Label13)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.Label22)
        Me.TabPage4.Controls.Add(Me.Label26)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(560, 287)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Principle Contact"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FloralWhite
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(101, 74)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 15)
        Me.Label11.TabIndex = 58
        Me.Label11.Text = "P A N"
        '
        'txtcontactPan
        '
        Me.txtcontactPan.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcontactPan.Location = New System.Drawing.Point(212, 71)
        Me.txtcontactPan.MaxLength = 10
        Me.txtcontactPan.Name = "txtcontactPan"
        Me.txtcontactPan.Size = New System.Drawing.Size(114, 21)
        Me.txtcontactPan.TabIndex = 47
        '
        'txtdesignation
        '
        Me.txtdesignation.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdesignation.Location = New System.Drawing.Point(212, 167)
        Me.txtdesignation.Name = "txtdesignation"
        Me.txtdesignation.Size = New System.Drawing.Size(224, 21)
        Me.txtdesignation.TabIndex = 51
        '
        'txtfirstName
        '
        Me.txtfirstName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtfirstName.Location = New System.Drawing.Point(212, 143)
        Me.txtfirstName.Name = "txtfirstName"
        Me.txtfirstName.Size = New System.Drawing.Size(224, 21)
        Me.txtfirstName.TabIndex = 50
        '
        'txtmiddleName
        '
        Me.txtmiddleName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmiddleName.Location = New System.Drawing.Point(212, 119)
        Me.txtmiddleName.Name = "txtmiddleName"
        Me.txtmiddleName.Size = New System.Drawing.Size(224, 21)
        Me.txtmiddleName.TabIndex = 49
        '
        'txtSurname
        '
        Me.txtSurname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSurname.Location = New System.Drawing.Point(212, 95)
        Me.txtSurname.Name = "txtSurname"
        Me.txtSurname.Size = New System.Drawing.Size(224, 21)
        Me.txtSurname.TabIndex = 48
        '
        'dtrodob
        '
        Me.dtrodob.Location = New System.Drawing.Point(212, 191)
        Me.dtrodob.Mask = "99/99/9999"
        Me.dtrodob.Name = "dtrodob"
        Me.dtrodob.Size = New System.Drawing.Size(93, 20)
        Me.dtrodob.TabIndex = 52
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FloralWhite
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(101, 194)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 15)
        Me.Label12.TabIndex = 57
        Me.Label12.Text = "DOB"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FloralWhite
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(101, 170)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(74, 15)
        Me.Label13.TabIndex = 56
        Me.Label13.Text = "Designation"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.FloralWhite
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(101, 146)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(68, 15)
        Me.Label21.TabIndex = 55
        Me.Label21.Text = "First Name"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.FloralWhite
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(101, 122)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 15)
        Me.Label22.TabIndex = 54
        Me.Label22.Text = "Middle Name"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.FloralWhite
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(101, 98)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(58, 15)
        Me.Label26.TabIndex = 53
        Me.Label26.Text = "Surname"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(332, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 16)
        Me.Label2.TabIndex = 459
        Me.Label2.Text = "ASSESEMENT YEAR"
        '
        'btnProceedAY
        '
        Me.btnProceedAY.BackColor = System.Drawing.Color.MintCream
        Me.btnProceedAY.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.btnProceedAY.ForeColor = System.Drawing.Color.Black
        Me.btnProceedAY.Location = New System.Drawing.Point(600, 16)
        Me.btnProceedAY.Name = "btnProceedAY"
        Me.btnProceedAY.Size = New System.Drawing.Size(92, 25)
        Me.btnProceedAY.TabIndex = 2
        Me.btnProceedAY.Text = "PROCEED"
        Me.btnProceedAY.UseVisualStyleBackColor = False
        '
        'cboAssYear
        '
        Me.cboAssYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAssYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAssYear.FormattingEnabled = True
        Me.cboAssYear.Items.AddRange(New Object() {"select", "2024-25", "2023-24", "2022-23", "2021-22", "2020-21", "2019-20"})
        Me.cboAssYear.Location = New System.Drawing.Point(472, 16)
        Me.cboAssYear.Name = "cboAssYear"
        Me.cboAssYear.Size = New System.Drawing.Size(122, 24)
        Me.cboAssYear.TabIndex = 1
        '
        'FrmReturnDet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(796, 526)
        Me.Controls.Add(Me.cboAssYear)
        Me.Controls.Add(Me.btnProceedAY)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BtnExt)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.pnlOLTool)
        Me.Controls.Add(Me.PnlRetDet)
        Me.Controls.Add(Me.pnlProfileData)
        Me.Controls.Add(Me.pnlReturnInformation)
        Me.Controls.Add(Me.pnlRetDetail)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FrmReturnDet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlRetDet.ResumeLayout(False)
        Me.PnlRetDet.PerformLayout()
        Me.PnlRevDet.ResumeLayout(False)
        Me.PnlRevDet.PerformLayout()
        Me.pnlOLTool.ResumeLayout(False)
        Me.pnlOLTool.PerformLayout()
        Me.pnlRetDetail.ResumeLayout(False)
        CType(Me.DgITDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlReturnInformation.ResumeLayout(False)
        Me.pnlProfileData.ResumeLayout(False)
        Me.TabAssInfo.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.pnl_user_contact.ResumeLayout(False)
        Me.pnl_user_contact.PerformLayout()
        Me.pnl_user_contact_step2.ResumeLayout(False)
        Me.pnl_user_contact_step2.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        CType(Me.dgBankDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
