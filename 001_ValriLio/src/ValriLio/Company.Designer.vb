Namespace ValriLio
Partial Class Company
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnlEntry = New System.Windows.Forms.Panel()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.DtGSTClosed = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.txtStartYr = New System.Windows.Forms.ComboBox()
        Me.txtCloseYr = New System.Windows.Forms.ComboBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.TxtUdymRegNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.cboNewCType = New System.Windows.Forms.ComboBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.TxtNickNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.TxtVendorid = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtVendorNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnPasswd = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Btnsave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.TxtSupportEmail = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtSaleEmail = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.TxtTiming = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TxtSupportPhno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.PnlGType = New System.Windows.Forms.Panel()
        Me.RdGSTNA = New System.Windows.Forms.RadioButton()
        Me.RdRegular = New System.Windows.Forms.RadioButton()
        Me.RdComposite = New System.Windows.Forms.RadioButton()
        Me.BtnAdd2 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnAdd1 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.btnGroup = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtAddrHead = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblCompo = New System.Windows.Forms.Label()
        Me.CboCStatus = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.CboState = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TxtASFormat = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.DtGST = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.txtGSTNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.DtTAN = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.DtPAN = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.chkNRI = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.CboITS = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LblNewMod = New System.Windows.Forms.Label()
        Me.LblEMAIL = New System.Windows.Forms.Label()
        Me.TxtEMAIL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtTAN = New System.Windows.Forms.MaskedTextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TxtIENo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.DtProfE = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtProfENo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.DtProfR = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtProfRNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.DtServTax = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtServTaxNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DtExcise = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtExciseNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CboCategory = New System.Windows.Forms.ComboBox()
        Me.txtTelex = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.BtnBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtPropPart = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DtCST = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtCST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DtSTax = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtSTaxNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtCName = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGroup = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtMob = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtFax = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPhone = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtPin = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtAdd2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtAdd1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtPAN = New System.Windows.Forms.MaskedTextBox()
        Me.LblDedrType = New System.Windows.Forms.Label()
        Me.CboCType = New System.Windows.Forms.ComboBox()
        Me.txtArea = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cbocity = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.DtIEDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.TxtGroupName = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.lblUdynRegNo = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.BtnMin = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnPrnt = New System.Windows.Forms.Button()
        Me.BtnQry = New System.Windows.Forms.Button()
        Me.ChkShowClose = New System.Windows.Forms.CheckBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.BtnGrpBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlGroupOpt = New System.Windows.Forms.Panel()
        Me.RdGroupCmp = New System.Windows.Forms.RadioButton()
        Me.RdDirCmpGrp = New System.Windows.Forms.RadioButton()
        Me.RdGroup = New System.Windows.Forms.RadioButton()
        Me.RdAll = New System.Windows.Forms.RadioButton()
        Me.RdDirCmp = New System.Windows.Forms.RadioButton()
        Me.ChkShowAll = New System.Windows.Forms.CheckBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.btnLanUpdate = New System.Windows.Forms.Button()
        Me.btnLANSetup = New System.Windows.Forms.Button()
        Me.btnRefFrnd = New System.Windows.Forms.Button()
        Me.btnSuggestion = New System.Windows.Forms.Button()
        Me.btnQuery = New System.Windows.Forms.Button()
        Me.BtnRestore = New System.Windows.Forms.Button()
        Me.BtnBackup = New System.Windows.Forms.Button()
        Me.btnSetPasswd = New System.Windows.Forms.Button()
        Me.btnNewUser = New System.Windows.Forms.Button()
        Me.BtnSched = New System.Windows.Forms.Button()
        Me.BtnLedger = New System.Windows.Forms.Button()
        Me.BtnHelpTxt = New System.Windows.Forms.Button()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.BtnProceed = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnMod = New System.Windows.Forms.Button()
        Me.BtnRem = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.DgCmpList = New System.Windows.Forms.DataGridView()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPAGER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCategoryStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSTNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgITSTATUS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTypeStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPANO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgADD1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgADD2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAREA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCITY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPIN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPHONE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgFAX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTELEX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSTDT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSTNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCSTDT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCSTNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DDgSTDT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DDgCSTDT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgITCA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTAN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSTCA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPROP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgESTAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgH = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPSET = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSCHED = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCMAIN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNGLINK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNGRPTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgStartYr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgEndYr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnAccSch = New System.Windows.Forms.Button()
        Me.btnRectifyMaster = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.PnlPassword = New System.Windows.Forms.Panel()
        Me.PnlPassEnt = New System.Windows.Forms.Panel()
        Me.btnShowPass = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.txtReEntPass = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ChkLock = New System.Windows.Forms.CheckBox()
        Me.TxtPassAns = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TxtPasswdEnt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblPassEnt = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.BtnPassOk = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnPassBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlPassConf = New System.Windows.Forms.Panel()
        Me.BtnFPass = New System.Windows.Forms.Button()
        Me.TxtPasswd = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.PnlAddr = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.CboNState = New System.Windows.Forms.ComboBox()
        Me.BtnAddrBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtNAddHead = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TxtNMob = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TxtNFax = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TxtNPh = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtNPin = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtNAdd2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtNAdd1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CboNArea = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.CboNCt = New System.Windows.Forms.ComboBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.PnlPasswd = New System.Windows.Forms.Panel()
        Me.txtNameT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.txtNameP = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Dtdob = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.btnShowAPI = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.txtAPIPassword = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.txtAPIUsrNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.btnShoweInvoice = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtEIUSRPSWD = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.TxtEIUSRNM = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.btnShoweWay = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnShowGST = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnShowTDS = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnShowIT = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnBackPasswd = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TxtEPass = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.TxtEUNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGSTPass = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.TxtGSTUNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtTDSPass = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.TxtTdsUNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.TxtITPass = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.TxtITUNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblFinYear = New System.Windows.Forms.Label()
        Me.pnlEntry.SuspendLayout()
        Me.PnlGType.SuspendLayout()
        Me.PnlGrid.SuspendLayout()
        Me.PnlGroupOpt.SuspendLayout()
        CType(Me.DgCmpList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlPassword.SuspendLayout()
        Me.PnlPassEnt.SuspendLayout()
        Me.PnlPassConf.SuspendLayout()
        Me.PnlAddr.SuspendLayout()
        Me.PnlPasswd.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Lavender
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(800, 30)
        Me.Label4.TabIndex = 87
        Me.Label4.Text = "N O R T H B A Y"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlEntry
        '
        Me.pnlEntry.BackColor = System.Drawing.Color.White
        Me.pnlEntry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlEntry.Controls.Add(Me.Label78)
        Me.pnlEntry.Controls.Add(Me.DtGSTClosed)
        Me.pnlEntry.Controls.Add(Me.txtStartYr)
        Me.pnlEntry.Controls.Add(Me.txtCloseYr)
        Me.pnlEntry.Controls.Add(Me.Label76)
        Me.pnlEntry.Controls.Add(Me.Label77)
        Me.pnlEntry.Controls.Add(Me.TxtUdymRegNo)
        Me.pnlEntry.Controls.Add(Me.cboNewCType)
        Me.pnlEntry.Controls.Add(Me.Label60)
        Me.pnlEntry.Controls.Add(Me.TxtNickNm)
        Me.pnlEntry.Controls.Add(Me.Label72)
        Me.pnlEntry.Controls.Add(Me.TxtVendorid)
        Me.pnlEntry.Controls.Add(Me.TxtVendorNm)
        Me.pnlEntry.Controls.Add(Me.BtnPasswd)
        Me.pnlEntry.Controls.Add(Me.Btnsave)
        Me.pnlEntry.Controls.Add(Me.Label61)
        Me.pnlEntry.Controls.Add(Me.TxtSupportEmail)
        Me.pnlEntry.Controls.Add(Me.TxtSaleEmail)
        Me.pnlEntry.Controls.Add(Me.Label63)
        Me.pnlEntry.Controls.Add(Me.TxtTiming)
        Me.pnlEntry.Controls.Add(Me.Label64)
        Me.pnlEntry.Controls.Add(Me.TxtSupportPhno)
        Me.pnlEntry.Controls.Add(Me.Label65)
        Me.pnlEntry.Controls.Add(Me.PnlGType)
        Me.pnlEntry.Controls.Add(Me.BtnAdd2)
        Me.pnlEntry.Controls.Add(Me.BtnAdd1)
        Me.pnlEntry.Controls.Add(Me.Label59)
        Me.pnlEntry.Controls.Add(Me.Label53)
        Me.pnlEntry.Controls.Add(Me.btnGroup)
        Me.pnlEntry.Controls.Add(Me.TxtAddrHead)
        Me.pnlEntry.Controls.Add(Me.lblCompo)
        Me.pnlEntry.Controls.Add(Me.CboCStatus)
        Me.pnlEntry.Controls.Add(Me.Label45)
        Me.pnlEntry.Controls.Add(Me.CboState)
        Me.pnlEntry.Controls.Add(Me.Label44)
        Me.pnlEntry.Controls.Add(Me.TxtASFormat)
        Me.pnlEntry.Controls.Add(Me.Label42)
        Me.pnlEntry.Controls.Add(Me.Label38)
        Me.pnlEntry.Controls.Add(Me.DtGST)
        Me.pnlEntry.Controls.Add(Me.txtGSTNo)
        Me.pnlEntry.Controls.Add(Me.Label41)
        Me.pnlEntry.Controls.Add(Me.Label35)
        Me.pnlEntry.Controls.Add(Me.DtTAN)
        Me.pnlEntry.Controls.Add(Me.Label33)
        Me.pnlEntry.Controls.Add(Me.DtPAN)
        Me.pnlEntry.Controls.Add(Me.chkNRI)
        Me.pnlEntry.Controls.Add(Me.Label32)
        Me.pnlEntry.Controls.Add(Me.CboITS)
        Me.pnlEntry.Controls.Add(Me.Label22)
        Me.pnlEntry.Controls.Add(Me.Label20)
        Me.pnlEntry.Controls.Add(Me.Label18)
        Me.pnlEntry.Controls.Add(Me.Label16)
        Me.pnlEntry.Controls.Add(Me.Label14)
        Me.pnlEntry.Controls.Add(Me.Label7)
        Me.pnlEntry.Controls.Add(Me.Label6)
        Me.pnlEntry.Controls.Add(Me.LblNewMod)
        Me.pnlEntry.Controls.Add(Me.LblEMAIL)
        Me.pnlEntry.Controls.Add(Me.TxtEMAIL)
        Me.pnlEntry.Controls.Add(Me.TxtTAN)
        Me.pnlEntry.Controls.Add(Me.Label24)
        Me.pnlEntry.Controls.Add(Me.TxtIENo)
        Me.pnlEntry.Controls.Add(Me.Label23)
        Me.pnlEntry.Controls.Add(Me.DtProfE)
        Me.pnlEntry.Controls.Add(Me.TxtProfENo)
        Me.pnlEntry.Controls.Add(Me.Label21)
        Me.pnlEntry.Controls.Add(Me.DtProfR)
        Me.pnlEntry.Controls.Add(Me.TxtProfRNo)
        Me.pnlEntry.Controls.Add(Me.Label19)
        Me.pnlEntry.Controls.Add(Me.DtServTax)
        Me.pnlEntry.Controls.Add(Me.TxtServTaxNo)
        Me.pnlEntry.Controls.Add(Me.Label17)
        Me.pnlEntry.Controls.Add(Me.DtExcise)
        Me.pnlEntry.Controls.Add(Me.TxtExciseNo)
        Me.pnlEntry.Controls.Add(Me.Label15)
        Me.pnlEntry.Controls.Add(Me.Label13)
        Me.pnlEntry.Controls.Add(Me.CboCategory)
        Me.pnlEntry.Controls.Add(Me.txtTelex)
        Me.pnlEntry.Controls.Add(Me.Label11)
        Me.pnlEntry.Controls.Add(Me.BtnBack)
        Me.pnlEntry.Controls.Add(Me.TxtPropPart)
        Me.pnlEntry.Controls.Add(Me.Label9)
        Me.pnlEntry.Controls.Add(Me.DtCST)
        Me.pnlEntry.Controls.Add(Me.TxtCST)
        Me.pnlEntry.Controls.Add(Me.Label8)
        Me.pnlEntry.Controls.Add(Me.DtSTax)
        Me.pnlEntry.Controls.Add(Me.TxtSTaxNo)
        Me.pnlEntry.Controls.Add(Me.Label5)
        Me.pnlEntry.Controls.Add(Me.TxtCName)
        Me.pnlEntry.Controls.Add(Me.TxtGroup)
        Me.pnlEntry.Controls.Add(Me.Label3)
        Me.pnlEntry.Controls.Add(Me.TxtMob)
        Me.pnlEntry.Controls.Add(Me.TxtFax)
        Me.pnlEntry.Controls.Add(Me.Label2)
        Me.pnlEntry.Controls.Add(Me.txtPhone)
        Me.pnlEntry.Controls.Add(Me.TxtPin)
        Me.pnlEntry.Controls.Add(Me.TxtAdd2)
        Me.pnlEntry.Controls.Add(Me.TxtAdd1)
        Me.pnlEntry.Controls.Add(Me.txtPAN)
        Me.pnlEntry.Controls.Add(Me.LblDedrType)
        Me.pnlEntry.Controls.Add(Me.CboCType)
        Me.pnlEntry.Controls.Add(Me.txtArea)
        Me.pnlEntry.Controls.Add(Me.Label27)
        Me.pnlEntry.Controls.Add(Me.Label29)
        Me.pnlEntry.Controls.Add(Me.Label30)
        Me.pnlEntry.Controls.Add(Me.cbocity)
        Me.pnlEntry.Controls.Add(Me.Label34)
        Me.pnlEntry.Controls.Add(Me.Label36)
        Me.pnlEntry.Controls.Add(Me.Label40)
        Me.pnlEntry.Controls.Add(Me.Label12)
        Me.pnlEntry.Controls.Add(Me.Label10)
        Me.pnlEntry.Controls.Add(Me.Label58)
        Me.pnlEntry.Controls.Add(Me.DtIEDate)
        Me.pnlEntry.Controls.Add(Me.Label73)
        Me.pnlEntry.Controls.Add(Me.TxtGroupName)
        Me.pnlEntry.Controls.Add(Me.lblUdynRegNo)
        Me.pnlEntry.Controls.Add(Me.Label43)
        Me.pnlEntry.Location = New System.Drawing.Point(0, 33)
        Me.pnlEntry.Name = "pnlEntry"
        Me.pnlEntry.Size = New System.Drawing.Size(798, 565)
        Me.pnlEntry.TabIndex = 90
        Me.pnlEntry.Visible = False
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(721, 385)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(72, 15)
        Me.Label78.TabIndex = 685
        Me.Label78.Text = "GST Closed"
        '
        'DtGSTClosed
        '
        Me.DtGSTClosed.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtGSTClosed.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGSTClosed.ActiveForeColor = System.Drawing.Color.Red
        Me.DtGSTClosed.AllowBlank = True
        Me.DtGSTClosed.CalOnUp = False
        Me.DtGSTClosed.calVisible = True
        Me.DtGSTClosed.ForeColor = System.Drawing.Color.Black
        Me.DtGSTClosed.InActiveBackColor = System.Drawing.Color.White
        Me.DtGSTClosed.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGSTClosed.InActiveForeColor = System.Drawing.Color.Black
        Me.DtGSTClosed.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtGSTClosed.Location = New System.Drawing.Point(723, 403)
        Me.DtGSTClosed.Mask = "00/00/0000"
        Me.DtGSTClosed.MaxDate = New Date(CType(0, Long))
        Me.DtGSTClosed.MinDate = New Date(CType(0, Long))
        Me.DtGSTClosed.Name = "DtGSTClosed"
        Me.DtGSTClosed.ShowCalButton = True
        Me.DtGSTClosed.Size = New System.Drawing.Size(67, 20)
        Me.DtGSTClosed.TabIndex = 684
        Me.DtGSTClosed.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtGSTClosed.ToolTipText = "Invalid Date !!"
        Me.DtGSTClosed.ValidatingType = GetType(Date)
        '
        'txtStartYr
        '
        Me.txtStartYr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtStartYr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartYr.FormattingEnabled = True
        Me.txtStartYr.Items.AddRange(New Object() {"", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024"})
        Me.txtStartYr.Location = New System.Drawing.Point(588, 260)
        Me.txtStartYr.Name = "txtStartYr"
        Me.txtStartYr.Size = New System.Drawing.Size(63, 21)
        Me.txtStartYr.TabIndex = 682
        '
        'txtCloseYr
        '
        Me.txtCloseYr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtCloseYr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtCloseYr.FormattingEnabled = True
        Me.txtCloseYr.Items.AddRange(New Object() {"", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024"})
        Me.txtCloseYr.Location = New System.Drawing.Point(719, 261)
        Me.txtCloseYr.Name = "txtCloseYr"
        Me.txtCloseYr.Size = New System.Drawing.Size(63, 21)
        Me.txtCloseYr.TabIndex = 680
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label76.Location = New System.Drawing.Point(532, 263)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(52, 15)
        Me.Label76.TabIndex = 683
        Me.Label76.Text = "Begin in"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label77.Location = New System.Drawing.Point(661, 263)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(58, 15)
        Me.Label77.TabIndex = 681
        Me.Label77.Text = "Closed in"
        '
        'TxtUdymRegNo
        '
        Me.TxtUdymRegNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtUdymRegNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtUdymRegNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtUdymRegNo.AllowHelp = False
        Me.TxtUdymRegNo.AllowsNegative = False
        Me.TxtUdymRegNo.AllowsSpaces = False
        Me.TxtUdymRegNo.AllowType = False
        Me.TxtUdymRegNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtUdymRegNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtUdymRegNo.CharCase = False
        Me.TxtUdymRegNo.conStr = Nothing
        Me.TxtUdymRegNo.DecimalsPlaces = CType(0, Short)
        Me.TxtUdymRegNo.EnableHelpButton = False
        Me.TxtUdymRegNo.ForeColor = System.Drawing.Color.Black
        Me.TxtUdymRegNo.HasParentCntrl = True
        Me.TxtUdymRegNo.HelpFieldName = ""
        Me.TxtUdymRegNo.HelpImage = Nothing
        Me.TxtUdymRegNo.HelpKeyField = ""
        Me.TxtUdymRegNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtUdymRegNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtUdymRegNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtUdymRegNo.Location = New System.Drawing.Point(588, 362)
        Me.TxtUdymRegNo.MaxLength = 30
        Me.TxtUdymRegNo.MaxValue = 999999999999999R
        Me.TxtUdymRegNo.MinValue = 0R
        Me.TxtUdymRegNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.txtMobNo
        Me.TxtUdymRegNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.General
        Me.TxtUdymRegNo.Name = "TxtUdymRegNo"
        Me.TxtUdymRegNo.OpenHelpUp = False
        Me.TxtUdymRegNo.PinCode = False
        Me.TxtUdymRegNo.Size = New System.Drawing.Size(194, 20)
        Me.TxtUdymRegNo.TabIndex = 61
        Me.TxtUdymRegNo.TableName = ""
        '
        'cboNewCType
        '
        Me.cboNewCType.BackColor = System.Drawing.Color.White
        Me.cboNewCType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNewCType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNewCType.FormattingEnabled = True
        Me.cboNewCType.Items.AddRange(New Object() {"Direct Company", "Group", "Group Company"})
        Me.cboNewCType.Location = New System.Drawing.Point(175, 58)
        Me.cboNewCType.Name = "cboNewCType"
        Me.cboNewCType.Size = New System.Drawing.Size(149, 23)
        Me.cboNewCType.TabIndex = 9
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(51, 115)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(60, 15)
        Me.Label60.TabIndex = 580
        Me.Label60.Text = "GST Type"
        '
        'TxtNickNm
        '
        Me.TxtNickNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNickNm.ActiveFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNickNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNickNm.AllowHelp = False
        Me.TxtNickNm.AllowsNegative = False
        Me.TxtNickNm.AllowsSpaces = True
        Me.TxtNickNm.AllowType = False
        Me.TxtNickNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtNickNm.CharCase = True
        Me.TxtNickNm.conStr = Nothing
        Me.TxtNickNm.DecimalsPlaces = CType(0, Short)
        Me.TxtNickNm.EnableHelpButton = False
        Me.TxtNickNm.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.TxtNickNm.ForeColor = System.Drawing.Color.Black
        Me.TxtNickNm.HasParentCntrl = True
        Me.TxtNickNm.HelpFieldName = ""
        Me.TxtNickNm.HelpImage = Nothing
        Me.TxtNickNm.HelpKeyField = ""
        Me.TxtNickNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNickNm.InActiveFont = New System.Drawing.Font("Arial", 9.75!)
        Me.TxtNickNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNickNm.Location = New System.Drawing.Point(669, 5)
        Me.TxtNickNm.MaxLength = 5
        Me.TxtNickNm.MaxValue = 999999999999999R
        Me.TxtNickNm.MinValue = 0R
        Me.TxtNickNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.txtMobNo
        Me.TxtNickNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.General
        Me.TxtNickNm.Name = "TxtNickNm"
        Me.TxtNickNm.OpenHelpUp = False
        Me.TxtNickNm.PinCode = False
        Me.TxtNickNm.Size = New System.Drawing.Size(52, 22)
        Me.TxtNickNm.TabIndex = 2
        Me.TxtNickNm.TableName = ""
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(609, 9)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(63, 13)
        Me.Label72.TabIndex = 640
        Me.Label72.Text = "Short Name"
        '
        'TxtVendorid
        '
        Me.TxtVendorid.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtVendorid.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtVendorid.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtVendorid.AllowHelp = False
        Me.TxtVendorid.AllowsNegative = False
        Me.TxtVendorid.AllowsSpaces = True
        Me.TxtVendorid.AllowType = False
        Me.TxtVendorid.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtVendorid.CharCase = True
        Me.TxtVendorid.conStr = Nothing
        Me.TxtVendorid.DecimalsPlaces = CType(0, Short)
        Me.TxtVendorid.EnableHelpButton = False
        Me.TxtVendorid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVendorid.ForeColor = System.Drawing.Color.Black
        Me.TxtVendorid.HasParentCntrl = True
        Me.TxtVendorid.HelpFieldName = ""
        Me.TxtVendorid.HelpImage = Nothing
        Me.TxtVendorid.HelpKeyField = ""
        Me.TxtVendorid.InActiveBackColor = System.Drawing.Color.White
        Me.TxtVendorid.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtVendorid.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtVendorid.Location = New System.Drawing.Point(175, 536)
        Me.TxtVendorid.MaxLength = 50
        Me.TxtVendorid.MaxValue = 999999999999999R
        Me.TxtVendorid.MinValue = 0R
        Me.TxtVendorid.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.txtMobNo
        Me.TxtVendorid.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.General
        Me.TxtVendorid.Name = "TxtVendorid"
        Me.TxtVendorid.OpenHelpUp = False
        Me.TxtVendorid.PinCode = False
        Me.TxtVendorid.Size = New System.Drawing.Size(225, 21)
        Me.TxtVendorid.TabIndex = 59
        Me.TxtVendorid.TableName = ""
        '
        'TxtVendorNm
        '
        Me.TxtVendorNm.ActiveBackColor = System.Drawing.Color.GhostWhite
        Me.TxtVendorNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtVendorNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtVendorNm.AllowHelp = False
        Me.TxtVendorNm.AllowsNegative = False
        Me.TxtVendorNm.AllowsSpaces = True
        Me.TxtVendorNm.AllowType = False
        Me.TxtVendorNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtVendorNm.BackColor = System.Drawing.Color.GhostWhite
        Me.TxtVendorNm.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtVendorNm.CharCase = True
        Me.TxtVendorNm.conStr = Nothing
        Me.TxtVendorNm.DecimalsPlaces = CType(0, Short)
        Me.TxtVendorNm.EnableHelpButton = False
        Me.TxtVendorNm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVendorNm.ForeColor = System.Drawing.Color.Black
        Me.TxtVendorNm.HasParentCntrl = True
        Me.TxtVendorNm.HelpFieldName = ""
        Me.TxtVendorNm.HelpImage = Nothing
        Me.TxtVendorNm.HelpKeyField = ""
        Me.TxtVendorNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtVendorNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtVendorNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtVendorNm.Location = New System.Drawing.Point(52, 539)
        Me.TxtVendorNm.MaxLength = 50
        Me.TxtVendorNm.MaxValue = 999999999999999R
        Me.TxtVendorNm.MinValue = 0R
        Me.TxtVendorNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.txtMobNo
        Me.TxtVendorNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.General
        Me.TxtVendorNm.Name = "TxtVendorNm"
        Me.TxtVendorNm.OpenHelpUp = False
        Me.TxtVendorNm.PinCode = False
        Me.TxtVendorNm.Size = New System.Drawing.Size(119, 14)
        Me.TxtVendorNm.TabIndex = 58
        Me.TxtVendorNm.TableName = ""
        '
        'BtnPasswd
        '
        Me.BtnPasswd.BackColor = System.Drawing.Color.Ivory
        Me.BtnPasswd.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPasswd.FlatAppearance.BorderSize = 2
        Me.BtnPasswd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPasswd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnPasswd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPasswd.ImageKey = "(none)"
        Me.BtnPasswd.Location = New System.Drawing.Point(721, 462)
        Me.BtnPasswd.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPasswd.Name = "BtnPasswd"
        Me.BtnPasswd.Size = New System.Drawing.Size(70, 40)
        Me.BtnPasswd.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Black
        Me.BtnPasswd.TabIndex = 639
        Me.BtnPasswd.Text = "Website" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Password"
        Me.BtnPasswd.UseVisualStyleBackColor = False
        '
        'Btnsave
        '
        Me.Btnsave.BackColor = System.Drawing.Color.Honeydew
        Me.Btnsave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Btnsave.FlatAppearance.BorderSize = 2
        Me.Btnsave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnsave.ForeColor = System.Drawing.Color.Maroon
        Me.Btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btnsave.ImageKey = "(none)"
        Me.Btnsave.Location = New System.Drawing.Point(721, 506)
        Me.Btnsave.Margin = New System.Windows.Forms.Padding(0)
        Me.Btnsave.Name = "Btnsave"
        Me.Btnsave.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Btnsave.Size = New System.Drawing.Size(70, 51)
        Me.Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Black
        Me.Btnsave.TabIndex = 72
        Me.Btnsave.Text = "SAVE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.Btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btnsave.UseVisualStyleBackColor = False
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.White
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(52, 490)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(96, 15)
        Me.Label61.TabIndex = 635
        Me.Label61.Text = "E-Mail - Support"
        '
        'TxtSupportEmail
        '
        Me.TxtSupportEmail.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSupportEmail.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSupportEmail.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSupportEmail.AllowHelp = False
        Me.TxtSupportEmail.AllowsNegative = False
        Me.TxtSupportEmail.AllowsSpaces = True
        Me.TxtSupportEmail.AllowType = False
        Me.TxtSupportEmail.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSupportEmail.CharCase = True
        Me.TxtSupportEmail.conStr = Nothing
        Me.TxtSupportEmail.DecimalsPlaces = CType(0, Short)
        Me.TxtSupportEmail.EnableHelpButton = False
        Me.TxtSupportEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSupportEmail.ForeColor = System.Drawing.Color.Black
        Me.TxtSupportEmail.HasParentCntrl = True
        Me.TxtSupportEmail.HelpFieldName = ""
        Me.TxtSupportEmail.HelpImage = Nothing
        Me.TxtSupportEmail.HelpKeyField = ""
        Me.TxtSupportEmail.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSupportEmail.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSupportEmail.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSupportEmail.Location = New System.Drawing.Point(175, 487)
        Me.TxtSupportEmail.MaxLength = 75
        Me.TxtSupportEmail.MaxValue = 999999999999999R
        Me.TxtSupportEmail.MinValue = 0R
        Me.TxtSupportEmail.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.txtEmail
        Me.TxtSupportEmail.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.General
        Me.TxtSupportEmail.Name = "TxtSupportEmail"
        Me.TxtSupportEmail.OpenHelpUp = False
        Me.TxtSupportEmail.PinCode = False
        Me.TxtSupportEmail.Size = New System.Drawing.Size(256, 21)
        Me.TxtSupportEmail.TabIndex = 56
        Me.TxtSupportEmail.TableName = ""
        '
        'TxtSaleEmail
        '
        Me.TxtSaleEmail.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSaleEmail.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSaleEmail.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSaleEmail.AllowHelp = False
        Me.TxtSaleEmail.AllowsNegative = False
        Me.TxtSaleEmail.AllowsSpaces = True
        Me.TxtSaleEmail.AllowType = False
        Me.TxtSaleEmail.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSaleEmail.CharCase = True
        Me.TxtSaleEmail.conStr = Nothing
        Me.TxtSaleEmail.DecimalsPlaces = CType(0, Short)
        Me.TxtSaleEmail.EnableHelpButton = False
        Me.TxtSaleEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSaleEmail.ForeColor = System.Drawing.Color.Black
        Me.TxtSaleEmail.HasParentCntrl = True
        Me.TxtSaleEmail.HelpFieldName = ""
        Me.TxtSaleEmail.HelpImage = Nothing
        Me.TxtSaleEmail.HelpKeyField = ""
        Me.TxtSaleEmail.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSaleEmail.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSaleEmail.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSaleEmail.Location = New System.Drawing.Point(175, 462)
        Me.TxtSaleEmail.MaxLength = 75
        Me.TxtSaleEmail.MaxValue = 999999999999999R
        Me.TxtSaleEmail.MinValue = 0R
        Me.TxtSaleEmail.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.txtEmail
        Me.TxtSaleEmail.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.General
        Me.TxtSaleEmail.Name = "TxtSaleEmail"
        Me.TxtSaleEmail.OpenHelpUp = False
        Me.TxtSaleEmail.PinCode = False
        Me.TxtSaleEmail.Size = New System.Drawing.Size(256, 21)
        Me.TxtSaleEmail.TabIndex = 55
        Me.TxtSaleEmail.TableName = ""
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.White
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(52, 466)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(84, 15)
        Me.Label63.TabIndex = 634
        Me.Label63.Text = "E-Mail - Sales"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTiming
        '
        Me.TxtTiming.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTiming.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTiming.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTiming.AllowHelp = False
        Me.TxtTiming.AllowsNegative = False
        Me.TxtTiming.AllowsSpaces = True
        Me.TxtTiming.AllowType = False
        Me.TxtTiming.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtTiming.CharCase = True
        Me.TxtTiming.conStr = Nothing
        Me.TxtTiming.DecimalsPlaces = CType(0, Short)
        Me.TxtTiming.EnableHelpButton = False
        Me.TxtTiming.ForeColor = System.Drawing.Color.Black
        Me.TxtTiming.HasParentCntrl = True
        Me.TxtTiming.HelpFieldName = ""
        Me.TxtTiming.HelpImage = Nothing
        Me.TxtTiming.HelpKeyField = ""
        Me.TxtTiming.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTiming.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTiming.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTiming.Location = New System.Drawing.Point(497, 487)
        Me.TxtTiming.MaxLength = 50
        Me.TxtTiming.MaxValue = 999999999999999R
        Me.TxtTiming.MinValue = 0R
        Me.TxtTiming.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.txtMobNo
        Me.TxtTiming.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.General
        Me.TxtTiming.Name = "TxtTiming"
        Me.TxtTiming.OpenHelpUp = False
        Me.TxtTiming.PinCode = False
        Me.TxtTiming.Size = New System.Drawing.Size(152, 20)
        Me.TxtTiming.TabIndex = 60
        Me.TxtTiming.TableName = ""
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(440, 490)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(45, 15)
        Me.Label64.TabIndex = 638
        Me.Label64.Text = "Timing"
        '
        'TxtSupportPhno
        '
        Me.TxtSupportPhno.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSupportPhno.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSupportPhno.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSupportPhno.AllowHelp = False
        Me.TxtSupportPhno.AllowsNegative = False
        Me.TxtSupportPhno.AllowsSpaces = True
        Me.TxtSupportPhno.AllowType = False
        Me.TxtSupportPhno.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtSupportPhno.CharCase = True
        Me.TxtSupportPhno.conStr = Nothing
        Me.TxtSupportPhno.DecimalsPlaces = CType(0, Short)
        Me.TxtSupportPhno.EnableHelpButton = False
        Me.TxtSupportPhno.ForeColor = System.Drawing.Color.Black
        Me.TxtSupportPhno.HasParentCntrl = True
        Me.TxtSupportPhno.HelpFieldName = ""
        Me.TxtSupportPhno.HelpImage = Nothing
        Me.TxtSupportPhno.HelpKeyField = ""
        Me.TxtSupportPhno.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSupportPhno.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSupportPhno.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSupportPhno.Location = New System.Drawing.Point(175, 511)
        Me.TxtSupportPhno.MaxLength = 50
        Me.TxtSupportPhno.MaxValue = 999999999999999R
        Me.TxtSupportPhno.MinValue = 0R
        Me.TxtSupportPhno.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.txtMobNo
        Me.TxtSupportPhno.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.General
        Me.TxtSupportPhno.Name = "TxtSupportPhno"
        Me.TxtSupportPhno.OpenHelpUp = False
        Me.TxtSupportPhno.PinCode = False
        Me.TxtSupportPhno.Size = New System.Drawing.Size(225, 20)
        Me.TxtSupportPhno.TabIndex = 57
        Me.TxtSupportPhno.TableName = ""
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(52, 514)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(121, 15)
        Me.Label65.TabIndex = 636
        Me.Label65.Text = "Phone No. - Support "
        '
        'PnlGType
        '
        Me.PnlGType.BackColor = System.Drawing.Color.White
        Me.PnlGType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGType.Controls.Add(Me.RdGSTNA)
        Me.PnlGType.Controls.Add(Me.RdRegular)
        Me.PnlGType.Controls.Add(Me.RdComposite)
        Me.PnlGType.Location = New System.Drawing.Point(175, 111)
        Me.PnlGType.Name = "PnlGType"
        Me.PnlGType.Size = New System.Drawing.Size(293, 23)
        Me.PnlGType.TabIndex = 10
        '
        'RdGSTNA
        '
        Me.RdGSTNA.AutoSize = True
        Me.RdGSTNA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdGSTNA.Location = New System.Drawing.Point(162, 1)
        Me.RdGSTNA.Name = "RdGSTNA"
        Me.RdGSTNA.Size = New System.Drawing.Size(131, 19)
        Me.RdGSTNA.TabIndex = 354
        Me.RdGSTNA.Text = "GST Not applicable"
        Me.RdGSTNA.UseVisualStyleBackColor = True
        '
        'RdRegular
        '
        Me.RdRegular.AutoSize = True
        Me.RdRegular.Checked = True
        Me.RdRegular.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdRegular.Location = New System.Drawing.Point(4, 1)
        Me.RdRegular.Name = "RdRegular"
        Me.RdRegular.Size = New System.Drawing.Size(69, 19)
        Me.RdRegular.TabIndex = 353
        Me.RdRegular.TabStop = True
        Me.RdRegular.Text = "Regular"
        Me.RdRegular.UseVisualStyleBackColor = True
        '
        'RdComposite
        '
        Me.RdComposite.AutoSize = True
        Me.RdComposite.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdComposite.Location = New System.Drawing.Point(76, 1)
        Me.RdComposite.Name = "RdComposite"
        Me.RdComposite.Size = New System.Drawing.Size(86, 19)
        Me.RdComposite.TabIndex = 352
        Me.RdComposite.Text = "Composite"
        Me.RdComposite.UseVisualStyleBackColor = True
        '
        'BtnAdd2
        '
        Me.BtnAdd2.BackColor = System.Drawing.Color.White
        Me.BtnAdd2.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnAdd2.FlatAppearance.BorderSize = 2
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub

End Class
End Namespace
