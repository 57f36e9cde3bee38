Namespace ValriLio
Partial Class eInvoice
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BtneInvoiceCan = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtneInvoice = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Pnlgrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.lblCnt = New System.Windows.Forms.Label()
        Me.CboMonth = New System.Windows.Forms.ComboBox()
        Me.btnGoDate = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTODate = New System.Windows.Forms.Label()
        Me.DtFrom = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.DtTo = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.btnQuickIRNInfo = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnDirectCancel = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnDirecteInvoice = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblBARCode = New System.Windows.Forms.Label()
        Me.lblQrCode = New System.Windows.Forms.Label()
        Me.btnShowColor = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnPrintInvoice = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtAParty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.btnAParty = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CboFPState = New System.Windows.Forms.ComboBox()
        Me.CboFExFormat = New System.Windows.Forms.ComboBox()
        Me.CboFInvType = New System.Windows.Forms.ComboBox()
        Me.cboFSelected = New System.Windows.Forms.ComboBox()
        Me.BtnPrint = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnImport = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.RdAAllParty = New System.Windows.Forms.RadioButton()
        Me.CboFBType = New System.Windows.Forms.ComboBox()
        Me.BtnResetUploaded = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnSetUploaded = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.cboFUploaded = New System.Windows.Forms.ComboBox()
        Me.BtnCancelInvDet = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnIRNDet = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.chkAll = New System.Windows.Forms.CheckBox()
        Me.BtnCrNote = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnDbNote = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnTaxInv = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.RdASelParty = New System.Windows.Forms.RadioButton()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.LblFExFormat = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.LblFInvType = New System.Windows.Forms.Label()
        Me.lblSearch = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblBulkPrompt = New System.Windows.Forms.Label()
        Me.chkeWayBill = New System.Windows.Forms.CheckBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.PnlIRNDet = New System.Windows.Forms.Panel()
        Me.TxtSIGNQRCD = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtAckNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtIRNDate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.chkUploaded = New System.Windows.Forms.CheckBox()
        Me.DtIRN = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.TxtIRN = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.BtnIRNDetSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnIRNDetBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.PnlCancelInv = New System.Windows.Forms.Panel()
        Me.txtCANdate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CboCanRsn = New System.Windows.Forms.ComboBox()
        Me.TxtCanRem = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnCancelInvSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnCancelInvBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PnlImport = New System.Windows.Forms.Panel()
        Me.RdJson = New System.Windows.Forms.RadioButton()
        Me.RdXL = New System.Windows.Forms.RadioButton()
        Me.BtnBrowse = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtImpPath = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BtnImportM = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnImportBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PnlParty = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.btnProceed = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnAll = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnFilter = New System.Windows.Forms.Button()
        Me.BtnPartyBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtMSearch = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.DgPartyH = New System.Windows.Forms.DataGridView()
        Me.DgPMark = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgPName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPGstNoH = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPCLBAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPTypeStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlPrint = New System.Windows.Forms.Panel()
        Me.BtnBrowsePrint = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtPrintFileName = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtnPrintM = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnPrintBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pnlQRCode = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btnQrCodeExit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DgEMARK = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Dgprepared = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBTYPESTR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgEXFORMAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgINVCTYPESTR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DDgDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBILL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPGSTNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPState = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgREMARK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIRN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIRNDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgACKNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCANDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCANRsn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCANREM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgEIFlName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSIGNQRCD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgINVCTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblDocNo = New System.Windows.Forms.Label()
        Me.lblDocDate = New System.Windows.Forms.Label()
        Me.btnLogin = New mySWTOOL.melraRel.MyButton.StylishButton()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnlgrid.SuspendLayout()
        Me.PnlIRNDet.SuspendLayout()
        Me.PnlCancelInv.SuspendLayout()
        Me.PnlImport.SuspendLayout()
        Me.PnlParty.SuspendLayout()
        CType(Me.DgPartyH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlPrint.SuspendLayout()
        Me.pnlQRCode.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtneInvoiceCan
        '
        Me.BtneInvoiceCan.BackColor = System.Drawing.Color.Snow
        Me.BtneInvoiceCan.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtneInvoiceCan.FlatAppearance.BorderSize = 2
        Me.BtneInvoiceCan.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtneInvoiceCan.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtneInvoiceCan.ImageKey = "(none)"
        Me.BtneInvoiceCan.Location = New System.Drawing.Point(697, 409)
        Me.BtneInvoiceCan.Margin = New System.Windows.Forms.Padding(0)
        Me.BtneInvoiceCan.Name = "BtneInvoiceCan"
        Me.BtneInvoiceCan.Size = New System.Drawing.Size(38, 51)
        Me.BtneInvoiceCan.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.BtneInvoiceCan.TabIndex = 1016
        Me.BtneInvoiceCan.TabStop = False
        Me.BtneInvoiceCan.Text = "Cacel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bulk" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "JSON"
        Me.BtneInvoiceCan.UseVisualStyleBackColor = False
        '
        'BtneInvoice
        '
        Me.BtneInvoice.BackColor = System.Drawing.Color.Honeydew
        Me.BtneInvoice.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtneInvoice.FlatAppearance.BorderSize = 2
        Me.BtneInvoice.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtneInvoice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtneInvoice.ImageKey = "(none)"
        Me.BtneInvoice.Location = New System.Drawing.Point(737, 409)
        Me.BtneInvoice.Margin = New System.Windows.Forms.Padding(0)
        Me.BtneInvoice.Name = "BtneInvoice"
        Me.BtneInvoice.Size = New System.Drawing.Size(59, 51)
        Me.BtneInvoice.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.BtneInvoice.TabIndex = 1015
        Me.BtneInvoice.TabStop = False
        Me.BtneInvoice.Text = "Generate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bulk JSON" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e-Invoice"
        Me.BtneInvoice.UseVisualStyleBackColor = False
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.White
        Me.DGrdLst.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgEMARK, Me.Dgprepared, Me.DgBTYPESTR, Me.DgEXFORMAT, Me.DgINVCTYPESTR, Me.DgDATE, Me.DDgDATE, Me.DgBILL, Me.DgPARTYNM, Me.DgPGSTNo, Me.DgPState, Me.DgAMOUNT, Me.DgREMARK, Me.DgIRN, Me.DgIRNDATE, Me.DgACKNO, Me.DgCan, Me.DgCANDate, Me.DgCANRsn, Me.DgCANREM, Me.DgEIFlName, Me.DgSIGNQRCD, Me.DgSRNO, Me.DgINVCTYPE})
        Me.DGrdLst.Location = New System.Drawing.Point(3, 29)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(796, 360)
        Me.DGrdLst.TabIndex = 1010
        '
        'btn_exit
        '
        Me.btn_exit.BackColor = System.Drawing.Color.Snow
        Me.btn_exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_exit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btn_exit.FlatAppearance.BorderSize = 0
        Me.btn_exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_exit.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btn_exit.ForeColor = System.Drawing.Color.Red
        Me.btn_exit.Location = New System.Drawing.Point(774, 2)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(22, 23)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.btn_exit.TabIndex = 1012
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Thistle
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Padding = New System.Windows.Forms.Padding(0, 0, 50, 0)
        Me.LblTitle.Size = New System.Drawing.Size(800, 27)
        Me.LblTitle.TabIndex = 1011
        Me.LblTitle.Text = "GST e-INVOICE PREPATION MODULE"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnlgrid
        '
        Me.Pnlgrid.BackColor = System.Drawing.Color.White
        Me.Pnlgrid.Controls.Add(Me.btnLogin)
        Me.Pnlgrid.Controls.Add(Me.lblCnt)
        Me.Pnlgrid.Controls.Add(Me.CboMonth)
        Me.Pnlgrid.Controls.Add(Me.btnGoDate)
        Me.Pnlgrid.Controls.Add(Me.LblTODate)
        Me.Pnlgrid.Controls.Add(Me.DtFrom)
        Me.Pnlgrid.Controls.Add(Me.DtTo)
        Me.Pnlgrid.Controls.Add(Me.TxtSearch)
        Me.Pnlgrid.Controls.Add(Me.btnQuickIRNInfo)
        Me.Pnlgrid.Controls.Add(Me.btnDirectCancel)
        Me.Pnlgrid.Controls.Add(Me.btnDirecteInvoice)
        Me.Pnlgrid.Controls.Add(Me.lblBARCode)
        Me.Pnlgrid.Controls.Add(Me.lblQrCode)
        Me.Pnlgrid.Controls.Add(Me.btnShowColor)
        Me.Pnlgrid.Controls.Add(Me.Label12)
        Me.Pnlgrid.Controls.Add(Me.btnPrintInvoice)
        Me.Pnlgrid.Controls.Add(Me.TxtAParty)
        Me.Pnlgrid.Controls.Add(Me.btnAParty)
        Me.Pnlgrid.Controls.Add(Me.CboFPState)
        Me.Pnlgrid.Controls.Add(Me.CboFExFormat)
        Me.Pnlgrid.Controls.Add(Me.CboFInvType)
        Me.Pnlgrid.Controls.Add(Me.cboFSelected)
        Me.Pnlgrid.Controls.Add(Me.BtnPrint)
        Me.Pnlgrid.Controls.Add(Me.BtnImport)
        Me.Pnlgrid.Controls.Add(Me.RdAAllParty)
        Me.Pnlgrid.Controls.Add(Me.CboFBType)
        Me.Pnlgrid.Controls.Add(Me.BtnResetUploaded)
        Me.Pnlgrid.Controls.Add(Me.BtnSetUploaded)
        Me.Pnlgrid.Controls.Add(Me.cboFUploaded)
        Me.Pnlgrid.Controls.Add(Me.BtnCancelInvDet)
        Me.Pnlgrid.Controls.Add(Me.BtnIRNDet)
        Me.Pnlgrid.Controls.Add(Me.chkAll)
        Me.Pnlgrid.Controls.Add(Me.BtnCrNote)
        Me.Pnlgrid.Controls.Add(Me.BtnDbNote)
        Me.Pnlgrid.Controls.Add(Me.BtnTaxInv)
        Me.Pnlgrid.Controls.Add(Me.BtneInvoiceCan)
        Me.Pnlgrid.Controls.Add(Me.BtneInvoice)
        Me.Pnlgrid.Controls.Add(Me.RdASelParty)
        Me.Pnlgrid.Controls.Add(Me.Label105)
        Me.Pnlgrid.Controls.Add(Me.LblFExFormat)
        Me.Pnlgrid.Controls.Add(Me.Label31)
        Me.Pnlgrid.Controls.Add(Me.Label14)
        Me.Pnlgrid.Controls.Add(Me.Label45)
        Me.Pnlgrid.Controls.Add(Me.LblFInvType)
        Me.Pnlgrid.Controls.Add(Me.lblSearch)
        Me.Pnlgrid.Controls.Add(Me.Label44)
        Me.Pnlgrid.Controls.Add(Me.Label8)
        Me.Pnlgrid.Controls.Add(Me.lblBulkPrompt)
        Me.Pnlgrid.Controls.Add(Me.chkeWayBill)
        Me.Pnlgrid.Controls.Add(Me.ProgressBar1)
        Me.Pnlgrid.Controls.Add(Me.DGrdLst)
        Me.Pnlgrid.DbFieldNames = Nothing
        Me.Pnlgrid.DbPassword = ""
        Me.Pnlgrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\MASTERS.MDB"
        Me.Pnlgrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessDatabase
        Me.Pnlgrid.DbTableName = "GSALE"
        Me.Pnlgrid.DesignChngOn = False
        Me.Pnlgrid.DGrdLst = Me.DGrdLst
        Me.Pnlgrid.Location = New System.Drawing.Point(1, 29)
        Me.Pnlgrid.Name = "Pnlgrid"
        Me.Pnlgrid.SetDbFldToQry = False
        Me.Pnlgrid.Size = New System.Drawing.Size(799, 488)
        Me.Pnlgrid.TabIndex = 1
        Me.Pnlgrid.TxtSearch = Me.TxtSearch
        '
        'lblCnt
        '
        Me.lblCnt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCnt.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCnt.Location = New System.Drawing.Point(296, 4)
        Me.lblCnt.Name = "lblCnt"
        Me.lblCnt.Size = New System.Drawing.Size(35, 20)
        Me.lblCnt.TabIndex = 1125
        Me.lblCnt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CboMonth
        '
        Me.CboMonth.DropDownHeight = 450
        Me.CboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMonth.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CboMonth.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMonth.FormattingEnabled = True
        Me.CboMonth.IntegralHeight = False
        Me.CboMonth.ItemHeight = 14
        Me.CboMonth.Items.AddRange(New Object() {"All", "April", "May", "June", "July", "August", "September", "October", "November", "December", "January", "February", "March", "Apr-Jun", "Jul-Sep", "Oct-Dec", "Jan-Mar", "Date Range", "Today"})
        Me.CboMonth.Location = New System.Drawing.Point(369, 4)
        Me.CboMonth.MaxDropDownItems = 18
        Me.CboMonth.Name = "CboMonth"
        Me.CboMonth.Size = New System.Drawing.Size(76, 22)
        Me.CboMonth.TabIndex = 1106
        Me.CboMonth.TabStop = False
        '
        'btnGoDate
        '
        Me.btnGoDate.BackColor = System.Drawing.Color.White
        Me.btnGoDate.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnGoDate.FlatAppearance.BorderSize = 2
        Me.btnGoDate.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGoDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGoDate.ImageKey = "(none)"
        Me.btnGoDate.Location = New System.Drawing.Point(592, 3)
        Me.btnGoDate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGoDate.Name = "btnGoDate"
        Me.btnGoDate.Size = New System.Drawing.Size(26, 22)
        Me.btnGoDate.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.btnGoDate.TabIndex = 1140
        Me.btnGoDate.TabStop = False
        Me.btnGoDate.Text = "GO"
        Me.btnGoDate.UseCompatibleTextRendering = True
        Me.btnGoDate.UseVisualStyleBackColor = False
        Me.btnGoDate.Visible = False
        '
        'LblTODate
        '
        Me.LblTODate.AutoSize = True
        Me.LblTODate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTODate.Location = New System.Drawing.Point(515, 7)
        Me.LblTODate.Name = "LblTODate"
        Me.LblTODate.Size = New System.Drawing.Size(11, 15)
        Me.LblTODate.TabIndex = 1139
        Me.LblTODate.Text = "-"
        Me.LblTODate.Visible = False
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
        Me.DtFrom.Location = New System.Drawing.Point(450, 4)
        Me.DtFrom.Mask = "00/00/0000"
        Me.DtFrom.MaxDate = New Date(CType(0, Long))
        Me.DtFrom.MinDate = New Date(CType(0, Long))
        Me.DtFrom.Name = "DtFrom"
        Me.DtFrom.ShowCalButton = True
        Me.DtFrom.Size = New System.Drawing.Size(65, 21)
        Me.DtFrom.TabIndex = 1137
        Me.DtFrom.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtFrom.ToolTipText = "Invalid Date !!"
        Me.DtFrom.ValidatingType = GetType(Date)
        Me.DtFrom.Visible = False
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
        Me.DtTo.Location = New System.Drawing.Point(526, 4)
        Me.DtTo.Mask = "00/00/0000"
        Me.DtTo.MaxDate = New Date(CType(0, Long))
        Me.DtTo.MinDate = New Date(CType(0, Long))
        Me.DtTo.Name = "DtTo"
        Me.DtTo.ShowCalButton = True
        Me.DtTo.Size = New System.Drawing.Size(65, 21)
        Me.DtTo.TabIndex = 1138
        Me.DtTo.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtTo.ToolTipText = "Invalid Date !!"
        Me.DtTo.ValidatingType = GetType(Date)
        Me.DtTo.Visible = False
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(107, 423)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(60, 20)
        Me.TxtSearch.TabIndex = 1029
        '
        'btnQuickIRNInfo
        '
        Me.btnQuickIRNInfo.BackColor = System.Drawing.Color.White
        Me.btnQuickIRNInfo.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnQuickIRNInfo.FlatAppearance.BorderSize = 2
        Me.btnQuickIRNInfo.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuickIRNInfo.ForeColor = System.Drawing.Color.Green
        Me.btnQuickIRNInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnQuickIRNInfo.ImageKey = "(none)"
        Me.btnQuickIRNInfo.Location = New System.Drawing.Point(459, 409)
        Me.btnQuickIRNInfo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnQuickIRNInfo.Name = "btnQuickIRNInfo"
        Me.btnQuickIRNInfo.Size = New System.Drawing.Size(50, 36)
        Me.btnQuickIRNInfo.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.btnQuickIRNInfo.TabIndex = 1135
        Me.btnQuickIRNInfo.TabStop = False
        Me.btnQuickIRNInfo.Text = "Quick" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IRN Info"
        Me.btnQuickIRNInfo.UseVisualStyleBackColor = False
        '
        'btnDirectCancel
        '
        Me.btnDirectCancel.BackColor = System.Drawing.Color.Snow
        Me.btnDirectCancel.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnDirectCancel.FlatAppearance.BorderSize = 2
        Me.btnDirectCancel.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDirectCancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDirectCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDirectCancel.ImageKey = "(none)"
        Me.btnDirectCancel.Location = New System.Drawing.Point(511, 409)
        Me.btnDirectCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDirectCancel.Name = "btnDirectCancel"
        Me.btnDirectCancel.Size = New System.Drawing.Size(42, 36)
        Me.btnDirectCancel.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.btnDirectCancel.TabIndex = 1134
        Me.btnDirectCancel.TabStop = False
        Me.btnDirectCancel.Text = "Quick" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cancel"
        Me.btnDirectCancel.UseVisualStyleBackColor = False
        '
        'btnDirecteInvoice
        '
        Me.btnDirecteInvoice.BackColor = System.Drawing.Color.MintCream
        Me.btnDirecteInvoice.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnDirecteInvoice.FlatAppearance.BorderSize = 2
        Me.btnDirecteInvoice.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDirecteInvoice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDirecteInvoice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDirecteInvoice.ImageKey = "(none)"
        Me.btnDirecteInvoice.Location = New System.Drawing.Point(555, 409)
        Me.btnDirecteInvoice.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDirecteInvoice.Name = "btnDirecteInvoice"
        Me.btnDirecteInvoice.Size = New System.Drawing.Size(54, 36)
        Me.btnDirecteInvoice.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.btnDirecteInvoice.TabIndex = 1132
        Me.btnDirecteInvoice.TabStop = False
        Me.btnDirecteInvoice.Text = "QUICK" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e-Invoice"
        Me.btnDirecteInvoice.UseVisualStyleBackColor = False
        '
        'lblBARCode
        '
        Me.lblBARCode.BackColor = System.Drawing.Color.LightYellow
        Me.lblBARCode.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBARCode.ForeColor = System.Drawing.Color.Blue
        Me.lblBARCode.Location = New System.Drawing.Point(390, 393)
        Me.lblBARCode.Name = "lblBARCode"
        Me.lblBARCode.Size = New System.Drawing.Size(49, 12)
        Me.lblBARCode.TabIndex = 1131
        Me.lblBARCode.Text = "BAR Code"
        Me.lblBARCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblBARCode.Visible = False
        '
        'lblQrCode
        '
        Me.lblQrCode.BackColor = System.Drawing.Color.LightYellow
        Me.lblQrCode.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQrCode.ForeColor = System.Drawing.Color.Blue
        Me.lblQrCode.Location = New System.Drawing.Point(339, 393)
        Me.lblQrCode.Name = "lblQrCode"
        Me.lblQrCode.Size = New System.Drawing.Size(49, 12)
        Me.lblQrCode.TabIndex = 1130
        Me.lblQrCode.Text = "QR Code"
        Me.lblQrCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblQrCode.Visible = False
        '
        'btnShowColor
        '
        Me.btnShowColor.BackColor = System.Drawing.Color.FloralWhite
        Me.btnShowColor.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnShowColor.FlatAppearance.BorderSize = 2
        Me.btnShowColor.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowColor.ImageKey = "(none)"
        Me.btnShowColor.Location = New System.Drawing.Point(693, 3)
        Me.btnShowColor.Margin = New System.Windows.Forms.Padding(0)
        Me.btnShowColor.Name = "btnShowColor"
        Me.btnShowColor.Size = New System.Drawing.Size(58, 23)
        Me.btnShowColor.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.btnShowColor.TabIndex = 1129
        Me.btnShowColor.TabStop = False
        Me.btnShowColor.Text = "Color View"
        Me.btnShowColor.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(462, 448)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 14)
        Me.Label12.TabIndex = 1128
        Me.Label12.Text = "Party"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPrintInvoice
        '
        Me.btnPrintInvoice.BackColor = System.Drawing.Color.White
        Me.btnPrintInvoice.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnPrintInvoice.FlatAppearance.BorderSize = 2
        Me.btnPrintInvoice.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintInvoice.ForeColor = System.Drawing.Color.Blue
        Me.btnPrintInvoice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrintInvoice.ImageKey = "(none)"
        Me.btnPrintInvoice.Location = New System.Drawing.Point(395, 409)
        Me.btnPrintInvoice.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPrintInvoice.Name = "btnPrintInvoice"
        Me.btnPrintInvoice.Size = New System.Drawing.Size(44, 36)
        Me.btnPrintInvoice.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.btnPrintInvoice.TabIndex = 1127
        Me.btnPrintInvoice.TabStop = False
        Me.btnPrintInvoice.Text = "Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        Me.btnPrintInvoice.UseVisualStyleBackColor = False
        Me.btnPrintInvoice.Visible = False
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
        Me.TxtAParty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.TitleCase
        Me.TxtAParty.BackColor = System.Drawing.Color.White
        Me.TxtAParty.CharCase = True
        Me.TxtAParty.conStr = Nothing
        Me.TxtAParty.DecimalsPlaces = CType(0, Short)
        Me.TxtAParty.Enabled = False
        Me.TxtAParty.EnableHelpButton = False
        Me.TxtAParty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAParty.ForeColor = System.Drawing.Color.Black
        Me.TxtAParty.HasParentCntrl = True
        Me.TxtAParty.HelpFieldName = ""
        Me.TxtAParty.HelpImage = Nothing
        Me.TxtAParty.HelpKeyField = ""
        Me.TxtAParty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAParty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAParty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAParty.Location = New System.Drawing.Point(460, 464)
        Me.TxtAParty.MaxValue = 999999999999999.0R
        Me.TxtAParty.MinValue = 0R
        Me.TxtAParty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.StrictStart
        Me.TxtAParty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myMobile
        Me.TxtAParty.Name = "TxtAParty"
        Me.TxtAParty.OpenHelpUp = False
        Me.TxtAParty.PinCode = False
        Me.TxtAParty.ReadOnly = True
        Me.TxtAParty.Size = New System.Drawing.Size(296, 20)
        Me.TxtAParty.TabIndex = 1123
        Me.TxtAParty.TableName = ""
        '
        'btnAParty
        '
        Me.btnAParty.BackColor = System.Drawing.Color.White
        Me.btnAParty.Enabled = False
        Me.btnAParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnAParty.FlatAppearance.BorderSize = 2
        Me.btnAParty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAParty.ImageKey = "(none)"
        Me.btnAParty.Location = New System.Drawing.Point(759, 463)
        Me.btnAParty.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAParty.Name = "btnAParty"
        Me.btnAParty.Size = New System.Drawing.Size(36, 21)
        Me.btnAParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.btnAParty.TabIndex = 1124
        Me.btnAParty.TabStop = False
        Me.btnAParty.Text = "Help"
        Me.btnAParty.UseVisualStyleBackColor = False
        '
        'CboFPState
        '
        Me.CboFPState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFPState.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboFPState.FormattingEnabled = True
        Me.CboFPState.Location = New System.Drawing.Point(327, 462)
        Me.CboFPState.Name = "CboFPState"
        Me.CboFPState.Size = New System.Drawing.Size(84, 22)
        Me.CboFPState.TabIndex = 1114
        Me.CboFPState.TabStop = False
        '
        'CboFExFormat
        '
        Me.CboFExFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFExFormat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboFExFormat.FormattingEnabled = True
        Me.CboFExFormat.Items.AddRange(New Object() {"All", "B2B", "B2C", "B2CL", "B2COTH", "WPAY", "WOPAY"})
        Me.CboFExFormat.Location = New System.Drawing.Point(248, 462)
        Me.CboFExFormat.Name = "CboFExFormat"
        Me.CboFExFormat.Size = New System.Drawing.Size(73, 22)
        Me.CboFExFormat.TabIndex = 1112
        Me.CboFExFormat.TabStop = False
        '
        'CboFInvType
        '
        Me.CboFInvType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFInvType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CboFInvType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboFInvType.FormattingEnabled = True
        Me.CboFInvType.Items.AddRange(New Object() {"All", "Tax Invoice", "Bill of Supply", "Export", "Deemed Export", "Nil Rated", "Non-GST", "Zero Rated", "SEZ", "Other"})
        Me.CboFInvType.Location = New System.Drawing.Point(147, 462)
        Me.CboFInvType.Name = "CboFInvType"
        Me.CboFInvType.Size = New System.Drawing.Size(96, 22)
        Me.CboFInvType.TabIndex = 1110
        Me.CboFInvType.TabStop = False
        '
        'cboFSelected
        '
        Me.cboFSelected.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFSelected.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFSelected.FormattingEnabled = True
        Me.cboFSelected.Items.AddRange(New Object() {"All", "Yes", "No"})
        Me.cboFSelected.Location = New System.Drawing.Point(6, 462)
        Me.cboFSelected.Name = "cboFSelected"
        Me.cboFSelected.Size = New System.Drawing.Size(50, 22)
        Me.cboFSelected.TabIndex = 1100
        '
        'BtnPrint
        '
        Me.BtnPrint.BackColor = System.Drawing.Color.Azure
        Me.BtnPrint.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPrint.FlatAppearance.BorderSize = 2
        Me.BtnPrint.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPrint.ImageKey = "(none)"
        Me.BtnPrint.Location = New System.Drawing.Point(340, 409)
        Me.BtnPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(53, 36)
        Me.BtnPrint.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.BtnPrint.TabIndex = 1120
        Me.BtnPrint.TabStop = False
        Me.BtnPrint.Text = "Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e-Invoice"
        Me.BtnPrint.UseVisualStyleBackColor = False
        Me.BtnPrint.Visible = False
        '
        'BtnImport
        '
        Me.BtnImport.BackColor = System.Drawing.Color.FloralWhite
        Me.BtnImport.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnImport.FlatAppearance.BorderSize = 2
        Me.BtnImport.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnImport.ImageKey = "(none)"
        Me.BtnImport.Location = New System.Drawing.Point(611, 409)
        Me.BtnImport.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnImport.Name = "BtnImport"
        Me.BtnImport.Size = New System.Drawing.Size(40, 36)
        Me.BtnImport.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.BtnImport.TabIndex = 1119
        Me.BtnImport.TabStop = False
        Me.BtnImport.Text = "Import" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "XLS"
        Me.BtnImport.UseVisualStyleBackColor = False
        '
        'RdAAllParty
        '
        Me.RdAAllParty.AutoSize = True
        Me.RdAAllParty.Checked = True
        Me.RdAAllParty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAAllParty.Location = New System.Drawing.Point(498, 446)
        Me.RdAAllParty.Name = "RdAAllParty"
        Me.RdAAllParty.Size = New System.Drawing.Size(37, 18)
        Me.RdAAllParty.TabIndex = 1117
        Me.RdAAllParty.TabStop = True
        Me.RdAAllParty.Text = "All"
        Me.RdAAllParty.UseVisualStyleBackColor = True
        '
        'CboFBType
        '
        Me.CboFBType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFBType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CboFBType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboFBType.FormattingEnabled = True
        Me.CboFBType.Items.AddRange(New Object() {"All", "IntraState", "InterState"})
        Me.CboFBType.Location = New System.Drawing.Point(61, 462)
        Me.CboFBType.Name = "CboFBType"
        Me.CboFBType.Size = New System.Drawing.Size(81, 22)
        Me.CboFBType.TabIndex = 1108
        Me.CboFBType.TabStop = False
        '
        'BtnResetUploaded
        '
        Me.BtnResetUploaded.BackColor = System.Drawing.Color.White
        Me.BtnResetUploaded.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnResetUploaded.FlatAppearance.BorderSize = 2
        Me.BtnResetUploaded.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnResetUploaded.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnResetUploaded.ImageKey = "(none)"
        Me.BtnResetUploaded.Location = New System.Drawing.Point(234, 409)
        Me.BtnResetUploaded.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnResetUploaded.Name = "BtnResetUploaded"
        Me.BtnResetUploaded.Size = New System.Drawing.Size(49, 36)
        Me.BtnResetUploaded.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.BtnResetUploaded.TabIndex = 1105
        Me.BtnResetUploaded.TabStop = False
        Me.BtnResetUploaded.Text = "Reset to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pending"
        Me.BtnResetUploaded.UseVisualStyleBackColor = False
        Me.BtnResetUploaded.Visible = False
        '
        'BtnSetUploaded
        '
        Me.BtnSetUploaded.BackColor = System.Drawing.Color.White
        Me.BtnSetUploaded.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnSetUploaded.FlatAppearance.BorderSize = 2
        Me.BtnSetUploaded.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSetUploaded.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSetUploaded.ImageKey = "(none)"
        Me.BtnSetUploaded.Location = New System.Drawing.Point(285, 409)
        Me.BtnSetUploaded.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSetUploaded.Name = "BtnSetUploaded"
        Me.BtnSetUploaded.Size = New System.Drawing.Size(53, 36)
        Me.BtnSetUploaded.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.BtnSetUploaded.TabIndex = 1104
        Me.BtnSetUploaded.TabStop = False
        Me.BtnSetUploaded.Text = "Set as" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Uploaded"
        Me.BtnSetUploaded.UseVisualStyleBackColor = False
        Me.BtnSetUploaded.Visible = False
        '
        'cboFUploaded
        '
        Me.cboFUploaded.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFUploaded.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFUploaded.FormattingEnabled = True
        Me.cboFUploaded.Items.AddRange(New Object() {"All", "Yes", "No"})
        Me.cboFUploaded.Location = New System.Drawing.Point(416, 462)
        Me.cboFUploaded.Name = "cboFUploaded"
        Me.cboFUploaded.Size = New System.Drawing.Size(40, 22)
        Me.cboFUploaded.TabIndex = 1101
        '
        'BtnCancelInvDet
        '
        Me.BtnCancelInvDet.BackColor = System.Drawing.Color.GhostWhite
        Me.BtnCancelInvDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnCancelInvDet.FlatAppearance.BorderSize = 2
        Me.BtnCancelInvDet.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancelInvDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCancelInvDet.ImageKey = "(none)"
        Me.BtnCancelInvDet.Location = New System.Drawing.Point(653, 409)
        Me.BtnCancelInvDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnCancelInvDet.Name = "BtnCancelInvDet"
        Me.BtnCancelInvDet.Size = New System.Drawing.Size(42, 36)
        Me.BtnCancelInvDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.BtnCancelInvDet.TabIndex = 1030
        Me.BtnCancelInvDet.TabStop = False
        Me.BtnCancelInvDet.Text = "Cancel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Detail"
        Me.BtnCancelInvDet.UseVisualStyleBackColor = False
        '
        'BtnIRNDet
        '
        Me.BtnIRNDet.BackColor = System.Drawing.Color.Ivory
        Me.BtnIRNDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnIRNDet.FlatAppearance.BorderSize = 2
        Me.BtnIRNDet.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIRNDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnIRNDet.ImageKey = "(none)"
        Me.BtnIRNDet.Location = New System.Drawing.Point(194, 409)
        Me.BtnIRNDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnIRNDet.Name = "BtnIRNDet"
        Me.BtnIRNDet.Size = New System.Drawing.Size(38, 36)
        Me.BtnIRNDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.BtnIRNDet.TabIndex = 1027
        Me.BtnIRNDet.TabStop = False
        Me.BtnIRNDet.Text = "IRN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Detail"
        Me.BtnIRNDet.UseVisualStyleBackColor = False
        '
        'chkAll
        '
        Me.chkAll.AutoSize = True
        Me.chkAll.BackColor = System.Drawing.Color.Transparent
        Me.chkAll.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAll.ForeColor = System.Drawing.Color.Black
        Me.chkAll.Location = New System.Drawing.Point(0, 413)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(55, 32)
        Me.chkAll.TabIndex = 1026
        Me.chkAll.Text = "Select All"
        Me.chkAll.UseVisualStyleBackColor = False
        '
        'BtnCrNote
        '
        Me.BtnCrNote.BackColor = System.Drawing.Color.MintCream
        Me.BtnCrNote.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnCrNote.FlatAppearance.BorderSize = 2
        Me.BtnCrNote.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCrNote.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCrNote.ImageKey = "(none)"
        Me.BtnCrNote.Location = New System.Drawing.Point(176, 3)
        Me.BtnCrNote.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnCrNote.Name = "BtnCrNote"
        Me.BtnCrNote.Size = New System.Drawing.Size(81, 23)
        Me.BtnCrNote.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.BtnCrNote.TabIndex = 1024
        Me.BtnCrNote.TabStop = False
        Me.BtnCrNote.Text = "CREDIT NOTE"
        Me.BtnCrNote.UseVisualStyleBackColor = False
        '
        'BtnDbNote
        '
        Me.BtnDbNote.BackColor = System.Drawing.Color.MintCream
        Me.BtnDbNote.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnDbNote.FlatAppearance.BorderSize = 2
        Me.BtnDbNote.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDbNote.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDbNote.ImageKey = "(none)"
        Me.BtnDbNote.Location = New System.Drawing.Point(93, 3)
        Me.BtnDbNote.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDbNote.Name = "BtnDbNote"
        Me.BtnDbNote.Size = New System.Drawing.Size(79, 23)
        Me.BtnDbNote.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.BtnDbNote.TabIndex = 1023
        Me.BtnDbNote.TabStop = False
        Me.BtnDbNote.Text = "DEBIT NOTE"
        Me.BtnDbNote.UseVisualStyleBackColor = False
        '
        'BtnTaxInv
        '
        Me.BtnTaxInv.BackColor = System.Drawing.Color.MintCream
        Me.BtnTaxInv.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnTaxInv.FlatAppearance.BorderSize = 2
        Me.BtnTaxInv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTaxInv.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnTaxInv.ImageKey = "(none)"
        Me.BtnTaxInv.Location = New System.Drawing.Point(10, 3)
        Me.BtnTaxInv.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnTaxInv.Name = "BtnTaxInv"
        Me.BtnTaxInv.Size = New System.Drawing.Size(79, 23)
        Me.BtnTaxInv.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.BtnTaxInv.TabIndex = 1022
        Me.BtnTaxInv.TabStop = False
        Me.BtnTaxInv.Text = "TAX INVOICE"
        Me.BtnTaxInv.UseVisualStyleBackColor = False
        '
        'RdASelParty
        '
        Me.RdASelParty.AutoSize = True
        Me.RdASelParty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdASelParty.Location = New System.Drawing.Point(537, 446)
        Me.RdASelParty.Name = "RdASelParty"
        Me.RdASelParty.Size = New System.Drawing.Size(67, 18)
        Me.RdASelParty.TabIndex = 1118
        Me.RdASelParty.Text = "Selected"
        Me.RdASelParty.UseVisualStyleBackColor = True
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.BackColor = System.Drawing.Color.Transparent
        Me.Label105.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(327, 448)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(28, 14)
        Me.Label105.TabIndex = 1115
        Me.Label105.Text = "POS"
        '
        'LblFExFormat
        '
        Me.LblFExFormat.AutoSize = True
        Me.LblFExFormat.BackColor = System.Drawing.Color.Transparent
        Me.LblFExFormat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFExFormat.Location = New System.Drawing.Point(246, 448)
        Me.LblFExFormat.Name = "LblFExFormat"
        Me.LblFExFormat.Size = New System.Drawing.Size(40, 14)
        Me.LblFExFormat.TabIndex = 1113
        Me.LblFExFormat.Text = "Format"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(61, 448)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(30, 14)
        Me.Label31.TabIndex = 1109
        Me.Label31.Text = "Type"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(332, 7)
        Me.Label14.Name = "Label14"
        Me.Label14.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.Label14.Size = New System.Drawing.Size(39, 14)
        Me.Label14.TabIndex = 1107
        Me.Label14.Text = "Period"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.White
        Me.Label45.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(407, 448)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(52, 14)
        Me.Label45.TabIndex = 1103
        Me.Label45.Text = "Uploaded"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFInvType
        '
        Me.LblFInvType.AutoSize = True
        Me.LblFInvType.BackColor = System.Drawing.Color.Transparent
        Me.LblFInvType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFInvType.Location = New System.Drawing.Point(147, 448)
        Me.LblFInvType.Name = "LblFInvType"
        Me.LblFInvType.Size = New System.Drawing.Size(67, 14)
        Me.LblFInvType.TabIndex = 1111
        Me.LblFInvType.Text = "Invoice Type"
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSearch.Location = New System.Drawing.Point(113, 409)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(42, 14)
        Me.lblSearch.TabIndex = 1028
        Me.lblSearch.Text = "Search"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.White
        Me.Label44.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(6, 448)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(49, 14)
        Me.Label44.TabIndex = 1102
        Me.Label44.Text = "Selected"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label8.Location = New System.Drawing.Point(262, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.Label8.Size = New System.Drawing.Size(37, 14)
        Me.Label8.TabIndex = 1126
        Me.Label8.Text = "Count"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBulkPrompt
        '
        Me.lblBulkPrompt.AutoSize = True
        Me.lblBulkPrompt.BackColor = System.Drawing.Color.LightYellow
        Me.lblBulkPrompt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBulkPrompt.Location = New System.Drawing.Point(7, 393)
        Me.lblBulkPrompt.Name = "lblBulkPrompt"
        Me.lblBulkPrompt.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lblBulkPrompt.Size = New System.Drawing.Size(220, 14)
        Me.lblBulkPrompt.TabIndex = 1133
        Me.lblBulkPrompt.Text = "Selection is only used for Bulk JSON option"
        '
        'chkeWayBill
        '
        Me.chkeWayBill.AutoSize = True
        Me.chkeWayBill.BackColor = System.Drawing.Color.Transparent
        Me.chkeWayBill.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkeWayBill.ForeColor = System.Drawing.Color.Black
        Me.chkeWayBill.Location = New System.Drawing.Point(460, 391)
        Me.chkeWayBill.Name = "chkeWayBill"
        Me.chkeWayBill.Size = New System.Drawing.Size(341, 16)
        Me.chkeWayBill.TabIndex = 1136
        Me.chkeWayBill.Text = "Generate e-Way Bill with e-Invoice (Transport ID && Distance KM is required)"
        Me.chkeWayBill.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ProgressBar1.Location = New System.Drawing.Point(7, 394)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(328, 12)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 1025
        Me.ProgressBar1.Visible = False
        '
        'PnlIRNDet
        '
        Me.PnlIRNDet.BackColor = System.Drawing.Color.GhostWhite
        Me.PnlIRNDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlIRNDet.Controls.Add(Me.TxtSIGNQRCD)
        Me.PnlIRNDet.Controls.Add(Me.Label9)
        Me.PnlIRNDet.Controls.Add(Me.TxtAckNo)
        Me.PnlIRNDet.Controls.Add(Me.Label10)
        Me.PnlIRNDet.Controls.Add(Me.TxtIRNDate)
        Me.PnlIRNDet.Controls.Add(Me.Label11)
        Me.PnlIRNDet.Controls.Add(Me.chkUploaded)
        Me.PnlIRNDet.Controls.Add(Me.DtIRN)
        Me.PnlIRNDet.Controls.Add(Me.Label184)
        Me.PnlIRNDet.Controls.Add(Me.TxtIRN)
        Me.PnlIRNDet.Controls.Add(Me.Label149)
        Me.PnlIRNDet.Controls.Add(Me.BtnIRNDetSave)
        Me.PnlIRNDet.Controls.Add(Me.BtnIRNDetBack)
        Me.PnlIRNDet.Controls.Add(Me.Label148)
        Me.PnlIRNDet.Location = New System.Drawing.Point(0, 231)
        Me.PnlIRNDet.Name = "PnlIRNDet"
        Me.PnlIRNDet.Size = New System.Drawing.Size(800, 286)
        Me.PnlIRNDet.TabIndex = 1019
        Me.PnlIRNDet.Visible = False
        '
        'TxtSIGNQRCD
        '
        Me.TxtSIGNQRCD.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSIGNQRCD.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSIGNQRCD.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSIGNQRCD.AllowHelp = False
        Me.TxtSIGNQRCD.AllowsNegative = False
        Me.TxtSIGNQRCD.AllowsSpaces = True
        Me.TxtSIGNQRCD.AllowType = False
        Me.TxtSIGNQRCD.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtSIGNQRCD.CharCase = True
        Me.TxtSIGNQRCD.conStr = Nothing
        Me.TxtSIGNQRCD.DecimalsPlaces = CType(0, Short)
        Me.TxtSIGNQRCD.EnableHelpButton = False
        Me.TxtSIGNQRCD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSIGNQRCD.ForeColor = System.Drawing.Color.Black
        Me.TxtSIGNQRCD.HasParentCntrl = True
        Me.TxtSIGNQRCD.HelpFieldName = ""
        Me.TxtSIGNQRCD.HelpImage = Nothing
        Me.TxtSIGNQRCD.HelpKeyField = ""
        Me.TxtSIGNQRCD.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSIGNQRCD.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSIGNQRCD.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSIGNQRCD.Location = New System.Drawing.Point(78, 117)
        Me.TxtSIGNQRCD.MaxValue = 999999999999999.0R
        Me.TxtSIGNQRCD.MinValue = 0R
        Me.TxtSIGNQRCD.Multiline = True
        Me.TxtSIGNQRCD.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.StrictStart
        Me.TxtSIGNQRCD.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myMobile
        Me.TxtSIGNQRCD.Name = "TxtSIGNQRCD"
        Me.TxtSIGNQRCD.OpenHelpUp = False
        Me.TxtSIGNQRCD.PinCode = False
        Me.TxtSIGNQRCD.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtSIGNQRCD.Size = New System.Drawing.Size(709, 160)
        Me.TxtSIGNQRCD.TabIndex = 4
        Me.TxtSIGNQRCD.TableName = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 118)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 15)
        Me.Label9.TabIndex = 861
        Me.Label9.Text = "Signed QR"
        '
        'TxtAckNo
        '
        Me.TxtAckNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAckNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAckNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAckNo.AllowHelp = False
        Me.TxtAckNo.AllowsNegative = False
        Me.TxtAckNo.AllowsSpaces = True
        Me.TxtAckNo.AllowType = False
        Me.TxtAckNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.TitleCase
        Me.TxtAckNo.CharCase = True
        Me.TxtAckNo.conStr = Nothing
        Me.TxtAckNo.DecimalsPlaces = CType(0, Short)
        Me.TxtAckNo.EnableHelpButton = False
        Me.TxtAckNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAckNo.ForeColor = System.Drawing.Color.Black
        Me.TxtAckNo.HasParentCntrl = True
        Me.TxtAckNo.HelpFieldName = ""
        Me.TxtAckNo.HelpImage = Nothing
        Me.TxtAckNo.HelpKeyField = ""
        Me.TxtAckNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAckNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAckNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAckNo.Location = New System.Drawing.Point(78, 88)
        Me.TxtAckNo.MaxLength = 64
        Me.TxtAckNo.MaxValue = 999999999999999.0R
        Me.TxtAckNo.MinValue = 0R
        Me.TxtAckNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.StrictStart
        Me.TxtAckNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myMobile
        Me.TxtAckNo.Name = "TxtAckNo"
        Me.TxtAckNo.OpenHelpUp = False
        Me.TxtAckNo.PinCode = False
        Me.TxtAckNo.Size = New System.Drawing.Size(193, 21)
        Me.TxtAckNo.TabIndex = 3
        Me.TxtAckNo.TableName = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 91)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 15)
        Me.Label10.TabIndex = 860
        Me.Label10.Text = "Ack. No."
        '
        'TxtIRNDate
        '
        Me.TxtIRNDate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIRNDate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIRNDate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIRNDate.AllowHelp = False
        Me.TxtIRNDate.AllowsNegative = False
        Me.TxtIRNDate.AllowsSpaces = True
        Me.TxtIRNDate.AllowType = False
        Me.TxtIRNDate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.TitleCase
        Me.TxtIRNDate.CharCase = True
        Me.TxtIRNDate.conStr = Nothing
        Me.TxtIRNDate.DecimalsPlaces = CType(0, Short)
        Me.TxtIRNDate.EnableHelpButton = False
        Me.TxtIRNDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIRNDate.ForeColor = System.Drawing.Color.Black
        Me.TxtIRNDate.HasParentCntrl = True
        Me.TxtIRNDate.HelpFieldName = ""
        Me.TxtIRNDate.HelpImage = Nothing
        Me.TxtIRNDate.HelpKeyField = ""
        Me.TxtIRNDate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIRNDate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIRNDate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIRNDate.Location = New System.Drawing.Point(78, 60)
        Me.TxtIRNDate.MaxLength = 64
        Me.TxtIRNDate.MaxValue = 999999999999999.0R
        Me.TxtIRNDate.MinValue = 0R
        Me.TxtIRNDate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.StrictStart
        Me.TxtIRNDate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myMobile
        Me.TxtIRNDate.Name = "TxtIRNDate"
        Me.TxtIRNDate.OpenHelpUp = False
        Me.TxtIRNDate.PinCode = False
        Me.TxtIRNDate.Size = New System.Drawing.Size(121, 21)
        Me.TxtIRNDate.TabIndex = 2
        Me.TxtIRNDate.TableName = ""
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 63)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 15)
        Me.Label11.TabIndex = 859
        Me.Label11.Text = "Date"
        '
        'chkUploaded
        '
        Me.chkUploaded.AutoSize = True
        Me.chkUploaded.BackColor = System.Drawing.Color.Transparent
        Me.chkUploaded.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.chkUploaded.Location = New System.Drawing.Point(660, 31)
        Me.chkUploaded.Name = "chkUploaded"
        Me.chkUploaded.Size = New System.Drawing.Size(130, 19)
        Me.chkUploaded.TabIndex = 851
        Me.chkUploaded.TabStop = False
        Me.chkUploaded.Text = "Mark as 'Uploaded'"
        Me.chkUploaded.UseVisualStyleBackColor = False
        '
        'DtIRN
        '
        Me.DtIRN.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtIRN.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtIRN.ActiveForeColor = System.Drawing.Color.Red
        Me.DtIRN.AllowBlank = True
        Me.DtIRN.CalOnUp = False
        Me.DtIRN.calVisible = True
        Me.DtIRN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtIRN.ForeColor = System.Drawing.Color.Black
        Me.DtIRN.InActiveBackColor = System.Drawing.Color.White
        Me.DtIRN.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtIRN.InActiveForeColor = System.Drawing.Color.Black
        Me.DtIRN.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtIRN.Location = New System.Drawing.Point(575, 32)
        Me.DtIRN.Mask = "00/00/0000"
        Me.DtIRN.MaxDate = New Date(CType(0, Long))
        Me.DtIRN.MinDate = New Date(CType(0, Long))
        Me.DtIRN.Name = "DtIRN"
        Me.DtIRN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DtIRN.ShowCalButton = True
        Me.DtIRN.Size = New System.Drawing.Size(69, 21)
        Me.DtIRN.TabIndex = 20
        Me.DtIRN.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtIRN.ToolTipText = "Invalid Date !!"
        Me.DtIRN.ValidatingType = GetType(Date)
        Me.DtIRN.Visible = False
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.Location = New System.Drawing.Point(539, 35)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(33, 15)
        Me.Label184.TabIndex = 160
        Me.Label184.Text = "Date"
        Me.Label184.Visible = False
        '
        'TxtIRN
        '
        Me.TxtIRN.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIRN.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIRN.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIRN.AllowHelp = False
        Me.TxtIRN.AllowsNegative = False
        Me.TxtIRN.AllowsSpaces = True
        Me.TxtIRN.AllowType = False
        Me.TxtIRN.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.TitleCase
        Me.TxtIRN.CharCase = True
        Me.TxtIRN.conStr = Nothing
        Me.TxtIRN.DecimalsPlaces = CType(0, Short)
        Me.TxtIRN.EnableHelpButton = False
        Me.TxtIRN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIRN.ForeColor = System.Drawing.Color.Black
        Me.TxtIRN.HasParentCntrl = True
        Me.TxtIRN.HelpFieldName = ""
        Me.TxtIRN.HelpImage = Nothing
        Me.TxtIRN.HelpKeyField = ""
        Me.TxtIRN.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIRN.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIRN.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIRN.Location = New System.Drawing.Point(78, 32)
        Me.TxtIRN.MaxLength = 64
        Me.TxtIRN.MaxValue = 999999999999999.0R
        Me.TxtIRN.MinValue = 0R
        Me.TxtIRN.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.StrictStart
        Me.TxtIRN.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myMobile
        Me.TxtIRN.Name = "TxtIRN"
        Me.TxtIRN.OpenHelpUp = False
        Me.TxtIRN.PinCode = False
        Me.TxtIRN.Size = New System.Drawing.Size(458, 21)
        Me.TxtIRN.TabIndex = 1
        Me.TxtIRN.TableName = ""
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.Location = New System.Drawing.Point(8, 35)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(28, 15)
        Me.Label149.TabIndex = 157
        Me.Label149.Text = "IRN"
        '
        'BtnIRNDetSave
        '
        Me.BtnIRNDetSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnIRNDetSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnIRNDetSave.FlatAppearance.BorderSize = 2
        Me.BtnIRNDetSave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIRNDetSave.ForeColor = System.Drawing.Color.Maroon
        Me.BtnIRNDetSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnIRNDetSave.ImageKey = "(none)"
        Me.BtnIRNDetSave.Location = New System.Drawing.Point(728, 64)
        Me.BtnIRNDetSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnIRNDetSave.Name = "BtnIRNDetSave"
        Me.BtnIRNDetSave.Size = New System.Drawing.Size(59, 45)
        Me.BtnIRNDetSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.BtnIRNDetSave.TabIndex = 5
        Me.BtnIRNDetSave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnIRNDetSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnIRNDetSave.UseVisualStyleBackColor = False
        '
        'BtnIRNDetBack
        '
        Me.BtnIRNDetBack.BackColor = System.Drawing.Color.White
        Me.BtnIRNDetBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnIRNDetBack.FlatAppearance.BorderSize = 2
        Me.BtnIRNDetBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIRNDetBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnIRNDetBack.ImageKey = "(none)"
        Me.BtnIRNDetBack.Location = New System.Drawing.Point(750, 0)
        Me.BtnIRNDetBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnIRNDetBack.Name = "BtnIRNDetBack"
        Me.BtnIRNDetBack.Size = New System.Drawing.Size(49, 23)
        Me.BtnIRNDetBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.BtnIRNDetBack.TabIndex = 7
        Me.BtnIRNDetBack.Text = "Back"
        Me.BtnIRNDetBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnIRNDetBack.UseVisualStyleBackColor = False
        '
        'Label148
        '
        Me.Label148.BackColor = System.Drawing.Color.Gainsboro
        Me.Label148.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label148.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.Black
        Me.Label148.Location = New System.Drawing.Point(0, 0)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(798, 23)
        Me.Label148.TabIndex = 97
        Me.Label148.Text = "IRN DETAIL"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlCancelInv
        '
        Me.PnlCancelInv.BackColor = System.Drawing.Color.Snow
        Me.PnlCancelInv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlCancelInv.Controls.Add(Me.txtCANdate)
        Me.PnlCancelInv.Controls.Add(Me.Label15)
        Me.PnlCancelInv.Controls.Add(Me.CboCanRsn)
        Me.PnlCancelInv.Controls.Add(Me.TxtCanRem)
        Me.PnlCancelInv.Controls.Add(Me.Label1)
        Me.PnlCancelInv.Controls.Add(Me.Label2)
        Me.PnlCancelInv.Controls.Add(Me.BtnCancelInvSave)
        Me.PnlCancelInv.Controls.Add(Me.BtnCancelInvBack)
        Me.PnlCancelInv.Controls.Add(Me.Label3)
        Me.PnlCancelInv.Location = New System.Drawing.Point(0, 402)
        Me.PnlCancelInv.Name = "PnlCancelInv"
        Me.PnlCancelInv.Size = New System.Drawing.Size(800, 115)
        Me.PnlCancelInv.TabIndex = 1020
        Me.PnlCancelInv.Visible = False
        '
        'txtCANdate
        '
        Me.txtCANdate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtCANdate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtCANdate.ActiveForeColor = System.Drawing.Color.Black
        Me.txtCANdate.AllowHelp = False
        Me.txtCANdate.AllowsNegative = False
        Me.txtCANdate.AllowsSpaces = True
        Me.txtCANdate.AllowType = False
        Me.txtCANdate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.TitleCase
        Me.txtCANdate.CharCase = True
        Me.txtCANdate.conStr = Nothing
        Me.txtCANdate.DecimalsPlaces = CType(0, Short)
        Me.txtCANdate.EnableHelpButton = False
        Me.txtCANdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCANdate.ForeColor = System.Drawing.Color.Black
        Me.txtCANdate.HasParentCntrl = True
        Me.txtCANdate.HelpFieldName = ""
        Me.txtCANdate.HelpImage = Nothing
        Me.txtCANdate.HelpKeyField = ""
        Me.txtCANdate.InActiveBackColor = System.Drawing.Color.White
        Me.txtCANdate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtCANdate.InActiveForeColor = System.Drawing.Color.Black
        Me.txtCANdate.Location = New System.Drawing.Point(146, 86)
        Me.txtCANdate.MaxLength = 64
        Me.txtCANdate.MaxValue = 999999999999999.0R
        Me.txtCANdate.MinValue = 0R
        Me.txtCANdate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.StrictStart
        Me.txtCANdate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myMobile
        Me.txtCANdate.Name = "txtCANdate"
        Me.txtCANdate.OpenHelpUp = False
        Me.txtCANdate.PinCode = False
        Me.txtCANdate.Size = New System.Drawing.Size(121, 21)
        Me.txtCANdate.TabIndex = 3
        Me.txtCANdate.TableName = ""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(41, 89)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 15)
        Me.Label15.TabIndex = 861
        Me.Label15.Text = "Date (optional)"
        '
        'CboCanRsn
        '
        Me.CboCanRsn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCanRsn.FormattingEnabled = True
        Me.CboCanRsn.Items.AddRange(New Object() {"Duplicate", "Data Entry Mistake"})
        Me.CboCanRsn.Location = New System.Drawing.Point(146, 32)
        Me.CboCanRsn.Name = "CboCanRsn"
        Me.CboCanRsn.Size = New System.Drawing.Size(263, 21)
        Me.CboCanRsn.TabIndex = 1
        '
        'TxtCanRem
        '
        Me.TxtCanRem.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCanRem.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCanRem.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCanRem.AllowHelp = False
        Me.TxtCanRem.AllowsNegative = False
        Me.TxtCanRem.AllowsSpaces = True
        Me.TxtCanRem.AllowType = False
        Me.TxtCanRem.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.TitleCase
        Me.TxtCanRem.CharCase = True
        Me.TxtCanRem.conStr = Nothing
        Me.TxtCanRem.DecimalsPlaces = CType(0, Short)
        Me.TxtCanRem.EnableHelpButton = False
        Me.TxtCanRem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCanRem.ForeColor = System.Drawing.Color.Black
        Me.TxtCanRem.HasParentCntrl = True
        Me.TxtCanRem.HelpFieldName = ""
        Me.TxtCanRem.HelpImage = Nothing
        Me.TxtCanRem.HelpKeyField = ""
        Me.TxtCanRem.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCanRem.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCanRem.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCanRem.Location = New System.Drawing.Point(146, 59)
        Me.TxtCanRem.MaxLength = 100
        Me.TxtCanRem.MaxValue = 999999999999999.0R
        Me.TxtCanRem.MinValue = 0R
        Me.TxtCanRem.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.StrictStart
        Me.TxtCanRem.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myMobile
        Me.TxtCanRem.Name = "TxtCanRem"
        Me.TxtCanRem.OpenHelpUp = False
        Me.TxtCanRem.PinCode = False
        Me.TxtCanRem.Size = New System.Drawing.Size(554, 21)
        Me.TxtCanRem.TabIndex = 2
        Me.TxtCanRem.TableName = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(41, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 15)
        Me.Label1.TabIndex = 160
        Me.Label1.Text = "Cancel Remark"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(41, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 15)
        Me.Label2.TabIndex = 157
        Me.Label2.Text = "Cancel Reason"
        '
        'BtnCancelInvSave
        '
        Me.BtnCancelInvSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnCancelInvSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnCancelInvSave.FlatAppearance.BorderSize = 2
        Me.BtnCancelInvSave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancelInvSave.ForeColor = System.Drawing.Color.Maroon
        Me.BtnCancelInvSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCancelInvSave.ImageKey = "(none)"
        Me.BtnCancelInvSave.Location = New System.Drawing.Point(721, 34)
        Me.BtnCancelInvSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnCancelInvSave.Name = "BtnCancelInvSave"
        Me.BtnCancelInvSave.Size = New System.Drawing.Size(61, 65)
        Me.BtnCancelInvSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.BtnCancelInvSave.TabIndex = 5
        Me.BtnCancelInvSave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnCancelInvSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnCancelInvSave.UseVisualStyleBackColor = False
        '
        'BtnCancelInvBack
        '
        Me.BtnCancelInvBack.BackColor = System.Drawing.Color.White
        Me.BtnCancelInvBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnCancelInvBack.FlatAppearance.BorderSize = 2
        Me.BtnCancelInvBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancelInvBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCancelInvBack.ImageKey = "(none)"
        Me.BtnCancelInvBack.Location = New System.Drawing.Point(750, 0)
        Me.BtnCancelInvBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnCancelInvBack.Name = "BtnCancelInvBack"
        Me.BtnCancelInvBack.Size = New System.Drawing.Size(49, 23)
        Me.BtnCancelInvBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.BtnCancelInvBack.TabIndex = 6
        Me.BtnCancelInvBack.Text = "Back"
        Me.BtnCancelInvBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnCancelInvBack.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.MistyRose
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(798, 23)
        Me.Label3.TabIndex = 97
        Me.Label3.Text = "CANCEL INVOICE DETAIL"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlImport
        '
        Me.PnlImport.BackColor = System.Drawing.Color.GhostWhite
        Me.PnlImport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlImport.Controls.Add(Me.RdJson)
        Me.PnlImport.Controls.Add(Me.RdXL)
        Me.PnlImport.Controls.Add(Me.BtnBrowse)
        Me.PnlImport.Controls.Add(Me.TxtImpPath)
        Me.PnlImport.Controls.Add(Me.Label5)
        Me.PnlImport.Controls.Add(Me.BtnImportM)
        Me.PnlImport.Controls.Add(Me.BtnImportBack)
        Me.PnlImport.Controls.Add(Me.Label6)
        Me.PnlImport.Controls.Add(Me.Label16)
        Me.PnlImport.Location = New System.Drawing.Point(0, 421)
        Me.PnlImport.Name = "PnlImport"
        Me.PnlImport.Size = New System.Drawing.Size(800, 96)
        Me.PnlImport.TabIndex = 1021
        Me.PnlImport.Visible = False
        '
        'RdJson
        '
        Me.RdJson.AutoSize = True
        Me.RdJson.BackColor = System.Drawing.Color.White
        Me.RdJson.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdJson.Location = New System.Drawing.Point(93, 59)
        Me.RdJson.Name = "RdJson"
        Me.RdJson.Size = New System.Drawing.Size(52, 19)
        Me.RdJson.TabIndex = 29
        Me.RdJson.Text = "Json"
        Me.RdJson.UseVisualStyleBackColor = False
        '
        'RdXL
        '
        Me.RdXL.AutoSize = True
        Me.RdXL.BackColor = System.Drawing.Color.White
        Me.RdXL.Checked = True
        Me.RdXL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdXL.Location = New System.Drawing.Point(93, 34)
        Me.RdXL.Name = "RdXL"
        Me.RdXL.Size = New System.Drawing.Size(81, 19)
        Me.RdXL.TabIndex = 28
        Me.RdXL.TabStop = True
        Me.RdXL.Text = "Excel / csv"
        Me.RdXL.UseVisualStyleBackColor = False
        '
        'BtnBrowse
        '
        Me.BtnBrowse.BackColor = System.Drawing.Color.White
        Me.BtnBrowse.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBrowse.FlatAppearance.BorderSize = 2
        Me.BtnBrowse.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.BtnBrowse.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBrowse.ImageKey = "(none)"
        Me.BtnBrowse.Location = New System.Drawing.Point(639, 52)
        Me.BtnBrowse.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Size = New System.Drawing.Size(49, 23)
        Me.BtnBrowse.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.BtnBrowse.TabIndex = 2
        Me.BtnBrowse.Text = "Browse"
        Me.BtnBrowse.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnBrowse.UseVisualStyleBackColor = False
        '
        'TxtImpPath
        '
        Me.TxtImpPath.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtImpPath.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtImpPath.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtImpPath.AllowHelp = False
        Me.TxtImpPath.AllowsNegative = False
        Me.TxtImpPath.AllowsSpaces = True
        Me.TxtImpPath.AllowType = False
        Me.TxtImpPath.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.TitleCase
        Me.TxtImpPath.CharCase = True
        Me.TxtImpPath.conStr = Nothing
        Me.TxtImpPath.DecimalsPlaces = CType(0, Short)
        Me.TxtImpPath.EnableHelpButton = False
        Me.TxtImpPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpPath.ForeColor = System.Drawing.Color.Black
        Me.TxtImpPath.HasParentCntrl = True
        Me.TxtImpPath.HelpFieldName = ""
        Me.TxtImpPath.HelpImage = Nothing
        Me.TxtImpPath.HelpKeyField = ""
        Me.TxtImpPath.InActiveBackColor = System.Drawing.Color.White
        Me.TxtImpPath.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtImpPath.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtImpPath.Location = New System.Drawing.Point(210, 54)
        Me.TxtImpPath.MaxLength = 100
        Me.TxtImpPath.MaxValue = 999999999999999.0R
        Me.TxtImpPath.MinValue = 0R
        Me.TxtImpPath.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.StrictStart
        Me.TxtImpPath.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myMobile
        Me.TxtImpPath.Name = "TxtImpPath"
        Me.TxtImpPath.OpenHelpUp = False
        Me.TxtImpPath.PinCode = False
        Me.TxtImpPath.Size = New System.Drawing.Size(426, 21)
        Me.TxtImpPath.TabIndex = 1
        Me.TxtImpPath.TableName = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label5.Location = New System.Drawing.Point(210, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 15)
        Me.Label5.TabIndex = 157
        Me.Label5.Text = "Import Path"
        '
        'BtnImportM
        '
        Me.BtnImportM.BackColor = System.Drawing.Color.Honeydew
        Me.BtnImportM.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnImportM.FlatAppearance.BorderSize = 2
        Me.BtnImportM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImportM.ForeColor = System.Drawing.Color.Maroon
        Me.BtnImportM.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnImportM.ImageKey = "(none)"
        Me.BtnImportM.Location = New System.Drawing.Point(723, 39)
        Me.BtnImportM.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnImportM.Name = "BtnImportM"
        Me.BtnImportM.Size = New System.Drawing.Size(59, 45)
        Me.BtnImportM.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.BtnImportM.TabIndex = 4
        Me.BtnImportM.Text = "IMPORT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnImportM.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnImportM.UseVisualStyleBackColor = False
        '
        'BtnImportBack
        '
        Me.BtnImportBack.BackColor = System.Drawing.Color.White
        Me.BtnImportBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnImportBack.FlatAppearance.BorderSize = 2
        Me.BtnImportBack.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.BtnImportBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnImportBack.ImageKey = "(none)"
        Me.BtnImportBack.Location = New System.Drawing.Point(757, 1)
        Me.BtnImportBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnImportBack.Name = "BtnImportBack"
        Me.BtnImportBack.Size = New System.Drawing.Size(37, 21)
        Me.BtnImportBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.BtnImportBack.TabIndex = 5
        Me.BtnImportBack.Text = "Back"
        Me.BtnImportBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnImportBack.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(798, 23)
        Me.Label6.TabIndex = 97
        Me.Label6.Text = "IMPORT DETAIL"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(29, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label16.Size = New System.Drawing.Size(162, 57)
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "Format"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlParty
        '
        Me.PnlParty.BackColor = System.Drawing.Color.White
        Me.PnlParty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlParty.Controls.Add(Me.btnProceed)
        Me.PnlParty.Controls.Add(Me.btnAll)
        Me.PnlParty.Controls.Add(Me.BtnFilter)
        Me.PnlParty.Controls.Add(Me.BtnPartyBack)
        Me.PnlParty.Controls.Add(Me.TxtMSearch)
        Me.PnlParty.Controls.Add(Me.Label50)
        Me.PnlParty.Controls.Add(Me.DgPartyH)
        Me.PnlParty.DbFieldNames = Nothing
        Me.PnlParty.DbPassword = ""
        Me.PnlParty.DbSourceFile = ""
        Me.PnlParty.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessDatabase
        Me.PnlParty.DbTableName = "Balance"
        Me.PnlParty.DesignChngOn = False
        Me.PnlParty.DGrdLst = Me.DgPartyH
        Me.PnlParty.Location = New System.Drawing.Point(391, 33)
        Me.PnlParty.Name = "PnlParty"
        Me.PnlParty.SetDbFldToQry = False
        Me.PnlParty.Size = New System.Drawing.Size(409, 484)
        Me.PnlParty.TabIndex = 1024
        Me.PnlParty.TxtSearch = Me.TxtMSearch
        Me.PnlParty.Visible = False
        '
        'btnProceed
        '
        Me.btnProceed.BackColor = System.Drawing.Color.MintCream
        Me.btnProceed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnProceed.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnProceed.FlatAppearance.BorderSize = 2
        Me.btnProceed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProceed.ForeColor = System.Drawing.Color.Black
        Me.btnProceed.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProceed.ImageKey = "(none)"
        Me.btnProceed.Location = New System.Drawing.Point(343, 452)
        Me.btnProceed.Margin = New System.Windows.Forms.Padding(0)
        Me.btnProceed.Name = "btnProceed"
        Me.btnProceed.Size = New System.Drawing.Size(60, 24)
        Me.btnProceed.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.btnProceed.TabIndex = 553
        Me.btnProceed.Text = "Proceed"
        Me.btnProceed.UseVisualStyleBackColor = False
        '
        'btnAll
        '
        Me.btnAll.BackColor = System.Drawing.Color.Lavender
        Me.btnAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAll.Location = New System.Drawing.Point(284, 452)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(33, 24)
        Me.btnAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.btnAll.TabIndex = 552
        Me.btnAll.Text = "All"
        Me.btnAll.UseVisualStyleBackColor = False
        '
        'BtnFilter
        '
        Me.BtnFilter.BackColor = System.Drawing.Color.LavenderBlush
        Me.BtnFilter.Location = New System.Drawing.Point(238, 452)
        Me.BtnFilter.Name = "BtnFilter"
        Me.BtnFilter.Size = New System.Drawing.Size(44, 24)
        Me.BtnFilter.TabIndex = 551
        Me.BtnFilter.Text = "Query"
        Me.BtnFilter.UseVisualStyleBackColor = False
        '
        'BtnPartyBack
        '
        Me.BtnPartyBack.BackColor = System.Drawing.Color.Snow
        Me.BtnPartyBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnPartyBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPartyBack.FlatAppearance.BorderSize = 2
        Me.BtnPartyBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPartyBack.ForeColor = System.Drawing.Color.Black
        Me.BtnPartyBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPartyBack.ImageKey = "(none)"
        Me.BtnPartyBack.Location = New System.Drawing.Point(4, 452)
        Me.BtnPartyBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPartyBack.Name = "BtnPartyBack"
        Me.BtnPartyBack.Size = New System.Drawing.Size(41, 24)
        Me.BtnPartyBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.BtnPartyBack.TabIndex = 114
        Me.BtnPartyBack.Text = "Back"
        Me.BtnPartyBack.UseVisualStyleBackColor = False
        '
        'TxtMSearch
        '
        Me.TxtMSearch.Location = New System.Drawing.Point(89, 454)
        Me.TxtMSearch.Name = "TxtMSearch"
        Me.TxtMSearch.Size = New System.Drawing.Size(143, 20)
        Me.TxtMSearch.TabIndex = 113
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(48, 458)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(41, 13)
        Me.Label50.TabIndex = 112
        Me.Label50.Text = "Search"
        '
        'DgPartyH
        '
        Me.DgPartyH.AllowUserToAddRows = False
        Me.DgPartyH.AllowUserToResizeRows = False
        Me.DgPartyH.BackgroundColor = System.Drawing.Color.Azure
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgPartyH.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DgPartyH.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgPMark, Me.DgPName, Me.DgPGstNoH, Me.DgPCLBAL, Me.DgPArea, Me.DgPTypeStr, Me.DgPType, Me.DgPCity, Me.DgPSrNo})
        Me.DgPartyH.Location = New System.Drawing.Point(-1, -1)
        Me.DgPartyH.MultiSelect = False
        Me.DgPartyH.Name = "DgPartyH"
        Me.DgPartyH.RowHeadersVisible = False
        Me.DgPartyH.RowHeadersWidth = 10
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgPartyH.RowsDefaultCellStyle = DataGridViewCellStyle29
        Me.DgPartyH.Size = New System.Drawing.Size(409, 447)
        Me.DgPartyH.TabIndex = 6
        '
        'DgPMark
        '
        Me.DgPMark.HeaderText = "S"
        Me.DgPMark.Name = "DgPMark"
        Me.DgPMark.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgPMark.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgPMark.Width = 17
        '
        'DgPName
        '
        Me.DgPName.DataPropertyName = "PARTYNM"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPName.DefaultCellStyle = DataGridViewCellStyle30
        Me.DgPName.HeaderText = "Account"
        Me.DgPName.Name = "DgPName"
        Me.DgPName.ReadOnly = True
        Me.DgPName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgPName.Width = 120
        '
        'DgPGstNoH
        '
        Me.DgPGstNoH.DataPropertyName = "GSTNO"
        Me.DgPGstNoH.HeaderText = "GST No."
        Me.DgPGstNoH.Name = "DgPGstNoH"
        Me.DgPGstNoH.ReadOnly = True
        Me.DgPGstNoH.Width = 80
        '
        'DgPCLBAL
        '
        Me.DgPCLBAL.DataPropertyName = "CLBAL"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPCLBAL.DefaultCellStyle = DataGridViewCellStyle31
        Me.DgPCLBAL.HeaderText = "Balance"
        Me.DgPCLBAL.Name = "DgPCLBAL"
        Me.DgPCLBAL.ReadOnly = True
        Me.DgPCLBAL.Width = 70
        '
        'DgPArea
        '
        Me.DgPArea.DataPropertyName = "PArea"
        Me.DgPArea.HeaderText = "Area"
        Me.DgPArea.Name = "DgPArea"
        Me.DgPArea.ReadOnly = True
        Me.DgPArea.Width = 70
        '
        'DgPTypeStr
        '
        Me.DgPTypeStr.DataPropertyName = "PARTYPTY"
        Me.DgPTypeStr.HeaderText = "Type"
        Me.DgPTypeStr.Name = "DgPTypeStr"
        Me.DgPTypeStr.ReadOnly = True
        Me.DgPTypeStr.Width = 50
        '
        'DgPType
        '
        Me.DgPType.DataPropertyName = "TYPE"
        Me.DgPType.HeaderText = "PType"
        Me.DgPType.Name = "DgPType"
        Me.DgPType.ReadOnly = True
        Me.DgPType.Visible = False
        Me.DgPType.Width = 50
        '
        'DgPCity
        '
        Me.DgPCity.DataPropertyName = "PCity"
        Me.DgPCity.HeaderText = "City"
        Me.DgPCity.Name = "DgPCity"
        Me.DgPCity.ReadOnly = True
        Me.DgPCity.Width = 50
        '
        'DgPSrNo
        '
        Me.DgPSrNo.DataPropertyName = "SRNO"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPSrNo.DefaultCellStyle = DataGridViewCellStyle37
        Me.DgPSrNo.HeaderText = "SrNo"
        Me.DgPSrNo.Name = "DgPSrNo"
        Me.DgPSrNo.ReadOnly = True
        Me.DgPSrNo.Visible = False
        Me.DgPSrNo.Width = 56
        '
        'PnlPrint
        '
        Me.PnlPrint.BackColor = System.Drawing.Color.GhostWhite
        Me.PnlPrint.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlPrint.Controls.Add(Me.BtnBrowsePrint)
        Me.PnlPrint.Controls.Add(Me.TxtPrintFileName)
        Me.PnlPrint.Controls.Add(Me.Label4)
        Me.PnlPrint.Controls.Add(Me.BtnPrintM)
        Me.PnlPrint.Controls.Add(Me.BtnPrintBack)
        Me.PnlPrint.Controls.Add(Me.Label7)
        Me.PnlPrint.Location = New System.Drawing.Point(0, 421)
        Me.PnlPrint.Name = "PnlPrint"
        Me.PnlPrint.Size = New System.Drawing.Size(800, 96)
        Me.PnlPrint.TabIndex = 1025
        Me.PnlPrint.Visible = False
        '
        'BtnBrowsePrint
        '
        Me.BtnBrowsePrint.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnBrowsePrint.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBrowsePrint.FlatAppearance.BorderSize = 2
        Me.BtnBrowsePrint.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBrowsePrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBrowsePrint.ImageKey = "(none)"
        Me.BtnBrowsePrint.Location = New System.Drawing.Point(506, 32)
        Me.BtnBrowsePrint.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBrowsePrint.Name = "BtnBrowsePrint"
        Me.BtnBrowsePrint.Size = New System.Drawing.Size(63, 23)
        Me.BtnBrowsePrint.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.BtnBrowsePrint.TabIndex = 2
        Me.BtnBrowsePrint.Text = "Browse"
        Me.BtnBrowsePrint.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnBrowsePrint.UseVisualStyleBackColor = False
        '
        'TxtPrintFileName
        '
        Me.TxtPrintFileName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPrintFileName.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPrintFileName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPrintFileName.AllowHelp = False
        Me.TxtPrintFileName.AllowsNegative = False
        Me.TxtPrintFileName.AllowsSpaces = True
        Me.TxtPrintFileName.AllowType = False
        Me.TxtPrintFileName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.TitleCase
        Me.TxtPrintFileName.CharCase = True
        Me.TxtPrintFileName.conStr = Nothing
        Me.TxtPrintFileName.DecimalsPlaces = CType(0, Short)
        Me.TxtPrintFileName.EnableHelpButton = False
        Me.TxtPrintFileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrintFileName.ForeColor = System.Drawing.Color.Black
        Me.TxtPrintFileName.HasParentCntrl = True
        Me.TxtPrintFileName.HelpFieldName = ""
        Me.TxtPrintFileName.HelpImage = Nothing
        Me.TxtPrintFileName.HelpKeyField = ""
        Me.TxtPrintFileName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPrintFileName.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPrintFileName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPrintFileName.Location = New System.Drawing.Point(146, 34)
        Me.TxtPrintFileName.MaxLength = 100
        Me.TxtPrintFileName.MaxValue = 999999999999999.0R
        Me.TxtPrintFileName.MinValue = 0R
        Me.TxtPrintFileName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.StrictStart
        Me.TxtPrintFileName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myMobile
        Me.TxtPrintFileName.Name = "TxtPrintFileName"
        Me.TxtPrintFileName.OpenHelpUp = False
        Me.TxtPrintFileName.PinCode = False
        Me.TxtPrintFileName.Size = New System.Drawing.Size(357, 21)
        Me.TxtPrintFileName.TabIndex = 1
        Me.TxtPrintFileName.TableName = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label4.Location = New System.Drawing.Point(41, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 15)
        Me.Label4.TabIndex = 157
        Me.Label4.Text = "Print Path"
        '
        'BtnPrintM
        '
        Me.BtnPrintM.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPrintM.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPrintM.FlatAppearance.BorderSize = 2
        Me.BtnPrintM.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrintM.ForeColor = System.Drawing.Color.Maroon
        Me.BtnPrintM.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPrintM.ImageKey = "(none)"
        Me.BtnPrintM.Location = New System.Drawing.Point(679, 35)
        Me.BtnPrintM.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPrintM.Name = "BtnPrintM"
        Me.BtnPrintM.Size = New System.Drawing.Size(59, 45)
        Me.BtnPrintM.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.BtnPrintM.TabIndex = 4
        Me.BtnPrintM.Text = "Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F8"
        Me.BtnPrintM.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnPrintM.UseVisualStyleBackColor = False
        '
        'BtnPrintBack
        '
        Me.BtnPrintBack.BackColor = System.Drawing.Color.Gainsboro
        Me.BtnPrintBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPrintBack.FlatAppearance.BorderSize = 2
        Me.BtnPrintBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrintBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPrintBack.ImageKey = "(none)"
        Me.BtnPrintBack.Location = New System.Drawing.Point(750, 0)
        Me.BtnPrintBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPrintBack.Name = "BtnPrintBack"
        Me.BtnPrintBack.Size = New System.Drawing.Size(49, 23)
        Me.BtnPrintBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.BtnPrintBack.TabIndex = 5
        Me.BtnPrintBack.Text = "Back"
        Me.BtnPrintBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnPrintBack.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Gainsboro
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(798, 23)
        Me.Label7.TabIndex = 97
        Me.Label7.Text = "PRINT/VIEW EINVOICE"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlQRCode
        '
        Me.pnlQRCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlQRCode.Controls.Add(Me.lblDocDate)
        Me.pnlQRCode.Controls.Add(Me.lblDocNo)
        Me.pnlQRCode.Controls.Add(Me.PictureBox2)
        Me.pnlQRCode.Controls.Add(Me.btnQrCodeExit)
        Me.pnlQRCode.Controls.Add(Me.PictureBox1)
        Me.pnlQRCode.Controls.Add(Me.Label13)
        Me.pnlQRCode.Location = New System.Drawing.Point(250, 108)
        Me.pnlQRCode.Name = "pnlQRCode"
        Me.pnlQRCode.Size = New System.Drawing.Size(218, 283)
        Me.pnlQRCode.TabIndex = 1026
        Me.pnlQRCode.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(9, 81)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(200, 80)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 1109
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'btnQrCodeExit
        '
        Me.btnQrCodeExit.BackColor = System.Drawing.Color.White
        Me.btnQrCodeExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnQrCodeExit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnQrCodeExit.FlatAppearance.BorderSize = 0
        Me.btnQrCodeExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQrCodeExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQrCodeExit.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnQrCodeExit.ForeColor = System.Drawing.Color.Red
        Me.btnQrCodeExit.Location = New System.Drawing.Point(191, 3)
        Me.btnQrCodeExit.Margin = New System.Windows.Forms.Padding(0)
        Me.btnQrCodeExit.Name = "btnQrCodeExit"
        Me.btnQrCodeExit.Size = New System.Drawing.Size(22, 23)
        Me.btnQrCodeExit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.btnQrCodeExit.TabIndex = 1013
        Me.btnQrCodeExit.TabStop = False
        Me.btnQrCodeExit.Text = "X"
        Me.btnQrCodeExit.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(9, 33)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 200)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(216, 30)
        Me.Label13.TabIndex = 1108
        Me.Label13.Text = "QR CODE"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgEMARK
        '
        Me.DgEMARK.DataPropertyName = "EMARK"
        Me.DgEMARK.HeaderText = "S"
        Me.DgEMARK.Name = "DgEMARK"
        Me.DgEMARK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgEMARK.Width = 15
        '
        'Dgprepared
        '
        Me.Dgprepared.DataPropertyName = "Uploaded"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Dgprepared.DefaultCellStyle = DataGridViewCellStyle38
        Me.Dgprepared.HeaderText = "Uploaded"
        Me.Dgprepared.Name = "Dgprepared"
        Me.Dgprepared.ReadOnly = True
        Me.Dgprepared.Width = 60
        '
        'DgBTYPESTR
        '
        Me.DgBTYPESTR.DataPropertyName = "BTYPESTR"
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DgBTYPESTR.DefaultCellStyle = DataGridViewCellStyle49
        Me.DgBTYPESTR.HeaderText = "S. I"
        Me.DgBTYPESTR.Name = "DgBTYPESTR"
        Me.DgBTYPESTR.ReadOnly = True
        Me.DgBTYPESTR.Width = 50
        '
        'DgEXFORMAT
        '
        Me.DgEXFORMAT.DataPropertyName = "EXFORMAT"
        Me.DgEXFORMAT.HeaderText = "T"
        Me.DgEXFORMAT.Name = "DgEXFORMAT"
        Me.DgEXFORMAT.ReadOnly = True
        Me.DgEXFORMAT.Width = 30
        '
        'DgINVCTYPESTR
        '
        Me.DgINVCTYPESTR.DataPropertyName = "INVCTYPESTR"
        Me.DgINVCTYPESTR.HeaderText = "Type"
        Me.DgINVCTYPESTR.Name = "DgINVCTYPESTR"
        Me.DgINVCTYPESTR.ReadOnly = True
        Me.DgINVCTYPESTR.Width = 70
        '
        'DgDATE
        '
        Me.DgDATE.DataPropertyName = "DATE"
        Me.DgDATE.HeaderText = "Date"
        Me.DgDATE.Name = "DgDATE"
        Me.DgDATE.ReadOnly = True
        Me.DgDATE.Visible = False
        Me.DgDATE.Width = 70
        '
        'DDgDATE
        '
        Me.DDgDATE.DataPropertyName = "DDATE"
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle54.Format = "dd/MM/yyyy"
        Me.DDgDATE.DefaultCellStyle = DataGridViewCellStyle54
        Me.DDgDATE.HeaderText = "Date"
        Me.DDgDATE.Name = "DDgDATE"
        Me.DDgDATE.ReadOnly = True
        Me.DDgDATE.Width = 75
        '
        'DgBILL
        '
        Me.DgBILL.DataPropertyName = "BILL"
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgBILL.DefaultCellStyle = DataGridViewCellStyle55
        Me.DgBILL.HeaderText = "Invoice No."
        Me.DgBILL.Name = "DgBILL"
        Me.DgBILL.ReadOnly = True
        Me.DgBILL.Width = 60
        '
        'DgPARTYNM
        '
        Me.DgPARTYNM.DataPropertyName = "PARTYNM"
        Me.DgPARTYNM.HeaderText = "Supplier"
        Me.DgPARTYNM.Name = "DgPARTYNM"
        Me.DgPARTYNM.ReadOnly = True
        Me.DgPARTYNM.Width = 200
        '
        'DgPGSTNo
        '
        Me.DgPGSTNo.DataPropertyName = "PGSTNo"
        Me.DgPGSTNo.HeaderText = "GSTIN"
        Me.DgPGSTNo.Name = "DgPGSTNo"
        Me.DgPGSTNo.ReadOnly = True
        '
        'DgPState
        '
        Me.DgPState.DataPropertyName = "PSTATE"
        Me.DgPState.HeaderText = "POS"
        Me.DgPState.Name = "DgPState"
        Me.DgPState.ReadOnly = True
        '
        'DgAMOUNT
        '
        Me.DgAMOUNT.DataPropertyName = "AMOUNT"
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgAMOUNT.DefaultCellStyle = DataGridViewCellStyle56
        Me.DgAMOUNT.HeaderText = "Invoice Amount"
        Me.DgAMOUNT.Name = "DgAMOUNT"
        Me.DgAMOUNT.ReadOnly = True
        Me.DgAMOUNT.Width = 70
        '
        'DgREMARK
        '
        Me.DgREMARK.DataPropertyName = "REMARK"
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgREMARK.DefaultCellStyle = DataGridViewCellStyle60
        Me.DgREMARK.HeaderText = "Remark"
        Me.DgREMARK.Name = "DgREMARK"
        Me.DgREMARK.ReadOnly = True
        Me.DgREMARK.Width = 125
        '
        'DgIRN
        '
        Me.DgIRN.DataPropertyName = "IRN"
        Me.DgIRN.HeaderText = "IRN"
        Me.DgIRN.Name = "DgIRN"
        Me.DgIRN.ReadOnly = True
        '
        'DgIRNDATE
        '
        Me.DgIRNDATE.DataPropertyName = "IRNDATE"
        Me.DgIRNDATE.HeaderText = "IRN Date"
        Me.DgIRNDATE.Name = "DgIRNDATE"
        Me.DgIRNDATE.ReadOnly = True
        Me.DgIRNDATE.Width = 70
        '
        'DgACKNO
        '
        Me.DgACKNO.DataPropertyName = "ACKNO"
        Me.DgACKNO.HeaderText = "Ack.No."
        Me.DgACKNO.Name = "DgACKNO"
        Me.DgACKNO.ReadOnly = True
        '
        'DgCan
        '
        Me.DgCan.DataPropertyName = "CNCLFLG"
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DgCan.DefaultCellStyle = DataGridViewCellStyle61
        Me.DgCan.HeaderText = "Cancelled"
        Me.DgCan.Name = "DgCan"
        Me.DgCan.ReadOnly = True
        Me.DgCan.Width = 50
        '
        'DgCANDate
        '
        Me.DgCANDate.DataPropertyName = "CANDATE"
        Me.DgCANDate.HeaderText = "IRN Cancel"
        Me.DgCANDate.Name = "DgCANDate"
        Me.DgCANDate.ReadOnly = True
        Me.DgCANDate.Width = 70
        '
        'DgCANRsn
        '
        Me.DgCANRsn.DataPropertyName = "CANRsn"
        Me.DgCANRsn.HeaderText = "Cancel Reson"
        Me.DgCANRsn.Name = "DgCANRsn"
        Me.DgCANRsn.ReadOnly = True
        '
        'DgCANREM
        '
        Me.DgCANREM.DataPropertyName = "CANREM"
        Me.DgCANREM.HeaderText = "Cancel Remark"
        Me.DgCANREM.Name = "DgCANREM"
        Me.DgCANREM.ReadOnly = True
        '
        'DgEIFlName
        '
        Me.DgEIFlName.DataPropertyName = "EIFlName"
        Me.DgEIFlName.HeaderText = "File Name"
        Me.DgEIFlName.Name = "DgEIFlName"
        Me.DgEIFlName.ReadOnly = True
        '
        'DgSIGNQRCD
        '
        Me.DgSIGNQRCD.DataPropertyName = "SIGNQRCD"
        Me.DgSIGNQRCD.HeaderText = "SignQR"
        Me.DgSIGNQRCD.Name = "DgSIGNQRCD"
        Me.DgSIGNQRCD.ReadOnly = True
        '
        'DgSRNO
        '
        Me.DgSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSRNO.DefaultCellStyle = DataGridViewCellStyle63
        Me.DgSRNO.HeaderText = "SrNo."
        Me.DgSRNO.Name = "DgSRNO"
        Me.DgSRNO.ReadOnly = True
        Me.DgSRNO.Width = 5
        '
        'DgINVCTYPE
        '
        Me.DgINVCTYPE.DataPropertyName = "INVCTYPE"
        Me.DgINVCTYPE.HeaderText = "InvType"
        Me.DgINVCTYPE.Name = "DgINVCTYPE"
        Me.DgINVCTYPE.ReadOnly = True
        Me.DgINVCTYPE.Visible = False
        '
        'lblDocNo
        '
        Me.lblDocNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDocNo.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDocNo.Location = New System.Drawing.Point(9, 239)
        Me.lblDocNo.Name = "lblDocNo"
        Me.lblDocNo.Size = New System.Drawing.Size(200, 15)
        Me.lblDocNo.TabIndex = 158
        Me.lblDocNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDocDate
        '
        Me.lblDocDate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDocDate.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDocDate.Location = New System.Drawing.Point(9, 260)
        Me.lblDocDate.Name = "lblDocDate"
        Me.lblDocDate.Size = New System.Drawing.Size(200, 15)
        Me.lblDocDate.TabIndex = 1110
        Me.lblDocDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnLogin
        '
        Me.btnLogin.BackColor = System.Drawing.Color.White
        Me.btnLogin.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnLogin.FlatAppearance.BorderSize = 2
        Me.btnLogin.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnLogin.ForeColor = System.Drawing.Color.Blue
        Me.btnLogin.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLogin.ImageKey = "(none)"
        Me.btnLogin.Location = New System.Drawing.Point(753, 3)
        Me.btnLogin.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(43, 23)
        Me.btnLogin.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishButton2
        Me.btnLogin.TabIndex = 1141
        Me.btnLogin.TabStop = False
        Me.btnLogin.Text = "Login"
        Me.btnLogin.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnLogin.UseVisualStyleBackColor = False
        '
        'eInvoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.pnlQRCode)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.Pnlgrid)
        Me.Controls.Add(Me.PnlIRNDet)
        Me.Controls.Add(Me.PnlPrint)
        Me.Controls.Add(Me.PnlParty)
        Me.Controls.Add(Me.PnlCancelInv)
        Me.Controls.Add(Me.PnlImport)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "eInvoice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "eInvoice"
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnlgrid.ResumeLayout(False)
        Me.Pnlgrid.PerformLayout()
        Me.PnlIRNDet.ResumeLayout(False)
        Me.PnlIRNDet.PerformLayout()
        Me.PnlCancelInv.ResumeLayout(False)
        Me.PnlCancelInv.PerformLayout()
        Me.PnlImport.ResumeLayout(False)
        Me.PnlImport.PerformLayout()
        Me.PnlParty.ResumeLayout(False)
        Me.PnlParty.PerformLayout()
        CType(Me.DgPartyH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlPrint.ResumeLayout(False)
        Me.PnlPrint.PerformLayout()
        Me.pnlQRCode.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
