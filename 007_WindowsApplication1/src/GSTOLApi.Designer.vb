Partial Class GSTOLApi
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GSTOLApi))
        Me.pnlCapcha = New System.Windows.Forms.Panel()
        Me.txtCaptcha = New System.Windows.Forms.TextBox()
        Me.btncaptchaRefresh = New System.Windows.Forms.Button()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnLogin = New System.Windows.Forms.Button()
        Me.btnProceed = New System.Windows.Forms.Button()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblGSTIN = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblLoginMsg = New System.Windows.Forms.Label()
        Me.pgBar = New System.Windows.Forms.ProgressBar()
        Me.lblProcess = New System.Windows.Forms.Label()
        Me.pnlLogin = New System.Windows.Forms.Panel()
        Me.btnShowNU = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.chkUpdt = New System.Windows.Forms.CheckBox()
        Me.txtPassword = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblLNPass = New System.Windows.Forms.Label()
        Me.txtUserName = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblLNUser = New System.Windows.Forms.Label()
        Me.lblCnt = New System.Windows.Forms.Label()
        Me.pgbar1 = New System.Windows.Forms.ProgressBar()
        Me.pnlOTP = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnValidateOTP = New System.Windows.Forms.Button()
        Me.txtOTP = New System.Windows.Forms.TextBox()
        Me.pnlCapcha.SuspendLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLogin.SuspendLayout()
        Me.pnlOTP.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlCapcha
        '
        Me.pnlCapcha.BackColor = System.Drawing.Color.White
        Me.pnlCapcha.Controls.Add(Me.txtCaptcha)
        Me.pnlCapcha.Controls.Add(Me.btncaptchaRefresh)
        Me.pnlCapcha.Controls.Add(Me.pictureBox1)
        Me.pnlCapcha.Controls.Add(Me.btnLogin)
        Me.pnlCapcha.Location = New System.Drawing.Point(-3, 57)
        Me.pnlCapcha.Name = "pnlCapcha"
        Me.pnlCapcha.Size = New System.Drawing.Size(379, 164)
        Me.pnlCapcha.TabIndex = 40
        '
        'txtCaptcha
        '
        Me.txtCaptcha.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaptcha.Location = New System.Drawing.Point(112, 117)
        Me.txtCaptcha.MaxLength = 10
        Me.txtCaptcha.Name = "txtCaptcha"
        Me.txtCaptcha.Size = New System.Drawing.Size(124, 29)
        Me.txtCaptcha.TabIndex = 0
        Me.txtCaptcha.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btncaptchaRefresh
        '
        Me.btncaptchaRefresh.BackgroundImage = CType(resources.GetObject("btncaptchaRefresh.BackgroundImage"), System.Drawing.Image)
        Me.btncaptchaRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btncaptchaRefresh.Location = New System.Drawing.Point(69, 117)
        Me.btncaptchaRefresh.Name = "btncaptchaRefresh"
        Me.btncaptchaRefresh.Size = New System.Drawing.Size(37, 29)
        Me.btncaptchaRefresh.TabIndex = 2
        Me.btncaptchaRefresh.UseVisualStyleBackColor = True
        '
        'pictureBox1
        '
        Me.pictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.pictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pictureBox1.Location = New System.Drawing.Point(69, 18)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(241, 92)
        Me.pictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBox1.TabIndex = 33
        Me.pictureBox1.TabStop = False
        '
        'btnLogin
        '
        Me.btnLogin.BackColor = System.Drawing.Color.Honeydew
        Me.btnLogin.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLogin.Location = New System.Drawing.Point(242, 117)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(68, 29)
        Me.btnLogin.TabIndex = 1
        Me.btnLogin.Text = "LOGIN"
        Me.btnLogin.UseVisualStyleBackColor = False
        '
        'btnProceed
        '
        Me.btnProceed.BackColor = System.Drawing.Color.White
        Me.btnProceed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProceed.Location = New System.Drawing.Point(230, 108)
        Me.btnProceed.Name = "btnProceed"
        Me.btnProceed.Size = New System.Drawing.Size(68, 29)
        Me.btnProceed.TabIndex = 36
        Me.btnProceed.Text = "PROCEED"
        Me.btnProceed.UseVisualStyleBackColor = False
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(2, -2)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(374, 34)
        Me.lblName.TabIndex = 43
        Me.lblName.Text = "ASSESSEE"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGSTIN
        '
        Me.lblGSTIN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblGSTIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGSTIN.Location = New System.Drawing.Point(2, 35)
        Me.lblGSTIN.Name = "lblGSTIN"
        Me.lblGSTIN.Size = New System.Drawing.Size(374, 19)
        Me.lblGSTIN.TabIndex = 42
        Me.lblGSTIN.Text = "GSTIN"
        Me.lblGSTIN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.MistyRose
        Me.btnCancel.Location = New System.Drawing.Point(353, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(19, 21)
        Me.btnCancel.TabIndex = 57
        Me.btnCancel.Text = "C"
        Me.btnCancel.UseCompatibleTextRendering = True
        Me.btnCancel.UseVisualStyleBackColor = False
        Me.btnCancel.Visible = False
        '
        'lblLoginMsg
        '
        Me.lblLoginMsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblLoginMsg.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblLoginMsg.Location = New System.Drawing.Point(0, 243)
        Me.lblLoginMsg.Name = "lblLoginMsg"
        Me.lblLoginMsg.Size = New System.Drawing.Size(376, 42)
        Me.lblLoginMsg.TabIndex = 56
        Me.lblLoginMsg.Text = "Click refresh button if Captcha image not shown"
        Me.lblLoginMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pgBar
        '
        Me.pgBar.Location = New System.Drawing.Point(-2, 220)
        Me.pgBar.Name = "pgBar"
        Me.pgBar.Size = New System.Drawing.Size(377, 23)
        Me.pgBar.TabIndex = 58
        '
        'lblProcess
        '
        Me.lblProcess.BackColor = System.Drawing.Color.White
        Me.lblProcess.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcess.Location = New System.Drawing.Point(0, 57)
        Me.lblProcess.Margin = New System.Windows.Forms.Padding(5, 5, 3, 0)
        Me.lblProcess.Name = "lblProcess"
        Me.lblProcess.Size = New System.Drawing.Size(379, 152)
        Me.lblProcess.TabIndex = 59
        Me.lblProcess.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblProcess.Visible = False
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
        Me.pnlLogin.Location = New System.Drawing.Point(-1, 57)
        Me.pnlLogin.Name = "pnlLogin"
        Me.pnlLogin.Size = New System.Drawing.Size(379, 164)
        Me.pnlLogin.TabIndex = 60
        Me.pnlLogin.Visible = False
        '
        'btnShowNU
        '
        Me.btnShowNU.BackColor = System.Drawing.Color.White
        Me.btnShowNU.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowNU.Location = New System.Drawing.Point(303, 71)
        Me.btnShowNU.Name = "btnShowNU"
        Me.btnShowNU.Size = New System.Drawing.Size(35, 22)
        Me.btnShowNU.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Show
        Me.btnShowNU.TabIndex = 39
        Me.btnShowNU.TabStop = False
        Me.btnShowNU.Text = "Show"
        Me.btnShowNU.UseVisualStyleBackColor = False
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Gainsboro
        Me.Label62.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(0, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(379, 24)
        Me.Label62.TabIndex = 38
        Me.Label62.Text = "USERID AND PASSWORD FOR GST"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkUpdt
        '
        Me.chkUpdt.AutoSize = True
        Me.chkUpdt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUpdt.Location = New System.Drawing.Point(19, 118)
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
        Me.txtPassword.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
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
        Me.txtPassword.Location = New System.Drawing.Point(85, 71)
        Me.txtPassword.MaxLength = 15
        Me.txtPassword.MaxValue = 9.99999999999999E+14R
        Me.txtPassword.MinValue = 0R
        Me.txtPassword.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.txtPassword.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.General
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
        Me.LblLNPass.Location = New System.Drawing.Point(16, 76)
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
        Me.txtUserName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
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
        Me.txtUserName.Location = New System.Drawing.Point(84, 42)
        Me.txtUserName.MaxLength = 15
        Me.txtUserName.MaxValue = 9.99999999999999E+14R
        Me.txtUserName.MinValue = 0R
        Me.txtUserName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.txtUserName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.General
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
        Me.LblLNUser.Location = New System.Drawing.Point(16, 44)
        Me.LblLNUser.Name = "LblLNUser"
        Me.LblLNUser.Size = New System.Drawing.Size(65, 15)
        Me.LblLNUser.TabIndex = 9
        Me.LblLNUser.Text = "Username"
        '
        'lblCnt
        '
        Me.lblCnt.BackColor = System.Drawing.Color.White
        Me.lblCnt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCnt.Location = New System.Drawing.Point(163, 224)
        Me.lblCnt.Name = "lblCnt"
        Me.lblCnt.Size = New System.Drawing.Size(47, 14)
        Me.lblCnt.TabIndex = 61
        Me.lblCnt.Text = "0/0"
        Me.lblCnt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCnt.Visible = False
        '
        'pgbar1
        '
        Me.pgbar1.Location = New System.Drawing.Point(0, 213)
        Me.pgbar1.Name = "pgbar1"
        Me.pgbar1.Size = New System.Drawing.Size(377, 5)
        Me.pgbar1.TabIndex = 62
        '
        'pnlOTP
        '
        Me.pnlOTP.BackColor = System.Drawing.Color.White
        Me.pnlOTP.Controls.Add(Me.Label2)
        Me.pnlOTP.Controls.Add(Me.Label1)
        Me.pnlOTP.Controls.Add(Me.btnValidateOTP)
        Me.pnlOTP.Controls.Add(Me.txtOTP)
        Me.pnlOTP.Location = New System.Drawing.Point(-1, 57)
        Me.pnlOTP.Name = "pnlOTP"
        Me.pnlOTP.Size = New System.Drawing.Size(379, 164)
        Me.pnlOTP.TabIndex = 63
        Me.pnlOTP.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(379, 60)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "Dear User, Please enter the One-Time Password (OTP) sent to your registered Email " &
    "Address and Mobile Number. This extra step is for your security because the Usern" &
    "ame and device are not associated."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(99, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 19)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "ENTER OTP"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnValidateOTP
        '
        Me.btnValidateOTP.BackColor = System.Drawing.Color.Honeydew
        Me.btnValidateOTP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValidateOTP.Location = New System.Drawing.Point(229, 71)
        Me.btnValidateOTP.Name = "btnValidateOTP"
        Me.btnValidateOTP.Size = New System.Drawing.Size(68, 53)
        Me.btnValidateOTP.TabIndex = 44
        Me.btnValidateOTP.Text = "SUBMIT"
        Me.btnValidateOTP.UseVisualStyleBackColor = False
        '
        'txtOTP
        '
        Me.txtOTP.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOTP.Location = New System.Drawing.Point(99, 95)
        Me.txtOTP.MaxLength = 10
        Me.txtOTP.Name = "txtOTP"
        Me.txtOTP.Size = New System.Drawing.Size(124, 29)
        Me.txtOTP.TabIndex = 43
        Me.txtOTP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GSTOLApi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(376, 285)
        Me.Controls.Add(Me.pgbar1)
        Me.Controls.Add(Me.lblCnt)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblLoginMsg)
        Me.Controls.Add(Me.pgBar)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblGSTIN)
        Me.Controls.Add(Me.pnlOTP)
        Me.Controls.Add(Me.pnlCapcha)
        Me.Controls.Add(Me.lblProcess)
        Me.Controls.Add(Me.pnlLogin)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "GSTOLApi"
        Me.Text = "EASYGST - ONLINE TOOL 23.09"
        Me.pnlCapcha.ResumeLayout(False)
        Me.pnlCapcha.PerformLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLogin.ResumeLayout(False)
        Me.pnlLogin.PerformLayout()
        Me.pnlOTP.ResumeLayout(False)
        Me.pnlOTP.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlCapcha As Panel
    Friend WithEvents btnProceed As Button
    Friend WithEvents txtCaptcha As TextBox
    Friend WithEvents btncaptchaRefresh As Button
    Friend WithEvents pictureBox1 As PictureBox
    Friend WithEvents lblName As Label
    Friend WithEvents lblGSTIN As Label
    Friend WithEvents btnCancel As Button
    Friend WithEvents lblLoginMsg As Label
    Friend WithEvents pgBar As ProgressBar
    Friend WithEvents lblProcess As Label
    Friend WithEvents pnlLogin As Panel
    Friend WithEvents btnShowNU As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label62 As Label
    Friend WithEvents btnLogin As Button
    Friend WithEvents chkUpdt As CheckBox
    Friend WithEvents txtPassword As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblLNPass As Label
    Friend WithEvents txtUserName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblLNUser As Label
    Friend WithEvents lblCnt As Label
    Friend WithEvents pgbar1 As ProgressBar
    Friend WithEvents pnlOTP As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents btnValidateOTP As Button
    Friend WithEvents txtOTP As TextBox
End Class
