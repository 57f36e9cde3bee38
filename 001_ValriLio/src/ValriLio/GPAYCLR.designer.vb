Namespace ValriLio
Partial Class GPAYCLR
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PnlClrEntry = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblCustGrp = New System.Windows.Forms.Label()
        Me.LblSupGrp = New System.Windows.Forms.Label()
        Me.TxtCVoucherNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblPGstNo = New System.Windows.Forms.Label()
        Me.LblSupGSTNo = New System.Windows.Forms.Label()
        Me.LblCustState = New System.Windows.Forms.Label()
        Me.LblSupState = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TxtCTaxable = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtCCLRAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TxtCTCharge = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtoRetGdDet = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtCCCAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtCBCAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtCRDAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtCRGAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtCCDAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.TxtGoodsAMT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.LblBTYPE = New System.Windows.Forms.Label()
        Me.CboMode = New System.Windows.Forms.ComboBox()
        Me.TxtCAgCommRt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtCAgComm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtChqNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtBankNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkInvEntry = New System.Windows.Forms.CheckBox()
        Me.DtChqDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.lblBank = New System.Windows.Forms.Label()
        Me.TxtCRecAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnBackClrDetEnt = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.BtnClrDetSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtCRemark = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DtCDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TxtCCustNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtCSupnm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LblChqNo = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PnlRetGoods = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.TxtRGAMT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DtRGLRdate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtRGLRNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtRGTransName = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnRGSave = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PnlInvDetGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.txtTotRem = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.BtnGRem = New System.Windows.Forms.Button()
        Me.DgGoodsDet = New System.Windows.Forms.DataGridView()
        Me.DgGFullyClr = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgINVDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgInvNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgINVAMT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGoodsAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGCDAMT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGRGAMT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGRDAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGBCAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGComChrg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGCLRAMT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGOTHCLRAMT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGNetAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGPendAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGComRt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGAgCom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgINVID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRGLRDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRGLRNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRGTRNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlClrDetGrid = New System.Windows.Forms.Panel()
        Me.ChkHalf = New System.Windows.Forms.CheckBox()
        Me.ChkHalf2Copy = New System.Windows.Forms.CheckBox()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.TxtFCustNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TxtFSupnm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.BtnBClr = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnPrintInv = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CboMonth = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LblCTotPaidAmt = New System.Windows.Forms.Label()
        Me.BtnClrNew = New System.Windows.Forms.Button()
        Me.BtnClrMod = New System.Windows.Forms.Button()
        Me.BtnClrRem = New System.Windows.Forms.Button()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.DgMARK = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgStatusStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCVoucherNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCSupNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCCustNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCRECAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTotDed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCInvAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCCLRAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCNetAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCDueAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCREMARK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCCDAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCRGAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCRDAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCBCAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCCCAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCPendAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCAgCommRt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCAgComm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPAGDED = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCRGLRNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCRGLRDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCRGTRNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCMode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBankNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCHQNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCHQDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCINVFLG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPCLRAMT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPPendAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSTATUS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCSupId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCCustId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBCLINK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.BtnPrnt = New System.Windows.Forms.Button()
        Me.BtnQry = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlInv = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnPartyBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtMSearch = New System.Windows.Forms.TextBox()
        Me.DgInv = New System.Windows.Forms.DataGridView()
        Me.DgHInvDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHInvNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHBTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHInvAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHPendAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHCurCAMT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHOthCAMT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHDed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHCustId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHSupId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHInvID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.PnlClrDetail = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TxtPAgDed = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblCLRAMT = New System.Windows.Forms.Label()
        Me.TxtPCLRAMT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtPendingAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.TxtAgCommAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.PnlClrMain = New System.Windows.Forms.Panel()
        Me.RdFully = New System.Windows.Forms.RadioButton()
        Me.RdPartly = New System.Windows.Forms.RadioButton()
        Me.RdPending = New System.Windows.Forms.RadioButton()
        Me.LblSTATUS = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.PnlClrVchrEntry = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.CboBank = New System.Windows.Forms.ComboBox()
        Me.TxtClrBank = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RdCash = New System.Windows.Forms.RadioButton()
        Me.RdBank = New System.Windows.Forms.RadioButton()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TxtIRemark = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DtIDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.BtnBackpClrDetEnt = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnpClrDetSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtIAMOUNT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlClrVchrGrid = New System.Windows.Forms.Panel()
        Me.BtnpClrNew = New System.Windows.Forms.Button()
        Me.BtnpClrMod = New System.Windows.Forms.Button()
        Me.BtnpClrRem = New System.Windows.Forms.Button()
        Me.BtnBackpClrDetGrid = New System.Windows.Forms.Button()
        Me.DgIPaid = New System.Windows.Forms.DataGridView()
        Me.DgIDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIREMARK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgISrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgISLINK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIFLAG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlClrEntry.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlRetGoods.SuspendLayout()
        Me.PnlInvDetGrid.SuspendLayout()
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlClrDetGrid.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlInv.SuspendLayout()
        CType(Me.DgInv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlClrDetail.SuspendLayout()
        Me.PnlClrMain.SuspendLayout()
        Me.PnlClrVchrEntry.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PnlClrVchrGrid.SuspendLayout()
        CType(Me.DgIPaid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnlClrEntry
        '
        Me.PnlClrEntry.BackColor = System.Drawing.Color.White
        Me.PnlClrEntry.Controls.Add(Me.Label5)
        Me.PnlClrEntry.Controls.Add(Me.LblCustGrp)
        Me.PnlClrEntry.Controls.Add(Me.LblSupGrp)
        Me.PnlClrEntry.Controls.Add(Me.TxtCVoucherNo)
        Me.PnlClrEntry.Controls.Add(Me.LblPGstNo)
        Me.PnlClrEntry.Controls.Add(Me.LblSupGSTNo)
        Me.PnlClrEntry.Controls.Add(Me.LblCustState)
        Me.PnlClrEntry.Controls.Add(Me.LblSupState)
        Me.PnlClrEntry.Controls.Add(Me.Panel1)
        Me.PnlClrEntry.Controls.Add(Me.Label27)
        Me.PnlClrEntry.Controls.Add(Me.LblBTYPE)
        Me.PnlClrEntry.Controls.Add(Me.CboMode)
        Me.PnlClrEntry.Controls.Add(Me.TxtCAgCommRt)
        Me.PnlClrEntry.Controls.Add(Me.TxtCAgComm)
        Me.PnlClrEntry.Controls.Add(Me.TxtChqNo)
        Me.PnlClrEntry.Controls.Add(Me.TxtBankNm)
        Me.PnlClrEntry.Controls.Add(Me.ChkInvEntry)
        Me.PnlClrEntry.Controls.Add(Me.DtChqDate)
        Me.PnlClrEntry.Controls.Add(Me.lblBank)
        Me.PnlClrEntry.Controls.Add(Me.TxtCRecAmt)
        Me.PnlClrEntry.Controls.Add(Me.BtnBackClrDetEnt)
        Me.PnlClrEntry.Controls.Add(Me.Label11)
        Me.PnlClrEntry.Controls.Add(Me.BtnClrDetSave)
        Me.PnlClrEntry.Controls.Add(Me.TxtCRemark)
        Me.PnlClrEntry.Controls.Add(Me.DtCDate)
        Me.PnlClrEntry.Controls.Add(Me.Label37)
        Me.PnlClrEntry.Controls.Add(Me.Label56)
        Me.PnlClrEntry.Controls.Add(Me.Label34)
        Me.PnlClrEntry.Controls.Add(Me.TxtCCustNm)
        Me.PnlClrEntry.Controls.Add(Me.TxtCSupnm)
        Me.PnlClrEntry.Controls.Add(Me.Label35)
        Me.PnlClrEntry.Controls.Add(Me.Label13)
        Me.PnlClrEntry.Controls.Add(Me.Label12)
        Me.PnlClrEntry.Controls.Add(Me.Label4)
        Me.PnlClrEntry.Controls.Add(Me.LblChqNo)
        Me.PnlClrEntry.Controls.Add(Me.Label7)
        Me.PnlClrEntry.Controls.Add(Me.Label19)
        Me.PnlClrEntry.Controls.Add(Me.PnlRetGoods)
        Me.PnlClrEntry.Controls.Add(Me.PnlInvDetGrid)
        Me.PnlClrEntry.Location = New System.Drawing.Point(11, 30)
        Me.PnlClrEntry.Name = "PnlClrEntry"
        Me.PnlClrEntry.Size = New System.Drawing.Size(778, 487)
        Me.PnlClrEntry.TabIndex = 373
        Me.PnlClrEntry.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(712, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 14)
        Me.Label5.TabIndex = 630
        Me.Label5.Text = "Group"
        '
        'LblCustGrp
        '
        Me.LblCustGrp.BackColor = System.Drawing.Color.Gainsboro
        Me.LblCustGrp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCustGrp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCustGrp.ForeColor = System.Drawing.Color.Maroon
        Me.LblCustGrp.Location = New System.Drawing.Point(692, 65)
        Me.LblCustGrp.Name = "LblCustGrp"
        Me.LblCustGrp.Size = New System.Drawing.Size(72, 21)
        Me.LblCustGrp.TabIndex = 629
        Me.LblCustGrp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSupGrp
        '
        Me.LblSupGrp.BackColor = System.Drawing.Color.Gainsboro
        Me.LblSupGrp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSupGrp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSupGrp.ForeColor = System.Drawing.Color.Maroon
        Me.LblSupGrp.Location = New System.Drawing.Point(692, 41)
        Me.LblSupGrp.Name = "LblSupGrp"
        Me.LblSupGrp.Size = New System.Drawing.Size(72, 21)
        Me.LblSupGrp.TabIndex = 628
        Me.LblSupGrp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCVoucherNo
        '
        Me.TxtCVoucherNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCVoucherNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVoucherNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVoucherNo.AllowHelp = False
        Me.TxtCVoucherNo.AllowsNegative = False
        Me.TxtCVoucherNo.AllowsSpaces = True
        Me.TxtCVoucherNo.AllowType = False
        Me.TxtCVoucherNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCVoucherNo.CharCase = True
        Me.TxtCVoucherNo.conStr = Nothing
        Me.TxtCVoucherNo.DecimalsPlaces = CType(0, Short)
        Me.TxtCVoucherNo.EnableHelpButton = False
        Me.TxtCVoucherNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCVoucherNo.ForeColor = System.Drawing.Color.Black
        Me.TxtCVoucherNo.HasParentCntrl = True
        Me.TxtCVoucherNo.HelpFieldName = ""
        Me.TxtCVoucherNo.HelpImage = Nothing
        Me.TxtCVoucherNo.HelpKeyField = ""
        Me.TxtCVoucherNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCVoucherNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVoucherNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVoucherNo.Location = New System.Drawing.Point(209, 16)
        Me.TxtCVoucherNo.MaxValue = 999999999999999R
        Me.TxtCVoucherNo.MinValue = 0R
        Me.TxtCVoucherNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NoSymbol
        Me.TxtCVoucherNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtCVoucherNo.Name = "TxtCVoucherNo"
        Me.TxtCVoucherNo.OpenHelpUp = False
        Me.TxtCVoucherNo.PinCode = False
        Me.TxtCVoucherNo.Size = New System.Drawing.Size(226, 21)
        Me.TxtCVoucherNo.TabIndex = 2
        Me.TxtCVoucherNo.TableName = ""
        '
        'LblPGstNo
        '
        Me.LblPGstNo.BackColor = System.Drawing.Color.Lavender
        Me.LblPGstNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPGstNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPGstNo.ForeColor = System.Drawing.Color.Maroon
        Me.LblPGstNo.Location = New System.Drawing.Point(441, 65)
        Me.LblPGstNo.Name = "LblPGstNo"
        Me.LblPGstNo.Size = New System.Drawing.Size(117, 21)
        Me.LblPGstNo.TabIndex = 399
        Me.LblPGstNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSupGSTNo
        '
        Me.LblSupGSTNo.BackColor = System.Drawing.Color.Lavender
        Me.LblSupGSTNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSupGSTNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSupGSTNo.ForeColor = System.Drawing.Color.Maroon
        Me.LblSupGSTNo.Location = New System.Drawing.Point(441, 41)
        Me.LblSupGSTNo.Name = "LblSupGSTNo"
        Me.LblSupGSTNo.Size = New System.Drawing.Size(117, 21)
        Me.LblSupGSTNo.TabIndex = 395
        Me.LblSupGSTNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCustState
        '
        Me.LblCustState.BackColor = System.Drawing.Color.Lavender
        Me.LblCustState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCustState.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCustState.ForeColor = System.Drawing.Color.Maroon
        Me.LblCustState.Location = New System.Drawing.Point(564, 65)
        Me.LblCustState.Name = "LblCustState"
        Me.LblCustState.Size = New System.Drawing.Size(124, 21)
        Me.LblCustState.TabIndex = 402
        Me.LblCustState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSupState
        '
        Me.LblSupState.BackColor = System.Drawing.Color.Lavender
        Me.LblSupState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSupState.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSupState.ForeColor = System.Drawing.Color.Maroon
        Me.LblSupState.Location = New System.Drawing.Point(564, 41)
        Me.LblSupState.Name = "LblSupState"
        Me.LblSupState.Size = New System.Drawing.Size(124, 21)
        Me.LblSupState.TabIndex = 398
        Me.LblSupState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Snow
        Me.Panel1.Controls.Add(Me.TxtCTaxable)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.TxtCCLRAmt)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.TxtCTCharge)
        Me.Panel1.Controls.Add(Me.BtoRetGdDet)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.TxtCCCAmt)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.TxtCBCAmt)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.TxtCRDAmt)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TxtCRGAmt)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TxtCCDAmt)
        Me.Panel1.Controls.Add(Me.Label57)
        Me.Panel1.Controls.Add(Me.TxtGoodsAMT)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Location = New System.Drawing.Point(547, 144)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(217, 227)
        Me.Panel1.TabIndex = 12
        '
        'TxtCTaxable
        '
        Me.TxtCTaxable.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCTaxable.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCTaxable.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCTaxable.AllowHelp = False
        Me.TxtCTaxable.AllowsNegative = False
        Me.TxtCTaxable.AllowsSpaces = True
        Me.TxtCTaxable.AllowType = False
        Me.TxtCTaxable.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCTaxable.BackColor = System.Drawing.Color.Gainsboro
        Me.TxtCTaxable.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCTaxable.CharCase = False
        Me.TxtCTaxable.conStr = Nothing
        Me.TxtCTaxable.DecimalsPlaces = CType(2, Short)
        Me.TxtCTaxable.Enabled = False
        Me.TxtCTaxable.EnableHelpButton = False
        Me.TxtCTaxable.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCTaxable.ForeColor = System.Drawing.Color.Black
        Me.TxtCTaxable.HasParentCntrl = True
        Me.TxtCTaxable.HelpFieldName = ""
        Me.TxtCTaxable.HelpImage = Nothing
        Me.TxtCTaxable.HelpKeyField = ""
        Me.TxtCTaxable.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCTaxable.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCTaxable.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCTaxable.Location = New System.Drawing.Point(121, 198)
        Me.TxtCTaxable.MaxValue = 999999999999999R
        Me.TxtCTaxable.MinValue = 0R
        Me.TxtCTaxable.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NoSign
        Me.TxtCTaxable.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtCTaxable.Name = "TxtCTaxable"
        Me.TxtCTaxable.OpenHelpUp = False
        Me.TxtCTaxable.PinCode = False
        Me.TxtCTaxable.Size = New System.Drawing.Size(82, 21)
        Me.TxtCTaxable.TabIndex = 23
        Me.TxtCTaxable.TableName = ""
        Me.TxtCTaxable.Text = "0"
        Me.TxtCTaxable.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(13, 154)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(81, 14)
        Me.Label22.TabIndex = 423
        Me.Label22.Text = "Invoice Cleared"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtCCLRAmt
        '
        Me.TxtCCLRAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCCLRAmt.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCCLRAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCCLRAmt.AllowHelp = False
        Me.TxtCCLRAmt.AllowsNegative = False
        Me.TxtCCLRAmt.AllowsSpaces = True
        Me.TxtCCLRAmt.AllowType = False
        Me.TxtCCLRAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCCLRAmt.BackColor = System.Drawing.Color.Gainsboro
        Me.TxtCCLRAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCCLRAmt.CharCase = False
        Me.TxtCCLRAmt.conStr = Nothing
        Me.TxtCCLRAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtCCLRAmt.Enabled = False
        Me.TxtCCLRAmt.EnableHelpButton = False
        Me.TxtCCLRAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCCLRAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtCCLRAmt.HasParentCntrl = True
        Me.TxtCCLRAmt.HelpFieldName = ""
        Me.TxtCCLRAmt.HelpImage = Nothing
        Me.TxtCCLRAmt.HelpKeyField = ""
        Me.TxtCCLRAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCCLRAmt.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCCLRAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCCLRAmt.Location = New System.Drawing.Point(121, 151)
        Me.TxtCCLRAmt.MaxValue = 999999999999999R
        Me.TxtCCLRAmt.MinValue = 0R
        Me.TxtCCLRAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NoSign
        Me.TxtCCLRAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtCCLRAmt.Name = "TxtCCLRAmt"
        Me.TxtCCLRAmt.OpenHelpUp = False
        Me.TxtCCLRAmt.PinCode = False
        Me.TxtCCLRAmt.Size = New System.Drawing.Size(82, 21)
        Me.TxtCCLRAmt.TabIndex = 19
        Me.TxtCCLRAmt.TableName = ""
        Me.TxtCCLRAmt.Text = "0"
        Me.TxtCCLRAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(13, 131)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(86, 14)
        Me.Label21.TabIndex = 421
        Me.Label21.Text = "Total Deductions"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtCTCharge
        '
        Me.TxtCTCharge.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCTCharge.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCTCharge.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCTCharge.AllowHelp = False
        Me.TxtCTCharge.AllowsNegative = False
        Me.TxtCTCharge.AllowsSpaces = True
        Me.TxtCTCharge.AllowType = False
        Me.TxtCTCharge.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCTCharge.BackColor = System.Drawing.Color.Gainsboro
        Me.TxtCTCharge.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCTCharge.CharCase = False
        Me.TxtCTCharge.conStr = Nothing
        Me.TxtCTCharge.DecimalsPlaces = CType(2, Short)
        Me.TxtCTCharge.Enabled = False
        Me.TxtCTCharge.EnableHelpButton = False
        Me.TxtCTCharge.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCTCharge.ForeColor = System.Drawing.Color.Black
        Me.TxtCTCharge.HasParentCntrl = True
        Me.TxtCTCharge.HelpFieldName = ""
        Me.TxtCTCharge.HelpImage = Nothing
        Me.TxtCTCharge.HelpKeyField = ""
        Me.TxtCTCharge.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCTCharge.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCTCharge.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCTCharge.Location = New System.Drawing.Point(121, 128)
        Me.TxtCTCharge.MaxValue = 999999999999999R
        Me.TxtCTCharge.MinValue = 0R
        Me.TxtCTCharge.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NoSign
        Me.TxtCTCharge.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtCTCharge.Name = "TxtCTCharge"
        Me.TxtCTCharge.OpenHelpUp = False
        Me.TxtCTCharge.PinCode = False
        Me.TxtCTCharge.Size = New System.Drawing.Size(82, 21)
        Me.TxtCTCharge.TabIndex = 18
        Me.TxtCTCharge.TableName = ""
        Me.TxtCTCharge.Text = "0"
        Me.TxtCTCharge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtoRetGdDet
        '
        Me.BtoRetGdDet.BackColor = System.Drawing.Color.White
        Me.BtoRetGdDet.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.BtoRetGdDet.ForeColor = System.Drawing.Color.Black
        Me.BtoRetGdDet.Location = New System.Drawing.Point(92, 31)
        Me.BtoRetGdDet.Name = "BtoRetGdDet"
        Me.BtoRetGdDet.Size = New System.Drawing.Size(24, 20)
        Me.BtoRetGdDet.TabIndex = 13
        Me.BtoRetGdDet.Text = "..."
        Me.BtoRetGdDet.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtoRetGdDet.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtoRetGdDet.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(13, 201)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(111, 14)
        Me.Label18.TabIndex = 415
        Me.Label18.Text = "Value for Commission"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCCCAmt
        '
        Me.TxtCCCAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCCCAmt.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCCCAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCCCAmt.AllowHelp = False
        Me.TxtCCCAmt.AllowsNegative = False
        Me.TxtCCCAmt.AllowsSpaces = True
        Me.TxtCCCAmt.AllowType = False
        Me.TxtCCCAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCCCAmt.BackColor = System.Drawing.Color.White
        Me.TxtCCCAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCCCAmt.CharCase = False
        Me.TxtCCCAmt.conStr = Nothing
        Me.TxtCCCAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtCCCAmt.EnableHelpButton = False
        Me.TxtCCCAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCCCAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtCCCAmt.HasParentCntrl = True
        Me.TxtCCCAmt.HelpFieldName = ""
        Me.TxtCCCAmt.HelpImage = Nothing
        Me.TxtCCCAmt.HelpKeyField = ""
        Me.TxtCCCAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCCCAmt.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCCCAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCCCAmt.Location = New System.Drawing.Point(121, 103)
        Me.TxtCCCAmt.MaxValue = 999999999999999R
        Me.TxtCCCAmt.MinValue = 0R
        Me.TxtCCCAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NoSign
        Me.TxtCCCAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtCCCAmt.Name = "TxtCCCAmt"
        Me.TxtCCCAmt.OpenHelpUp = False
        Me.TxtCCCAmt.PinCode = False
        Me.TxtCCCAmt.Size = New System.Drawing.Size(82, 21)
        Me.TxtCCCAmt.TabIndex = 17
        Me.TxtCCCAmt.TableName = ""
        Me.TxtCCCAmt.Text = "0"
        Me.TxtCCCAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(13, 81)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(91, 14)
        Me.Label8.TabIndex = 40
        Me.Label8.Text = "Bank Commission"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtCBCAmt
        '
        Me.TxtCBCAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCBCAmt.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCBCAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCBCAmt.AllowHelp = False
        Me.TxtCBCAmt.AllowsNegative = False
        Me.TxtCBCAmt.AllowsSpaces = True
        Me.TxtCBCAmt.AllowType = False
        Me.TxtCBCAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCBCAmt.BackColor = System.Drawing.Color.White
        Me.TxtCBCAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCBCAmt.CharCase = False
        Me.TxtCBCAmt.conStr = Nothing
        Me.TxtCBCAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtCBCAmt.EnableHelpButton = False
        Me.TxtCBCAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCBCAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtCBCAmt.HasParentCntrl = True
        Me.TxtCBCAmt.HelpFieldName = ""
        Me.TxtCBCAmt.HelpImage = Nothing
        Me.TxtCBCAmt.HelpKeyField = ""
        Me.TxtCBCAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCBCAmt.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCBCAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCBCAmt.Location = New System.Drawing.Point(121, 78)
        Me.TxtCBCAmt.MaxValue = 999999999999999R
        Me.TxtCBCAmt.MinValue = 0R
        Me.TxtCBCAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NoSign
        Me.TxtCBCAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtCBCAmt.Name = "TxtCBCAmt"
        Me.TxtCBCAmt.OpenHelpUp = False
        Me.TxtCBCAmt.PinCode = False
        Me.TxtCBCAmt.Size = New System.Drawing.Size(82, 21)
        Me.TxtCBCAmt.TabIndex = 16
        Me.TxtCBCAmt.TableName = ""
        Me.TxtCBCAmt.Text = "0"
        Me.TxtCBCAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 14)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Rate difference"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtCRDAmt
        '
        Me.TxtCRDAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCRDAmt.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCRDAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCRDAmt.AllowHelp = False
        Me.TxtCRDAmt.AllowsNegative = False
        Me.TxtCRDAmt.AllowsSpaces = True
        Me.TxtCRDAmt.AllowType = False
        Me.TxtCRDAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCRDAmt.BackColor = System.Drawing.Color.White
        Me.TxtCRDAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCRDAmt.CharCase = False
        Me.TxtCRDAmt.conStr = Nothing
        Me.TxtCRDAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtCRDAmt.EnableHelpButton = False
        Me.TxtCRDAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCRDAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtCRDAmt.HasParentCntrl = True
        Me.TxtCRDAmt.HelpFieldName = ""
        Me.TxtCRDAmt.HelpImage = Nothing
        Me.TxtCRDAmt.HelpKeyField = ""
        Me.TxtCRDAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCRDAmt.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCRDAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCRDAmt.Location = New System.Drawing.Point(121, 54)
        Me.TxtCRDAmt.MaxValue = 999999999999999R
        Me.TxtCRDAmt.MinValue = 0R
        Me.TxtCRDAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NoSign
        Me.TxtCRDAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtCRDAmt.Name = "TxtCRDAmt"
        Me.TxtCRDAmt.OpenHelpUp = False
        Me.TxtCRDAmt.PinCode = False
        Me.TxtCRDAmt.Size = New System.Drawing.Size(82, 21)
        Me.TxtCRDAmt.TabIndex = 15
        Me.TxtCRDAmt.TableName = ""
        Me.TxtCRDAmt.Text = "0"
        Me.TxtCRDAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 14)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Return Goods"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtCRGAmt
        '
        Me.TxtCRGAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCRGAmt.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCRGAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCRGAmt.AllowHelp = False
        Me.TxtCRGAmt.AllowsNegative = False
        Me.TxtCRGAmt.AllowsSpaces = True
        Me.TxtCRGAmt.AllowType = False
        Me.TxtCRGAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCRGAmt.BackColor = System.Drawing.Color.Gainsboro
        Me.TxtCRGAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCRGAmt.CharCase = False
        Me.TxtCRGAmt.conStr = Nothing
        Me.TxtCRGAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtCRGAmt.Enabled = False
        Me.TxtCRGAmt.EnableHelpButton = False
        Me.TxtCRGAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCRGAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtCRGAmt.HasParentCntrl = True
        Me.TxtCRGAmt.HelpFieldName = ""
        Me.TxtCRGAmt.HelpImage = Nothing
        Me.TxtCRGAmt.HelpKeyField = ""
        Me.TxtCRGAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCRGAmt.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCRGAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCRGAmt.Location = New System.Drawing.Point(121, 31)
        Me.TxtCRGAmt.MaxValue = 999999999999999R
        Me.TxtCRGAmt.MinValue = 0R
        Me.TxtCRGAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NoSign
        Me.TxtCRGAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtCRGAmt.Name = "TxtCRGAmt"
        Me.TxtCRGAmt.OpenHelpUp = False
        Me.TxtCRGAmt.PinCode = False
        Me.TxtCRGAmt.Size = New System.Drawing.Size(82, 21)
        Me.TxtCRGAmt.TabIndex = 14
        Me.TxtCRGAmt.TableName = ""
        Me.TxtCRGAmt.TabStop = False
        Me.TxtCRGAmt.Text = "0"
        Me.TxtCRGAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 14)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Cash Discount"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtCCDAmt
        '
        Me.TxtCCDAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCCDAmt.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCCDAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCCDAmt.AllowHelp = False
        Me.TxtCCDAmt.AllowsNegative = False
        Me.TxtCCDAmt.AllowsSpaces = True
        Me.TxtCCDAmt.AllowType = False
        Me.TxtCCDAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCCDAmt.BackColor = System.Drawing.Color.White
        Me.TxtCCDAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCCDAmt.CharCase = False
        Me.TxtCCDAmt.conStr = Nothing
        Me.TxtCCDAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtCCDAmt.EnableHelpButton = False
        Me.TxtCCDAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCCDAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtCCDAmt.HasParentCntrl = True
        Me.TxtCCDAmt.HelpFieldName = ""
        Me.TxtCCDAmt.HelpImage = Nothing
        Me.TxtCCDAmt.HelpKeyField = ""
        Me.TxtCCDAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCCDAmt.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCCDAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCCDAmt.Location = New System.Drawing.Point(121, 8)
        Me.TxtCCDAmt.MaxValue = 999999999999999R
        Me.TxtCCDAmt.MinValue = 0R
        Me.TxtCCDAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NoSign
        Me.TxtCCDAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtCCDAmt.Name = "TxtCCDAmt"
        Me.TxtCCDAmt.OpenHelpUp = False
        Me.TxtCCDAmt.PinCode = False
        Me.TxtCCDAmt.Size = New System.Drawing.Size(82, 21)
        Me.TxtCCDAmt.TabIndex = 12
        Me.TxtCCDAmt.TableName = ""
        Me.TxtCCDAmt.Text = "0"
        Me.TxtCCDAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(13, 177)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(78, 14)
        Me.Label57.TabIndex = 32
        Me.Label57.Text = "Goods Amount"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtGoodsAMT
        '
        Me.TxtGoodsAMT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGoodsAMT.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtGoodsAMT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsAMT.AllowHelp = False
        Me.TxtGoodsAMT.AllowsNegative = False
        Me.TxtGoodsAMT.AllowsSpaces = True
        Me.TxtGoodsAMT.AllowType = False
        Me.TxtGoodsAMT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtGoodsAMT.BackColor = System.Drawing.Color.Gainsboro
        Me.TxtGoodsAMT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGoodsAMT.CharCase = False
        Me.TxtGoodsAMT.conStr = Nothing
        Me.TxtGoodsAMT.DecimalsPlaces = CType(2, Short)
        Me.TxtGoodsAMT.Enabled = False
        Me.TxtGoodsAMT.EnableHelpButton = False
        Me.TxtGoodsAMT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGoodsAMT.ForeColor = System.Drawing.Color.Black
        Me.TxtGoodsAMT.HasParentCntrl = True
        Me.TxtGoodsAMT.HelpFieldName = ""
        Me.TxtGoodsAMT.HelpImage = Nothing
        Me.TxtGoodsAMT.HelpKeyField = ""
        Me.TxtGoodsAMT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGoodsAMT.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtGoodsAMT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsAMT.Location = New System.Drawing.Point(121, 174)
        Me.TxtGoodsAMT.MaxValue = 999999999999999R
        Me.TxtGoodsAMT.MinValue = 0R
        Me.TxtGoodsAMT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NoSign
        Me.TxtGoodsAMT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtGoodsAMT.Name = "TxtGoodsAMT"
        Me.TxtGoodsAMT.OpenHelpUp = False
        Me.TxtGoodsAMT.PinCode = False
        Me.TxtGoodsAMT.Size = New System.Drawing.Size(82, 21)
        Me.TxtGoodsAMT.TabIndex = 20
        Me.TxtGoodsAMT.TableName = ""
        Me.TxtGoodsAMT.Text = "0"
        Me.TxtGoodsAMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(13, 106)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 14)
        Me.Label9.TabIndex = 42
        Me.Label9.Text = "Commission Charge"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(621, 392)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(18, 15)
        Me.Label27.TabIndex = 426
        Me.Label27.Text = "%"
        '
        'LblBTYPE
        '
        Me.LblBTYPE.AutoSize = True
        Me.LblBTYPE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBTYPE.Location = New System.Drawing.Point(168, 93)
        Me.LblBTYPE.Name = "LblBTYPE"
        Me.LblBTYPE.Size = New System.Drawing.Size(33, 14)
        Me.LblBTYPE.TabIndex = 118
        Me.LblBTYPE.Text = "Mode"
        '
        'CboMode
        '
        Me.CboMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMode.FormattingEnabled = True
        Me.CboMode.Items.AddRange(New Object() {"Cash", "Cheque", "NEFT", "RTGS", "IMPS", "Other"})
        Me.CboMode.Location = New System.Drawing.Point(209, 89)
        Me.CboMode.MaxLength = 30
        Me.CboMode.Name = "CboMode"
        Me.CboMode.Size = New System.Drawing.Size(89, 23)
        Me.CboMode.TabIndex = 6
        '
        'TxtCAgCommRt
        '
        Me.TxtCAgCommRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCAgCommRt.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCAgCommRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCAgCommRt.AllowHelp = False
        Me.TxtCAgCommRt.AllowsNegative = False
        Me.TxtCAgCommRt.AllowsSpaces = True
        Me.TxtCAgCommRt.AllowType = False
        Me.TxtCAgCommRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

End Class
End Namespace
