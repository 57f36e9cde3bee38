Namespace ValriLio
Partial Class CBook
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlCashEntry = New mySWTOOL.melraRel.MyPnlEntry()
        Me.LblNewMod = New System.Windows.Forms.Label()
        Me.LblAccName = New System.Windows.Forms.Label()
        Me.pnlInvoice = New System.Windows.Forms.Panel()
        Me.btnBillRemark = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtTaxAmt7 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtTotAmt7 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtQty7 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtRate7 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtGCat7 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.TxtGoodsNm7 = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.txtAmt7 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.InvoiceDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.cboRndType = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkBillVerify = New System.Windows.Forms.CheckBox()
        Me.txtGCat6 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtGCat5 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtGCat4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtGCat3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtGCat2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtGCat1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtAVat = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtVat = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtSShe = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtSCess = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtStax = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtTotTax = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtGLess = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtAfterDisc = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtTaxAmt6 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGoodsNm6 = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.txtAmt6 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtTotAmt6 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtGAdd = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.btnExitInvoice = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnSaveInvData = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnPrepareInvoice = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtNet = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtRndOff = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtDiscount = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtGross = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtTaxAmt5 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGoodsNm5 = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.txtAmt5 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtTotAmt5 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtTaxAmt4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGoodsNm4 = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.txtAmt4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtTotAmt4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtTaxAmt3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGoodsNm3 = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.txtAmt3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtTotAmt3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtTaxAmt2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGoodsNm2 = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.txtAmt2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtTotAmt2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtTaxAmt1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGoodsNm1 = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.txtAmt1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtTotAmt1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.chkInvPrepare = New System.Windows.Forms.CheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.pnlPayType = New System.Windows.Forms.Panel()
        Me.btnUG24clr = New System.Windows.Forms.Button()
        Me.btnUA24Clr = New System.Windows.Forms.Button()
        Me.btnUG23clr = New System.Windows.Forms.Button()
        Me.btnUA23Clr = New System.Windows.Forms.Button()
        Me.btnUGST21clr = New System.Windows.Forms.Button()
        Me.btnUA22Clr = New System.Windows.Forms.Button()
        Me.btnUAcc21Clr = New System.Windows.Forms.Button()
        Me.chkGCLR = New System.Windows.Forms.CheckBox()
        Me.btnUGST20 = New System.Windows.Forms.Button()
        Me.btnUAcc20 = New System.Windows.Forms.Button()
        Me.btnUGST = New System.Windows.Forms.Button()
        Me.btnULED = New System.Windows.Forms.Button()
        Me.btnUL = New System.Windows.Forms.Button()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.lblRemarkOutside = New System.Windows.Forms.Label()
        Me.txtGSrno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtASrno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblGSrNo = New System.Windows.Forms.Label()
        Me.lblASrNo = New System.Windows.Forms.Label()
        Me.btnGenInvoice = New System.Windows.Forms.Button()
        Me.btnPayBack = New System.Windows.Forms.Button()
        Me.chkVCLR = New System.Windows.Forms.CheckBox()
        Me.txtEVATSrno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtEOSrNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rdEVatUlight = New System.Windows.Forms.RadioButton()
        Me.rdEVatFull = New System.Windows.Forms.RadioButton()
        Me.rdEVatPopular = New System.Windows.Forms.RadioButton()
        Me.rdEVatLight = New System.Windows.Forms.RadioButton()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rdEOFull = New System.Windows.Forms.RadioButton()
        Me.rdEOPopular = New System.Windows.Forms.RadioButton()
        Me.rdEOLight = New System.Windows.Forms.RadioButton()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtLANCountVAT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtPayRemark = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblPCity = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblPArea = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.xlblName = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.xlblChqNo = New System.Windows.Forms.Label()
        Me.xlblDate = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.oPaymentType = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtDSCQty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtLANCount = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.cmbServiceType = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbPayRcvdBy = New System.Windows.Forms.ComboBox()
        Me.chkDSC = New System.Windows.Forms.CheckBox()
        Me.SchkeInvest = New System.Windows.Forms.CheckBox()
        Me.SchkEasyVAT = New System.Windows.Forms.CheckBox()
        Me.SchkEasyOffice = New System.Windows.Forms.CheckBox()
        Me.lchkeInvest = New System.Windows.Forms.CheckBox()
        Me.lchkEasyVAT = New System.Windows.Forms.CheckBox()
        Me.LchkEasyOffice = New System.Windows.Forms.CheckBox()
        Me.ichkeXbrl = New System.Windows.Forms.CheckBox()
        Me.iChkECma = New System.Windows.Forms.CheckBox()
        Me.iChkEROC = New System.Windows.Forms.CheckBox()
        Me.iChkeInv = New System.Windows.Forms.CheckBox()
        Me.iChkSTax = New System.Windows.Forms.CheckBox()
        Me.iChkEWealth = New System.Windows.Forms.CheckBox()
        Me.iChkEAudit = New System.Windows.Forms.CheckBox()
        Me.iChkETds = New System.Windows.Forms.CheckBox()
        Me.iChkEVat = New System.Windows.Forms.CheckBox()
        Me.iChkETax = New System.Windows.Forms.CheckBox()
        Me.chkeXbrl = New System.Windows.Forms.CheckBox()
        Me.ChkOther = New System.Windows.Forms.CheckBox()
        Me.ChkUpdt = New System.Windows.Forms.CheckBox()
        Me.ChkInst = New System.Windows.Forms.CheckBox()
        Me.ChkServ = New System.Windows.Forms.CheckBox()
        Me.ChkLan = New System.Windows.Forms.CheckBox()
        Me.ChkECma = New System.Windows.Forms.CheckBox()
        Me.ChkEROC = New System.Windows.Forms.CheckBox()
        Me.ChkeInv = New System.Windows.Forms.CheckBox()
        Me.ChkSTax = New System.Windows.Forms.CheckBox()
        Me.ChkEWealth = New System.Windows.Forms.CheckBox()
        Me.ChkEAudit = New System.Windows.Forms.CheckBox()
        Me.ChkETds = New System.Windows.Forms.CheckBox()
        Me.ChkEVat = New System.Windows.Forms.CheckBox()
        Me.ChkETax = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnUG22clr = New System.Windows.Forms.Button()
        Me.pnlRunkey = New System.Windows.Forms.Panel()
        Me.lblEVName = New System.Windows.Forms.Label()
        Me.chkNeedtoCheck = New System.Windows.Forms.CheckBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtGSTSrNo = New System.Windows.Forms.Label()
        Me.cboCurrYear = New System.Windows.Forms.ComboBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.lblOldUpdate = New System.Windows.Forms.Label()
        Me.txtACCSrNo = New System.Windows.Forms.Label()
        Me.txtSrNo = New System.Windows.Forms.Label()
        Me.chkOCLR = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtvSrNo = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.pT = New System.Windows.Forms.PictureBox()
        Me.pE = New System.Windows.Forms.PictureBox()
        Me.pA = New System.Windows.Forms.PictureBox()
        Me.xlblAmount = New System.Windows.Forms.Label()
        Me.pS = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pC = New System.Windows.Forms.PictureBox()
        Me.pV = New System.Windows.Forms.PictureBox()
        Me.pX = New System.Windows.Forms.PictureBox()
        Me.btnGenRunkey = New System.Windows.Forms.Button()
        Me.rchkeXbrl = New System.Windows.Forms.CheckBox()
        Me.rChkECma = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.rChkSTax = New System.Windows.Forms.CheckBox()
        Me.rChkEAudit = New System.Windows.Forms.CheckBox()
        Me.rChkETds = New System.Windows.Forms.CheckBox()
        Me.rChkEVat = New System.Windows.Forms.CheckBox()
        Me.rChkETax = New System.Windows.Forms.CheckBox()
        Me.lblEOName = New System.Windows.Forms.Label()
        Me.pR = New System.Windows.Forms.PictureBox()
        Me.rChkEROC = New System.Windows.Forms.CheckBox()
        Me.pnlEntrMain = New System.Windows.Forms.Panel()
        Me.BtnPartyHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtParty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.btnPartyAddress = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblFxDed = New System.Windows.Forms.Label()
        Me.CmbFxDed = New System.Windows.Forms.ComboBox()
        Me.lblInterIntra = New System.Windows.Forms.Label()
        Me.CboBTYPE = New System.Windows.Forms.ComboBox()
        Me.LblExType = New System.Windows.Forms.Label()
        Me.CboEXType = New System.Windows.Forms.ComboBox()
        Me.btnGSTInvClrInside = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnAgencyVoucherClearance = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnEditParty = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnAddParty = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.pnlDSCQ = New System.Windows.Forms.Panel()
        Me.LblDSC = New System.Windows.Forms.Label()
        Me.TxtDSCQtyx = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CboExec = New System.Windows.Forms.ComboBox()
        Me.BtnTDet = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.pnlTaxType = New System.Windows.Forms.Panel()
        Me.rdNoMark = New System.Windows.Forms.RadioButton()
        Me.rdWithoutTax = New System.Windows.Forms.RadioButton()
        Me.rdWithVAT = New System.Windows.Forms.RadioButton()
        Me.rdWithTax = New System.Windows.Forms.RadioButton()
        Me.btnPayDetail = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtCash = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Btnsave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblBANK = New System.Windows.Forms.Label()
        Me.BtnBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DtDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.LblDATE = New System.Windows.Forms.Label()
        Me.LblCHQNO = New System.Windows.Forms.Label()
        Me.TxtCHQNO = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblPARTY = New System.Windows.Forms.Label()
        Me.LblAMOUNT = New System.Windows.Forms.Label()
        Me.TxtAMOUNT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblREMARK = New System.Windows.Forms.Label()
        Me.TxtREMARK = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlAddDet = New System.Windows.Forms.Panel()
        Me.btnPartyAdrBack = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.BtnUpdtAdd = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.txtxGSrNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtxASrNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblGST = New System.Windows.Forms.Label()
        Me.lblACC = New System.Windows.Forms.Label()
        Me.CboState = New System.Windows.Forms.ComboBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.LblPHONE = New System.Windows.Forms.Label()
        Me.TxtPHONE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtESrNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtxVSrNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TxtADD1 = New System.Windows.Forms.ComboBox()
        Me.TxtAREA = New System.Windows.Forms.ComboBox()
        Me.cbocity = New System.Windows.Forms.ComboBox()
        Me.LblPIN = New System.Windows.Forms.Label()
        Me.TxtPIN = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblADD1 = New System.Windows.Forms.Label()
        Me.txtbuildno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtADD2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblAREA = New System.Windows.Forms.Label()
        Me.LblCITY = New System.Windows.Forms.Label()
        Me.LblTELEX = New System.Windows.Forms.Label()
        Me.TxtTELEX = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblPAGER = New System.Windows.Forms.Label()
        Me.TxtPAGER = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblEMAIL = New System.Windows.Forms.Label()
        Me.TxtEMAIL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnPrnt = New System.Windows.Forms.Button()
        Me.BtnQry = New System.Windows.Forms.Button()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.DgRCFLAG = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgNeedtoCheck = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOffClr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colVAlClr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colGSTClr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNotUpdt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBillNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DDgDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCHQNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPAMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgREMARK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSLIPNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRCDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgINVCLR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DDgRCDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYPTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgEXECNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTRTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgFLG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLINK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBANK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgOBANK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgOCITY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgETYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgADATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPAYRemark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTaxType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBillVerify = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIPENDAMT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlButtons = New System.Windows.Forms.Panel()
        Me.BtnAParty = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtAParty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtTotCnt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblCnt = New System.Windows.Forms.Label()
        Me.btnVerify = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtTotAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.CboFEXType = New System.Windows.Forms.ComboBox()
        Me.CboPType = New System.Windows.Forms.ComboBox()
        Me.LblTYPE = New System.Windows.Forms.Label()
        Me.RdASelParty = New System.Windows.Forms.RadioButton()
        Me.CboMonth = New System.Windows.Forms.ComboBox()
        Me.CboFBTYPE = New System.Windows.Forms.ComboBox()
        Me.RdAAllParty = New System.Windows.Forms.RadioButton()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.btnOldInvClear = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnBClr = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnMovetoOtherComp = New System.Windows.Forms.Button()
        Me.ChkAll = New System.Windows.Forms.CheckBox()
        Me.btnRefreshColor = New System.Windows.Forms.Button()
        Me.BtnPrintRec = New System.Windows.Forms.Button()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnRem = New System.Windows.Forms.Button()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnMBack = New System.Windows.Forms.Button()
        Me.BtnMod = New System.Windows.Forms.Button()
        Me.BtnAutoNo = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnDscRcpt = New System.Windows.Forms.Button()
        Me.PnlMove2OCompany = New System.Windows.Forms.Panel()
        Me.chkRemoved = New System.Windows.Forms.CheckBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnMoveBack = New System.Windows.Forms.Button()
        Me.chkConfirm = New System.Windows.Forms.CheckBox()
        Me.btnMoveProceed = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.PnlTDet = New System.Windows.Forms.Panel()
        Me.BtnTBack = New System.Windows.Forms.Button()
        Me.PnlSType = New System.Windows.Forms.Panel()
        Me.RdNo = New System.Windows.Forms.RadioButton()
        Me.RdSal = New System.Windows.Forms.RadioButton()
        Me.RdOth = New System.Windows.Forms.RadioButton()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.PnlODet = New System.Windows.Forms.Panel()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.TxtTdsRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.CboSect = New System.Windows.Forms.ComboBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.TxtOTdsA = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.TxtOTAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtOTds = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtONet = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlSDet = New System.Windows.Forms.Panel()
        Me.chkIsTDS = New System.Windows.Forms.CheckBox()
        Me.CboSSect = New System.Windows.Forms.ComboBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TxtSAdd1A = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtSAdd2A = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtSAdd1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.TxtSAdd2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.TxtSTDSA = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtSOthA = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtSNet = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtSPTA = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtSPFA = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.TxtSTds = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtSTAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TxtSOth = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TxtSpf = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtSpt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.pnlBRemark = New System.Windows.Forms.Panel()
        Me.btnrmarkback = New System.Windows.Forms.Button()
        Me.txtBillRemark = New System.Windows.Forms.TextBox()
        Me.btnULed1 = New System.Windows.Forms.Button()
        Me.btnUL1 = New System.Windows.Forms.Button()
        Me.lblUpdateGrid = New System.Windows.Forms.Label()
        Me.PnlAutoNo = New System.Windows.Forms.Panel()
        Me.txtPostFix = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtPrefix = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnAutoBack = New System.Windows.Forms.Button()
        Me.DtAutoDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BtnAutoNoOK = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtStartNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.PnlParty = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.btnrefBal = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.btnAll = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnfilter = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.cmbPcat = New System.Windows.Forms.ComboBox()
        Me.DgParty = New System.Windows.Forms.DataGridView()
        Me.DgPName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPTypeStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPGSTNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPCLBAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnPartyBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtMSearch = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.BtnPNew = New System.Windows.Forms.Button()
        Me.BtnPMod = New System.Windows.Forms.Button()
        Me.btnUAGst = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.btnUGST21 = New System.Windows.Forms.Button()
        Me.btnUAcc201 = New System.Windows.Forms.Button()
        Me.btnUAcc21 = New System.Windows.Forms.Button()
        Me.btnUGST2122 = New System.Windows.Forms.Button()
        Me.pnlActButn = New System.Windows.Forms.Panel()
        Me.btnUAcc23 = New System.Windows.Forms.Button()
        Me.btnUGST23 = New System.Windows.Forms.Button()
        Me.btnUAcc24 = New System.Windows.Forms.Button()
        Me.btnUGST24 = New System.Windows.Forms.Button()
        Me.btnUAcc22 = New System.Windows.Forms.Button()
        Me.btnUGST22 = New System.Windows.Forms.Button()
        Me.btnActPnl = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlCashEntry.SuspendLayout()
        Me.pnlInvoice.SuspendLayout()
        Me.pnlPayType.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlRunkey.SuspendLayout()
        CType(Me.pT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEntrMain.SuspendLayout()
        Me.pnlDSCQ.SuspendLayout()
        Me.pnlTaxType.SuspendLayout()
        Me.PnlAddDet.SuspendLayout()
        Me.PnlGrid.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlButtons.SuspendLayout()
        Me.PnlMove2OCompany.SuspendLayout()
        Me.PnlTDet.SuspendLayout()
        Me.PnlSType.SuspendLayout()
        Me.PnlODet.SuspendLayout()
        Me.PnlSDet.SuspendLayout()
        Me.pnlBRemark.SuspendLayout()
        Me.PnlAutoNo.SuspendLayout()
        Me.PnlParty.SuspendLayout()
        CType(Me.DgParty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlActButn.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(800, 30)
        Me.LblTitle.TabIndex = 96
        Me.LblTitle.Text = "CASH RECEIVED"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_exit
        '
        Me.btn_exit.BackColor = System.Drawing.Color.White
        Me.btn_exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_exit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btn_exit.FlatAppearance.BorderSize = 0
        Me.btn_exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_exit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_exit.ForeColor = System.Drawing.Color.Red
        Me.btn_exit.Location = New System.Drawing.Point(770, 3)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.user1
        Me.btn_exit.TabIndex = 100
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'PnlCashEntry
        '
        Me.PnlCashEntry.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlCashEntry.Controls.Add(Me.LblNewMod)
        Me.PnlCashEntry.Controls.Add(Me.LblAccName)
        Me.PnlCashEntry.Controls.Add(Me.pnlInvoice)
        Me.PnlCashEntry.Controls.Add(Me.pnlPayType)
        Me.PnlCashEntry.Controls.Add(Me.pnlEntrMain)
        Me.PnlCashEntry.DataFromGrid = False
        Me.PnlCashEntry.DbFieldNames = Nothing
        Me.PnlCashEntry.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlCashEntry.DbSourceType = mySWTOOL.melraRel.DbSrcTy.FromMsAccess
        Me.PnlCashEntry.DbTableName = "CBook"
        Me.PnlCashEntry.DesignChngOn = False
        Me.PnlCashEntry.Location = New System.Drawing.Point(4, 32)
        Me.PnlCashEntry.Name = "PnlCashEntry"
        Me.PnlCashEntry.Size = New System.Drawing.Size(790, 480)
        Me.PnlCashEntry.TabIndex = 98
        '
        'LblNewMod
        '
        Me.LblNewMod.BackColor = System.Drawing.Color.White
        Me.LblNewMod.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNewMod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblNewMod.Location = New System.Drawing.Point(578, 3)
        Me.LblNewMod.Name = "LblNewMod"
        Me.LblNewMod.Size = New System.Drawing.Size(130, 19)
        Me.LblNewMod.TabIndex = 277
        Me.LblNewMod.Text = "NEW ENTRY"
        Me.LblNewMod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAccName
        '
        Me.LblAccName.BackColor = System.Drawing.Color.Gainsboro
        Me.LblAccName.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblAccName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAccName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblAccName.Location = New System.Drawing.Point(0, 0)
        Me.LblAccName.Name = "LblAccName"
        Me.LblAccName.Size = New System.Drawing.Size(786, 25)
        Me.LblAccName.TabIndex = 98
        Me.LblAccName.Text = "Cash Received Entry"
        Me.LblAccName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlInvoice
        '
        Me.pnlInvoice.BackColor = System.Drawing.Color.AliceBlue
        Me.pnlInvoice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlInvoice.Controls.Add(Me.btnBillRemark)
        Me.pnlInvoice.Controls.Add(Me.Label33)
        Me.pnlInvoice.Controls.Add(Me.txtTaxAmt7)
        Me.pnlInvoice.Controls.Add(Me.txtTotAmt7)
        Me.pnlInvoice.Controls.Add(Me.Label50)
        Me.pnlInvoice.Controls.Add(Me.Label49)
        Me.pnlInvoice.Controls.Add(Me.txtQty7)
        Me.pnlInvoice.Controls.Add(Me.txtRate7)
        Me.pnlInvoice.Controls.Add(Me.txtGCat7)
        Me.pnlInvoice.Controls.Add(Me.Button7)
        Me.pnlInvoice.Controls.Add(Me.TxtGoodsNm7)
        Me.pnlInvoice.Controls.Add(Me.txtAmt7)
        Me.pnlInvoice.Controls.Add(Me.Label48)
        Me.pnlInvoice.Controls.Add(Me.InvoiceDate)
        Me.pnlInvoice.Controls.Add(Me.Label39)
        Me.pnlInvoice.Controls.Add(Me.cboRndType)
        Me.pnlInvoice.Controls.Add(Me.Label2)
        Me.pnlInvoice.Controls.Add(Me.chkBillVerify)
        Me.pnlInvoice.Controls.Add(Me.txtGCat6)
        Me.pnlInvoice.Controls.Add(Me.txtGCat5)
        Me.pnlInvoice.Controls.Add(Me.txtGCat4)
        Me.pnlInvoice.Controls.Add(Me.txtGCat3)
        Me.pnlInvoice.Controls.Add(Me.txtGCat2)
        Me.pnlInvoice.Controls.Add(Me.txtGCat1)
        Me.pnlInvoice.Controls.Add(Me.txtAVat)
        Me.pnlInvoice.Controls.Add(Me.txtVat)
        Me.pnlInvoice.Controls.Add(Me.txtSShe)
        Me.pnlInvoice.Controls.Add(Me.txtSCess)
        Me.pnlInvoice.Controls.Add(Me.txtStax)
        Me.pnlInvoice.Controls.Add(Me.Label38)
        Me.pnlInvoice.Controls.Add(Me.Label37)
        Me.pnlInvoice.Controls.Add(Me.txtTotTax)
        Me.pnlInvoice.Controls.Add(Me.Label32)
        Me.pnlInvoice.Controls.Add(Me.txtGLess)
        Me.pnlInvoice.Controls.Add(Me.Label31)
        Me.pnlInvoice.Controls.Add(Me.txtAfterDisc)
        Me.pnlInvoice.Controls.Add(Me.Button1)
        Me.pnlInvoice.Controls.Add(Me.txtTaxAmt6)
        Me.pnlInvoice.Controls.Add(Me.TxtGoodsNm6)
        Me.pnlInvoice.Controls.Add(Me.txtAmt6)
        Me.pnlInvoice.Controls.Add(Me.txtTotAmt6)
        Me.pnlInvoice.Controls.Add(Me.Label30)
        Me.pnlInvoice.Controls.Add(Me.txtGAdd)
        Me.pnlInvoice.Controls.Add(Me.btnExitInvoice)
        Me.pnlInvoice.Controls.Add(Me.btnSaveInvData)
        Me.pnlInvoice.Controls.Add(Me.Button6)
        Me.pnlInvoice.Controls.Add(Me.Button5)
        Me.pnlInvoice.Controls.Add(Me.Button4)
        Me.pnlInvoice.Controls.Add(Me.Button3)
        Me.pnlInvoice.Controls.Add(Me.Button2)
        Me.pnlInvoice.Controls.Add(Me.btnPrepareInvoice)
        Me.pnlInvoice.Controls.Add(Me.Label29)
        Me.pnlInvoice.Controls.Add(Me.Label27)
        Me.pnlInvoice.Controls.Add(Me.Label26)
        Me.pnlInvoice.Controls.Add(Me.txtNet)
        Me.pnlInvoice.Controls.Add(Me.txtRndOff)
        Me.pnlInvoice.Controls.Add(Me.txtDiscount)
        Me.pnlInvoice.Controls.Add(Me.txtGross)
        Me.pnlInvoice.Controls.Add(Me.txtTaxAmt5)
        Me.pnlInvoice.Controls.Add(Me.TxtGoodsNm5)
        Me.pnlInvoice.Controls.Add(Me.txtAmt5)
        Me.pnlInvoice.Controls.Add(Me.txtTotAmt5)
        Me.pnlInvoice.Controls.Add(Me.txtTaxAmt4)
        Me.pnlInvoice.Controls.Add(Me.TxtGoodsNm4)
        Me.pnlInvoice.Controls.Add(Me.txtAmt4)
        Me.pnlInvoice.Controls.Add(Me.txtTotAmt4)
        Me.pnlInvoice.Controls.Add(Me.txtTaxAmt3)
        Me.pnlInvoice.Controls.Add(Me.TxtGoodsNm3)
        Me.pnlInvoice.Controls.Add(Me.txtAmt3)
        Me.pnlInvoice.Controls.Add(Me.txtTotAmt3)
        Me.pnlInvoice.Controls.Add(Me.txtTaxAmt2)
        Me.pnlInvoice.Controls.Add(Me.TxtGoodsNm2)
        Me.pnlInvoice.Controls.Add(Me.txtAmt2)
        Me.pnlInvoice.Controls.Add(Me.txtTotAmt2)
        Me.pnlInvoice.Controls.Add(Me.txtTaxAmt1)
        Me.pnlInvoice.Controls.Add(Me.TxtGoodsNm1)
        Me.pnlInvoice.Controls.Add(Me.txtAmt1)
        Me.pnlInvoice.Controls.Add(Me.txtTotAmt1)
        Me.pnlInvoice.Controls.Add(Me.chkInvPrepare)
        Me.pnlInvoice.Controls.Add(Me.Label36)
        Me.pnlInvoice.Controls.Add(Me.Label35)
        Me.pnlInvoice.Controls.Add(Me.Label34)
        Me.pnlInvoice.Location = New System.Drawing.Point(6, 190)
        Me.pnlInvoice.Name = "pnlInvoice"
        Me.pnlInvoice.Size = New System.Drawing.Size(775, 173)
        Me.pnlInvoice.TabIndex = 233
        Me.pnlInvoice.Visible = False
        '
        'btnBillRemark
        '
        Me.btnBillRemark.BackColor = System.Drawing.Color.White
        Me.btnBillRemark.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBillRemark.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBillRemark.Location = New System.Drawing.Point(534, 147)
        Me.btnBillRemark.Name = "btnBillRemark"
        Me.btnBillRemark.Size = New System.Drawing.Size(147, 21)
        Me.btnBillRemark.TabIndex = 316
        Me.btnBillRemark.Text = "Bill Remark"
        Me.btnBillRemark.UseCompatibleTextRendering = True
        Me.btnBillRemark.UseVisualStyleBackColor = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(334, 79)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(31, 15)
        Me.Label33.TabIndex = 315
        Me.Label33.Text = "GST"
        '
        'txtTaxAmt7
        '
        Me.txtTaxAmt7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTaxAmt7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTaxAmt7.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt7.AllowHelp = False
        Me.txtTaxAmt7.AllowsNegative = False
        Me.txtTaxAmt7.AllowsSpaces = True
        Me.txtTaxAmt7.AllowType = False
        Me.txtTaxAmt7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CAPS
        Me.txtTaxAmt7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTaxAmt7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTaxAmt7.CharCase = False
        Me.txtTaxAmt7.conStr = Nothing
        Me.txtTaxAmt7.DecimalsPlaces = CType(2, Short)
        Me.txtTaxAmt7.EnableHelpButton = False
        Me.txtTaxAmt7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxAmt7.ForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt7.HasParentCntrl = True
        Me.txtTaxAmt7.HelpFieldName = ""
        Me.txtTaxAmt7.HelpImage = Nothing
        Me.txtTaxAmt7.HelpKeyField = ""
        Me.txtTaxAmt7.InActiveBackColor = System.Drawing.Color.White
        Me.txtTaxAmt7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTaxAmt7.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt7.Location = New System.Drawing.Point(689, 145)
        Me.txtTaxAmt7.MaxValue = 999999999999999.0R
        Me.txtTaxAmt7.MinValue = 0R
        Me.txtTaxAmt7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.IsInputInt32
        Me.txtTaxAmt7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.IsNothing
        Me.txtTaxAmt7.Name = "txtTaxAmt7"
        Me.txtTaxAmt7.OpenHelpUp = False
        Me.txtTaxAmt7.PinCode = False
        Me.txtTaxAmt7.ReadOnly = True
        Me.txtTaxAmt7.Size = New System.Drawing.Size(42, 21)
        Me.txtTaxAmt7.TabIndex = 311
        Me.txtTaxAmt7.TableName = ""
        Me.txtTaxAmt7.Text = "0"
        Me.txtTaxAmt7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotAmt7
        '
        Me.txtTotAmt7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTotAmt7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotAmt7.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTotAmt7.AllowHelp = False
        Me.txtTotAmt7.AllowsNegative = False
        Me.txtTotAmt7.AllowsSpaces = True
        Me.txtTotAmt7.AllowType = False
        Me.txtTotAmt7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CAPS
        Me.txtTotAmt7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTotAmt7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotAmt7.CharCase = False
        Me.txtTotAmt7.conStr = Nothing
        Me.txtTotAmt7.DecimalsPlaces = CType(2, Short)
        Me.txtTotAmt7.EnableHelpButton = False
        Me.txtTotAmt7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotAmt7.ForeColor = System.Drawing.Color.Black
        Me.txtTotAmt7.HasParentCntrl = True
        Me.txtTotAmt7.HelpFieldName = ""
        Me.txtTotAmt7.HelpImage = Nothing
        Me.txtTotAmt7.HelpKeyField = ""
        Me.txtTotAmt7.InActiveBackColor = System.Drawing.Color.White
        Me.txtTotAmt7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotAmt7.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTotAmt7.Location = New System.Drawing.Point(731, 145)
        Me.txtTotAmt7.MaxValue = 999999999999999.0R
        Me.txtTotAmt7.MinValue = 0R
        Me.txtTotAmt7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.IsInputInt32
        Me.txtTotAmt7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.IsNothing
        Me.txtTotAmt7.Name = "txtTotAmt7"
        Me.txtTotAmt7.OpenHelpUp = False
        Me.txtTotAmt7.PinCode = False
        Me.txtTotAmt7.ReadOnly = True
        Me.txtTotAmt7.Size = New System.Drawing.Size(39, 21)
        Me.txtTotAmt7.TabIndex = 310
        Me.txtTotAmt7.TableName = ""
        Me.txtTotAmt7.Text = "0"
        Me.txtTotAmt7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Gainsboro
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(384, 146)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(10, 21)
        Me.Label50.TabIndex = 309
        Me.Label50.Text = "X"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Gainsboro
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(438, 146)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(10, 21)
        Me.Label49.TabIndex = 308
        Me.Label49.Text = ")"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtQty7
        '
        Me.txtQty7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtQty7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtQty7.ActiveForeColor = System.Drawing.Color.Black
        Me.txtQty7.AllowHelp = False
        Me.txtQty7.AllowsNegative = False
        Me.txtQty7.AllowsSpaces = True
        Me.txtQty7.AllowType = False
        Me.txtQty7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CAPS
        Me.txtQty7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtQty7.CharCase = False
        Me.txtQty7.conStr = Nothing
        Me.txtQty7.DecimalsPlaces = CType(2, Short)
        Me.txtQty7.EnableHelpButton = False
        Me.txtQty7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQty7.ForeColor = System.Drawing.Color.Black
        Me.txtQty7.HasParentCntrl = True
        Me.txtQty7.HelpFieldName = ""
        Me.txtQty7.HelpImage = Nothing
        Me.txtQty7.HelpKeyField = ""
        Me.txtQty7.InActiveBackColor = System.Drawing.Color.White
        Me.txtQty7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtQty7.InActiveForeColor = System.Drawing.Color.Black
        Me.txtQty7.Location = New System.Drawing.Point(345, 146)
        Me.txtQty7.MaxValue = 999999999999999.0R
        Me.txtQty7.MinValue = 0R
        Me.txtQty7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.IsInputInt32
        Me.txtQty7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.IsNothing
        Me.txtQty7.Name = "txtQty7"
        Me.txtQty7.OpenHelpUp = False
        Me.txtQty7.PinCode = False
        Me.txtQty7.Size = New System.Drawing.Size(38, 21)
        Me.txtQty7.TabIndex = 305
        Me.txtQty7.TableName = ""
        Me.txtQty7.Text = "0"
        Me.txtQty7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRate7
        '
        Me.txtRate7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtRate7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtRate7.ActiveForeColor = System.Drawing.Color.Black
        Me.txtRate7.AllowHelp = False
        Me.txtRate7.AllowsNegative = False
        Me.txtRate7.AllowsSpaces = True
        Me.txtRate7.AllowType = False
        Me.txtRate7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CAPS
        Me.txtRate7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRate7.CharCase = False
        Me.txtRate7.conStr = Nothing
        Me.txtRate7.DecimalsPlaces = CType(2, Short)
        Me.txtRate7.EnableHelpButton = False
        Me.txtRate7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRate7.ForeColor = System.Drawing.Color.Black
        Me.txtRate7.HasParentCntrl = True
        Me.txtRate7.HelpFieldName = ""
        Me.txtRate7.HelpImage = Nothing
        Me.txtRate7.HelpKeyField = ""
        Me.txtRate7.InActiveBackColor = System.Drawing.Color.White
        Me.txtRate7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtRate7.InActiveForeColor = System.Drawing.Color.Black
        Me.txtRate7.Location = New System.Drawing.Point(394, 146)
        Me.txtRate7.MaxValue = 999999999999999.0R
        Me.txtRate7.MinValue = 0R
        Me.txtRate7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.IsInputInt32
        Me.txtRate7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.IsNothing
        Me.txtRate7.Name = "txtRate7"
        Me.txtRate7.OpenHelpUp = False
        Me.txtRate7.PinCode = False
        Me.txtRate7.Size = New System.Drawing.Size(43, 21)
        Me.txtRate7.TabIndex = 306
        Me.txtRate7.TableName = ""
        Me.txtRate7.Text = "0"
        Me.txtRate7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGCat7
        '
        Me.txtGCat7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGCat7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat7.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat7.AllowHelp = False
        Me.txtGCat7.AllowsNegative = False
        Me.txtGCat7.AllowsSpaces = True
        Me.txtGCat7.AllowType = False
        Me.txtGCat7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CAPS
        Me.txtGCat7.CharCase = True
        Me.txtGCat7.conStr = Nothing
        Me.txtGCat7.DecimalsPlaces = CType(0, Short)
        Me.txtGCat7.EnableHelpButton = False
        Me.txtGCat7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGCat7.ForeColor = System.Drawing.Color.Black
        Me.txtGCat7.HasParentCntrl = True
        Me.txtGCat7.HelpFieldName = ""
        Me.txtGCat7.HelpImage = Nothing
        Me.txtGCat7.HelpKeyField = ""
        Me.txtGCat7.InActiveBackColor = System.Drawing.Color.White
        Me.txtGCat7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat7.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat7.Location = New System.Drawing.Point(161, 147)
        Me.txtGCat7.MaxValue = 999999999999999.0R
        Me.txtGCat7.MinValue = 0R
        Me.txtGCat7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.IsDate
        Me.txtGCat7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.IsNothing
        Me.txtGCat7.Name = "txtGCat7"
        Me.txtGCat7.OpenHelpUp = False
        Me.txtGCat7.PinCode = False
        Me.txtGCat7.Size = New System.Drawing.Size(75, 21)
        Me.txtGCat7.TabIndex = 302
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
    End Sub
End Class
End Namespace
