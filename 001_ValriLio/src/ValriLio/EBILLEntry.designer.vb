Namespace ValriLio
Partial Class EBILLEntry
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EBILLEntry))
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnMini = New System.Windows.Forms.Button()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.pnlMGrid = New System.Windows.Forms.Panel()
        Me.btnCancelEWB = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnEWBOnlinePrint = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblInvCount = New System.Windows.Forms.Label()
        Me.btnPARTBXlsExport = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnOnlinePARTB = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.chkTickAll = New System.Windows.Forms.CheckBox()
        Me.btnVehicleUpdate = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnOnlineEWB = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnEWBXlsExport = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnPartBJson = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnEWBJson = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.cmbQState = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmbQSupplyType = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cmbQDocType = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.btnQuery = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnPrint = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnRemove = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnNew = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnModify = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.btnRmvAllRec = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.cmbQEBillType = New System.Windows.Forms.ComboBox()
        Me.lblQMonth = New System.Windows.Forms.Label()
        Me.cmbQMonth = New System.Windows.Forms.ComboBox()
        Me.TxtSearch = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnLock = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblSearch = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblMInvType = New System.Windows.Forms.Label()
        Me.lblMPeriod = New System.Windows.Forms.Label()
        Me.txtMGSVal = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMNetVal = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtMCESS = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtMSGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtMCGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtMIGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtMTotalVal = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtMDiscount = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.dgMGrid = New System.Windows.Forms.DataGridView()
        Me.pnlMEntry = New System.Windows.Forms.Panel()
        Me.lblSubsupplyTypeOther = New System.Windows.Forms.Label()
        Me.cmbTransactionType = New System.Windows.Forms.ComboBox()
        Me.lblTransactionType = New System.Windows.Forms.Label()
        Me.txtTransName = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.txtTransGSTIN = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtDocNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.dtDocDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtDistance = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lblTransGSTIN = New System.Windows.Forms.Label()
        Me.dtEBillDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.BtnTransHelp = New System.Windows.Forms.Button()
        Me.lblDocDate = New System.Windows.Forms.Label()
        Me.lblDocNo = New System.Windows.Forms.Label()
        Me.txtEBillNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmbSupplyType = New System.Windows.Forms.ComboBox()
        Me.lblTransName = New System.Windows.Forms.Label()
        Me.LblInward = New System.Windows.Forms.Label()
        Me.cmbDocType = New System.Windows.Forms.ComboBox()
        Me.cmbSubSupplyType = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlPartyDet = New System.Windows.Forms.Panel()
        Me.pnlConsigAddress = New System.Windows.Forms.Panel()
        Me.txtCName = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCPlace = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.cmbShipState = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtCPin = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtCGSTIN = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtCAdd1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtCAdd2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.cmbCState = New System.Windows.Forms.ComboBox()
        Me.btnCHelp = New System.Windows.Forms.Button()
        Me.txtCId = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtPName = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.cmbDispatchState = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtPPlace = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtPPin = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbPState = New System.Windows.Forms.ComboBox()
        Me.txtPAdd2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtPAdd1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtPGSTIN = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblPState = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblPGSTIN = New System.Windows.Forms.Label()
        Me.lblPName = New System.Windows.Forms.Label()
        Me.btnPHelp = New System.Windows.Forms.Button()
        Me.txtPId = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtSubSupplyTypeOther = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.pnlCGrid = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.LblCount = New System.Windows.Forms.Label()
        Me.BtnMNext = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnJsonGenerate = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.dgItem = New System.Windows.Forms.DataGridView()
        Me.btnMBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.txtCSearch = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblCSearch = New System.Windows.Forms.Label()
        Me.BtnSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnDnew = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnDModify = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnDRemove = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlTotal = New System.Windows.Forms.Panel()
        Me.CmbRounded = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TxtRndof = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtTGsVal = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtTAdd = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblTGs = New System.Windows.Forms.Label()
        Me.TxtTNetVal = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblTNetVal = New System.Windows.Forms.Label()
        Me.lblTIGST = New System.Windows.Forms.Label()
        Me.txtTCESS = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblTCGST = New System.Windows.Forms.Label()
        Me.txtTSGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblTSGST = New System.Windows.Forms.Label()
        Me.txtTCGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblTCESS = New System.Windows.Forms.Label()
        Me.txtTIGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblTval = New System.Windows.Forms.Label()
        Me.txtTval = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblcharges = New System.Windows.Forms.Label()
        Me.PnlCEntry = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtProdDesc = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.pnlTaxcal = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.rdAuto = New System.Windows.Forms.RadioButton()
        Me.rdManual = New System.Windows.Forms.RadioButton()
        Me.txtNetVal = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlAmt = New System.Windows.Forms.Panel()
        Me.lblQuntity = New System.Windows.Forms.Label()
        Me.txtQuantity = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtProVal = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblDiscount = New System.Windows.Forms.Label()
        Me.txtDiscount = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblRate = New System.Windows.Forms.Label()
        Me.txtRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblProVal = New System.Windows.Forms.Label()
        Me.PnlType = New System.Windows.Forms.Panel()
        Me.txtGsname = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtUnit = New System.Windows.Forms.ComboBox()
        Me.BtnGoodsHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblGsname = New System.Windows.Forms.Label()
        Me.lblUnit = New System.Windows.Forms.Label()
        Me.lblGscode = New System.Windows.Forms.Label()
        Me.txtGscode = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblTGsVal = New System.Windows.Forms.Label()
        Me.lblCESS = New System.Windows.Forms.Label()
        Me.lblIGST = New System.Windows.Forms.Label()
        Me.lblSGST = New System.Windows.Forms.Label()
        Me.lblCGST = New System.Windows.Forms.Label()
        Me.TxtCeAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtIAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtCGsVal = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtSRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtCAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtSAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtCeRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtIRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblGST = New System.Windows.Forms.Label()
        Me.TxtCRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGSTRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.btnDBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnDSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblNetVal = New System.Windows.Forms.Label()
        Me.pnlPartBEntry = New System.Windows.Forms.Panel()
        Me.pnlBStatus = New System.Windows.Forms.Panel()
        Me.rdBGenerated = New System.Windows.Forms.RadioButton()
        Me.rdBPending = New System.Windows.Forms.RadioButton()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.lblTransHeader = New System.Windows.Forms.Label()
        Me.txtBPlace = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.pnlBEntry = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtRemarks = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.cmbReason = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.btnBEntryBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnBSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.cmbBState = New System.Windows.Forms.ComboBox()
        Me.btnMBack1 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.btnJsonGenerate1 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.BtnSave1 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.pnlVehicleType = New System.Windows.Forms.Panel()
        Me.rdVTypeOver = New System.Windows.Forms.RadioButton()
        Me.rdVTypeRegular = New System.Windows.Forms.RadioButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtVehicleNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.cmbTransType = New System.Windows.Forms.ComboBox()
        Me.txtTransDocNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.dtTransDocDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.pnlPartB = New System.Windows.Forms.Panel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.pnlBGrid = New System.Windows.Forms.Panel()
        Me.btnBModify = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnBJsonGenerate = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnBNew = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnBBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.txtBSearch = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblBSearch = New System.Windows.Forms.Label()
        Me.dgBGrid = New System.Windows.Forms.DataGridView()
        Me.btnBRemove = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.pnlCancelEWB = New System.Windows.Forms.Panel()
        Me.btnCancelBack = New System.Windows.Forms.Button()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.btnCancelProceed = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtCRemark = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.cmbCReason = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.MyButton1 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.MyButton2 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.pnlMGrid.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dgMGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMEntry.SuspendLayout()
        Me.pnlPartyDet.SuspendLayout()
        Me.pnlConsigAddress.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlCGrid.SuspendLayout()
        CType(Me.dgItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlTotal.SuspendLayout()
        Me.PnlCEntry.SuspendLayout()
        Me.pnlTaxcal.SuspendLayout()
        Me.PnlAmt.SuspendLayout()
        Me.PnlType.SuspendLayout()
        Me.pnlPartBEntry.SuspendLayout()
        Me.pnlBStatus.SuspendLayout()
        Me.pnlBEntry.SuspendLayout()
        Me.pnlVehicleType.SuspendLayout()
        Me.pnlPartB.SuspendLayout()
        Me.pnlBGrid.SuspendLayout()
        CType(Me.dgBGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCancelEWB.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Red
        Me.btnClose.Location = New System.Drawing.Point(755, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(25, 22)
        Me.btnClose.TabIndex = 10
        Me.btnClose.TabStop = False
        Me.btnClose.Text = "X"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnMini
        '
        Me.btnMini.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnMini.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnMini.FlatAppearance.BorderSize = 0
        Me.btnMini.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMini.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMini.ForeColor = System.Drawing.Color.Red
        Me.btnMini.Location = New System.Drawing.Point(1, 3)
        Me.btnMini.Name = "btnMini"
        Me.btnMini.Size = New System.Drawing.Size(37, 22)
        Me.btnMini.TabIndex = 4
        Me.btnMini.TabStop = False
        Me.btnMini.Text = "--"
        Me.btnMini.UseVisualStyleBackColor = False
        Me.btnMini.Visible = False
        '
        'lblHeader
        '
        Me.lblHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHeader.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.Maroon
        Me.lblHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(780, 25)
        Me.lblHeader.TabIndex = 5
        Me.lblHeader.Text = "E-WAY BILL ENTRY & GENERATION MODULE"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblHeader.UseMnemonic = False
        '
        'pnlMGrid
        '
        Me.pnlMGrid.BackColor = System.Drawing.Color.White
        Me.pnlMGrid.Controls.Add(Me.btnCancelEWB)
        Me.pnlMGrid.Controls.Add(Me.btnEWBOnlinePrint)
        Me.pnlMGrid.Controls.Add(Me.lblInvCount)
        Me.pnlMGrid.Controls.Add(Me.btnPARTBXlsExport)
        Me.pnlMGrid.Controls.Add(Me.btnOnlinePARTB)
        Me.pnlMGrid.Controls.Add(Me.chkTickAll)
        Me.pnlMGrid.Controls.Add(Me.btnVehicleUpdate)
        Me.pnlMGrid.Controls.Add(Me.btnOnlineEWB)
        Me.pnlMGrid.Controls.Add(Me.btnEWBXlsExport)
        Me.pnlMGrid.Controls.Add(Me.btnPartBJson)
        Me.pnlMGrid.Controls.Add(Me.btnEWBJson)
        Me.pnlMGrid.Controls.Add(Me.cmbQState)
        Me.pnlMGrid.Controls.Add(Me.Label22)
        Me.pnlMGrid.Controls.Add(Me.cmbQSupplyType)
        Me.pnlMGrid.Controls.Add(Me.Label25)
        Me.pnlMGrid.Controls.Add(Me.cmbQDocType)
        Me.pnlMGrid.Controls.Add(Me.Label27)
        Me.pnlMGrid.Controls.Add(Me.btnQuery)
        Me.pnlMGrid.Controls.Add(Me.btnPrint)
        Me.pnlMGrid.Controls.Add(Me.btnRemove)
        Me.pnlMGrid.Controls.Add(Me.btnNew)
        Me.pnlMGrid.Controls.Add(Me.btnModify)
        Me.pnlMGrid.Controls.Add(Me.Label23)
        Me.pnlMGrid.Controls.Add(Me.btnRmvAllRec)
        Me.pnlMGrid.Controls.Add(Me.Label42)
        Me.pnlMGrid.Controls.Add(Me.cmbQEBillType)
        Me.pnlMGrid.Controls.Add(Me.lblQMonth)
        Me.pnlMGrid.Controls.Add(Me.cmbQMonth)
        Me.pnlMGrid.Controls.Add(Me.TxtSearch)
        Me.pnlMGrid.Controls.Add(Me.BtnLock)
        Me.pnlMGrid.Controls.Add(Me.LblSearch)
        Me.pnlMGrid.Controls.Add(Me.Panel2)
        Me.pnlMGrid.Controls.Add(Me.dgMGrid)
        Me.pnlMGrid.Location = New System.Drawing.Point(-1, 28)
        Me.pnlMGrid.Name = "pnlMGrid"
        Me.pnlMGrid.Size = New System.Drawing.Size(782, 470)
        Me.pnlMGrid.TabIndex = 7
        '
        'btnCancelEWB
        '
        Me.btnCancelEWB.BackColor = System.Drawing.Color.White
        Me.btnCancelEWB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelEWB.Location = New System.Drawing.Point(72, 376)
        Me.btnCancelEWB.Name = "btnCancelEWB"
        Me.btnCancelEWB.Size = New System.Drawing.Size(48, 25)
        Me.btnCancelEWB.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.btnCancelEWB.TabIndex = 866
        Me.btnCancelEWB.Text = "Cancel"
        Me.btnCancelEWB.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnCancelEWB.UseVisualStyleBackColor = False
        '
        'btnEWBOnlinePrint
        '
        Me.btnEWBOnlinePrint.BackColor = System.Drawing.Color.White
        Me.btnEWBOnlinePrint.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEWBOnlinePrint.Location = New System.Drawing.Point(357, 376)
        Me.btnEWBOnlinePrint.Name = "btnEWBOnlinePrint"
        Me.btnEWBOnlinePrint.Size = New System.Drawing.Size(69, 25)
        Me.btnEWBOnlinePrint.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.btnEWBOnlinePrint.TabIndex = 865
        Me.btnEWBOnlinePrint.Text = "Print EWB"
        Me.btnEWBOnlinePrint.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnEWBOnlinePrint.UseVisualStyleBackColor = False
        '
        'lblInvCount
        '
        Me.lblInvCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblInvCount.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvCount.Location = New System.Drawing.Point(214, 422)
        Me.lblInvCount.Name = "lblInvCount"
        Me.lblInvCount.Size = New System.Drawing.Size(41, 16)
        Me.lblInvCount.TabIndex = 763
        Me.lblInvCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPARTBXlsExport
        '
        Me.btnPARTBXlsExport.BackColor = System.Drawing.Color.White
        Me.btnPARTBXlsExport.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPARTBXlsExport.Location = New System.Drawing.Point(697, 376)
        Me.btnPARTBXlsExport.Name = "btnPARTBXlsExport"
        Me.btnPARTBXlsExport.Size = New System.Drawing.Size(79, 25)
        Me.btnPARTBXlsExport.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.btnPARTBXlsExport.TabIndex = 819
        Me.btnPARTBXlsExport.Text = "Part-B Excel"
        Me.btnPARTBXlsExport.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnPARTBXlsExport.UseVisualStyleBackColor = False
        '
        'btnOnlinePARTB
        '
        Me.btnOnlinePARTB.BackColor = System.Drawing.Color.White
        Me.btnOnlinePARTB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOnlinePARTB.Location = New System.Drawing.Point(612, 376)
        Me.btnOnlinePARTB.Name = "btnOnlinePARTB"
        Me.btnOnlinePARTB.Size = New System.Drawing.Size(79, 25)
        Me.btnOnlinePARTB.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.btnOnlinePARTB.TabIndex = 818
        Me.btnOnlinePARTB.Text = "Part-B Online"
        Me.btnOnlinePARTB.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnOnlinePARTB.UseVisualStyleBackColor = False
        '
        'chkTickAll
        '
        Me.chkTickAll.AutoSize = True
        Me.chkTickAll.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkTickAll.Location = New System.Drawing.Point(159, 410)
        Me.chkTickAll.Name = "chkTickAll"
        Me.chkTickAll.Size = New System.Drawing.Size(43, 32)
        Me.chkTickAll.TabIndex = 817
        Me.chkTickAll.TabStop = False
        Me.chkTickAll.Text = "Tick all"
        Me.chkTickAll.UseVisualStyleBackColor = True
        '
        'btnVehicleUpdate
        '
        Me.btnVehicleUpdate.BackColor = System.Drawing.Color.LightYellow
        Me.btnVehicleUpdate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVehicleUpdate.Location = New System.Drawing.Point(432, 376)
        Me.btnVehicleUpdate.Name = "btnVehicleUpdate"
        Me.btnVehicleUpdate.Size = New System.Drawing.Size(89, 25)
        Me.btnVehicleUpdate.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.btnVehicleUpdate.TabIndex = 783
        Me.btnVehicleUpdate.Text = "Vehicle Update"
        Me.btnVehicleUpdate.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnVehicleUpdate.UseVisualStyleBackColor = False
        '
        'btnOnlineEWB
        '
        Me.btnOnlineEWB.BackColor = System.Drawing.Color.LightCyan
        Me.btnOnlineEWB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOnlineEWB.Location = New System.Drawing.Point(265, 376)
        Me.btnOnlineEWB.Name = "btnOnlineEWB"
        Me.btnOnlineEWB.Size = New System.Drawing.Size(88, 25)
        Me.btnOnlineEWB.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.btnOnlineEWB.TabIndex = 782
        Me.btnOnlineEWB.Text = "Fill EWB Online"
        Me.btnOnlineEWB.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnOnlineEWB.UseVisualStyleBackColor = False
        '
        'btnEWBXlsExport
        '
        Me.btnEWBXlsExport.BackColor = System.Drawing.Color.White
        Me.btnEWBXlsExport.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEWBXlsExport.Location = New System.Drawing.Point(5, 376)
        Me.btnEWBXlsExport.Name = "btnEWBXlsExport"
        Me.btnEWBXlsExport.Size = New System.Drawing.Size(65, 25)
        Me.btnEWBXlsExport.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.btnEWBXlsExport.TabIndex = 781
        Me.btnEWBXlsExport.Text = "EBILL XLS"
        Me.btnEWBXlsExport.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnEWBXlsExport.UseVisualStyleBackColor = False
        '
        'btnPartBJson
        '
        Me.btnPartBJson.BackColor = System.Drawing.Color.White
        Me.btnPartBJson.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPartBJson.Location = New System.Drawing.Point(527, 376)
        Me.btnPartBJson.Name = "btnPartBJson"
        Me.btnPartBJson.Size = New System.Drawing.Size(79, 25)
        Me.btnPartBJson.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.btnPartBJson.TabIndex = 781
        Me.btnPartBJson.Text = "Part-B JSON"
        Me.btnPartBJson.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnPartBJson.UseVisualStyleBackColor = False
        '
        'btnEWBJson
        '
        Me.btnEWBJson.BackColor = System.Drawing.Color.Honeydew
        Me.btnEWBJson.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEWBJson.Location = New System.Drawing.Point(122, 376)
        Me.btnEWBJson.Name = "btnEWBJson"
        Me.btnEWBJson.Size = New System.Drawing.Size(140, 25)
        Me.btnEWBJson.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.btnEWBJson.TabIndex = 781
        Me.btnEWBJson.Text = "Prepare EWB JSON (Bulk)"
        Me.btnEWBJson.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnEWBJson.UseVisualStyleBackColor = False
        '
        'cmbQState
        '
        Me.cmbQState.DropDownHeight = 200
        Me.cmbQState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQState.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbQState.FormattingEnabled = True
        Me.cmbQState.IntegralHeight = False
        Me.cmbQState.Location = New System.Drawing.Point(354, 445)
        Me.cmbQState.Name = "cmbQState"
        Me.cmbQState.Size = New System.Drawing.Size(123, 22)
        Me.cmbQState.TabIndex = 779
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(313, 449)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 14)
        Me.Label22.TabIndex = 778
        Me.Label22.Text = "State"
        '
        'cmbQSupplyType
        '
        Me.cmbQSupplyType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQSupplyType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbQSupplyType.FormattingEnabled = True
        Me.cmbQSupplyType.Items.AddRange(New Object() {"All", "Outward", "Inward"})
        Me.cmbQSupplyType.Location = New System.Drawing.Point(47, 445)
        Me.cmbQSupplyType.Name = "cmbQSupplyType"
        Me.cmbQSupplyType.Size = New System.Drawing.Size(87, 22)
        Me.cmbQSupplyType.TabIndex = 776
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(4, 449)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 14)
        Me.Label25.TabIndex = 777
        Me.Label25.Text = "Supply"
        '
        'cmbQDocType
        '
        Me.cmbQDocType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQDocType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbQDocType.FormattingEnabled = True
        Me.cmbQDocType.Items.AddRange(New Object() {"All", "Tax Invoice", "Bill of Supply", "Bill of Entry", "Challan", "Credit Note", "Others"})
        Me.cmbQDocType.Location = New System.Drawing.Point(201, 445)
        Me.cmbQDocType.Name = "cmbQDocType"
        Me.cmbQDocType.Size = New System.Drawing.Size(107, 22)
        Me.cmbQDocType.TabIndex = 771
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(141, 449)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(55, 14)
        Me.Label27.TabIndex = 774
        Me.Label27.Text = "Document"
        '
        'btnQuery
        '
        Me.btnQuery.BackColor = System.Drawing.Color.FloralWhite
        Me.btnQuery.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuery.Image = CType(resources.GetObject("btnQuery.Image"), System.Drawing.Image)
        Me.btnQuery.Location = New System.Drawing.Point(697, 404)
        Me.btnQuery.Name = "btnQuery"
        Me.btnQuery.Size = New System.Drawing.Size(79, 38)
        Me.btnQuery.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.btnQuery.TabIndex = 769
        Me.btnQuery.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        Me.btnQuery.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnQuery.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.GhostWhite
        Me.btnPrint.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.Location = New System.Drawing.Point(612, 404)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(79, 38)
        Me.btnPrint.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.btnPrint.TabIndex = 768
        Me.btnPrint.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        Me.btnPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnRemove
        '
        Me.btnRemove.BackColor = System.Drawing.Color.White
        Me.btnRemove.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove.Image = CType(resources.GetObject("btnRemove.Image"), System.Drawing.Image)
        Me.btnRemove.Location = New System.Drawing.Point(527, 404)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(79, 38)
        Me.btnRemove.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.btnRemove.TabIndex = 767
        Me.btnRemove.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.btnRemove.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnRemove.UseVisualStyleBackColor = False
        '
        'btnNew
        '
        Me.btnNew.BackColor = System.Drawing.Color.White
        Me.btnNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Image = CType(resources.GetObject("btnNew.Image"), System.Drawing.Image)
        Me.btnNew.Location = New System.Drawing.Point(357, 404)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(69, 38)
        Me.btnNew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.btnNew.TabIndex = 765
        Me.btnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        Me.btnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnNew.UseVisualStyleBackColor = False
        '
        'btnModify
        '
        Me.btnModify.BackColor = System.Drawing.Color.MintCream
        Me.btnModify.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModify.Image = CType(resources.GetObject("btnModify.Image"), System.Drawing.Image)
        Me.btnModify.Location = New System.Drawing.Point(432, 404)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(89, 38)
        Me.btnModify.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.btnModify.TabIndex = 766
        Me.btnModify.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        Me.btnModify.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnModify.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(216, 408)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(35, 14)
        Me.Label23.TabIndex = 763
        Me.Label23.Text = "Count"
        '
        'btnRmvAllRec
        '
        Me.btnRmvAllRec.BackColor = System.Drawing.Color.White
        Me.btnRmvAllRec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRmvAllRec.ForeColor = System.Drawing.Color.Red
        Me.btnRmvAllRec.Location = New System.Drawing.Point(265, 404)
        Me.btnRmvAllRec.Name = "btnRmvAllRec"
        Me.btnRmvAllRec.Size = New System.Drawing.Size(88, 38)
        Me.btnRmvAllRec.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.btnRmvAllRec.TabIndex = 754
        Me.btnRmvAllRec.Text = "Remove All" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Display Record"
        Me.btnRmvAllRec.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnRmvAllRec.UseVisualStyleBackColor = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(491, 449)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(72, 15)
        Me.Label42.TabIndex = 748
        Me.Label42.Text = "EWB Status"
        '
        'cmbQEBillType
        '
        Me.cmbQEBillType.BackColor = System.Drawing.Color.SeaShell
        Me.cmbQEBillType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQEBillType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbQEBillType.ForeColor = System.Drawing.Color.Maroon
        Me.cmbQEBillType.FormattingEnabled = True
        Me.cmbQEBillType.Items.AddRange(New Object() {"All", "Pending", "Generated"})
        Me.cmbQEBillType.Location = New System.Drawing.Point(567, 445)
        Me.cmbQEBillType.Name = "cmbQEBillType"
        Me.cmbQEBillType.Size = New System.Drawing.Size(77, 22)
        Me.cmbQEBillType.TabIndex = 747
        '
        'lblQMonth
        '
        Me.lblQMonth.AutoSize = True
        Me.lblQMonth.BackColor = System.Drawing.Color.White
        Me.lblQMonth.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQMonth.Location = New System.Drawing.Point(660, 449)
        Me.lblQMonth.Name = "lblQMonth"
        Me.lblQMonth.Size = New System.Drawing.Size(40, 15)
        Me.lblQMonth.TabIndex = 748
        Me.lblQMonth.Text = "Month"
        Me.lblQMonth.Visible = False
        '
        'cmbQMonth
        '
        Me.cmbQMonth.BackColor = System.Drawing.Color.SeaShell
        Me.cmbQMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQMonth.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbQMonth.ForeColor = System.Drawing.Color.Maroon
        Me.cmbQMonth.FormattingEnabled = True
        Me.cmbQMonth.Items.AddRange(New Object() {"ALL", "APRIL", "MAY", "JUNE", "JULY", "AUGUST", "SEPTEMBER", "OCTOBER", "NOVEMBER", "DECEMBER", "JANUARY", "FEBRUARY", "MARCH"})
        Me.cmbQMonth.Location = New System.Drawing.Point(703, 445)
        Me.cmbQMonth.Name = "cmbQMonth"
        Me.cmbQMonth.Size = New System.Drawing.Size(72, 22)
        Me.cmbQMonth.TabIndex = 747
        Me.cmbQMonth.Visible = False
        '
        'TxtSearch
        '
        Me.TxtSearch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSearch.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtSearch.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSearch.AllowHelp = False
        Me.TxtSearch.AllowsNegative = False
        Me.TxtSearch.AllowsSpaces = True
        Me.TxtSearch.AllowType = False
        Me.TxtSearch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UCase
        Me.TxtSearch.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSearch.CharCase = False
        Me.TxtSearch.conStr = Nothing
        Me.TxtSearch.DecimalsPlaces = CType(0, Short)
        Me.TxtSearch.EnableHelpButton = False
        Me.TxtSearch.ForeColor = System.Drawing.Color.Black
        Me.TxtSearch.HasParentCntrl = True
        Me.TxtSearch.HelpFieldName = ""
        Me.TxtSearch.HelpImage = Nothing
        Me.TxtSearch.HelpKeyField = ""
        Me.TxtSearch.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSearch.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtSearch.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSearch.Location = New System.Drawing.Point(53, 413)
        Me.TxtSearch.MaxValue = 999999999999999.0R
        Me.TxtSearch.MinValue = 0R
        Me.TxtSearch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyText
        Me.TxtSearch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.MyOthers
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.OpenHelpUp = False
        Me.TxtSearch.PinCode = False
        Me.TxtSearch.Size = New System.Drawing.Size(101, 20)
        Me.TxtSearch.TabIndex = 7
        Me.TxtSearch.TableName = ""
        Me.TxtSearch.TabStop = False
        '
        'BtnLock
        '
        Me.BtnLock.BackColor = System.Drawing.Color.LightCyan
        Me.BtnLock.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLock.Location = New System.Drawing.Point(505, 633)
        Me.BtnLock.Name = "BtnLock"
        Me.BtnLock.Size = New System.Drawing.Size(70, 51)
        Me.BtnLock.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.BtnLock.TabIndex = 23
        Me.BtnLock.Text = "F7" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Lock"
        Me.BtnLock.UseVisualStyleBackColor = False
        '
        'LblSearch
        '
        Me.LblSearch.AutoSize = True
        Me.LblSearch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSearch.Location = New System.Drawing.Point(4, 415)
        Me.LblSearch.Name = "LblSearch"
        Me.LblSearch.Size = New System.Drawing.Size(42, 14)
        Me.LblSearch.TabIndex = 6
        Me.LblSearch.Text = "Search"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Controls.Add(Me.lblMInvType)
        Me.Panel2.Controls.Add(Me.lblMPeriod)
        Me.Panel2.Controls.Add(Me.txtMGSVal)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtMNetVal)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.txtMCESS)
        Me.Panel2.Controls.Add(Me.Label30)
        Me.Panel2.Controls.Add(Me.txtMSGST)
        Me.Panel2.Controls.Add(Me.Label31)
        Me.Panel2.Controls.Add(Me.txtMCGST)
        Me.Panel2.Controls.Add(Me.Label32)
        Me.Panel2.Controls.Add(Me.txtMIGST)
        Me.Panel2.Controls.Add(Me.Label33)
        Me.Panel2.Controls.Add(Me.txtMTotalVal)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.txtMDiscount)
        Me.Panel2.Location = New System.Drawing.Point(-5, 469)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(793, 47)
        Me.Panel2.TabIndex = 780
        '
        'lblMInvType
        '
        Me.lblMInvType.BackColor = System.Drawing.Color.Linen
        Me.lblMInvType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMInvType.Location = New System.Drawing.Point(6, 25)
        Me.lblMInvType.Name = "lblMInvType"
        Me.lblMInvType.Size = New System.Drawing.Size(113, 16)
        Me.lblMInvType.TabIndex = 551
        Me.lblMInvType.Text = "InvType"
        Me.lblMInvType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMPeriod
        '
        Me.lblMPeriod.BackColor = System.Drawing.Color.Linen
        Me.lblMPeriod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMPeriod.Location = New System.Drawing.Point(6, 6)
        Me.lblMPeriod.Name = "lblMPeriod"
        Me.lblMPeriod.Size = New System.Drawing.Size(113, 16)
        Me.lblMPeriod.TabIndex = 551
        Me.lblMPeriod.Text = "Period"
        Me.lblMPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMGSVal
        '
        Me.txtMGSVal.ActiveBackColor = System.Drawing.Color.White
        Me.txtMGSVal.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtMGSVal.ActiveForeColor = System.Drawing.Color.Black
        Me.txtMGSVal.AllowHelp = False
        Me.txtMGSVal.AllowsNegative = False
        Me.txtMGSVal.AllowsSpaces = True
        Me.txtMGSVal.AllowType = False
        Me.txtMGSVal.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UCase
        Me.txtMGSVal.BackColor = System.Drawing.Color.White
        Me.txtMGSVal.CharCase = True
        Me.txtMGSVal.conStr = Nothing
        Me.txtMGSVal.DecimalsPlaces = CType(2, Short)
        Me.txtMGSVal.Enabled = False
        Me.txtMGSVal.EnableHelpButton = False
        Me.txtMGSVal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMGSVal.ForeColor = System.Drawing.Color.Black
        Me.txtMGSVal.HasParentCntrl = True
        Me.txtMGSVal.HelpFieldName = ""
        Me.txtMGSVal.HelpImage = Nothing
        Me.txtMGSVal.HelpKeyField = ""
        Me.txtMGSVal.InActiveBackColor = System.Drawing.Color.White
        Me.txtMGSVal.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtMGSVal.InActiveForeColor = System.Drawing.Color.Black
        Me.txtMGSVal.Location = New System.Drawing.Point(127, 22)
        Me.txtMGSVal.MaxValue = 999999999999999.0R
        Me.txtMGSVal.MinValue = 0R
        Me.txtMGSVal.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.txtMGSVal.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.MyOthers
        Me.txtMGSVal.Name = "txtMGSVal"
        Me.txtMGSVal.OpenHelpUp = False
        Me.txtMGSVal.PinCode = False
        Me.txtMGSVal.ReadOnly = True
        Me.txtMGSVal.Size = New System.Drawing.Size(81, 21)
        Me.txtMGSVal.TabIndex = 34
        Me.txtMGSVal.TableName = ""
        Me.txtMGSVal.TabStop = False
        Me.txtMGSVal.Text = "0.00"
        Me.txtMGSVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(127, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 14)
        Me.Label1.TabIndex = 550
        Me.Label1.Text = "GOODS VALUE"
        '
        'txtMNetVal
        '
        Me.txtMNetVal.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtMNetVal.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtMNetVal.ActiveForeColor = System.Drawing.Color.Black
        Me.txtMNetVal.AllowHelp = False
        Me.txtMNetVal.AllowsNegative = False
        Me.txtMNetVal.AllowsSpaces = True
        Me.txtMNetVal.AllowType = False
        Me.txtMNetVal.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UCase
        Me.txtMNetVal.BackColor = System.Drawing.Color.OldLace
        Me.txtMNetVal.CharCase = True
        Me.txtMNetVal.conStr = Nothing
        Me.txtMNetVal.DecimalsPlaces = CType(2, Short)
        Me.txtMNetVal.Enabled = False
        Me.txtMNetVal.EnableHelpButton = False
        Me.txtMNetVal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMNetVal.ForeColor = System.Drawing.Color.Black
        Me.txtMNetVal.HasParentCntrl = True
        Me.txtMNetVal.HelpFieldName = ""
        Me.txtMNetVal.HelpImage = Nothing
        Me.txtMNetVal.HelpKeyField = ""
        Me.txtMNetVal.InActiveBackColor = System.Drawing.Color.White
        Me.txtMNetVal.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtMNetVal.InActiveForeColor = System.Drawing.Color.Black
        Me.txtMNetVal.Location = New System.Drawing.Point(286, 22)
        Me.txtMNetVal.MaxValue = 999999999999999.0R
        Me.txtMNetVal.MinValue = 0R
        Me.txtMNetVal.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.txtMNetVal.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.MyOthers
        Me.txtMNetVal.Name = "txtMNetVal"
        Me.txtMNetVal.OpenHelpUp = False
        Me.txtMNetVal.PinCode = False
        Me.txtMNetVal.ReadOnly = True
        Me.txtMNetVal.Size = New System.Drawing.Size(82, 21)
        Me.txtMNetVal.TabIndex = 36
        Me.txtMNetVal.TableName = ""
        Me.txtMNetVal.TabStop = False
        Me.txtMNetVal.Text = "0.00"
        Me.txtMNetVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(305, 5)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(63, 14)
        Me.Label28.TabIndex = 547
        Me.Label28.Text = "NET VALUE"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(418, 5)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(30, 14)
        Me.Label29.TabIndex = 485
        Me.Label29.Text = "IGST"
        '
        'txtMCESS
        '
        Me.txtMCESS.ActiveBackColor = System.Drawing.Color.White
        Me.txtMCESS.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtMCESS.ActiveForeColor = System.Drawing.Color.Black
        Me.txtMCESS.AllowHelp = False
        Me.txtMCESS.AllowsNegative = False
        Me.txtMCESS.AllowsSpaces = True
        Me.txtMCESS.AllowType = False
        Me.txtMCESS.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UCase
        Me.txtMCESS.BackColor = System.Drawing.Color.White
        Me.txtMCESS.CharCase = True
        Me.txtMCESS.conStr = Nothing
        Me.txtMCESS.DecimalsPlaces = CType(2, Short)
        Me.txtMCESS.Enabled = False
        Me.txtMCESS.EnableHelpButton = False
        Me.txtMCESS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
End Namespace
