Namespace ValriLio
Partial Class Party
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtnMin = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.pnlEntry = New mySWTOOL.melraRel.MyPnlEntry()
        Me.LblNewMod = New System.Windows.Forms.Label()
        Me.BtnUpdt = New System.Windows.Forms.Button()
        Me.PnlUpdt = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Btnsave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.pnlDetail = New System.Windows.Forms.Panel()
        Me.pnlESPL1 = New System.Windows.Forms.Panel()
        Me.BtnEAdet = New System.Windows.Forms.Button()
        Me.txtGSrno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnEGdet = New System.Windows.Forms.Button()
        Me.txtASrno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblGSrNo = New System.Windows.Forms.Label()
        Me.lblASrNo = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtVSrNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtESrNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblUdynRegNo = New System.Windows.Forms.Label()
        Me.TxtUdymRegNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.pnlRegNosDate = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtCSTNO = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtSTNO = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtExciseNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtServTaxNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DtCSTDT = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.LblCSTDT = New System.Windows.Forms.Label()
        Me.DtSTDT = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.LblSTDT = New System.Windows.Forms.Label()
        Me.DtExcise = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.DtServTax = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LblCSTNO = New System.Windows.Forms.Label()
        Me.LblSTNO = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CboChqTemplete = New System.Windows.Forms.ComboBox()
        Me.PnlTDSEntOpt = New System.Windows.Forms.Panel()
        Me.RdTdsPurcExp = New System.Windows.Forms.RadioButton()
        Me.RdTdsChqPay = New System.Windows.Forms.RadioButton()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtCloseYr1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.BtnDetBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.cboIsClose = New System.Windows.Forms.ComboBox()
        Me.txtCloseYr = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.pnlESPL2 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtDOSPartyID = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtShortNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtPCode = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblPCode = New System.Windows.Forms.Label()
        Me.PnlTDS = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtOTDSAc = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtOSect = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtSSect = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtMonTDS = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtTdsRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ChkOTDS = New System.Windows.Forms.CheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ChkSTDS = New System.Windows.Forms.CheckBox()
        Me.ChkTDS = New System.Windows.Forms.CheckBox()
        Me.LblREMARK = New System.Windows.Forms.Label()
        Me.TxtREMARK = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtREGKEY = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtACTKEY = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblACTKEY = New System.Windows.Forms.Label()
        Me.LblREGKEY = New System.Windows.Forms.Label()
        Me.LblChqTemplete = New System.Windows.Forms.Label()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.BtnShipDet = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtCOMMRT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DtGSTClose = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.lblGSTCloseDt = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblDiscount = New System.Windows.Forms.Label()
        Me.txtDiscount = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.LblDueDay = New System.Windows.Forms.Label()
        Me.TxtDueDay = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TxtCVLimit = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtTAN = New System.Windows.Forms.MaskedTextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.btnCollectEOParty = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btnCollectGParty = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DtDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.LblAGENT = New System.Windows.Forms.Label()
        Me.TxtOPBAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CboBType = New System.Windows.Forms.ComboBox()
        Me.LblOPBAL = New System.Windows.Forms.Label()
        Me.btnCollectParty = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtAgentNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.BtnBankDet = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblKM = New System.Windows.Forms.Label()
        Me.txtKM = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblTransDet = New System.Windows.Forms.Label()
        Me.ChkNtViewSInv = New System.Windows.Forms.CheckBox()
        Me.btnSch = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblNAME = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.btnMoreInfo = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnGroup = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.LblTYPE = New System.Windows.Forms.Label()
        Me.TxtPGroup = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtAccNAME = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtPERSON = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblPERSON = New System.Windows.Forms.Label()
        Me.cboExType = New System.Windows.Forms.ComboBox()
        Me.CboPType = New System.Windows.Forms.ComboBox()
        Me.ChkViewCS = New System.Windows.Forms.CheckBox()
        Me.txtbuildno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGSTIN = New System.Windows.Forms.MaskedTextBox()
        Me.LblCITY = New System.Windows.Forms.Label()
        Me.LblAREA = New System.Windows.Forms.Label()
        Me.TxtCrSch = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.DtGST = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtADD2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblADD1 = New System.Windows.Forms.Label()
        Me.TxtPIN = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblExType = New System.Windows.Forms.Label()
        Me.LblPIN = New System.Windows.Forms.Label()
        Me.cbocity = New System.Windows.Forms.ComboBox()
        Me.TxtAREA = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LblEMAIL = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtEMAIL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CboState = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.cboCountry = New System.Windows.Forms.ComboBox()
        Me.LblCustId = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtDbSch = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.CboGRegType = New System.Windows.Forms.ComboBox()
        Me.btnGSTNValidation = New System.Windows.Forms.Button()
        Me.LblGRegType = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.LblPANO = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtPAN = New System.Windows.Forms.MaskedTextBox()
        Me.TxtTELEX = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtPAGER = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblPAGER = New System.Windows.Forms.Label()
        Me.LblTELEX = New System.Windows.Forms.Label()
        Me.TxtFAX = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblFAX = New System.Windows.Forms.Label()
        Me.TxtPHONE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblPHONE = New System.Windows.Forms.Label()
        Me.txtstdcd = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtADD1 = New System.Windows.Forms.ComboBox()
        Me.CboTransId = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TxtBranch = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtCustID = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.pnlbankDetail = New System.Windows.Forms.Panel()
        Me.LblCHNO = New System.Windows.Forms.Label()
        Me.TxtCHNO = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblLength = New System.Windows.Forms.Label()
        Me.TxtLength = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtIFSC = New System.Windows.Forms.MaskedTextBox()
        Me.lblIFS = New System.Windows.Forms.Label()
        Me.PnlFixAsset = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.cboRat = New System.Windows.Forms.ComboBox()
        Me.cboBloAss = New System.Windows.Forms.ComboBox()
        Me.Label263 = New System.Windows.Forms.Label()
        Me.Label269 = New System.Windows.Forms.Label()
        Me.TxtTranDet = New System.Windows.Forms.ComboBox()
        Me.txtSuppIFSC = New System.Windows.Forms.MaskedTextBox()
        Me.BtnBankBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtBranchNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CboAcType = New System.Windows.Forms.ComboBox()
        Me.TxtBName = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtAcNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Pnlgrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnPrnt = New System.Windows.Forms.Button()
        Me.BtnQry = New System.Windows.Forms.Button()
        Me.PnlButtons = New System.Windows.Forms.Panel()
        Me.btnExcelView = New System.Windows.Forms.Button()
        Me.BtnSetDbCr = New System.Windows.Forms.Button()
        Me.btnCaps1stOnly = New System.Windows.Forms.Button()
        Me.BtnCopy = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ChkAll = New System.Windows.Forms.CheckBox()
        Me.BtnLabel = New System.Windows.Forms.Button()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnMod = New System.Windows.Forms.Button()
        Me.BtnRem = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.lblGSTINVerify = New System.Windows.Forms.Label()
        Me.DgLedger = New System.Windows.Forms.DataGridView()
        Me.PnlCopyAcc = New System.Windows.Forms.Panel()
        Me.PnlCopyBTN = New System.Windows.Forms.Panel()
        Me.TxtASFormat = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.BtnCopyBackM = New System.Windows.Forms.Button()
        Me.BtnShow = New System.Windows.Forms.Button()
        Me.RdCmp = New System.Windows.Forms.RadioButton()
        Me.RdMast = New System.Windows.Forms.RadioButton()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.CboCmpList = New System.Windows.Forms.ComboBox()
        Me.PnlCopyGrid = New System.Windows.Forms.Panel()
        Me.txtCSearch = New System.Windows.Forms.TextBox()
        Me.lblCSearch = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.BtnCopyBack = New System.Windows.Forms.Button()
        Me.BtnCopySel = New System.Windows.Forms.Button()
        Me.DgCopy = New System.Windows.Forms.DataGridView()
        Me.dgCMARK = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnVerifyGSTIN = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnSetGroupCode = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnULed1 = New System.Windows.Forms.Button()
        Me.PnlDBCr = New System.Windows.Forms.Panel()
        Me.BtnDbCrBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnSetDBCrOK = New System.Windows.Forms.Button()
        Me.TxtSetCr = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TxtSetDB = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.btnVerifyGroup = New System.Windows.Forms.Button()
        Me.PnlBankDet = New System.Windows.Forms.Panel()
        Me.PnlBankDetGrd = New System.Windows.Forms.Panel()
        Me.BtnBankNew = New System.Windows.Forms.Button()
        Me.BtnBankMod = New System.Windows.Forms.Button()
        Me.BtnBankRem = New System.Windows.Forms.Button()
        Me.DgBankAcc = New System.Windows.Forms.DataGridView()
        Me.DgBSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgBBanknm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBAcNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGBIFSC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBAcType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBBranch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBBSRCd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBMICR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlBankDetEnt = New System.Windows.Forms.Panel()
        Me.BtnBankSave = New System.Windows.Forms.Button()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.TxtMicrCd = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TxtBSRCd = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.btnUGST21 = New System.Windows.Forms.Button()
        Me.btnUAcc21 = New System.Windows.Forms.Button()
        Me.btnUAcc22 = New System.Windows.Forms.Button()
        Me.btnUGST22 = New System.Windows.Forms.Button()
        Me.pnlActButn = New System.Windows.Forms.Panel()
        Me.btnUAcc24 = New System.Windows.Forms.Button()
        Me.btnUGST24 = New System.Windows.Forms.Button()
        Me.btnUAcc23 = New System.Windows.Forms.Button()
        Me.btnUGST23 = New System.Windows.Forms.Button()
        Me.lblCnt = New System.Windows.Forms.Label()
        Me.btnAllQClr = New System.Windows.Forms.Button()
        Me.btnEQ = New System.Windows.Forms.Button()
        Me.btnGQ = New System.Windows.Forms.Button()
        Me.btnAQ = New System.Windows.Forms.Button()
        Me.btnActPnl = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlShipDet = New System.Windows.Forms.Panel()
        Me.TxtSGSTIN = New System.Windows.Forms.MaskedTextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.CboSState = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.BtnShipBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TxtSADD1 = New System.Windows.Forms.ComboBox()
        Me.TxtSAREA = New System.Windows.Forms.ComboBox()
        Me.cboScity = New System.Windows.Forms.ComboBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TxtSPIN = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtSbuildno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtSADD2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.PnlEGDet = New System.Windows.Forms.Panel()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.TxtEGRenewFrom = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnEGDetBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.CboEGIType = New System.Windows.Forms.ComboBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.DtEGIdate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtEGLanCount = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.TxtEGIYear = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.PnlEADet = New System.Windows.Forms.Panel()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.TxtEARenewFrom = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnEADetBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.CboEAIType = New System.Windows.Forms.ComboBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.DtEAIdate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtEALanCount = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.TxtEAIYear = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.DgMARK = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCITY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBranch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIFSC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAcno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSTNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSTTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAREA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPHONE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgESrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgASrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDBGROUP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCRGROUP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPAGER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgEMAIL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDBSIDE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCRSIDE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTRANSDET = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgVSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDosPartyID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIsClose = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgUDYMREGNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlEntry.SuspendLayout()
        Me.PnlUpdt.SuspendLayout()
        Me.pnlDetail.SuspendLayout()
        Me.pnlESPL1.SuspendLayout()
        Me.pnlRegNosDate.SuspendLayout()
        Me.PnlTDSEntOpt.SuspendLayout()
        Me.pnlESPL2.SuspendLayout()
        Me.PnlTDS.SuspendLayout()
        Me.PnlMain.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlbankDetail.SuspendLayout()
        Me.PnlFixAsset.SuspendLayout()
        Me.Pnlgrid.SuspendLayout()
        Me.PnlButtons.SuspendLayout()
        CType(Me.DgLedger, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlCopyAcc.SuspendLayout()
        Me.PnlCopyBTN.SuspendLayout()
        Me.PnlCopyGrid.SuspendLayout()
        CType(Me.DgCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDBCr.SuspendLayout()
        Me.PnlBankDet.SuspendLayout()
        Me.PnlBankDetGrd.SuspendLayout()
        CType(Me.DgBankAcc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlBankDetEnt.SuspendLayout()
        Me.pnlActButn.SuspendLayout()
        Me.PnlShipDet.SuspendLayout()
        Me.PnlEGDet.SuspendLayout()
        Me.PnlEADet.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(800, 30)
        Me.Label4.TabIndex = 93
        Me.Label4.Text = "LEDGER ACCOUNT MASTER"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnMin
        '
        Me.BtnMin.BackColor = System.Drawing.Color.White
        Me.BtnMin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnMin.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnMin.FlatAppearance.BorderSize = 0
        Me.BtnMin.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnMin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnMin.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMin.ForeColor = System.Drawing.Color.Black
        Me.BtnMin.Location = New System.Drawing.Point(2, 2)
        Me.BtnMin.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnMin.Name = "BtnMin"
        Me.BtnMin.Size = New System.Drawing.Size(26, 26)
        Me.BtnMin.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Simple
        Me.BtnMin.TabIndex = 95
        Me.BtnMin.TabStop = False
        Me.BtnMin.Text = "--"
        Me.BtnMin.UseCompatibleTextRendering = True
        Me.BtnMin.UseVisualStyleBackColor = False
        '
        'btn_exit
        '
        Me.btn_exit.BackColor = System.Drawing.Color.White
        Me.btn_exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_exit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btn_exit.FlatAppearance.BorderSize = 0
        Me.btn_exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_exit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_exit.ForeColor = System.Drawing.Color.Red
        Me.btn_exit.Location = New System.Drawing.Point(769, 2)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Simple
        Me.btn_exit.TabIndex = 94
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'pnlEntry
        '
        Me.pnlEntry.Controls.Add(Me.LblNewMod)
        Me.pnlEntry.Controls.Add(Me.BtnUpdt)
        Me.pnlEntry.Controls.Add(Me.PnlUpdt)
        Me.pnlEntry.Controls.Add(Me.Btnsave)
        Me.pnlEntry.Controls.Add(Me.BtnBack)
        Me.pnlEntry.Controls.Add(Me.pnlDetail)
        Me.pnlEntry.Controls.Add(Me.PnlMain)
        Me.pnlEntry.DataFromGrid = False
        Me.pnlEntry.DbFieldNames = Nothing
        Me.pnlEntry.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\MASTERS.MDB"
        Me.pnlEntry.DbSourceType = CType(2, mySWTOOL.melraRel.DbSrcTy)
        Me.pnlEntry.DbTableName = "party"
        Me.pnlEntry.DesignChngOn = False
        Me.pnlEntry.Location = New System.Drawing.Point(0, 32)
        Me.pnlEntry.Name = "pnlEntry"
        Me.pnlEntry.Size = New System.Drawing.Size(791, 568)
        Me.pnlEntry.TabIndex = 97
        Me.pnlEntry.Visible = False
        '
        'LblNewMod
        '
        Me.LblNewMod.BackColor = System.Drawing.Color.White
        Me.LblNewMod.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNewMod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblNewMod.Location = New System.Drawing.Point(77, 432)
        Me.LblNewMod.Name = "LblNewMod"
        Me.LblNewMod.Size = New System.Drawing.Size(93, 49)
        Me.LblNewMod.TabIndex = 276
        Me.LblNewMod.Text = "NEW"
        Me.LblNewMod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnUpdt
        '
        Me.BtnUpdt.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnUpdt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUpdt.Location = New System.Drawing.Point(670, 429)
        Me.BtnUpdt.Name = "BtnUpdt"
        Me.BtnUpdt.Size = New System.Drawing.Size(50, 52)
        Me.BtnUpdt.TabIndex = 284
        Me.BtnUpdt.Text = "Update Detail"
        Me.BtnUpdt.UseVisualStyleBackColor = False
        '
        'PnlUpdt
        '
        Me.PnlUpdt.Controls.Add(Me.Label23)
        Me.PnlUpdt.Controls.Add(Me.ComboBox2)
        Me.PnlUpdt.Controls.Add(Me.Label25)
        Me.PnlUpdt.Controls.Add(Me.ComboBox1)
        Me.PnlUpdt.Location = New System.Drawing.Point(178, 429)
        Me.PnlUpdt.Name = "PnlUpdt"
        Me.PnlUpdt.Size = New System.Drawing.Size(488, 52)
        Me.PnlUpdt.TabIndex = 48
        Me.PnlUpdt.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(5, 33)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(31, 13)
        Me.Label23.TabIndex = 279
        Me.Label23.Text = "Party"
        '
        'ComboBox2
        '
        Me.ComboBox2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(58, 27)
        Me.ComboBox2.MaxLength = 35
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(423, 23)
        Me.ComboBox2.TabIndex = 278
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(5, 9)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(51, 13)
        Me.Label25.TabIndex = 271
        Me.Label25.Text = "Company"
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(58, 3)
        Me.ComboBox1.MaxLength = 35
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(423, 23)
        Me.ComboBox1.TabIndex = 2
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
        Me.Btnsave.Location = New System.Drawing.Point(722, 429)
        Me.Btnsave.Margin = New System.Windows.Forms.Padding(0)
        Me.Btnsave.Name = "Btnsave"
        Me.Btnsave.Size = New System.Drawing.Size(51, 52)
        Me.Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Simple
        Me.Btnsave.TabIndex = 51
        Me.Btnsave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SAVE"
        Me.Btnsave.UseVisualStyleBackColor = False
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBack.FlatAppearance.BorderSize = 2
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBack.ImageKey = "(none)"
        Me.BtnBack.Location = New System.Drawing.Point(16, 438)
        Me.BtnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(47, 37)
        Me.BtnBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Simple
        Me.BtnBack.TabIndex = 55
        Me.BtnBack.Text = "Esc" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'pnlDetail
        '
        Me.pnlDetail.BackColor = System.Drawing.Color.White
        Me.pnlDetail.Controls.Add(Me.pnlESPL1)
        Me.pnlDetail.Controls.Add(Me.lblUdynRegNo)
        Me.pnlDetail.Controls.Add(Me.TxtUdymRegNo)
        Me.pnlDetail.Controls.Add(Me.pnlRegNosDate)
        Me.pnlDetail.Controls.Add(Me.CboChqTemplete)
        Me.pnlDetail.Controls.Add(Me.PnlTDSEntOpt)
        Me.pnlDetail.Controls.Add(Me.txtCloseYr1)
        Me.pnlDetail.Controls.Add(Me.Label48)
        Me.pnlDetail.Controls.Add(Me.BtnDetBack)
        Me.pnlDetail.Controls.Add(Me.cboIsClose)
        Me.pnlDetail.Controls.Add(Me.txtCloseYr)
        Me.pnlDetail.Controls.Add(Me.Label15)
        Me.pnlDetail.Controls.Add(Me.pnlESPL2)
        Me.pnlDetail.Controls.Add(Me.Label17)
        Me.pnlDetail.Controls.Add(Me.Label36)
        Me.pnlDetail.Controls.Add(Me.txtShortNm)
        Me.pnlDetail.Controls.Add(Me.txtPCode)
        Me.pnlDetail.Controls.Add(Me.lblPCode)
        Me.pnlDetail.Controls.Add(Me.PnlTDS)
        Me.pnlDetail.Controls.Add(Me.ChkTDS)
        Me.pnlDetail.Controls.Add(Me.LblREMARK)
        Me.pnlDetail.Controls.Add(Me.TxtREMARK)
        Me.pnlDetail.Controls.Add(Me.TxtREGKEY)
        Me.pnlDetail.Controls.Add(Me.TxtACTKEY)
        Me.pnlDetail.Controls.Add(Me.LblACTKEY)
        Me.pnlDetail.Controls.Add(Me.LblREGKEY)
        Me.pnlDetail.Controls.Add(Me.LblChqTemplete)
        Me.pnlDetail.Location = New System.Drawing.Point(10, 10)
        Me.pnlDetail.Name = "pnlDetail"
        Me.pnlDetail.Size = New System.Drawing.Size(771, 414)
        Me.pnlDetail.TabIndex = 100
        Me.pnlDetail.Visible = False
        '
        'pnlESPL1
        '
        Me.pnlESPL1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlESPL1.Controls.Add(Me.BtnEAdet)
        Me.pnlESPL1.Controls.Add(Me.txtGSrno)
        Me.pnlESPL1.Controls.Add(Me.BtnEGdet)
        Me.pnlESPL1.Controls.Add(Me.txtASrno)
        Me.pnlESPL1.Controls.Add(Me.lblGSrNo)
        Me.pnlESPL1.Controls.Add(Me.lblASrNo)
        Me.pnlESPL1.Controls.Add(Me.Label26)
        Me.pnlESPL1.Controls.Add(Me.Label19)
        Me.pnlESPL1.Controls.Add(Me.txtVSrNo)
        Me.pnlESPL1.Controls.Add(Me.txtESrNo)
        Me.pnlESPL1.Location = New System.Drawing.Point(559, 7)
        Me.pnlESPL1.Name = "pnlESPL1"
        Me.pnlESPL1.Size = New System.Drawing.Size(201, 104)
        Me.pnlESPL1.TabIndex = 150
        '
        'BtnEAdet
        '
        Me.BtnEAdet.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnEAdet.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEAdet.Location = New System.Drawing.Point(171, 54)
        Me.BtnEAdet.Name = "BtnEAdet"
        Me.BtnEAdet.Size = New System.Drawing.Size(22, 20)
        Me.BtnEAdet.TabIndex = 1012
        Me.BtnEAdet.TabStop = False
        Me.BtnEAdet.Text = "D"
        Me.BtnEAdet.UseCompatibleTextRendering = True
        Me.BtnEAdet.UseVisualStyleBackColor = False
        '
        'txtGSrno
        '
        Me.txtGSrno.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGSrno.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGSrno.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGSrno.AllowHelp = False
        Me.txtGSrno.AllowsNegative = False
        Me.txtGSrno.AllowsSpaces = True
        Me.txtGSrno.AllowType = False
        Me.txtGSrno.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtGSrno.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGSrno.CharCase = False
        Me.txtGSrno.conStr = Nothing
        Me.txtGSrno.DecimalsPlaces = CType(0, Short)
        Me.txtGSrno.EnableHelpButton = False
        Me.txtGSrno.ForeColor = System.Drawing.Color.Black
        Me.txtGSrno.HasParentCntrl = True
        Me.txtGSrno.HelpFieldName = ""
        Me.txtGSrno.HelpImage = Nothing
        Me.txtGSrno.HelpKeyField = ""
        Me.txtGSrno.InActiveBackColor = System.Drawing.Color.White
        Me.txtGSrno.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGSrno.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGSrno.Location = New System.Drawing.Point(63, 78)
        Me.txtGSrno.MaxLength = 15
        Me.txtGSrno.MaxValue = 999999999999999.0R
        Me.txtGSrno.MinValue = 0.0R
        Me.txtGSrno.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Chr
        Me.txtGSrno.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneNo
        Me.txtGSrno.Name = "txtGSrno"
        Me.txtGSrno.OpenHelpUp = False
        Me.txtGSrno.PinCode = False
        Me.txtGSrno.Size = New System.Drawing.Size(106, 20)
        Me.txtGSrno.TabIndex = 288
        Me.txtGSrno.TableName = ""
        '
        'BtnEGdet
        '
        Me.BtnEGdet.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnEGdet.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEGdet.Location = New System.Drawing.Point(171, 78)
        Me.BtnEGdet.Name = "BtnEGdet"
        Me.BtnEGdet.Size = New System.Drawing.Size(22, 20)
        Me.BtnEGdet.TabIndex = 1013
        Me.BtnEGdet.TabStop = False
        Me.BtnEGdet.Text = "D"
        Me.BtnEGdet.UseCompatibleTextRendering = True
        Me.BtnEGdet.UseVisualStyleBackColor = False
        '
        'txtASrno
        '
        Me.txtASrno.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtASrno.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtASrno.ActiveForeColor = System.Drawing.Color.Black
        Me.txtASrno.AllowHelp = False
        Me.txtASrno.AllowsNegative = False
        Me.txtASrno.AllowsSpaces = False
        Me.txtASrno.AllowType = False
        Me.txtASrno.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LeavUnchanged
        Me.txtASrno.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtASrno.CharCase = False
        Me.txtASrno.conStr = Nothing
        Me.txtASrno.DecimalsPlaces = CType(0, Short)
        Me.txtASrno.EnableHelpButton = False
        Me.txtASrno.ForeColor = System.Drawing.Color.Black
        Me.txtASrno.HasParentCntrl = True
        Me.txtASrno.HelpFieldName = ""
        Me.txtASrno.HelpImage = Nothing
        Me.txtASrno.HelpKeyField = ""
        Me.txtASrno.InActiveBackColor = System.Drawing.Color.White
        Me.txtASrno.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtASrno.InActiveForeColor = System.Drawing.Color.Black
        Me.txtASrno.Location = New System.Drawing.Point(63, 54)
        Me.txtASrno.MaxLength = 15
        Me.txtASrno.MaxValue = 999999999999999.0R
        Me.txtASrno.MinValue = 0.0R
        Me.txtASrno.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Chr
        Me.txtASrno.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneNo
        Me.txtASrno.Name = "txtASrno"
        Me.txtASrno.OpenHelpUp = False
        Me.txtASrno.PinCode = False
        Me.txtASrno.Size = New System.Drawing.Size(106, 20)
        Me.txtASrno.TabIndex = 287
        Me.txtASrno.TableName = ""
        '
        'lblGSrNo
        '
        Me.lblGSrNo.AutoSize = True
        Me.lblGSrNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblGSrNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGSrNo.Location = New System.Drawing.Point(2, 81)
        Me.lblGSrNo.Name = "lblGSrNo"
        Me.lblGSrNo.Size = New System.Drawing.Size(52, 13)
        Me.lblGSrNo.TabIndex = 286
        Me.lblGSrNo.Text = "EasyGST"
        '
        'lblASrNo
        '
        Me.lblASrNo.AutoSize = True
        Me.lblASrNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblASrNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblASrNo.Location = New System.Drawing.Point(2, 57)
        Me.lblASrNo.Name = "lblASrNo"
        Me.lblASrNo.Size = New System.Drawing.Size(51, 13)
        Me.lblASrNo.TabIndex = 284
        Me.lblASrNo.Text = "ValriLio"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(2, 12)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(58, 13)
        Me.Label26.TabIndex = 282
        Me.Label26.Text = "EasyOffice"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(3, 36)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(28, 13)
        Me.Label19.TabIndex = 280
        Me.Label19.Text = "VAT"
        '
        'txtVSrNo
        '
        Me.txtVSrNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtVSrNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtVSrNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtVSrNo.AllowHelp = False
        Me.txtVSrNo.AllowsNegative = False
        Me.txtVSrNo.AllowsSpaces = True
        Me.txtVSrNo.AllowType = False
        Me.txtVSrNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtVSrNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVSrNo.CharCase = False
        Me.txtVSrNo.conStr = Nothing
        Me.txtVSrNo.DecimalsPlaces = CType(0, Short)
        Me.txtVSrNo.EnableHelpButton = False
        Me.txtVSrNo.ForeColor = System.Drawing.Color.Black
        Me.txtVSrNo.HasParentCntrl = True
        Me.txtVSrNo.HelpFieldName = ""
        Me.txtVSrNo.HelpImage = Nothing
        Me.txtVSrNo.HelpKeyField = ""
        Me.txtVSrNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtVSrNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtVSrNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtVSrNo.Location = New System.Drawing.Point(63, 31)
        Me.txtVSrNo.MaxLength = 5
        Me.txtVSrNo.MaxValue = 999999999999999.0R
        Me.txtVSrNo.MinValue = 0.0R
        Me.txtVSrNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Chr
        Me.txtVSrNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneNo
        Me.txtVSrNo.Name = "txtVSrNo"
        Me.txtVSrNo.OpenHelpUp = False
        Me.txtVSrNo.PinCode = False
        Me.txtVSrNo.Size = New System.Drawing.Size(55, 20)
        Me.txtVSrNo.TabIndex = 22
        Me.txtVSrNo.TableName = ""
        '
        'txtESrNo
        '
        Me.txtESrNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtESrNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtESrNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtESrNo.AllowHelp = False
        Me.txtESrNo.AllowsNegative = False
        Me.txtESrNo.AllowsSpaces = True
        Me.txtESrNo.AllowType = False
        Me.txtESrNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtESrNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtESrNo.CharCase = False
        Me.txtESrNo.conStr = Nothing
        Me.txtESrNo.DecimalsPlaces = CType(0, Short)
        Me.txtESrNo.EnableHelpButton = False
        Me.txtESrNo.ForeColor = System.Drawing.Color.Black
        Me.txtESrNo.HasParentCntrl = True
        Me.txtESrNo.HelpFieldName = ""
        Me.txtESrNo.HelpImage = Nothing
        Me.txtESrNo.HelpKeyField = ""
        Me.txtESrNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtESrNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtESrNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtESrNo.Location = New System.Drawing.Point(63, 8)
        Me.txtESrNo.MaxLength = 5
        Me.txtESrNo.MaxValue = 999999999999999.0R
        Me.txtESrNo.MinValue = 0.0R
        Me.txtESrNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Chr
        Me.txtESrNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneNo
        Me.txtESrNo.Name = "txtESrNo"
        Me.txtESrNo.OpenHelpUp = False
        Me.txtESrNo.PinCode = False
        Me.txtESrNo.Size = New System.Drawing.Size(55, 20)
        Me.txtESrNo.TabIndex = 21
        Me.txtESrNo.TableName = ""
        '
        'lblUdynRegNo
        '
        Me.lblUdynRegNo.AutoSize = True
        Me.lblUdynRegNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUdynRegNo.Location = New System.Drawing.Point(33, 391)
        Me.lblUdynRegNo.Name = "lblUdynRegNo"
        Me.lblUdynRegNo.Size = New System.Drawing.Size(125, 13)
        Me.lblUdynRegNo.TabIndex = 560
        Me.lblUdynRegNo.Text = "Udayam Registration No."
        '
        'TxtUdymRegNo
        '
        Me.TxtUdymRegNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtUdymRegNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtUdymRegNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtUdymRegNo.AllowHelp = False
        Me.TxtUdymRegNo.AllowsNegative = False
        Me.TxtUdymRegNo.AllowsSpaces = False
        Me.TxtUdymRegNo.AllowType = False
        Me.TxtUdymRegNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LeavUnchanged
        Me.TxtUdymRegNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtUdymRegNo.CharCase = False
        Me.TxtUdymRegNo.conStr = Nothing
        Me.TxtUdymRegNo.DecimalsPlaces = CType(0, Short)
        Me.TxtUdymRegNo.EnableHelpButton = False
        Me.TxtUdymRegNo.ForeColor = System.Drawing.Color.Black
        Me.TxtUdymRegNo.HasParentCntrl = True
        Me.TxtUdymRegNo.HelpFieldName = ""
        Me.TxtUdymRegNo.HelpImage = Nothing
        Me.TxtUdymRegNo.HelpKeyField = ""
        Me.TxtUdymRegNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtUdymRegNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtUdymRegNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtUdymRegNo.Location = New System.Drawing.Point(158, 388)
        Me.TxtUdymRegNo.MaxLength = 30
        Me.TxtUdymRegNo.MaxValue = 999999999999999.0R
        Me.TxtUdymRegNo.MinValue = 0.0R
        Me.TxtUdymRegNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Chr
        Me.TxtUdymRegNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneNo
        Me.TxtUdymRegNo.Name = "TxtUdymRegNo"
        Me.TxtUdymRegNo.OpenHelpUp = False
        Me.TxtUdymRegNo.PinCode = False
        Me.TxtUdymRegNo.Size = New System.Drawing.Size(336, 20)
        Me.TxtUdymRegNo.TabIndex = 65
        Me.TxtUdymRegNo.TableName = ""
        '
        'pnlRegNosDate
        '
        Me.pnlRegNosDate.Controls.Add(Me.Label6)
        Me.pnlRegNosDate.Controls.Add(Me.TxtCSTNO)
        Me.pnlRegNosDate.Controls.Add(Me.TxtSTNO)
        Me.pnlRegNosDate.Controls.Add(Me.TxtExciseNo)
        Me.pnlRegNosDate.Controls.Add(Me.TxtServTaxNo)
        Me.pnlRegNosDate.Controls.Add(Me.DtCSTDT)
        Me.pnlRegNosDate.Controls.Add(Me.LblCSTDT)
        Me.pnlRegNosDate.Controls.Add(Me.DtSTDT)
        Me.pnlRegNosDate.Controls.Add(Me.LblSTDT)
        Me.pnlRegNosDate.Controls.Add(Me.DtExcise)
        Me.pnlRegNosDate.Controls.Add(Me.DtServTax)
        Me.pnlRegNosDate.Controls.Add(Me.Label9)
        Me.pnlRegNosDate.Controls.Add(Me.Label11)
        Me.pnlRegNosDate.Controls.Add(Me.LblCSTNO)
        Me.pnlRegNosDate.Controls.Add(Me.LblSTNO)
        Me.pnlRegNosDate.Controls.Add(Me.Label14)
        Me.pnlRegNosDate.Controls.Add(Me.Label16)
        Me.pnlRegNosDate.Controls.Add(Me.Label7)
        Me.pnlRegNosDate.Controls.Add(Me.Label8)
        Me.pnlRegNosDate.Controls.Add(Me.Label10)
        Me.pnlRegNosDate.Location = New System.Drawing.Point(751, 3)
        Me.pnlRegNosDate.Name = "pnlRegNosDate"
        Me.pnlRegNosDate.Size = New System.Drawing.Size(16, 194)
        Me.pnlRegNosDate.TabIndex = 556
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Gainsboro
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(8, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(269, 15)
        Me.Label6.TabIndex = 262
        Me.Label6.Text = "VAT REGISTRATION"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCSTNO
        '
        Me.TxtCSTNO.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCSTNO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
    End Sub

End Class
End Namespace
