Namespace ValriLio
Partial Class GJobwork
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GJobwork))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Pnlgrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnPrnt = New System.Windows.Forms.Button()
        Me.BtnQry = New System.Windows.Forms.Button()
        Me.btnGroupChallan = New System.Windows.Forms.Button()
        Me.chkAll = New System.Windows.Forms.CheckBox()
        Me.btnExcel = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RdASelParty = New System.Windows.Forms.RadioButton()
        Me.RdAAllParty = New System.Windows.Forms.RadioButton()
        Me.TxtAParty = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.LblTRec = New System.Windows.Forms.Label()
        Me.BtnChallan = New System.Windows.Forms.Button()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CboMonth = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnMod = New System.Windows.Forms.Button()
        Me.BtnRem = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.DgMARK = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DDgDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBILL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPGSTNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgREMARK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYCT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYAREA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PnlEntry = New System.Windows.Forms.Panel()
        Me.PnlGoodsEnt = New System.Windows.Forms.Panel()
        Me.BtnGoodsHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.txtGRem = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.btnEditGoods = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CboGdType = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LblGSTRate = New System.Windows.Forms.Label()
        Me.LblGSTRate1 = New System.Windows.Forms.Label()
        Me.LblCh3 = New System.Windows.Forms.Label()
        Me.LblCh2 = New System.Windows.Forms.Label()
        Me.TxtCh3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.btnAddGoods = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblUnit = New System.Windows.Forms.Label()
        Me.TxtRATE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQTY = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGTOTAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.RdRate = New System.Windows.Forms.RadioButton()
        Me.LblQTY = New System.Windows.Forms.Label()
        Me.RdValue = New System.Windows.Forms.RadioButton()
        Me.BtnGSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtMedBatch = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtCh2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGoodsNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Btnsave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtREMARK1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblREMARK = New System.Windows.Forms.Label()
        Me.PnlGoodGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtTotQty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnGNew = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnGMod = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnGRem = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DgGoodsDet = New System.Windows.Forms.DataGridView()
        Me.DgGNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTOTAMT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSTRT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGGOODS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJCol1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJCol2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGDTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBatchId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgBalQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGRem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxtGSearch = New System.Windows.Forms.TextBox()
        Me.TxtTOTGVAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlOWDet = New System.Windows.Forms.Panel()
        Me.btnEditParty = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnJWdet = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblJAction = New System.Windows.Forms.Label()
        Me.CboAction = New System.Windows.Forms.ComboBox()
        Me.ChkSEZ = New System.Windows.Forms.CheckBox()
        Me.LblBTYPE = New System.Windows.Forms.Label()
        Me.CboBTYPE = New System.Windows.Forms.ComboBox()
        Me.TxtPartyNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.BtnAddParty = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtNPack = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.cboPplace = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtVehicleNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblPGstNo = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TxtTransMod = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblBILL = New System.Windows.Forms.Label()
        Me.TxtBILL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DtDATE = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.LblDATE = New System.Windows.Forms.Label()
        Me.LblPARTY = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PnlIWDet = New System.Windows.Forms.Panel()
        Me.CboFYr = New System.Windows.Forms.ComboBox()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.ChkSame = New System.Windows.Forms.CheckBox()
        Me.BtnFillGoods = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtIDOCNO = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DtIDATE = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtOWDetail = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.PnlJWDet = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnJWExit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PnlJwEnt = New System.Windows.Forms.Panel()
        Me.TxtJWParty = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtJWRemark = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CboJWStatus = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.BtnJWF1 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtJWTotal = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnJWBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DtJwDateRcvd = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtJWRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnJWAdd = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtJWQty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TxtJWDesc = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DtJwDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.PnlJwGrid = New System.Windows.Forms.Panel()
        Me.BtnJWNew = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnJWMod = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnJWRem = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DgJwDet = New System.Windows.Forms.DataGridView()
        Me.DgJWDesc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJWPartyNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJWDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJWQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJWRt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJWTotAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJWRecOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJWstatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJWRemark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJWParty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJWSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.Label58 = New System.Windows.Forms.Label()
        Me.CmbPCate = New System.Windows.Forms.ComboBox()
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
        Me.Pnlgrid.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlEntry.SuspendLayout()
        Me.PnlGoodsEnt.SuspendLayout()
        Me.PnlGoodGrid.SuspendLayout()
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlOWDet.SuspendLayout()
        Me.PnlIWDet.SuspendLayout()
        Me.PnlJWDet.SuspendLayout()
        Me.PnlJwEnt.SuspendLayout()
        Me.PnlJwGrid.SuspendLayout()
        CType(Me.DgJwDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlParty.SuspendLayout()
        CType(Me.DgPartyH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGoodsH.SuspendLayout()
        CType(Me.DgGoodsH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'btn_exit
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
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.custom
        Me.btn_exit.TabIndex = 103
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        'LblTitle
        Me.LblTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(800, 30)
        Me.LblTitle.TabIndex = 102
        Me.LblTitle.Text = "GST JOBWORK"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Pnlgrid
        Me.Pnlgrid.BtnPrnt = Me.BtnPrnt
        Me.Pnlgrid.BtnQry = Me.BtnQry
        Me.Pnlgrid.Controls.Add(Me.btnGroupChallan)
        Me.Pnlgrid.Controls.Add(Me.chkAll)
        Me.Pnlgrid.Controls.Add(Me.btnExcel)
        Me.Pnlgrid.Controls.Add(Me.Label4)
        Me.Pnlgrid.Controls.Add(Me.RdASelParty)
        Me.Pnlgrid.Controls.Add(Me.RdAAllParty)
        Me.Pnlgrid.Controls.Add(Me.TxtAParty)
        Me.Pnlgrid.Controls.Add(Me.LblTRec)
        Me.Pnlgrid.Controls.Add(Me.BtnChallan)
        Me.Pnlgrid.Controls.Add(Me.TxtSearch)
        Me.Pnlgrid.Controls.Add(Me.Label14)
        Me.Pnlgrid.Controls.Add(Me.CboMonth)
        Me.Pnlgrid.Controls.Add(Me.Label1)
        Me.Pnlgrid.Controls.Add(Me.BtnNew)
        Me.Pnlgrid.Controls.Add(Me.BtnMod)
        Me.Pnlgrid.Controls.Add(Me.BtnRem)
        Me.Pnlgrid.Controls.Add(Me.BtnQry)
        Me.Pnlgrid.Controls.Add(Me.BtnPrnt)
        Me.Pnlgrid.Controls.Add(Me.BtnExit)
        Me.Pnlgrid.Controls.Add(Me.DGrdLst)
        Me.Pnlgrid.Controls.Add(Me.Label9)
        Me.Pnlgrid.DbFieldNames = Nothing
        Me.Pnlgrid.DbPassword = ""
        Me.Pnlgrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.Pnlgrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MSAccess
        Me.Pnlgrid.DbTableName = "GJOBWORK"
        Me.Pnlgrid.DesignChngOn = False
        Me.Pnlgrid.DGrdLst = Me.DGrdLst
        Me.Pnlgrid.Location = New System.Drawing.Point(0, 33)
        Me.Pnlgrid.Name = "Pnlgrid"
        Me.Pnlgrid.SetDbFldToQry = False
        Me.Pnlgrid.Size = New System.Drawing.Size(800, 484)
        Me.Pnlgrid.TabIndex = 104
        Me.Pnlgrid.TxtSearch = Me.TxtSearch
        'BtnPrnt
        Me.BtnPrnt.BackColor = System.Drawing.Color.White
        Me.BtnPrnt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrnt.Image = CType(resources.GetObject("BtnPrnt.Image"), System.Drawing.Image)
        Me.BtnPrnt.Location = New System.Drawing.Point(652, 404)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(68, 40)
        Me.BtnPrnt.TabIndex = 7
        Me.BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        Me.BtnPrnt.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnPrnt.UseVisualStyleBackColor = False
        'BtnQry
        Me.BtnQry.BackColor = System.Drawing.Color.White
        Me.BtnQry.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQry.Image = CType(resources.GetObject("BtnQry.Image"), System.Drawing.Image)
        Me.BtnQry.Location = New System.Drawing.Point(581, 404)
        Me.BtnQry.Name = "BtnQry"
        Me.BtnQry.Size = New System.Drawing.Size(69, 40)
        Me.BtnQry.TabIndex = 6
        Me.BtnQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        Me.BtnQry.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnQry.UseVisualStyleBackColor = False
        'btnGroupChallan
        Me.btnGroupChallan.AutoSize = True
        Me.btnGroupChallan.BackColor = System.Drawing.Color.White
        Me.btnGroupChallan.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGroupChallan.Location = New System.Drawing.Point(47, 402)
        Me.btnGroupChallan.Name = "btnGroupChallan"
        Me.btnGroupChallan.Size = New System.Drawing.Size(38, 22)
        Me.btnGroupChallan.TabIndex = 427
        Me.btnGroupChallan.Text = "GWC"
        Me.btnGroupChallan.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnGroupChallan.UseVisualStyleBackColor = False
        'chkAll
        Me.chkAll.AutoSize = True
        Me.chkAll.BackColor = System.Drawing.Color.Transparent
        Me.chkAll.ForeColor = System.Drawing.Color.Black
        Me.chkAll.Location = New System.Drawing.Point(91, 405)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(70, 17)
        Me.chkAll.TabIndex = 426
        Me.chkAll.Text = "Select All"
        Me.chkAll.UseVisualStyleBackColor = False
        'btnExcel
        Me.btnExcel.BackColor = System.Drawing.Color.White
        Me.btnExcel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcel.Image = CType(resources.GetObject("btnExcel.Image"), System.Drawing.Image)
        Me.btnExcel.Location = New System.Drawing.Point(162, 404)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(86, 41)
        Me.btnExcel.TabIndex = 376
        Me.btnExcel.Text = "Generate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Excel File"
        Me.btnExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnExcel.UseVisualStyleBackColor = False
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(73, 428)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 15)
        Me.Label4.TabIndex = 374
        Me.Label4.Text = "Count"
        'RdASelParty
        Me.RdASelParty.AutoSize = True
        Me.RdASelParty.BackColor = System.Drawing.Color.LemonChiffon
        Me.RdASelParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdASelParty.Location = New System.Drawing.Point(51, 458)
        Me.RdASelParty.Name = "RdASelParty"
        Me.RdASelParty.Size = New System.Drawing.Size(103, 19)
        Me.RdASelParty.TabIndex = 373
        Me.RdASelParty.Text = "Selected Party"
        Me.RdASelParty.UseVisualStyleBackColor = False
        'RdAAllParty
        Me.RdAAllParty.AutoSize = True
        Me.RdAAllParty.BackColor = System.Drawing.Color.LemonChiffon
        Me.RdAAllParty.Checked = True
        Me.RdAAllParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAAllParty.Location = New System.Drawing.Point(6, 458)
        Me.RdAAllParty.Name = "RdAAllParty"
        Me.RdAAllParty.Size = New System.Drawing.Size(38, 19)
        Me.RdAAllParty.TabIndex = 372
        Me.RdAAllParty.TabStop = True
        Me.RdAAllParty.Text = "All"
        Me.RdAAllParty.UseVisualStyleBackColor = False
        'TxtAParty
        Me.TxtAParty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAParty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAParty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAParty.AllowHelp = False
        Me.TxtAParty.AllowsNegative = False
        Me.TxtAParty.AllowsSpaces = True
        Me.TxtAParty.AllowType = False
        Me.TxtAParty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.BothCase
        Me.TxtAParty.BackColor = System.Drawing.Color.White
        Me.TxtAParty.BlankRowAdd = False
        Me.TxtAParty.CharCase = True
        Me.TxtAParty.ChkAll = Nothing
        Me.TxtAParty.conStr = Nothing
        Me.TxtAParty.DbCondition = ""
        Me.TxtAParty.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "GSTNO", "CLBAL", "TYPE", "SRNO"}
        Me.TxtAParty.DbFieldWidth = New Integer() {250, 80, 120, 100, 1, 1}
        Me.TxtAParty.DbGridHeadText = New String() {"Party A/c", "A/c Type", "GST No.", "Balance", "Type", "Srno"}
        Me.TxtAParty.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAParty.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtAParty.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MSAccess
        Me.TxtAParty.DbTableName = "BALANCE"
        Me.TxtAParty.DecimalsPlaces = CType(0, Short)
        Me.TxtAParty.Enabled = False
        Me.TxtAParty.EnableHelpButton = False
        Me.TxtAParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAParty.ForeColor = System.Drawing.Color.Black
        Me.TxtAParty.GrdHlp = Nothing
        Me.TxtAParty.GridAllowSorted = True
        Me.TxtAParty.HasParentCntrl = True
        Me.TxtAParty.HelpFieldName = ""
        Me.TxtAParty.HelpImage = Nothing
        Me.TxtAParty.HelpKeyField = ""
        Me.TxtAParty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAParty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAParty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAParty.Location = New System.Drawing.Point(158, 457)
        Me.TxtAParty.MaxValue = 999999999999999.0R
        Me.TxtAParty.MinValue = 0.0R
        Me.TxtAParty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myLetter
        Me.TxtAParty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtAParty.Name = "TxtAParty"
        Me.TxtAParty.OpenHelpUp = True
        Me.TxtAParty.PinCode = False
        Me.TxtAParty.ReadOnly = True
        Me.TxtAParty.Size = New System.Drawing.Size(506, 21)
        Me.TxtAParty.TabIndex = 371
        Me.TxtAParty.TableName = ""
        Me.TxtAParty.TabStop = False
        Me.TxtAParty.TxtSearch = Nothing
        'LblTRec
        Me.LblTRec.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTRec.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTRec.Location = New System.Drawing.Point(114, 426)
        Me.LblTRec.Name = "LblTRec"
        Me.LblTRec.Size = New System.Drawing.Size(40, 20)
        Me.LblTRec.TabIndex = 360
        Me.LblTRec.Text = "0"
        Me.LblTRec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'BtnChallan
        Me.BtnChallan.AutoSize = True
        Me.BtnChallan.BackColor = System.Drawing.Color.White
        Me.BtnChallan.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnChallan.Image = CType(resources.GetObject("BtnChallan.Image"), System.Drawing.Image)
        Me.BtnChallan.Location = New System.Drawing.Point(254, 404)
        Me.BtnChallan.Name = "BtnChallan"
        Me.BtnChallan.Size = New System.Drawing.Size(92, 40)
        Me.BtnChallan.TabIndex = 359
        Me.BtnChallan.Text = "Job Work" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Challan"
        Me.BtnChallan.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnChallan.UseVisualStyleBackColor = False
        'TxtSearch
        Me.TxtSearch.Location = New System.Drawing.Point(4, 425)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(67, 20)
        Me.TxtSearch.TabIndex = 2
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(672, 460)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 15)
        Me.Label14.TabIndex = 272
        Me.Label14.Text = "Month"
        'CboMonth
        Me.CboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMonth.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CboMonth.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMonth.FormattingEnabled = True
        Me.CboMonth.Items.AddRange(New Object() {"All", "April", "May", "June", "July", "August", "September", "October", "November", "December", "January", "February", "March"})
        Me.CboMonth.Location = New System.Drawing.Point(715, 456)
        Me.CboMonth.Name = "CboMonth"
        Me.CboMonth.Size = New System.Drawing.Size(81, 23)
        Me.CboMonth.TabIndex = 271
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 406)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Search"
        'BtnNew
        Me.BtnNew.BackColor = System.Drawing.Color.White
        Me.BtnNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        Me.BtnNew.Location = New System.Drawing.Point(352, 404)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(67, 40)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        Me.BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnNew.UseVisualStyleBackColor = False
        'BtnMod
        Me.BtnMod.BackColor = System.Drawing.Color.White
        Me.BtnMod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMod.Image = CType(resources.GetObject("BtnMod.Image"), System.Drawing.Image)
        Me.BtnMod.Location = New System.Drawing.Point(421, 404)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(75, 40)
        Me.BtnMod.TabIndex = 4
        Me.BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        Me.BtnMod.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnMod.UseVisualStyleBackColor = False
        'BtnRem
        Me.BtnRem.BackColor = System.Drawing.Color.White
        Me.BtnRem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRem.Image = CType(resources.GetObject("BtnRem.Image"), System.Drawing.Image)
        Me.BtnRem.Location = New System.Drawing.Point(498, 404)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(81, 40)
        Me.BtnRem.TabIndex = 5
        Me.BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.BtnRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnRem.UseVisualStyleBackColor = False
        'BtnExit
        Me.BtnExit.BackColor = System.Drawing.Color.White
        Me.BtnExit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.Image = CType(resources.GetObject("BtnExit.Image"), System.Drawing.Image)
        Me.BtnExit.Location = New System.Drawing.Point(722, 404)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(75, 40)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E&xit"
        Me.BtnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnExit.UseVisualStyleBackColor = False
        'DGrdLst
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGrdLst.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgMARK, Me.DgDATE, Me.DDgDATE, Me.DgBILL, Me.DgPARTYNM, Me.DgPGSTNo, Me.DgTQTY, Me.DgAMOUNT, Me.DgREMARK, Me.DgPARTYCT, Me.DgPARTYAREA, Me.DgPARTY, Me.DgSRNO})
        Me.DGrdLst.Location = New System.Drawing.Point(1, 0)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(796, 400)
        Me.DGrdLst.TabIndex = 0
        'DgMARK
        Me.DgMARK.DataPropertyName = "MARK"
        Me.DgMARK.HeaderText = "P"
        Me.DgMARK.Name = "DgMARK"
        Me.DgMARK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgMARK.Width = 30
        'DgDATE
        Me.DgDATE.DataPropertyName = "DATE"
        Me.DgDATE.HeaderText = "Date"
        Me.DgDATE.Name = "DgDATE"
        Me.DgDATE.ReadOnly = True
        Me.DgDATE.Visible = False
        Me.DgDATE.Width = 75
        'DDgDATE
        Me.DDgDATE.DataPropertyName = "DDATE"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.Format = "dd/MM/yyyy"
        Me.DDgDATE.DefaultCellStyle = DataGridViewCellStyle1
        Me.DDgDATE.HeaderText = "Date"
        Me.DDgDATE.Name = "DDgDATE"
        Me.DDgDATE.ReadOnly = True
        Me.DDgDATE.Width = 75
        'DgBILL
        Me.DgBILL.DataPropertyName = "DOCNO"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgBILL.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgBILL.HeaderText = "Challan No."
        Me.DgBILL.Name = "DgBILL"
        Me.DgBILL.ReadOnly = True
        'DgPARTYNM
        Me.DgPARTYNM.DataPropertyName = "PARTYNM"
        Me.DgPARTYNM.HeaderText = "Party"
        Me.DgPARTYNM.Name = "DgPARTYNM"
        Me.DgPARTYNM.ReadOnly = True
        Me.DgPARTYNM.Width = 150
        'DgPGSTNo
        Me.DgPGSTNo.DataPropertyName = "PGSTNo"
        Me.DgPGSTNo.HeaderText = "GSTIN"
        Me.DgPGSTNo.Name = "DgPGSTNo"
        Me.DgPGSTNo.ReadOnly = True
        'DgTQTY
        Me.DgTQTY.DataPropertyName = "TQTY"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgTQTY.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgTQTY.HeaderText = "Quantity"
        Me.DgTQTY.Name = "DgTQTY"
        Me.DgTQTY.ReadOnly = True
        'DgAMOUNT
        Me.DgAMOUNT.DataPropertyName = "AMOUNT"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgAMOUNT.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgAMOUNT.HeaderText = "Amount"
        Me.DgAMOUNT.Name = "DgAMOUNT"
        Me.DgAMOUNT.ReadOnly = True
        Me.DgAMOUNT.Width = 80
        'DgREMARK
        Me.DgREMARK.DataPropertyName = "REMARK"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgREMARK.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgREMARK.HeaderText = "Remark"
        Me.DgREMARK.Name = "DgREMARK"
        Me.DgREMARK.ReadOnly = True
        'DgPARTYCT
        Me.DgPARTYCT.DataPropertyName = "PARTYCT"
        Me.DgPARTYCT.HeaderText = "City"
        Me.DgPARTYCT.Name = "DgPARTYCT"
        Me.DgPARTYCT.ReadOnly = True
        'DgPARTYAREA
        Me.DgPARTYAREA.DataPropertyName = "PARTYAREA"
        Me.DgPARTYAREA.HeaderText = "Area"
        Me.DgPARTYAREA.Name = "DgPARTYAREA"
        Me.DgPARTYAREA.ReadOnly = True
        'DgPARTY
        Me.DgPARTY.DataPropertyName = "PARTY"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPARTY.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgPARTY.HeaderText = "Party ID"
        Me.DgPARTY.Name = "DgPARTY"
        Me.DgPARTY.ReadOnly = True
        Me.DgPARTY.Width = 5
        'DgSRNO
        Me.DgSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSRNO.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgSRNO.HeaderText = "SrNo."
        Me.DgSRNO.Name = "DgSRNO"
        Me.DgSRNO.ReadOnly = True
        Me.DgSRNO.Width = 5
        'Label9
        Me.Label9.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(0, 449)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(800, 35)
        Me.Label9.TabIndex = 375
        'PnlEntry
        Me.PnlEntry.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlEntry.Controls.Add(Me.PnlGoodsEnt)
        Me.PnlEntry.Controls.Add(Me.Btnsave)
        Me.PnlEntry.Controls.Add(Me.TxtREMARK1)
        Me.PnlEntry.Controls.Add(Me.LblREMARK)
        Me.PnlEntry.Controls.Add(Me.PnlGoodGrid)
        Me.PnlEntry.Controls.Add(Me.PnlOWDet)
        Me.PnlEntry.Controls.Add(Me.PnlIWDet)
        Me.PnlEntry.Location = New System.Drawing.Point(0, 33)
        Me.PnlEntry.Name = "PnlEntry"
        Me.PnlEntry.Size = New System.Drawing.Size(800, 484)
        Me.PnlEntry.TabIndex = 13
        Me.PnlEntry.Visible = False
        'PnlGoodsEnt
        Me.PnlGoodsEnt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PnlGoodsEnt.Controls.Add(Me.BtnGoodsHelp)
        Me.PnlGoodsEnt.Controls.Add(Me.txtGRem)
        Me.PnlGoodsEnt.Controls.Add(Me.Label49)
        Me.PnlGoodsEnt.Controls.Add(Me.btnEditGoods)
        Me.PnlGoodsEnt.Controls.Add(Me.CboGdType)
        Me.PnlGoodsEnt.Controls.Add(Me.Label25)
        Me.PnlGoodsEnt.Controls.Add(Me.LblGSTRate)
        Me.PnlGoodsEnt.Controls.Add(Me.LblGSTRate1)
        Me.PnlGoodsEnt.Controls.Add(Me.LblCh3)
        Me.PnlGoodsEnt.Controls.Add(Me.LblCh2)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtCh3)
        Me.PnlGoodsEnt.Controls.Add(Me.btnAddGoods)
        Me.PnlGoodsEnt.Controls.Add(Me.LblUnit)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtRATE)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtQTY)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtGTOTAL)
        Me.PnlGoodsEnt.Controls.Add(Me.Label3)
        Me.PnlGoodsEnt.Controls.Add(Me.Label19)
        Me.PnlGoodsEnt.Controls.Add(Me.RdRate)
        Me.PnlGoodsEnt.Controls.Add(Me.LblQTY)
        Me.PnlGoodsEnt.Controls.Add(Me.RdValue)
        Me.PnlGoodsEnt.Controls.Add(Me.BtnGSave)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtMedBatch)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtCh2)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtGoodsNm)
        Me.PnlGoodsEnt.Enabled = False
        Me.PnlGoodsEnt.Location = New System.Drawing.Point(0, 120)
        Me.PnlGoodsEnt.Name = "PnlGoodsEnt"
        Me.PnlGoodsEnt.Size = New System.Drawing.Size(800, 90)
        Me.PnlGoodsEnt.TabIndex = 11
        Me.PnlGoodsEnt.TabStop = True
        'BtnGoodsHelp
        Me.BtnGoodsHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnGoodsHelp.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGoodsHelp.FlatAppearance.BorderSize = 2
        Me.BtnGoodsHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGoodsHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGoodsHelp.ImageKey = "(none)"
        Me.BtnGoodsHelp.Location = New System.Drawing.Point(368, 31)
        Me.BtnGoodsHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGoodsHelp.Name = "BtnGoodsHelp"
        Me.BtnGoodsHelp.Size = New System.Drawing.Size(36, 21)
        Me.BtnGoodsHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.custom
        Me.BtnGoodsHelp.TabIndex = 592
        Me.BtnGoodsHelp.TabStop = False
        Me.BtnGoodsHelp.Text = "Help"
        Me.BtnGoodsHelp.UseVisualStyleBackColor = False
        'txtGRem
        Me.txtGRem.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGRem.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGRem.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGRem.AllowHelp = False
        Me.txtGRem.AllowsNegative = False
        Me.txtGRem.AllowsSpaces = True
        Me.txtGRem.AllowType = False
        Me.txtGRem.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.BothCase
        Me.txtGRem.BackColor = System.Drawing.Color.White
        Me.txtGRem.CharCase = True
        Me.txtGRem.conStr = Nothing
        Me.txtGRem.DecimalsPlaces = CType(0, Short)
        Me.txtGRem.EnableHelpButton = False
        Me.txtGRem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGRem.ForeColor = System.Drawing.Color.Black
        Me.txtGRem.HasParentCntrl = True
        Me.txtGRem.HelpFieldName = ""
        Me.txtGRem.HelpImage = Nothing
        Me.txtGRem.HelpKeyField = ""
        Me.txtGRem.InActiveBackColor = System.Drawing.Color.White
        Me.txtGRem.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGRem.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGRem.Location = New System.Drawing.Point(466, 57)
        Me.txtGRem.MaxLength = 250
        Me.txtGRem.MaxValue = 999999999999999.0R
        Me.txtGRem.MinValue = 0.0R
        Me.txtGRem.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myLetter
        Me.txtGRem.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.txtGRem.Name = "txtGRem"
        Me.txtGRem.OpenHelpUp = False
        Me.txtGRem.PinCode = False
        Me.txtGRem.Size = New System.Drawing.Size(241, 21)
        Me.txtGRem.TabIndex = 9
        Me.txtGRem.TableName = ""
        'Label49
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(389, 59)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(70, 30)
        Me.Label49.TabIndex = 532
        Me.Label49.Text = "Description" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(if any)"
        'btnEditGoods
        Me.btnEditGoods.BackColor = System.Drawing.Color.Gainsboro
        Me.btnEditGoods.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnEditGoods.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnEditGoods.FlatAppearance.BorderSize = 0
        Me.btnEditGoods.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEditGoods.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditGoods.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEditGoods.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditGoods.ImageKey = "(none)"
        Me.btnEditGoods.Location = New System.Drawing.Point(120, 4)
        Me.btnEditGoods.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEditGoods.Name = "btnEditGoods"
        Me.btnEditGoods.Size = New System.Drawing.Size(14, 24)
        Me.btnEditGoods.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.custom
        Me.btnEditGoods.TabIndex = 530
        Me.btnEditGoods.Text = "~"
        Me.btnEditGoods.UseVisualStyleBackColor = False
        'CboGdType
        Me.CboGdType.BackColor = System.Drawing.Color.White
        Me.CboGdType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboGdType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboGdType.FormattingEnabled = True
        Me.CboGdType.Items.AddRange(New Object() {"Inputs", "Capital Goods"})
        Me.CboGdType.Location = New System.Drawing.Point(303, 4)
        Me.CboGdType.Name = "CboGdType"
        Me.CboGdType.Size = New System.Drawing.Size(99, 23)
        Me.CboGdType.TabIndex = 1
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(271, 9)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(32, 15)
        Me.Label25.TabIndex = 529
        Me.Label25.Text = "Type"
        'LblGSTRate
        Me.LblGSTRate.BackColor = System.Drawing.Color.LightYellow
        Me.LblGSTRate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblGSTRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTRate.Location = New System.Drawing.Point(208, 5)
        Me.LblGSTRate.Name = "LblGSTRate"
        Me.LblGSTRate.Size = New System.Drawing.Size(60, 21)
        Me.LblGSTRate.TabIndex = 476
        Me.LblGSTRate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblGSTRate1
        Me.LblGSTRate1.AutoSize = True
        Me.LblGSTRate1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTRate1.ForeColor = System.Drawing.Color.Black
        Me.LblGSTRate1.Location = New System.Drawing.Point(161, 8)
        Me.LblGSTRate1.Name = "LblGSTRate1"
        Me.LblGSTRate1.Size = New System.Drawing.Size(43, 15)
        Me.LblGSTRate1.TabIndex = 475
        Me.LblGSTRate1.Text = "GST@"
        'LblCh3
        Me.LblCh3.AutoSize = True
        Me.LblCh3.BackColor = System.Drawing.Color.Transparent
        Me.LblCh3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh3.Location = New System.Drawing.Point(207, 60)
        Me.LblCh3.Name = "LblCh3"
        Me.LblCh3.Size = New System.Drawing.Size(49, 15)
        Me.LblCh3.TabIndex = 474
        Me.LblCh3.Text = "Label-2"
        Me.LblCh3.Visible = False
        'LblCh2
        Me.LblCh2.AutoSize = True
        Me.LblCh2.BackColor = System.Drawing.Color.Transparent
        Me.LblCh2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh2.Location = New System.Drawing.Point(16, 60)
        Me.LblCh2.Name = "LblCh2"
        Me.LblCh2.Size = New System.Drawing.Size(49, 15)
        Me.LblCh2.TabIndex = 473
        Me.LblCh2.Text = "Label-1"
        Me.LblCh2.Visible = False
        'TxtCh3
        Me.TxtCh3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCh3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh3.AllowHelp = False
        Me.TxtCh3.AllowsNegative = False
        Me.TxtCh3.AllowsSpaces = True
        Me.TxtCh3.AllowType = False
        Me.TxtCh3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.BothCase
        Me.TxtCh3.CharCase = True
        Me.TxtCh3.conStr = Nothing
        Me.TxtCh3.DecimalsPlaces = CType(0, Short)
        Me.TxtCh3.EnableHelpButton = False
        Me.TxtCh3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh3.ForeColor = System.Drawing.Color.Black
        Me.TxtCh3.HasParentCntrl = True
        Me.TxtCh3.HelpFieldName = ""
        Me.TxtCh3.HelpImage = Nothing
        Me.TxtCh3.HelpKeyField = ""
        Me.TxtCh3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCh3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh3.Location = New System.Drawing.Point(262, 57)
        Me.TxtCh3.MaxValue = 999999999999999.0R
        Me.TxtCh3.MinValue = 0.0R
        Me.TxtCh3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myLetter
        Me.TxtCh3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtCh3.Name = "TxtCh3"
        Me.TxtCh3.OpenHelpUp = False
        Me.TxtCh3.PinCode = False
        Me.TxtCh3.Size = New System.Drawing.Size(109, 21)
        Me.TxtCh3.TabIndex = 8
        Me.TxtCh3.TableName = ""
        Me.TxtCh3.Visible = False
        'btnAddGoods
        Me.btnAddGoods.BackColor = System.Drawing.Color.Gainsboro
        Me.btnAddGoods.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnAddGoods.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnAddGoods.FlatAppearance.BorderSize = 0
        Me.btnAddGoods.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddGoods.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddGoods.ForeColor = System.Drawing.Color.Green
        Me.btnAddGoods.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddGoods.ImageKey = "(none)"
        Me.btnAddGoods.Location = New System.Drawing.Point(134, 4)
        Me.btnAddGoods.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAddGoods.Name = "btnAddGoods"
        Me.btnAddGoods.Size = New System.Drawing.Size(24, 22)
        Me.btnAddGoods.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.custom
        Me.btnAddGoods.TabIndex = 470
        Me.btnAddGoods.TabStop = False
        Me.btnAddGoods.Text = "+"
        Me.btnAddGoods.UseVisualStyleBackColor = False
        'LblUnit
        Me.LblUnit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblUnit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblUnit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUnit.Location = New System.Drawing.Point(409, 31)
        Me.LblUnit.Name = "LblUnit"
        Me.LblUnit.Size = New System.Drawing.Size(53, 21)
        Me.LblUnit.TabIndex = 360
        Me.LblUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TxtRATE
        Me.TxtRATE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRATE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
End Namespace
