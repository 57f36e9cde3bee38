Namespace ValriLio
Partial Class BBook
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PnlSlpPrint = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtBankSlipNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtDepBranch = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CboChqType1 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BtnSlpPrint = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnSlpBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DtPDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtPSlipNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PnlCDet = New System.Windows.Forms.Panel()
        Me.BtnMap = New System.Windows.Forms.Button()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TxtChAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DtChDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.BtnChlBack = New System.Windows.Forms.Button()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.ChkChlEnt = New System.Windows.Forms.CheckBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TxtBsrCd = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtChNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlTDet = New System.Windows.Forms.Panel()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.BtnTBack = New System.Windows.Forms.Button()
        Me.PnlSType = New System.Windows.Forms.Panel()
        Me.RdNo = New System.Windows.Forms.RadioButton()
        Me.RdSal = New System.Windows.Forms.RadioButton()
        Me.RdOth = New System.Windows.Forms.RadioButton()
        Me.btnULedger = New System.Windows.Forms.Button()
        Me.btnULoad = New System.Windows.Forms.Button()
        Me.PnlODet = New System.Windows.Forms.Panel()
        Me.LblTDSChalMsg = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.TxtOAddVal = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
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
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlPaySlip = New mySWTOOL.melraRel.MyPnlEntry()
        Me.LblAccName = New System.Windows.Forms.Label()
        Me.pnlPayType = New System.Windows.Forms.Panel()
        Me.btnUG24clr = New System.Windows.Forms.Button()
        Me.btnUA24Clr = New System.Windows.Forms.Button()
        Me.btnUG23clr = New System.Windows.Forms.Button()
        Me.btnUA23Clr = New System.Windows.Forms.Button()
        Me.btnPayBack = New System.Windows.Forms.Button()
        Me.btnUG22clr = New System.Windows.Forms.Button()
        Me.btnUA22Clr = New System.Windows.Forms.Button()
        Me.btnUGST21clr = New System.Windows.Forms.Button()
        Me.btnUAcc21Clr = New System.Windows.Forms.Button()
        Me.lblPGSTIN = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.chkGCLR = New System.Windows.Forms.CheckBox()
        Me.btnUGST20 = New System.Windows.Forms.Button()
        Me.btnUAcc20 = New System.Windows.Forms.Button()
        Me.btnUGST = New System.Windows.Forms.Button()
        Me.btnULED = New System.Windows.Forms.Button()
        Me.btnUL = New System.Windows.Forms.Button()
        Me.txtGSrno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtASrno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblGSrNo = New System.Windows.Forms.Label()
        Me.lblASrNo = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.lblRemarkOutside = New System.Windows.Forms.Label()
        Me.btnGenInvoice = New System.Windows.Forms.Button()
        Me.txtLANCountVAT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.chkVCLR = New System.Windows.Forms.CheckBox()
        Me.txtEVATSrno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rdEVatUlight = New System.Windows.Forms.RadioButton()
        Me.rdEVatFull = New System.Windows.Forms.RadioButton()
        Me.rdEVatPopular = New System.Windows.Forms.RadioButton()
        Me.rdEVatLight = New System.Windows.Forms.RadioButton()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtEOSrNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rdEOFull = New System.Windows.Forms.RadioButton()
        Me.rdEOPopular = New System.Windows.Forms.RadioButton()
        Me.rdEOLight = New System.Windows.Forms.RadioButton()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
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
        Me.pnlRunkey = New System.Windows.Forms.Panel()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.txtGSTSrNo = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.txtACCSrNo = New System.Windows.Forms.Label()
        Me.lblEVName = New System.Windows.Forms.Label()
        Me.lblEOName = New System.Windows.Forms.Label()
        Me.xlblAmount = New System.Windows.Forms.Label()
        Me.chkNeedtoCheck = New System.Windows.Forms.CheckBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cboCurrYear = New System.Windows.Forms.ComboBox()
        Me.lblOldUpdate = New System.Windows.Forms.Label()
        Me.chkOCLR = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtvSrNo = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtSrNo = New System.Windows.Forms.Label()
        Me.pT = New System.Windows.Forms.PictureBox()
        Me.pE = New System.Windows.Forms.PictureBox()
        Me.pA = New System.Windows.Forms.PictureBox()
        Me.pS = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pC = New System.Windows.Forms.PictureBox()
        Me.pV = New System.Windows.Forms.PictureBox()
        Me.pX = New System.Windows.Forms.PictureBox()
        Me.btnGenRunkey = New System.Windows.Forms.Button()
        Me.rchkeXbrl = New System.Windows.Forms.CheckBox()
        Me.rChkECma = New System.Windows.Forms.CheckBox()
        Me.rChkEROC = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.rChkEAudit = New System.Windows.Forms.CheckBox()
        Me.rChkETds = New System.Windows.Forms.CheckBox()
        Me.rChkEVat = New System.Windows.Forms.CheckBox()
        Me.rChkETax = New System.Windows.Forms.CheckBox()
        Me.pR = New System.Windows.Forms.PictureBox()
        Me.rChkSTax = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pnlInvoice = New System.Windows.Forms.Panel()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.btnBillRemark = New System.Windows.Forms.Button()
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
        Me.InvoiceDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.chkInvPrepare = New System.Windows.Forms.CheckBox()
        Me.txtTotTax = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtGLess = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtAfterDisc = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtGAdd = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtDiscount = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtGross = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.cboRndType = New System.Windows.Forms.ComboBox()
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
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtTaxAmt6 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGoodsNm6 = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.txtAmt6 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtTotAmt6 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.btnExitInvoice = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnSaveInvData = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnPrepareInvoice = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtNet = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtRndOff = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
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
        Me.chkBillVerify = New System.Windows.Forms.CheckBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.pnlEntrMain = New System.Windows.Forms.Panel()
        Me.txtBanke = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.lblBanke = New System.Windows.Forms.Label()
        Me.TxtCHQNO = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnPartyHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnPartyAddress = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblFxDed = New System.Windows.Forms.Label()
        Me.CmbFxDed = New System.Windows.Forms.ComboBox()
        Me.btnExpDet = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.chkExpDet = New System.Windows.Forms.CheckBox()
        Me.ChkInterBank = New System.Windows.Forms.CheckBox()
        Me.lblInterIntra = New System.Windows.Forms.Label()
        Me.CboBTYPE = New System.Windows.Forms.ComboBox()
        Me.LblExType = New System.Windows.Forms.Label()
        Me.CboEXType = New System.Windows.Forms.ComboBox()
        Me.btnAgencyVoucherClearance = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnGSTInvClrInside = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnEditParty = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnAddParty = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnAdvance = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ChkAdvance = New System.Windows.Forms.CheckBox()
        Me.pnlDSCQ = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtDSCQtyx = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.CboExec = New System.Windows.Forms.ComboBox()
        Me.BtnTDet = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnChalDet = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblNewMod = New System.Windows.Forms.Label()
        Me.btnPayDetail = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtOBANK = New System.Windows.Forms.ComboBox()
        Me.CboChqType = New System.Windows.Forms.ComboBox()
        Me.LblChqType = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LblRupees = New System.Windows.Forms.Label()
        Me.DtADate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.LblRecOn = New System.Windows.Forms.Label()
        Me.DtDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.cboOcity = New System.Windows.Forms.ComboBox()
        Me.LblDATE = New System.Windows.Forms.Label()
        Me.LblCHQNO = New System.Windows.Forms.Label()
        Me.LblPARTY = New System.Windows.Forms.Label()
        Me.LblAMOUNT = New System.Windows.Forms.Label()
        Me.TxtAMOUNT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblREMARK = New System.Windows.Forms.Label()
        Me.LblSLIPNO = New System.Windows.Forms.Label()
        Me.TxtSLIPNO = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblOBANK = New System.Windows.Forms.Label()
        Me.LblOCITY = New System.Windows.Forms.Label()
        Me.TxtREMARK = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Btnsave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CboParty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtBank1 = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.PnlAddDet = New System.Windows.Forms.Panel()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.TxtGSTIN = New System.Windows.Forms.MaskedTextBox()
        Me.DtGST = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.btnPartyAdrBack = New System.Windows.Forms.Button()
        Me.txtxGSrNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtxASrNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblGST = New System.Windows.Forms.Label()
        Me.lblACC = New System.Windows.Forms.Label()
        Me.CboState = New System.Windows.Forms.ComboBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.txtxVSrNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblPHONE = New System.Windows.Forms.Label()
        Me.TxtPHONE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtESrNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.BtnUpdtAdd = New mySWTOOL.melraRel.MyButton.StylishButton()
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
        Me.CboBank = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.BtnProceed = New System.Windows.Forms.Button()
        Me.LblBANK = New System.Windows.Forms.Label()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.DgRCFLAG = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgNeedtoCheck = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOffClr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colValClr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colGSTClr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNotUpdt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBillNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DDgDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCHQNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPAMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DDgRCDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRCDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSLIPNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgInvClr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PAYMNTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RECEIVEDBY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DDgADATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgADATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYPTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRcptNo1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgExecNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCHQTYPEStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgOBANK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgOCITY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgREMARK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPayRemark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCHQTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIBankID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIBank = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTRTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgFLG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLINK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBANK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgETYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBillVerify = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGDisc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIPendAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlButtons = New System.Windows.Forms.Panel()
        Me.btnRefreshType = New System.Windows.Forms.Button()
        Me.BtnPrintChq = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnClrRecty = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnPendingInv = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnAParty = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtAParty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.btnAutoClearance = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnClearance = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.txtTotCnt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblCnt = New System.Windows.Forms.Label()
        Me.btnMMod = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnMultiEntry = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnOldInvClear = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ChkAll = New System.Windows.Forms.CheckBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.CboPType = New System.Windows.Forms.ComboBox()
        Me.LblTYPE = New System.Windows.Forms.Label()
        Me.TxtTotAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CboFBTYPE = New System.Windows.Forms.ComboBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.CboFEXType = New System.Windows.Forms.ComboBox()
        Me.TxtTotAmtClr = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.RdASelParty = New System.Windows.Forms.RadioButton()
        Me.CboCleared = New System.Windows.Forms.ComboBox()
        Me.cmbCMonth = New System.Windows.Forms.ComboBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.RdAAllParty = New System.Windows.Forms.RadioButton()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.BtnBClr = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnPrintRec = New System.Windows.Forms.Button()
        Me.btnSlipPrint = New System.Windows.Forms.Button()
        Me.BtnRem = New System.Windows.Forms.Button()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnMBack = New System.Windows.Forms.Button()
        Me.BtnMod = New System.Windows.Forms.Button()
        Me.lblSelectRec = New System.Windows.Forms.Label()
        Me.CboMonth = New System.Windows.Forms.ComboBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.pnlClearance = New System.Windows.Forms.Panel()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.DtClrDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.LblClrDate = New System.Windows.Forms.Label()
        Me.btnDscRcpt = New System.Windows.Forms.Button()
        Me.btnGoforRun = New System.Windows.Forms.Button()
        Me.pnlBRemark = New System.Windows.Forms.Panel()
        Me.btnrmarkback = New System.Windows.Forms.Button()
        Me.txtBillRemark = New System.Windows.Forms.TextBox()
        Me.PnlMNew = New System.Windows.Forms.Panel()
        Me.btnRemark = New System.Windows.Forms.Button()
        Me.BtnMEMod = New System.Windows.Forms.Button()
        Me.BtnMENew = New System.Windows.Forms.Button()
        Me.BtnMERem = New System.Windows.Forms.Button()
        Me.BtnMEBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.LblTotal = New System.Windows.Forms.Label()
        Me.BtnMESave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DgNew = New System.Windows.Forms.DataGridView()
        Me.DgNDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNChqNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNParty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNOBank = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNOBranch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNRem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNGType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNPlace = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNPType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNPTypeStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNPartyId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNSrno = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.DgPlaceHelp = New System.Windows.Forms.DataGridView()
        Me.DgCPlace = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGTypeHelp = New System.Windows.Forms.DataGridView()
        Me.DgGTypeStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlViewRem = New System.Windows.Forms.Panel()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.TxtGRemarkE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnRemBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.lblUpdateGrid = New System.Windows.Forms.Label()
        Me.btnULed1 = New System.Windows.Forms.Button()
        Me.btnUL1 = New System.Windows.Forms.Button()
        Me.btnUAGst = New System.Windows.Forms.Button()
        Me.btnUGST21 = New System.Windows.Forms.Button()
        Me.btnUAcc201 = New System.Windows.Forms.Button()
        Me.btnUAcc21 = New System.Windows.Forms.Button()
        Me.btnUGST2122 = New System.Windows.Forms.Button()
        Me.pnlActButn = New System.Windows.Forms.Panel()
        Me.btnUAcc24 = New System.Windows.Forms.Button()
        Me.btnUGST23 = New System.Windows.Forms.Button()
        Me.btnUAcc23 = New System.Windows.Forms.Button()
        Me.btnUGST22 = New System.Windows.Forms.Button()
        Me.btnUGST24 = New System.Windows.Forms.Button()
        Me.btnUAcc22 = New System.Windows.Forms.Button()
        Me.btnActPnl = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlSlpPrint.SuspendLayout()
        Me.PnlCDet.SuspendLayout()
        Me.PnlTDet.SuspendLayout()
        Me.PnlSType.SuspendLayout()
        Me.PnlODet.SuspendLayout()
        Me.PnlSDet.SuspendLayout()
        Me.PnlPaySlip.SuspendLayout()
        Me.pnlPayType.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlRunkey.SuspendLayout()
        CType(Me.pT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlInvoice.SuspendLayout()
        Me.pnlEntrMain.SuspendLayout()
        Me.pnlDSCQ.SuspendLayout()
        Me.PnlAddDet.SuspendLayout()
        Me.PnlGrid.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlButtons.SuspendLayout()
        Me.pnlClearance.SuspendLayout()
        Me.pnlBRemark.SuspendLayout()
        Me.PnlMNew.SuspendLayout()
        CType(Me.DgNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlParty.SuspendLayout()
        CType(Me.DgParty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgPlaceHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgGTypeHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlViewRem.SuspendLayout()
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
        Me.LblTitle.Size = New System.Drawing.Size(800, 22)
        Me.LblTitle.TabIndex = 96
        Me.LblTitle.Text = "PAY-IN-SLIP ENTRY"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlSlpPrint
        '
        Me.PnlSlpPrint.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlSlpPrint.Controls.Add(Me.Label10)
        Me.PnlSlpPrint.Controls.Add(Me.txtBankSlipNo)
        Me.PnlSlpPrint.Controls.Add(Me.TxtDepBranch)
        Me.PnlSlpPrint.Controls.Add(Me.Label7)
        Me.PnlSlpPrint.Controls.Add(Me.CboChqType1)
        Me.PnlSlpPrint.Controls.Add(Me.Label6)
        Me.PnlSlpPrint.Controls.Add(Me.BtnSlpPrint)
        Me.PnlSlpPrint.Controls.Add(Me.BtnSlpBack)
        Me.PnlSlpPrint.Controls.Add(Me.Label2)
        Me.PnlSlpPrint.Controls.Add(Me.DtPDate)
        Me.PnlSlpPrint.Controls.Add(Me.Label4)
        Me.PnlSlpPrint.Controls.Add(Me.Label5)
        Me.PnlSlpPrint.Controls.Add(Me.TxtPSlipNo)
        Me.PnlSlpPrint.Location = New System.Drawing.Point(5, 305)
        Me.PnlSlpPrint.Name = "PnlSlpPrint"
        Me.PnlSlpPrint.Size = New System.Drawing.Size(791, 207)
        Me.PnlSlpPrint.TabIndex = 101
        Me.PnlSlpPrint.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(271, 164)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(81, 15)
        Me.Label10.TabIndex = 111
        Me.Label10.Text = "Bank Slip No,"
        '
        'txtBankSlipNo
        '
        Me.txtBankSlipNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtBankSlipNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtBankSlipNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtBankSlipNo.AllowHelp = False
        Me.txtBankSlipNo.AllowsNegative = False
        Me.txtBankSlipNo.AllowsSpaces = True
        Me.txtBankSlipNo.AllowType = False
        Me.txtBankSlipNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.txtBankSlipNo.CharCase = True
        Me.txtBankSlipNo.conStr = Nothing
        Me.txtBankSlipNo.DecimalsPlaces = CType(0, Short)
        Me.txtBankSlipNo.EnableHelpButton = False
        Me.txtBankSlipNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBankSlipNo.ForeColor = System.Drawing.Color.Black
        Me.txtBankSlipNo.HasParentCntrl = True
        Me.txtBankSlipNo.HelpFieldName = ""
        Me.txtBankSlipNo.HelpImage = Nothing
        Me.txtBankSlipNo.HelpKeyField = ""
        Me.txtBankSlipNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtBankSlipNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtBankSlipNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtBankSlipNo.Location = New System.Drawing.Point(361, 161)
        Me.txtBankSlipNo.MaxValue = 999999999999999.0R
        Me.txtBankSlipNo.MinValue = 0R
        Me.txtBankSlipNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.txtBankSlipNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.MobileNo
        Me.txtBankSlipNo.Name = "txtBankSlipNo"
        Me.txtBankSlipNo.OpenHelpUp = False
        Me.txtBankSlipNo.PinCode = False
        Me.txtBankSlipNo.Size = New System.Drawing.Size(100, 21)
        Me.txtBankSlipNo.TabIndex = 5
        Me.txtBankSlipNo.TableName = ""
        '
        'TxtDepBranch
        '
        Me.TxtDepBranch.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDepBranch.FormattingEnabled = True
        Me.TxtDepBranch.Location = New System.Drawing.Point(361, 130)
        Me.TxtDepBranch.Name = "TxtDepBranch"
        Me.TxtDepBranch.Size = New System.Drawing.Size(238, 23)
        Me.TxtDepBranch.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(271, 131)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 15)
        Me.Label7.TabIndex = 109
        Me.Label7.Text = "Deposited at"
        '
        'CboChqType1
        '
        Me.CboChqType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboChqType1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboChqType1.FormattingEnabled = True
        Me.CboChqType1.Items.AddRange(New Object() {"All", "Clearing", "Transfer", "Outstation", "Cash"})
        Me.CboChqType1.Location = New System.Drawing.Point(361, 100)
        Me.CboChqType1.Name = "CboChqType1"
        Me.CboChqType1.Size = New System.Drawing.Size(124, 23)
        Me.CboChqType1.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(271, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 15)
        Me.Label6.TabIndex = 107
        Me.Label6.Text = "Cheque"
        '
        'BtnSlpPrint
        '
        Me.BtnSlpPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSlpPrint.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnSlpPrint.FlatAppearance.BorderSize = 2
        Me.BtnSlpPrint.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSlpPrint.ForeColor = System.Drawing.Color.Maroon
        Me.BtnSlpPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSlpPrint.ImageKey = "(none)"
        Me.BtnSlpPrint.Location = New System.Drawing.Point(648, 129)
        Me.BtnSlpPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSlpPrint.Name = "BtnSlpPrint"
        Me.BtnSlpPrint.Size = New System.Drawing.Size(101, 50)
        Me.BtnSlpPrint.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.LargeButton
        Me.BtnSlpPrint.TabIndex = 6
        Me.BtnSlpPrint.Text = "Print Slip" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F8"
        Me.BtnSlpPrint.UseVisualStyleBackColor = True
        '
        'BtnSlpBack
        '
        Me.BtnSlpBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSlpBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnSlpBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnSlpBack.FlatAppearance.BorderSize = 2
        Me.BtnSlpBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSlpBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSlpBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSlpBack.ImageKey = "(none)"
        Me.BtnSlpBack.Location = New System.Drawing.Point(66, 130)
        Me.BtnSlpBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSlpBack.Name = "BtnSlpBack"
        Me.BtnSlpBack.Size = New System.Drawing.Size(74, 52)
        Me.BtnSlpBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.LargeButton
        Me.BtnSlpBack.TabIndex = 7
        Me.BtnSlpBack.Text = "&Back" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esc."
        Me.BtnSlpBack.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(787, 31)
        Me.Label2.TabIndex = 103
        Me.Label2.Text = "PAY-IN-SLIP PRINT"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DtPDate
        '
        Me.DtPDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtPDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtPDate.ActiveForeColor = System.Drawing.Color.Red
        Me.DtPDate.AllowBlank = True
        Me.DtPDate.CalOnUp = False
        Me.DtPDate.calVisible = True
        Me.DtPDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtPDate.ForeColor = System.Drawing.Color.Black
        Me.DtPDate.InActiveBackColor = System.Drawing.Color.White
        Me.DtPDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtPDate.InActiveForeColor = System.Drawing.Color.Black
        Me.DtPDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtPDate.Location = New System.Drawing.Point(361, 44)
        Me.DtPDate.Mask = "00/00/0000"
        Me.DtPDate.MaxDate = New Date(CType(0, Long))
        Me.DtPDate.MinDate = New Date(CType(0, Long))
        Me.DtPDate.Name = "DtPDate"
        Me.DtPDate.ShowCalButton = True
        Me.DtPDate.Size = New System.Drawing.Size(65, 21)
        Me.DtPDate.TabIndex = 1
        Me.DtPDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtPDate.ToolTipText = "Invalid Date !!"
        Me.DtPDate.ValidatingType = GetType(Date)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(271, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 15)
        Me.Label4.TabIndex = 100
        Me.Label4.Text = "Slip Date"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(271, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 15)
        Me.Label5.TabIndex = 102
        Me.Label5.Text = "S/w Slip No."
        '
        'TxtPSlipNo
        '
        Me.TxtPSlipNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPSlipNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPSlipNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPSlipNo.AllowHelp = False
        Me.TxtPSlipNo.AllowsNegative = False
        Me.TxtPSlipNo.AllowsSpaces = True
        Me.TxtPSlipNo.AllowType = False
        Me.TxtPSlipNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtPSlipNo.CharCase = True
        Me.TxtPSlipNo.conStr = Nothing
        Me.TxtPSlipNo.DecimalsPlaces = CType(0, Short)
        Me.TxtPSlipNo.EnableHelpButton = False
        Me.TxtPSlipNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPSlipNo.ForeColor = System.Drawing.Color.Black
        Me.TxtPSlipNo.HasParentCntrl = True
        Me.TxtPSlipNo.HelpFieldName = ""
        Me.TxtPSlipNo.HelpImage = Nothing
        Me.TxtPSlipNo.HelpKeyField = ""
        Me.TxtPSlipNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPSlipNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPSlipNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPSlipNo.Location = New System.Drawing.Point(361, 72)
        Me.TxtPSlipNo.MaxValue = 999999999999999.0R
        Me.TxtPSlipNo.MinValue = 0R
        Me.TxtPSlipNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.TxtPSlipNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.MobileNo
        Me.TxtPSlipNo.Name = "TxtPSlipNo"
        Me.TxtPSlipNo.OpenHelpUp = False
        Me.TxtPSlipNo.PinCode = False
        Me.TxtPSlipNo.Size = New System.Drawing.Size(100, 21)
        Me.TxtPSlipNo.TabIndex = 2
        Me.TxtPSlipNo.TableName = ""
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PnlCDet
        '
        Me.PnlCDet.Controls.Add(Me.BtnMap)
        Me.PnlCDet.Controls.Add(Me.Label51)
        Me.PnlCDet.Controls.Add(Me.TxtChAmt)
        Me.PnlCDet.Controls.Add(Me.DtChDate)
        Me.PnlCDet.Controls.Add(Me.Label52)
        Me.PnlCDet.Controls.Add(Me.BtnChlBack)
        Me.PnlCDet.Controls.Add(Me.Label53)
        Me.PnlCDet.Controls.Add(Me.ChkChlEnt)
        Me.PnlCDet.Controls.Add(Me.Label54)
        Me.PnlCDet.Controls.Add(Me.TxtBsrCd)
        Me.PnlCDet.Controls.Add(Me.TxtChNo)
        Me.PnlCDet.Location = New System.Drawing.Point(6, 30)
        Me.PnlCDet.Name = "PnlCDet"
        Me.PnlCDet.Size = New System.Drawing.Size(791, 482)
        Me.PnlCDet.TabIndex = 389
        Me.PnlCDet.Visible = False
        '
        'BtnMap
        '
        Me.BtnMap.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnMap.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMap.Location = New System.Drawing.Point(274, 230)
        Me.BtnMap.Name = "BtnMap"
        Me.BtnMap.Size = New System.Drawing.Size(209, 38)
        Me.BtnMap.TabIndex = 5
        Me.BtnMap.Text = "Mapping with TDS entry"
        Me.BtnMap.UseVisualStyleBackColor = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(275, 284)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(94, 15)
        Me.Label51.TabIndex = 208
        Me.Label51.Text = "Challan Amount"
        '
        'TxtChAmt
        '
        Me.TxtChAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtChAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChAmt.AllowHelp = False
        Me.TxtChAmt.AllowsNegative = False
        Me.TxtChAmt.AllowsSpaces = True
        Me.TxtChAmt.AllowType = False
        Me.TxtChAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtChAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChAmt.CharCase = False
        Me.TxtChAmt.conStr = Nothing
        Me.TxtChAmt.DecimalsPlaces = CType(0, Short)
        Me.TxtChAmt.EnableHelpButton = False
        Me.TxtChAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtChAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtChAmt.HasParentCntrl = True
        Me.TxtChAmt.HelpFieldName = ""
        Me.TxtChAmt.HelpImage = Nothing
        Me.TxtChAmt.HelpKeyField = ""
        Me.TxtChAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtChAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChAmt.Location = New System.Drawing.Point(384, 281)
        Me.TxtChAmt.MaxValue = 999999999999999.0R
        Me.TxtChAmt.MinValue = 0R
        Me.TxtChAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Debit
        Me.TxtChAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.MobileNo
        Me.TxtChAmt.Name = "TxtChAmt"
        Me.TxtChAmt.OpenHelpUp = False
        Me.TxtChAmt.PinCode = False
        Me.TxtChAmt.Size = New System.Drawing.Size(100, 21)
        Me.TxtChAmt.TabIndex = 6
        Me.TxtChAmt.TableName = ""
        Me.TxtChAmt.Text = "0"
        Me.TxtChAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
        InitializeComponentPart11()
        InitializeComponentPart12()
    End Sub

End Class
End Namespace
