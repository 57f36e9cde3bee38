Namespace ValriLio
Partial Class FrmNEWUSER
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PNLENTRY = New System.Windows.Forms.Panel()
        Me.txtPwd = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnISave = New System.Windows.Forms.Button()
        Me.txtUsrNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.cboUsrType = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlOption = New System.Windows.Forms.Panel()
        Me.ChkdashOpt = New System.Windows.Forms.CheckBox()
        Me.ChkROutReg = New System.Windows.Forms.CheckBox()
        Me.ChkRemPurc = New System.Windows.Forms.CheckBox()
        Me.ChkModPurc = New System.Windows.Forms.CheckBox()
        Me.ChkAddPurc = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ChkViewPurc = New System.Windows.Forms.CheckBox()
        Me.ChkRemInv = New System.Windows.Forms.CheckBox()
        Me.ChkModInv = New System.Windows.Forms.CheckBox()
        Me.ChkAddInv = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ChkViewCPaid = New System.Windows.Forms.CheckBox()
        Me.ChkRemCPaid = New System.Windows.Forms.CheckBox()
        Me.ChkModCPaid = New System.Windows.Forms.CheckBox()
        Me.ChkAddCPaid = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ChkViewBChq = New System.Windows.Forms.CheckBox()
        Me.ChkRemBchq = New System.Windows.Forms.CheckBox()
        Me.ChkModBchq = New System.Windows.Forms.CheckBox()
        Me.ChkAddBchq = New System.Windows.Forms.CheckBox()
        Me.ChkImpSlp = New System.Windows.Forms.CheckBox()
        Me.ChkRBS = New System.Windows.Forms.CheckBox()
        Me.ChkRTrial = New System.Windows.Forms.CheckBox()
        Me.ChkRPnl = New System.Windows.Forms.CheckBox()
        Me.ChkRTrd = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ChkViewSetup = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ChkRSTReg = New System.Windows.Forms.CheckBox()
        Me.ChkRVATS = New System.Windows.Forms.CheckBox()
        Me.ChkRVATP = New System.Windows.Forms.CheckBox()
        Me.ChkRStkTrd = New System.Windows.Forms.CheckBox()
        Me.ChkRGenLed = New System.Windows.Forms.CheckBox()
        Me.ChkRSReg = New System.Windows.Forms.CheckBox()
        Me.ChkRPReg = New System.Windows.Forms.CheckBox()
        Me.ChkRBank = New System.Windows.Forms.CheckBox()
        Me.ChkRDAc = New System.Windows.Forms.CheckBox()
        Me.ChkRJV = New System.Windows.Forms.CheckBox()
        Me.ChkRCash = New System.Windows.Forms.CheckBox()
        Me.ChkViewJV = New System.Windows.Forms.CheckBox()
        Me.ChkRemJV = New System.Windows.Forms.CheckBox()
        Me.ChkModJV = New System.Windows.Forms.CheckBox()
        Me.ChkAddJV = New System.Windows.Forms.CheckBox()
        Me.ChkViewCBook = New System.Windows.Forms.CheckBox()
        Me.ChkRemCBook = New System.Windows.Forms.CheckBox()
        Me.ChkModCBook = New System.Windows.Forms.CheckBox()
        Me.ChkAddCBook = New System.Windows.Forms.CheckBox()
        Me.ChkViewBBook = New System.Windows.Forms.CheckBox()
        Me.ChkViewInv = New System.Windows.Forms.CheckBox()
        Me.ChkRemBBook = New System.Windows.Forms.CheckBox()
        Me.ChkModBBook = New System.Windows.Forms.CheckBox()
        Me.ChkAddBBook = New System.Windows.Forms.CheckBox()
        Me.ChkDelParty = New System.Windows.Forms.CheckBox()
        Me.ChkModParty = New System.Windows.Forms.CheckBox()
        Me.ChkModOpBal = New System.Windows.Forms.CheckBox()
        Me.ChkAddParty = New System.Windows.Forms.CheckBox()
        Me.ChkEmailInv = New System.Windows.Forms.CheckBox()
        Me.ChkPrintInv = New System.Windows.Forms.CheckBox()
        Me.ChkDelComp = New System.Windows.Forms.CheckBox()
        Me.ChkModComp = New System.Windows.Forms.CheckBox()
        Me.ChkAddComp = New System.Windows.Forms.CheckBox()
        Me.pnlIGrid = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtSearch = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Dg1 = New System.Windows.Forms.DataGridView()
        Me.btnnew = New System.Windows.Forms.Button()
        Me.btnIexit = New System.Windows.Forms.Button()
        Me.btnIchang = New System.Windows.Forms.Button()
        Me.btnIremov = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PnlPswd = New System.Windows.Forms.Panel()
        Me.BtnPassBack = New System.Windows.Forms.Button()
        Me.BtnProceed = New System.Windows.Forms.Button()
        Me.TxtPass = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PNLENTRY.SuspendLayout()
        Me.pnlOption.SuspendLayout()
        Me.pnlIGrid.SuspendLayout()
        CType(Me.Dg1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlPswd.SuspendLayout()
        Me.SuspendLayout()
        '
        'PNLENTRY
        '
        Me.PNLENTRY.BackColor = System.Drawing.Color.Ivory
        Me.PNLENTRY.Controls.Add(Me.txtPwd)
        Me.PNLENTRY.Controls.Add(Me.btnBack)
        Me.PNLENTRY.Controls.Add(Me.Label5)
        Me.PNLENTRY.Controls.Add(Me.btnISave)
        Me.PNLENTRY.Controls.Add(Me.txtUsrNm)
        Me.PNLENTRY.Controls.Add(Me.cboUsrType)
        Me.PNLENTRY.Controls.Add(Me.Label4)
        Me.PNLENTRY.Controls.Add(Me.Label3)
        Me.PNLENTRY.Controls.Add(Me.Label2)
        Me.PNLENTRY.Controls.Add(Me.pnlOption)
        Me.PNLENTRY.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PNLENTRY.Location = New System.Drawing.Point(33, 40)
        Me.PNLENTRY.Name = "PNLENTRY"
        Me.PNLENTRY.Size = New System.Drawing.Size(734, 545)
        Me.PNLENTRY.TabIndex = 0
        Me.PNLENTRY.Visible = False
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
        Me.txtPwd.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPwd.ForeColor = System.Drawing.Color.Black
        Me.txtPwd.HasParentCntrl = True
        Me.txtPwd.HelpFieldName = ""
        Me.txtPwd.HelpImage = Nothing
        Me.txtPwd.HelpKeyField = ""
        Me.txtPwd.InActiveBackColor = System.Drawing.Color.White
        Me.txtPwd.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.txtPwd.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPwd.Location = New System.Drawing.Point(178, 66)
        Me.txtPwd.MaxLength = 10
        Me.txtPwd.MaxValue = 25.0R
        Me.txtPwd.MinValue = 0.0R
        Me.txtPwd.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag_Default
        Me.txtPwd.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Flag_Default
        Me.txtPwd.Name = "txtPwd"
        Me.txtPwd.OpenHelpUp = False
        Me.txtPwd.PinCode = False
        Me.txtPwd.Size = New System.Drawing.Size(128, 22)
        Me.txtPwd.TabIndex = 2
        Me.txtPwd.TableName = ""
        Me.txtPwd.UseSystemPasswordChar = True
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ForeColor = System.Drawing.Color.Black
        Me.btnBack.Location = New System.Drawing.Point(23, 500)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(52, 36)
        Me.btnBack.TabIndex = 202
        Me.btnBack.Text = "F6." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Maroon
        Me.Label5.Location = New System.Drawing.Point(582, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(129, 50)
        Me.Label5.TabIndex = 220
        Me.Label5.Text = "NEW USER"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label5.UseMnemonic = False
        '
        'btnISave
        '
        Me.btnISave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnISave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnISave.ForeColor = System.Drawing.Color.Black
        Me.btnISave.Location = New System.Drawing.Point(659, 500)
        Me.btnISave.Name = "btnISave"
        Me.btnISave.Size = New System.Drawing.Size(52, 36)
        Me.btnISave.TabIndex = 201
        Me.btnISave.Text = "F10." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Save"
        Me.btnISave.UseVisualStyleBackColor = False
        '
        'txtUsrNm
        '
        Me.txtUsrNm.ActiveBackColor = System.Drawing.Color.Yellow
        Me.txtUsrNm.ActiveFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtUsrNm.ActiveForeColor = System.Drawing.Color.Red
        Me.txtUsrNm.AllowHelp = False
        Me.txtUsrNm.AllowsNegative = False
        Me.txtUsrNm.AllowsSpaces = True
        Me.txtUsrNm.AllowType = True
        Me.txtUsrNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.txtUsrNm.BackColor = System.Drawing.Color.White
        Me.txtUsrNm.CharCase = True
        Me.txtUsrNm.conStr = Nothing
        Me.txtUsrNm.DecimalsPlaces = CType(0, Short)
        Me.txtUsrNm.EnableHelpButton = False
        Me.txtUsrNm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsrNm.ForeColor = System.Drawing.Color.Black
        Me.txtUsrNm.HasParentCntrl = True
        Me.txtUsrNm.HelpFieldName = ""
        Me.txtUsrNm.HelpImage = Nothing
        Me.txtUsrNm.HelpKeyField = ""
        Me.txtUsrNm.InActiveBackColor = System.Drawing.Color.White
        Me.txtUsrNm.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.txtUsrNm.InActiveForeColor = System.Drawing.Color.Black
        Me.txtUsrNm.Location = New System.Drawing.Point(178, 42)
        Me.txtUsrNm.MaxLength = 20
        Me.txtUsrNm.MaxValue = 25.0R
        Me.txtUsrNm.MinValue = 0.0R
        Me.txtUsrNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag_Default
        Me.txtUsrNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Flag_Default
        Me.txtUsrNm.Name = "txtUsrNm"
        Me.txtUsrNm.OpenHelpUp = False
        Me.txtUsrNm.PinCode = False
        Me.txtUsrNm.Size = New System.Drawing.Size(204, 20)
        Me.txtUsrNm.TabIndex = 1
        Me.txtUsrNm.TableName = ""
        '
        'cboUsrType
        '
        Me.cboUsrType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboUsrType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboUsrType.BackColor = System.Drawing.Color.White
        Me.cboUsrType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUsrType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUsrType.FormattingEnabled = True
        Me.cboUsrType.Items.AddRange(New Object() {"ADMINISTRATOR", "POWER USER", "DATA ENTRY USER", "REPORT USER"})
        Me.cboUsrType.Location = New System.Drawing.Point(178, 15)
        Me.cboUsrType.MaxLength = 25
        Me.cboUsrType.Name = "cboUsrType"
        Me.cboUsrType.Size = New System.Drawing.Size(204, 23)
        Me.cboUsrType.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(56, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 15)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "USER TYPE"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(56, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 15)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "PASSWORD"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(56, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "USER NAME"
        '
        'pnlOption
        '
        Me.pnlOption.BackColor = System.Drawing.Color.White
        Me.pnlOption.Controls.Add(Me.ChkdashOpt)
        Me.pnlOption.Controls.Add(Me.ChkROutReg)
        Me.pnlOption.Controls.Add(Me.ChkRemPurc)
        Me.pnlOption.Controls.Add(Me.ChkModPurc)
        Me.pnlOption.Controls.Add(Me.ChkAddPurc)
        Me.pnlOption.Controls.Add(Me.Label20)
        Me.pnlOption.Controls.Add(Me.ChkViewPurc)
        Me.pnlOption.Controls.Add(Me.ChkRemInv)
        Me.pnlOption.Controls.Add(Me.ChkModInv)
        Me.pnlOption.Controls.Add(Me.ChkAddInv)
        Me.pnlOption.Controls.Add(Me.Label19)
        Me.pnlOption.Controls.Add(Me.ChkViewCPaid)
        Me.pnlOption.Controls.Add(Me.ChkRemCPaid)
        Me.pnlOption.Controls.Add(Me.ChkModCPaid)
        Me.pnlOption.Controls.Add(Me.ChkAddCPaid)
        Me.pnlOption.Controls.Add(Me.Label21)
        Me.pnlOption.Controls.Add(Me.ChkViewBChq)
        Me.pnlOption.Controls.Add(Me.ChkRemBchq)
        Me.pnlOption.Controls.Add(Me.ChkModBchq)
        Me.pnlOption.Controls.Add(Me.ChkAddBchq)
        Me.pnlOption.Controls.Add(Me.ChkImpSlp)
        Me.pnlOption.Controls.Add(Me.ChkRBS)
        Me.pnlOption.Controls.Add(Me.ChkRTrial)
        Me.pnlOption.Controls.Add(Me.ChkRPnl)
        Me.pnlOption.Controls.Add(Me.ChkRTrd)
        Me.pnlOption.Controls.Add(Me.Label17)
        Me.pnlOption.Controls.Add(Me.Label16)
        Me.pnlOption.Controls.Add(Me.Label14)
        Me.pnlOption.Controls.Add(Me.Label13)
        Me.pnlOption.Controls.Add(Me.Label12)
        Me.pnlOption.Controls.Add(Me.Label11)
        Me.pnlOption.Controls.Add(Me.Label10)
        Me.pnlOption.Controls.Add(Me.Label9)
        Me.pnlOption.Controls.Add(Me.ChkViewSetup)
        Me.pnlOption.Controls.Add(Me.Label8)
        Me.pnlOption.Controls.Add(Me.Label7)
        Me.pnlOption.Controls.Add(Me.ChkRSTReg)
        Me.pnlOption.Controls.Add(Me.ChkRVATS)
        Me.pnlOption.Controls.Add(Me.ChkRVATP)
        Me.pnlOption.Controls.Add(Me.ChkRStkTrd)
        Me.pnlOption.Controls.Add(Me.ChkRGenLed)
        Me.pnlOption.Controls.Add(Me.ChkRSReg)
        Me.pnlOption.Controls.Add(Me.ChkRPReg)
        Me.pnlOption.Controls.Add(Me.ChkRBank)
        Me.pnlOption.Controls.Add(Me.ChkRDAc)
        Me.pnlOption.Controls.Add(Me.ChkRJV)
        Me.pnlOption.Controls.Add(Me.ChkRCash)
        Me.pnlOption.Controls.Add(Me.ChkViewJV)
        Me.pnlOption.Controls.Add(Me.ChkRemJV)
        Me.pnlOption.Controls.Add(Me.ChkModJV)
        Me.pnlOption.Controls.Add(Me.ChkAddJV)
        Me.pnlOption.Controls.Add(Me.ChkViewCBook)
        Me.pnlOption.Controls.Add(Me.ChkRemCBook)
        Me.pnlOption.Controls.Add(Me.ChkModCBook)
        Me.pnlOption.Controls.Add(Me.ChkAddCBook)
        Me.pnlOption.Controls.Add(Me.ChkViewBBook)
        Me.pnlOption.Controls.Add(Me.ChkViewInv)
        Me.pnlOption.Controls.Add(Me.ChkRemBBook)
        Me.pnlOption.Controls.Add(Me.ChkModBBook)
        Me.pnlOption.Controls.Add(Me.ChkAddBBook)
        Me.pnlOption.Controls.Add(Me.ChkDelParty)
        Me.pnlOption.Controls.Add(Me.ChkModParty)
        Me.pnlOption.Controls.Add(Me.ChkModOpBal)
        Me.pnlOption.Controls.Add(Me.ChkAddParty)
        Me.pnlOption.Controls.Add(Me.ChkEmailInv)
        Me.pnlOption.Controls.Add(Me.ChkPrintInv)
        Me.pnlOption.Controls.Add(Me.ChkDelComp)
        Me.pnlOption.Controls.Add(Me.ChkModComp)
        Me.pnlOption.Controls.Add(Me.ChkAddComp)
        Me.pnlOption.Location = New System.Drawing.Point(38, 95)
        Me.pnlOption.Name = "pnlOption"
        Me.pnlOption.Size = New System.Drawing.Size(683, 401)
        Me.pnlOption.TabIndex = 3
        '
        'ChkdashOpt
        '
        Me.ChkdashOpt.AutoSize = True
        Me.ChkdashOpt.Checked = True
        Me.ChkdashOpt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkdashOpt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkdashOpt.ForeColor = System.Drawing.Color.Black
        Me.ChkdashOpt.Location = New System.Drawing.Point(137, 7)
        Me.ChkdashOpt.Name = "ChkdashOpt"
        Me.ChkdashOpt.Size = New System.Drawing.Size(88, 19)
        Me.ChkdashOpt.TabIndex = 2
        Me.ChkdashOpt.Text = "Dashboard"
        Me.ChkdashOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkdashOpt.UseVisualStyleBackColor = True
        '
        'ChkROutReg
        '
        Me.ChkROutReg.AutoSize = True
        Me.ChkROutReg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkROutReg.Location = New System.Drawing.Point(140, 381)
        Me.ChkROutReg.Name = "ChkROutReg"
        Me.ChkROutReg.Size = New System.Drawing.Size(143, 19)
        Me.ChkROutReg.TabIndex = 135
        Me.ChkROutReg.Text = "Outstanding Register"
        Me.ChkROutReg.UseVisualStyleBackColor = True
        '
        'ChkRemPurc
        '
        Me.ChkRemPurc.AutoSize = True
        Me.ChkRemPurc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRemPurc.Location = New System.Drawing.Point(468, 211)
        Me.ChkRemPurc.Name = "ChkRemPurc"
        Me.ChkRemPurc.Size = New System.Drawing.Size(72, 19)
        Me.ChkRemPurc.TabIndex = 64
        Me.ChkRemPurc.Text = "Remove"
        Me.ChkRemPurc.UseVisualStyleBackColor = True
        '
        'ChkModPurc
        '
        Me.ChkModPurc.AutoSize = True
        Me.ChkModPurc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkModPurc.Location = New System.Drawing.Point(388, 211)
        Me.ChkModPurc.Name = "ChkModPurc"
        Me.ChkModPurc.Size = New System.Drawing.Size(60, 19)
        Me.ChkModPurc.TabIndex = 63
        Me.ChkModPurc.Text = "Modify"
        Me.ChkModPurc.UseVisualStyleBackColor = True
        '
        'ChkAddPurc
        '
        Me.ChkAddPurc.AutoSize = True
        Me.ChkAddPurc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAddPurc.Location = New System.Drawing.Point(317, 211)
        Me.ChkAddPurc.Name = "ChkAddPurc"
        Me.ChkAddPurc.Size = New System.Drawing.Size(47, 19)
        Me.ChkAddPurc.TabIndex = 62
        Me.ChkAddPurc.Text = "Add"
        Me.ChkAddPurc.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(137, 212)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 17)
        Me.Label20.TabIndex = 419
        Me.Label20.Text = "Purchase Invoice"
        '
        'ChkViewPurc
        '
        Me.ChkViewPurc.AutoSize = True
        Me.ChkViewPurc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkViewPurc.Location = New System.Drawing.Point(250, 211)
        Me.ChkViewPurc.Name = "ChkViewPurc"
        Me.ChkViewPurc.Size = New System.Drawing.Size(52, 19)
        Me.ChkViewPurc.TabIndex = 61
        Me.ChkViewPurc.Text = "View"
        Me.ChkViewPurc.UseVisualStyleBackColor = True
        '
        'ChkRemInv
        '
        Me.ChkRemInv.AutoSize = True
        Me.ChkRemInv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRemInv.Location = New System.Drawing.Point(468, 190)
        Me.ChkRemInv.Name = "ChkRemInv"
        Me.ChkRemInv.Size = New System.Drawing.Size(72, 19)
        Me.ChkRemInv.TabIndex = 54
        Me.ChkRemInv.Text = "Remove"
        Me.ChkRemInv.UseVisualStyleBackColor = True
        '
        'ChkModInv
        '
        Me.ChkModInv.AutoSize = True
        Me.ChkModInv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkModInv.Location = New System.Drawing.Point(388, 190)
        Me.ChkModInv.Name = "ChkModInv"
        Me.ChkModInv.Size = New System.Drawing.Size(60, 19)
        Me.ChkModInv.TabIndex = 53
        Me.ChkModInv.Text = "Modify"
        Me.ChkModInv.UseVisualStyleBackColor = True
        '
        'ChkAddInv
        '
        Me.ChkAddInv.AutoSize = True
        Me.ChkAddInv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAddInv.Location = New System.Drawing.Point(317, 190)
        Me.ChkAddInv.Name = "ChkAddInv"
        Me.ChkAddInv.Size = New System.Drawing.Size(47, 19)
        Me.ChkAddInv.TabIndex = 52
        Me.ChkAddInv.Text = "Add"
        Me.ChkAddInv.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(137, 149)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 17)
        Me.Label19.TabIndex = 414
        Me.Label19.Text = "Cash Paid"
        '
        'ChkViewCPaid
        '
        Me.ChkViewCPaid.AutoSize = True
        Me.ChkViewCPaid.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkViewCPaid.Location = New System.Drawing.Point(250, 148)
        Me.ChkViewCPaid.Name = "ChkViewCPaid"
        Me.ChkViewCPaid.Size = New System.Drawing.Size(52, 19)
        Me.ChkViewCPaid.TabIndex = 36
        Me.ChkViewCPaid.Text = "View"
        Me.ChkViewCPaid.UseVisualStyleBackColor = True
        '
        'ChkRemCPaid
        '
        Me.ChkRemCPaid.AutoSize = True
        Me.ChkRemCPaid.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRemCPaid.Location = New System.Drawing.Point(468, 148)
        Me.ChkRemCPaid.Name = "ChkRemCPaid"
        Me.ChkRemCPaid.Size = New System.Drawing.Size(72, 19)
        Me.ChkRemCPaid.TabIndex = 39
        Me.ChkRemCPaid.Text = "Remove"
        Me.ChkRemCPaid.UseVisualStyleBackColor = True
        '
        'ChkModCPaid
        '
        Me.ChkModCPaid.AutoSize = True
        Me.ChkModCPaid.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkModCPaid.Location = New System.Drawing.Point(388, 148)
        Me.ChkModCPaid.Name = "ChkModCPaid"
        Me.ChkModCPaid.Size = New System.Drawing.Size(60, 19)
        Me.ChkModCPaid.TabIndex = 38
        Me.ChkModCPaid.Text = "Modify"
        Me.ChkModCPaid.UseVisualStyleBackColor = True
        '
        'ChkAddCPaid
        '
        Me.ChkAddCPaid.AutoSize = True
        Me.ChkAddCPaid.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAddCPaid.Location = New System.Drawing.Point(317, 148)
        Me.ChkAddCPaid.Name = "ChkAddCPaid"
        Me.ChkAddCPaid.Size = New System.Drawing.Size(47, 19)
        Me.ChkAddCPaid.TabIndex = 37
        Me.ChkAddCPaid.Text = "Add"
        Me.ChkAddCPaid.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(137, 107)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(100, 17)
        Me.Label21.TabIndex = 409
        Me.Label21.Text = "Cheque"
        '
        'ChkViewBChq
        '
        Me.ChkViewBChq.AutoSize = True
        Me.ChkViewBChq.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkViewBChq.Location = New System.Drawing.Point(250, 106)
        Me.ChkViewBChq.Name = "ChkViewBChq"
        Me.ChkViewBChq.Size = New System.Drawing.Size(52, 19)
        Me.ChkViewBChq.TabIndex = 27
        Me.ChkViewBChq.Text = "View"
        Me.ChkViewBChq.UseVisualStyleBackColor = True
        '
        'ChkRemBchq
        '
        Me.ChkRemBchq.AutoSize = True
        Me.ChkRemBchq.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRemBchq.Location = New System.Drawing.Point(468, 106)
        Me.ChkRemBchq.Name = "ChkRemBchq"
        Me.ChkRemBchq.Size = New System.Drawing.Size(72, 19)
        Me.ChkRemBchq.TabIndex = 30
        Me.ChkRemBchq.Text = "Remove"
        Me.ChkRemBchq.UseVisualStyleBackColor = True
        '
        'ChkModBchq
        '
        Me.ChkModBchq.AutoSize = True
        Me.ChkModBchq.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkModBchq.Location = New System.Drawing.Point(388, 106)
        Me.ChkModBchq.Name = "ChkModBchq"
        Me.ChkModBchq.Size = New System.Drawing.Size(60, 19)
        Me.ChkModBchq.TabIndex = 29
        Me.ChkModBchq.Text = "Modify"
        Me.ChkModBchq.UseVisualStyleBackColor = True
        '
        'ChkAddBchq
        '
        Me.ChkAddBchq.AutoSize = True
        Me.ChkAddBchq.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAddBchq.Location = New System.Drawing.Point(317, 106)
        Me.ChkAddBchq.Name = "ChkAddBchq"
        Me.ChkAddBchq.Size = New System.Drawing.Size(47, 19)
        Me.ChkAddBchq.TabIndex = 28
        Me.ChkAddBchq.Text = "Add"
        Me.ChkAddBchq.UseVisualStyleBackColor = True
        '
        'ChkImpSlp
        '
        Me.ChkImpSlp.AutoSize = True
        Me.ChkImpSlp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkImpSlp.Location = New System.Drawing.Point(551, 85)
        Me.ChkImpSlp.Name = "ChkImpSlp"
        Me.ChkImpSlp.Size = New System.Drawing.Size(85, 19)
        Me.ChkImpSlp.TabIndex = 25
        Me.ChkImpSlp.Text = "Import Slip"
        Me.ChkImpSlp.UseVisualStyleBackColor = True
        '
        'ChkRBS
        '
        Me.ChkRBS.AutoSize = True
        Me.ChkRBS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRBS.Location = New System.Drawing.Point(489, 331)
        Me.ChkRBS.Name = "ChkRBS"
        Me.ChkRBS.Size = New System.Drawing.Size(106, 19)
        Me.ChkRBS.TabIndex = 154
        Me.ChkRBS.Text = "Balance Sheet"
        Me.ChkRBS.UseVisualStyleBackColor = True
        '
        'ChkRTrial
        '
        Me.ChkRTrial.AutoSize = True
        Me.ChkRTrial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRTrial.Location = New System.Drawing.Point(489, 258)
        Me.ChkRTrial.Name = "ChkRTrial"
        Me.ChkRTrial.Size = New System.Drawing.Size(98, 19)
        Me.ChkRTrial.TabIndex = 151
        Me.ChkRTrial.Text = "Trial Balance"
        Me.ChkRTrial.UseVisualStyleBackColor = True
        '
        'ChkRPnl
        '
        Me.ChkRPnl.AutoSize = True
        Me.ChkRPnl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRPnl.Location = New System.Drawing.Point(489, 304)
        Me.ChkRPnl.Name = "ChkRPnl"
        Me.ChkRPnl.Size = New System.Drawing.Size(128, 19)
        Me.ChkRPnl.TabIndex = 153
        Me.ChkRPnl.Text = "Profit and Loss a/c"
        Me.ChkRPnl.UseVisualStyleBackColor = True
        '
        'ChkRTrd
        '
        Me.ChkRTrd.AutoSize = True
        Me.ChkRTrd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRTrd.Location = New System.Drawing.Point(489, 281)
        Me.ChkRTrd.Name = "ChkRTrd"
        Me.ChkRTrd.Size = New System.Drawing.Size(87, 19)
        Me.ChkRTrd.TabIndex = 152
        Me.ChkRTrd.Text = "Trading a/c"
        Me.ChkRTrd.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(137, 233)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 17)
        Me.Label17.TabIndex = 243
        Me.Label17.Text = "Setup"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(137, 191)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 17)
        Me.Label16.TabIndex = 242
        Me.Label16.Text = "Sales Invoice"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(137, 170)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 17)
        Me.Label14.TabIndex = 241
        Me.Label14.Text = "JV"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(137, 128)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 17)
        Me.Label13.TabIndex = 240
        Me.Label13.Text = "Cash Received"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(137, 86)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 17)
        Me.Label12.TabIndex = 239
        Me.Label12.Text = "Pay-in-Slip"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(137, 55)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 17)
        Me.Label11.TabIndex = 238
        Me.Label11.Text = "Party"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(137, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 17)
        Me.Label10.TabIndex = 237
        Me.Label10.Text = "Company"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(18, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(97, 15)
        Me.Label9.TabIndex = 236
        Me.Label9.Text = "TRANSACTIONS"
        '
        'ChkViewSetup
        '
        Me.ChkViewSetup.AutoSize = True
        Me.ChkViewSetup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkViewSetup.Location = New System.Drawing.Point(250, 232)
        Me.ChkViewSetup.Name = "ChkViewSetup"
        Me.ChkViewSetup.Size = New System.Drawing.Size(52, 19)
        Me.ChkViewSetup.TabIndex = 71
        Me.ChkViewSetup.Text = "View"
        Me.ChkViewSetup.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(18, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 15)
        Me.Label8.TabIndex = 234
        Me.Label8.Text = "MASTER"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(18, 258)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 15)
        Me.Label7.TabIndex = 233
        Me.Label7.Text = "REPORTS"
        '
        'ChkRSTReg
        '
        Me.ChkRSTReg.AutoSize = True
        Me.ChkRSTReg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRSTReg.Location = New System.Drawing.Point(304, 356)
        Me.ChkRSTReg.Name = "ChkRSTReg"
        Me.ChkRSTReg.Size = New System.Drawing.Size(137, 19)
        Me.ChkRSTReg.TabIndex = 145
        Me.ChkRSTReg.Text = "Service Tax Register"
        Me.ChkRSTReg.UseVisualStyleBackColor = True
        '
        'ChkRVATS
        '
        Me.ChkRVATS.AutoSize = True
        Me.ChkRVATS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRVATS.Location = New System.Drawing.Point(304, 331)
        Me.ChkRVATS.Name = "ChkRVATS"
        Me.ChkRVATS.Size = New System.Drawing.Size(137, 19)
        Me.ChkRVATS.TabIndex = 144
        Me.ChkRVATS.Text = "VAT Register - Sales"
        Me.ChkRVATS.UseVisualStyleBackColor = True
        '
        'ChkRVATP
        '
        Me.ChkRVATP.AutoSize = True
        Me.ChkRVATP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRVATP.Location = New System.Drawing.Point(304, 306)
        Me.ChkRVATP.Name = "ChkRVATP"
        Me.ChkRVATP.Size = New System.Drawing.Size(158, 19)
        Me.ChkRVATP.TabIndex = 143
        Me.ChkRVATP.Text = "VAT Register - Purchase"
        Me.ChkRVATP.UseVisualStyleBackColor = True
        '
        'ChkRStkTrd
        '
        Me.ChkRStkTrd.AutoSize = True
        Me.ChkRStkTrd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRStkTrd.Location = New System.Drawing.Point(304, 381)
        Me.ChkRStkTrd.Name = "ChkRStkTrd"
        Me.ChkRStkTrd.Size = New System.Drawing.Size(156, 19)
        Me.ChkRStkTrd.TabIndex = 146
        Me.ChkRStkTrd.Text = "Stock Reports - Traders"
        Me.ChkRStkTrd.UseVisualStyleBackColor = True
        '
        'ChkRGenLed
        '
        Me.ChkRGenLed.AutoSize = True
        Me.ChkRGenLed.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRGenLed.Location = New System.Drawing.Point(140, 333)
        Me.ChkRGenLed.Name = "ChkRGenLed"
        Me.ChkRGenLed.Size = New System.Drawing.Size(112, 19)
        Me.ChkRGenLed.TabIndex = 132
        Me.ChkRGenLed.Text = "General Ledger"
        Me.ChkRGenLed.UseVisualStyleBackColor = True
        '
        'ChkRSReg
        '
        Me.ChkRSReg.AutoSize = True
        Me.ChkRSReg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRSReg.Location = New System.Drawing.Point(304, 281)
        Me.ChkRSReg.Name = "ChkRSReg"
        Me.ChkRSReg.Size = New System.Drawing.Size(108, 19)
        Me.ChkRSReg.TabIndex = 142
        Me.ChkRSReg.Text = "Sales Register"
        Me.ChkRSReg.UseVisualStyleBackColor = True
        '
        'ChkRPReg
        '
        Me.ChkRPReg.AutoSize = True
        Me.ChkRPReg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRPReg.Location = New System.Drawing.Point(304, 258)
        Me.ChkRPReg.Name = "ChkRPReg"
        Me.ChkRPReg.Size = New System.Drawing.Size(129, 19)
        Me.ChkRPReg.TabIndex = 141
        Me.ChkRPReg.Text = "Purchase Register"
        Me.ChkRPReg.UseVisualStyleBackColor = True
        '
        'ChkRBank
        '
        Me.ChkRBank.AutoSize = True
        Me.ChkRBank.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRBank.Location = New System.Drawing.Point(140, 258)
        Me.ChkRBank.Name = "ChkRBank"
        Me.ChkRBank.Size = New System.Drawing.Size(84, 19)
        Me.ChkRBank.TabIndex = 128
        Me.ChkRBank.Text = "Bank book"
        Me.ChkRBank.UseVisualStyleBackColor = True
        '
        'ChkRDAc
        '
        Me.ChkRDAc.AutoSize = True
        Me.ChkRDAc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRDAc.Location = New System.Drawing.Point(140, 358)
        Me.ChkRDAc.Name = "ChkRDAc"
        Me.ChkRDAc.Size = New System.Drawing.Size(129, 19)
        Me.ChkRDAc.TabIndex = 133
        Me.ChkRDAc.Text = "Daily account book"
        Me.ChkRDAc.UseVisualStyleBackColor = True
        '
        'ChkRJV
        '
        Me.ChkRJV.AutoSize = True
        Me.ChkRJV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRJV.Location = New System.Drawing.Point(140, 308)
        Me.ChkRJV.Name = "ChkRJV"
        Me.ChkRJV.Size = New System.Drawing.Size(117, 19)
        Me.ChkRJV.TabIndex = 130
        Me.ChkRJV.Text = "Journal Register"
        Me.ChkRJV.UseVisualStyleBackColor = True
        '
        'ChkRCash
        '
        Me.ChkRCash.AutoSize = True
        Me.ChkRCash.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRCash.Location = New System.Drawing.Point(140, 283)
        Me.ChkRCash.Name = "ChkRCash"
        Me.ChkRCash.Size = New System.Drawing.Size(86, 19)
        Me.ChkRCash.TabIndex = 129
        Me.ChkRCash.Text = "Cash book"
        Me.ChkRCash.UseVisualStyleBackColor = True
        '
        'ChkViewJV
        '
        Me.ChkViewJV.AutoSize = True
        Me.ChkViewJV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkViewJV.Location = New System.Drawing.Point(250, 169)
        Me.ChkViewJV.Name = "ChkViewJV"
        Me.ChkViewJV.Size = New System.Drawing.Size(52, 19)
        Me.ChkViewJV.TabIndex = 41
        Me.ChkViewJV.Text = "View"
        Me.ChkViewJV.UseVisualStyleBackColor = True
        '
        'ChkRemJV
        '
        Me.ChkRemJV.AutoSize = True
        Me.ChkRemJV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRemJV.Location = New System.Drawing.Point(468, 169)
        Me.ChkRemJV.Name = "ChkRemJV"
        Me.ChkRemJV.Size = New System.Drawing.Size(72, 19)
        Me.ChkRemJV.TabIndex = 44
        Me.ChkRemJV.Text = "Remove"
        Me.ChkRemJV.UseVisualStyleBackColor = True
        '
        'ChkModJV
        '
        Me.ChkModJV.AutoSize = True
        Me.ChkModJV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkModJV.Location = New System.Drawing.Point(388, 169)
        Me.ChkModJV.Name = "ChkModJV"
        Me.ChkModJV.Size = New System.Drawing.Size(60, 19)
        Me.ChkModJV.TabIndex = 43
        Me.ChkModJV.Text = "Modify"
        Me.ChkModJV.UseVisualStyleBackColor = True
        '
        'ChkAddJV
        '
        Me.ChkAddJV.AutoSize = True
        Me.ChkAddJV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAddJV.Location = New System.Drawing.Point(317, 169)
        Me.ChkAddJV.Name = "ChkAddJV"
        Me.ChkAddJV.Size = New System.Drawing.Size(47, 19)
        Me.ChkAddJV.TabIndex = 42
        Me.ChkAddJV.Text = "Add"
        Me.ChkAddJV.UseVisualStyleBackColor = True
        '
        'ChkViewCBook
        '
        Me.ChkViewCBook.AutoSize = True
        Me.ChkViewCBook.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkViewCBook.Location = New System.Drawing.Point(250, 127)
        Me.ChkViewCBook.Name = "ChkViewCBook"
        Me.ChkViewCBook.Size = New System.Drawing.Size(52, 19)
        Me.ChkViewCBook.TabIndex = 31
        Me.ChkViewCBook.Text = "View"
        Me.ChkViewCBook.UseVisualStyleBackColor = True
        '
        'ChkRemCBook
        '
        Me.ChkRemCBook.AutoSize = True
        Me.ChkRemCBook.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRemCBook.Location = New System.Drawing.Point(468, 127)
        Me.ChkRemCBook.Name = "ChkRemCBook"
        Me.ChkRemCBook.Size = New System.Drawing.Size(72, 19)
        Me.ChkRemCBook.TabIndex = 34
        Me.ChkRemCBook.Text = "Remove"
        Me.ChkRemCBook.UseVisualStyleBackColor = True
        '
        'ChkModCBook
        '
        Me.ChkModCBook.AutoSize = True
        Me.ChkModCBook.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkModCBook.Location = New System.Drawing.Point(388, 127)
        Me.ChkModCBook.Name = "ChkModCBook"
        Me.ChkModCBook.Size = New System.Drawing.Size(60, 19)
        Me.ChkModCBook.TabIndex = 33
        Me.ChkModCBook.Text = "Modify"
        Me.ChkModCBook.UseVisualStyleBackColor = True
        '
        'ChkAddCBook
        '
        Me.ChkAddCBook.AutoSize = True
        Me.ChkAddCBook.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAddCBook.Location = New System.Drawing.Point(317, 127)
        Me.ChkAddCBook.Name = "ChkAddCBook"
        Me.ChkAddCBook.Size = New System.Drawing.Size(47, 19)
        Me.ChkAddCBook.TabIndex = 32
        Me.ChkAddCBook.Text = "Add"
        Me.ChkAddCBook.UseVisualStyleBackColor = True
        '
        'ChkViewBBook
        '
        Me.ChkViewBBook.AutoSize = True
        Me.ChkViewBBook.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkViewBBook.Location = New System.Drawing.Point(250, 85)
        Me.ChkViewBBook.Name = "ChkViewBBook"
        Me.ChkViewBBook.Size = New System.Drawing.Size(52, 19)
        Me.ChkViewBBook.TabIndex = 21
        Me.ChkViewBBook.Text = "View"
        Me.ChkViewBBook.UseVisualStyleBackColor = True
        '
        'ChkViewInv
        '
        Me.ChkViewInv.AutoSize = True
        Me.ChkViewInv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkViewInv.Location = New System.Drawing.Point(250, 190)
        Me.ChkViewInv.Name = "ChkViewInv"
        Me.ChkViewInv.Size = New System.Drawing.Size(52, 19)
        Me.ChkViewInv.TabIndex = 51
        Me.ChkViewInv.Text = "View"
        Me.ChkViewInv.UseVisualStyleBackColor = True
        '
        'ChkRemBBook
        '
        Me.ChkRemBBook.AutoSize = True
        Me.ChkRemBBook.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRemBBook.Location = New System.Drawing.Point(468, 85)
        Me.ChkRemBBook.Name = "ChkRemBBook"
        Me.ChkRemBBook.Size = New System.Drawing.Size(72, 19)
        Me.ChkRemBBook.TabIndex = 24
        Me.ChkRemBBook.Text = "Remove"
        Me.ChkRemBBook.UseVisualStyleBackColor = True
        '
        'ChkModBBook
        '
        Me.ChkModBBook.AutoSize = True
        Me.ChkModBBook.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkModBBook.Location = New System.Drawing.Point(388, 85)
        Me.ChkModBBook.Name = "ChkModBBook"
        Me.ChkModBBook.Size = New System.Drawing.Size(60, 19)
        Me.ChkModBBook.TabIndex = 23
        Me.ChkModBBook.Text = "Modify"
        Me.ChkModBBook.UseVisualStyleBackColor = True
        '
        'ChkAddBBook
        '
        Me.ChkAddBBook.AutoSize = True
        Me.ChkAddBBook.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAddBBook.Location = New System.Drawing.Point(317, 85)
        Me.ChkAddBBook.Name = "ChkAddBBook"
        Me.ChkAddBBook.Size = New System.Drawing.Size(47, 19)
        Me.ChkAddBBook.TabIndex = 22
        Me.ChkAddBBook.Text = "Add"
        Me.ChkAddBBook.UseVisualStyleBackColor = True
        '
        'ChkDelParty
        '
        Me.ChkDelParty.AutoSize = True
        Me.ChkDelParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDelParty.Location = New System.Drawing.Point(388, 57)
        Me.ChkDelParty.Name = "ChkDelParty"
        Me.ChkDelParty.Size = New System.Drawing.Size(72, 19)
        Me.ChkDelParty.TabIndex = 10
        Me.ChkDelParty.Text = "Remove"
        Me.ChkDelParty.UseVisualStyleBackColor = True
        '
        'ChkModParty
        '
        Me.ChkModParty.AutoSize = True
        Me.ChkModParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkModParty.Location = New System.Drawing.Point(317, 57)
        Me.ChkModParty.Name = "ChkModParty"
        Me.ChkModParty.Size = New System.Drawing.Size(60, 19)
        Me.ChkModParty.TabIndex = 9
        Me.ChkModParty.Text = "Modify"
        Me.ChkModParty.UseVisualStyleBackColor = True
        '
        'ChkModOpBal
        '
        Me.ChkModOpBal.AutoSize = True
        Me.ChkModOpBal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkModOpBal.Location = New System.Drawing.Point(468, 57)
        Me.ChkModOpBal.Name = "ChkModOpBal"
        Me.ChkModOpBal.Size = New System.Drawing.Size(158, 19)
        Me.ChkModOpBal.TabIndex = 11
        Me.ChkModOpBal.Text = "Modify Opening Balance"
        Me.ChkModOpBal.UseVisualStyleBackColor = True
        '
        'ChkAddParty
        '
        Me.ChkAddParty.AutoSize = True
        Me.ChkAddParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAddParty.Location = New System.Drawing.Point(250, 57)
        Me.ChkAddParty.Name = "ChkAddParty"
        Me.ChkAddParty.Size = New System.Drawing.Size(47, 19)
        Me.ChkAddParty.TabIndex = 8
        Me.ChkAddParty.Text = "Add"
        Me.ChkAddParty.UseVisualStyleBackColor = True
        '
        'ChkEmailInv
        '
        Me.ChkEmailInv.AutoSize = True
        Me.ChkEmailInv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkEmailInv.Location = New System.Drawing.Point(607, 190)
        Me.ChkEmailInv.Name = "ChkEmailInv"
        Me.ChkEmailInv.Size = New System.Drawing.Size(58, 19)
        Me.ChkEmailInv.TabIndex = 56
        Me.ChkEmailInv.Text = "Email"
        Me.ChkEmailInv.UseVisualStyleBackColor = True
        '
        'ChkPrintInv
        '
        Me.ChkPrintInv.AutoSize = True
        Me.ChkPrintInv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPrintInv.Location = New System.Drawing.Point(553, 190)
        Me.ChkPrintInv.Name = "ChkPrintInv"
        Me.ChkPrintInv.Size = New System.Drawing.Size(51, 19)
        Me.ChkPrintInv.TabIndex = 55
        Me.ChkPrintInv.Text = "Print"
        Me.ChkPrintInv.UseVisualStyleBackColor = True
        '
        'ChkDelComp
        '
        Me.ChkDelComp.AutoSize = True
        Me.ChkDelComp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDelComp.Location = New System.Drawing.Point(388, 34)
        Me.ChkDelComp.Name = "ChkDelComp"
        Me.ChkDelComp.Size = New System.Drawing.Size(72, 19)
        Me.ChkDelComp.TabIndex = 5
        Me.ChkDelComp.Text = "Remove"
        Me.ChkDelComp.UseVisualStyleBackColor = True
        '
        'ChkModComp
        '
        Me.ChkModComp.AutoSize = True
        Me.ChkModComp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkModComp.Location = New System.Drawing.Point(317, 34)
        Me.ChkModComp.Name = "ChkModComp"
        Me.ChkModComp.Size = New System.Drawing.Size(60, 19)
        Me.ChkModComp.TabIndex = 4
        Me.ChkModComp.Text = "Modify"
        Me.ChkModComp.UseVisualStyleBackColor = True
        '
        'ChkAddComp
        '
        Me.ChkAddComp.AutoSize = True
        Me.ChkAddComp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAddComp.Location = New System.Drawing.Point(250, 34)
        Me.ChkAddComp.Name = "ChkAddComp"
        Me.ChkAddComp.Size = New System.Drawing.Size(47, 19)
        Me.ChkAddComp.TabIndex = 3
        Me.ChkAddComp.Text = "Add"
        Me.ChkAddComp.UseVisualStyleBackColor = True
        '
        'pnlIGrid
        '
        Me.pnlIGrid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlIGrid.Controls.Add(Me.Label15)
        Me.pnlIGrid.Controls.Add(Me.TxtSearch)
        Me.pnlIGrid.Controls.Add(Me.Dg1)
        Me.pnlIGrid.Controls.Add(Me.btnnew)
        Me.pnlIGrid.Controls.Add(Me.btnIexit)
        Me.pnlIGrid.Controls.Add(Me.btnIchang)
        Me.pnlIGrid.Controls.Add(Me.btnIremov)
        Me.pnlIGrid.Location = New System.Drawing.Point(125, 127)
        Me.pnlIGrid.Name = "pnlIGrid"
        Me.pnlIGrid.Size = New System.Drawing.Size(569, 329)
        Me.pnlIGrid.TabIndex = 218
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(94, 280)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(44, 12)
        Me.Label15.TabIndex = 385
        Me.Label15.Text = "SEARCH"
        '
        'TxtSearch
        '
        Me.TxtSearch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSearch.ActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSearch.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSearch.AllowHelp = False
        Me.TxtSearch.AllowsNegative = False
        Me.TxtSearch.AllowsSpaces = True
        Me.TxtSearch.AllowType = False
        Me.TxtSearch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSearch.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSearch.CharCase = False
        Me.TxtSearch.conStr = Nothing
        Me.TxtSearch.DecimalsPlaces = CType(0, Short)
        Me.TxtSearch.EnableHelpButton = False
        Me.TxtSearch.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSearch.ForeColor = System.Drawing.Color.Black
        Me.TxtSearch.HasParentCntrl = True
        Me.TxtSearch.HelpFieldName = ""
        Me.TxtSearch.HelpImage = Nothing
        Me.TxtSearch.HelpKeyField = ""
        Me.TxtSearch.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSearch.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSearch.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSearch.Location = New System.Drawing.Point(96, 295)
        Me.TxtSearch.MaxLength = 50
        Me.TxtSearch.MaxValue = 999999999999999.0R
        Me.TxtSearch.MinValue = 0.0R
        Me.TxtSearch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag_Default
        Me.TxtSearch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Flag_Default
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.OpenHelpUp = False
        Me.TxtSearch.PinCode = False
        Me.TxtSearch.Size = New System.Drawing.Size(71, 18)
        Me.TxtSearch.TabIndex = 384
        Me.TxtSearch.TableName = ""
        '
        'Dg1
        '
        Me.Dg1.AllowUserToAddRows = False
        Me.Dg1.AllowUserToDeleteRows = False
        Me.Dg1.AllowUserToOrderColumns = True
        Me.Dg1.AllowUserToResizeRows = False
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Dg1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle14
        Me.Dg1.BackgroundColor = System.Drawing.Color.LightYellow
        Me.Dg1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Dg1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.Dg1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dg1.DefaultCellStyle = DataGridViewCellStyle13
        Me.Dg1.Location = New System.Drawing.Point(96, 16)
        Me.Dg1.MultiSelect = False
        Me.Dg1.Name = "Dg1"
        Me.Dg1.ReadOnly = True
        Me.Dg1.RowHeadersVisible = False
        Me.Dg1.RowHeadersWidth = 20
        Me.Dg1.Size = New System.Drawing.Size(365, 244)
        Me.Dg1.TabIndex = 0
        '
        'btnnew
        '
        Me.btnnew.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnnew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnnew.ForeColor = System.Drawing.Color.Black
        Me.btnnew.Location = New System.Drawing.Point(236, 277)
        Me.btnnew.Name = "btnnew"
        Me.btnnew.Size = New System.Drawing.Size(52, 36)
        Me.btnnew.TabIndex = 1
        Me.btnnew.Text = "F2." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        Me.btnnew.UseVisualStyleBackColor = False
        '
        'btnIexit
        '
        Me.btnIexit.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnIexit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIexit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIexit.ForeColor = System.Drawing.Color.Black
        Me.btnIexit.Location = New System.Drawing.Point(409, 277)
        Me.btnIexit.Name = "btnIexit"
        Me.btnIexit.Size = New System.Drawing.Size(52, 36)
        Me.btnIexit.TabIndex = 4
        Me.btnIexit.Text = "ESC." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E&xit"
        Me.btnIexit.UseVisualStyleBackColor = False
        Me.btnIexit.Visible = False
        '
        'btnIchang
        '
        Me.btnIchang.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnIchang.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIchang.ForeColor = System.Drawing.Color.Black
        Me.btnIchang.Location = New System.Drawing.Point(294, 277)
        Me.btnIchang.Name = "btnIchang"
        Me.btnIchang.Size = New System.Drawing.Size(52, 36)
        Me.btnIchang.TabIndex = 2
        Me.btnIchang.Text = "F3." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Change"
        Me.btnIchang.UseVisualStyleBackColor = False
        '
        'btnIremov
        '
        Me.btnIremov.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnIremov.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIremov.ForeColor = System.Drawing.Color.Black
        Me.btnIremov.Location = New System.Drawing.Point(352, 277)
        Me.btnIremov.Name = "btnIremov"
        Me.btnIremov.Size = New System.Drawing.Size(54, 36)
        Me.btnIremov.TabIndex = 3
        Me.btnIremov.Text = "F4." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.btnIremov.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Gainsboro
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(800, 26)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "USER ACCOUNT"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(216, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 13)
        Me.Label6.TabIndex = 387
        Me.Label6.Text = "ENTER PASSWORD"
        '
        'PnlPswd
        '
        Me.PnlPswd.Controls.Add(Me.BtnPassBack)
        Me.PnlPswd.Controls.Add(Me.BtnProceed)
        Me.PnlPswd.Controls.Add(Me.TxtPass)
        Me.PnlPswd.Controls.Add(Me.Label6)
        Me.PnlPswd.Location = New System.Drawing.Point(125, 388)
        Me.PnlPswd.Name = "PnlPswd"
        Me.PnlPswd.Size = New System.Drawing.Size(569, 67)
        Me.PnlPswd.TabIndex = 0
        Me.PnlPswd.Visible = False
        '
        'BtnPassBack
        '
        Me.BtnPassBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPassBack.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnPassBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPassBack.ForeColor = System.Drawing.Color.DimGray
        Me.BtnPassBack.Location = New System.Drawing.Point(38, 8)
        Me.BtnPassBack.Name = "BtnPassBack"
        Me.BtnPassBack.Size = New System.Drawing.Size(52, 46)
        Me.BtnPassBack.TabIndex = 389
        Me.BtnPassBack.Text = "ESC." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E&xit"
        Me.BtnPassBack.UseVisualStyleBackColor = False
        '
        'BtnProceed
        '
        Me.BtnProceed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnProceed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProceed.ForeColor = System.Drawing.Color.Black
        Me.BtnProceed.Location = New System.Drawing.Point(435, 8)
        Me.BtnProceed.Name = "BtnProceed"
        Me.BtnProceed.Size = New System.Drawing.Size(67, 46)
        Me.BtnProceed.TabIndex = 1
        Me.BtnProceed.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Proceed"
        Me.BtnProceed.UseVisualStyleBackColor = False
        '
        'TxtPass
        '
        Me.TxtPass.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtPass.ActiveFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPass.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtPass.AllowHelp = False
        Me.TxtPass.AllowsNegative = False
        Me.TxtPass.AllowsSpaces = True
        Me.TxtPass.AllowType = True
        Me.TxtPass.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtPass.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPass.CharCase = False
        Me.TxtPass.conStr = Nothing
        Me.TxtPass.DecimalsPlaces = CType(0, Short)
        Me.TxtPass.EnableHelpButton = False
        Me.TxtPass.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPass.ForeColor = System.Drawing.Color.Black
        Me.TxtPass.HasParentCntrl = True
        Me.TxtPass.HelpFieldName = ""
        Me.TxtPass.HelpImage = Nothing
        Me.TxtPass.HelpKeyField = ""
        Me.TxtPass.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPass.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtPass.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPass.Location = New System.Drawing.Point(219, 29)
        Me.TxtPass.MaxLength = 10
        Me.TxtPass.MaxValue = 25.0R
        Me.TxtPass.MinValue = 0.0R
        Me.TxtPass.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag_Default
        Me.TxtPass.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Flag_Default
        Me.TxtPass.Name = "TxtPass"
        Me.TxtPass.OpenHelpUp = False
        Me.TxtPass.PinCode = False
        Me.TxtPass.Size = New System.Drawing.Size(137, 22)
        Me.TxtPass.TabIndex = 0
        Me.TxtPass.TableName = ""
        Me.TxtPass.UseSystemPasswordChar = True
        '
        'btn_exit
        '
        Me.btn_exit.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_exit.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btn_exit.FlatAppearance.BorderSize = 0
        Me.btn_exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_exit.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_exit.ForeColor = System.Drawing.Color.Red
        Me.btn_exit.Location = New System.Drawing.Point(774, 0)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 24)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button_Default
        Me.btn_exit.TabIndex = 64
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'FrmNEWUSER
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PNLENTRY)
        Me.Controls.Add(Me.pnlIGrid)
        Me.Controls.Add(Me.PnlPswd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FrmNEWUSER"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PNLENTRY.ResumeLayout(False)
        Me.PNLENTRY.PerformLayout()
        Me.pnlOption.ResumeLayout(False)
        Me.pnlOption.PerformLayout()
        Me.pnlIGrid.ResumeLayout(False)
        Me.pnlIGrid.PerformLayout()
        CType(Me.Dg1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlPswd.ResumeLayout(False)
        Me.PnlPswd.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
