Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GoodsItems
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle100 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle101 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle102 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle103 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle104 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle105 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle106 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle107 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle108 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle109 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle110 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle111 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle112 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PnlEntry = New mySWTOOL.melraRel.MyPnlEntry()
        Me.pnlVatCST = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TxtCSTPERC = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TxtACSTPERC = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblEXCISEP = New System.Windows.Forms.Label()
        Me.TxtVATPerc = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblLSTP = New System.Windows.Forms.Label()
        Me.TxtAVATPERC = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtCOMM = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkExmpt = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RdGd = New System.Windows.Forms.RadioButton()
        Me.RdServ = New System.Windows.Forms.RadioButton()
        Me.LblCd = New System.Windows.Forms.Label()
        Me.TxtCd = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.CboTAXES1 = New System.Windows.Forms.ComboBox()
        Me.CboBTYPE1 = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.LblNewMod = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtRemark = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtDetail = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblUType = New System.Windows.Forms.Label()
        Me.lblGType = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Btnsave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblOPBAL = New System.Windows.Forms.Label()
        Me.TxtName = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtGCODE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.pnlUType = New System.Windows.Forms.Panel()
        Me.rdOthr = New System.Windows.Forms.RadioButton()
        Me.rdNos = New System.Windows.Forms.RadioButton()
        Me.RdMeters = New System.Windows.Forms.RadioButton()
        Me.RdKgs = New System.Windows.Forms.RadioButton()
        Me.pnlGType = New System.Windows.Forms.Panel()
        Me.rdWorkInPrc = New System.Windows.Forms.RadioButton()
        Me.RdTradItem = New System.Windows.Forms.RadioButton()
        Me.RdFinProd = New System.Windows.Forms.RadioButton()
        Me.RdRawMat = New System.Windows.Forms.RadioButton()
        Me.pnlRateAppl = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtRate3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtRate2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtRate1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnPrnt = New System.Windows.Forms.Button()
        Me.BtnQry = New System.Windows.Forms.Button()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.DgNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGCODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgREMARK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGTYPESTR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgUTYPESTR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDETAIL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgUTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgMARK = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgCODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHEAD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNEXT1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLAST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSTAX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCOMM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnMod = New System.Windows.Forms.Button()
        Me.BtnRem = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtSaleRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TxtPurcRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlEntry.SuspendLayout()
        Me.pnlVatCST.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlUType.SuspendLayout()
        Me.pnlGType.SuspendLayout()
        Me.pnlRateAppl.SuspendLayout()
        Me.PnlGrid.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(800, 31)
        Me.Label4.TabIndex = 96
        Me.Label4.Text = "COMMON GOODS ITEMS"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlEntry
        '
        Me.PnlEntry.BackColor = System.Drawing.Color.White
        Me.PnlEntry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlEntry.Controls.Add(Me.Label20)
        Me.PnlEntry.Controls.Add(Me.TxtSaleRate)
        Me.PnlEntry.Controls.Add(Me.Label21)
        Me.PnlEntry.Controls.Add(Me.TxtPurcRate)
        Me.PnlEntry.Controls.Add(Me.pnlVatCST)
        Me.PnlEntry.Controls.Add(Me.TxtCOMM)
        Me.PnlEntry.Controls.Add(Me.ChkExmpt)
        Me.PnlEntry.Controls.Add(Me.Label18)
        Me.PnlEntry.Controls.Add(Me.Panel3)
        Me.PnlEntry.Controls.Add(Me.LblCd)
        Me.PnlEntry.Controls.Add(Me.TxtCd)
        Me.PnlEntry.Controls.Add(Me.Label64)
        Me.PnlEntry.Controls.Add(Me.CboTAXES1)
        Me.PnlEntry.Controls.Add(Me.CboBTYPE1)
        Me.PnlEntry.Controls.Add(Me.Label49)
        Me.PnlEntry.Controls.Add(Me.LblNewMod)
        Me.PnlEntry.Controls.Add(Me.Label9)
        Me.PnlEntry.Controls.Add(Me.TxtRemark)
        Me.PnlEntry.Controls.Add(Me.Label8)
        Me.PnlEntry.Controls.Add(Me.TxtDetail)
        Me.PnlEntry.Controls.Add(Me.Label7)
        Me.PnlEntry.Controls.Add(Me.lblUType)
        Me.PnlEntry.Controls.Add(Me.lblGType)
        Me.PnlEntry.Controls.Add(Me.Label2)
        Me.PnlEntry.Controls.Add(Me.LblTitle)
        Me.PnlEntry.Controls.Add(Me.Btnsave)
        Me.PnlEntry.Controls.Add(Me.BtnBack)
        Me.PnlEntry.Controls.Add(Me.LblOPBAL)
        Me.PnlEntry.Controls.Add(Me.TxtName)
        Me.PnlEntry.Controls.Add(Me.Label3)
        Me.PnlEntry.Controls.Add(Me.TxtGCODE)
        Me.PnlEntry.Controls.Add(Me.pnlUType)
        Me.PnlEntry.Controls.Add(Me.pnlGType)
        Me.PnlEntry.Controls.Add(Me.pnlRateAppl)
        Me.PnlEntry.DataFromGrid = False
        Me.PnlEntry.DbFieldNames = Nothing
        Me.PnlEntry.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlEntry.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MSAcc_Accdb
        Me.PnlEntry.DbTableName = "balance"
        Me.PnlEntry.DesignChngOn = False
        Me.PnlEntry.Location = New System.Drawing.Point(7, 171)
        Me.PnlEntry.Name = "PnlEntry"
        Me.PnlEntry.Size = New System.Drawing.Size(785, 346)
        Me.PnlEntry.TabIndex = 2
        Me.PnlEntry.Visible = False
        '
        'pnlVatCST
        '
        Me.pnlVatCST.Controls.Add(Me.Label19)
        Me.pnlVatCST.Controls.Add(Me.Label5)
        Me.pnlVatCST.Controls.Add(Me.Label11)
        Me.pnlVatCST.Controls.Add(Me.Label6)
        Me.pnlVatCST.Controls.Add(Me.Label41)
        Me.pnlVatCST.Controls.Add(Me.TxtCSTPERC)
        Me.pnlVatCST.Controls.Add(Me.Label42)
        Me.pnlVatCST.Controls.Add(Me.TxtACSTPERC)
        Me.pnlVatCST.Controls.Add(Me.LblEXCISEP)
        Me.pnlVatCST.Controls.Add(Me.TxtVATPerc)
        Me.pnlVatCST.Controls.Add(Me.LblLSTP)
        Me.pnlVatCST.Controls.Add(Me.TxtAVATPERC)
        Me.pnlVatCST.Location = New System.Drawing.Point(318, 166)
        Me.pnlVatCST.Name = "pnlVatCST"
        Me.pnlVatCST.Size = New System.Drawing.Size(331, 52)
        Me.pnlVatCST.TabIndex = 11
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(292, 32)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(18, 15)
        Me.Label19.TabIndex = 338
        Me.Label19.Text = "%"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(292, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(18, 15)
        Me.Label5.TabIndex = 337
        Me.Label5.Text = "%"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(138, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(18, 15)
        Me.Label11.TabIndex = 336
        Me.Label11.Text = "%"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(138, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(18, 15)
        Me.Label6.TabIndex = 335
        Me.Label6.Text = "%"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(168, 32)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(72, 15)
        Me.Label41.TabIndex = 333
        Me.Label41.Text = "Add. CST @"
        '
        'TxtCSTPERC
        '
        Me.TxtCSTPERC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCSTPERC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCSTPERC.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSTPERC.AllowHelp = False
        Me.TxtCSTPERC.AllowsNegative = False
        Me.TxtCSTPERC.AllowsSpaces = True
        Me.TxtCSTPERC.AllowType = False
        Me.TxtCSTPERC.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCaseOnly
        Me.TxtCSTPERC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCSTPERC.CharCase = False
        Me.TxtCSTPERC.conStr = Nothing
        Me.TxtCSTPERC.DecimalsPlaces = CType(2, Short)
        Me.TxtCSTPERC.EnableHelpButton = False
        Me.TxtCSTPERC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCSTPERC.ForeColor = System.Drawing.Color.Black
        Me.TxtCSTPERC.HasParentCntrl = True
        Me.TxtCSTPERC.HelpFieldName = ""
        Me.TxtCSTPERC.HelpImage = Nothing
        Me.TxtCSTPERC.HelpKeyField = ""
        Me.TxtCSTPERC.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCSTPERC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCSTPERC.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSTPERC.Location = New System.Drawing.Point(243, 6)
        Me.TxtCSTPERC.MaxValue = 999999999999999.0R
        Me.TxtCSTPERC.MinValue = 0.0R
        Me.TxtCSTPERC.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Deci
        Me.TxtCSTPERC.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtCSTPERC.Name = "TxtCSTPERC"
        Me.TxtCSTPERC.OpenHelpUp = False
        Me.TxtCSTPERC.PinCode = False
        Me.TxtCSTPERC.Size = New System.Drawing.Size(43, 21)
        Me.TxtCSTPERC.TabIndex = 329
        Me.TxtCSTPERC.TableName = ""
        Me.TxtCSTPERC.Text = "0"
        Me.TxtCSTPERC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(168, 9)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(45, 15)
        Me.Label42.TabIndex = 334
        Me.Label42.Text = "CST @"
        '
        'TxtACSTPERC
        '
        Me.TxtACSTPERC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtACSTPERC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtACSTPERC.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtACSTPERC.AllowHelp = False
        Me.TxtACSTPERC.AllowsNegative = False
        Me.TxtACSTPERC.AllowsSpaces = True
        Me.TxtACSTPERC.AllowType = False
        Me.TxtACSTPERC.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCaseOnly
        Me.TxtACSTPERC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtACSTPERC.CharCase = False
        Me.TxtACSTPERC.conStr = Nothing
        Me.TxtACSTPERC.DecimalsPlaces = CType(2, Short)
        Me.TxtACSTPERC.EnableHelpButton = False
        Me.TxtACSTPERC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtACSTPERC.ForeColor = System.Drawing.Color.Black
        Me.TxtACSTPERC.HasParentCntrl = True
        Me.TxtACSTPERC.HelpFieldName = ""
        Me.TxtACSTPERC.HelpImage = Nothing
        Me.TxtACSTPERC.HelpKeyField = ""
        Me.TxtACSTPERC.InActiveBackColor = System.Drawing.Color.White
        Me.TxtACSTPERC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtACSTPERC.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtACSTPERC.Location = New System.Drawing.Point(243, 29)
        Me.TxtACSTPERC.MaxValue = 999999999999999.0R
        Me.TxtACSTPERC.MinValue = 0.0R
        Me.TxtACSTPERC.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Deci
        Me.TxtACSTPERC.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtACSTPERC.Name = "TxtACSTPERC"
        Me.TxtACSTPERC.OpenHelpUp = False
        Me.TxtACSTPERC.PinCode = False
        Me.TxtACSTPERC.Size = New System.Drawing.Size(43, 21)
        Me.TxtACSTPERC.TabIndex = 330
        Me.TxtACSTPERC.TableName = ""
        Me.TxtACSTPERC.Text = "0"
        Me.TxtACSTPERC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblEXCISEP
        '
        Me.LblEXCISEP.AutoSize = True
        Me.LblEXCISEP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEXCISEP.Location = New System.Drawing.Point(16, 32)
        Me.LblEXCISEP.Name = "LblEXCISEP"
        Me.LblEXCISEP.Size = New System.Drawing.Size(70, 15)
        Me.LblEXCISEP.TabIndex = 331
        Me.LblEXCISEP.Text = "Add. VAT @"
        '
        'TxtVATPerc
        '
        Me.TxtVATPerc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtVATPerc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtVATPerc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtVATPerc.AllowHelp = False
        Me.TxtVATPerc.AllowsNegative = False
        Me.TxtVATPerc.AllowsSpaces = True
        Me.TxtVATPerc.AllowType = False
        Me.TxtVATPerc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCaseOnly
        Me.TxtVATPerc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtVATPerc.CharCase = False
        Me.TxtVATPerc.conStr = Nothing
        Me.TxtVATPerc.DecimalsPlaces = CType(2, Short)
        Me.TxtVATPerc.EnableHelpButton = False
        Me.TxtVATPerc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVATPerc.ForeColor = System.Drawing.Color.Black
        Me.TxtVATPerc.HasParentCntrl = True
        Me.TxtVATPerc.HelpFieldName = ""
        Me.TxtVATPerc.HelpImage = Nothing
        Me.TxtVATPerc.HelpKeyField = ""
        Me.TxtVATPerc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtVATPerc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtVATPerc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtVATPerc.Location = New System.Drawing.Point(89, 6)
        Me.TxtVATPerc.MaxValue = 999999999999999.0R
        Me.TxtVATPerc.MinValue = 0.0R
        Me.TxtVATPerc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Deci
        Me.TxtVATPerc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtVATPerc.Name = "TxtVATPerc"
        Me.TxtVATPerc.OpenHelpUp = False
        Me.TxtVATPerc.PinCode = False
        Me.TxtVATPerc.Size = New System.Drawing.Size(43, 21)
        Me.TxtVATPerc.TabIndex = 327
        Me.TxtVATPerc.TableName = ""
        Me.TxtVATPerc.Text = "0"
        Me.TxtVATPerc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblLSTP
        '
        Me.LblLSTP.AutoSize = True
        Me.LblLSTP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLSTP.Location = New System.Drawing.Point(16, 9)
        Me.LblLSTP.Name = "LblLSTP"
        Me.LblLSTP.Size = New System.Drawing.Size(43, 15)
        Me.LblLSTP.TabIndex = 332
        Me.LblLSTP.Text = "VAT @"
        '
        'TxtAVATPERC
        '
        Me.TxtAVATPERC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAVATPERC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAVATPERC.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAVATPERC.AllowHelp = False
        Me.TxtAVATPERC.AllowsNegative = False
        Me.TxtAVATPERC.AllowsSpaces = True
        Me.TxtAVATPERC.AllowType = False
        Me.TxtAVATPERC.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCaseOnly
        Me.TxtAVATPERC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAVATPERC.CharCase = False
        Me.TxtAVATPERC.conStr = Nothing
        Me.TxtAVATPERC.DecimalsPlaces = CType(2, Short)
        Me.TxtAVATPERC.EnableHelpButton = False
        Me.TxtAVATPERC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAVATPERC.ForeColor = System.Drawing.Color.Black
        Me.TxtAVATPERC.HasParentCntrl = True
        Me.TxtAVATPERC.HelpFieldName = ""
        Me.TxtAVATPERC.HelpImage = Nothing
        Me.TxtAVATPERC.HelpKeyField = ""
        Me.TxtAVATPERC.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAVATPERC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAVATPERC.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAVATPERC.Location = New System.Drawing.Point(89, 29)
        Me.TxtAVATPERC.MaxValue = 999999999999999.0R
        Me.TxtAVATPERC.MinValue = 0.0R
        Me.TxtAVATPERC.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Deci
        Me.TxtAVATPERC.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtAVATPERC.Name = "TxtAVATPERC"
        Me.TxtAVATPERC.OpenHelpUp = False
        Me.TxtAVATPERC.PinCode = False
        Me.TxtAVATPERC.Size = New System.Drawing.Size(43, 21)
        Me.TxtAVATPERC.TabIndex = 328
        Me.TxtAVATPERC.TableName = ""
        Me.TxtAVATPERC.Text = "0"
        Me.TxtAVATPERC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCOMM
        '
        Me.TxtCOMM.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCOMM.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCOMM.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCOMM.AllowHelp = False
        Me.TxtCOMM.AllowsNegative = False
        Me.TxtCOMM.AllowsSpaces = True
        Me.TxtCOMM.AllowType = False
        Me.TxtCOMM.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCaseOnly
        Me.TxtCOMM.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCOMM.CharCase = False
        Me.TxtCOMM.conStr = Nothing
        Me.TxtCOMM.DecimalsPlaces = CType(0, Short)
        Me.TxtCOMM.EnableHelpButton = False
        Me.TxtCOMM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCOMM.ForeColor = System.Drawing.Color.Black
        Me.TxtCOMM.HasParentCntrl = True
        Me.TxtCOMM.HelpFieldName = ""
        Me.TxtCOMM.HelpImage = Nothing
        Me.TxtCOMM.HelpKeyField = ""
        Me.TxtCOMM.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCOMM.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCOMM.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCOMM.Location = New System.Drawing.Point(711, 213)
        Me.TxtCOMM.MaxValue = 999999999999999.0R
        Me.TxtCOMM.MinValue = 0.0R
        Me.TxtCOMM.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Deci
        Me.TxtCOMM.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtCOMM.Name = "TxtCOMM"
        Me.TxtCOMM.OpenHelpUp = False
        Me.TxtCOMM.PinCode = False
        Me.TxtCOMM.Size = New System.Drawing.Size(52, 21)
        Me.TxtCOMM.TabIndex = 11
        Me.TxtCOMM.TableName = ""
        Me.TxtCOMM.Text = "0"
        Me.TxtCOMM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCOMM.Visible = False
        '
        'ChkExmpt
        '
        Me.ChkExmpt.AutoSize = True
        Me.ChkExmpt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkExmpt.Location = New System.Drawing.Point(383, 113)
        Me.ChkExmpt.Name = "ChkExmpt"
        Me.ChkExmpt.Size = New System.Drawing.Size(127, 19)
        Me.ChkExmpt.TabIndex = 101
        Me.ChkExmpt.Text = "Is this Exempted ?"
        Me.ChkExmpt.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(92, 114)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(32, 15)
        Me.Label18.TabIndex = 320
        Me.Label18.Text = "Type"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Snow
        Me.Panel3.Controls.Add(Me.RdGd)
        Me.Panel3.Controls.Add(Me.RdServ)
        Me.Panel3.Location = New System.Drawing.Point(183, 109)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(181, 25)
        Me.Panel3.TabIndex = 4
        '
        'RdGd
        '
        Me.RdGd.AutoSize = True
        Me.RdGd.Checked = True
        Me.RdGd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdGd.Location = New System.Drawing.Point(20, 3)
        Me.RdGd.Name = "RdGd"
        Me.RdGd.Size = New System.Drawing.Size(62, 19)
        Me.RdGd.TabIndex = 1
        Me.RdGd.TabStop = True
        Me.RdGd.Text = "Goods"
        Me.RdGd.UseVisualStyleBackColor = True
        '
        'RdServ
        '
        Me.RdServ.AutoSize = True
        Me.RdServ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdServ.Location = New System.Drawing.Point(97, 3)
        Me.RdServ.Name = "RdServ"
        Me.RdServ.Size = New System.Drawing.Size(72, 19)
        Me.RdServ.TabIndex = 2
        Me.RdServ.Text = "Services"
        Me.RdServ.UseVisualStyleBackColor = True
        '
        'LblCd
        '
        Me.LblCd.AutoSize = True
        Me.LblCd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCd.Location = New System.Drawing.Point(92, 143)
        Me.LblCd.Name = "LblCd"
        Me.LblCd.Size = New System.Drawing.Size(66, 15)
        Me.LblCd.TabIndex = 321
        Me.LblCd.Text = "HSN Code"
        '
        'TxtCd
        '
        Me.TxtCd.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCd.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCd.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCd.AllowHelp = False
        Me.TxtCd.AllowsNegative = False
        Me.TxtCd.AllowsSpaces = True
        Me.TxtCd.AllowType = False
        Me.TxtCd.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCaseOnly
        Me.TxtCd.CharCase = True
        Me.TxtCd.conStr = Nothing
        Me.TxtCd.DecimalsPlaces = CType(0, Short)
        Me.TxtCd.EnableHelpButton = False
        Me.TxtCd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCd.ForeColor = System.Drawing.Color.Black
        Me.TxtCd.HasParentCntrl = True
        Me.TxtCd.HelpFieldName = ""
        Me.TxtCd.HelpImage = Nothing
        Me.TxtCd.HelpKeyField = ""
        Me.TxtCd.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCd.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCd.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCd.Location = New System.Drawing.Point(589, 113)
        Me.TxtCd.MaxLength = 50
        Me.TxtCd.MaxValue = 999999999999999.0R
        Me.TxtCd.MinValue = 0.0R
        Me.TxtCd.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alfa_Num
        Me.TxtCd.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtCd.Name = "TxtCd"
        Me.TxtCd.OpenHelpUp = False
        Me.TxtCd.PinCode = False
        Me.TxtCd.Size = New System.Drawing.Size(100, 21)
        Me.TxtCd.TabIndex = 6
        Me.TxtCd.TableName = ""
        Me.TxtCd.Visible = False
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(93, 199)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(58, 15)
        Me.Label64.TabIndex = 296
        Me.Label64.Text = "Tax Effect"
        '
        'CboTAXES1
        '
        Me.CboTAXES1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTAXES1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTAXES1.FormattingEnabled = True
        Me.CboTAXES1.Items.AddRange(New Object() {"Internal", "External"})
        Me.CboTAXES1.Location = New System.Drawing.Point(183, 196)
        Me.CboTAXES1.Name = "CboTAXES1"
        Me.CboTAXES1.Size = New System.Drawing.Size(108, 23)
        Me.CboTAXES1.TabIndex = 10
        '
        'CboBTYPE1
        '
        Me.CboBTYPE1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboBTYPE1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBTYPE1.FormattingEnabled = True
        Me.CboBTYPE1.Items.AddRange(New Object() {"Non Taxable", "Local Tax", "Central Tax", "Resale", "Service Tax", "VAT & Service Tax", "CST & Service Tax"})
        Me.CboBTYPE1.Location = New System.Drawing.Point(183, 167)
        Me.CboBTYPE1.Name = "CboBTYPE1"
        Me.CboBTYPE1.Size = New System.Drawing.Size(108, 23)
        Me.CboBTYPE1.TabIndex = 9
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(93, 172)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(84, 15)
        Me.Label49.TabIndex = 295
        Me.Label49.Text = "Tax Applicable"
        '
        'LblNewMod
        '
        Me.LblNewMod.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblNewMod.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNewMod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblNewMod.Location = New System.Drawing.Point(705, 30)
        Me.LblNewMod.Name = "LblNewMod"
        Me.LblNewMod.Size = New System.Drawing.Size(69, 52)
        Me.LblNewMod.TabIndex = 279
        Me.LblNewMod.Text = "NEW ENTRY"
        Me.LblNewMod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(92, 86)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 15)
        Me.Label9.TabIndex = 113
        Me.Label9.Text = "Remark"
        '
        'TxtRemark
        '
        Me.TxtRemark.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRemark.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRemark.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRemark.AllowHelp = False
        Me.TxtRemark.AllowsNegative = False
        Me.TxtRemark.AllowsSpaces = True
        Me.TxtRemark.AllowType = False
        Me.TxtRemark.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCaseOnly
        Me.TxtRemark.CharCase = True
        Me.TxtRemark.conStr = Nothing
        Me.TxtRemark.DecimalsPlaces = CType(0, Short)
        Me.TxtRemark.EnableHelpButton = False
        Me.TxtRemark.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRemark.ForeColor = System.Drawing.Color.Black
        Me.TxtRemark.HasParentCntrl = True
        Me.TxtRemark.HelpFieldName = ""
        Me.TxtRemark.HelpImage = Nothing
        Me.TxtRemark.HelpKeyField = ""
        Me.TxtRemark.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRemark.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRemark.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRemark.Location = New System.Drawing.Point(183, 83)
        Me.TxtRemark.MaxValue = 999999999999999.0R
        Me.TxtRemark.MinValue = 0.0R
        Me.TxtRemark.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alfa_Num
        Me.TxtRemark.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtRemark.Name = "TxtRemark"
        Me.TxtRemark.OpenHelpUp = False
        Me.TxtRemark.PinCode = False
        Me.TxtRemark.Size = New System.Drawing.Size(505, 21)
        Me.TxtRemark.TabIndex = 3
        Me.TxtRemark.TableName = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(92, 60)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 15)
        Me.Label8.TabIndex = 111
        Me.Label8.Text = "Detail"
        '
        'TxtDetail
        '
        Me.TxtDetail.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDetail.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDetail.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDetail.AllowHelp = False
        Me.TxtDetail.AllowsNegative = False
        Me.TxtDetail.AllowsSpaces = True
        Me.TxtDetail.AllowType = False
        Me.TxtDetail.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCaseOnly
        Me.TxtDetail.CharCase = True
        Me.TxtDetail.conStr = Nothing
        Me.TxtDetail.DecimalsPlaces = CType(0, Short)
        Me.TxtDetail.EnableHelpButton = False
        Me.TxtDetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDetail.ForeColor = System.Drawing.Color.Black
        Me.TxtDetail.HasParentCntrl = True
        Me.TxtDetail.HelpFieldName = ""
        Me.TxtDetail.HelpImage = Nothing
        Me.TxtDetail.HelpKeyField = ""
        Me.TxtDetail.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDetail.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDetail.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDetail.Location = New System.Drawing.Point(183, 57)
        Me.TxtDetail.MaxValue = 999999999999999.0R
        Me.TxtDetail.MinValue = 0.0R
        Me.TxtDetail.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alfa_Num
        Me.TxtDetail.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtDetail.Name = "TxtDetail"
        Me.TxtDetail.OpenHelpUp = False
        Me.TxtDetail.PinCode = False
        Me.TxtDetail.Size = New System.Drawing.Size(505, 21)
        Me.TxtDetail.TabIndex = 2
        Me.TxtDetail.TableName = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(763, 214)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(18, 15)
        Me.Label7.TabIndex = 109
        Me.Label7.Text = "%"
        Me.Label7.Visible = False
        '
        'lblUType
        '
        Me.lblUType.AutoSize = True
        Me.lblUType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUType.Location = New System.Drawing.Point(93, 268)
        Me.lblUType.Name = "lblUType"
        Me.lblUType.Size = New System.Drawing.Size(57, 15)
        Me.lblUType.TabIndex = 108
        Me.lblUType.Text = "Unit Type"
        '
        'lblGType
        '
        Me.lblGType.AutoSize = True
        Me.lblGType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGType.Location = New System.Drawing.Point(93, 236)
        Me.lblGType.Name = "lblGType"
        Me.lblGType.Size = New System.Drawing.Size(72, 15)
        Me.lblGType.TabIndex = 107
        Me.lblGType.Text = "Goods Type"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(701, 180)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 30)
        Me.Label2.TabIndex = 99
        Me.Label2.Text = "Commission" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Rate"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(783, 22)
        Me.LblTitle.TabIndex = 97
        Me.LblTitle.Text = "COMMON GOODS ENTRY"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Btnsave
        '
        Me.Btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btnsave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Btnsave.FlatAppearance.BorderSize = 2
        Me.Btnsave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnsave.ForeColor = System.Drawing.Color.Maroon
        Me.Btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btnsave.ImageKey = "(none)"
        Me.Btnsave.Location = New System.Drawing.Point(711, 252)
        Me.Btnsave.Margin = New System.Windows.Forms.Padding(0)
        Me.Btnsave.Name = "Btnsave"
        Me.Btnsave.Size = New System.Drawing.Size(52, 39)
        Me.Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.OK
        Me.Btnsave.TabIndex = 25
        Me.Btnsave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.Btnsave.UseVisualStyleBackColor = False
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBack.FlatAppearance.BorderSize = 2
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBack.ImageKey = "(none)"
        Me.BtnBack.Location = New System.Drawing.Point(17, 252)
        Me.BtnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(52, 39)
        Me.BtnBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.OK
        Me.BtnBack.TabIndex = 30
        Me.BtnBack.Text = "&Back" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esc."
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'LblOPBAL
        '
        Me.LblOPBAL.AutoSize = True
        Me.LblOPBAL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOPBAL.Location = New System.Drawing.Point(92, 34)
        Me.LblOPBAL.Name = "LblOPBAL"
        Me.LblOPBAL.Size = New System.Drawing.Size(41, 15)
        Me.LblOPBAL.TabIndex = 4
        Me.LblOPBAL.Text = "Name"
        '
        'TxtName
        '
        Me.TxtName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtName.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtName.AllowHelp = False
        Me.TxtName.AllowsNegative = False
        Me.TxtName.AllowsSpaces = True
        Me.TxtName.AllowType = False
        Me.TxtName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCaseOnly
        Me.TxtName.CharCase = True
        Me.TxtName.conStr = Nothing
        Me.TxtName.DecimalsPlaces = CType(0, Short)
        Me.TxtName.EnableHelpButton = False
        Me.TxtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtName.ForeColor = System.Drawing.Color.Black
        Me.TxtName.HasParentCntrl = True
        Me.TxtName.HelpFieldName = ""
        Me.TxtName.HelpImage = Nothing
        Me.TxtName.HelpKeyField = ""
        Me.TxtName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtName.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtName.Location = New System.Drawing.Point(183, 31)
        Me.TxtName.MaxValue = 999999999999999.0R
        Me.TxtName.MinValue = 0.0R
        Me.TxtName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alfa_Num
        Me.TxtName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtName.Name = "TxtName"
        Me.TxtName.OpenHelpUp = False
        Me.TxtName.PinCode = False
        Me.TxtName.Size = New System.Drawing.Size(505, 21)
        Me.TxtName.TabIndex = 1
        Me.TxtName.TableName = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(546, 116)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 15)
        Me.Label3.TabIndex = 106
        Me.Label3.Text = "Code"
        Me.Label3.Visible = False
        '
        'TxtGCODE
        '
        Me.TxtGCODE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGCODE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGCODE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGCODE.AllowHelp = False
        Me.TxtGCODE.AllowsNegative = False
        Me.TxtGCODE.AllowsSpaces = True
        Me.TxtGCODE.AllowType = False
        Me.TxtGCODE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCaseOnly
        Me.TxtGCODE.CharCase = True
        Me.TxtGCODE.conStr = Nothing
        Me.TxtGCODE.DecimalsPlaces = CType(0, Short)
        Me.TxtGCODE.EnableHelpButton = False
        Me.TxtGCODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGCODE.ForeColor = System.Drawing.Color.Black
        Me.TxtGCODE.HasParentCntrl = True
        Me.TxtGCODE.HelpFieldName = ""
        Me.TxtGCODE.HelpImage = Nothing
        Me.TxtGCODE.HelpKeyField = ""
        Me.TxtGCODE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGCODE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGCODE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGCODE.Location = New System.Drawing.Point(184, 140)
        Me.TxtGCODE.MaxValue = 999999999999999.0R
        Me.TxtGCODE.MinValue = 0.0R
        Me.TxtGCODE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alfa_Num
        Me.TxtGCODE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtGCODE.Name = "TxtGCODE"
        Me.TxtGCODE.OpenHelpUp = False
        Me.TxtGCODE.PinCode = False
        Me.TxtGCODE.Size = New System.Drawing.Size(123, 21)
        Me.TxtGCODE.TabIndex = 5
        Me.TxtGCODE.TableName = ""
        '
        'pnlUType
        '
        Me.pnlUType.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlUType.Controls.Add(Me.rdOthr)
        Me.pnlUType.Controls.Add(Me.rdNos)
        Me.pnlUType.Controls.Add(Me.RdMeters)
        Me.pnlUType.Controls.Add(Me.RdKgs)
        Me.pnlUType.Location = New System.Drawing.Point(183, 262)
        Me.pnlUType.Name = "pnlUType"
        Me.pnlUType.Size = New System.Drawing.Size(505, 27)
        Me.pnlUType.TabIndex = 16
        '
        'rdOthr
        '
        Me.rdOthr.AutoSize = True
        Me.rdOthr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdOthr.Location = New System.Drawing.Point(343, 4)
        Me.rdOthr.Name = "rdOthr"
        Me.rdOthr.Size = New System.Drawing.Size(55, 19)
        Me.rdOthr.TabIndex = 4
        Me.rdOthr.Text = "Other"
        Me.rdOthr.UseVisualStyleBackColor = True
        '
        'rdNos
        '
        Me.rdNos.AutoSize = True
        Me.rdNos.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdNos.Location = New System.Drawing.Point(243, 3)
        Me.rdNos.Name = "rdNos"
        Me.rdNos.Size = New System.Drawing.Size(42, 19)
        Me.rdNos.TabIndex = 3
        Me.rdNos.Text = "Qty"
        Me.rdNos.UseVisualStyleBackColor = True
        '
        'RdMeters
        '
        Me.RdMeters.AutoSize = True
        Me.RdMeters.Checked = True
        Me.RdMeters.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdMeters.Location = New System.Drawing.Point(18, 3)
        Me.RdMeters.Name = "RdMeters"
        Me.RdMeters.Size = New System.Drawing.Size(62, 19)
        Me.RdMeters.TabIndex = 1
        Me.RdMeters.TabStop = True
        Me.RdMeters.Text = "Meters"
        Me.RdMeters.UseVisualStyleBackColor = True
        '
        'RdKgs
        '
        Me.RdKgs.AutoSize = True
        Me.RdKgs.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdKgs.Location = New System.Drawing.Point(122, 3)
        Me.RdKgs.Name = "RdKgs"
        Me.RdKgs.Size = New System.Drawing.Size(47, 19)
        Me.RdKgs.TabIndex = 2
        Me.RdKgs.Text = "Kgs"
        Me.RdKgs.UseVisualStyleBackColor = True
        '
        'pnlGType
        '
        Me.pnlGType.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlGType.Controls.Add(Me.rdWorkInPrc)
        Me.pnlGType.Controls.Add(Me.RdTradItem)
        Me.pnlGType.Controls.Add(Me.RdFinProd)
        Me.pnlGType.Controls.Add(Me.RdRawMat)
        Me.pnlGType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlGType.Location = New System.Drawing.Point(184, 230)
        Me.pnlGType.Name = "pnlGType"
        Me.pnlGType.Size = New System.Drawing.Size(504, 27)
        Me.pnlGType.TabIndex = 15
        '
        'rdWorkInPrc
        '
        Me.rdWorkInPrc.AutoSize = True
        Me.rdWorkInPrc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdWorkInPrc.Location = New System.Drawing.Point(342, 4)
        Me.rdWorkInPrc.Name = "rdWorkInPrc"
        Me.rdWorkInPrc.Size = New System.Drawing.Size(115, 19)
        Me.rdWorkInPrc.TabIndex = 4
        Me.rdWorkInPrc.TabStop = True
        Me.rdWorkInPrc.Text = "Work in Process"
        Me.rdWorkInPrc.UseVisualStyleBackColor = True
        '
        'RdTradItem
        '
        Me.RdTradItem.AutoSize = True
        Me.RdTradItem.Checked = True
        Me.RdTradItem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdTradItem.Location = New System.Drawing.Point(242, 4)
        Me.RdTradItem.Name = "RdTradItem"
        Me.RdTradItem.Size = New System.Drawing.Size(94, 19)
        Me.RdTradItem.TabIndex = 3
        Me.RdTradItem.TabStop = True
        Me.RdTradItem.Text = "Trading Item"
        Me.RdTradItem.UseVisualStyleBackColor = True
        '
        'RdFinProd
        '
        Me.RdFinProd.AutoSize = True
        Me.RdFinProd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdFinProd.Location = New System.Drawing.Point(121, 4)
        Me.RdFinProd.Name = "RdFinProd"
        Me.RdFinProd.Size = New System.Drawing.Size(118, 19)
        Me.RdFinProd.TabIndex = 2
        Me.RdFinProd.Text = "Finished Product"
        Me.RdFinProd.UseVisualStyleBackColor = True
        '
        'RdRawMat
        '
        Me.RdRawMat.AutoSize = True
        Me.RdRawMat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdRawMat.Location = New System.Drawing.Point(17, 4)
        Me.RdRawMat.Name = "RdRawMat"
        Me.RdRawMat.Size = New System.Drawing.Size(96, 19)
        Me.RdRawMat.TabIndex = 1
        Me.RdRawMat.Text = "Raw Material"
        Me.RdRawMat.UseVisualStyleBackColor = True
        '
        'pnlRateAppl
        '
        Me.pnlRateAppl.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlRateAppl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlRateAppl.Controls.Add(Me.Label10)
        Me.pnlRateAppl.Controls.Add(Me.Label16)
        Me.pnlRateAppl.Controls.Add(Me.Label17)
        Me.pnlRateAppl.Controls.Add(Me.TxtRate3)
        Me.pnlRateAppl.Controls.Add(Me.Label14)
        Me.pnlRateAppl.Controls.Add(Me.Label15)
        Me.pnlRateAppl.Controls.Add(Me.TxtRate2)
        Me.pnlRateAppl.Controls.Add(Me.Label12)
        Me.pnlRateAppl.Controls.Add(Me.Label13)
        Me.pnlRateAppl.Controls.Add(Me.TxtRate1)
        Me.pnlRateAppl.Location = New System.Drawing.Point(173, 331)
        Me.pnlRateAppl.Name = "pnlRateAppl"
        Me.pnlRateAppl.Size = New System.Drawing.Size(392, 52)
        Me.pnlRateAppl.TabIndex = 12
        Me.pnlRateAppl.Visible = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(390, 17)
        Me.Label10.TabIndex = 328
        Me.Label10.Text = "Tax Rate Applicable"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label10.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(367, 27)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(18, 15)
        Me.Label16.TabIndex = 327
        Me.Label16.Text = "%"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(263, 27)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(34, 15)
        Me.Label17.TabIndex = 326
        Me.Label17.Text = "IGST"
        '
        'TxtRate3
        '
        Me.TxtRate3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRate3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRate3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRate3.AllowHelp = False
        Me.TxtRate3.AllowsNegative = False
        Me.TxtRate3.AllowsSpaces = True
        Me.TxtRate3.AllowType = False
        Me.TxtRate3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCaseOnly
        Me.TxtRate3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRate3.CharCase = False
        Me.TxtRate3.conStr = Nothing
        Me.TxtRate3.DecimalsPlaces = CType(2, Short)
        Me.TxtRate3.EnableHelpButton = False
        Me.TxtRate3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRate3.ForeColor = System.Drawing.Color.Black
        Me.TxtRate3.HasParentCntrl = True
        Me.TxtRate3.HelpFieldName = ""
        Me.TxtRate3.HelpImage = Nothing
        Me.TxtRate3.HelpKeyField = ""
        Me.TxtRate3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRate3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRate3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRate3.Location = New System.Drawing.Point(298, 24)
        Me.TxtRate3.MaxValue = 999999999999999.0R
        Me.TxtRate3.MinValue = 0.0R
        Me.TxtRate3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Deci
        Me.TxtRate3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtRate3.Name = "TxtRate3"
        Me.TxtRate3.OpenHelpUp = False
        Me.TxtRate3.PinCode = False
        Me.TxtRate3.Size = New System.Drawing.Size(68, 21)
        Me.TxtRate3.TabIndex = 319
        Me.TxtRate3.TableName = ""
        Me.TxtRate3.Text = "0"
        Me.TxtRate3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(244, 27)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(18, 15)
        Me.Label14.TabIndex = 325
        Me.Label14.Text = "%"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(134, 27)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 15)
        Me.Label15.TabIndex = 324
        Me.Label15.Text = "CGST"
        '
        'TxtRate2
        '
        Me.TxtRate2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRate2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRate2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRate2.AllowHelp = False
        Me.TxtRate2.AllowsNegative = False
        Me.TxtRate2.AllowsSpaces = True
        Me.TxtRate2.AllowType = False
        Me.TxtRate2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCaseOnly
        Me.TxtRate2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRate2.CharCase = False
        Me.TxtRate2.conStr = Nothing
        Me.TxtRate2.DecimalsPlaces = CType(2, Short)
        Me.TxtRate2.EnableHelpButton = False
        Me.TxtRate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRate2.ForeColor = System.Drawing.Color.Black
        Me.TxtRate2.HasParentCntrl = True
        Me.TxtRate2.HelpFieldName = ""
        Me.TxtRate2.HelpImage = Nothing
        Me.TxtRate2.HelpKeyField = ""
        Me.TxtRate2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRate2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRate2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRate2.Location = New System.Drawing.Point(175, 24)
        Me.TxtRate2.MaxValue = 999999999999999.0R
        Me.TxtRate2.MinValue = 0.0R
        Me.TxtRate2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Deci
        Me.TxtRate2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtRate2.Name = "TxtRate2"
        Me.TxtRate2.OpenHelpUp = False
        Me.TxtRate2.PinCode = False
        Me.TxtRate2.Size = New System.Drawing.Size(68, 21)
        Me.TxtRate2.TabIndex = 318
        Me.TxtRate2.TableName = ""
        Me.TxtRate2.Text = "0"
        Me.TxtRate2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(115, 27)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(18, 15)
        Me.Label12.TabIndex = 323
        Me.Label12.Text = "%"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 27)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(39, 15)
        Me.Label13.TabIndex = 322
        Me.Label13.Text = "SGST"
        '
        'TxtRate1
        '
        Me.TxtRate1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRate1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRate1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRate1.AllowHelp = False
        Me.TxtRate1.AllowsNegative = False
        Me.TxtRate1.AllowsSpaces = True
        Me.TxtRate1.AllowType = False
        Me.TxtRate1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCaseOnly
        Me.TxtRate1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRate1.CharCase = False
        Me.TxtRate1.conStr = Nothing
        Me.TxtRate1.DecimalsPlaces = CType(2, Short)
        Me.TxtRate1.EnableHelpButton = False
        Me.TxtRate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRate1.ForeColor = System.Drawing.Color.Black
        Me.TxtRate1.HasParentCntrl = True
        Me.TxtRate1.HelpFieldName = ""
        Me.TxtRate1.HelpImage = Nothing
        Me.TxtRate1.HelpKeyField = ""
        Me.TxtRate1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRate1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRate1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRate1.Location = New System.Drawing.Point(46, 24)
        Me.TxtRate1.MaxValue = 999999999999999.0R
        Me.TxtRate1.MinValue = 0.0R
        Me.TxtRate1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Deci
        Me.TxtRate1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtRate1.Name = "TxtRate1"
        Me.TxtRate1.OpenHelpUp = False
        Me.TxtRate1.PinCode = False
        Me.TxtRate1.Size = New System.Drawing.Size(68, 21)
        Me.TxtRate1.TabIndex = 317
        Me.TxtRate1.TableName = ""
        Me.TxtRate1.Text = "0"
        Me.TxtRate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PnlGrid
        '
        Me.PnlGrid.BtnPrnt = Me.BtnPrnt
        Me.PnlGrid.BtnQry = Me.BtnQry
        Me.PnlGrid.Controls.Add(Me.TxtSearch)
        Me.PnlGrid.Controls.Add(Me.DGrdLst)
        Me.PnlGrid.Controls.Add(Me.Label1)
        Me.PnlGrid.Controls.Add(Me.BtnNew)
        Me.PnlGrid.Controls.Add(Me.BtnMod)
        Me.PnlGrid.Controls.Add(Me.BtnRem)
        Me.PnlGrid.Controls.Add(Me.BtnQry)
        Me.PnlGrid.Controls.Add(Me.BtnPrnt)
        Me.PnlGrid.Controls.Add(Me.BtnExit)
        Me.PnlGrid.DbFieldNames = Nothing
        Me.PnlGrid.DbPassword = ""
        Me.PnlGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\ACCDATA.Mdb"
        Me.PnlGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MSAcc_Mdb
        Me.PnlGrid.DbTableName = "GOODS"
        Me.PnlGrid.DesignChngOn = False
        Me.PnlGrid.DGrdLst = Me.DGrdLst
        Me.PnlGrid.Location = New System.Drawing.Point(7, 32)
        Me.PnlGrid.Name = "PnlGrid"
        Me.PnlGrid.SetDbFldToQry = False
        Me.PnlGrid.Size = New System.Drawing.Size(787, 485)
        Me.PnlGrid.TabIndex = 1
        Me.PnlGrid.TxtSearch = Me.TxtSearch
        '
        'BtnPrnt
        '
        Me.BtnPrnt.Location = New System.Drawing.Point(671, 441)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(56, 40)
        Me.BtnPrnt.TabIndex = 7
        Me.BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        '
        'BtnQry
        '
        Me.BtnQry.Location = New System.Drawing.Point(613, 441)
        Me.BtnQry.Name = "BtnQry"
        Me.BtnQry.Size = New System.Drawing.Size(56, 40)
        Me.BtnQry.TabIndex = 6
        Me.BtnQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(5, 458)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(100, 20)
        Me.TxtSearch.TabIndex = 2
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgNAME, Me.DgGCODE, Me.DgREMARK, Me.DgGTYPESTR, Me.DgUTYPESTR, Me.DgDETAIL, Me.DgSRNO, Me.DgUTYPE, Me.DgTYPE, Me.DgMARK, Me.DgCODE, Me.DgHEAD, Me.DgNEXT1, Me.DgLAST, Me.DgSTAX, Me.DgCOMM})
        Me.DGrdLst.Location = New System.Drawing.Point(2, 3)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.RowTemplate.Height = 18
        Me.DGrdLst.Size = New System.Drawing.Size(783, 435)
        Me.DGrdLst.TabIndex = 0
        '
        'DgNAME
        '
        Me.DgNAME.DataPropertyName = "NAME"
        DataGridViewCellStyle100.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgNAME.DefaultCellStyle = DataGridViewCellStyle100
        Me.DgNAME.HeaderText = "Goods Name"
        Me.DgNAME.Name = "DgNAME"
        Me.DgNAME.ReadOnly = True
        Me.DgNAME.Width = 300
        '
        'DgGCODE
        '
        Me.DgGCODE.DataPropertyName = "GCODE"
        DataGridViewCellStyle101.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgGCODE.DefaultCellStyle = DataGridViewCellStyle101
        Me.DgGCODE.HeaderText = "Code"
        Me.DgGCODE.Name = "DgGCODE"
        Me.DgGCODE.ReadOnly = True
        '
        'DgREMARK
        '
        Me.DgREMARK.DataPropertyName = "REMARK"
        DataGridViewCellStyle102.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgREMARK.DefaultCellStyle = DataGridViewCellStyle102
        Me.DgREMARK.HeaderText = "Remark"
        Me.DgREMARK.Name = "DgREMARK"
        Me.DgREMARK.ReadOnly = True
        Me.DgREMARK.Width = 150
        '
        'DgGTYPESTR
        '
        Me.DgGTYPESTR.DataPropertyName = "GTYPESTR"
        Me.DgGTYPESTR.HeaderText = "Type"
        Me.DgGTYPESTR.Name = "DgGTYPESTR"
        Me.DgGTYPESTR.ReadOnly = True
        '
        'DgUTYPESTR
        '
        Me.DgUTYPESTR.DataPropertyName = "UTYPESTR"
        Me.DgUTYPESTR.HeaderText = "Unit Type"
        Me.DgUTYPESTR.Name = "DgUTYPESTR"
        Me.DgUTYPESTR.ReadOnly = True
        '
        'DgDETAIL
        '
        Me.DgDETAIL.DataPropertyName = "DETAIL"
        DataGridViewCellStyle103.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgDETAIL.DefaultCellStyle = DataGridViewCellStyle103
        Me.DgDETAIL.HeaderText = "Detail"
        Me.DgDETAIL.Name = "DgDETAIL"
        Me.DgDETAIL.ReadOnly = True
        '
        'DgSRNO
        '
        Me.DgSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle104.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSRNO.DefaultCellStyle = DataGridViewCellStyle104
        Me.DgSRNO.HeaderText = "SrNo"
        Me.DgSRNO.Name = "DgSRNO"
        Me.DgSRNO.ReadOnly = True
        Me.DgSRNO.Width = 50
        '
        'DgUTYPE
        '
        Me.DgUTYPE.DataPropertyName = "UTYPE"
        DataGridViewCellStyle105.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgUTYPE.DefaultCellStyle = DataGridViewCellStyle105
        Me.DgUTYPE.HeaderText = "Unit Type ID"
        Me.DgUTYPE.Name = "DgUTYPE"
        Me.DgUTYPE.ReadOnly = True
        Me.DgUTYPE.Visible = False
        '
        'DgTYPE
        '
        Me.DgTYPE.DataPropertyName = "TYPE"
        DataGridViewCellStyle106.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgTYPE.DefaultCellStyle = DataGridViewCellStyle106
        Me.DgTYPE.HeaderText = "Type ID"
        Me.DgTYPE.Name = "DgTYPE"
        Me.DgTYPE.ReadOnly = True
        Me.DgTYPE.Visible = False
        '
        'DgMARK
        '
        Me.DgMARK.DataPropertyName = "MARK"
        Me.DgMARK.HeaderText = "MARK"
        Me.DgMARK.Name = "DgMARK"
        Me.DgMARK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgMARK.Visible = False
        Me.DgMARK.Width = 40
        '
        'DgCODE
        '
        Me.DgCODE.DataPropertyName = "CODE"
        DataGridViewCellStyle107.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgCODE.DefaultCellStyle = DataGridViewCellStyle107
        Me.DgCODE.HeaderText = "CODE"
        Me.DgCODE.Name = "DgCODE"
        Me.DgCODE.ReadOnly = True
        Me.DgCODE.Visible = False
        '
        'DgHEAD
        '
        Me.DgHEAD.DataPropertyName = "HEAD"
        DataGridViewCellStyle108.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHEAD.DefaultCellStyle = DataGridViewCellStyle108
        Me.DgHEAD.HeaderText = "HEAD"
        Me.DgHEAD.Name = "DgHEAD"
        Me.DgHEAD.ReadOnly = True
        Me.DgHEAD.Visible = False
        '
        'DgNEXT1
        '
        Me.DgNEXT1.DataPropertyName = "NEXT1"
        DataGridViewCellStyle109.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgNEXT1.DefaultCellStyle = DataGridViewCellStyle109
        Me.DgNEXT1.HeaderText = "NEXT"
        Me.DgNEXT1.Name = "DgNEXT1"
        Me.DgNEXT1.ReadOnly = True
        Me.DgNEXT1.Visible = False
        '
        'DgLAST
        '
        Me.DgLAST.DataPropertyName = "LAST"
        DataGridViewCellStyle110.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgLAST.DefaultCellStyle = DataGridViewCellStyle110
        Me.DgLAST.HeaderText = "LAST"
        Me.DgLAST.Name = "DgLAST"
        Me.DgLAST.ReadOnly = True
        Me.DgLAST.Visible = False
        '
        'DgSTAX
        '
        Me.DgSTAX.DataPropertyName = "STAX"
        DataGridViewCellStyle111.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSTAX.DefaultCellStyle = DataGridViewCellStyle111
        Me.DgSTAX.HeaderText = "STAX"
        Me.DgSTAX.Name = "DgSTAX"
        Me.DgSTAX.ReadOnly = True
        Me.DgSTAX.Visible = False
        '
        'DgCOMM
        '
        Me.DgCOMM.DataPropertyName = "COMM"
        DataGridViewCellStyle112.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCOMM.DefaultCellStyle = DataGridViewCellStyle112
        Me.DgCOMM.HeaderText = "Comm.Rate %"
        Me.DgCOMM.Name = "DgCOMM"
        Me.DgCOMM.ReadOnly = True
        Me.DgCOMM.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 441)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Search"
        '
        'BtnNew
        '
        Me.BtnNew.Location = New System.Drawing.Point(433, 441)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(56, 40)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        '
        'BtnMod
        '
        Me.BtnMod.Location = New System.Drawing.Point(491, 441)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(56, 40)
        Me.BtnMod.TabIndex = 4
        Me.BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        '
        'BtnRem
        '
        Me.BtnRem.Location = New System.Drawing.Point(549, 441)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(62, 40)
        Me.BtnRem.TabIndex = 5
        Me.BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(729, 441)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(56, 40)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E&xit"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(249, 297)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(68, 15)
        Me.Label20.TabIndex = 333
        Me.Label20.Text = "Sales Rate"
        '
        'TxtSaleRate
        '
        Me.TxtSaleRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSaleRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSaleRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSaleRate.AllowHelp = False
        Me.TxtSaleRate.AllowsNegative = False
        Me.TxtSaleRate.AllowsSpaces = True
        Me.TxtSaleRate.AllowType = False
        Me.TxtSaleRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCaseOnly
        Me.TxtSaleRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSaleRate.CharCase = False
        Me.TxtSaleRate.conStr = Nothing
        Me.TxtSaleRate.DecimalsPlaces = CType(2, Short)
        Me.TxtSaleRate.EnableHelpButton = False
        Me.TxtSaleRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSaleRate.ForeColor = System.Drawing.Color.Black
        Me.TxtSaleRate.HasParentCntrl = True
        Me.TxtSaleRate.HelpFieldName = ""
        Me.TxtSaleRate.HelpImage = Nothing
        Me.TxtSaleRate.HelpKeyField = ""
        Me.TxtSaleRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSaleRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSaleRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSaleRate.Location = New System.Drawing.Point(326, 294)
        Me.TxtSaleRate.MaxLength = 10
        Me.TxtSaleRate.MaxValue = 999999999999999.0R
        Me.TxtSaleRate.MinValue = 0.0R
        Me.TxtSaleRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Deci
        Me.TxtSaleRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtSaleRate.Name = "TxtSaleRate"
        Me.TxtSaleRate.OpenHelpUp = False
        Me.TxtSaleRate.PinCode = False
        Me.TxtSaleRate.Size = New System.Drawing.Size(52, 21)
        Me.TxtSaleRate.TabIndex = 18
        Me.TxtSaleRate.TableName = ""
        Me.TxtSaleRate.Text = "0"
        Me.TxtSaleRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(92, 297)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(89, 15)
        Me.Label21.TabIndex = 332
        Me.Label21.Text = "Purchase Rate"
        '
        'TxtPurcRate
        '
        Me.TxtPurcRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPurcRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPurcRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPurcRate.AllowHelp = False
        Me.TxtPurcRate.AllowsNegative = False
        Me.TxtPurcRate.AllowsSpaces = True
        Me.TxtPurcRate.AllowType = False
        Me.TxtPurcRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCaseOnly
        Me.TxtPurcRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPurcRate.CharCase = False
        Me.TxtPurcRate.conStr = Nothing
        Me.TxtPurcRate.DecimalsPlaces = CType(2, Short)
        Me.TxtPurcRate.EnableHelpButton = False
        Me.TxtPurcRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPurcRate.ForeColor = System.Drawing.Color.Black
        Me.TxtPurcRate.HasParentCntrl = True
        Me.TxtPurcRate.HelpFieldName = ""
        Me.TxtPurcRate.HelpImage = Nothing
        Me.TxtPurcRate.HelpKeyField = ""
        Me.TxtPurcRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPurcRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPurcRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPurcRate.Location = New System.Drawing.Point(183, 294)
        Me.TxtPurcRate.MaxLength = 10
        Me.TxtPurcRate.MaxValue = 999999999999999.0R
        Me.TxtPurcRate.MinValue = 0.0R
        Me.TxtPurcRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Deci
        Me.TxtPurcRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtPurcRate.Name = "TxtPurcRate"
        Me.TxtPurcRate.OpenHelpUp = False
        Me.TxtPurcRate.PinCode = False
        Me.TxtPurcRate.Size = New System.Drawing.Size(52, 21)
        Me.TxtPurcRate.TabIndex = 17
        Me.TxtPurcRate.TableName = ""
        Me.TxtPurcRate.Text = "0"
        Me.TxtPurcRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GoodsItems
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PnlEntry)
        Me.Controls.Add(Me.PnlGrid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GoodsItems"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlEntry.ResumeLayout(False)
        Me.PnlEntry.PerformLayout()
        Me.pnlVatCST.ResumeLayout(False)
        Me.pnlVatCST.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pnlUType.ResumeLayout(False)
        Me.pnlUType.PerformLayout()
        Me.pnlGType.ResumeLayout(False)
        Me.pnlGType.PerformLayout()
        Me.pnlRateAppl.ResumeLayout(False)
        Me.pnlRateAppl.PerformLayout()
        Me.PnlGrid.ResumeLayout(False)
        Me.PnlGrid.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DgCODE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCOMM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDETAIL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGCODE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGTYPESTR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHEAD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLAST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgMARK As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNEXT1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgREMARK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSTAX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgUTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgUTYPESTR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LblEXCISEP As System.Windows.Forms.Label
    Friend WithEvents LblLSTP As System.Windows.Forms.Label
    Friend WithEvents TxtACSTPERC As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtAVATPERC As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtCSTPERC As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtPurcRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSaleRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtVATPerc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnlVatCST As System.Windows.Forms.Panel
End Class
End Namespace
