Namespace ValriLio
Partial Class InvSummary
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PnlGroup = New System.Windows.Forms.Panel()
        Me.RdAllGds = New System.Windows.Forms.RadioButton()
        Me.RdSelGds = New System.Windows.Forms.RadioButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LblPARTY = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RdAllParty = New System.Windows.Forms.RadioButton()
        Me.RdSelParty = New System.Windows.Forms.RadioButton()
        Me.TxtAgentNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.LblAGENT = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RdAllAgent = New System.Windows.Forms.RadioButton()
        Me.RdSelAgent = New System.Windows.Forms.RadioButton()
        Me.BtnProceed = New System.Windows.Forms.Button()
        Me.LblTODate = New System.Windows.Forms.Label()
        Me.DtFrom = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.DtTo = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RdAllInv = New System.Windows.Forms.RadioButton()
        Me.RdSelInv = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PnlGoodGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.LblTotQty = New System.Windows.Forms.Label()
        Me.LblTInvVal = New System.Windows.Forms.Label()
        Me.lblTCess = New System.Windows.Forms.Label()
        Me.LblTIGST = New System.Windows.Forms.Label()
        Me.LblTSGST = New System.Windows.Forms.Label()
        Me.LblTaxable = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.BtnGdExcel = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DgGoodsDet = New System.Windows.Forms.DataGridView()
        Me.DgGNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGHSN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGROSSWOTAX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSTRT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGCess = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAMTWITHTAX1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGGOODS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtGSearch = New System.Windows.Forms.TextBox()
        Me.LblTCGST = New System.Windows.Forms.Label()
        Me.TxtInv = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RdSale = New System.Windows.Forms.RadioButton()
        Me.RdPurch = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.RdAllGrp = New System.Windows.Forms.RadioButton()
        Me.RdSelGrp = New System.Windows.Forms.RadioButton()
        Me.TxtGroup = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.BtnAParty = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtPartyNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlParty = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.btnAll = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnFilter = New System.Windows.Forms.Button()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.CmbPCate = New System.Windows.Forms.ComboBox()
        Me.BtnPartyBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtMSearch = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.DgPartyH = New System.Windows.Forms.DataGridView()
        Me.DgPName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPTypeStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPCLBAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PnlGoodsH = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnGoodsBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ChkGAll = New System.Windows.Forms.CheckBox()
        Me.BtnGAll = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnGfilter = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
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
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BtnGoodsHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtGoodsNm = New System.Windows.Forms.TextBox()
        Me.PnlOption = New System.Windows.Forms.Panel()
        Me.PnlGroup.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PnlGoodGrid.SuspendLayout()
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.PnlParty.SuspendLayout()
        CType(Me.DgPartyH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGoodsH.SuspendLayout()
        CType(Me.DgGoodsH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlOption.SuspendLayout()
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
        Me.btn_exit.Location = New System.Drawing.Point(768, 2)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.RealDelete
        Me.btn_exit.TabIndex = 102
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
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
        Me.LblTitle.TabIndex = 101
        Me.LblTitle.Text = "INVOICE SUMMARY"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlGroup
        '
        Me.PnlGroup.BackColor = System.Drawing.Color.Beige
        Me.PnlGroup.Controls.Add(Me.RdAllGds)
        Me.PnlGroup.Controls.Add(Me.RdSelGds)
        Me.PnlGroup.Location = New System.Drawing.Point(61, 108)
        Me.PnlGroup.Name = "PnlGroup"
        Me.PnlGroup.Size = New System.Drawing.Size(124, 28)
        Me.PnlGroup.TabIndex = 9
        '
        'RdAllGds
        '
        Me.RdAllGds.AutoSize = True
        Me.RdAllGds.Checked = True
        Me.RdAllGds.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAllGds.Location = New System.Drawing.Point(5, 4)
        Me.RdAllGds.Name = "RdAllGds"
        Me.RdAllGds.Size = New System.Drawing.Size(38, 19)
        Me.RdAllGds.TabIndex = 3
        Me.RdAllGds.TabStop = True
        Me.RdAllGds.Text = "All"
        Me.RdAllGds.UseVisualStyleBackColor = True
        '
        'RdSelGds
        '
        Me.RdSelGds.AutoSize = True
        Me.RdSelGds.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdSelGds.Location = New System.Drawing.Point(48, 4)
        Me.RdSelGds.Name = "RdSelGds"
        Me.RdSelGds.Size = New System.Drawing.Size(73, 19)
        Me.RdSelGds.TabIndex = 1
        Me.RdSelGds.Text = "Selected"
        Me.RdSelGds.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(9, 116)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(44, 15)
        Me.Label19.TabIndex = 535
        Me.Label19.Text = "Goods"
        '
        'LblPARTY
        '
        Me.LblPARTY.AutoSize = True
        Me.LblPARTY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPARTY.Location = New System.Drawing.Point(9, 37)
        Me.LblPARTY.Name = "LblPARTY"
        Me.LblPARTY.Size = New System.Drawing.Size(34, 15)
        Me.LblPARTY.TabIndex = 534
        Me.LblPARTY.Text = "Party"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Beige
        Me.Panel1.Controls.Add(Me.RdAllParty)
        Me.Panel1.Controls.Add(Me.RdSelParty)
        Me.Panel1.Location = New System.Drawing.Point(61, 29)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(124, 28)
        Me.Panel1.TabIndex = 3
        '
        'RdAllParty
        '
        Me.RdAllParty.AutoSize = True
        Me.RdAllParty.Checked = True
        Me.RdAllParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAllParty.Location = New System.Drawing.Point(5, 4)
        Me.RdAllParty.Name = "RdAllParty"
        Me.RdAllParty.Size = New System.Drawing.Size(38, 19)
        Me.RdAllParty.TabIndex = 3
        Me.RdAllParty.TabStop = True
        Me.RdAllParty.Text = "All"
        Me.RdAllParty.UseVisualStyleBackColor = True
        '
        'RdSelParty
        '
        Me.RdSelParty.AutoSize = True
        Me.RdSelParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdSelParty.Location = New System.Drawing.Point(48, 4)
        Me.RdSelParty.Name = "RdSelParty"
        Me.RdSelParty.Size = New System.Drawing.Size(73, 19)
        Me.RdSelParty.TabIndex = 1
        Me.RdSelParty.Text = "Selected"
        Me.RdSelParty.UseVisualStyleBackColor = True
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
        Me.TxtAgentNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapAll
        Me.TxtAgentNm.BackColor = System.Drawing.Color.White
        Me.TxtAgentNm.BlankRowAdd = True
        Me.TxtAgentNm.CharCase = True
        Me.TxtAgentNm.ChkAll = Nothing
        Me.TxtAgentNm.conStr = Nothing
        Me.TxtAgentNm.DbCondition = ""
        Me.TxtAgentNm.DbFieldNames = New String() {"MARK", "PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "ESRNO", "VSRNO", "TYPE", "SRNO"}
        Me.TxtAgentNm.DbFieldWidth = New Integer() {20, 400, 150, 120, 100, 50, 50, 50, 50}
        Me.TxtAgentNm.DbGridHeadText = New String() {"T", "ACCOUNT", "A/C TYPE", "BALANCE", "AREA", "E-SRNO", "V-SRNO", "TYPE", "SRNO"}
        Me.TxtAgentNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAgentNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtAgentNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Mdb
        Me.TxtAgentNm.DbTableName = "BALANCE"
        Me.TxtAgentNm.DecimalsPlaces = CType(0, Short)
        Me.TxtAgentNm.Enabled = False
        Me.TxtAgentNm.EnableHelpButton = False
        Me.TxtAgentNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAgentNm.ForeColor = System.Drawing.Color.Black
        Me.TxtAgentNm.GrdHlp = Nothing
        Me.TxtAgentNm.GridAllowSorted = True
        Me.TxtAgentNm.HasParentCntrl = True
        Me.TxtAgentNm.HelpFieldName = "SRNO"
        Me.TxtAgentNm.HelpImage = Nothing
        Me.TxtAgentNm.HelpKeyField = ""
        Me.TxtAgentNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAgentNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAgentNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAgentNm.Location = New System.Drawing.Point(187, 60)
        Me.TxtAgentNm.MaxValue = 999999999999999.0R
        Me.TxtAgentNm.MinValue = 0.0R
        Me.TxtAgentNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.CheckString
        Me.TxtAgentNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.CheckString
        Me.TxtAgentNm.Name = "TxtAgentNm"
        Me.TxtAgentNm.OpenHelpUp = False
        Me.TxtAgentNm.PinCode = False
        Me.TxtAgentNm.ReadOnly = True
        Me.TxtAgentNm.Size = New System.Drawing.Size(529, 21)
        Me.TxtAgentNm.TabIndex = 6
        Me.TxtAgentNm.TableName = ""
        Me.TxtAgentNm.TxtSearch = Nothing
        '
        'LblAGENT
        '
        Me.LblAGENT.AutoSize = True
        Me.LblAGENT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAGENT.Location = New System.Drawing.Point(9, 63)
        Me.LblAGENT.Name = "LblAGENT"
        Me.LblAGENT.Size = New System.Drawing.Size(38, 15)
        Me.LblAGENT.TabIndex = 541
        Me.LblAGENT.Text = "Agent"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Beige
        Me.Panel2.Controls.Add(Me.RdAllAgent)
        Me.Panel2.Controls.Add(Me.RdSelAgent)
        Me.Panel2.Location = New System.Drawing.Point(61, 56)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(124, 28)
        Me.Panel2.TabIndex = 5
        '
        'RdAllAgent
        '
        Me.RdAllAgent.AutoSize = True
        Me.RdAllAgent.Checked = True
        Me.RdAllAgent.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAllAgent.Location = New System.Drawing.Point(5, 4)
        Me.RdAllAgent.Name = "RdAllAgent"
        Me.RdAllAgent.Size = New System.Drawing.Size(38, 19)
        Me.RdAllAgent.TabIndex = 3
        Me.RdAllAgent.TabStop = True
        Me.RdAllAgent.Text = "All"
        Me.RdAllAgent.UseVisualStyleBackColor = True
        '
        'RdSelAgent
        '
        Me.RdSelAgent.AutoSize = True
        Me.RdSelAgent.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdSelAgent.Location = New System.Drawing.Point(48, 4)
        Me.RdSelAgent.Name = "RdSelAgent"
        Me.RdSelAgent.Size = New System.Drawing.Size(73, 19)
        Me.RdSelAgent.TabIndex = 1
        Me.RdSelAgent.Text = "Selected"
        Me.RdSelAgent.UseVisualStyleBackColor = True
        '
        'BtnProceed
        '
        Me.BtnProceed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnProceed.Location = New System.Drawing.Point(728, 60)
        Me.BtnProceed.Name = "BtnProceed"
        Me.BtnProceed.Size = New System.Drawing.Size(64, 52)
        Me.BtnProceed.TabIndex = 20
        Me.BtnProceed.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Proceed"
        Me.BtnProceed.UseVisualStyleBackColor = False
        '
        'LblTODate
        '
        Me.LblTODate.AutoSize = True
        Me.LblTODate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTODate.Location = New System.Drawing.Point(260, 138)
        Me.LblTODate.Name = "LblTODate"
        Me.LblTODate.Size = New System.Drawing.Size(20, 15)
        Me.LblTODate.TabIndex = 545
        Me.LblTODate.Text = "To"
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
        Me.DtFrom.Location = New System.Drawing.Point(187, 135)
        Me.DtFrom.Mask = "00/00/0000"
        Me.DtFrom.MaxDate = New Date(CType(0, Long))
        Me.DtFrom.MinDate = New Date(CType(0, Long))
        Me.DtFrom.Name = "DtFrom"
        Me.DtFrom.ShowCalButton = True
        Me.DtFrom.Size = New System.Drawing.Size(65, 21)
        Me.DtFrom.TabIndex = 12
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
        Me.DtTo.Location = New System.Drawing.Point(289, 135)
        Me.DtTo.Mask = "00/00/0000"
        Me.DtTo.MaxDate = New Date(CType(0, Long))
        Me.DtTo.MinDate = New Date(CType(0, Long))
        Me.DtTo.Name = "DtTo"
        Me.DtTo.ShowCalButton = True
        Me.DtTo.Size = New System.Drawing.Size(65, 21)
        Me.DtTo.TabIndex = 13
        Me.DtTo.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtTo.ToolTipText = "Invalid Date !!"
        Me.DtTo.ValidatingType = GetType(Date)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 139)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 15)
        Me.Label1.TabIndex = 546
        Me.Label1.Text = "Invoice Date"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(152, 139)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 15)
        Me.Label2.TabIndex = 547
        Me.Label2.Text = "From"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Beige
        Me.Panel3.Controls.Add(Me.RdAllInv)
        Me.Panel3.Controls.Add(Me.RdSelInv)
        Me.Panel3.Location = New System.Drawing.Point(61, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(124, 28)
        Me.Panel3.TabIndex = 1
        '
        'RdAllInv
        '
        Me.RdAllInv.AutoSize = True
        Me.RdAllInv.Checked = True
        Me.RdAllInv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAllInv.Location = New System.Drawing.Point(5, 4)
        Me.RdAllInv.Name = "RdAllInv"
        Me.RdAllInv.Size = New System.Drawing.Size(38, 19)
        Me.RdAllInv.TabIndex = 3
        Me.RdAllInv.TabStop = True
        Me.RdAllInv.Text = "All"
        Me.RdAllInv.UseVisualStyleBackColor = True
        '
        'RdSelInv
        '
        Me.RdSelInv.AutoSize = True
        Me.RdSelInv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdSelInv.Location = New System.Drawing.Point(48, 4)
        Me.RdSelInv.Name = "RdSelInv"
        Me.RdSelInv.Size = New System.Drawing.Size(73, 19)
        Me.RdSelInv.TabIndex = 1
        Me.RdSelInv.Text = "Selected"
        Me.RdSelInv.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 15)
        Me.Label3.TabIndex = 548
        Me.Label3.Text = "Invoice"
        '
        'PnlGoodGrid
        '
        Me.PnlGoodGrid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlGoodGrid.Controls.Add(Me.LblTotQty)
        Me.PnlGoodGrid.Controls.Add(Me.LblTInvVal)
        Me.PnlGoodGrid.Controls.Add(Me.lblTCess)
        Me.PnlGoodGrid.Controls.Add(Me.LblTIGST)
        Me.PnlGoodGrid.Controls.Add(Me.LblTSGST)
        Me.PnlGoodGrid.Controls.Add(Me.LblTaxable)
        Me.PnlGoodGrid.Controls.Add(Me.Label27)
        Me.PnlGoodGrid.Controls.Add(Me.Label30)
        Me.PnlGoodGrid.Controls.Add(Me.Label28)
        Me.PnlGoodGrid.Controls.Add(Me.Label21)
        Me.PnlGoodGrid.Controls.Add(Me.Label17)
        Me.PnlGoodGrid.Controls.Add(Me.Label11)
        Me.PnlGoodGrid.Controls.Add(Me.Label114)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGdExcel)
        Me.PnlGoodGrid.Controls.Add(Me.DgGoodsDet)
        Me.PnlGoodGrid.Controls.Add(Me.Label8)
        Me.PnlGoodGrid.Controls.Add(Me.TxtGSearch)
        Me.PnlGoodGrid.Controls.Add(Me.LblTCGST)
        Me.PnlGoodGrid.DbFieldNames = Nothing
        Me.PnlGoodGrid.DbPassword = ""
        Me.PnlGoodGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGoodGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Mdb
        Me.PnlGoodGrid.DbTableName = "Ggooddet"
        Me.PnlGoodGrid.DesignChngOn = False
        Me.PnlGoodGrid.DGrdLst = Me.DgGoodsDet
        Me.PnlGoodGrid.Location = New System.Drawing.Point(0, 186)
        Me.PnlGoodGrid.Name = "PnlGoodGrid"
        Me.PnlGoodGrid.SetDbFldToQry = False
        Me.PnlGoodGrid.Size = New System.Drawing.Size(800, 331)
        Me.PnlGoodGrid.TabIndex = 25
        Me.PnlGoodGrid.TabStop = True
        Me.PnlGoodGrid.TxtSearch = Me.TxtGSearch
        Me.PnlGoodGrid.Visible = False
        '
        'LblTotQty
        '
        Me.LblTotQty.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTotQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotQty.Location = New System.Drawing.Point(76, 312)
        Me.LblTotQty.Name = "LblTotQty"
        Me.LblTotQty.Size = New System.Drawing.Size(78, 15)
        Me.LblTotQty.TabIndex = 480
        Me.LblTotQty.Text = "0"
        Me.LblTotQty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTInvVal
        '
        Me.LblTInvVal.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTInvVal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTInvVal.Location = New System.Drawing.Point(654, 312)
        Me.LblTInvVal.Name = "LblTInvVal"
        Me.LblTInvVal.Size = New System.Drawing.Size(82, 15)
        Me.LblTInvVal.TabIndex = 479
        Me.LblTInvVal.Text = "0"
        Me.LblTInvVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTCess
        '
        Me.lblTCess.BackColor = System.Drawing.Color.Gainsboro
        Me.lblTCess.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTCess.Location = New System.Drawing.Point(557, 312)
        Me.lblTCess.Name = "lblTCess"
        Me.lblTCess.Size = New System.Drawing.Size(82, 15)
        Me.lblTCess.TabIndex = 477
        Me.lblTCess.Text = "0"
        Me.lblTCess.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTIGST
        '
        Me.LblTIGST.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTIGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTIGST.Location = New System.Drawing.Point(460, 312)
        Me.LblTIGST.Name = "LblTIGST"
        Me.LblTIGST.Size = New System.Drawing.Size(82, 15)
        Me.LblTIGST.TabIndex = 475
        Me.LblTIGST.Text = "0"
        Me.LblTIGST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTSGST
        '
        Me.LblTSGST.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTSGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTSGST.Location = New System.Drawing.Point(363, 312)
        Me.LblTSGST.Name = "LblTSGST"
        Me.LblTSGST.Size = New System.Drawing.Size(82, 15)
        Me.LblTSGST.TabIndex = 471
        Me.LblTSGST.Text = "0"
        Me.LblTSGST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTaxable
        '
        Me.LblTaxable.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTaxable.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTaxable.Location = New System.Drawing.Point(169, 312)
        Me.LblTaxable.Name = "LblTaxable"
        Me.LblTaxable.Size = New System.Drawing.Size(82, 15)
        Me.LblTaxable.TabIndex = 469
        Me.LblTaxable.Text = "0"
        Me.LblTaxable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(703, 293)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(33, 15)
        Me.Label27.TabIndex = 478
        Me.Label27.Text = "Total"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(602, 293)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(37, 15)
        Me.Label30.TabIndex = 476
        Me.Label30.Text = "Cess"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(508, 293)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(34, 15)
        Me.Label28.TabIndex = 474
        Me.Label28.Text = "IGST"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(405, 293)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(39, 15)
        Me.Label21.TabIndex = 472
        Me.Label21.Text = "SGST"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(309, 293)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 15)
        Me.Label17.TabIndex = 470
        Me.Label17.Text = "CGST"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(169, 293)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 15)
        Me.Label11.TabIndex = 468
        Me.Label11.Text = "Taxable Value"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(99, 293)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(55, 15)
        Me.Label114.TabIndex = 467
        Me.Label114.Text = "Total Qty."
        '
        'BtnGdExcel
        '
        Me.BtnGdExcel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnGdExcel.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGdExcel.FlatAppearance.BorderSize = 2
        Me.BtnGdExcel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGdExcel.ForeColor = System.Drawing.Color.Maroon
        Me.BtnGdExcel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGdExcel.ImageKey = "(none)"
        Me.BtnGdExcel.Location = New System.Drawing.Point(744, 292)
        Me.BtnGdExcel.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGdExcel.Name = "BtnGdExcel"
        Me.BtnGdExcel.Size = New System.Drawing.Size(45, 37)
        Me.BtnGdExcel.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.RealDelete
        Me.BtnGdExcel.TabIndex = 465
        Me.BtnGdExcel.Text = "Excel View"
        Me.BtnGdExcel.UseVisualStyleBackColor = False
        '
        'DgGoodsDet
        '
        Me.DgGoodsDet.AllowUserToAddRows = False
        Me.DgGoodsDet.AllowUserToResizeRows = False
        Me.DgGoodsDet.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgGoodsDet.BackgroundColor = System.Drawing.Color.White
        Me.DgGoodsDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgGNAME, Me.DgGHSN, Me.DgGUnit, Me.DgQTY, Me.DgGROSSWOTAX, Me.DgGSTRT, Me.DgCGST, Me.DgSGST, Me.DgIGST, Me.DgGCess, Me.DgAMTWITHTAX1, Me.DgGGOODS})
        Me.DgGoodsDet.Location = New System.Drawing.Point(5, 0)
        Me.DgGoodsDet.MultiSelect = False
        Me.DgGoodsDet.Name = "DgGoodsDet"
        Me.DgGoodsDet.RowHeadersVisible = False
        Me.DgGoodsDet.RowHeadersWidth = 5
        Me.DgGoodsDet.RowTemplate.Height = 18
        Me.DgGoodsDet.Size = New System.Drawing.Size(790, 290)
        Me.DgGoodsDet.TabIndex = 7
        '
        'DgGNAME
        '
        Me.DgGNAME.DataPropertyName = "GNAME"
        Me.DgGNAME.HeaderText = "Goods/Service Name"
        Me.DgGNAME.Name = "DgGNAME"
        Me.DgGNAME.ReadOnly = True
        Me.DgGNAME.Width = 150
        '
        'DgGHSN
        '
        Me.DgGHSN.HeaderText = "HSN/SAC"
        Me.DgGHSN.Name = "DgGHSN"
        Me.DgGHSN.ReadOnly = True
        Me.DgGHSN.Width = 50
        '
        'DgGUnit
        '
        Me.DgGUnit.DataPropertyName = "UNITSTR"
        Me.DgGUnit.HeaderText = "Unit"
        Me.DgGUnit.Name = "DgGUnit"
        Me.DgGUnit.ReadOnly = True
        Me.DgGUnit.Width = 60
        '
        'DgQTY
        '
        Me.DgQTY.DataPropertyName = "QTY"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQTY.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgQTY.HeaderText = "Quantity"
        Me.DgQTY.Name = "DgQTY"
        Me.DgQTY.ReadOnly = True
        Me.DgQTY.Width = 50
        '
        'DgGROSSWOTAX
        '
        Me.DgGROSSWOTAX.DataPropertyName = "GROSSWOTAX"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGROSSWOTAX.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgGROSSWOTAX.HeaderText = "Taxable Value"
        Me.DgGROSSWOTAX.Name = "DgGROSSWOTAX"
        Me.DgGROSSWOTAX.ReadOnly = True
        Me.DgGROSSWOTAX.Width = 80
        '
        'DgGSTRT
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGSTRT.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgGSTRT.HeaderText = "GST %"
        Me.DgGSTRT.Name = "DgGSTRT"
        Me.DgGSTRT.ReadOnly = True
        Me.DgGSTRT.Width = 40
        '
        'DgCGST
        '
        Me.DgCGST.DataPropertyName = "CGST"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCGST.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgCGST.HeaderText = "CGST"
        Me.DgCGST.Name = "DgCGST"
        Me.DgCGST.ReadOnly = True
        Me.DgCGST.Width = 60
        '
        'DgSGST
        '
        Me.DgSGST.DataPropertyName = "SGST"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSGST.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgSGST.HeaderText = "SGST"
        Me.DgSGST.Name = "DgSGST"
        Me.DgSGST.ReadOnly = True
        Me.DgSGST.Width = 60
        '
        'DgIGST
        '
        Me.DgIGST.DataPropertyName = "IGST"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgIGST.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgIGST.HeaderText = "IGST"
        Me.DgIGST.Name = "DgIGST"
        Me.DgIGST.ReadOnly = True
        Me.DgIGST.Width = 60
        '
        'DgGCess
        '
        Me.DgGCess.DataPropertyName = "CESS"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGCess.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgGCess.HeaderText = "Cess"
        Me.DgGCess.Name = "DgGCess"
        Me.DgGCess.ReadOnly = True
        Me.DgGCess.Width = 60
        '
        'DgAMTWITHTAX1
        '
        Me.DgAMTWITHTAX1.DataPropertyName = "AMTWITHTAX"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgAMTWITHTAX1.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgAMTWITHTAX1.HeaderText = "Total Value"
        Me.DgAMTWITHTAX1.Name = "DgAMTWITHTAX1"
        Me.DgAMTWITHTAX1.ReadOnly = True
        '
        'DgGGOODS
        '
        Me.DgGGOODS.DataPropertyName = "GOODS"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGGOODS.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgGGOODS.HeaderText = "Goods ID"
        Me.DgGGOODS.Name = "DgGGOODS"
        Me.DgGGOODS.ReadOnly = True
        Me.DgGGOODS.Visible = False
        Me.DgGGOODS.Width = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 293)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 15)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Search"
        '
        'TxtGSearch
        '
        Me.TxtGSearch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGSearch.Location = New System.Drawing.Point(12, 309)
        Me.TxtGSearch.Name = "TxtGSearch"
        Me.TxtGSearch.Size = New System.Drawing.Size(58, 21)
        Me.TxtGSearch.TabIndex = 8
        '
        'LblTCGST
        '
        Me.LblTCGST.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTCGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTCGST.Location = New System.Drawing.Point(266, 312)
        Me.LblTCGST.Name = "LblTCGST"
        Me.LblTCGST.Size = New System.Drawing.Size(82, 15)
        Me.LblTCGST.TabIndex = 473
        Me.LblTCGST.Text = "0"
        Me.LblTCGST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtInv
        '
        Me.TxtInv.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtInv.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtInv.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtInv.AllowHelp = False
        Me.TxtInv.AllowsNegative = False
        Me.TxtInv.AllowsSpaces = True
        Me.TxtInv.AllowType = False
        Me.TxtInv.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapAll
        Me.TxtInv.BackColor = System.Drawing.Color.White
        Me.TxtInv.BlankRowAdd = False
        Me.TxtInv.CharCase = True
        Me.TxtInv.ChkAll = Nothing
        Me.TxtInv.conStr = Nothing
        Me.TxtInv.DbCondition = "ENTFLAG=1"
        Me.TxtInv.DbFieldNames = New String() {"BILL", "DATE", "AMOUNT", "PARTYNM", "PARTYCT", "PARTY", "BTYPE", "SRNO"}
        Me.TxtInv.DbFieldWidth = New Integer() {100, 75, 100, 120, 100, 1, 1}
        Me.TxtInv.DbGridHeadText = New String() {"Invoice No.", "Date", "Amount", "Party", "City", "party", "btype", "Srno"}
        Me.TxtInv.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtInv.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtInv.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Mdb
        Me.TxtInv.DbTableName = "GPURCH"
        Me.TxtInv.DecimalsPlaces = CType(0, Short)
        Me.TxtInv.Enabled = False
        Me.TxtInv.EnableHelpButton = False
        Me.TxtInv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInv.ForeColor = System.Drawing.Color.Black
        Me.TxtInv.GrdHlp = Nothing
        Me.TxtInv.GridAllowSorted = True
        Me.TxtInv.HasParentCntrl = True
        Me.TxtInv.HelpFieldName = ""
        Me.TxtInv.HelpImage = Nothing
        Me.TxtInv.HelpKeyField = ""
        Me.TxtInv.InActiveBackColor = System.Drawing.Color.White
        Me.TxtInv.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtInv.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtInv.Location = New System.Drawing.Point(187, 6)
        Me.TxtInv.MaxValue = 999999999999999.0R
        Me.TxtInv.MinValue = 0.0R
        Me.TxtInv.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.CheckString
        Me.TxtInv.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.CheckString
        Me.TxtInv.Name = "TxtInv"
        Me.TxtInv.OpenHelpUp = False
        Me.TxtInv.PinCode = False
        Me.TxtInv.ReadOnly = True
        Me.TxtInv.Size = New System.Drawing.Size(529, 21)
        Me.TxtInv.TabIndex = 2
        Me.TxtInv.TableName = ""
        Me.TxtInv.TxtSearch = Nothing
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Beige
        Me.Panel4.Controls.Add(Me.RdSale)
        Me.Panel4.Controls.Add(Me.RdPurch)
        Me.Panel4.Location = New System.Drawing.Point(718, 7)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(77, 44)
        Me.Panel4.TabIndex = 549
        '
        'RdSale
        '
        Me.RdSale.AutoSize = True
        Me.RdSale.Checked = True
        Me.RdSale.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdSale.Location = New System.Drawing.Point(4, 4)
        Me.RdSale.Name = "RdSale"
        Me.RdSale.Size = New System.Drawing.Size(57, 19)
        Me.RdSale.TabIndex = 3
        Me.RdSale.TabStop = True
        Me.RdSale.Text = "Sales"
        Me.RdSale.UseVisualStyleBackColor = True
        '
        'RdPurch
        '
        Me.RdPurch.AutoSize = True
        Me.RdPurch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdPurch.Location = New System.Drawing.Point(4, 22)
        Me.RdPurch.Name = "RdPurch"
        Me.RdPurch.Size = New System.Drawing.Size(78, 19)
        Me.RdPurch.TabIndex = 1
        Me.RdPurch.Text = "Purchase"
        Me.RdPurch.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 15)
        Me.Label4.TabIndex = 552
        Me.Label4.Text = "Group"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Beige
        Me.Panel5.Controls.Add(Me.RdAllGrp)
        Me.Panel5.Controls.Add(Me.RdSelGrp)
        Me.Panel5.Location = New System.Drawing.Point(61, 82)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(124, 28)
        Me.Panel5.TabIndex = 7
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
        Me.TxtGroup.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapAll
        Me.TxtGroup.BackColor = System.Drawing.Color.White
        Me.TxtGroup.BlankRowAdd = False
        Me.TxtGroup.CharCase = True
        Me.TxtGroup.ChkAll = Nothing
        Me.TxtGroup.conStr = Nothing
        Me.TxtGroup.DbCondition = ""
        Me.TxtGroup.DbFieldNames = New String() {"GNAME", "GCODE", "GSTRATE", "SRNO"}
        Me.TxtGroup.DbFieldWidth = New Integer() {250, 100, 80, 1}
        Me.TxtGroup.DbGridHeadText = New String() {"Group Name", "Group Code", "GST Rate", "Srno"}
        Me.TxtGroup.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGroup.DbSourceFile = "ACCDATA.mdb"
        Me.TxtGroup.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Mdb2000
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
        Me.TxtGroup.Location = New System.Drawing.Point(187, 86)
        Me.TxtGroup.MaxValue = 999999999999999.0R
        Me.TxtGroup.MinValue = 0.0R
        Me.TxtGroup.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.CheckString
        Me.TxtGroup.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.CheckString
        Me.TxtGroup.Name = "TxtGroup"
        Me.TxtGroup.OpenHelpUp = False
        Me.TxtGroup.PinCode = False
        Me.TxtGroup.ReadOnly = True
        Me.TxtGroup.Size = New System.Drawing.Size(529, 21)
        Me.TxtGroup.TabIndex = 8
        Me.TxtGroup.TableName = ""
        Me.TxtGroup.TxtSearch = Nothing
        '
        'BtnAParty
        '
        Me.BtnAParty.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnAParty.Enabled = False
        Me.BtnAParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnAParty.FlatAppearance.BorderSize = 2
        Me.BtnAParty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAParty.ImageKey = "(none)"
        Me.BtnAParty.Location = New System.Drawing.Point(680, 33)
        Me.BtnAParty.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnAParty.Name = "BtnAParty"
        Me.BtnAParty.Size = New System.Drawing.Size(36, 21)
        Me.BtnAParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.RealDelete
        Me.BtnAParty.TabIndex = 561
        Me.BtnAParty.TabStop = False
        Me.BtnAParty.Text = "Help"
        Me.BtnAParty.UseVisualStyleBackColor = False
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
        Me.TxtPartyNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapAll
        Me.TxtPartyNm.BackColor = System.Drawing.Color.White
        Me.TxtPartyNm.CharCase = True
        Me.TxtPartyNm.conStr = Nothing
        Me.TxtPartyNm.DecimalsPlaces = CType(0, Short)
        Me.TxtPartyNm.Enabled = False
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
        Me.TxtPartyNm.Location = New System.Drawing.Point(187, 33)
        Me.TxtPartyNm.MaxValue = 999999999999999.0R
        Me.TxtPartyNm.MinValue = 0.0R
        Me.TxtPartyNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.CheckString
        Me.TxtPartyNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.CheckString
        Me.TxtPartyNm.Name = "TxtPartyNm"
        Me.TxtPartyNm.OpenHelpUp = False
        Me.TxtPartyNm.PinCode = False
        Me.TxtPartyNm.ReadOnly = True
        Me.TxtPartyNm.Size = New System.Drawing.Size(490, 20)
        Me.TxtPartyNm.TabIndex = 4
        Me.TxtPartyNm.TableName = ""
        '
        'PnlParty
        '
        Me.PnlParty.BackColor = System.Drawing.Color.White
        Me.PnlParty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlParty.Controls.Add(Me.btnAll)
        Me.PnlParty.Controls.Add(Me.BtnFilter)
        Me.PnlParty.Controls.Add(Me.Label58)
        Me.PnlParty.Controls.Add(Me.CmbPCate)
        Me.PnlParty.Controls.Add(Me.BtnPartyBack)
        Me.PnlParty.Controls.Add(Me.TxtMSearch)
        Me.PnlParty.Controls.Add(Me.Label50)
        Me.PnlParty.Controls.Add(Me.DgPartyH)
        Me.PnlParty.Controls.Add(Me.Label5)
        Me.PnlParty.DbFieldNames = Nothing
        Me.PnlParty.DbPassword = ""
        Me.PnlParty.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlParty.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Mdb
        Me.PnlParty.DbTableName = "Balance"
        Me.PnlParty.DesignChngOn = False
        Me.PnlParty.DGrdLst = Me.DgPartyH
        Me.PnlParty.Location = New System.Drawing.Point(83, 87)
        Me.PnlParty.Name = "PnlParty"
        Me.PnlParty.SetDbFldToQry = False
        Me.PnlParty.Size = New System.Drawing.Size(634, 389)
        Me.PnlParty.TabIndex = 562
        Me.PnlParty.TxtSearch = Me.TxtMSearch
        Me.PnlParty.Visible = False
        '
        'btnAll
        '
        Me.btnAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAll.Location = New System.Drawing.Point(212, 362)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(33, 22)
        Me.btnAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.RealDelete
        Me.btnAll.TabIndex = 556
        Me.btnAll.Text = "All"
        Me.btnAll.UseVisualStyleBackColor = False
        '
        'BtnFilter
        '
        Me.BtnFilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnFilter.Location = New System.Drawing.Point(166, 361)
        Me.BtnFilter.Name = "BtnFilter"
        Me.BtnFilter.Size = New System.Drawing.Size(44, 24)
        Me.BtnFilter.TabIndex = 555
        Me.BtnFilter.Text = "Query"
        Me.BtnFilter.UseVisualStyleBackColor = False
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(468, 367)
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
        Me.CmbPCate.Items.AddRange(New Object() {"All", "Customer", "Supplier"})
        Me.CmbPCate.Location = New System.Drawing.Point(527, 363)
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
        Me.BtnPartyBack.Location = New System.Drawing.Point(593, -2)
        Me.BtnPartyBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPartyBack.Name = "BtnPartyBack"
        Me.BtnPartyBack.Size = New System.Drawing.Size(41, 23)
        Me.BtnPartyBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.RealDelete
        Me.BtnPartyBack.TabIndex = 114
        Me.BtnPartyBack.Text = "Back"
        Me.BtnPartyBack.UseVisualStyleBackColor = False
        '
        'TxtMSearch
        '
        Me.TxtMSearch.Location = New System.Drawing.Point(48, 364)
        Me.TxtMSearch.Name = "TxtMSearch"
        Me.TxtMSearch.Size = New System.Drawing.Size(116, 20)
        Me.TxtMSearch.TabIndex = 113
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(3, 368)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(41, 13)
        Me.Label50.TabIndex = 112
        Me.Label50.Text = "Search"
        '
        'DgPartyH
        '
        Me.DgPartyH.AllowUserToAddRows = False
        Me.DgPartyH.AllowUserToResizeRows = False
        Me.DgPartyH.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgPartyH.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.DgPartyH.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgPName, Me.DgPType, Me.DgPTypeStr, Me.DataGridViewTextBoxColumn1, Me.DgPCLBAL, Me.DgPArea, Me.DgPCity, Me.DgPSrNo})
        Me.DgPartyH.Location = New System.Drawing.Point(-1, 21)
        Me.DgPartyH.MultiSelect = False
        Me.DgPartyH.Name = "DgPartyH"
        Me.DgPartyH.RowHeadersVisible = False
        Me.DgPartyH.RowHeadersWidth = 10
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgPartyH.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.DgPartyH.Size = New System.Drawing.Size(634, 339)
        Me.DgPartyH.TabIndex = 6
        '
        'DgPName
        '
        Me.DgPName.DataPropertyName = "PARTYNM"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPName.DefaultCellStyle = DataGridViewCellStyle12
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
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "GSTNO"
        Me.DataGridViewTextBoxColumn1.HeaderText = "GST No."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 150
        '
        'DgPCLBAL
        '
        Me.DgPCLBAL.DataPropertyName = "CLBAL"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPCLBAL.DefaultCellStyle = DataGridViewCellStyle13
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
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPSrNo.DefaultCellStyle = DataGridViewCellStyle14
        Me.DgPSrNo.HeaderText = "SrNo"
        Me.DgPSrNo.Name = "DgPSrNo"
        Me.DgPSrNo.ReadOnly = True
        Me.DgPSrNo.Visible = False
        Me.DgPSrNo.Width = 56
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(632, 19)
        Me.Label5.TabIndex = 551
        Me.Label5.Text = "Select Party A/c"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlGoodsH
        '
        Me.PnlGoodsH.BackColor = System.Drawing.Color.LightCyan
        Me.PnlGoodsH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGoodsH.Controls.Add(Me.BtnGoodsBack)
        Me.PnlGoodsH.Controls.Add(Me.ChkGAll)
        Me.PnlGoodsH.Controls.Add(Me.BtnGAll)
        Me.PnlGoodsH.Controls.Add(Me.BtnGfilter)
        Me.PnlGoodsH.Controls.Add(Me.TextBox1)
        Me.PnlGoodsH.Controls.Add(Me.DgGoodsH)
        Me.PnlGoodsH.Controls.Add(Me.Label99)
        Me.PnlGoodsH.Controls.Add(Me.Label6)
        Me.PnlGoodsH.DbFieldNames = Nothing
        Me.PnlGoodsH.DbPassword = ""
        Me.PnlGoodsH.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGoodsH.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Mdb2000
        Me.PnlGoodsH.DbTableName = "GGOODS"
        Me.PnlGoodsH.DesignChngOn = False
        Me.PnlGoodsH.DGrdLst = Me.DgGoodsH
        Me.PnlGoodsH.Location = New System.Drawing.Point(156, 87)
        Me.PnlGoodsH.Name = "PnlGoodsH"
        Me.PnlGoodsH.SetDbFldToQry = False
        Me.PnlGoodsH.Size = New System.Drawing.Size(488, 421)
        Me.PnlGoodsH.TabIndex = 665
        Me.PnlGoodsH.TxtSearch = Me.TextBox1
        Me.PnlGoodsH.Visible = False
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
        Me.BtnGoodsBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.RealDelete
        Me.BtnGoodsBack.TabIndex = 560
        Me.BtnGoodsBack.Text = "Back"
        Me.BtnGoodsBack.UseVisualStyleBackColor = False
        '
        'ChkGAll
        '
        Me.ChkGAll.AutoSize = True
        Me.ChkGAll.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkGAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChkGAll.Location = New System.Drawing.Point(318, 398)
        Me.ChkGAll.Name = "ChkGAll"
        Me.ChkGAll.Size = New System.Drawing.Size(37, 17)
        Me.ChkGAll.TabIndex = 559
        Me.ChkGAll.Text = "All"
        Me.ChkGAll.UseVisualStyleBackColor = True
        '
        'BtnGAll
        '
        Me.BtnGAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnGAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGAll.Location = New System.Drawing.Point(262, 395)
        Me.BtnGAll.Name = "BtnGAll"
        Me.BtnGAll.Size = New System.Drawing.Size(33, 22)
        Me.BtnGAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.RealDelete
        Me.BtnGAll.TabIndex = 558
        Me.BtnGAll.Text = "All"
        Me.BtnGAll.UseVisualStyleBackColor = False
        '
        'BtnGfilter
        '
        Me.BtnGfilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnGfilter.Location = New System.Drawing.Point(216, 394)
        Me.BtnGfilter.Name = "BtnGfilter"
        Me.BtnGfilter.Size = New System.Drawing.Size(44, 24)
        Me.BtnGfilter.TabIndex = 557
        Me.BtnGfilter.Text = "Query"
        Me.BtnGfilter.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(97, 396)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(114, 20)
        Me.TextBox1.TabIndex = 113
        '
        'DgGoodsH
        '
        Me.DgGoodsH.AllowUserToAddRows = False
        Me.DgGoodsH.AllowUserToResizeRows = False
        Me.DgGoodsH.BackgroundColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgGoodsH.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.DgGoodsH.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgGDMark, Me.DgHGName, Me.DgHCCode, Me.DgHGCode, Me.DgHGstRate, Me.DgHCESSRT, Me.DgHGTypeStr, Me.DgHDetail, Me.DgHGType, Me.DgHUType, Me.DgHGSrNo})
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgGoodsH.DefaultCellStyle = DataGridViewCellStyle16
        Me.DgGoodsH.Location = New System.Drawing.Point(-1, 22)
        Me.DgGoodsH.MultiSelect = False
        Me.DgGoodsH.Name = "DgGoodsH"
        Me.DgGoodsH.RowHeadersVisible = False
        Me.DgGoodsH.RowHeadersWidth = 10
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgGoodsH.RowsDefaultCellStyle = DataGridViewCellStyle17
        Me.DgGoodsH.Size = New System.Drawing.Size(488, 370)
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
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgHGName.DefaultCellStyle = DataGridViewCellStyle18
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
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHGstRate.DefaultCellStyle = DataGridViewCellStyle19
        Me.DgHGstRate.HeaderText = "Gst Rate"
        Me.DgHGstRate.Name = "DgHGstRate"
        Me.DgHGstRate.ReadOnly = True
        Me.DgHGstRate.Width = 60
        '
        'DgHCESSRT
        '
        Me.DgHCESSRT.DataPropertyName = "CESSRT"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHCESSRT.DefaultCellStyle = DataGridViewCellStyle20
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
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHGSrNo.DefaultCellStyle = DataGridViewCellStyle21
        Me.DgHGSrNo.HeaderText = "SrNo"
        Me.DgHGSrNo.Name = "DgHGSrNo"
        Me.DgHGSrNo.ReadOnly = True
        Me.DgHGSrNo.Visible = False
        Me.DgHGSrNo.Width = 5
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(52, 400)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(41, 13)
        Me.Label99.TabIndex = 112
        Me.Label99.Text = "Search"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(486, 22)
        Me.Label6.TabIndex = 561
        Me.Label6.Text = "Select Good/Service"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.BtnGoodsHelp.Location = New System.Drawing.Point(680, 112)
        Me.BtnGoodsHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGoodsHelp.Name = "BtnGoodsHelp"
        Me.BtnGoodsHelp.Size = New System.Drawing.Size(36, 21)
        Me.BtnGoodsHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.RealDelete
        Me.BtnGoodsHelp.TabIndex = 667
        Me.BtnGoodsHelp.TabStop = False
        Me.BtnGoodsHelp.Text = "Help"
        Me.BtnGoodsHelp.UseVisualStyleBackColor = False
        '
        'TxtGoodsNm
        '
        Me.TxtGoodsNm.BackColor = System.Drawing.Color.White
        Me.TxtGoodsNm.Enabled = False
        Me.TxtGoodsNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGoodsNm.Location = New System.Drawing.Point(187, 112)
        Me.TxtGoodsNm.Name = "TxtGoodsNm"
        Me.TxtGoodsNm.ReadOnly = True
        Me.TxtGoodsNm.Size = New System.Drawing.Size(490, 21)
        Me.TxtGoodsNm.TabIndex = 10
        '
        'PnlOption
        '
        Me.PnlOption.Controls.Add(Me.BtnGoodsHelp)
        Me.PnlOption.Controls.Add(Me.Label3)
        Me.PnlOption.Controls.Add(Me.TxtGoodsNm)
        Me.PnlOption.Controls.Add(Me.LblAGENT)
        Me.PnlOption.Controls.Add(Me.BtnAParty)
        Me.PnlOption.Controls.Add(Me.TxtAgentNm)
        Me.PnlOption.Controls.Add(Me.TxtPartyNm)
        Me.PnlOption.Controls.Add(Me.Panel2)
        Me.PnlOption.Controls.Add(Me.Label4)
        Me.PnlOption.Controls.Add(Me.LblPARTY)
        Me.PnlOption.Controls.Add(Me.Panel5)
        Me.PnlOption.Controls.Add(Me.Label19)
        Me.PnlOption.Controls.Add(Me.TxtGroup)
        Me.PnlOption.Controls.Add(Me.PnlGroup)
        Me.PnlOption.Controls.Add(Me.Panel4)
        Me.PnlOption.Controls.Add(Me.Panel1)
        Me.PnlOption.Controls.Add(Me.TxtInv)
        Me.PnlOption.Controls.Add(Me.BtnProceed)
        Me.PnlOption.Controls.Add(Me.DtTo)
        Me.PnlOption.Controls.Add(Me.Panel3)
        Me.PnlOption.Controls.Add(Me.DtFrom)
        Me.PnlOption.Controls.Add(Me.LblTODate)
        Me.PnlOption.Controls.Add(Me.Label2)
        Me.PnlOption.Controls.Add(Me.Label1)
        Me.PnlOption.Location = New System.Drawing.Point(3, 31)
        Me.PnlOption.Name = "PnlOption"
        Me.PnlOption.Size = New System.Drawing.Size(797, 156)
        Me.PnlOption.TabIndex = 668
        '
        'InvSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlOption)
        Me.Controls.Add(Me.PnlGoodGrid)
        Me.Controls.Add(Me.PnlGoodsH)
        Me.Controls.Add(Me.PnlParty)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "InvSummary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "InvSummary"
        Me.PnlGroup.ResumeLayout(False)
        Me.PnlGroup.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PnlGoodGrid.ResumeLayout(False)
        Me.PnlGoodGrid.PerformLayout()
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.PnlParty.ResumeLayout(False)
        Me.PnlParty.PerformLayout()
        CType(Me.DgPartyH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGoodsH.ResumeLayout(False)
        Me.PnlGoodsH.PerformLayout()
        CType(Me.DgGoodsH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlOption.ResumeLayout(False)
        Me.PnlOption.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
