Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Login
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Login))
        Me.pnlLogin = New System.Windows.Forms.Panel()
        Me.lblDownloadUpdt = New System.Windows.Forms.Label()
        Me.StylishButton1 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LBLCONTACTUS = New System.Windows.Forms.Label()
        Me.lblSurrender = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnActivate = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblOwner = New System.Windows.Forms.Label()
        Me.lblWhatsNew = New System.Windows.Forms.Label()
        Me.lblDisclaimer = New System.Windows.Forms.Label()
        Me.cboUsrNm = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtFPath = New System.Windows.Forms.Label()
        Me.BtnBrw = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.MyDate1 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnLogin = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboCurrYear = New System.Windows.Forms.ComboBox()
        Me.txtPwd = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.cboTabId = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblS_M = New System.Windows.Forms.Label()
        Me.lblMySrNo = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnMin = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PnlPassword = New System.Windows.Forms.Panel()
        Me.BtnPassOk = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnPassBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblPassTitle = New System.Windows.Forms.Label()
        Me.PnlSelPath = New System.Windows.Forms.Panel()
        Me.chkSavePath = New System.Windows.Forms.CheckBox()
        Me.BtnSelPath = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtSelPath = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlPassConf = New System.Windows.Forms.Panel()
        Me.BtnFPass = New System.Windows.Forms.Button()
        Me.TxtPasswd = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.PnlPassEnt = New System.Windows.Forms.Panel()
        Me.TxtPassAns = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TxtPasswdEnt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblPassEnt = New System.Windows.Forms.Label()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblBank = New System.Windows.Forms.Label()
        Me.btnLiveCare = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.pnlBank = New System.Windows.Forms.Panel()
        Me.lblAuBank = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.btnBankBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.btnCross = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnlLogin.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlPassword.SuspendLayout()
        Me.PnlSelPath.SuspendLayout()
        Me.PnlPassConf.SuspendLayout()
        Me.PnlPassEnt.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBank.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlLogin
        '
        Me.pnlLogin.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlLogin.Controls.Add(Me.lblDownloadUpdt)
        Me.pnlLogin.Controls.Add(Me.StylishButton1)
        Me.pnlLogin.Controls.Add(Me.LBLCONTACTUS)
        Me.pnlLogin.Controls.Add(Me.lblSurrender)
        Me.pnlLogin.Controls.Add(Me.Label11)
        Me.pnlLogin.Controls.Add(Me.btnActivate)
        Me.pnlLogin.Controls.Add(Me.lblOwner)
        Me.pnlLogin.Controls.Add(Me.lblWhatsNew)
        Me.pnlLogin.Controls.Add(Me.lblDisclaimer)
        Me.pnlLogin.Controls.Add(Me.cboUsrNm)
        Me.pnlLogin.Controls.Add(Me.Panel1)
        Me.pnlLogin.Controls.Add(Me.MyDate1)
        Me.pnlLogin.Controls.Add(Me.Label5)
        Me.pnlLogin.Controls.Add(Me.btnLogin)
        Me.pnlLogin.Controls.Add(Me.PictureBox1)
        Me.pnlLogin.Controls.Add(Me.Label2)
        Me.pnlLogin.Controls.Add(Me.Label4)
        Me.pnlLogin.Controls.Add(Me.Label3)
        Me.pnlLogin.Controls.Add(Me.cboCurrYear)
        Me.pnlLogin.Controls.Add(Me.txtPwd)
        Me.pnlLogin.Controls.Add(Me.cboTabId)
        Me.pnlLogin.Controls.Add(Me.Label1)
        Me.pnlLogin.Controls.Add(Me.Label7)
        Me.pnlLogin.Controls.Add(Me.ProgressBar1)
        Me.pnlLogin.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlLogin.Location = New System.Drawing.Point(0, 130)
        Me.pnlLogin.Name = "pnlLogin"
        Me.pnlLogin.Size = New System.Drawing.Size(593, 250)
        Me.pnlLogin.TabIndex = 2
        Me.pnlLogin.Visible = False
        '
        'lblDownloadUpdt
        '
        Me.lblDownloadUpdt.AutoSize = True
        Me.lblDownloadUpdt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDownloadUpdt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDownloadUpdt.ForeColor = System.Drawing.Color.Navy
        Me.lblDownloadUpdt.Location = New System.Drawing.Point(95, 151)
        Me.lblDownloadUpdt.Name = "lblDownloadUpdt"
        Me.lblDownloadUpdt.Size = New System.Drawing.Size(93, 14)
        Me.lblDownloadUpdt.TabIndex = 475
        Me.lblDownloadUpdt.Text = "Download Update"
        Me.lblDownloadUpdt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StylishButton1
        '
        Me.StylishButton1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.StylishButton1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StylishButton1.FlatAppearance.BorderSize = 3
        Me.StylishButton1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StylishButton1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StylishButton1.Location = New System.Drawing.Point(487, 144)
        Me.StylishButton1.Name = "StylishButton1"
        Me.StylishButton1.Size = New System.Drawing.Size(96, 25)
        Me.StylishButton1.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.StylishButton1.TabIndex = 472
        Me.StylishButton1.Text = "RENEWAL 2024"
        Me.StylishButton1.UseVisualStyleBackColor = False
        '
        'LBLCONTACTUS
        '
        Me.LBLCONTACTUS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LBLCONTACTUS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLCONTACTUS.ForeColor = System.Drawing.Color.Navy
        Me.LBLCONTACTUS.Location = New System.Drawing.Point(479, 108)
        Me.LBLCONTACTUS.Name = "LBLCONTACTUS"
        Me.LBLCONTACTUS.Size = New System.Drawing.Size(72, 23)
        Me.LBLCONTACTUS.TabIndex = 474
        Me.LBLCONTACTUS.Text = "CONTACT US"
        Me.LBLCONTACTUS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSurrender
        '
        Me.lblSurrender.AutoSize = True
        Me.lblSurrender.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSurrender.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSurrender.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSurrender.Location = New System.Drawing.Point(23, 112)
        Me.lblSurrender.Name = "lblSurrender"
        Me.lblSurrender.Size = New System.Drawing.Size(56, 14)
        Me.lblSurrender.TabIndex = 473
        Me.lblSurrender.Text = "Surrender"
        Me.lblSurrender.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(5, 151)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 14)
        Me.Label11.TabIndex = 471
        Me.Label11.Text = "Software Price"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnActivate
        '
        Me.btnActivate.BackColor = System.Drawing.Color.White
        Me.btnActivate.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnActivate.FlatAppearance.BorderSize = 3
        Me.btnActivate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActivate.ForeColor = System.Drawing.Color.SeaGreen
        Me.btnActivate.Location = New System.Drawing.Point(419, 148)
        Me.btnActivate.Name = "btnActivate"
        Me.btnActivate.Size = New System.Drawing.Size(64, 21)
        Me.btnActivate.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnActivate.TabIndex = 102
        Me.btnActivate.Text = "ACTIVATE"
        Me.btnActivate.UseVisualStyleBackColor = False
        Me.btnActivate.Visible = False
        '
        'lblOwner
        '
        Me.lblOwner.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblOwner.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOwner.ForeColor = System.Drawing.Color.DimGray
        Me.lblOwner.Location = New System.Drawing.Point(-5, 144)
        Me.lblOwner.Name = "lblOwner"
        Me.lblOwner.Size = New System.Drawing.Size(609, 27)
        Me.lblOwner.TabIndex = 469
        Me.lblOwner.Text = "VALRILIO"
        Me.lblOwner.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWhatsNew
        '
        Me.lblWhatsNew.AutoSize = True
        Me.lblWhatsNew.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblWhatsNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWhatsNew.ForeColor = System.Drawing.Color.Black
        Me.lblWhatsNew.Location = New System.Drawing.Point(479, 12)
        Me.lblWhatsNew.Name = "lblWhatsNew"
        Me.lblWhatsNew.Size = New System.Drawing.Size(70, 14)
        Me.lblWhatsNew.TabIndex = 470
        Me.lblWhatsNew.Text = "Whats New?"
        Me.lblWhatsNew.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDisclaimer
        '
        Me.lblDisclaimer.BackColor = System.Drawing.Color.SeaShell
        Me.lblDisclaimer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisclaimer.ForeColor = System.Drawing.Color.Gray
        Me.lblDisclaimer.Location = New System.Drawing.Point(-5, 130)
        Me.lblDisclaimer.Name = "lblDisclaimer"
        Me.lblDisclaimer.Size = New System.Drawing.Size(609, 14)
        Me.lblDisclaimer.TabIndex = 471
        Me.lblDisclaimer.Text = "Read Disclaimer before use of Software"
        Me.lblDisclaimer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboUsrNm
        '
        Me.cboUsrNm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboUsrNm.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboUsrNm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUsrNm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUsrNm.FormattingEnabled = True
        Me.cboUsrNm.Location = New System.Drawing.Point(266, 13)
        Me.cboUsrNm.MaxLength = 25
        Me.cboUsrNm.Name = "cboUsrNm"
        Me.cboUsrNm.Size = New System.Drawing.Size(128, 24)
        Me.cboUsrNm.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.txtFPath)
        Me.Panel1.Controls.Add(Me.BtnBrw)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 172)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(593, 31)
        Me.Panel1.TabIndex = 101
        '
        'txtFPath
        '
        Me.txtFPath.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtFPath.ForeColor = System.Drawing.Color.Gray
        Me.txtFPath.Location = New System.Drawing.Point(118, 7)
        Me.txtFPath.Name = "txtFPath"
        Me.txtFPath.Size = New System.Drawing.Size(428, 19)
        Me.txtFPath.TabIndex = 390
        Me.txtFPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnBrw
        '
        Me.BtnBrw.BackColor = System.Drawing.Color.AliceBlue
        Me.BtnBrw.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnBrw.FlatAppearance.BorderSize = 3
        Me.BtnBrw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBrw.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnBrw.Location = New System.Drawing.Point(552, 6)
        Me.BtnBrw.Name = "BtnBrw"
        Me.BtnBrw.Size = New System.Drawing.Size(26, 20)
        Me.BtnBrw.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.BtnBrw.TabIndex = 387
        Me.BtnBrw.TabStop = False
        Me.BtnBrw.Text = "..."
        Me.BtnBrw.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(26, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 16)
        Me.Label8.TabIndex = 389
        Me.Label8.Text = "DATA PATH"
        '
        'MyDate1
        '
        Me.MyDate1.ActiveBackColor = System.Drawing.Color.Yellow
        Me.MyDate1.ActiveFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyDate1.ActiveForeColor = System.Drawing.Color.Red
        Me.MyDate1.AllowBlank = False
        Me.MyDate1.CalOnUp = False
        Me.MyDate1.calVisible = False
        Me.MyDate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyDate1.ForeColor = System.Drawing.Color.Black
        Me.MyDate1.InActiveBackColor = System.Drawing.Color.White
        Me.MyDate1.InActiveFont = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyDate1.InActiveForeColor = System.Drawing.Color.Black
        Me.MyDate1.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.MyDate1.Location = New System.Drawing.Point(266, 97)
        Me.MyDate1.Mask = "00/00/0000"
        Me.MyDate1.MaxDate = New Date(CType(0, Long))
        Me.MyDate1.MinDate = New Date(CType(0, Long))
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.ShowCalButton = True
        Me.MyDate1.Size = New System.Drawing.Size(71, 21)
        Me.MyDate1.TabIndex = 3
        Me.MyDate1.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.MyDate1.ToolTipText = "Invalid Date !!"
        Me.MyDate1.ValidatingType = GetType(Date)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(119, 103)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 16)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "DATE"
        '
        'btnLogin
        '
        Me.btnLogin.BackColor = System.Drawing.Color.AliceBlue
        Me.btnLogin.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLogin.FlatAppearance.BorderSize = 3
        Me.btnLogin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLogin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLogin.Location = New System.Drawing.Point(471, 31)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(88, 56)
        Me.btnLogin.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnLogin.TabIndex = 4
        Me.btnLogin.Text = "&LOGIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F5"
        Me.btnLogin.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(400, 43)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(27, 23)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(119, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "USER NAME"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(119, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "FINANCIAL YEAR"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(119, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "PASSWORD"
        '
        'cboCurrYear
        '
        Me.cboCurrYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCurrYear.FormattingEnabled = True
        Me.cboCurrYear.Items.AddRange(New Object() {"2016 - 2017", "2017 - 2018", "2018 - 2019"})
        Me.cboCurrYear.Location = New System.Drawing.Point(266, 69)
        Me.cboCurrYear.Name = "cboCurrYear"
        Me.cboCurrYear.Size = New System.Drawing.Size(122, 24)
        Me.cboCurrYear.TabIndex = 2
        '
        'txtPwd
        '
        Me.txtPwd.ActiveBackColor = System.Drawing.Color.Yellow
        Me.txtPwd.ActiveFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtPwd.ActiveForeColor = System.Drawing.Color.Red
        Me.txtPwd.AllowHelp = False
        Me.txtPwd.AllowsNegative = False
        Me.txtPwd.AllowsSpaces = True
        Me.txtPwd.AllowType = True
        Me.txtPwd.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.txtPwd.CharCase = True
        Me.txtPwd.conStr = Nothing
        Me.txtPwd.DecimalsPlaces = CType(0, Short)
        Me.txtPwd.EnableHelpButton = False
        Me.txtPwd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPwd.ForeColor = System.Drawing.Color.Black
        Me.txtPwd.HasParentCntrl = True
        Me.txtPwd.HelpFieldName = ""
        Me.txtPwd.HelpImage = Nothing
        Me.txtPwd.HelpKeyField = ""
        Me.txtPwd.InActiveBackColor = System.Drawing.Color.White
        Me.txtPwd.InActiveFont = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPwd.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPwd.Location = New System.Drawing.Point(266, 42)
        Me.txtPwd.MaxLength = 10
        Me.txtPwd.MaxValue = 25.0R
        Me.txtPwd.MinValue = 0R
        Me.txtPwd.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1._All
        Me.txtPwd.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1._All
        Me.txtPwd.Name = "txtPwd"
        Me.txtPwd.OpenHelpUp = False
        Me.txtPwd.PinCode = False
        Me.txtPwd.Size = New System.Drawing.Size(128, 20)
        Me.txtPwd.TabIndex = 1
        Me.txtPwd.TableName = ""
        Me.txtPwd.UseSystemPasswordChar = True
        '
        'cboTabId
        '
        Me.cboTabId.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboTabId.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboTabId.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTabId.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTabId.FormattingEnabled = True
        Me.cboTabId.Location = New System.Drawing.Point(266, 13)
        Me.cboTabId.MaxLength = 25
        Me.cboTabId.Name = "cboTabId"
        Me.cboTabId.Size = New System.Drawing.Size(57, 23)
        Me.cboTabId.TabIndex = 3
        Me.cboTabId.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(30, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(5)
        Me.Label1.Size = New System.Drawing.Size(42, 90)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = " L " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " O" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " G" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " I " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " N"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(0, 203)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(593, 47)
        Me.Label7.TabIndex = 60
        Me.Label7.Text = "SAMPLE VENDOR CO." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "www.vendor.example ~ Ph. 000-00000000 (Multi-Line), 000-00000001 ~ info@vendor.example"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ProgressBar1.Location = New System.Drawing.Point(467, 85)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(96, 22)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 3
        Me.ProgressBar1.Visible = False
        '
        'lblS_M
        '
        Me.lblS_M.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblS_M.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblS_M.ForeColor = System.Drawing.Color.RosyBrown
        Me.lblS_M.Location = New System.Drawing.Point(336, 10)
        Me.lblS_M.Name = "lblS_M"
        Me.lblS_M.Size = New System.Drawing.Size(25, 24)
        Me.lblS_M.TabIndex = 468
        Me.lblS_M.Text = "M"
        Me.lblS_M.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMySrNo
        '
        Me.lblMySrNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMySrNo.Font = New System.Drawing.Font("Arial", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMySrNo.ForeColor = System.Drawing.Color.DimGray
        Me.lblMySrNo.Location = New System.Drawing.Point(222, 10)
        Me.lblMySrNo.Name = "lblMySrNo"
        Me.lblMySrNo.Size = New System.Drawing.Size(111, 24)
        Me.lblMySrNo.TabIndex = 467
        Me.lblMySrNo.Text = "VALRILIO"
        Me.lblMySrNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(396, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(97, 24)
        Me.Label10.TabIndex = 106
        Me.Label10.Text = "Check New Update"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 15
        '
        'btnMin
        '
        Me.btnMin.BackColor = System.Drawing.Color.White
        Me.btnMin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnMin.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnMin.FlatAppearance.BorderSize = 0
        Me.btnMin.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMin.ForeColor = System.Drawing.Color.Black
        Me.btnMin.Location = New System.Drawing.Point(1, 1)
        Me.btnMin.Margin = New System.Windows.Forms.Padding(0)
        Me.btnMin.Name = "btnMin"
        Me.btnMin.Size = New System.Drawing.Size(20, 19)
        Me.btnMin.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnMin.TabIndex = 104
        Me.btnMin.TabStop = False
        Me.btnMin.Text = "-"
        Me.btnMin.UseCompatibleTextRendering = True
        Me.btnMin.UseVisualStyleBackColor = False
        '
        'btn_exit
        '
        Me.btn_exit.BackColor = System.Drawing.Color.White
        Me.btn_exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_exit.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_exit.FlatAppearance.BorderSize = 0
        Me.btn_exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_exit.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_exit.ForeColor = System.Drawing.Color.Red
        Me.btn_exit.Location = New System.Drawing.Point(571, 1)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.btn_exit.Size = New System.Drawing.Size(21, 23)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btn_exit.TabIndex = 103
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.Color.White
        Me.lblVersion.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.Navy
        Me.lblVersion.Location = New System.Drawing.Point(491, 11)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(70, 24)
        Me.lblVersion.TabIndex = 101
        Me.lblVersion.Text = "17.G.01"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Yellow
        Me.Label9.Location = New System.Drawing.Point(484, 78)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 15)
        Me.Label9.TabIndex = 105
        Me.Label9.Text = "GST"
        Me.Label9.Visible = False
        '
        'PnlPassword
        '
        Me.PnlPassword.BackColor = System.Drawing.Color.MintCream
        Me.PnlPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlPassword.Controls.Add(Me.BtnPassOk)
        Me.PnlPassword.Controls.Add(Me.BtnPassBack)
        Me.PnlPassword.Controls.Add(Me.LblPassTitle)
        Me.PnlPassword.Controls.Add(Me.PnlSelPath)
        Me.PnlPassword.Controls.Add(Me.PnlPassConf)
        Me.PnlPassword.Controls.Add(Me.PnlPassEnt)
        Me.PnlPassword.Location = New System.Drawing.Point(54, 161)
        Me.PnlPassword.Name = "PnlPassword"
        Me.PnlPassword.Size = New System.Drawing.Size(484, 104)
        Me.PnlPassword.TabIndex = 666
        Me.PnlPassword.Visible = False
        '
        'BtnPassOk
        '
        Me.BtnPassOk.BackColor = System.Drawing.Color.White
        Me.BtnPassOk.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPassOk.FlatAppearance.BorderSize = 2
        Me.BtnPassOk.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPassOk.ForeColor = System.Drawing.Color.Green
        Me.BtnPassOk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPassOk.ImageKey = "(none)"
        Me.BtnPassOk.Location = New System.Drawing.Point(419, 39)
        Me.BtnPassOk.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPassOk.Name = "BtnPassOk"
        Me.BtnPassOk.Size = New System.Drawing.Size(50, 49)
        Me.BtnPassOk.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.BtnPassOk.TabIndex = 142
        Me.BtnPassOk.Text = "OK"
        Me.BtnPassOk.UseVisualStyleBackColor = False
        '
        'BtnPassBack
        '
        Me.BtnPassBack.BackColor = System.Drawing.Color.White
        Me.BtnPassBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnPassBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPassBack.FlatAppearance.BorderSize = 2
        Me.BtnPassBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPassBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnPassBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPassBack.ImageKey = "(none)"
        Me.BtnPassBack.Location = New System.Drawing.Point(454, 1)
        Me.BtnPassBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPassBack.Name = "BtnPassBack"
        Me.BtnPassBack.Size = New System.Drawing.Size(25, 22)
        Me.BtnPassBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.BtnPassBack.TabIndex = 143
        Me.BtnPassBack.Text = "X"
        Me.BtnPassBack.UseVisualStyleBackColor = False
        '
        'LblPassTitle
        '
        Me.LblPassTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblPassTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblPassTitle.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPassTitle.ForeColor = System.Drawing.Color.Black
        Me.LblPassTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblPassTitle.Name = "LblPassTitle"
        Me.LblPassTitle.Size = New System.Drawing.Size(482, 24)
        Me.LblPassTitle.TabIndex = 145
        Me.LblPassTitle.Text = "PASSWORD DETAIL"
        Me.LblPassTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlSelPath
        '
        Me.PnlSelPath.Controls.Add(Me.chkSavePath)
        Me.PnlSelPath.Controls.Add(Me.BtnSelPath)
        Me.PnlSelPath.Controls.Add(Me.Label12)
        Me.PnlSelPath.Controls.Add(Me.TxtSelPath)
        Me.PnlSelPath.Location = New System.Drawing.Point(16, 32)
        Me.PnlSelPath.Name = "PnlSelPath"
        Me.PnlSelPath.Size = New System.Drawing.Size(399, 60)
        Me.PnlSelPath.TabIndex = 147
        Me.PnlSelPath.Visible = False
        '
        'chkSavePath
        '
        Me.chkSavePath.AutoSize = True
        Me.chkSavePath.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSavePath.Location = New System.Drawing.Point(99, 40)
        Me.chkSavePath.Name = "chkSavePath"
        Me.chkSavePath.Size = New System.Drawing.Size(93, 18)
        Me.chkSavePath.TabIndex = 106
        Me.chkSavePath.Text = "Remeber Path"
        Me.chkSavePath.UseVisualStyleBackColor = True
        '
        'BtnSelPath
        '
        Me.BtnSelPath.BackColor = System.Drawing.Color.White
        Me.BtnSelPath.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnSelPath.FlatAppearance.BorderSize = 3
        Me.BtnSelPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSelPath.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnSelPath.Location = New System.Drawing.Point(357, 15)
        Me.BtnSelPath.Name = "BtnSelPath"
        Me.BtnSelPath.Size = New System.Drawing.Size(26, 20)
        Me.BtnSelPath.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.BtnSelPath.TabIndex = 104
        Me.BtnSelPath.TabStop = False
        Me.BtnSelPath.Text = "..."
        Me.BtnSelPath.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(15, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 16)
        Me.Label12.TabIndex = 105
        Me.Label12.Text = "DATA PATH"
        '
        'TxtSelPath
        '
        Me.TxtSelPath.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtSelPath.ActiveFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSelPath.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtSelPath.AllowHelp = False
        Me.TxtSelPath.AllowsNegative = False
        Me.TxtSelPath.AllowsSpaces = True
        Me.TxtSelPath.AllowType = True
        Me.TxtSelPath.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Original
        Me.TxtSelPath.CharCase = True
        Me.TxtSelPath.conStr = Nothing
        Me.TxtSelPath.DecimalsPlaces = CType(0, Short)
        Me.TxtSelPath.EnableHelpButton = False
        Me.TxtSelPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSelPath.ForeColor = System.Drawing.Color.Black
        Me.TxtSelPath.HasParentCntrl = True
        Me.TxtSelPath.HelpFieldName = ""
        Me.TxtSelPath.HelpImage = Nothing
        Me.TxtSelPath.HelpKeyField = ""
        Me.TxtSelPath.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSelPath.InActiveFont = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSelPath.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSelPath.Location = New System.Drawing.Point(99, 15)
        Me.TxtSelPath.MaxLength = 260
        Me.TxtSelPath.MaxValue = 25.0R
        Me.TxtSelPath.MinValue = 0R
        Me.TxtSelPath.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1._All
        Me.TxtSelPath.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1._All
        Me.TxtSelPath.Name = "TxtSelPath"
        Me.TxtSelPath.OpenHelpUp = False
        Me.TxtSelPath.PinCode = False
        Me.TxtSelPath.Size = New System.Drawing.Size(254, 20)
        Me.TxtSelPath.TabIndex = 103
        Me.TxtSelPath.TableName = ""
        '
        'PnlPassConf
        '
        Me.PnlPassConf.Controls.Add(Me.BtnFPass)
        Me.PnlPassConf.Controls.Add(Me.TxtPasswd)
        Me.PnlPassConf.Controls.Add(Me.Label37)
        Me.PnlPassConf.Location = New System.Drawing.Point(16, 32)
        Me.PnlPassConf.Name = "PnlPassConf"
        Me.PnlPassConf.Size = New System.Drawing.Size(399, 60)
        Me.PnlPassConf.TabIndex = 146
        Me.PnlPassConf.Visible = False
        '
        'BtnFPass
        '
        Me.BtnFPass.BackColor = System.Drawing.Color.LavenderBlush
        Me.BtnFPass.Location = New System.Drawing.Point(258, 12)
        Me.BtnFPass.Name = "BtnFPass"
        Me.BtnFPass.Size = New System.Drawing.Size(110, 26)
        Me.BtnFPass.TabIndex = 147
        Me.BtnFPass.Text = "Forgot Password"
        Me.BtnFPass.UseVisualStyleBackColor = False
        '
        'TxtPasswd
        '
        Me.TxtPasswd.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPasswd.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPasswd.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPasswd.AllowHelp = False
        Me.TxtPasswd.AllowsNegative = False
        Me.TxtPasswd.AllowsSpaces = True
        Me.TxtPasswd.AllowType = False
        Me.TxtPasswd.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtPasswd.CharCase = True
        Me.TxtPasswd.conStr = Nothing
        Me.TxtPasswd.DecimalsPlaces = CType(0, Short)
        Me.TxtPasswd.EnableHelpButton = False
        Me.TxtPasswd.ForeColor = System.Drawing.Color.Black
        Me.TxtPasswd.HasParentCntrl = True
        Me.TxtPasswd.HelpFieldName = ""
        Me.TxtPasswd.HelpImage = Nothing
        Me.TxtPasswd.HelpKeyField = ""
        Me.TxtPasswd.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPasswd.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPasswd.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPasswd.Location = New System.Drawing.Point(126, 15)
        Me.TxtPasswd.MaxLength = 75
        Me.TxtPasswd.MaxValue = 999999999999999.0R
        Me.TxtPasswd.MinValue = 0R
        Me.TxtPasswd.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1._All
        Me.TxtPasswd.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1._All
        Me.TxtPasswd.Name = "TxtPasswd"
        Me.TxtPasswd.OpenHelpUp = False
        Me.TxtPasswd.PinCode = False
        Me.TxtPasswd.Size = New System.Drawing.Size(121, 20)
        Me.TxtPasswd.TabIndex = 1
        Me.TxtPasswd.TableName = ""
        Me.TxtPasswd.UseSystemPasswordChar = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(15, 18)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(93, 15)
        Me.Label37.TabIndex = 141
        Me.Label37.Text = "Enter Password"
        '
        'PnlPassEnt
        '
        Me.PnlPassEnt.Controls.Add(Me.TxtPassAns)
        Me.PnlPassEnt.Controls.Add(Me.Label39)
        Me.PnlPassEnt.Controls.Add(Me.TxtPasswdEnt)
        Me.PnlPassEnt.Controls.Add(Me.LblPassEnt)
        Me.PnlPassEnt.Location = New System.Drawing.Point(16, 32)
        Me.PnlPassEnt.Name = "PnlPassEnt"
        Me.PnlPassEnt.Size = New System.Drawing.Size(399, 60)
        Me.PnlPassEnt.TabIndex = 148
        '
        'TxtPassAns
        '
        Me.TxtPassAns.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPassAns.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPassAns.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPassAns.AllowHelp = False
        Me.TxtPassAns.AllowsNegative = False
        Me.TxtPassAns.AllowsSpaces = True
        Me.TxtPassAns.AllowType = False
        Me.TxtPassAns.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtPassAns.CharCase = True
        Me.TxtPassAns.conStr = Nothing
        Me.TxtPassAns.DecimalsPlaces = CType(0, Short)
        Me.TxtPassAns.EnableHelpButton = False
        Me.TxtPassAns.ForeColor = System.Drawing.Color.Black
        Me.TxtPassAns.HasParentCntrl = True
        Me.TxtPassAns.HelpFieldName = ""
        Me.TxtPassAns.HelpImage = Nothing
        Me.TxtPassAns.HelpKeyField = ""
        Me.TxtPassAns.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPassAns.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPassAns.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPassAns.Location = New System.Drawing.Point(139, 27)
        Me.TxtPassAns.MaxLength = 50
        Me.TxtPassAns.MaxValue = 999999999999999.0R
        Me.TxtPassAns.MinValue = 0R
        Me.TxtPassAns.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1._All
        Me.TxtPassAns.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1._All
        Me.TxtPassAns.Name = "TxtPassAns"
        Me.TxtPassAns.OpenHelpUp = False
        Me.TxtPassAns.PinCode = False
        Me.TxtPassAns.Size = New System.Drawing.Size(246, 20)
        Me.TxtPassAns.TabIndex = 2
        Me.TxtPassAns.TableName = ""
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(15, 30)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(120, 15)
        Me.Label39.TabIndex = 143
        Me.Label39.Text = "Enter Password Hint"
        '
        'TxtPasswdEnt
        '
        Me.TxtPasswdEnt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPasswdEnt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPasswdEnt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPasswdEnt.AllowHelp = False
        Me.TxtPasswdEnt.AllowsNegative = False
        Me.TxtPasswdEnt.AllowsSpaces = True
        Me.TxtPasswdEnt.AllowType = False
        Me.TxtPasswdEnt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtPasswdEnt.CharCase = True
        Me.TxtPasswdEnt.conStr = Nothing
        Me.TxtPasswdEnt.DecimalsPlaces = CType(0, Short)
        Me.TxtPasswdEnt.EnableHelpButton = False
        Me.TxtPasswdEnt.ForeColor = System.Drawing.Color.Black
        Me.TxtPasswdEnt.HasParentCntrl = True
        Me.TxtPasswdEnt.HelpFieldName = ""
        Me.TxtPasswdEnt.HelpImage = Nothing
        Me.TxtPasswdEnt.HelpKeyField = ""
        Me.TxtPasswdEnt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPasswdEnt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPasswdEnt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPasswdEnt.Location = New System.Drawing.Point(139, 3)
        Me.TxtPasswdEnt.MaxLength = 75
        Me.TxtPasswdEnt.MaxValue = 999999999999999.0R
        Me.TxtPasswdEnt.MinValue = 0R
        Me.TxtPasswdEnt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1._All
        Me.TxtPasswdEnt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1._All
        Me.TxtPasswdEnt.Name = "TxtPasswdEnt"
        Me.TxtPasswdEnt.OpenHelpUp = False
        Me.TxtPasswdEnt.PinCode = False
        Me.TxtPasswdEnt.Size = New System.Drawing.Size(121, 20)
        Me.TxtPasswdEnt.TabIndex = 1
        Me.TxtPasswdEnt.TableName = ""
        Me.TxtPasswdEnt.UseSystemPasswordChar = True
        '
        'LblPassEnt
        '
        Me.LblPassEnt.AutoSize = True
        Me.LblPassEnt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPassEnt.Location = New System.Drawing.Point(15, 6)
        Me.LblPassEnt.Name = "LblPassEnt"
        Me.LblPassEnt.Size = New System.Drawing.Size(95, 15)
        Me.LblPassEnt.TabIndex = 141
        Me.LblPassEnt.Text = "Enter Password"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 97)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(593, 33)
        Me.WebBrowser1.TabIndex = 667
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(28, 2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(187, 88)
        Me.PictureBox2.TabIndex = 668
        Me.PictureBox2.TabStop = False
        '
        'lblBank
        '
        Me.lblBank.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblBank.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBank.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBank.ForeColor = System.Drawing.Color.DimGray
        Me.lblBank.Location = New System.Drawing.Point(222, 43)
        Me.lblBank.Name = "lblBank"
        Me.lblBank.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblBank.Size = New System.Drawing.Size(181, 16)
        Me.lblBank.TabIndex = 880
        Me.lblBank.Text = "BANK DETAIL FOR PAYMENT DEPOSIT"
        Me.lblBank.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnLiveCare
        '
        Me.btnLiveCare.BackColor = System.Drawing.Color.White
        Me.btnLiveCare.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLiveCare.FlatAppearance.BorderSize = 3
        Me.btnLiveCare.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLiveCare.ForeColor = System.Drawing.Color.SeaGreen
        Me.btnLiveCare.Location = New System.Drawing.Point(518, 75)
        Me.btnLiveCare.Name = "btnLiveCare"
        Me.btnLiveCare.Size = New System.Drawing.Size(70, 21)
        Me.btnLiveCare.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnLiveCare.TabIndex = 475
        Me.btnLiveCare.Text = "LIVECARE"
        Me.btnLiveCare.UseVisualStyleBackColor = False
        '
        'pnlBank
        '
        Me.pnlBank.BackColor = System.Drawing.Color.White
        Me.pnlBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBank.Controls.Add(Me.lblAuBank)
        Me.pnlBank.Controls.Add(Me.PictureBox4)
        Me.pnlBank.Controls.Add(Me.Label95)
        Me.pnlBank.Controls.Add(Me.btnBankBack)
        Me.pnlBank.Controls.Add(Me.Label94)
        Me.pnlBank.Controls.Add(Me.btnCross)
        Me.pnlBank.Controls.Add(Me.Label96)
        Me.pnlBank.Location = New System.Drawing.Point(-11, 97)
        Me.pnlBank.Name = "pnlBank"
        Me.pnlBank.Size = New System.Drawing.Size(617, 208)
        Me.pnlBank.TabIndex = 882
        Me.pnlBank.Visible = False
        '
        'lblAuBank
        '
        Me.lblAuBank.BackColor = System.Drawing.Color.White
        Me.lblAuBank.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAuBank.Location = New System.Drawing.Point(372, 85)
        Me.lblAuBank.Name = "lblAuBank"
        Me.lblAuBank.Size = New System.Drawing.Size(67, 85)
        Me.lblAuBank.TabIndex = 885
        Me.lblAuBank.Text = "Scan && Pay" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "using UPI " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "QR Code"
        Me.lblAuBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.White
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox4.Location = New System.Drawing.Point(443, 51)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(150, 150)
        Me.PictureBox4.TabIndex = 884
        Me.PictureBox4.TabStop = False
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.White
        Me.Label95.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(18, 81)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(364, 119)
        Me.Label95.TabIndex = 596
        Me.Label95.Text = "ICICI BANK" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A/C NO. :-  000000000000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "BRANCH : SAMPLE BRANCH - SAMPLE CITY " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IFS CODE :- XXXX0000000"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBankBack
        '
        Me.btnBankBack.BackColor = System.Drawing.Color.MistyRose
        Me.btnBankBack.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBankBack.FlatAppearance.BorderSize = 3
        Me.btnBankBack.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBankBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnBankBack.Location = New System.Drawing.Point(552, 14)
        Me.btnBankBack.Name = "btnBankBack"
        Me.btnBankBack.Size = New System.Drawing.Size(46, 20)
        Me.btnBankBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnBankBack.TabIndex = 883
        Me.btnBankBack.Text = "BACK"
        Me.btnBankBack.UseVisualStyleBackColor = False
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.White
        Me.Label94.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label94.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label94.Location = New System.Drawing.Point(18, 51)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(364, 41)
        Me.Label94.TabIndex = 597
        Me.Label94.Text = "SAMPLE VENDOR CO."
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCross
        '
        Me.btnCross.AutoSize = True
        Me.btnCross.BackColor = System.Drawing.Color.White
        Me.btnCross.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCross.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCross.Location = New System.Drawing.Point(751, 17)
        Me.btnCross.Name = "btnCross"
        Me.btnCross.Size = New System.Drawing.Size(14, 14)
        Me.btnCross.TabIndex = 594
        Me.btnCross.Text = "X"
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label96.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label96.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(0, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(615, 46)
        Me.Label96.TabIndex = 593
        Me.Label96.Text = "BANK DETAIL FOR PAYMENT"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.DarkGray
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(-10, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label6.Size = New System.Drawing.Size(617, 1)
        Me.Label6.TabIndex = 883
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(593, 380)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.lblBank)
        Me.Controls.Add(Me.lblS_M)
        Me.Controls.Add(Me.lblMySrNo)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.btnMin)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.btnLiveCare)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.pnlLogin)
        Me.Controls.Add(Me.PnlPassword)
        Me.Controls.Add(Me.pnlBank)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Login"
        Me.pnlLogin.ResumeLayout(False)
        Me.pnlLogin.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlPassword.ResumeLayout(False)
        Me.PnlSelPath.ResumeLayout(False)
        Me.PnlSelPath.PerformLayout()
        Me.PnlPassConf.ResumeLayout(False)
        Me.PnlPassConf.PerformLayout()
        Me.PnlPassEnt.ResumeLayout(False)
        Me.PnlPassEnt.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBank.ResumeLayout(False)
        Me.pnlBank.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BtnBrw As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnFPass As System.Windows.Forms.Button
    Friend WithEvents BtnPassBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnPassOk As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnSelPath As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LBLCONTACTUS As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LblPassEnt As System.Windows.Forms.Label
    Friend WithEvents LblPassTitle As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PnlSelPath As System.Windows.Forms.Panel
    Friend WithEvents StylishButton1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtPassAns As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents btnActivate As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnBankBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnLiveCare As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnMin As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents chkSavePath As System.Windows.Forms.CheckBox
    Friend WithEvents components As System.ComponentModel.Container
    Friend WithEvents lblBank As System.Windows.Forms.Label
    Friend WithEvents lblDisclaimer As System.Windows.Forms.Label
    Friend WithEvents lblOwner As System.Windows.Forms.Label
    Friend WithEvents lblSurrender As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblWhatsNew As System.Windows.Forms.Label
End Class
End Namespace
