Namespace ValriLio
Partial Class GNewInvoice
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PnlEntry = New System.Windows.Forms.Panel()
        Me.btnCustGroup = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtCustGroup = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CboCommType = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BtnSuppHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnCustHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtCustNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnTransNm = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtSubAgentNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtNBales = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TxtCommRt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TxtCommAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DtDue = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DtSupply = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtNDays = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblNDueDays = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtFair = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TxtLRNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtWeight = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblSupState = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LblSupGSTNo = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtSupNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DtSupDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btnsave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CboGoodsYN = New System.Windows.Forms.ComboBox()
        Me.LblCH_BILL = New System.Windows.Forms.Label()
        Me.LblBTYPE = New System.Windows.Forms.Label()
        Me.CboBTYPE = New System.Windows.Forms.ComboBox()
        Me.LblBILL = New System.Windows.Forms.Label()
        Me.TxtBILL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DtDATE = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.LblPARTY = New System.Windows.Forms.Label()
        Me.LblDATE = New System.Windows.Forms.Label()
        Me.BtnGDet = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.cboPplace = New System.Windows.Forms.ComboBox()
        Me.LblREMARK = New System.Windows.Forms.Label()
        Me.LblPGstNo = New System.Windows.Forms.Label()
        Me.TxtREMARK1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlValSummary = New System.Windows.Forms.Panel()
        Me.TxtSTaxamt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtSAddChrg = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtSTaxable = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtSTotInv = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PnlValDetail = New System.Windows.Forms.Panel()
        Me.TxtDiscAmtI = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtAdChrRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtTIGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtTCGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtTSGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtcIGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtcCGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtcSGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtAmtAftInvDisc = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TxtdIGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtdCGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtdSGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtAmtWithTax = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtTotTax = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtTaxonChrg = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TxtAddChrg = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TxtDiscR = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.LblRNDOFF = New System.Windows.Forms.Label()
        Me.TxtRNDOFF = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtDISCV = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtDISCA = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtAmtAftDisc = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtIGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtAMOUNT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtCGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtSGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblGSTRate1 = New System.Windows.Forms.Label()
        Me.TxtGSTRate1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.LblAMOUNT = New System.Windows.Forms.Label()
        Me.LblDISCV = New System.Windows.Forms.Label()
        Me.LblDISCP = New System.Windows.Forms.Label()
        Me.cboRndType = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.LblAGENT = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtSuppNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TxtTransNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtSuppGroup = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.btnSuppGroup = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Pnlgrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnPrnt = New System.Windows.Forms.Button()
        Me.BtnQry = New System.Windows.Forms.Button()
        Me.TxtFTranNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cmbPrintFormat = New System.Windows.Forms.ComboBox()
        Me.TxtFCustNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.CboFPState = New System.Windows.Forms.ComboBox()
        Me.lblFPState = New System.Windows.Forms.Label()
        Me.LblTotInv = New System.Windows.Forms.Label()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.DgMARK = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgBTYPESTR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSUPNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSGSTNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DDgDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBILL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPGSTNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPSTATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgREMARK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAMTAFTDISC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRTOTTAX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRAddCharge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSUPID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCommAMT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgComType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNBales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTransNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.CboFBType = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LblTInvVal = New System.Windows.Forms.Label()
        Me.CboMonth = New System.Windows.Forms.ComboBox()
        Me.LblTAddCharg = New System.Windows.Forms.Label()
        Me.LblTGross = New System.Windows.Forms.Label()
        Me.LblTTax = New System.Windows.Forms.Label()
        Me.BtnPrintInv = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnMod = New System.Windows.Forms.Button()
        Me.BtnRem = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtFSupnm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.PnlGoods = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnPartyBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtMSearch = New System.Windows.Forms.TextBox()
        Me.DgGoods = New System.Windows.Forms.DataGridView()
        Me.DgHGName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHGstRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHGUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHGType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHGTypeStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHGSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.BtnPNew = New System.Windows.Forms.Button()
        Me.BtnPMod = New System.Windows.Forms.Button()
        Me.PnlGoodGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnGBack1 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DgGoodsDet = New System.Windows.Forms.DataGridView()
        Me.DgGNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGrossQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDedRt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRATEWOTAX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGTOTWOTAX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGDisc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDISCAMT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGROSSWOTAX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDISCAMTINV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGROSSWOTAXInv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgdCGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgdSGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgdIGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAMTWITHTAX1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGstRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSGSTRT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCGSTRT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIGSTRT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGTOT1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGTAXABLE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGRem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGGOODS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnGRem = New System.Windows.Forms.Button()
        Me.PnlCustSlip = New System.Windows.Forms.Panel()
        Me.BtnBackCSlip = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.BtnProceed = New System.Windows.Forms.Button()
        Me.TxtRepCustNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LblTODate = New System.Windows.Forms.Label()
        Me.DtFrom = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.DtTo = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.PnlParty = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.lblhelphead = New System.Windows.Forms.Label()
        Me.CboGRegType = New System.Windows.Forms.ComboBox()
        Me.LblGRegType = New System.Windows.Forms.Label()
        Me.BtnPMBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtPMSearch = New System.Windows.Forms.TextBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.BtnPMNew = New System.Windows.Forms.Button()
        Me.BtnPMMod = New System.Windows.Forms.Button()
        Me.DgPartyMast = New System.Windows.Forms.DataGridView()
        Me.DgPName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPTypeStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPMGSTNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPCLBAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlEntry.SuspendLayout()
        Me.PnlValSummary.SuspendLayout()
        Me.PnlValDetail.SuspendLayout()
        Me.Pnlgrid.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGoods.SuspendLayout()
        CType(Me.DgGoods, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGoodGrid.SuspendLayout()
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlCustSlip.SuspendLayout()
        Me.PnlParty.SuspendLayout()
        CType(Me.DgPartyMast, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'PnlEntry
        Me.PnlEntry.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlEntry.Controls.Add(Me.PnlValDetail)
        Me.PnlEntry.Controls.Add(Me.btnCustGroup)
        Me.PnlEntry.Controls.Add(Me.TxtCustGroup)
        Me.PnlEntry.Controls.Add(Me.CboCommType)
        Me.PnlEntry.Controls.Add(Me.Label6)
        Me.PnlEntry.Controls.Add(Me.Label5)
        Me.PnlEntry.Controls.Add(Me.BtnSuppHelp)
        Me.PnlEntry.Controls.Add(Me.BtnCustHelp)
        Me.PnlEntry.Controls.Add(Me.TxtCustNm)
        Me.PnlEntry.Controls.Add(Me.BtnTransNm)
        Me.PnlEntry.Controls.Add(Me.TxtSubAgentNm)
        Me.PnlEntry.Controls.Add(Me.TxtNBales)
        Me.PnlEntry.Controls.Add(Me.Label30)
        Me.PnlEntry.Controls.Add(Me.TxtCommRt)
        Me.PnlEntry.Controls.Add(Me.Label40)
        Me.PnlEntry.Controls.Add(Me.TxtCommAmt)
        Me.PnlEntry.Controls.Add(Me.Label16)
        Me.PnlEntry.Controls.Add(Me.DtDue)
        Me.PnlEntry.Controls.Add(Me.Label15)
        Me.PnlEntry.Controls.Add(Me.Label12)
        Me.PnlEntry.Controls.Add(Me.DtSupply)
        Me.PnlEntry.Controls.Add(Me.TxtNDays)
        Me.PnlEntry.Controls.Add(Me.LblNDueDays)
        Me.PnlEntry.Controls.Add(Me.Label13)
        Me.PnlEntry.Controls.Add(Me.Label25)
        Me.PnlEntry.Controls.Add(Me.TxtFair)
        Me.PnlEntry.Controls.Add(Me.Label39)
        Me.PnlEntry.Controls.Add(Me.TxtLRNo)
        Me.PnlEntry.Controls.Add(Me.TxtWeight)
        Me.PnlEntry.Controls.Add(Me.LblSupState)
        Me.PnlEntry.Controls.Add(Me.Label4)
        Me.PnlEntry.Controls.Add(Me.LblSupGSTNo)
        Me.PnlEntry.Controls.Add(Me.Label2)
        Me.PnlEntry.Controls.Add(Me.TxtSupNo)
        Me.PnlEntry.Controls.Add(Me.DtSupDate)
        Me.PnlEntry.Controls.Add(Me.Label3)
        Me.PnlEntry.Controls.Add(Me.Label1)
        Me.PnlEntry.Controls.Add(Me.Btnsave)
        Me.PnlEntry.Controls.Add(Me.CboGoodsYN)
        Me.PnlEntry.Controls.Add(Me.LblCH_BILL)
        Me.PnlEntry.Controls.Add(Me.LblBTYPE)
        Me.PnlEntry.Controls.Add(Me.CboBTYPE)
        Me.PnlEntry.Controls.Add(Me.LblBILL)
        Me.PnlEntry.Controls.Add(Me.TxtBILL)
        Me.PnlEntry.Controls.Add(Me.DtDATE)
        Me.PnlEntry.Controls.Add(Me.LblPARTY)
        Me.PnlEntry.Controls.Add(Me.LblDATE)
        Me.PnlEntry.Controls.Add(Me.BtnGDet)
        Me.PnlEntry.Controls.Add(Me.cboPplace)
        Me.PnlEntry.Controls.Add(Me.LblREMARK)
        Me.PnlEntry.Controls.Add(Me.LblPGstNo)
        Me.PnlEntry.Controls.Add(Me.TxtREMARK1)
        Me.PnlEntry.Controls.Add(Me.PnlValSummary)
        Me.PnlEntry.Controls.Add(Me.LblAGENT)
        Me.PnlEntry.Controls.Add(Me.Label38)
        Me.PnlEntry.Controls.Add(Me.Label36)
        Me.PnlEntry.Controls.Add(Me.Label7)
        Me.PnlEntry.Controls.Add(Me.TxtSuppNm)
        Me.PnlEntry.Controls.Add(Me.Label46)
        Me.PnlEntry.Controls.Add(Me.Label24)
        Me.PnlEntry.Controls.Add(Me.Label43)
        Me.PnlEntry.Controls.Add(Me.TxtTransNm)
        Me.PnlEntry.Controls.Add(Me.TxtSuppGroup)
        Me.PnlEntry.Controls.Add(Me.btnSuppGroup)
        Me.PnlEntry.Location = New System.Drawing.Point(0, 33)
        Me.PnlEntry.Name = "PnlEntry"
        Me.PnlEntry.Size = New System.Drawing.Size(800, 484)
        Me.PnlEntry.TabIndex = 106
        Me.PnlEntry.Visible = False
        'btnCustGroup
        Me.btnCustGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCustGroup.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnCustGroup.FlatAppearance.BorderSize = 2
        Me.btnCustGroup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCustGroup.ForeColor = System.Drawing.Color.Black
        Me.btnCustGroup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCustGroup.ImageKey = "(none)"
        Me.btnCustGroup.Location = New System.Drawing.Point(767, 93)
        Me.btnCustGroup.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCustGroup.Name = "btnCustGroup"
        Me.btnCustGroup.Size = New System.Drawing.Size(21, 20)
        Me.btnCustGroup.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style6
        Me.btnCustGroup.TabIndex = 639
        Me.btnCustGroup.TabStop = False
        Me.btnCustGroup.Text = "..."
        Me.btnCustGroup.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnCustGroup.UseVisualStyleBackColor = False
        'TxtCustGroup
        Me.TxtCustGroup.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCustGroup.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCustGroup.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCustGroup.AllowHelp = False
        Me.TxtCustGroup.AllowsNegative = False
        Me.TxtCustGroup.AllowsSpaces = True
        Me.TxtCustGroup.AllowType = False
        Me.TxtCustGroup.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NA
        Me.TxtCustGroup.BackColor = System.Drawing.Color.White
        Me.TxtCustGroup.CharCase = True
        Me.TxtCustGroup.conStr = Nothing
        Me.TxtCustGroup.DecimalsPlaces = CType(0, Short)
        Me.TxtCustGroup.EnableHelpButton = False
        Me.TxtCustGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCustGroup.ForeColor = System.Drawing.Color.Black
        Me.TxtCustGroup.HasParentCntrl = True
        Me.TxtCustGroup.HelpFieldName = ""
        Me.TxtCustGroup.HelpImage = Nothing
        Me.TxtCustGroup.HelpKeyField = ""
        Me.TxtCustGroup.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCustGroup.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCustGroup.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCustGroup.Location = New System.Drawing.Point(704, 92)
        Me.TxtCustGroup.MaxLength = 10
        Me.TxtCustGroup.MaxValue = 999999999999999.0R
        Me.TxtCustGroup.MinValue = 0.0R
        Me.TxtCustGroup.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NA
        Me.TxtCustGroup.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtCustGroup.Name = "TxtCustGroup"
        Me.TxtCustGroup.OpenHelpUp = False
        Me.TxtCustGroup.PinCode = False
        Me.TxtCustGroup.ReadOnly = True
        Me.TxtCustGroup.Size = New System.Drawing.Size(62, 21)
        Me.TxtCustGroup.TabIndex = 9
        Me.TxtCustGroup.TableName = ""
        'CboCommType
        Me.CboCommType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCommType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboCommType.FormattingEnabled = True
        Me.CboCommType.Items.AddRange(New Object() {"Supplier", "Customer"})
        Me.CboCommType.Location = New System.Drawing.Point(644, 392)
        Me.CboCommType.Name = "CboCommType"
        Me.CboCommType.Size = New System.Drawing.Size(79, 23)
        Me.CboCommType.TabIndex = 36
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(596, 397)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 15)
        Me.Label6.TabIndex = 635
        Me.Label6.Text = "From"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(720, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 14)
        Me.Label5.TabIndex = 633
        Me.Label5.Text = "Group"
        'BtnSuppHelp
        Me.BtnSuppHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnSuppHelp.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnSuppHelp.FlatAppearance.BorderSize = 2
        Me.BtnSuppHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSuppHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSuppHelp.ImageKey = "(none)"
        Me.BtnSuppHelp.Location = New System.Drawing.Point(401, 64)
        Me.BtnSuppHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSuppHelp.Name = "BtnSuppHelp"
        Me.BtnSuppHelp.Size = New System.Drawing.Size(36, 21)
        Me.BtnSuppHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style6
        Me.BtnSuppHelp.TabIndex = 538
        Me.BtnSuppHelp.TabStop = False
        Me.BtnSuppHelp.Text = "Help"
        Me.BtnSuppHelp.UseVisualStyleBackColor = False
        'BtnCustHelp
        Me.BtnCustHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnCustHelp.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnCustHelp.FlatAppearance.BorderSize = 2
        Me.BtnCustHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCustHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCustHelp.ImageKey = "(none)"
        Me.BtnCustHelp.Location = New System.Drawing.Point(401, 92)
        Me.BtnCustHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnCustHelp.Name = "BtnCustHelp"
        Me.BtnCustHelp.Size = New System.Drawing.Size(36, 21)
        Me.BtnCustHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style6
        Me.BtnCustHelp.TabIndex = 537
        Me.BtnCustHelp.TabStop = False
        Me.BtnCustHelp.Text = "Help"
        Me.BtnCustHelp.UseVisualStyleBackColor = False
        'TxtCustNm
        Me.TxtCustNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCustNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCustNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCustNm.AllowHelp = False
        Me.TxtCustNm.AllowsNegative = False
        Me.TxtCustNm.AllowsSpaces = True
        Me.TxtCustNm.AllowType = False
        Me.TxtCustNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NA
        Me.TxtCustNm.BackColor = System.Drawing.Color.White
        Me.TxtCustNm.CharCase = True
        Me.TxtCustNm.conStr = Nothing
        Me.TxtCustNm.DecimalsPlaces = CType(0, Short)
        Me.TxtCustNm.EnableHelpButton = False
        Me.TxtCustNm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCustNm.ForeColor = System.Drawing.Color.Black
        Me.TxtCustNm.HasParentCntrl = True
        Me.TxtCustNm.HelpFieldName = ""
        Me.TxtCustNm.HelpImage = Nothing
        Me.TxtCustNm.HelpKeyField = ""
        Me.TxtCustNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCustNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCustNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCustNm.Location = New System.Drawing.Point(100, 92)
        Me.TxtCustNm.MaxValue = 999999999999999.0R
        Me.TxtCustNm.MinValue = 0.0R
        Me.TxtCustNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NA
        Me.TxtCustNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtCustNm.Name = "TxtCustNm"
        Me.TxtCustNm.OpenHelpUp = False
        Me.TxtCustNm.PinCode = False
        Me.TxtCustNm.ReadOnly = True
        Me.TxtCustNm.Size = New System.Drawing.Size(299, 20)
        Me.TxtCustNm.TabIndex = 8
        Me.TxtCustNm.TableName = ""
        'BtnTransNm
        Me.BtnTransNm.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnTransNm.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnTransNm.FlatAppearance.BorderSize = 2
        Me.BtnTransNm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTransNm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnTransNm.ImageKey = "(none)"
        Me.BtnTransNm.Location = New System.Drawing.Point(401, 148)
        Me.BtnTransNm.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnTransNm.Name = "BtnTransNm"
        Me.BtnTransNm.Size = New System.Drawing.Size(36, 21)
        Me.BtnTransNm.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style6
        Me.BtnTransNm.TabIndex = 534
        Me.BtnTransNm.TabStop = False
        Me.BtnTransNm.Text = "Help"
        Me.BtnTransNm.UseVisualStyleBackColor = False
        'TxtSubAgentNm
        Me.TxtSubAgentNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSubAgentNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSubAgentNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSubAgentNm.AllowHelp = False
        Me.TxtSubAgentNm.AllowsNegative = False
        Me.TxtSubAgentNm.AllowsSpaces = True
        Me.TxtSubAgentNm.AllowType = False
        Me.TxtSubAgentNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NA
        Me.TxtSubAgentNm.BackColor = System.Drawing.Color.White
        Me.TxtSubAgentNm.BlankRowAdd = True
        Me.TxtSubAgentNm.CharCase = True
        Me.TxtSubAgentNm.ChkAll = Nothing
        Me.TxtSubAgentNm.conStr = Nothing
        Me.TxtSubAgentNm.DbCondition = "TYPE=1"
        Me.TxtSubAgentNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtSubAgentNm.DbFieldWidth = New Integer() {350, 120, 120, 1, 1}
        Me.TxtSubAgentNm.DbGridHeadText = New String() {"Agent A/c", "A/c Type", "Balance", "Type", "Srno"}
        Me.TxtSubAgentNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtSubAgentNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtSubAgentNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Ms_Access
        Me.TxtSubAgentNm.DbTableName = "BALANCE"
        Me.TxtSubAgentNm.DecimalsPlaces = CType(0, Short)
        Me.TxtSubAgentNm.EnableHelpButton = False
        Me.TxtSubAgentNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSubAgentNm.ForeColor = System.Drawing.Color.Black
        Me.TxtSubAgentNm.GrdHlp = Nothing
        Me.TxtSubAgentNm.GridAllowSorted = True
        Me.TxtSubAgentNm.HasParentCntrl = True
        Me.TxtSubAgentNm.HelpFieldName = ""
        Me.TxtSubAgentNm.HelpImage = Nothing
        Me.TxtSubAgentNm.HelpKeyField = ""
        Me.TxtSubAgentNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSubAgentNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSubAgentNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSubAgentNm.Location = New System.Drawing.Point(494, 119)
        Me.TxtSubAgentNm.MaxValue = 999999999999999.0R
        Me.TxtSubAgentNm.MinValue = 0.0R
        Me.TxtSubAgentNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NA
        Me.TxtSubAgentNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtSubAgentNm.Name = "TxtSubAgentNm"
        Me.TxtSubAgentNm.OpenHelpUp = False
        Me.TxtSubAgentNm.PinCode = False
        Me.TxtSubAgentNm.ReadOnly = True
        Me.TxtSubAgentNm.Size = New System.Drawing.Size(292, 21)
        Me.TxtSubAgentNm.TabIndex = 15
        Me.TxtSubAgentNm.TableName = ""
        Me.TxtSubAgentNm.TxtSearch = Nothing
        'TxtNBales
        Me.TxtNBales.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNBales.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNBales.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNBales.AllowHelp = False
        Me.TxtNBales.AllowsNegative = False
        Me.TxtNBales.AllowsSpaces = True
        Me.TxtNBales.AllowType = False
        Me.TxtNBales.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NA
        Me.TxtNBales.BackColor = System.Drawing.Color.White
        Me.TxtNBales.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNBales.CharCase = False
        Me.TxtNBales.conStr = Nothing
        Me.TxtNBales.DecimalsPlaces = CType(3, Short)
        Me.TxtNBales.EnableHelpButton = False
        Me.TxtNBales.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNBales.ForeColor = System.Drawing.Color.Black
        Me.TxtNBales.HasParentCntrl = True
        Me.TxtNBales.HelpFieldName = ""
        Me.TxtNBales.HelpImage = Nothing
        Me.TxtNBales.HelpKeyField = ""
        Me.TxtNBales.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNBales.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNBales.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNBales.Location = New System.Drawing.Point(100, 176)
        Me.TxtNBales.MaxValue = 999999999999999.0R
        Me.TxtNBales.MinValue = 0.0R
        Me.TxtNBales.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Double
        Me.TxtNBales.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtNBales.Name = "TxtNBales"
        Me.TxtNBales.OpenHelpUp = False
        Me.TxtNBales.PinCode = False
        Me.TxtNBales.Size = New System.Drawing.Size(75, 21)
        Me.TxtNBales.TabIndex = 23
        Me.TxtNBales.TableName = ""
        Me.TxtNBales.Text = "0"
        Me.TxtNBales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(15, 179)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(74, 15)
        Me.Label30.TabIndex = 527
        Me.Label30.Text = "No. of Bales"
        'TxtCommRt
        Me.TxtCommRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCommRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCommRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCommRt.AllowHelp = False
        Me.TxtCommRt.AllowsNegative = False
        Me.TxtCommRt.AllowsSpaces = True
        Me.TxtCommRt.AllowType = False
        Me.TxtCommRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NA
        Me.TxtCommRt.BackColor = System.Drawing.Color.White
        Me.TxtCommRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCommRt.CharCase = False
        Me.TxtCommRt.conStr = Nothing
        Me.TxtCommRt.DecimalsPlaces = CType(2, Short)
        Me.TxtCommRt.EnableHelpButton = False
        Me.TxtCommRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCommRt.ForeColor = System.Drawing.Color.Black
        Me.TxtCommRt.HasParentCntrl = True
        Me.TxtCommRt.HelpFieldName = ""
        Me.TxtCommRt.HelpImage = Nothing
        Me.TxtCommRt.HelpKeyField = ""
        Me.TxtCommRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCommRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCommRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCommRt.Location = New System.Drawing.Point(645, 418)
        Me.TxtCommRt.MaxLength = 5
        Me.TxtCommRt.MaxValue = 999999999999999.0R
        Me.TxtCommRt.MinValue = 0.0R
        Me.TxtCommRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Double
        Me.TxtCommRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtCommRt.Name = "TxtCommRt"
        Me.TxtCommRt.OpenHelpUp = False
        Me.TxtCommRt.PinCode = False
        Me.TxtCommRt.Size = New System.Drawing.Size(35, 21)
        Me.TxtCommRt.TabIndex = 37
        Me.TxtCommRt.TableName = ""
        Me.TxtCommRt.Text = "0"
        Me.TxtCommRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label40
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.White
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(684, 422)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(18, 15)
        Me.Label40.TabIndex = 525
        Me.Label40.Text = "%"
        'TxtCommAmt
        Me.TxtCommAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCommAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCommAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCommAmt.AllowHelp = False
        Me.TxtCommAmt.AllowsNegative = False
        Me.TxtCommAmt.AllowsSpaces = True
        Me.TxtCommAmt.AllowType = False
        Me.TxtCommAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NA
        Me.TxtCommAmt.BackColor = System.Drawing.Color.White
        Me.TxtCommAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCommAmt.CharCase = False
        Me.TxtCommAmt.conStr = Nothing
        Me.TxtCommAmt.DecimalsPlaces = CType(3, Short)
        Me.TxtCommAmt.EnableHelpButton = False
        Me.TxtCommAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCommAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtCommAmt.HasParentCntrl = True
        Me.TxtCommAmt.HelpFieldName = ""
        Me.TxtCommAmt.HelpImage = Nothing
        Me.TxtCommAmt.HelpKeyField = ""
        Me.TxtCommAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCommAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCommAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCommAmt.Location = New System.Drawing.Point(645, 442)
        Me.TxtCommAmt.MaxValue = 999999999999999.0R
        Me.TxtCommAmt.MinValue = 0.0R
        Me.TxtCommAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Double
        Me.TxtCommAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtCommAmt.Name = "TxtCommAmt"
        Me.TxtCommAmt.OpenHelpUp = False
        Me.TxtCommAmt.PinCode = False
        Me.TxtCommAmt.Size = New System.Drawing.Size(58, 21)
        Me.TxtCommAmt.TabIndex = 38
        Me.TxtCommAmt.TableName = ""
        Me.TxtCommAmt.Text = "0"
        Me.TxtCommAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(15, 151)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 15)
        Me.Label16.TabIndex = 414
        Me.Label16.Text = "Transporter"
        'DtDue
        Me.DtDue.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtDue.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDue.ActiveForeColor = System.Drawing.Color.Red
        Me.DtDue.AllowBlank = True
        Me.DtDue.CalOnUp = False
        Me.DtDue.calVisible = True
        Me.DtDue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtDue.ForeColor = System.Drawing.Color.Black
        Me.DtDue.InActiveBackColor = System.Drawing.Color.White
        Me.DtDue.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDue.InActiveForeColor = System.Drawing.Color.Black
        Me.DtDue.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtDue.Location = New System.Drawing.Point(359, 120)
        Me.DtDue.Mask = "00/00/0000"
        Me.DtDue.MaxDate = New Date(CType(0, Long))
        Me.DtDue.MinDate = New Date(CType(0, Long))
        Me.DtDue.Name = "DtDue"
        Me.DtDue.ShowCalButton = True
        Me.DtDue.Size = New System.Drawing.Size(69, 21)
        Me.DtDue.TabIndex = 13
        Me.DtDue.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtDue.ToolTipText = "Invalid Date !!"
        Me.DtDue.ValidatingType = GetType(Date)
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(427, 123)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(10, 15)
        Me.Label15.TabIndex = 408
        Me.Label15.Text = "]"
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(350, 123)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(10, 15)
        Me.Label12.TabIndex = 407
        Me.Label12.Text = "["
        'DtSupply
        Me.DtSupply.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtSupply.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtSupply.ActiveForeColor = System.Drawing.Color.Red
        Me.DtSupply.AllowBlank = True
        Me.DtSupply.CalOnUp = True
        Me.DtSupply.calVisible = True
        Me.DtSupply.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtSupply.ForeColor = System.Drawing.Color.Black
        Me.DtSupply.InActiveBackColor = System.Drawing.Color.White
        Me.DtSupply.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtSupply.InActiveForeColor = System.Drawing.Color.Black
        Me.DtSupply.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtSupply.Location = New System.Drawing.Point(651, 148)
        Me.DtSupply.Mask = "00/00/0000"
        Me.DtSupply.MaxDate = New Date(CType(0, Long))
        Me.DtSupply.MinDate = New Date(CType(0, Long))
        Me.DtSupply.Name = "DtSupply"
        Me.DtSupply.ShowCalButton = True
        Me.DtSupply.Size = New System.Drawing.Size(69, 21)
        Me.DtSupply.TabIndex = 21
        Me.DtSupply.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtSupply.ToolTipText = "Invalid Date !!"
        Me.DtSupply.ValidatingType = GetType(Date)
        'TxtNDays
        Me.TxtNDays.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNDays.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNDays.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNDays.AllowHelp = False
        Me.TxtNDays.AllowsNegative = False
        Me.TxtNDays.AllowsSpaces = True
        Me.TxtNDays.AllowType = False
        Me.TxtNDays.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NA
        Me.TxtNDays.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNDays.CharCase = False
        Me.TxtNDays.conStr = Nothing
        Me.TxtNDays.DecimalsPlaces = CType(0, Short)
        Me.TxtNDays.EnableHelpButton = False
        Me.TxtNDays.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNDays.ForeColor = System.Drawing.Color.Black
        Me.TxtNDays.HasParentCntrl = True
        Me.TxtNDays.HelpFieldName = ""
        Me.TxtNDays.HelpImage = Nothing
        Me.TxtNDays.HelpKeyField = ""
        Me.TxtNDays.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNDays.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNDays.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNDays.Location = New System.Drawing.Point(267, 120)
        Me.TxtNDays.MaxValue = 999999999999999.0R
        Me.TxtNDays.MinValue = 0.0R
        Me.TxtNDays.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Double
        Me.TxtNDays.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtNDays.Name = "TxtNDays"
        Me.TxtNDays.OpenHelpUp = False
        Me.TxtNDays.PinCode = False
        Me.TxtNDays.Size = New System.Drawing.Size(41, 21)
        Me.TxtNDays.TabIndex = 12
        Me.TxtNDays.TableName = ""
        Me.TxtNDays.Text = "0"
        Me.TxtNDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'LblNDueDays
        Me.LblNDueDays.AutoSize = True
        Me.LblNDueDays.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNDueDays.ForeColor = System.Drawing.Color.Black
        Me.LblNDueDays.Location = New System.Drawing.Point(312, 123)
        Me.LblNDueDays.Name = "LblNDueDays"
        Me.LblNDueDays.Size = New System.Drawing.Size(35, 15)
        Me.LblNDueDays.TabIndex = 406
        Me.LblNDueDays.Text = "Days"
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(182, 123)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(83, 15)
        Me.Label13.TabIndex = 405
        Me.Label13.Text = "Payment term"
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(349, 179)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(32, 15)
        Me.Label25.TabIndex = 402
        Me.Label25.Text = "Fare"
        'TxtFair
        Me.TxtFair.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtFair.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtFair.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtFair.AllowHelp = False
        Me.TxtFair.AllowsNegative = False
        Me.TxtFair.AllowsSpaces = True
        Me.TxtFair.AllowType = False
        Me.TxtFair.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NA
        Me.TxtFair.CharCase = True
        Me.TxtFair.conStr = Nothing
        Me.TxtFair.DecimalsPlaces = CType(0, Short)
        Me.TxtFair.EnableHelpButton = False
        Me.TxtFair.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFair.ForeColor = System.Drawing.Color.Black
        Me.TxtFair.HasParentCntrl = True
        Me.TxtFair.HelpFieldName = ""
        Me.TxtFair.HelpImage = Nothing
        Me.TxtFair.HelpKeyField = ""
        Me.TxtFair.InActiveBackColor = System.Drawing.Color.White
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
End Namespace
