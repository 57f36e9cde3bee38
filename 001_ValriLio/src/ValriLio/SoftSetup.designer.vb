Namespace ValriLio
Partial Class SoftSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Label4 = New System.Windows.Forms.Label()
        LblSTDT = New System.Windows.Forms.Label()
        LblCVNo = New System.Windows.Forms.Label()
        LblJVNo = New System.Windows.Forms.Label()
        CboAcc1 = New System.Windows.Forms.ComboBox()
        LblAcc1 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        CboAcc2 = New System.Windows.Forms.ComboBox()
        LblAcc2 = New System.Windows.Forms.Label()
        CboAcc3 = New System.Windows.Forms.ComboBox()
        LblAcc3 = New System.Windows.Forms.Label()
        CboAcc4 = New System.Windows.Forms.ComboBox()
        LblAcc4 = New System.Windows.Forms.Label()
        CboAcc5 = New System.Windows.Forms.ComboBox()
        LblAcc5 = New System.Windows.Forms.Label()
        LblU1 = New System.Windows.Forms.Label()
        LblU2 = New System.Windows.Forms.Label()
        LblTt1 = New System.Windows.Forms.Label()
        LblTt2 = New System.Windows.Forms.Label()
        LblTt3 = New System.Windows.Forms.Label()
        LblTt4 = New System.Windows.Forms.Label()
        LblTt5 = New System.Windows.Forms.Label()
        LblTt6 = New System.Windows.Forms.Label()
        LblTt7 = New System.Windows.Forms.Label()
        LblTt8 = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        LblCh5 = New System.Windows.Forms.Label()
        LblCh4 = New System.Windows.Forms.Label()
        LblCh3 = New System.Windows.Forms.Label()
        LblCh2 = New System.Windows.Forms.Label()
        LblCh1 = New System.Windows.Forms.Label()
        Label9 = New System.Windows.Forms.Label()
        LblCh10 = New System.Windows.Forms.Label()
        LblCh9 = New System.Windows.Forms.Label()
        LblCh8 = New System.Windows.Forms.Label()
        LblCh7 = New System.Windows.Forms.Label()
        LblCh6 = New System.Windows.Forms.Label()
        Label10 = New System.Windows.Forms.Label()
        LblStYrMnth = New System.Windows.Forms.Label()
        LblStYrday = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        PnlMain = New System.Windows.Forms.Panel()
        chkClubInv = New System.Windows.Forms.CheckBox()
        CboImpAc = New System.Windows.Forms.ComboBox()
        Label46 = New System.Windows.Forms.Label()
        btnDefACTypeSch = New mySWTOOL.melraRel.MyButton.StylishButton()
        chkPskip = New System.Windows.Forms.CheckBox()
        TxtCrno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Label26 = New System.Windows.Forms.Label()
        Label27 = New System.Windows.Forms.Label()
        TxtDbno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        btnPathSetup = New mySWTOOL.melraRel.MyButton.StylishButton()
        DtdefPSlip = New mySWTOOL.melraRel.Mydate1.MyDate()
        ChkBillType = New System.Windows.Forms.CheckBox()
        btnServTaxRate = New mySWTOOL.melraRel.MyButton.StylishButton()
        Label81 = New System.Windows.Forms.Label()
        CboSepfAc = New System.Windows.Forms.ComboBox()
        Label80 = New System.Windows.Forms.Label()
        CboStdsAc = New System.Windows.Forms.ComboBox()
        Label82 = New System.Windows.Forms.Label()
        cboCash = New System.Windows.Forms.ComboBox()
        Label76 = New System.Windows.Forms.Label()
        cboBank = New System.Windows.Forms.ComboBox()
        Label75 = New System.Windows.Forms.Label()
        Label53 = New System.Windows.Forms.Label()
        cboXLSImport = New System.Windows.Forms.ComboBox()
        Label52 = New System.Windows.Forms.Label()
        Label51 = New System.Windows.Forms.Label()
        CboInvType = New System.Windows.Forms.ComboBox()
        TxtPayText = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Label50 = New System.Windows.Forms.Label()
        TxtRecText = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Label49 = New System.Windows.Forms.Label()
        BtnSetInvc = New mySWTOOL.melraRel.MyButton.StylishButton()
        TxtStYrMnth = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtStYrday = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtCh10 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtCh9 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtCh8 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtCh7 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtCh6 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtCh5 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtCh4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtCh3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtCh2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtCh1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtTt8 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtTt7 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtTt6 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtTt5 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtTt4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtTt3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtTt2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtTt1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtJVNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Btnsave = New mySWTOOL.melraRel.MyButton.StylishButton()
        BtnExit = New mySWTOOL.melraRel.MyButton.StylishButton()
        DtToday = New mySWTOOL.melraRel.Mydate1.MyDate()
        TxtCVNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        CboSptAc = New System.Windows.Forms.ComboBox()
        pnlGoodRt = New System.Windows.Forms.Panel()
        TxtsRate3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtsRate2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtsRate1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Label83 = New System.Windows.Forms.Label()
        Label84 = New System.Windows.Forms.Label()
        Label85 = New System.Windows.Forms.Label()
        Label86 = New System.Windows.Forms.Label()
        txtU4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtU1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtU2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Label74 = New System.Windows.Forms.Label()
        txtU3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Label73 = New System.Windows.Forms.Label()
        pnlFixRate = New System.Windows.Forms.Panel()
        Label39 = New System.Windows.Forms.Label()
        Label40 = New System.Windows.Forms.Label()
        TxtCSTPERC = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtACSTPERC = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Label37 = New System.Windows.Forms.Label()
        Label38 = New System.Windows.Forms.Label()
        LblEXCISEP = New System.Windows.Forms.Label()
        TxtVATPerc = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        LblLSTP = New System.Windows.Forms.Label()
        TxtAVATPERC = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Label6 = New System.Windows.Forms.Label()
        Label42 = New System.Windows.Forms.Label()
        PnlInvc = New System.Windows.Forms.Panel()
        pnlInvMain = New System.Windows.Forms.Panel()
        ChkCustBill = New System.Windows.Forms.CheckBox()
        Label64 = New System.Windows.Forms.Label()
        Label48 = New System.Windows.Forms.Label()
        txtBillPostFix = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        txtBillPrefix = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        chkNotDec = New System.Windows.Forms.CheckBox()
        PictureBox1 = New System.Windows.Forms.PictureBox()
        Label3 = New System.Windows.Forms.Label()
        BtnIBrw = New mySWTOOL.melraRel.MyButton.StylishButton()
        LblInvOth = New System.Windows.Forms.Label()
        TxtIPath = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Label30 = New System.Windows.Forms.Label()
        CboInvImg = New System.Windows.Forms.ComboBox()
        Label25 = New System.Windows.Forms.Label()
        TxtAdjLine = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        LblAdjLine = New System.Windows.Forms.Label()
        Label23 = New System.Windows.Forms.Label()
        TxtGapLine = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        LblGapLine = New System.Windows.Forms.Label()
        Label21 = New System.Windows.Forms.Label()
        TxtTotLine = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        LblTotLine = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        TxtBillPad = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        LblBillPad = New System.Windows.Forms.Label()
        Label7 = New System.Windows.Forms.Label()
        Txttc7 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Label11 = New System.Windows.Forms.Label()
        Txttc6 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Label13 = New System.Windows.Forms.Label()
        Txttc5 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Label14 = New System.Windows.Forms.Label()
        Txttc4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Label15 = New System.Windows.Forms.Label()
        Txttc3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Label16 = New System.Windows.Forms.Label()
        Txttc2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Label18 = New System.Windows.Forms.Label()
        Txttc1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Panel3 = New System.Windows.Forms.Panel()
        cboUFormat = New System.Windows.Forms.ComboBox()
        RdBPrntS = New System.Windows.Forms.RadioButton()
        RdBPrntU = New System.Windows.Forms.RadioButton()
        BtnUsrDefBil = New mySWTOOL.melraRel.MyButton.StylishButton()
        BtnSaveInvc = New mySWTOOL.melraRel.MyButton.StylishButton()
        BtnBackInvc = New mySWTOOL.melraRel.MyButton.StylishButton()
        Label19 = New System.Windows.Forms.Label()
        Label20 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label47 = New System.Windows.Forms.Label()
        PnlUForm = New System.Windows.Forms.Panel()
        PnlUEnt = New System.Windows.Forms.Panel()
        Panel2 = New System.Windows.Forms.Panel()
        RdUStdForm = New System.Windows.Forms.RadioButton()
        RdUOthForm = New System.Windows.Forms.RadioButton()
        Label62 = New System.Windows.Forms.Label()
        CboUForm = New System.Windows.Forms.ComboBox()
        Label63 = New System.Windows.Forms.Label()
        TxtUFormNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        BtnUEntBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        BtnUSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Label59 = New System.Windows.Forms.Label()
        TxtUDescr = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        PnlUGrd = New System.Windows.Forms.Panel()
        BtnBHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
        BtnUMod = New mySWTOOL.melraRel.MyButton.StylishButton()
        BtnUNew = New mySWTOOL.melraRel.MyButton.StylishButton()
        BtnUDel = New mySWTOOL.melraRel.MyButton.StylishButton()
        BtnUView = New mySWTOOL.melraRel.MyButton.StylishButton()
        DgUForm = New System.Windows.Forms.DataGridView()
        DgFormNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgDesc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgFileNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgCopyFrom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgDSrno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        BtnUBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        LblDetText = New System.Windows.Forms.Label()
        PnlBillhelp = New System.Windows.Forms.Panel()
        BtnBCopy = New mySWTOOL.melraRel.MyButton.StylishButton()
        BtnBillBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Label66 = New System.Windows.Forms.Label()
        DgBM = New System.Windows.Forms.DataGridView()
        DgBMacNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DgBMacDes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        pnlPath = New System.Windows.Forms.Panel()
        Label28 = New System.Windows.Forms.Label()
        txtIEPath = New System.Windows.Forms.Label()
        btnIeBrw = New mySWTOOL.melraRel.MyButton.StylishButton()
        bankPath = New mySWTOOL.melraRel.MyButton.StylishButton()
        Label24 = New System.Windows.Forms.Label()
        txtPdfPath = New System.Windows.Forms.Label()
        btnPBrw = New mySWTOOL.melraRel.MyButton.StylishButton()
        Label22 = New System.Windows.Forms.Label()
        txtWPath = New System.Windows.Forms.Label()
        btnWBrw = New mySWTOOL.melraRel.MyButton.StylishButton()
        Label17 = New System.Windows.Forms.Label()
        txtXLSPath = New System.Windows.Forms.Label()
        BtnXBrw = New mySWTOOL.melraRel.MyButton.StylishButton()
        OpenFilePath = New System.Windows.Forms.OpenFileDialog()
        Panel1 = New System.Windows.Forms.Panel()
        chkDelJV = New System.Windows.Forms.CheckBox()
        ChkManual = New System.Windows.Forms.CheckBox()
        Panel4 = New System.Windows.Forms.Panel()
        btnDbNote = New mySWTOOL.melraRel.MyButton.StylishButton()
        TxtNProf = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        TxtGProf = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        LblNProf = New System.Windows.Forms.Label()
        LblClBal = New System.Windows.Forms.Label()
        LblGProf = New System.Windows.Forms.Label()
        TxtClBal = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        RdFRepI = New System.Windows.Forms.RadioButton()
        PnlAClStock = New System.Windows.Forms.Panel()
        btnStockSummary = New mySWTOOL.melraRel.MyButton.StylishButton()
        btnCollectCLStock = New mySWTOOL.melraRel.MyButton.StylishButton()
        Label69 = New System.Windows.Forms.Label()
        TxtAClBal = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        RdFRepA = New System.Windows.Forms.RadioButton()
        BtnDefAcBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        PnlActual = New System.Windows.Forms.Panel()
        ChkAutoCapJV = New System.Windows.Forms.CheckBox()
        CboClStAcc = New System.Windows.Forms.ComboBox()
        Label67 = New System.Windows.Forms.Label()
        CboGrClStAc = New System.Windows.Forms.ComboBox()
        Label65 = New System.Windows.Forms.Label()
        BtnClrJV = New mySWTOOL.melraRel.MyButton.StylishButton()
        BtnJV = New mySWTOOL.melraRel.MyButton.StylishButton()
        BtnJVAcc = New mySWTOOL.melraRel.MyButton.StylishButton()
        CboGrProfAc1 = New System.Windows.Forms.ComboBox()
        Label54 = New System.Windows.Forms.Label()
        Label55 = New System.Windows.Forms.Label()
        CboPnlAcc = New System.Windows.Forms.ComboBox()
        Label56 = New System.Windows.Forms.Label()
        Label61 = New System.Windows.Forms.Label()
        Label60 = New System.Windows.Forms.Label()
        CboPLNtProfAc = New System.Windows.Forms.ComboBox()
        Label57 = New System.Windows.Forms.Label()
        CboGrProfAc = New System.Windows.Forms.ComboBox()
        Label58 = New System.Windows.Forms.Label()
        PnlDefAcc = New System.Windows.Forms.Panel()
        Label45 = New System.Windows.Forms.Label()
        Label44 = New System.Windows.Forms.Label()
        txtB = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        txtP = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Label43 = New System.Windows.Forms.Label()
        txtT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Label41 = New System.Windows.Forms.Label()
        Label32 = New System.Windows.Forms.Label()
        TxtAsset = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Label29 = New System.Windows.Forms.Label()
        TxtLiab = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Label34 = New System.Windows.Forms.Label()
        TxtIncm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Label31 = New System.Windows.Forms.Label()
        TxtExp = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Label35 = New System.Windows.Forms.Label()
        TxtTrCr = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Label36 = New System.Windows.Forms.Label()
        TxtTrDb = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        BtnClub = New mySWTOOL.melraRel.MyButton.StylishButton()
        BtnBS = New mySWTOOL.melraRel.MyButton.StylishButton()
        BtnPnl = New mySWTOOL.melraRel.MyButton.StylishButton()
        BtnTrad = New mySWTOOL.melraRel.MyButton.StylishButton()
        Label33 = New System.Windows.Forms.Label()
        PnlMain.SuspendLayout()
        pnlGoodRt.SuspendLayout()
        pnlFixRate.SuspendLayout()
        PnlInvc.SuspendLayout()
        pnlInvMain.SuspendLayout()
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Panel3.SuspendLayout()
        PnlUForm.SuspendLayout()
        PnlUEnt.SuspendLayout()
        Panel2.SuspendLayout()
        PnlUGrd.SuspendLayout()
        CType(DgUForm, System.ComponentModel.ISupportInitialize).BeginInit()
        PnlBillhelp.SuspendLayout()
        CType(DgBM, System.ComponentModel.ISupportInitialize).BeginInit()
        pnlPath.SuspendLayout()
        Panel1.SuspendLayout()
        Panel4.SuspendLayout()
        PnlAClStock.SuspendLayout()
        PnlActual.SuspendLayout()
        PnlDefAcc.SuspendLayout()
        SuspendLayout()
        ' 
        ' Label4
        ' 
        Label4.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Label4.Dock = DockStyle.Top
        Label4.Font = New Font("Arial", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label4.ForeColor = Color.FromArgb(CByte(128), CByte(64), CByte(64))
        Label4.Location = New Point(0, 0)
        Label4.Name = "Label4"
        Label4.Size = New Size(800, 30)
        Label4.TabIndex = 97
        Label4.Text = "SOFTWARE SETUP"
        Label4.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' LblSTDT
        ' 
        LblSTDT.AutoSize = True
        LblSTDT.Location = New Point(21, 9)
        LblSTDT.Name = "LblSTDT"
        LblSTDT.Size = New Size(68, 13)
        LblSTDT.TabIndex = 198
        LblSTDT.Text = "Todays Date"
        ' 
        ' LblCVNo
        ' 
        LblCVNo.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblCVNo.Location = New Point(597, 7)
        LblCVNo.Name = "LblCVNo"
        LblCVNo.Size = New Size(93, 15)
        LblCVNo.TabIndex = 202
        LblCVNo.Text = "Cash Voucher #"
        ' 
        ' LblJVNo
        ' 
        LblJVNo.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblJVNo.Location = New Point(597, 31)
        LblJVNo.Name = "LblJVNo"
        LblJVNo.Size = New Size(93, 15)
        LblJVNo.TabIndex = 204
        LblJVNo.Text = "JV #"
        ' 
        ' CboAcc1
        ' 
        CboAcc1.DropDownStyle = ComboBoxStyle.DropDownList
        CboAcc1.Font = New Font("Courier New", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CboAcc1.FormattingEnabled = True
        CboAcc1.Location = New Point(145, 82)
        CboAcc1.Name = "CboAcc1"
        CboAcc1.Size = New Size(250, 23)
        CboAcc1.TabIndex = 8
        ' 
        ' LblAcc1
        ' 
        LblAcc1.AutoSize = True
        LblAcc1.BackColor = Color.LightYellow
        LblAcc1.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblAcc1.Location = New Point(21, 84)
        LblAcc1.Name = "LblAcc1"
        LblAcc1.Size = New Size(78, 15)
        LblAcc1.TabIndex = 213
        LblAcc1.Text = "Purchase A/c"
        ' 
        ' Label1
        ' 
        Label1.BackColor = Color.LightYellow
        Label1.Font = New Font("Arial", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label1.Location = New Point(10, 58)
        Label1.Name = "Label1"
        Label1.Padding = New Padding(2, 5, 0, 0)
        Label1.Size = New Size(392, 292)
        Label1.TabIndex = 215
        Label1.Text = "SELECT STANDARD ACCOUNTS USED IN VARIOUS ENTRY MODULE"
        Label1.TextAlign = ContentAlignment.TopCenter
        ' 
        ' CboAcc2
        ' 
        CboAcc2.DropDownStyle = ComboBoxStyle.DropDownList
        CboAcc2.Font = New Font("Courier New", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CboAcc2.FormattingEnabled = True
        CboAcc2.Location = New Point(145, 109)
        CboAcc2.Name = "CboAcc2"
        CboAcc2.Size = New Size(250, 23)
        CboAcc2.TabIndex = 9
        ' 
        ' LblAcc2
        ' 
        LblAcc2.AutoSize = True
        LblAcc2.BackColor = Color.LightYellow
        LblAcc2.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblAcc2.Location = New Point(21, 111)
        LblAcc2.Name = "LblAcc2"
        LblAcc2.Size = New Size(57, 15)
        LblAcc2.TabIndex = 216
        LblAcc2.Text = "Sales A/c"
        ' 
        ' CboAcc3
        ' 
        CboAcc3.DropDownStyle = ComboBoxStyle.DropDownList
        CboAcc3.Font = New Font("Courier New", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CboAcc3.FormattingEnabled = True
        CboAcc3.Location = New Point(145, 136)
        CboAcc3.Name = "CboAcc3"
        CboAcc3.Size = New Size(250, 23)
        CboAcc3.TabIndex = 10
        ' 
        ' LblAcc3
        ' 
        LblAcc3.AutoSize = True
        LblAcc3.BackColor = Color.LightYellow
        LblAcc3.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblAcc3.Location = New Point(21, 138)
        LblAcc3.Name = "LblAcc3"
        LblAcc3.Size = New Size(118, 15)
        LblAcc3.TabIndex = 218
        LblAcc3.Text = "Purchase Return A/c"
        ' 
        ' CboAcc4
        ' 
        CboAcc4.DropDownStyle = ComboBoxStyle.DropDownList
        CboAcc4.Font = New Font("Courier New", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CboAcc4.FormattingEnabled = True
        CboAcc4.Location = New Point(145, 163)
        CboAcc4.Name = "CboAcc4"
        CboAcc4.Size = New Size(250, 23)
        CboAcc4.TabIndex = 11
        ' 
        ' LblAcc4
        ' 
        LblAcc4.AutoSize = True
        LblAcc4.BackColor = Color.LightYellow
        LblAcc4.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblAcc4.Location = New Point(21, 165)
        LblAcc4.Name = "LblAcc4"
        LblAcc4.Size = New Size(97, 15)
        LblAcc4.TabIndex = 220
        LblAcc4.Text = "Sales Return A/c"
        ' 
        ' CboAcc5
        ' 
        CboAcc5.DropDownStyle = ComboBoxStyle.DropDownList
        CboAcc5.Font = New Font("Courier New", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CboAcc5.FormattingEnabled = True
        CboAcc5.Location = New Point(145, 190)
        CboAcc5.Name = "CboAcc5"
        CboAcc5.Size = New Size(250, 23)
        CboAcc5.TabIndex = 12
        ' 
        ' LblAcc5
        ' 
        LblAcc5.AutoSize = True
        LblAcc5.BackColor = Color.LightYellow
        LblAcc5.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblAcc5.Location = New Point(21, 192)
        LblAcc5.Name = "LblAcc5"
        LblAcc5.Size = New Size(57, 15)
        LblAcc5.TabIndex = 222
        LblAcc5.Text = "Agent A/c"
        ' 
        ' LblU1
        ' 
        LblU1.AutoSize = True
        LblU1.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblU1.Location = New Point(9, 7)
        LblU1.Name = "LblU1"
        LblU1.Size = New Size(40, 15)
        LblU1.TabIndex = 228
        LblU1.Text = "Unit-1"
        ' 
        ' LblU2
        ' 
        LblU2.AutoSize = True
        LblU2.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblU2.Location = New Point(9, 30)
        LblU2.Name = "LblU2"
        LblU2.Size = New Size(40, 15)
        LblU2.TabIndex = 230
        LblU2.Text = "Unit-2"
        ' 
        ' LblTt1
        ' 
        LblTt1.AutoSize = True
        LblTt1.BackColor = Color.SeaShell
        LblTt1.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblTt1.Location = New Point(411, 20)
        LblTt1.Name = "LblTt1"
        LblTt1.Size = New Size(17, 15)
        LblTt1.TabIndex = 232
        LblTt1.Text = "1."
        ' 
        ' LblTt2
        ' 
        LblTt2.AutoSize = True
        LblTt2.BackColor = Color.SeaShell
        LblTt2.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblTt2.Location = New Point(411, 44)
        LblTt2.Name = "LblTt2"
        LblTt2.Size = New Size(17, 15)
        LblTt2.TabIndex = 234
        LblTt2.Text = "2."
        ' 
        ' LblTt3
        ' 
        LblTt3.AutoSize = True
        LblTt3.BackColor = Color.SeaShell
        LblTt3.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblTt3.Location = New Point(411, 68)
        LblTt3.Name = "LblTt3"
        LblTt3.Size = New Size(17, 15)
        LblTt3.TabIndex = 236
        LblTt3.Text = "3."
        ' 
        ' LblTt4
        ' 
        LblTt4.AutoSize = True
        LblTt4.BackColor = Color.SeaShell
        LblTt4.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblTt4.Location = New Point(411, 92)
        LblTt4.Name = "LblTt4"
        LblTt4.Size = New Size(17, 15)
        LblTt4.TabIndex = 238
        LblTt4.Text = "4."
        ' 
        ' LblTt5
        ' 
        LblTt5.AutoSize = True
        LblTt5.BackColor = Color.SeaShell
        LblTt5.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblTt5.Location = New Point(411, 116)
        LblTt5.Name = "LblTt5"
        LblTt5.Size = New Size(17, 15)
        LblTt5.TabIndex = 240
        LblTt5.Text = "5."
        ' 
        ' LblTt6
        ' 
        LblTt6.AutoSize = True
        LblTt6.BackColor = Color.SeaShell
        LblTt6.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblTt6.Location = New Point(411, 140)
        LblTt6.Name = "LblTt6"
        LblTt6.Size = New Size(17, 15)
        LblTt6.TabIndex = 242
        LblTt6.Text = "6."
        ' 
        ' LblTt7
        ' 
        LblTt7.AutoSize = True
        LblTt7.BackColor = Color.SeaShell
        LblTt7.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblTt7.Location = New Point(411, 164)
        LblTt7.Name = "LblTt7"
        LblTt7.Size = New Size(17, 15)
        LblTt7.TabIndex = 244
        LblTt7.Text = "7."
        ' 
        ' LblTt8
        ' 
        LblTt8.AutoSize = True
        LblTt8.BackColor = Color.SeaShell
        LblTt8.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblTt8.Location = New Point(411, 188)
        LblTt8.Name = "LblTt8"
        LblTt8.Size = New Size(17, 15)
        LblTt8.TabIndex = 246
        LblTt8.Text = "8."
        ' 
        ' Label12
        ' 
        Label12.BackColor = Color.SeaShell
        Label12.Font = New Font("Arial", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label12.Location = New Point(408, 0)
        Label12.Name = "Label12"
        Label12.Padding = New Padding(2, 2, 0, 0)
        Label12.Size = New Size(184, 208)
        Label12.TabIndex = 247
        Label12.Text = "INVOICE GROUP"
        Label12.TextAlign = ContentAlignment.TopCenter
        ' 
        ' LblCh5
        ' 
        LblCh5.AutoSize = True
        LblCh5.BackColor = Color.Linen
        LblCh5.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblCh5.Location = New Point(411, 326)
        LblCh5.Name = "LblCh5"
        LblCh5.Size = New Size(17, 15)
        LblCh5.TabIndex = 257
        LblCh5.Text = "5."
        ' 
        ' LblCh4
        ' 
        LblCh4.AutoSize = True
        LblCh4.BackColor = Color.Linen
        LblCh4.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblCh4.Location = New Point(411, 302)
        LblCh4.Name = "LblCh4"
        LblCh4.Size = New Size(17, 15)
        LblCh4.TabIndex = 255
        LblCh4.Text = "4."
        ' 
        ' LblCh3
        ' 
        LblCh3.AutoSize = True
        LblCh3.BackColor = Color.Linen
        LblCh3.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblCh3.Location = New Point(411, 278)
        LblCh3.Name = "LblCh3"
        LblCh3.Size = New Size(17, 15)
        LblCh3.TabIndex = 253
        LblCh3.Text = "3."
        ' 
        ' LblCh2
        ' 
        LblCh2.AutoSize = True
        LblCh2.BackColor = Color.Linen
        LblCh2.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblCh2.Location = New Point(411, 254)
        LblCh2.Name = "LblCh2"
        LblCh2.Size = New Size(17, 15)
        LblCh2.TabIndex = 251
        LblCh2.Text = "2."
        ' 
        ' LblCh1
        ' 
        LblCh1.AutoSize = True
        LblCh1.BackColor = Color.Linen
        LblCh1.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblCh1.Location = New Point(411, 230)
        LblCh1.Name = "LblCh1"
        LblCh1.Size = New Size(17, 15)
        LblCh1.TabIndex = 249
        LblCh1.Text = "1."
        ' 
        ' Label9
        ' 
        Label9.BackColor = Color.Linen
        Label9.Font = New Font("Arial", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label9.Location = New Point(408, 208)
        Label9.Name = "Label9"
        Label9.Padding = New Padding(2, 2, 0, 0)
        Label9.Size = New Size(184, 138)
        Label9.TabIndex = 258
        Label9.Text = "ADD CHARGES PROMPT"
        Label9.TextAlign = ContentAlignment.TopCenter
        ' 
        ' LblCh10
        ' 
        LblCh10.AutoSize = True
        LblCh10.BackColor = Color.Linen
        LblCh10.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblCh10.Location = New Point(411, 462)
        LblCh10.Name = "LblCh10"
        LblCh10.Size = New Size(17, 15)
        LblCh10.TabIndex = 268
        LblCh10.Text = "5."
        ' 
        ' LblCh9
        ' 
        LblCh9.AutoSize = True
        LblCh9.BackColor = Color.Linen
        LblCh9.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblCh9.Location = New Point(411, 438)
        LblCh9.Name = "LblCh9"
        LblCh9.Size = New Size(17, 15)
        LblCh9.TabIndex = 266
        LblCh9.Text = "4."
        ' 
        ' LblCh8
        ' 
        LblCh8.AutoSize = True
        LblCh8.BackColor = Color.Linen
        LblCh8.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblCh8.Location = New Point(411, 414)
        LblCh8.Name = "LblCh8"
        LblCh8.Size = New Size(17, 15)
        LblCh8.TabIndex = 264
        LblCh8.Text = "3."
        ' 
        ' LblCh7
        ' 
        LblCh7.AutoSize = True
        LblCh7.BackColor = Color.Linen
        LblCh7.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblCh7.Location = New Point(411, 390)
        LblCh7.Name = "LblCh7"
        LblCh7.Size = New Size(17, 15)
        LblCh7.TabIndex = 262
        LblCh7.Text = "2."
        ' 
        ' LblCh6
        ' 
        LblCh6.AutoSize = True
        LblCh6.BackColor = Color.Linen
        LblCh6.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblCh6.Location = New Point(411, 366)
        LblCh6.Name = "LblCh6"
        LblCh6.Size = New Size(17, 15)
        LblCh6.TabIndex = 260
        LblCh6.Text = "1."
        ' 
        ' Label10
        ' 
        Label10.BackColor = Color.Linen
        Label10.Font = New Font("Arial", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label10.Location = New Point(408, 345)
        Label10.Name = "Label10"
        Label10.Padding = New Padding(2, 2, 0, 0)
        Label10.Size = New Size(184, 137)
        Label10.TabIndex = 269
        Label10.Text = "LESS CHARGES PROMPT"
        Label10.TextAlign = ContentAlignment.TopCenter
        ' 
        ' LblStYrMnth
        ' 
        LblStYrMnth.AutoSize = True
        LblStYrMnth.BackColor = Color.Ivory
        LblStYrMnth.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblStYrMnth.Location = New Point(700, 119)
        LblStYrMnth.Name = "LblStYrMnth"
        LblStYrMnth.Size = New Size(42, 15)
        LblStYrMnth.TabIndex = 273
        LblStYrMnth.Text = "Month"
        ' 
        ' LblStYrday
        ' 
        LblStYrday.AutoSize = True
        LblStYrday.BackColor = Color.Ivory
        LblStYrday.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblStYrday.Location = New Point(603, 119)
        LblStYrday.Name = "LblStYrday"
        LblStYrday.Size = New Size(56, 15)
        LblStYrday.TabIndex = 271
        LblStYrday.Text = "Start Day"
        ' 
        ' Label2
        ' 
        Label2.BackColor = Color.Ivory
        Label2.Font = New Font("Arial", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label2.Location = New Point(595, 99)
        Label2.Name = "Label2"
        Label2.Padding = New Padding(2, 2, 0, 0)
        Label2.Size = New Size(193, 42)
        Label2.TabIndex = 274
        Label2.Text = "ACCOUNTS"
        Label2.TextAlign = ContentAlignment.TopCenter
        ' 
        ' PnlMain
        ' 
        PnlMain.Controls.Add(chkClubInv)
        PnlMain.Controls.Add(CboImpAc)
        PnlMain.Controls.Add(Label46)
        PnlMain.Controls.Add(btnDefACTypeSch)
        PnlMain.Controls.Add(chkPskip)
        PnlMain.Controls.Add(TxtCrno)
        PnlMain.Controls.Add(Label26)
        PnlMain.Controls.Add(Label27)
        PnlMain.Controls.Add(TxtDbno)
        PnlMain.Controls.Add(btnPathSetup)
        PnlMain.Controls.Add(DtdefPSlip)
        PnlMain.Controls.Add(ChkBillType)
        PnlMain.Controls.Add(btnServTaxRate)
        PnlMain.Controls.Add(Label81)
        PnlMain.Controls.Add(CboSepfAc)
        PnlMain.Controls.Add(Label80)
        PnlMain.Controls.Add(CboStdsAc)
        PnlMain.Controls.Add(Label82)
        PnlMain.Controls.Add(cboCash)
        PnlMain.Controls.Add(Label76)
        PnlMain.Controls.Add(cboBank)
        PnlMain.Controls.Add(Label75)
        PnlMain.Controls.Add(Label53)
        PnlMain.Controls.Add(cboXLSImport)
        PnlMain.Controls.Add(Label52)
        PnlMain.Controls.Add(Label51)
        PnlMain.Controls.Add(CboInvType)
        PnlMain.Controls.Add(TxtPayText)
        PnlMain.Controls.Add(Label50)
        PnlMain.Controls.Add(TxtRecText)
        PnlMain.Controls.Add(Label49)
        PnlMain.Controls.Add(BtnSetInvc)
        PnlMain.Controls.Add(TxtStYrMnth)
        PnlMain.Controls.Add(TxtStYrday)
        PnlMain.Controls.Add(LblStYrMnth)
        PnlMain.Controls.Add(LblStYrday)
        PnlMain.Controls.Add(LblCh10)
        PnlMain.Controls.Add(TxtCh10)
        PnlMain.Controls.Add(LblCh9)
        PnlMain.Controls.Add(TxtCh9)
        PnlMain.Controls.Add(LblCh8)
        PnlMain.Controls.Add(TxtCh8)
        PnlMain.Controls.Add(LblCh7)
        PnlMain.Controls.Add(TxtCh7)
        PnlMain.Controls.Add(LblCh6)
        PnlMain.Controls.Add(TxtCh6)
        PnlMain.Controls.Add(Label10)
        PnlMain.Controls.Add(LblCh5)
        PnlMain.Controls.Add(TxtCh5)
        PnlMain.Controls.Add(LblCh4)
        PnlMain.Controls.Add(TxtCh4)
        PnlMain.Controls.Add(LblCh3)
        PnlMain.Controls.Add(TxtCh3)
        PnlMain.Controls.Add(LblCh2)
        PnlMain.Controls.Add(TxtCh2)
        PnlMain.Controls.Add(LblCh1)
        PnlMain.Controls.Add(TxtCh1)
        PnlMain.Controls.Add(Label9)
        PnlMain.Controls.Add(LblTt8)
        PnlMain.Controls.Add(TxtTt8)
        PnlMain.Controls.Add(LblTt7)
        PnlMain.Controls.Add(TxtTt7)
        PnlMain.Controls.Add(LblTt6)
        PnlMain.Controls.Add(TxtTt6)
        PnlMain.Controls.Add(LblTt5)
        PnlMain.Controls.Add(TxtTt5)
        PnlMain.Controls.Add(LblTt4)
        PnlMain.Controls.Add(TxtTt4)
        PnlMain.Controls.Add(LblTt3)
        PnlMain.Controls.Add(TxtTt3)
        PnlMain.Controls.Add(LblTt2)
        PnlMain.Controls.Add(TxtTt2)
        PnlMain.Controls.Add(LblTt1)
        PnlMain.Controls.Add(TxtTt1)
        PnlMain.Controls.Add(CboAcc5)
        PnlMain.Controls.Add(LblAcc5)
        PnlMain.Controls.Add(CboAcc4)
        PnlMain.Controls.Add(LblAcc4)
        PnlMain.Controls.Add(CboAcc3)
        PnlMain.Controls.Add(LblAcc3)
        PnlMain.Controls.Add(CboAcc2)
        PnlMain.Controls.Add(LblAcc2)
        PnlMain.Controls.Add(CboAcc1)
        PnlMain.Controls.Add(LblAcc1)
        PnlMain.Controls.Add(TxtJVNo)
        PnlMain.Controls.Add(Btnsave)
        PnlMain.Controls.Add(BtnExit)
        PnlMain.Controls.Add(DtToday)
        PnlMain.Controls.Add(LblJVNo)
        PnlMain.Controls.Add(LblCVNo)
        PnlMain.Controls.Add(LblSTDT)
        PnlMain.Controls.Add(Label12)
        PnlMain.Controls.Add(Label2)
        PnlMain.Controls.Add(TxtCVNo)
        PnlMain.Controls.Add(CboSptAc)
        PnlMain.Controls.Add(Label1)
        PnlMain.Controls.Add(pnlGoodRt)
        PnlMain.Controls.Add(pnlFixRate)
        PnlMain.Location = New Point(0, 31)
        PnlMain.Name = "PnlMain"
        PnlMain.Size = New Size(800, 486)
        PnlMain.TabIndex = 1
        ' 
        ' chkClubInv
        ' 
        chkClubInv.AutoSize = True
        chkClubInv.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        chkClubInv.ForeColor = Color.Black
        chkClubInv.Location = New Point(601, 165)
        chkClubInv.Name = "chkClubInv"
        chkClubInv.Size = New Size(174, 19)
        chkClubInv.TabIndex = 78
        chkClubInv.Text = "Print Tax Rate in Clubbed ?"
        chkClubInv.TextAlign = ContentAlignment.TopCenter
        chkClubInv.UseVisualStyleBackColor = True
        ' 
        ' CboImpAc
        ' 
        CboImpAc.DropDownStyle = ComboBoxStyle.DropDownList
        CboImpAc.Font = New Font("Courier New", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CboImpAc.FormattingEnabled = True
        CboImpAc.Location = New Point(145, 381)
        CboImpAc.Name = "CboImpAc"
        CboImpAc.Size = New Size(250, 23)
        CboImpAc.TabIndex = 21
        ' 
        ' Label46
        ' 
        Label46.AutoSize = True
        Label46.BackColor = Color.Snow
        Label46.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label46.Location = New Point(21, 383)
        Label46.Name = "Label46"
        Label46.Size = New Size(116, 15)
        Label46.TabIndex = 433
        Label46.Text = "Default A/c at Import"
        ' 
        ' btnDefACTypeSch
        ' 
        btnDefACTypeSch.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        btnDefACTypeSch.FlatAppearance.BorderColor = Color.Maroon
        btnDefACTypeSch.FlatAppearance.BorderSize = 2
        btnDefACTypeSch.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnDefACTypeSch.ForeColor = Color.Maroon
        btnDefACTypeSch.Location = New Point(229, 8)
        btnDefACTypeSch.Margin = New Padding(0)
        btnDefACTypeSch.Name = "btnDefACTypeSch"
        btnDefACTypeSch.Size = New Size(166, 39)
        btnDefACTypeSch.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.OfficeXP
        btnDefACTypeSch.TabIndex = 431
        btnDefACTypeSch.Text = "Default &Schedule" & vbCrLf & "for Ledger A/c Type"
        btnDefACTypeSch.TextImageRelation = TextImageRelation.TextBeforeImage
        btnDefACTypeSch.UseVisualStyleBackColor = False
        ' 
        ' chkPskip
        ' 
        chkPskip.AutoSize = True
        chkPskip.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        chkPskip.ForeColor = Color.Black
        chkPskip.Location = New Point(601, 186)
        chkPskip.Name = "chkPskip"
        chkPskip.Size = New Size(125, 19)
        chkPskip.TabIndex = 79
        chkPskip.Text = "Skip Print option ?"
        chkPskip.TextAlign = ContentAlignment.TopCenter
        chkPskip.UseVisualStyleBackColor = True
        ' 
        ' TxtCrno
        ' 
        TxtCrno.ActiveBackColor = Color.LightYellow
        TxtCrno.ActiveFont = New Font("Microsoft Sans Serif", 9F)
        TxtCrno.ActiveForeColor = Color.Black
        TxtCrno.AllowHelp = False
        TxtCrno.AllowsNegative = False
        TxtCrno.AllowsSpaces = True
        TxtCrno.AllowType = False
        TxtCrno.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        TxtCrno.CharacterCasing = CharacterCasing.Upper
        TxtCrno.CharCase = False
        TxtCrno.conStr = Nothing
        TxtCrno.DecimalsPlaces = CShort(0)
        TxtCrno.EnableHelpButton = False
        TxtCrno.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtCrno.ForeColor = Color.Black
        TxtCrno.HasParentCntrl = True
        TxtCrno.HelpFieldName = ""
        TxtCrno.HelpImage = Nothing
        TxtCrno.HelpKeyField = ""
        TxtCrno.InActiveBackColor = Color.White
        TxtCrno.InActiveFont = New Font("Microsoft Sans Serif", 9F)
        TxtCrno.InActiveForeColor = Color.Black
        TxtCrno.Location = New Point(692, 74)
        TxtCrno.MaxValue = 999999999999999.0R
        TxtCrno.MinValue = 0R
        TxtCrno.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        TxtCrno.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FaxNumber
        TxtCrno.Name = "TxtCrno"
        TxtCrno.OpenHelpUp = False
        TxtCrno.PinCode = False
        TxtCrno.Size = New Size(96, 21)
        TxtCrno.TabIndex = 74
        TxtCrno.TableName = ""
        TxtCrno.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label26
        ' 
        Label26.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label26.Location = New Point(598, 77)
        Label26.Name = "Label26"
        Label26.Size = New Size(93, 15)
        Label26.TabIndex = 430
        Label26.Text = "Credit Note #"
        ' 
        ' Label27
        ' 
        Label27.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label27.Location = New Point(598, 53)
        Label27.Name = "Label27"
        Label27.Size = New Size(93, 15)
        Label27.TabIndex = 429
        Label27.Text = "Debit Note #"
        ' 
        ' TxtDbno
        ' 
        TxtDbno.ActiveBackColor = Color.LightYellow
        TxtDbno.ActiveFont = New Font("Microsoft Sans Serif", 9F)
        TxtDbno.ActiveForeColor = Color.Black
        TxtDbno.AllowHelp = False
        TxtDbno.AllowsNegative = False
        TxtDbno.AllowsSpaces = True
        TxtDbno.AllowType = False
        TxtDbno.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        TxtDbno.CharacterCasing = CharacterCasing.Upper
        TxtDbno.CharCase = False
        TxtDbno.conStr = Nothing
        TxtDbno.DecimalsPlaces = CShort(0)
        TxtDbno.EnableHelpButton = False
        TxtDbno.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtDbno.ForeColor = Color.Black
        TxtDbno.HasParentCntrl = True
        TxtDbno.HelpFieldName = ""
        TxtDbno.HelpImage = Nothing
        TxtDbno.HelpKeyField = ""
        TxtDbno.InActiveBackColor = Color.White
        TxtDbno.InActiveFont = New Font("Microsoft Sans Serif", 9F)
        TxtDbno.InActiveForeColor = Color.Black
        TxtDbno.Location = New Point(692, 51)
        TxtDbno.MaxValue = 999999999999999.0R
        TxtDbno.MinValue = 0R
        TxtDbno.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        TxtDbno.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FaxNumber
        TxtDbno.Name = "TxtDbno"
        TxtDbno.OpenHelpUp = False
        TxtDbno.PinCode = False
        TxtDbno.Size = New Size(96, 21)
        TxtDbno.TabIndex = 73
        TxtDbno.TableName = ""
        TxtDbno.TextAlign = HorizontalAlignment.Right
        ' 
        ' btnPathSetup
        ' 
        btnPathSetup.BackColor = Color.MintCream
        btnPathSetup.FlatAppearance.BorderColor = Color.Maroon
        btnPathSetup.FlatAppearance.BorderSize = 2
        btnPathSetup.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnPathSetup.ForeColor = Color.FromArgb(CByte(64), CByte(64), CByte(64))
        btnPathSetup.ImageAlign = ContentAlignment.MiddleLeft
        btnPathSetup.ImageKey = "(none)"
        btnPathSetup.Location = New Point(595, 410)
        btnPathSetup.Margin = New Padding(0)
        btnPathSetup.Name = "btnPathSetup"
        btnPathSetup.Size = New Size(194, 26)
        btnPathSetup.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.OfficeXP
        btnPathSetup.TabIndex = 426
        btnPathSetup.TabStop = False
        btnPathSetup.Text = "Default Path(s)"
        btnPathSetup.UseVisualStyleBackColor = False
        ' 
        ' DtdefPSlip
        ' 
        DtdefPSlip.ActiveBackColor = Color.Yellow
        DtdefPSlip.ActiveFont = New Font("Verdana", 9F)
        DtdefPSlip.ActiveForeColor = Color.Red
        DtdefPSlip.AllowBlank = True
        DtdefPSlip.CalOnUp = True
        DtdefPSlip.calVisible = True
        DtdefPSlip.ForeColor = Color.Black
        DtdefPSlip.InActiveBackColor = Color.White
        DtdefPSlip.InActiveFont = New Font("Verdana", 9F)
        DtdefPSlip.InActiveForeColor = Color.Black
        DtdefPSlip.InsertKeyMode = InsertKeyMode.Overwrite
        DtdefPSlip.Location = New Point(140, 31)
        DtdefPSlip.Mask = "00/00/0000"
        DtdefPSlip.MaxDate = New Date(CLng(0))
        DtdefPSlip.MinDate = New Date(CLng(0))
        DtdefPSlip.Name = "DtdefPSlip"
        DtdefPSlip.ShowCalButton = True
        DtdefPSlip.Size = New Size(65, 20)
        
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        
    End Sub

End Class
End Namespace
