Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.DtSailed = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.BtnBackExp = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtPortLoad = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.TxtPieces = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.TxtShipTerms = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.TxtHawbNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.TxtMawbNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.TxtShipMode = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.TxtWeight = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.TxtPortDest = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.btnVerifyGSTIN = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlQDet = New System.Windows.Forms.Panel()
        Me.BtnQdetBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblLotTitle = New System.Windows.Forms.Label()
        Me.PnlLotGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.TxtTotLQty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.BtnLNew = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtLSearch = New System.Windows.Forms.TextBox()
        Me.BtnQRem = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DgLotDet = New System.Windows.Forms.DataGridView()
        Me.DgLDesc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLQClr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLQBal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgLText1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLText2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLText3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLNum1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLGSrno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLPLINK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLSrno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnLMod = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlLEntry = New System.Windows.Forms.Panel()
        Me.LblLDate = New System.Windows.Forms.Label()
        Me.DtLDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.LblLotRem = New System.Windows.Forms.Label()
        Me.BtnLSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblLNum1 = New System.Windows.Forms.Label()
        Me.lblLotPrompt = New System.Windows.Forms.Label()
        Me.TxtLNum1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtLText3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtLQty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblLText3 = New System.Windows.Forms.Label()
        Me.LblLQty = New System.Windows.Forms.Label()
        Me.TxtLText2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblLText1 = New System.Windows.Forms.Label()
        Me.LblLText2 = New System.Windows.Forms.Label()
        Me.TxtLText1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtLPurcDet = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtLDesc = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.rdAllV = New System.Windows.Forms.RadioButton()
        Me.rdSelectedV = New System.Windows.Forms.RadioButton()
        Me.PnlClrDet = New System.Windows.Forms.Panel()
        Me.pnlBankCash = New System.Windows.Forms.Panel()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.txtclrRem = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.TxtClrAmt1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.RdNCash = New System.Windows.Forms.RadioButton()
        Me.RdNBank = New System.Windows.Forms.RadioButton()
        Me.TxtClrBank1 = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtOBANK = New System.Windows.Forms.ComboBox()
        Me.cboOcity = New System.Windows.Forms.ComboBox()
        Me.LblNCHQNO = New System.Windows.Forms.Label()
        Me.TxtCHQNO = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblOBANK = New System.Windows.Forms.Label()
        Me.LblOCITY = New System.Windows.Forms.Label()
        Me.chkRemoveRecord = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.btnTransSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnClrBank = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.PnlJWOutGdet = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.LblJEChalDet = New System.Windows.Forms.Label()
        Me.BtnJWGDetBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DgJWGDet = New System.Windows.Forms.DataGridView()
        Me.DgJWSel = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgJWGoodsnm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJWQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJWRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJWGTot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJWGoods = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJWGSrno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LblJWGDetTitle = New System.Windows.Forms.Label()
        Me.btnULed1 = New System.Windows.Forms.Button()
        Me.PnlParty = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.Lblqdymreg = New System.Windows.Forms.Label()
        Me.btnrefBal = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnPartyExpand = New System.Windows.Forms.Button()
        Me.btnAll = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnfilter = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CboGRegType = New System.Windows.Forms.ComboBox()
        Me.LblGRegType = New System.Windows.Forms.Label()
        Me.BtnPMBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtPMSearch = New System.Windows.Forms.TextBox()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.BtnPMNew = New System.Windows.Forms.Button()
        Me.BtnPMMod = New System.Windows.Forms.Button()
        Me.DgPartyMast = New System.Windows.Forms.DataGridView()
        Me.PnlCourierDet = New System.Windows.Forms.Panel()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.TxtCPCs = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.TxtCProd = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.TxtCRemark = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.TxtCCGSTAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtCSGSTAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtCIGSTAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtCIGSTRt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtCSGSTRt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtCCGSTRt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.BtnCourierF1 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtCGSTRt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.BtnCSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnCBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.TxtCWeight = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.TxtCCharges = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.TxtCDestin = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.TxtCCourierNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DtCDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.TxtCDocNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.TxtCPartyNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.BtnChallanA5 = New System.Windows.Forms.Button()
        Me.PnlBatchHelp = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnBatchAll = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnBatchQ = New System.Windows.Forms.Button()
        Me.BtnBacthBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtBatchF = New System.Windows.Forms.TextBox()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.DgBatch = New System.Windows.Forms.DataGridView()
        Me.DgHBBALNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHBQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHDESNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHBINVNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHBGDATE1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHBGDATE2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHBGoods = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHBsrno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.PnlGDComm = New System.Windows.Forms.Panel()
        Me.BtnGdCommExit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.PnlGDCommEnt = New System.Windows.Forms.Panel()
        Me.TxtGdCommAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.BtnGdCommSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.TxtGdCommRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGdCommEligible = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.TxtGdCommSlab = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlGDCommGrd = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.TxtGdTotRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnGdCommNew = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnGdCommRem = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DgGDComm = New System.Windows.Forms.DataGridView()
        Me.DgGdComSlab = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGdComElg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGdComRt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGdComAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGdComGSrno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGdComSrno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnGdCommMod = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DgPName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPTypeStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPMGSTNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPCLBAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPUDYMREGNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlEntry.SuspendLayout()
        Me.PnlGoodGrid.SuspendLayout()
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlCash.SuspendLayout()
        Me.PnlInvDet.SuspendLayout()
        Me.PnlCourier.SuspendLayout()
        Me.PnlDbCrNote.SuspendLayout()
        Me.PnlLogDNoteOpt.SuspendLayout()
        Me.PnlOrder1.SuspendLayout()
        Me.PnlGoodEntry.SuspendLayout()
        Me.PnlCS26det.SuspendLayout()
        Me.PnlGValue.SuspendLayout()
        Me.PnlExclTax.SuspendLayout()
        Me.PnlTaxes.SuspendLayout()
        Me.pnlDuty.SuspendLayout()
        Me.pnlGarmStock.SuspendLayout()
        Me.PnlGarm.SuspendLayout()
        Me.PnlQtyDed.SuspendLayout()
        Me.Pnlgrid.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlASummary.SuspendLayout()
        Me.PnlAInterest.SuspendLayout()
        Me.PnlGoods.SuspendLayout()
        CType(Me.DgGoods, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlShipDet.SuspendLayout()
        Me.PnlOldGDet.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.DgOldGDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlClrDetail.SuspendLayout()
        Me.PnlClrDetEntry.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PnlClrType.SuspendLayout()
        Me.PnlClrDetGrid.SuspendLayout()
        CType(Me.DgIPaid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlClearance.SuspendLayout()
        Me.PnlClrMain.SuspendLayout()
        Me.PnlAddLs.SuspendLayout()
        Me.PnlDCDet.SuspendLayout()
        CType(Me.DgDCDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlViewRem.SuspendLayout()
        Me.PnlJWDetail.SuspendLayout()
        Me.PnlGPurcInv.SuspendLayout()
        CType(Me.DgGPurcInv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGOtherDet.SuspendLayout()
        Me.PnlExport.SuspendLayout()
        Me.PnlQDet.SuspendLayout()
        Me.PnlLotGrid.SuspendLayout()
        CType(Me.DgLotDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlLEntry.SuspendLayout()
        Me.PnlClrDet.SuspendLayout()
        Me.pnlBankCash.SuspendLayout()
        Me.PnlJWOutGdet.SuspendLayout()
        CType(Me.DgJWGDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlParty.SuspendLayout()
        CType(Me.DgPartyMast, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlCourierDet.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlBatchHelp.SuspendLayout()
        CType(Me.DgBatch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGDComm.SuspendLayout()
        Me.PnlGDCommEnt.SuspendLayout()
        Me.PnlGDCommGrd.SuspendLayout()
        CType(Me.DgGDComm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Padding = New System.Windows.Forms.Padding(0, 0, 50, 0)
        Me.LblTitle.Size = New System.Drawing.Size(800, 33)
        Me.LblTitle.TabIndex = 96
        Me.LblTitle.Text = "GST PURCHASE INVOICE"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblORDDT
        '
        Me.LblORDDT.AutoSize = True
        Me.LblORDDT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblORDDT.Location = New System.Drawing.Point(6, 9)
        Me.LblORDDT.Name = "LblORDDT"
        Me.LblORDDT.Size = New System.Drawing.Size(65, 15)
        Me.LblORDDT.TabIndex = 26
        Me.LblORDDT.Text = "Order date"
        '
        'LblORDNO
        '
        Me.LblORDNO.AutoSize = True
        Me.LblORDNO.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblORDNO.Location = New System.Drawing.Point(6, 31)
        Me.LblORDNO.Name = "LblORDNO"
        Me.LblORDNO.Size = New System.Drawing.Size(48, 15)
        Me.LblORDNO.TabIndex = 28
        Me.LblORDNO.Text = "Order #"
        '
        'LblCHDATE
        '
        Me.LblCHDATE.AutoSize = True
        Me.LblCHDATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCHDATE.Location = New System.Drawing.Point(6, 75)
        Me.LblCHDATE.Name = "LblCHDATE"
        Me.LblCHDATE.Size = New System.Drawing.Size(77, 15)
        Me.LblCHDATE.TabIndex = 102
        Me.LblCHDATE.Text = "Challan date"
        '
        'LblCHNO
        '
        Me.LblCHNO.AutoSize = True
        Me.LblCHNO.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCHNO.Location = New System.Drawing.Point(6, 98)
        Me.LblCHNO.Name = "LblCHNO"
        Me.LblCHNO.Size = New System.Drawing.Size(60, 15)
        Me.LblCHNO.TabIndex = 104
        Me.LblCHNO.Text = "Challan #"
        '
        'LblDATE
        '
        Me.LblDATE.AutoSize = True
        Me.LblDATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDATE.Location = New System.Drawing.Point(10, 10)
        Me.LblDATE.Name = "LblDATE"
        Me.LblDATE.Size = New System.Drawing.Size(33, 15)
        Me.LblDATE.TabIndex = 4
        Me.LblDATE.Text = "Date"
        '
        'LblBILL
        '
        Me.LblBILL.AutoSize = True
        Me.LblBILL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBILL.Location = New System.Drawing.Point(10, 36)
        Me.LblBILL.Name = "LblBILL"
        Me.LblBILL.Size = New System.Drawing.Size(52, 15)
        Me.LblBILL.TabIndex = 6
        Me.LblBILL.Text = "Number"
        '
        'LblPARTY
        '
        Me.LblPARTY.AutoSize = True
        Me.LblPARTY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPARTY.Location = New System.Drawing.Point(10, 88)
        Me.LblPARTY.Name = "LblPARTY"
        Me.LblPARTY.Size = New System.Drawing.Size(34, 15)
        Me.LblPARTY.TabIndex = 8
        Me.LblPARTY.Text = "Party"
        '
        'LblAMOUNT
        '
        Me.LblAMOUNT.AutoSize = True
        Me.LblAMOUNT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAMOUNT.Location = New System.Drawing.Point(709, 420)
        Me.LblAMOUNT.Name = "LblAMOUNT"
        Me.LblAMOUNT.Size = New System.Drawing.Size(78, 15)
        Me.LblAMOUNT.TabIndex = 10
        Me.LblAMOUNT.Text = "Invoice Value"
        '
        'LblREMARK
        '
        Me.LblREMARK.AutoSize = True
        Me.LblREMARK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblREMARK.Location = New System.Drawing.Point(8, 330)
        Me.LblREMARK.Name = "LblREMARK"
        Me.LblREMARK.Size = New System.Drawing.Size(51, 42)
        Me.LblREMARK.TabIndex = 12
        Me.LblREMARK.Text = "Remark" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+R)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F1.Help)"
        '
        'LblAGENT
        '
        Me.LblAGENT.AutoSize = True
        Me.LblAGENT.BackColor = System.Drawing.Color.Gainsboro
        Me.LblAGENT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAGENT.Location = New System.Drawing.Point(51, 461)
        Me.LblAGENT.Name = "LblAGENT"
        Me.LblAGENT.Size = New System.Drawing.Size(38, 15)
        Me.LblAGENT.TabIndex = 30
        Me.LblAGENT.Text = "Agent"
        '
        'LblRNDOFF
        '
        Me.LblRNDOFF.AutoSize = True
        Me.LblRNDOFF.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRNDOFF.Location = New System.Drawing.Point(795, 360)
        Me.LblRNDOFF.Name = "LblRNDOFF"
        Me.LblRNDOFF.Size = New System.Drawing.Size(74, 15)
        Me.LblRNDOFF.TabIndex = 58
        Me.LblRNDOFF.Text = "Rounded off"
        Me.LblRNDOFF.Visible = False
        '
        'LblDISCP
        '
        Me.LblDISCP.AutoSize = True
        Me.LblDISCP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDISCP.Location = New System.Drawing.Point(107, 420)
        Me.LblDISCP.Name = "LblDISCP"
        Me.LblDISCP.Size = New System.Drawing.Size(56, 15)
        Me.LblDISCP.TabIndex = 112
        Me.LblDISCP.Text = "Discount"
        '
        'LblDISCV
        '
        Me.LblDISCV.AutoSize = True
        Me.LblDISCV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDISCV.Location = New System.Drawing.Point(11, 420)
        Me.LblDISCV.Name = "LblDISCV"
        Me.LblDISCV.Size = New System.Drawing.Size(77, 15)
        Me.LblDISCV.TabIndex = 114
        Me.LblDISCV.Text = "Goods Value"
        '
        'LblTRADACC
        '
        Me.LblTRADACC.AutoSize = True
        Me.LblTRADACC.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTRADACC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTRADACC.Location = New System.Drawing.Point(556, 461)
        Me.LblTRADACC.Name = "LblTRADACC"
        Me.LblTRADACC.Size = New System.Drawing.Size(67, 15)
        Me.LblTRADACC.TabIndex = 136
        Me.LblTRADACC.Text = "Trading A/c"
        Me.LblTRADACC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlEntry
        '
        Me.PnlEntry.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlEntry.Controls.Add(Me.lblTDSRound)
        Me.PnlEntry.Controls.Add(Me.cboRoundTDS)
        Me.PnlEntry.Controls.Add(Me.Label185)
        Me.PnlEntry.Controls.Add(Me.txtRemarkN)
        Me.PnlEntry.Controls.Add(Me.CboTCSSect)
        Me.PnlEntry.Controls.Add(Me.TxtTCSAc)
        Me.PnlEntry.Controls.Add(Me.lblTCSAc)
        Me.PnlEntry.Controls.Add(Me.txtTCS)
        Me.PnlEntry.Controls.Add(Me.lblTCSAmt)
        Me.PnlEntry.Controls.Add(Me.lblTCS)
        Me.PnlEntry.Controls.Add(Me.txtTCSRt)
        Me.PnlEntry.Controls.Add(Me.txtFinalBillNo)
        Me.PnlEntry.Controls.Add(Me.lblDocNo)
        Me.PnlEntry.Controls.Add(Me.LblAPRate)
        Me.PnlEntry.Controls.Add(Me.CboTDSSect)
        Me.PnlEntry.Controls.Add(Me.BtnPartyHelp)
        Me.PnlEntry.Controls.Add(Me.CboAPRate)
        Me.PnlEntry.Controls.Add(Me.TxtPartyNm)
        Me.PnlEntry.Controls.Add(Me.lblHelpPrompt)
        Me.PnlEntry.Controls.Add(Me.BtnOJWDet)
        Me.PnlEntry.Controls.Add(Me.Label120)
        Me.PnlEntry.Controls.Add(Me.TxtAComm)
        Me.PnlEntry.Controls.Add(Me.Label119)
        Me.PnlEntry.Controls.Add(Me.TxtAgCommAc)
        Me.PnlEntry.Controls.Add(Me.TxtACommRt)
        Me.PnlEntry.Controls.Add(Me.TxtTDSAc)
        Me.PnlEntry.Controls.Add(Me.lblTDSAc)
        Me.PnlEntry.Controls.Add(Me.Label118)
        Me.PnlEntry.Controls.Add(Me.TxtDiscAmtI)
        Me.PnlEntry.Controls.Add(Me.TxtDiscStr)
        Me.PnlEntry.Controls.Add(Me.TxtDiscR)
        Me.PnlEntry.Controls.Add(Me.Label117)
        Me.PnlEntry.Controls.Add(Me.txtROff)
        Me.PnlEntry.Controls.Add(Me.TxtRCESS)
        Me.PnlEntry.Controls.Add(Me.Label115)
        Me.PnlEntry.Controls.Add(Me.Label112)
        Me.PnlEntry.Controls.Add(Me.txtAddLess)
        Me.PnlEntry.Controls.Add(Me.TxtDISCV)
        Me.PnlEntry.Controls.Add(Me.btnEditParty)
        Me.PnlEntry.Controls.Add(Me.Label107)
        Me.PnlEntry.Controls.Add(Me.Label108)
        Me.PnlEntry.Controls.Add(Me.btnAddParty)
        Me.PnlEntry.Controls.Add(Me.TxtTDS)
        Me.PnlEntry.Controls.Add(Me.TxtTotAL)
        Me.PnlEntry.Controls.Add(Me.BtnAddLs)
        Me.PnlEntry.Controls.Add(Me.LblTDSAmt)
        Me.PnlEntry.Controls.Add(Me.LblTDS)
        Me.PnlEntry.Controls.Add(Me.TxtTDSRt)
        Me.PnlEntry.Controls.Add(Me.cboRndType)
        Me.PnlEntry.Controls.Add(Me.Label50)
        Me.PnlEntry.Controls.Add(Me.TxtDISCA)
        Me.PnlEntry.Controls.Add(Me.Label48)
        Me.PnlEntry.Controls.Add(Me.TxtAmtAftDisc)
        Me.PnlEntry.Controls.Add(Me.Label47)
        Me.PnlEntry.Controls.Add(Me.TxtIGST)
        Me.PnlEntry.Controls.Add(Me.Label46)
        Me.PnlEntry.Controls.Add(Me.TxtAMOUNT)
        Me.PnlEntry.Controls.Add(Me.Label45)
        Me.PnlEntry.Controls.Add(Me.TxtCGST)
        Me.PnlEntry.Controls.Add(Me.Label44)
        Me.PnlEntry.Controls.Add(Me.TxtSGST)
        Me.PnlEntry.Controls.Add(Me.Label43)
        Me.PnlEntry.Controls.Add(Me.cboPplace)
        Me.PnlEntry.Controls.Add(Me.LblGSTRate1)
        Me.PnlEntry.Controls.Add(Me.TxtGSTRate1)
        Me.PnlEntry.Controls.Add(Me.LblGstPrc1)
        Me.PnlEntry.Controls.Add(Me.Btnsave)
        Me.PnlEntry.Controls.Add(Me.LblCH_BILL)
        Me.PnlEntry.Controls.Add(Me.Label6)
        Me.PnlEntry.Controls.Add(Me.Label5)
        Me.PnlEntry.Controls.Add(Me.BtnShipDet)
        Me.PnlEntry.Controls.Add(Me.LblBTYPE)
        Me.PnlEntry.Controls.Add(Me.CboBTYPE)
        Me.PnlEntry.Controls.Add(Me.TxtREMARK1)
        Me.PnlEntry.Controls.Add(Me.LblREMARK)
        Me.PnlEntry.Controls.Add(Me.LblBILL)
        Me.PnlEntry.Controls.Add(Me.TxtBILL)
        Me.PnlEntry.Controls.Add(Me.DtDATE)
        Me.PnlEntry.Controls.Add(Me.LblDATE)
        Me.PnlEntry.Controls.Add(Me.LblPARTY)
        Me.PnlEntry.Controls.Add(Me.LblRNDOFF)
        Me.PnlEntry.Controls.Add(Me.TxtRNDOFF)
        Me.PnlEntry.Controls.Add(Me.TxtTradAcNm)
        Me.PnlEntry.Controls.Add(Me.LblAGENT)
        Me.PnlEntry.Controls.Add(Me.LblTRADACC)
        Me.PnlEntry.Controls.Add(Me.Label42)
        Me.PnlEntry.Controls.Add(Me.TxtAgentNm)
        Me.PnlEntry.Controls.Add(Me.ChkEditTrdAgt)
        Me.PnlEntry.Controls.Add(Me.CboGoodsYN)
        Me.PnlEntry.Controls.Add(Me.LblPGstNo)
        Me.PnlEntry.Controls.Add(Me.PnlGoodGrid)
        Me.PnlEntry.Controls.Add(Me.PnlCash)
        Me.PnlEntry.Controls.Add(Me.PnlInvDet)
        Me.PnlEntry.Controls.Add(Me.PnlDbCrNote)
        Me.PnlEntry.Controls.Add(Me.Label114)
        Me.PnlEntry.Controls.Add(Me.Label113)
        Me.PnlEntry.Controls.Add(Me.Label18)
        Me.PnlEntry.Controls.Add(Me.Label76)
        Me.PnlEntry.Controls.Add(Me.Label77)
        Me.PnlEntry.Controls.Add(Me.Label78)
        Me.PnlEntry.Controls.Add(Me.Label33)
        Me.PnlEntry.Controls.Add(Me.LblAMOUNT)
        Me.PnlEntry.Controls.Add(Me.LblDISCV)
        Me.PnlEntry.Controls.Add(Me.LblDISCP)
        Me.PnlEntry.Controls.Add(Me.ChkPCash)
        Me.PnlEntry.Controls.Add(Me.chkDBManual)
        Me.PnlEntry.Location = New System.Drawing.Point(0, 33)
        Me.PnlEntry.Name = "PnlEntry"
        Me.PnlEntry.Size = New System.Drawing.Size(800, 484)
        Me.PnlEntry.TabIndex = 103
        Me.PnlEntry.Visible = False
        '
        'lblTDSRound
        '
        Me.lblTDSRound.AutoSize = True
        Me.lblTDSRound.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTDSRound.Location = New System.Drawing.Point(256, 378)
        Me.lblTDSRound.Name = "lblTDSRound"
        Me.lblTDSRound.Size = New System.Drawing.Size(43, 15)
        Me.lblTDSRound.TabIndex = 557
        Me.lblTDSRound.Text = "Rndoff"
        Me.lblTDSRound.Visible = False
        '
        'cboRoundTDS
        '
        Me.cboRoundTDS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRoundTDS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRoundTDS.FormattingEnabled = True
        Me.cboRoundTDS.Items.AddRange(New Object() {"Nearest", "Up", "Down", "No"})
        Me.cboRoundTDS.Location = New System.Drawing.Point(256, 397)
        Me.cboRoundTDS.Name = "cboRoundTDS"
        Me.cboRoundTDS.Size = New System.Drawing.Size(43, 22)
        Me.cboRoundTDS.TabIndex = 556
        Me.cboRoundTDS.TabStop = False
        Me.cboRoundTDS.Visible = False
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label185.Location = New System.Drawing.Point(541, 400)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(33, 15)
        Me.Label185.TabIndex = 554
        Me.Label185.Text = "Note"
        '
        'txtRemarkN
        '
        Me.txtRemarkN.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtRemarkN.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtRemarkN.ActiveForeColor = System.Drawing.Color.Black
        Me.txtRemarkN.AllowHelp = False
        Me.txtRemarkN.AllowsNegative = False
        Me.txtRemarkN.AllowsSpaces = True
        Me.txtRemarkN.AllowType = False
        Me.txtRemarkN.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtRemarkN.CharCase = True
        Me.txtRemarkN.conStr = Nothing
        Me.txtRemarkN.DecimalsPlaces = CType(0, Short)
        Me.txtRemarkN.EnableHelpButton = False
        Me.txtRemarkN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemarkN.ForeColor = System.Drawing.Color.Black
        Me.txtRemarkN.HasParentCntrl = True
        Me.txtRemarkN.HelpFieldName = ""
        Me.txtRemarkN.HelpImage = Nothing
        Me.txtRemarkN.HelpKeyField = ""
        Me.txtRemarkN.InActiveBackColor = System.Drawing.Color.White
        Me.txtRemarkN.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtRemarkN.InActiveForeColor = System.Drawing.Color.Black
        Me.txtRemarkN.Location = New System.Drawing.Point(580, 397)
        Me.txtRemarkN.MaxLength = 50
        Me.txtRemarkN.MaxValue = 999999999999999.0R
        Me.txtRemarkN.MinValue = 0R
        Me.txtRemarkN.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.S
        Me.txtRemarkN.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.T
        Me.txtRemarkN.Name = "txtRemarkN"
        Me.txtRemarkN.OpenHelpUp = False
        Me.txtRemarkN.PinCode = False
        Me.txtRemarkN.Size = New System.Drawing.Size(144, 21)
        Me.txtRemarkN.TabIndex = 40
        Me.txtRemarkN.TableName = ""
        '
        'CboTCSSect
        '
        Me.CboTCSSect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTCSSect.FormattingEnabled = True
        Me.CboTCSSect.Items.AddRange(New Object() {"", "193", "194", "194A", "194B", "194BB", "194C", "194D", "194DA", "194E", "194EE", "194F", "194G", "194H", "194IA", "194IB", "194J", "194LA", "194LB", "194LBA", "195", "196B", "196C", "196D", "194K", "206CA", "206CB", "206CC", "206CD", "206CE", "206CF", "206CG", "206CH", "206CI", "206CJ", "206CK"})
        Me.CboTCSSect.Location = New System.Drawing.Point(457, 398)
        Me.CboTCSSect.Name = "CboTCSSect"
        Me.CboTCSSect.Size = New System.Drawing.Size(79, 21)
        Me.CboTCSSect.TabIndex = 39
        Me.CboTCSSect.Visible = False
        '
        'TxtTCSAc
        '
        Me.TxtTCSAc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTCSAc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTCSAc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTCSAc.AllowHelp = False
        Me.TxtTCSAc.AllowsNegative = False
        Me.TxtTCSAc.AllowsSpaces = True
        Me.TxtTCSAc.AllowType = False
        Me.TxtTCSAc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtTCSAc.BackColor = System.Drawing.Color.White
        Me.TxtTCSAc.BlankRowAdd = True
        Me.TxtTCSAc.CharCase = True
        Me.TxtTCSAc.ChkAll = Nothing
        Me.TxtTCSAc.conStr = Nothing
        Me.TxtTCSAc.DbCondition = "TYPE=15"
        Me.TxtTCSAc.DbFieldNames = New String() {"PARTYNM", "CLBAL", "SRNO"}
        Me.TxtTCSAc.DbFieldWidth = New Integer() {350, 120, 1}
        Me.TxtTCSAc.DbGridHeadText = New String() {"TDS A/c", "Balance", "Srno"}
        Me.TxtTCSAc.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtTCSAc.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtTCSAc.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Office
        Me.TxtTCSAc.DbTableName = "BALANCE"
        Me.TxtTCSAc.DecimalsPlaces = CType(0, Short)
        Me.TxtTCSAc.EnableHelpButton = False
        Me.TxtTCSAc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTCSAc.ForeColor = System.Drawing.Color.Black
        Me.TxtTCSAc.GrdHlp = Nothing
        Me.TxtTCSAc.GridAllowSorted = True
        Me.TxtTCSAc.HasParentCntrl = True
        Me.TxtTCSAc.HelpFieldName = ""
        Me.TxtTCSAc.HelpImage = Nothing
        Me.TxtTCSAc.HelpKeyField = ""
        Me.TxtTCSAc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTCSAc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTCSAc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTCSAc.Location = New System.Drawing.Point(330, 398)
        Me.TxtTCSAc.MaxValue = 999999999999999.0R
        Me.TxtTCSAc.MinValue = 0R
        Me.TxtTCSAc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.S
        Me.TxtTCSAc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.T
        Me.TxtTCSAc.Name = "TxtTCSAc"
        Me.TxtTCSAc.OpenHelpUp = True
        Me.TxtTCSAc.PinCode = False
        Me.TxtTCSAc.ReadOnly = True
        Me.TxtTCSAc.Size = New System.Drawing.Size(124, 21)
        Me.TxtTCSAc.TabIndex = 38
        Me.TxtTCSAc.TableName = ""
        Me.TxtTCSAc.TxtSearch = Nothing
        '
        'lblTCSAc
        '
        Me.lblTCSAc.AutoSize = True
        Me.lblTCSAc.BackColor = System.Drawing.Color.Transparent
        Me.lblTCSAc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTCSAc.Location = New System.Drawing.Point(302, 401)
        Me.lblTCSAc.Name = "lblTCSAc"
        Me.lblTCSAc.Size = New System.Drawing.Size(23, 15)
        Me.lblTCSAc.TabIndex = 551
        Me.lblTCSAc.Text = "A/c"
        '
        'txtTCS
        '
        Me.txtTCS.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTCS.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtTCS.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTCS.AllowHelp = False
        Me.txtTCS.AllowsNegative = False
        Me.txtTCS.AllowsSpaces = True
        Me.txtTCS.AllowType = False
        Me.txtTCS.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtTCS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTCS.CharCase = False
        Me.txtTCS.conStr = Nothing
        Me.txtTCS.DecimalsPlaces = CType(2, Short)
        Me.txtTCS.EnableHelpButton = False
        Me.txtTCS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTCS.ForeColor = System.Drawing.Color.Black
        Me.txtTCS.HasParentCntrl = True
        Me.txtTCS.HelpFieldName = ""
        Me.txtTCS.HelpImage = Nothing
        Me.txtTCS.HelpKeyField = ""
        Me.txtTCS.InActiveBackColor = System.Drawing.Color.White
        Me.txtTCS.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtTCS.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTCS.Location = New System.Drawing.Point(169, 398)
        Me.txtTCS.MaxValue = 999999999999999.0R
        Me.txtTCS.MinValue = 0R
        Me.txtTCS.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.I
        Me.txtTCS.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.T
        Me.txtTCS.Name = "txtTCS"
        Me.txtTCS.OpenHelpUp = False
        Me.txtTCS.PinCode = False
        Me.txtTCS.Size = New System.Drawing.Size(81, 21)
        Me.txtTCS.TabIndex = 37
        Me.txtTCS.TableName = ""
        Me.txtTCS.Text = "0"
        Me.txtTCS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTCS.Visible = False
        '
        'lblTCSAmt
        '
        Me.lblTCSAmt.AutoSize = True
        Me.lblTCSAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTCSAmt.ForeColor = System.Drawing.Color.Black
        Me.lblTCSAmt.Location = New System.Drawing.Point(130, 401)
        Me.lblTCSAmt.Name = "lblTCSAmt"
        Me.lblTCSAmt.Size = New System.Drawing.Size(37, 15)
        Me.lblTCSAmt.TabIndex = 549
        Me.lblTCSAmt.Text = "Value"
        Me.lblTCSAmt.Visible = False
        '
        'lblTCS
        '
        Me.lblTCS.AutoSize = True
        Me.lblTCS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTCS.ForeColor = System.Drawing.Color.Black
        Me.lblTCS.Location = New System.Drawing.Point(8, 401)
        Me.lblTCS.Name = "lblTCS"
        Me.lblTCS.Size = New System.Drawing.Size(46, 15)
        Me.lblTCS.TabIndex = 548
        Me.lblTCS.Text = "TCS @"
        Me.lblTCS.Visible = False
        '
        'txtTCSRt
        '
        Me.txtTCSRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTCSRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtTCSRt.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTCSRt.AllowHelp = False
        Me.txtTCSRt.AllowsNegative = False
        Me.txtTCSRt.AllowsSpaces = True
        Me.txtTCSRt.AllowType = False
        Me.txtTCSRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtTCSRt.BackColor = System.Drawing.Color.White
        Me.txtTCSRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTCSRt.CharCase = False
        Me.txtTCSRt.conStr = Nothing
        Me.txtTCSRt.DecimalsPlaces = CType(3, Short)
        Me.txtTCSRt.EnableHelpButton = False
        Me.txtTCSRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTCSRt.ForeColor = System.Drawing.Color.Black
        Me.txtTCSRt.HasParentCntrl = True
        Me.txtTCSRt.HelpFieldName = ""
        Me.txtTCSRt.HelpImage = Nothing
        Me.txtTCSRt.HelpKeyField = ""
        Me.txtTCSRt.InActiveBackColor = System.Drawing.Color.White
        Me.txtTCSRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtTCSRt.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTCSRt.Location = New System.Drawing.Point(64, 398)
        Me.txtTCSRt.MaxLength = 5
        Me.txtTCSRt.MaxValue = 999999999999999.0R
        Me.txtTCSRt.MinValue = 0R
        Me.txtTCSRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.I
        Me.txtTCSRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.T
        Me.txtTCSRt.Name = "txtTCSRt"
        Me.txtTCSRt.OpenHelpUp = False
        Me.txtTCSRt.PinCode = False
        Me.txtTCSRt.Size = New System.Drawing.Size(63, 21)
        Me.txtTCSRt.TabIndex = 36
        Me.txtTCSRt.TableName = ""
        Me.txtTCSRt.Text = "0"
        Me.txtTCSRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTCSRt.Visible = False
        '
        'txtFinalBillNo
        '
        Me.txtFinalBillNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtFinalBillNo.ActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFinalBillNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtFinalBillNo.AllowHelp = False
        Me.txtFinalBillNo.AllowsNegative = False
        Me.txtFinalBillNo.AllowsSpaces = False
        Me.txtFinalBillNo.AllowType = False
        Me.txtFinalBillNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Number
        Me.txtFinalBillNo.CharCase = True
        Me.txtFinalBillNo.conStr = Nothing
        Me.txtFinalBillNo.DecimalsPlaces = CType(0, Short)
        Me.txtFinalBillNo.Enabled = False
        Me.txtFinalBillNo.EnableHelpButton = False
        Me.txtFinalBillNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFinalBillNo.ForeColor = System.Drawing.Color.Black
        Me.txtFinalBillNo.HasParentCntrl = True
        Me.txtFinalBillNo.HelpFieldName = ""
        Me.txtFinalBillNo.HelpImage = Nothing
        Me.txtFinalBillNo.HelpKeyField = ""
        Me.txtFinalBillNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtFinalBillNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtFinalBillNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtFinalBillNo.Location = New System.Drawing.Point(473, 349)
        Me.txtFinalBillNo.MaxValue = 999999999999999.0R
        Me.txtFinalBillNo.MinValue = 0R
        Me.txtFinalBillNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.S
        Me.txtFinalBillNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.T
        Me.txtFinalBillNo.Name = "txtFinalBillNo"
        Me.txtFinalBillNo.OpenHelpUp = False
        Me.txtFinalBillNo.PinCode = False
        Me.txtFinalBillNo.Size = New System.Drawing.Size(84, 21)
        Me.txtFinalBillNo.TabIndex = 544
        Me.txtFinalBillNo.TableName = ""
        '
        'lblDocNo
        '
        Me.lblDocNo.AutoSize = True
        Me.lblDocNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocNo.Location = New System.Drawing.Point(413, 352)
        Me.lblDocNo.Name = "lblDocNo"
        Me.lblDocNo.Size = New System.Drawing.Size(61, 14)
        Me.lblDocNo.TabIndex = 545
        Me.lblDocNo.Text = "Document#"
        '
        'LblAPRate
        '
        Me.LblAPRate.AutoSize = True
        Me.LblAPRate.Location = New System.Drawing.Point(569, 89)
        Me.LblAPRate.Name = "LblAPRate"
        Me.LblAPRate.Size = New System.Drawing.Size(57, 13)
        Me.LblAPRate.TabIndex = 540
        Me.LblAPRate.Text = "Appl. Rate"
        Me.LblAPRate.Visible = False
        '
        'CboTDSSect
        '
        Me.CboTDSSect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTDSSect.FormattingEnabled = True
        Me.CboTDSSect.Items.AddRange(New Object() {"", "193", "194", "194A", "194B", "194BB", "194C", "194D", "194DA", "194E", "194EE", "194F", "194G", "194H", "194IA", "194IB", "194J", "194LA", "194LB", "194LBA", "195", "196B", "196C", "196D", "194K", "206CA", "206CB", "206CC", "206CD", "206CE", "206CF", "206CG", "206CH", "206CI", "206CJ", "206CK"})
        Me.CboTDSSect.Location = New System.Drawing.Point(457, 375)
        Me.CboTDSSect.Name = "CboTDSSect"
        Me.CboTDSSect.Size = New System.Drawing.Size(79, 21)
        Me.CboTDSSect.TabIndex = 35
        Me.CboTDSSect.Visible = False
        '
        'BtnPartyHelp
        '
        Me.BtnPartyHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnPartyHelp.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPartyHelp.FlatAppearance.BorderSize = 2
        Me.BtnPartyHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPartyHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPartyHelp.ImageKey = "(none)"
        Me.BtnPartyHelp.Location = New System.Drawing.Point(525, 86)
        Me.BtnPartyHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPartyHelp.Name = "BtnPartyHelp"
        Me.BtnPartyHelp.Size = New System.Drawing.Size(36, 21)
        Me.BtnPartyHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.clsCancelBtn
        Me.BtnPartyHelp.TabIndex = 542
        Me.BtnPartyHelp.TabStop = False
        Me.BtnPartyHelp.Text = "Help"
        Me.BtnPartyHelp.UseVisualStyleBackColor = False
        '
        'CboAPRate
        '
        Me.CboAPRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboAPRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboAPRate.FormattingEnabled = True
        Me.CboAPRate.Items.AddRange(New Object() {"", "65"})
        Me.CboAPRate.Location = New System.Drawing.Point(631, 85)
        Me.CboAPRate.Name = "CboAPRate"
        Me.CboAPRate.Size = New System.Drawing.Size(58, 23)
        Me.CboAPRate.TabIndex = 539
        Me.CboAPRate.Visible = False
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
        Me.TxtPartyNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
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
        Me.TxtPartyNm.Location = New System.Drawing.Point(78, 86)
        Me.TxtPartyNm.MaxValue = 999999999999999.0R
        Me.TxtPartyNm.MinValue = 0R
        Me.TxtPartyNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.S
        Me.TxtPartyNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.T
        Me.TxtPartyNm.Name = "TxtPartyNm"
        Me.TxtPartyNm.OpenHelpUp = False
        Me.TxtPartyNm.PinCode = False
        Me.TxtPartyNm.ReadOnly = True
        Me.TxtPartyNm.Size = New System.Drawing.Size(447, 20)
        Me.TxtPartyNm.TabIndex = 4
        Me.TxtPartyNm.TableName = ""
        '
        'lblHelpPrompt
        '
        Me.lblHelpPrompt.AutoSize = True
        Me.lblHelpPrompt.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelpPrompt.Location = New System.Drawing.Point(78, 74)
        Me.lblHelpPrompt.Name = "lblHelpPrompt"
        Me.lblHelpPrompt.Size = New System.Drawing.Size(11, 12)
        Me.lblHelpPrompt.TabIndex = 538
        Me.lblHelpPrompt.Text = ".."
        Me.lblHelpPrompt.Visible = False
        '
        'BtnOJWDet
        '
        Me.BtnOJWDet.BackColor = System.Drawing.Color.LightYellow
        Me.BtnOJWDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnOJWDet.FlatAppearance.BorderSize = 2
        Me.BtnOJWDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOJWDet.ForeColor = System.Drawing.Color.Maroon
        Me.BtnOJWDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnOJWDet.ImageKey = "(none)"
        Me.BtnOJWDet.Location = New System.Drawing.Point(566, 85)
    End Sub

End Class
End Namespace
