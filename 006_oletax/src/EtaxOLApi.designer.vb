Partial Class EtaxOLApi
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EtaxOLApi))
        Me.lblCnt = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblProcess = New System.Windows.Forms.Label()
        Me.pnlLogin = New System.Windows.Forms.Panel()
        Me.btnProceed = New System.Windows.Forms.Button()
        Me.btnShowNU = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.chkUpdt = New System.Windows.Forms.CheckBox()
        Me.txtPassword = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblLNPass = New System.Windows.Forms.Label()
        Me.txtUserName = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblLNUser = New System.Windows.Forms.Label()
        Me.btncaptchaRefresh = New System.Windows.Forms.Button()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnLogin = New System.Windows.Forms.Button()
        Me.pgbar1 = New System.Windows.Forms.ProgressBar()
        Me.pnlCapcha = New System.Windows.Forms.Panel()
        Me.txtCaptcha = New System.Windows.Forms.TextBox()
        Me.pgBar = New System.Windows.Forms.ProgressBar()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblPAN = New System.Windows.Forms.Label()
        Me.lblLoginMsg = New System.Windows.Forms.Label()
        Me.pnlOption = New System.Windows.Forms.Panel()
        Me.chkTaxPaymentHistory = New System.Windows.Forms.CheckBox()
        Me.chkEVerifyOnly = New System.Windows.Forms.CheckBox()
        Me.chkPrefillJSON = New System.Windows.Forms.CheckBox()
        Me.chkTaxCalendar = New System.Windows.Forms.CheckBox()
        Me.chkUploadITR = New System.Windows.Forms.CheckBox()
        Me.chkAISPdf = New System.Windows.Forms.CheckBox()
        Me.chkDSCStatus = New System.Windows.Forms.CheckBox()
        Me.chkAadharPAN = New System.Windows.Forms.CheckBox()
        Me.chkTDSPaymentHistory = New System.Windows.Forms.CheckBox()
        Me.chkTISJson = New System.Windows.Forms.CheckBox()
        Me.chkAISJson = New System.Windows.Forms.CheckBox()
        Me.chk26ASTextDone = New System.Windows.Forms.CheckBox()
        Me.chkProfileDone = New System.Windows.Forms.CheckBox()
        Me.chkTDSReturnStatus = New System.Windows.Forms.CheckBox()
        Me.chkJSONDone = New System.Windows.Forms.CheckBox()
        Me.chkFORMDone = New System.Windows.Forms.CheckBox()
        Me.chkITRVDone = New System.Windows.Forms.CheckBox()
        Me.chkRSDone = New System.Windows.Forms.CheckBox()
        Me.chkRHDone = New System.Windows.Forms.CheckBox()
        Me.chkIntimation = New System.Windows.Forms.CheckBox()
        Me.chkCSI = New System.Windows.Forms.CheckBox()
        Me.chkADDCA = New System.Windows.Forms.CheckBox()
        Me.lblAssYear = New System.Windows.Forms.Label()
        Me.pnlLogin.SuspendLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCapcha.SuspendLayout()
        Me.pnlOption.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblCnt
        '
        Me.lblCnt.BackColor = System.Drawing.Color.White
        Me.lblCnt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCnt.Location = New System.Drawing.Point(168, 260)
        Me.lblCnt.Name = "lblCnt"
        Me.lblCnt.Size = New System.Drawing.Size(76, 14)
        Me.lblCnt.TabIndex = 71
        Me.lblCnt.Text = "0/0"
        Me.lblCnt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.MistyRose
        Me.btnCancel.Location = New System.Drawing.Point(384, 5)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(19, 21)
        Me.btnCancel.TabIndex = 67
        Me.btnCancel.Text = "C"
        Me.btnCancel.UseCompatibleTextRendering = True
        Me.btnCancel.UseVisualStyleBackColor = False
        Me.btnCancel.Visible = False
        '
        'lblProcess
        '
        Me.lblProcess.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblProcess.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblProcess.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcess.Location = New System.Drawing.Point(0, 172)
        Me.lblProcess.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.lblProcess.Name = "lblProcess"
        Me.lblProcess.Size = New System.Drawing.Size(414, 15)
        Me.lblProcess.TabIndex = 69
        Me.lblProcess.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlLogin
        '
        Me.pnlLogin.BackColor = System.Drawing.Color.Honeydew
        Me.pnlLogin.Controls.Add(Me.btnProceed)
        Me.pnlLogin.Controls.Add(Me.btnShowNU)
        Me.pnlLogin.Controls.Add(Me.Label62)
        Me.pnlLogin.Controls.Add(Me.chkUpdt)
        Me.pnlLogin.Controls.Add(Me.txtPassword)
        Me.pnlLogin.Controls.Add(Me.LblLNPass)
        Me.pnlLogin.Controls.Add(Me.txtUserName)
        Me.pnlLogin.Controls.Add(Me.LblLNUser)
        Me.pnlLogin.Location = New System.Drawing.Point(-1, 58)
        Me.pnlLogin.Name = "pnlLogin"
        Me.pnlLogin.Size = New System.Drawing.Size(414, 199)
        Me.pnlLogin.TabIndex = 70
        Me.pnlLogin.Visible = False
        '
        'btnProceed
        '
        Me.btnProceed.BackColor = System.Drawing.Color.White
        Me.btnProceed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProceed.Location = New System.Drawing.Point(260, 123)
        Me.btnProceed.Name = "btnProceed"
        Me.btnProceed.Size = New System.Drawing.Size(68, 29)
        Me.btnProceed.TabIndex = 36
        Me.btnProceed.Text = "PROCEED"
        Me.btnProceed.UseVisualStyleBackColor = False
        '
        'btnShowNU
        '
        Me.btnShowNU.BackColor = System.Drawing.Color.White
        Me.btnShowNU.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowNU.Location = New System.Drawing.Point(333, 81)
        Me.btnShowNU.Name = "btnShowNU"
        Me.btnShowNU.Size = New System.Drawing.Size(35, 22)
        Me.btnShowNU.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MyStyle5
        Me.btnShowNU.TabIndex = 39
        Me.btnShowNU.TabStop = False
        Me.btnShowNU.Text = "Show"
        Me.btnShowNU.UseVisualStyleBackColor = False
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.FloralWhite
        Me.Label62.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(0, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(414, 24)
        Me.Label62.TabIndex = 38
        Me.Label62.Text = "USERID AND PASSWORD FOR INCOME TAX"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkUpdt
        '
        Me.chkUpdt.AutoSize = True
        Me.chkUpdt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUpdt.Location = New System.Drawing.Point(49, 128)
        Me.chkUpdt.Name = "chkUpdt"
        Me.chkUpdt.Size = New System.Drawing.Size(185, 19)
        Me.chkUpdt.TabIndex = 13
        Me.chkUpdt.Text = "Update in Assessee Master ?"
        Me.chkUpdt.UseVisualStyleBackColor = True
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
        Me.txtPassword.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.txtPassword.CharCase = True
        Me.txtPassword.conStr = Nothing
        Me.txtPassword.DecimalsPlaces = CType(0, Short)
        Me.txtPassword.EnableHelpButton = False
        Me.txtPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.ForeColor = System.Drawing.Color.Black
        Me.txtPassword.HasParentCntrl = True
        Me.txtPassword.HelpFieldName = ""
        Me.txtPassword.HelpImage = Nothing
        Me.txtPassword.HelpKeyField = ""
        Me.txtPassword.InActiveBackColor = System.Drawing.Color.White
        Me.txtPassword.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPassword.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPassword.Location = New System.Drawing.Point(115, 81)
        Me.txtPassword.MaxLength = 15
        Me.txtPassword.MaxValue = 999999999999999.0R
        Me.txtPassword.MinValue = 0R
        Me.txtPassword.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Default
        Me.txtPassword.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.OpenHelpUp = False
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.PinCode = False
        Me.txtPassword.Size = New System.Drawing.Size(214, 22)
        Me.txtPassword.TabIndex = 12
        Me.txtPassword.TableName = ""
        '
        'LblLNPass
        '
        Me.LblLNPass.AutoSize = True
        Me.LblLNPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLNPass.Location = New System.Drawing.Point(46, 86)
        Me.LblLNPass.Name = "LblLNPass"
        Me.LblLNPass.Size = New System.Drawing.Size(61, 15)
        Me.LblLNPass.TabIndex = 11
        Me.LblLNPass.Text = "Password"
        '
        'txtUserName
        '
        Me.txtUserName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtUserName.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtUserName.ActiveForeColor = System.Drawing.Color.Black
        Me.txtUserName.AllowHelp = False
        Me.txtUserName.AllowsNegative = False
        Me.txtUserName.AllowsSpaces = True
        Me.txtUserName.AllowType = False
        Me.txtUserName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.txtUserName.CharCase = True
        Me.txtUserName.conStr = Nothing
        Me.txtUserName.DecimalsPlaces = CType(0, Short)
        Me.txtUserName.EnableHelpButton = False
        Me.txtUserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserName.ForeColor = System.Drawing.Color.Black
        Me.txtUserName.HasParentCntrl = True
        Me.txtUserName.HelpFieldName = ""
        Me.txtUserName.HelpImage = Nothing
        Me.txtUserName.HelpKeyField = ""
        Me.txtUserName.InActiveBackColor = System.Drawing.Color.White
        Me.txtUserName.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtUserName.InActiveForeColor = System.Drawing.Color.Black
        Me.txtUserName.Location = New System.Drawing.Point(114, 52)
        Me.txtUserName.MaxLength = 15
        Me.txtUserName.MaxValue = 999999999999999.0R
        Me.txtUserName.MinValue = 0R
        Me.txtUserName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Default
        Me.txtUserName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.OpenHelpUp = False
        Me.txtUserName.PinCode = False
        Me.txtUserName.Size = New System.Drawing.Size(214, 22)
        Me.txtUserName.TabIndex = 10
        Me.txtUserName.TableName = ""
        '
        'LblLNUser
        '
        Me.LblLNUser.AutoSize = True
        Me.LblLNUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLNUser.Location = New System.Drawing.Point(46, 54)
        Me.LblLNUser.Name = "LblLNUser"
        Me.LblLNUser.Size = New System.Drawing.Size(65, 15)
        Me.LblLNUser.TabIndex = 9
        Me.LblLNUser.Text = "Username"
        '
        'btncaptchaRefresh
        '
        Me.btncaptchaRefresh.BackgroundImage = CType(resources.GetObject("btncaptchaRefresh.BackgroundImage"), System.Drawing.Image)
        Me.btncaptchaRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btncaptchaRefresh.Location = New System.Drawing.Point(87, 129)
        Me.btncaptchaRefresh.Name = "btncaptchaRefresh"
        Me.btncaptchaRefresh.Size = New System.Drawing.Size(37, 29)
        Me.btncaptchaRefresh.TabIndex = 34
        Me.btncaptchaRefresh.UseVisualStyleBackColor = True
        '
        'pictureBox1
        '
        Me.pictureBox1.BackColor = System.Drawing.Color.White
        Me.pictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pictureBox1.Location = New System.Drawing.Point(87, 30)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(241, 92)
        Me.pictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBox1.TabIndex = 33
        Me.pictureBox1.TabStop = False
        '
        'btnLogin
        '
        Me.btnLogin.BackColor = System.Drawing.Color.White
        Me.btnLogin.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLogin.Location = New System.Drawing.Point(260, 129)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(68, 29)
        Me.btnLogin.TabIndex = 37
        Me.btnLogin.Text = "LOGIN"
        Me.btnLogin.UseVisualStyleBackColor = False
        '
        'pgbar1
        '
        Me.pgbar1.Location = New System.Drawing.Point(0, 249)
        Me.pgbar1.Name = "pgbar1"
        Me.pgbar1.Size = New System.Drawing.Size(412, 5)
        Me.pgbar1.TabIndex = 72
        '
        'pnlCapcha
        '
        Me.pnlCapcha.BackColor = System.Drawing.Color.Ivory
        Me.pnlCapcha.Controls.Add(Me.txtCaptcha)
        Me.pnlCapcha.Controls.Add(Me.btncaptchaRefresh)
        Me.pnlCapcha.Controls.Add(Me.pictureBox1)
        Me.pnlCapcha.Controls.Add(Me.btnLogin)
        Me.pnlCapcha.Location = New System.Drawing.Point(-3, 58)
        Me.pnlCapcha.Name = "pnlCapcha"
        Me.pnlCapcha.Size = New System.Drawing.Size(414, 188)
        Me.pnlCapcha.TabIndex = 63
        '
        'txtCaptcha
        '
        Me.txtCaptcha.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaptcha.Location = New System.Drawing.Point(130, 129)
        Me.txtCaptcha.MaxLength = 10
        Me.txtCaptcha.Name = "txtCaptcha"
        Me.txtCaptcha.Size = New System.Drawing.Size(124, 29)
        Me.txtCaptcha.TabIndex = 35
        Me.txtCaptcha.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pgBar
        '
        Me.pgBar.Location = New System.Drawing.Point(-2, 256)
        Me.pgBar.Name = "pgBar"
        Me.pgBar.Size = New System.Drawing.Size(413, 23)
        Me.pgBar.TabIndex = 68
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(2, -1)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(407, 34)
        Me.lblName.TabIndex = 65
        Me.lblName.Text = "ASSESSEE"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPAN
        '
        Me.lblPAN.BackColor = System.Drawing.Color.Snow
        Me.lblPAN.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPAN.Location = New System.Drawing.Point(37, 36)
        Me.lblPAN.Name = "lblPAN"
        Me.lblPAN.Size = New System.Drawing.Size(150, 19)
        Me.lblPAN.TabIndex = 64
        Me.lblPAN.Text = "PAN"
        Me.lblPAN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLoginMsg
        '
        Me.lblLoginMsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblLoginMsg.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblLoginMsg.Location = New System.Drawing.Point(0, 282)
        Me.lblLoginMsg.Name = "lblLoginMsg"
        Me.lblLoginMsg.Size = New System.Drawing.Size(412, 42)
        Me.lblLoginMsg.TabIndex = 66
        Me.lblLoginMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlOption
        '
        Me.pnlOption.Controls.Add(Me.chkTaxPaymentHistory)
        Me.pnlOption.Controls.Add(Me.chkEVerifyOnly)
        Me.pnlOption.Controls.Add(Me.chkPrefillJSON)
        Me.pnlOption.Controls.Add(Me.chkTaxCalendar)
        Me.pnlOption.Controls.Add(Me.chkUploadITR)
        Me.pnlOption.Controls.Add(Me.chkAISPdf)
        Me.pnlOption.Controls.Add(Me.chkDSCStatus)
        Me.pnlOption.Controls.Add(Me.chkAadharPAN)
        Me.pnlOption.Controls.Add(Me.chkTDSPaymentHistory)
        Me.pnlOption.Controls.Add(Me.chkTISJson)
        Me.pnlOption.Controls.Add(Me.chkAISJson)
        Me.pnlOption.Controls.Add(Me.chk26ASTextDone)
        Me.pnlOption.Controls.Add(Me.chkProfileDone)
        Me.pnlOption.Controls.Add(Me.chkTDSReturnStatus)
        Me.pnlOption.Controls.Add(Me.chkJSONDone)
        Me.pnlOption.Controls.Add(Me.chkFORMDone)
        Me.pnlOption.Controls.Add(Me.chkITRVDone)
        Me.pnlOption.Controls.Add(Me.chkRSDone)
        Me.pnlOption.Controls.Add(Me.chkRHDone)
        Me.pnlOption.Controls.Add(Me.lblProcess)
        Me.pnlOption.Controls.Add(Me.chkIntimation)
        Me.pnlOption.Controls.Add(Me.chkCSI)
        Me.pnlOption.Controls.Add(Me.chkADDCA)
        Me.pnlOption.Location = New System.Drawing.Point(-3, 58)
        Me.pnlOption.Name = "pnlOption"
        Me.pnlOption.Size = New System.Drawing.Size(414, 187)
        Me.pnlOption.TabIndex = 73
        '
        'chkTaxPaymentHistory
        '
        Me.chkTaxPaymentHistory.BackColor = System.Drawing.Color.Transparent
        Me.chkTaxPaymentHistory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.chkTaxPaymentHistory.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTaxPaymentHistory.Location = New System.Drawing.Point(130, 153)
        Me.chkTaxPaymentHistory.Name = "chkTaxPaymentHistory"
        Me.chkTaxPaymentHistory.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.chkTaxPaymentHistory.Size = New System.Drawing.Size(131, 19)
        Me.chkTaxPaymentHistory.TabIndex = 90
        Me.chkTaxPaymentHistory.Text = "Tax Payment"
        Me.chkTaxPaymentHistory.UseVisualStyleBackColor = False
        '
        'chkEVerifyOnly
        '
        Me.chkEVerifyOnly.BackColor = System.Drawing.Color.Transparent
        Me.chkEVerifyOnly.Enabled = False
        Me.chkEVerifyOnly.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEVerifyOnly.Location = New System.Drawing.Point(261, 153)
        Me.chkEVerifyOnly.Name = "chkEVerifyOnly"
        Me.chkEVerifyOnly.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.chkEVerifyOnly.Size = New System.Drawing.Size(152, 19)
        Me.chkEVerifyOnly.TabIndex = 89
        Me.chkEVerifyOnly.Text = "e-Verify Return"
        Me.chkEVerifyOnly.UseVisualStyleBackColor = False
        '
        'chkPrefillJSON
        '
        Me.chkPrefillJSON.BackColor = System.Drawing.Color.Transparent
        Me.chkPrefillJSON.Enabled = False
        Me.chkPrefillJSON.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrefillJSON.Location = New System.Drawing.Point(8, 153)
        Me.chkPrefillJSON.Name = "chkPrefillJSON"
        Me.chkPrefillJSON.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.chkPrefillJSON.Size = New System.Drawing.Size(130, 19)
        Me.chkPrefillJSON.TabIndex = 88
        Me.chkPrefillJSON.Text = "Pre-filled JSON"
        Me.chkPrefillJSON.UseVisualStyleBackColor = False
        '
        'chkTaxCalendar
        '
        Me.chkTaxCalendar.BackColor = System.Drawing.Color.Transparent
        Me.chkTaxCalendar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.chkTaxCalendar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTaxCalendar.Location = New System.Drawing.Point(261, 78)
        Me.chkTaxCalendar.Name = "chkTaxCalendar"
        Me.chkTaxCalendar.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.chkTaxCalendar.Size = New System.Drawing.Size(152, 19)
        Me.chkTaxCalendar.TabIndex = 87
        Me.chkTaxCalendar.Text = "Tax Calendar"
        Me.chkTaxCalendar.UseVisualStyleBackColor = False
        '
        'chkUploadITR
        '
        Me.chkUploadITR.BackColor = System.Drawing.Color.Transparent
        Me.chkUploadITR.Enabled = False
        Me.chkUploadITR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUploadITR.Location = New System.Drawing.Point(261, 128)
        Me.chkUploadITR.Name = "chkUploadITR"
        Me.chkUploadITR.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.chkUploadITR.Size = New System.Drawing.Size(152, 19)
        Me.chkUploadITR.TabIndex = 86
        Me.chkUploadITR.Text = "Upload ITR"
        Me.chkUploadITR.UseVisualStyleBackColor = False
        '
        'chkAISPdf
        '
        Me.chkAISPdf.BackColor = System.Drawing.Color.Transparent
        Me.chkAISPdf.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.chkAISPdf.Enabled = False
        Me.chkAISPdf.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.chkAISPdf.Location = New System.Drawing.Point(130, 128)
        Me.chkAISPdf.Name = "chkAISPdf"
        Me.chkAISPdf.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.chkAISPdf.Size = New System.Drawing.Size(131, 19)
        Me.chkAISPdf.TabIndex = 85
        Me.chkAISPdf.Text = "AIS PDF"
        Me.chkAISPdf.UseVisualStyleBackColor = False
        '
        'chkDSCStatus
        '
        Me.chkDSCStatus.BackColor = System.Drawing.Color.Transparent
        Me.chkDSCStatus.Enabled = False
        Me.chkDSCStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDSCStatus.Location = New System.Drawing.Point(130, 103)
        Me.chkDSCStatus.Name = "chkDSCStatus"
        Me.chkDSCStatus.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.chkDSCStatus.Size = New System.Drawing.Size(131, 19)
        Me.chkDSCStatus.TabIndex = 83
        Me.chkDSCStatus.Text = "DSC Status"
        Me.chkDSCStatus.UseVisualStyleBackColor = False
        '
        'chkAadharPAN
        '
        Me.chkAadharPAN.BackColor = System.Drawing.Color.Transparent
        Me.chkAadharPAN.Enabled = False
        Me.chkAadharPAN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAadharPAN.Location = New System.Drawing.Point(261, 103)
        Me.chkAadharPAN.Name = "chkAadharPAN"
        Me.chkAadharPAN.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.chkAadharPAN.Size = New System.Drawing.Size(152, 19)
        Me.chkAadharPAN.TabIndex = 82
        Me.chkAadharPAN.Text = "Aadhar-PAN Link"
        Me.chkAadharPAN.UseVisualStyleBackColor = False
        '
        'chkTDSPaymentHistory
        '
        Me.chkTDSPaymentHistory.BackColor = System.Drawing.Color.Transparent
        Me.chkTDSPaymentHistory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.chkTDSPaymentHistory.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTDSPaymentHistory.Location = New System.Drawing.Point(261, 54)
        Me.chkTDSPaymentHistory.Name = "chkTDSPaymentHistory"
        Me.chkTDSPaymentHistory.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.chkTDSPaymentHistory.Size = New System.Drawing.Size(152, 19)
        Me.chkTDSPaymentHistory.TabIndex = 81
        Me.chkTDSPaymentHistory.Text = "TDS Payment History"
        Me.chkTDSPaymentHistory.UseVisualStyleBackColor = False
        '
        'chkTISJson
        '
        Me.chkTISJson.BackColor = System.Drawing.Color.Transparent
        Me.chkTISJson.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.chkTISJson.Enabled = False
        Me.chkTISJson.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.chkTISJson.Location = New System.Drawing.Point(130, 54)
        Me.chkTISJson.Name = "chkTISJson"
        Me.chkTISJson.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.chkTISJson.Size = New System.Drawing.Size(131, 19)
        Me.chkTISJson.TabIndex = 75
        Me.chkTISJson.Text = "TIS Data"
        Me.chkTISJson.UseVisualStyleBackColor = False
        '
        'chkAISJson
        '
        Me.chkAISJson.BackColor = System.Drawing.Color.Transparent
        Me.chkAISJson.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.chkAISJson.Enabled = False
        Me.chkAISJson.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.chkAISJson.Location = New System.Drawing.Point(130, 30)
        Me.chkAISJson.Name = "chkAISJson"
        Me.chkAISJson.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.chkAISJson.Size = New System.Drawing.Size(131, 19)
        Me.chkAISJson.TabIndex = 74
        Me.chkAISJson.Text = "AIS Data"
        Me.chkAISJson.UseVisualStyleBackColor = False
        '
        'chk26ASTextDone
        '
        Me.chk26ASTextDone.BackColor = System.Drawing.Color.Transparent
        Me.chk26ASTextDone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.chk26ASTextDone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk26ASTextDone.Location = New System.Drawing.Point(130, 5)
        Me.chk26ASTextDone.Name = "chk26ASTextDone"
        Me.chk26ASTextDone.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.chk26ASTextDone.Size = New System.Drawing.Size(131, 19)
        Me.chk26ASTextDone.TabIndex = 73
        Me.chk26ASTextDone.Text = "Form 26AS Data"
        Me.chk26ASTextDone.UseVisualStyleBackColor = False
        '
        'chkProfileDone
        '
        Me.chkProfileDone.BackColor = System.Drawing.Color.Transparent
        Me.chkProfileDone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.chkProfileDone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkProfileDone.Location = New System.Drawing.Point(130, 78)
        Me.chkProfileDone.Name = "chkProfileDone"
        Me.chkProfileDone.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.chkProfileDone.Size = New System.Drawing.Size(131, 19)
        Me.chkProfileDone.TabIndex = 72
        Me.chkProfileDone.Text = "Assessee Profile"
        Me.chkProfileDone.UseVisualStyleBackColor = False
        '
        'chkTDSReturnStatus
        '
        Me.chkTDSReturnStatus.BackColor = System.Drawing.Color.Transparent
        Me.chkTDSReturnStatus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.chkTDSReturnStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTDSReturnStatus.Location = New System.Drawing.Point(261, 30)
        Me.chkTDSReturnStatus.Name = "chkTDSReturnStatus"
        Me.chkTDSReturnStatus.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.chkTDSReturnStatus.Size = New System.Drawing.Size(139, 19)
        Me.chkTDSReturnStatus.TabIndex = 80
        Me.chkTDSReturnStatus.Text = "TDS Return Status"
        Me.chkTDSReturnStatus.UseVisualStyleBackColor = False
        '
        'chkJSONDone
        '
        Me.chkJSONDone.BackColor = System.Drawing.Color.Transparent
        Me.chkJSONDone.Enabled = False
        Me.chkJSONDone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkJSONDone.Location = New System.Drawing.Point(8, 79)
        Me.chkJSONDone.Name = "chkJSONDone"
        Me.chkJSONDone.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.chkJSONDone.Size = New System.Drawing.Size(122, 19)
        Me.chkJSONDone.TabIndex = 78
        Me.chkJSONDone.Text = "e-Return JSON"
        Me.chkJSONDone.UseVisualStyleBackColor = False
        '
        'chkFORMDone
        '
        Me.chkFORMDone.BackColor = System.Drawing.Color.Transparent
        Me.chkFORMDone.Enabled = False
        Me.chkFORMDone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFORMDone.Location = New System.Drawing.Point(8, 103)
        Me.chkFORMDone.Name = "chkFORMDone"
        Me.chkFORMDone.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.chkFORMDone.Size = New System.Drawing.Size(122, 19)
        Me.chkFORMDone.TabIndex = 77
        Me.chkFORMDone.Text = "ITR Form"
        Me.chkFORMDone.UseVisualStyleBackColor = False
        '
        'chkITRVDone
        '
        Me.chkITRVDone.BackColor = System.Drawing.Color.Transparent
        Me.chkITRVDone.Enabled = False
        Me.chkITRVDone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkITRVDone.Location = New System.Drawing.Point(8, 55)
        Me.chkITRVDone.Name = "chkITRVDone"
        Me.chkITRVDone.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.chkITRVDone.Size = New System.Drawing.Size(122, 19)
        Me.chkITRVDone.TabIndex = 76
        Me.chkITRVDone.Text = "ITR-V"
        Me.chkITRVDone.UseVisualStyleBackColor = False
        '
        'chkRSDone
        '
        Me.chkRSDone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRSDone.Location = New System.Drawing.Point(8, 5)
        Me.chkRSDone.Name = "chkRSDone"
        Me.chkRSDone.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.chkRSDone.Size = New System.Drawing.Size(122, 19)
        Me.chkRSDone.TabIndex = 71
        Me.chkRSDone.Text = "Return Status"
        Me.chkRSDone.UseVisualStyleBackColor = True
        '
        'chkRHDone
        '
        Me.chkRHDone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRHDone.Location = New System.Drawing.Point(8, 30)
        Me.chkRHDone.Name = "chkRHDone"
        Me.chkRHDone.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.chkRHDone.Size = New System.Drawing.Size(122, 19)
        Me.chkRHDone.TabIndex = 70
        Me.chkRHDone.Text = "Return History"
        Me.chkRHDone.UseVisualStyleBackColor = True
        '
        'chkIntimation
        '
        Me.chkIntimation.BackColor = System.Drawing.Color.Transparent
        Me.chkIntimation.Enabled = False
        Me.chkIntimation.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIntimation.Location = New System.Drawing.Point(8, 128)
        Me.chkIntimation.Name = "chkIntimation"
        Me.chkIntimation.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.chkIntimation.Size = New System.Drawing.Size(130, 19)
        Me.chkIntimation.TabIndex = 84
        Me.chkIntimation.Text = "Order / Intimation"
        Me.chkIntimation.UseVisualStyleBackColor = False
        '
        'chkCSI
        '
        Me.chkCSI.BackColor = System.Drawing.Color.Transparent
        Me.chkCSI.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.chkCSI.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCSI.Location = New System.Drawing.Point(261, 5)
        Me.chkCSI.Name = "chkCSI"
        Me.chkCSI.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.chkCSI.Size = New System.Drawing.Size(139, 19)
        Me.chkCSI.TabIndex = 79
        Me.chkCSI.Text = "TDS .csi File"
        Me.chkCSI.UseVisualStyleBackColor = False
        '
        'chkADDCA
        '
        Me.chkADDCA.BackColor = System.Drawing.Color.Transparent
        Me.chkADDCA.Enabled = False
        Me.chkADDCA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkADDCA.Location = New System.Drawing.Point(261, 5)
        Me.chkADDCA.Name = "chkADDCA"
        Me.chkADDCA.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.chkADDCA.Size = New System.Drawing.Size(152, 19)
        Me.chkADDCA.TabIndex = 91
        Me.chkADDCA.Text = "ADD CA"
        Me.chkADDCA.UseVisualStyleBackColor = False
        Me.chkADDCA.Visible = False
        '
        'lblAssYear
        '
        Me.lblAssYear.BackColor = System.Drawing.Color.Snow
        Me.lblAssYear.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssYear.Location = New System.Drawing.Point(219, 36)
        Me.lblAssYear.Name = "lblAssYear"
        Me.lblAssYear.Size = New System.Drawing.Size(147, 19)
        Me.lblAssYear.TabIndex = 74
        Me.lblAssYear.Text = "AY"
        Me.lblAssYear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtaxOLApi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(412, 324)
        Me.Controls.Add(Me.lblLoginMsg)
        Me.Controls.Add(Me.lblAssYear)
        Me.Controls.Add(Me.lblCnt)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.pgbar1)
        Me.Controls.Add(Me.pgBar)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblPAN)
        Me.Controls.Add(Me.pnlOption)
        Me.Controls.Add(Me.pnlCapcha)
        Me.Controls.Add(Me.pnlLogin)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EtaxOLApi"
        Me.Text = "ONLINE EASYOFFICE TOOL 24.24"
        Me.pnlLogin.ResumeLayout(False)
        Me.pnlLogin.PerformLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCapcha.ResumeLayout(False)
        Me.pnlCapcha.PerformLayout()
        Me.pnlOption.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
