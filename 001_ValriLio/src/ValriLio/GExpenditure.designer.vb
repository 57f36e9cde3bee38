Namespace ValriLio
Partial Class GExpenditure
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
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PnlEntry = New System.Windows.Forms.Panel()
        Me.chkGSTTakenasCredit = New System.Windows.Forms.CheckBox()
        Me.PnlTDSac = New System.Windows.Forms.Panel()
        Me.CboTDSSect = New System.Windows.Forms.ComboBox()
        Me.LblTDS = New System.Windows.Forms.Label()
        Me.TxtTDSAc = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtTDSRt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.TxtTDS = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.pnlTaxPanel = New System.Windows.Forms.Panel()
        Me.cboRndType = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TxtRNDOFF = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtCGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtSGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.TxtIGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.LblAMOUNT = New System.Windows.Forms.Label()
        Me.TxtTOTAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtAMOUNT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblDISCV = New System.Windows.Forms.Label()
        Me.TxtRCESS = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlExclTax = New System.Windows.Forms.Panel()
        Me.TxtIntrTaxAmt1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CboTAXES1 = New System.Windows.Forms.ComboBox()
        Me.btnEditExpense = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnAddExpense = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnEditParty = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnAddParty = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.cboExType = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CboTaxRndOffVal = New System.Windows.Forms.ComboBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CboCategory = New System.Windows.Forms.ComboBox()
        Me.LblITC = New System.Windows.Forms.Label()
        Me.CboITC = New System.Windows.Forms.ComboBox()
        Me.PnlCash = New System.Windows.Forms.Panel()
        Me.TxtCGSTNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.TxtCParty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkPCash = New System.Windows.Forms.CheckBox()
        Me.LblGSTRate = New System.Windows.Forms.Label()
        Me.TxtGSTRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblGstPrc1 = New System.Windows.Forms.Label()
        Me.LblBTYPE = New System.Windows.Forms.Label()
        Me.CboBTYPE = New System.Windows.Forms.ComboBox()
        Me.LblExpendAc = New System.Windows.Forms.Label()
        Me.TxtExpendAc = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblPGstNo = New System.Windows.Forms.Label()
        Me.lblPplace = New System.Windows.Forms.Label()
        Me.Btnsave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblBILL = New System.Windows.Forms.Label()
        Me.TxtDocNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DtDATE = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.LblDATE = New System.Windows.Forms.Label()
        Me.LblPARTY = New System.Windows.Forms.Label()
        Me.TxtPartyNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.LblREMARK = New System.Windows.Forms.Label()
        Me.TxtREMARK1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Pnlgrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnPrnt = New System.Windows.Forms.Button()
        Me.BtnQry = New System.Windows.Forms.Button()
        Me.btnVerify = New System.Windows.Forms.Button()
        Me.TxtAParty = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TxtAExp = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.RdASelExp = New System.Windows.Forms.RadioButton()
        Me.RdAAllExp = New System.Windows.Forms.RadioButton()
        Me.RdASelParty = New System.Windows.Forms.RadioButton()
        Me.RdAAllParty = New System.Windows.Forms.RadioButton()
        Me.CboAMonth = New System.Windows.Forms.ComboBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.btnPrintReceipt = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.LblTExpVal = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lblTCess = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.LblTIGST = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.LblTCGST = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LblTSGST = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LblTaxable = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnMod = New System.Windows.Forms.Button()
        Me.BtnRem = New System.Windows.Forms.Button()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.DgMARK = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgBTYPESTR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDOCDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DDgDOCDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDOCNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgEXPENDNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSTRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCess = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRndOff = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTOTAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYCT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYAREA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgREMARK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPAYTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgEXPENDID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBCLINK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnInvoiceSqNo = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlClrDet = New System.Windows.Forms.Panel()
        Me.chkRemoveRecord = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.btnTransSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnClrBank = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label148 = New System.Windows.Forms.Label()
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
        Me.btnULed1 = New System.Windows.Forms.Button()
        Me.PnlEntry.SuspendLayout()
        Me.PnlTDSac.SuspendLayout()
        Me.pnlTaxPanel.SuspendLayout()
        Me.PnlExclTax.SuspendLayout()
        Me.PnlCash.SuspendLayout()
        Me.Pnlgrid.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlClrDet.SuspendLayout()
        Me.pnlBankCash.SuspendLayout()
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
        Me.btn_exit.Location = New System.Drawing.Point(769, 3)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010
        Me.btn_exit.TabIndex = 102
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(800, 30)
        Me.LblTitle.TabIndex = 101
        Me.LblTitle.Text = "EXPENDITURE DETAIL"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlEntry
        '
        Me.PnlEntry.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlEntry.Controls.Add(Me.chkGSTTakenasCredit)
        Me.PnlEntry.Controls.Add(Me.PnlTDSac)
        Me.PnlEntry.Controls.Add(Me.pnlTaxPanel)
        Me.PnlEntry.Controls.Add(Me.PnlExclTax)
        Me.PnlEntry.Controls.Add(Me.Label8)
        Me.PnlEntry.Controls.Add(Me.CboTAXES1)
        Me.PnlEntry.Controls.Add(Me.btnEditExpense)
        Me.PnlEntry.Controls.Add(Me.btnAddExpense)
        Me.PnlEntry.Controls.Add(Me.btnEditParty)
        Me.PnlEntry.Controls.Add(Me.btnAddParty)
        Me.PnlEntry.Controls.Add(Me.cboExType)
        Me.PnlEntry.Controls.Add(Me.Label7)
        Me.PnlEntry.Controls.Add(Me.CboTaxRndOffVal)
        Me.PnlEntry.Controls.Add(Me.Label104)
        Me.PnlEntry.Controls.Add(Me.CheckBox2)
        Me.PnlEntry.Controls.Add(Me.Label4)
        Me.PnlEntry.Controls.Add(Me.CboCategory)
        Me.PnlEntry.Controls.Add(Me.LblITC)
        Me.PnlEntry.Controls.Add(Me.CboITC)
        Me.PnlEntry.Controls.Add(Me.PnlCash)
        Me.PnlEntry.Controls.Add(Me.ChkPCash)
        Me.PnlEntry.Controls.Add(Me.LblGSTRate)
        Me.PnlEntry.Controls.Add(Me.TxtGSTRate)
        Me.PnlEntry.Controls.Add(Me.LblGstPrc1)
        Me.PnlEntry.Controls.Add(Me.LblBTYPE)
        Me.PnlEntry.Controls.Add(Me.CboBTYPE)
        Me.PnlEntry.Controls.Add(Me.LblExpendAc)
        Me.PnlEntry.Controls.Add(Me.TxtExpendAc)
        Me.PnlEntry.Controls.Add(Me.Label6)
        Me.PnlEntry.Controls.Add(Me.Label5)
        Me.PnlEntry.Controls.Add(Me.LblPGstNo)
        Me.PnlEntry.Controls.Add(Me.lblPplace)
        Me.PnlEntry.Controls.Add(Me.Btnsave)
        Me.PnlEntry.Controls.Add(Me.LblBILL)
        Me.PnlEntry.Controls.Add(Me.TxtDocNo)
        Me.PnlEntry.Controls.Add(Me.DtDATE)
        Me.PnlEntry.Controls.Add(Me.LblDATE)
        Me.PnlEntry.Controls.Add(Me.LblPARTY)
        Me.PnlEntry.Controls.Add(Me.TxtPartyNm)
        Me.PnlEntry.Controls.Add(Me.LblREMARK)
        Me.PnlEntry.Controls.Add(Me.TxtREMARK1)
        Me.PnlEntry.Controls.Add(Me.Label3)
        Me.PnlEntry.Location = New System.Drawing.Point(0, 33)
        Me.PnlEntry.Name = "PnlEntry"
        Me.PnlEntry.Size = New System.Drawing.Size(800, 484)
        Me.PnlEntry.TabIndex = 104
        Me.PnlEntry.Visible = False
        '
        'chkGSTTakenasCredit
        '
        Me.chkGSTTakenasCredit.AutoSize = True
        Me.chkGSTTakenasCredit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGSTTakenasCredit.Location = New System.Drawing.Point(303, 379)
        Me.chkGSTTakenasCredit.Name = "chkGSTTakenasCredit"
        Me.chkGSTTakenasCredit.Size = New System.Drawing.Size(248, 19)
        Me.chkGSTTakenasCredit.TabIndex = 619
        Me.chkGSTTakenasCredit.Text = "GST Payable in RCM taken as ITC Credit"
        Me.chkGSTTakenasCredit.UseVisualStyleBackColor = True
        Me.chkGSTTakenasCredit.Visible = False
        '
        'PnlTDSac
        '
        Me.PnlTDSac.Controls.Add(Me.CboTDSSect)
        Me.PnlTDSac.Controls.Add(Me.LblTDS)
        Me.PnlTDSac.Controls.Add(Me.TxtTDSAc)
        Me.PnlTDSac.Controls.Add(Me.TxtTDSRt)
        Me.PnlTDSac.Controls.Add(Me.Label100)
        Me.PnlTDSac.Controls.Add(Me.TxtTDS)
        Me.PnlTDSac.Location = New System.Drawing.Point(508, 317)
        Me.PnlTDSac.Name = "PnlTDSac"
        Me.PnlTDSac.Size = New System.Drawing.Size(276, 56)
        Me.PnlTDSac.TabIndex = 25
        Me.PnlTDSac.Visible = False
        '
        'CboTDSSect
        '
        Me.CboTDSSect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTDSSect.FormattingEnabled = True
        Me.CboTDSSect.Items.AddRange(New Object() {"", "193", "194", "194A", "194B", "194BB", "194C", "194D", "194DA", "194E", "194EE", "194F", "194G", "194H", "194IA", "194IB", "194J", "194LA", "194LB", "194LBA", "195", "196B", "196C", "196D", "194K", "206CA", "206CB", "206CC", "206CD", "206CE", "206CF", "206CG", "206CH", "206CI", "206CJ", "206CK"})
        Me.CboTDSSect.Location = New System.Drawing.Point(188, 5)
        Me.CboTDSSect.Name = "CboTDSSect"
        Me.CboTDSSect.Size = New System.Drawing.Size(79, 21)
        Me.CboTDSSect.TabIndex = 3
        '
        'LblTDS
        '
        Me.LblTDS.AutoSize = True
        Me.LblTDS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTDS.ForeColor = System.Drawing.Color.Black
        Me.LblTDS.Location = New System.Drawing.Point(12, 8)
        Me.LblTDS.Name = "LblTDS"
        Me.LblTDS.Size = New System.Drawing.Size(46, 15)
        Me.LblTDS.TabIndex = 621
        Me.LblTDS.Text = "TDS @"
        '
        'TxtTDSAc
        '
        Me.TxtTDSAc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTDSAc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTDSAc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTDSAc.AllowHelp = False
        Me.TxtTDSAc.AllowsNegative = False
        Me.TxtTDSAc.AllowsSpaces = True
        Me.TxtTDSAc.AllowType = False
        Me.TxtTDSAc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtTDSAc.BackColor = System.Drawing.Color.White
        Me.TxtTDSAc.BlankRowAdd = True
        Me.TxtTDSAc.CharCase = True
        Me.TxtTDSAc.ChkAll = Nothing
        Me.TxtTDSAc.conStr = Nothing
        Me.TxtTDSAc.DbCondition = "TYPE=15"
        Me.TxtTDSAc.DbFieldNames = New String() {"PARTYNM", "CLBAL", "SRNO"}
        Me.TxtTDSAc.DbFieldWidth = New Integer() {350, 120, 1}
        Me.TxtTDSAc.DbGridHeadText = New String() {"TDS A/c", "Balance", "Srno"}
        Me.TxtTDSAc.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtTDSAc.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtTDSAc.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.TxtTDSAc.DbTableName = "BALANCE"
        Me.TxtTDSAc.DecimalsPlaces = CType(0, Short)
        Me.TxtTDSAc.EnableHelpButton = False
        Me.TxtTDSAc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTDSAc.ForeColor = System.Drawing.Color.Black
        Me.TxtTDSAc.GrdHlp = Nothing
        Me.TxtTDSAc.GridAllowSorted = True
        Me.TxtTDSAc.HasParentCntrl = True
        Me.TxtTDSAc.HelpFieldName = ""
        Me.TxtTDSAc.HelpImage = Nothing
        Me.TxtTDSAc.HelpKeyField = ""
        Me.TxtTDSAc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTDSAc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTDSAc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTDSAc.Location = New System.Drawing.Point(69, 31)
        Me.TxtTDSAc.MaxValue = 999999999999999.0R
        Me.TxtTDSAc.MinValue = 0.0R
        Me.TxtTDSAc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TxtTDSAc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtTDSAc.Name = "TxtTDSAc"
        Me.TxtTDSAc.OpenHelpUp = True
        Me.TxtTDSAc.PinCode = False
        Me.TxtTDSAc.ReadOnly = True
        Me.TxtTDSAc.Size = New System.Drawing.Size(196, 21)
        Me.TxtTDSAc.TabIndex = 4
        Me.TxtTDSAc.TableName = ""
        Me.TxtTDSAc.TxtSearch = Nothing
        '
        'TxtTDSRt
        '
        Me.TxtTDSRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTDSRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTDSRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTDSRt.AllowHelp = False
        Me.TxtTDSRt.AllowsNegative = False
        Me.TxtTDSRt.AllowsSpaces = True
        Me.TxtTDSRt.AllowType = False
        Me.TxtTDSRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtTDSRt.BackColor = System.Drawing.Color.White
        Me.TxtTDSRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTDSRt.CharCase = False
        Me.TxtTDSRt.conStr = Nothing
        Me.TxtTDSRt.DecimalsPlaces = CType(3, Short)
        Me.TxtTDSRt.EnableHelpButton = False
        Me.TxtTDSRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTDSRt.ForeColor = System.Drawing.Color.Black
        Me.TxtTDSRt.HasParentCntrl = True
        Me.TxtTDSRt.HelpFieldName = ""
        Me.TxtTDSRt.HelpImage = Nothing
        Me.TxtTDSRt.HelpKeyField = ""
        Me.TxtTDSRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTDSRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTDSRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTDSRt.Location = New System.Drawing.Point(69, 5)
        Me.TxtTDSRt.MaxLength = 5
        Me.TxtTDSRt.MaxValue = 999999999999999.0R
        Me.TxtTDSRt.MinValue = 0.0R
        Me.TxtTDSRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PositiveOnly
        Me.TxtTDSRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtTDSRt.Name = "TxtTDSRt"
        Me.TxtTDSRt.OpenHelpUp = False
        Me.TxtTDSRt.PinCode = False
        Me.TxtTDSRt.Size = New System.Drawing.Size(36, 21)
        Me.TxtTDSRt.TabIndex = 1
        Me.TxtTDSRt.TableName = ""
        Me.TxtTDSRt.Text = "0"
        Me.TxtTDSRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.BackColor = System.Drawing.Color.Transparent
        Me.Label100.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(12, 34)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(49, 15)
        Me.Label100.TabIndex = 625
        Me.Label100.Text = "TDS A/c"
        '
        'TxtTDS
        '
        Me.TxtTDS.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTDS.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTDS.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTDS.AllowHelp = False
        Me.TxtTDS.AllowsNegative = False
        Me.TxtTDS.AllowsSpaces = True
        Me.TxtTDS.AllowType = False
        Me.TxtTDS.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtTDS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTDS.CharCase = False
        Me.TxtTDS.conStr = Nothing
        Me.TxtTDS.DecimalsPlaces = CType(2, Short)
        Me.TxtTDS.EnableHelpButton = False
        Me.TxtTDS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTDS.ForeColor = System.Drawing.Color.Black
        Me.TxtTDS.HasParentCntrl = True
        Me.TxtTDS.HelpFieldName = ""
        Me.TxtTDS.HelpImage = Nothing
        Me.TxtTDS.HelpKeyField = ""
        Me.TxtTDS.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTDS.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTDS.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTDS.Location = New System.Drawing.Point(109, 5)
        Me.TxtTDS.MaxValue = 999999999999999.0R
        Me.TxtTDS.MinValue = 0.0R
        Me.TxtTDS.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PositiveOnly
        Me.TxtTDS.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtTDS.Name = "TxtTDS"
        Me.TxtTDS.OpenHelpUp = False
        Me.TxtTDS.PinCode = False
        Me.TxtTDS.Size = New System.Drawing.Size(76, 21)
        Me.TxtTDS.TabIndex = 2
        Me.TxtTDS.TableName = ""
        Me.TxtTDS.Text = "0"
        Me.TxtTDS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pnlTaxPanel
        '
        Me.pnlTaxPanel.Controls.Add(Me.cboRndType)
        Me.pnlTaxPanel.Controls.Add(Me.Label50)
        Me.pnlTaxPanel.Controls.Add(Me.TxtRNDOFF)
        Me.pnlTaxPanel.Controls.Add(Me.Label18)
        Me.pnlTaxPanel.Controls.Add(Me.TxtCGST)
        Me.pnlTaxPanel.Controls.Add(Me.TxtSGST)
        Me.pnlTaxPanel.Controls.Add(Me.Label76)
        Me.pnlTaxPanel.Controls.Add(Me.TxtIGST)
        Me.pnlTaxPanel.Controls.Add(Me.Label77)
        Me.pnlTaxPanel.Controls.Add(Me.Label78)
        Me.pnlTaxPanel.Controls.Add(Me.LblAMOUNT)
        Me.pnlTaxPanel.Controls.Add(Me.TxtTOTAL)
        Me.pnlTaxPanel.Controls.Add(Me.TxtAMOUNT)
        Me.pnlTaxPanel.Controls.Add(Me.LblDISCV)
        Me.pnlTaxPanel.Controls.Add(Me.TxtRCESS)
        Me.pnlTaxPanel.Location = New System.Drawing.Point(51, 292)
        Me.pnlTaxPanel.Name = "pnlTaxPanel"
        Me.pnlTaxPanel.Size = New System.Drawing.Size(242, 187)
        Me.pnlTaxPanel.TabIndex = 14
        '
        'cboRndType
        '
        Me.cboRndType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRndType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRndType.FormattingEnabled = True
        Me.cboRndType.Items.AddRange(New Object() {"Nearest", "Up", "Down", "No", "Manual"})
        Me.cboRndType.Location = New System.Drawing.Point(129, 127)
        Me.cboRndType.Name = "cboRndType"
        Me.cboRndType.Size = New System.Drawing.Size(60, 22)
        Me.cboRndType.TabIndex = 19
        Me.cboRndType.TabStop = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(5, 131)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(74, 15)
        Me.Label50.TabIndex = 491
        Me.Label50.Text = "Rounded off"
        '
        'TxtRNDOFF
        '
        Me.TxtRNDOFF.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRNDOFF.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRNDOFF.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRNDOFF.AllowHelp = False
        Me.TxtRNDOFF.AllowsNegative = True
        Me.TxtRNDOFF.AllowsSpaces = True
        Me.TxtRNDOFF.AllowType = False
        Me.TxtRNDOFF.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtRNDOFF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRNDOFF.CharCase = False
        Me.TxtRNDOFF.conStr = Nothing
        Me.TxtRNDOFF.DecimalsPlaces = CType(2, Short)
        Me.TxtRNDOFF.Enabled = False
        Me.TxtRNDOFF.EnableHelpButton = False
        Me.TxtRNDOFF.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRNDOFF.ForeColor = System.Drawing.Color.Black
        Me.TxtRNDOFF.HasParentCntrl = True
        Me.TxtRNDOFF.HelpFieldName = ""
        Me.TxtRNDOFF.HelpImage = Nothing
        Me.TxtRNDOFF.HelpKeyField = ""
        Me.TxtRNDOFF.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRNDOFF.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRNDOFF.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRNDOFF.Location = New System.Drawing.Point(196, 127)
        Me.TxtRNDOFF.MaxValue = 999999999999999.0R
        Me.TxtRNDOFF.MinValue = 0.0R
        Me.TxtRNDOFF.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PositiveOnly
        Me.TxtRNDOFF.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtRNDOFF.Name = "TxtRNDOFF"
        Me.TxtRNDOFF.OpenHelpUp = False
        Me.TxtRNDOFF.PinCode = False
        Me.TxtRNDOFF.Size = New System.Drawing.Size(41, 22)
        Me.TxtRNDOFF.TabIndex = 20
        Me.TxtRNDOFF.TableName = ""
        Me.TxtRNDOFF.TabStop = False
        Me.TxtRNDOFF.Text = "0"
        Me.TxtRNDOFF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(5, 106)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(37, 15)
        Me.Label18.TabIndex = 332
        Me.Label18.Text = "Cess"
        '
        'TxtCGST
        '
        Me.TxtCGST.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCGST.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGST.AllowHelp = False
        Me.TxtCGST.AllowsNegative = False
        Me.TxtCGST.AllowsSpaces = True
        Me.TxtCGST.AllowType = False
        Me.TxtCGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCGST.CharCase = False
        Me.TxtCGST.conStr = Nothing
        Me.TxtCGST.DecimalsPlaces = CType(2, Short)
        Me.TxtCGST.EnableHelpButton = False
        Me.TxtCGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCGST.ForeColor = System.Drawing.Color.Black
        Me.TxtCGST.HasParentCntrl = True
        Me.TxtCGST.HelpFieldName = ""
        Me.TxtCGST.HelpImage = Nothing
        Me.TxtCGST.HelpKeyField = ""
        Me.TxtCGST.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGST.Location = New System.Drawing.Point(129, 77)
        Me.TxtCGST.MaxValue = 999999999999999.0R
        Me.TxtCGST.MinValue = 0.0R
        Me.TxtCGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PositiveOnly
        Me.TxtCGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtCGST.Name = "TxtCGST"
        Me.TxtCGST.OpenHelpUp = False
        Me.TxtCGST.PinCode = False
        Me.TxtCGST.Size = New System.Drawing.Size(108, 22)
        Me.TxtCGST.TabIndex = 17
        Me.TxtCGST.TableName = ""
        Me.TxtCGST.Text = "0"
        Me.TxtCGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSGST
        '
        Me.TxtSGST.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSGST.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSGST.AllowHelp = False
        Me.TxtSGST.AllowsNegative = False
        Me.TxtSGST.AllowsSpaces = True
        Me.TxtSGST.AllowType = False
        Me.TxtSGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSGST.CharCase = False
        Me.TxtSGST.conStr = Nothing
        Me.TxtSGST.DecimalsPlaces = CType(2, Short)
        Me.TxtSGST.EnableHelpButton = False
        Me.TxtSGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSGST.ForeColor = System.Drawing.Color.Black
        Me.TxtSGST.HasParentCntrl = True
        Me.TxtSGST.HelpFieldName = ""
        Me.TxtSGST.HelpImage = Nothing
        Me.TxtSGST.HelpKeyField = ""
        Me.TxtSGST.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSGST.Location = New System.Drawing.Point(129, 52)
        Me.TxtSGST.MaxValue = 999999999999999.0R
        Me.TxtSGST.MinValue = 0.0R
        Me.TxtSGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PositiveOnly
        Me.TxtSGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtSGST.Name = "TxtSGST"
        Me.TxtSGST.OpenHelpUp = False
        Me.TxtSGST.PinCode = False
        Me.TxtSGST.Size = New System.Drawing.Size(108, 22)
        Me.TxtSGST.TabIndex = 16
        Me.TxtSGST.TableName = ""
        Me.TxtSGST.Text = "0"
        Me.TxtSGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(5, 32)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(34, 15)
        Me.Label76.TabIndex = 328
        Me.Label76.Text = "IGST"
        '
        'TxtIGST
        '
        Me.TxtIGST.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGST.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGST.AllowHelp = False
        Me.TxtIGST.AllowsNegative = False
        Me.TxtIGST.AllowsSpaces = True
        Me.TxtIGST.AllowType = False
        Me.TxtIGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtIGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIGST.CharCase = False
        Me.TxtIGST.conStr = Nothing
        Me.TxtIGST.DecimalsPlaces = CType(2, Short)
        Me.TxtIGST.EnableHelpButton = False
        Me.TxtIGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIGST.ForeColor = System.Drawing.Color.Black
        Me.TxtIGST.HasParentCntrl = True
        Me.TxtIGST.HelpFieldName = ""
        Me.TxtIGST.HelpImage = Nothing
        Me.TxtIGST.HelpKeyField = ""
        Me.TxtIGST.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGST.Location = New System.Drawing.Point(129, 28)
        Me.TxtIGST.MaxValue = 999999999999999.0R
        Me.TxtIGST.MinValue = 0.0R
        Me.TxtIGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PositiveOnly
        Me.TxtIGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtIGST.Name = "TxtIGST"
        Me.TxtIGST.OpenHelpUp = False
        Me.TxtIGST.PinCode = False
        Me.TxtIGST.Size = New System.Drawing.Size(108, 22)
        Me.TxtIGST.TabIndex = 15
        Me.TxtIGST.TableName = ""
        Me.TxtIGST.Text = "0"
        Me.TxtIGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(5, 56)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(39, 15)
        Me.Label77.TabIndex = 327
        Me.Label77.Text = "SGST"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(5, 81)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(40, 15)
        Me.Label78.TabIndex = 326
        Me.Label78.Text = "CGST"
        '
        'LblAMOUNT
        '
        Me.LblAMOUNT.AutoSize = True
        Me.LblAMOUNT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAMOUNT.Location = New System.Drawing.Point(5, 159)
        Me.LblAMOUNT.Name = "LblAMOUNT"
        Me.LblAMOUNT.Size = New System.Drawing.Size(80, 15)
        Me.LblAMOUNT.TabIndex = 10
        Me.LblAMOUNT.Text = "Value with tax"
        '
        'TxtTOTAL
        '
        Me.TxtTOTAL.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTOTAL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTOTAL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTOTAL.AllowHelp = False
        Me.TxtTOTAL.AllowsNegative = False
        Me.TxtTOTAL.AllowsSpaces = True
        Me.TxtTOTAL.AllowType = False
        Me.TxtTOTAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtTOTAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTOTAL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTOTAL.CharCase = False
        Me.TxtTOTAL.conStr = Nothing
        Me.TxtTOTAL.DecimalsPlaces = CType(2, Short)
        Me.TxtTOTAL.Enabled = False
        Me.TxtTOTAL.EnableHelpButton = False
        Me.TxtTOTAL.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTOTAL.ForeColor = System.Drawing.Color.Black
        Me.TxtTOTAL.HasParentCntrl = True
        Me.TxtTOTAL.HelpFieldName = ""
        Me.TxtTOTAL.HelpImage = Nothing
        Me.TxtTOTAL.HelpKeyField = ""
        Me.TxtTOTAL.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTOTAL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTOTAL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTOTAL.Location = New System.Drawing.Point(129, 155)
        Me.TxtTOTAL.MaxValue = 999999999999999.0R
        Me.TxtTOTAL.MinValue = 0.0R
        Me.TxtTOTAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PositiveOnly
        Me.TxtTOTAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtTOTAL.Name = "TxtTOTAL"
        Me.TxtTOTAL.OpenHelpUp = False
        Me.TxtTOTAL.PinCode = False
        Me.TxtTOTAL.Size = New System.Drawing.Size(108, 22)
        Me.TxtTOTAL.TabIndex = 21
        Me.TxtTOTAL.TableName = ""
        Me.TxtTOTAL.Text = "0"
        Me.TxtTOTAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtAMOUNT
        '
        Me.TxtAMOUNT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAMOUNT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAMOUNT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.AllowHelp = False
        Me.TxtAMOUNT.AllowsNegative = False
        Me.TxtAMOUNT.AllowsSpaces = True
        Me.TxtAMOUNT.AllowType = False
        Me.TxtAMOUNT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtAMOUNT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAMOUNT.CharCase = False
        Me.TxtAMOUNT.conStr = Nothing
        Me.TxtAMOUNT.DecimalsPlaces = CType(2, Short)
        Me.TxtAMOUNT.EnableHelpButton = False
        Me.TxtAMOUNT.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAMOUNT.ForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.HasParentCntrl = True
        Me.TxtAMOUNT.HelpFieldName = ""
        Me.TxtAMOUNT.HelpImage = Nothing
        Me.TxtAMOUNT.HelpKeyField = ""
        Me.TxtAMOUNT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAMOUNT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAMOUNT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.Location = New System.Drawing.Point(129, 3)
        Me.TxtAMOUNT.MaxValue = 999999999999999.0R
        Me.TxtAMOUNT.MinValue = 0.0R
        Me.TxtAMOUNT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PositiveOnly
        Me.TxtAMOUNT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtAMOUNT.Name = "TxtAMOUNT"
        Me.TxtAMOUNT.OpenHelpUp = False
        Me.TxtAMOUNT.PinCode = False
        Me.TxtAMOUNT.Size = New System.Drawing.Size(108, 22)
        Me.TxtAMOUNT.TabIndex = 14
        Me.TxtAMOUNT.TableName = ""
        Me.TxtAMOUNT.Text = "0"
        Me.TxtAMOUNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblDISCV
        '
        Me.LblDISCV.AutoSize = True
        Me.LblDISCV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDISCV.Location = New System.Drawing.Point(5, 7)
        Me.LblDISCV.Name = "LblDISCV"
        Me.LblDISCV.Size = New System.Drawing.Size(105, 15)
        Me.LblDISCV.TabIndex = 114
        Me.LblDISCV.Text = "Expenditure Value"
        '
        'TxtRCESS
        '
        Me.TxtRCESS.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRCESS.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRCESS.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRCESS.AllowHelp = False
        Me.TxtRCESS.AllowsNegative = False
        Me.TxtRCESS.AllowsSpaces = True
        Me.TxtRCESS.AllowType = False
        Me.TxtRCESS.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtRCESS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRCESS.CharCase = False
        Me.TxtRCESS.conStr = Nothing
        Me.TxtRCESS.DecimalsPlaces = CType(2, Short)
        Me.TxtRCESS.EnableHelpButton = False
        Me.TxtRCESS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRCESS.ForeColor = System.Drawing.Color.Black
        Me.TxtRCESS.HasParentCntrl = True
        Me.TxtRCESS.HelpFieldName = ""
        Me.TxtRCESS.HelpImage = Nothing
        Me.TxtRCESS.HelpKeyField = ""
        Me.TxtRCESS.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRCESS.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRCESS.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRCESS.Location = New System.Drawing.Point(129, 102)
        Me.TxtRCESS.MaxValue = 999999999999999.0R
        Me.TxtRCESS.MinValue = 0.0R
        Me.TxtRCESS.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PositiveOnly
        Me.TxtRCESS.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtRCESS.Name = "TxtRCESS"
        Me.TxtRCESS.OpenHelpUp = False
        Me.TxtRCESS.PinCode = False
        Me.TxtRCESS.Size = New System.Drawing.Size(108, 22)
        Me.TxtRCESS.TabIndex = 18
        Me.TxtRCESS.TableName = ""
        Me.TxtRCESS.Text = "0"
        Me.TxtRCESS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PnlExclTax
        '
        Me.PnlExclTax.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlExclTax.Controls.Add(Me.TxtIntrTaxAmt1)
        Me.PnlExclTax.Controls.Add(Me.Label9)
        Me.PnlExclTax.Location = New System.Drawing.Point(290, 235)
        Me.PnlExclTax.Name = "PnlExclTax"
        Me.PnlExclTax.Size = New System.Drawing.Size(189, 31)
        Me.PnlExclTax.TabIndex = 12
        Me.PnlExclTax.Visible = False
        '
        'TxtIntrTaxAmt1
        '
        Me.TxtIntrTaxAmt1.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIntrTaxAmt1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntrTaxAmt1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntrTaxAmt1.AllowHelp = False
        Me.TxtIntrTaxAmt1.AllowsNegative = False
        Me.TxtIntrTaxAmt1.AllowsSpaces = True
        Me.TxtIntrTaxAmt1.AllowType = False
        Me.TxtIntrTaxAmt1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtIntrTaxAmt1.BackColor = System.Drawing.Color.White
        Me.TxtIntrTaxAmt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIntrTaxAmt1.CharCase = False
        Me.TxtIntrTaxAmt1.conStr = Nothing
        Me.TxtIntrTaxAmt1.DecimalsPlaces = CType(2, Short)
        Me.TxtIntrTaxAmt1.EnableHelpButton = False
        Me.TxtIntrTaxAmt1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIntrTaxAmt1.ForeColor = System.Drawing.Color.Black
        Me.TxtIntrTaxAmt1.HasParentCntrl = True
        Me.TxtIntrTaxAmt1.HelpFieldName = ""
        Me.TxtIntrTaxAmt1.HelpImage = Nothing
        Me.TxtIntrTaxAmt1.HelpKeyField = ""
        Me.TxtIntrTaxAmt1.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIntrTaxAmt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntrTaxAmt1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntrTaxAmt1.Location = New System.Drawing.Point(85, 5)
        Me.TxtIntrTaxAmt1.MaxValue = 999999999999999.0R
        Me.TxtIntrTaxAmt1.MinValue = 0.0R
        Me.TxtIntrTaxAmt1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PositiveOnly
        Me.TxtIntrTaxAmt1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtIntrTaxAmt1.Name = "TxtIntrTaxAmt1"
        Me.TxtIntrTaxAmt1.OpenHelpUp = False
        Me.TxtIntrTaxAmt1.PinCode = False
        Me.TxtIntrTaxAmt1.Size = New System.Drawing.Size(94, 21)
        Me.TxtIntrTaxAmt1.TabIndex = 21
        Me.TxtIntrTaxAmt1.TableName = ""
        Me.TxtIntrTaxAmt1.Text = "0"
        Me.TxtIntrTaxAmt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(4, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 15)
        Me.Label9.TabIndex = 305
        Me.Label9.Text = "Value with Tax"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(56, 242)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 15)
        Me.Label8.TabIndex = 618
        Me.Label8.Text = "Tax calculation"
        '
        'CboTAXES1
        '
        Me.CboTAXES1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTAXES1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTAXES1.FormattingEnabled = True
        Me.CboTAXES1.Items.AddRange(New Object() {"External", "Internal"})
        Me.CboTAXES1.Location = New System.Drawing.Point(180, 238)
        Me.CboTAXES1.Name = "CboTAXES1"
        Me.CboTAXES1.Size = New System.Drawing.Size(102, 23)
        Me.CboTAXES1.TabIndex = 11
        '
        'btnEditExpense
        '
        Me.btnEditExpense.BackColor = System.Drawing.Color.Gainsboro
        Me.btnEditExpense.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnEditExpense.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnEditExpense.FlatAppearance.BorderSize = 0
        Me.btnEditExpense.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEditExpense.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditExpense.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEditExpense.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditExpense.ImageKey = "(none)"
        Me.btnEditExpense.Location = New System.Drawing.Point(148, 92)
        Me.btnEditExpense.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEditExpense.Name = "btnEditExpense"
        Me.btnEditExpense.Size = New System.Drawing.Size(14, 24)
        Me.btnEditExpense.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010
        Me.btnEditExpense.TabIndex = 498
        Me.btnEditExpense.Text = "~"
        Me.btnEditExpense.UseVisualStyleBackColor = False
        '
        'btnAddExpense
        '
        Me.btnAddExpense.BackColor = System.Drawing.Color.Gainsboro
        Me.btnAddExpense.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnAddExpense.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnAddExpense.FlatAppearance.BorderSize = 0
        Me.btnAddExpense.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddExpense.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddExpense.ForeColor = System.Drawing.Color.Green
        Me.btnAddExpense.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddExpense.ImageKey = "(none)"
        Me.btnAddExpense.Location = New System.Drawing.Point(163, 92)
        Me.btnAddExpense.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAddExpense.Name = "btnAddExpense"
        Me.btnAddExpense.Size = New System.Drawing.Size(14, 24)
        Me.btnAddExpense.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010
        Me.btnAddExpense.TabIndex = 497
        Me.btnAddExpense.Text = "+"
        Me.btnAddExpense.UseVisualStyleBackColor = False
        '
        'btnEditParty
        '
        Me.btnEditParty.BackColor = System.Drawing.Color.Gainsboro
        Me.btnEditParty.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnEditParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnEditParty.FlatAppearance.BorderSize = 0
        Me.btnEditParty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEditParty.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditParty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEditParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditParty.ImageKey = "(none)"
        Me.btnEditParty.Location = New System.Drawing.Point(148, 117)
        Me.btnEditParty.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEditParty.Name = "btnEditParty"
        Me.btnEditParty.Size = New System.Drawing.Size(14, 24)
        Me.btnEditParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010
        Me.btnEditParty.TabIndex = 496
        Me.btnEditParty.Text = "~"
        Me.btnEditParty.UseVisualStyleBackColor = False
        '
        'btnAddParty
        '
        Me.btnAddParty.BackColor = System.Drawing.Color.Gainsboro
        Me.btnAddParty.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnAddParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnAddParty.FlatAppearance.BorderSize = 0
        Me.btnAddParty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddParty.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddParty.ForeColor = System.Drawing.Color.Green
        Me.btnAddParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddParty.ImageKey = "(none)"
        Me.btnAddParty.Location = New System.Drawing.Point(163, 117)
        Me.btnAddParty.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAddParty.Name = "btnAddParty"
        Me.btnAddParty.Size = New System.Drawing.Size(14, 24)
        Me.btnAddParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010
        Me.btnAddParty.TabIndex = 495
        Me.btnAddParty.Text = "+"
        Me.btnAddParty.UseVisualStyleBackColor = False
        '
        'cboExType
        '
        Me.cboExType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboExType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboExType.FormattingEnabled = True
        Me.cboExType.Items.AddRange(New Object() {"Taxable", "Nil rated", "Non-GST", "Exempted"})
        Me.cboExType.Location = New System.Drawing.Point(180, 211)
        Me.cboExType.Name = "cboExType"
        Me.cboExType.Size = New System.Drawing.Size(115, 22)
        Me.cboExType.TabIndex = 10
        Me.cboExType.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(56, 215)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 15)
        Me.Label7.TabIndex = 494
        Me.Label7.Text = "Invoice Type"
        '
        'CboTaxRndOffVal
        '
        Me.CboTaxRndOffVal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTaxRndOffVal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTaxRndOffVal.FormattingEnabled = True
        Me.CboTaxRndOffVal.Items.AddRange(New Object() {"No", "Nearest", "Up", "Down"})
        Me.CboTaxRndOffVal.Location = New System.Drawing.Point(375, 268)
        Me.CboTaxRndOffVal.Name = "CboTaxRndOffVal"
        Me.CboTaxRndOffVal.Size = New System.Drawing.Size(60, 22)
        Me.CboTaxRndOffVal.TabIndex = 488
        Me.CboTaxRndOffVal.TabStop = False
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(275, 271)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(95, 15)
        Me.Label104.TabIndex = 489
        Me.Label104.Text = "Tax Rounded off"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(628, 401)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(168, 19)
        Me.CheckBox2.TabIndex = 480
        Me.CheckBox2.Text = "Keep header for next entry"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(300, 324)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 15)
        Me.Label4.TabIndex = 479
        Me.Label4.Text = "Category"
        '
        'CboCategory
        '
        Me.CboCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCategory.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboCategory.FormattingEnabled = True
        Me.CboCategory.Items.AddRange(New Object() {"None", "Reverse Charge", "TCS", "TDS"})
        Me.CboCategory.Location = New System.Drawing.Point(375, 321)
        Me.CboCategory.Name = "CboCategory"
        Me.CboCategory.Size = New System.Drawing.Size(127, 23)
        Me.CboCategory.TabIndex = 22
        '
        'LblITC
        '
        Me.LblITC.AutoSize = True
        Me.LblITC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblITC.Location = New System.Drawing.Point(300, 354)
        Me.LblITC.Name = "LblITC"
        Me.LblITC.Size = New System.Drawing.Size(54, 15)
        Me.LblITC.TabIndex = 477
        Me.LblITC.Text = "ITC Type"
        '
        'CboITC
        '
        Me.CboITC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboITC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboITC.FormattingEnabled = True
        Me.CboITC.Items.AddRange(New Object() {"Input Purchase", "Capital Purchase", "Input Service", "Not Eligible"})
        Me.CboITC.Location = New System.Drawing.Point(375, 350)
        Me.CboITC.Name = "CboITC"
        Me.CboITC.Size = New System.Drawing.Size(127, 23)
        Me.CboITC.TabIndex = 23
        '
        'PnlCash
        '
        Me.PnlCash.BackColor = System.Drawing.Color.Gainsboro
        Me.PnlCash.Controls.Add(Me.TxtCGSTNo)
        Me.PnlCash.Controls.Add(Me.Label60)
        Me.PnlCash.Controls.Add(Me.Label59)
        Me.PnlCash.Controls.Add(Me.TxtCParty)
        Me.PnlCash.Location = New System.Drawing.Point(303, 33)
        Me.PnlCash.Name = "PnlCash"
        Me.PnlCash.Size = New System.Drawing.Size(370, 54)
        Me.PnlCash.TabIndex = 4
        Me.PnlCash.Visible = False
        '
        'TxtCGSTNo
        '
        Me.TxtCGSTNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCGSTNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCGSTNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGSTNo.AllowHelp = False
        Me.TxtCGSTNo.AllowsNegative = False
        Me.TxtCGSTNo.AllowsSpaces = True
        Me.TxtCGSTNo.AllowType = False
        Me.TxtCGSTNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCGSTNo.CharCase = True
        Me.TxtCGSTNo.conStr = Nothing
        Me.TxtCGSTNo.DecimalsPlaces = CType(0, Short)
        Me.TxtCGSTNo.EnableHelpButton = False
        Me.TxtCGSTNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCGSTNo.ForeColor = System.Drawing.Color.Black
        Me.TxtCGSTNo.HasParentCntrl = True
        Me.TxtCGSTNo.HelpFieldName = ""
        Me.TxtCGSTNo.HelpImage = Nothing
        Me.TxtCGSTNo.HelpKeyField = ""
        Me.TxtCGSTNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCGSTNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCGSTNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGSTNo.Location = New System.Drawing.Point(55, 31)
        Me.TxtCGSTNo.MaxLength = 15
        Me.TxtCGSTNo.MaxValue = 999999999999999.0R
        Me.TxtCGSTNo.MinValue = 0.0R
        Me.TxtCGSTNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TxtCGSTNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtCGSTNo.Name = "TxtCGSTNo"
        Me.TxtCGSTNo.OpenHelpUp = False
        Me.TxtCGSTNo.PinCode = False
        Me.TxtCGSTNo.Size = New System.Drawing.Size(168, 20)
        Me.TxtCGSTNo.TabIndex = 367
        Me.TxtCGSTNo.TableName = ""
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(4, 36)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(37, 14)
        Me.Label60.TabIndex = 368
        Me.Label60.Text = "GSTIN"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(4, 10)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(41, 14)
        Me.Label59.TabIndex = 366
        Me.Label59.Text = "PARTY"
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
        Me.TxtCParty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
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
        Me.TxtCParty.Location = New System.Drawing.Point(55, 5)
        Me.TxtCParty.MaxLength = 50
        Me.TxtCParty.MaxValue = 999999999999999.0R
        Me.TxtCParty.MinValue = 0.0R
        Me.TxtCParty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TxtCParty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtCParty.Name = "TxtCParty"
        Me.TxtCParty.OpenHelpUp = False
        Me.TxtCParty.PinCode = False
        Me.TxtCParty.Size = New System.Drawing.Size(304, 20)
        Me.TxtCParty.TabIndex = 365
        Me.TxtCParty.TableName = ""
        '
        'ChkPCash
        '
        Me.ChkPCash.AutoSize = True
        Me.ChkPCash.BackColor = System.Drawing.Color.Gainsboro
        Me.ChkPCash.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPCash.Location = New System.Drawing.Point(180, 68)
        Me.ChkPCash.Name = "ChkPCash"
        Me.ChkPCash.Size = New System.Drawing.Size(97, 19)
        Me.ChkPCash.TabIndex = 3
        Me.ChkPCash.Text = "Paid in Cash"
        Me.ChkPCash.UseVisualStyleBackColor = False
        '
        'LblGSTRate
        '
        Me.LblGSTRate.AutoSize = True
        Me.LblGSTRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTRate.ForeColor = System.Drawing.Color.Black
        Me.LblGSTRate.Location = New System.Drawing.Point(56, 271)
        Me.LblGSTRate.Name = "LblGSTRate"
        Me.LblGSTRate.Size = New System.Drawing.Size(60, 15)
        Me.LblGSTRate.TabIndex = 359
        Me.LblGSTRate.Text = "GST Rate"
        '
        'TxtGSTRate
        '
        Me.TxtGSTRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGSTRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGSTRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGSTRate.AllowHelp = False
        Me.TxtGSTRate.AllowsNegative = False
        Me.TxtGSTRate.AllowsSpaces = True
        Me.TxtGSTRate.AllowType = False
        Me.TxtGSTRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtGSTRate.BackColor = System.Drawing.Color.White
        Me.TxtGSTRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGSTRate.CharCase = False
        Me.TxtGSTRate.conStr = Nothing
        Me.TxtGSTRate.DecimalsPlaces = CType(2, Short)
        Me.TxtGSTRate.EnableHelpButton = False
        Me.TxtGSTRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGSTRate.ForeColor = System.Drawing.Color.Black
        Me.TxtGSTRate.HasParentCntrl = True
        Me.TxtGSTRate.HelpFieldName = ""
        Me.TxtGSTRate.HelpImage = Nothing
        Me.TxtGSTRate.HelpKeyField = ""
        Me.TxtGSTRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGSTRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGSTRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGSTRate.Location = New System.Drawing.Point(180, 268)
        Me.TxtGSTRate.MaxLength = 5
        Me.TxtGSTRate.MaxValue = 999999999999999.0R
        Me.TxtGSTRate.MinValue = 0.0R
        Me.TxtGSTRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PositiveOnly
        Me.TxtGSTRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtGSTRate.Name = "TxtGSTRate"
        Me.TxtGSTRate.OpenHelpUp = False
        Me.TxtGSTRate.PinCode = False
        Me.TxtGSTRate.Size = New System.Drawing.Size(41, 21)
        Me.TxtGSTRate.TabIndex = 13
        Me.TxtGSTRate.TableName = ""
        Me.TxtGSTRate.Text = "0"
        Me.TxtGSTRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblGstPrc1
        '
        Me.LblGstPrc1.AutoSize = True
        Me.LblGstPrc1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGstPrc1.ForeColor = System.Drawing.Color.Black
        Me.LblGstPrc1.Location = New System.Drawing.Point(223, 273)
        Me.LblGstPrc1.Name = "LblGstPrc1"
        Me.LblGstPrc1.Size = New System.Drawing.Size(18, 15)
        Me.LblGstPrc1.TabIndex = 358
        Me.LblGstPrc1.Text = "%"
        '
        'LblBTYPE
        '
        Me.LblBTYPE.AutoSize = True
        Me.LblBTYPE.BackColor = System.Drawing.Color.Gainsboro
        Me.LblBTYPE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBTYPE.Location = New System.Drawing.Point(56, 179)
        Me.LblBTYPE.Name = "LblBTYPE"
        Me.LblBTYPE.Size = New System.Drawing.Size(32, 15)
        Me.LblBTYPE.TabIndex = 349
        Me.LblBTYPE.Text = "Type"
        '
        'CboBTYPE
        '
        Me.CboBTYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboBTYPE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBTYPE.FormattingEnabled = True
        Me.CboBTYPE.Items.AddRange(New Object() {"IntraState", "InterState"})
        Me.CboBTYPE.Location = New System.Drawing.Point(180, 174)
        Me.CboBTYPE.Name = "CboBTYPE"
        Me.CboBTYPE.Size = New System.Drawing.Size(108, 23)
        Me.CboBTYPE.TabIndex = 9
        '
        'LblExpendAc
        '
        Me.LblExpendAc.AutoSize = True
        Me.LblExpendAc.BackColor = System.Drawing.Color.Gainsboro
        Me.LblExpendAc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblExpendAc.Location = New System.Drawing.Point(56, 97)
        Me.LblExpendAc.Name = "LblExpendAc"
        Me.LblExpendAc.Size = New System.Drawing.Size(91, 15)
        Me.LblExpendAc.TabIndex = 347
        Me.LblExpendAc.Text = "Expenditure a/c"
        '
        'TxtExpendAc
        '
        Me.TxtExpendAc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtExpendAc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtExpendAc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtExpendAc.AllowHelp = False
        Me.TxtExpendAc.AllowsNegative = False
        Me.TxtExpendAc.AllowsSpaces = True
        Me.TxtExpendAc.AllowType = False
        Me.TxtExpendAc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtExpendAc.BackColor = System.Drawing.Color.White
        Me.TxtExpendAc.BlankRowAdd = False
        Me.TxtExpendAc.CharCase = True
        Me.TxtExpendAc.ChkAll = Nothing
        Me.TxtExpendAc.conStr = Nothing
        Me.TxtExpendAc.DbCondition = ""
        Me.TxtExpendAc.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtExpendAc.DbFieldWidth = New Integer() {350, 120, 120, 1, 1}
        Me.TxtExpendAc.DbGridHeadText = New String() {"Party A/c", "A/c Type", "Balance", "Type", "Srno"}
        Me.TxtExpendAc.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtExpendAc.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtExpendAc.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.TxtExpendAc.DbTableName = "BALANCE"
        Me.TxtExpendAc.DecimalsPlaces = CType(0, Short)
        Me.TxtExpendAc.EnableHelpButton = False
        Me.TxtExpendAc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtExpendAc.ForeColor = System.Drawing.Color.Black
        Me.TxtExpendAc.GrdHlp = Nothing
        Me.TxtExpendAc.GridAllowSorted = True
        Me.TxtExpendAc.HasParentCntrl = True
        Me.TxtExpendAc.HelpFieldName = ""
        Me.TxtExpendAc.HelpImage = Nothing
        Me.TxtExpendAc.HelpKeyField = ""
        Me.TxtExpendAc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtExpendAc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtExpendAc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtExpendAc.Location = New System.Drawing.Point(180, 94)
        Me.TxtExpendAc.MaxValue = 999999999999999.0R
        Me.TxtExpendAc.MinValue = 0.0R
        Me.TxtExpendAc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TxtExpendAc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtExpendAc.Name = "TxtExpendAc"
        Me.TxtExpendAc.OpenHelpUp = False
        Me.TxtExpendAc.PinCode = False
        Me.TxtExpendAc.ReadOnly = True
        Me.TxtExpendAc.Size = New System.Drawing.Size(483, 21)
        Me.TxtExpendAc.TabIndex = 5
        Me.TxtExpendAc.TableName = ""
        Me.TxtExpendAc.TxtSearch = Nothing
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Gainsboro
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(391, 149)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 15)
        Me.Label6.TabIndex = 345
        Me.Label6.Text = "Place of supply"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Gainsboro
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(56, 149)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 15)
        Me.Label5.TabIndex = 344
        Me.Label5.Text = "GST No."
        '
        'LblPGstNo
        '
        Me.LblPGstNo.BackColor = System.Drawing.Color.White
        Me.LblPGstNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPGstNo.ForeColor = System.Drawing.Color.Maroon
        Me.LblPGstNo.Location = New System.Drawing.Point(180, 146)
        Me.LblPGstNo.Name = "LblPGstNo"
        Me.LblPGstNo.Size = New System.Drawing.Size(204, 21)
        Me.LblPGstNo.TabIndex = 343
        Me.LblPGstNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPplace
        '
        Me.lblPplace.BackColor = System.Drawing.Color.White
        Me.lblPplace.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPplace.ForeColor = System.Drawing.Color.Maroon
        Me.lblPplace.Location = New System.Drawing.Point(487, 146)
        Me.lblPplace.Name = "lblPplace"
        Me.lblPplace.Size = New System.Drawing.Size(175, 21)
        Me.lblPplace.TabIndex = 342
        Me.lblPplace.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Btnsave
        '
        Me.Btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btnsave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Btnsave.FlatAppearance.BorderSize = 2
        Me.Btnsave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnsave.ForeColor = System.Drawing.Color.Maroon
        Me.Btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btnsave.ImageKey = "(none)"
        Me.Btnsave.Location = New System.Drawing.Point(679, 424)
        Me.Btnsave.Margin = New System.Windows.Forms.Padding(0)
        Me.Btnsave.Name = "Btnsave"
        Me.Btnsave.Size = New System.Drawing.Size(110, 45)
        Me.Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010
        Me.Btnsave.TabIndex = 34
        Me.Btnsave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.Btnsave.UseVisualStyleBackColor = False
        '
        'LblBILL
        '
        Me.LblBILL.AutoSize = True
        Me.LblBILL.BackColor = System.Drawing.Color.Gainsboro
        Me.LblBILL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBILL.Location = New System.Drawing.Point(56, 42)
        Me.LblBILL.Name = "LblBILL"
        Me.LblBILL.Size = New System.Drawing.Size(90, 15)
        Me.LblBILL.TabIndex = 6
        Me.LblBILL.Text = "Document No#"
        '
        'TxtDocNo
        '
        Me.TxtDocNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDocNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDocNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDocNo.AllowHelp = False
        Me.TxtDocNo.AllowsNegative = False
        Me.TxtDocNo.AllowsSpaces = True
        Me.TxtDocNo.AllowType = False
        Me.TxtDocNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtDocNo.CharCase = True
        Me.TxtDocNo.conStr = Nothing
        Me.TxtDocNo.DecimalsPlaces = CType(0, Short)
        Me.TxtDocNo.EnableHelpButton = False
        Me.TxtDocNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDocNo.ForeColor = System.Drawing.Color.Black
        Me.TxtDocNo.HasParentCntrl = True
        Me.TxtDocNo.HelpFieldName = ""
        Me.TxtDocNo.HelpImage = Nothing
        Me.TxtDocNo.HelpKeyField = ""
        Me.TxtDocNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDocNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDocNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDocNo.Location = New System.Drawing.Point(180, 39)
        Me.TxtDocNo.MaxValue = 999999999999999.0R
        Me.TxtDocNo.MinValue = 0.0R
        Me.TxtDocNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TxtDocNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtDocNo.Name = "TxtDocNo"
        Me.TxtDocNo.OpenHelpUp = False
        Me.TxtDocNo.PinCode = False
        Me.TxtDocNo.Size = New System.Drawing.Size(108, 21)
        Me.TxtDocNo.TabIndex = 2
        Me.TxtDocNo.TableName = ""
        '
        'DtDATE
        '
        Me.DtDATE.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtDATE.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDATE.ActiveForeColor = System.Drawing.Color.Red
        Me.DtDATE.AllowBlank = True
        Me.DtDATE.CalOnUp = False
        Me.DtDATE.calVisible = True
        Me.DtDATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtDATE.ForeColor = System.Drawing.Color.Black
        Me.DtDATE.InActiveBackColor = System.Drawing.Color.White
        Me.DtDATE.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDATE.InActiveForeColor = System.Drawing.Color.Black
        Me.DtDATE.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtDATE.Location = New System.Drawing.Point(180, 16)
        Me.DtDATE.Mask = "00/00/0000"
        Me.DtDATE.MaxDate = New Date(0)
        Me.DtDATE.MinDate = New Date(0)
        Me.DtDATE.Name = "DtDATE"
        Me.DtDATE.ShowCalButton = True
        Me.DtDATE.Size = New System.Drawing.Size(69, 21)
        Me.DtDATE.TabIndex = 1
        Me.DtDATE.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtDATE.ToolTipText = "Invalid Date !!"
        Me.DtDATE.ValidatingType = GetType(Date)
        '
        'LblDATE
        '
        Me.LblDATE.AutoSize = True
        Me.LblDATE.BackColor = System.Drawing.Color.Gainsboro
        Me.LblDATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDATE.Location = New System.Drawing.Point(56, 19)
        Me.LblDATE.Name = "LblDATE"
        Me.LblDATE.Size = New System.Drawing.Size(93, 15)
        Me.LblDATE.TabIndex = 4
        Me.LblDATE.Text = "Document Date"
        '
        'LblPARTY
        '
        Me.LblPARTY.AutoSize = True
        Me.LblPARTY.BackColor = System.Drawing.Color.Gainsboro
        Me.LblPARTY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPARTY.Location = New System.Drawing.Point(56, 122)
        Me.LblPARTY.Name = "LblPARTY"
        Me.LblPARTY.Size = New System.Drawing.Size(53, 15)
        Me.LblPARTY.TabIndex = 8
        Me.LblPARTY.Text = "Party a/c"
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
        Me.TxtPartyNm.BlankRowAdd = False
        Me.TxtPartyNm.CharCase = True
        Me.TxtPartyNm.ChkAll = Nothing
        Me.TxtPartyNm.conStr = Nothing
        Me.TxtPartyNm.DbCondition = ""
        Me.TxtPartyNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "GSTNO", "CLBAL", "TYPE", "SRNO"}
        Me.TxtPartyNm.DbFieldWidth = New Integer() {250, 80, 120, 100, 1, 1}
        Me.TxtPartyNm.DbGridHeadText = New String() {"Party A/c", "A/c Type", "GST No.", "Balance", "Type", "Srno"}
        Me.TxtPartyNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtPartyNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtPartyNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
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
        Me.TxtPartyNm.Location = New System.Drawing.Point(180, 119)
        Me.TxtPartyNm.MaxValue = 999999999999999.0R
        Me.TxtPartyNm.MinValue = 0.0R
        Me.TxtPartyNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TxtPartyNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtPartyNm.Name = "TxtPartyNm"
        Me.TxtPartyNm.OpenHelpUp = False
        Me.TxtPartyNm.PinCode = False
        Me.TxtPartyNm.ReadOnly = True
        Me.TxtPartyNm.Size = New System.Drawing.Size(483, 21)
        Me.TxtPartyNm.TabIndex = 6
        Me.TxtPartyNm.TableName = ""
        Me.TxtPartyNm.TxtSearch = Nothing
        '
        'LblREMARK
        '
        Me.LblREMARK.AutoSize = True
        Me.LblREMARK.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblREMARK.Location = New System.Drawing.Point(300, 407)
        Me.LblREMARK.Name = "LblREMARK"
        Me.LblREMARK.Size = New System.Drawing.Size(97, 15)
        Me.LblREMARK.TabIndex = 12
        Me.LblREMARK.Text = "Remark (Ctrl+R)"
        '
        'TxtREMARK1
        '
        Me.TxtREMARK1.ActiveBackColor = System.Drawing.Color.White
        Me.TxtREMARK1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK1.AllowHelp = False
        Me.TxtREMARK1.AllowsNegative = False
        Me.TxtREMARK1.AllowsSpaces = True
        Me.TxtREMARK1.AllowType = False
        Me.TxtREMARK1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtREMARK1.BackColor = System.Drawing.Color.White
        Me.TxtREMARK1.CharCase = True
        Me.TxtREMARK1.conStr = Nothing
        Me.TxtREMARK1.DecimalsPlaces = CType(0, Short)
        Me.TxtREMARK1.EnableHelpButton = False
        Me.TxtREMARK1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtREMARK1.ForeColor = System.Drawing.Color.Black
        Me.TxtREMARK1.HasParentCntrl = True
        Me.TxtREMARK1.HelpFieldName = ""
        Me.TxtREMARK1.HelpImage = Nothing
        Me.TxtREMARK1.HelpKeyField = ""
        Me.TxtREMARK1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtREMARK1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK1.Location = New System.Drawing.Point(303, 425)
        Me.TxtREMARK1.MaxValue = 999999999999999.0R
        Me.TxtREMARK1.MinValue = 0.0R
        Me.TxtREMARK1.Multiline = True
        Me.TxtREMARK1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TxtREMARK1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtREMARK1.Name = "TxtREMARK1"
        Me.TxtREMARK1.OpenHelpUp = False
        Me.TxtREMARK1.PinCode = False
        Me.TxtREMARK1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtREMARK1.Size = New System.Drawing.Size(360, 44)
        Me.TxtREMARK1.TabIndex = 24
        Me.TxtREMARK1.TableName = ""
        Me.TxtREMARK1.TabStop = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Gainsboro
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(28, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(744, 198)
        Me.Label3.TabIndex = 481
        Me.Label3.Text = "Header"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Pnlgrid
        '
        Me.Pnlgrid.BackColor = System.Drawing.Color.Gainsboro
        Me.Pnlgrid.BtnPrnt = Me.BtnPrnt
        Me.Pnlgrid.BtnQry = Me.BtnQry
        Me.Pnlgrid.Controls.Add(Me.btnVerify)
        Me.Pnlgrid.Controls.Add(Me.TxtAParty)
        Me.Pnlgrid.Controls.Add(Me.Panel3)
        Me.Pnlgrid.Controls.Add(Me.RdASelParty)
        Me.Pnlgrid.Controls.Add(Me.RdAAllParty)
        Me.Pnlgrid.Controls.Add(Me.CboAMonth)
        Me.Pnlgrid.Controls.Add(Me.Label87)
        Me.Pnlgrid.Controls.Add(Me.btnPrintReceipt)
        Me.Pnlgrid.Controls.Add(Me.CheckBox1)
        Me.Pnlgrid.Controls.Add(Me.LblTExpVal)
        Me.Pnlgrid.Controls.Add(Me.Label27)
        Me.Pnlgrid.Controls.Add(Me.lblTCess)
        Me.Pnlgrid.Controls.Add(Me.Label30)
        Me.Pnlgrid.Controls.Add(Me.LblTIGST)
        Me.Pnlgrid.Controls.Add(Me.Label28)
        Me.Pnlgrid.Controls.Add(Me.LblTCGST)
        Me.Pnlgrid.Controls.Add(Me.Label21)
        Me.Pnlgrid.Controls.Add(Me.LblTSGST)
        Me.Pnlgrid.Controls.Add(Me.Label17)
        Me.Pnlgrid.Controls.Add(Me.LblTaxable)
        Me.Pnlgrid.Controls.Add(Me.Label11)
        Me.Pnlgrid.Controls.Add(Me.TxtSearch)
        Me.Pnlgrid.Controls.Add(Me.Label1)
        Me.Pnlgrid.Controls.Add(Me.BtnNew)
        Me.Pnlgrid.Controls.Add(Me.BtnMod)
        Me.Pnlgrid.Controls.Add(Me.BtnRem)
        Me.Pnlgrid.Controls.Add(Me.BtnQry)
        Me.Pnlgrid.Controls.Add(Me.BtnPrnt)
        Me.Pnlgrid.Controls.Add(Me.DGrdLst)
        Me.Pnlgrid.Controls.Add(Me.Label2)
        Me.Pnlgrid.DbFieldNames = Nothing
        Me.Pnlgrid.DbPassword = ""
        Me.Pnlgrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.Pnlgrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.Pnlgrid.DbTableName = "GExpenditure"
        Me.Pnlgrid.DesignChngOn = False
        Me.Pnlgrid.DGrdLst = Me.DGrdLst
        Me.Pnlgrid.Location = New System.Drawing.Point(0, 33)
        Me.Pnlgrid.Name = "Pnlgrid"
        Me.Pnlgrid.SetDbFldToQry = False
        Me.Pnlgrid.Size = New System.Drawing.Size(800, 484)
        Me.Pnlgrid.TabIndex = 105
        Me.Pnlgrid.TxtSearch = Me.TxtSearch
        '
        'BtnPrnt
        '
        Me.BtnPrnt.BackColor = System.Drawing.Color.White
        Me.BtnPrnt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrnt.Location = New System.Drawing.Point(738, 376)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(56, 40)
        Me.BtnPrnt.TabIndex = 7
        Me.BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        Me.BtnPrnt.UseVisualStyleBackColor = False
        '
        'BtnQry
        '
        Me.BtnQry.BackColor = System.Drawing.Color.White
        Me.BtnQry.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQry.Location = New System.Drawing.Point(680, 376)
        Me.BtnQry.Name = "BtnQry"
        Me.BtnQry.Size = New System.Drawing.Size(56, 40)
        Me.BtnQry.TabIndex = 6
        Me.BtnQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        Me.BtnQry.UseVisualStyleBackColor = False
        '
        'btnVerify
        '
        Me.btnVerify.BackColor = System.Drawing.Color.White
        Me.btnVerify.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerify.Location = New System.Drawing.Point(228, 381)
        Me.btnVerify.Name = "btnVerify"
        Me.btnVerify.Size = New System.Drawing.Size(131, 27)
        Me.btnVerify.TabIndex = 568
        Me.btnVerify.Text = "Verfiy Transaction"
        Me.btnVerify.UseVisualStyleBackColor = False
        '
        'TxtAParty
        '
        Me.TxtAParty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAParty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAParty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAParty.AllowHelp = False
        Me.TxtAParty.AllowsNegative = False
        Me.TxtAParty.AllowsSpaces = True
        Me.TxtAParty.AllowType = False
        Me.TxtAParty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtAParty.BackColor = System.Drawing.Color.White
        Me.TxtAParty.BlankRowAdd = False
        Me.TxtAParty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAParty.CharCase = True
        Me.TxtAParty.ChkAll = Nothing
        Me.TxtAParty.conStr = Nothing
        Me.TxtAParty.DbCondition = ""
        Me.TxtAParty.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "GSTNO", "CLBAL", "TYPE", "SRNO"}
        Me.TxtAParty.DbFieldWidth = New Integer() {250, 80, 120, 100, 1, 1}
        Me.TxtAParty.DbGridHeadText = New String() {"Party A/c", "A/c Type", "GST No.", "Balance", "Type", "Srno"}
        Me.TxtAParty.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAParty.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtAParty.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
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
        Me.TxtAParty.Location = New System.Drawing.Point(469, 420)
        Me.TxtAParty.MaxValue = 999999999999999.0R
        Me.TxtAParty.MinValue = 0.0R
        Me.TxtAParty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TxtAParty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtAParty.Name = "TxtAParty"
        Me.TxtAParty.OpenHelpUp = True
        Me.TxtAParty.PinCode = False
        Me.TxtAParty.ReadOnly = True
        Me.TxtAParty.Size = New System.Drawing.Size(201, 21)
        Me.TxtAParty.TabIndex = 420
        Me.TxtAParty.TableName = ""
        Me.TxtAParty.TabStop = False
        Me.TxtAParty.TxtSearch = Nothing
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.TxtAExp)
        Me.Panel3.Controls.Add(Me.RdASelExp)
        Me.Panel3.Controls.Add(Me.RdAAllExp)
        Me.Panel3.Location = New System.Drawing.Point(5, 415)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(323, 29)
        Me.Panel3.TabIndex = 567
        '
        'TxtAExp
        '
        Me.TxtAExp.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAExp.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAExp.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAExp.AllowHelp = False
        Me.TxtAExp.AllowsNegative = False
        Me.TxtAExp.AllowsSpaces = True
        Me.TxtAExp.AllowType = False
        Me.TxtAExp.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtAExp.BackColor = System.Drawing.Color.White
        Me.TxtAExp.BlankRowAdd = False
        Me.TxtAExp.CharCase = True
        Me.TxtAExp.ChkAll = Nothing
        Me.TxtAExp.conStr = Nothing
        Me.TxtAExp.DbCondition = ""
        Me.TxtAExp.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtAExp.DbFieldWidth = New Integer() {350, 120, 120, 1, 1}
        Me.TxtAExp.DbGridHeadText = New String() {"Party A/c", "A/c Type", "Balance", "Type", "Srno"}
        Me.TxtAExp.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAExp.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtAExp.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.TxtAExp.DbTableName = "BALANCE"
        Me.TxtAExp.DecimalsPlaces = CType(0, Short)
        Me.TxtAExp.EnableHelpButton = False
        Me.TxtAExp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAExp.ForeColor = System.Drawing.Color.Black
        Me.TxtAExp.GrdHlp = Nothing
        Me.TxtAExp.GridAllowSorted = True
        Me.TxtAExp.HasParentCntrl = True
        Me.TxtAExp.HelpFieldName = ""
        Me.TxtAExp.HelpImage = Nothing
        Me.TxtAExp.HelpKeyField = ""
        Me.TxtAExp.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAExp.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAExp.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAExp.Location = New System.Drawing.Point(158, 4)
        Me.TxtAExp.MaxValue = 999999999999999.0R
        Me.TxtAExp.MinValue = 0.0R
        Me.TxtAExp.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TxtAExp.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtAExp.Name = "TxtAExp"
        Me.TxtAExp.OpenHelpUp = True
        Me.TxtAExp.PinCode = False
        Me.TxtAExp.ReadOnly = True
        Me.TxtAExp.Size = New System.Drawing.Size(160, 21)
        Me.TxtAExp.TabIndex = 381
        Me.TxtAExp.TableName = ""
        Me.TxtAExp.TxtSearch = Nothing
        '
        'RdASelExp
        '
        Me.RdASelExp.AutoSize = True
        Me.RdASelExp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdASelExp.Location = New System.Drawing.Point(37, 5)
        Me.RdASelExp.Name = "RdASelExp"
        Me.RdASelExp.Size = New System.Drawing.Size(124, 19)
        Me.RdASelExp.TabIndex = 380
        Me.RdASelExp.Text = "Selected Expense"
        Me.RdASelExp.UseVisualStyleBackColor = True
        '
        'RdAAllExp
        '
        Me.RdAAllExp.AutoSize = True
        Me.RdAAllExp.Checked = True
        Me.RdAAllExp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAAllExp.Location = New System.Drawing.Point(1, 5)
        Me.RdAAllExp.Name = "RdAAllExp"
        Me.RdAAllExp.Size = New System.Drawing.Size(38, 19)
        Me.RdAAllExp.TabIndex = 379
        Me.RdAAllExp.TabStop = True
        Me.RdAAllExp.Text = "All"
        Me.RdAAllExp.UseVisualStyleBackColor = True
        '
        'RdASelParty
        '
        Me.RdASelParty.AutoSize = True
        Me.RdASelParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdASelParty.Location = New System.Drawing.Point(368, 421)
        Me.RdASelParty.Name = "RdASelParty"
        Me.RdASelParty.Size = New System.Drawing.Size(103, 19)
        Me.RdASelParty.TabIndex = 422
        Me.RdASelParty.Text = "Selected Party"
        Me.RdASelParty.UseVisualStyleBackColor = True
        '
        'RdAAllParty
        '
        Me.RdAAllParty.AutoSize = True
        Me.RdAAllParty.Checked = True
        Me.RdAAllParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAAllParty.Location = New System.Drawing.Point(332, 421)
        Me.RdAAllParty.Name = "RdAAllParty"
        Me.RdAAllParty.Size = New System.Drawing.Size(38, 19)
        Me.RdAAllParty.TabIndex = 421
        Me.RdAAllParty.TabStop = True
        Me.RdAAllParty.Text = "All"
        Me.RdAAllParty.UseVisualStyleBackColor = True
        '
        'CboAMonth
        '
        Me.CboAMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboAMonth.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CboAMonth.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboAMonth.FormattingEnabled = True
        Me.CboAMonth.Items.AddRange(New Object() {"All", "April", "May", "June", "July", "August", "September", "October", "November", "December", "January", "February", "March", "Apr-Jun", "Jul-Sep", "Oct-Dec", "Jan-Mar"})
        Me.CboAMonth.Location = New System.Drawing.Point(713, 419)
        Me.CboAMonth.Name = "CboAMonth"
        Me.CboAMonth.Size = New System.Drawing.Size(81, 23)
        Me.CboAMonth.TabIndex = 418
        Me.CboAMonth.TabStop = False
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.BackColor = System.Drawing.Color.Gainsboro
        Me.Label87.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(672, 424)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(40, 15)
        Me.Label87.TabIndex = 419
        Me.Label87.Text = "Month"
        '
        'btnPrintReceipt
        '
        Me.btnPrintReceipt.AutoSize = True
        Me.btnPrintReceipt.BackColor = System.Drawing.Color.White
        Me.btnPrintReceipt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintReceipt.Image = My.Resources.Resources.SLIP1
        Me.btnPrintReceipt.Location = New System.Drawing.Point(412, 376)
        Me.btnPrintReceipt.Name = "btnPrintReceipt"
        Me.btnPrintReceipt.Size = New System.Drawing.Size(82, 40)
        Me.btnPrintReceipt.TabIndex = 417
        Me.btnPrintReceipt.Text = "PRINT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Voucher"
        Me.btnPrintReceipt.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnPrintReceipt.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(130, 379)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(75, 19)
        Me.CheckBox1.TabIndex = 279
        Me.CheckBox1.Text = "Select All"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'LblTExpVal
        '
        Me.LblTExpVal.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTExpVal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTExpVal.Location = New System.Drawing.Point(668, 465)
        Me.LblTExpVal.Name = "LblTExpVal"
        Me.LblTExpVal.Size = New System.Drawing.Size(104, 15)
        Me.LblTExpVal.TabIndex = 48
        Me.LblTExpVal.Text = "0"
        Me.LblTExpVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(671, 448)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(101, 15)
        Me.Label27.TabIndex = 47
        Me.Label27.Text = "Total Expenditure"
        '
        'lblTCess
        '
        Me.lblTCess.BackColor = System.Drawing.Color.Gainsboro
        Me.lblTCess.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTCess.Location = New System.Drawing.Point(540, 465)
        Me.lblTCess.Name = "lblTCess"
        Me.lblTCess.Size = New System.Drawing.Size(104, 15)
        Me.lblTCess.TabIndex = 34
        Me.lblTCess.Text = "0"
        Me.lblTCess.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(607, 448)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(37, 15)
        Me.Label30.TabIndex = 33
        Me.Label30.Text = "Cess"
        '
        'LblTIGST
        '
        Me.LblTIGST.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTIGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTIGST.Location = New System.Drawing.Point(412, 465)
        Me.LblTIGST.Name = "LblTIGST"
        Me.LblTIGST.Size = New System.Drawing.Size(104, 15)
        Me.LblTIGST.TabIndex = 32
        Me.LblTIGST.Text = "0"
        Me.LblTIGST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(482, 448)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(34, 15)
        Me.Label28.TabIndex = 31
        Me.Label28.Text = "IGST"
        '
        'LblTCGST
        '
        Me.LblTCGST.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTCGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTCGST.Location = New System.Drawing.Point(284, 465)
        Me.LblTCGST.Name = "LblTCGST"
        Me.LblTCGST.Size = New System.Drawing.Size(104, 15)
        Me.LblTCGST.TabIndex = 30
        Me.LblTCGST.Text = "0"
        Me.LblTCGST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(348, 448)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 15)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "CGST"
        '
        'LblTSGST
        '
        Me.LblTSGST.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTSGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTSGST.Location = New System.Drawing.Point(156, 465)
        Me.LblTSGST.Name = "LblTSGST"
        Me.LblTSGST.Size = New System.Drawing.Size(104, 15)
        Me.LblTSGST.TabIndex = 28
        Me.LblTSGST.Text = "0"
        Me.LblTSGST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(221, 448)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(39, 15)
        Me.Label17.TabIndex = 27
        Me.Label17.Text = "SGST"
        '
        'LblTaxable
        '
        Me.LblTaxable.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTaxable.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTaxable.Location = New System.Drawing.Point(28, 465)
        Me.LblTaxable.Name = "LblTaxable"
        Me.LblTaxable.Size = New System.Drawing.Size(104, 15)
        Me.LblTaxable.TabIndex = 26
        Me.LblTaxable.Text = "0"
        Me.LblTaxable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(26, 448)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 15)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "Expenditure"
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(55, 377)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(69, 20)
        Me.TxtSearch.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 380)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Search"
        '
        'BtnNew
        '
        Me.BtnNew.BackColor = System.Drawing.Color.White
        Me.BtnNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNew.Location = New System.Drawing.Point(500, 376)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(56, 40)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        Me.BtnNew.UseVisualStyleBackColor = False
        '
        'BtnMod
        '
        Me.BtnMod.BackColor = System.Drawing.Color.White
        Me.BtnMod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMod.Location = New System.Drawing.Point(558, 376)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(56, 40)
        Me.BtnMod.TabIndex = 4
        Me.BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        Me.BtnMod.UseVisualStyleBackColor = False
        '
        'BtnRem
        '
        Me.BtnRem.BackColor = System.Drawing.Color.White
        Me.BtnRem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRem.Location = New System.Drawing.Point(616, 376)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(62, 40)
        Me.BtnRem.TabIndex = 5
        Me.BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.BtnRem.UseVisualStyleBackColor = False
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGrdLst.ColumnHeadersHeight = 40
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgMARK, Me.DgBTYPESTR, Me.DgDOCDATE, Me.DDgDOCDATE, Me.DgDOCNO, Me.DgEXPENDNM, Me.DgPARTYNM, Me.DgAMOUNT, Me.DgGSTRATE, Me.DgCGST, Me.DgSGST, Me.DgIGST, Me.DgCess, Me.DgRndOff, Me.DgTOTAL, Me.DgPARTYCT, Me.DgPARTYAREA, Me.DgREMARK, Me.DgPAYTYPE, Me.DgBTYPE, Me.DgEXPENDID, Me.DgPARTY, Me.DgBCLINK, Me.DgSRNO})
        Me.DGrdLst.Location = New System.Drawing.Point(6, 1)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(787, 372)
        Me.DGrdLst.TabIndex = 0
        '
        'DgMARK
        '
        Me.DgMARK.DataPropertyName = "MARK"
        Me.DgMARK.HeaderText = "S"
        Me.DgMARK.Name = "DgMARK"
        Me.DgMARK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgMARK.Width = 30
        '
        'DgBTYPESTR
        '
        Me.DgBTYPESTR.DataPropertyName = "BTYPESTR"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DgBTYPESTR.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgBTYPESTR.HeaderText = "S/I"
        Me.DgBTYPESTR.Name = "DgBTYPESTR"
        Me.DgBTYPESTR.ReadOnly = True
        Me.DgBTYPESTR.Width = 30
        '
        'DgDOCDATE
        '
        Me.DgDOCDATE.DataPropertyName = "DOCDATE"
        Me.DgDOCDATE.HeaderText = "Date"
        Me.DgDOCDATE.Name = "DgDOCDATE"
        Me.DgDOCDATE.ReadOnly = True
        Me.DgDOCDATE.Visible = False
        Me.DgDOCDATE.Width = 75
        '
        'DDgDOCDATE
        '
        Me.DDgDOCDATE.DataPropertyName = "DDOCDATE"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.Format = "dd/MM/yyyy"
        Me.DDgDOCDATE.DefaultCellStyle = DataGridViewCellStyle2
        Me.DDgDOCDATE.HeaderText = "Date"
        Me.DDgDOCDATE.Name = "DDgDOCDATE"
        Me.DDgDOCDATE.ReadOnly = True
        Me.DDgDOCDATE.Width = 75
        '
        'DgDOCNO
        '
        Me.DgDOCNO.DataPropertyName = "DOCNO"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgDOCNO.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgDOCNO.HeaderText = "Document Number"
        Me.DgDOCNO.Name = "DgDOCNO"
        Me.DgDOCNO.ReadOnly = True
        '
        'DgEXPENDNM
        '
        Me.DgEXPENDNM.DataPropertyName = "EXPENDNM"
        Me.DgEXPENDNM.HeaderText = "Expenditure Detail"
        Me.DgEXPENDNM.Name = "DgEXPENDNM"
        Me.DgEXPENDNM.ReadOnly = True
        '
        'DgPARTYNM
        '
        Me.DgPARTYNM.DataPropertyName = "PARTYNM"
        Me.DgPARTYNM.HeaderText = "Party"
        Me.DgPARTYNM.Name = "DgPARTYNM"
        Me.DgPARTYNM.ReadOnly = True
        '
        'DgAMOUNT
        '
        Me.DgAMOUNT.DataPropertyName = "AMOUNT"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgAMOUNT.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgAMOUNT.HeaderText = "Expenditure Value"
        Me.DgAMOUNT.Name = "DgAMOUNT"
        Me.DgAMOUNT.ReadOnly = True
        '
        'DgGSTRATE
        '
        Me.DgGSTRATE.DataPropertyName = "GSTRATE"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGSTRATE.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgGSTRATE.HeaderText = "GST Rate"
        Me.DgGSTRATE.Name = "DgGSTRATE"
        Me.DgGSTRATE.ReadOnly = True
        Me.DgGSTRATE.Width = 50
        '
        'DgCGST
        '
        Me.DgCGST.DataPropertyName = "CGST"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCGST.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgCGST.HeaderText = "CGST"
        Me.DgCGST.Name = "DgCGST"
        Me.DgCGST.ReadOnly = True
        Me.DgCGST.Width = 80
        '
        'DgSGST
        '
        Me.DgSGST.DataPropertyName = "SGST"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSGST.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgSGST.HeaderText = "SGST"
        Me.DgSGST.Name = "DgSGST"
        Me.DgSGST.ReadOnly = True
        Me.DgSGST.Width = 80
        '
        'DgIGST
        '
        Me.DgIGST.DataPropertyName = "IGST"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgIGST.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgIGST.HeaderText = "IGST"
        Me.DgIGST.Name = "DgIGST"
        Me.DgIGST.ReadOnly = True
        Me.DgIGST.Width = 80
        '
        'DgCess
        '
        Me.DgCess.DataPropertyName = "CESS"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCess.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgCess.HeaderText = "Cess"
        Me.DgCess.Name = "DgCess"
        Me.DgCess.ReadOnly = True
        Me.DgCess.Width = 80
        '
        'DgRndOff
        '
        Me.DgRndOff.HeaderText = "RndOff"
        Me.DgRndOff.Name = "DgRndOff"
        Me.DgRndOff.ReadOnly = True
        '
        'DgTOTAL
        '
        Me.DgTOTAL.DataPropertyName = "TOTAL"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgTOTAL.DefaultCellStyle = DataGridViewCellStyle10
        Me.DgTOTAL.HeaderText = "Total Value"
        Me.DgTOTAL.Name = "DgTOTAL"
        Me.DgTOTAL.ReadOnly = True
        '
        'DgPARTYCT
        '
        Me.DgPARTYCT.DataPropertyName = "PARTYCT"
        Me.DgPARTYCT.HeaderText = "City"
        Me.DgPARTYCT.Name = "DgPARTYCT"
        Me.DgPARTYCT.ReadOnly = True
        Me.DgPARTYCT.Width = 80
        '
        'DgPARTYAREA
        '
        Me.DgPARTYAREA.DataPropertyName = "PARTYAREA"
        Me.DgPARTYAREA.HeaderText = "Area"
        Me.DgPARTYAREA.Name = "DgPARTYAREA"
        Me.DgPARTYAREA.ReadOnly = True
        Me.DgPARTYAREA.Width = 80
        '
        'DgREMARK
        '
        Me.DgREMARK.DataPropertyName = "REMARK"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgREMARK.DefaultCellStyle = DataGridViewCellStyle11
        Me.DgREMARK.HeaderText = "Remark"
        Me.DgREMARK.Name = "DgREMARK"
        Me.DgREMARK.ReadOnly = True
        '
        'DgPAYTYPE
        '
        Me.DgPAYTYPE.DataPropertyName = "PAYTYPE"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DgPAYTYPE.DefaultCellStyle = DataGridViewCellStyle12
        Me.DgPAYTYPE.HeaderText = "B/C"
        Me.DgPAYTYPE.Name = "DgPAYTYPE"
        Me.DgPAYTYPE.ReadOnly = True
        Me.DgPAYTYPE.Visible = False
        Me.DgPAYTYPE.Width = 5
        '
        'DgBTYPE
        '
        Me.DgBTYPE.DataPropertyName = "BTYPE"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgBTYPE.DefaultCellStyle = DataGridViewCellStyle13
        Me.DgBTYPE.HeaderText = "BType"
        Me.DgBTYPE.Name = "DgBTYPE"
        Me.DgBTYPE.ReadOnly = True
        Me.DgBTYPE.Visible = False
        Me.DgBTYPE.Width = 5
        '
        'DgEXPENDID
        '
        Me.DgEXPENDID.DataPropertyName = "EXPENDID"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgEXPENDID.DefaultCellStyle = DataGridViewCellStyle14
        Me.DgEXPENDID.HeaderText = "ExpID"
        Me.DgEXPENDID.Name = "DgEXPENDID"
        Me.DgEXPENDID.ReadOnly = True
        Me.DgEXPENDID.Width = 5
        '
        'DgPARTY
        '
        Me.DgPARTY.DataPropertyName = "PARTY"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPARTY.DefaultCellStyle = DataGridViewCellStyle15
        Me.DgPARTY.HeaderText = "Party ID"
        Me.DgPARTY.Name = "DgPARTY"
        Me.DgPARTY.ReadOnly = True
        Me.DgPARTY.Width = 5
        '
        'DgBCLINK
        '
        Me.DgBCLINK.DataPropertyName = "BCLINK"
        Me.DgBCLINK.HeaderText = "BCLINK"
        Me.DgBCLINK.Name = "DgBCLINK"
        Me.DgBCLINK.ReadOnly = True
        Me.DgBCLINK.Width = 5
        '
        'DgSRNO
        '
        Me.DgSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSRNO.DefaultCellStyle = DataGridViewCellStyle16
        Me.DgSRNO.HeaderText = "SrNo."
        Me.DgSRNO.Name = "DgSRNO"
        Me.DgSRNO.ReadOnly = True
        Me.DgSRNO.Width = 5
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 446)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(800, 38)
        Me.Label2.TabIndex = 49
        '
        'btnInvoiceSqNo
        '
        Me.btnInvoiceSqNo.BackColor = System.Drawing.Color.White
        Me.btnInvoiceSqNo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnInvoiceSqNo.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnInvoiceSqNo.FlatAppearance.BorderSize = 2
        Me.btnInvoiceSqNo.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInvoiceSqNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnInvoiceSqNo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInvoiceSqNo.ImageKey = "(none)"
        Me.btnInvoiceSqNo.Location = New System.Drawing.Point(9, 6)
        Me.btnInvoiceSqNo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnInvoiceSqNo.Name = "btnInvoiceSqNo"
        Me.btnInvoiceSqNo.Size = New System.Drawing.Size(24, 21)
        Me.btnInvoiceSqNo.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010
        Me.btnInvoiceSqNo.TabIndex = 439
        Me.btnInvoiceSqNo.Text = "I"
        Me.btnInvoiceSqNo.UseCompatibleTextRendering = True
        Me.btnInvoiceSqNo.UseVisualStyleBackColor = True
        Me.btnInvoiceSqNo.Visible = False
        '
        'PnlClrDet
        '
        Me.PnlClrDet.BackColor = System.Drawing.Color.GhostWhite
        Me.PnlClrDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlClrDet.Controls.Add(Me.chkRemoveRecord)
        Me.PnlClrDet.Controls.Add(Me.CheckBox3)
        Me.PnlClrDet.Controls.Add(Me.btnTransSave)
        Me.PnlClrDet.Controls.Add(Me.BtnClrBank)
        Me.PnlClrDet.Controls.Add(Me.Label148)
        Me.PnlClrDet.Controls.Add(Me.pnlBankCash)
        Me.PnlClrDet.Location = New System.Drawing.Point(0, 175)
        Me.PnlClrDet.Name = "PnlClrDet"
        Me.PnlClrDet.Size = New System.Drawing.Size(800, 342)
        Me.PnlClrDet.TabIndex = 658
        Me.PnlClrDet.Visible = False
        '
        'chkRemoveRecord
        '
        Me.chkRemoveRecord.AutoSize = True
        Me.chkRemoveRecord.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkRemoveRecord.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRemoveRecord.Location = New System.Drawing.Point(700, 190)
        Me.chkRemoveRecord.Name = "chkRemoveRecord"
        Me.chkRemoveRecord.Size = New System.Drawing.Size(98, 48)
        Me.chkRemoveRecord.TabIndex = 3
        Me.chkRemoveRecord.Text = "Remove record " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from Bank entry"
        Me.chkRemoveRecord.UseVisualStyleBackColor = True
        Me.chkRemoveRecord.Visible = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(59, 42)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(200, 19)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.Text = "Cleared payment of this Invice ?"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'btnTransSave
        '
        Me.btnTransSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTransSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnTransSave.FlatAppearance.BorderSize = 2
        Me.btnTransSave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTransSave.ForeColor = System.Drawing.Color.Maroon
        Me.btnTransSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTransSave.ImageKey = "(none)"
        Me.btnTransSave.Location = New System.Drawing.Point(725, 261)
        Me.btnTransSave.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTransSave.Name = "btnTransSave"
        Me.btnTransSave.Size = New System.Drawing.Size(59, 62)
        Me.btnTransSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010
        Me.btnTransSave.TabIndex = 4
        Me.btnTransSave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.btnTransSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnTransSave.UseVisualStyleBackColor = False
        '
        'BtnClrBank
        '
        Me.BtnClrBank.BackColor = System.Drawing.Color.Gainsboro
        Me.BtnClrBank.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnClrBank.FlatAppearance.BorderSize = 2
        Me.BtnClrBank.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClrBank.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnClrBank.ImageKey = "(none)"
        Me.BtnClrBank.Location = New System.Drawing.Point(725, 42)
        Me.BtnClrBank.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnClrBank.Name = "BtnClrBank"
        Me.BtnClrBank.Size = New System.Drawing.Size(59, 45)
        Me.BtnClrBank.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010
        Me.BtnClrBank.TabIndex = 5
        Me.BtnClrBank.Text = "Esc" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Exit"
        Me.BtnClrBank.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnClrBank.UseVisualStyleBackColor = False
        '
        'Label148
        '
        Me.Label148.BackColor = System.Drawing.Color.Beige
        Me.Label148.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label148.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.Black
        Me.Label148.Location = New System.Drawing.Point(0, 0)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(798, 31)
        Me.Label148.TabIndex = 97
        Me.Label148.Text = "PAYMENT DETAIL"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlBankCash
        '
        Me.pnlBankCash.Controls.Add(Me.Label151)
        Me.pnlBankCash.Controls.Add(Me.txtclrRem)
        Me.pnlBankCash.Controls.Add(Me.Label150)
        Me.pnlBankCash.Controls.Add(Me.Label149)
        Me.pnlBankCash.Controls.Add(Me.TxtClrAmt1)
        Me.pnlBankCash.Controls.Add(Me.Label132)
        Me.pnlBankCash.Controls.Add(Me.RdNCash)
        Me.pnlBankCash.Controls.Add(Me.RdNBank)
        Me.pnlBankCash.Controls.Add(Me.TxtClrBank1)
        Me.pnlBankCash.Controls.Add(Me.TxtOBANK)
        Me.pnlBankCash.Controls.Add(Me.cboOcity)
        Me.pnlBankCash.Controls.Add(Me.LblNCHQNO)
        Me.pnlBankCash.Controls.Add(Me.TxtCHQNO)
        Me.pnlBankCash.Controls.Add(Me.LblOBANK)
        Me.pnlBankCash.Controls.Add(Me.LblOCITY)
        Me.pnlBankCash.Enabled = False
        Me.pnlBankCash.Location = New System.Drawing.Point(34, 71)
        Me.pnlBankCash.Name = "pnlBankCash"
        Me.pnlBankCash.Size = New System.Drawing.Size(656, 252)
        Me.pnlBankCash.TabIndex = 2
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Location = New System.Drawing.Point(24, 187)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(51, 30)
        Me.Label151.TabIndex = 496
        Me.Label151.Text = "Remark" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+R)"
        '
        'txtclrRem
        '
        Me.txtclrRem.ActiveBackColor = System.Drawing.Color.White
        Me.txtclrRem.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtclrRem.ActiveForeColor = System.Drawing.Color.Black
        Me.txtclrRem.AllowHelp = False
        Me.txtclrRem.AllowsNegative = False
        Me.txtclrRem.AllowsSpaces = True
        Me.txtclrRem.AllowType = False
        Me.txtclrRem.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtclrRem.BackColor = System.Drawing.Color.White
        Me.txtclrRem.CharCase = True
        Me.txtclrRem.conStr = Nothing
        Me.txtclrRem.DecimalsPlaces = CType(0, Short)
        Me.txtclrRem.EnableHelpButton = False
        Me.txtclrRem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtclrRem.ForeColor = System.Drawing.Color.Black
        Me.txtclrRem.HasParentCntrl = True
        Me.txtclrRem.HelpFieldName = ""
        Me.txtclrRem.HelpImage = Nothing
        Me.txtclrRem.HelpKeyField = ""
        Me.txtclrRem.InActiveBackColor = System.Drawing.Color.White
        Me.txtclrRem.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtclrRem.InActiveForeColor = System.Drawing.Color.Black
        Me.txtclrRem.Location = New System.Drawing.Point(139, 182)
        Me.txtclrRem.MaxValue = 999999999999999.0R
        Me.txtclrRem.MinValue = 0.0R
        Me.txtclrRem.Multiline = True
        Me.txtclrRem.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.txtclrRem.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.txtclrRem.Name = "txtclrRem"
        Me.txtclrRem.OpenHelpUp = False
        Me.txtclrRem.PinCode = False
        Me.txtclrRem.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtclrRem.Size = New System.Drawing.Size(497, 57)
        Me.txtclrRem.TabIndex = 495
        Me.txtclrRem.TableName = ""
        Me.txtclrRem.TabStop = False
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.Location = New System.Drawing.Point(22, 14)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(100, 15)
        Me.Label150.TabIndex = 158
        Me.Label150.Text = "Transaction Type"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.Location = New System.Drawing.Point(21, 41)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(41, 15)
        Me.Label149.TabIndex = 157
        Me.Label149.Text = "Name"
        '
        'TxtClrAmt1
        '
        Me.TxtClrAmt1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtClrAmt1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtClrAmt1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtClrAmt1.AllowHelp = False
        Me.TxtClrAmt1.AllowsNegative = False
        Me.TxtClrAmt1.AllowsSpaces = True
        Me.TxtClrAmt1.AllowType = False
        Me.TxtClrAmt1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtClrAmt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtClrAmt1.CharCase = False
        Me.TxtClrAmt1.conStr = Nothing
        Me.TxtClrAmt1.DecimalsPlaces = CType(2, Short)
        Me.TxtClrAmt1.EnableHelpButton = False
        Me.TxtClrAmt1.ForeColor = System.Drawing.Color.Black
        Me.TxtClrAmt1.HasParentCntrl = True
        Me.TxtClrAmt1.HelpFieldName = ""
        Me.TxtClrAmt1.HelpImage = Nothing
        Me.TxtClrAmt1.HelpKeyField = ""
        Me.TxtClrAmt1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtClrAmt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtClrAmt1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtClrAmt1.Location = New System.Drawing.Point(139, 154)
        Me.TxtClrAmt1.MaxValue = 999999999999999.0R
        Me.TxtClrAmt1.MinValue = 0.0R
        Me.TxtClrAmt1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PositiveOnly
        Me.TxtClrAmt1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtClrAmt1.Name = "TxtClrAmt1"
        Me.TxtClrAmt1.OpenHelpUp = False
        Me.TxtClrAmt1.PinCode = False
        Me.TxtClrAmt1.Size = New System.Drawing.Size(100, 20)
        Me.TxtClrAmt1.TabIndex = 7
        Me.TxtClrAmt1.TableName = ""
        Me.TxtClrAmt1.Text = "0"
        Me.TxtClrAmt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.Location = New System.Drawing.Point(22, 157)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(49, 15)
        Me.Label132.TabIndex = 156
        Me.Label132.Text = "Amount"
        '
        'RdNCash
        '
        Me.RdNCash.AutoSize = True
        Me.RdNCash.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdNCash.Location = New System.Drawing.Point(204, 12)
        Me.RdNCash.Name = "RdNCash"
        Me.RdNCash.Size = New System.Drawing.Size(55, 19)
        Me.RdNCash.TabIndex = 2
        Me.RdNCash.Text = "Cash"
        Me.RdNCash.UseVisualStyleBackColor = True
        '
        'RdNBank
        '
        Me.RdNBank.AutoSize = True
        Me.RdNBank.Checked = True
        Me.RdNBank.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdNBank.Location = New System.Drawing.Point(140, 12)
        Me.RdNBank.Name = "RdNBank"
        Me.RdNBank.Size = New System.Drawing.Size(53, 19)
        Me.RdNBank.TabIndex = 1
        Me.RdNBank.TabStop = True
        Me.RdNBank.Text = "Bank"
        Me.RdNBank.UseVisualStyleBackColor = True
        '
        'TxtClrBank1
        '
        Me.TxtClrBank1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtClrBank1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtClrBank1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtClrBank1.AllowHelp = False
        Me.TxtClrBank1.AllowsNegative = False
        Me.TxtClrBank1.AllowsSpaces = True
        Me.TxtClrBank1.AllowType = False
        Me.TxtClrBank1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtClrBank1.BackColor = System.Drawing.Color.White
        Me.TxtClrBank1.BlankRowAdd = False
        Me.TxtClrBank1.CharCase = True
        Me.TxtClrBank1.ChkAll = Nothing
        Me.TxtClrBank1.conStr = Nothing
        Me.TxtClrBank1.DbCondition = "TYPE=2"
        Me.TxtClrBank1.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtClrBank1.DbFieldWidth = New Integer() {500, 150, 120, 0, 0}
        Me.TxtClrBank1.DbGridHeadText = New String() {"Bank A/c", "A/c TYPE", "Balance", "Type", "Srno"}
        Me.TxtClrBank1.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtClrBank1.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtClrBank1.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.TxtClrBank1.DbTableName = "BALANCE"
        Me.TxtClrBank1.DecimalsPlaces = CType(0, Short)
        Me.TxtClrBank1.EnableHelpButton = False
        Me.TxtClrBank1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtClrBank1.ForeColor = System.Drawing.Color.Black
        Me.TxtClrBank1.GrdHlp = Nothing
        Me.TxtClrBank1.GridAllowSorted = True
        Me.TxtClrBank1.HasParentCntrl = True
        Me.TxtClrBank1.HelpFieldName = ""
        Me.TxtClrBank1.HelpImage = Nothing
        Me.TxtClrBank1.HelpKeyField = ""
        Me.TxtClrBank1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtClrBank1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtClrBank1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtClrBank1.Location = New System.Drawing.Point(139, 40)
        Me.TxtClrBank1.MaxValue = 999999999999999.0R
        Me.TxtClrBank1.MinValue = 0.0R
        Me.TxtClrBank1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TxtClrBank1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtClrBank1.Name = "TxtClrBank1"
        Me.TxtClrBank1.OpenHelpUp = True
        Me.TxtClrBank1.PinCode = False
        Me.TxtClrBank1.ReadOnly = True
        Me.TxtClrBank1.Size = New System.Drawing.Size(498, 21)
        Me.TxtClrBank1.TabIndex = 3
        Me.TxtClrBank1.TableName = ""
        Me.TxtClrBank1.TxtSearch = Nothing
        '
        'TxtOBANK
        '
        Me.TxtOBANK.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.TxtOBANK.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtOBANK.BackColor = System.Drawing.Color.White
        Me.TxtOBANK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOBANK.FormattingEnabled = True
        Me.TxtOBANK.Location = New System.Drawing.Point(139, 97)
        Me.TxtOBANK.MaxLength = 50
        Me.TxtOBANK.Name = "TxtOBANK"
        Me.TxtOBANK.Size = New System.Drawing.Size(311, 23)
        Me.TxtOBANK.TabIndex = 5
        '
        'cboOcity
        '
        Me.cboOcity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cboOcity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboOcity.BackColor = System.Drawing.Color.White
        Me.cboOcity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOcity.FormattingEnabled = True
        Me.cboOcity.Location = New System.Drawing.Point(139, 126)
        Me.cboOcity.MaxLength = 50
        Me.cboOcity.Name = "cboOcity"
        Me.cboOcity.Size = New System.Drawing.Size(311, 23)
        Me.cboOcity.TabIndex = 6
        '
        'LblNCHQNO
        '
        Me.LblNCHQNO.AutoSize = True
        Me.LblNCHQNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNCHQNO.Location = New System.Drawing.Point(22, 72)
        Me.LblNCHQNO.Name = "LblNCHQNO"
        Me.LblNCHQNO.Size = New System.Drawing.Size(72, 15)
        Me.LblNCHQNO.TabIndex = 32
        Me.LblNCHQNO.Text = "Cheque No."
        '
        'TxtCHQNO
        '
        Me.TxtCHQNO.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCHQNO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCHQNO.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCHQNO.AllowHelp = False
        Me.TxtCHQNO.AllowsNegative = False
        Me.TxtCHQNO.AllowsSpaces = True
        Me.TxtCHQNO.AllowType = False
        Me.TxtCHQNO.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCHQNO.CharCase = True
        Me.TxtCHQNO.conStr = Nothing
        Me.TxtCHQNO.DecimalsPlaces = CType(0, Short)
        Me.TxtCHQNO.EnableHelpButton = False
        Me.TxtCHQNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCHQNO.ForeColor = System.Drawing.Color.Black
        Me.TxtCHQNO.HasParentCntrl = True
        Me.TxtCHQNO.HelpFieldName = ""
        Me.TxtCHQNO.HelpImage = Nothing
        Me.TxtCHQNO.HelpKeyField = ""
        Me.TxtCHQNO.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCHQNO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCHQNO.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCHQNO.Location = New System.Drawing.Point(139, 69)
        Me.TxtCHQNO.MaxValue = 999999999999999.0R
        Me.TxtCHQNO.MinValue = 0.0R
        Me.TxtCHQNO.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TxtCHQNO.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtCHQNO.Name = "TxtCHQNO"
        Me.TxtCHQNO.OpenHelpUp = False
        Me.TxtCHQNO.PinCode = False
        Me.TxtCHQNO.Size = New System.Drawing.Size(78, 21)
        Me.TxtCHQNO.TabIndex = 4
        Me.TxtCHQNO.TableName = ""
        '
        'LblOBANK
        '
        Me.LblOBANK.AutoSize = True
        Me.LblOBANK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOBANK.Location = New System.Drawing.Point(22, 100)
        Me.LblOBANK.Name = "LblOBANK"
        Me.LblOBANK.Size = New System.Drawing.Size(35, 15)
        Me.LblOBANK.TabIndex = 33
        Me.LblOBANK.Text = "Bank"
        '
        'LblOCITY
        '
        Me.LblOCITY.AutoSize = True
        Me.LblOCITY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOCITY.Location = New System.Drawing.Point(22, 127)
        Me.LblOCITY.Name = "LblOCITY"
        Me.LblOCITY.Size = New System.Drawing.Size(46, 15)
        Me.LblOCITY.TabIndex = 34
        Me.LblOCITY.Text = "Branch"
        '
        'btnULed1
        '
        Me.btnULed1.AutoSize = True
        Me.btnULed1.BackColor = System.Drawing.Color.Gainsboro
        Me.btnULed1.FlatAppearance.BorderSize = 0
        Me.btnULed1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnULed1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnULed1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnULed1.Location = New System.Drawing.Point(40, 3)
        Me.btnULed1.Name = "btnULed1"
        Me.btnULed1.Size = New System.Drawing.Size(94, 24)
        Me.btnULed1.TabIndex = 1004
        Me.btnULed1.TabStop = False
        Me.btnULed1.Text = "PARTY LEDGER"
        Me.btnULed1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnULed1.UseVisualStyleBackColor = False
        '
        'GExpenditure
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btnULed1)
        Me.Controls.Add(Me.btnInvoiceSqNo)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.Pnlgrid)
        Me.Controls.Add(Me.PnlClrDet)
        Me.Controls.Add(Me.PnlEntry)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GExpenditure"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GExpenditure"
        Me.PnlEntry.ResumeLayout(False)
        Me.PnlEntry.PerformLayout()
        Me.PnlTDSac.ResumeLayout(False)
        Me.PnlTDSac.PerformLayout()
        Me.pnlTaxPanel.ResumeLayout(False)
        Me.pnlTaxPanel.PerformLayout()
        Me.PnlExclTax.ResumeLayout(False)
        Me.PnlExclTax.PerformLayout()
        Me.PnlCash.ResumeLayout(False)
        Me.PnlCash.PerformLayout()
        Me.Pnlgrid.ResumeLayout(False)
        Me.Pnlgrid.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlClrDet.ResumeLayout(False)
        Me.PnlClrDet.PerformLayout()
        Me.pnlBankCash.ResumeLayout(False)
        Me.pnlBankCash.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
