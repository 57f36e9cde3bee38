Namespace ValriLio
Partial Class JVBook
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JVBook))
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlJVEntry = New mySWTOOL.melraRel.MyPnlEntry()
        Me.LblFxDed = New System.Windows.Forms.Label()
        Me.CmbFxDed = New System.Windows.Forms.ComboBox()
        Me.BtnCreditHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnDebitHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnCRDet = New System.Windows.Forms.Button()
        Me.BtnDBDet = New System.Windows.Forms.Button()
        Me.RdCredit = New System.Windows.Forms.RadioButton()
        Me.RdDebit = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Rd1 = New System.Windows.Forms.RadioButton()
        Me.Rd2 = New System.Windows.Forms.RadioButton()
        Me.LblNewMod = New System.Windows.Forms.Label()
        Me.Btnsave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblBANK = New System.Windows.Forms.Label()
        Me.BtnBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblAccName = New System.Windows.Forms.Label()
        Me.DtDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.LblDATE = New System.Windows.Forms.Label()
        Me.LblCHQNO = New System.Windows.Forms.Label()
        Me.TxtDJVNO = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblPARTY = New System.Windows.Forms.Label()
        Me.LblAMOUNT = New System.Windows.Forms.Label()
        Me.TxtAMOUNT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblREMARK = New System.Windows.Forms.Label()
        Me.TxtREMARK = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtDebit = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtCredit = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnPrnt = New System.Windows.Forms.Button()
        Me.BtnQry = New System.Windows.Forms.Button()
        Me.btnReverseCP2NY = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnDirectCP2NY = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CboMonth = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TxtDParty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtnDParty = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.RdADllParty = New System.Windows.Forms.RadioButton()
        Me.RdADSelParty = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TxtCParty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.RdACllParty = New System.Windows.Forms.RadioButton()
        Me.RdACSelParty = New System.Windows.Forms.RadioButton()
        Me.BtnCParty = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboJVEntry = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblJVfromOth = New System.Windows.Forms.Label()
        Me.lblOne2Many = New System.Windows.Forms.Label()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.DDgDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDJVNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDPARTYNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCPARTYNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dbO2M = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgM_D_C = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgREMARK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgACCTYPESTR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCRACCTYPESTR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTRTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSIDE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLINK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJVNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgADATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgACC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgACCTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCRACC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCRACCTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBCSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnMod = New System.Windows.Forms.Button()
        Me.BtnRem = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.PnlDet = New System.Windows.Forms.Panel()
        Me.PnlUGrd = New System.Windows.Forms.Panel()
        Me.btnSelectMultiRecord = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnUMod = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnUNew = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnUDel = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DgUForm = New System.Windows.Forms.DataGridView()
        Me.DgAcc1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGACID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgACCTYPE1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgACTYPE1STR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnUBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblDetText = New System.Windows.Forms.Label()
        Me.PnlUEnt = New System.Windows.Forms.Panel()
        Me.BtnAcc1Help = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtAcc1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblClosingBal = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnUEntBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnUSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlMultiJV = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.btnMQry = New System.Windows.Forms.Button()
        Me.chkViewSel = New System.Windows.Forms.CheckBox()
        Me.CboPType = New System.Windows.Forms.ComboBox()
        Me.LblTYPE = New System.Windows.Forms.Label()
        Me.ChkAll = New System.Windows.Forms.CheckBox()
        Me.TxtGSearch = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.BtnSelect = New System.Windows.Forms.Button()
        Me.DgMulti = New System.Windows.Forms.DataGridView()
        Me.DgMARK = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgPARTYNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCLBAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgaccAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYPTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgaccSrno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlParty = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.btnrefBal = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LblHTitle = New System.Windows.Forms.Label()
        Me.DgParty = New System.Windows.Forms.DataGridView()
        Me.DgPName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPTypeH = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPTypeStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPGSTNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPCLBAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnAll = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnfilter = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CmbHPCate = New System.Windows.Forms.ComboBox()
        Me.BtnPartyBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtMSearch = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.BtnPNew = New System.Windows.Forms.Button()
        Me.BtnPMod = New System.Windows.Forms.Button()
        Me.btnULed1 = New System.Windows.Forms.Button()
        Me.DgRem1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtRemark1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlJVEntry.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PnlGrid.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDet.SuspendLayout()
        Me.PnlUGrd.SuspendLayout()
        CType(Me.DgUForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlUEnt.SuspendLayout()
        Me.PnlMultiJV.SuspendLayout()
        CType(Me.DgMulti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlParty.SuspendLayout()
        CType(Me.DgParty, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.LblTitle.Text = "JOURNAL VOUCHER"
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
        Me.btn_exit.Location = New System.Drawing.Point(770, 3)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.btn_exit.TabIndex = 100
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'PnlJVEntry
        '
        Me.PnlJVEntry.BackColor = System.Drawing.Color.White
        Me.PnlJVEntry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlJVEntry.Controls.Add(Me.LblFxDed)
        Me.PnlJVEntry.Controls.Add(Me.CmbFxDed)
        Me.PnlJVEntry.Controls.Add(Me.BtnCreditHelp)
        Me.PnlJVEntry.Controls.Add(Me.BtnDebitHelp)
        Me.PnlJVEntry.Controls.Add(Me.BtnCRDet)
        Me.PnlJVEntry.Controls.Add(Me.BtnDBDet)
        Me.PnlJVEntry.Controls.Add(Me.RdCredit)
        Me.PnlJVEntry.Controls.Add(Me.RdDebit)
        Me.PnlJVEntry.Controls.Add(Me.Panel3)
        Me.PnlJVEntry.Controls.Add(Me.LblNewMod)
        Me.PnlJVEntry.Controls.Add(Me.Btnsave)
        Me.PnlJVEntry.Controls.Add(Me.LblBANK)
        Me.PnlJVEntry.Controls.Add(Me.BtnBack)
        Me.PnlJVEntry.Controls.Add(Me.LblAccName)
        Me.PnlJVEntry.Controls.Add(Me.DtDate)
        Me.PnlJVEntry.Controls.Add(Me.LblDATE)
        Me.PnlJVEntry.Controls.Add(Me.LblCHQNO)
        Me.PnlJVEntry.Controls.Add(Me.TxtDJVNO)
        Me.PnlJVEntry.Controls.Add(Me.LblPARTY)
        Me.PnlJVEntry.Controls.Add(Me.LblAMOUNT)
        Me.PnlJVEntry.Controls.Add(Me.TxtAMOUNT)
        Me.PnlJVEntry.Controls.Add(Me.LblREMARK)
        Me.PnlJVEntry.Controls.Add(Me.TxtREMARK)
        Me.PnlJVEntry.Controls.Add(Me.TxtDebit)
        Me.PnlJVEntry.Controls.Add(Me.TxtCredit)
        Me.PnlJVEntry.DataFromGrid = False
        Me.PnlJVEntry.DbFieldNames = Nothing
        Me.PnlJVEntry.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlJVEntry.DbSourceType = CType(4, mySWTOOL.melraRel.DbSrcTy)
        Me.PnlJVEntry.DbTableName = "JVBook"
        Me.PnlJVEntry.DesignChngOn = False
        Me.PnlJVEntry.Location = New System.Drawing.Point(44, 120)
        Me.PnlJVEntry.Name = "PnlJVEntry"
        Me.PnlJVEntry.Size = New System.Drawing.Size(710, 290)
        Me.PnlJVEntry.TabIndex = 98
        '
        'LblFxDed
        '
        Me.LblFxDed.AutoSize = True
        Me.LblFxDed.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFxDed.Location = New System.Drawing.Point(256, 161)
        Me.LblFxDed.Name = "LblFxDed"
        Me.LblFxDed.Size = New System.Drawing.Size(63, 15)
        Me.LblFxDed.TabIndex = 561
        Me.LblFxDed.Text = "Deduction"
        Me.LblFxDed.Visible = False
        '
        'CmbFxDed
        '
        Me.CmbFxDed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFxDed.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbFxDed.FormattingEnabled = True
        Me.CmbFxDed.Items.AddRange(New Object() {"select", "OPENING BALANCE (WDV)", "ADDITION OF PERIOD >= 180 DAYS", "ADDITION OF PERIOD < 180 DAYS"})
        Me.CmbFxDed.Location = New System.Drawing.Point(335, 157)
        Me.CmbFxDed.Name = "CmbFxDed"
        Me.CmbFxDed.Size = New System.Drawing.Size(207, 23)
        Me.CmbFxDed.TabIndex = 6
        Me.CmbFxDed.Visible = False
        '
        'BtnCreditHelp
        '
        Me.BtnCreditHelp.BackColor = System.Drawing.Color.White
        Me.BtnCreditHelp.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnCreditHelp.FlatAppearance.BorderSize = 2
        Me.BtnCreditHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCreditHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCreditHelp.ImageKey = "(none)"
        Me.BtnCreditHelp.Location = New System.Drawing.Point(544, 130)
        Me.BtnCreditHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnCreditHelp.Name = "BtnCreditHelp"
        Me.BtnCreditHelp.Size = New System.Drawing.Size(36, 21)
        Me.BtnCreditHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.BtnCreditHelp.TabIndex = 559
        Me.BtnCreditHelp.TabStop = False
        Me.BtnCreditHelp.Text = "Help"
        Me.BtnCreditHelp.UseVisualStyleBackColor = False
        '
        'BtnDebitHelp
        '
        Me.BtnDebitHelp.BackColor = System.Drawing.Color.White
        Me.BtnDebitHelp.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnDebitHelp.FlatAppearance.BorderSize = 2
        Me.BtnDebitHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDebitHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDebitHelp.ImageKey = "(none)"
        Me.BtnDebitHelp.Location = New System.Drawing.Point(544, 101)
        Me.BtnDebitHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDebitHelp.Name = "BtnDebitHelp"
        Me.BtnDebitHelp.Size = New System.Drawing.Size(36, 21)
        Me.BtnDebitHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.BtnDebitHelp.TabIndex = 557
        Me.BtnDebitHelp.TabStop = False
        Me.BtnDebitHelp.Text = "Help"
        Me.BtnDebitHelp.UseVisualStyleBackColor = False
        '
        'BtnCRDet
        '
        Me.BtnCRDet.BackColor = System.Drawing.Color.White
        Me.BtnCRDet.Location = New System.Drawing.Point(638, 129)
        Me.BtnCRDet.Name = "BtnCRDet"
        Me.BtnCRDet.Size = New System.Drawing.Size(46, 22)
        Me.BtnCRDet.TabIndex = 364
        Me.BtnCRDet.TabStop = False
        Me.BtnCRDet.Text = "Detail"
        Me.BtnCRDet.UseVisualStyleBackColor = False
        Me.BtnCRDet.Visible = False
        '
        'BtnDBDet
        '
        Me.BtnDBDet.BackColor = System.Drawing.Color.White
        Me.BtnDBDet.Location = New System.Drawing.Point(638, 100)
        Me.BtnDBDet.Name = "BtnDBDet"
        Me.BtnDBDet.Size = New System.Drawing.Size(46, 22)
        Me.BtnDBDet.TabIndex = 362
        Me.BtnDBDet.TabStop = False
        Me.BtnDBDet.Text = "Detail"
        Me.BtnDBDet.UseVisualStyleBackColor = False
        '
        'RdCredit
        '
        Me.RdCredit.AutoSize = True
        Me.RdCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdCredit.Location = New System.Drawing.Point(584, 130)
        Me.RdCredit.Name = "RdCredit"
        Me.RdCredit.Size = New System.Drawing.Size(55, 19)
        Me.RdCredit.TabIndex = 365
        Me.RdCredit.Text = "Many"
        Me.RdCredit.UseVisualStyleBackColor = True
        '
        'RdDebit
        '
        Me.RdDebit.AutoSize = True
        Me.RdDebit.Checked = True
        Me.RdDebit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdDebit.Location = New System.Drawing.Point(584, 101)
        Me.RdDebit.Name = "RdDebit"
        Me.RdDebit.Size = New System.Drawing.Size(55, 19)
        Me.RdDebit.TabIndex = 363
        Me.RdDebit.TabStop = True
        Me.RdDebit.Text = "Many"
        Me.RdDebit.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.OldLace
        Me.Panel3.Controls.Add(Me.Rd1)
        Me.Panel3.Controls.Add(Me.Rd2)
        Me.Panel3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(238, 40)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(112, 53)
        Me.Panel3.TabIndex = 358
        '
        'Rd1
        '
        Me.Rd1.AutoSize = True
        Me.Rd1.Checked = True
        Me.Rd1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd1.Location = New System.Drawing.Point(8, 5)
        Me.Rd1.Name = "Rd1"
        Me.Rd1.Size = New System.Drawing.Size(89, 19)
        Me.Rd1.TabIndex = 1
        Me.Rd1.TabStop = True
        Me.Rd1.Text = "One-to-One"
        Me.Rd1.UseVisualStyleBackColor = True
        '
        'Rd2
        '
        Me.Rd2.AutoSize = True
        Me.Rd2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd2.Location = New System.Drawing.Point(8, 29)
        Me.Rd2.Name = "Rd2"
        Me.Rd2.Size = New System.Drawing.Size(94, 19)
        Me.Rd2.TabIndex = 2
        Me.Rd2.Text = "One-to-Many"
        Me.Rd2.UseVisualStyleBackColor = True
        '
        'LblNewMod
        '
        Me.LblNewMod.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblNewMod.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNewMod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblNewMod.Location = New System.Drawing.Point(564, 41)
        Me.LblNewMod.Name = "LblNewMod"
        Me.LblNewMod.Size = New System.Drawing.Size(130, 23)
        Me.LblNewMod.TabIndex = 279
        Me.LblNewMod.Text = "NEW ENTRY"
        Me.LblNewMod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Btnsave
        '
        Me.Btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btnsave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Btnsave.FlatAppearance.BorderSize = 2
        Me.Btnsave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnsave.ForeColor = System.Drawing.Color.Maroon
        Me.Btnsave.ImageKey = "(none)"
        Me.Btnsave.Location = New System.Drawing.Point(605, 244)
        Me.Btnsave.Margin = New System.Windows.Forms.Padding(0)
        Me.Btnsave.Name = "Btnsave"
        Me.Btnsave.Size = New System.Drawing.Size(64, 39)
        Me.Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.Btnsave.TabIndex = 7
        Me.Btnsave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.Btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btnsave.UseVisualStyleBackColor = False
        '
        'LblBANK
        '
        Me.LblBANK.AutoSize = True
        Me.LblBANK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBANK.Location = New System.Drawing.Point(28, 104)
        Me.LblBANK.Name = "LblBANK"
        Me.LblBANK.Size = New System.Drawing.Size(55, 15)
        Me.LblBANK.TabIndex = 0
        Me.LblBANK.Text = "Debit A/c"
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.White
        Me.BtnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBack.FlatAppearance.BorderSize = 2
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBack.ImageKey = "(none)"
        Me.BtnBack.Location = New System.Drawing.Point(31, 244)
        Me.BtnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(46, 39)
        Me.BtnBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.BtnBack.TabIndex = 9
        Me.BtnBack.Text = "&Back" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esc."
        Me.BtnBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'LblAccName
        '
        Me.LblAccName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAccName.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblAccName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAccName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblAccName.Location = New System.Drawing.Point(0, 0)
        Me.LblAccName.Name = "LblAccName"
        Me.LblAccName.Size = New System.Drawing.Size(708, 29)
        Me.LblAccName.TabIndex = 98
        Me.LblAccName.Text = "Journal Voucher Entry"
        Me.LblAccName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DtDate
        '
        Me.DtDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDate.ActiveForeColor = System.Drawing.Color.Red
        Me.DtDate.AllowBlank = True
        Me.DtDate.CalOnUp = False
        Me.DtDate.calVisible = True
        Me.DtDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtDate.ForeColor = System.Drawing.Color.Black
        Me.DtDate.InActiveBackColor = System.Drawing.Color.White
        Me.DtDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDate.InActiveForeColor = System.Drawing.Color.Black
        Me.DtDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtDate.Location = New System.Drawing.Point(124, 46)
        Me.DtDate.Mask = "00/00/0000"
        Me.DtDate.MaxDate = New Date(CType(0, Long))
        Me.DtDate.MinDate = New Date(CType(0, Long))
        Me.DtDate.Name = "DtDate"
        Me.DtDate.ShowCalButton = True
        Me.DtDate.Size = New System.Drawing.Size(65, 21)
        Me.DtDate.TabIndex = 1
        Me.DtDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtDate.ToolTipText = "Invalid Date !!"
        Me.DtDate.ValidatingType = GetType(Date)
        '
        'LblDATE
        '
        Me.LblDATE.AutoSize = True
        Me.LblDATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDATE.Location = New System.Drawing.Point(28, 49)
        Me.LblDATE.Name = "LblDATE"
        Me.LblDATE.Size = New System.Drawing.Size(33, 15)
        Me.LblDATE.TabIndex = 2
        Me.LblDATE.Text = "Date"
        '
        'LblCHQNO
        '
        Me.LblCHQNO.AutoSize = True
        Me.LblCHQNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCHQNO.Location = New System.Drawing.Point(28, 76)
        Me.LblCHQNO.Name = "LblCHQNO"
        Me.LblCHQNO.Size = New System.Drawing.Size(62, 15)
        Me.LblCHQNO.TabIndex = 4
        Me.LblCHQNO.Text = "Voucher #"
        '
        'TxtDJVNO
        '
        Me.TxtDJVNO.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDJVNO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDJVNO.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDJVNO.AllowHelp = False
        Me.TxtDJVNO.AllowsNegative = False
        Me.TxtDJVNO.AllowsSpaces = True
        Me.TxtDJVNO.AllowType = False
        Me.TxtDJVNO.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
        Me.TxtDJVNO.CharCase = True
        Me.TxtDJVNO.conStr = Nothing
        Me.TxtDJVNO.DecimalsPlaces = CType(0, Short)
        Me.TxtDJVNO.EnableHelpButton = False
        Me.TxtDJVNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDJVNO.ForeColor = System.Drawing.Color.Black
        Me.TxtDJVNO.HasParentCntrl = True
        Me.TxtDJVNO.HelpFieldName = ""
        Me.TxtDJVNO.HelpImage = Nothing
        Me.TxtDJVNO.HelpKeyField = ""
        Me.TxtDJVNO.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDJVNO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDJVNO.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDJVNO.Location = New System.Drawing.Point(124, 73)
        Me.TxtDJVNO.MaxValue = 999999999999999.0R
        Me.TxtDJVNO.MinValue = 0R
        Me.TxtDJVNO.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.txt
        Me.TxtDJVNO.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numer
        Me.TxtDJVNO.Name = "TxtDJVNO"
        Me.TxtDJVNO.OpenHelpUp = False
        Me.TxtDJVNO.PinCode = False
        Me.TxtDJVNO.Size = New System.Drawing.Size(100, 21)
        Me.TxtDJVNO.TabIndex = 2
        Me.TxtDJVNO.TableName = ""
        '
        'LblPARTY
        '
        Me.LblPARTY.AutoSize = True
        Me.LblPARTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPARTY.Location = New System.Drawing.Point(28, 133)
        Me.LblPARTY.Name = "LblPARTY"
        Me.LblPARTY.Size = New System.Drawing.Size(58, 15)
        Me.LblPARTY.TabIndex = 6
        Me.LblPARTY.Text = "Credit A/c"
        '
        'LblAMOUNT
        '
        Me.LblAMOUNT.AutoSize = True
        Me.LblAMOUNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAMOUNT.Location = New System.Drawing.Point(28, 161)
        Me.LblAMOUNT.Name = "LblAMOUNT"
        Me.LblAMOUNT.Size = New System.Drawing.Size(49, 15)
        Me.LblAMOUNT.TabIndex = 8
        Me.LblAMOUNT.Text = "Amount"
        '
        'TxtAMOUNT
        '
        Me.TxtAMOUNT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAMOUNT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtAMOUNT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.AllowHelp = False
        Me.TxtAMOUNT.AllowsNegative = False
        Me.TxtAMOUNT.AllowsSpaces = True
        Me.TxtAMOUNT.AllowType = False
        Me.TxtAMOUNT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
        Me.TxtAMOUNT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAMOUNT.CharCase = False
        Me.TxtAMOUNT.conStr = Nothing
        Me.TxtAMOUNT.DecimalsPlaces = CType(2, Short)
        Me.TxtAMOUNT.EnableHelpButton = False
        Me.TxtAMOUNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAMOUNT.ForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.HasParentCntrl = True
        Me.TxtAMOUNT.HelpFieldName = ""
        Me.TxtAMOUNT.HelpImage = Nothing
        Me.TxtAMOUNT.HelpKeyField = ""
        Me.TxtAMOUNT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAMOUNT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtAMOUNT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.Location = New System.Drawing.Point(124, 158)
        Me.TxtAMOUNT.MaxValue = 999999999999999.0R
        Me.TxtAMOUNT.MinValue = 0R
        Me.TxtAMOUNT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.decimals
        Me.TxtAMOUNT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numer
        Me.TxtAMOUNT.Name = "TxtAMOUNT"
        Me.TxtAMOUNT.OpenHelpUp = False
        Me.TxtAMOUNT.PinCode = False
        Me.TxtAMOUNT.Size = New System.Drawing.Size(113, 21)
        Me.TxtAMOUNT.TabIndex = 5
        Me.TxtAMOUNT.TableName = ""
        Me.TxtAMOUNT.Text = "0"
        Me.TxtAMOUNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblREMARK
        '
        Me.LblREMARK.AutoSize = True
        Me.LblREMARK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblREMARK.Location = New System.Drawing.Point(28, 185)
        Me.LblREMARK.Name = "LblREMARK"
        Me.LblREMARK.Size = New System.Drawing.Size(51, 30)
        Me.LblREMARK.TabIndex = 14
        Me.LblREMARK.Text = "Remark" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+R)"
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
        Me.TxtREMARK.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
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
        Me.TxtREMARK.Location = New System.Drawing.Point(124, 185)
        Me.TxtREMARK.MaxValue = 999999999999999.0R
        Me.TxtREMARK.MinValue = 0R
        Me.TxtREMARK.Multiline = True
        Me.TxtREMARK.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.txt
        Me.TxtREMARK.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numer
        Me.TxtREMARK.Name = "TxtREMARK"
        Me.TxtREMARK.OpenHelpUp = False
        Me.TxtREMARK.PinCode = False
        Me.TxtREMARK.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtREMARK.Size = New System.Drawing.Size(545, 47)
        Me.TxtREMARK.TabIndex = 8
        Me.TxtREMARK.TableName = ""
        '
        'TxtDebit
        '
        Me.TxtDebit.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDebit.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDebit.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDebit.AllowHelp = False
        Me.TxtDebit.AllowsNegative = False
        Me.TxtDebit.AllowsSpaces = True
        Me.TxtDebit.AllowType = False
        Me.TxtDebit.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
        Me.TxtDebit.BackColor = System.Drawing.Color.White
        Me.TxtDebit.CharCase = True
        Me.TxtDebit.conStr = Nothing
        Me.TxtDebit.DecimalsPlaces = CType(0, Short)
        Me.TxtDebit.EnableHelpButton = False
        Me.TxtDebit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDebit.ForeColor = System.Drawing.Color.Black
        Me.TxtDebit.HasParentCntrl = True
        Me.TxtDebit.HelpFieldName = ""
        Me.TxtDebit.HelpImage = Nothing
        Me.TxtDebit.HelpKeyField = ""
        Me.TxtDebit.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDebit.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDebit.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDebit.Location = New System.Drawing.Point(124, 101)
        Me.TxtDebit.MaxValue = 999999999999999.0R
        Me.TxtDebit.MinValue = 0R
        Me.TxtDebit.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.txt
        Me.TxtDebit.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numer
        Me.TxtDebit.Name = "TxtDebit"
        Me.TxtDebit.OpenHelpUp = False
        Me.TxtDebit.PinCode = False
        Me.TxtDebit.ReadOnly = True
        Me.TxtDebit.Size = New System.Drawing.Size(417, 20)
        Me.TxtDebit.TabIndex = 3
        Me.TxtDebit.TableName = ""
        '
        'TxtCredit
        '
        Me.TxtCredit.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCredit.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCredit.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCredit.AllowHelp = False
        Me.TxtCredit.AllowsNegative = False
        Me.TxtCredit.AllowsSpaces = True
        Me.TxtCredit.AllowType = False
        Me.TxtCredit.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
        Me.TxtCredit.BackColor = System.Drawing.Color.White
        Me.TxtCredit.CharCase = True
        Me.TxtCredit.conStr = Nothing
        Me.TxtCredit.DecimalsPlaces = CType(0, Short)
        Me.TxtCredit.EnableHelpButton = False
        Me.TxtCredit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCredit.ForeColor = System.Drawing.Color.Black
        Me.TxtCredit.HasParentCntrl = True
        Me.TxtCredit.HelpFieldName = ""
        Me.TxtCredit.HelpImage = Nothing
        Me.TxtCredit.HelpKeyField = ""
        Me.TxtCredit.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCredit.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCredit.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCredit.Location = New System.Drawing.Point(124, 130)
        Me.TxtCredit.MaxValue = 999999999999999.0R
        Me.TxtCredit.MinValue = 0R
        Me.TxtCredit.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.txt
        Me.TxtCredit.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numer
        Me.TxtCredit.Name = "TxtCredit"
        Me.TxtCredit.OpenHelpUp = False
        Me.TxtCredit.PinCode = False
        Me.TxtCredit.ReadOnly = True
        Me.TxtCredit.Size = New System.Drawing.Size(417, 20)
        Me.TxtCredit.TabIndex = 4
        Me.TxtCredit.TableName = ""
        '
        'PnlGrid
        '
        Me.PnlGrid.BtnPrnt = Me.BtnPrnt
        Me.PnlGrid.BtnQry = Me.BtnQry
        Me.PnlGrid.Controls.Add(Me.btnReverseCP2NY)
        Me.PnlGrid.Controls.Add(Me.btnDirectCP2NY)
        Me.PnlGrid.Controls.Add(Me.CboMonth)
        Me.PnlGrid.Controls.Add(Me.Panel1)
        Me.PnlGrid.Controls.Add(Me.Panel4)
        Me.PnlGrid.Controls.Add(Me.Label8)
        Me.PnlGrid.Controls.Add(Me.cboJVEntry)
        Me.PnlGrid.Controls.Add(Me.Label7)
        Me.PnlGrid.Controls.Add(Me.Label1)
        Me.PnlGrid.Controls.Add(Me.lblJVfromOth)
        Me.PnlGrid.Controls.Add(Me.lblOne2Many)
        Me.PnlGrid.Controls.Add(Me.DGrdLst)
        Me.PnlGrid.Controls.Add(Me.TxtSearch)
        Me.PnlGrid.Controls.Add(Me.BtnNew)
        Me.PnlGrid.Controls.Add(Me.BtnMod)
        Me.PnlGrid.Controls.Add(Me.BtnRem)
        Me.PnlGrid.Controls.Add(Me.BtnQry)
        Me.PnlGrid.Controls.Add(Me.BtnPrnt)
        Me.PnlGrid.Controls.Add(Me.BtnExit)
        Me.PnlGrid.DbFieldNames = Nothing
        Me.PnlGrid.DbPassword = ""
        Me.PnlGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGrid.DbSourceType = CType(4, mySWTOOL.melraRel.DbSrcTy)
        Me.PnlGrid.DbTableName = "Jour"
        Me.PnlGrid.DesignChngOn = False
        Me.PnlGrid.DGrdLst = Me.DGrdLst
        Me.PnlGrid.Location = New System.Drawing.Point(4, 33)
        Me.PnlGrid.Name = "PnlGrid"
        Me.PnlGrid.SetDbFldToQry = False
        Me.PnlGrid.Size = New System.Drawing.Size(796, 483)
        Me.PnlGrid.TabIndex = 101
        Me.PnlGrid.TxtSearch = Me.TxtSearch
        '
        'BtnPrnt
        '
        Me.BtnPrnt.Image = CType(resources.GetObject("BtnPrnt.Image"), System.Drawing.Image)
        Me.BtnPrnt.Location = New System.Drawing.Point(680, 417)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(56, 64)
        Me.BtnPrnt.TabIndex = 7
        Me.BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        Me.BtnPrnt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BtnQry
        '
        Me.BtnQry.Image = CType(resources.GetObject("BtnQry.Image"), System.Drawing.Image)
        Me.BtnQry.Location = New System.Drawing.Point(622, 417)
        Me.BtnQry.Name = "BtnQry"
        Me.BtnQry.Size = New System.Drawing.Size(56, 64)
        Me.BtnQry.TabIndex = 6
        Me.BtnQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        Me.BtnQry.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnReverseCP2NY
        '
        Me.btnReverseCP2NY.BackColor = System.Drawing.Color.White
        Me.btnReverseCP2NY.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnReverseCP2NY.FlatAppearance.BorderSize = 0
        Me.btnReverseCP2NY.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReverseCP2NY.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReverseCP2NY.ImageKey = "(none)"
        Me.btnReverseCP2NY.Location = New System.Drawing.Point(396, 411)
        Me.btnReverseCP2NY.Margin = New System.Windows.Forms.Padding(0)
        Me.btnReverseCP2NY.Name = "btnReverseCP2NY"
        Me.btnReverseCP2NY.Size = New System.Drawing.Size(44, 15)
        Me.btnReverseCP2NY.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.btnReverseCP2NY.TabIndex = 666
        Me.btnReverseCP2NY.TabStop = False
        Me.btnReverseCP2NY.Text = "CR2NY"
        Me.btnReverseCP2NY.UseCompatibleTextRendering = True
        Me.btnReverseCP2NY.UseVisualStyleBackColor = False
        '
        'btnDirectCP2NY
        '
        Me.btnDirectCP2NY.BackColor = System.Drawing.Color.White
        Me.btnDirectCP2NY.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnDirectCP2NY.FlatAppearance.BorderSize = 0
        Me.btnDirectCP2NY.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDirectCP2NY.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDirectCP2NY.ImageKey = "(none)"
        Me.btnDirectCP2NY.Location = New System.Drawing.Point(396, 396)
        Me.btnDirectCP2NY.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDirectCP2NY.Name = "btnDirectCP2NY"
        Me.btnDirectCP2NY.Size = New System.Drawing.Size(44, 15)
        Me.btnDirectCP2NY.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.btnDirectCP2NY.TabIndex = 665
        Me.btnDirectCP2NY.TabStop = False
        Me.btnDirectCP2NY.Text = "CD2NY"
        Me.btnDirectCP2NY.UseCompatibleTextRendering = True
        Me.btnDirectCP2NY.UseVisualStyleBackColor = False
        '
        'CboMonth
        '
        Me.CboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMonth.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CboMonth.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMonth.FormattingEnabled = True
        Me.CboMonth.Items.AddRange(New Object() {"All", "April", "May", "June", "July", "August", "September", "October", "November", "December", "January", "February", "March", "Apr-Jun", "Jul-Sep", "Oct-Dec", "Jan-Mar"})
        Me.CboMonth.Location = New System.Drawing.Point(46, 400)
        Me.CboMonth.Name = "CboMonth"
        Me.CboMonth.Size = New System.Drawing.Size(81, 22)
        Me.CboMonth.TabIndex = 578
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TxtDParty)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.BtnDParty)
        Me.Panel1.Controls.Add(Me.RdADllParty)
        Me.Panel1.Controls.Add(Me.RdADSelParty)
        Me.Panel1.Location = New System.Drawing.Point(6, 427)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(431, 25)
        Me.Panel1.TabIndex = 662
        '
        'TxtDParty
        '
        Me.TxtDParty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDParty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDParty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDParty.AllowHelp = False
        Me.TxtDParty.AllowsNegative = False
        Me.TxtDParty.AllowsSpaces = True
        Me.TxtDParty.AllowType = False
        Me.TxtDParty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
        Me.TxtDParty.BackColor = System.Drawing.Color.White
        Me.TxtDParty.CharCase = True
        Me.TxtDParty.conStr = Nothing
        Me.TxtDParty.DecimalsPlaces = CType(0, Short)
        Me.TxtDParty.EnableHelpButton = False
        Me.TxtDParty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDParty.ForeColor = System.Drawing.Color.Black
        Me.TxtDParty.HasParentCntrl = True
        Me.TxtDParty.HelpFieldName = ""
        Me.TxtDParty.HelpImage = Nothing
        Me.TxtDParty.HelpKeyField = ""
        Me.TxtDParty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDParty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDParty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDParty.Location = New System.Drawing.Point(176, 2)
        Me.TxtDParty.MaxValue = 999999999999999.0R
        Me.TxtDParty.MinValue = 0R
        Me.TxtDParty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.txt
        Me.TxtDParty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numer
        Me.TxtDParty.Name = "TxtDParty"
        Me.TxtDParty.OpenHelpUp = False
        Me.TxtDParty.PinCode = False
        Me.TxtDParty.ReadOnly = True
        Me.TxtDParty.Size = New System.Drawing.Size(208, 20)
        Me.TxtDParty.TabIndex = 3
        Me.TxtDParty.TableName = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 15)
        Me.Label4.TabIndex = 664
        Me.Label4.Text = "Debit a/c"
        '
        'BtnDParty
        '
        Me.BtnDParty.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnDParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnDParty.FlatAppearance.BorderSize = 2
        Me.BtnDParty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDParty.ImageKey = "(none)"
        Me.BtnDParty.Location = New System.Drawing.Point(389, 2)
        Me.BtnDParty.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDParty.Name = "BtnDParty"
        Me.BtnDParty.Size = New System.Drawing.Size(36, 21)
        Me.BtnDParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.BtnDParty.TabIndex = 4
        Me.BtnDParty.TabStop = False
        Me.BtnDParty.Text = "Help"
        Me.BtnDParty.UseVisualStyleBackColor = False
        '
        'RdADllParty
        '
        Me.RdADllParty.AutoSize = True
        Me.RdADllParty.Checked = True
        Me.RdADllParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdADllParty.Location = New System.Drawing.Point(67, 3)
        Me.RdADllParty.Name = "RdADllParty"
        Me.RdADllParty.Size = New System.Drawing.Size(38, 19)
        Me.RdADllParty.TabIndex = 1
        Me.RdADllParty.TabStop = True
        Me.RdADllParty.Text = "All"
        Me.RdADllParty.UseVisualStyleBackColor = True
        '
        'RdADSelParty
        '
        Me.RdADSelParty.AutoSize = True
        Me.RdADSelParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdADSelParty.Location = New System.Drawing.Point(105, 3)
        Me.RdADSelParty.Name = "RdADSelParty"
        Me.RdADSelParty.Size = New System.Drawing.Size(73, 19)
        Me.RdADSelParty.TabIndex = 2
        Me.RdADSelParty.Text = "Selected"
        Me.RdADSelParty.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TxtCParty)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.RdACllParty)
        Me.Panel4.Controls.Add(Me.RdACSelParty)
        Me.Panel4.Controls.Add(Me.BtnCParty)
        Me.Panel4.Location = New System.Drawing.Point(6, 455)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(431, 24)
        Me.Panel4.TabIndex = 663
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
        Me.TxtCParty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
        Me.TxtCParty.BackColor = System.Drawing.Color.White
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
        Me.TxtCParty.Location = New System.Drawing.Point(176, 2)
        Me.TxtCParty.MaxValue = 999999999999999.0R
        Me.TxtCParty.MinValue = 0R
        Me.TxtCParty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.txt
        Me.TxtCParty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numer
        Me.TxtCParty.Name = "TxtCParty"
        Me.TxtCParty.OpenHelpUp = False
        Me.TxtCParty.PinCode = False
        Me.TxtCParty.ReadOnly = True
        Me.TxtCParty.Size = New System.Drawing.Size(209, 20)
        Me.TxtCParty.TabIndex = 3
        Me.TxtCParty.TableName = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 15)
        Me.Label5.TabIndex = 665
        Me.Label5.Text = "Credit a/c"
        '
        'RdACllParty
        '
        Me.RdACllParty.AutoSize = True
        Me.RdACllParty.Checked = True
        Me.RdACllParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdACllParty.Location = New System.Drawing.Point(67, 3)
        Me.RdACllParty.Name = "RdACllParty"
        Me.RdACllParty.Size = New System.Drawing.Size(38, 19)
        Me.RdACllParty.TabIndex = 1
        Me.RdACllParty.TabStop = True
        Me.RdACllParty.Text = "All"
        Me.RdACllParty.UseVisualStyleBackColor = True
        '
        'RdACSelParty
        '
        Me.RdACSelParty.AutoSize = True
        Me.RdACSelParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdACSelParty.Location = New System.Drawing.Point(105, 3)
        Me.RdACSelParty.Name = "RdACSelParty"
        Me.RdACSelParty.Size = New System.Drawing.Size(73, 19)
        Me.RdACSelParty.TabIndex = 2
        Me.RdACSelParty.Text = "Selected"
        Me.RdACSelParty.UseVisualStyleBackColor = True
        '
        'BtnCParty
        '
        Me.BtnCParty.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnCParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnCParty.FlatAppearance.BorderSize = 2
        Me.BtnCParty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCParty.ImageKey = "(none)"
        Me.BtnCParty.Location = New System.Drawing.Point(389, 2)
        Me.BtnCParty.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnCParty.Name = "BtnCParty"
        Me.BtnCParty.Size = New System.Drawing.Size(36, 21)
        Me.BtnCParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.BtnCParty.TabIndex = 4
        Me.BtnCParty.TabStop = False
        Me.BtnCParty.Text = "Help"
        Me.BtnCParty.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(127, 404)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 15)
        Me.Label8.TabIndex = 585
        Me.Label8.Text = "Type"
        '
        'cboJVEntry
        '
        Me.cboJVEntry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJVEntry.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboJVEntry.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboJVEntry.FormattingEnabled = True
        Me.cboJVEntry.Items.AddRange(New Object() {"All", "One2One", "One2Many", "From Other "})
        Me.cboJVEntry.Location = New System.Drawing.Point(159, 400)
        Me.cboJVEntry.Name = "cboJVEntry"
        Me.cboJVEntry.Size = New System.Drawing.Size(88, 22)
        Me.cboJVEntry.TabIndex = 584
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 404)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 15)
        Me.Label7.TabIndex = 579
        Me.Label7.Text = "Period"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(247, 405)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Search"
        '
        'lblJVfromOth
        '
        Me.lblJVfromOth.BackColor = System.Drawing.Color.LightGreen
        Me.lblJVfromOth.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJVfromOth.Location = New System.Drawing.Point(445, 397)
        Me.lblJVfromOth.Name = "lblJVfromOth"
        Me.lblJVfromOth.Size = New System.Drawing.Size(175, 18)
        Me.lblJVfromOth.TabIndex = 10
        Me.lblJVfromOth.Text = "JV Entry from Other Options"
        Me.lblJVfromOth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOne2Many
        '
        Me.lblOne2Many.BackColor = System.Drawing.Color.Khaki
        Me.lblOne2Many.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOne2Many.Location = New System.Drawing.Point(622, 397)
        Me.lblOne2Many.Name = "lblOne2Many"
        Me.lblOne2Many.Size = New System.Drawing.Size(172, 18)
        Me.lblOne2Many.TabIndex = 9
        Me.lblOne2Many.Text = "One to Many A/c JV Entry"
        Me.lblOne2Many.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DDgDATE, Me.DgDate, Me.DgDJVNO, Me.DgDPARTYNM, Me.DgAMOUNT, Me.DgCPARTYNM, Me.dbO2M, Me.DgM_D_C, Me.DgREMARK, Me.DgACCTYPESTR, Me.DgCRACCTYPESTR, Me.DgSRNO, Me.DgTRTYPE, Me.DgSIDE, Me.DgLINK, Me.DgJVNO, Me.DgADATE, Me.DgACC, Me.DgACCTYPE, Me.DgCRACC, Me.DgCRACCTYPE, Me.DgBCSRNO})
        Me.DGrdLst.Location = New System.Drawing.Point(3, 3)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(791, 392)
        Me.DGrdLst.TabIndex = 0
        '
        'DDgDATE
        '
        Me.DDgDATE.DataPropertyName = "DDATE"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle34.Format = "dd/MM/yyyy"
        Me.DDgDATE.DefaultCellStyle = DataGridViewCellStyle34
        Me.DDgDATE.HeaderText = "Date"
        Me.DDgDATE.Name = "DDgDATE"
        Me.DDgDATE.ReadOnly = True
        Me.DDgDATE.Width = 75
        '
        'DgDate
        '
        Me.DgDate.DataPropertyName = "DATE"
        Me.DgDate.HeaderText = "Date"
        Me.DgDate.Name = "DgDate"
        Me.DgDate.Visible = False
        '
        'DgDJVNO
        '
        Me.DgDJVNO.DataPropertyName = "DJVNO"
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgDJVNO.DefaultCellStyle = DataGridViewCellStyle35
        Me.DgDJVNO.HeaderText = "J.V. No."
        Me.DgDJVNO.Name = "DgDJVNO"
        Me.DgDJVNO.ReadOnly = True
        '
        'DgDPARTYNM
        '
        Me.DgDPARTYNM.DataPropertyName = "DPARTYNM"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgDPARTYNM.DefaultCellStyle = DataGridViewCellStyle36
        Me.DgDPARTYNM.HeaderText = "Debit Account"
        Me.DgDPARTYNM.Name = "DgDPARTYNM"
        Me.DgDPARTYNM.ReadOnly = True
        Me.DgDPARTYNM.Width = 250
        '
        'DgAMOUNT
        '
        Me.DgAMOUNT.DataPropertyName = "AMOUNT"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgAMOUNT.DefaultCellStyle = DataGridViewCellStyle37
        Me.DgAMOUNT.HeaderText = "Amount"
        Me.DgAMOUNT.Name = "DgAMOUNT"
        Me.DgAMOUNT.ReadOnly = True
        '
        'DgCPARTYNM
        '
        Me.DgCPARTYNM.DataPropertyName = "CPARTYNM"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgCPARTYNM.DefaultCellStyle = DataGridViewCellStyle38
        Me.DgCPARTYNM.HeaderText = "Credit Account"
        Me.DgCPARTYNM.Name = "DgCPARTYNM"
        Me.DgCPARTYNM.ReadOnly = True
        Me.DgCPARTYNM.Width = 250
        '
        'dbO2M
        '
        Me.dbO2M.HeaderText = "O2M"
        Me.dbO2M.Name = "dbO2M"
        Me.dbO2M.ReadOnly = True
        Me.dbO2M.Visible = False
        Me.dbO2M.Width = 20
        '
        'DgM_D_C
        '
        Me.DgM_D_C.HeaderText = "D or C"
        Me.DgM_D_C.Name = "DgM_D_C"
        Me.DgM_D_C.ReadOnly = True
        Me.DgM_D_C.Visible = False
        Me.DgM_D_C.Width = 20
        '
        'DgREMARK
        '
        Me.DgREMARK.DataPropertyName = "REMARK"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgREMARK.DefaultCellStyle = DataGridViewCellStyle39
        Me.DgREMARK.HeaderText = "Remark"
        Me.DgREMARK.Name = "DgREMARK"
        Me.DgREMARK.ReadOnly = True
        '
        'DgACCTYPESTR
        '
        Me.DgACCTYPESTR.HeaderText = "Debit a/c Type"
        Me.DgACCTYPESTR.Name = "DgACCTYPESTR"
        Me.DgACCTYPESTR.ReadOnly = True
        '
        'DgCRACCTYPESTR
        '
        Me.DgCRACCTYPESTR.HeaderText = "Credit a/c Type"
        Me.DgCRACCTYPESTR.Name = "DgCRACCTYPESTR"
        Me.DgCRACCTYPESTR.ReadOnly = True
        '
        'DgSRNO
        '
        Me.DgSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSRNO.DefaultCellStyle = DataGridViewCellStyle40
        Me.DgSRNO.HeaderText = "SrNo."
        Me.DgSRNO.Name = "DgSRNO"
        Me.DgSRNO.ReadOnly = True
        '
        'DgTRTYPE
        '
        Me.DgTRTYPE.DataPropertyName = "TRTYPE"
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgTRTYPE.DefaultCellStyle = DataGridViewCellStyle41
        Me.DgTRTYPE.HeaderText = "TRTYPE"
        Me.DgTRTYPE.Name = "DgTRTYPE"
        Me.DgTRTYPE.ReadOnly = True
        Me.DgTRTYPE.Visible = False
        '
        'DgSIDE
        '
        Me.DgSIDE.DataPropertyName = "SIDE"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSIDE.DefaultCellStyle = DataGridViewCellStyle42
        Me.DgSIDE.HeaderText = "SIDE"
        Me.DgSIDE.Name = "DgSIDE"
        Me.DgSIDE.ReadOnly = True
        Me.DgSIDE.Visible = False
        '
        'DgLINK
        '
        Me.DgLINK.DataPropertyName = "LINK"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLINK.DefaultCellStyle = DataGridViewCellStyle43
        Me.DgLINK.HeaderText = "LINK"
        Me.DgLINK.Name = "DgLINK"
        Me.DgLINK.ReadOnly = True
        Me.DgLINK.Visible = False
        '
        'DgJVNO
        '
        Me.DgJVNO.DataPropertyName = "JVNO"
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgJVNO.DefaultCellStyle = DataGridViewCellStyle44
        Me.DgJVNO.HeaderText = "JVNO"
        Me.DgJVNO.Name = "DgJVNO"
        Me.DgJVNO.ReadOnly = True
        Me.DgJVNO.Visible = False
        '
        'DgADATE
        '
        Me.DgADATE.DataPropertyName = "ADATE"
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgADATE.DefaultCellStyle = DataGridViewCellStyle45
        Me.DgADATE.HeaderText = "ADATE"
        Me.DgADATE.Name = "DgADATE"
        Me.DgADATE.ReadOnly = True
        Me.DgADATE.Visible = False
        '
        'DgACC
        '
        Me.DgACC.DataPropertyName = "ACC"
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgACC.DefaultCellStyle = DataGridViewCellStyle46
        Me.DgACC.HeaderText = "ACC"
        Me.DgACC.Name = "DgACC"
        Me.DgACC.ReadOnly = True
        Me.DgACC.Visible = False
        '
        'DgACCTYPE
        '
        Me.DgACCTYPE.DataPropertyName = "ACCTYPE"
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgACCTYPE.DefaultCellStyle = DataGridViewCellStyle47
        Me.DgACCTYPE.HeaderText = "ACCTYPE"
        Me.DgACCTYPE.Name = "DgACCTYPE"
        Me.DgACCTYPE.ReadOnly = True
        Me.DgACCTYPE.Visible = False
        '
        'DgCRACC
        '
        Me.DgCRACC.DataPropertyName = "CRACC"
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCRACC.DefaultCellStyle = DataGridViewCellStyle48
        Me.DgCRACC.HeaderText = "CRACC"
        Me.DgCRACC.Name = "DgCRACC"
        Me.DgCRACC.ReadOnly = True
        Me.DgCRACC.Visible = False
        '
        'DgCRACCTYPE
        '
        Me.DgCRACCTYPE.DataPropertyName = "CRACCTYPE"
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCRACCTYPE.DefaultCellStyle = DataGridViewCellStyle49
        Me.DgCRACCTYPE.HeaderText = "CRACCTYPE"
        Me.DgCRACCTYPE.Name = "DgCRACCTYPE"
        Me.DgCRACCTYPE.ReadOnly = True
        Me.DgCRACCTYPE.Visible = False
        '
        'DgBCSRNO
        '
        Me.DgBCSRNO.DataPropertyName = "BCSRNO"
        Me.DgBCSRNO.HeaderText = "BClink"
        Me.DgBCSRNO.Name = "DgBCSRNO"
        Me.DgBCSRNO.ReadOnly = True
        Me.DgBCSRNO.Visible = False
        Me.DgBCSRNO.Width = 25
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(288, 401)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(103, 20)
        Me.TxtSearch.TabIndex = 2
        '
        'BtnNew
        '
        Me.BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        Me.BtnNew.Location = New System.Drawing.Point(442, 417)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(56, 64)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        Me.BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BtnMod
        '
        Me.BtnMod.Image = CType(resources.GetObject("BtnMod.Image"), System.Drawing.Image)
        Me.BtnMod.Location = New System.Drawing.Point(500, 417)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(56, 64)
        Me.BtnMod.TabIndex = 4
        Me.BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        Me.BtnMod.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BtnRem
        '
        Me.BtnRem.Image = CType(resources.GetObject("BtnRem.Image"), System.Drawing.Image)
        Me.BtnRem.Location = New System.Drawing.Point(558, 417)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(62, 64)
        Me.BtnRem.TabIndex = 5
        Me.BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.BtnRem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BtnExit
        '
        Me.BtnExit.Image = CType(resources.GetObject("BtnExit.Image"), System.Drawing.Image)
        Me.BtnExit.Location = New System.Drawing.Point(738, 416)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(56, 64)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E&xit"
        Me.BtnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'PnlDet
        '
        Me.PnlDet.BackColor = System.Drawing.Color.Snow
        Me.PnlDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlDet.Controls.Add(Me.PnlUGrd)
        Me.PnlDet.Controls.Add(Me.BtnUBack)
        Me.PnlDet.Controls.Add(Me.LblDetText)
        Me.PnlDet.Controls.Add(Me.PnlUEnt)
        Me.PnlDet.Location = New System.Drawing.Point(157, 44)
        Me.PnlDet.Name = "PnlDet"
        Me.PnlDet.Size = New System.Drawing.Size(597, 466)
        Me.PnlDet.TabIndex = 363
        Me.PnlDet.Visible = False
        '
        'PnlUGrd
        '
        Me.PnlUGrd.BackColor = System.Drawing.Color.Ivory
        Me.PnlUGrd.Controls.Add(Me.btnSelectMultiRecord)
        Me.PnlUGrd.Controls.Add(Me.BtnUMod)
        Me.PnlUGrd.Controls.Add(Me.BtnUNew)
        Me.PnlUGrd.Controls.Add(Me.BtnUDel)
        Me.PnlUGrd.Controls.Add(Me.DgUForm)
        Me.PnlUGrd.Location = New System.Drawing.Point(0, 29)
        Me.PnlUGrd.Name = "PnlUGrd"
        Me.PnlUGrd.Size = New System.Drawing.Size(592, 330)
        Me.PnlUGrd.TabIndex = 287
        '
        'btnSelectMultiRecord
        '
        Me.btnSelectMultiRecord.BackColor = System.Drawing.Color.MintCream
        Me.btnSelectMultiRecord.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnSelectMultiRecord.FlatAppearance.BorderSize = 2
        Me.btnSelectMultiRecord.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectMultiRecord.ForeColor = System.Drawing.Color.Maroon
        Me.btnSelectMultiRecord.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelectMultiRecord.ImageKey = "(none)"
        Me.btnSelectMultiRecord.Location = New System.Drawing.Point(11, 285)
        Me.btnSelectMultiRecord.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSelectMultiRecord.Name = "btnSelectMultiRecord"
        Me.btnSelectMultiRecord.Size = New System.Drawing.Size(137, 38)
        Me.btnSelectMultiRecord.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.btnSelectMultiRecord.TabIndex = 501
        Me.btnSelectMultiRecord.Text = "Select Multiple Record"
        Me.btnSelectMultiRecord.UseVisualStyleBackColor = False
        '
        'BtnUMod
        '
        Me.BtnUMod.BackColor = System.Drawing.Color.White
        Me.BtnUMod.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUMod.FlatAppearance.BorderSize = 2
        Me.BtnUMod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUMod.ForeColor = System.Drawing.Color.Black
        Me.BtnUMod.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUMod.ImageKey = "(none)"
        Me.BtnUMod.Location = New System.Drawing.Point(404, 285)
        Me.BtnUMod.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUMod.Name = "BtnUMod"
        Me.BtnUMod.Size = New System.Drawing.Size(88, 38)
        Me.BtnUMod.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.BtnUMod.TabIndex = 288
        Me.BtnUMod.Text = "Modify"
        Me.BtnUMod.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnUMod.UseVisualStyleBackColor = False
        '
        'BtnUNew
        '
        Me.BtnUNew.BackColor = System.Drawing.Color.White
        Me.BtnUNew.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUNew.FlatAppearance.BorderSize = 2
        Me.BtnUNew.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUNew.ForeColor = System.Drawing.Color.Black
        Me.BtnUNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUNew.ImageKey = "(none)"
        Me.BtnUNew.Location = New System.Drawing.Point(311, 285)
        Me.BtnUNew.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUNew.Name = "BtnUNew"
        Me.BtnUNew.Size = New System.Drawing.Size(88, 38)
        Me.BtnUNew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.BtnUNew.TabIndex = 287
        Me.BtnUNew.Text = "New"
        Me.BtnUNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnUNew.UseVisualStyleBackColor = False
        '
        'BtnUDel
        '
        Me.BtnUDel.BackColor = System.Drawing.Color.White
        Me.BtnUDel.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUDel.FlatAppearance.BorderSize = 2
        Me.BtnUDel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUDel.ForeColor = System.Drawing.Color.Black
        Me.BtnUDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUDel.ImageKey = "(none)"
        Me.BtnUDel.Location = New System.Drawing.Point(497, 285)
        Me.BtnUDel.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUDel.Name = "BtnUDel"
        Me.BtnUDel.Size = New System.Drawing.Size(88, 38)
        Me.BtnUDel.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.BtnUDel.TabIndex = 286
        Me.BtnUDel.Text = "Remove"
        Me.BtnUDel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnUDel.UseVisualStyleBackColor = False
        '
        'DgUForm
        '
        Me.DgUForm.AllowUserToAddRows = False
        Me.DgUForm.AllowUserToResizeRows = False
        Me.DgUForm.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgUForm.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle50.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle50.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle50.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle50.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgUForm.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle50
        Me.DgUForm.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgAcc1, Me.DgAmt, Me.DGACID, Me.DgACCTYPE1, Me.DgACTYPE1STR, Me.DgSRNO1, Me.DgRem1})
        Me.DgUForm.Location = New System.Drawing.Point(11, 15)
        Me.DgUForm.MultiSelect = False
        Me.DgUForm.Name = "DgUForm"
        Me.DgUForm.ReadOnly = True
        Me.DgUForm.RowHeadersWidth = 10
        Me.DgUForm.RowTemplate.Height = 18
        Me.DgUForm.Size = New System.Drawing.Size(573, 266)
        Me.DgUForm.TabIndex = 103
        '
        'DgAcc1
        '
        Me.DgAcc1.DataPropertyName = "Acc"
        Me.DgAcc1.HeaderText = "Account"
        Me.DgAcc1.Name = "DgAcc1"
        Me.DgAcc1.ReadOnly = True
        Me.DgAcc1.Width = 300
        '
        'DgAmt
        '
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgAmt.DefaultCellStyle = DataGridViewCellStyle51
        Me.DgAmt.HeaderText = "Amount"
        Me.DgAmt.Name = "DgAmt"
        Me.DgAmt.ReadOnly = True
        Me.DgAmt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DGACID
        '
        Me.DGACID.HeaderText = "AC ID"
        Me.DGACID.Name = "DGACID"
        Me.DGACID.ReadOnly = True
        Me.DGACID.Visible = False
        '
        'DgACCTYPE1
        '
        Me.DgACCTYPE1.HeaderText = "ACTYPE"
        Me.DgACCTYPE1.Name = "DgACCTYPE1"
        Me.DgACCTYPE1.ReadOnly = True
        Me.DgACCTYPE1.Visible = False
        '
        'DgACTYPE1STR
        '
        Me.DgACTYPE1STR.HeaderText = "Type"
        Me.DgACTYPE1STR.Name = "DgACTYPE1STR"
        Me.DgACTYPE1STR.ReadOnly = True
        '
        'DgSRNO1
        '
        Me.DgSRNO1.HeaderText = "Sr.no"
        Me.DgSRNO1.Name = "DgSRNO1"
        Me.DgSRNO1.ReadOnly = True
        Me.DgSRNO1.Visible = False
        '
        'BtnUBack
        '
        Me.BtnUBack.BackColor = System.Drawing.Color.White
        Me.BtnUBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnUBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUBack.FlatAppearance.BorderSize = 0
        Me.BtnUBack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnUBack.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUBack.ForeColor = System.Drawing.Color.Red
        Me.BtnUBack.Location = New System.Drawing.Point(566, 1)
        Me.BtnUBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUBack.Name = "BtnUBack"
        Me.BtnUBack.Size = New System.Drawing.Size(26, 25)
        Me.BtnUBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.BtnUBack.TabIndex = 105
        Me.BtnUBack.TabStop = False
        Me.BtnUBack.Text = "X"
        Me.BtnUBack.UseVisualStyleBackColor = False
        '
        'LblDetText
        '
        Me.LblDetText.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblDetText.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblDetText.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDetText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblDetText.Location = New System.Drawing.Point(0, 0)
        Me.LblDetText.Name = "LblDetText"
        Me.LblDetText.Size = New System.Drawing.Size(595, 27)
        Me.LblDetText.TabIndex = 104
        Me.LblDetText.Text = "DETAIL"
        Me.LblDetText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlUEnt
        '
        Me.PnlUEnt.BackColor = System.Drawing.Color.White
        Me.PnlUEnt.Controls.Add(Me.txtRemark1)
        Me.PnlUEnt.Controls.Add(Me.Label12)
        Me.PnlUEnt.Controls.Add(Me.BtnAcc1Help)
        Me.PnlUEnt.Controls.Add(Me.TxtAcc1)
        Me.PnlUEnt.Controls.Add(Me.lblClosingBal)
        Me.PnlUEnt.Controls.Add(Me.Label3)
        Me.PnlUEnt.Controls.Add(Me.Label2)
        Me.PnlUEnt.Controls.Add(Me.Label6)
        Me.PnlUEnt.Controls.Add(Me.TxtAmt)
        Me.PnlUEnt.Controls.Add(Me.BtnUEntBack)
        Me.PnlUEnt.Controls.Add(Me.BtnUSave)
        Me.PnlUEnt.Enabled = False
        Me.PnlUEnt.Location = New System.Drawing.Point(0, 358)
        Me.PnlUEnt.Name = "PnlUEnt"
        Me.PnlUEnt.Size = New System.Drawing.Size(592, 103)
        Me.PnlUEnt.TabIndex = 286
        '
        'BtnAcc1Help
        '
        Me.BtnAcc1Help.BackColor = System.Drawing.Color.White
        Me.BtnAcc1Help.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnAcc1Help.FlatAppearance.BorderSize = 2
        Me.BtnAcc1Help.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAcc1Help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAcc1Help.ImageKey = "(none)"
        Me.BtnAcc1Help.Location = New System.Drawing.Point(524, 7)
        Me.BtnAcc1Help.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnAcc1Help.Name = "BtnAcc1Help"
        Me.BtnAcc1Help.Size = New System.Drawing.Size(36, 21)
        Me.BtnAcc1Help.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.BtnAcc1Help.TabIndex = 559
        Me.BtnAcc1Help.TabStop = False
        Me.BtnAcc1Help.Text = "Help"
        Me.BtnAcc1Help.UseVisualStyleBackColor = False
        '
        'TxtAcc1
        '
        Me.TxtAcc1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAcc1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAcc1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAcc1.AllowHelp = False
        Me.TxtAcc1.AllowsNegative = False
        Me.TxtAcc1.AllowsSpaces = True
        Me.TxtAcc1.AllowType = False
        Me.TxtAcc1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
        Me.TxtAcc1.BackColor = System.Drawing.Color.White
        Me.TxtAcc1.CharCase = True
        Me.TxtAcc1.conStr = Nothing
        Me.TxtAcc1.DecimalsPlaces = CType(0, Short)
        Me.TxtAcc1.EnableHelpButton = False
        Me.TxtAcc1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAcc1.ForeColor = System.Drawing.Color.Black
        Me.TxtAcc1.HasParentCntrl = True
        Me.TxtAcc1.HelpFieldName = ""
        Me.TxtAcc1.HelpImage = Nothing
        Me.TxtAcc1.HelpKeyField = ""
        Me.TxtAcc1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAcc1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAcc1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAcc1.Location = New System.Drawing.Point(104, 7)
        Me.TxtAcc1.MaxValue = 999999999999999.0R
        Me.TxtAcc1.MinValue = 0R
        Me.TxtAcc1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.txt
        Me.TxtAcc1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numer
        Me.TxtAcc1.Name = "TxtAcc1"
        Me.TxtAcc1.OpenHelpUp = False
        Me.TxtAcc1.PinCode = False
        Me.TxtAcc1.ReadOnly = True
        Me.TxtAcc1.Size = New System.Drawing.Size(417, 20)
        Me.TxtAcc1.TabIndex = 1
        Me.TxtAcc1.TableName = ""
        '
        'lblClosingBal
        '
        Me.lblClosingBal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblClosingBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClosingBal.Location = New System.Drawing.Point(418, 32)
        Me.lblClosingBal.Name = "lblClosingBal"
        Me.lblClosingBal.Size = New System.Drawing.Size(103, 21)
        Me.lblClosingBal.TabIndex = 320
        Me.lblClosingBal.Text = "0"
        Me.lblClosingBal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(308, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 15)
        Me.Label3.TabIndex = 319
        Me.Label3.Text = "Closing Balance"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(53, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 16)
        Me.Label2.TabIndex = 318
        Me.Label2.Text = "Account"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(54, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 16)
        Me.Label6.TabIndex = 317
        Me.Label6.Text = "Amount"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtAmt
        '
        Me.TxtAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmt.AllowHelp = False
        Me.TxtAmt.AllowsNegative = False
        Me.TxtAmt.AllowsSpaces = True
        Me.TxtAmt.AllowType = False
        Me.TxtAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
        Me.TxtAmt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAmt.CharCase = False
        Me.TxtAmt.conStr = Nothing
        Me.TxtAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtAmt.EnableHelpButton = False
        Me.TxtAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtAmt.HasParentCntrl = True
        Me.TxtAmt.HelpFieldName = ""
        Me.TxtAmt.HelpImage = Nothing
        Me.TxtAmt.HelpKeyField = ""
        Me.TxtAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmt.Location = New System.Drawing.Point(104, 32)
        Me.TxtAmt.MaxValue = 999999999999999.0R
        Me.TxtAmt.MinValue = 0R
        Me.TxtAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.decimals
        Me.TxtAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numer
        Me.TxtAmt.Name = "TxtAmt"
        Me.TxtAmt.OpenHelpUp = False
        Me.TxtAmt.PinCode = False
        Me.TxtAmt.Size = New System.Drawing.Size(102, 21)
        Me.TxtAmt.TabIndex = 2
        Me.TxtAmt.TableName = ""
        Me.TxtAmt.Text = "0"
        Me.TxtAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnUEntBack
        '
        Me.BtnUEntBack.BackColor = System.Drawing.Color.White
        Me.BtnUEntBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUEntBack.FlatAppearance.BorderSize = 2
        Me.BtnUEntBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUEntBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnUEntBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUEntBack.ImageKey = "(none)"
        Me.BtnUEntBack.Location = New System.Drawing.Point(9, 75)
        Me.BtnUEntBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUEntBack.Name = "BtnUEntBack"
        Me.BtnUEntBack.Size = New System.Drawing.Size(39, 24)
        Me.BtnUEntBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.BtnUEntBack.TabIndex = 5
        Me.BtnUEntBack.Text = "Back"
        Me.BtnUEntBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnUEntBack.UseVisualStyleBackColor = False
        '
        'BtnUSave
        '
        Me.BtnUSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnUSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUSave.FlatAppearance.BorderSize = 2
        Me.BtnUSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUSave.ForeColor = System.Drawing.Color.Black
        Me.BtnUSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUSave.ImageKey = "(none)"
        Me.BtnUSave.Location = New System.Drawing.Point(532, 60)
        Me.BtnUSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUSave.Name = "BtnUSave"
        Me.BtnUSave.Size = New System.Drawing.Size(53, 37)
        Me.BtnUSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.BtnUSave.TabIndex = 4
        Me.BtnUSave.Text = "Save " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "& Next"
        Me.BtnUSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnUSave.UseMnemonic = False
        Me.BtnUSave.UseVisualStyleBackColor = False
        '
        'PnlMultiJV
        '
        Me.PnlMultiJV.BackColor = System.Drawing.Color.LavenderBlush
        Me.PnlMultiJV.BtnQry = Me.btnMQry
        Me.PnlMultiJV.Controls.Add(Me.btnMQry)
        Me.PnlMultiJV.Controls.Add(Me.chkViewSel)
        Me.PnlMultiJV.Controls.Add(Me.CboPType)
        Me.PnlMultiJV.Controls.Add(Me.LblTYPE)
        Me.PnlMultiJV.Controls.Add(Me.ChkAll)
        Me.PnlMultiJV.Controls.Add(Me.TxtGSearch)
        Me.PnlMultiJV.Controls.Add(Me.Label10)
        Me.PnlMultiJV.Controls.Add(Me.Label9)
        Me.PnlMultiJV.Controls.Add(Me.BtnSelect)
        Me.PnlMultiJV.Controls.Add(Me.DgMulti)
        Me.PnlMultiJV.DbFieldNames = Nothing
        Me.PnlMultiJV.DbPassword = ""
        Me.PnlMultiJV.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\1\2017\SACC.Mdb"
        Me.PnlMultiJV.DbSourceType = CType(4, mySWTOOL.melraRel.DbSrcTy)
        Me.PnlMultiJV.DbTableName = "BALANCE"
        Me.PnlMultiJV.DesignChngOn = False
        Me.PnlMultiJV.DGrdLst = Me.DgMulti
        Me.PnlMultiJV.Location = New System.Drawing.Point(157, 44)
        Me.PnlMultiJV.Name = "PnlMultiJV"
        Me.PnlMultiJV.SetDbFldToQry = False
        Me.PnlMultiJV.Size = New System.Drawing.Size(596, 466)
        Me.PnlMultiJV.TabIndex = 502
        Me.PnlMultiJV.TxtSearch = Me.TxtGSearch
        Me.PnlMultiJV.Visible = False
        '
        'btnMQry
        '
        Me.btnMQry.BackColor = System.Drawing.Color.White
        Me.btnMQry.Location = New System.Drawing.Point(455, 422)
        Me.btnMQry.Name = "btnMQry"
        Me.btnMQry.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnMQry.Size = New System.Drawing.Size(45, 37)
        Me.btnMQry.TabIndex = 587
        Me.btnMQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        Me.btnMQry.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnMQry.UseVisualStyleBackColor = False
        '
        'chkViewSel
        '
        Me.chkViewSel.AutoSize = True
        Me.chkViewSel.Location = New System.Drawing.Point(333, 433)
        Me.chkViewSel.Name = "chkViewSel"
        Me.chkViewSel.Size = New System.Drawing.Size(116, 17)
        Me.chkViewSel.TabIndex = 586
        Me.chkViewSel.Text = "View Selected only"
        Me.chkViewSel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkViewSel.UseVisualStyleBackColor = True
        '
        'CboPType
        '
        Me.CboPType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboPType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboPType.FormattingEnabled = True
        Me.CboPType.Items.AddRange(New Object() {"All", "Agent", "Bank", "Cash", "Customer", "Employee", "Expense", "Income", "Purchase", "Purchase Return", "Sales", "Sales Return", "Shroff", "Supplier", "Other A/cs", "TDS", "EPF", "PT", "Fixed Asset", "e-Commerce operator", "Capital A/c", "Trade Expense", "Job Expense"})
        Me.CboPType.Location = New System.Drawing.Point(217, 429)
        Me.CboPType.Name = "CboPType"
        Me.CboPType.Size = New System.Drawing.Size(109, 22)
        Me.CboPType.TabIndex = 584
        '
        'LblTYPE
        '
        Me.LblTYPE.AutoSize = True
        Me.LblTYPE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTYPE.Location = New System.Drawing.Point(158, 433)
        Me.LblTYPE.Name = "LblTYPE"
        Me.LblTYPE.Size = New System.Drawing.Size(56, 15)
        Me.LblTYPE.TabIndex = 585
        Me.LblTYPE.Text = "Category"
        '
        'ChkAll
        '
        Me.ChkAll.AutoSize = True
        Me.ChkAll.Location = New System.Drawing.Point(12, 11)
        Me.ChkAll.Name = "ChkAll"
        Me.ChkAll.Size = New System.Drawing.Size(70, 17)
        Me.ChkAll.TabIndex = 583
        Me.ChkAll.Text = "Select All"
        Me.ChkAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkAll.UseVisualStyleBackColor = True
        '
        'TxtGSearch
        '
        Me.TxtGSearch.Location = New System.Drawing.Point(55, 431)
        Me.TxtGSearch.Name = "TxtGSearch"
        Me.TxtGSearch.Size = New System.Drawing.Size(100, 20)
        Me.TxtGSearch.TabIndex = 582
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 434)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 13)
        Me.Label10.TabIndex = 581
        Me.Label10.Text = "Search"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(573, 15)
        Me.Label9.TabIndex = 580
        Me.Label9.Text = "Select Ledger Account for Multiple JV"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnSelect
        '
        Me.BtnSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSelect.Location = New System.Drawing.Point(510, 422)
        Me.BtnSelect.Name = "BtnSelect"
        Me.BtnSelect.Size = New System.Drawing.Size(75, 37)
        Me.BtnSelect.TabIndex = 9
        Me.BtnSelect.Text = "Proceed"
        Me.BtnSelect.UseVisualStyleBackColor = False
        '
        'DgMulti
        '
        Me.DgMulti.AllowUserToAddRows = False
        Me.DgMulti.AllowUserToResizeRows = False
        Me.DgMulti.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DgMulti.ColumnHeadersHeight = 25
        Me.DgMulti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgMARK, Me.DgPARTYNM, Me.DgCLBAL, Me.DgaccAmt, Me.DgPARTYPTY, Me.DgPType, Me.DgaccSrno})
        Me.DgMulti.Location = New System.Drawing.Point(12, 34)
        Me.DgMulti.MultiSelect = False
        Me.DgMulti.Name = "DgMulti"
        Me.DgMulti.RowHeadersWidth = 10
        Me.DgMulti.Size = New System.Drawing.Size(573, 383)
        Me.DgMulti.TabIndex = 0
        '
        'DgMARK
        '
        Me.DgMARK.DataPropertyName = "MARK"
        Me.DgMARK.HeaderText = "S"
        Me.DgMARK.Name = "DgMARK"
        Me.DgMARK.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgMARK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgMARK.Width = 50
        '
        'DgPARTYNM
        '
        Me.DgPARTYNM.DataPropertyName = "PARTYNM"
        Me.DgPARTYNM.HeaderText = "Account"
        Me.DgPARTYNM.Name = "DgPARTYNM"
        Me.DgPARTYNM.ReadOnly = True
        Me.DgPARTYNM.Width = 200
        '
        'DgCLBAL
        '
        Me.DgCLBAL.DataPropertyName = "CLBAL"
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCLBAL.DefaultCellStyle = DataGridViewCellStyle52
        Me.DgCLBAL.HeaderText = "Closing Balance"
        Me.DgCLBAL.Name = "DgCLBAL"
        Me.DgCLBAL.ReadOnly = True
        '
        'DgaccAmt
        '
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgaccAmt.DefaultCellStyle = DataGridViewCellStyle53
        Me.DgaccAmt.HeaderText = "Amount"
        Me.DgaccAmt.Name = "DgaccAmt"
        '
        'DgPARTYPTY
        '
        Me.DgPARTYPTY.DataPropertyName = "PARTYPTY"
        Me.DgPARTYPTY.HeaderText = "Type"
        Me.DgPARTYPTY.Name = "DgPARTYPTY"
        Me.DgPARTYPTY.ReadOnly = True
        '
        'DgPType
        '
        Me.DgPType.DataPropertyName = "TYPE"
        Me.DgPType.HeaderText = "PType"
        Me.DgPType.Name = "DgPType"
        Me.DgPType.ReadOnly = True
        Me.DgPType.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgPType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgPType.Visible = False
        '
        'DgaccSrno
        '
        Me.DgaccSrno.DataPropertyName = "SRNO"
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgaccSrno.DefaultCellStyle = DataGridViewCellStyle54
        Me.DgaccSrno.HeaderText = "SrNo."
        Me.DgaccSrno.Name = "DgaccSrno"
        Me.DgaccSrno.ReadOnly = True
        Me.DgaccSrno.Visible = False
        Me.DgaccSrno.Width = 5
        '
        'PnlParty
        '
        Me.PnlParty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlParty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlParty.Controls.Add(Me.btnrefBal)
        Me.PnlParty.Controls.Add(Me.Label11)
        Me.PnlParty.Controls.Add(Me.LblHTitle)
        Me.PnlParty.Controls.Add(Me.DgParty)
        Me.PnlParty.Controls.Add(Me.btnAll)
        Me.PnlParty.Controls.Add(Me.btnfilter)
        Me.PnlParty.Controls.Add(Me.CmbHPCate)
        Me.PnlParty.Controls.Add(Me.BtnPartyBack)
        Me.PnlParty.Controls.Add(Me.TxtMSearch)
        Me.PnlParty.Controls.Add(Me.Label80)
        Me.PnlParty.Controls.Add(Me.BtnPNew)
        Me.PnlParty.Controls.Add(Me.BtnPMod)
        Me.PnlParty.DbFieldNames = Nothing
        Me.PnlParty.DbPassword = ""
        Me.PnlParty.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlParty.DbSourceType = CType(4, mySWTOOL.melraRel.DbSrcTy)
        Me.PnlParty.DbTableName = "Balance"
        Me.PnlParty.DesignChngOn = False
        Me.PnlParty.DGrdLst = Me.DgParty
        Me.PnlParty.Location = New System.Drawing.Point(265, 36)
        Me.PnlParty.Name = "PnlParty"
        Me.PnlParty.SetDbFldToQry = False
        Me.PnlParty.Size = New System.Drawing.Size(535, 479)
        Me.PnlParty.TabIndex = 1008
        Me.PnlParty.TxtSearch = Me.TxtMSearch
        Me.PnlParty.Visible = False
        '
        'btnrefBal
        '
        Me.btnrefBal.BackColor = System.Drawing.Color.Honeydew
        Me.btnrefBal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnrefBal.Location = New System.Drawing.Point(469, 430)
        Me.btnrefBal.Name = "btnrefBal"
        Me.btnrefBal.Size = New System.Drawing.Size(58, 44)
        Me.btnrefBal.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.btnrefBal.TabIndex = 572
        Me.btnrefBal.Text = "Refresh" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Balance"
        Me.btnrefBal.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(317, 438)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 13)
        Me.Label11.TabIndex = 571
        Me.Label11.Text = "Type"
        '
        'LblHTitle
        '
        Me.LblHTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblHTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblHTitle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblHTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblHTitle.Name = "LblHTitle"
        Me.LblHTitle.Size = New System.Drawing.Size(533, 20)
        Me.LblHTitle.TabIndex = 570
        Me.LblHTitle.Text = "DEBIT SIDE A/C"
        Me.LblHTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgParty
        '
        Me.DgParty.AllowUserToAddRows = False
        Me.DgParty.AllowUserToResizeRows = False
        Me.DgParty.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle55.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle55.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle55.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle55.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle55.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle55.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgParty.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle55
        Me.DgParty.ColumnHeadersHeight = 25
        Me.DgParty.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgPName, Me.DgPTypeH, Me.DgPTypeStr, Me.DgPGSTNO, Me.DgPCLBAL, Me.DgPArea, Me.DgPCity, Me.DgPSrNo})
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle56.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle56.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle56.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle56.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle56.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle56.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgParty.DefaultCellStyle = DataGridViewCellStyle56
        Me.DgParty.Location = New System.Drawing.Point(-1, 19)
        Me.DgParty.MultiSelect = False
        Me.DgParty.Name = "DgParty"
        Me.DgParty.ReadOnly = True
        Me.DgParty.RowHeadersVisible = False
        Me.DgParty.RowHeadersWidth = 10
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgParty.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DgParty.Size = New System.Drawing.Size(535, 409)
        Me.DgParty.TabIndex = 6
        '
        'DgPName
        '
        Me.DgPName.DataPropertyName = "PARTYNM"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPName.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgPName.HeaderText = "Account"
        Me.DgPName.Name = "DgPName"
        Me.DgPName.ReadOnly = True
        Me.DgPName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgPName.Width = 220
        '
        'DgPTypeH
        '
        Me.DgPTypeH.DataPropertyName = "TYPE"
        Me.DgPTypeH.HeaderText = "PType"
        Me.DgPTypeH.Name = "DgPTypeH"
        Me.DgPTypeH.ReadOnly = True
        Me.DgPTypeH.Visible = False
        '
        'DgPTypeStr
        '
        Me.DgPTypeStr.DataPropertyName = "PARTYPTY"
        Me.DgPTypeStr.HeaderText = "Type"
        Me.DgPTypeStr.Name = "DgPTypeStr"
        Me.DgPTypeStr.ReadOnly = True
        Me.DgPTypeStr.Width = 70
        '
        'DgPGSTNO
        '
        Me.DgPGSTNO.DataPropertyName = "GSTNO"
        Me.DgPGSTNO.HeaderText = "GST No."
        Me.DgPGSTNO.Name = "DgPGSTNO"
        Me.DgPGSTNO.ReadOnly = True
        Me.DgPGSTNO.Width = 130
        '
        'DgPCLBAL
        '
        Me.DgPCLBAL.DataPropertyName = "CLBAL"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPCLBAL.DefaultCellStyle = DataGridViewCellStyle3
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
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPSrNo.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgPSrNo.HeaderText = "SrNo"
        Me.DgPSrNo.Name = "DgPSrNo"
        Me.DgPSrNo.ReadOnly = True
        Me.DgPSrNo.Visible = False
        Me.DgPSrNo.Width = 56
        '
        'btnAll
        '
        Me.btnAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAll.Location = New System.Drawing.Point(278, 452)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(33, 22)
        Me.btnAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.btnAll.TabIndex = 569
        Me.btnAll.Text = "All"
        Me.btnAll.UseVisualStyleBackColor = False
        '
        'btnfilter
        '
        Me.btnfilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnfilter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfilter.Location = New System.Drawing.Point(225, 452)
        Me.btnfilter.Name = "btnfilter"
        Me.btnfilter.Size = New System.Drawing.Size(51, 22)
        Me.btnfilter.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.btnfilter.TabIndex = 568
        Me.btnfilter.Text = "Query"
        Me.btnfilter.UseVisualStyleBackColor = False
        '
        'CmbHPCate
        '
        Me.CmbHPCate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbHPCate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbHPCate.FormattingEnabled = True
        Me.CmbHPCate.Items.AddRange(New Object() {"All", "Agent", "Bank", "Cash", "Customer", "Employee", "Expense", "Income", "Purchase", "Purchase Return", "Sales", "Sales Return", "Shroff", "Supplier", "Other A/cs", "TDS", "EPF", "PT", "Fixed Asset", "e-Commerce operator", "Capital A/c", "Trade Expense", "Job Expense"})
        Me.CmbHPCate.Location = New System.Drawing.Point(320, 452)
        Me.CmbHPCate.Name = "CmbHPCate"
        Me.CmbHPCate.Size = New System.Drawing.Size(87, 22)
        Me.CmbHPCate.TabIndex = 567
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
        Me.BtnPartyBack.Location = New System.Drawing.Point(1, 453)
        Me.BtnPartyBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPartyBack.Name = "BtnPartyBack"
        Me.BtnPartyBack.Size = New System.Drawing.Size(41, 21)
        Me.BtnPartyBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Standard
        Me.BtnPartyBack.TabIndex = 114
        Me.BtnPartyBack.Text = "Back"
        Me.BtnPartyBack.UseVisualStyleBackColor = False
        '
        'TxtMSearch
        '
        Me.TxtMSearch.Location = New System.Drawing.Point(108, 453)
        Me.TxtMSearch.Name = "TxtMSearch"
        Me.TxtMSearch.Size = New System.Drawing.Size(115, 20)
        Me.TxtMSearch.TabIndex = 113
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(111, 438)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(41, 13)
        Me.Label80.TabIndex = 112
        Me.Label80.Text = "Search"
        '
        'BtnPNew
        '
        Me.BtnPNew.BackColor = System.Drawing.Color.White
        Me.BtnPNew.Location = New System.Drawing.Point(415, 430)
        Me.BtnPNew.Name = "BtnPNew"
        Me.BtnPNew.Size = New System.Drawing.Size(48, 21)
        Me.BtnPNew.TabIndex = 110
        Me.BtnPNew.Text = "New"
        Me.BtnPNew.UseVisualStyleBackColor = False
        '
        'BtnPMod
        '
        Me.BtnPMod.BackColor = System.Drawing.Color.White
        Me.BtnPMod.Location = New System.Drawing.Point(415, 453)
        Me.BtnPMod.Name = "BtnPMod"
        Me.BtnPMod.Size = New System.Drawing.Size(48, 21)
        Me.BtnPMod.TabIndex = 111
        Me.BtnPMod.Text = "Modify"
        Me.BtnPMod.UseVisualStyleBackColor = False
        '
        'btnULed1
        '
        Me.btnULed1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnULed1.FlatAppearance.BorderSize = 0
        Me.btnULed1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnULed1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnULed1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnULed1.Location = New System.Drawing.Point(7, 5)
        Me.btnULed1.Name = "btnULed1"
        Me.btnULed1.Size = New System.Drawing.Size(94, 22)
        Me.btnULed1.TabIndex = 1009
        Me.btnULed1.TabStop = False
        Me.btnULed1.Text = "PARTY LEDGER"
        Me.btnULed1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnULed1.UseVisualStyleBackColor = False
        Me.btnULed1.Visible = False
        '
        'DgRem1
        '
        Me.DgRem1.HeaderText = "Remark"
        Me.DgRem1.Name = "DgRem1"
        Me.DgRem1.ReadOnly = True
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(52, 60)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 16)
        Me.Label12.TabIndex = 561
        Me.Label12.Text = "Remark"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRemark1
        '
        Me.txtRemark1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtRemark1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtRemark1.ActiveForeColor = System.Drawing.Color.Black
        Me.txtRemark1.AllowHelp = False
        Me.txtRemark1.AllowsNegative = False
        Me.txtRemark1.AllowsSpaces = True
        Me.txtRemark1.AllowType = False
        Me.txtRemark1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
        Me.txtRemark1.CharCase = True
        Me.txtRemark1.conStr = Nothing
        Me.txtRemark1.DecimalsPlaces = CType(0, Short)
        Me.txtRemark1.EnableHelpButton = False
        Me.txtRemark1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemark1.ForeColor = System.Drawing.Color.Black
        Me.txtRemark1.HasParentCntrl = True
        Me.txtRemark1.HelpFieldName = ""
        Me.txtRemark1.HelpImage = Nothing
        Me.txtRemark1.HelpKeyField = ""
        Me.txtRemark1.InActiveBackColor = System.Drawing.Color.White
        Me.txtRemark1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtRemark1.InActiveForeColor = System.Drawing.Color.Black
        Me.txtRemark1.Location = New System.Drawing.Point(103, 60)
        Me.txtRemark1.MaxValue = 999999999999999.0R
        Me.txtRemark1.MinValue = 0R
        Me.txtRemark1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.txt
        Me.txtRemark1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numer
        Me.txtRemark1.Name = "txtRemark1"
        Me.txtRemark1.OpenHelpUp = False
        Me.txtRemark1.PinCode = False
        Me.txtRemark1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRemark1.Size = New System.Drawing.Size(417, 21)
        Me.txtRemark1.TabIndex = 3
        Me.txtRemark1.TableName = ""
        '
        'JVBook
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.PnlDet)
        Me.Controls.Add(Me.btnULed1)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlMultiJV)
        Me.Controls.Add(Me.PnlParty)
        Me.Controls.Add(Me.PnlGrid)
        Me.Controls.Add(Me.PnlJVEntry)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "JVBook"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlJVEntry.ResumeLayout(False)
        Me.PnlJVEntry.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PnlGrid.ResumeLayout(False)
        Me.PnlGrid.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDet.ResumeLayout(False)
        Me.PnlUGrd.ResumeLayout(False)
        CType(Me.DgUForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlUEnt.ResumeLayout(False)
        Me.PnlUEnt.PerformLayout()
        Me.PnlMultiJV.ResumeLayout(False)
        Me.PnlMultiJV.PerformLayout()
        CType(Me.DgMulti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlParty.ResumeLayout(False)
        Me.PnlParty.PerformLayout()
        CType(Me.DgParty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
