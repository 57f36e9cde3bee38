Namespace ValriLio
    Partial Class GOrdForm
        Inherits System.Windows.Forms.Form

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.LblTitle = New System.Windows.Forms.Label()
            Me.PnlEntry = New System.Windows.Forms.Panel()
            Me.PnlDirectParty = New System.Windows.Forms.Panel()
            Me.TxtCParty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtCGSTNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.Label60 = New System.Windows.Forms.Label()
            Me.Label59 = New System.Windows.Forms.Label()
            Me.BtnPartyHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.TxtPartyNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.ChkDirectParty = New System.Windows.Forms.CheckBox()
            Me.BtnConsDet = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.BtnOthDet = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.chkSameOfComp = New System.Windows.Forms.CheckBox()
            Me.LblBTYPE = New System.Windows.Forms.Label()
            Me.btnEditParty = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.CboBTYPE = New System.Windows.Forms.ComboBox()
            Me.LblPGstNo = New System.Windows.Forms.Label()
            Me.Label5 = New System.Windows.Forms.Label()
            Me.btnAddParty = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.DtValid = New mySWTOOL.melraRel.Mydate1.MyDate()
            Me.LblPARTY = New System.Windows.Forms.Label()
            Me.DtDeldate = New mySWTOOL.melraRel.Mydate1.MyDate()
            Me.TxtTC = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.Label6 = New System.Windows.Forms.Label()
            Me.Btnsave = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.DtORDDATE = New mySWTOOL.melraRel.Mydate1.MyDate()
            Me.TxtREMARK1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.LblREMARK = New System.Windows.Forms.Label()
            Me.DtQDATE = New mySWTOOL.melraRel.Mydate1.MyDate()
            Me.TxtQno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtOrdNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.Label17 = New System.Windows.Forms.Label()
            Me.LblValidupto = New System.Windows.Forms.Label()
            Me.LblDelDate = New System.Windows.Forms.Label()
            Me.Label9 = New System.Windows.Forms.Label()
            Me.LblDATE = New System.Windows.Forms.Label()
            Me.LblBILL = New System.Windows.Forms.Label()
            Me.PnlGoodGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
            Me.PnlGTotal = New System.Windows.Forms.Panel()
            Me.Label16 = New System.Windows.Forms.Label()
            Me.TxtTTotal = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.Label13 = New System.Windows.Forms.Label()
            Me.TxtTCESS = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.Label15 = New System.Windows.Forms.Label()
            Me.TxtTCGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.Label12 = New System.Windows.Forms.Label()
            Me.TxtTSGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.Label11 = New System.Windows.Forms.Label()
            Me.TxtTIGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.Label7 = New System.Windows.Forms.Label()
            Me.TxtTotQty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.Label2 = New System.Windows.Forms.Label()
            Me.BtnGNew = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.BtnGMod = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.BtnGRem = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.DgGoodsDet = New System.Windows.Forms.DataGridView()
            Me.DgGNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgGSTRT = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgTOTAMT = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgCGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgSGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgIGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgCess = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgTOTAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgGGOODS = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgGDelDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgGRem = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgGSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgGTEXT1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgGTEXT2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgGTEXT3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgGTEXT4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgGTEXT5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgGTEXT6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgGTEXT7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgGTEXT8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgGNUMBER1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgGNUMBER2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgGNUMBER3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgGNUMBER4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgGDATE1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgGDATE2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgGQTYDET = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.TxtGSearch = New System.Windows.Forms.TextBox()
            Me.TxtTOTGVAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.PnlGoodsEnt = New System.Windows.Forms.Panel()
            Me.BtnQtyDet = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.btnMoreDetail = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.BtnGoodsHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.btnEditGoods = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.TxtGoodsNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.btnAddGoods = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.BtnViewRem = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.txtGRemark = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.Label49 = New System.Windows.Forms.Label()
            Me.LblGDelDate = New System.Windows.Forms.Label()
            Me.DtGDeldate = New mySWTOOL.melraRel.Mydate1.MyDate()
            Me.pnlGTaxEntry = New System.Windows.Forms.Panel()
            Me.TxtAMOUNT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtIGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtRCESS = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.Label18 = New System.Windows.Forms.Label()
            Me.LblAMOUNT = New System.Windows.Forms.Label()
            Me.TxtCGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtSGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.Label76 = New System.Windows.Forms.Label()
            Me.Label77 = New System.Windows.Forms.Label()
            Me.Label78 = New System.Windows.Forms.Label()
            Me.LblGSTRate = New System.Windows.Forms.Label()
            Me.LblUnit = New System.Windows.Forms.Label()
            Me.TxtGTOTAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.LblGSTRate1 = New System.Windows.Forms.Label()
            Me.Label3 = New System.Windows.Forms.Label()
            Me.Label19 = New System.Windows.Forms.Label()
            Me.TxtRATE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.BtnGSave = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.TxtQTY = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.RdRate = New System.Windows.Forms.RadioButton()
            Me.LblQTY = New System.Windows.Forms.Label()
            Me.RdValue = New System.Windows.Forms.RadioButton()
            Me.btnCPartyHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.Pnlgrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
            Me.BtnPrnt = New System.Windows.Forms.Button()
            Me.BtnQry = New System.Windows.Forms.Button()
            Me.CboMonth = New System.Windows.Forms.ComboBox()
            Me.TxtAParty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.btnAParty = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.btnPerforma = New System.Windows.Forms.Button()
            Me.Label23 = New System.Windows.Forms.Label()
            Me.cmbPrintFormat = New System.Windows.Forms.ComboBox()
            Me.Label4 = New System.Windows.Forms.Label()
            Me.RdASelParty = New System.Windows.Forms.RadioButton()
            Me.RdAAllParty = New System.Windows.Forms.RadioButton()
            Me.LblTRec = New System.Windows.Forms.Label()
            Me.BtnChallan = New System.Windows.Forms.Button()
            Me.TxtSearch = New System.Windows.Forms.TextBox()
            Me.Label14 = New System.Windows.Forms.Label()
            Me.Label1 = New System.Windows.Forms.Label()
            Me.BtnNew = New System.Windows.Forms.Button()
            Me.BtnMod = New System.Windows.Forms.Button()
            Me.BtnRem = New System.Windows.Forms.Button()
            Me.BtnExit = New System.Windows.Forms.Button()
            Me.DGrdLst = New System.Windows.Forms.DataGridView()
            Me.DgMARK = New System.Windows.Forms.DataGridViewCheckBoxColumn()
            Me.DgORDDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DDgORDDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgORDNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgPARTYNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgPGSTNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgQDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgTotal1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgValidTo = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgDelDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DDgQDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgQNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgTQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgAMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgIGST1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgSGST1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgCGST1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgCess1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgREMARK = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgPARTYCT = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgPARTYAREA = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgPARTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.PnlOthDet = New System.Windows.Forms.Panel()
            Me.TxtForm3Text = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.Label29 = New System.Windows.Forms.Label()
            Me.Label10 = New System.Windows.Forms.Label()
            Me.BtnOthBack = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.TxtTitle2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.Label22 = New System.Windows.Forms.Label()
            Me.TxtSubject = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.Label21 = New System.Windows.Forms.Label()
            Me.TxtDearTxt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.Label20 = New System.Windows.Forms.Label()
            Me.PnlViewRem = New System.Windows.Forms.Panel()
            Me.TxtGRemarkE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.BtnRemBack = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.Label103 = New System.Windows.Forms.Label()
            Me.PnlConDet = New System.Windows.Forms.Panel()
            Me.LblEMAIL = New System.Windows.Forms.Label()
            Me.TxtConEMAIL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtConGSTNO = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.Label28 = New System.Windows.Forms.Label()
            Me.TxtConNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.CboCONState = New System.Windows.Forms.ComboBox()
            Me.Label24 = New System.Windows.Forms.Label()
            Me.LblNAME = New System.Windows.Forms.Label()
            Me.BtnConBack = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.Label25 = New System.Windows.Forms.Label()
            Me.Label26 = New System.Windows.Forms.Label()
            Me.TxtCONADD1 = New System.Windows.Forms.ComboBox()
            Me.TxtCONAREA = New System.Windows.Forms.ComboBox()
            Me.cboCONcity = New System.Windows.Forms.ComboBox()
            Me.LblPIN = New System.Windows.Forms.Label()
            Me.TxtCONPIN = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.LblADD1 = New System.Windows.Forms.Label()
            Me.txtCONbuildno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtCONADD2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.LblAREA = New System.Windows.Forms.Label()
            Me.LblCITY = New System.Windows.Forms.Label()
            Me.Label27 = New System.Windows.Forms.Label()
            Me.PnlGOtherDet = New System.Windows.Forms.Panel()
            Me.BtnGOtherDetBack = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.DtGDate2 = New mySWTOOL.melraRel.Mydate1.MyDate()
            Me.DtGDate1 = New mySWTOOL.melraRel.Mydate1.MyDate()
            Me.LblGText8 = New System.Windows.Forms.Label()
            Me.TxtGText8 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.LblGText7 = New System.Windows.Forms.Label()
            Me.TxtGText7 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.LblGText6 = New System.Windows.Forms.Label()
            Me.TxtGText6 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.LblGText5 = New System.Windows.Forms.Label()
            Me.TxtGText5 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.LblGDate2 = New System.Windows.Forms.Label()
            Me.LblGDate1 = New System.Windows.Forms.Label()
            Me.LblGNum4 = New System.Windows.Forms.Label()
            Me.TxtGNum4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.LblGNum3 = New System.Windows.Forms.Label()
            Me.TxtGNum3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.LblGNum2 = New System.Windows.Forms.Label()
            Me.TxtGNum2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.LblGNum1 = New System.Windows.Forms.Label()
            Me.TxtGNum1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.LblGText4 = New System.Windows.Forms.Label()
            Me.TxtGText4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.LblGText3 = New System.Windows.Forms.Label()
            Me.TxtGText3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.LblGText2 = New System.Windows.Forms.Label()
            Me.TxtGText2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.LblGText1 = New System.Windows.Forms.Label()
            Me.TxtGText1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.Label131 = New System.Windows.Forms.Label()
            Me.PnlQtyDet = New System.Windows.Forms.Panel()
            Me.PnlQtyEntry = New System.Windows.Forms.Panel()
            Me.LblLDate = New System.Windows.Forms.Label()
            Me.DtQDDate = New mySWTOOL.melraRel.Mydate1.MyDate()
            Me.BtnQdetSave = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.TxtQDQty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.LblLQty = New System.Windows.Forms.Label()
            Me.BtnQdetExit = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.LblLotTitle = New System.Windows.Forms.Label()
            Me.PnlQtyGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
            Me.BtnQNew = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.BtnQRem = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.DgQtyDet = New System.Windows.Forms.DataGridView()
            Me.DgCQDATESTR = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgCqdate = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgCQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.BtnQMod = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.PnlGoodsH = New mySWTOOL.melraRel.MyPnlDGrdLst()
            Me.BtnGAll = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.BtnGfilter = New System.Windows.Forms.Button()
            Me.BtnGoodsBack = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.TextBox1 = New System.Windows.Forms.TextBox()
            Me.DgGoodsH = New System.Windows.Forms.DataGridView()
            Me.DgHGName = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgHCCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgHGCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgHGstRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgHCESSRT = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgHGTypeStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgHDetail = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgHGType = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgHUType = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgHGSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.Label99 = New System.Windows.Forms.Label()
            Me.BtnGoodsNew = New System.Windows.Forms.Button()
            Me.BtnGoodsModify = New System.Windows.Forms.Button()
            Me.PnlParty = New mySWTOOL.melraRel.MyPnlDGrdLst()
            Me.btnAll = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.BtnFilter = New System.Windows.Forms.Button()
            Me.BtnPartyBack = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.TxtMSearch = New System.Windows.Forms.TextBox()
            Me.Label50 = New System.Windows.Forms.Label()
            Me.BtnPNew = New System.Windows.Forms.Button()
            Me.BtnPMod = New System.Windows.Forms.Button()
            Me.DgPartyH = New System.Windows.Forms.DataGridView()
            Me.DgPName = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgPType = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgPTypeStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgPGstNoH = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgPCLBAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgPArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgPCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DgPSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.PnlAddLs = New System.Windows.Forms.Panel()
            Me.CboALTaxRndType5 = New System.Windows.Forms.ComboBox()
            Me.CboALTaxRndType4 = New System.Windows.Forms.ComboBox()
            Me.CboALTaxRndType3 = New System.Windows.Forms.ComboBox()
            Me.CboALTaxRndType2 = New System.Windows.Forms.ComboBox()
            Me.CboALTaxRndType1 = New System.Windows.Forms.ComboBox()
            Me.Label111 = New System.Windows.Forms.Label()
            Me.Label95 = New System.Windows.Forms.Label()
            Me.chkGSTMax = New System.Windows.Forms.CheckBox()
            Me.TxtALGSTRt5 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtALGSTRt4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtALGSTRt3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtALGSTRt2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtALGSTRt1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.Label79 = New System.Windows.Forms.Label()
            Me.TxtALigst5 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtALcgst5 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtALsgst5 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtALigst4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtALcgst4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtALsgst4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtALigst3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtALcgst3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtALsgst3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtALigst2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtALcgst2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtALsgst2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtALigst1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtALcgst1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtALsgst1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.Label70 = New System.Windows.Forms.Label()
            Me.Label72 = New System.Windows.Forms.Label()
            Me.Label74 = New System.Windows.Forms.Label()
            Me.Label69 = New System.Windows.Forms.Label()
            Me.Label80 = New System.Windows.Forms.Label()
            Me.TxtALAmt5 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtAL5 = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
            Me.Label81 = New System.Windows.Forms.Label()
            Me.TxtALAmt4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtAL4 = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
            Me.Label82 = New System.Windows.Forms.Label()
            Me.TxtALAmt3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtAL3 = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
            Me.Label83 = New System.Windows.Forms.Label()
            Me.TxtALAmt2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TxtAL2 = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
            Me.Label84 = New System.Windows.Forms.Label()
            Me.TxtALAmt1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.BtnALBack = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.TxtAL1 = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
            Me.Label85 = New System.Windows.Forms.Label()
            Me.Label86 = New System.Windows.Forms.Label()
            Me.LblMaxGSTRt = New System.Windows.Forms.Label()
            Me.txtAddLess = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.BtnAddLs = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.PnlEntry.SuspendLayout()
            Me.PnlDirectParty.SuspendLayout()
            Me.PnlGoodGrid.SuspendLayout()
            Me.PnlGTotal.SuspendLayout()
            CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.PnlGoodsEnt.SuspendLayout()
            Me.pnlGTaxEntry.SuspendLayout()
            Me.Pnlgrid.SuspendLayout()
            CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.PnlOthDet.SuspendLayout()
            Me.PnlViewRem.SuspendLayout()
            Me.PnlConDet.SuspendLayout()
            Me.PnlGOtherDet.SuspendLayout()
            Me.PnlQtyDet.SuspendLayout()
            Me.PnlQtyEntry.SuspendLayout()
            Me.PnlQtyGrid.SuspendLayout()
            CType(Me.DgQtyDet, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.PnlGoodsH.SuspendLayout()
            CType(Me.DgGoodsH, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.PnlParty.SuspendLayout()
            CType(Me.DgPartyH, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.PnlAddLs.SuspendLayout()
            Me.SuspendLayout()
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
            Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.RoundCorners
            Me.btn_exit.TabIndex = 110
            Me.btn_exit.TabStop = False
            Me.btn_exit.Text = "X"
            Me.btn_exit.UseVisualStyleBackColor = False
            '
            'LblTitle
            '
            Me.LblTitle.BackColor = System.Drawing.Color.WhiteSmoke
            Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
            Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.LblTitle.Location = New System.Drawing.Point(0, 0)
            Me.LblTitle.Name = "LblTitle"
            Me.LblTitle.Size = New System.Drawing.Size(800, 30)
            Me.LblTitle.TabIndex = 109
            Me.LblTitle.Text = "GST ORDER FORM"
            Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'PnlEntry
            '
            Me.PnlEntry.BackColor = System.Drawing.Color.White
            Me.PnlEntry.Controls.Add(Me.PnlDirectParty)
            Me.PnlEntry.Controls.Add(Me.BtnPartyHelp)
            Me.PnlEntry.Controls.Add(Me.TxtPartyNm)
            Me.PnlEntry.Controls.Add(Me.ChkDirectParty)
            Me.PnlEntry.Controls.Add(Me.BtnConsDet)
            Me.PnlEntry.Controls.Add(Me.BtnOthDet)
            Me.PnlEntry.Controls.Add(Me.chkSameOfComp)
            Me.PnlEntry.Controls.Add(Me.LblBTYPE)
            Me.PnlEntry.Controls.Add(Me.btnEditParty)
            Me.PnlEntry.Controls.Add(Me.CboBTYPE)
            Me.PnlEntry.Controls.Add(Me.LblPGstNo)
            Me.PnlEntry.Controls.Add(Me.Label5)
            Me.PnlEntry.Controls.Add(Me.btnAddParty)
            Me.PnlEntry.Controls.Add(Me.DtValid)
            Me.PnlEntry.Controls.Add(Me.LblPARTY)
            Me.PnlEntry.Controls.Add(Me.DtDeldate)
            Me.PnlEntry.Controls.Add(Me.TxtTC)
            Me.PnlEntry.Controls.Add(Me.Label6)
            Me.PnlEntry.Controls.Add(Me.Btnsave)
            Me.PnlEntry.Controls.Add(Me.DtORDDATE)
            Me.PnlEntry.Controls.Add(Me.TxtREMARK1)
            Me.PnlEntry.Controls.Add(Me.LblREMARK)
            Me.PnlEntry.Controls.Add(Me.DtQDATE)
            Me.PnlEntry.Controls.Add(Me.TxtQno)
            Me.PnlEntry.Controls.Add(Me.TxtOrdNo)
            Me.PnlEntry.Controls.Add(Me.Label17)
            Me.PnlEntry.Controls.Add(Me.LblValidupto)
            Me.PnlEntry.Controls.Add(Me.LblDelDate)
            Me.PnlEntry.Controls.Add(Me.Label9)
            Me.PnlEntry.Controls.Add(Me.LblDATE)
            Me.PnlEntry.Controls.Add(Me.LblBILL)
            Me.PnlEntry.Controls.Add(Me.PnlGoodsEnt)
            Me.PnlEntry.Controls.Add(Me.PnlGoodGrid)
            Me.PnlEntry.Location = New System.Drawing.Point(0, 33)
            Me.PnlEntry.Name = "PnlEntry"
            Me.PnlEntry.Size = New System.Drawing.Size(800, 484)
            Me.PnlEntry.TabIndex = 111
            Me.PnlEntry.Visible = False
            '
            'PnlDirectParty
            '
            Me.PnlDirectParty.Controls.Add(Me.TxtCParty)
            Me.PnlDirectParty.Controls.Add(Me.TxtCGSTNo)
            Me.PnlDirectParty.Controls.Add(Me.Label60)
            Me.PnlDirectParty.Controls.Add(Me.Label59)
            Me.PnlDirectParty.Location = New System.Drawing.Point(5, 42)
            Me.PnlDirectParty.Name = "PnlDirectParty"
            Me.PnlDirectParty.Size = New System.Drawing.Size(548, 24)
            Me.PnlDirectParty.TabIndex = 7
            Me.PnlDirectParty.Visible = False
            '
            'TxtCParty
            '
            Me.TxtCParty.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.TxtCParty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtCParty.ActiveForeColor = System.Drawing.Color.Black
            Me.TxtCParty.AllowHelp = False
            Me.TxtCParty.AllowsNegative = False
            Me.TxtCParty.AllowsSpaces = True
            Me.TxtCParty.AllowType = False
            Me.TxtCParty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
            Me.TxtCParty.CharCase = True
            Me.TxtCParty.conStr = Nothing
            Me.TxtCParty.DecimalsPlaces = CType(0, Short)
            Me.TxtCParty.EnableHelpButton = False
            Me.TxtCParty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtCParty.ForeColor = System.Drawing.Color.Black
            Me.TxtCParty.HasParentCntrl = True
            Me.TxtCParty.HelpFieldName = ""
            Me.TxtCParty.HelpImage = Nothing
            Me.TxtCParty.HelpKeyField = ""
            Me.TxtCParty.InActiveBackColor = System.Drawing.Color.White
            Me.TxtCParty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtCParty.InActiveForeColor = System.Drawing.Color.Black
            Me.TxtCParty.Location = New System.Drawing.Point(84, 3)
            Me.TxtCParty.MaxLength = 50
            Me.TxtCParty.MaxValue = 999999999999999.0R
            Me.TxtCParty.MinValue = 0.0R
            Me.TxtCParty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyAlphaNumeric
            Me.TxtCParty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone2
            Me.TxtCParty.Name = "TxtCParty"
            Me.TxtCParty.OpenHelpUp = False
            Me.TxtCParty.PinCode = False
            Me.TxtCParty.Size = New System.Drawing.Size(250, 20)
            Me.TxtCParty.TabIndex = 365
            Me.TxtCParty.TableName = ""
            '
            'TxtCGSTNo
            '
            Me.TxtCGSTNo.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.TxtCGSTNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtCGSTNo.ActiveForeColor = System.Drawing.Color.Black
            Me.TxtCGSTNo.AllowHelp = False
            Me.TxtCGSTNo.AllowsNegative = False
            Me.TxtCGSTNo.AllowsSpaces = True
            Me.TxtCGSTNo.AllowType = False
            Me.TxtCGSTNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
            Me.TxtCGSTNo.CharCase = True
            Me.TxtCGSTNo.conStr = Nothing
            Me.TxtCGSTNo.DecimalsPlaces = CType(0, Short)
            Me.TxtCGSTNo.EnableHelpButton = False
            Me.TxtCGSTNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtCGSTNo.ForeColor = System.Drawing.Color.Black
            Me.TxtCGSTNo.HasParentCntrl = True
            Me.TxtCGSTNo.HelpFieldName = ""
            Me.TxtCGSTNo.HelpImage = Nothing
            Me.TxtCGSTNo.HelpKeyField = ""
            Me.TxtCGSTNo.InActiveBackColor = System.Drawing.Color.White
            Me.TxtCGSTNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtCGSTNo.InActiveForeColor = System.Drawing.Color.Black
            Me.TxtCGSTNo.Location = New System.Drawing.Point(382, 3)
            Me.TxtCGSTNo.MaxLength = 15
            Me.TxtCGSTNo.MaxValue = 999999999999999.0R
            Me.TxtCGSTNo.MinValue = 0.0R
            Me.TxtCGSTNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyAlphaNumeric
            Me.TxtCGSTNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone2
            Me.TxtCGSTNo.Name = "TxtCGSTNo"
            Me.TxtCGSTNo.OpenHelpUp = False
            Me.TxtCGSTNo.PinCode = False
            Me.TxtCGSTNo.Size = New System.Drawing.Size(159, 20)
            Me.TxtCGSTNo.TabIndex = 367
            Me.TxtCGSTNo.TableName = ""
            '
            'Label60
            '
            Me.Label60.AutoSize = True
            Me.Label60.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label60.Location = New System.Drawing.Point(339, 6)
            Me.Label60.Name = "Label60"
            Me.Label60.Size = New System.Drawing.Size(43, 15)
            Me.Label60.TabIndex = 368
            Me.Label60.Text = "GSTIN"
            '
            'Label59
            '
            Me.Label59.AutoSize = True
            Me.Label59.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label59.Location = New System.Drawing.Point(5, 6)
            Me.Label59.Name = "Label59"
            Me.Label59.Size = New System.Drawing.Size(59, 15)
            Me.Label59.TabIndex = 366
            Me.Label59.Text = "Party (F1)"
            '
            'BtnPartyHelp
            '
            Me.BtnPartyHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
            Me.BtnPartyHelp.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.BtnPartyHelp.FlatAppearance.BorderSize = 2
            Me.BtnPartyHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.BtnPartyHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.BtnPartyHelp.ImageKey = "(none)"
            Me.BtnPartyHelp.Location = New System.Drawing.Point(494, 45)
            Me.BtnPartyHelp.Margin = New System.Windows.Forms.Padding(0)
            Me.BtnPartyHelp.Name = "BtnPartyHelp"
            Me.BtnPartyHelp.Size = New System.Drawing.Size(36, 21)
            Me.BtnPartyHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.RoundCorners
            Me.BtnPartyHelp.TabIndex = 671
            Me.BtnPartyHelp.TabStop = False
            Me.BtnPartyHelp.Text = "Help"
            Me.BtnPartyHelp.UseVisualStyleBackColor = False
            '
            'TxtPartyNm
            '
            Me.TxtPartyNm.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.TxtPartyNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtPartyNm.ActiveForeColor = System.Drawing.Color.Black
            Me.TxtPartyNm.AllowHelp = False
            Me.TxtPartyNm.AllowsNegative = False
            Me.TxtPartyNm.AllowsSpaces = True
            Me.TxtPartyNm.AllowType = False
            Me.TxtPartyNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
            Me.TxtPartyNm.BackColor = System.Drawing.Color.White
            Me.TxtPartyNm.CharCase = True
            Me.TxtPartyNm.conStr = Nothing
            Me.TxtPartyNm.DecimalsPlaces = CType(0, Short)
            Me.TxtPartyNm.EnableHelpButton = False
            Me.TxtPartyNm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtPartyNm.ForeColor = System.Drawing.Color.Black
            Me.TxtPartyNm.HasParentCntrl = True
            Me.TxtPartyNm.HelpFieldName = ""
            Me.TxtPartyNm.HelpImage = Nothing
            Me.TxtPartyNm.HelpKeyField = ""
            Me.TxtPartyNm.InActiveBackColor = System.Drawing.Color.White
            Me.TxtPartyNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtPartyNm.InActiveForeColor = System.Drawing.Color.Black
            Me.TxtPartyNm.Location = New System.Drawing.Point(89, 45)
            Me.TxtPartyNm.MaxValue = 999999999999999.0R
            Me.TxtPartyNm.MinValue = 0.0R
            Me.TxtPartyNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyAlphaNumeric
            Me.TxtPartyNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone2
            Me.TxtPartyNm.Name = "TxtPartyNm"
            Me.TxtPartyNm.OpenHelpUp = False
            Me.TxtPartyNm.PinCode = False
            Me.TxtPartyNm.ReadOnly = True
            Me.TxtPartyNm.Size = New System.Drawing.Size(402, 20)
            Me.TxtPartyNm.TabIndex = 7
            Me.TxtPartyNm.TableName = ""
            '
            'ChkDirectParty
            '
            Me.ChkDirectParty.AutoSize = True
            Me.ChkDirectParty.CheckAlign = System.Drawing.ContentAlignment.TopCenter
            Me.ChkDirectParty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ChkDirectParty.Location = New System.Drawing.Point(727, 4)
            Me.ChkDirectParty.Name = "ChkDirectParty"
            Me.ChkDirectParty.Size = New System.Drawing.Size(67, 32)
            Me.ChkDirectParty.TabIndex = 598
            Me.ChkDirectParty.Text = "Direct Party"
            Me.ChkDirectParty.TextAlign = System.Drawing.ContentAlignment.TopCenter
            Me.ChkDirectParty.UseVisualStyleBackColor = True
            Me.ChkDirectParty.Visible = False
            '
            'BtnConsDet
            '
            Me.BtnConsDet.BackColor = System.Drawing.Color.White
            Me.BtnConsDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.BtnConsDet.FlatAppearance.BorderSize = 2
            Me.BtnConsDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.BtnConsDet.ForeColor = System.Drawing.Color.Black
            Me.BtnConsDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.BtnConsDet.ImageKey = "(none)"
            Me.BtnConsDet.Location = New System.Drawing.Point(557, 64)
            Me.BtnConsDet.Margin = New System.Windows.Forms.Padding(0)
            Me.BtnConsDet.Name = "BtnConsDet"
            Me.BtnConsDet.Size = New System.Drawing.Size(134, 23)
            Me.BtnConsDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.RoundCorners
            Me.BtnConsDet.TabIndex = 387
            Me.BtnConsDet.Text = "Consignee detail"
            Me.BtnConsDet.UseVisualStyleBackColor = False
            Me.BtnConsDet.Visible = False
            '
            'BtnOthDet
            '
            Me.BtnOthDet.BackColor = System.Drawing.Color.White
            Me.BtnOthDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.BtnOthDet.FlatAppearance.BorderSize = 2
            Me.BtnOthDet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.BtnOthDet.ForeColor = System.Drawing.Color.Maroon
            Me.BtnOthDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.BtnOthDet.ImageKey = "(none)"
            Me.BtnOthDet.Location = New System.Drawing.Point(702, 63)
            Me.BtnOthDet.Margin = New System.Windows.Forms.Padding(0)
            Me.BtnOthDet.Name = "BtnOthDet"
            Me.BtnOthDet.Size = New System.Drawing.Size(90, 25)
            Me.BtnOthDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.RoundCorners
            Me.BtnOthDet.TabIndex = 509
            Me.BtnOthDet.Text = "Other Detail"
            Me.BtnOthDet.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.BtnOthDet.UseVisualStyleBackColor = False
            '
            'chkSameOfComp
            '
            Me.chkSameOfComp.AutoSize = True
            Me.chkSameOfComp.Checked = True
            Me.chkSameOfComp.CheckState = System.Windows.Forms.CheckState.Checked
            Me.chkSameOfComp.Location = New System.Drawing.Point(558, 47)
            Me.chkSameOfComp.Name = "chkSameOfComp"
            Me.chkSameOfComp.Size = New System.Drawing.Size(192, 17)
            Me.chkSameOfComp.TabIndex = 510
            Me.chkSameOfComp.Text = "Consignee detail same as company"
            Me.chkSameOfComp.UseVisualStyleBackColor = True
            '
            'LblBTYPE
            '
            Me.LblBTYPE.AutoSize = True
            Me.LblBTYPE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblBTYPE.Location = New System.Drawing.Point(237, 72)
            Me.LblBTYPE.Name = "LblBTYPE"
            Me.LblBTYPE.Size = New System.Drawing.Size(32, 15)
            Me.LblBTYPE.TabIndex = 381
            Me.LblBTYPE.Text = "Type"
            '
            'btnEditParty
            '
            Me.btnEditParty.BackColor = System.Drawing.Color.WhiteSmoke
            Me.btnEditParty.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
            Me.btnEditParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.btnEditParty.FlatAppearance.BorderSize = 0
            Me.btnEditParty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.btnEditParty.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.btnEditParty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.btnEditParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.btnEditParty.ImageKey = "(none)"
            Me.btnEditParty.Location = New System.Drawing.Point(53, 43)
            Me.btnEditParty.Margin = New System.Windows.Forms.Padding(0)
            Me.btnEditParty.Name = "btnEditParty"
            Me.btnEditParty.Size = New System.Drawing.Size(14, 24)
            Me.btnEditParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.RoundCorners
            Me.btnEditParty.TabIndex = 477
            Me.btnEditParty.Text = "~"
            Me.btnEditParty.UseVisualStyleBackColor = False
            '
            'CboBTYPE
            '
            Me.CboBTYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CboBTYPE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CboBTYPE.FormattingEnabled = True
            Me.CboBTYPE.Items.AddRange(New Object() {"select", "IntraState", "InterState"})
            Me.CboBTYPE.Location = New System.Drawing.Point(275, 68)
            Me.CboBTYPE.Name = "CboBTYPE"
            Me.CboBTYPE.Size = New System.Drawing.Size(99, 23)
            Me.CboBTYPE.TabIndex = 8
            '
            'LblPGstNo
            '
            Me.LblPGstNo.BackColor = System.Drawing.Color.WhiteSmoke
            Me.LblPGstNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblPGstNo.ForeColor = System.Drawing.Color.Maroon
            Me.LblPGstNo.Location = New System.Drawing.Point(90, 70)
            Me.LblPGstNo.Name = "LblPGstNo"
            Me.LblPGstNo.Size = New System.Drawing.Size(145, 19)
            Me.LblPGstNo.TabIndex = 343
            Me.LblPGstNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Label5
            '
            Me.Label5.AutoSize = True
            Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label5.Location = New System.Drawing.Point(14, 72)
            Me.Label5.Name = "Label5"
            Me.Label5.Size = New System.Drawing.Size(53, 15)
            Me.Label5.TabIndex = 344
            Me.Label5.Text = "GST No."
            '
            'btnAddParty
            '
            Me.btnAddParty.BackColor = System.Drawing.Color.WhiteSmoke
            Me.btnAddParty.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
            Me.btnAddParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.btnAddParty.FlatAppearance.BorderSize = 0
            Me.btnAddParty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.btnAddParty.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.btnAddParty.ForeColor = System.Drawing.Color.Green
            Me.btnAddParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.btnAddParty.ImageKey = "(none)"
            Me.btnAddParty.Location = New System.Drawing.Point(70, 43)
            Me.btnAddParty.Margin = New System.Windows.Forms.Padding(0)
            Me.btnAddParty.Name = "btnAddParty"
            Me.btnAddParty.Size = New System.Drawing.Size(14, 24)
            Me.btnAddParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.RoundCorners
            Me.btnAddParty.TabIndex = 476
            Me.btnAddParty.Text = "+"
            Me.btnAddParty.UseVisualStyleBackColor = False
            '
            'DtValid
            '
            Me.DtValid.ActiveBackColor = System.Drawing.Color.Yellow
            Me.DtValid.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
            Me.DtValid.ActiveForeColor = System.Drawing.Color.Red
            Me.DtValid.AllowBlank = True
            Me.DtValid.CalOnUp = False
            Me.DtValid.calVisible = True
            Me.DtValid.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DtValid.ForeColor = System.Drawing.Color.Black
            Me.DtValid.InActiveBackColor = System.Drawing.Color.White
            Me.DtValid.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
            Me.DtValid.InActiveForeColor = System.Drawing.Color.Black
            Me.DtValid.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
            Me.DtValid.Location = New System.Drawing.Point(654, 22)
            Me.DtValid.Mask = "00/00/0000"
            Me.DtValid.MaxDate = New Date(CType(0, Long))
            Me.DtValid.MinDate = New Date(CType(0, Long))
            Me.DtValid.Name = "DtValid"
            Me.DtValid.ShowCalButton = True
            Me.DtValid.Size = New System.Drawing.Size(69, 21)
            Me.DtValid.TabIndex = 6
            Me.DtValid.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
            Me.DtValid.ToolTipText = "Invalid Date !!"
            Me.DtValid.ValidatingType = GetType(Date)
            '
            'LblPARTY
            '
            Me.LblPARTY.AutoSize = True
            Me.LblPARTY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblPARTY.Location = New System.Drawing.Point(14, 48)
            Me.LblPARTY.Name = "LblPARTY"
            Me.LblPARTY.Size = New System.Drawing.Size(34, 15)
            Me.LblPARTY.TabIndex = 8
            Me.LblPARTY.Text = "Party"
            '
            'DtDeldate
            '
            Me.DtDeldate.ActiveBackColor = System.Drawing.Color.Yellow
            Me.DtDeldate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
            Me.DtDeldate.ActiveForeColor = System.Drawing.Color.Red
            Me.DtDeldate.AllowBlank = True
            Me.DtDeldate.CalOnUp = False
            Me.DtDeldate.calVisible = True
            Me.DtDeldate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DtDeldate.ForeColor = System.Drawing.Color.Black
            Me.DtDeldate.InActiveBackColor = System.Drawing.Color.White
            Me.DtDeldate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
            Me.DtDeldate.InActiveForeColor = System.Drawing.Color.Black
            Me.DtDeldate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
            Me.DtDeldate.Location = New System.Drawing.Point(557, 22)
            Me.DtDeldate.Mask = "00/00/0000"
            Me.DtDeldate.MaxDate = New Date(CType(0, Long))
            Me.DtDeldate.MinDate = New Date(CType(0, Long))
            Me.DtDeldate.Name = "DtDeldate"
            Me.DtDeldate.ShowCalButton = True
            Me.DtDeldate.Size = New System.Drawing.Size(69, 21)
            Me.DtDeldate.TabIndex = 5
            Me.DtDeldate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
            Me.DtDeldate.ToolTipText = "Invalid Date !!"
            Me.DtDeldate.ValidatingType = GetType(Date)
            '
            'TxtTC
            '
            Me.TxtTC.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
            Me.TxtTC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtTC.ActiveForeColor = System.Drawing.Color.Black
            Me.TxtTC.AllowHelp = False
            Me.TxtTC.AllowsNegative = False
            Me.TxtTC.AllowsSpaces = True
            Me.TxtTC.AllowType = False
            Me.TxtTC.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
            Me.TxtTC.BackColor = System.Drawing.Color.White
            Me.TxtTC.CharCase = True
            Me.TxtTC.conStr = Nothing
            Me.TxtTC.DecimalsPlaces = CType(0, Short)
            Me.TxtTC.EnableHelpButton = False
            Me.TxtTC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtTC.ForeColor = System.Drawing.Color.Black
            Me.TxtTC.HasParentCntrl = True
            Me.TxtTC.HelpFieldName = ""
            Me.TxtTC.HelpImage = Nothing
            Me.TxtTC.HelpKeyField = ""
            Me.TxtTC.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
            Me.TxtTC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtTC.InActiveForeColor = System.Drawing.Color.Black
            Me.TxtTC.Location = New System.Drawing.Point(383, 420)
            Me.TxtTC.MaxValue = 999999999999999.0R
            Me.TxtTC.MinValue = 0.0R
            Me.TxtTC.Multiline = True
            Me.TxtTC.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyAlphaNumeric
            Me.TxtTC.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone2
            Me.TxtTC.Name = "TxtTC"
            Me.TxtTC.OpenHelpUp = False
            Me.TxtTC.PinCode = False
            Me.TxtTC.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
            Me.TxtTC.Size = New System.Drawing.Size(345, 58)
            Me.TxtTC.TabIndex = 14
            Me.TxtTC.TableName = ""
            '
            'Label6
            '
            Me.Label6.AutoSize = True
            Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label6.Location = New System.Drawing.Point(380, 405)
            Me.Label6.Name = "Label6"
            Me.Label6.Size = New System.Drawing.Size(116, 15)
            Me.Label6.TabIndex = 374
            Me.Label6.Text = "Terms && Conditions"
            '
            'Btnsave
            '
            Me.Btnsave.BackColor = System.Drawing.Color.Honeydew
            Me.Btnsave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.Btnsave.FlatAppearance.BorderSize = 2
            Me.Btnsave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Btnsave.ForeColor = System.Drawing.Color.Maroon
            Me.Btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.Btnsave.ImageKey = "(none)"
            Me.Btnsave.Location = New System.Drawing.Point(734, 420)
            Me.Btnsave.Margin = New System.Windows.Forms.Padding(0)
            Me.Btnsave.Name = "Btnsave"
            Me.Btnsave.Size = New System.Drawing.Size(58, 58)
            Me.Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.RoundCorners
            Me.Btnsave.TabIndex = 15
            Me.Btnsave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SAVE"
            Me.Btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.Btnsave.UseVisualStyleBackColor = False
            '
            'DtORDDATE
            '
            Me.DtORDDATE.ActiveBackColor = System.Drawing.Color.Yellow
            Me.DtORDDATE.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
            Me.DtORDDATE.ActiveForeColor = System.Drawing.Color.Red
            Me.DtORDDATE.AllowBlank = True
            Me.DtORDDATE.CalOnUp = False
            Me.DtORDDATE.calVisible = True
            InitializeComponentPart2()
            InitializeComponentPart3()
            InitializeComponentPart4()
            InitializeComponentPart5()
            InitializeComponentPart6()
            InitializeComponentPart7()
            InitializeComponentPart8()
        End Sub

    End Class
End Namespace
