Namespace ValriLio
Partial Class GOpOrder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GOpOrder))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        LblTitle = New System.Windows.Forms.Label()
        PnlEntry = New System.Windows.Forms.Panel()
        PnlDirectParty = New System.Windows.Forms.Panel()
        TxtCParty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtCGSTNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Label60 = New System.Windows.Forms.Label()
        Label59 = New System.Windows.Forms.Label()
        btnEditGd = New mySWTOOL.melraRel.MyButton.StylishButton()
        BtnAddGoods = New mySWTOOL.melraRel.MyButton.StylishButton()
        LblPARTY = New System.Windows.Forms.Label()
        BtnGoodsHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
        BtnPartyHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
        Label19 = New System.Windows.Forms.Label()
        TxtRATE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtPartyNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtQTY = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        RdRate = New System.Windows.Forms.RadioButton()
        LblQTY = New System.Windows.Forms.Label()
        RdValue = New System.Windows.Forms.RadioButton()
        TxtOrdNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtGTOTAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Btnsave = New mySWTOOL.melraRel.MyButton.StylishButton()
        TxtGoodsNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        DtORDDATE = New mySWTOOL.melraRel.Mydate1.MyDate()
        BtnAddParty = New mySWTOOL.melraRel.MyButton.StylishButton()
        Label5 = New System.Windows.Forms.Label()
        LblBILL = New System.Windows.Forms.Label()
        LblPGstNo = New System.Windows.Forms.Label()
        LblDATE = New System.Windows.Forms.Label()
        ChkDirectParty = New System.Windows.Forms.CheckBox()
        Pnlgrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        BtnPrnt = New System.Windows.Forms.Button()
        BtnQry = New System.Windows.Forms.Button()
        Label4 = New System.Windows.Forms.Label()
        LblTRec = New System.Windows.Forms.Label()
        TxtSearch = New System.Windows.Forms.TextBox()
        Label14 = New System.Windows.Forms.Label()
        CboMonth = New System.Windows.Forms.ComboBox()
        Label1 = New System.Windows.Forms.Label()
        BtnNew = New System.Windows.Forms.Button()
        BtnMod = New System.Windows.Forms.Button()
        BtnRem = New System.Windows.Forms.Button()
        BtnExit = New System.Windows.Forms.Button()
        DGrdLst = New System.Windows.Forms.DataGridView()
        DgORDDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DDgORDDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgORDNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgPARTYNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgPGSTNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgGNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgPARTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgGOODS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        PnlGoodsH = New mySWTOOL.melraRel.MyPnlDGrdLst()
        BtnGAll = New mySWTOOL.melraRel.MyButton.StylishButton()
        BtnGfilter = New System.Windows.Forms.Button()
        BtnGoodsBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        TextBox1 = New System.Windows.Forms.TextBox()
        DgGoodsH = New System.Windows.Forms.DataGridView()
        DgHGName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgHCCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgHGCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgHGstRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgHCESSRT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgHGTypeStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgHDetail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgHGType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgHUType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgHGSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Label99 = New System.Windows.Forms.Label()
        BtnGoodsNew = New System.Windows.Forms.Button()
        BtnGoodsModify = New System.Windows.Forms.Button()
        PnlParty = New mySWTOOL.melraRel.MyPnlDGrdLst()
        btnAll = New mySWTOOL.melraRel.MyButton.StylishButton()
        BtnFilter = New System.Windows.Forms.Button()
        Label58 = New System.Windows.Forms.Label()
        CmbPCate = New System.Windows.Forms.ComboBox()
        BtnPartyBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        TxtMSearch = New System.Windows.Forms.TextBox()
        Label50 = New System.Windows.Forms.Label()
        BtnPNew = New System.Windows.Forms.Button()
        BtnPMod = New System.Windows.Forms.Button()
        DgPartyH = New System.Windows.Forms.DataGridView()
        DgPName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgPType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgPTypeStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgPGstNoH = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgPCLBAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgPArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgPCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgPSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        PnlEntry.SuspendLayout()
        PnlDirectParty.SuspendLayout()
        Pnlgrid.SuspendLayout()
        CType(DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        PnlGoodsH.SuspendLayout()
        CType(DgGoodsH, System.ComponentModel.ISupportInitialize).BeginInit()
        PnlParty.SuspendLayout()
        CType(DgPartyH, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' LblTitle
        LblTitle.BackColor = Color.Gainsboro
        LblTitle.Dock = DockStyle.Top
        LblTitle.Font = New Font("Arial", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblTitle.ForeColor = Color.FromArgb(CByte(128), CByte(64), CByte(64))
        LblTitle.Location = New Point(0, 0)
        LblTitle.Name = "LblTitle"
        LblTitle.Size = New Size(800, 30)
        LblTitle.TabIndex = 109
        LblTitle.Text = "EARLIER YEAR PENDING PURCHASE ORDER DETAIL"
        LblTitle.TextAlign = ContentAlignment.MiddleCenter
        ' PnlEntry
        PnlEntry.BackColor = Color.White
        PnlEntry.BorderStyle = BorderStyle.FixedSingle
        PnlEntry.Controls.Add(PnlDirectParty)
        PnlEntry.Controls.Add(btnEditGd)
        PnlEntry.Controls.Add(BtnAddGoods)
        PnlEntry.Controls.Add(LblPARTY)
        PnlEntry.Controls.Add(BtnGoodsHelp)
        PnlEntry.Controls.Add(BtnPartyHelp)
        PnlEntry.Controls.Add(Label19)
        PnlEntry.Controls.Add(TxtRATE)
        PnlEntry.Controls.Add(TxtPartyNm)
        PnlEntry.Controls.Add(TxtQTY)
        PnlEntry.Controls.Add(RdRate)
        PnlEntry.Controls.Add(LblQTY)
        PnlEntry.Controls.Add(RdValue)
        PnlEntry.Controls.Add(TxtOrdNo)
        PnlEntry.Controls.Add(TxtGTOTAL)
        PnlEntry.Controls.Add(Btnsave)
        PnlEntry.Controls.Add(TxtGoodsNm)
        PnlEntry.Controls.Add(DtORDDATE)
        PnlEntry.Controls.Add(BtnAddParty)
        PnlEntry.Controls.Add(Label5)
        PnlEntry.Controls.Add(LblBILL)
        PnlEntry.Controls.Add(LblPGstNo)
        PnlEntry.Controls.Add(LblDATE)
        PnlEntry.Controls.Add(ChkDirectParty)
        PnlEntry.Location = New Point(0, 326)
        PnlEntry.Name = "PnlEntry"
        PnlEntry.Size = New Size(800, 191)
        PnlEntry.TabIndex = 111
        PnlEntry.Visible = False
        ' PnlDirectParty
        PnlDirectParty.Controls.Add(TxtCParty)
        PnlDirectParty.Controls.Add(TxtCGSTNo)
        PnlDirectParty.Controls.Add(Label60)
        PnlDirectParty.Controls.Add(Label59)
        PnlDirectParty.Location = New Point(16, 61)
        PnlDirectParty.Name = "PnlDirectParty"
        PnlDirectParty.Size = New Size(722, 25)
        PnlDirectParty.TabIndex = 4
        PnlDirectParty.Visible = False
        ' TxtCParty
        TxtCParty.ActiveBackColor = Color.LightYellow
        TxtCParty.ActiveFont = New Font("Microsoft Sans Serif", 9F)
        TxtCParty.ActiveForeColor = Color.Black
        TxtCParty.AllowHelp = False
        TxtCParty.AllowsNegative = False
        TxtCParty.AllowsSpaces = True
        TxtCParty.AllowType = False
        TxtCParty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        TxtCParty.CharCase = True
        TxtCParty.conStr = Nothing
        TxtCParty.DecimalsPlaces = CShort(0)
        TxtCParty.EnableHelpButton = False
        TxtCParty.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtCParty.ForeColor = Color.Black
        TxtCParty.HasParentCntrl = True
        TxtCParty.HelpFieldName = ""
        TxtCParty.HelpImage = Nothing
        TxtCParty.HelpKeyField = ""
        TxtCParty.InActiveBackColor = Color.White
        TxtCParty.InActiveFont = New Font("Microsoft Sans Serif", 9F)
        TxtCParty.InActiveForeColor = Color.Black
        TxtCParty.Location = New Point(111, 3)
        TxtCParty.MaxLength = 50
        TxtCParty.MaxValue = 999999999999999R
        TxtCParty.MinValue = 0R
        TxtCParty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Basic
        TxtCParty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Basic
        TxtCParty.Name = "TxtCParty"
        TxtCParty.OpenHelpUp = False
        TxtCParty.PinCode = False
        TxtCParty.Size = New Size(280, 20)
        TxtCParty.TabIndex = 365
        TxtCParty.TableName = ""
        ' TxtCGSTNo
        TxtCGSTNo.ActiveBackColor = Color.LightYellow
        TxtCGSTNo.ActiveFont = New Font("Microsoft Sans Serif", 9F)
        TxtCGSTNo.ActiveForeColor = Color.Black
        TxtCGSTNo.AllowHelp = False
        TxtCGSTNo.AllowsNegative = False
        TxtCGSTNo.AllowsSpaces = True
        TxtCGSTNo.AllowType = False
        TxtCGSTNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        TxtCGSTNo.CharCase = True
        TxtCGSTNo.conStr = Nothing
        TxtCGSTNo.DecimalsPlaces = CShort(0)
        TxtCGSTNo.EnableHelpButton = False
        TxtCGSTNo.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtCGSTNo.ForeColor = Color.Black
        TxtCGSTNo.HasParentCntrl = True
        TxtCGSTNo.HelpFieldName = ""
        TxtCGSTNo.HelpImage = Nothing
        TxtCGSTNo.HelpKeyField = ""
        TxtCGSTNo.InActiveBackColor = Color.White
        TxtCGSTNo.InActiveFont = New Font("Microsoft Sans Serif", 9F)
        TxtCGSTNo.InActiveForeColor = Color.Black
        TxtCGSTNo.Location = New Point(445, 3)
        TxtCGSTNo.MaxLength = 15
        TxtCGSTNo.MaxValue = 999999999999999R
        TxtCGSTNo.MinValue = 0R
        TxtCGSTNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Basic
        TxtCGSTNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Basic
        TxtCGSTNo.Name = "TxtCGSTNo"
        TxtCGSTNo.OpenHelpUp = False
        TxtCGSTNo.PinCode = False
        TxtCGSTNo.Size = New Size(172, 20)
        TxtCGSTNo.TabIndex = 367
        TxtCGSTNo.TableName = ""
        ' Label60
        Label60.AutoSize = True
        Label60.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label60.Location = New Point(397, 6)
        Label60.Name = "Label60"
        Label60.Size = New Size(43, 15)
        Label60.TabIndex = 368
        Label60.Text = "GSTIN"
        ' Label59
        Label59.AutoSize = True
        Label59.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label59.Location = New Point(5, 6)
        Label59.Name = "Label59"
        Label59.Size = New Size(59, 15)
        Label59.TabIndex = 366
        Label59.Text = "Party (F1)"
        ' btnEditGd
        btnEditGd.BackColor = Color.FromArgb(CByte(255), CByte(224), CByte(192))
        btnEditGd.FlatAppearance.BorderColor = Color.Maroon
        btnEditGd.FlatAppearance.BorderSize = 2
        btnEditGd.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnEditGd.ForeColor = Color.Maroon
        btnEditGd.ImageAlign = ContentAlignment.MiddleLeft
        btnEditGd.ImageKey = "(none)"
        btnEditGd.Location = New Point(126, 94)
        btnEditGd.Margin = New Padding(0)
        btnEditGd.Name = "btnEditGd"
        btnEditGd.Size = New Size(19, 21)
        btnEditGd.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MiniMaxundExit
        btnEditGd.TabIndex = 464
        btnEditGd.TabStop = False
        btnEditGd.Text = "E"
        btnEditGd.UseVisualStyleBackColor = False
        ' BtnAddGoods
        BtnAddGoods.BackColor = Color.FromArgb(CByte(255), CByte(224), CByte(192))
        BtnAddGoods.FlatAppearance.BorderColor = Color.Maroon
        BtnAddGoods.FlatAppearance.BorderSize = 2
        BtnAddGoods.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnAddGoods.ForeColor = Color.Maroon
        BtnAddGoods.ImageAlign = ContentAlignment.MiddleLeft
        BtnAddGoods.ImageKey = "(none)"
        BtnAddGoods.Location = New Point(107, 94)
        BtnAddGoods.Margin = New Padding(0)
        BtnAddGoods.Name = "BtnAddGoods"
        BtnAddGoods.Size = New Size(19, 21)
        BtnAddGoods.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MiniMaxundExit
        BtnAddGoods.TabIndex = 463
        BtnAddGoods.TabStop = False
        BtnAddGoods.Text = "A"
        BtnAddGoods.UseVisualStyleBackColor = False
        ' LblPARTY
        LblPARTY.AutoSize = True
        LblPARTY.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblPARTY.Location = New Point(20, 66)
        LblPARTY.Name = "LblPARTY"
        LblPARTY.Size = New Size(34, 15)
        LblPARTY.TabIndex = 8
        LblPARTY.Text = "Party"
        ' BtnGoodsHelp
        BtnGoodsHelp.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        BtnGoodsHelp.FlatAppearance.BorderColor = Color.Maroon
        BtnGoodsHelp.FlatAppearance.BorderSize = 2
        BtnGoodsHelp.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnGoodsHelp.ImageAlign = ContentAlignment.MiddleLeft
        BtnGoodsHelp.ImageKey = "(none)"
        BtnGoodsHelp.Location = New Point(596, 94)
        BtnGoodsHelp.Margin = New Padding(0)
        BtnGoodsHelp.Name = "BtnGoodsHelp"
        BtnGoodsHelp.Size = New Size(36, 21)
        BtnGoodsHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MiniMaxundExit
        BtnGoodsHelp.TabIndex = 594
        BtnGoodsHelp.TabStop = False
        BtnGoodsHelp.Text = "Help"
        BtnGoodsHelp.UseVisualStyleBackColor = False
        ' BtnPartyHelp
        BtnPartyHelp.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        BtnPartyHelp.FlatAppearance.BorderColor = Color.Maroon
        BtnPartyHelp.FlatAppearance.BorderSize = 2
        BtnPartyHelp.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnPartyHelp.ImageAlign = ContentAlignment.MiddleLeft
        BtnPartyHelp.ImageKey = "(none)"
        BtnPartyHelp.Location = New Point(473, 63)
        BtnPartyHelp.Margin = New Padding(0)
        BtnPartyHelp.Name = "BtnPartyHelp"
        BtnPartyHelp.Size = New Size(36, 21)
        BtnPartyHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MiniMaxundExit
        BtnPartyHelp.TabIndex = 593
        BtnPartyHelp.TabStop = False
        BtnPartyHelp.Text = "Help"
        BtnPartyHelp.UseVisualStyleBackColor = False
        ' Label19
        Label19.AutoSize = True
        Label19.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label19.Location = New Point(20, 97)
        Label19.Name = "Label19"
        Label19.Size = New Size(81, 15)
        Label19.TabIndex = 359
        Label19.Text = "Goods Name"
        ' TxtRATE
        TxtRATE.ActiveBackColor = Color.LightYellow
        TxtRATE.ActiveFont = New Font("Microsoft Sans Serif", 9F)
        TxtRATE.ActiveForeColor = Color.Black
        TxtRATE.AllowHelp = False
        TxtRATE.AllowsNegative = False
        TxtRATE.AllowsSpaces = True
        TxtRATE.AllowType = False
        TxtRATE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        TxtRATE.BackColor = Color.White
        TxtRATE.CharacterCasing = CharacterCasing.Upper
        TxtRATE.CharCase = False
        TxtRATE.conStr = Nothing
        TxtRATE.DecimalsPlaces = CShort(2)
        TxtRATE.EnableHelpButton = False
        TxtRATE.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtRATE.ForeColor = Color.Black
        TxtRATE.HasParentCntrl = True
        TxtRATE.HelpFieldName = ""
        TxtRATE.HelpImage = Nothing
        TxtRATE.HelpKeyField = ""
        TxtRATE.InActiveBackColor = Color.White
        TxtRATE.InActiveFont = New Font("Microsoft Sans Serif", 9F)
        TxtRATE.InActiveForeColor = Color.Black
        TxtRATE.Location = New Point(105, 146)
        TxtRATE.MaxValue = 999999999999999R
        TxtRATE.MinValue = 0R
        TxtRATE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.decimals
        TxtRATE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Basic
        TxtRATE.Name = "TxtRATE"
        TxtRATE.OpenHelpUp = False
        TxtRATE.PinCode = False
        TxtRATE.Size = New Size(68, 21)
        TxtRATE.TabIndex = 9
        TxtRATE.TableName = ""
        TxtRATE.Text = "0"
        TxtRATE.TextAlign = HorizontalAlignment.Right
        ' TxtPartyNm
        TxtPartyNm.ActiveBackColor = Color.LightYellow
        TxtPartyNm.ActiveFont = New Font("Microsoft Sans Serif", 9F)
        TxtPartyNm.ActiveForeColor = Color.Black
        TxtPartyNm.AllowHelp = False
        TxtPartyNm.AllowsNegative = False
        TxtPartyNm.AllowsSpaces = True
        TxtPartyNm.AllowType = False
        TxtPartyNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        TxtPartyNm.BackColor = Color.White
        TxtPartyNm.CharCase = True
        TxtPartyNm.conStr = Nothing
        TxtPartyNm.DecimalsPlaces = CShort(0)
        TxtPartyNm.EnableHelpButton = False
        TxtPartyNm.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtPartyNm.ForeColor = Color.Black
        TxtPartyNm.HasParentCntrl = True
        TxtPartyNm.HelpFieldName = ""
        TxtPartyNm.HelpImage = Nothing
        TxtPartyNm.HelpKeyField = ""
        TxtPartyNm.InActiveBackColor = Color.White
        TxtPartyNm.InActiveFont = New Font("Microsoft Sans Serif", 9F)
        TxtPartyNm.InActiveForeColor = Color.Black
        TxtPartyNm.Location = New Point(127, 63)
        TxtPartyNm.MaxValue = 999999999999999R
        TxtPartyNm.MinValue = 0R
        TxtPartyNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Basic
        TxtPartyNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Basic
        TxtPartyNm.Name = "TxtPartyNm"
        TxtPartyNm.OpenHelpUp = False
        TxtPartyNm.PinCode = False
        TxtPartyNm.ReadOnly = True
        TxtPartyNm.Size = New Size(345, 20)
        TxtPartyNm.TabIndex = 4
        TxtPartyNm.TableName = ""
        ' TxtQTY
        TxtQTY.ActiveBackColor = Color.LightYellow
        TxtQTY.ActiveFont = New Font("Microsoft Sans Serif", 9F)
        TxtQTY.ActiveForeColor = Color.Black
        TxtQTY.AllowHelp = False
        TxtQTY.AllowsNegative = False
        TxtQTY.AllowsSpaces = True
        TxtQTY.AllowType = False
        TxtQTY.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        TxtQTY.BackColor = Color.White
        TxtQTY.CharacterCasing = CharacterCasing.Upper
        TxtQTY.CharCase = False
        TxtQTY.conStr = Nothing
        TxtQTY.DecimalsPlaces = CShort(3)
        TxtQTY.EnableHelpButton = False
        TxtQTY.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtQTY.ForeColor = Color.Black
        TxtQTY.HasParentCntrl = True
        TxtQTY.HelpFieldName = ""
        TxtQTY.HelpImage = Nothing
        TxtQTY.HelpKeyField = ""
        TxtQTY.InActiveBackColor = Color.White
        TxtQTY.InActiveFont = New Font("Microsoft Sans Serif", 9F)
        TxtQTY.InActiveForeColor = Color.Black
        TxtQTY.Location = New Point(20, 146)
        TxtQTY.MaxValue = 999999999999999R
        TxtQTY.MinValue = 0R
        TxtQTY.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.decimals
        TxtQTY.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Basic
        TxtQTY.Name = "TxtQTY"
        TxtQTY.OpenHelpUp = False
        TxtQTY.PinCode = False
        TxtQTY.Size = New Size(73, 21)
        TxtQTY.TabIndex = 6
        TxtQTY.TableName = ""
        TxtQTY.Text = "0"
        TxtQTY.TextAlign = HorizontalAlignment.Right
        ' RdRate
        RdRate.AutoSize = True
        RdRate.Checked = True
        RdRate.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RdRate.Location = New Point(105, 122)
        RdRate.Name = "RdRate"
        RdRate.Size = New Size(51, 19)
        RdRate.TabIndex = 7
        RdRate.TabStop = True
        RdRate.Text = "Rate"
        RdRate.UseVisualStyleBackColor = True
        ' LblQTY
        LblQTY.AutoSize = True
        LblQTY.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblQTY.Location = New Point(20, 124)
        LblQTY.Name = "LblQTY"
        LblQTY.Size = New Size(51, 15)
        LblQTY.TabIndex = 357
        LblQTY.Text = "Quantity"
        ' RdValue
        RdValue.AutoSize = True
        RdValue.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RdValue.Location = New Point(180, 122)
        RdValue.Name = "RdValue"
        RdValue.Size = New Size(84, 19)
        RdValue.TabIndex = 8
        RdValue.Text = "Total Value"
        RdValue.UseVisualStyleBackColor = True
        ' TxtOrdNo
        TxtOrdNo.ActiveBackColor = Color.LightYellow
        TxtOrdNo.ActiveFont = New Font("Microsoft Sans Serif", 9F)
        TxtOrdNo.ActiveForeColor = Color.Black
        TxtOrdNo.AllowHelp = False
        TxtOrdNo.AllowsNegative = False
        TxtOrdNo.AllowsSpaces = True
        TxtOrdNo.AllowType = False
        TxtOrdNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        TxtOrdNo.CharCase = True
        TxtOrdNo.conStr = Nothing
        TxtOrdNo.DecimalsPlaces = CShort(0)
        TxtOrdNo.EnableHelpButton = False
        TxtOrdNo.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtOrdNo.ForeColor = Color.Black
        TxtOrdNo.HasParentCntrl = True
        TxtOrdNo.HelpFieldName = ""
        TxtOrdNo.HelpImage = Nothing
        TxtOrdNo.HelpKeyField = ""
        TxtOrdNo.InActiveBackColor = Color.White
        TxtOrdNo.InActiveFont = New Font("Microsoft Sans Serif", 9F)
        TxtOrdNo.InActiveForeColor = Color.Black
        TxtOrdNo.Location = New Point(127, 36)
        TxtOrdNo.MaxValue = 999999999999999R
        TxtOrdNo.MinValue = 0R
        TxtOrdNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Basic
        TxtOrdNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Basic
        TxtOrdNo.Name = "TxtOrdNo"
        TxtOrdNo.OpenHelpUp = False
        TxtOrdNo.PinCode = False
        TxtOrdNo.Size = New Size(108, 21)
        TxtOrdNo.TabIndex = 2
        TxtOrdNo.TableName = ""
        ' TxtGTOTAL
        TxtGTOTAL.ActiveBackColor = Color.LightYellow
        TxtGTOTAL.ActiveFont = New Font("Microsoft Sans Serif", 9F)
        TxtGTOTAL.ActiveForeColor = Color.Black
        TxtGTOTAL.AllowHelp = False
        TxtGTOTAL.AllowsNegative = False
        TxtGTOTAL.AllowsSpaces = True
        TxtGTOTAL.AllowType = False
        TxtGTOTAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        TxtGTOTAL.BackColor = Color.Gainsboro
        TxtGTOTAL.CharacterCasing = CharacterCasing.Upper
        TxtGTOTAL.CharCase = False
        TxtGTOTAL.conStr = Nothing
        TxtGTOTAL.DecimalsPlaces = CShort(3)
        TxtGTOTAL.Enabled = False
        TxtGTOTAL.EnableHelpButton = False
        TxtGTOTAL.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtGTOTAL.ForeColor = Color.Black
        TxtGTOTAL.HasParentCntrl = True
        TxtGTOTAL.HelpFieldName = ""
        TxtGTOTAL.HelpImage = Nothing
        TxtGTOTAL.HelpKeyField = ""
        TxtGTOTAL.InActiveBackColor = Color.White
        TxtGTOTAL.InActiveFont = New Font("Microsoft Sans Serif", 9F)
        TxtGTOTAL.InActiveForeColor = Color.Black
        TxtGTOTAL.Location = New Point(180, 146)
        TxtGTOTAL.MaxValue = 999999999999999R
        TxtGTOTAL.MinValue = 0R
        TxtGTOTAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.decimals
        TxtGTOTAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Basic
        TxtGTOTAL.Name = "TxtGTOTAL"
        TxtGTOTAL.OpenHelpUp = False
        TxtGTOTAL.PinCode = False
        TxtGTOTAL.Size = New Size(102, 21)
        TxtGTOTAL.TabIndex = 10
        TxtGTOTAL.TableName = ""
        TxtGTOTAL.Text = "0"
        TxtGTOTAL.TextAlign = HorizontalAlignment.Right
        ' Btnsave
        Btnsave.BackColor = Color.FromArgb(CByte(192), CByte(255), CByte(192))
        Btnsave.FlatAppearance.BorderColor = Color.Maroon
        Btnsave.FlatAppearance.BorderSize = 2
        Btnsave.Font = New Font("Arial", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Btnsave.ForeColor = Color.Maroon
        Btnsave.ImageAlign = ContentAlignment.MiddleLeft
        Btnsave.ImageKey = "(none)"
        Btnsave.Location = New Point(707, 124)
        Btnsave.Margin = New Padding(0)
        Btnsave.Name = "Btnsave"
        Btnsave.Size = New Size(58, 46)
        Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MiniMaxundExit
        Btnsave.TabIndex = 370
        Btnsave.Text = "Save" & vbCrLf & "F10"
        Btnsave.TextImageRelation = TextImageRelation.TextBeforeImage
        Btnsave.UseVisualStyleBackColor = False
        ' TxtGoodsNm
        TxtGoodsNm.ActiveBackColor = Color.LightYellow
        TxtGoodsNm.ActiveFont = New Font("Microsoft Sans Serif", 9F)
        TxtGoodsNm.ActiveForeColor = Color.Black
        TxtGoodsNm.AllowHelp = False
        TxtGoodsNm.AllowsNegative = False
        TxtGoodsNm.AllowsSpaces = True
        TxtGoodsNm.AllowType = False
        TxtGoodsNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        TxtGoodsNm.BackColor = Color.White
        TxtGoodsNm.CharacterCasing = CharacterCasing.Upper
        TxtGoodsNm.CharCase = False
        TxtGoodsNm.conStr = Nothing
        TxtGoodsNm.DecimalsPlaces = CShort(0)
        TxtGoodsNm.EnableHelpButton = False
        TxtGoodsNm.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtGoodsNm.ForeColor = Color.Black
        TxtGoodsNm.HasParentCntrl = True
        TxtGoodsNm.HelpFieldName = ""
        TxtGoodsNm.HelpImage = Nothing
        TxtGoodsNm.HelpKeyField = ""
        TxtGoodsNm.InActiveBackColor = Color.White
        TxtGoodsNm.InActiveFont = New Font("Microsoft Sans Serif", 9F)
        TxtGoodsNm.InActiveForeColor = Color.Black
        TxtGoodsNm.Location = New Point(149, 94)
        TxtGoodsNm.MaxValue = 999999999999999R
        TxtGoodsNm.MinValue = 0R
        TxtGoodsNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Basic
        TxtGoodsNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Basic
        TxtGoodsNm.Name = "TxtGoodsNm"
        TxtGoodsNm.OpenHelpUp = False
        TxtGoodsNm.PinCode = False
        TxtGoodsNm.ReadOnly = True
        TxtGoodsNm.Size = New Size(448, 21)
        TxtGoodsNm.TabIndex = 5
        TxtGoodsNm.TableName = ""
        ' DtORDDATE
        DtORDDATE.ActiveBackColor = Color.Yellow
        DtORDDATE.ActiveFont = New Font("Verdana", 9F)
        DtORDDATE.ActiveForeColor = Color.Red
        DtORDDATE.AllowBlank = True
        DtORDDATE.CalOnUp = False
        DtORDDATE.calVisible = True
        DtORDDATE.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DtORDDATE.ForeColor = Color.Black
        DtORDDATE.InActiveBackColor = Color.White
        DtORDDATE.InActiveFont = New Font("Verdana", 9F)
        DtORDDATE.InActiveForeColor = Color.Black
        DtORDDATE.InsertKeyMode = InsertKeyMode.Overwrite
        DtORDDATE.Location = New Point(127, 12)
        DtORDDATE.Mask = "00/00/0000"
        DtORDDATE.MaxDate = New Date(CLng(0))
        DtORDDATE.MinDate = New Date(CLng(0))
        DtORDDATE.Name = "DtORDDATE"
        DtORDDATE.ShowCalButton = True
        DtORDDATE.Size = New Size(69, 21)
        DtORDDATE.TabIndex = 1
        DtORDDATE.TextMaskFormat = MaskFormat.IncludePromptAndLiterals
        DtORDDATE.ToolTipText = "Invalid Date !!"
        DtORDDATE.ValidatingType = GetType(Date)
        ' BtnAddParty
        BtnAddParty.BackColor = Color.FromArgb(CByte(255), CByte(224), CByte(192))
        BtnAddParty.FlatAppearance.BorderColor = Color.Maroon
        BtnAddParty.FlatAppearance.BorderSize = 2
        BtnAddParty.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnAddParty.ForeColor = Color.Maroon
        BtnAddParty.ImageAlign = ContentAlignment.MiddleLeft
        BtnAddParty.ImageKey = "(none)"
        BtnAddParty.Location = New Point(104, 63)
        BtnAddParty.Margin = New Padding(0)
        BtnAddParty.Name = "BtnAddParty"
        BtnAddParty.Size = New Size(22, 21)
        BtnAddParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MiniMaxundExit
        BtnAddParty.TabIndex = 368
        BtnAddParty.TabStop = False
        BtnAddParty.Text = "A"
        BtnAddParty.UseVisualStyleBackColor = False
        ' Label5
        Label5.AutoSize = True
        Label5.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label5.Location = New Point(516, 66)
        Label5.Name = "Label5"
        Label5.Size = New Size(53, 15)
        Label5.TabIndex = 344
        Label5.Text = "GST No."
        ' LblBILL
        LblBILL.AutoSize = True
        LblBILL.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblBILL.Location = New Point(20, 39)
        LblBILL.Name = "LblBILL"
        LblBILL.Size = New Size(86, 15)
        LblBILL.TabIndex = 6
        LblBILL.Text = "Order Number"
        ' LblPGstNo
        LblPGstNo.BackColor = Color.White
        LblPGstNo.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblPGstNo.ForeColor = Color.Maroon
        LblPGstNo.Location = New Point(572, 63)
        LblPGstNo.Name = "LblPGstNo"
        LblPGstNo.Size = New Size(145, 21)
        LblPGstNo.TabIndex = 343
        LblPGstNo.TextAlign = ContentAlignment.MiddleLeft
        ' LblDATE
        LblDATE.AutoSize = True
        LblDATE.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblDATE.Location = New Point(20, 15)
        LblDATE.Name = "LblDATE"
        LblDATE.Size = New Size(67, 15)
        LblDATE.TabIndex = 4
        LblDATE.Text = "Order Date"
        ' ChkDirectParty
        ChkDirectParty.AutoSize = True
        ChkDirectParty.CheckAlign = ContentAlignment.TopCenter
        ChkDirectParty.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ChkDirectParty.Location = New Point(671, 28)
        ChkDirectParty.Name = "ChkDirectParty"
        ChkDirectParty.Size = New Size(67, 32)
        ChkDirectParty.TabIndex = 3
        ChkDirectParty.Text = "Direct Party"
        ChkDirectParty.UseVisualStyleBackColor = True
        ' Pnlgrid
        Pnlgrid.BtnPrnt = BtnPrnt
        Pnlgrid.BtnQry = BtnQry
        Pnlgrid.Controls.Add(Label4)
        Pnlgrid.Controls.Add(LblTRec)
        Pnlgrid.Controls.Add(TxtSearch)
        Pnlgrid.Controls.Add(Label14)
        Pnlgrid.Controls.Add(CboMonth)
        Pnlgrid.Controls.Add(Label1)
        Pnlgrid.Controls.Add(BtnNew)
        Pnlgrid.Controls.Add(BtnMod)
        Pnlgrid.Controls.Add(BtnRem)
        Pnlgrid.Controls.Add(BtnQry)
        Pnlgrid.Controls.Add(BtnPrnt)
        Pnlgrid.Controls.Add(BtnExit)
        Pnlgrid.Controls.Add(DGrdLst)
        Pnlgrid.DbFieldNames = Nothing
        Pnlgrid.DbPassword = ""
        Pnlgrid.DbSourceFile = ""
        Pnlgrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Cloud
        Pnlgrid.DbTableName = "GORDER"
        Pnlgrid.DesignChngOn = False
        Pnlgrid.DGrdLst = DGrdLst
        Pnlgrid.Location = New Point(0, 33)
        Pnlgrid.Name = "Pnlgrid"
        Pnlgrid.SetDbFldToQry = False
        Pnlgrid.Size = New Size(800, 484)
        Pnlgrid.TabIndex = 112
        Pnlgrid.TxtSearch = TxtSearch
        ' BtnPrnt
        BtnPrnt.BackColor = Color.White
        BtnPrnt.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnPrnt.Image = CType(resources.GetObject("BtnPrnt.Image"), Image)
        BtnPrnt.Location = New Point(652, 440)
        BtnPrnt.Name = "BtnPrnt"
        BtnPrnt.Size = New Size(68, 40)
        BtnPrnt.TabIndex = 7
        BtnPrnt.Text = "F8" & vbCrLf & "&Print"
        BtnPrnt.TextImageRelation = TextImageRelation.TextBeforeImage
        BtnPrnt.UseVisualStyleBackColor = False
        ' BtnQry
        BtnQry.BackColor = Color.White
        BtnQry.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnQry.Image = CType(resources.GetObject("BtnQry.Image"), Image)
        BtnQry.Location = New Point(581, 440)
        BtnQry.Name = "BtnQry"
        BtnQry.Size = New Size(69, 40)
        BtnQry.TabIndex = 6
        BtnQry.Text = "F9" & vbCrLf & "&Query"
        BtnQry.TextImageRelation = TextImageRelation.TextBeforeImage
        BtnQry.UseVisualStyleBackColor = False
        ' Label4
        Label4.AutoSize = True
        Label4.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label4.Location = New Point(73, 440)
        Label4.Name = "Label4"
        Label4.Size = New Size(40, 15)
        Label4.TabIndex = 374
        Label4.Text = "Count"
        ' LblTRec
        LblTRec.BackColor = Color.Gainsboro
        LblTRec.Font = New Font("Arial", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblTRec.Location = New Point(73, 459)
        LblTRec.Name = "LblTRec"
        LblTRec.Size = New Size(40, 20)
        LblTRec.TabIndex = 360
        LblTRec.Text = "0"
        LblTRec.TextAlign = ContentAlignment.MiddleRight
        ' TxtSearch
        TxtSearch.Location = New Point(4, 459)
        TxtSearch.Name = "TxtSearch"
        TxtSearch.Size = New Size(67, 20)
        TxtSearch.TabIndex = 2
        ' Label14
        Label14.AutoSize = True
        Label14.BackColor = Color.Transparent
        Label14.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label14.Location = New Point(156, 440)
        Label14.Name = "Label14"
        Label14.Size = New Size(40, 15)
        Label14.TabIndex = 272
        Label14.Text = "Month"
        ' CboMonth
        CboMonth.DropDownStyle = ComboBoxStyle.DropDownList
        CboMonth.FlatStyle = FlatStyle.System
        CboMonth.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CboMonth.FormattingEnabled = True
        CboMonth.Items.AddRange(New Object() {"All", "April", "May", "June", "July", "August", "September", "October", "November", "December", "January", "February", "March"})
        CboMonth.Location = New Point(142, 458)
        CboMonth.Name = "CboMonth"
        CboMonth.Size = New Size(81, 23)
        CboMonth.TabIndex = 271
        ' Label1
        Label1.AutoSize = True
        Label1.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label1.Location = New Point(3, 440)
        Label1.Name = "Label1"
        Label1.Size = New Size(46, 15)
        Label1.TabIndex = 1
        Label1.Text = "Search"
        ' BtnNew
        BtnNew.BackColor = Color.White
        BtnNew.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), Image)
        BtnNew.Location = New Point(353, 440)
        BtnNew.Name = "BtnNew"
        BtnNew.Size = New Size(67, 40)
        BtnNew.TabIndex = 3
        BtnNew.Text = "F2" & vbCrLf & "&New"
        BtnNew.TextImageRelation = TextImageRelation.TextBeforeImage
        BtnNew.UseVisualStyleBackColor = False
        ' BtnMod
        BtnMod.BackColor = Color.White
        BtnMod.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnMod.Image = CType(resources.GetObject("BtnMod.Image"), Image)
        BtnMod.Location = New Point(421, 440)
        BtnMod.Name = "BtnMod"
        BtnMod.Size = New Size(75, 40)
        BtnMod.TabIndex = 4
        BtnMod.Text = "F3" & vbCrLf & "&Modify"
        BtnMod.TextImageRelation = TextImageRelation.TextBeforeImage
        BtnMod.UseVisualStyleBackColor = False
        ' BtnRem
        BtnRem.BackColor = Color.White
        BtnRem.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnRem.Image = CType(resources.GetObject("BtnRem.Image"), Image)
        BtnRem.Location = New Point(498, 440)
        BtnRem.Name = "BtnRem"
        BtnRem.Size = New Size(81, 40)
        BtnRem.TabIndex = 5
        BtnRem.Text = "F4" & vbCrLf & "&Remove"
        BtnRem.TextImageRelation = TextImageRelation.TextBeforeImage
        BtnRem.UseVisualStyleBackColor = False
        ' BtnExit
        BtnExit.BackColor = Color.White
        BtnExit.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnExit.Image = CType(resources.GetObject("BtnExit.Image"), Image)
        BtnExit.Location = New Point(722, 440)
        BtnExit.Name = "BtnExit"
        BtnExit.Size = New Size(75, 40)
        BtnExit.TabIndex = 8
        BtnExit.Text = "F10" & vbCrLf & "E&xit"
        BtnExit.TextImageRelation = TextImageRelation.TextBeforeImage
        BtnExit.UseVisualStyleBackColor = False
        ' DGrdLst
        DGrdLst.AllowUserToAddRows = False
        DGrdLst.AllowUserToResizeRows = False
        DGrdLst.BackgroundColor = Color.WhiteSmoke
        DGrdLst.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DGrdLst.Columns.AddRange(New DataGridViewColumn() {DgORDDATE, DDgORDDATE, DgORDNO, DgPARTYNM, DgPGSTNo, DgGNAME, DgQTY, DgRate, DgTotal, DgPARTY, DgGOODS, DgSRNO})
        DGrdLst.Location = New Point(1, 0)
        DGrdLst.MultiSelect = False
        DGrdLst.Name = "DGrdLst"
        DGrdLst.RowHeadersWidth = 10
        DGrdLst.Size = New Size(796, 434)
        DGrdLst.TabIndex = 0
        ' DgORDDATE
        DgORDDATE.DataPropertyName = "ORDDATE"
        DgORDDATE.HeaderText = "Order Date"
        DgORDDATE.Name = "DgORDDATE"
        DgORDDATE.ReadOnly = True
        DgORDDATE.Visible = False
        DgORDDATE.Width = 75
        ' DDgORDDATE
        DDgORDDATE.DataPropertyName = "DORDDATE"
        DataGridViewCellStyle1.Format = "dd/MM/yyyy"
        DDgORDDATE.DefaultCellStyle = DataGridViewCellStyle1
        DDgORDDATE.HeaderText = "Order Date"
        DDgORDDATE.Name = "DDgORDDATE"
        DDgORDDATE.ReadOnly = True
        DDgORDDATE.Width = 75
        ' DgORDNO
        DgORDNO.DataPropertyName = "ORDNO"
        DgORDNO.HeaderText = "Order No."
        DgORDNO.Name = "DgORDNO"
        DgORDNO.ReadOnly = True
        DgORDNO.Width = 80
        ' DgPARTYNM
        DgPARTYNM.DataPropertyName = "PARTYNM"
        DgPARTYNM.HeaderText = "Party"
        DgPARTYNM.Name = "DgPARTYNM"
        DgPARTYNM.ReadOnly = True
        ' DgPGSTNo
        DgPGSTNo.DataPropertyName = "PGSTNo"
        DgPGSTNo.HeaderText = "GSTIN"
        DgPGSTNo.Name = "DgPGSTNo"
        DgPGSTNo.ReadOnly = True
        ' DgGNAME
        DgGNAME.DataPropertyName = "GNAME"
        DataGridViewCellStyle2.Alignment = DataGridViewContentAlignment.MiddleLeft
        DgGNAME.DefaultCellStyle = DataGridViewCellStyle2
        DgGNAME.HeaderText = "Goods Name"
        DgGNAME.Name = "DgGNAME"
        DgGNAME.ReadOnly = True
        ' DgQTY
        DgQTY.DataPropertyName = "QTY"
        DataGridViewCellStyle3.Alignment = DataGridViewContentAlignment.MiddleRight
        DgQTY.DefaultCellStyle = DataGridViewCellStyle3
        DgQTY.HeaderText = "Quantity"
        DgQTY.Name = "DgQTY"
        DgQTY.ReadOnly = True
        ' DgRate
        DgRate.DataPropertyName = "RATE"
        DataGridViewCellStyle4.Alignment = DataGridViewContentAlignment.MiddleRight
        DgRate.DefaultCellStyle = DataGridViewCellStyle4
        DgRate.HeaderText = "Rate"
        DgRate.Name = "DgRate"
        DgRate.ReadOnly = True
        ' DgTotal
        DgTotal.DataPropertyName = "TOTAL"
        DataGridViewCellStyle5.Alignment = DataGridViewContentAlignment.MiddleRight
        DgTotal.DefaultCellStyle = DataGridViewCellStyle5
        DgTotal.HeaderText = "Total"
        DgTotal.Name = "DgTotal"
        DgTotal.ReadOnly = True
        ' DgPARTY
        DgPARTY.DataPropertyName = "PARTY"
        DataGridViewCellStyle6.Alignment = DataGridViewContentAlignment.MiddleRight
        DgPARTY.DefaultCellStyle = DataGridViewCellStyle6
        DgPARTY.HeaderText = "Party ID"
        DgPARTY.Name = "DgPARTY"
        DgPARTY.ReadOnly = True
        DgPARTY.Width = 5
        ' DgGOODS
        DgGOODS.DataPropertyName = "GOODS"
        DgGOODS.HeaderText = "Goods id"
        DgGOODS.Name = "DgGOODS"
        DgGOODS.ReadOnly = True
        DgGOODS.Visible = False
        ' DgSRNO
        DgSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle7.Alignment = DataGridViewContentAlignment.MiddleRight
        DgSRNO.DefaultCellStyle = DataGridViewCellStyle7
        DgSRNO.HeaderText = "SrNo."
        DgSRNO.Name = "DgSRNO"
        DgSRNO.ReadOnly = True
        DgSRNO.Width = 5
        ' btn_exit
        btn_exit.BackColor = Color.White
        btn_exit.BackgroundImageLayout = ImageLayout.Stretch
        btn_exit.FlatAppearance.BorderColor = Color.Maroon
        btn_exit.FlatAppearance.BorderSize = 0
        btn_exit.FlatAppearance.MouseDownBackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        btn_exit.Font = New Font("Arial", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        btn_exit.ForeColor = Color.Red
        btn_exit.Location = New Point(770, 3)
        btn_exit.Margin = New Padding(0)
        btn_exit.Name = "btn_exit"
        btn_exit.Size = New Size(26, 26)
        btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MiniMaxundExit
        btn_exit.TabIndex = 110
        btn_exit.TabStop = False
        btn_exit.Text = "X"
        btn_exit.UseVisualStyleBackColor = False
        ' PnlGoodsH
        PnlGoodsH.BackColor = Color.LightCyan
        PnlGoodsH.BorderStyle = BorderStyle.FixedSingle
        PnlGoodsH.Controls.Add(BtnGAll)
        PnlGoodsH.Controls.Add(BtnGfilter)
        PnlGoodsH.Controls.Add(BtnGoodsBack)
        PnlGoodsH.Controls.Add(TextBox1)
        PnlGoodsH.Controls.Add(DgGoodsH)
        PnlGoodsH.Controls.Add(Label99)
        PnlGoodsH.Controls.Add(BtnGoodsNew)
        PnlGoodsH.Controls.Add(BtnGoodsModify)
        PnlGoodsH.DbFieldNames = Nothing
        PnlGoodsH.DbPassword = ""
        PnlGoodsH.DbSourceFile = ""
        PnlGoodsH.DbSourceType = mySWTOOL.melraRel.DbSrcTy.XML
        PnlGoodsH.DbTableName = "GGOODS"
        PnlGoodsH.DesignChngOn = False
        PnlGoodsH.DGrdLst = DgGoodsH
        PnlGoodsH.Location = New Point(368, 36)
        PnlGoodsH.Name = "PnlGoodsH"
        PnlGoodsH.SetDbFldToQry = False
        PnlGoodsH.Size = New Size(432, 481)
        PnlGoodsH.TabIndex = 667
        PnlGoodsH.TxtSearch = TextBox1
        PnlGoodsH.Visible = False
        ' BtnGAll
        BtnGAll.BackColor = Color.FromArgb(CByte(192), CByte(192), CByte(255))
        BtnGAll.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnGAll.Location = New Point(254, 453)
        BtnGAll.Name = "BtnGAll"
        BtnGAll.Size = New Size(33, 22)
        BtnGAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MiniMaxundExit
        BtnGAll.TabIndex = 554
        BtnGAll.Text = "All"
        BtnGAll.UseVisualStyleBackColor = False
        ' BtnGfilter
        BtnGfilter.BackColor = Color.FromArgb(CByte(255), CByte(192), CByte(255))
        BtnGfilter.Location = New Point(208, 452)
        BtnGfilter.Name = "BtnGfilter"
        BtnGfilter.Size = New Size(44, 24)
        BtnGfilter.TabIndex = 553
        BtnGfilter.Text = "Query"
        BtnGfilter.UseVisualStyleBackColor = False
        ' BtnGoodsBack
        BtnGoodsBack.BackColor = Color.FromArgb(CByte(255), CByte(192), CByte(192))
        BtnGoodsBack.BackgroundImageLayout = ImageLayout.None
        BtnGoodsBack.FlatAppearance.BorderColor = Color.Maroon
        BtnGoodsBack.FlatAppearance.BorderSize = 2
        BtnGoodsBack.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnGoodsBack.ForeColor = Color.Black
        BtnGoodsBack.ImageAlign = ContentAlignment.MiddleLeft
        BtnGoodsBack.ImageKey = "(none)"
        BtnGoodsBack.Location = New Point(3, 453)
        BtnGoodsBack.Margin = New Padding(0)
        BtnGoodsBack.Name = "BtnGoodsBack"
        BtnGoodsBack.Size = New Size(41, 23)
        BtnGoodsBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MiniMaxundExit
        BtnGoodsBack.TabIndex = 114
        BtnGoodsBack.Text = "Back"
        BtnGoodsBack.UseVisualStyleBackColor = False
        ' TextBox1
        TextBox1.Location = New Point(92, 454)
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New Size(114, 20)
        TextBox1.TabIndex = 113
        ' DgGoodsH
        DgGoodsH.AllowUserToAddRows = False
        DgGoodsH.AllowUserToResizeRows = False
        DgGoodsH.BackgroundColor = Color.LightCyan
        DataGridViewCellStyle8.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = SystemColors.Control
        DataGridViewCellStyle8.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle8.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = DataGridViewTriState.True
        DgGoodsH.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        DgGoodsH.Columns.AddRange(New DataGridViewColumn() {DgHGName, DgHCCode, DgHGCode, DgHGstRate, DgHCESSRT, DgHGTypeStr, DgHDetail, DgHGType, DgHUType, DgHGSrNo})
        DataGridViewCellStyle9.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = SystemColors.Window
        DataGridViewCellStyle9.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle9.ForeColor = SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = DataGridViewTriState.False
        DgGoodsH.DefaultCellStyle = DataGridViewCellStyle9
        DgGoodsH.Location = New Point(-1, -1)
        DgGoodsH.MultiSelect = False
        DgGoodsH.Name = "DgGoodsH"
        DgGoodsH.ReadOnly = True
        DgGoodsH.RowHeadersVisible = False
        DgGoodsH.RowHeadersWidth = 10
        DataGridViewCellStyle10.Font = New Font("Arial", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DgGoodsH.RowsDefaultCellStyle = DataGridViewCellStyle10
        DgGoodsH.Size = New Size(432, 448)
        DgGoodsH.TabIndex = 6
        ' DgHGName
        DgHGName.DataPropertyName = "NAME"
        DataGridViewCellStyle11.Alignment = DataGridViewContentAlignment.MiddleLeft
        DgHGName.DefaultCellStyle = DataGridViewCellStyle11
        DgHGName.HeaderText = "Goods Name"
        DgHGName.Name = "DgHGName"
        DgHGName.ReadOnly = True
        DgHGName.Resizable = DataGridViewTriState.True
        DgHGName.Width = 250
        ' DgHCCode
        DgHCCode.DataPropertyName = "CCODE"
        DgHCCode.HeaderText = "Item Code"
        DgHCCode.Name = "DgHCCode"
        DgHCCode.ReadOnly = True
        DgHCCode.Width = 80
        ' DgHGCode
        DgHGCode.DataPropertyName = "GCODE"
        DgHGCode.HeaderText = "HSN Code"
        DgHGCode.Name = "DgHGCode"
        DgHGCode.ReadOnly = True
        DgHGCode.Width = 60
        ' DgHGstRate
        DgHGstRate.DataPropertyName = "GSTRT"
        DataGridViewCellStyle12.Alignment = DataGridViewContentAlignment.MiddleRight
        DgHGstRate.DefaultCellStyle = DataGridViewCellStyle12
        DgHGstRate.HeaderText = "Gst Rate"
        DgHGstRate.Name = "DgHGstRate"
        DgHGstRate.ReadOnly = True
        DgHGstRate.Width = 60
        ' DgHCESSRT
        DgHCESSRT.DataPropertyName = "CESSRT"
        DataGridViewCellStyle13.Alignment = DataGridViewContentAlignment.MiddleRight
        DgHCESSRT.DefaultCellStyle = DataGridViewCellStyle13
        DgHCESSRT.HeaderText = "Cess Rate"
        DgHCESSRT.Name = "DgHCESSRT"
        DgHCESSRT.ReadOnly = True
        DgHCESSRT.Width = 60
        ' DgHGTypeStr
        DgHGTypeStr.DataPropertyName = "GTYPESTR"
        DgHGTypeStr.HeaderText = "GTypeStr"
        DgHGTypeStr.Name = "DgHGTypeStr"
        DgHGTypeStr.ReadOnly = True
        DgHGTypeStr.Visible = False
        ' DgHDetail
        DgHDetail.DataPropertyName = "DETAIL"
        DgHDetail.HeaderText = "Detail"
        DgHDetail.Name = "DgHDetail"
        DgHDetail.ReadOnly = True
        DgHDetail.Width = 150
        ' DgHGType
        DgHGType.DataPropertyName = "TYPE"
        DgHGType.HeaderText = "Type"
        DgHGType.Name = "DgHGType"
        DgHGType.ReadOnly = True
        DgHGType.Visible = False
        ' DgHUType
        DgHUType.DataPropertyName = "UTYPE"
        DgHUType.HeaderText = "UType"
        DgHUType.Name = "DgHUType"
        DgHUType.ReadOnly = True
        DgHUType.Visible = False
        ' DgHGSrNo
        DgHGSrNo.DataPropertyName = "SRNO"
        DataGridViewCellStyle14.Alignment = DataGridViewContentAlignment.MiddleRight
        DgHGSrNo.DefaultCellStyle = DataGridViewCellStyle14
        DgHGSrNo.HeaderText = "SrNo"
        DgHGSrNo.Name = "DgHGSrNo"
        DgHGSrNo.ReadOnly = True
        DgHGSrNo.Visible = False
        DgHGSrNo.Width = 5
        ' Label99
        Label99.AutoSize = True
        Label99.Location = New Point(48, 458)
        Label99.Name = "Label99"
        Label99.Size = New Size(41, 13)
        Label99.TabIndex = 112
        Label99.Text = "Search"
        ' BtnGoodsNew
        BtnGoodsNew.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        BtnGoodsNew.Location = New Point(292, 452)
        BtnGoodsNew.Name = "BtnGoodsNew"
        BtnGoodsNew.Size = New Size(63, 24)
        BtnGoodsNew.TabIndex = 110
        BtnGoodsNew.Text = "F2. New"
        BtnGoodsNew.UseVisualStyleBackColor = False
        ' BtnGoodsModify
        BtnGoodsModify.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        BtnGoodsModify.Location = New Point(356, 452)
        BtnGoodsModify.Name = "BtnGoodsModify"
        BtnGoodsModify.Size = New Size(71, 24)
        BtnGoodsModify.TabIndex = 111
        BtnGoodsModify.Text = "F3. Modify"
        BtnGoodsModify.UseVisualStyleBackColor = False
        ' PnlParty
        PnlParty.BackColor = Color.LightCyan
        PnlParty.BorderStyle = BorderStyle.FixedSingle
        PnlParty.Controls.Add(btnAll)
        PnlParty.Controls.Add(BtnFilter)
        PnlParty.Controls.Add(Label58)
        PnlParty.Controls.Add(CmbPCate)
        PnlParty.Controls.Add(BtnPartyBack)
        PnlParty.Controls.Add(TxtMSearch)
        PnlParty.Controls.Add(Label50)
        PnlParty.Controls.Add(BtnPNew)
        PnlParty.Controls.Add(BtnPMod)
        PnlParty.Controls.Add(DgPartyH)
        PnlParty.DbFieldNames = Nothing
        PnlParty.DbPassword = ""
        PnlParty.DbSourceFile = ""
        PnlParty.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Cloud
        PnlParty.DbTableName = "Balance"
        PnlParty.DesignChngOn = False
        PnlParty.DGrdLst = DgPartyH
        PnlParty.Location = New Point(180, 72)
        PnlParty.Name = "PnlParty"
        PnlParty.SetDbFldToQry = False
        PnlParty.Size = New Size(620, 445)
        PnlParty.TabIndex = 666
        PnlParty.TxtSearch = TxtMSearch
        PnlParty.Visible = False
        ' btnAll
        btnAll.BackColor = Color.FromArgb(CByte(192), CByte(192), CByte(255))
        btnAll.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnAll.Location = New Point(343, 416)
        btnAll.Name = "btnAll"
        btnAll.Size = New Size(33, 22)
        btnAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MiniMaxundExit
        btnAll.TabIndex = 552
        btnAll.Text = "All"
        btnAll.UseVisualStyleBackColor = False
        ' BtnFilter
        BtnFilter.BackColor = Color.FromArgb(CByte(255), CByte(192), CByte(255))
        BtnFilter.Location = New Point(297, 415)
        BtnFilter.Name = "BtnFilter"
        BtnFilter.Size = New Size(44, 24)
        BtnFilter.TabIndex = 551
        BtnFilter.Text = "Query"
        BtnFilter.UseVisualStyleBackColor = False
        ' Label58
        Label58.AutoSize = True
        Label58.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label58.Location = New Point(377, 420)
        Label58.Name = "Label58"
        Label58.Size = New Size(56, 15)
        Label58.TabIndex = 550
        Label58.Text = "Category"
        ' CmbPCate
        CmbPCate.DropDownStyle = ComboBoxStyle.DropDownList
        CmbPCate.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CmbPCate.FormattingEnabled = True
        CmbPCate.Items.AddRange(New Object() {"All", "Customer", "Supplier"})
        CmbPCate.Location = New Point(436, 416)
        CmbPCate.Name = "CmbPCate"
        CmbPCate.Size = New Size(82, 23)
        CmbPCate.TabIndex = 549
        ' BtnPartyBack
        BtnPartyBack.BackColor = Color.FromArgb(CByte(255), CByte(192), CByte(192))
        BtnPartyBack.BackgroundImageLayout = ImageLayout.None
        BtnPartyBack.FlatAppearance.BorderColor = Color.Maroon
        BtnPartyBack.FlatAppearance.BorderSize = 2
        BtnPartyBack.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BtnPartyBack.ForeColor = Color.Black
        BtnPartyBack.ImageAlign = ContentAlignment.MiddleLeft
        BtnPartyBack.ImageKey = "(none)"
        BtnPartyBack.Location = New Point(5, 416)
        BtnPartyBack.Margin = New Padding(0)
        BtnPartyBack.Name = "BtnPartyBack"
        BtnPartyBack.Size = New Size(41, 23)
        BtnPartyBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MiniMaxundExit
        BtnPartyBack.TabIndex = 114
        BtnPartyBack.Text = "Back"
        BtnPartyBack.UseVisualStyleBackColor = False
        ' TxtMSearch
        TxtMSearch.Location = New Point(138, 417)
        TxtMSearch.Name = "TxtMSearch"
        TxtMSearch.Size = New Size(156, 20)
        TxtMSearch.TabIndex = 113
        ' Label50
        Label50.AutoSize = True
        Label50.Location = New Point(93, 421)
        Label50.Name = "Label50"
        Label50.Size = New Size(41, 13)
        Label50.TabIndex = 112
        Label50.Text = "Search"
        ' BtnPNew
        BtnPNew.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        BtnPNew.Location = New Point(524, 415)
        BtnPNew.Name = "BtnPNew"
        BtnPNew.Size = New Size(40, 24)
        BtnPNew.TabIndex = 110
        BtnPNew.Text = "New"
        BtnPNew.UseVisualStyleBackColor = False
        ' BtnPMod
        BtnPMod.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        BtnPMod.Location = New Point(566, 415)
        BtnPMod.Name = "BtnPMod"
        BtnPMod.Size = New Size(48, 24)
        BtnPMod.TabIndex = 111
        BtnPMod.Text = "Modify"
        BtnPMod.UseVisualStyleBackColor = False
        ' DgPartyH
        DgPartyH.AllowUserToAddRows = False
        DgPartyH.AllowUserToResizeRows = False
        DgPartyH.BackgroundColor = Color.LightCyan
        DataGridViewCellStyle15.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = SystemColors.Control
        DataGridViewCellStyle15.Font = New Font("Arial", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle15.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = DataGridViewTriState.True
        DgPartyH.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        DgPartyH.Columns.AddRange(New DataGridViewColumn() {DgPName, DgPType, DgPTypeStr, DgPGstNoH, DgPCLBAL, DgPArea, DgPCity, DgPSrNo})
        DgPartyH.Location = New Point(-1, -1)
        DgPartyH.MultiSelect = False
        DgPartyH.Name = "DgPartyH"
        DgPartyH.ReadOnly = True
        DgPartyH.RowHeadersVisible = False
        DgPartyH.RowHeadersWidth = 10
        DataGridViewCellStyle16.Font = New Font("Arial", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DgPartyH.RowsDefaultCellStyle = DataGridViewCellStyle16
        DgPartyH.Size = New Size(620, 411)
        DgPartyH.TabIndex = 6
        ' DgPName
        DgPName.DataPropertyName = "PARTYNM"
        DataGridViewCellStyle17.Alignment = DataGridViewContentAlignment.MiddleLeft
        DgPName.DefaultCellStyle = DataGridViewCellStyle17
        DgPName.HeaderText = "Account"
        DgPName.Name = "DgPName"
        DgPName.ReadOnly = True
        DgPName.Resizable = DataGridViewTriState.True
        DgPName.Width = 250
        ' DgPType
        DgPType.DataPropertyName = "TYPE"
        DgPType.HeaderText = "PType"
        DgPType.Name = "DgPType"
        DgPType.ReadOnly = True
        DgPType.Visible = False
        ' DgPTypeStr
        DgPTypeStr.DataPropertyName = "PARTYPTY"
        DgPTypeStr.HeaderText = "Type"
        DgPTypeStr.Name = "DgPTypeStr"
        DgPTypeStr.ReadOnly = True
        ' DgPGstNoH
        DgPGstNoH.DataPropertyName = "GSTNO"
        DgPGstNoH.HeaderText = "GST No."
        DgPGstNoH.Name = "DgPGstNoH"
        DgPGstNoH.ReadOnly = True
        DgPGstNoH.Width = 150
        ' DgPCLBAL
        DgPCLBAL.DataPropertyName = "CLBAL"
        DgPCLBAL.HeaderText = "Balance"
        DgPCLBAL.Name = "DgPCLBAL"
        DgPCLBAL.ReadOnly = True
        ' DgPArea
        DgPArea.DataPropertyName = "PArea"
        DgPArea.HeaderText = "Area"
        DgPArea.Name = "DgPArea"
        DgPArea.ReadOnly = True
        ' DgPCity
        DgPCity.DataPropertyName = "PCity"
        DgPCity.HeaderText = "City"
        DgPCity.Name = "DgPCity"
        DgPCity.ReadOnly = True
        ' DgPSrNo
        DgPSrNo.DataPropertyName = "SRNO"
        DataGridViewCellStyle18.Alignment = DataGridViewContentAlignment.MiddleRight
        DgPSrNo.DefaultCellStyle = DataGridViewCellStyle18
        DgPSrNo.HeaderText = "SrNo"
        DgPSrNo.Name = "DgPSrNo"
        DgPSrNo.ReadOnly = True
        DgPSrNo.Visible = False
        DgPSrNo.Width = 56
        ' GOpOrder
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(800, 517)
        Controls.Add(btn_exit)
        Controls.Add(LblTitle)
        Controls.Add(PnlEntry)
        Controls.Add(Pnlgrid)
        Controls.Add(PnlParty)
        Controls.Add(PnlGoodsH)
        FormBorderStyle = FormBorderStyle.None
        KeyPreview = True
        Name = "GOpOrder"
        StartPosition = FormStartPosition.Manual
        Text = "GOpOrder"
        PnlEntry.ResumeLayout(False)
        PnlEntry.PerformLayout()
        PnlDirectParty.ResumeLayout(False)
        PnlDirectParty.PerformLayout()
        Pnlgrid.ResumeLayout(False)
        Pnlgrid.PerformLayout()
        CType(DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        PnlGoodsH.ResumeLayout(False)
        PnlGoodsH.PerformLayout()
        CType(DgGoodsH, System.ComponentModel.ISupportInitialize).EndInit()
        PnlParty.ResumeLayout(False)
        PnlParty.PerformLayout()
        CType(DgPartyH, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

End Class
End Namespace
