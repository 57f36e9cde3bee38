Namespace ValriLio
Partial Class GCPDet
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PnlConsEnt = New System.Windows.Forms.Panel()
        Me.TxtGoodsNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.StylishButton2 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnAddGoodsC = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblUnit = New System.Windows.Forms.Label()
        Me.TxtGTOTAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtRATE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQTY = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.BtnGSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.RdValue = New System.Windows.Forms.RadioButton()
        Me.RdRate = New System.Windows.Forms.RadioButton()
        Me.LblQTY = New System.Windows.Forms.Label()
        Me.ChkAutoP = New System.Windows.Forms.CheckBox()
        Me.PnlPAuto = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TxtPFMRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtPFMTot = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LblPFMUnit = New System.Windows.Forms.Label()
        Me.TxtPFMQty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtPFMGoodsNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.PnlConsGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.pnlbtnCons = New System.Windows.Forms.Panel()
        Me.BtnGNew = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnGMod = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnGRem = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtTotQty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DgConsDet = New System.Windows.Forms.DataGridView()
        Me.DgGNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTOTAMT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGGOODS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxtTOTGVAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PnlProdGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.pnlBtnProd = New System.Windows.Forms.Panel()
        Me.BtnPNew = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnPMod = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnPRem = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtTotPQTY = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DgProdGrid = New System.Windows.Forms.DataGridView()
        Me.DgPGNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPTot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPGOODS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPFMLINK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtTotPVal = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnPExit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblBILL = New System.Windows.Forms.Label()
        Me.TxtBILL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DtDATE = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.LblDATE = New System.Windows.Forms.Label()
        Me.PnlProdEnt = New System.Windows.Forms.Panel()
        Me.BtnPGSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlProd = New System.Windows.Forms.Panel()
        Me.TxtPGoodsNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.StylishButton1 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtPRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtPTot = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.btnAddGoodsP = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblPUnit = New System.Windows.Forms.Label()
        Me.TxtPQTY = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Pnlgrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnPrnt = New System.Windows.Forms.Button()
        Me.BtnQry = New System.Windows.Forms.Button()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnMod = New System.Windows.Forms.Button()
        Me.BtnRem = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.DgDocDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DDgDocDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDOCNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTCQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTCValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlEntry = New System.Windows.Forms.Panel()
        Me.PnlNEntry = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DtNDoc = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtNDocNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnNSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.PnlNGdEntry = New System.Windows.Forms.Panel()
        Me.TxtNQtyProd = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblNQtyProd = New System.Windows.Forms.Label()
        Me.BtnConsRt = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlFormulaOthdet = New System.Windows.Forms.Panel()
        Me.ChkConLastRate = New System.Windows.Forms.CheckBox()
        Me.PnlProdMargin = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtPMargin = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtPMTotAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGroup = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.LblGroup = New System.Windows.Forms.Label()
        Me.btnEditGoods = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnAddGoods = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DtDateCol = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtCh3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblCh3 = New System.Windows.Forms.Label()
        Me.LblCh2 = New System.Windows.Forms.Label()
        Me.TxtNFMGoods = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtNVal = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtNRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.RdNVal = New System.Windows.Forms.RadioButton()
        Me.BtnLotDet = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.RdNRate = New System.Windows.Forms.RadioButton()
        Me.ChkNFormula = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LblNUnit = New System.Windows.Forms.Label()
        Me.BtnNAdd = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtNQty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RdProd = New System.Windows.Forms.RadioButton()
        Me.RdCons = New System.Windows.Forms.RadioButton()
        Me.TxtNGoods = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TxtCh2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtMedBatch = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.PnlGarm = New System.Windows.Forms.Panel()
        Me.TxtQ10 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ9 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ8 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ7 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ6 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ5 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblGQ10 = New System.Windows.Forms.Label()
        Me.LblGQ9 = New System.Windows.Forms.Label()
        Me.LblGQ8 = New System.Windows.Forms.Label()
        Me.LblGQ7 = New System.Windows.Forms.Label()
        Me.LblGQ6 = New System.Windows.Forms.Label()
        Me.LblGQ5 = New System.Windows.Forms.Label()
        Me.LblGQ4 = New System.Windows.Forms.Label()
        Me.LblGQ3 = New System.Windows.Forms.Label()
        Me.LblGQ2 = New System.Windows.Forms.Label()
        Me.LblGQ1 = New System.Windows.Forms.Label()
        Me.PnlNGdGrid = New System.Windows.Forms.Panel()
        Me.BtnExcel = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnRefresh = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblCons1 = New System.Windows.Forms.Label()
        Me.lblPord1 = New System.Windows.Forms.Label()
        Me.TxtNTotProdV = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtNTotProdQ = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtNTotConsQ = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DgNGrid = New System.Windows.Forms.DataGridView()
        Me.DgPC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNGoods = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNGid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNMARGINRT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNTOTVALM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNCNRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNFMLINK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNQ1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNQ2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNQ3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNQ4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNQ5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNQ6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNQ7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNQ8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNQ9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNQ10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNGrpID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxtNTotConsV = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnNNew = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnNMod = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnNRem = New mySWTOOL.melraRel.MyButton.StylishButton()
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
        Me.PnlConsEnt.SuspendLayout()
        Me.PnlPAuto.SuspendLayout()
        Me.PnlConsGrid.SuspendLayout()
        Me.pnlbtnCons.SuspendLayout()
        CType(Me.DgConsDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlProdGrid.SuspendLayout()
        Me.pnlBtnProd.SuspendLayout()
        CType(Me.DgProdGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlProdEnt.SuspendLayout()
        Me.PnlProd.SuspendLayout()
        Me.Pnlgrid.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlEntry.SuspendLayout()
        Me.PnlNEntry.SuspendLayout()
        Me.PnlNGdEntry.SuspendLayout()
        Me.PnlFormulaOthdet.SuspendLayout()
        Me.PnlProdMargin.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlGarm.SuspendLayout()
        Me.PnlNGdGrid.SuspendLayout()
        CType(Me.DgNGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlQDet.SuspendLayout()
        Me.PnlLotGrid.SuspendLayout()
        CType(Me.DgLotDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlLEntry.SuspendLayout()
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
        Me.btn_exit.Location = New System.Drawing.Point(769, 2)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btn_exit.TabIndex = 110
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(800, 29)
        Me.LblTitle.TabIndex = 109
        Me.LblTitle.Text = "GST CONSUMPTION / PRODUCTION DETAIL"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlConsEnt
        '
        Me.PnlConsEnt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlConsEnt.Controls.Add(Me.TxtGoodsNm)
        Me.PnlConsEnt.Controls.Add(Me.StylishButton2)
        Me.PnlConsEnt.Controls.Add(Me.btnAddGoodsC)
        Me.PnlConsEnt.Controls.Add(Me.LblUnit)
        Me.PnlConsEnt.Controls.Add(Me.TxtGTOTAL)
        Me.PnlConsEnt.Controls.Add(Me.TxtRATE)
        Me.PnlConsEnt.Controls.Add(Me.TxtQTY)
        Me.PnlConsEnt.Controls.Add(Me.Label3)
        Me.PnlConsEnt.Controls.Add(Me.Label19)
        Me.PnlConsEnt.Controls.Add(Me.BtnGSave)
        Me.PnlConsEnt.Controls.Add(Me.RdValue)
        Me.PnlConsEnt.Controls.Add(Me.RdRate)
        Me.PnlConsEnt.Controls.Add(Me.LblQTY)
        Me.PnlConsEnt.Enabled = False
        Me.PnlConsEnt.Location = New System.Drawing.Point(0, 433)
        Me.PnlConsEnt.Name = "PnlConsEnt"
        Me.PnlConsEnt.Size = New System.Drawing.Size(800, 50)
        Me.PnlConsEnt.TabIndex = 6
        Me.PnlConsEnt.TabStop = True
        '
        'TxtGoodsNm
        '
        Me.TxtGoodsNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGoodsNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.AllowHelp = False
        Me.TxtGoodsNm.AllowsNegative = False
        Me.TxtGoodsNm.AllowsSpaces = True
        Me.TxtGoodsNm.AllowType = False
        Me.TxtGoodsNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapitalCase
        Me.TxtGoodsNm.BackColor = System.Drawing.Color.White
        Me.TxtGoodsNm.BlankRowAdd = False
        Me.TxtGoodsNm.CharCase = True
        Me.TxtGoodsNm.ChkAll = Nothing
        Me.TxtGoodsNm.conStr = Nothing
        Me.TxtGoodsNm.DbCondition = ""
        Me.TxtGoodsNm.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "GSTRT", "CESSRT", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm.DbFieldWidth = New Integer() {200, 70, 100, 60, 60, 100, 1, 1, 1}
        Me.TxtGoodsNm.DbGridHeadText = New String() {"Goods", "Code", "Type", "GST %", "Cess %", "Detail", "Type", "UType", "Srno"}
        Me.TxtGoodsNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGoodsNm.DbSourceFile = "ACCDATA.mdb"
        Me.TxtGoodsNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.TxtGoodsNm.DbTableName = "GGOODS"
        Me.TxtGoodsNm.DecimalsPlaces = CType(0, Short)
        Me.TxtGoodsNm.EnableHelpButton = False
        Me.TxtGoodsNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGoodsNm.ForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.GrdHlp = Nothing
        Me.TxtGoodsNm.GridAllowSorted = True
        Me.TxtGoodsNm.HasParentCntrl = True
        Me.TxtGoodsNm.HelpFieldName = ""
        Me.TxtGoodsNm.HelpImage = Nothing
        Me.TxtGoodsNm.HelpKeyField = ""
        Me.TxtGoodsNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGoodsNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.Location = New System.Drawing.Point(8, 23)
        Me.TxtGoodsNm.MaxValue = 999999999999999.0R
        Me.TxtGoodsNm.MinValue = 0.0R
        Me.TxtGoodsNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.TxtGoodsNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtGoodsNm.Name = "TxtGoodsNm"
        Me.TxtGoodsNm.OpenHelpUp = True
        Me.TxtGoodsNm.PinCode = False
        Me.TxtGoodsNm.ReadOnly = True
        Me.TxtGoodsNm.Size = New System.Drawing.Size(376, 21)
        Me.TxtGoodsNm.TabIndex = 1
        Me.TxtGoodsNm.TableName = ""
        Me.TxtGoodsNm.TxtSearch = Nothing
        '
        'StylishButton2
        '
        Me.StylishButton2.BackColor = System.Drawing.Color.MistyRose
        Me.StylishButton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.StylishButton2.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.StylishButton2.FlatAppearance.BorderSize = 0
        Me.StylishButton2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.StylishButton2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StylishButton2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StylishButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StylishButton2.ImageKey = "(none)"
        Me.StylishButton2.Location = New System.Drawing.Point(195, 0)
        Me.StylishButton2.Margin = New System.Windows.Forms.Padding(0)
        Me.StylishButton2.Name = "StylishButton2"
        Me.StylishButton2.Size = New System.Drawing.Size(14, 24)
        Me.StylishButton2.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.StylishButton2.TabIndex = 675
        Me.StylishButton2.Text = "~"
        Me.StylishButton2.UseVisualStyleBackColor = False
        '
        'btnAddGoodsC
        '
        Me.btnAddGoodsC.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnAddGoodsC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnAddGoodsC.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnAddGoodsC.FlatAppearance.BorderSize = 0
        Me.btnAddGoodsC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddGoodsC.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddGoodsC.ForeColor = System.Drawing.Color.Green
        Me.btnAddGoodsC.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddGoodsC.ImageKey = "(none)"
        Me.btnAddGoodsC.Location = New System.Drawing.Point(170, 0)
        Me.btnAddGoodsC.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAddGoodsC.Name = "btnAddGoodsC"
        Me.btnAddGoodsC.Size = New System.Drawing.Size(24, 24)
        Me.btnAddGoodsC.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnAddGoodsC.TabIndex = 472
        Me.btnAddGoodsC.Text = "+"
        Me.btnAddGoodsC.UseVisualStyleBackColor = False
        '
        'LblUnit
        '
        Me.LblUnit.BackColor = System.Drawing.Color.White
        Me.LblUnit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblUnit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUnit.Location = New System.Drawing.Point(395, 23)
        Me.LblUnit.Name = "LblUnit"
        Me.LblUnit.Size = New System.Drawing.Size(74, 21)
        Me.LblUnit.TabIndex = 360
        Me.LblUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtGTOTAL
        '
        Me.TxtGTOTAL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGTOTAL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGTOTAL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGTOTAL.AllowHelp = False
        Me.TxtGTOTAL.AllowsNegative = False
        Me.TxtGTOTAL.AllowsSpaces = True
        Me.TxtGTOTAL.AllowType = False
        Me.TxtGTOTAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapitalCase
        Me.TxtGTOTAL.BackColor = System.Drawing.Color.Gainsboro
        Me.TxtGTOTAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtGTOTAL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGTOTAL.CharCase = False
        Me.TxtGTOTAL.conStr = Nothing
        Me.TxtGTOTAL.DecimalsPlaces = CType(3, Short)
        Me.TxtGTOTAL.Enabled = False
        Me.TxtGTOTAL.EnableHelpButton = False
        Me.TxtGTOTAL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGTOTAL.ForeColor = System.Drawing.Color.Black
        Me.TxtGTOTAL.HasParentCntrl = True
        Me.TxtGTOTAL.HelpFieldName = ""
        Me.TxtGTOTAL.HelpImage = Nothing
        Me.TxtGTOTAL.HelpKeyField = ""
        Me.TxtGTOTAL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGTOTAL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGTOTAL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGTOTAL.Location = New System.Drawing.Point(616, 23)
        Me.TxtGTOTAL.MaxValue = 999999999999999.0R
        Me.TxtGTOTAL.MinValue = 0.0R
        Me.TxtGTOTAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Editable
        Me.TxtGTOTAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtGTOTAL.Name = "TxtGTOTAL"
        Me.TxtGTOTAL.OpenHelpUp = False
        Me.TxtGTOTAL.PinCode = False
        Me.TxtGTOTAL.Size = New System.Drawing.Size(85, 21)
        Me.TxtGTOTAL.TabIndex = 4
        Me.TxtGTOTAL.TableName = ""
        Me.TxtGTOTAL.Text = "0"
        Me.TxtGTOTAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtRATE
        '
        Me.TxtRATE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRATE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRATE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRATE.AllowHelp = False
        Me.TxtRATE.AllowsNegative = False
        Me.TxtRATE.AllowsSpaces = True
        Me.TxtRATE.AllowType = False
        Me.TxtRATE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapitalCase
        Me.TxtRATE.BackColor = System.Drawing.Color.White
        Me.TxtRATE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRATE.CharCase = False
        Me.TxtRATE.conStr = Nothing
        Me.TxtRATE.DecimalsPlaces = CType(2, Short)
        Me.TxtRATE.EnableHelpButton = False
        Me.TxtRATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRATE.ForeColor = System.Drawing.Color.Black
        Me.TxtRATE.HasParentCntrl = True
        Me.TxtRATE.HelpFieldName = ""
        Me.TxtRATE.HelpImage = Nothing
        Me.TxtRATE.HelpKeyField = ""
        Me.TxtRATE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRATE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRATE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRATE.Location = New System.Drawing.Point(550, 23)
        Me.TxtRATE.MaxValue = 999999999999999.0R
        Me.TxtRATE.MinValue = 0.0R
        Me.TxtRATE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Editable
        Me.TxtRATE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtRATE.Name = "TxtRATE"
        Me.TxtRATE.OpenHelpUp = False
        Me.TxtRATE.PinCode = False
        Me.TxtRATE.Size = New System.Drawing.Size(60, 21)
        Me.TxtRATE.TabIndex = 3
        Me.TxtRATE.TableName = ""
        Me.TxtRATE.Text = "0"
        Me.TxtRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQTY
        '
        Me.TxtQTY.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQTY.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQTY.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQTY.AllowHelp = False
        Me.TxtQTY.AllowsNegative = False
        Me.TxtQTY.AllowsSpaces = True
        Me.TxtQTY.AllowType = False
        Me.TxtQTY.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapitalCase
        Me.TxtQTY.BackColor = System.Drawing.Color.White
        Me.TxtQTY.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtQTY.CharCase = False
        Me.TxtQTY.conStr = Nothing
        Me.TxtQTY.DecimalsPlaces = CType(3, Short)
        Me.TxtQTY.EnableHelpButton = False
        Me.TxtQTY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQTY.ForeColor = System.Drawing.Color.Black
        Me.TxtQTY.HasParentCntrl = True
        Me.TxtQTY.HelpFieldName = ""
        Me.TxtQTY.HelpImage = Nothing
        Me.TxtQTY.HelpKeyField = ""
        Me.TxtQTY.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQTY.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQTY.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQTY.Location = New System.Drawing.Point(475, 23)
        Me.TxtQTY.MaxValue = 999999999999999.0R
        Me.TxtQTY.MinValue = 0.0R
        Me.TxtQTY.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Editable
        Me.TxtQTY.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtQTY.Name = "TxtQTY"
        Me.TxtQTY.OpenHelpUp = False
        Me.TxtQTY.PinCode = False
        Me.TxtQTY.Size = New System.Drawing.Size(66, 21)
        Me.TxtQTY.TabIndex = 2
        Me.TxtQTY.TableName = ""
        Me.TxtQTY.Text = "0"
        Me.TxtQTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(418, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 15)
        Me.Label3.TabIndex = 361
        Me.Label3.Text = "Unit"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(8, 5)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(155, 15)
        Me.Label19.TabIndex = 359
        Me.Label19.Text = "Consumption goods name"
        '
        'BtnGSave
        '
        Me.BtnGSave.BackColor = System.Drawing.Color.White
        Me.BtnGSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGSave.FlatAppearance.BorderSize = 2
        Me.BtnGSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGSave.ForeColor = System.Drawing.Color.Maroon
        Me.BtnGSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGSave.ImageKey = "(none)"
        Me.BtnGSave.Location = New System.Drawing.Point(714, 12)
        Me.BtnGSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGSave.Name = "BtnGSave"
        Me.BtnGSave.Size = New System.Drawing.Size(72, 32)
        Me.BtnGSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.BtnGSave.TabIndex = 358
        Me.BtnGSave.Text = "ADD"
        Me.BtnGSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGSave.UseVisualStyleBackColor = False
        '
        'RdValue
        '
        Me.RdValue.AutoSize = True
        Me.RdValue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdValue.Location = New System.Drawing.Point(619, 3)
        Me.RdValue.Name = "RdValue"
        Me.RdValue.Size = New System.Drawing.Size(84, 19)
        Me.RdValue.TabIndex = 6
        Me.RdValue.Text = "Total Value"
        Me.RdValue.UseVisualStyleBackColor = True
        '
        'RdRate
        '
        Me.RdRate.AutoSize = True
        Me.RdRate.Checked = True
        Me.RdRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdRate.Location = New System.Drawing.Point(550, 3)
        Me.RdRate.Name = "RdRate"
        Me.RdRate.Size = New System.Drawing.Size(51, 19)
        Me.RdRate.TabIndex = 5
        Me.RdRate.TabStop = True
        Me.RdRate.Text = "Rate"
        Me.RdRate.UseVisualStyleBackColor = True
        '
        'LblQTY
        '
        Me.LblQTY.AutoSize = True
        Me.LblQTY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQTY.Location = New System.Drawing.Point(475, 5)
        Me.LblQTY.Name = "LblQTY"
        Me.LblQTY.Size = New System.Drawing.Size(51, 15)
        Me.LblQTY.TabIndex = 357
        Me.LblQTY.Text = "Quantity"
        '
        'ChkAutoP
        '
        Me.ChkAutoP.AutoSize = True
        Me.ChkAutoP.BackColor = System.Drawing.Color.Transparent
        Me.ChkAutoP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAutoP.Location = New System.Drawing.Point(714, 5)
        Me.ChkAutoP.Name = "ChkAutoP"
        Me.ChkAutoP.Size = New System.Drawing.Size(72, 19)
        Me.ChkAutoP.TabIndex = 1
        Me.ChkAutoP.Text = "Formula"
        Me.ChkAutoP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkAutoP.UseVisualStyleBackColor = False
        '
        'PnlPAuto
        '
        Me.PnlPAuto.BackColor = System.Drawing.Color.Honeydew
        Me.PnlPAuto.Controls.Add(Me.Label23)
        Me.PnlPAuto.Controls.Add(Me.Label24)
        Me.PnlPAuto.Controls.Add(Me.TxtPFMRate)
        Me.PnlPAuto.Controls.Add(Me.TxtPFMTot)
        Me.PnlPAuto.Controls.Add(Me.Label13)
        Me.PnlPAuto.Controls.Add(Me.LblPFMUnit)
        Me.PnlPAuto.Controls.Add(Me.TxtPFMQty)
        Me.PnlPAuto.Controls.Add(Me.Label12)
        Me.PnlPAuto.Controls.Add(Me.Label9)
        Me.PnlPAuto.Controls.Add(Me.TxtPFMGoodsNm)
        Me.PnlPAuto.Location = New System.Drawing.Point(7, 2)
        Me.PnlPAuto.Name = "PnlPAuto"
        Me.PnlPAuto.Size = New System.Drawing.Size(692, 52)
        Me.PnlPAuto.TabIndex = 3
        Me.PnlPAuto.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(598, 6)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(33, 15)
        Me.Label23.TabIndex = 657
        Me.Label23.Text = "Total"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(525, 6)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(33, 15)
        Me.Label24.TabIndex = 656
        Me.Label24.Text = "Rate"
        '
        'TxtPFMRate
        '
        Me.TxtPFMRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPFMRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPFMRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPFMRate.AllowHelp = False
        Me.TxtPFMRate.AllowsNegative = False
        Me.TxtPFMRate.AllowsSpaces = True
        Me.TxtPFMRate.AllowType = False
        Me.TxtPFMRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapitalCase
        Me.TxtPFMRate.BackColor = System.Drawing.Color.White
        Me.TxtPFMRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPFMRate.CharCase = False
        Me.TxtPFMRate.conStr = Nothing
        Me.TxtPFMRate.DecimalsPlaces = CType(2, Short)
        Me.TxtPFMRate.EnableHelpButton = False
        Me.TxtPFMRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPFMRate.ForeColor = System.Drawing.Color.Black
        Me.TxtPFMRate.HasParentCntrl = True
        Me.TxtPFMRate.HelpFieldName = ""
        Me.TxtPFMRate.HelpImage = Nothing
        Me.TxtPFMRate.HelpKeyField = ""
        Me.TxtPFMRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPFMRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPFMRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPFMRate.Location = New System.Drawing.Point(525, 25)
        Me.TxtPFMRate.MaxValue = 999999999999999.0R
        Me.TxtPFMRate.MinValue = 0.0R
        Me.TxtPFMRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Editable
        Me.TxtPFMRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtPFMRate.Name = "TxtPFMRate"
        Me.TxtPFMRate.OpenHelpUp = False
        Me.TxtPFMRate.PinCode = False
        Me.TxtPFMRate.Size = New System.Drawing.Size(68, 21)
        Me.TxtPFMRate.TabIndex = 3
        Me.TxtPFMRate.TableName = ""
        Me.TxtPFMRate.Text = "0"
        Me.TxtPFMRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPFMTot
        '
        Me.TxtPFMTot.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPFMTot.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPFMTot.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPFMTot.AllowHelp = False
        Me.TxtPFMTot.AllowsNegative = False
        Me.TxtPFMTot.AllowsSpaces = True
        Me.TxtPFMTot.AllowType = False
        Me.TxtPFMTot.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapitalCase
        Me.TxtPFMTot.BackColor = System.Drawing.Color.Gainsboro
        Me.TxtPFMTot.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPFMTot.CharCase = False
        Me.TxtPFMTot.conStr = Nothing
        Me.TxtPFMTot.DecimalsPlaces = CType(3, Short)
        Me.TxtPFMTot.Enabled = False
        Me.TxtPFMTot.EnableHelpButton = False
        Me.TxtPFMTot.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPFMTot.ForeColor = System.Drawing.Color.Black
        Me.TxtPFMTot.HasParentCntrl = True
        Me.TxtPFMTot.HelpFieldName = ""
        Me.TxtPFMTot.HelpImage = Nothing
        Me.TxtPFMTot.HelpKeyField = ""
        Me.TxtPFMTot.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPFMTot.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPFMTot.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPFMTot.Location = New System.Drawing.Point(598, 25)
        Me.TxtPFMTot.MaxValue = 999999999999999.0R
        Me.TxtPFMTot.MinValue = 0.0R
        Me.TxtPFMTot.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Editable
        Me.TxtPFMTot.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtPFMTot.Name = "TxtPFMTot"
        Me.TxtPFMTot.OpenHelpUp = False
        Me.TxtPFMTot.PinCode = False
        Me.TxtPFMTot.Size = New System.Drawing.Size(91, 21)
        Me.TxtPFMTot.TabIndex = 4
        Me.TxtPFMTot.TableName = ""
        Me.TxtPFMTot.Text = "0"
        Me.TxtPFMTot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(389, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 15)
        Me.Label13.TabIndex = 366
        Me.Label13.Text = "Unit"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPFMUnit
        '
        Me.LblPFMUnit.BackColor = System.Drawing.Color.White
        Me.LblPFMUnit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPFMUnit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPFMUnit.Location = New System.Drawing.Point(366, 25)
        Me.LblPFMUnit.Name = "LblPFMUnit"
        Me.LblPFMUnit.Size = New System.Drawing.Size(74, 21)
        Me.LblPFMUnit.TabIndex = 365
        Me.LblPFMUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtPFMQty
        '
        Me.TxtPFMQty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPFMQty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPFMQty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPFMQty.AllowHelp = False
        Me.TxtPFMQty.AllowsNegative = False
        Me.TxtPFMQty.AllowsSpaces = True
        Me.TxtPFMQty.AllowType = False
        Me.TxtPFMQty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapitalCase
        Me.TxtPFMQty.BackColor = System.Drawing.Color.White
        Me.TxtPFMQty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPFMQty.CharCase = False
        Me.TxtPFMQty.conStr = Nothing
        Me.TxtPFMQty.DecimalsPlaces = CType(3, Short)
        Me.TxtPFMQty.EnableHelpButton = False
        Me.TxtPFMQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPFMQty.ForeColor = System.Drawing.Color.Black
        Me.TxtPFMQty.HasParentCntrl = True
        Me.TxtPFMQty.HelpFieldName = ""
        Me.TxtPFMQty.HelpImage = Nothing
        Me.TxtPFMQty.HelpKeyField = ""
        Me.TxtPFMQty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPFMQty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPFMQty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPFMQty.Location = New System.Drawing.Point(446, 25)
        Me.TxtPFMQty.MaxValue = 999999999999999.0R
        Me.TxtPFMQty.MinValue = 0.0R
        Me.TxtPFMQty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Editable
        Me.TxtPFMQty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtPFMQty.Name = "TxtPFMQty"
        Me.TxtPFMQty.OpenHelpUp = False
        Me.TxtPFMQty.PinCode = False
        Me.TxtPFMQty.Size = New System.Drawing.Size(73, 21)
        Me.TxtPFMQty.TabIndex = 2
        Me.TxtPFMQty.TableName = ""
        Me.TxtPFMQty.Text = "0"
        Me.TxtPFMQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(446, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 15)
        Me.Label12.TabIndex = 364
        Me.Label12.Text = "Quantity"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(126, 15)
        Me.Label9.TabIndex = 361
        Me.Label9.Text = "Formula goods name"
        '
        'TxtPFMGoodsNm
        '
        Me.TxtPFMGoodsNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPFMGoodsNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPFMGoodsNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPFMGoodsNm.AllowHelp = False
        Me.TxtPFMGoodsNm.AllowsNegative = False
        Me.TxtPFMGoodsNm.AllowsSpaces = True
        Me.TxtPFMGoodsNm.AllowType = False
        Me.TxtPFMGoodsNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapitalCase
        Me.TxtPFMGoodsNm.BackColor = System.Drawing.Color.White
        Me.TxtPFMGoodsNm.BlankRowAdd = False
        Me.TxtPFMGoodsNm.CharCase = True
        Me.TxtPFMGoodsNm.ChkAll = Nothing
        Me.TxtPFMGoodsNm.conStr = Nothing
        Me.TxtPFMGoodsNm.DbCondition = ""
        Me.TxtPFMGoodsNm.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "GSTRT", "CESSRT", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtPFMGoodsNm.DbFieldWidth = New Integer() {200, 70, 100, 60, 60, 100, 1, 1, 1}
        Me.TxtPFMGoodsNm.DbGridHeadText = New String() {"Goods", "Code", "Type", "GST %", "Cess %", "Detail", "Type", "UType", "Srno"}
        Me.TxtPFMGoodsNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtPFMGoodsNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtPFMGoodsNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessYear
        Me.TxtPFMGoodsNm.DbTableName = "GFMMAST"
        Me.TxtPFMGoodsNm.DecimalsPlaces = CType(0, Short)
        Me.TxtPFMGoodsNm.EnableHelpButton = False
        Me.TxtPFMGoodsNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPFMGoodsNm.ForeColor = System.Drawing.Color.Black
        Me.TxtPFMGoodsNm.GrdHlp = Nothing
        Me.TxtPFMGoodsNm.GridAllowSorted = True
        Me.TxtPFMGoodsNm.HasParentCntrl = True
        Me.TxtPFMGoodsNm.HelpFieldName = ""
        Me.TxtPFMGoodsNm.HelpImage = Nothing
        Me.TxtPFMGoodsNm.HelpKeyField = ""
        Me.TxtPFMGoodsNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPFMGoodsNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPFMGoodsNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPFMGoodsNm.Location = New System.Drawing.Point(8, 25)
        Me.TxtPFMGoodsNm.MaxValue = 999999999999999.0R
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub
End Class
End Namespace
