Namespace ValriLio
Partial Class GSTR2B
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GSTR2B))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.Btn2ADataMismatch = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnITCCompare = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnMatchwith2 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.MyButton1 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnIMPGSEZ = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnIMPG = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnISDA = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnISD = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnCDNRA = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnCDNR = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnB2BA = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnB2B = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnITCnotAvail = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnITCAvail = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnMatchdata = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.pnlGrid = New System.Windows.Forms.Panel()
        Me.lbl2BPeriod = New System.Windows.Forms.Label()
        Me.cmbGSTR2BMonth = New System.Windows.Forms.ComboBox()
        Me.DgGrid = New System.Windows.Forms.DataGridView()
        Me.lbl2APeriod = New System.Windows.Forms.Label()
        Me.cmbGSTR2APeriod = New System.Windows.Forms.ComboBox()
        Me.lblAccPeriod = New System.Windows.Forms.Label()
        Me.cmbAccPeriod = New System.Windows.Forms.ComboBox()
        Me.TxtPartyHelp = New System.Windows.Forms.TextBox()
        Me.BtnExport = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CmbCreditfilter = New System.Windows.Forms.ComboBox()
        Me.LblCreditfilter = New System.Windows.Forms.Label()
        Me.CmbMatchentry = New System.Windows.Forms.ComboBox()
        Me.LblMatchentry = New System.Windows.Forms.Label()
        Me.CmbG1Period = New System.Windows.Forms.ComboBox()
        Me.LblG1Period = New System.Windows.Forms.Label()
        Me.CmbPM = New System.Windows.Forms.ComboBox()
        Me.LblPM = New System.Windows.Forms.Label()
        Me.LblNetval = New System.Windows.Forms.Label()
        Me.LblCESS = New System.Windows.Forms.Label()
        Me.LblSGST = New System.Windows.Forms.Label()
        Me.LblCGST = New System.Windows.Forms.Label()
        Me.LblIGST = New System.Windows.Forms.Label()
        Me.LblCount = New System.Windows.Forms.Label()
        Me.CmbAmend = New System.Windows.Forms.ComboBox()
        Me.CmbITC = New System.Windows.Forms.ComboBox()
        Me.CmbCategory = New System.Windows.Forms.ComboBox()
        Me.CmbRevCharge = New System.Windows.Forms.ComboBox()
        Me.CmbPos = New System.Windows.Forms.ComboBox()
        Me.cmbCDType = New System.Windows.Forms.ComboBox()
        Me.CmbGSTRate = New System.Windows.Forms.ComboBox()
        Me.BtnPrint = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TxtSearch = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblSearch = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.btnBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.Lblamend = New System.Windows.Forms.Label()
        Me.LblITC = New System.Windows.Forms.Label()
        Me.lblCategory = New System.Windows.Forms.Label()
        Me.LblRevcharge = New System.Windows.Forms.Label()
        Me.LblCDType = New System.Windows.Forms.Label()
        Me.LblGSTRate = New System.Windows.Forms.Label()
        Me.LblPos = New System.Windows.Forms.Label()
        Me.lblPartyHelp = New System.Windows.Forms.Label()
        Me.PnlSummary = New System.Windows.Forms.Panel()
        Me.LblSummary = New System.Windows.Forms.Label()
        Me.DgSummary = New System.Windows.Forms.DataGridView()
        Me.PnlCreditTaken = New System.Windows.Forms.Panel()
        Me.txtRemark = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.BtnCreditClose = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BtnCreditSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CmbCreditTaken = New System.Windows.Forms.ComboBox()
        Me.LblCreditTaken = New System.Windows.Forms.Label()
        Me.pnlHelp = New System.Windows.Forms.Panel()
        Me.btnHSelect = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CmbHState = New System.Windows.Forms.ComboBox()
        Me.Lblstate = New System.Windows.Forms.Label()
        Me.CmbType = New System.Windows.Forms.ComboBox()
        Me.BtnHclose = New System.Windows.Forms.Button()
        Me.txtHSearch = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblHcnt = New System.Windows.Forms.Label()
        Me.LblACC = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.dgHelp = New System.Windows.Forms.DataGridView()
        Me.BtnHelpDlt = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnHelpAddMore = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnHelpModifyMore = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.LblProcess = New System.Windows.Forms.Label()
        Me.lblQMonth = New System.Windows.Forms.Label()
        Me.cmbMonth = New System.Windows.Forms.ComboBox()
        Me.PnlMonth = New System.Windows.Forms.Panel()
        Me.pnl2AAcount = New System.Windows.Forms.Panel()
        Me.btnCreditNote = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnDebitNote = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblPurchase = New System.Windows.Forms.Label()
        Me.LblDebitNote = New System.Windows.Forms.Label()
        Me.LblCreditNote = New System.Windows.Forms.Label()
        Me.btnPurchase = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnViewGSTR2A = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnViewGSTR2ADBN = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblWebPurchase = New System.Windows.Forms.Label()
        Me.LblWebDebit = New System.Windows.Forms.Label()
        Me.LblWebCredit = New System.Windows.Forms.Label()
        Me.btnViewGSTR2ACDN = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblGSTR2a = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.BtnProceed = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.pnlSingleXlsOption = New System.Windows.Forms.Panel()
        Me.lblCopyPath = New System.Windows.Forms.Label()
        Me.btnImportGSTR2B = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblDefDPath = New System.Windows.Forms.Label()
        Me.btnDownloadGSTR2BExcel = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnAllGSTR2b = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btn2bHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.PnlExport = New System.Windows.Forms.Panel()
        Me.PnlFlag = New System.Windows.Forms.Panel()
        Me.MRdBoth = New System.Windows.Forms.RadioButton()
        Me.MRdMatched = New System.Windows.Forms.RadioButton()
        Me.MRdPending = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BtnExportClose = New System.Windows.Forms.Button()
        Me.BtnExpProceed = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlPeriod = New System.Windows.Forms.Panel()
        Me.PTRdBoth = New System.Windows.Forms.RadioButton()
        Me.PTRdPrevmonth = New System.Windows.Forms.RadioButton()
        Me.PTRdCurmonth = New System.Windows.Forms.RadioButton()
        Me.PnlFormType = New System.Windows.Forms.Panel()
        Me.FTRdBoth = New System.Windows.Forms.RadioButton()
        Me.FTRdGSTR2A = New System.Windows.Forms.RadioButton()
        Me.FTRdGSTR2B = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PnlType = New System.Windows.Forms.Panel()
        Me.TRdBoth = New System.Windows.Forms.RadioButton()
        Me.TRdCDN = New System.Windows.Forms.RadioButton()
        Me.TRdB2B = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnl2ANew = New System.Windows.Forms.Panel()
        Me.Btn2ATCS = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Btn2ATDSA = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Btn2ATDS = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Btn2ABack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Btn2AIMPGSEZ = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Btn2AIMPG = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Btn2AISDA = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Btn2AISD = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlGrid2A = New System.Windows.Forms.Panel()
        Me.CmbAmend2A = New System.Windows.Forms.ComboBox()
        Me.CmbITC2A = New System.Windows.Forms.ComboBox()
        Me.CmbCategory2A = New System.Windows.Forms.ComboBox()
        Me.CmbRevCharge2A = New System.Windows.Forms.ComboBox()
        Me.CmbPos2A = New System.Windows.Forms.ComboBox()
        Me.cmbCDType2A = New System.Windows.Forms.ComboBox()
        Me.CmbGSTRate2A = New System.Windows.Forms.ComboBox()
        Me.TxtPartyHelp2A = New System.Windows.Forms.TextBox()
        Me.Lblamend2A = New System.Windows.Forms.Label()
        Me.LblITC2A = New System.Windows.Forms.Label()
        Me.lblPartyHelp2A = New System.Windows.Forms.Label()
        Me.lblCategory2A = New System.Windows.Forms.Label()
        Me.LblPos2A = New System.Windows.Forms.Label()
        Me.LblRevcharge2A = New System.Windows.Forms.Label()
        Me.LblGSTRate2A = New System.Windows.Forms.Label()
        Me.LblCDType2A = New System.Windows.Forms.Label()
        Me.Txt2ANetVal = New System.Windows.Forms.Label()
        Me.Txt2ACESS = New System.Windows.Forms.Label()
        Me.Txt2ASGST = New System.Windows.Forms.Label()
        Me.Txt2ACGST = New System.Windows.Forms.Label()
        Me.Txt2AIGST = New System.Windows.Forms.Label()
        Me.Lbl2ACount = New System.Windows.Forms.Label()
        Me.Btn2APrint = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Txt2ASearch = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Dg2A = New System.Windows.Forms.DataGridView()
        Me.pnlMonthly = New System.Windows.Forms.Panel()
        Me.btnI3 = New System.Windows.Forms.Button()
        Me.btnI2 = New System.Windows.Forms.Button()
        Me.btnI1 = New System.Windows.Forms.Button()
        Me.btnI12 = New System.Windows.Forms.Button()
        Me.btnI11 = New System.Windows.Forms.Button()
        Me.btnI10 = New System.Windows.Forms.Button()
        Me.btnI9 = New System.Windows.Forms.Button()
        Me.btnI8 = New System.Windows.Forms.Button()
        Me.btnI7 = New System.Windows.Forms.Button()
        Me.btnI6 = New System.Windows.Forms.Button()
        Me.btnI5 = New System.Windows.Forms.Button()
        Me.btnI4 = New System.Windows.Forms.Button()
        Me.lblfileLocation = New System.Windows.Forms.Label()
        Me.btnBulkDwnldBack = New System.Windows.Forms.Button()
        Me.btncaptchaRefresh = New System.Windows.Forms.Button()
        Me.btn2B3 = New System.Windows.Forms.Button()
        Me.btn2B2 = New System.Windows.Forms.Button()
        Me.btn2B1 = New System.Windows.Forms.Button()
        Me.btn2B12 = New System.Windows.Forms.Button()
        Me.btn2B11 = New System.Windows.Forms.Button()
        Me.btn2B10 = New System.Windows.Forms.Button()
        Me.btn2B9 = New System.Windows.Forms.Button()
        Me.btn2B8 = New System.Windows.Forms.Button()
        Me.btn2B7 = New System.Windows.Forms.Button()
        Me.btn2B5 = New System.Windows.Forms.Button()
        Me.btn2B6 = New System.Windows.Forms.Button()
        Me.btn2B4 = New System.Windows.Forms.Button()
        Me.chkDwldStatus = New System.Windows.Forms.CheckBox()
        Me.btnWProceed = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.chkMnth12 = New System.Windows.Forms.CheckBox()
        Me.chkMnth11 = New System.Windows.Forms.CheckBox()
        Me.chkMnth10 = New System.Windows.Forms.CheckBox()
        Me.chkMnth9 = New System.Windows.Forms.CheckBox()
        Me.chkMnth8 = New System.Windows.Forms.CheckBox()
        Me.chkMnth1 = New System.Windows.Forms.CheckBox()
        Me.chkMnth2 = New System.Windows.Forms.CheckBox()
        Me.chkMnth7 = New System.Windows.Forms.CheckBox()
        Me.chkMnth3 = New System.Windows.Forms.CheckBox()
        Me.chkMnth6 = New System.Windows.Forms.CheckBox()
        Me.chkMnth5 = New System.Windows.Forms.CheckBox()
        Me.chkMnth4 = New System.Windows.Forms.CheckBox()
        Me.chkAllMnth = New System.Windows.Forms.CheckBox()
        Me.btn2BtoInvoice = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlMain.SuspendLayout()
        Me.pnlGrid.SuspendLayout()
        CType(Me.DgGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlSummary.SuspendLayout()
        CType(Me.DgSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlCreditTaken.SuspendLayout()
        Me.pnlHelp.SuspendLayout()
        CType(Me.dgHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlMonth.SuspendLayout()
        Me.pnl2AAcount.SuspendLayout()
        Me.pnlSingleXlsOption.SuspendLayout()
        Me.PnlExport.SuspendLayout()
        Me.PnlFlag.SuspendLayout()
        Me.PnlPeriod.SuspendLayout()
        Me.PnlFormType.SuspendLayout()
        Me.PnlType.SuspendLayout()
        Me.pnl2ANew.SuspendLayout()
        Me.PnlGrid2A.SuspendLayout()
        CType(Me.Dg2A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMonthly.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.White
        Me.PnlMain.Controls.Add(Me.Btn2ADataMismatch)
        Me.PnlMain.Controls.Add(Me.btnITCCompare)
        Me.PnlMain.Controls.Add(Me.btnMatchwith2)
        Me.PnlMain.Controls.Add(Me.MyButton1)
        Me.PnlMain.Controls.Add(Me.BtnIMPGSEZ)
        Me.PnlMain.Controls.Add(Me.BtnIMPG)
        Me.PnlMain.Controls.Add(Me.BtnISDA)
        Me.PnlMain.Controls.Add(Me.BtnISD)
        Me.PnlMain.Controls.Add(Me.BtnCDNRA)
        Me.PnlMain.Controls.Add(Me.BtnCDNR)
        Me.PnlMain.Controls.Add(Me.BtnB2BA)
        Me.PnlMain.Controls.Add(Me.BtnB2B)
        Me.PnlMain.Controls.Add(Me.BtnITCnotAvail)
        Me.PnlMain.Controls.Add(Me.BtnITCAvail)
        Me.PnlMain.Controls.Add(Me.BtnMatchdata)
        Me.PnlMain.Controls.Add(Me.pnlGrid)
        Me.PnlMain.Controls.Add(Me.PnlSummary)
        Me.PnlMain.Controls.Add(Me.PnlCreditTaken)
        Me.PnlMain.Location = New System.Drawing.Point(0, 48)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(796, 465)
        Me.PnlMain.TabIndex = 0
        Me.PnlMain.Visible = False
        '
        'Btn2ADataMismatch
        '
        Me.Btn2ADataMismatch.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Btn2ADataMismatch.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn2ADataMismatch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn2ADataMismatch.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn2ADataMismatch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn2ADataMismatch.ForeColor = System.Drawing.Color.MediumBlue
        Me.Btn2ADataMismatch.Location = New System.Drawing.Point(623, 2)
        Me.Btn2ADataMismatch.Name = "Btn2ADataMismatch"
        Me.Btn2ADataMismatch.Size = New System.Drawing.Size(91, 44)
        Me.Btn2ADataMismatch.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.Btn2ADataMismatch.TabIndex = 1192
        Me.Btn2ADataMismatch.Tag = ""
        Me.Btn2ADataMismatch.Text = "Comparision" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2B && Account"
        Me.Btn2ADataMismatch.UseVisualStyleBackColor = False
        '
        'btnITCCompare
        '
        Me.btnITCCompare.BackColor = System.Drawing.Color.LavenderBlush
        Me.btnITCCompare.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnITCCompare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnITCCompare.Location = New System.Drawing.Point(522, 2)
        Me.btnITCCompare.Name = "btnITCCompare"
        Me.btnITCCompare.Size = New System.Drawing.Size(98, 44)
        Me.btnITCCompare.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.btnITCCompare.TabIndex = 1191
        Me.btnITCCompare.Text = "Comparision" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tax Credit (xls)"
        Me.btnITCCompare.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnITCCompare.UseVisualStyleBackColor = False
        '
        'btnMatchwith2
        '
        Me.btnMatchwith2.BackColor = System.Drawing.Color.GhostWhite
        Me.btnMatchwith2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMatchwith2.ForeColor = System.Drawing.Color.Green
        Me.btnMatchwith2.Location = New System.Drawing.Point(447, 2)
        Me.btnMatchwith2.Name = "btnMatchwith2"
        Me.btnMatchwith2.Size = New System.Drawing.Size(72, 44)
        Me.btnMatchwith2.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.btnMatchwith2.TabIndex = 1182
        Me.btnMatchwith2.Text = "Match to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ACCOUNT"
        Me.btnMatchwith2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnMatchwith2.UseVisualStyleBackColor = False
        '
        'MyButton1
        '
        Me.MyButton1.BackColor = System.Drawing.Color.White
        Me.MyButton1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyButton1.ForeColor = System.Drawing.Color.BlueViolet
        Me.MyButton1.Image = CType(resources.GetObject("MyButton1.Image"), System.Drawing.Image)
        Me.MyButton1.Location = New System.Drawing.Point(759, 9)
        Me.MyButton1.Name = "MyButton1"
        Me.MyButton1.Size = New System.Drawing.Size(33, 30)
        Me.MyButton1.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.MyButton1.TabIndex = 1181
        Me.MyButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.MyButton1.UseVisualStyleBackColor = False
        '
        'BtnIMPGSEZ
        '
        Me.BtnIMPGSEZ.BackColor = System.Drawing.Color.White
        Me.BtnIMPGSEZ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIMPGSEZ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnIMPGSEZ.Location = New System.Drawing.Point(310, 24)
        Me.BtnIMPGSEZ.Name = "BtnIMPGSEZ"
        Me.BtnIMPGSEZ.Size = New System.Drawing.Size(64, 22)
        Me.BtnIMPGSEZ.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.BtnIMPGSEZ.TabIndex = 10
        Me.BtnIMPGSEZ.Text = "IMPGSEZ"
        Me.BtnIMPGSEZ.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnIMPGSEZ.UseVisualStyleBackColor = False
        '
        'BtnIMPG
        '
        Me.BtnIMPG.BackColor = System.Drawing.Color.White
        Me.BtnIMPG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIMPG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnIMPG.Location = New System.Drawing.Point(310, 2)
        Me.BtnIMPG.Name = "BtnIMPG"
        Me.BtnIMPG.Size = New System.Drawing.Size(64, 22)
        Me.BtnIMPG.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.BtnIMPG.TabIndex = 9
        Me.BtnIMPG.Text = "IMPG"
        Me.BtnIMPG.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnIMPG.UseVisualStyleBackColor = False
        '
        'BtnISDA
        '
        Me.BtnISDA.BackColor = System.Drawing.Color.White
        Me.BtnISDA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnISDA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnISDA.Location = New System.Drawing.Point(249, 24)
        Me.BtnISDA.Name = "BtnISDA"
        Me.BtnISDA.Size = New System.Drawing.Size(56, 22)
        Me.BtnISDA.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.BtnISDA.TabIndex = 8
        Me.BtnISDA.Text = "ISDA"
        Me.BtnISDA.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnISDA.UseVisualStyleBackColor = False
        '
        'BtnISD
        '
        Me.BtnISD.BackColor = System.Drawing.Color.White
        Me.BtnISD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnISD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnISD.Location = New System.Drawing.Point(249, 2)
        Me.BtnISD.Name = "BtnISD"
        Me.BtnISD.Size = New System.Drawing.Size(56, 22)
        Me.BtnISD.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.BtnISD.TabIndex = 7
        Me.BtnISD.Text = "ISD"
        Me.BtnISD.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnISD.UseVisualStyleBackColor = False
        '
        'BtnCDNRA
        '
        Me.BtnCDNRA.BackColor = System.Drawing.Color.White
        Me.BtnCDNRA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCDNRA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnCDNRA.Location = New System.Drawing.Point(188, 24)
        Me.BtnCDNRA.Name = "BtnCDNRA"
        Me.BtnCDNRA.Size = New System.Drawing.Size(56, 22)
        Me.BtnCDNRA.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.BtnCDNRA.TabIndex = 6
        Me.BtnCDNRA.Text = "CDNRA"
        Me.BtnCDNRA.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnCDNRA.UseVisualStyleBackColor = False
        '
        'BtnCDNR
        '
        Me.BtnCDNR.BackColor = System.Drawing.Color.White
        Me.BtnCDNR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCDNR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnCDNR.Location = New System.Drawing.Point(188, 2)
        Me.BtnCDNR.Name = "BtnCDNR"
        Me.BtnCDNR.Size = New System.Drawing.Size(56, 22)
        Me.BtnCDNR.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.BtnCDNR.TabIndex = 5
        Me.BtnCDNR.Text = "CDNR"
        Me.BtnCDNR.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnCDNR.UseVisualStyleBackColor = False
        '
        'BtnB2BA
        '
        Me.BtnB2BA.BackColor = System.Drawing.Color.White
        Me.BtnB2BA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnB2BA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnB2BA.Location = New System.Drawing.Point(127, 24)
        Me.BtnB2BA.Name = "BtnB2BA"
        Me.BtnB2BA.Size = New System.Drawing.Size(56, 22)
        Me.BtnB2BA.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.BtnB2BA.TabIndex = 4
        Me.BtnB2BA.Text = "B2BA"
        Me.BtnB2BA.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnB2BA.UseVisualStyleBackColor = False
        '
        'BtnB2B
        '
        Me.BtnB2B.BackColor = System.Drawing.Color.White
        Me.BtnB2B.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnB2B.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnB2B.Location = New System.Drawing.Point(127, 2)
        Me.BtnB2B.Name = "BtnB2B"
        Me.BtnB2B.Size = New System.Drawing.Size(56, 22)
        Me.BtnB2B.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.BtnB2B.TabIndex = 3
        Me.BtnB2B.Text = "B2B"
        Me.BtnB2B.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnB2B.UseVisualStyleBackColor = False
        '
        'BtnITCnotAvail
        '
        Me.BtnITCnotAvail.BackColor = System.Drawing.Color.Snow
        Me.BtnITCnotAvail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnITCnotAvail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnITCnotAvail.Location = New System.Drawing.Point(8, 24)
        Me.BtnITCnotAvail.Name = "BtnITCnotAvail"
        Me.BtnITCnotAvail.Size = New System.Drawing.Size(107, 22)
        Me.BtnITCnotAvail.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.BtnITCnotAvail.TabIndex = 2
        Me.BtnITCnotAvail.Text = "ITC Not Available"
        Me.BtnITCnotAvail.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnITCnotAvail.UseVisualStyleBackColor = False
        '
        'BtnITCAvail
        '
        Me.BtnITCAvail.BackColor = System.Drawing.Color.Honeydew
        Me.BtnITCAvail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnITCAvail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnITCAvail.Location = New System.Drawing.Point(8, 2)
        Me.BtnITCAvail.Name = "BtnITCAvail"
        Me.BtnITCAvail.Size = New System.Drawing.Size(107, 22)
        Me.BtnITCAvail.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.BtnITCAvail.TabIndex = 1
        Me.BtnITCAvail.Text = "ITC Available"
        Me.BtnITCAvail.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnITCAvail.UseVisualStyleBackColor = False
        '
        'BtnMatchdata
        '
        Me.BtnMatchdata.BackColor = System.Drawing.Color.MintCream
        Me.BtnMatchdata.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMatchdata.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnMatchdata.Location = New System.Drawing.Point(380, 2)
        Me.BtnMatchdata.Name = "BtnMatchdata"
        Me.BtnMatchdata.Size = New System.Drawing.Size(65, 44)
        Me.BtnMatchdata.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.BtnMatchdata.TabIndex = 1173
        Me.BtnMatchdata.Text = "Match to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GSTR-2A"
        Me.BtnMatchdata.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnMatchdata.UseVisualStyleBackColor = False
        Me.BtnMatchdata.Visible = False
        '
        'pnlGrid
        '
        Me.pnlGrid.BackColor = System.Drawing.Color.White
        Me.pnlGrid.Controls.Add(Me.lbl2BPeriod)
        Me.pnlGrid.Controls.Add(Me.cmbGSTR2BMonth)
        Me.pnlGrid.Controls.Add(Me.DgGrid)
        Me.pnlGrid.Controls.Add(Me.lbl2APeriod)
        Me.pnlGrid.Controls.Add(Me.cmbGSTR2APeriod)
        Me.pnlGrid.Controls.Add(Me.lblAccPeriod)
        Me.pnlGrid.Controls.Add(Me.cmbAccPeriod)
        Me.pnlGrid.Controls.Add(Me.TxtPartyHelp)
        Me.pnlGrid.Controls.Add(Me.BtnExport)
        Me.pnlGrid.Controls.Add(Me.CmbCreditfilter)
        Me.pnlGrid.Controls.Add(Me.LblCreditfilter)
        Me.pnlGrid.Controls.Add(Me.CmbMatchentry)
        Me.pnlGrid.Controls.Add(Me.LblMatchentry)
        Me.pnlGrid.Controls.Add(Me.CmbG1Period)
        Me.pnlGrid.Controls.Add(Me.LblG1Period)
        Me.pnlGrid.Controls.Add(Me.CmbPM)
        Me.pnlGrid.Controls.Add(Me.LblPM)
        Me.pnlGrid.Controls.Add(Me.LblNetval)
        Me.pnlGrid.Controls.Add(Me.LblCESS)
        Me.pnlGrid.Controls.Add(Me.LblSGST)
        Me.pnlGrid.Controls.Add(Me.LblCGST)
        Me.pnlGrid.Controls.Add(Me.LblIGST)
        Me.pnlGrid.Controls.Add(Me.LblCount)
        Me.pnlGrid.Controls.Add(Me.CmbAmend)
        Me.pnlGrid.Controls.Add(Me.CmbITC)
        Me.pnlGrid.Controls.Add(Me.CmbCategory)
        Me.pnlGrid.Controls.Add(Me.CmbRevCharge)
        Me.pnlGrid.Controls.Add(Me.CmbPos)
        Me.pnlGrid.Controls.Add(Me.cmbCDType)
        Me.pnlGrid.Controls.Add(Me.CmbGSTRate)
        Me.pnlGrid.Controls.Add(Me.BtnPrint)
        Me.pnlGrid.Controls.Add(Me.Label23)
        Me.pnlGrid.Controls.Add(Me.TxtSearch)
        Me.pnlGrid.Controls.Add(Me.LblSearch)
        Me.pnlGrid.Controls.Add(Me.Label136)
        Me.pnlGrid.Controls.Add(Me.Label132)
        Me.pnlGrid.Controls.Add(Me.Label138)
        Me.pnlGrid.Controls.Add(Me.btnBack)
        Me.pnlGrid.Controls.Add(Me.Label140)
        Me.pnlGrid.Controls.Add(Me.Label142)
        Me.pnlGrid.Controls.Add(Me.lblHeader)
        Me.pnlGrid.Controls.Add(Me.Lblamend)
        Me.pnlGrid.Controls.Add(Me.LblITC)
        Me.pnlGrid.Controls.Add(Me.lblCategory)
        Me.pnlGrid.Controls.Add(Me.LblRevcharge)
        Me.pnlGrid.Controls.Add(Me.LblCDType)
        Me.pnlGrid.Controls.Add(Me.LblGSTRate)
        Me.pnlGrid.Controls.Add(Me.LblPos)
        Me.pnlGrid.Controls.Add(Me.lblPartyHelp)
        Me.pnlGrid.Location = New System.Drawing.Point(0, 47)
        Me.pnlGrid.Name = "pnlGrid"
        Me.pnlGrid.Size = New System.Drawing.Size(796, 418)
        Me.pnlGrid.TabIndex = 1159
        Me.pnlGrid.Visible = False
        '
        'lbl2BPeriod
        '
        Me.lbl2BPeriod.AutoSize = True
        Me.lbl2BPeriod.BackColor = System.Drawing.Color.White
        Me.lbl2BPeriod.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2BPeriod.Location = New System.Drawing.Point(708, 376)
        Me.lbl2BPeriod.Name = "lbl2BPeriod"
        Me.lbl2BPeriod.Size = New System.Drawing.Size(44, 12)
        Me.lbl2BPeriod.TabIndex = 1196
        Me.lbl2BPeriod.Text = "2B Month"
        '
        'cmbGSTR2BMonth
        '
        Me.cmbGSTR2BMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGSTR2BMonth.FormattingEnabled = True
        Me.cmbGSTR2BMonth.Location = New System.Drawing.Point(707, 390)
        Me.cmbGSTR2BMonth.Name = "cmbGSTR2BMonth"
        Me.cmbGSTR2BMonth.Size = New System.Drawing.Size(47, 22)
        Me.cmbGSTR2BMonth.TabIndex = 1195
        '
        'DgGrid
        '
        Me.DgGrid.AllowUserToAddRows = False
        Me.DgGrid.AllowUserToDeleteRows = False
        Me.DgGrid.AllowUserToOrderColumns = True
        Me.DgGrid.BackgroundColor = System.Drawing.Color.LightYellow
        Me.DgGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.DgGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DgGrid.ColumnHeadersHeight = 30
        Me.DgGrid.EnableHeadersVisualStyles = False
        Me.DgGrid.GridColor = System.Drawing.Color.Ivory
        Me.DgGrid.Location = New System.Drawing.Point(6, 34)
        Me.DgGrid.MultiSelect = False
        Me.DgGrid.Name = "DgGrid"
        Me.DgGrid.ReadOnly = True
        Me.DgGrid.RowHeadersVisible = False
        Me.DgGrid.Size = New System.Drawing.Size(785, 316)
        Me.DgGrid.TabIndex = 1
        Me.DgGrid.TabStop = False
        '
        'lbl2APeriod
        '
        Me.lbl2APeriod.AutoSize = True
        Me.lbl2APeriod.BackColor = System.Drawing.Color.White
        Me.lbl2APeriod.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2APeriod.Location = New System.Drawing.Point(205, 376)
        Me.lbl2APeriod.Name = "lbl2APeriod"
        Me.lbl2APeriod.Size = New System.Drawing.Size(45, 12)
        Me.lbl2APeriod.TabIndex = 1194
        Me.lbl2APeriod.Text = "2A Period"
        '
        'cmbGSTR2APeriod
        '
        Me.cmbGSTR2APeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGSTR2APeriod.FormattingEnabled = True
        Me.cmbGSTR2APeriod.Items.AddRange(New Object() {"All"})
        Me.cmbGSTR2APeriod.Location = New System.Drawing.Point(204, 390)
        Me.cmbGSTR2APeriod.Name = "cmbGSTR2APeriod"
        Me.cmbGSTR2APeriod.Size = New System.Drawing.Size(47, 22)
        Me.cmbGSTR2APeriod.TabIndex = 1193
        '
        'lblAccPeriod
        '
        Me.lblAccPeriod.AutoSize = True
        Me.lblAccPeriod.BackColor = System.Drawing.Color.White
        Me.lblAccPeriod.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccPeriod.Location = New System.Drawing.Point(154, 376)
        Me.lblAccPeriod.Name = "lblAccPeriod"
        Me.lblAccPeriod.Size = New System.Drawing.Size(50, 12)
        Me.lblAccPeriod.TabIndex = 1192
        Me.lblAccPeriod.Text = "Acc Period"
        '
        'cmbAccPeriod
        '
        Me.cmbAccPeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccPeriod.FormattingEnabled = True
        Me.cmbAccPeriod.Items.AddRange(New Object() {"All"})
        Me.cmbAccPeriod.Location = New System.Drawing.Point(154, 390)
        Me.cmbAccPeriod.Name = "cmbAccPeriod"
        Me.cmbAccPeriod.Size = New System.Drawing.Size(47, 22)
        Me.cmbAccPeriod.TabIndex = 1191
        '
        'TxtPartyHelp
        '
        Me.TxtPartyHelp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPartyHelp.Location = New System.Drawing.Point(254, 391)
        Me.TxtPartyHelp.Name = "TxtPartyHelp"
        Me.TxtPartyHelp.ReadOnly = True
        Me.TxtPartyHelp.Size = New System.Drawing.Size(61, 21)
        Me.TxtPartyHelp.TabIndex = 1158
        '
        'BtnExport
        '
        Me.BtnExport.BackColor = System.Drawing.Color.White
        Me.BtnExport.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExport.ForeColor = System.Drawing.Color.DarkOrchid
        Me.BtnExport.Location = New System.Drawing.Point(758, 353)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(33, 28)
        Me.BtnExport.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.BtnExport.TabIndex = 1174
        Me.BtnExport.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnExport.UseVisualStyleBackColor = False
        '
        'CmbCreditfilter
        '
        Me.CmbCreditfilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCreditfilter.FormattingEnabled = True
        Me.CmbCreditfilter.Items.AddRange(New Object() {"All", "Pending", "Credit already taken in earlier Period", "Credit taken in this Period", "Invalid Record", "Other"})
        Me.CmbCreditfilter.Location = New System.Drawing.Point(697, 352)
        Me.CmbCreditfilter.Name = "CmbCreditfilter"
        Me.CmbCreditfilter.Size = New System.Drawing.Size(60, 22)
        Me.CmbCreditfilter.TabIndex = 1189
        '
        'LblCreditfilter
        '
        Me.LblCreditfilter.AutoSize = True
        Me.LblCreditfilter.BackColor = System.Drawing.Color.White
        Me.LblCreditfilter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCreditfilter.Location = New System.Drawing.Point(677, 356)
        Me.LblCreditfilter.Name = "LblCreditfilter"
        Me.LblCreditfilter.Size = New System.Drawing.Size(22, 14)
        Me.LblCreditfilter.TabIndex = 1190
        Me.LblCreditfilter.Text = "ITC"
        '
        'CmbMatchentry
        '
        Me.CmbMatchentry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMatchentry.FormattingEnabled = True
        Me.CmbMatchentry.Items.AddRange(New Object() {"All", "N-Pending", "Y-Matched", "A-Amount", "P-POS"})
        Me.CmbMatchentry.Location = New System.Drawing.Point(42, 390)
        Me.CmbMatchentry.Name = "CmbMatchentry"
        Me.CmbMatchentry.Size = New System.Drawing.Size(58, 22)
        Me.CmbMatchentry.TabIndex = 1187
        '
        'LblMatchentry
        '
        Me.LblMatchentry.BackColor = System.Drawing.Color.White
        Me.LblMatchentry.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMatchentry.Location = New System.Drawing.Point(42, 376)
        Me.LblMatchentry.Name = "LblMatchentry"
        Me.LblMatchentry.Size = New System.Drawing.Size(44, 12)
        Me.LblMatchentry.TabIndex = 1188
        Me.LblMatchentry.Text = "M-Acc"
        Me.LblMatchentry.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CmbG1Period
        '
        Me.CmbG1Period.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbG1Period.FormattingEnabled = True
        Me.CmbG1Period.Items.AddRange(New Object() {"All", "Current Period", "Previous period"})
        Me.CmbG1Period.Location = New System.Drawing.Point(103, 390)
        Me.CmbG1Period.Name = "CmbG1Period"
        Me.CmbG1Period.Size = New System.Drawing.Size(47, 22)
        Me.CmbG1Period.TabIndex = 1185
        '
        'LblG1Period
        '
        Me.LblG1Period.AutoSize = True
        Me.LblG1Period.BackColor = System.Drawing.Color.White
        Me.LblG1Period.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblG1Period.Location = New System.Drawing.Point(93, 376)
        Me.LblG1Period.Name = "LblG1Period"
        Me.LblG1Period.Size = New System.Drawing.Size(60, 12)
        Me.LblG1Period.TabIndex = 1186
        Me.LblG1Period.Text = "Gstr-1 Period"
        '
        'CmbPM
        '
        Me.CmbPM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPM.FormattingEnabled = True
        Me.CmbPM.Items.AddRange(New Object() {"All", "N-Pending", "Y-Matched"})
        Me.CmbPM.Location = New System.Drawing.Point(5, 390)
        Me.CmbPM.Name = "CmbPM"
        Me.CmbPM.Size = New System.Drawing.Size(34, 22)
        Me.CmbPM.TabIndex = 1179
        '
        'LblPM
        '
        Me.LblPM.BackColor = System.Drawing.Color.White
        Me.LblPM.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPM.Location = New System.Drawing.Point(5, 376)
        Me.LblPM.Name = "LblPM"
        Me.LblPM.Size = New System.Drawing.Size(34, 12)
        Me.LblPM.TabIndex = 1180
        Me.LblPM.Text = "M-2A"
        Me.LblPM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblNetval
        '
        Me.LblNetval.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblNetval.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNetval.ForeColor = System.Drawing.Color.Purple
        Me.LblNetval.Location = New System.Drawing.Point(163, 355)
        Me.LblNetval.Name = "LblNetval"
        Me.LblNetval.Size = New System.Drawing.Size(81, 17)
        Me.LblNetval.TabIndex = 1095
        Me.LblNetval.Text = "0.00"
        Me.LblNetval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCESS
        '
        Me.LblCESS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblCESS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCESS.ForeColor = System.Drawing.Color.Purple
        Me.LblCESS.Location = New System.Drawing.Point(608, 355)
        Me.LblCESS.Name = "LblCESS"
        Me.LblCESS.Size = New System.Drawing.Size(68, 17)
        Me.LblCESS.TabIndex = 1087
        Me.LblCESS.Text = "0.00"
        Me.LblCESS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSGST
        '
        Me.LblSGST.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSGST.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSGST.ForeColor = System.Drawing.Color.Purple
        Me.LblSGST.Location = New System.Drawing.Point(496, 355)
        Me.LblSGST.Name = "LblSGST"
        Me.LblSGST.Size = New System.Drawing.Size(81, 17)
        Me.LblSGST.TabIndex = 1088
        Me.LblSGST.Text = "0.00"
        Me.LblSGST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCGST
        '
        Me.LblCGST.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblCGST.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCGST.ForeColor = System.Drawing.Color.Purple
        Me.LblCGST.Location = New System.Drawing.Point(383, 355)
        Me.LblCGST.Name = "LblCGST"
        Me.LblCGST.Size = New System.Drawing.Size(81, 17)
        Me.LblCGST.TabIndex = 1090
        Me.LblCGST.Text = "0.00"
        Me.LblCGST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblIGST
        '
        Me.LblIGST.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblIGST.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIGST.ForeColor = System.Drawing.Color.Purple
        Me.LblIGST.Location = New System.Drawing.Point(270, 355)
        Me.LblIGST.Name = "LblIGST"
        Me.LblIGST.Size = New System.Drawing.Size(81, 17)
        Me.LblIGST.TabIndex = 1089
        Me.LblIGST.Text = "0.00"
        Me.LblIGST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCount
        '
        Me.LblCount.BackColor = System.Drawing.Color.GhostWhite
        Me.LblCount.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCount.Location = New System.Drawing.Point(709, 13)
        Me.LblCount.Name = "LblCount"
        Me.LblCount.Size = New System.Drawing.Size(37, 15)
        Me.LblCount.TabIndex = 787
        Me.LblCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmbAmend
        '
        Me.CmbAmend.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAmend.FormattingEnabled = True
        Me.CmbAmend.Items.AddRange(New Object() {"All", "Yes", "No"})
        Me.CmbAmend.Location = New System.Drawing.Point(664, 390)
        Me.CmbAmend.Name = "CmbAmend"
        Me.CmbAmend.Size = New System.Drawing.Size(39, 22)
        Me.CmbAmend.TabIndex = 1171
        '
        'CmbITC
        '
        Me.CmbITC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbITC.FormattingEnabled = True
        Me.CmbITC.Items.AddRange(New Object() {"All", "Yes", "No"})
        Me.CmbITC.Location = New System.Drawing.Point(622, 390)
        Me.CmbITC.Name = "CmbITC"
        Me.CmbITC.Size = New System.Drawing.Size(39, 22)
        Me.CmbITC.TabIndex = 1169
        '
        'CmbCategory
        '
        Me.CmbCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCategory.FormattingEnabled = True
        Me.CmbCategory.Items.AddRange(New Object() {"All", "R- Regular", "SEZWP- SEZ supplies with payment of tax", "SEZWOP- SEZ supplies with out payment of tax", "DE- Deemed exports", "CBW- Intra-State Supplies attracting IGST"})
        Me.CmbCategory.Location = New System.Drawing.Point(544, 390)
        Me.CmbCategory.Name = "CmbCategory"
        Me.CmbCategory.Size = New System.Drawing.Size(75, 22)
        Me.CmbCategory.TabIndex = 1167
        '
        'CmbRevCharge
        '
        Me.CmbRevCharge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRevCharge.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRevCharge.FormattingEnabled = True
        Me.CmbRevCharge.Items.AddRange(New Object() {"All", "Yes", "No"})
        Me.CmbRevCharge.Location = New System.Drawing.Point(500, 390)
        Me.CmbRevCharge.Name = "CmbRevCharge"
        Me.CmbRevCharge.Size = New System.Drawing.Size(41, 22)
        Me.CmbRevCharge.TabIndex = 1165
        '
        'CmbPos
        '
        Me.CmbPos.DropDownHeight = 120
        Me.CmbPos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPos.DropDownWidth = 140
        Me.CmbPos.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPos.FormattingEnabled = True
        Me.CmbPos.IntegralHeight = False
        Me.CmbPos.Location = New System.Drawing.Point(317, 390)
        Me.CmbPos.Name = "CmbPos"
        Me.CmbPos.Size = New System.Drawing.Size(71, 22)
        Me.CmbPos.TabIndex = 1159
        '
        'cmbCDType
        '
        Me.cmbCDType.DropDownHeight = 120
        Me.cmbCDType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCDType.DropDownWidth = 140
        Me.cmbCDType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCDType.FormattingEnabled = True
        Me.cmbCDType.IntegralHeight = False
        Me.cmbCDType.Items.AddRange(New Object() {"All", "Invoice", "Credit Note", "Debit Note"})
        Me.cmbCDType.Location = New System.Drawing.Point(436, 390)
        Me.cmbCDType.Name = "cmbCDType"
        Me.cmbCDType.Size = New System.Drawing.Size(61, 22)
        Me.cmbCDType.TabIndex = 1163
        '
        'CmbGSTRate
        '
        Me.CmbGSTRate.DropDownHeight = 120
        Me.CmbGSTRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbGSTRate.DropDownWidth = 140
        Me.CmbGSTRate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbGSTRate.FormattingEnabled = True
        Me.CmbGSTRate.IntegralHeight = False
        Me.CmbGSTRate.Items.AddRange(New Object() {"All", "0.00", "0.10", "0.25", "1.00", "1.50", "3.00", "5.00", "7.50", "12.00", "18.00", "28.00"})
        Me.CmbGSTRate.Location = New System.Drawing.Point(391, 390)
        Me.CmbGSTRate.Name = "CmbGSTRate"
        Me.CmbGSTRate.Size = New System.Drawing.Size(41, 22)
        Me.CmbGSTRate.TabIndex = 1161
        '
        'BtnPrint
        '
        Me.BtnPrint.BackColor = System.Drawing.Color.White
        Me.BtnPrint.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrint.Location = New System.Drawing.Point(758, 384)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(33, 28)
        Me.BtnPrint.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.BtnPrint.TabIndex = 11
        Me.BtnPrint.TabStop = False
        Me.BtnPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnPrint.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label23.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(712, 1)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(30, 12)
        Me.Label23.TabIndex = 788
        Me.Label23.Text = "Count"
        '
        'TxtSearch
        '
        Me.TxtSearch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSearch.ActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSearch.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSearch.AllowHelp = False
        Me.TxtSearch.AllowsNegative = False
        Me.TxtSearch.AllowsSpaces = True
        Me.TxtSearch.AllowType = False
        Me.TxtSearch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtSearch.CharCase = True
        Me.TxtSearch.conStr = Nothing
        Me.TxtSearch.DecimalsPlaces = CType(0, Short)
        Me.TxtSearch.EnableHelpButton = False
        Me.TxtSearch.ForeColor = System.Drawing.Color.Black
        Me.TxtSearch.HasParentCntrl = True
        Me.TxtSearch.HelpFieldName = ""
        Me.TxtSearch.HelpImage = Nothing
        Me.TxtSearch.HelpKeyField = ""
        Me.TxtSearch.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSearch.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtSearch.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSearch.Location = New System.Drawing.Point(37, 352)
        Me.TxtSearch.MaxValue = 999999999999999.0R
        Me.TxtSearch.MinValue = 0.0R
        Me.TxtSearch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.TxtSearch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.OpenHelpUp = False
        Me.TxtSearch.PinCode = False
        Me.TxtSearch.Size = New System.Drawing.Size(54, 20)
        Me.TxtSearch.TabIndex = 14
        Me.TxtSearch.TableName = ""
        Me.TxtSearch.TabStop = False
        '
        'LblSearch
        '
        Me.LblSearch.AutoSize = True
        Me.LblSearch.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.LblSearch.Location = New System.Drawing.Point(-1, 356)
        Me.LblSearch.Name = "LblSearch"
        Me.LblSearch.Size = New System.Drawing.Size(40, 13)
        Me.LblSearch.TabIndex = 786
        Me.LblSearch.Text = "Search"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.BackColor = System.Drawing.Color.Transparent
        Me.Label136.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.Location = New System.Drawing.Point(243, 356)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(30, 14)
        Me.Label136.TabIndex = 1094
        Me.Label136.Text = "IGST"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.BackColor = System.Drawing.Color.Transparent
        Me.Label132.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.Location = New System.Drawing.Point(91, 356)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(74, 14)
        Me.Label132.TabIndex = 1096
        Me.Label132.Text = "Taxable Value"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.BackColor = System.Drawing.Color.Transparent
        Me.Label138.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.Location = New System.Drawing.Point(351, 356)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(35, 14)
        Me.Label138.TabIndex = 1093
        Me.Label138.Text = "CGST"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.White
        Me.btnBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ForeColor = System.Drawing.Color.BlueViolet
        Me.btnBack.Location = New System.Drawing.Point(751, 4)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(39, 22)
        Me.btnBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.btnBack.TabIndex = 13
        Me.btnBack.Text = "back"
        Me.btnBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.BackColor = System.Drawing.Color.Transparent
        Me.Label140.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.Location = New System.Drawing.Point(464, 356)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(35, 14)
        Me.Label140.TabIndex = 1092
        Me.Label140.Text = "SGST"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.BackColor = System.Drawing.Color.Transparent
        Me.Label142.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.Location = New System.Drawing.Point(577, 356)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(34, 14)
        Me.Label142.TabIndex = 1091
        Me.Label142.Text = "CESS"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblHeader
        '
        Me.lblHeader.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHeader.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.White
        Me.lblHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(796, 31)
        Me.lblHeader.TabIndex = 1156
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lblamend
        '
        Me.Lblamend.AutoSize = True
        Me.Lblamend.BackColor = System.Drawing.Color.White
        Me.Lblamend.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblamend.Location = New System.Drawing.Point(664, 376)
        Me.Lblamend.Name = "Lblamend"
        Me.Lblamend.Size = New System.Drawing.Size(39, 12)
        Me.Lblamend.TabIndex = 1172
        Me.Lblamend.Text = "Amend?"
        '
        'LblITC
        '
        Me.LblITC.BackColor = System.Drawing.Color.White
        Me.LblITC.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblITC.Location = New System.Drawing.Point(622, 376)
        Me.LblITC.Name = "LblITC"
        Me.LblITC.Size = New System.Drawing.Size(39, 12)
        Me.LblITC.TabIndex = 1170
        Me.LblITC.Text = "ITC"
        Me.LblITC.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCategory
        '
        Me.lblCategory.BackColor = System.Drawing.Color.White
        Me.lblCategory.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategory.Location = New System.Drawing.Point(544, 376)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(75, 12)
        Me.lblCategory.TabIndex = 1168
        Me.lblCategory.Text = "Invoice Type"
        Me.lblCategory.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblRevcharge
        '
        Me.LblRevcharge.AutoSize = True
        Me.LblRevcharge.BackColor = System.Drawing.Color.Transparent
        Me.LblRevcharge.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRevcharge.Location = New System.Drawing.Point(500, 376)
        Me.LblRevcharge.Name = "LblRevcharge"
        Me.LblRevcharge.Size = New System.Drawing.Size(45, 12)
        Me.LblRevcharge.TabIndex = 1166
        Me.LblRevcharge.Text = "R.Charge"
        '
        'LblCDType
        '
        Me.LblCDType.AutoSize = True
        Me.LblCDType.BackColor = System.Drawing.Color.White
        Me.LblCDType.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCDType.Location = New System.Drawing.Point(436, 376)
        Me.LblCDType.Name = "LblCDType"
        Me.LblCDType.Size = New System.Drawing.Size(49, 12)
        Me.LblCDType.TabIndex = 1164
        Me.LblCDType.Text = "Note Type"
        '
        'LblGSTRate
        '
        Me.LblGSTRate.BackColor = System.Drawing.Color.White
        Me.LblGSTRate.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTRate.Location = New System.Drawing.Point(391, 376)
        Me.LblGSTRate.Name = "LblGSTRate"
        Me.LblGSTRate.Size = New System.Drawing.Size(41, 12)
        Me.LblGSTRate.TabIndex = 1162
        Me.LblGSTRate.Text = "%Rate"
        '
        'LblPos
        '
        Me.LblPos.AutoSize = True
        Me.LblPos.BackColor = System.Drawing.Color.White
        Me.LblPos.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPos.Location = New System.Drawing.Point(317, 376)
        Me.LblPos.Name = "LblPos"
        Me.LblPos.Size = New System.Drawing.Size(71, 12)
        Me.LblPos.TabIndex = 1160
        Me.LblPos.Text = "Place of supply"
        '
        'lblPartyHelp
        '
        Me.lblPartyHelp.BackColor = System.Drawing.Color.White
        Me.lblPartyHelp.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartyHelp.Location = New System.Drawing.Point(254, 376)
        Me.lblPartyHelp.Name = "lblPartyHelp"
        Me.lblPartyHelp.Size = New System.Drawing.Size(61, 12)
        Me.lblPartyHelp.TabIndex = 1157
        Me.lblPartyHelp.Text = "Party"
        Me.lblPartyHelp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PnlSummary
        '
        Me.PnlSummary.BackColor = System.Drawing.Color.White
        Me.PnlSummary.Controls.Add(Me.LblSummary)
        Me.PnlSummary.Controls.Add(Me.DgSummary)
        Me.PnlSummary.Location = New System.Drawing.Point(0, 49)
        Me.PnlSummary.Name = "PnlSummary"
        Me.PnlSummary.Size = New System.Drawing.Size(796, 414)
        Me.PnlSummary.TabIndex = 1160
        Me.PnlSummary.Visible = False
        '
        'LblSummary
        '
        Me.LblSummary.BackColor = System.Drawing.Color.CornflowerBlue
        Me.LblSummary.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblSummary.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSummary.ForeColor = System.Drawing.Color.White
        Me.LblSummary.Location = New System.Drawing.Point(0, 0)
        Me.LblSummary.Name = "LblSummary"
        Me.LblSummary.Size = New System.Drawing.Size(796, 31)
        Me.LblSummary.TabIndex = 82
        Me.LblSummary.Text = "ITC SUMMARY"
        Me.LblSummary.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgSummary
        '
        Me.DgSummary.AllowUserToAddRows = False
        Me.DgSummary.AllowUserToDeleteRows = False
        Me.DgSummary.AllowUserToOrderColumns = True
        Me.DgSummary.AllowUserToResizeRows = False
        Me.DgSummary.BackgroundColor = System.Drawing.Color.Ivory
        Me.DgSummary.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.DgSummary.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DgSummary.ColumnHeadersHeight = 30
        Me.DgSummary.EnableHeadersVisualStyles = False
        Me.DgSummary.GridColor = System.Drawing.Color.Ivory
        Me.DgSummary.Location = New System.Drawing.Point(14, 37)
        Me.DgSummary.MultiSelect = False
        Me.DgSummary.Name = "DgSummary"
        Me.DgSummary.ReadOnly = True
        Me.DgSummary.RowHeadersVisible = False
        Me.DgSummary.Size = New System.Drawing.Size(768, 367)
        Me.DgSummary.TabIndex = 1
        Me.DgSummary.TabStop = False
        '
        'PnlCreditTaken
        '
        Me.PnlCreditTaken.BackColor = System.Drawing.Color.White
        Me.PnlCreditTaken.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlCreditTaken.Controls.Add(Me.txtRemark)
        Me.PnlCreditTaken.Controls.Add(Me.Label8)
        Me.PnlCreditTaken.Controls.Add(Me.BtnCreditClose)
        Me.PnlCreditTaken.Controls.Add(Me.Label7)
        Me.PnlCreditTaken.Controls.Add(Me.BtnCreditSave)
        Me.PnlCreditTaken.Controls.Add(Me.CmbCreditTaken)
        Me.PnlCreditTaken.Controls.Add(Me.LblCreditTaken)
        Me.PnlCreditTaken.Location = New System.Drawing.Point(216, 142)
        Me.PnlCreditTaken.Name = "PnlCreditTaken"
        Me.PnlCreditTaken.Size = New System.Drawing.Size(365, 180)
        Me.PnlCreditTaken.TabIndex = 1187
        Me.PnlCreditTaken.Visible = False
        '
        'txtRemark
        '
        Me.txtRemark.Location = New System.Drawing.Point(73, 64)
        Me.txtRemark.MaxLength = 200
        Me.txtRemark.Multiline = True
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Size = New System.Drawing.Size(277, 64)
        Me.txtRemark.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(11, 68)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 14)
        Me.Label8.TabIndex = 1189
        Me.Label8.Text = "Remark"
        '
        'BtnCreditClose
        '
        Me.BtnCreditClose.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnCreditClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCreditClose.FlatAppearance.BorderSize = 0
        Me.BtnCreditClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCreditClose.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCreditClose.ForeColor = System.Drawing.Color.Red
        Me.BtnCreditClose.Location = New System.Drawing.Point(335, 2)
        Me.BtnCreditClose.Name = "BtnCreditClose"
        Me.BtnCreditClose.Size = New System.Drawing.Size(25, 22)
        Me.BtnCreditClose.TabIndex = 4
        Me.BtnCreditClose.Text = "X"
        Me.BtnCreditClose.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(363, 25)
        Me.Label7.TabIndex = 1188
        Me.Label7.Text = "INPUT TAX CREDIT STATUS"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnCreditSave
        '
        Me.BtnCreditSave.BackColor = System.Drawing.Color.White
        Me.BtnCreditSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCreditSave.ForeColor = System.Drawing.Color.MidnightBlue
        Me.BtnCreditSave.Location = New System.Drawing.Point(301, 140)
        Me.BtnCreditSave.Name = "BtnCreditSave"
        Me.BtnCreditSave.Size = New System.Drawing.Size(50, 28)
        Me.BtnCreditSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.BtnCreditSave.TabIndex = 3
        Me.BtnCreditSave.Text = "SAVE"
        Me.BtnCreditSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnCreditSave.UseVisualStyleBackColor = False
        '
        'CmbCreditTaken
        '
        Me.CmbCreditTaken.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCreditTaken.FormattingEnabled = True
        Me.CmbCreditTaken.Items.AddRange(New Object() {"Pending", "Credit already taken in earlier Period", "Credit taken in this Period", "Invalid Record", "Other"})
        Me.CmbCreditTaken.Location = New System.Drawing.Point(73, 36)
        Me.CmbCreditTaken.Name = "CmbCreditTaken"
        Me.CmbCreditTaken.Size = New System.Drawing.Size(193, 22)
        Me.CmbCreditTaken.TabIndex = 1
        '
        'LblCreditTaken
        '
        Me.LblCreditTaken.AutoSize = True
        Me.LblCreditTaken.BackColor = System.Drawing.Color.Transparent
        Me.LblCreditTaken.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCreditTaken.Location = New System.Drawing.Point(11, 38)
        Me.LblCreditTaken.Name = "LblCreditTaken"
        Me.LblCreditTaken.Size = New System.Drawing.Size(22, 14)
        Me.LblCreditTaken.TabIndex = 1186
        Me.LblCreditTaken.Text = "ITC"
        '
        'pnlHelp
        '
        Me.pnlHelp.BackColor = System.Drawing.Color.White
        Me.pnlHelp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlHelp.Controls.Add(Me.btnHSelect)
        Me.pnlHelp.Controls.Add(Me.CmbHState)
        Me.pnlHelp.Controls.Add(Me.Lblstate)
        Me.pnlHelp.Controls.Add(Me.CmbType)
        Me.pnlHelp.Controls.Add(Me.BtnHclose)
        Me.pnlHelp.Controls.Add(Me.txtHSearch)
        Me.pnlHelp.Controls.Add(Me.LblHcnt)
        Me.pnlHelp.Controls.Add(Me.LblACC)
        Me.pnlHelp.Controls.Add(Me.Label32)
        Me.pnlHelp.Controls.Add(Me.dgHelp)
        Me.pnlHelp.Controls.Add(Me.BtnHelpDlt)
        Me.pnlHelp.Controls.Add(Me.btnHelpAddMore)
        Me.pnlHelp.Controls.Add(Me.btnHelpModifyMore)
        Me.pnlHelp.Controls.Add(Me.LblTitle)
        Me.pnlHelp.Location = New System.Drawing.Point(428, 52)
        Me.pnlHelp.Name = "pnlHelp"
        Me.pnlHelp.Size = New System.Drawing.Size(366, 458)
        Me.pnlHelp.TabIndex = 1161
        Me.pnlHelp.Visible = False
        '
        'btnHSelect
        '
        Me.btnHSelect.BackColor = System.Drawing.Color.AliceBlue
        Me.btnHSelect.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHSelect.Location = New System.Drawing.Point(290, 428)
        Me.btnHSelect.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnHSelect.Name = "btnHSelect"
        Me.btnHSelect.Size = New System.Drawing.Size(71, 24)
        Me.btnHSelect.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.btnHSelect.TabIndex = 779
        Me.btnHSelect.TabStop = False
        Me.btnHSelect.Text = "Select"
        Me.btnHSelect.UseVisualStyleBackColor = False
        '
        'CmbHState
        '
        Me.CmbHState.DropDownHeight = 200
        Me.CmbHState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbHState.FormattingEnabled = True
        Me.CmbHState.IntegralHeight = False
        Me.CmbHState.Location = New System.Drawing.Point(192, 429)
        Me.CmbHState.Name = "CmbHState"
        Me.CmbHState.Size = New System.Drawing.Size(91, 22)
        Me.CmbHState.TabIndex = 777
        Me.CmbHState.TabStop = False
        '
        'Lblstate
        '
        Me.Lblstate.AutoSize = True
        Me.Lblstate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblstate.Location = New System.Drawing.Point(157, 433)
        Me.Lblstate.Name = "Lblstate"
        Me.Lblstate.Size = New System.Drawing.Size(32, 14)
        Me.Lblstate.TabIndex = 778
        Me.Lblstate.Text = "State"
        Me.Lblstate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbType
        '
        Me.CmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbType.FormattingEnabled = True
        Me.CmbType.Items.AddRange(New Object() {"All", "Unknown", "Regular", "Unregistered", "Consumer", "Composite", "ISD", "UIN Holder"})
        Me.CmbType.Location = New System.Drawing.Point(67, 429)
        Me.CmbType.Name = "CmbType"
        Me.CmbType.Size = New System.Drawing.Size(84, 22)
        Me.CmbType.TabIndex = 776
        Me.CmbType.TabStop = False
        '
        'BtnHclose
        '
        Me.BtnHclose.BackColor = System.Drawing.Color.White
        Me.BtnHclose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnHclose.FlatAppearance.BorderSize = 0
        Me.BtnHclose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHclose.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnHclose.ForeColor = System.Drawing.Color.Red
        Me.BtnHclose.Location = New System.Drawing.Point(320, 3)
        Me.BtnHclose.Name = "BtnHclose"
        Me.BtnHclose.Size = New System.Drawing.Size(41, 19)
        Me.BtnHclose.TabIndex = 774
        Me.BtnHclose.TabStop = False
        Me.BtnHclose.Text = "Back"
        Me.BtnHclose.UseCompatibleTextRendering = True
        Me.BtnHclose.UseVisualStyleBackColor = False
        '
        'txtHSearch
        '
        Me.txtHSearch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtHSearch.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtHSearch.ActiveForeColor = System.Drawing.Color.Black
        Me.txtHSearch.AllowHelp = False
        Me.txtHSearch.AllowsNegative = False
        Me.txtHSearch.AllowsSpaces = True
        Me.txtHSearch.AllowType = False
        Me.txtHSearch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtHSearch.CharCase = True
        Me.txtHSearch.conStr = Nothing
        Me.txtHSearch.DecimalsPlaces = CType(0, Short)
        Me.txtHSearch.EnableHelpButton = False
        Me.txtHSearch.ForeColor = System.Drawing.Color.Black
        Me.txtHSearch.HasParentCntrl = True
        Me.txtHSearch.HelpFieldName = ""
        Me.txtHSearch.HelpImage = Nothing
        Me.txtHSearch.HelpKeyField = ""
        Me.txtHSearch.InActiveBackColor = System.Drawing.Color.White
        Me.txtHSearch.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtHSearch.InActiveForeColor = System.Drawing.Color.Black
        Me.txtHSearch.Location = New System.Drawing.Point(47, 399)
        Me.txtHSearch.MaxValue = 999999999999999.0R
        Me.txtHSearch.MinValue = 0.0R
        Me.txtHSearch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.txtHSearch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.txtHSearch.Name = "txtHSearch"
        Me.txtHSearch.OpenHelpUp = False
        Me.txtHSearch.PinCode = False
        Me.txtHSearch.Size = New System.Drawing.Size(85, 20)
        Me.txtHSearch.TabIndex = 4
        Me.txtHSearch.TableName = ""
        Me.txtHSearch.TabStop = False
        '
        'LblHcnt
        '
        Me.LblHcnt.BackColor = System.Drawing.Color.Cyan
        Me.LblHcnt.Enabled = False
        Me.LblHcnt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHcnt.Location = New System.Drawing.Point(144, 399)
        Me.LblHcnt.Name = "LblHcnt"
        Me.LblHcnt.Size = New System.Drawing.Size(41, 20)
        Me.LblHcnt.TabIndex = 772
        Me.LblHcnt.Text = "0"
        Me.LblHcnt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblACC
        '
        Me.LblACC.AutoSize = True
        Me.LblACC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblACC.Location = New System.Drawing.Point(4, 433)
        Me.LblACC.Name = "LblACC"
        Me.LblACC.Size = New System.Drawing.Size(63, 14)
        Me.LblACC.TabIndex = 772
        Me.LblACC.Text = "Type of A/C"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(4, 402)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(42, 14)
        Me.Label32.TabIndex = 772
        Me.Label32.Text = "Search"
        '
        'dgHelp
        '
        Me.dgHelp.AllowUserToAddRows = False
        Me.dgHelp.AllowUserToDeleteRows = False
        Me.dgHelp.AllowUserToOrderColumns = True
        Me.dgHelp.AllowUserToResizeColumns = False
        Me.dgHelp.AllowUserToResizeRows = False
        Me.dgHelp.BackgroundColor = System.Drawing.Color.White
        Me.dgHelp.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.dgHelp.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgHelp.ColumnHeadersHeight = 25
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgHelp.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgHelp.EnableHeadersVisualStyles = False
        Me.dgHelp.Location = New System.Drawing.Point(2, 27)
        Me.dgHelp.MultiSelect = False
        Me.dgHelp.Name = "dgHelp"
        Me.dgHelp.RowHeadersVisible = False
        Me.dgHelp.RowHeadersWidth = 30
        Me.dgHelp.Size = New System.Drawing.Size(359, 362)
        Me.dgHelp.TabIndex = 1
        '
        'BtnHelpDlt
        '
        Me.BtnHelpDlt.BackColor = System.Drawing.Color.White
        Me.BtnHelpDlt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnHelpDlt.Location = New System.Drawing.Point(215, 391)
        Me.BtnHelpDlt.Name = "BtnHelpDlt"
        Me.BtnHelpDlt.Size = New System.Drawing.Size(146, 35)
        Me.BtnHelpDlt.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.BtnHelpDlt.TabIndex = 847
        Me.BtnHelpDlt.TabStop = False
        Me.BtnHelpDlt.Text = "Clear Party Query"
        Me.BtnHelpDlt.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnHelpDlt.UseVisualStyleBackColor = False
        Me.BtnHelpDlt.Visible = False
        '
        'btnHelpAddMore
        '
        Me.btnHelpAddMore.BackColor = System.Drawing.Color.White
        Me.btnHelpAddMore.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpAddMore.Image = CType(resources.GetObject("btnHelpAddMore.Image"), System.Drawing.Image)
        Me.btnHelpAddMore.Location = New System.Drawing.Point(215, 391)
        Me.btnHelpAddMore.Name = "btnHelpAddMore"
        Me.btnHelpAddMore.Size = New System.Drawing.Size(70, 36)
        Me.btnHelpAddMore.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.btnHelpAddMore.TabIndex = 773
        Me.btnHelpAddMore.TabStop = False
        Me.btnHelpAddMore.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        Me.btnHelpAddMore.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnHelpAddMore.UseVisualStyleBackColor = False
        Me.btnHelpAddMore.Visible = False
        '
        'btnHelpModifyMore
        '
        Me.btnHelpModifyMore.BackColor = System.Drawing.Color.Honeydew
        Me.btnHelpModifyMore.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpModifyMore.Image = CType(resources.GetObject("btnHelpModifyMore.Image"), System.Drawing.Image)
        Me.btnHelpModifyMore.Location = New System.Drawing.Point(290, 391)
        Me.btnHelpModifyMore.Name = "btnHelpModifyMore"
        Me.btnHelpModifyMore.Size = New System.Drawing.Size(71, 36)
        Me.btnHelpModifyMore.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.btnHelpModifyMore.TabIndex = 775
        Me.btnHelpModifyMore.TabStop = False
        Me.btnHelpModifyMore.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        Me.btnHelpModifyMore.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnHelpModifyMore.UseVisualStyleBackColor = False
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.Black
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(364, 26)
        Me.LblTitle.TabIndex = 463
        Me.LblTitle.Text = "SUPPLIER HELP"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblTitle.UseMnemonic = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(231, 268)
        Me.ProgressBar1.Maximum = 2000
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(334, 25)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 1160
        Me.ProgressBar1.Visible = False
        '
        'LblProcess
        '
        Me.LblProcess.BackColor = System.Drawing.Color.Yellow
        Me.LblProcess.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcess.Location = New System.Drawing.Point(279, 219)
        Me.LblProcess.Name = "LblProcess"
        Me.LblProcess.Size = New System.Drawing.Size(247, 27)
        Me.LblProcess.TabIndex = 1159
        Me.LblProcess.Text = "Please Wait....."
        Me.LblProcess.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblProcess.Visible = False
        '
        'lblQMonth
        '
        Me.lblQMonth.AutoSize = True
        Me.lblQMonth.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQMonth.ForeColor = System.Drawing.Color.Black
        Me.lblQMonth.Location = New System.Drawing.Point(4, 7)
        Me.lblQMonth.Name = "lblQMonth"
        Me.lblQMonth.Size = New System.Drawing.Size(43, 14)
        Me.lblQMonth.TabIndex = 1162
        Me.lblQMonth.Text = "PERIOD"
        '
        'cmbMonth
        '
        Me.cmbMonth.BackColor = System.Drawing.Color.SeaShell
        Me.cmbMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonth.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMonth.ForeColor = System.Drawing.Color.Maroon
        Me.cmbMonth.FormattingEnabled = True
        Me.cmbMonth.Items.AddRange(New Object() {"Select", "April", "May", "June", "July", "August", "September", "October", "November", "December", "January", "February", "March", "April-June [Q1]", "July-September [Q2]", "October-December [Q3]", "January-March [Q4]", "Annual"})
        Me.cmbMonth.Location = New System.Drawing.Point(49, 3)
        Me.cmbMonth.Name = "cmbMonth"
        Me.cmbMonth.Size = New System.Drawing.Size(116, 22)
        Me.cmbMonth.TabIndex = 1161
        Me.cmbMonth.TabStop = False
        '
        'PnlMonth
        '
        Me.PnlMonth.BackColor = System.Drawing.Color.White
        Me.PnlMonth.Controls.Add(Me.pnl2AAcount)
        Me.PnlMonth.Controls.Add(Me.BtnProceed)
        Me.PnlMonth.Controls.Add(Me.cmbMonth)
        Me.PnlMonth.Controls.Add(Me.lblQMonth)
        Me.PnlMonth.Controls.Add(Me.pnlSingleXlsOption)
        Me.PnlMonth.Location = New System.Drawing.Point(0, 22)
        Me.PnlMonth.Name = "PnlMonth"
        Me.PnlMonth.Size = New System.Drawing.Size(796, 27)
        Me.PnlMonth.TabIndex = 1163
        '
        'pnl2AAcount
        '
        Me.pnl2AAcount.Controls.Add(Me.btnCreditNote)
        Me.pnl2AAcount.Controls.Add(Me.btnDebitNote)
        Me.pnl2AAcount.Controls.Add(Me.LblPurchase)
        Me.pnl2AAcount.Controls.Add(Me.LblDebitNote)
        Me.pnl2AAcount.Controls.Add(Me.LblCreditNote)
        Me.pnl2AAcount.Controls.Add(Me.btnPurchase)
        Me.pnl2AAcount.Controls.Add(Me.btnViewGSTR2A)
        Me.pnl2AAcount.Controls.Add(Me.btnViewGSTR2ADBN)
        Me.pnl2AAcount.Controls.Add(Me.LblWebPurchase)
        Me.pnl2AAcount.Controls.Add(Me.LblWebDebit)
        Me.pnl2AAcount.Controls.Add(Me.LblWebCredit)
        Me.pnl2AAcount.Controls.Add(Me.btnViewGSTR2ACDN)
        Me.pnl2AAcount.Controls.Add(Me.lblGSTR2a)
        Me.pnl2AAcount.Controls.Add(Me.Label39)
        Me.pnl2AAcount.Location = New System.Drawing.Point(239, 0)
        Me.pnl2AAcount.Name = "pnl2AAcount"
        Me.pnl2AAcount.Size = New System.Drawing.Size(554, 27)
        Me.pnl2AAcount.TabIndex = 1207
        '
        'btnCreditNote
        '
        Me.btnCreditNote.BackColor = System.Drawing.Color.White
        Me.btnCreditNote.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreditNote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnCreditNote.Location = New System.Drawing.Point(402, 3)
        Me.btnCreditNote.Name = "btnCreditNote"
        Me.btnCreditNote.Size = New System.Drawing.Size(37, 21)
        Me.btnCreditNote.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.btnCreditNote.TabIndex = 1191
        Me.btnCreditNote.Text = "CRN"
        Me.btnCreditNote.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnCreditNote.UseVisualStyleBackColor = False
        '
        'btnDebitNote
        '
        Me.btnDebitNote.BackColor = System.Drawing.Color.White
        Me.btnDebitNote.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDebitNote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDebitNote.Location = New System.Drawing.Point(481, 3)
        Me.btnDebitNote.Name = "btnDebitNote"
        Me.btnDebitNote.Size = New System.Drawing.Size(36, 21)
        Me.btnDebitNote.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.btnDebitNote.TabIndex = 1198
        Me.btnDebitNote.Text = "DBN"
        Me.btnDebitNote.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnDebitNote.UseVisualStyleBackColor = False
        '
        'LblPurchase
        '
        Me.LblPurchase.BackColor = System.Drawing.Color.LightCyan
        Me.LblPurchase.Location = New System.Drawing.Point(369, 7)
        Me.LblPurchase.Name = "LblPurchase"
        Me.LblPurchase.Size = New System.Drawing.Size(31, 13)
        Me.LblPurchase.TabIndex = 1201
        Me.LblPurchase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDebitNote
        '
        Me.LblDebitNote.BackColor = System.Drawing.Color.LightCyan
        Me.LblDebitNote.Location = New System.Drawing.Point(514, 6)
        Me.LblDebitNote.Name = "LblDebitNote"
        Me.LblDebitNote.Size = New System.Drawing.Size(30, 14)
        Me.LblDebitNote.TabIndex = 1203
        Me.LblDebitNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCreditNote
        '
        Me.LblCreditNote.BackColor = System.Drawing.Color.LightCyan
        Me.LblCreditNote.Location = New System.Drawing.Point(445, 6)
        Me.LblCreditNote.Name = "LblCreditNote"
        Me.LblCreditNote.Size = New System.Drawing.Size(30, 14)
        Me.LblCreditNote.TabIndex = 1202
        Me.LblCreditNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPurchase
        '
        Me.btnPurchase.BackColor = System.Drawing.Color.White
        Me.btnPurchase.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPurchase.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnPurchase.Location = New System.Drawing.Point(331, 3)
        Me.btnPurchase.Name = "btnPurchase"
        Me.btnPurchase.Size = New System.Drawing.Size(36, 21)
        Me.btnPurchase.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.btnPurchase.TabIndex = 1197
        Me.btnPurchase.Text = "B2B"
        Me.btnPurchase.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnPurchase.UseVisualStyleBackColor = False
        '
        'btnViewGSTR2A
        '
        Me.btnViewGSTR2A.BackColor = System.Drawing.Color.LemonChiffon
        Me.btnViewGSTR2A.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnViewGSTR2A.Location = New System.Drawing.Point(66, 3)
        Me.btnViewGSTR2A.Name = "btnViewGSTR2A"
        Me.btnViewGSTR2A.Size = New System.Drawing.Size(36, 21)
        Me.btnViewGSTR2A.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.btnViewGSTR2A.TabIndex = 1194
        Me.btnViewGSTR2A.Text = "B2B" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VIEW"
        Me.btnViewGSTR2A.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnViewGSTR2A.UseVisualStyleBackColor = False
        Me.btnViewGSTR2A.Visible = False
        '
        'btnViewGSTR2ADBN
        '
        Me.btnViewGSTR2ADBN.BackColor = System.Drawing.Color.LemonChiffon
        Me.btnViewGSTR2ADBN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnViewGSTR2ADBN.Location = New System.Drawing.Point(209, 3)
        Me.btnViewGSTR2ADBN.Name = "btnViewGSTR2ADBN"
        Me.btnViewGSTR2ADBN.Size = New System.Drawing.Size(36, 21)
        Me.btnViewGSTR2ADBN.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.btnViewGSTR2ADBN.TabIndex = 1196
        Me.btnViewGSTR2ADBN.Text = "DBN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VIEW"
        Me.btnViewGSTR2ADBN.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnViewGSTR2ADBN.UseVisualStyleBackColor = False
        Me.btnViewGSTR2ADBN.Visible = False
        '
        'LblWebPurchase
        '
        Me.LblWebPurchase.BackColor = System.Drawing.Color.LightCyan
        Me.LblWebPurchase.ForeColor = System.Drawing.Color.Black
        Me.LblWebPurchase.Location = New System.Drawing.Point(100, 7)
        Me.LblWebPurchase.Name = "LblWebPurchase"
        Me.LblWebPurchase.Size = New System.Drawing.Size(36, 13)
        Me.LblWebPurchase.TabIndex = 1204
        Me.LblWebPurchase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblWebPurchase.Visible = False
        '
        'LblWebDebit
        '
        Me.LblWebDebit.BackColor = System.Drawing.Color.LightCyan
        Me.LblWebDebit.ForeColor = System.Drawing.Color.Black
        Me.LblWebDebit.Location = New System.Drawing.Point(244, 6)
        Me.LblWebDebit.Name = "LblWebDebit"
        Me.LblWebDebit.Size = New System.Drawing.Size(27, 14)
        Me.LblWebDebit.TabIndex = 1205
        Me.LblWebDebit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblWebDebit.Visible = False
        '
        'LblWebCredit
        '
        Me.LblWebCredit.BackColor = System.Drawing.Color.LightCyan
        Me.LblWebCredit.ForeColor = System.Drawing.Color.Black
        Me.LblWebCredit.Location = New System.Drawing.Point(178, 6)
        Me.LblWebCredit.Name = "LblWebCredit"
        Me.LblWebCredit.Size = New System.Drawing.Size(26, 14)
        Me.LblWebCredit.TabIndex = 1206
        Me.LblWebCredit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblWebCredit.Visible = False
        '
        'btnViewGSTR2ACDN
        '
        Me.btnViewGSTR2ACDN.BackColor = System.Drawing.Color.LemonChiffon
        Me.btnViewGSTR2ACDN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnViewGSTR2ACDN.Location = New System.Drawing.Point(142, 3)
        Me.btnViewGSTR2ACDN.Name = "btnViewGSTR2ACDN"
        Me.btnViewGSTR2ACDN.Size = New System.Drawing.Size(36, 21)
        Me.btnViewGSTR2ACDN.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.btnViewGSTR2ACDN.TabIndex = 1195
        Me.btnViewGSTR2ACDN.Text = "CRN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VIEW"
        Me.btnViewGSTR2ACDN.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnViewGSTR2ACDN.UseVisualStyleBackColor = False
        Me.btnViewGSTR2ACDN.Visible = False
        '
        'lblGSTR2a
        '
        Me.lblGSTR2a.BackColor = System.Drawing.Color.GhostWhite
        Me.lblGSTR2a.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGSTR2a.Location = New System.Drawing.Point(5, 3)
        Me.lblGSTR2a.Name = "lblGSTR2a"
        Me.lblGSTR2a.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblGSTR2a.Size = New System.Drawing.Size(271, 21)
        Me.lblGSTR2a.TabIndex = 1199
        Me.lblGSTR2a.Text = "GSTR-2A"
        Me.lblGSTR2a.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblGSTR2a.Visible = False
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.MintCream
        Me.Label39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(279, 3)
        Me.Label39.Name = "Label39"
        Me.Label39.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Label39.Size = New System.Drawing.Size(272, 21)
        Me.Label39.TabIndex = 1200
        Me.Label39.Text = "Account"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnProceed
        '
        Me.BtnProceed.BackColor = System.Drawing.Color.Honeydew
        Me.BtnProceed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProceed.Location = New System.Drawing.Point(169, 2)
        Me.BtnProceed.Name = "BtnProceed"
        Me.BtnProceed.Size = New System.Drawing.Size(66, 22)
        Me.BtnProceed.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.BtnProceed.TabIndex = 1163
        Me.BtnProceed.Text = "PROCEED"
        Me.BtnProceed.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnProceed.UseVisualStyleBackColor = False
        '
        'pnlSingleXlsOption
        '
        Me.pnlSingleXlsOption.Controls.Add(Me.lblCopyPath)
        Me.pnlSingleXlsOption.Controls.Add(Me.btnImportGSTR2B)
        Me.pnlSingleXlsOption.Controls.Add(Me.lblDefDPath)
        Me.pnlSingleXlsOption.Controls.Add(Me.btnDownloadGSTR2BExcel)
        Me.pnlSingleXlsOption.Location = New System.Drawing.Point(783, -1)
        Me.pnlSingleXlsOption.Name = "pnlSingleXlsOption"
        Me.pnlSingleXlsOption.Size = New System.Drawing.Size(14, 28)
        Me.pnlSingleXlsOption.TabIndex = 1193
        Me.pnlSingleXlsOption.Visible = False
        '
        'lblCopyPath
        '
        Me.lblCopyPath.AutoSize = True
        Me.lblCopyPath.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyPath.ForeColor = System.Drawing.Color.Green
        Me.lblCopyPath.Location = New System.Drawing.Point(258, 0)
        Me.lblCopyPath.Name = "lblCopyPath"
        Me.lblCopyPath.Size = New System.Drawing.Size(28, 24)
        Me.lblCopyPath.TabIndex = 1167
        Me.lblCopyPath.Text = "Copy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Path"
        Me.lblCopyPath.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCopyPath.Visible = False
        '
        'btnImportGSTR2B
        '
        Me.btnImportGSTR2B.BackColor = System.Drawing.Color.Azure
        Me.btnImportGSTR2B.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportGSTR2B.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.btnImportGSTR2B.Location = New System.Drawing.Point(289, 1)
        Me.btnImportGSTR2B.Name = "btnImportGSTR2B"
        Me.btnImportGSTR2B.Size = New System.Drawing.Size(139, 22)
        Me.btnImportGSTR2B.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.btnImportGSTR2B.TabIndex = 1164
        Me.btnImportGSTR2B.Text = "IMPORT GSTR-2B XLSX"
        Me.btnImportGSTR2B.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnImportGSTR2B.UseVisualStyleBackColor = False
        Me.btnImportGSTR2B.Visible = False
        '
        'lblDefDPath
        '
        Me.lblDefDPath.AutoSize = True
        Me.lblDefDPath.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDefDPath.ForeColor = System.Drawing.Color.Navy
        Me.lblDefDPath.Location = New System.Drawing.Point(182, 0)
        Me.lblDefDPath.Name = "lblDefDPath"
        Me.lblDefDPath.Size = New System.Drawing.Size(74, 24)
        Me.lblDefDPath.TabIndex = 1166
        Me.lblDefDPath.Text = "Goto default" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "downloaded path"
        Me.lblDefDPath.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDefDPath.Visible = False
        '
        'btnDownloadGSTR2BExcel
        '
        Me.btnDownloadGSTR2BExcel.BackColor = System.Drawing.Color.LightYellow
        Me.btnDownloadGSTR2BExcel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownloadGSTR2BExcel.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.btnDownloadGSTR2BExcel.Location = New System.Drawing.Point(-44, 1)
        Me.btnDownloadGSTR2BExcel.Name = "btnDownloadGSTR2BExcel"
        Me.btnDownloadGSTR2BExcel.Size = New System.Drawing.Size(171, 22)
        Me.btnDownloadGSTR2BExcel.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.btnDownloadGSTR2BExcel.TabIndex = 1165
        Me.btnDownloadGSTR2BExcel.Text = "DOWNLOAD/VIEW GSTR-2B EXCEL"
        Me.btnDownloadGSTR2BExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnDownloadGSTR2BExcel.UseVisualStyleBackColor = False
        Me.btnDownloadGSTR2BExcel.Visible = False
        '
        'btnAllGSTR2b
        '
        Me.btnAllGSTR2b.BackColor = System.Drawing.Color.White
        Me.btnAllGSTR2b.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAllGSTR2b.ForeColor = System.Drawing.Color.Teal
        Me.btnAllGSTR2b.Location = New System.Drawing.Point(472, 1)
        Me.btnAllGSTR2b.Name = "btnAllGSTR2b"
        Me.btnAllGSTR2b.Size = New System.Drawing.Size(236, 20)
        Me.btnAllGSTR2b.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.btnAllGSTR2b.TabIndex = 1192
        Me.btnAllGSTR2b.Text = "Download && Import GSTR-2B Excel Data"
        Me.btnAllGSTR2b.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnAllGSTR2b.UseCompatibleTextRendering = True
        Me.btnAllGSTR2b.UseVisualStyleBackColor = False
        '
        'btn2bHelp
        '
        Me.btn2bHelp.BackColor = System.Drawing.Color.White
        Me.btn2bHelp.FlatAppearance.BorderSize = 0
        Me.btn2bHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2bHelp.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2bHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn2bHelp.Location = New System.Drawing.Point(711, 0)
        Me.btn2bHelp.Name = "btn2bHelp"
        Me.btn2bHelp.Size = New System.Drawing.Size(42, 21)
        Me.btn2bHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.btn2bHelp.TabIndex = 1191
        Me.btn2bHelp.Text = "HELP"
        Me.btn2bHelp.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btn2bHelp.UseCompatibleTextRendering = True
        Me.btn2bHelp.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label1.Size = New System.Drawing.Size(796, 22)
        Me.Label1.TabIndex = 1164
        Me.Label1.Text = "GSTR 2B - ITC CLAIM AS PER DEPARTMENT"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Red
        Me.btnClose.Location = New System.Drawing.Point(768, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(25, 22)
        Me.btnClose.TabIndex = 20
        Me.btnClose.TabStop = False
        Me.btnClose.Text = "X"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'PnlExport
        '
        Me.PnlExport.BackColor = System.Drawing.Color.Azure
        Me.PnlExport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlExport.Controls.Add(Me.PnlFlag)
        Me.PnlExport.Controls.Add(Me.Label6)
        Me.PnlExport.Controls.Add(Me.BtnExportClose)
        Me.PnlExport.Controls.Add(Me.BtnExpProceed)
        Me.PnlExport.Controls.Add(Me.PnlPeriod)
        Me.PnlExport.Controls.Add(Me.PnlFormType)
        Me.PnlExport.Controls.Add(Me.Label5)
        Me.PnlExport.Controls.Add(Me.PnlType)
        Me.PnlExport.Controls.Add(Me.Label4)
        Me.PnlExport.Controls.Add(Me.Label3)
        Me.PnlExport.Controls.Add(Me.Label2)
        Me.PnlExport.Location = New System.Drawing.Point(106, 95)
        Me.PnlExport.Name = "PnlExport"
        Me.PnlExport.Size = New System.Drawing.Size(585, 347)
        Me.PnlExport.TabIndex = 1180
        Me.PnlExport.Visible = False
        '
        'PnlFlag
        '
        Me.PnlFlag.BackColor = System.Drawing.Color.White
        Me.PnlFlag.Controls.Add(Me.MRdBoth)
        Me.PnlFlag.Controls.Add(Me.MRdMatched)
        Me.PnlFlag.Controls.Add(Me.MRdPending)
        Me.PnlFlag.Location = New System.Drawing.Point(168, 110)
        Me.PnlFlag.Name = "PnlFlag"
        Me.PnlFlag.Size = New System.Drawing.Size(251, 35)
        Me.PnlFlag.TabIndex = 4
        '
        'MRdBoth
        '
        Me.MRdBoth.AutoSize = True
        Me.MRdBoth.Checked = True
        Me.MRdBoth.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MRdBoth.Location = New System.Drawing.Point(7, 10)
        Me.MRdBoth.Name = "MRdBoth"
        Me.MRdBoth.Size = New System.Drawing.Size(58, 19)
        Me.MRdBoth.TabIndex = 3
        Me.MRdBoth.TabStop = True
        Me.MRdBoth.Text = "BOTH"
        Me.MRdBoth.UseVisualStyleBackColor = True
        '
        'MRdMatched
        '
        Me.MRdMatched.AutoSize = True
        Me.MRdMatched.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MRdMatched.Location = New System.Drawing.Point(71, 10)
        Me.MRdMatched.Name = "MRdMatched"
        Me.MRdMatched.Size = New System.Drawing.Size(82, 19)
        Me.MRdMatched.TabIndex = 2
        Me.MRdMatched.Text = "MATCHED"
        Me.MRdMatched.UseVisualStyleBackColor = True
        '
        'MRdPending
        '
        Me.MRdPending.AutoSize = True
        Me.MRdPending.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MRdPending.Location = New System.Drawing.Point(161, 10)
        Me.MRdPending.Name = "MRdPending"
        Me.MRdPending.Size = New System.Drawing.Size(80, 19)
        Me.MRdPending.TabIndex = 4
        Me.MRdPending.Text = "PENDING"
        Me.MRdPending.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(46, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(115, 15)
        Me.Label6.TabIndex = 578
        Me.Label6.Text = "MATCHING STATUS"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnExportClose
        '
        Me.BtnExportClose.BackColor = System.Drawing.Color.White
        Me.BtnExportClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnExportClose.FlatAppearance.BorderSize = 0
        Me.BtnExportClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExportClose.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExportClose.ForeColor = System.Drawing.Color.Red
        Me.BtnExportClose.Location = New System.Drawing.Point(547, 4)
        Me.BtnExportClose.Name = "BtnExportClose"
        Me.BtnExportClose.Size = New System.Drawing.Size(27, 25)
        Me.BtnExportClose.TabIndex = 6
        Me.BtnExportClose.Text = "X"
        Me.BtnExportClose.UseVisualStyleBackColor = False
        '
        'BtnExpProceed
        '
        Me.BtnExpProceed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnExpProceed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExpProceed.Location = New System.Drawing.Point(448, 242)
        Me.BtnExpProceed.Name = "BtnExpProceed"
        Me.BtnExpProceed.Size = New System.Drawing.Size(91, 58)
        Me.BtnExpProceed.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.BtnExpProceed.TabIndex = 5
        Me.BtnExpProceed.Text = "PROCEED"
        Me.BtnExpProceed.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnExpProceed.UseVisualStyleBackColor = False
        '
        'PnlPeriod
        '
        Me.PnlPeriod.BackColor = System.Drawing.Color.White
        Me.PnlPeriod.Controls.Add(Me.PTRdBoth)
        Me.PnlPeriod.Controls.Add(Me.PTRdPrevmonth)
        Me.PnlPeriod.Controls.Add(Me.PTRdCurmonth)
        Me.PnlPeriod.Location = New System.Drawing.Point(168, 152)
        Me.PnlPeriod.Name = "PnlPeriod"
        Me.PnlPeriod.Size = New System.Drawing.Size(251, 104)
        Me.PnlPeriod.TabIndex = 3
        '
        'PTRdBoth
        '
        Me.PTRdBoth.AutoSize = True
        Me.PTRdBoth.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PTRdBoth.Location = New System.Drawing.Point(8, 73)
        Me.PTRdBoth.Name = "PTRdBoth"
        Me.PTRdBoth.Size = New System.Drawing.Size(229, 19)
        Me.PTRdBoth.TabIndex = 3
        Me.PTRdBoth.Text = "CURRENT WITH EARLIER PERIODS"
        Me.PTRdBoth.UseVisualStyleBackColor = True
        '
        'PTRdPrevmonth
        '
        Me.PTRdPrevmonth.AutoSize = True
        Me.PTRdPrevmonth.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PTRdPrevmonth.Location = New System.Drawing.Point(8, 41)
        Me.PTRdPrevmonth.Name = "PTRdPrevmonth"
        Me.PTRdPrevmonth.Size = New System.Drawing.Size(133, 19)
        Me.PTRdPrevmonth.TabIndex = 2
        Me.PTRdPrevmonth.Text = "EARLIER PERIODS"
        Me.PTRdPrevmonth.UseVisualStyleBackColor = True
        '
        'PTRdCurmonth
        '
        Me.PTRdCurmonth.AutoSize = True
        Me.PTRdCurmonth.Checked = True
        Me.PTRdCurmonth.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PTRdCurmonth.Location = New System.Drawing.Point(8, 9)
        Me.PTRdCurmonth.Name = "PTRdCurmonth"
        Me.PTRdCurmonth.Size = New System.Drawing.Size(134, 19)
        Me.PTRdCurmonth.TabIndex = 1
        Me.PTRdCurmonth.TabStop = True
        Me.PTRdCurmonth.Text = "CURRENT PERIOD"
        Me.PTRdCurmonth.UseVisualStyleBackColor = True
        '
        'PnlFormType
        '
        Me.PnlFormType.BackColor = System.Drawing.Color.White
        Me.PnlFormType.Controls.Add(Me.FTRdBoth)
        Me.PnlFormType.Controls.Add(Me.FTRdGSTR2A)
        Me.PnlFormType.Controls.Add(Me.FTRdGSTR2B)
        Me.PnlFormType.Location = New System.Drawing.Point(168, 265)
        Me.PnlFormType.Name = "PnlFormType"
        Me.PnlFormType.Size = New System.Drawing.Size(251, 35)
        Me.PnlFormType.TabIndex = 2
        '
        'FTRdBoth
        '
        Me.FTRdBoth.AutoSize = True
        Me.FTRdBoth.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTRdBoth.Location = New System.Drawing.Point(170, 8)
        Me.FTRdBoth.Name = "FTRdBoth"
        Me.FTRdBoth.Size = New System.Drawing.Size(58, 19)
        Me.FTRdBoth.TabIndex = 3
        Me.FTRdBoth.Text = "BOTH"
        Me.FTRdBoth.UseVisualStyleBackColor = True
        '
        'FTRdGSTR2A
        '
        Me.FTRdGSTR2A.AutoSize = True
        Me.FTRdGSTR2A.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTRdGSTR2A.Location = New System.Drawing.Point(89, 8)
        Me.FTRdGSTR2A.Name = "FTRdGSTR2A"
        Me.FTRdGSTR2A.Size = New System.Drawing.Size(75, 19)
        Me.FTRdGSTR2A.TabIndex = 1
        Me.FTRdGSTR2A.Text = "GSTR 2A"
        Me.FTRdGSTR2A.UseVisualStyleBackColor = True
        '
        'FTRdGSTR2B
        '
        Me.FTRdGSTR2B.AutoSize = True
        Me.FTRdGSTR2B.Checked = True
        Me.FTRdGSTR2B.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTRdGSTR2B.Location = New System.Drawing.Point(7, 8)
        Me.FTRdGSTR2B.Name = "FTRdGSTR2B"
        Me.FTRdGSTR2B.Size = New System.Drawing.Size(76, 19)
        Me.FTRdGSTR2B.TabIndex = 2
        Me.FTRdGSTR2B.TabStop = True
        Me.FTRdGSTR2B.Text = "GSTR 2B"
        Me.FTRdGSTR2B.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(46, 162)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 15)
        Me.Label5.TabIndex = 574
        Me.Label5.Text = "RETURN PERIOD"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlType
        '
        Me.PnlType.BackColor = System.Drawing.Color.White
        Me.PnlType.Controls.Add(Me.TRdBoth)
        Me.PnlType.Controls.Add(Me.TRdCDN)
        Me.PnlType.Controls.Add(Me.TRdB2B)
        Me.PnlType.Location = New System.Drawing.Point(168, 69)
        Me.PnlType.Name = "PnlType"
        Me.PnlType.Size = New System.Drawing.Size(251, 35)
        Me.PnlType.TabIndex = 1
        '
        'TRdBoth
        '
        Me.TRdBoth.AutoSize = True
        Me.TRdBoth.Checked = True
        Me.TRdBoth.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRdBoth.Location = New System.Drawing.Point(7, 9)
        Me.TRdBoth.Name = "TRdBoth"
        Me.TRdBoth.Size = New System.Drawing.Size(58, 19)
        Me.TRdBoth.TabIndex = 3
        Me.TRdBoth.TabStop = True
        Me.TRdBoth.Text = "BOTH"
        Me.TRdBoth.UseVisualStyleBackColor = True
        '
        'TRdCDN
        '
        Me.TRdCDN.AutoSize = True
        Me.TRdCDN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRdCDN.Location = New System.Drawing.Point(129, 9)
        Me.TRdCDN.Name = "TRdCDN"
        Me.TRdCDN.Size = New System.Drawing.Size(61, 19)
        Me.TRdCDN.TabIndex = 2
        Me.TRdCDN.Text = "CDNR"
        Me.TRdCDN.UseVisualStyleBackColor = True
        '
        'TRdB2B
        '
        Me.TRdB2B.AutoSize = True
        Me.TRdB2B.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRdB2B.Location = New System.Drawing.Point(71, 9)
        Me.TRdB2B.Name = "TRdB2B"
        Me.TRdB2B.Size = New System.Drawing.Size(48, 19)
        Me.TRdB2B.TabIndex = 1
        Me.TRdB2B.Text = "B2B"
        Me.TRdB2B.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(43, 275)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 15)
        Me.Label4.TabIndex = 574
        Me.Label4.Text = "GSTR FORM "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(583, 34)
        Me.Label3.TabIndex = 575
        Me.Label3.Text = "EXPORT SHEET OPTION"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(46, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 15)
        Me.Label2.TabIndex = 574
        Me.Label2.Text = "DOCUMENT TYPE "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnl2ANew
        '
        Me.pnl2ANew.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnl2ANew.Controls.Add(Me.Btn2ATCS)
        Me.pnl2ANew.Controls.Add(Me.Btn2ATDSA)
        Me.pnl2ANew.Controls.Add(Me.Btn2ATDS)
        Me.pnl2ANew.Controls.Add(Me.Btn2ABack)
        Me.pnl2ANew.Controls.Add(Me.Btn2AIMPGSEZ)
        Me.pnl2ANew.Controls.Add(Me.Btn2AIMPG)
        Me.pnl2ANew.Controls.Add(Me.Btn2AISDA)
        Me.pnl2ANew.Controls.Add(Me.Btn2AISD)
        Me.pnl2ANew.Controls.Add(Me.PnlGrid2A)
        Me.pnl2ANew.Location = New System.Drawing.Point(0, 48)
        Me.pnl2ANew.Name = "pnl2ANew"
        Me.pnl2ANew.Size = New System.Drawing.Size(796, 465)
        Me.pnl2ANew.TabIndex = 1183
        Me.pnl2ANew.Visible = False
        '
        'Btn2ATCS
        '
        Me.Btn2ATCS.BackColor = System.Drawing.Color.White
        Me.Btn2ATCS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn2ATCS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn2ATCS.Location = New System.Drawing.Point(231, 7)
        Me.Btn2ATCS.Name = "Btn2ATCS"
        Me.Btn2ATCS.Size = New System.Drawing.Size(48, 36)
        Me.Btn2ATCS.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.Btn2ATCS.TabIndex = 1184
        Me.Btn2ATCS.Text = "TCS"
        Me.Btn2ATCS.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btn2ATCS.UseVisualStyleBackColor = False
        '
        'Btn2ATDSA
        '
        Me.Btn2ATDSA.BackColor = System.Drawing.Color.White
        Me.Btn2ATDSA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn2ATDSA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn2ATDSA.Location = New System.Drawing.Point(177, 7)
        Me.Btn2ATDSA.Name = "Btn2ATDSA"
        Me.Btn2ATDSA.Size = New System.Drawing.Size(48, 36)
        Me.Btn2ATDSA.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.Btn2ATDSA.TabIndex = 1183
        Me.Btn2ATDSA.Text = "TDSA"
        Me.Btn2ATDSA.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btn2ATDSA.UseVisualStyleBackColor = False
        '
        'Btn2ATDS
        '
        Me.Btn2ATDS.BackColor = System.Drawing.Color.White
        Me.Btn2ATDS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn2ATDS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn2ATDS.Location = New System.Drawing.Point(121, 7)
        Me.Btn2ATDS.Name = "Btn2ATDS"
        Me.Btn2ATDS.Size = New System.Drawing.Size(48, 36)
        Me.Btn2ATDS.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.Btn2ATDS.TabIndex = 1182
        Me.Btn2ATDS.Text = "TDS"
        Me.Btn2ATDS.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btn2ATDS.UseVisualStyleBackColor = False
        '
        'Btn2ABack
        '
        Me.Btn2ABack.BackColor = System.Drawing.Color.White
        Me.Btn2ABack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn2ABack.ForeColor = System.Drawing.Color.BlueViolet
        Me.Btn2ABack.Image = CType(resources.GetObject("Btn2ABack.Image"), System.Drawing.Image)
        Me.Btn2ABack.Location = New System.Drawing.Point(757, 9)
        Me.Btn2ABack.Name = "Btn2ABack"
        Me.Btn2ABack.Size = New System.Drawing.Size(32, 32)
        Me.Btn2ABack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.Btn2ABack.TabIndex = 1181
        Me.Btn2ABack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btn2ABack.UseVisualStyleBackColor = False
        '
        'Btn2AIMPGSEZ
        '
        Me.Btn2AIMPGSEZ.BackColor = System.Drawing.Color.White
        Me.Btn2AIMPGSEZ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn2AIMPGSEZ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn2AIMPGSEZ.Location = New System.Drawing.Point(340, 7)
        Me.Btn2AIMPGSEZ.Name = "Btn2AIMPGSEZ"
        Me.Btn2AIMPGSEZ.Size = New System.Drawing.Size(64, 36)
        Me.Btn2AIMPGSEZ.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.Btn2AIMPGSEZ.TabIndex = 10
        Me.Btn2AIMPGSEZ.Text = "IMPGSEZ"
        Me.Btn2AIMPGSEZ.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btn2AIMPGSEZ.UseVisualStyleBackColor = False
        '
        'Btn2AIMPG
        '
        Me.Btn2AIMPG.BackColor = System.Drawing.Color.White
        Me.Btn2AIMPG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn2AIMPG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn2AIMPG.Location = New System.Drawing.Point(284, 7)
        Me.Btn2AIMPG.Name = "Btn2AIMPG"
        Me.Btn2AIMPG.Size = New System.Drawing.Size(48, 36)
        Me.Btn2AIMPG.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.Btn2AIMPG.TabIndex = 9
        Me.Btn2AIMPG.Text = "IMPG"
        Me.Btn2AIMPG.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btn2AIMPG.UseVisualStyleBackColor = False
        '
        'Btn2AISDA
        '
        Me.Btn2AISDA.BackColor = System.Drawing.Color.White
        Me.Btn2AISDA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn2AISDA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn2AISDA.Location = New System.Drawing.Point(64, 7)
        Me.Btn2AISDA.Name = "Btn2AISDA"
        Me.Btn2AISDA.Size = New System.Drawing.Size(48, 36)
        Me.Btn2AISDA.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.Btn2AISDA.TabIndex = 8
        Me.Btn2AISDA.Text = "ISDA"
        Me.Btn2AISDA.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btn2AISDA.UseVisualStyleBackColor = False
        '
        'Btn2AISD
        '
        Me.Btn2AISD.BackColor = System.Drawing.Color.White
        Me.Btn2AISD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn2AISD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn2AISD.Location = New System.Drawing.Point(8, 7)
        Me.Btn2AISD.Name = "Btn2AISD"
        Me.Btn2AISD.Size = New System.Drawing.Size(48, 36)
        Me.Btn2AISD.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.Btn2AISD.TabIndex = 7
        Me.Btn2AISD.Text = "ISD"
        Me.Btn2AISD.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btn2AISD.UseVisualStyleBackColor = False
        '
        'PnlGrid2A
        '
        Me.PnlGrid2A.BackColor = System.Drawing.Color.White
        Me.PnlGrid2A.Controls.Add(Me.CmbAmend2A)
        Me.PnlGrid2A.Controls.Add(Me.CmbITC2A)
        Me.PnlGrid2A.Controls.Add(Me.CmbCategory2A)
        Me.PnlGrid2A.Controls.Add(Me.CmbRevCharge2A)
        Me.PnlGrid2A.Controls.Add(Me.CmbPos2A)
        Me.PnlGrid2A.Controls.Add(Me.cmbCDType2A)
        Me.PnlGrid2A.Controls.Add(Me.CmbGSTRate2A)
        Me.PnlGrid2A.Controls.Add(Me.TxtPartyHelp2A)
        Me.PnlGrid2A.Controls.Add(Me.Lblamend2A)
        Me.PnlGrid2A.Controls.Add(Me.LblITC2A)
        Me.PnlGrid2A.Controls.Add(Me.lblPartyHelp2A)
        Me.PnlGrid2A.Controls.Add(Me.lblCategory2A)
        Me.PnlGrid2A.Controls.Add(Me.LblPos2A)
        Me.PnlGrid2A.Controls.Add(Me.LblRevcharge2A)
        Me.PnlGrid2A.Controls.Add(Me.LblGSTRate2A)
        Me.PnlGrid2A.Controls.Add(Me.LblCDType2A)
        Me.PnlGrid2A.Controls.Add(Me.Txt2ANetVal)
        Me.PnlGrid2A.Controls.Add(Me.Txt2ACESS)
        Me.PnlGrid2A.Controls.Add(Me.Txt2ASGST)
        Me.PnlGrid2A.Controls.Add(Me.Txt2ACGST)
        Me.PnlGrid2A.Controls.Add(Me.Txt2AIGST)
        Me.PnlGrid2A.Controls.Add(Me.Lbl2ACount)
        Me.PnlGrid2A.Controls.Add(Me.Btn2APrint)
        Me.PnlGrid2A.Controls.Add(Me.Label15)
        Me.PnlGrid2A.Controls.Add(Me.Txt2ASearch)
        Me.PnlGrid2A.Controls.Add(Me.Label16)
        Me.PnlGrid2A.Controls.Add(Me.Label17)
        Me.PnlGrid2A.Controls.Add(Me.Label18)
        Me.PnlGrid2A.Controls.Add(Me.Label19)
        Me.PnlGrid2A.Controls.Add(Me.Label20)
        Me.PnlGrid2A.Controls.Add(Me.Label21)
        Me.PnlGrid2A.Controls.Add(Me.Label22)
        Me.PnlGrid2A.Controls.Add(Me.Dg2A)
        Me.PnlGrid2A.Location = New System.Drawing.Point(0, 47)
        Me.PnlGrid2A.Name = "PnlGrid2A"
        Me.PnlGrid2A.Size = New System.Drawing.Size(796, 418)
        Me.PnlGrid2A.TabIndex = 1159
        Me.PnlGrid2A.Visible = False
        '
        'CmbAmend2A
        '
        Me.CmbAmend2A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAmend2A.FormattingEnabled = True
        Me.CmbAmend2A.Items.AddRange(New Object() {"All", "Yes", "No"})
        Me.CmbAmend2A.Location = New System.Drawing.Point(489, 392)
        Me.CmbAmend2A.Name = "CmbAmend2A"
        Me.CmbAmend2A.Size = New System.Drawing.Size(39, 22)
        Me.CmbAmend2A.TabIndex = 1203
        '
        'CmbITC2A
        '
        Me.CmbITC2A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbITC2A.FormattingEnabled = True
        Me.CmbITC2A.Items.AddRange(New Object() {"All", "Yes", "No"})
        Me.CmbITC2A.Location = New System.Drawing.Point(444, 392)
        Me.CmbITC2A.Name = "CmbITC2A"
        Me.CmbITC2A.Size = New System.Drawing.Size(39, 22)
        Me.CmbITC2A.TabIndex = 1201
        '
        'CmbCategory2A
        '
        Me.CmbCategory2A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCategory2A.FormattingEnabled = True
        Me.CmbCategory2A.Items.AddRange(New Object() {"All", "R- Regular", "SEZWP- SEZ supplies with payment of tax", "SEZWOP- SEZ supplies with out payment of tax", "DE- Deemed exports", "CBW- Intra-State Supplies attracting IGST"})
        Me.CmbCategory2A.Location = New System.Drawing.Point(354, 392)
        Me.CmbCategory2A.Name = "CmbCategory2A"
        Me.CmbCategory2A.Size = New System.Drawing.Size(85, 22)
        Me.CmbCategory2A.TabIndex = 1199
        '
        'CmbRevCharge2A
        '
        Me.CmbRevCharge2A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRevCharge2A.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRevCharge2A.FormattingEnabled = True
        Me.CmbRevCharge2A.Items.AddRange(New Object() {"All", "Yes", "No"})
        Me.CmbRevCharge2A.Location = New System.Drawing.Point(290, 392)
        Me.CmbRevCharge2A.Name = "CmbRevCharge2A"
        Me.CmbRevCharge2A.Size = New System.Drawing.Size(41, 22)
        Me.CmbRevCharge2A.TabIndex = 1197
        '
        'CmbPos2A
        '
        Me.CmbPos2A.DropDownHeight = 120
        Me.CmbPos2A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPos2A.DropDownWidth = 140
        Me.CmbPos2A.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPos2A.FormattingEnabled = True
        Me.CmbPos2A.IntegralHeight = False
        Me.CmbPos2A.Location = New System.Drawing.Point(79, 392)
        Me.CmbPos2A.Name = "CmbPos2A"
        Me.CmbPos2A.Size = New System.Drawing.Size(88, 22)
        Me.CmbPos2A.TabIndex = 1191
        '
        'cmbCDType2A
        '
        Me.cmbCDType2A.DropDownHeight = 120
        Me.cmbCDType2A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCDType2A.DropDownWidth = 140
        Me.cmbCDType2A.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCDType2A.FormattingEnabled = True
        Me.cmbCDType2A.IntegralHeight = False
        Me.cmbCDType2A.Items.AddRange(New Object() {"All", "Invoice", "Credit Note", "Debit Note"})
        Me.cmbCDType2A.Location = New System.Drawing.Point(224, 392)
        Me.cmbCDType2A.Name = "cmbCDType2A"
        Me.cmbCDType2A.Size = New System.Drawing.Size(61, 22)
        Me.cmbCDType2A.TabIndex = 1195
        '
        'CmbGSTRate2A
        '
        Me.CmbGSTRate2A.DropDownHeight = 120
        Me.CmbGSTRate2A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbGSTRate2A.DropDownWidth = 140
        Me.CmbGSTRate2A.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbGSTRate2A.FormattingEnabled = True
        Me.CmbGSTRate2A.IntegralHeight = False
        Me.CmbGSTRate2A.Items.AddRange(New Object() {"All", "0.00", "0.10", "0.25", "1.00", "1.50", "3.00", "5.00", "7.50", "12.00", "18.00", "28.00"})
        Me.CmbGSTRate2A.Location = New System.Drawing.Point(174, 392)
        Me.CmbGSTRate2A.Name = "CmbGSTRate2A"
        Me.CmbGSTRate2A.Size = New System.Drawing.Size(41, 22)
        Me.CmbGSTRate2A.TabIndex = 1193
        '
        'TxtPartyHelp2A
        '
        Me.TxtPartyHelp2A.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPartyHelp2A.Location = New System.Drawing.Point(534, 393)
        Me.TxtPartyHelp2A.Name = "TxtPartyHelp2A"
        Me.TxtPartyHelp2A.ReadOnly = True
        Me.TxtPartyHelp2A.Size = New System.Drawing.Size(111, 21)
        Me.TxtPartyHelp2A.TabIndex = 1190
        '
        'Lblamend2A
        '
        Me.Lblamend2A.AutoSize = True
        Me.Lblamend2A.BackColor = System.Drawing.Color.White
        Me.Lblamend2A.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblamend2A.Location = New System.Drawing.Point(483, 377)
        Me.Lblamend2A.Name = "Lblamend2A"
        Me.Lblamend2A.Size = New System.Drawing.Size(47, 14)
        Me.Lblamend2A.TabIndex = 1204
        Me.Lblamend2A.Text = "Amend?"
        '
        'LblITC2A
        '
        Me.LblITC2A.AutoSize = True
        Me.LblITC2A.BackColor = System.Drawing.Color.White
        Me.LblITC2A.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblITC2A.Location = New System.Drawing.Point(444, 377)
        Me.LblITC2A.Name = "LblITC2A"
        Me.LblITC2A.Size = New System.Drawing.Size(22, 14)
        Me.LblITC2A.TabIndex = 1202
        Me.LblITC2A.Text = "ITC"
        '
        'lblPartyHelp2A
        '
        Me.lblPartyHelp2A.AutoSize = True
        Me.lblPartyHelp2A.BackColor = System.Drawing.Color.White
        Me.lblPartyHelp2A.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartyHelp2A.Location = New System.Drawing.Point(534, 377)
        Me.lblPartyHelp2A.Name = "lblPartyHelp2A"
        Me.lblPartyHelp2A.Size = New System.Drawing.Size(32, 14)
        Me.lblPartyHelp2A.TabIndex = 1189
        Me.lblPartyHelp2A.Text = "Party"
        '
        'lblCategory2A
        '
        Me.lblCategory2A.AutoSize = True
        Me.lblCategory2A.BackColor = System.Drawing.Color.White
        Me.lblCategory2A.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategory2A.Location = New System.Drawing.Point(354, 377)
        Me.lblCategory2A.Name = "lblCategory2A"
        Me.lblCategory2A.Size = New System.Drawing.Size(67, 14)
        Me.lblCategory2A.TabIndex = 1200
        Me.lblCategory2A.Text = "Invoice Type"
        '
        'LblPos2A
        '
        Me.LblPos2A.AutoSize = True
        Me.LblPos2A.BackColor = System.Drawing.Color.White
        Me.LblPos2A.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPos2A.Location = New System.Drawing.Point(79, 377)
        Me.LblPos2A.Name = "LblPos2A"
        Me.LblPos2A.Size = New System.Drawing.Size(81, 14)
        Me.LblPos2A.TabIndex = 1192
        Me.LblPos2A.Text = "Place of supply"
        '
        'LblRevcharge2A
        '
        Me.LblRevcharge2A.AutoSize = True
        Me.LblRevcharge2A.BackColor = System.Drawing.Color.Transparent
        Me.LblRevcharge2A.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRevcharge2A.Location = New System.Drawing.Point(290, 377)
        Me.LblRevcharge2A.Name = "LblRevcharge2A"
        Me.LblRevcharge2A.Size = New System.Drawing.Size(63, 14)
        Me.LblRevcharge2A.TabIndex = 1198
        Me.LblRevcharge2A.Text = "Rev charge"
        '
        'LblGSTRate2A
        '
        Me.LblGSTRate2A.AutoSize = True
        Me.LblGSTRate2A.BackColor = System.Drawing.Color.White
        Me.LblGSTRate2A.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTRate2A.Location = New System.Drawing.Point(167, 377)
        Me.LblGSTRate2A.Name = "LblGSTRate2A"
        Me.LblGSTRate2A.Size = New System.Drawing.Size(53, 14)
        Me.LblGSTRate2A.TabIndex = 1194
        Me.LblGSTRate2A.Text = "GST Rate"
        '
        'LblCDType2A
        '
        Me.LblCDType2A.AutoSize = True
        Me.LblCDType2A.BackColor = System.Drawing.Color.White
        Me.LblCDType2A.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCDType2A.Location = New System.Drawing.Point(224, 377)
        Me.LblCDType2A.Name = "LblCDType2A"
        Me.LblCDType2A.Size = New System.Drawing.Size(55, 14)
        Me.LblCDType2A.TabIndex = 1196
        Me.LblCDType2A.Text = "Note Type"
        '
        'Txt2ANetVal
        '
        Me.Txt2ANetVal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt2ANetVal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt2ANetVal.ForeColor = System.Drawing.Color.Purple
        Me.Txt2ANetVal.Location = New System.Drawing.Point(181, 352)
        Me.Txt2ANetVal.Name = "Txt2ANetVal"
        Me.Txt2ANetVal.Size = New System.Drawing.Size(81, 17)
        Me.Txt2ANetVal.TabIndex = 1095
        Me.Txt2ANetVal.Text = "0.00"
        Me.Txt2ANetVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt2ACESS
        '
        Me.Txt2ACESS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt2ACESS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt2ACESS.ForeColor = System.Drawing.Color.Purple
        Me.Txt2ACESS.Location = New System.Drawing.Point(626, 352)
        Me.Txt2ACESS.Name = "Txt2ACESS"
        Me.Txt2ACESS.Size = New System.Drawing.Size(80, 17)
        Me.Txt2ACESS.TabIndex = 1087
        Me.Txt2ACESS.Text = "0.00"
        Me.Txt2ACESS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt2ASGST
        '
        Me.Txt2ASGST.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt2ASGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt2ASGST.ForeColor = System.Drawing.Color.Purple
        Me.Txt2ASGST.Location = New System.Drawing.Point(514, 352)
        Me.Txt2ASGST.Name = "Txt2ASGST"
        Me.Txt2ASGST.Size = New System.Drawing.Size(81, 17)
        Me.Txt2ASGST.TabIndex = 1088
        Me.Txt2ASGST.Text = "0.00"
        Me.Txt2ASGST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt2ACGST
        '
        Me.Txt2ACGST.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt2ACGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt2ACGST.ForeColor = System.Drawing.Color.Purple
        Me.Txt2ACGST.Location = New System.Drawing.Point(401, 352)
        Me.Txt2ACGST.Name = "Txt2ACGST"
        Me.Txt2ACGST.Size = New System.Drawing.Size(81, 17)
        Me.Txt2ACGST.TabIndex = 1090
        Me.Txt2ACGST.Text = "0.00"
        Me.Txt2ACGST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt2AIGST
        '
        Me.Txt2AIGST.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt2AIGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt2AIGST.ForeColor = System.Drawing.Color.Purple
        Me.Txt2AIGST.Location = New System.Drawing.Point(288, 352)
        Me.Txt2AIGST.Name = "Txt2AIGST"
        Me.Txt2AIGST.Size = New System.Drawing.Size(81, 17)
        Me.Txt2AIGST.TabIndex = 1089
        Me.Txt2AIGST.Text = "0.00"
        Me.Txt2AIGST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl2ACount
        '
        Me.Lbl2ACount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lbl2ACount.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl2ACount.Location = New System.Drawing.Point(750, 351)
        Me.Lbl2ACount.Name = "Lbl2ACount"
        Me.Lbl2ACount.Size = New System.Drawing.Size(40, 19)
        Me.Lbl2ACount.TabIndex = 787
        Me.Lbl2ACount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Btn2APrint
        '
        Me.Btn2APrint.BackColor = System.Drawing.Color.White
        Me.Btn2APrint.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn2APrint.Location = New System.Drawing.Point(751, 377)
        Me.Btn2APrint.Name = "Btn2APrint"
        Me.Btn2APrint.Size = New System.Drawing.Size(37, 36)
        Me.Btn2APrint.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.Btn2APrint.TabIndex = 11
        Me.Btn2APrint.TabStop = False
        Me.Btn2APrint.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btn2APrint.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(712, 353)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 14)
        Me.Label15.TabIndex = 788
        Me.Label15.Text = "Count"
        '
        'Txt2ASearch
        '
        Me.Txt2ASearch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Txt2ASearch.ActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt2ASearch.ActiveForeColor = System.Drawing.Color.Black
        Me.Txt2ASearch.AllowHelp = False
        Me.Txt2ASearch.AllowsNegative = False
        Me.Txt2ASearch.AllowsSpaces = True
        Me.Txt2ASearch.AllowType = False
        Me.Txt2ASearch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.Txt2ASearch.CharCase = True
        Me.Txt2ASearch.conStr = Nothing
        Me.Txt2ASearch.DecimalsPlaces = CType(0, Short)
        Me.Txt2ASearch.EnableHelpButton = False
        Me.Txt2ASearch.ForeColor = System.Drawing.Color.Black
        Me.Txt2ASearch.HasParentCntrl = True
        Me.Txt2ASearch.HelpFieldName = ""
        Me.Txt2ASearch.HelpImage = Nothing
        Me.Txt2ASearch.HelpKeyField = ""
        Me.Txt2ASearch.InActiveBackColor = System.Drawing.Color.White
        Me.Txt2ASearch.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.Txt2ASearch.InActiveForeColor = System.Drawing.Color.Black
        Me.Txt2ASearch.Location = New System.Drawing.Point(44, 350)
        Me.Txt2ASearch.MaxValue = 999999999999999.0R
        Me.Txt2ASearch.MinValue = 0.0R
        Me.Txt2ASearch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.Txt2ASearch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.Txt2ASearch.Name = "Txt2ASearch"
        Me.Txt2ASearch.OpenHelpUp = False
        Me.Txt2ASearch.PinCode = False
        Me.Txt2ASearch.Size = New System.Drawing.Size(64, 20)
        Me.Txt2ASearch.TabIndex = 14
        Me.Txt2ASearch.TableName = ""
        Me.Txt2ASearch.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(3, 353)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(42, 14)
        Me.Label16.TabIndex = 786
        Me.Label16.Text = "Search"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(261, 353)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(30, 14)
        Me.Label17.TabIndex = 1094
        Me.Label17.Text = "IGST"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(109, 353)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(74, 14)
        Me.Label18.TabIndex = 1096
        Me.Label18.Text = "Taxable Value"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(369, 353)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 14)
        Me.Label19.TabIndex = 1093
        Me.Label19.Text = "CGST"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(482, 353)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(35, 14)
        Me.Label20.TabIndex = 1092
        Me.Label20.Text = "SGST"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(595, 353)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(34, 14)
        Me.Label21.TabIndex = 1091
        Me.Label21.Text = "CESS"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label22.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(0, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(796, 31)
        Me.Label22.TabIndex = 1156
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Dg2A
        '
        Me.Dg2A.AllowUserToAddRows = False
        Me.Dg2A.AllowUserToDeleteRows = False
        Me.Dg2A.AllowUserToOrderColumns = True
        Me.Dg2A.BackgroundColor = System.Drawing.Color.LightYellow
        Me.Dg2A.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.Dg2A.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.Dg2A.ColumnHeadersHeight = 30
        Me.Dg2A.EnableHeadersVisualStyles = False
        Me.Dg2A.GridColor = System.Drawing.Color.Ivory
        Me.Dg2A.Location = New System.Drawing.Point(6, 34)
        Me.Dg2A.MultiSelect = False
        Me.Dg2A.Name = "Dg2A"
        Me.Dg2A.ReadOnly = True
        Me.Dg2A.RowHeadersVisible = False
        Me.Dg2A.Size = New System.Drawing.Size(785, 313)
        Me.Dg2A.TabIndex = 1
        Me.Dg2A.TabStop = False
        '
        'pnlMonthly
        '
        Me.pnlMonthly.BackColor = System.Drawing.Color.White
        Me.pnlMonthly.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMonthly.Controls.Add(Me.btnI3)
        Me.pnlMonthly.Controls.Add(Me.btnI2)
        Me.pnlMonthly.Controls.Add(Me.btnI1)
        Me.pnlMonthly.Controls.Add(Me.btnI12)
        Me.pnlMonthly.Controls.Add(Me.btnI11)
        Me.pnlMonthly.Controls.Add(Me.btnI10)
        Me.pnlMonthly.Controls.Add(Me.btnI9)
        Me.pnlMonthly.Controls.Add(Me.btnI8)
        Me.pnlMonthly.Controls.Add(Me.btnI7)
        Me.pnlMonthly.Controls.Add(Me.btnI6)
        Me.pnlMonthly.Controls.Add(Me.btnI5)
        Me.pnlMonthly.Controls.Add(Me.btnI4)
        Me.pnlMonthly.Controls.Add(Me.lblfileLocation)
        Me.pnlMonthly.Controls.Add(Me.btnBulkDwnldBack)
        Me.pnlMonthly.Controls.Add(Me.btncaptchaRefresh)
        Me.pnlMonthly.Controls.Add(Me.btn2B3)
        Me.pnlMonthly.Controls.Add(Me.btn2B2)
        Me.pnlMonthly.Controls.Add(Me.btn2B1)
        Me.pnlMonthly.Controls.Add(Me.btn2B12)
        Me.pnlMonthly.Controls.Add(Me.btn2B11)
        Me.pnlMonthly.Controls.Add(Me.btn2B10)
        Me.pnlMonthly.Controls.Add(Me.btn2B9)
        Me.pnlMonthly.Controls.Add(Me.btn2B8)
        Me.pnlMonthly.Controls.Add(Me.btn2B7)
        Me.pnlMonthly.Controls.Add(Me.btn2B5)
        Me.pnlMonthly.Controls.Add(Me.btn2B6)
        Me.pnlMonthly.Controls.Add(Me.btn2B4)
        Me.pnlMonthly.Controls.Add(Me.chkDwldStatus)
        Me.pnlMonthly.Controls.Add(Me.btnWProceed)
        Me.pnlMonthly.Controls.Add(Me.chkMnth12)
        Me.pnlMonthly.Controls.Add(Me.chkMnth11)
        Me.pnlMonthly.Controls.Add(Me.chkMnth10)
        Me.pnlMonthly.Controls.Add(Me.chkMnth9)
        Me.pnlMonthly.Controls.Add(Me.chkMnth8)
        Me.pnlMonthly.Controls.Add(Me.chkMnth1)
        Me.pnlMonthly.Controls.Add(Me.chkMnth2)
        Me.pnlMonthly.Controls.Add(Me.chkMnth7)
        Me.pnlMonthly.Controls.Add(Me.chkMnth3)
        Me.pnlMonthly.Controls.Add(Me.chkMnth6)
        Me.pnlMonthly.Controls.Add(Me.chkMnth5)
        Me.pnlMonthly.Controls.Add(Me.chkMnth4)
        Me.pnlMonthly.Controls.Add(Me.chkAllMnth)
        Me.pnlMonthly.Location = New System.Drawing.Point(421, 22)
        Me.pnlMonthly.Name = "pnlMonthly"
        Me.pnlMonthly.Size = New System.Drawing.Size(374, 273)
        Me.pnlMonthly.TabIndex = 1192
        Me.pnlMonthly.Visible = False
        '
        'btnI3
        '
        Me.btnI3.BackColor = System.Drawing.Color.MintCream
        Me.btnI3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnI3.Location = New System.Drawing.Point(312, 155)
        Me.btnI3.Name = "btnI3"
        Me.btnI3.Size = New System.Drawing.Size(38, 22)
        Me.btnI3.TabIndex = 1179
        Me.btnI3.Text = "Import"
        Me.btnI3.UseCompatibleTextRendering = True
        Me.btnI3.UseVisualStyleBackColor = False
        Me.btnI3.Visible = False
        '
        'btnI2
        '
        Me.btnI2.BackColor = System.Drawing.Color.MintCream
        Me.btnI2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnI2.Location = New System.Drawing.Point(312, 131)
        Me.btnI2.Name = "btnI2"
        Me.btnI2.Size = New System.Drawing.Size(38, 22)
        Me.btnI2.TabIndex = 1178
        Me.btnI2.Text = "Import"
        Me.btnI2.UseCompatibleTextRendering = True
        Me.btnI2.UseVisualStyleBackColor = False
        Me.btnI2.Visible = False
        '
        'btnI1
        '
        Me.btnI1.BackColor = System.Drawing.Color.MintCream
        Me.btnI1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnI1.Location = New System.Drawing.Point(312, 107)
        Me.btnI1.Name = "btnI1"
        Me.btnI1.Size = New System.Drawing.Size(38, 22)
        Me.btnI1.TabIndex = 1177
        Me.btnI1.Text = "Import"
        Me.btnI1.UseCompatibleTextRendering = True
        Me.btnI1.UseVisualStyleBackColor = False
        Me.btnI1.Visible = False
        '
        'btnI12
        '
        Me.btnI12.BackColor = System.Drawing.Color.MintCream
        Me.btnI12.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnI12.Location = New System.Drawing.Point(312, 83)
        Me.btnI12.Name = "btnI12"
        Me.btnI12.Size = New System.Drawing.Size(38, 22)
        Me.btnI12.TabIndex = 1176
        Me.btnI12.Text = "Import"
        Me.btnI12.UseCompatibleTextRendering = True
        Me.btnI12.UseVisualStyleBackColor = False
        Me.btnI12.Visible = False
        '
        'btnI11
        '
        Me.btnI11.BackColor = System.Drawing.Color.MintCream
        Me.btnI11.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnI11.Location = New System.Drawing.Point(312, 59)
        Me.btnI11.Name = "btnI11"
        Me.btnI11.Size = New System.Drawing.Size(38, 22)
        Me.btnI11.TabIndex = 1175
        Me.btnI11.Text = "Import"
        Me.btnI11.UseCompatibleTextRendering = True
        Me.btnI11.UseVisualStyleBackColor = False
        Me.btnI11.Visible = False
        '
        'btnI10
        '
        Me.btnI10.BackColor = System.Drawing.Color.MintCream
        Me.btnI10.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnI10.Location = New System.Drawing.Point(312, 35)
        Me.btnI10.Name = "btnI10"
        Me.btnI10.Size = New System.Drawing.Size(38, 22)
        Me.btnI10.TabIndex = 1174
        Me.btnI10.Text = "Import"
        Me.btnI10.UseCompatibleTextRendering = True
        Me.btnI10.UseVisualStyleBackColor = False
        Me.btnI10.Visible = False
        '
        'btnI9
        '
        Me.btnI9.BackColor = System.Drawing.Color.MintCream
        Me.btnI9.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnI9.Location = New System.Drawing.Point(128, 155)
        Me.btnI9.Name = "btnI9"
        Me.btnI9.Size = New System.Drawing.Size(38, 22)
        Me.btnI9.TabIndex = 1173
        Me.btnI9.Text = "Import"
        Me.btnI9.UseCompatibleTextRendering = True
        Me.btnI9.UseVisualStyleBackColor = False
        Me.btnI9.Visible = False
        '
        'btnI8
        '
        Me.btnI8.BackColor = System.Drawing.Color.MintCream
        Me.btnI8.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnI8.Location = New System.Drawing.Point(128, 131)
        Me.btnI8.Name = "btnI8"
        Me.btnI8.Size = New System.Drawing.Size(38, 22)
        Me.btnI8.TabIndex = 1172
        Me.btnI8.Text = "Import"
        Me.btnI8.UseCompatibleTextRendering = True
        Me.btnI8.UseVisualStyleBackColor = False
        Me.btnI8.Visible = False
        '
        'btnI7
        '
        Me.btnI7.BackColor = System.Drawing.Color.MintCream
        Me.btnI7.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnI7.Location = New System.Drawing.Point(128, 107)
        Me.btnI7.Name = "btnI7"
        Me.btnI7.Size = New System.Drawing.Size(38, 22)
        Me.btnI7.TabIndex = 1171
        Me.btnI7.Text = "Import"
        Me.btnI7.UseCompatibleTextRendering = True
        Me.btnI7.UseVisualStyleBackColor = False
        Me.btnI7.Visible = False
        '
        'btnI6
        '
        Me.btnI6.BackColor = System.Drawing.Color.MintCream
        Me.btnI6.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnI6.Location = New System.Drawing.Point(128, 83)
        Me.btnI6.Name = "btnI6"
        Me.btnI6.Size = New System.Drawing.Size(38, 22)
        Me.btnI6.TabIndex = 1170
        Me.btnI6.Text = "Import"
        Me.btnI6.UseCompatibleTextRendering = True
        Me.btnI6.UseVisualStyleBackColor = False
        Me.btnI6.Visible = False
        '
        'btnI5
        '
        Me.btnI5.BackColor = System.Drawing.Color.MintCream
        Me.btnI5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnI5.Location = New System.Drawing.Point(128, 59)
        Me.btnI5.Name = "btnI5"
        Me.btnI5.Size = New System.Drawing.Size(38, 22)
        Me.btnI5.TabIndex = 1169
        Me.btnI5.Text = "Import"
        Me.btnI5.UseCompatibleTextRendering = True
        Me.btnI5.UseVisualStyleBackColor = False
        Me.btnI5.Visible = False
        '
        'btnI4
        '
        Me.btnI4.BackColor = System.Drawing.Color.MintCream
        Me.btnI4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnI4.Location = New System.Drawing.Point(128, 35)
        Me.btnI4.Name = "btnI4"
        Me.btnI4.Size = New System.Drawing.Size(38, 22)
        Me.btnI4.TabIndex = 1168
        Me.btnI4.Text = "Import"
        Me.btnI4.UseCompatibleTextRendering = True
        Me.btnI4.UseVisualStyleBackColor = False
        Me.btnI4.Visible = False
        '
        'lblfileLocation
        '
        Me.lblfileLocation.AutoSize = True
        Me.lblfileLocation.BackColor = System.Drawing.Color.MintCream
        Me.lblfileLocation.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblfileLocation.ForeColor = System.Drawing.Color.Navy
        Me.lblfileLocation.Location = New System.Drawing.Point(76, 247)
        Me.lblfileLocation.Name = "lblfileLocation"
        Me.lblfileLocation.Size = New System.Drawing.Size(226, 14)
        Me.lblfileLocation.TabIndex = 1167
        Me.lblfileLocation.Text = "  GOTO DOWNLOADED XLS FILE LOCATION  "
        Me.lblfileLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBulkDwnldBack
        '
        Me.btnBulkDwnldBack.BackColor = System.Drawing.Color.White
        Me.btnBulkDwnldBack.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnBulkDwnldBack.FlatAppearance.BorderSize = 0
        Me.btnBulkDwnldBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBulkDwnldBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBulkDwnldBack.ForeColor = System.Drawing.Color.Red
        Me.btnBulkDwnldBack.Location = New System.Drawing.Point(342, 3)
        Me.btnBulkDwnldBack.Name = "btnBulkDwnldBack"
        Me.btnBulkDwnldBack.Size = New System.Drawing.Size(25, 22)
        Me.btnBulkDwnldBack.TabIndex = 849
        Me.btnBulkDwnldBack.TabStop = False
        Me.btnBulkDwnldBack.Text = "X"
        Me.btnBulkDwnldBack.UseVisualStyleBackColor = False
        '
        'btncaptchaRefresh
        '
        Me.btncaptchaRefresh.BackgroundImage = CType(resources.GetObject("btncaptchaRefresh.BackgroundImage"), System.Drawing.Image)
        Me.btncaptchaRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btncaptchaRefresh.Location = New System.Drawing.Point(331, 214)
        Me.btncaptchaRefresh.Name = "btncaptchaRefresh"
        Me.btncaptchaRefresh.Size = New System.Drawing.Size(31, 27)
        Me.btncaptchaRefresh.TabIndex = 848
        Me.btncaptchaRefresh.UseVisualStyleBackColor = True
        '
        'btn2B3
        '
        Me.btn2B3.BackColor = System.Drawing.Color.White
        Me.btn2B3.Image = CType(resources.GetObject("btn2B3.Image"), System.Drawing.Image)
        Me.btn2B3.Location = New System.Drawing.Point(284, 155)
        Me.btn2B3.Name = "btn2B3"
        Me.btn2B3.Size = New System.Drawing.Size(25, 22)
        Me.btn2B3.TabIndex = 847
        Me.btn2B3.UseVisualStyleBackColor = False
        Me.btn2B3.Visible = False
        '
        'btn2B2
        '
        Me.btn2B2.BackColor = System.Drawing.Color.White
        Me.btn2B2.Image = CType(resources.GetObject("btn2B2.Image"), System.Drawing.Image)
        Me.btn2B2.Location = New System.Drawing.Point(284, 131)
        Me.btn2B2.Name = "btn2B2"
        Me.btn2B2.Size = New System.Drawing.Size(25, 22)
        Me.btn2B2.TabIndex = 846
        Me.btn2B2.UseVisualStyleBackColor = False
        Me.btn2B2.Visible = False
        '
        'btn2B1
        '
        Me.btn2B1.BackColor = System.Drawing.Color.White
        Me.btn2B1.Image = CType(resources.GetObject("btn2B1.Image"), System.Drawing.Image)
        Me.btn2B1.Location = New System.Drawing.Point(284, 107)
        Me.btn2B1.Name = "btn2B1"
        Me.btn2B1.Size = New System.Drawing.Size(25, 22)
        Me.btn2B1.TabIndex = 845
        Me.btn2B1.UseVisualStyleBackColor = False
        Me.btn2B1.Visible = False
        '
        'btn2B12
        '
        Me.btn2B12.BackColor = System.Drawing.Color.White
        Me.btn2B12.ForeColor = System.Drawing.Color.Gray
        Me.btn2B12.Image = CType(resources.GetObject("btn2B12.Image"), System.Drawing.Image)
        Me.btn2B12.Location = New System.Drawing.Point(284, 83)
        Me.btn2B12.Name = "btn2B12"
        Me.btn2B12.Size = New System.Drawing.Size(25, 22)
        Me.btn2B12.TabIndex = 844
        Me.btn2B12.Text = "C"
        Me.btn2B12.UseVisualStyleBackColor = False
        Me.btn2B12.Visible = False
        '
        'btn2B11
        '
        Me.btn2B11.BackColor = System.Drawing.Color.White
        Me.btn2B11.Image = CType(resources.GetObject("btn2B11.Image"), System.Drawing.Image)
        Me.btn2B11.Location = New System.Drawing.Point(284, 59)
        Me.btn2B11.Name = "btn2B11"
        Me.btn2B11.Size = New System.Drawing.Size(25, 22)
        Me.btn2B11.TabIndex = 843
        Me.btn2B11.UseVisualStyleBackColor = False
        Me.btn2B11.Visible = False
        '
        'btn2B10
        '
        Me.btn2B10.BackColor = System.Drawing.Color.White
        Me.btn2B10.Image = CType(resources.GetObject("btn2B10.Image"), System.Drawing.Image)
        Me.btn2B10.Location = New System.Drawing.Point(284, 35)
        Me.btn2B10.Name = "btn2B10"
        Me.btn2B10.Size = New System.Drawing.Size(25, 22)
        Me.btn2B10.TabIndex = 842
        Me.btn2B10.UseVisualStyleBackColor = False
        Me.btn2B10.Visible = False
        '
        'btn2B9
        '
        Me.btn2B9.BackColor = System.Drawing.Color.White
        Me.btn2B9.Image = CType(resources.GetObject("btn2B9.Image"), System.Drawing.Image)
        Me.btn2B9.Location = New System.Drawing.Point(99, 155)
        Me.btn2B9.Name = "btn2B9"
        Me.btn2B9.Size = New System.Drawing.Size(25, 22)
        Me.btn2B9.TabIndex = 841
        Me.btn2B9.UseVisualStyleBackColor = False
        Me.btn2B9.Visible = False
        '
        'btn2B8
        '
        Me.btn2B8.BackColor = System.Drawing.Color.White
        Me.btn2B8.ForeColor = System.Drawing.Color.Gray
        Me.btn2B8.Image = CType(resources.GetObject("btn2B8.Image"), System.Drawing.Image)
        Me.btn2B8.Location = New System.Drawing.Point(99, 131)
        Me.btn2B8.Name = "btn2B8"
        Me.btn2B8.Size = New System.Drawing.Size(25, 22)
        Me.btn2B8.TabIndex = 840
        Me.btn2B8.Text = "C"
        Me.btn2B8.UseVisualStyleBackColor = False
        Me.btn2B8.Visible = False
        '
        'btn2B7
        '
        Me.btn2B7.BackColor = System.Drawing.Color.White
        Me.btn2B7.ForeColor = System.Drawing.Color.Gray
        Me.btn2B7.Image = CType(resources.GetObject("btn2B7.Image"), System.Drawing.Image)
        Me.btn2B7.Location = New System.Drawing.Point(99, 107)
        Me.btn2B7.Name = "btn2B7"
        Me.btn2B7.Size = New System.Drawing.Size(25, 22)
        Me.btn2B7.TabIndex = 839
        Me.btn2B7.Text = "C"
        Me.btn2B7.UseVisualStyleBackColor = False
        Me.btn2B7.Visible = False
        '
        'btn2B5
        '
        Me.btn2B5.BackColor = System.Drawing.Color.White
        Me.btn2B5.Image = CType(resources.GetObject("btn2B5.Image"), System.Drawing.Image)
        Me.btn2B5.Location = New System.Drawing.Point(99, 59)
        Me.btn2B5.Name = "btn2B5"
        Me.btn2B5.Size = New System.Drawing.Size(25, 22)
        Me.btn2B5.TabIndex = 837
        Me.btn2B5.UseVisualStyleBackColor = False
        Me.btn2B5.Visible = False
        '
        'btn2B6
        '
        Me.btn2B6.BackColor = System.Drawing.Color.White
        Me.btn2B6.Image = CType(resources.GetObject("btn2B6.Image"), System.Drawing.Image)
        Me.btn2B6.Location = New System.Drawing.Point(99, 83)
        Me.btn2B6.Name = "btn2B6"
        Me.btn2B6.Size = New System.Drawing.Size(25, 22)
        Me.btn2B6.TabIndex = 838
        Me.btn2B6.UseVisualStyleBackColor = False
        Me.btn2B6.Visible = False
        '
        'btn2B4
        '
        Me.btn2B4.BackColor = System.Drawing.Color.White
        Me.btn2B4.Image = CType(resources.GetObject("btn2B4.Image"), System.Drawing.Image)
        Me.btn2B4.Location = New System.Drawing.Point(99, 35)
        Me.btn2B4.Name = "btn2B4"
        Me.btn2B4.Size = New System.Drawing.Size(25, 22)
        Me.btn2B4.TabIndex = 836
        Me.btn2B4.UseVisualStyleBackColor = False
        Me.btn2B4.Visible = False
        '
        'chkDwldStatus
        '
        Me.chkDwldStatus.AutoSize = True
        Me.chkDwldStatus.Checked = True
        Me.chkDwldStatus.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDwldStatus.ForeColor = System.Drawing.Color.Maroon
        Me.chkDwldStatus.Location = New System.Drawing.Point(22, 224)
        Me.chkDwldStatus.Name = "chkDwldStatus"
        Me.chkDwldStatus.Size = New System.Drawing.Size(199, 18)
        Me.chkDwldStatus.TabIndex = 15
        Me.chkDwldStatus.Text = "Only download if file is not available"
        Me.chkDwldStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDwldStatus.UseVisualStyleBackColor = True
        '
        'btnWProceed
        '
        Me.btnWProceed.BackColor = System.Drawing.Color.Honeydew
        Me.btnWProceed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWProceed.ForeColor = System.Drawing.Color.Green
        Me.btnWProceed.Location = New System.Drawing.Point(95, 185)
        Me.btnWProceed.Name = "btnWProceed"
        Me.btnWProceed.Size = New System.Drawing.Size(183, 33)
        Me.btnWProceed.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.btnWProceed.TabIndex = 14
        Me.btnWProceed.Text = "PROCEED TO DOWNLOAD"
        Me.btnWProceed.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnWProceed.UseVisualStyleBackColor = False
        '
        'chkMnth12
        '
        Me.chkMnth12.AutoSize = True
        Me.chkMnth12.Location = New System.Drawing.Point(209, 85)
        Me.chkMnth12.Name = "chkMnth12"
        Me.chkMnth12.Size = New System.Drawing.Size(75, 18)
        Me.chkMnth12.TabIndex = 10
        Me.chkMnth12.Text = "December"
        Me.chkMnth12.UseVisualStyleBackColor = True
        '
        'chkMnth11
        '
        Me.chkMnth11.AutoSize = True
        Me.chkMnth11.Location = New System.Drawing.Point(209, 61)
        Me.chkMnth11.Name = "chkMnth11"
        Me.chkMnth11.Size = New System.Drawing.Size(75, 18)
        Me.chkMnth11.TabIndex = 9
        Me.chkMnth11.Text = "November"
        Me.chkMnth11.UseVisualStyleBackColor = True
        '
        'chkMnth10
        '
        Me.chkMnth10.AutoSize = True
        Me.chkMnth10.Location = New System.Drawing.Point(209, 37)
        Me.chkMnth10.Name = "chkMnth10"
        Me.chkMnth10.Size = New System.Drawing.Size(65, 18)
        Me.chkMnth10.TabIndex = 8
        Me.chkMnth10.Text = "October"
        Me.chkMnth10.UseVisualStyleBackColor = True
        '
        'chkMnth9
        '
        Me.chkMnth9.AutoSize = True
        Me.chkMnth9.Location = New System.Drawing.Point(22, 157)
        Me.chkMnth9.Name = "chkMnth9"
        Me.chkMnth9.Size = New System.Drawing.Size(78, 18)
        Me.chkMnth9.TabIndex = 7
        Me.chkMnth9.Text = "September"
        Me.chkMnth9.UseVisualStyleBackColor = True
        '
        'chkMnth8
        '
        Me.chkMnth8.AutoSize = True
        Me.chkMnth8.Location = New System.Drawing.Point(22, 133)
        Me.chkMnth8.Name = "chkMnth8"
        Me.chkMnth8.Size = New System.Drawing.Size(61, 18)
        Me.chkMnth8.TabIndex = 6
        Me.chkMnth8.Text = "August"
        Me.chkMnth8.UseVisualStyleBackColor = True
        '
        'chkMnth1
        '
        Me.chkMnth1.AutoSize = True
        Me.chkMnth1.Location = New System.Drawing.Point(209, 109)
        Me.chkMnth1.Name = "chkMnth1"
        Me.chkMnth1.Size = New System.Drawing.Size(65, 18)
        Me.chkMnth1.TabIndex = 11
        Me.chkMnth1.Text = "January"
        Me.chkMnth1.UseVisualStyleBackColor = True
        '
        'chkMnth2
        '
        Me.chkMnth2.AutoSize = True
        Me.chkMnth2.Location = New System.Drawing.Point(209, 133)
        Me.chkMnth2.Name = "chkMnth2"
        Me.chkMnth2.Size = New System.Drawing.Size(70, 18)
        Me.chkMnth2.TabIndex = 12
        Me.chkMnth2.Text = "February"
        Me.chkMnth2.UseVisualStyleBackColor = True
        '
        'chkMnth7
        '
        Me.chkMnth7.AutoSize = True
        Me.chkMnth7.Location = New System.Drawing.Point(22, 109)
        Me.chkMnth7.Name = "chkMnth7"
        Me.chkMnth7.Size = New System.Drawing.Size(45, 18)
        Me.chkMnth7.TabIndex = 5
        Me.chkMnth7.Text = "July"
        Me.chkMnth7.UseVisualStyleBackColor = True
        '
        'chkMnth3
        '
        Me.chkMnth3.AutoSize = True
        Me.chkMnth3.Location = New System.Drawing.Point(209, 157)
        Me.chkMnth3.Name = "chkMnth3"
        Me.chkMnth3.Size = New System.Drawing.Size(56, 18)
        Me.chkMnth3.TabIndex = 13
        Me.chkMnth3.Text = "March"
        Me.chkMnth3.UseVisualStyleBackColor = True
        '
        'chkMnth6
        '
        Me.chkMnth6.AutoSize = True
        Me.chkMnth6.Location = New System.Drawing.Point(22, 85)
        Me.chkMnth6.Name = "chkMnth6"
        Me.chkMnth6.Size = New System.Drawing.Size(49, 18)
        Me.chkMnth6.TabIndex = 4
        Me.chkMnth6.Text = "June"
        Me.chkMnth6.UseVisualStyleBackColor = True
        '
        'chkMnth5
        '
        Me.chkMnth5.AutoSize = True
        Me.chkMnth5.Location = New System.Drawing.Point(22, 61)
        Me.chkMnth5.Name = "chkMnth5"
        Me.chkMnth5.Size = New System.Drawing.Size(46, 18)
        Me.chkMnth5.TabIndex = 3
        Me.chkMnth5.Text = "May"
        Me.chkMnth5.UseVisualStyleBackColor = True
        '
        'chkMnth4
        '
        Me.chkMnth4.AutoSize = True
        Me.chkMnth4.Location = New System.Drawing.Point(22, 37)
        Me.chkMnth4.Name = "chkMnth4"
        Me.chkMnth4.Size = New System.Drawing.Size(48, 18)
        Me.chkMnth4.TabIndex = 2
        Me.chkMnth4.Text = "April"
        Me.chkMnth4.UseVisualStyleBackColor = True
        '
        'chkAllMnth
        '
        Me.chkAllMnth.AutoSize = True
        Me.chkAllMnth.Location = New System.Drawing.Point(22, 9)
        Me.chkAllMnth.Name = "chkAllMnth"
        Me.chkAllMnth.Size = New System.Drawing.Size(70, 18)
        Me.chkAllMnth.TabIndex = 1
        Me.chkAllMnth.Text = "All Month"
        Me.chkAllMnth.UseVisualStyleBackColor = True
        '
        'btn2BtoInvoice
        '
        Me.btn2BtoInvoice.BackColor = System.Drawing.Color.White
        Me.btn2BtoInvoice.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2BtoInvoice.ForeColor = System.Drawing.Color.Teal
        Me.btn2BtoInvoice.Location = New System.Drawing.Point(408, 1)
        Me.btn2BtoInvoice.Name = "btn2BtoInvoice"
        Me.btn2BtoInvoice.Size = New System.Drawing.Size(54, 20)
        Me.btn2BtoInvoice.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Theme5
        Me.btn2BtoInvoice.TabIndex = 1193
        Me.btn2BtoInvoice.Text = "2B-Doc"
        Me.btn2BtoInvoice.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btn2BtoInvoice.UseCompatibleTextRendering = True
        Me.btn2BtoInvoice.UseVisualStyleBackColor = False
        Me.btn2BtoInvoice.Visible = False
        '
        'GSTR2B
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(796, 513)
        Me.Controls.Add(Me.PnlMain)
        Me.Controls.Add(Me.btn2BtoInvoice)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btn2bHelp)
        Me.Controls.Add(Me.PnlMonth)
        Me.Controls.Add(Me.btnAllGSTR2b)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.LblProcess)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnl2ANew)
        Me.Controls.Add(Me.pnlHelp)
        Me.Controls.Add(Me.PnlExport)
        Me.Controls.Add(Me.pnlMonthly)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GSTR2B"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GSTR2B"
        Me.PnlMain.ResumeLayout(False)
        Me.pnlGrid.ResumeLayout(False)
        Me.pnlGrid.PerformLayout()
        CType(Me.DgGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlSummary.ResumeLayout(False)
        CType(Me.DgSummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlCreditTaken.ResumeLayout(False)
        Me.PnlCreditTaken.PerformLayout()
        Me.pnlHelp.ResumeLayout(False)
        Me.pnlHelp.PerformLayout()
        CType(Me.dgHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlMonth.ResumeLayout(False)
        Me.PnlMonth.PerformLayout()
        Me.pnl2AAcount.ResumeLayout(False)
        Me.pnlSingleXlsOption.ResumeLayout(False)
        Me.pnlSingleXlsOption.PerformLayout()
        Me.PnlExport.ResumeLayout(False)
        Me.PnlExport.PerformLayout()
        Me.PnlFlag.ResumeLayout(False)
        Me.PnlFlag.PerformLayout()
        Me.PnlPeriod.ResumeLayout(False)
        Me.PnlPeriod.PerformLayout()
        Me.PnlFormType.ResumeLayout(False)
        Me.PnlFormType.PerformLayout()
        Me.PnlType.ResumeLayout(False)
        Me.PnlType.PerformLayout()
        Me.pnl2ANew.ResumeLayout(False)
        Me.PnlGrid2A.ResumeLayout(False)
        Me.PnlGrid2A.PerformLayout()
        CType(Me.Dg2A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMonthly.ResumeLayout(False)
        Me.pnlMonthly.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
