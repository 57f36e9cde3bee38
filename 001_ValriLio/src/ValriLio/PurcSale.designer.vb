Namespace ValriLio
Partial Class PurcSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblCLRAMT = New System.Windows.Forms.Label()
        Me.LblDELDATE = New System.Windows.Forms.Label()
        Me.LblSTATUS = New System.Windows.Forms.Label()
        Me.LblDISCOUNT = New System.Windows.Forms.Label()
        Me.LblINTEREST = New System.Windows.Forms.Label()
        Me.LblRMARK1 = New System.Windows.Forms.Label()
        Me.LblDELTHRU = New System.Windows.Forms.Label()
        Me.LblDELREF = New System.Windows.Forms.Label()
        Me.LblORDDT = New System.Windows.Forms.Label()
        Me.LblORDNO = New System.Windows.Forms.Label()
        Me.LblCHDATE = New System.Windows.Forms.Label()
        Me.LblCHNO = New System.Windows.Forms.Label()
        Me.LblSFORM = New System.Windows.Forms.Label()
        Me.LblDFORM = New System.Windows.Forms.Label()
        Me.LblNFORM = New System.Windows.Forms.Label()
        Me.LblAFORM = New System.Windows.Forms.Label()
        Me.LblCH_BILL = New System.Windows.Forms.Label()
        Me.LblDATE = New System.Windows.Forms.Label()
        Me.LblBILL = New System.Windows.Forms.Label()
        Me.LblPARTY = New System.Windows.Forms.Label()
        Me.LblAMOUNT = New System.Windows.Forms.Label()
        Me.LblREMARK = New System.Windows.Forms.Label()
        Me.LblAGENT = New System.Windows.Forms.Label()
        Me.LblA = New System.Windows.Forms.Label()
        Me.LblB = New System.Windows.Forms.Label()
        Me.LblC = New System.Windows.Forms.Label()
        Me.LblD = New System.Windows.Forms.Label()
        Me.LblE = New System.Windows.Forms.Label()
        Me.LblA1 = New System.Windows.Forms.Label()
        Me.LblB1 = New System.Windows.Forms.Label()
        Me.LblC1 = New System.Windows.Forms.Label()
        Me.LblD1 = New System.Windows.Forms.Label()
        Me.LblE1 = New System.Windows.Forms.Label()
        Me.LblRNDOFF = New System.Windows.Forms.Label()
        Me.LblTAXES = New System.Windows.Forms.Label()
        Me.LblEXCISEP = New System.Windows.Forms.Label()
        Me.LblLSTP = New System.Windows.Forms.Label()
        Me.LblGBTYPE = New System.Windows.Forms.Label()
        Me.LblDISCP = New System.Windows.Forms.Label()
        Me.LblDISCV = New System.Windows.Forms.Label()
        Me.LblBTYPE = New System.Windows.Forms.Label()
        Me.LblEXPP = New System.Windows.Forms.Label()
        Me.LblTRADACC = New System.Windows.Forms.Label()
        Me.LblUNDER = New System.Windows.Forms.Label()
        Me.PnlEntry = New System.Windows.Forms.Panel()
        Me.txtPrefix = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtPostfix = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtDISCP = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlServTax = New System.Windows.Forms.Panel()
        Me.lblKKC = New System.Windows.Forms.Label()
        Me.txtKC = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtKCRt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TxtSBC = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtSBCRt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtSTA = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtSTP = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtSHEP = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtSHEA = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtSEP = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtSEA = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ChkBillType = New System.Windows.Forms.CheckBox()
        Me.cboRndType = New System.Windows.Forms.ComboBox()
        Me.PnlLstTax = New System.Windows.Forms.Panel()
        Me.TxtLSTA = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtLSTP = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtEXCISEA = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtEXCISEP = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TxtIntrTaxAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtOthInvc = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.CboInvType = New System.Windows.Forms.ComboBox()
        Me.LblNewMod = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TxtREMARK = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtREMARK1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CboBTYPE = New System.Windows.Forms.ComboBox()
        Me.CboTAXES = New System.Windows.Forms.ComboBox()
        Me.CboUNDER = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TxtAmtTax = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TxtAmtAftDisc = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnAddDet = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnLessDet = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Btnsave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnBAgainstF = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnOrdDet = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtLessChrg = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtAddChrg = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtAMOUNT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtBILL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DtDATE = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.CboCH_BILL = New System.Windows.Forms.ComboBox()
        Me.TxtGBTYPE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtDISCV = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtDISCA = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtRNDOFF = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtPartyNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtTradAcNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtAgentNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.PnlGoodGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnGPrnt = New System.Windows.Forms.Button()
        Me.BtnGQry = New System.Windows.Forms.Button()
        Me.BtnPrice = New System.Windows.Forms.Button()
        Me.TxtGSearch = New System.Windows.Forms.TextBox()
        Me.DgGoodsDet = New System.Windows.Forms.DataGridView()
        Me.DgGNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGTOTAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGREMARK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCATEGORY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGH = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGDISC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGGOODS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSLINK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.BtnGNew = New System.Windows.Forms.Button()
        Me.BtnGMod = New System.Windows.Forms.Button()
        Me.BtnGRem = New System.Windows.Forms.Button()
        Me.ChkGoods = New System.Windows.Forms.CheckBox()
        Me.PnlLessChrg = New System.Windows.Forms.Panel()
        Me.BtnBackLessChrg = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtE1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtD1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtC1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtB1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtA1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlAddChrg = New System.Windows.Forms.Panel()
        Me.TxtEXPP = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnBackAddChrg = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtA = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtD = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtC = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtB = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlBAgainstFrm = New System.Windows.Forms.Panel()
        Me.BtnBackForm = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DtDFORM = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.CboSFORM = New System.Windows.Forms.ComboBox()
        Me.TxtAFORM = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtNFORM = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlOrder1 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.DtDue = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtNDays = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnBackOrder = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblDueOn = New System.Windows.Forms.Label()
        Me.LblNDueDays = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.DtCHDATE = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.DtORDDT = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtORDNO = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtCHNO = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtDELREF = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtDELTHRU = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlClearance = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.DtDELDATE = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.BtnBackClr = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnClrDetail = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnClrSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlClrMain = New System.Windows.Forms.Panel()
        Me.RdFully = New System.Windows.Forms.RadioButton()
        Me.RdPartly = New System.Windows.Forms.RadioButton()
        Me.RdPending = New System.Windows.Forms.RadioButton()
        Me.TxtRMARK2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtRMARK1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtINTEREST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtDISCOUNT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtCLRAMT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblPartydet = New System.Windows.Forms.Label()
        Me.PnlClrDetail = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.PnlClrDetEntry = New System.Windows.Forms.Panel()
        Me.lblBank = New System.Windows.Forms.Label()
        Me.CboBank = New System.Windows.Forms.ComboBox()
        Me.TxtClrBank = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.LblChqNo = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RdCash = New System.Windows.Forms.RadioButton()
        Me.RdBank = New System.Windows.Forms.RadioButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtIRemark = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DtIDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.BtnBackClrDetEnt = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnClrDetSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlClrType = New System.Windows.Forms.Panel()
        Me.RdOther = New System.Windows.Forms.RadioButton()
        Me.RdInterest = New System.Windows.Forms.RadioButton()
        Me.RdInvoiceAmt = New System.Windows.Forms.RadioButton()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TxtIAMOUNT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlClrDetGrid = New System.Windows.Forms.Panel()
        Me.BtnClrNew = New System.Windows.Forms.Button()
        Me.BtnClrMod = New System.Windows.Forms.Button()
        Me.BtnClrRem = New System.Windows.Forms.Button()
        Me.BtnBackClrDetGrid = New System.Windows.Forms.Button()
        Me.DgIPaid = New System.Windows.Forms.DataGridView()
        Me.DgTYPESTR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIREMARK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgISrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgISLINK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIFLAG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIPARTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlGoodEntry = New mySWTOOL.melraRel.MyPnlEntry()
        Me.pnlQtyRate = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LblQTY = New System.Windows.Forms.Label()
        Me.TxtQTY = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblRATE = New System.Windows.Forms.Label()
        Me.TxtRATE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGB = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGH = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblGRATE = New System.Windows.Forms.Label()
        Me.TxtGRATE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblGDISC = New System.Windows.Forms.Label()
        Me.TxtGDISC = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.CboTAXES1 = New System.Windows.Forms.ComboBox()
        Me.CboBTYPE1 = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.LblGNewMod = New System.Windows.Forms.Label()
        Me.TxtGoodsNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtGAMOUNT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtGRemark = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblCATEGORY = New System.Windows.Forms.Label()
        Me.TxtCATEGORY = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnGSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnGBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TxtIntrTaxRt1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.TxtIntrTaxAmt1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TxtAmtTax1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlLstTax1 = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.LblEXCISEP1 = New System.Windows.Forms.Label()
        Me.TxtLSTA1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtLSTP1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblLSTP1 = New System.Windows.Forms.Label()
        Me.TxtEXCISEA1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtEXCISEP1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlServTax1 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblKKC1 = New System.Windows.Forms.Label()
        Me.txtKC1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtKCRt1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TxtSTA1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TxtSTP1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.TxtSBC1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtSEA1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtSBCRt1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtSEP1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.TxtSHEA1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtSHEP1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Pnlgrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnPrnt = New System.Windows.Forms.Button()
        Me.BtnQry = New System.Windows.Forms.Button()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.DgMARK = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgStatusStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBOPT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgINVCTYPESTR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DDgDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBILL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYCT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYAREA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTermsDays = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNDueDays = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDUE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCLRAMT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgINTEREST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDISCOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDueAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAgentNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTRADENM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgREMARK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgREMARK1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCH_BILL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDELTHRU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDELREF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDELDT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgORDDT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgORDNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDELDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRNDOFF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTotAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTAX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTAXES = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDISCV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDISCA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAMTAFTDISC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLSTP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLSTA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgEXCISEP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgEXCISEA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAMTWITHTAX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgOINVCTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgS3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgS4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgS7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgS8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgS9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgS10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgS5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgS6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgS1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgS2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgA1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgB1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgC1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgD1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgEXPP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgE1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDUMMAMT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCHDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCHNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDISCP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgEXCISEV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLSTV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSTATUS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGBTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgMILLREF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSFORM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDFORM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNFORM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAFORM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCOMMAMT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgUNDER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRMARK1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRMARK2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBTYPESTR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgUNDERSTR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTAXESTR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTRADACC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAGENT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLINK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSLINK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgINVCTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRndType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBillVerify = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgESrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgVSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnChallan = New System.Windows.Forms.Button()
        Me.btnEMainInvoice = New System.Windows.Forms.Button()
        Me.btnViewPDF = New System.Windows.Forms.Button()
        Me.btnView = New System.Windows.Forms.Button()
        Me.btnRefreshEVSrNo = New System.Windows.Forms.Button()
        Me.BtnPrintInv = New System.Windows.Forms.Button()
        Me.BtnPayment = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnMod = New System.Windows.Forms.Button()
        Me.BtnRem = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.PnlEntry.SuspendLayout()
        Me.PnlServTax.SuspendLayout()
        Me.PnlLstTax.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlGoodGrid.SuspendLayout()
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlLessChrg.SuspendLayout()
        Me.PnlAddChrg.SuspendLayout()
        Me.PnlBAgainstFrm.SuspendLayout()
        Me.PnlOrder1.SuspendLayout()
        Me.PnlClearance.SuspendLayout()
        Me.PnlClrMain.SuspendLayout()
        Me.PnlClrDetail.SuspendLayout()
        Me.PnlClrDetEntry.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PnlClrType.SuspendLayout()
        Me.PnlClrDetGrid.SuspendLayout()
        CType(Me.DgIPaid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGoodEntry.SuspendLayout()
        Me.pnlQtyRate.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PnlLstTax1.SuspendLayout()
        Me.PnlServTax1.SuspendLayout()
        Me.Pnlgrid.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.LblTitle.Text = "PURCHASE INVOICE"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCLRAMT
        '
        Me.LblCLRAMT.AutoSize = True
        Me.LblCLRAMT.Location = New System.Drawing.Point(19, 160)
        Me.LblCLRAMT.Name = "LblCLRAMT"
        Me.LblCLRAMT.Size = New System.Drawing.Size(43, 13)
        Me.LblCLRAMT.TabIndex = 32
        Me.LblCLRAMT.Text = "Amount"
        '
        'LblDELDATE
        '
        Me.LblDELDATE.AutoSize = True
        Me.LblDELDATE.Location = New System.Drawing.Point(19, 114)
        Me.LblDELDATE.Name = "LblDELDATE"
        Me.LblDELDATE.Size = New System.Drawing.Size(30, 13)
        Me.LblDELDATE.TabIndex = 34
        Me.LblDELDATE.Text = "Date"
        '
        'LblSTATUS
        '
        Me.LblSTATUS.AutoSize = True
        Me.LblSTATUS.Location = New System.Drawing.Point(19, 31)
        Me.LblSTATUS.Name = "LblSTATUS"
        Me.LblSTATUS.Size = New System.Drawing.Size(55, 13)
        Me.LblSTATUS.TabIndex = 36
        Me.LblSTATUS.Text = "Clearance"
        '
        'LblDISCOUNT
        '
        Me.LblDISCOUNT.AutoSize = True
        Me.LblDISCOUNT.Location = New System.Drawing.Point(19, 137)
        Me.LblDISCOUNT.Name = "LblDISCOUNT"
        Me.LblDISCOUNT.Size = New System.Drawing.Size(49, 13)
        Me.LblDISCOUNT.TabIndex = 108
        Me.LblDISCOUNT.Text = "Discount"
        '
        'LblINTEREST
        '
        Me.LblINTEREST.AutoSize = True
        Me.LblINTEREST.Location = New System.Drawing.Point(19, 183)
        Me.LblINTEREST.Name = "LblINTEREST"
        Me.LblINTEREST.Size = New System.Drawing.Size(42, 13)
        Me.LblINTEREST.TabIndex = 106
        Me.LblINTEREST.Text = "Interest"
        '
        'LblRMARK1
        '
        Me.LblRMARK1.AutoSize = True
        Me.LblRMARK1.Location = New System.Drawing.Point(21, 206)
        Me.LblRMARK1.Name = "LblRMARK1"
        Me.LblRMARK1.Size = New System.Drawing.Size(44, 13)
        Me.LblRMARK1.TabIndex = 140
        Me.LblRMARK1.Text = "Remark"
        '
        'LblDELTHRU
        '
        Me.LblDELTHRU.AutoSize = True
        Me.LblDELTHRU.Location = New System.Drawing.Point(13, 60)
        Me.LblDELTHRU.Name = "LblDELTHRU"
        Me.LblDELTHRU.Size = New System.Drawing.Size(66, 13)
        Me.LblDELTHRU.TabIndex = 20
        Me.LblDELTHRU.Text = "Delivery thru"
        '
        'LblDELREF
        '
        Me.LblDELREF.AutoSize = True
        Me.LblDELREF.Location = New System.Drawing.Point(206, 60)
        Me.LblDELREF.Name = "LblDELREF"
        Me.LblDELREF.Size = New System.Drawing.Size(37, 13)
        Me.LblDELREF.TabIndex = 22
        Me.LblDELREF.Text = "Ref. #"
        '
        'LblORDDT
        '
        Me.LblORDDT.AutoSize = True
        Me.LblORDDT.Location = New System.Drawing.Point(13, 12)
        Me.LblORDDT.Name = "LblORDDT"
        Me.LblORDDT.Size = New System.Drawing.Size(57, 13)
        Me.LblORDDT.TabIndex = 26
        Me.LblORDDT.Text = "Order date"
        '
        'LblORDNO
        '
        Me.LblORDNO.AutoSize = True
        Me.LblORDNO.Location = New System.Drawing.Point(206, 12)
        Me.LblORDNO.Name = "LblORDNO"
        Me.LblORDNO.Size = New System.Drawing.Size(43, 13)
        Me.LblORDNO.TabIndex = 28
        Me.LblORDNO.Text = "Order #"
        '
        'LblCHDATE
        '
        Me.LblCHDATE.AutoSize = True
        Me.LblCHDATE.Location = New System.Drawing.Point(13, 36)
        Me.LblCHDATE.Name = "LblCHDATE"
        Me.LblCHDATE.Size = New System.Drawing.Size(66, 13)
        Me.LblCHDATE.TabIndex = 102
        Me.LblCHDATE.Text = "Challan date"
        '
        'LblCHNO
        '
        Me.LblCHNO.AutoSize = True
        Me.LblCHNO.Location = New System.Drawing.Point(206, 36)
        Me.LblCHNO.Name = "LblCHNO"
        Me.LblCHNO.Size = New System.Drawing.Size(52, 13)
        Me.LblCHNO.TabIndex = 104
        Me.LblCHNO.Text = "Challan #"
        '
        'LblSFORM
        '
        Me.LblSFORM.AutoSize = True
        Me.LblSFORM.Location = New System.Drawing.Point(12, 84)
        Me.LblSFORM.Name = "LblSFORM"
        Me.LblSFORM.Size = New System.Drawing.Size(52, 13)
        Me.LblSFORM.TabIndex = 124
        Me.LblSFORM.Text = "Delivered"
        '
        'LblDFORM
        '
        Me.LblDFORM.AutoSize = True
        Me.LblDFORM.Location = New System.Drawing.Point(12, 59)
        Me.LblDFORM.Name = "LblDFORM"
        Me.LblDFORM.Size = New System.Drawing.Size(56, 13)
        Me.LblDFORM.TabIndex = 126
        Me.LblDFORM.Text = "Form Date"
        '
        'LblNFORM
        '
        Me.LblNFORM.AutoSize = True
        Me.LblNFORM.Location = New System.Drawing.Point(12, 36)
        Me.LblNFORM.Name = "LblNFORM"
        Me.LblNFORM.Size = New System.Drawing.Size(40, 13)
        Me.LblNFORM.TabIndex = 128
        Me.LblNFORM.Text = "Form #"
        '
        'LblAFORM
        '
        Me.LblAFORM.AutoSize = True
        Me.LblAFORM.Location = New System.Drawing.Point(12, 12)
        Me.LblAFORM.Name = "LblAFORM"
        Me.LblAFORM.Size = New System.Drawing.Size(68, 13)
        Me.LblAFORM.TabIndex = 130
        Me.LblAFORM.Text = "Form Against"
        '
        'LblCH_BILL
        '
        Me.LblCH_BILL.AutoSize = True
        Me.LblCH_BILL.Location = New System.Drawing.Point(579, 91)
        Me.LblCH_BILL.Name = "LblCH_BILL"
        Me.LblCH_BILL.Size = New System.Drawing.Size(40, 13)
        Me.LblCH_BILL.TabIndex = 2
        Me.LblCH_BILL.Text = "Entry ?"
        '
        'LblDATE
        '
        Me.LblDATE.AutoSize = True
        Me.LblDATE.Location = New System.Drawing.Point(8, 36)
        Me.LblDATE.Name = "LblDATE"
        Me.LblDATE.Size = New System.Drawing.Size(30, 13)
        Me.LblDATE.TabIndex = 4
        Me.LblDATE.Text = "Date"
        '
        'LblBILL
        '
        Me.LblBILL.AutoSize = True
        Me.LblBILL.Location = New System.Drawing.Point(153, 36)
        Me.LblBILL.Name = "LblBILL"
        Me.LblBILL.Size = New System.Drawing.Size(28, 13)
        Me.LblBILL.TabIndex = 6
        Me.LblBILL.Text = "No#"
        '
        'LblPARTY
        '
        Me.LblPARTY.AutoSize = True
        Me.LblPARTY.Location = New System.Drawing.Point(8, 62)
        Me.LblPARTY.Name = "LblPARTY"
        Me.LblPARTY.Size = New System.Drawing.Size(31, 13)
        Me.LblPARTY.TabIndex = 8
        Me.LblPARTY.Text = "Party"
        '
        'LblAMOUNT
        '
        Me.LblAMOUNT.AutoSize = True
        Me.LblAMOUNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAMOUNT.Location = New System.Drawing.Point(499, 463)
        Me.LblAMOUNT.Name = "LblAMOUNT"
        Me.LblAMOUNT.Size = New System.Drawing.Size(99, 15)
        Me.LblAMOUNT.TabIndex = 10
        Me.LblAMOUNT.Text = "Total Bill Amount"
        '
        'LblREMARK
        '
        Me.LblREMARK.AutoSize = True
        Me.LblREMARK.Location = New System.Drawing.Point(358, 9)
        Me.LblREMARK.Name = "LblREMARK"
        Me.LblREMARK.Size = New System.Drawing.Size(65, 13)
        Me.LblREMARK.TabIndex = 12
        Me.LblREMARK.Text = "Remark (F1)"
        '
        'LblAGENT
        '
        Me.LblAGENT.AutoSize = True
        Me.LblAGENT.Location = New System.Drawing.Point(8, 87)
        Me.LblAGENT.Name = "LblAGENT"
        Me.LblAGENT.Size = New System.Drawing.Size(35, 13)
        Me.LblAGENT.TabIndex = 30
        Me.LblAGENT.Text = "Agent"
        '
        'LblA
        '
        Me.LblA.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblA.Location = New System.Drawing.Point(10, 12)
        Me.LblA.Name = "LblA"
        Me.LblA.Size = New System.Drawing.Size(138, 15)
        Me.LblA.TabIndex = 38
        Me.LblA.Text = "A"
        '
        'LblB
        '
        Me.LblB.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblB.Location = New System.Drawing.Point(10, 33)
        Me.LblB.Name = "LblB"
        Me.LblB.Size = New System.Drawing.Size(138, 15)
        Me.LblB.TabIndex = 40
        Me.LblB.Text = "B"
        '
        'LblC
        '
        Me.LblC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblC.Location = New System.Drawing.Point(10, 54)
        Me.LblC.Name = "LblC"
        Me.LblC.Size = New System.Drawing.Size(138, 15)
        Me.LblC.TabIndex = 42
        Me.LblC.Text = "C"
        '
        'LblD
        '
        Me.LblD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblD.Location = New System.Drawing.Point(10, 75)
        Me.LblD.Name = "LblD"
        Me.LblD.Size = New System.Drawing.Size(138, 15)
        Me.LblD.TabIndex = 44
        Me.LblD.Text = "D"
        '
        'LblE
        '
        Me.LblE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblE.Location = New System.Drawing.Point(10, 96)
        Me.LblE.Name = "LblE"
        Me.LblE.Size = New System.Drawing.Size(138, 15)
        Me.LblE.TabIndex = 46
        Me.LblE.Text = "E"
        '
        'LblA1
        '
        Me.LblA1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblA1.Location = New System.Drawing.Point(14, 10)
        Me.LblA1.Name = "LblA1"
        Me.LblA1.Size = New System.Drawing.Size(160, 15)
        Me.LblA1.TabIndex = 48
        Me.LblA1.Text = "A1"
        '
        'LblB1
        '
        Me.LblB1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblB1.Location = New System.Drawing.Point(14, 31)
        Me.LblB1.Name = "LblB1"
        Me.LblB1.Size = New System.Drawing.Size(160, 15)
        Me.LblB1.TabIndex = 50
        Me.LblB1.Text = "B1"
        '
        'LblC1
        '
        Me.LblC1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblC1.Location = New System.Drawing.Point(14, 52)
        Me.LblC1.Name = "LblC1"
        Me.LblC1.Size = New System.Drawing.Size(160, 15)
        Me.LblC1.TabIndex = 52
        Me.LblC1.Text = "C1"
        '
        'LblD1
        '
        Me.LblD1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblD1.Location = New System.Drawing.Point(14, 73)
        Me.LblD1.Name = "LblD1"
        Me.LblD1.Size = New System.Drawing.Size(160, 15)
        Me.LblD1.TabIndex = 54
        Me.LblD1.Text = "D1"
        '
        'LblE1
        '
        Me.LblE1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblE1.Location = New System.Drawing.Point(14, 94)
        Me.LblE1.Name = "LblE1"
        Me.LblE1.Size = New System.Drawing.Size(160, 15)
        Me.LblE1.TabIndex = 56
        Me.LblE1.Text = "E1"
        '
        'LblRNDOFF
        '
        Me.LblRNDOFF.AutoSize = True
        Me.LblRNDOFF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRNDOFF.Location = New System.Drawing.Point(499, 437)
        Me.LblRNDOFF.Name = "LblRNDOFF"
        Me.LblRNDOFF.Size = New System.Drawing.Size(74, 15)
        Me.LblRNDOFF.TabIndex = 58
        Me.LblRNDOFF.Text = "Rounded off"
        '
        'LblTAXES
        '
        Me.LblTAXES.AutoSize = True
        Me.LblTAXES.Location = New System.Drawing.Point(6, 34)
        Me.LblTAXES.Name = "LblTAXES"
        Me.LblTAXES.Size = New System.Drawing.Size(36, 13)
        Me.LblTAXES.TabIndex = 62
        Me.LblTAXES.Text = "Taxes"
        '
        'LblEXCISEP
        '
        Me.LblEXCISEP.AutoSize = True
        Me.LblEXCISEP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEXCISEP.Location = New System.Drawing.Point(1, 20)
        Me.LblEXCISEP.Name = "LblEXCISEP"
        Me.LblEXCISEP.Size = New System.Drawing.Size(67, 14)
        Me.LblEXCISEP.TabIndex = 64
        Me.LblEXCISEP.Text = "Add. VAT @"
        '
        'LblLSTP
        '
        Me.LblLSTP.AutoSize = True
        Me.LblLSTP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLSTP.Location = New System.Drawing.Point(1, 3)
        Me.LblLSTP.Name = "LblLSTP"
        Me.LblLSTP.Size = New System.Drawing.Size(55, 14)
        Me.LblLSTP.TabIndex = 70
        Me.LblLSTP.Text = "Lst/Cst @"
        '
        'LblGBTYPE
        '
        Me.LblGBTYPE.AutoSize = True
        Me.LblGBTYPE.Location = New System.Drawing.Point(579, 70)
        Me.LblGBTYPE.Name = "LblGBTYPE"
        Me.LblGBTYPE.Size = New System.Drawing.Size(94, 13)
        Me.LblGBTYPE.TabIndex = 98
        Me.LblGBTYPE.Text = "Goods Description"
        '
        'LblDISCP
        '
        Me.LblDISCP.AutoSize = True
        Me.LblDISCP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDISCP.Location = New System.Drawing.Point(9, 389)
        Me.LblDISCP.Name = "LblDISCP"
        Me.LblDISCP.Size = New System.Drawing.Size(70, 15)
        Me.LblDISCP.TabIndex = 112
        Me.LblDISCP.Text = "Discount @"
        '
        'LblDISCV
        '
        Me.LblDISCV.AutoSize = True
        Me.LblDISCV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDISCV.Location = New System.Drawing.Point(9, 363)
        Me.LblDISCV.Name = "LblDISCV"
        Me.LblDISCV.Size = New System.Drawing.Size(84, 15)
        Me.LblDISCV.TabIndex = 114
        Me.LblDISCV.Text = "Gross Amount"
        '
        'LblBTYPE
        '
        Me.LblBTYPE.AutoSize = True
        Me.LblBTYPE.Location = New System.Drawing.Point(6, 8)
        Me.LblBTYPE.Name = "LblBTYPE"
        Me.LblBTYPE.Size = New System.Drawing.Size(47, 13)
        Me.LblBTYPE.TabIndex = 116
        Me.LblBTYPE.Text = "Bill Type"
        '
        'LblEXPP
        '
        Me.LblEXPP.AutoSize = True
        Me.LblEXPP.Location = New System.Drawing.Point(80, 97)
        Me.LblEXPP.Name = "LblEXPP"
        Me.LblEXPP.Size = New System.Drawing.Size(18, 13)
        Me.LblEXPP.TabIndex = 122
        Me.LblEXPP.Text = "@"
        '
        'LblTRADACC
        '
        Me.LblTRADACC.AutoSize = True
        Me.LblTRADACC.Location = New System.Drawing.Point(8, 10)
        Me.LblTRADACC.Name = "LblTRADACC"
        Me.LblTRADACC.Size = New System.Drawing.Size(64, 13)
        Me.LblTRADACC.TabIndex = 136
        Me.LblTRADACC.Text = "Trading A/c"
        '
        'LblUNDER
        '
        Me.LblUNDER.AutoSize = True
        Me.LblUNDER.Location = New System.Drawing.Point(168, 11)
        Me.LblUNDER.Name = "LblUNDER"
        Me.LblUNDER.Size = New System.Drawing.Size(106, 13)
        Me.LblUNDER.TabIndex = 138
        Me.LblUNDER.Text = "Under Invoice Group"
        '
        'PnlEntry
        '
        Me.PnlEntry.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlEntry.Controls.Add(Me.txtPrefix)
        Me.PnlEntry.Controls.Add(Me.txtPostfix)
        Me.PnlEntry.Controls.Add(Me.Label17)
        Me.PnlEntry.Controls.Add(Me.Label12)
        Me.PnlEntry.Controls.Add(Me.TxtDISCP)
        Me.PnlEntry.Controls.Add(Me.PnlServTax)
        Me.PnlEntry.Controls.Add(Me.ChkBillType)
        Me.PnlEntry.Controls.Add(Me.cboRndType)
        Me.PnlEntry.Controls.Add(Me.PnlLstTax)
        Me.PnlEntry.Controls.Add(Me.Label38)
        Me.PnlEntry.Controls.Add(Me.TxtIntrTaxAmt)
        Me.PnlEntry.Controls.Add(Me.TxtOthInvc)
        Me.PnlEntry.Controls.Add(Me.Label37)
        Me.PnlEntry.Controls.Add(Me.CboInvType)
        Me.PnlEntry.Controls.Add(Me.LblNewMod)
        Me.PnlEntry.Controls.Add(Me.Panel1)
        Me.PnlEntry.Controls.Add(Me.Label34)
        Me.PnlEntry.Controls.Add(Me.TxtAmtTax)
        Me.PnlEntry.Controls.Add(Me.Label33)
        Me.PnlEntry.Controls.Add(Me.TxtAmtAftDisc)
        Me.PnlEntry.Controls.Add(Me.BtnAddDet)
        Me.PnlEntry.Controls.Add(Me.BtnLessDet)
        Me.PnlEntry.Controls.Add(Me.Btnsave)
        Me.PnlEntry.Controls.Add(Me.BtnBack)
        Me.PnlEntry.Controls.Add(Me.BtnBAgainstF)
        Me.PnlEntry.Controls.Add(Me.BtnOrdDet)
        Me.PnlEntry.Controls.Add(Me.Label7)
        Me.PnlEntry.Controls.Add(Me.TxtLessChrg)
        Me.PnlEntry.Controls.Add(Me.Label6)
        Me.PnlEntry.Controls.Add(Me.TxtAddChrg)
        Me.PnlEntry.Controls.Add(Me.Label2)
        Me.PnlEntry.Controls.Add(Me.LblBILL)
        Me.PnlEntry.Controls.Add(Me.LblAMOUNT)
        Me.PnlEntry.Controls.Add(Me.TxtAMOUNT)
        Me.PnlEntry.Controls.Add(Me.TxtBILL)
        Me.PnlEntry.Controls.Add(Me.DtDATE)
        Me.PnlEntry.Controls.Add(Me.CboCH_BILL)
        Me.PnlEntry.Controls.Add(Me.LblDATE)
        Me.PnlEntry.Controls.Add(Me.LblCH_BILL)
        Me.PnlEntry.Controls.Add(Me.TxtGBTYPE)
        Me.PnlEntry.Controls.Add(Me.LblPARTY)
        Me.PnlEntry.Controls.Add(Me.LblAGENT)
        Me.PnlEntry.Controls.Add(Me.LblTRADACC)
        Me.PnlEntry.Controls.Add(Me.LblGBTYPE)
        Me.PnlEntry.Controls.Add(Me.TxtDISCV)
        Me.PnlEntry.Controls.Add(Me.LblDISCV)
        Me.PnlEntry.Controls.Add(Me.LblDISCP)
        Me.PnlEntry.Controls.Add(Me.TxtDISCA)
        Me.PnlEntry.Controls.Add(Me.LblRNDOFF)
        Me.PnlEntry.Controls.Add(Me.TxtRNDOFF)
        Me.PnlEntry.Controls.Add(Me.TxtPartyNm)
        Me.PnlEntry.Controls.Add(Me.TxtTradAcNm)
        Me.PnlEntry.Controls.Add(Me.TxtAgentNm)
        Me.PnlEntry.Controls.Add(Me.PnlGoodGrid)
        Me.PnlEntry.Location = New System.Drawing.Point(0, 33)
        Me.PnlEntry.Name = "PnlEntry"
        Me.PnlEntry.Size = New System.Drawing.Size(800, 484)
        Me.PnlEntry.TabIndex = 103
        Me.PnlEntry.Visible = False
        '
        'txtPrefix
        '
        Me.txtPrefix.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPrefix.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPrefix.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPrefix.AllowHelp = False
        Me.txtPrefix.AllowsNegative = False
        Me.txtPrefix.AllowsSpaces = True
        Me.txtPrefix.AllowType = False
        Me.txtPrefix.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.txtPrefix.CharCase = True
        Me.txtPrefix.conStr = Nothing
        Me.txtPrefix.DecimalsPlaces = CType(0, Short)
        Me.txtPrefix.EnableHelpButton = False
        Me.txtPrefix.ForeColor = System.Drawing.Color.Black
        Me.txtPrefix.HasParentCntrl = True
        Me.txtPrefix.HelpFieldName = ""
        Me.txtPrefix.HelpImage = Nothing
        Me.txtPrefix.HelpKeyField = ""
        Me.txtPrefix.InActiveBackColor = System.Drawing.Color.White
        Me.txtPrefix.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPrefix.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPrefix.Location = New System.Drawing.Point(325, 32)
        Me.txtPrefix.MaxLength = 6
        Me.txtPrefix.MaxValue = 999999999999999.0R
        Me.txtPrefix.MinValue = 0R
        Me.txtPrefix.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.string
        Me.txtPrefix.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Decimal
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.OpenHelpUp = False
        Me.txtPrefix.PinCode = False
        Me.txtPrefix.Size = New System.Drawing.Size(60, 20)
        Me.txtPrefix.TabIndex = 296
        Me.txtPrefix.TableName = ""
        '
        'txtPostfix
        '
        Me.txtPostfix.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPostfix.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPostfix.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPostfix.AllowHelp = False
        Me.txtPostfix.AllowsNegative = False
        Me.txtPostfix.AllowsSpaces = True
        Me.txtPostfix.AllowType = False
        Me.txtPostfix.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.txtPostfix.CharCase = True
        Me.txtPostfix.conStr = Nothing
        Me.txtPostfix.DecimalsPlaces = CType(0, Short)
        Me.txtPostfix.EnableHelpButton = False
        Me.txtPostfix.ForeColor = System.Drawing.Color.Black
        Me.txtPostfix.HasParentCntrl = True
        Me.txtPostfix.HelpFieldName = ""
        Me.txtPostfix.HelpImage = Nothing
        Me.txtPostfix.HelpKeyField = ""
        Me.txtPostfix.InActiveBackColor = System.Drawing.Color.White
        Me.txtPostfix.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPostfix.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPostfix.Location = New System.Drawing.Point(429, 32)
        Me.txtPostfix.MaxLength = 6
        Me.txtPostfix.MaxValue = 999999999999999.0R
        Me.txtPostfix.MinValue = 0R
        Me.txtPostfix.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.string
        Me.txtPostfix.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Decimal
        Me.txtPostfix.Name = "txtPostfix"
        Me.txtPostfix.OpenHelpUp = False
        Me.txtPostfix.PinCode = False
        Me.txtPostfix.Size = New System.Drawing.Size(60, 20)
        Me.txtPostfix.TabIndex = 295
        Me.txtPostfix.TableName = ""
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(388, 36)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 13)
        Me.Label17.TabIndex = 294
        Me.Label17.Text = "Postfix"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(287, 36)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 13)
        Me.Label12.TabIndex = 293
        Me.Label12.Text = "Prefix"
        '
        'TxtDISCP
        '
        Me.TxtDISCP.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDISCP.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDISCP.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDISCP.AllowHelp = False
        Me.TxtDISCP.AllowsNegative = False
        Me.TxtDISCP.AllowsSpaces = True
        Me.TxtDISCP.AllowType = False
        Me.TxtDISCP.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtDISCP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDISCP.CharCase = False
        Me.TxtDISCP.conStr = Nothing
        Me.TxtDISCP.DecimalsPlaces = CType(2, Short)
        Me.TxtDISCP.EnableHelpButton = False
        Me.TxtDISCP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDISCP.ForeColor = System.Drawing.Color.Black
        Me.TxtDISCP.HasParentCntrl = True
        Me.TxtDISCP.HelpFieldName = ""
        Me.TxtDISCP.HelpImage = Nothing
        Me.TxtDISCP.HelpKeyField = ""
        Me.TxtDISCP.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDISCP.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDISCP.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDISCP.Location = New System.Drawing.Point(85, 386)
        Me.TxtDISCP.MaxValue = 999999999999999.0R
        Me.TxtDISCP.MinValue = 0R
        Me.TxtDISCP.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NumericTypeA
        Me.TxtDISCP.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Decimal
        Me.TxtDISCP.Name = "TxtDISCP"
        Me.TxtDISCP.OpenHelpUp = False
        Me.TxtDISCP.PinCode = False
        Me.TxtDISCP.Size = New System.Drawing.Size(43, 21)
        Me.TxtDISCP.TabIndex = 17
        Me.TxtDISCP.TableName = ""
        Me.TxtDISCP.Text = "0"
        Me.TxtDISCP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PnlServTax
        '
        Me.PnlServTax.Controls.Add(Me.lblKKC)
        Me.PnlServTax.Controls.Add(Me.txtKC)
        Me.PnlServTax.Controls.Add(Me.txtKCRt)
        Me.PnlServTax.Controls.Add(Me.Label40)
        Me.PnlServTax.Controls.Add(Me.TxtSBC)
        Me.PnlServTax.Controls.Add(Me.TxtSBCRt)
        Me.PnlServTax.Controls.Add(Me.txtSTA)
        Me.PnlServTax.Controls.Add(Me.txtSTP)
        Me.PnlServTax.Controls.Add(Me.TxtSHEP)
        Me.PnlServTax.Controls.Add(Me.TxtSHEA)
        Me.PnlServTax.Controls.Add(Me.Label36)
        Me.PnlServTax.Controls.Add(Me.Label43)
        Me.PnlServTax.Controls.Add(Me.txtSEP)
        Me.PnlServTax.Controls.Add(Me.txtSEA)
        Me.PnlServTax.Controls.Add(Me.Label44)
        Me.PnlServTax.Controls.Add(Me.Label9)
        Me.PnlServTax.Controls.Add(Me.Label39)
        Me.PnlServTax.Controls.Add(Me.Label42)
        Me.PnlServTax.Controls.Add(Me.Label35)
        Me.PnlServTax.Controls.Add(Me.Label41)
        Me.PnlServTax.Location = New System.Drawing.Point(250, 356)
        Me.PnlServTax.Name = "PnlServTax"
        Me.PnlServTax.Size = New System.Drawing.Size(245, 86)
        Me.PnlServTax.TabIndex = 285
        '
        'lblKKC
        '
        Me.lblKKC.AutoSize = True
        Me.lblKKC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKKC.Location = New System.Drawing.Point(3, 70)
        Me.lblKKC.Name = "lblKKC"
        Me.lblKKC.Size = New System.Drawing.Size(42, 14)
        Me.lblKKC.TabIndex = 299
        Me.lblKKC.Text = "KKC @"
        '
        'txtKC
        '
        Me.txtKC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtKC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtKC.ActiveForeColor = System.Drawing.Color.Black
        Me.txtKC.AllowHelp = False
        Me.txtKC.AllowsNegative = False
        Me.txtKC.AllowsSpaces = True
        Me.txtKC.AllowType = False
        Me.txtKC.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
    End Sub
End Class
End Namespace
