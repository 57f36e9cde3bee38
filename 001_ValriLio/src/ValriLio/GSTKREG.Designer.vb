Namespace ValriLio
Partial Class GSTKREG
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle70 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlGoods = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnGoodsHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlOrder = New System.Windows.Forms.Panel()
        Me.ChkPagebreak = New System.Windows.Forms.CheckBox()
        Me.CboOrdRepType = New System.Windows.Forms.ComboBox()
        Me.RdSaleOrderReg = New System.Windows.Forms.RadioButton()
        Me.RdPurcOrderReg = New System.Windows.Forms.RadioButton()
        Me.RdProdPlan = New System.Windows.Forms.RadioButton()
        Me.TxtGoodsNm = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RdPSSel = New System.Windows.Forms.RadioButton()
        Me.TxtPartyNm = New System.Windows.Forms.TextBox()
        Me.BtnPartyHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.RdPSAll = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PnlGdSr = New System.Windows.Forms.Panel()
        Me.RdAll = New System.Windows.Forms.RadioButton()
        Me.RdSr = New System.Windows.Forms.RadioButton()
        Me.RdGd = New System.Windows.Forms.RadioButton()
        Me.PnlGroup = New System.Windows.Forms.Panel()
        Me.RdAllGrp = New System.Windows.Forms.RadioButton()
        Me.RdSelGrp = New System.Windows.Forms.RadioButton()
        Me.TxtGroup = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.ChkGroup = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblTODate = New System.Windows.Forms.Label()
        Me.RdPeriod = New System.Windows.Forms.RadioButton()
        Me.RdAnnaul = New System.Windows.Forms.RadioButton()
        Me.CboQrt = New System.Windows.Forms.ComboBox()
        Me.CboMonth = New System.Windows.Forms.ComboBox()
        Me.RdQtr = New System.Windows.Forms.RadioButton()
        Me.RdMonthly = New System.Windows.Forms.RadioButton()
        Me.DtFrom = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.DtTo = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.PnlInout = New System.Windows.Forms.Panel()
        Me.chkOP = New System.Windows.Forms.CheckBox()
        Me.ChkOthOUT = New System.Windows.Forms.CheckBox()
        Me.ChkOthIN = New System.Windows.Forms.CheckBox()
        Me.ChkCNote = New System.Windows.Forms.CheckBox()
        Me.ChkDNote = New System.Windows.Forms.CheckBox()
        Me.ChkCons = New System.Windows.Forms.CheckBox()
        Me.ChkProd = New System.Windows.Forms.CheckBox()
        Me.ChkJOut = New System.Windows.Forms.CheckBox()
        Me.ChkJIn = New System.Windows.Forms.CheckBox()
        Me.ChkDChal = New System.Windows.Forms.CheckBox()
        Me.ChkSal = New System.Windows.Forms.CheckBox()
        Me.ChkPurc = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PnlPurcPrice = New System.Windows.Forms.Panel()
        Me.RdMaster = New System.Windows.Forms.RadioButton()
        Me.RdLatest = New System.Windows.Forms.RadioButton()
        Me.RdHighest = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RdLowest = New System.Windows.Forms.RadioButton()
        Me.RdAverage = New System.Windows.Forms.RadioButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LblPARTY = New System.Windows.Forms.Label()
        Me.BtnProceed = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rdOutReg = New System.Windows.Forms.RadioButton()
        Me.rdInReg = New System.Windows.Forms.RadioButton()
        Me.RdClStock = New System.Windows.Forms.RadioButton()
        Me.RdGoodStockDet = New System.Windows.Forms.RadioButton()
        Me.RdStkSummBrk = New System.Windows.Forms.RadioButton()
        Me.RdStkSumm = New System.Windows.Forms.RadioButton()
        Me.RdGIOReg = New System.Windows.Forms.RadioButton()
        Me.PnlParty = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.btnAll = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnfilter = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ChkSelAll = New System.Windows.Forms.CheckBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.CmbPCate = New System.Windows.Forms.ComboBox()
        Me.BtnPartyBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtMSearch = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.DgParty = New System.Windows.Forms.DataGridView()
        Me.DgPTick = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgPName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPTypeStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPGSTNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPCLBAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.DgGoodsH = New System.Windows.Forms.DataGridView()
        Me.DgGDMark = New System.Windows.Forms.DataGridViewCheckBoxColumn()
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
        Me.TxtGsearch = New System.Windows.Forms.TextBox()
        Me.BtnGfilter = New System.Windows.Forms.Button()
        Me.BtnGAll = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ChkGAll = New System.Windows.Forms.CheckBox()
        Me.BtnGoodsBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlGoodsH = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.ChkOrdQtyDet = New System.Windows.Forms.CheckBox()
        Me.PnlGoods.SuspendLayout()
        Me.PnlOrder.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PnlGdSr.SuspendLayout()
        Me.PnlGroup.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PnlInout.SuspendLayout()
        Me.PnlPurcPrice.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlParty.SuspendLayout()
        CType(Me.DgParty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgGoodsH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGoodsH.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.PaleTurquoise
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.Navy
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(800, 30)
        Me.LblTitle.TabIndex = 96
        Me.LblTitle.Text = "GST - GOODS STOCK REPORT"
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
        Me.btn_exit.Location = New System.Drawing.Point(768, 3)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Round
        Me.btn_exit.TabIndex = 100
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'PnlGoods
        '
        Me.PnlGoods.BackColor = System.Drawing.Color.Beige
        Me.PnlGoods.Controls.Add(Me.BtnGoodsHelp)
        Me.PnlGoods.Controls.Add(Me.PnlOrder)
        Me.PnlGoods.Controls.Add(Me.TxtGoodsNm)
        Me.PnlGoods.Controls.Add(Me.Panel4)
        Me.PnlGoods.Controls.Add(Me.Label4)
        Me.PnlGoods.Controls.Add(Me.Label3)
        Me.PnlGoods.Controls.Add(Me.PnlGdSr)
        Me.PnlGoods.Controls.Add(Me.PnlGroup)
        Me.PnlGoods.Controls.Add(Me.TxtGroup)
        Me.PnlGoods.Controls.Add(Me.ChkGroup)
        Me.PnlGoods.Controls.Add(Me.Panel3)
        Me.PnlGoods.Controls.Add(Me.Label291)
        Me.PnlGoods.Controls.Add(Me.PnlInout)
        Me.PnlGoods.Controls.Add(Me.Label2)
        Me.PnlGoods.Controls.Add(Me.PnlPurcPrice)
        Me.PnlGoods.Controls.Add(Me.Label19)
        Me.PnlGoods.Controls.Add(Me.LblPARTY)
        Me.PnlGoods.Controls.Add(Me.BtnProceed)
        Me.PnlGoods.Controls.Add(Me.Panel1)
        Me.PnlGoods.DbFieldNames = Nothing
        Me.PnlGoods.DbPassword = ""
        Me.PnlGoods.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\MASTERS.MDB"
        Me.PnlGoods.DbSourceType = mySWTOOL.melraRel.DbSrcTy.OleDb
        Me.PnlGoods.DbTableName = ""
        Me.PnlGoods.DesignChngOn = False
        Me.PnlGoods.Location = New System.Drawing.Point(3, 34)
        Me.PnlGoods.Name = "PnlGoods"
        Me.PnlGoods.SetDbFldToQry = False
        Me.PnlGoods.Size = New System.Drawing.Size(797, 483)
        Me.PnlGoods.TabIndex = 101
        '
        'BtnGoodsHelp
        '
        Me.BtnGoodsHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnGoodsHelp.Enabled = False
        Me.BtnGoodsHelp.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGoodsHelp.FlatAppearance.BorderSize = 2
        Me.BtnGoodsHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGoodsHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGoodsHelp.ImageKey = "(none)"
        Me.BtnGoodsHelp.Location = New System.Drawing.Point(581, 128)
        Me.BtnGoodsHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGoodsHelp.Name = "BtnGoodsHelp"
        Me.BtnGoodsHelp.Size = New System.Drawing.Size(36, 21)
        Me.BtnGoodsHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Round
        Me.BtnGoodsHelp.TabIndex = 588
        Me.BtnGoodsHelp.TabStop = False
        Me.BtnGoodsHelp.Text = "Help"
        Me.BtnGoodsHelp.UseVisualStyleBackColor = False
        '
        'PnlOrder
        '
        Me.PnlOrder.BackColor = System.Drawing.Color.White
        Me.PnlOrder.Controls.Add(Me.ChkOrdQtyDet)
        Me.PnlOrder.Controls.Add(Me.ChkPagebreak)
        Me.PnlOrder.Controls.Add(Me.CboOrdRepType)
        Me.PnlOrder.Controls.Add(Me.RdSaleOrderReg)
        Me.PnlOrder.Controls.Add(Me.RdPurcOrderReg)
        Me.PnlOrder.Controls.Add(Me.RdProdPlan)
        Me.PnlOrder.Location = New System.Drawing.Point(122, 152)
        Me.PnlOrder.Name = "PnlOrder"
        Me.PnlOrder.Size = New System.Drawing.Size(218, 212)
        Me.PnlOrder.TabIndex = 534
        Me.PnlOrder.Visible = False
        '
        'ChkPagebreak
        '
        Me.ChkPagebreak.AutoSize = True
        Me.ChkPagebreak.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPagebreak.Location = New System.Drawing.Point(21, 137)
        Me.ChkPagebreak.Name = "ChkPagebreak"
        Me.ChkPagebreak.Size = New System.Drawing.Size(86, 19)
        Me.ChkPagebreak.TabIndex = 528
        Me.ChkPagebreak.Text = "Pagebreak"
        Me.ChkPagebreak.UseVisualStyleBackColor = True
        Me.ChkPagebreak.Visible = False
        '
        'CboOrdRepType
        '
        Me.CboOrdRepType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboOrdRepType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboOrdRepType.FormattingEnabled = True
        Me.CboOrdRepType.Items.AddRange(New Object() {"Regular", "Goods wise", "Party wise"})
        Me.CboOrdRepType.Location = New System.Drawing.Point(20, 100)
        Me.CboOrdRepType.Name = "CboOrdRepType"
        Me.CboOrdRepType.Size = New System.Drawing.Size(130, 23)
        Me.CboOrdRepType.TabIndex = 302
        '
        'RdSaleOrderReg
        '
        Me.RdSaleOrderReg.AutoSize = True
        Me.RdSaleOrderReg.Location = New System.Drawing.Point(22, 39)
        Me.RdSaleOrderReg.Name = "RdSaleOrderReg"
        Me.RdSaleOrderReg.Size = New System.Drawing.Size(162, 17)
        Me.RdSaleOrderReg.TabIndex = 13
        Me.RdSaleOrderReg.Text = "Pending Sales order Register"
        Me.RdSaleOrderReg.UseVisualStyleBackColor = True
        '
        'RdPurcOrderReg
        '
        Me.RdPurcOrderReg.AutoSize = True
        Me.RdPurcOrderReg.Checked = True
        Me.RdPurcOrderReg.Location = New System.Drawing.Point(22, 10)
        Me.RdPurcOrderReg.Name = "RdPurcOrderReg"
        Me.RdPurcOrderReg.Size = New System.Drawing.Size(181, 17)
        Me.RdPurcOrderReg.TabIndex = 12
        Me.RdPurcOrderReg.TabStop = True
        Me.RdPurcOrderReg.Text = "Pending Purchase order Register"
        Me.RdPurcOrderReg.UseVisualStyleBackColor = True
        '
        'RdProdPlan
        '
        Me.RdProdPlan.AutoSize = True
        Me.RdProdPlan.Location = New System.Drawing.Point(22, 68)
        Me.RdProdPlan.Name = "RdProdPlan"
        Me.RdProdPlan.Size = New System.Drawing.Size(141, 17)
        Me.RdProdPlan.TabIndex = 3
        Me.RdProdPlan.Text = "Production plan Register"
        Me.RdProdPlan.UseVisualStyleBackColor = True
        '
        'TxtGoodsNm
        '
        Me.TxtGoodsNm.BackColor = System.Drawing.Color.White
        Me.TxtGoodsNm.Enabled = False
        Me.TxtGoodsNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGoodsNm.Location = New System.Drawing.Point(122, 128)
        Me.TxtGoodsNm.Name = "TxtGoodsNm"
        Me.TxtGoodsNm.ReadOnly = True
        Me.TxtGoodsNm.Size = New System.Drawing.Size(457, 21)
        Me.TxtGoodsNm.TabIndex = 587
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.RdPSSel)
        Me.Panel4.Controls.Add(Me.TxtPartyNm)
        Me.Panel4.Controls.Add(Me.BtnPartyHelp)
        Me.Panel4.Controls.Add(Me.RdPSAll)
        Me.Panel4.Location = New System.Drawing.Point(122, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(639, 55)
        Me.Panel4.TabIndex = 1
        '
        'RdPSSel
        '
        Me.RdPSSel.AutoSize = True
        Me.RdPSSel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdPSSel.Location = New System.Drawing.Point(14, 30)
        Me.RdPSSel.Name = "RdPSSel"
        Me.RdPSSel.Size = New System.Drawing.Size(73, 19)
        Me.RdPSSel.TabIndex = 3
        Me.RdPSSel.Text = "Selected"
        Me.RdPSSel.UseVisualStyleBackColor = True
        '
        'TxtPartyNm
        '
        Me.TxtPartyNm.BackColor = System.Drawing.Color.White
        Me.TxtPartyNm.Enabled = False
        Me.TxtPartyNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPartyNm.Location = New System.Drawing.Point(93, 29)
        Me.TxtPartyNm.Name = "TxtPartyNm"
        Me.TxtPartyNm.ReadOnly = True
        Me.TxtPartyNm.Size = New System.Drawing.Size(498, 21)
        Me.TxtPartyNm.TabIndex = 4
        '
        'BtnPartyHelp
        '
        Me.BtnPartyHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnPartyHelp.Enabled = False
        Me.BtnPartyHelp.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPartyHelp.FlatAppearance.BorderSize = 2
        Me.BtnPartyHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPartyHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPartyHelp.ImageKey = "(none)"
        Me.BtnPartyHelp.Location = New System.Drawing.Point(594, 29)
        Me.BtnPartyHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPartyHelp.Name = "BtnPartyHelp"
        Me.BtnPartyHelp.Size = New System.Drawing.Size(36, 21)
        Me.BtnPartyHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Round
        Me.BtnPartyHelp.TabIndex = 521
        Me.BtnPartyHelp.TabStop = False
        Me.BtnPartyHelp.Text = "Help"
        Me.BtnPartyHelp.UseVisualStyleBackColor = False
        '
        'RdPSAll
        '
        Me.RdPSAll.AutoSize = True
        Me.RdPSAll.Checked = True
        Me.RdPSAll.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdPSAll.Location = New System.Drawing.Point(14, 5)
        Me.RdPSAll.Name = "RdPSAll"
        Me.RdPSAll.Size = New System.Drawing.Size(38, 19)
        Me.RdPSAll.TabIndex = 2
        Me.RdPSAll.TabStop = True
        Me.RdPSAll.Text = "All"
        Me.RdPSAll.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(36, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 533
        Me.Label4.Text = "Cateogry"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(36, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 532
        Me.Label3.Text = "Group"
        '
        'PnlGdSr
        '
        Me.PnlGdSr.BackColor = System.Drawing.Color.Beige
        Me.PnlGdSr.Controls.Add(Me.RdAll)
        Me.PnlGdSr.Controls.Add(Me.RdSr)
        Me.PnlGdSr.Controls.Add(Me.RdGd)
        Me.PnlGdSr.Location = New System.Drawing.Point(122, 98)
        Me.PnlGdSr.Name = "PnlGdSr"
        Me.PnlGdSr.Size = New System.Drawing.Size(190, 27)
        Me.PnlGdSr.TabIndex = 531
        '
        'RdAll
        '
        Me.RdAll.AutoSize = True
        Me.RdAll.Checked = True
        Me.RdAll.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAll.Location = New System.Drawing.Point(7, 4)
        Me.RdAll.Name = "RdAll"
        Me.RdAll.Size = New System.Drawing.Size(38, 19)
        Me.RdAll.TabIndex = 3
        Me.RdAll.TabStop = True
        Me.RdAll.Text = "All"
        Me.RdAll.UseVisualStyleBackColor = True
        '
        'RdSr
        '
        Me.RdSr.AutoSize = True
        Me.RdSr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdSr.Location = New System.Drawing.Point(114, 4)
        Me.RdSr.Name = "RdSr"
        Me.RdSr.Size = New System.Drawing.Size(65, 19)
        Me.RdSr.TabIndex = 2
        Me.RdSr.Text = "Service"
        Me.RdSr.UseVisualStyleBackColor = True
        '
        'RdGd
        '
        Me.RdGd.AutoSize = True
        Me.RdGd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdGd.Location = New System.Drawing.Point(48, 4)
        Me.RdGd.Name = "RdGd"
        Me.RdGd.Size = New System.Drawing.Size(62, 19)
        Me.RdGd.TabIndex = 1
        Me.RdGd.Text = "Goods"
        Me.RdGd.UseVisualStyleBackColor = True
        '
        'PnlGroup
        '
        Me.PnlGroup.BackColor = System.Drawing.Color.Beige
        Me.PnlGroup.Controls.Add(Me.RdAllGrp)
        Me.PnlGroup.Controls.Add(Me.RdSelGrp)
        Me.PnlGroup.Location = New System.Drawing.Point(122, 65)
        Me.PnlGroup.Name = "PnlGroup"
        Me.PnlGroup.Size = New System.Drawing.Size(124, 28)
        Me.PnlGroup.TabIndex = 529
        '
        'RdAllGrp
        '
        Me.RdAllGrp.AutoSize = True
        Me.RdAllGrp.Checked = True
        Me.RdAllGrp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAllGrp.Location = New System.Drawing.Point(5, 4)
        Me.RdAllGrp.Name = "RdAllGrp"
        Me.RdAllGrp.Size = New System.Drawing.Size(38, 19)
        Me.RdAllGrp.TabIndex = 3
        Me.RdAllGrp.TabStop = True
        Me.RdAllGrp.Text = "All"
        Me.RdAllGrp.UseVisualStyleBackColor = True
        '
        'RdSelGrp
        '
        Me.RdSelGrp.AutoSize = True
        Me.RdSelGrp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdSelGrp.Location = New System.Drawing.Point(48, 4)
        Me.RdSelGrp.Name = "RdSelGrp"
        Me.RdSelGrp.Size = New System.Drawing.Size(73, 19)
        Me.RdSelGrp.TabIndex = 1
        Me.RdSelGrp.Text = "Selected"
        Me.RdSelGrp.UseVisualStyleBackColor = True
        '
        'TxtGroup
        '
        Me.TxtGroup.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGroup.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGroup.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGroup.AllowHelp = False
        Me.TxtGroup.AllowsNegative = False
        Me.TxtGroup.AllowsSpaces = True
        Me.TxtGroup.AllowType = False
        Me.TxtGroup.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.PreDecided
        Me.TxtGroup.BackColor = System.Drawing.Color.White
        Me.TxtGroup.BlankRowAdd = True
        Me.TxtGroup.CharCase = True
        Me.TxtGroup.ChkAll = Nothing
        Me.TxtGroup.conStr = Nothing
        Me.TxtGroup.DbCondition = ""
        Me.TxtGroup.DbFieldNames = New String() {"GNAME", "GCODE", "GSTRATE", "SRNO"}
        Me.TxtGroup.DbFieldWidth = New Integer() {250, 100, 80, 1}
        Me.TxtGroup.DbGridHeadText = New String() {"Group Name", "Group Code", "GST Rate", "Srno"}
        Me.TxtGroup.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGroup.DbSourceFile = "ACCDATA.mdb"
        Me.TxtGroup.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.TxtGroup.DbTableName = "GGROUP"
        Me.TxtGroup.DecimalsPlaces = CType(0, Short)
        Me.TxtGroup.Enabled = False
        Me.TxtGroup.EnableHelpButton = False
        Me.TxtGroup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGroup.ForeColor = System.Drawing.Color.Black
        Me.TxtGroup.GrdHlp = Nothing
        Me.TxtGroup.GridAllowSorted = True
        Me.TxtGroup.HasParentCntrl = True
        Me.TxtGroup.HelpFieldName = ""
        Me.TxtGroup.HelpImage = Nothing
        Me.TxtGroup.HelpKeyField = ""
        Me.TxtGroup.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGroup.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGroup.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGroup.Location = New System.Drawing.Point(254, 69)
        Me.TxtGroup.MaxValue = 999999999999999.0R
        Me.TxtGroup.MinValue = 0R
        Me.TxtGroup.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.DbHelp
        Me.TxtGroup.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Others
        Me.TxtGroup.Name = "TxtGroup"
        Me.TxtGroup.OpenHelpUp = False
        Me.TxtGroup.PinCode = False
        Me.TxtGroup.ReadOnly = True
        Me.TxtGroup.Size = New System.Drawing.Size(502, 21)
        Me.TxtGroup.TabIndex = 530
        Me.TxtGroup.TableName = ""
        Me.TxtGroup.TxtSearch = Nothing
        '
        'ChkGroup
        '
        Me.ChkGroup.AutoSize = True
        Me.ChkGroup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGroup.Location = New System.Drawing.Point(348, 152)
        Me.ChkGroup.Name = "ChkGroup"
        Me.ChkGroup.Size = New System.Drawing.Size(89, 19)
        Me.ChkGroup.TabIndex = 527
        Me.ChkGroup.Text = "Group wise"
        Me.ChkGroup.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.LblTODate)
        Me.Panel3.Controls.Add(Me.RdPeriod)
        Me.Panel3.Controls.Add(Me.RdAnnaul)
        Me.Panel3.Controls.Add(Me.CboQrt)
        Me.Panel3.Controls.Add(Me.CboMonth)
        Me.Panel3.Controls.Add(Me.RdQtr)
        Me.Panel3.Controls.Add(Me.RdMonthly)
        Me.Panel3.Controls.Add(Me.DtFrom)
        Me.Panel3.Controls.Add(Me.DtTo)
        Me.Panel3.Location = New System.Drawing.Point(122, 367)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(289, 111)
        Me.Panel3.TabIndex = 466
        '
        'LblTODate
        '
        Me.LblTODate.AutoSize = True
        Me.LblTODate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTODate.Location = New System.Drawing.Point(177, 85)
        Me.LblTODate.Name = "LblTODate"
        Me.LblTODate.Size = New System.Drawing.Size(11, 15)
        Me.LblTODate.TabIndex = 301
        Me.LblTODate.Text = "-"
        '
        'RdPeriod
        '
        Me.RdPeriod.AutoSize = True
        Me.RdPeriod.Checked = True
        Me.RdPeriod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdPeriod.Location = New System.Drawing.Point(14, 84)
        Me.RdPeriod.Name = "RdPeriod"
        Me.RdPeriod.Size = New System.Drawing.Size(64, 19)
        Me.RdPeriod.TabIndex = 11
        Me.RdPeriod.TabStop = True
        Me.RdPeriod.Text = "Default"
        Me.RdPeriod.UseVisualStyleBackColor = True
        '
        'RdAnnaul
        '
        Me.RdAnnaul.AutoSize = True
        Me.RdAnnaul.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAnnaul.Location = New System.Drawing.Point(15, 59)
        Me.RdAnnaul.Name = "RdAnnaul"
        Me.RdAnnaul.Size = New System.Drawing.Size(63, 19)
        Me.RdAnnaul.TabIndex = 10
        Me.RdAnnaul.Text = "Annual"
        Me.RdAnnaul.UseVisualStyleBackColor = True
        '
        'CboQrt
        '
        Me.CboQrt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboQrt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboQrt.FormattingEnabled = True
        Me.CboQrt.Items.AddRange(New Object() {"First", "Second", "Third", "Fourth"})
        Me.CboQrt.Location = New System.Drawing.Point(105, 33)
        Me.CboQrt.Name = "CboQrt"
        Me.CboQrt.Size = New System.Drawing.Size(112, 23)
        Me.CboQrt.TabIndex = 9
        Me.CboQrt.Visible = False
        '
        'CboMonth
        '
        Me.CboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMonth.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMonth.FormattingEnabled = True
        Me.CboMonth.Items.AddRange(New Object() {"April", "May", "June", "July", "August", "September", "October", "November", "December", "January", "February", "March"})
        Me.CboMonth.Location = New System.Drawing.Point(105, 8)
        Me.CboMonth.Name = "CboMonth"
        Me.CboMonth.Size = New System.Drawing.Size(112, 23)
        Me.CboMonth.TabIndex = 7
        Me.CboMonth.Visible = False
        '
        'RdQtr
        '
        Me.RdQtr.AutoSize = True
        Me.RdQtr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdQtr.Location = New System.Drawing.Point(15, 34)
        Me.RdQtr.Name = "RdQtr"
        Me.RdQtr.Size = New System.Drawing.Size(74, 19)
        Me.RdQtr.TabIndex = 8
        Me.RdQtr.Text = "Quarterly"
        Me.RdQtr.UseVisualStyleBackColor = True
        '
        'RdMonthly
        '
        Me.RdMonthly.AutoSize = True
        Me.RdMonthly.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdMonthly.Location = New System.Drawing.Point(15, 9)
        Me.RdMonthly.Name = "RdMonthly"
        Me.RdMonthly.Size = New System.Drawing.Size(66, 19)
        Me.RdMonthly.TabIndex = 6
        Me.RdMonthly.Text = "Monthly"
        Me.RdMonthly.UseVisualStyleBackColor = True
        '
        'DtFrom
        '
        Me.DtFrom.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtFrom.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtFrom.ActiveForeColor = System.Drawing.Color.Red
        Me.DtFrom.AllowBlank = True
        Me.DtFrom.CalOnUp = False
        Me.DtFrom.calVisible = True
        Me.DtFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtFrom.ForeColor = System.Drawing.Color.Black
        Me.DtFrom.InActiveBackColor = System.Drawing.Color.White
        Me.DtFrom.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtFrom.InActiveForeColor = System.Drawing.Color.Black
        Me.DtFrom.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtFrom.Location = New System.Drawing.Point(105, 82)
        Me.DtFrom.Mask = "00/00/0000"
        Me.DtFrom.MaxDate = New Date(0L)
        Me.DtFrom.MinDate = New Date(0L)
        Me.DtFrom.Name = "DtFrom"
        Me.DtFrom.ShowCalButton = True
        Me.DtFrom.Size = New System.Drawing.Size(65, 21)
        Me.DtFrom.TabIndex = 6
        Me.DtFrom.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtFrom.ToolTipText = "Invalid Date !!"
        Me.DtFrom.ValidatingType = GetType(Date)
        '
        'DtTo
        '
        Me.DtTo.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtTo.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtTo.ActiveForeColor = System.Drawing.Color.Red
        Me.DtTo.AllowBlank = True
        Me.DtTo.CalOnUp = False
        Me.DtTo.calVisible = True
        Me.DtTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtTo.ForeColor = System.Drawing.Color.Black
        Me.DtTo.InActiveBackColor = System.Drawing.Color.White
        Me.DtTo.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtTo.InActiveForeColor = System.Drawing.Color.Black
        Me.DtTo.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtTo.Location = New System.Drawing.Point(194, 82)
        Me.DtTo.Mask = "00/00/0000"
        Me.DtTo.MaxDate = New Date(0L)
        Me.DtTo.MinDate = New Date(0L)
        Me.DtTo.Name = "DtTo"
        Me.DtTo.ShowCalButton = True
        Me.DtTo.Size = New System.Drawing.Size(65, 21)
        Me.DtTo.TabIndex = 7
        Me.DtTo.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtTo.ToolTipText = "Invalid Date !!"
        Me.DtTo.ValidatingType = GetType(Date)
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.BackColor = System.Drawing.Color.Transparent
        Me.Label291.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label291.Location = New System.Drawing.Point(41, 375)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(43, 15)
        Me.Label291.TabIndex = 465
        Me.Label291.Text = "Period"
        '
        'PnlInout
        '
        Me.PnlInout.BackColor = System.Drawing.Color.White
        Me.PnlInout.Controls.Add(Me.chkOP)
        Me.PnlInout.Controls.Add(Me.ChkOthOUT)
        Me.PnlInout.Controls.Add(Me.ChkOthIN)
        Me.PnlInout.Controls.Add(Me.ChkCNote)
        Me.PnlInout.Controls.Add(Me.ChkDNote)
        Me.PnlInout.Controls.Add(Me.ChkCons)
        Me.PnlInout.Controls.Add(Me.ChkProd)
        Me.PnlInout.Controls.Add(Me.ChkJOut)
        Me.PnlInout.Controls.Add(Me.ChkJIn)
        Me.PnlInout.Controls.Add(Me.ChkDChal)
        Me.PnlInout.Controls.Add(Me.ChkSal)
        Me.PnlInout.Controls.Add(Me.ChkPurc)
        Me.PnlInout.Location = New System.Drawing.Point(464, 214)
        Me.PnlInout.Name = "PnlInout"
        Me.PnlInout.Size = New System.Drawing.Size(262, 150)
        Me.PnlInout.TabIndex = 305
        '
        'chkOP
        '
        Me.chkOP.AutoSize = True
        Me.chkOP.Checked = True
        Me.chkOP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOP.Location = New System.Drawing.Point(14, 7)
        Me.chkOP.Name = "chkOP"
        Me.chkOP.Size = New System.Drawing.Size(73, 19)
        Me.chkOP.TabIndex = 472
        Me.chkOP.Text = "Opening"
        Me.chkOP.UseVisualStyleBackColor = True
        '
        'ChkOthOUT
        '
        Me.ChkOthOUT.AutoSize = True
        Me.ChkOthOUT.Checked = True
        Me.ChkOthOUT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkOthOUT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOthOUT.Location = New System.Drawing.Point(152, 120)
        Me.ChkOthOUT.Name = "ChkOthOUT"
        Me.ChkOthOUT.Size = New System.Drawing.Size(84, 19)
        Me.ChkOthOUT.TabIndex = 471
        Me.ChkOthOUT.Text = "Other OUT"
        Me.ChkOthOUT.UseVisualStyleBackColor = True
        '
        'ChkOthIN
        '
        Me.ChkOthIN.AutoSize = True
        Me.ChkOthIN.Checked = True
        Me.ChkOthIN.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkOthIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOthIN.Location = New System.Drawing.Point(152, 98)
        Me.ChkOthIN.Name = "ChkOthIN"
        Me.ChkOthIN.Size = New System.Drawing.Size(71, 19)
        Me.ChkOthIN.TabIndex = 470
        Me.ChkOthIN.Text = "Other IN"
        Me.ChkOthIN.UseVisualStyleBackColor = True
        '
        'ChkCNote
        '
        Me.ChkCNote.AutoSize = True
        Me.ChkCNote.Checked = True
        Me.ChkCNote.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkCNote.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCNote.Location = New System.Drawing.Point(14, 98)
        Me.ChkCNote.Name = "ChkCNote"
        Me.ChkCNote.Size = New System.Drawing.Size(88, 19)
        Me.ChkCNote.TabIndex = 306
        Me.ChkCNote.Text = "Credit Note"
        Me.ChkCNote.UseVisualStyleBackColor = True
        '
        'ChkDNote
        '
        Me.ChkDNote.AutoSize = True
        Me.ChkDNote.Checked = True
        Me.ChkDNote.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkDNote.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDNote.Location = New System.Drawing.Point(14, 75)
        Me.ChkDNote.Name = "ChkDNote"
        Me.ChkDNote.Size = New System.Drawing.Size(84, 19)
        Me.ChkDNote.TabIndex = 305
        Me.ChkDNote.Text = "Debit Note"
        Me.ChkDNote.UseVisualStyleBackColor = True
        '
        'ChkCons
        '
        Me.ChkCons.AutoSize = True
        Me.ChkCons.Checked = True
        Me.ChkCons.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkCons.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCons.Location = New System.Drawing.Point(152, 76)
        Me.ChkCons.Name = "ChkCons"
        Me.ChkCons.Size = New System.Drawing.Size(101, 19)
        Me.ChkCons.TabIndex = 304
        Me.ChkCons.Text = "Consumption"
        Me.ChkCons.UseVisualStyleBackColor = True
        '
        'ChkProd
        '
        Me.ChkProd.AutoSize = True
        Me.ChkProd.Checked = True
        Me.ChkProd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkProd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkProd.Location = New System.Drawing.Point(152, 53)
        Me.ChkProd.Name = "ChkProd"
        Me.ChkProd.Size = New System.Drawing.Size(85, 19)
        Me.ChkProd.TabIndex = 303
        Me.ChkProd.Text = "Production"
        Me.ChkProd.UseVisualStyleBackColor = True
        '
        'ChkJOut
        '
        Me.ChkJOut.AutoSize = True
        Me.ChkJOut.Checked = True
        Me.ChkJOut.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkJOut.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkJOut.Location = New System.Drawing.Point(152, 30)
        Me.ChkJOut.Name = "ChkJOut"
        Me.ChkJOut.Size = New System.Drawing.Size(100, 19)
        Me.ChkJOut.TabIndex = 302
        Me.ChkJOut.Text = "Jobwork OUT"
        Me.ChkJOut.UseVisualStyleBackColor = True
        '
        'ChkJIn
        '
        Me.ChkJIn.AutoSize = True
        Me.ChkJIn.Checked = True
        Me.ChkJIn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkJIn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkJIn.Location = New System.Drawing.Point(152, 7)
        Me.ChkJIn.Name = "ChkJIn"
        Me.ChkJIn.Size = New System.Drawing.Size(87, 19)
        Me.ChkJIn.TabIndex = 301
        Me.ChkJIn.Text = "Jobwork IN"
        Me.ChkJIn.UseVisualStyleBackColor = True
        '
        'ChkDChal
        '
        Me.ChkDChal.AutoSize = True
        Me.ChkDChal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDChal.Location = New System.Drawing.Point(14, 121)
        Me.ChkDChal.Name = "ChkDChal"
        Me.ChkDChal.Size = New System.Drawing.Size(115, 19)
        Me.ChkDChal.TabIndex = 300
        Me.ChkDChal.Text = "Delivery Challan"
        Me.ChkDChal.UseVisualStyleBackColor = True
        '
        'ChkSal
        '
        Me.ChkSal.AutoSize = True
        Me.ChkSal.Checked = True
        Me.ChkSal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkSal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSal.Location = New System.Drawing.Point(14, 52)
        Me.ChkSal.Name = "ChkSal"
        Me.ChkSal.Size = New System.Drawing.Size(51, 19)
        Me.ChkSal.TabIndex = 299
        Me.ChkSal.Text = "Sale"
        Me.ChkSal.UseVisualStyleBackColor = True
        '
        'ChkPurc
        '
        Me.ChkPurc.AutoSize = True
        Me.ChkPurc.Checked = True
        Me.ChkPurc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkPurc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPurc.Location = New System.Drawing.Point(14, 29)
        Me.ChkPurc.Name = "ChkPurc"
        Me.ChkPurc.Size = New System.Drawing.Size(79, 19)
        Me.ChkPurc.TabIndex = 298
        Me.ChkPurc.Text = "Purchase"
        Me.ChkPurc.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(36, 156)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 297
        Me.Label2.Text = "Report"
        '
        'PnlPurcPrice
        '
        Me.PnlPurcPrice.BackColor = System.Drawing.Color.White
        Me.PnlPurcPrice.Controls.Add(Me.RdMaster)
        Me.PnlPurcPrice.Controls.Add(Me.RdLatest)
        Me.PnlPurcPrice.Controls.Add(Me.RdHighest)
        Me.PnlPurcPrice.Controls.Add(Me.Label1)
        Me.PnlPurcPrice.Controls.Add(Me.RdLowest)
        Me.PnlPurcPrice.Controls.Add(Me.RdAverage)
        Me.PnlPurcPrice.Location = New System.Drawing.Point(346, 211)
        Me.PnlPurcPrice.Name = "PnlPurcPrice"
        Me.PnlPurcPrice.Size = New System.Drawing.Size(108, 153)
        Me.PnlPurcPrice.TabIndex = 4
        '
        'RdMaster
        '
        Me.RdMaster.AutoSize = True
        Me.RdMaster.Location = New System.Drawing.Point(21, 127)
        Me.RdMaster.Name = "RdMaster"
        Me.RdMaster.Size = New System.Drawing.Size(57, 17)
        Me.RdMaster.TabIndex = 5
        Me.RdMaster.Text = "Master"
        Me.RdMaster.UseVisualStyleBackColor = True
        '
        'RdLatest
        '
        Me.RdLatest.AutoSize = True
        Me.RdLatest.Location = New System.Drawing.Point(21, 104)
        Me.RdLatest.Name = "RdLatest"
        Me.RdLatest.Size = New System.Drawing.Size(54, 17)
        Me.RdLatest.TabIndex = 4
        Me.RdLatest.Text = "Latest"
        Me.RdLatest.UseVisualStyleBackColor = True
        '
        'RdHighest
        '
        Me.RdHighest.AutoSize = True
        Me.RdHighest.Location = New System.Drawing.Point(21, 81)
        Me.RdHighest.Name = "RdHighest"
        Me.RdHighest.Size = New System.Drawing.Size(61, 17)
        Me.RdHighest.TabIndex = 3
        Me.RdHighest.Text = "Highest"
        Me.RdHighest.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 15)
        Me.Label1.TabIndex = 292
        Me.Label1.Text = "Purchase Price ?"
        '
        'RdLowest
        '
        Me.RdLowest.AutoSize = True
        Me.RdLowest.Location = New System.Drawing.Point(21, 58)
        Me.RdLowest.Name = "RdLowest"
        Me.RdLowest.Size = New System.Drawing.Size(59, 17)
        Me.RdLowest.TabIndex = 2
        Me.RdLowest.Text = "Lowest"
        Me.RdLowest.UseVisualStyleBackColor = True
        '
        'RdAverage
        '
        Me.RdAverage.AutoSize = True
        Me.RdAverage.Checked = True
        Me.RdAverage.Location = New System.Drawing.Point(21, 34)
        Me.RdAverage.Name = "RdAverage"
        Me.RdAverage.Size = New System.Drawing.Size(65, 17)
        Me.RdAverage.TabIndex = 1
        Me.RdAverage.TabStop = True
        Me.RdAverage.Text = "Average"
        Me.RdAverage.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(36, 132)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(38, 13)
        Me.Label19.TabIndex = 294
        Me.Label19.Text = "Goods"
        '
        'LblPARTY
        '
        Me.LblPARTY.AutoSize = True
        Me.LblPARTY.Location = New System.Drawing.Point(36, 15)
        Me.LblPARTY.Name = "LblPARTY"
        Me.LblPARTY.Size = New System.Drawing.Size(31, 13)
        Me.LblPARTY.TabIndex = 281
        Me.LblPARTY.Text = "Party"
        '
        'BtnProceed
        '
        Me.BtnProceed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnProceed.Location = New System.Drawing.Point(646, 428)
        Me.BtnProceed.Name = "BtnProceed"
        Me.BtnProceed.Size = New System.Drawing.Size(80, 52)
        Me.BtnProceed.TabIndex = 7
        Me.BtnProceed.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Proceed"
        Me.BtnProceed.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.rdOutReg)
        Me.Panel1.Controls.Add(Me.rdInReg)
        Me.Panel1.Controls.Add(Me.RdClStock)
        Me.Panel1.Controls.Add(Me.RdGoodStockDet)
        Me.Panel1.Controls.Add(Me.RdStkSummBrk)
        Me.Panel1.Controls.Add(Me.RdStkSumm)
        Me.Panel1.Controls.Add(Me.RdGIOReg)
        Me.Panel1.Location = New System.Drawing.Point(122, 152)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(218, 212)
        Me.Panel1.TabIndex = 3
        '
        'rdOutReg
        '
        Me.rdOutReg.AutoSize = True
        Me.rdOutReg.Location = New System.Drawing.Point(22, 39)
        Me.rdOutReg.Name = "rdOutReg"
        Me.rdOutReg.Size = New System.Drawing.Size(124, 17)
        Me.rdOutReg.TabIndex = 13
        Me.rdOutReg.Text = "Goods OUT Register"
        Me.rdOutReg.UseVisualStyleBackColor = True
        '
        'rdInReg
        '
        Me.rdInReg.AutoSize = True
        Me.rdInReg.Location = New System.Drawing.Point(22, 10)
        Me.rdInReg.Name = "rdInReg"
        Me.rdInReg.Size = New System.Drawing.Size(112, 17)
        Me.rdInReg.TabIndex = 12
        Me.rdInReg.Text = "Goods IN Register"
        Me.rdInReg.UseVisualStyleBackColor = True
        '
        'RdClStock
        '
        Me.RdClStock.AutoSize = True
        Me.RdClStock.Location = New System.Drawing.Point(22, 180)
        Me.RdClStock.Name = "RdClStock"
        Me.RdClStock.Size = New System.Drawing.Size(90, 17)
        Me.RdClStock.TabIndex = 8
        Me.RdClStock.Text = "Closing Stock"
        Me.RdClStock.UseVisualStyleBackColor = True
        '
        'RdGoodStockDet
        '
        Me.RdGoodStockDet.AutoSize = True
        Me.RdGoodStockDet.Location = New System.Drawing.Point(22, 155)
        Me.RdGoodStockDet.Name = "RdGoodStockDet"
        Me.RdGoodStockDet.Size = New System.Drawing.Size(138, 17)
        Me.RdGoodStockDet.TabIndex = 6
        Me.RdGoodStockDet.Text = "Goodswise Stock Detail"
        Me.RdGoodStockDet.UseVisualStyleBackColor = True
        '
        'RdStkSummBrk
        '
        Me.RdStkSummBrk.AutoSize = True
        Me.RdStkSummBrk.Location = New System.Drawing.Point(22, 126)
        Me.RdStkSummBrk.Name = "RdStkSummBrk"
        Me.RdStkSummBrk.Size = New System.Drawing.Size(164, 17)
        Me.RdStkSummBrk.TabIndex = 5
        Me.RdStkSummBrk.Text = "Stock Summary with Breakup"
        Me.RdStkSummBrk.UseVisualStyleBackColor = True
        '
        'RdStkSumm
        '
        Me.RdStkSumm.AutoSize = True
        Me.RdStkSumm.Location = New System.Drawing.Point(22, 97)
        Me.RdStkSumm.Name = "RdStkSumm"
        Me.RdStkSumm.Size = New System.Drawing.Size(99, 17)
        Me.RdStkSumm.TabIndex = 4
        Me.RdStkSumm.Text = "Stock Summary"
        Me.RdStkSumm.UseVisualStyleBackColor = True
        '
        'RdGIOReg
        '
        Me.RdGIOReg.AutoSize = True
        Me.RdGIOReg.Checked = True
        Me.RdGIOReg.Location = New System.Drawing.Point(22, 68)
        Me.RdGIOReg.Name = "RdGIOReg"
        Me.RdGIOReg.Size = New System.Drawing.Size(138, 17)
        Me.RdGIOReg.TabIndex = 3
        Me.RdGIOReg.TabStop = True
        Me.RdGIOReg.Text = "Goods IN-OUT Register"
        Me.RdGIOReg.UseVisualStyleBackColor = True
        '
        'PnlParty
        '
        Me.PnlParty.BackColor = System.Drawing.Color.White
        Me.PnlParty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlParty.Controls.Add(Me.btnAll)
        Me.PnlParty.Controls.Add(Me.btnfilter)
        Me.PnlParty.Controls.Add(Me.ChkSelAll)
        Me.PnlParty.Controls.Add(Me.Label58)
        Me.PnlParty.Controls.Add(Me.CmbPCate)
        Me.PnlParty.Controls.Add(Me.BtnPartyBack)
        Me.PnlParty.Controls.Add(Me.TxtMSearch)
        Me.PnlParty.Controls.Add(Me.Label50)
        Me.PnlParty.Controls.Add(Me.DgParty)
        Me.PnlParty.Controls.Add(Me.Label8)
        Me.PnlParty.DbFieldNames = Nothing
        Me.PnlParty.DbPassword = ""
        Me.PnlParty.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlParty.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ODBC
        Me.PnlParty.DbTableName = "Balance"
        Me.PnlParty.DesignChngOn = False
        Me.PnlParty.DGrdLst = Me.DgParty
        Me.PnlParty.Location = New System.Drawing.Point(125, 91)
        Me.PnlParty.Name = "PnlParty"
        Me.PnlParty.SetDbFldToQry = False
        Me.PnlParty.Size = New System.Drawing.Size(639, 378)
        Me.PnlParty.TabIndex = 527
        Me.PnlParty.TxtSearch = Me.TxtMSearch
        Me.PnlParty.Visible = False
        '
        'btnAll
        '
        Me.btnAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAll.Location = New System.Drawing.Point(375, 349)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(77, 22)
        Me.btnAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Round
        Me.btnAll.TabIndex = 571
        Me.btnAll.Text = "All Records"
        Me.btnAll.UseVisualStyleBackColor = False
        '
        'btnfilter
        '
        Me.btnfilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnfilter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfilter.Location = New System.Drawing.Point(322, 349)
        Me.btnfilter.Name = "btnfilter"
        Me.btnfilter.Size = New System.Drawing.Size(51, 22)
        Me.btnfilter.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Round
        Me.btnfilter.TabIndex = 570
        Me.btnfilter.Text = "Query"
        Me.btnfilter.UseVisualStyleBackColor = False
        '
        'ChkSelAll
        '
        Me.ChkSelAll.AutoSize = True
        Me.ChkSelAll.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkSelAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChkSelAll.Location = New System.Drawing.Point(5, 352)
        Me.ChkSelAll.Name = "ChkSelAll"
        Me.ChkSelAll.Size = New System.Drawing.Size(70, 17)
        Me.ChkSelAll.TabIndex = 552
        Me.ChkSelAll.Text = "Select All"
        Me.ChkSelAll.UseVisualStyleBackColor = True
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(468, 353)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(56, 15)
        Me.Label58.TabIndex = 550
        Me.Label58.Text = "Category"
        '
        'CmbPCate
        '
        Me.CmbPCate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPCate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPCate.FormattingEnabled = True
        Me.CmbPCate.Items.AddRange(New Object() {"All", "Agent", "Bank", "Cash", "Customer", "Employee", "Expense", "Income", "Purchase", "Purchase Return", "Sales", "Sales Return", "Shroff", "Supplier", "Other A/cs", "TDS", "EPF", "PT", "Fixed Asset", "e-Commerce operator", "Capital A/c", "Trade Expense", "Job Expense"})
        Me.CmbPCate.Location = New System.Drawing.Point(527, 349)
        Me.CmbPCate.Name = "CmbPCate"
        Me.CmbPCate.Size = New System.Drawing.Size(102, 23)
        Me.CmbPCate.TabIndex = 549
        '
        'BtnPartyBack
        '
        Me.BtnPartyBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPartyBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnPartyBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPartyBack.FlatAppearance.BorderSize = 2
        Me.BtnPartyBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPartyBack.ForeColor = System.Drawing.Color.Black
        Me.BtnPartyBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPartyBack.ImageKey = "(none)"
        Me.BtnPartyBack.Location = New System.Drawing.Point(590, 1)
        Me.BtnPartyBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPartyBack.Name = "BtnPartyBack"
        Me.BtnPartyBack.Size = New System.Drawing.Size(41, 22)
        Me.BtnPartyBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Round
        Me.BtnPartyBack.TabIndex = 114
        Me.BtnPartyBack.Text = "Back"
        Me.BtnPartyBack.UseVisualStyleBackColor = False
        '
        'TxtMSearch
        '
        Me.TxtMSearch.Location = New System.Drawing.Point(138, 350)
        Me.TxtMSearch.Name = "TxtMSearch"
        Me.TxtMSearch.Size = New System.Drawing.Size(178, 20)
        Me.TxtMSearch.TabIndex = 113
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(97, 354)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(41, 13)
        Me.Label50.TabIndex = 112
        Me.Label50.Text = "Search"
        '
        'DgParty
        '
        Me.DgParty.AllowUserToAddRows = False
        Me.DgParty.AllowUserToResizeRows = False
        Me.DgParty.BackgroundColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle67.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle67.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle67.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle67.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle67.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle67.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgParty.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle67
        Me.DgParty.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgPTick, Me.DgPName, Me.DgPType, Me.DgPTypeStr, Me.DgPGSTNO, Me.DgPCLBAL, Me.DgPArea, Me.DgPCity, Me.DgPSrNo})
        Me.DgParty.Location = New System.Drawing.Point(-1, 25)
        Me.DgParty.MultiSelect = False
        Me.DgParty.Name = "DgParty"
        Me.DgParty.RowHeadersVisible = False
        Me.DgParty.RowHeadersWidth = 10
        DataGridViewCellStyle68.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgParty.RowsDefaultCellStyle = DataGridViewCellStyle68
        Me.DgParty.Size = New System.Drawing.Size(634, 318)
        Me.DgParty.TabIndex = 6
        '
        'DgPTick
        '
        Me.DgPTick.HeaderText = "S"
        Me.DgPTick.Name = "DgPTick"
        Me.DgPTick.Width = 30
        '
        'DgPName
        '
        Me.DgPName.DataPropertyName = "PARTYNM"
        DataGridViewCellStyle69.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPName.DefaultCellStyle = DataGridViewCellStyle69
        Me.DgPName.HeaderText = "Account"
        Me.DgPName.Name = "DgPName"
        Me.DgPName.ReadOnly = True
        Me.DgPName.Width = 250
        '
        'DgPType
        '
        Me.DgPType.DataPropertyName = "TYPE"
        Me.DgPType.HeaderText = "PType"
        Me.DgPType.Name = "DgPType"
        Me.DgPType.ReadOnly = True
        Me.DgPType.Visible = False
        '
        'DgPTypeStr
        '
        Me.DgPTypeStr.DataPropertyName = "PARTYPTY"
        Me.DgPTypeStr.HeaderText = "Type"
        Me.DgPTypeStr.Name = "DgPTypeStr"
        Me.DgPTypeStr.ReadOnly = True
        '
        'DgPGSTNO
        '
        Me.DgPGSTNO.DataPropertyName = "GSTNO"
        Me.DgPGSTNO.HeaderText = "GST No."
        Me.DgPGSTNO.Name = "DgPGSTNO"
        Me.DgPGSTNO.ReadOnly = True
        Me.DgPGSTNO.Width = 150
        '
        'DgPCLBAL
        '
        Me.DgPCLBAL.DataPropertyName = "CLBAL"
        DataGridViewCellStyle70.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPCLBAL.DefaultCellStyle = DataGridViewCellStyle70
        Me.DgPCLBAL.HeaderText = "Balance"
        Me.DgPCLBAL.Name = "DgPCLBAL"
        Me.DgPCLBAL.ReadOnly = True
        '
        'DgPArea
        '
        Me.DgPArea.DataPropertyName = "PArea"
        Me.DgPArea.HeaderText = "Area"
        Me.DgPArea.Name = "DgPArea"
        Me.DgPArea.ReadOnly = True
        '
        'DgPCity
        '
        Me.DgPCity.DataPropertyName = "PCity"
        Me.DgPCity.HeaderText = "City"
        Me.DgPCity.Name = "DgPCity"
        Me.DgPCity.ReadOnly = True
        '
        'DgPSrNo
        '
        Me.DgPSrNo.DataPropertyName = "SRNO"
        DataGridViewCellStyle71.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPSrNo.DefaultCellStyle = DataGridViewCellStyle71
        Me.DgPSrNo.HeaderText = "SrNo"
        Me.DgPSrNo.Name = "DgPSrNo"
        Me.DgPSrNo.ReadOnly = True
        Me.DgPSrNo.Visible = False
        Me.DgPSrNo.Width = 56
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(637, 25)
        Me.Label8.TabIndex = 551
        Me.Label8.Text = "Select Party A/c"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(486, 22)
        Me.Label7.TabIndex = 561
        Me.Label7.Text = "Select Good/Service"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(52, 459)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(41, 13)
        Me.Label99.TabIndex = 112
        Me.Label99.Text = "Search"
        '
        'DgGoodsH
        '
        Me.DgGoodsH.AllowUserToAddRows = False
        Me.DgGoodsH.AllowUserToResizeRows = False
        Me.DgGoodsH.BackgroundColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle72.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle72.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle72.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle72.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle72.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle72.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle72.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgGoodsH.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle72
        Me.DgGoodsH.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgGDMark, Me.DgHGName, Me.DgHCCode, Me.DgHGCode, Me.DgHGstRate, Me.DgHCESSRT, Me.DgHGTypeStr, Me.DgHDetail, Me.DgHGType, Me.DgHUType, Me.DgHGSrNo})
        DataGridViewCellStyle73.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle73.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle73.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle73.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle73.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle73.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle73.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgGoodsH.DefaultCellStyle = DataGridViewCellStyle73
        Me.DgGoodsH.Location = New System.Drawing.Point(-1, 22)
        Me.DgGoodsH.MultiSelect = False
        Me.DgGoodsH.Name = "DgGoodsH"
        Me.DgGoodsH.RowHeadersVisible = False
        Me.DgGoodsH.RowHeadersWidth = 10
        DataGridViewCellStyle74.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgGoodsH.RowsDefaultCellStyle = DataGridViewCellStyle74
        Me.DgGoodsH.Size = New System.Drawing.Size(488, 425)
        Me.DgGoodsH.TabIndex = 6
        '
        'DgGDMark
        '
        Me.DgGDMark.HeaderText = "S"
        Me.DgGDMark.Name = "DgGDMark"
        Me.DgGDMark.Width = 30
        '
        'DgHGName
        '
        Me.DgHGName.DataPropertyName = "NAME"
        DataGridViewCellStyle75.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgHGName.DefaultCellStyle = DataGridViewCellStyle75
        Me.DgHGName.HeaderText = "Goods Name"
        Me.DgHGName.Name = "DgHGName"
        Me.DgHGName.ReadOnly = True
        Me.DgHGName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgHGName.Width = 250
        '
        'DgHCCode
        '
        Me.DgHCCode.DataPropertyName = "CCODE"
        Me.DgHCCode.HeaderText = "Item Code"
        Me.DgHCCode.Name = "DgHCCode"
        Me.DgHCCode.ReadOnly = True
        Me.DgHCCode.Width = 80
        '
        'DgHGCode
        '
        Me.DgHGCode.DataPropertyName = "GCODE"
        Me.DgHGCode.HeaderText = "HSN Code"
        Me.DgHGCode.Name = "DgHGCode"
        Me.DgHGCode.ReadOnly = True
        Me.DgHGCode.Width = 60
        '
        'DgHGstRate
        '
        Me.DgHGstRate.DataPropertyName = "GSTRT"
        DataGridViewCellStyle76.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHGstRate.DefaultCellStyle = DataGridViewCellStyle76
        Me.DgHGstRate.HeaderText = "Gst Rate"
        Me.DgHGstRate.Name = "DgHGstRate"
        Me.DgHGstRate.ReadOnly = True
        Me.DgHGstRate.Width = 60
        '
        'DgHCESSRT
        '
        Me.DgHCESSRT.DataPropertyName = "CESSRT"
        DataGridViewCellStyle77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHCESSRT.DefaultCellStyle = DataGridViewCellStyle77
        Me.DgHCESSRT.HeaderText = "Cess Rate"
        Me.DgHCESSRT.Name = "DgHCESSRT"
        Me.DgHCESSRT.ReadOnly = True
        Me.DgHCESSRT.Width = 60
        '
        'DgHGTypeStr
        '
        Me.DgHGTypeStr.DataPropertyName = "GTYPESTR"
        Me.DgHGTypeStr.HeaderText = "GTypeStr"
        Me.DgHGTypeStr.Name = "DgHGTypeStr"
        Me.DgHGTypeStr.ReadOnly = True
        Me.DgHGTypeStr.Visible = False
        '
        'DgHDetail
        '
        Me.DgHDetail.DataPropertyName = "DETAIL"
        Me.DgHDetail.HeaderText = "Detail"
        Me.DgHDetail.Name = "DgHDetail"
        Me.DgHDetail.ReadOnly = True
        Me.DgHDetail.Width = 150
        '
        'DgHGType
        '
        Me.DgHGType.DataPropertyName = "TYPE"
        Me.DgHGType.HeaderText = "Type"
        Me.DgHGType.Name = "DgHGType"
        Me.DgHGType.ReadOnly = True
        Me.DgHGType.Visible = False
        '
        'DgHUType
        '
        Me.DgHUType.DataPropertyName = "UTYPE"
        Me.DgHUType.HeaderText = "UType"
        Me.DgHUType.Name = "DgHUType"
        Me.DgHUType.ReadOnly = True
        Me.DgHUType.Visible = False
        '
        'DgHGSrNo
        '
        Me.DgHGSrNo.DataPropertyName = "SRNO"
        DataGridViewCellStyle78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHGSrNo.DefaultCellStyle = DataGridViewCellStyle78
        Me.DgHGSrNo.HeaderText = "SrNo"
        Me.DgHGSrNo.Name = "DgHGSrNo"
        Me.DgHGSrNo.ReadOnly = True
        Me.DgHGSrNo.Visible = False
        Me.DgHGSrNo.Width = 5
        '
        'TxtGsearch
        '
        Me.TxtGsearch.Location = New System.Drawing.Point(97, 455)
        Me.TxtGsearch.Name = "TxtGsearch"
        Me.TxtGsearch.Size = New System.Drawing.Size(114, 20)
        Me.TxtGsearch.TabIndex = 113
        '
        'BtnGfilter
        '
        Me.BtnGfilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnGfilter.Location = New System.Drawing.Point(216, 453)
        Me.BtnGfilter.Name = "BtnGfilter"
        Me.BtnGfilter.Size = New System.Drawing.Size(44, 24)
        Me.BtnGfilter.TabIndex = 557
        Me.BtnGfilter.Text = "Query"
        Me.BtnGfilter.UseVisualStyleBackColor = False
        '
        'BtnGAll
        '
        Me.BtnGAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnGAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGAll.Location = New System.Drawing.Point(262, 454)
        Me.BtnGAll.Name = "BtnGAll"
        Me.BtnGAll.Size = New System.Drawing.Size(33, 22)
        Me.BtnGAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Round
        Me.BtnGAll.TabIndex = 558
        Me.BtnGAll.Text = "All"
        Me.BtnGAll.UseVisualStyleBackColor = False
        '
        'ChkGAll
        '
        Me.ChkGAll.AutoSize = True
        Me.ChkGAll.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkGAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChkGAll.Location = New System.Drawing.Point(318, 457)
        Me.ChkGAll.Name = "ChkGAll"
        Me.ChkGAll.Size = New System.Drawing.Size(37, 17)
        Me.ChkGAll.TabIndex = 559
        Me.ChkGAll.Text = "All"
        Me.ChkGAll.UseVisualStyleBackColor = True
        '
        'BtnGoodsBack
        '
        Me.BtnGoodsBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnGoodsBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnGoodsBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGoodsBack.FlatAppearance.BorderSize = 2
        Me.BtnGoodsBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGoodsBack.ForeColor = System.Drawing.Color.Black
        Me.BtnGoodsBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGoodsBack.ImageKey = "(none)"
        Me.BtnGoodsBack.Location = New System.Drawing.Point(445, 0)
        Me.BtnGoodsBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGoodsBack.Name = "BtnGoodsBack"
        Me.BtnGoodsBack.Size = New System.Drawing.Size(41, 23)
        Me.BtnGoodsBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Round
        Me.BtnGoodsBack.TabIndex = 560
        Me.BtnGoodsBack.Text = "Back"
        Me.BtnGoodsBack.UseVisualStyleBackColor = False
        '
        'PnlGoodsH
        '
        Me.PnlGoodsH.BackColor = System.Drawing.Color.LightCyan
        Me.PnlGoodsH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGoodsH.Controls.Add(Me.BtnGoodsBack)
        Me.PnlGoodsH.Controls.Add(Me.ChkGAll)
        Me.PnlGoodsH.Controls.Add(Me.BtnGAll)
        Me.PnlGoodsH.Controls.Add(Me.BtnGfilter)
        Me.PnlGoodsH.Controls.Add(Me.TxtGsearch)
        Me.PnlGoodsH.Controls.Add(Me.DgGoodsH)
        Me.PnlGoodsH.Controls.Add(Me.Label99)
        Me.PnlGoodsH.Controls.Add(Me.Label7)
        Me.PnlGoodsH.DbFieldNames = Nothing
        Me.PnlGoodsH.DbPassword = ""
        Me.PnlGoodsH.DbSourceFile = ""
        Me.PnlGoodsH.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.PnlGoodsH.DbTableName = "GGOODS"
        Me.PnlGoodsH.DesignChngOn = False
        Me.PnlGoodsH.DGrdLst = Me.DgGoodsH
        Me.PnlGoodsH.Location = New System.Drawing.Point(312, 34)
        Me.PnlGoodsH.Name = "PnlGoodsH"
        Me.PnlGoodsH.SetDbFldToQry = False
        Me.PnlGoodsH.Size = New System.Drawing.Size(488, 482)
        Me.PnlGoodsH.TabIndex = 665
        Me.PnlGoodsH.TxtSearch = Me.TxtGsearch
        Me.PnlGoodsH.Visible = False
        '
        'ChkOrdQtyDet
        '
        Me.ChkOrdQtyDet.AutoSize = True
        Me.ChkOrdQtyDet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOrdQtyDet.Location = New System.Drawing.Point(21, 160)
        Me.ChkOrdQtyDet.Name = "ChkOrdQtyDet"
        Me.ChkOrdQtyDet.Size = New System.Drawing.Size(146, 19)
        Me.ChkOrdQtyDet.TabIndex = 589
        Me.ChkOrdQtyDet.Text = "With Quantity Breakup"
        Me.ChkOrdQtyDet.UseVisualStyleBackColor = True
        '
        'GSTKREG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.PnlGoods)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlParty)
        Me.Controls.Add(Me.PnlGoodsH)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GSTKREG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlGoods.ResumeLayout(False)
        Me.PnlGoods.PerformLayout()
        Me.PnlOrder.ResumeLayout(False)
        Me.PnlOrder.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.PnlGdSr.ResumeLayout(False)
        Me.PnlGdSr.PerformLayout()
        Me.PnlGroup.ResumeLayout(False)
        Me.PnlGroup.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PnlInout.ResumeLayout(False)
        Me.PnlInout.PerformLayout()
        Me.PnlPurcPrice.ResumeLayout(False)
        Me.PnlPurcPrice.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PnlParty.ResumeLayout(False)
        Me.PnlParty.PerformLayout()
        CType(Me.DgParty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgGoodsH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGoodsH.ResumeLayout(False)
        Me.PnlGoodsH.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
