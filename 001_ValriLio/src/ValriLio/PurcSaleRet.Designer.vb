Namespace ValriLio
Partial Class PurcSaleRet
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PurcSaleRet))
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
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblCH_BILL = New System.Windows.Forms.Label()
        Me.LblDATE = New System.Windows.Forms.Label()
        Me.LblBILL = New System.Windows.Forms.Label()
        Me.LblPARTY = New System.Windows.Forms.Label()
        Me.LblAMOUNT = New System.Windows.Forms.Label()
        Me.LblREMARK = New System.Windows.Forms.Label()
        Me.LblAGENT = New System.Windows.Forms.Label()
        Me.LblTRADACC = New System.Windows.Forms.Label()
        Me.PnlEntry = New System.Windows.Forms.Panel()
        Me.TxtTradAcNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtAgentNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtPartyNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Btnsave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlGoodGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnGPrnt = New System.Windows.Forms.Button()
        Me.BtnGQry = New System.Windows.Forms.Button()
        Me.TxtGSearch = New System.Windows.Forms.TextBox()
        Me.DgGoodsDet = New System.Windows.Forms.DataGridView()
        Me.DgGNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgMARKA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGTOTAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGREMARK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGPREFNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGGOODS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgREFNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.BtnGNew = New System.Windows.Forms.Button()
        Me.BtnGMod = New System.Windows.Forms.Button()
        Me.BtnGRem = New System.Windows.Forms.Button()
        Me.BtnBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtAMOUNT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtBILL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DtDATE = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.CboCH_BILL = New System.Windows.Forms.ComboBox()
        Me.TxtREMARK1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtREMARK = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkGoods = New System.Windows.Forms.CheckBox()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlGoodEntry = New mySWTOOL.melraRel.MyPnlEntry()
        Me.LblNewMod = New System.Windows.Forms.Label()
        Me.TxtPREFNO = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblPREFNO = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtGAMOUNT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.BtnGSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnGBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblQTY = New System.Windows.Forms.Label()
        Me.TxtQTY = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblRATE = New System.Windows.Forms.Label()
        Me.TxtRATE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtGRemark = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblMARKA = New System.Windows.Forms.Label()
        Me.TxtMARKA = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblCOUNT = New System.Windows.Forms.Label()
        Me.TxtCOUNT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGoodsNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Pnlgrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnPrnt = New System.Windows.Forms.Button()
        Me.BtnQry = New System.Windows.Forms.Button()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnMod = New System.Windows.Forms.Button()
        Me.BtnRem = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.DDgDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBILL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAgentNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYCT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYAREA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTRADENM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgREMARK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgREMARK1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCH_BILL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAGENT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTRADACC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSLINK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLINK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSTATUS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlEntry.SuspendLayout()
        Me.PnlGoodGrid.SuspendLayout()
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGoodEntry.SuspendLayout()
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
        Me.LblTitle.Text = "PURCHASE RETURN INVOICE"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCH_BILL
        '
        Me.LblCH_BILL.AutoSize = True
        Me.LblCH_BILL.Location = New System.Drawing.Point(595, 74)
        Me.LblCH_BILL.Name = "LblCH_BILL"
        Me.LblCH_BILL.Size = New System.Drawing.Size(40, 13)
        Me.LblCH_BILL.TabIndex = 2
        Me.LblCH_BILL.Text = "Entry ?"
        '
        'LblDATE
        '
        Me.LblDATE.AutoSize = True
        Me.LblDATE.Location = New System.Drawing.Point(595, 12)
        Me.LblDATE.Name = "LblDATE"
        Me.LblDATE.Size = New System.Drawing.Size(30, 13)
        Me.LblDATE.TabIndex = 4
        Me.LblDATE.Text = "Date"
        '
        'LblBILL
        '
        Me.LblBILL.AutoSize = True
        Me.LblBILL.Location = New System.Drawing.Point(595, 43)
        Me.LblBILL.Name = "LblBILL"
        Me.LblBILL.Size = New System.Drawing.Size(28, 13)
        Me.LblBILL.TabIndex = 6
        Me.LblBILL.Text = "No#"
        '
        'LblPARTY
        '
        Me.LblPARTY.AutoSize = True
        Me.LblPARTY.Location = New System.Drawing.Point(9, 42)
        Me.LblPARTY.Name = "LblPARTY"
        Me.LblPARTY.Size = New System.Drawing.Size(31, 13)
        Me.LblPARTY.TabIndex = 8
        Me.LblPARTY.Text = "Party"
        '
        'LblAMOUNT
        '
        Me.LblAMOUNT.AutoSize = True
        Me.LblAMOUNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAMOUNT.Location = New System.Drawing.Point(493, 387)
        Me.LblAMOUNT.Name = "LblAMOUNT"
        Me.LblAMOUNT.Size = New System.Drawing.Size(99, 15)
        Me.LblAMOUNT.TabIndex = 10
        Me.LblAMOUNT.Text = "Total Bill Amount"
        '
        'LblREMARK
        '
        Me.LblREMARK.AutoSize = True
        Me.LblREMARK.Location = New System.Drawing.Point(9, 388)
        Me.LblREMARK.Name = "LblREMARK"
        Me.LblREMARK.Size = New System.Drawing.Size(44, 13)
        Me.LblREMARK.TabIndex = 12
        Me.LblREMARK.Text = "Remark"
        '
        'LblAGENT
        '
        Me.LblAGENT.AutoSize = True
        Me.LblAGENT.Location = New System.Drawing.Point(9, 73)
        Me.LblAGENT.Name = "LblAGENT"
        Me.LblAGENT.Size = New System.Drawing.Size(35, 13)
        Me.LblAGENT.TabIndex = 30
        Me.LblAGENT.Text = "Agent"
        '
        'LblTRADACC
        '
        Me.LblTRADACC.AutoSize = True
        Me.LblTRADACC.Location = New System.Drawing.Point(9, 12)
        Me.LblTRADACC.Name = "LblTRADACC"
        Me.LblTRADACC.Size = New System.Drawing.Size(64, 13)
        Me.LblTRADACC.TabIndex = 136
        Me.LblTRADACC.Text = "Trading A/c"
        '
        'PnlEntry
        '
        Me.PnlEntry.Controls.Add(Me.TxtTradAcNm)
        Me.PnlEntry.Controls.Add(Me.TxtAgentNm)
        Me.PnlEntry.Controls.Add(Me.TxtPartyNm)
        Me.PnlEntry.Controls.Add(Me.Btnsave)
        Me.PnlEntry.Controls.Add(Me.PnlGoodGrid)
        Me.PnlEntry.Controls.Add(Me.BtnBack)
        Me.PnlEntry.Controls.Add(Me.LblBILL)
        Me.PnlEntry.Controls.Add(Me.LblAMOUNT)
        Me.PnlEntry.Controls.Add(Me.TxtAMOUNT)
        Me.PnlEntry.Controls.Add(Me.TxtBILL)
        Me.PnlEntry.Controls.Add(Me.DtDATE)
        Me.PnlEntry.Controls.Add(Me.CboCH_BILL)
        Me.PnlEntry.Controls.Add(Me.LblDATE)
        Me.PnlEntry.Controls.Add(Me.LblCH_BILL)
        Me.PnlEntry.Controls.Add(Me.TxtREMARK1)
        Me.PnlEntry.Controls.Add(Me.LblREMARK)
        Me.PnlEntry.Controls.Add(Me.TxtREMARK)
        Me.PnlEntry.Controls.Add(Me.LblPARTY)
        Me.PnlEntry.Controls.Add(Me.LblAGENT)
        Me.PnlEntry.Controls.Add(Me.LblTRADACC)
        Me.PnlEntry.Controls.Add(Me.ChkGoods)
        Me.PnlEntry.Location = New System.Drawing.Point(0, 33)
        Me.PnlEntry.Name = "PnlEntry"
        Me.PnlEntry.Size = New System.Drawing.Size(800, 484)
        Me.PnlEntry.TabIndex = 103
        Me.PnlEntry.Visible = False
        '
        'TxtTradAcNm
        '
        Me.TxtTradAcNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTradAcNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTradAcNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTradAcNm.AllowHelp = False
        Me.TxtTradAcNm.AllowsNegative = False
        Me.TxtTradAcNm.AllowsSpaces = True
        Me.TxtTradAcNm.AllowType = False
        Me.TxtTradAcNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Pascal
        Me.TxtTradAcNm.BackColor = System.Drawing.Color.White
        Me.TxtTradAcNm.BlankRowAdd = False
        Me.TxtTradAcNm.CharCase = True
        Me.TxtTradAcNm.conStr = Nothing
        Me.TxtTradAcNm.DbCondition = "TYPE=1"
        Me.TxtTradAcNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtTradAcNm.DbFieldWidth = New Integer() {350, 120, 100, 50, 50}
        Me.TxtTradAcNm.DbGridHeadText = New String() {"AGENT A/C", "A/C TYPE", "BALANCE", "TYPE", "SRNO"}
        Me.TxtTradAcNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtTradAcNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtTradAcNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessDb
        Me.TxtTradAcNm.DbTableName = "BALANCE"
        Me.TxtTradAcNm.DecimalsPlaces = CType(0, Short)
        Me.TxtTradAcNm.EnableHelpButton = False
        Me.TxtTradAcNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTradAcNm.ForeColor = System.Drawing.Color.Black
        Me.TxtTradAcNm.GrdHlp = Nothing
        Me.TxtTradAcNm.GridAllowSorted = True
        Me.TxtTradAcNm.HasParentCntrl = True
        Me.TxtTradAcNm.HelpFieldName = ""
        Me.TxtTradAcNm.HelpImage = Nothing
        Me.TxtTradAcNm.HelpKeyField = ""
        Me.TxtTradAcNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTradAcNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTradAcNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTradAcNm.Location = New System.Drawing.Point(88, 8)
        Me.TxtTradAcNm.MaxValue = 999999999999999.0R
        Me.TxtTradAcNm.MinValue = 0R
        Me.TxtTradAcNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtTradAcNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtTradAcNm.Name = "TxtTradAcNm"
        Me.TxtTradAcNm.OpenHelpUp = False
        Me.TxtTradAcNm.PinCode = False
        Me.TxtTradAcNm.ReadOnly = True
        Me.TxtTradAcNm.Size = New System.Drawing.Size(477, 21)
        Me.TxtTradAcNm.TabIndex = 1
        Me.TxtTradAcNm.TableName = ""
        Me.TxtTradAcNm.TxtSearch = Nothing
        '
        'TxtAgentNm
        '
        Me.TxtAgentNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAgentNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAgentNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAgentNm.AllowHelp = False
        Me.TxtAgentNm.AllowsNegative = False
        Me.TxtAgentNm.AllowsSpaces = True
        Me.TxtAgentNm.AllowType = False
        Me.TxtAgentNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Pascal
        Me.TxtAgentNm.BackColor = System.Drawing.Color.White
        Me.TxtAgentNm.BlankRowAdd = False
        Me.TxtAgentNm.CharCase = True
        Me.TxtAgentNm.conStr = Nothing
        Me.TxtAgentNm.DbCondition = "TYPE=1"
        Me.TxtAgentNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtAgentNm.DbFieldWidth = New Integer() {350, 120, 100, 50, 50}
        Me.TxtAgentNm.DbGridHeadText = New String() {"AGENT A/C", "A/C TYPE", "BALANCE", "TYPE", "SRNO"}
        Me.TxtAgentNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAgentNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtAgentNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessDb
        Me.TxtAgentNm.DbTableName = "BALANCE"
        Me.TxtAgentNm.DecimalsPlaces = CType(0, Short)
        Me.TxtAgentNm.EnableHelpButton = False
        Me.TxtAgentNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAgentNm.ForeColor = System.Drawing.Color.Black
        Me.TxtAgentNm.GrdHlp = Nothing
        Me.TxtAgentNm.GridAllowSorted = True
        Me.TxtAgentNm.HasParentCntrl = True
        Me.TxtAgentNm.HelpFieldName = ""
        Me.TxtAgentNm.HelpImage = Nothing
        Me.TxtAgentNm.HelpKeyField = ""
        Me.TxtAgentNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAgentNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAgentNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAgentNm.Location = New System.Drawing.Point(88, 69)
        Me.TxtAgentNm.MaxValue = 999999999999999.0R
        Me.TxtAgentNm.MinValue = 0R
        Me.TxtAgentNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtAgentNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtAgentNm.Name = "TxtAgentNm"
        Me.TxtAgentNm.OpenHelpUp = False
        Me.TxtAgentNm.PinCode = False
        Me.TxtAgentNm.ReadOnly = True
        Me.TxtAgentNm.Size = New System.Drawing.Size(477, 21)
        Me.TxtAgentNm.TabIndex = 7
        Me.TxtAgentNm.TableName = ""
        Me.TxtAgentNm.TxtSearch = Nothing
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
        Me.TxtPartyNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Pascal
        Me.TxtPartyNm.BackColor = System.Drawing.Color.White
        Me.TxtPartyNm.BlankRowAdd = False
        Me.TxtPartyNm.CharCase = True
        Me.TxtPartyNm.conStr = Nothing
        Me.TxtPartyNm.DbCondition = ""
        Me.TxtPartyNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtPartyNm.DbFieldWidth = New Integer() {350, 120, 100, 50, 50}
        Me.TxtPartyNm.DbGridHeadText = New String() {"PARTY A/C", "A/C TYPE", "BALANCE", "TYPE", "SRNO"}
        Me.TxtPartyNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtPartyNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtPartyNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessDb
        Me.TxtPartyNm.DbTableName = "BALANCE"
        Me.TxtPartyNm.DecimalsPlaces = CType(0, Short)
        Me.TxtPartyNm.EnableHelpButton = False
        Me.TxtPartyNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPartyNm.ForeColor = System.Drawing.Color.Black
        Me.TxtPartyNm.GrdHlp = Nothing
        Me.TxtPartyNm.GridAllowSorted = True
        Me.TxtPartyNm.HasParentCntrl = True
        Me.TxtPartyNm.HelpFieldName = ""
        Me.TxtPartyNm.HelpImage = Nothing
        Me.TxtPartyNm.HelpKeyField = ""
        Me.TxtPartyNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPartyNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPartyNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPartyNm.Location = New System.Drawing.Point(88, 38)
        Me.TxtPartyNm.MaxValue = 999999999999999.0R
        Me.TxtPartyNm.MinValue = 0R
        Me.TxtPartyNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtPartyNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtPartyNm.Name = "TxtPartyNm"
        Me.TxtPartyNm.OpenHelpUp = False
        Me.TxtPartyNm.PinCode = False
        Me.TxtPartyNm.ReadOnly = True
        Me.TxtPartyNm.Size = New System.Drawing.Size(477, 21)
        Me.TxtPartyNm.TabIndex = 6
        Me.TxtPartyNm.TableName = ""
        Me.TxtPartyNm.TxtSearch = Nothing
        '
        'Btnsave
        '
        Me.Btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btnsave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Btnsave.FlatAppearance.BorderSize = 2
        Me.Btnsave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnsave.ForeColor = System.Drawing.Color.Maroon
        Me.Btnsave.ImageKey = "(none)"
        Me.Btnsave.Location = New System.Drawing.Point(697, 432)
        Me.Btnsave.Margin = New System.Windows.Forms.Padding(0)
        Me.Btnsave.Name = "Btnsave"
        Me.Btnsave.Size = New System.Drawing.Size(92, 43)
        Me.Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.GiveFlabyView
        Me.Btnsave.TabIndex = 27
        Me.Btnsave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.Btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btnsave.UseVisualStyleBackColor = False
        '
        'PnlGoodGrid
        '
        Me.PnlGoodGrid.BackColor = System.Drawing.Color.Snow
        Me.PnlGoodGrid.BtnPrnt = Me.BtnGPrnt
        Me.PnlGoodGrid.BtnQry = Me.BtnGQry
        Me.PnlGoodGrid.Controls.Add(Me.TxtGSearch)
        Me.PnlGoodGrid.Controls.Add(Me.DgGoodsDet)
        Me.PnlGoodGrid.Controls.Add(Me.Label8)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGNew)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGMod)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGRem)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGQry)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGPrnt)
        Me.PnlGoodGrid.DbFieldNames = Nothing
        Me.PnlGoodGrid.DbPassword = ""
        Me.PnlGoodGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGoodGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessDb
        Me.PnlGoodGrid.DbTableName = "gooddet"
        Me.PnlGoodGrid.DesignChngOn = False
        Me.PnlGoodGrid.DGrdLst = Me.DgGoodsDet
        Me.PnlGoodGrid.Location = New System.Drawing.Point(0, 98)
        Me.PnlGoodGrid.Name = "PnlGoodGrid"
        Me.PnlGoodGrid.SetDbFldToQry = False
        Me.PnlGoodGrid.Size = New System.Drawing.Size(800, 276)
        Me.PnlGoodGrid.TabIndex = 10
        Me.PnlGoodGrid.TxtSearch = Me.TxtGSearch
        '
        'BtnGPrnt
        '
        Me.BtnGPrnt.Location = New System.Drawing.Point(409, 232)
        Me.BtnGPrnt.Name = "BtnGPrnt"
        Me.BtnGPrnt.Size = New System.Drawing.Size(56, 40)
        Me.BtnGPrnt.TabIndex = 6
        Me.BtnGPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        Me.BtnGPrnt.Visible = False
        '
        'BtnGQry
        '
        Me.BtnGQry.Image = CType(resources.GetObject("BtnGQry.Image"), System.Drawing.Image)
        Me.BtnGQry.Location = New System.Drawing.Point(720, 232)
        Me.BtnGQry.Name = "BtnGQry"
        Me.BtnGQry.Size = New System.Drawing.Size(74, 40)
        Me.BtnGQry.TabIndex = 5
        Me.BtnGQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        Me.BtnGQry.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'TxtGSearch
        '
        Me.TxtGSearch.Location = New System.Drawing.Point(5, 251)
        Me.TxtGSearch.Name = "TxtGSearch"
        Me.TxtGSearch.Size = New System.Drawing.Size(100, 20)
        Me.TxtGSearch.TabIndex = 8
        '
        'DgGoodsDet
        '
        Me.DgGoodsDet.AllowUserToAddRows = False
        Me.DgGoodsDet.AllowUserToResizeRows = False
        Me.DgGoodsDet.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DgGoodsDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgGNAME, Me.DgQTY, Me.DgMARKA, Me.DgRATE, Me.DgGTOTAL, Me.DgCOUNT, Me.DgGREMARK, Me.DgGPREFNO, Me.DgGSRNO, Me.DgGGOODS, Me.DgGDATE, Me.DgGTYPE, Me.DgREFNO})
        Me.DgGoodsDet.Location = New System.Drawing.Point(3, 1)
        Me.DgGoodsDet.MultiSelect = False
        Me.DgGoodsDet.Name = "DgGoodsDet"
        Me.DgGoodsDet.RowHeadersWidth = 10
        Me.DgGoodsDet.Size = New System.Drawing.Size(795, 227)
        Me.DgGoodsDet.TabIndex = 7
        '
        'DgGNAME
        '
        Me.DgGNAME.DataPropertyName = "GNAME"
        Me.DgGNAME.HeaderText = "Goods/Item"
        Me.DgGNAME.Name = "DgGNAME"
        Me.DgGNAME.ReadOnly = True
        Me.DgGNAME.Width = 200
        '
        'DgQTY
        '
        Me.DgQTY.DataPropertyName = "QTY"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQTY.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgQTY.HeaderText = "Quantity"
        Me.DgQTY.Name = "DgQTY"
        Me.DgQTY.ReadOnly = True
        Me.DgQTY.Width = 80
        '
        'DgMARKA
        '
        Me.DgMARKA.DataPropertyName = "MARKA"
        Me.DgMARKA.HeaderText = "MarkA"
        Me.DgMARKA.Name = "DgMARKA"
        Me.DgMARKA.ReadOnly = True
        '
        'DgRATE
        '
        Me.DgRATE.DataPropertyName = "RATE"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgRATE.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgRATE.HeaderText = "Rate"
        Me.DgRATE.Name = "DgRATE"
        Me.DgRATE.ReadOnly = True
        Me.DgRATE.Width = 80
        '
        'DgGTOTAL
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGTOTAL.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgGTOTAL.HeaderText = "Amount"
        Me.DgGTOTAL.Name = "DgGTOTAL"
        Me.DgGTOTAL.ReadOnly = True
        '
        'DgCOUNT
        '
        Me.DgCOUNT.DataPropertyName = "COUNT"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCOUNT.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgCOUNT.HeaderText = "Piece"
        Me.DgCOUNT.Name = "DgCOUNT"
        Me.DgCOUNT.ReadOnly = True
        '
        'DgGREMARK
        '
        Me.DgGREMARK.DataPropertyName = "REMARK"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgGREMARK.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgGREMARK.HeaderText = "Remark"
        Me.DgGREMARK.Name = "DgGREMARK"
        Me.DgGREMARK.ReadOnly = True
        '
        'DgGPREFNO
        '
        Me.DgGPREFNO.DataPropertyName = "GPREFNO"
        Me.DgGPREFNO.HeaderText = "Against Purch#"
        Me.DgGPREFNO.Name = "DgGPREFNO"
        Me.DgGPREFNO.Visible = False
        '
        'DgGSRNO
        '
        Me.DgGSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGSRNO.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgGSRNO.HeaderText = "Srno"
        Me.DgGSRNO.Name = "DgGSRNO"
        Me.DgGSRNO.ReadOnly = True
        '
        'DgGGOODS
        '
        Me.DgGGOODS.DataPropertyName = "GOODS"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGGOODS.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgGGOODS.HeaderText = "Goods ID"
        Me.DgGGOODS.Name = "DgGGOODS"
        Me.DgGGOODS.ReadOnly = True
        '
        'DgGDATE
        '
        Me.DgGDATE.DataPropertyName = "DATE"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgGDATE.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgGDATE.HeaderText = "Date"
        Me.DgGDATE.Name = "DgGDATE"
        Me.DgGDATE.ReadOnly = True
        Me.DgGDATE.Visible = False
        Me.DgGDATE.Width = 75
        '
        'DgGTYPE
        '
        Me.DgGTYPE.DataPropertyName = "TYPE"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGTYPE.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgGTYPE.HeaderText = "TYPE"
        Me.DgGTYPE.Name = "DgGTYPE"
        Me.DgGTYPE.ReadOnly = True
        Me.DgGTYPE.Visible = False
        '
        'DgREFNO
        '
        Me.DgREFNO.DataPropertyName = "REFNO"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgREFNO.DefaultCellStyle = DataGridViewCellStyle10
        Me.DgREFNO.HeaderText = "REFNO"
        Me.DgREFNO.Name = "DgREFNO"
        Me.DgREFNO.ReadOnly = True
        Me.DgREFNO.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(5, 234)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Search"
        '
        'BtnGNew
        '
        Me.BtnGNew.Image = CType(resources.GetObject("BtnGNew.Image"), System.Drawing.Image)
        Me.BtnGNew.Location = New System.Drawing.Point(472, 232)
        Me.BtnGNew.Name = "BtnGNew"
        Me.BtnGNew.Size = New System.Drawing.Size(71, 40)
        Me.BtnGNew.TabIndex = 1
        Me.BtnGNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        Me.BtnGNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'BtnGMod
        '
        Me.BtnGMod.Image = CType(resources.GetObject("BtnGMod.Image"), System.Drawing.Image)
        Me.BtnGMod.Location = New System.Drawing.Point(548, 232)
        Me.BtnGMod.Name = "BtnGMod"
        Me.BtnGMod.Size = New System.Drawing.Size(78, 40)
        Me.BtnGMod.TabIndex = 2
        Me.BtnGMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        Me.BtnGMod.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'BtnGRem
        '
        Me.BtnGRem.Image = CType(resources.GetObject("BtnGRem.Image"), System.Drawing.Image)
        Me.BtnGRem.Location = New System.Drawing.Point(631, 232)
        Me.BtnGRem.Name = "BtnGRem"
        Me.BtnGRem.Size = New System.Drawing.Size(84, 40)
        Me.BtnGRem.TabIndex = 3
        Me.BtnGRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.BtnGRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBack.FlatAppearance.BorderSize = 2
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBack.ImageKey = "(none)"
        Me.BtnBack.Location = New System.Drawing.Point(12, 432)
        Me.BtnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(46, 39)
        Me.BtnBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.GiveFlabyView
        Me.BtnBack.TabIndex = 28
        Me.BtnBack.Text = "&Back" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esc."
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'TxtAMOUNT
        '
        Me.TxtAMOUNT.ActiveBackColor = System.Drawing.Color.White
        Me.TxtAMOUNT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAMOUNT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.AllowHelp = False
        Me.TxtAMOUNT.AllowsNegative = False
        Me.TxtAMOUNT.AllowsSpaces = True
        Me.TxtAMOUNT.AllowType = False
        Me.TxtAMOUNT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Pascal
        Me.TxtAMOUNT.BackColor = System.Drawing.Color.White
        Me.TxtAMOUNT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAMOUNT.CharCase = False
        Me.TxtAMOUNT.conStr = Nothing
        Me.TxtAMOUNT.DecimalsPlaces = CType(2, Short)
        Me.TxtAMOUNT.EnableHelpButton = False
        Me.TxtAMOUNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAMOUNT.ForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.HasParentCntrl = True
        Me.TxtAMOUNT.HelpFieldName = ""
        Me.TxtAMOUNT.HelpImage = Nothing
        Me.TxtAMOUNT.HelpKeyField = ""
        Me.TxtAMOUNT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAMOUNT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAMOUNT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.Location = New System.Drawing.Point(637, 384)
        Me.TxtAMOUNT.MaxValue = 999999999999999.0R
        Me.TxtAMOUNT.MinValue = 0R
        Me.TxtAMOUNT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Without_New_Line
        Me.TxtAMOUNT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtAMOUNT.Name = "TxtAMOUNT"
        Me.TxtAMOUNT.OpenHelpUp = False
        Me.TxtAMOUNT.PinCode = False
        Me.TxtAMOUNT.Size = New System.Drawing.Size(100, 21)
        Me.TxtAMOUNT.TabIndex = 13
        Me.TxtAMOUNT.TableName = ""
        Me.TxtAMOUNT.Text = "0"
        Me.TxtAMOUNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtBILL
        '
        Me.TxtBILL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtBILL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBILL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtBILL.AllowHelp = False
        Me.TxtBILL.AllowsNegative = False
        Me.TxtBILL.AllowsSpaces = True
        Me.TxtBILL.AllowType = False
        Me.TxtBILL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Pascal
        Me.TxtBILL.CharCase = True
        Me.TxtBILL.conStr = Nothing
        Me.TxtBILL.DecimalsPlaces = CType(0, Short)
        Me.TxtBILL.EnableHelpButton = False
        Me.TxtBILL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBILL.ForeColor = System.Drawing.Color.Black
        Me.TxtBILL.HasParentCntrl = True
        Me.TxtBILL.HelpFieldName = ""
        Me.TxtBILL.HelpImage = Nothing
        Me.TxtBILL.HelpKeyField = ""
        Me.TxtBILL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtBILL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBILL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtBILL.Location = New System.Drawing.Point(644, 39)
        Me.TxtBILL.MaxValue = 999999999999999.0R
        Me.TxtBILL.MinValue = 0R
        Me.TxtBILL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtBILL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtBILL.Name = "TxtBILL"
        Me.TxtBILL.OpenHelpUp = False
        Me.TxtBILL.PinCode = False
        Me.TxtBILL.Size = New System.Drawing.Size(132, 21)
        Me.TxtBILL.TabIndex = 3
        Me.TxtBILL.TableName = ""
        '
        'DtDATE
        '
        Me.DtDATE.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtDATE.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDATE.ActiveForeColor = System.Drawing.Color.Red
        Me.DtDATE.AllowBlank = True
        Me.DtDATE.CalOnUp = False
        Me.DtDATE.calVisible = True
        Me.DtDATE.ForeColor = System.Drawing.Color.Black
        Me.DtDATE.InActiveBackColor = System.Drawing.Color.White
        Me.DtDATE.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDATE.InActiveForeColor = System.Drawing.Color.Black
        Me.DtDATE.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtDATE.Location = New System.Drawing.Point(644, 8)
        Me.DtDATE.Mask = "00/00/0000"
        Me.DtDATE.MaxDate = New Date(0)
        Me.DtDATE.MinDate = New Date(0)
        Me.DtDATE.Name = "DtDATE"
        Me.DtDATE.ShowCalButton = True
        Me.DtDATE.Size = New System.Drawing.Size(69, 20)
        Me.DtDATE.TabIndex = 2
        Me.DtDATE.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtDATE.ToolTipText = "Invalid Date !!"
        Me.DtDATE.ValidatingType = GetType(Date)
        '
        'CboCH_BILL
        '
        Me.CboCH_BILL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCH_BILL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboCH_BILL.FormattingEnabled = True
        Me.CboCH_BILL.Items.AddRange(New Object() {"No", "Yes"})
        Me.CboCH_BILL.Location = New System.Drawing.Point(644, 69)
        Me.CboCH_BILL.Name = "CboCH_BILL"
        Me.CboCH_BILL.Size = New System.Drawing.Size(58, 23)
        Me.CboCH_BILL.TabIndex = 9
        '
        'TxtREMARK1
        '
        Me.TxtREMARK1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtREMARK1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK1.AllowHelp = False
        Me.TxtREMARK1.AllowsNegative = False
        Me.TxtREMARK1.AllowsSpaces = True
        Me.TxtREMARK1.AllowType = False
        Me.TxtREMARK1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Pascal
        Me.TxtREMARK1.CharCase = True
        Me.TxtREMARK1.conStr = Nothing
        Me.TxtREMARK1.DecimalsPlaces = CType(0, Short)
        Me.TxtREMARK1.EnableHelpButton = False
        Me.TxtREMARK1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtREMARK1.ForeColor = System.Drawing.Color.Black
        Me.TxtREMARK1.HasParentCntrl = True
        Me.TxtREMARK1.HelpFieldName = ""
        Me.TxtREMARK1.HelpImage = Nothing
        Me.TxtREMARK1.HelpKeyField = ""
        Me.TxtREMARK1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtREMARK1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK1.Location = New System.Drawing.Point(110, 410)
        Me.TxtREMARK1.MaxValue = 999999999999999.0R
        Me.TxtREMARK1.MinValue = 0R
        Me.TxtREMARK1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtREMARK1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtREMARK1.Name = "TxtREMARK1"
        Me.TxtREMARK1.OpenHelpUp = False
        Me.TxtREMARK1.PinCode = False
        Me.TxtREMARK1.Size = New System.Drawing.Size(359, 21)
        Me.TxtREMARK1.TabIndex = 15
        Me.TxtREMARK1.TableName = ""
        '
        'TxtREMARK
        '
        Me.TxtREMARK.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtREMARK.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK.AllowHelp = False
        Me.TxtREMARK.AllowsNegative = False
        Me.TxtREMARK.AllowsSpaces = True
        Me.TxtREMARK.AllowType = False
        Me.TxtREMARK.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Pascal
        Me.TxtREMARK.CharCase = True
        Me.TxtREMARK.conStr = Nothing
        Me.TxtREMARK.DecimalsPlaces = CType(0, Short)
        Me.TxtREMARK.EnableHelpButton = False
        Me.TxtREMARK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtREMARK.ForeColor = System.Drawing.Color.Black
        Me.TxtREMARK.HasParentCntrl = True
        Me.TxtREMARK.HelpFieldName = ""
        Me.TxtREMARK.HelpImage = Nothing
        Me.TxtREMARK.HelpKeyField = ""
        Me.TxtREMARK.InActiveBackColor = System.Drawing.Color.White
        Me.TxtREMARK.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK.Location = New System.Drawing.Point(110, 384)
        Me.TxtREMARK.MaxValue = 999999999999999.0R
        Me.TxtREMARK.MinValue = 0R
        Me.TxtREMARK.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtREMARK.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtREMARK.Name = "TxtREMARK"
        Me.TxtREMARK.OpenHelpUp = False
        Me.TxtREMARK.PinCode = False
        Me.TxtREMARK.Size = New System.Drawing.Size(359, 21)
        Me.TxtREMARK.TabIndex = 14
        Me.TxtREMARK.TableName = ""
        '
        'ChkGoods
        '
        Me.ChkGoods.AutoSize = True
        Me.ChkGoods.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkGoods.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGoods.ForeColor = System.Drawing.Color.Blue
        Me.ChkGoods.Location = New System.Drawing.Point(708, 64)
        Me.ChkGoods.Name = "ChkGoods"
        Me.ChkGoods.Size = New System.Drawing.Size(81, 30)
        Me.ChkGoods.TabIndex = 245
        Me.ChkGoods.TabStop = False
        Me.ChkGoods.Text = "F11.Goods Detail"
        Me.ChkGoods.UseVisualStyleBackColor = True
        '
        'btn_exit
        '
        Me.btn_exit.BackColor = System.Drawing.Color.White
        Me.btn_exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_exit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btn_exit.FlatAppearance.BorderSize = 0
        Me.btn_exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_exit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_exit.ForeColor = System.Drawing.Color.Red
        Me.btn_exit.Location = New System.Drawing.Point(770, 3)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.GiveFlabyView
        Me.btn_exit.TabIndex = 100
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'PnlGoodEntry
        '
        Me.PnlGoodEntry.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlGoodEntry.Controls.Add(Me.LblNewMod)
        Me.PnlGoodEntry.Controls.Add(Me.TxtPREFNO)
        Me.PnlGoodEntry.Controls.Add(Me.LblPREFNO)
        Me.PnlGoodEntry.Controls.Add(Me.Label11)
        Me.PnlGoodEntry.Controls.Add(Me.TxtGAMOUNT)
        Me.PnlGoodEntry.Controls.Add(Me.Label19)
        Me.PnlGoodEntry.Controls.Add(Me.BtnGSave)
        Me.PnlGoodEntry.Controls.Add(Me.BtnGBack)
        Me.PnlGoodEntry.Controls.Add(Me.LblQTY)
        Me.PnlGoodEntry.Controls.Add(Me.TxtQTY)
        Me.PnlGoodEntry.Controls.Add(Me.LblRATE)
        Me.PnlGoodEntry.Controls.Add(Me.TxtRATE)
        Me.PnlGoodEntry.Controls.Add(Me.Label14)
        Me.PnlGoodEntry.Controls.Add(Me.TxtGRemark)
        Me.PnlGoodEntry.Controls.Add(Me.LblMARKA)
        Me.PnlGoodEntry.Controls.Add(Me.TxtMARKA)
        Me.PnlGoodEntry.Controls.Add(Me.LblCOUNT)
        Me.PnlGoodEntry.Controls.Add(Me.TxtCOUNT)
        Me.PnlGoodEntry.Controls.Add(Me.TxtGoodsNm)
        Me.PnlGoodEntry.DataFromGrid = False
        Me.PnlGoodEntry.DbFieldNames = Nothing
        Me.PnlGoodEntry.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGoodEntry.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessDb
        Me.PnlGoodEntry.DbTableName = "GOODDET"
        Me.PnlGoodEntry.DesignChngOn = False
        Me.PnlGoodEntry.Location = New System.Drawing.Point(3, 278)
        Me.PnlGoodEntry.Name = "PnlGoodEntry"
        Me.PnlGoodEntry.Size = New System.Drawing.Size(795, 237)
        Me.PnlGoodEntry.TabIndex = 10
        Me.PnlGoodEntry.Visible = False
        '
        'LblNewMod
        '
        Me.LblNewMod.BackColor = System.Drawing.Color.White
        Me.LblNewMod.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNewMod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblNewMod.Location = New System.Drawing.Point(717, 17)
        Me.LblNewMod.Name = "LblNewMod"
        Me.LblNewMod.Size = New System.Drawing.Size(68, 62)
        Me.LblNewMod.TabIndex = 279
        Me.LblNewMod.Text = "NEW ENTRY"
        Me.LblNewMod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtPREFNO
        '
        Me.TxtPREFNO.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPREFNO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPREFNO.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPREFNO.AllowHelp = False
        Me.TxtPREFNO.AllowsNegative = False
        Me.TxtPREFNO.AllowsSpaces = True
        Me.TxtPREFNO.AllowType = False
        Me.TxtPREFNO.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Pascal
        Me.TxtPREFNO.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPREFNO.CharCase = False
        Me.TxtPREFNO.conStr = Nothing
        Me.TxtPREFNO.DecimalsPlaces = CType(0, Short)
        Me.TxtPREFNO.EnableHelpButton = False
        Me.TxtPREFNO.ForeColor = System.Drawing.Color.Black
        Me.TxtPREFNO.HasParentCntrl = True
        Me.TxtPREFNO.HelpFieldName = ""
        Me.TxtPREFNO.HelpImage = Nothing
        Me.TxtPREFNO.HelpKeyField = ""
        Me.TxtPREFNO.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPREFNO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPREFNO.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPREFNO.Location = New System.Drawing.Point(538, 206)
        Me.TxtPREFNO.MaxValue = 999999999999999.0R
        Me.TxtPREFNO.MinValue = 0R
        Me.TxtPREFNO.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtPREFNO.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtPREFNO.Name = "TxtPREFNO"
        Me.TxtPREFNO.OpenHelpUp = False
        Me.TxtPREFNO.PinCode = False
        Me.TxtPREFNO.Size = New System.Drawing.Size(170, 20)
        Me.TxtPREFNO.TabIndex = 9
        Me.TxtPREFNO.TableName = ""
        Me.TxtPREFNO.Visible = False
        '
        'LblPREFNO
        '
        Me.LblPREFNO.AutoSize = True
        Me.LblPREFNO.Location = New System.Drawing.Point(449, 209)
        Me.LblPREFNO.Name = "LblPREFNO"
        Me.LblPREFNO.Size = New System.Drawing.Size(83, 13)
        Me.LblPREFNO.TabIndex = 160
        Me.LblPREFNO.Text = "Against Purch.#"
        Me.LblPREFNO.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(122, 106)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 13)
        Me.Label11.TabIndex = 155
        Me.Label11.Text = "Amount"
        '
        'TxtGAMOUNT
        '
        Me.TxtGAMOUNT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGAMOUNT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGAMOUNT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGAMOUNT.AllowHelp = False
        Me.TxtGAMOUNT.AllowsNegative = False
        Me.TxtGAMOUNT.AllowsSpaces = True
        Me.TxtGAMOUNT.AllowType = False
        Me.TxtGAMOUNT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Pascal
        Me.TxtGAMOUNT.BackColor = System.Drawing.Color.White
        Me.TxtGAMOUNT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGAMOUNT.CharCase = False
        Me.TxtGAMOUNT.conStr = Nothing
        Me.TxtGAMOUNT.DecimalsPlaces = CType(3, Short)
        Me.TxtGAMOUNT.Enabled = False
        Me.TxtGAMOUNT.EnableHelpButton = False
        Me.TxtGAMOUNT.ForeColor = System.Drawing.Color.Black
        Me.TxtGAMOUNT.HasParentCntrl = True
        Me.TxtGAMOUNT.HelpFieldName = ""
        Me.TxtGAMOUNT.HelpImage = Nothing
        Me.TxtGAMOUNT.HelpKeyField = ""
        Me.TxtGAMOUNT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGAMOUNT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGAMOUNT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGAMOUNT.Location = New System.Drawing.Point(214, 102)
        Me.TxtGAMOUNT.MaxValue = 999999999999999.0R
        Me.TxtGAMOUNT.MinValue = 0R
        Me.TxtGAMOUNT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Without_New_Line
        Me.TxtGAMOUNT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtGAMOUNT.Name = "TxtGAMOUNT"
        Me.TxtGAMOUNT.OpenHelpUp = False
        Me.TxtGAMOUNT.PinCode = False
        Me.TxtGAMOUNT.Size = New System.Drawing.Size(67, 20)
        Me.TxtGAMOUNT.TabIndex = 4
        Me.TxtGAMOUNT.TableName = ""
        Me.TxtGAMOUNT.Text = "0"
        Me.TxtGAMOUNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(122, 28)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(69, 13)
        Me.Label19.TabIndex = 147
        Me.Label19.Text = "Goods Name"
        '
        'BtnGSave
        '
        Me.BtnGSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnGSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGSave.FlatAppearance.BorderSize = 2
        Me.BtnGSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGSave.ForeColor = System.Drawing.Color.Maroon
        Me.BtnGSave.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnGSave.ImageKey = "(none)"
        Me.BtnGSave.Location = New System.Drawing.Point(720, 170)
        Me.BtnGSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGSave.Name = "BtnGSave"
        Me.BtnGSave.Size = New System.Drawing.Size(65, 61)
        Me.BtnGSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.GiveFlabyView
        Me.BtnGSave.TabIndex = 6
        Me.BtnGSave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnGSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnGSave.UseVisualStyleBackColor = False
        '
        'BtnGBack
        '
        Me.BtnGBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnGBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnGBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGBack.FlatAppearance.BorderSize = 2
        Me.BtnGBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnGBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGBack.ImageKey = "(none)"
        Me.BtnGBack.Location = New System.Drawing.Point(17, 192)
        Me.BtnGBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGBack.Name = "BtnGBack"
        Me.BtnGBack.Size = New System.Drawing.Size(49, 39)
        Me.BtnGBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.GiveFlabyView
        Me.BtnGBack.TabIndex = 11
        Me.BtnGBack.Text = "Back" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esc."
        Me.BtnGBack.UseVisualStyleBackColor = False
        '
        'LblQTY
        '
        Me.LblQTY.AutoSize = True
        Me.LblQTY.Location = New System.Drawing.Point(122, 56)
        Me.LblQTY.Name = "LblQTY"
        Me.LblQTY.Size = New System.Drawing.Size(46, 13)
        Me.LblQTY.TabIndex = 18
        Me.LblQTY.Text = "Quantity"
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
        Me.TxtQTY.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Pascal
        Me.TxtQTY.BackColor = System.Drawing.Color.White
        Me.TxtQTY.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtQTY.CharCase = False
        Me.TxtQTY.conStr = Nothing
        Me.TxtQTY.DecimalsPlaces = CType(3, Short)
        Me.TxtQTY.EnableHelpButton = False
        Me.TxtQTY.ForeColor = System.Drawing.Color.Black
        Me.TxtQTY.HasParentCntrl = True
        Me.TxtQTY.HelpFieldName = ""
        Me.TxtQTY.HelpImage = Nothing
        Me.TxtQTY.HelpKeyField = ""
        Me.TxtQTY.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQTY.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQTY.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQTY.Location = New System.Drawing.Point(214, 52)
        Me.TxtQTY.MaxValue = 999999999999999.0R
        Me.TxtQTY.MinValue = 0R
        Me.TxtQTY.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Without_New_Line
        Me.TxtQTY.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtQTY.Name = "TxtQTY"
        Me.TxtQTY.OpenHelpUp = False
        Me.TxtQTY.PinCode = False
        Me.TxtQTY.Size = New System.Drawing.Size(67, 20)
        Me.TxtQTY.TabIndex = 2
        Me.TxtQTY.TableName = ""
        Me.TxtQTY.Text = "0"
        Me.TxtQTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblRATE
        '
        Me.LblRATE.AutoSize = True
        Me.LblRATE.Location = New System.Drawing.Point(122, 81)
        Me.LblRATE.Name = "LblRATE"
        Me.LblRATE.Size = New System.Drawing.Size(30, 13)
        Me.LblRATE.TabIndex = 20
        Me.LblRATE.Text = "Rate"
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
        Me.TxtRATE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Pascal
        Me.TxtRATE.BackColor = System.Drawing.Color.White
        Me.TxtRATE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRATE.CharCase = False
        Me.TxtRATE.conStr = Nothing
        Me.TxtRATE.DecimalsPlaces = CType(2, Short)
        Me.TxtRATE.EnableHelpButton = False
        Me.TxtRATE.ForeColor = System.Drawing.Color.Black
        Me.TxtRATE.HasParentCntrl = True
        Me.TxtRATE.HelpFieldName = ""
        Me.TxtRATE.HelpImage = Nothing
        Me.TxtRATE.HelpKeyField = ""
        Me.TxtRATE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRATE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRATE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRATE.Location = New System.Drawing.Point(214, 77)
        Me.TxtRATE.MaxValue = 999999999999999.0R
        Me.TxtRATE.MinValue = 0R
        Me.TxtRATE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Without_New_Line
        Me.TxtRATE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtRATE.Name = "TxtRATE"
        Me.TxtRATE.OpenHelpUp = False
        Me.TxtRATE.PinCode = False
        Me.TxtRATE.Size = New System.Drawing.Size(67, 20)
        Me.TxtRATE.TabIndex = 3
        Me.TxtRATE.TableName = ""
        Me.TxtRATE.Text = "0"
        Me.TxtRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(122, 131)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 13)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Remark"
        '
        'TxtGRemark
        '
        Me.TxtGRemark.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGRemark.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGRemark.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGRemark.AllowHelp = False
        Me.TxtGRemark.AllowsNegative = False
        Me.TxtGRemark.AllowsSpaces = True
        Me.TxtGRemark.AllowType = False
        Me.TxtGRemark.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Pascal
        Me.TxtGRemark.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGRemark.CharCase = False
        Me.TxtGRemark.conStr = Nothing
        Me.TxtGRemark.DecimalsPlaces = CType(0, Short)
        Me.TxtGRemark.EnableHelpButton = False
        Me.TxtGRemark.ForeColor = System.Drawing.Color.Black
        Me.TxtGRemark.HasParentCntrl = True
        Me.TxtGRemark.HelpFieldName = ""
        Me.TxtGRemark.HelpImage = Nothing
        Me.TxtGRemark.HelpKeyField = ""
        Me.TxtGRemark.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGRemark.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGRemark.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGRemark.Location = New System.Drawing.Point(214, 127)
        Me.TxtGRemark.MaxValue = 999999999999999.0R
        Me.TxtGRemark.MinValue = 0R
        Me.TxtGRemark.Multiline = True
        Me.TxtGRemark.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtGRemark.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtGRemark.Name = "TxtGRemark"
        Me.TxtGRemark.OpenHelpUp = False
        Me.TxtGRemark.PinCode = False
        Me.TxtGRemark.Size = New System.Drawing.Size(452, 65)
        Me.TxtGRemark.TabIndex = 5
        Me.TxtGRemark.TableName = ""
        '
        'LblMARKA
        '
        Me.LblMARKA.AutoSize = True
        Me.LblMARKA.Location = New System.Drawing.Point(93, 209)
        Me.LblMARKA.Name = "LblMARKA"
        Me.LblMARKA.Size = New System.Drawing.Size(50, 13)
        Me.LblMARKA.TabIndex = 24
        Me.LblMARKA.Text = "Design #"
        Me.LblMARKA.Visible = False
        '
        'TxtMARKA
        '
        Me.TxtMARKA.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtMARKA.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMARKA.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtMARKA.AllowHelp = False
        Me.TxtMARKA.AllowsNegative = False
        Me.TxtMARKA.AllowsSpaces = True
        Me.TxtMARKA.AllowType = False
        Me.TxtMARKA.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Pascal
        Me.TxtMARKA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtMARKA.CharCase = False
        Me.TxtMARKA.conStr = Nothing
        Me.TxtMARKA.DecimalsPlaces = CType(0, Short)
        Me.TxtMARKA.EnableHelpButton = False
        Me.TxtMARKA.ForeColor = System.Drawing.Color.Black
        Me.TxtMARKA.HasParentCntrl = True
        Me.TxtMARKA.HelpFieldName = ""
        Me.TxtMARKA.HelpImage = Nothing
        Me.TxtMARKA.HelpKeyField = ""
        Me.TxtMARKA.InActiveBackColor = System.Drawing.Color.White
        Me.TxtMARKA.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMARKA.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtMARKA.Location = New System.Drawing.Point(150, 206)
        Me.TxtMARKA.MaxValue = 999999999999999.0R
        Me.TxtMARKA.MinValue = 0R
        Me.TxtMARKA.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtMARKA.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtMARKA.Name = "TxtMARKA"
        Me.TxtMARKA.OpenHelpUp = False
        Me.TxtMARKA.PinCode = False
        Me.TxtMARKA.Size = New System.Drawing.Size(131, 20)
        Me.TxtMARKA.TabIndex = 7
        Me.TxtMARKA.TableName = ""
        Me.TxtMARKA.Visible = False
        '
        'LblCOUNT
        '
        Me.LblCOUNT.AutoSize = True
        Me.LblCOUNT.Location = New System.Drawing.Point(320, 209)
        Me.LblCOUNT.Name = "LblCOUNT"
        Me.LblCOUNT.Size = New System.Drawing.Size(34, 13)
        Me.LblCOUNT.TabIndex = 30
        Me.LblCOUNT.Text = "Piece"
        Me.LblCOUNT.Visible = False
        '
        'TxtCOUNT
        '
        Me.TxtCOUNT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCOUNT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCOUNT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCOUNT.AllowHelp = False
        Me.TxtCOUNT.AllowsNegative = False
        Me.TxtCOUNT.AllowsSpaces = True
        Me.TxtCOUNT.AllowType = False
        Me.TxtCOUNT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Pascal
        Me.TxtCOUNT.BackColor = System.Drawing.Color.White
        Me.TxtCOUNT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCOUNT.CharCase = False
        Me.TxtCOUNT.conStr = Nothing
        Me.TxtCOUNT.DecimalsPlaces = CType(0, Short)
        Me.TxtCOUNT.EnableHelpButton = False
        Me.TxtCOUNT.ForeColor = System.Drawing.Color.Black
        Me.TxtCOUNT.HasParentCntrl = True
        Me.TxtCOUNT.HelpFieldName = ""
        Me.TxtCOUNT.HelpImage = Nothing
        Me.TxtCOUNT.HelpKeyField = ""
        Me.TxtCOUNT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCOUNT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCOUNT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCOUNT.Location = New System.Drawing.Point(360, 206)
        Me.TxtCOUNT.MaxValue = 999999999999999.0R
        Me.TxtCOUNT.MinValue = 0R
        Me.TxtCOUNT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Without_New_Line
        Me.TxtCOUNT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtCOUNT.Name = "TxtCOUNT"
        Me.TxtCOUNT.OpenHelpUp = False
        Me.TxtCOUNT.PinCode = False
        Me.TxtCOUNT.Size = New System.Drawing.Size(67, 20)
        Me.TxtCOUNT.TabIndex = 8
        Me.TxtCOUNT.TableName = ""
        Me.TxtCOUNT.Text = "0"
        Me.TxtCOUNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCOUNT.Visible = False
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
        Me.TxtGoodsNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Pascal
        Me.TxtGoodsNm.BackColor = System.Drawing.Color.White
        Me.TxtGoodsNm.BlankRowAdd = False
        Me.TxtGoodsNm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGoodsNm.CharCase = False
        Me.TxtGoodsNm.conStr = Nothing
        Me.TxtGoodsNm.DbCondition = ""
        Me.TxtGoodsNm.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm.DbFieldWidth = New Integer() {350, 100, 100, 150, 50, 50, 50}
        Me.TxtGoodsNm.DbGridHeadText = New String() {"GOODS", "CODE", "TYPE", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGoodsNm.DbSourceFile = "ACCDATA.mdb"
        Me.TxtGoodsNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessDataDb
        Me.TxtGoodsNm.DbTableName = "GOODS"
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
        Me.TxtGoodsNm.Location = New System.Drawing.Point(214, 24)
        Me.TxtGoodsNm.MaxValue = 999999999999999.0R
        Me.TxtGoodsNm.MinValue = 0R
        Me.TxtGoodsNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtGoodsNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtGoodsNm.Name = "TxtGoodsNm"
        Me.TxtGoodsNm.OpenHelpUp = False
        Me.TxtGoodsNm.PinCode = False
        Me.TxtGoodsNm.ReadOnly = True
        Me.TxtGoodsNm.Size = New System.Drawing.Size(438, 21)
        Me.TxtGoodsNm.TabIndex = 1
        Me.TxtGoodsNm.TableName = ""
        Me.TxtGoodsNm.TxtSearch = Nothing
        '
        'Pnlgrid
        '
        Me.Pnlgrid.BtnPrnt = Me.BtnPrnt
        Me.Pnlgrid.BtnQry = Me.BtnQry
        Me.Pnlgrid.Controls.Add(Me.TxtSearch)
        Me.Pnlgrid.Controls.Add(Me.DGrdLst)
        Me.Pnlgrid.Controls.Add(Me.Label1)
        Me.Pnlgrid.Controls.Add(Me.BtnNew)
        Me.Pnlgrid.Controls.Add(Me.BtnMod)
        Me.Pnlgrid.Controls.Add(Me.BtnRem)
        Me.Pnlgrid.Controls.Add(Me.BtnQry)
        Me.Pnlgrid.Controls.Add(Me.BtnPrnt)
        Me.Pnlgrid.Controls.Add(Me.BtnExit)
        Me.Pnlgrid.DbFieldNames = Nothing
        Me.Pnlgrid.DbPassword = ""
        Me.Pnlgrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.Pnlgrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessDb
        Me.Pnlgrid.DbTableName = "PURCH"
        Me.Pnlgrid.DesignChngOn = False
        Me.Pnlgrid.DGrdLst = Me.DGrdLst
        Me.Pnlgrid.Location = New System.Drawing.Point(0, 33)
        Me.Pnlgrid.Name = "Pnlgrid"
        Me.Pnlgrid.SetDbFldToQry = False
        Me.Pnlgrid.Size = New System.Drawing.Size(800, 484)
        Me.Pnlgrid.TabIndex = 101
        Me.Pnlgrid.TxtSearch = Me.TxtSearch
        '
        'BtnPrnt
        '
        Me.BtnPrnt.BackColor = System.Drawing.Color.White
        Me.BtnPrnt.Image = CType(resources.GetObject("BtnPrnt.Image"), System.Drawing.Image)
        Me.BtnPrnt.Location = New System.Drawing.Point(682, 416)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(56, 65)
        Me.BtnPrnt.TabIndex = 7
        Me.BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        Me.BtnPrnt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnPrnt.UseVisualStyleBackColor = False
        '
        'BtnQry
        '
        Me.BtnQry.BackColor = System.Drawing.Color.White
        Me.BtnQry.Image = CType(resources.GetObject("BtnQry.Image"), System.Drawing.Image)
        Me.BtnQry.Location = New System.Drawing.Point(624, 416)
        Me.BtnQry.Name = "BtnQry"
        Me.BtnQry.Size = New System.Drawing.Size(56, 65)
        Me.BtnQry.TabIndex = 6
        Me.BtnQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        Me.BtnQry.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnQry.UseVisualStyleBackColor = False
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(5, 458)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(100, 20)
        Me.TxtSearch.TabIndex = 2
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToDeleteRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DDgDATE, Me.DgDATE, Me.DgDay, Me.DgBILL, Me.DgPARTYNM, Me.DgAMOUNT, Me.DgAgentNm, Me.DgPARTYCT, Me.DgPARTYAREA, Me.DgTRADENM, Me.DgREMARK, Me.DgREMARK1, Me.DgCH_BILL, Me.DgSRNO, Me.DgPARTY, Me.DgAGENT, Me.DgTRADACC, Me.DgSLINK, Me.DgLINK, Me.DgSTATUS})
        Me.DGrdLst.Location = New System.Drawing.Point(1, 3)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(798, 410)
        Me.DGrdLst.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 441)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Search"
        '
        'BtnNew
        '
        Me.BtnNew.BackColor = System.Drawing.Color.White
        Me.BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        Me.BtnNew.Location = New System.Drawing.Point(444, 416)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(56, 65)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        Me.BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnNew.UseVisualStyleBackColor = False
        '
        'BtnMod
        '
        Me.BtnMod.BackColor = System.Drawing.Color.White
        Me.BtnMod.Image = CType(resources.GetObject("BtnMod.Image"), System.Drawing.Image)
        Me.BtnMod.Location = New System.Drawing.Point(502, 416)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(56, 65)
        Me.BtnMod.TabIndex = 4
        Me.BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        Me.BtnMod.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnMod.UseVisualStyleBackColor = False
        '
        'BtnRem
        '
        Me.BtnRem.BackColor = System.Drawing.Color.White
        Me.BtnRem.Image = CType(resources.GetObject("BtnRem.Image"), System.Drawing.Image)
        Me.BtnRem.Location = New System.Drawing.Point(560, 416)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(62, 65)
        Me.BtnRem.TabIndex = 5
        Me.BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.BtnRem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnRem.UseVisualStyleBackColor = False
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.White
        Me.BtnExit.Image = CType(resources.GetObject("BtnExit.Image"), System.Drawing.Image)
        Me.BtnExit.Location = New System.Drawing.Point(740, 416)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(56, 65)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E&xit"
        Me.BtnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'DDgDATE
        '
        Me.DDgDATE.DataPropertyName = "DDATE"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.Format = "dd/MM/yyyy"
        Me.DDgDATE.DefaultCellStyle = DataGridViewCellStyle11
        Me.DDgDATE.HeaderText = "Date"
        Me.DDgDATE.Name = "DDgDATE"
        Me.DDgDATE.ReadOnly = True
        Me.DDgDATE.Width = 75
        '
        'DgDATE
        '
        Me.DgDATE.DataPropertyName = "DATE"
        Me.DgDATE.HeaderText = "Date"
        Me.DgDATE.Name = "DgDATE"
        Me.DgDATE.ReadOnly = True
        Me.DgDATE.Visible = False
        Me.DgDATE.Width = 55
        '
        'DgDay
        '
        Me.DgDay.HeaderText = "Day"
        Me.DgDay.Name = "DgDay"
        Me.DgDay.ReadOnly = True
        Me.DgDay.Width = 51
        '
        'DgBILL
        '
        Me.DgBILL.DataPropertyName = "BILL"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgBILL.DefaultCellStyle = DataGridViewCellStyle12
        Me.DgBILL.HeaderText = "Invoice No."
        Me.DgBILL.Name = "DgBILL"
        Me.DgBILL.ReadOnly = True
        Me.DgBILL.Width = 87
        '
        'DgPARTYNM
        '
        Me.DgPARTYNM.DataPropertyName = "PARTYNM"
        Me.DgPARTYNM.HeaderText = "Supplier"
        Me.DgPARTYNM.Name = "DgPARTYNM"
        Me.DgPARTYNM.ReadOnly = True
        Me.DgPARTYNM.Width = 150
        '
        'DgAMOUNT
        '
        Me.DgAMOUNT.DataPropertyName = "AMOUNT"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgAMOUNT.DefaultCellStyle = DataGridViewCellStyle13
        Me.DgAMOUNT.HeaderText = "Bill Amount"
        Me.DgAMOUNT.Name = "DgAMOUNT"
        Me.DgAMOUNT.ReadOnly = True
        Me.DgAMOUNT.Width = 84
        '
        'DgAgentNm
        '
        Me.DgAgentNm.DataPropertyName = "AGENTNM"
        Me.DgAgentNm.HeaderText = "Agent"
        Me.DgAgentNm.Name = "DgAgentNm"
        Me.DgAgentNm.ReadOnly = True
        '
        'DgPARTYCT
        '
        Me.DgPARTYCT.DataPropertyName = "PARTYCT"
        Me.DgPARTYCT.HeaderText = "City"
        Me.DgPARTYCT.Name = "DgPARTYCT"
        Me.DgPARTYCT.ReadOnly = True
        Me.DgPARTYCT.Width = 50
        '
        'DgPARTYAREA
        '
        Me.DgPARTYAREA.DataPropertyName = "PARTYAREA"
        Me.DgPARTYAREA.HeaderText = "Area"
        Me.DgPARTYAREA.Name = "DgPARTYAREA"
        Me.DgPARTYAREA.ReadOnly = True
        Me.DgPARTYAREA.Width = 75
        '
        'DgTRADENM
        '
        Me.DgTRADENM.DataPropertyName = "TRADENM"
        Me.DgTRADENM.HeaderText = "Purchase Return A/c"
        Me.DgTRADENM.Name = "DgTRADENM"
        Me.DgTRADENM.ReadOnly = True
        Me.DgTRADENM.Width = 133
        '
        'DgREMARK
        '
        Me.DgREMARK.DataPropertyName = "REMARK"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgREMARK.DefaultCellStyle = DataGridViewCellStyle14
        Me.DgREMARK.HeaderText = "Remark"
        Me.DgREMARK.Name = "DgREMARK"
        Me.DgREMARK.ReadOnly = True
        Me.DgREMARK.Width = 150
        '
        'DgREMARK1
        '
        Me.DgREMARK1.DataPropertyName = "REMARK1"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgREMARK1.DefaultCellStyle = DataGridViewCellStyle15
        Me.DgREMARK1.HeaderText = "Remark1"
        Me.DgREMARK1.Name = "DgREMARK1"
        Me.DgREMARK1.ReadOnly = True
        Me.DgREMARK1.Width = 75
        '
        'DgCH_BILL
        '
        Me.DgCH_BILL.DataPropertyName = "CH_BILL"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCH_BILL.DefaultCellStyle = DataGridViewCellStyle16
        Me.DgCH_BILL.HeaderText = "Entry"
        Me.DgCH_BILL.Name = "DgCH_BILL"
        Me.DgCH_BILL.ReadOnly = True
        Me.DgCH_BILL.Visible = False
        Me.DgCH_BILL.Width = 56
        '
        'DgSRNO
        '
        Me.DgSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSRNO.DefaultCellStyle = DataGridViewCellStyle17
        Me.DgSRNO.HeaderText = "SrNo."
        Me.DgSRNO.Name = "DgSRNO"
        Me.DgSRNO.ReadOnly = True
        Me.DgSRNO.Width = 59
        '
        'DgPARTY
        '
        Me.DgPARTY.DataPropertyName = "PARTY"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPARTY.DefaultCellStyle = DataGridViewCellStyle18
        Me.DgPARTY.HeaderText = "Party ID"
        Me.DgPARTY.Name = "DgPARTY"
        Me.DgPARTY.ReadOnly = True
        Me.DgPARTY.Visible = False
        Me.DgPARTY.Width = 70
        '
        'DgAGENT
        '
        Me.DgAGENT.DataPropertyName = "AGENT"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgAGENT.DefaultCellStyle = DataGridViewCellStyle19
        Me.DgAGENT.HeaderText = "Agent Id"
        Me.DgAGENT.Name = "DgAGENT"
        Me.DgAGENT.ReadOnly = True
        Me.DgAGENT.Visible = False
        Me.DgAGENT.Width = 72
        '
        'DgTRADACC
        '
        Me.DgTRADACC.DataPropertyName = "TRADACC"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgTRADACC.DefaultCellStyle = DataGridViewCellStyle20
        Me.DgTRADACC.HeaderText = "Trade A/c ID"
        Me.DgTRADACC.Name = "DgTRADACC"
        Me.DgTRADACC.ReadOnly = True
        Me.DgTRADACC.Visible = False
        Me.DgTRADACC.Width = 95
        '
        'DgSLINK
        '
        Me.DgSLINK.DataPropertyName = "SLINK"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSLINK.DefaultCellStyle = DataGridViewCellStyle21
        Me.DgSLINK.HeaderText = "SLINK"
        Me.DgSLINK.Name = "DgSLINK"
        Me.DgSLINK.ReadOnly = True
        Me.DgSLINK.Visible = False
        Me.DgSLINK.Width = 63
        '
        'DgLINK
        '
        Me.DgLINK.DataPropertyName = "LINK"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLINK.DefaultCellStyle = DataGridViewCellStyle22
        Me.DgLINK.HeaderText = "LINK"
        Me.DgLINK.Name = "DgLINK"
        Me.DgLINK.ReadOnly = True
        Me.DgLINK.Visible = False
        Me.DgLINK.Width = 56
        '
        'DgSTATUS
        '
        Me.DgSTATUS.DataPropertyName = "STATUS"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSTATUS.DefaultCellStyle = DataGridViewCellStyle23
        Me.DgSTATUS.HeaderText = "STATUS"
        Me.DgSTATUS.Name = "DgSTATUS"
        Me.DgSTATUS.ReadOnly = True
        Me.DgSTATUS.Visible = False
        Me.DgSTATUS.Width = 75
        '
        'PurcSaleRet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlGoodEntry)
        Me.Controls.Add(Me.Pnlgrid)
        Me.Controls.Add(Me.PnlEntry)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "PurcSaleRet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlEntry.ResumeLayout(False)
        Me.PnlEntry.PerformLayout()
        Me.PnlGoodGrid.ResumeLayout(False)
        Me.PnlGoodGrid.PerformLayout()
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGoodEntry.ResumeLayout(False)
        Me.PnlGoodEntry.PerformLayout()
        Me.Pnlgrid.ResumeLayout(False)
        Me.Pnlgrid.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
