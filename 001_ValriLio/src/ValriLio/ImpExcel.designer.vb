Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ImpExcel
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DgXlsBank = New System.Windows.Forms.DataGridView()
        Me.DgMARK = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgRowNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTransId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DDgBDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgChqNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDesc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCrDb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRemark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBalance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPartyId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBankId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSrNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHideFlag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlButtons = New System.Windows.Forms.Panel()
        Me.btnShowPendTrfRec = New System.Windows.Forms.Button()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnUH = New System.Windows.Forms.Button()
        Me.btnHIDE = New System.Windows.Forms.Button()
        Me.btnShowAll = New System.Windows.Forms.Button()
        Me.btnPendingRec = New System.Windows.Forms.Button()
        Me.btnImportCSV = New System.Windows.Forms.Button()
        Me.btnIDBIImport = New System.Windows.Forms.Button()
        Me.BtnPrnt = New System.Windows.Forms.Button()
        Me.BtnQry = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.btnTransfer = New System.Windows.Forms.Button()
        Me.TotCNT = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ChkAll = New System.Windows.Forms.CheckBox()
        Me.BtnImp = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.pnlEntry = New System.Windows.Forms.Panel()
        Me.btnMulSave = New System.Windows.Forms.Button()
        Me.CboParty = New System.Windows.Forms.TextBox()
        Me.BtnPartyHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.LblREMARK = New System.Windows.Forms.Label()
        Me.TxtREMARK = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblPARTY = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.PnlGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.pnlImpFile = New System.Windows.Forms.Panel()
        Me.TxtImpStart = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.cmbFrmID = New System.Windows.Forms.ComboBox()
        Me.btnStartImport = New System.Windows.Forms.Button()
        Me.btnFormatSetup = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbFormat = New System.Windows.Forms.ComboBox()
        Me.btnFileBrw = New System.Windows.Forms.Button()
        Me.txtFileName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlbank = New System.Windows.Forms.Panel()
        Me.CboBank = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.BtnProceed = New System.Windows.Forms.Button()
        Me.LblBANK = New System.Windows.Forms.Label()
        Me.PnlParty = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.btnAll = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnfilter = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.cmbPcat = New System.Windows.Forms.ComboBox()
        Me.DgParty = New System.Windows.Forms.DataGridView()
        Me.DgPName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHPType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPTypeStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPGSTNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPCLBAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnPartyBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtMSearch = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        CType(Me.DgXlsBank, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlButtons.SuspendLayout()
        Me.pnlEntry.SuspendLayout()
        Me.PnlGrid.SuspendLayout()
        Me.pnlImpFile.SuspendLayout()
        Me.pnlbank.SuspendLayout()
        Me.PnlParty.SuspendLayout()
        CType(Me.DgParty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(800, 24)
        Me.Label4.TabIndex = 98
        Me.Label4.Text = "IMPORT EXCEL SHEET (.CSV FILE) OF BANK DETAIL"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgXlsBank
        '
        Me.DgXlsBank.AllowUserToAddRows = False
        Me.DgXlsBank.AllowUserToResizeRows = False
        Me.DgXlsBank.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DgXlsBank.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgMARK, Me.DgRowNo, Me.DgTransId, Me.DDgBDate, Me.DgBDate, Me.DgChqNo, Me.DgDesc, Me.DgCrDb, Me.DgAmount, Me.DgNAME, Me.DgRemark, Me.DgBalance, Me.DgPartyId, Me.DgPType, Me.DgBankId, Me.DgSrNumber, Me.DgHideFlag, Me.DgSRNO})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgXlsBank.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgXlsBank.Location = New System.Drawing.Point(6, 3)
        Me.DgXlsBank.MultiSelect = False
        Me.DgXlsBank.Name = "DgXlsBank"
        Me.DgXlsBank.RowHeadersWidth = 10
        Me.DgXlsBank.RowTemplate.Height = 18
        Me.DgXlsBank.Size = New System.Drawing.Size(786, 351)
        Me.DgXlsBank.TabIndex = 99
        '
        'DgMARK
        '
        Me.DgMARK.HeaderText = "Mark"
        Me.DgMARK.Name = "DgMARK"
        Me.DgMARK.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgMARK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgMARK.Width = 30
        '
        'DgRowNo
        '
        Me.DgRowNo.DataPropertyName = "ROWNO"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N0"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DgRowNo.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgRowNo.HeaderText = "#"
        Me.DgRowNo.Name = "DgRowNo"
        Me.DgRowNo.ReadOnly = True
        Me.DgRowNo.Width = 35
        '
        'DgTransId
        '
        Me.DgTransId.DataPropertyName = "TRANSID"
        Me.DgTransId.HeaderText = "Trans.ID"
        Me.DgTransId.Name = "DgTransId"
        Me.DgTransId.ReadOnly = True
        Me.DgTransId.Width = 60
        '
        'DDgBDate
        '
        Me.DDgBDate.DataPropertyName = "BDATE"
        Me.DDgBDate.HeaderText = "Date"
        Me.DDgBDate.Name = "DDgBDate"
        Me.DDgBDate.ReadOnly = True
        Me.DDgBDate.Width = 50
        '
        'DgBDate
        '
        Me.DgBDate.DataPropertyName = "BDATE"
        Me.DgBDate.HeaderText = "Date"
        Me.DgBDate.Name = "DgBDate"
        Me.DgBDate.ReadOnly = True
        Me.DgBDate.Visible = False
        Me.DgBDate.Width = 55
        '
        'DgChqNo
        '
        Me.DgChqNo.DataPropertyName = "CHQNO"
        Me.DgChqNo.HeaderText = "Chq#"
        Me.DgChqNo.Name = "DgChqNo"
        Me.DgChqNo.ReadOnly = True
        Me.DgChqNo.Width = 40
        '
        'DgDesc
        '
        Me.DgDesc.DataPropertyName = "DESC"
        Me.DgDesc.HeaderText = "Description"
        Me.DgDesc.Name = "DgDesc"
        Me.DgDesc.ReadOnly = True
        Me.DgDesc.Width = 200
        '
        'DgCrDb
        '
        Me.DgCrDb.DataPropertyName = "CRDB"
        Me.DgCrDb.HeaderText = "DC"
        Me.DgCrDb.Name = "DgCrDb"
        Me.DgCrDb.ReadOnly = True
        Me.DgCrDb.Width = 30
        '
        'DgAmount
        '
        Me.DgAmount.DataPropertyName = "AMOUNT"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgAmount.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgAmount.HeaderText = "Amount"
        Me.DgAmount.Name = "DgAmount"
        Me.DgAmount.ReadOnly = True
        Me.DgAmount.Width = 60
        '
        'DgNAME
        '
        Me.DgNAME.DataPropertyName = "NAME"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgNAME.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgNAME.HeaderText = "Name"
        Me.DgNAME.Name = "DgNAME"
        Me.DgNAME.ReadOnly = True
        Me.DgNAME.Width = 125
        '
        'DgRemark
        '
        Me.DgRemark.DataPropertyName = "REMARK"
        Me.DgRemark.HeaderText = "Remark"
        Me.DgRemark.Name = "DgRemark"
        Me.DgRemark.ReadOnly = True
        Me.DgRemark.Width = 125
        '
        'DgBalance
        '
        Me.DgBalance.DataPropertyName = "BALANCE"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgBalance.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgBalance.HeaderText = "Balance"
        Me.DgBalance.Name = "DgBalance"
        Me.DgBalance.ReadOnly = True
        Me.DgBalance.Width = 71
        '
        'DgPartyId
        '
        Me.DgPartyId.DataPropertyName = "PARTYID"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPartyId.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgPartyId.HeaderText = "PartyId"
        Me.DgPartyId.Name = "DgPartyId"
        Me.DgPartyId.ReadOnly = True
        Me.DgPartyId.Width = 65
        '
        'DgPType
        '
        Me.DgPType.DataPropertyName = "TYPE"
        Me.DgPType.HeaderText = "PType"
        Me.DgPType.Name = "DgPType"
        Me.DgPType.ReadOnly = True
        Me.DgPType.Width = 63
        '
        'DgBankId
        '
        Me.DgBankId.DataPropertyName = "BANKID"
        Me.DgBankId.HeaderText = "BankId"
        Me.DgBankId.Name = "DgBankId"
        Me.DgBankId.ReadOnly = True
        Me.DgBankId.Width = 66
        '
        'DgSrNumber
        '
        Me.DgSrNumber.DataPropertyName = "SRNUMBER"
        Me.DgSrNumber.HeaderText = "Excel RowNo"
        Me.DgSrNumber.Name = "DgSrNumber"
        Me.DgSrNumber.ReadOnly = True
        Me.DgSrNumber.Width = 97
        '
        'DgHideFlag
        '
        Me.DgHideFlag.DataPropertyName = "HIDEFLAG"
        Me.DgHideFlag.HeaderText = "H-Flag"
        Me.DgHideFlag.Name = "DgHideFlag"
        Me.DgHideFlag.ReadOnly = True
        '
        'DgSRNO
        '
        Me.DgSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N0"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DgSRNO.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgSRNO.HeaderText = "SrNo"
        Me.DgSRNO.Name = "DgSRNO"
        Me.DgSRNO.ReadOnly = True
        Me.DgSRNO.Width = 56
        '
        'PnlButtons
        '
        Me.PnlButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlButtons.Controls.Add(Me.btnShowPendTrfRec)
        Me.PnlButtons.Controls.Add(Me.TxtSearch)
        Me.PnlButtons.Controls.Add(Me.Label5)
        Me.PnlButtons.Controls.Add(Me.btnUH)
        Me.PnlButtons.Controls.Add(Me.btnHIDE)
        Me.PnlButtons.Controls.Add(Me.btnShowAll)
        Me.PnlButtons.Controls.Add(Me.btnPendingRec)
        Me.PnlButtons.Controls.Add(Me.btnImportCSV)
        Me.PnlButtons.Controls.Add(Me.btnIDBIImport)
        Me.PnlButtons.Controls.Add(Me.BtnPrnt)
        Me.PnlButtons.Controls.Add(Me.BtnQry)
        Me.PnlButtons.Controls.Add(Me.Button1)
        Me.PnlButtons.Controls.Add(Me.btnRemove)
        Me.PnlButtons.Controls.Add(Me.btnTransfer)
        Me.PnlButtons.Controls.Add(Me.TotCNT)
        Me.PnlButtons.Controls.Add(Me.ProgressBar1)
        Me.PnlButtons.Controls.Add(Me.ChkAll)
        Me.PnlButtons.Controls.Add(Me.BtnImp)
        Me.PnlButtons.Location = New System.Drawing.Point(6, 355)
        Me.PnlButtons.Name = "PnlButtons"
        Me.PnlButtons.Size = New System.Drawing.Size(786, 95)
        Me.PnlButtons.TabIndex = 2
        '
        'btnShowPendTrfRec
        '
        Me.btnShowPendTrfRec.BackColor = System.Drawing.Color.LightYellow
        Me.btnShowPendTrfRec.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowPendTrfRec.Location = New System.Drawing.Point(95, 0)
        Me.btnShowPendTrfRec.Name = "btnShowPendTrfRec"
        Me.btnShowPendTrfRec.Size = New System.Drawing.Size(274, 21)
        Me.btnShowPendTrfRec.TabIndex = 28
        Me.btnShowPendTrfRec.TabStop = False
        Me.btnShowPendTrfRec.Text = "Show Transfer Pending but name selected"
        Me.btnShowPendTrfRec.UseVisualStyleBackColor = False
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(9, 23)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(113, 20)
        Me.TxtSearch.TabIndex = 27
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Location = New System.Drawing.Point(6, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 13)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "Search"
        '
        'btnUH
        '
        Me.btnUH.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnUH.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUH.Location = New System.Drawing.Point(285, 21)
        Me.btnUH.Name = "btnUH"
        Me.btnUH.Size = New System.Drawing.Size(21, 21)
        Me.btnUH.TabIndex = 25
        Me.btnUH.TabStop = False
        Me.btnUH.Text = "UH"
        Me.btnUH.UseVisualStyleBackColor = False
        Me.btnUH.Visible = False
        '
        'btnHIDE
        '
        Me.btnHIDE.BackColor = System.Drawing.Color.Yellow
        Me.btnHIDE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHIDE.Location = New System.Drawing.Point(239, 21)
        Me.btnHIDE.Name = "btnHIDE"
        Me.btnHIDE.Size = New System.Drawing.Size(45, 21)
        Me.btnHIDE.TabIndex = 24
        Me.btnHIDE.TabStop = False
        Me.btnHIDE.Text = "Hide"
        Me.btnHIDE.UseVisualStyleBackColor = False
        Me.btnHIDE.Visible = False
        '
        'btnShowAll
        '
        Me.btnShowAll.BackColor = System.Drawing.Color.Azure
        Me.btnShowAll.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowAll.Location = New System.Drawing.Point(237, 44)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(69, 21)
        Me.btnShowAll.TabIndex = 23
        Me.btnShowAll.TabStop = False
        Me.btnShowAll.Text = "Show All"
        Me.btnShowAll.UseVisualStyleBackColor = False
        '
        'btnPendingRec
        '
        Me.btnPendingRec.BackColor = System.Drawing.Color.Azure
        Me.btnPendingRec.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPendingRec.Location = New System.Drawing.Point(95, 44)
        Me.btnPendingRec.Name = "btnPendingRec"
        Me.btnPendingRec.Size = New System.Drawing.Size(141, 21)
        Me.btnPendingRec.TabIndex = 22
        Me.btnPendingRec.TabStop = False
        Me.btnPendingRec.Text = "Show Pending Record"
        Me.btnPendingRec.UseVisualStyleBackColor = False
        '
        'btnImportCSV
        '
        Me.btnImportCSV.BackColor = System.Drawing.Color.Azure
        Me.btnImportCSV.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportCSV.Location = New System.Drawing.Point(377, 21)
        Me.btnImportCSV.Name = "btnImportCSV"
        Me.btnImportCSV.Size = New System.Drawing.Size(85, 69)
        Me.btnImportCSV.TabIndex = 21
        Me.btnImportCSV.TabStop = False
        Me.btnImportCSV.Text = "&Import " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Data from" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Excel Sheet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(.csv File)"
        Me.btnImportCSV.UseVisualStyleBackColor = False
        '
        'btnIDBIImport
        '
        Me.btnIDBIImport.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnIDBIImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIDBIImport.Location = New System.Drawing.Point(309, 42)
        Me.btnIDBIImport.Name = "btnIDBIImport"
        Me.btnIDBIImport.Size = New System.Drawing.Size(60, 23)
        Me.btnIDBIImport.TabIndex = 20
        Me.btnIDBIImport.TabStop = False
        Me.btnIDBIImport.Text = "IDBI" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Import from " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Excel Sheet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(.csv File)"
        Me.btnIDBIImport.UseVisualStyleBackColor = False
        Me.btnIDBIImport.Visible = False
        '
        'BtnPrnt
        '
        Me.BtnPrnt.Location = New System.Drawing.Point(622, 21)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(56, 69)
        Me.BtnPrnt.TabIndex = 19
        Me.BtnPrnt.TabStop = False
        Me.BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        '
        'BtnQry
        '
        Me.BtnQry.Location = New System.Drawing.Point(559, 21)
        Me.BtnQry.Name = "BtnQry"
        Me.BtnQry.Size = New System.Drawing.Size(56, 69)
        Me.BtnQry.TabIndex = 18
        Me.BtnQry.TabStop = False
        Me.BtnQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(469, 21)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(83, 69)
        Me.Button1.TabIndex = 17
        Me.Button1.TabStop = False
        Me.Button1.Text = "F3. Edit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Party Name" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Remark"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'btnRemove
        '
        Me.btnRemove.BackColor = System.Drawing.Color.MistyRose
        Me.btnRemove.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRemove.Location = New System.Drawing.Point(9, 45)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(80, 46)
        Me.btnRemove.TabIndex = 16
        Me.btnRemove.TabStop = False
        Me.btnRemove.Text = "Remove" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Records"
        Me.btnRemove.UseVisualStyleBackColor = False
        '
        'btnTransfer
        '
        Me.btnTransfer.BackColor = System.Drawing.Color.Honeydew
        Me.btnTransfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTransfer.Location = New System.Drawing.Point(685, 21)
        Me.btnTransfer.Name = "btnTransfer"
        Me.btnTransfer.Size = New System.Drawing.Size(88, 69)
        Me.btnTransfer.TabIndex = 15
        Me.btnTransfer.TabStop = False
        Me.btnTransfer.Text = "F5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Transfer to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bank Book"
        Me.btnTransfer.UseVisualStyleBackColor = False
        '
        'TotCNT
        '
        Me.TotCNT.AutoSize = True
        Me.TotCNT.Location = New System.Drawing.Point(206, 24)
        Me.TotCNT.Name = "TotCNT"
        Me.TotCNT.Size = New System.Drawing.Size(27, 13)
        Me.TotCNT.TabIndex = 14
        Me.TotCNT.Text = "total"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(95, 65)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(274, 25)
        Me.ProgressBar1.TabIndex = 13
        Me.ProgressBar1.Visible = False
        '
        'ChkAll
        '
        Me.ChkAll.AutoSize = True
        Me.ChkAll.Location = New System.Drawing.Point(128, 25)
        Me.ChkAll.Name = "ChkAll"
        Me.ChkAll.Size = New System.Drawing.Size(70, 17)
        Me.ChkAll.TabIndex = 10
        Me.ChkAll.TabStop = False
        Me.ChkAll.Text = "Select All"
        Me.ChkAll.UseVisualStyleBackColor = True
        '
        'BtnImp
        '
        Me.BtnImp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnImp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImp.Location = New System.Drawing.Point(309, 21)
        Me.BtnImp.Name = "BtnImp"
        Me.BtnImp.Size = New System.Drawing.Size(60, 21)
        Me.BtnImp.TabIndex = 4
        Me.BtnImp.TabStop = False
        Me.BtnImp.Text = "ICICI" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Import from" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Excel Sheet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(.csv File)"
        Me.BtnImp.UseVisualStyleBackColor = False
        Me.BtnImp.Visible = False
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(761, -1)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(37, 23)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "X"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'pnlEntry
        '
        Me.pnlEntry.BackColor = System.Drawing.Color.LightYellow
        Me.pnlEntry.Controls.Add(Me.btnMulSave)
        Me.pnlEntry.Controls.Add(Me.CboParty)
        Me.pnlEntry.Controls.Add(Me.BtnPartyHelp)
        Me.pnlEntry.Controls.Add(Me.Button2)
        Me.pnlEntry.Controls.Add(Me.LblREMARK)
        Me.pnlEntry.Controls.Add(Me.TxtREMARK)
        Me.pnlEntry.Controls.Add(Me.LblPARTY)
        Me.pnlEntry.Controls.Add(Me.btnSave)
        Me.pnlEntry.Location = New System.Drawing.Point(6, 355)
        Me.pnlEntry.Name = "pnlEntry"
        Me.pnlEntry.Size = New System.Drawing.Size(786, 95)
        Me.pnlEntry.TabIndex = 101
        Me.pnlEntry.Visible = False
        '
        'btnMulSave
        '
        Me.btnMulSave.BackColor = System.Drawing.Color.White
        Me.btnMulSave.Location = New System.Drawing.Point(7, 55)
        Me.btnMulSave.Name = "btnMulSave"
        Me.btnMulSave.Size = New System.Drawing.Size(70, 34)
        Me.btnMulSave.TabIndex = 522
        Me.btnMulSave.Text = "Multiple" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SAVE"
        Me.btnMulSave.UseVisualStyleBackColor = False
        '
        'CboParty
        '
        Me.CboParty.BackColor = System.Drawing.Color.White
        Me.CboParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboParty.Location = New System.Drawing.Point(77, 6)
        Me.CboParty.Name = "CboParty"
        Me.CboParty.ReadOnly = True
        Me.CboParty.Size = New System.Drawing.Size(593, 21)
        Me.CboParty.TabIndex = 1
        '
        'BtnPartyHelp
        '
        Me.BtnPartyHelp.BackColor = System.Drawing.Color.White
        Me.BtnPartyHelp.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPartyHelp.FlatAppearance.BorderSize = 2
        Me.BtnPartyHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPartyHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPartyHelp.ImageKey = "(none)"
        Me.BtnPartyHelp.Location = New System.Drawing.Point(673, 6)
        Me.BtnPartyHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPartyHelp.Name = "BtnPartyHelp"
        Me.BtnPartyHelp.Size = New System.Drawing.Size(36, 21)
        Me.BtnPartyHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button_F1_STyle
        Me.BtnPartyHelp.TabIndex = 521
        Me.BtnPartyHelp.TabStop = False
        Me.BtnPartyHelp.Text = "Help"
        Me.BtnPartyHelp.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(751, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(26, 26)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "X"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'LblREMARK
        '
        Me.LblREMARK.AutoSize = True
        Me.LblREMARK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblREMARK.Location = New System.Drawing.Point(16, 37)
        Me.LblREMARK.Name = "LblREMARK"
        Me.LblREMARK.Size = New System.Drawing.Size(59, 15)
        Me.LblREMARK.TabIndex = 19
        Me.LblREMARK.Text = "REMARK"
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
        Me.TxtREMARK.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NOT_DEFINED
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
        Me.TxtREMARK.Location = New System.Drawing.Point(81, 34)
        Me.TxtREMARK.MaxValue = 999999999999999.0R
        Me.TxtREMARK.MinValue = 0R
        Me.TxtREMARK.Multiline = True
        Me.TxtREMARK.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NOT_APPLICABLE
        Me.TxtREMARK.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NOT_DEFINED
        Me.TxtREMARK.Name = "TxtREMARK"
        Me.TxtREMARK.OpenHelpUp = False
        Me.TxtREMARK.PinCode = False
        Me.TxtREMARK.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtREMARK.Size = New System.Drawing.Size(620, 47)
        Me.TxtREMARK.TabIndex = 2
        Me.TxtREMARK.TableName = ""
        Me.TxtREMARK.TabStop = False
        '
        'LblPARTY
        '
        Me.LblPARTY.AutoSize = True
        Me.LblPARTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPARTY.Location = New System.Drawing.Point(16, 9)
        Me.LblPARTY.Name = "LblPARTY"
        Me.LblPARTY.Size = New System.Drawing.Size(45, 15)
        Me.LblPARTY.TabIndex = 17
        Me.LblPARTY.Text = "PARTY"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSave.Location = New System.Drawing.Point(707, 34)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(70, 47)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "F10." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&SAVE"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'PnlGrid
        '
        Me.PnlGrid.BtnPrnt = Me.BtnPrnt
        Me.PnlGrid.BtnQry = Me.BtnQry
        Me.PnlGrid.Controls.Add(Me.DgXlsBank)
        Me.PnlGrid.Controls.Add(Me.pnlImpFile)
        Me.PnlGrid.Controls.Add(Me.pnlEntry)
        Me.PnlGrid.Controls.Add(Me.PnlButtons)
        Me.PnlGrid.DbFieldNames = Nothing
        Me.PnlGrid.DbPassword = ""
        Me.PnlGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.PnlGrid.DbTableName = "XLSIMP"
        Me.PnlGrid.DesignChngOn = False
        Me.PnlGrid.DGrdLst = Me.DgXlsBank
        Me.PnlGrid.Location = New System.Drawing.Point(0, 62)
        Me.PnlGrid.Name = "PnlGrid"
        Me.PnlGrid.SetDbFldToQry = False
        Me.PnlGrid.Size = New System.Drawing.Size(795, 451)
        Me.PnlGrid.TabIndex = 1
        Me.PnlGrid.TxtSearch = Me.TxtSearch
        Me.PnlGrid.Visible = False
        '
        'pnlImpFile
        '
        Me.pnlImpFile.BackColor = System.Drawing.Color.Honeydew
        Me.pnlImpFile.Controls.Add(Me.TxtImpStart)
        Me.pnlImpFile.Controls.Add(Me.Label3)
        Me.pnlImpFile.Controls.Add(Me.Button4)
        Me.pnlImpFile.Controls.Add(Me.cmbFrmID)
        Me.pnlImpFile.Controls.Add(Me.btnStartImport)
        Me.pnlImpFile.Controls.Add(Me.btnFormatSetup)
        Me.pnlImpFile.Controls.Add(Me.Label2)
        Me.pnlImpFile.Controls.Add(Me.cmbFormat)
        Me.pnlImpFile.Controls.Add(Me.btnFileBrw)
        Me.pnlImpFile.Controls.Add(Me.txtFileName)
        Me.pnlImpFile.Controls.Add(Me.Label1)
        Me.pnlImpFile.Location = New System.Drawing.Point(6, 355)
        Me.pnlImpFile.Name = "pnlImpFile"
        Me.pnlImpFile.Size = New System.Drawing.Size(786, 95)
        Me.pnlImpFile.TabIndex = 102
        Me.pnlImpFile.Visible = False
        '
        'TxtImpStart
        '
        Me.TxtImpStart.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtImpStart.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtImpStart.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtImpStart.AllowHelp = False
        Me.TxtImpStart.AllowsNegative = False
        Me.TxtImpStart.AllowsSpaces = True
        Me.TxtImpStart.AllowType = False
        Me.TxtImpStart.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NOT_DEFINED
        Me.TxtImpStart.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtImpStart.CharCase = False
        Me.TxtImpStart.conStr = Nothing
        Me.TxtImpStart.DecimalsPlaces = CType(0, Short)
        Me.TxtImpStart.EnableHelpButton = False
        Me.TxtImpStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpStart.ForeColor = System.Drawing.Color.Black
        Me.TxtImpStart.HasParentCntrl = True
        Me.TxtImpStart.HelpFieldName = ""
        Me.TxtImpStart.HelpImage = Nothing
        Me.TxtImpStart.HelpKeyField = ""
        Me.TxtImpStart.InActiveBackColor = System.Drawing.Color.White
        Me.TxtImpStart.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtImpStart.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtImpStart.Location = New System.Drawing.Point(220, 62)
        Me.TxtImpStart.MaxLength = 11
        Me.TxtImpStart.MaxValue = 999999999999999.0R
        Me.TxtImpStart.MinValue = 0R
        Me.TxtImpStart.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.DATE_FLAG
        Me.TxtImpStart.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NOT_DEFINED
        Me.TxtImpStart.Name = "TxtImpStart"
        Me.TxtImpStart.OpenHelpUp = False
        Me.TxtImpStart.PinCode = False
        Me.TxtImpStart.Size = New System.Drawing.Size(39, 21)
        Me.TxtImpStart.TabIndex = 318
        Me.TxtImpStart.TableName = ""
        Me.TxtImpStart.Text = "0"
        Me.TxtImpStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(199, 15)
        Me.Label3.TabIndex = 319
        Me.Label3.Text = "Data import starts with row number"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(759, 2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(26, 26)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "X"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'cmbFrmID
        '
        Me.cmbFrmID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFrmID.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFrmID.FormattingEnabled = True
        Me.cmbFrmID.Location = New System.Drawing.Point(466, 35)
        Me.cmbFrmID.Name = "cmbFrmID"
        Me.cmbFrmID.Size = New System.Drawing.Size(22, 23)
        Me.cmbFrmID.TabIndex = 73
        Me.cmbFrmID.Visible = False
        '
        'btnStartImport
        '
        Me.btnStartImport.BackColor = System.Drawing.Color.White
        Me.btnStartImport.Location = New System.Drawing.Point(674, 32)
        Me.btnStartImport.Name = "btnStartImport"
        Me.btnStartImport.Size = New System.Drawing.Size(73, 45)
        Me.btnStartImport.TabIndex = 4
        Me.btnStartImport.Text = "IMPORT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DATA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnStartImport.UseVisualStyleBackColor = False
        '
        'btnFormatSetup
        '
        Me.btnFormatSetup.BackColor = System.Drawing.Color.White
        Me.btnFormatSetup.Location = New System.Drawing.Point(503, 33)
        Me.btnFormatSetup.Name = "btnFormatSetup"
        Me.btnFormatSetup.Size = New System.Drawing.Size(126, 26)
        Me.btnFormatSetup.TabIndex = 72
        Me.btnFormatSetup.TabStop = False
        Me.btnFormatSetup.Text = "Bank Format Setup"
        Me.btnFormatSetup.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 15)
        Me.Label2.TabIndex = 71
        Me.Label2.Text = "Bank Format" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'cmbFormat
        '
        Me.cmbFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFormat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFormat.FormattingEnabled = True
        Me.cmbFormat.Location = New System.Drawing.Point(115, 35)
        Me.cmbFormat.Name = "cmbFormat"
        Me.cmbFormat.Size = New System.Drawing.Size(345, 23)
        Me.cmbFormat.TabIndex = 3
        '
        'btnFileBrw
        '
        Me.btnFileBrw.BackColor = System.Drawing.Color.White
        Me.btnFileBrw.Location = New System.Drawing.Point(631, 8)
        Me.btnFileBrw.Name = "btnFileBrw"
        Me.btnFileBrw.Size = New System.Drawing.Size(36, 24)
        Me.btnFileBrw.TabIndex = 2
        Me.btnFileBrw.Text = "..."
        Me.btnFileBrw.UseVisualStyleBackColor = False
        '
        'txtFileName
        '
        Me.txtFileName.Enabled = False
        Me.txtFileName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFileName.Location = New System.Drawing.Point(115, 9)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(514, 21)
        Me.txtFileName.TabIndex = 68
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 15)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "File Name (.csv)"
        '
        'pnlbank
        '
        Me.pnlbank.BackColor = System.Drawing.Color.White
        Me.pnlbank.Controls.Add(Me.CboBank)
        Me.pnlbank.Controls.Add(Me.BtnProceed)
        Me.pnlbank.Controls.Add(Me.LblBANK)
        Me.pnlbank.Location = New System.Drawing.Point(0, 27)
        Me.pnlbank.Name = "pnlbank"
        Me.pnlbank.Size = New System.Drawing.Size(795, 32)
        Me.pnlbank.TabIndex = 0
        '
        'CboBank
        '
        Me.CboBank.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.CboBank.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CboBank.ActiveForeColor = System.Drawing.Color.Black
        Me.CboBank.AllowHelp = False
        Me.CboBank.AllowsNegative = False
        Me.CboBank.AllowsSpaces = True
        Me.CboBank.AllowType = False
        Me.CboBank.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NOT_DEFINED
        Me.CboBank.BackColor = System.Drawing.Color.White
        Me.CboBank.BlankRowAdd = False
        Me.CboBank.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CboBank.CharCase = False
        Me.CboBank.ChkAll = Nothing
        Me.CboBank.conStr = Nothing
        Me.CboBank.DbCondition = "TYPE=2"
        Me.CboBank.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.CboBank.DbFieldWidth = New Integer() {400, 150, 120, 50, 50}
        Me.CboBank.DbGridHeadText = New String() {"BANK A/C", "A/C TYPE", "BALANCE", "TYPE", "SRNO"}
        Me.CboBank.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.CboBank.DbSourceFile = "ACCYEAR.mdb"
        Me.CboBank.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.CboBank.DbTableName = "BALANCE"
        Me.CboBank.DecimalsPlaces = CType(0, Short)
        Me.CboBank.EnableHelpButton = False
        Me.CboBank.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBank.ForeColor = System.Drawing.Color.Black
        Me.CboBank.GrdHlp = Nothing
        Me.CboBank.GridAllowSorted = True
        Me.CboBank.HasParentCntrl = True
        Me.CboBank.HelpFieldName = ""
        Me.CboBank.HelpImage = Nothing
        Me.CboBank.HelpKeyField = ""
        Me.CboBank.InActiveBackColor = System.Drawing.Color.White
        Me.CboBank.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CboBank.InActiveForeColor = System.Drawing.Color.Black
        Me.CboBank.Location = New System.Drawing.Point(55, 6)
        Me.CboBank.MaxValue = 999999999999999.0R
        Me.CboBank.MinValue = 0R
        Me.CboBank.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NOT_APPLICABLE
        Me.CboBank.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NOT_DEFINED
        Me.CboBank.Name = "CboBank"
        Me.CboBank.OpenHelpUp = False
        Me.CboBank.PinCode = False
        Me.CboBank.ReadOnly = True
        Me.CboBank.Size = New System.Drawing.Size(598, 21)
        Me.CboBank.TabIndex = 1
        Me.CboBank.TableName = ""
        Me.CboBank.TxtSearch = Nothing
        '
        'BtnProceed
        '
        Me.BtnProceed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnProceed.Location = New System.Drawing.Point(694, 3)
        Me.BtnProceed.Name = "BtnProceed"
        Me.BtnProceed.Size = New System.Drawing.Size(88, 25)
        Me.BtnProceed.TabIndex = 2
        Me.BtnProceed.Text = "F10. Proceed"
        Me.BtnProceed.UseVisualStyleBackColor = False
        '
        'LblBANK
        '
        Me.LblBANK.AutoSize = True
        Me.LblBANK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBANK.Location = New System.Drawing.Point(12, 8)
        Me.LblBANK.Name = "LblBANK"
        Me.LblBANK.Size = New System.Drawing.Size(35, 15)
        Me.LblBANK.TabIndex = 64
        Me.LblBANK.Text = "Bank"
        '
        'PnlParty
        '
        Me.PnlParty.BackColor = System.Drawing.Color.LightCyan
        Me.PnlParty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlParty.Controls.Add(Me.Label84)
        Me.PnlParty.Controls.Add(Me.btnAll)
        Me.PnlParty.Controls.Add(Me.btnfilter)
        Me.PnlParty.Controls.Add(Me.cmbPcat)
        Me.PnlParty.Controls.Add(Me.DgParty)
        Me.PnlParty.Controls.Add(Me.BtnPartyBack)
        Me.PnlParty.Controls.Add(Me.TxtMSearch)
        Me.PnlParty.Controls.Add(Me.Label80)
        Me.PnlParty.DbFieldNames = Nothing
        Me.PnlParty.DbPassword = ""
        Me.PnlParty.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlParty.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.PnlParty.DbTableName = "Balance"
        Me.PnlParty.DesignChngOn = False
        Me.PnlParty.DGrdLst = Me.DgParty
        Me.PnlParty.Location = New System.Drawing.Point(6, 65)
        Me.PnlParty.Name = "PnlParty"
        Me.PnlParty.SetDbFldToQry = False
        Me.PnlParty.Size = New System.Drawing.Size(788, 353)
        Me.PnlParty.TabIndex = 527
        Me.PnlParty.TxtSearch = Me.TxtMSearch
        Me.PnlParty.Visible = False
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(289, 329)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(31, 13)
        Me.Label84.TabIndex = 570
        Me.Label84.Text = "Type"
        '
        'btnAll
        '
        Me.btnAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAll.Location = New System.Drawing.Point(231, 325)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(33, 22)
        Me.btnAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button_F1_STyle
        Me.btnAll.TabIndex = 569
        Me.btnAll.Text = "All"
        Me.btnAll.UseVisualStyleBackColor = False
        '
        'btnfilter
        '
        Me.btnfilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnfilter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfilter.Location = New System.Drawing.Point(178, 325)
        Me.btnfilter.Name = "btnfilter"
        Me.btnfilter.Size = New System.Drawing.Size(51, 22)
        Me.btnfilter.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button_F1_STyle
        Me.btnfilter.TabIndex = 568
        Me.btnfilter.Text = "Query"
        Me.btnfilter.UseVisualStyleBackColor = False
        '
        'cmbPcat
        '
        Me.cmbPcat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPcat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPcat.FormattingEnabled = True
        Me.cmbPcat.Items.AddRange(New Object() {"All", "Agent", "Bank", "Cash", "Customer", "Employee", "Expense", "Income", "Purchase", "Purchase Return", "Sales", "Sales Return", "Shroff", "Supplier", "Other A/cs", "TDS", "EPF", "PT", "Fixed Asset", "e-Commerce operator", "Capital A/c", "Trade Expense", "Job Expense"})
        Me.cmbPcat.Location = New System.Drawing.Point(323, 325)
        Me.cmbPcat.Name = "cmbPcat"
        Me.cmbPcat.Size = New System.Drawing.Size(87, 22)
        Me.cmbPcat.TabIndex = 567
        '
        'DgParty
        '
        Me.DgParty.AllowUserToAddRows = False
        Me.DgParty.AllowUserToResizeRows = False
        Me.DgParty.BackgroundColor = System.Drawing.Color.Azure
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgParty.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DgParty.ColumnHeadersHeight = 25
        Me.DgParty.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgPName, Me.DgHPType, Me.DgPTypeStr, Me.DgPGSTNO, Me.DgPCLBAL, Me.DgPArea, Me.DgPCity, Me.DgPSrNo})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgParty.DefaultCellStyle = DataGridViewCellStyle12
        Me.DgParty.Location = New System.Drawing.Point(-1, -1)
        Me.DgParty.MultiSelect = False
        Me.DgParty.Name = "DgParty"
        Me.DgParty.ReadOnly = True
        Me.DgParty.RowHeadersVisible = False
        Me.DgParty.RowHeadersWidth = 10
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgParty.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.DgParty.Size = New System.Drawing.Size(789, 324)
        Me.DgParty.TabIndex = 6
        '
        'DgPName
        '
        Me.DgPName.DataPropertyName = "PARTYNM"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPName.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgPName.HeaderText = "Account"
        Me.DgPName.Name = "DgPName"
        Me.DgPName.ReadOnly = True
        Me.DgPName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgPName.Width = 250
        '
        'DgHPType
        '
        Me.DgHPType.DataPropertyName = "TYPE"
        Me.DgHPType.HeaderText = "PType"
        Me.DgHPType.Name = "DgHPType"
        Me.DgHPType.ReadOnly = True
        Me.DgHPType.Visible = False
        '
        'DgPTypeStr
        '
        Me.DgPTypeStr.DataPropertyName = "PARTYPTY"
        Me.DgPTypeStr.HeaderText = "Type"
        Me.DgPTypeStr.Name = "DgPTypeStr"
        Me.DgPTypeStr.ReadOnly = True
        Me.DgPTypeStr.Width = 75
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
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPCLBAL.DefaultCellStyle = DataGridViewCellStyle10
        Me.DgPCLBAL.HeaderText = "Balance"
        Me.DgPCLBAL.Name = "DgPCLBAL"
        Me.DgPCLBAL.ReadOnly = True
        Me.DgPCLBAL.Width = 90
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
        Me.DgPCity.Width = 120
        '
        'DgPSrNo
        '
        Me.DgPSrNo.DataPropertyName = "SRNO"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPSrNo.DefaultCellStyle = DataGridViewCellStyle13
        Me.DgPSrNo.HeaderText = "SrNo"
        Me.DgPSrNo.Name = "DgPSrNo"
        Me.DgPSrNo.ReadOnly = True
        Me.DgPSrNo.Visible = False
        Me.DgPSrNo.Width = 56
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
        Me.BtnPartyBack.Location = New System.Drawing.Point(735, 327)
        Me.BtnPartyBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPartyBack.Name = "BtnPartyBack"
        Me.BtnPartyBack.Size = New System.Drawing.Size(41, 21)
        Me.BtnPartyBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button_F1_STyle
        Me.BtnPartyBack.TabIndex = 114
        Me.BtnPartyBack.Text = "Back"
        Me.BtnPartyBack.UseVisualStyleBackColor = False
        '
        'TxtMSearch
        '
        Me.TxtMSearch.Location = New System.Drawing.Point(61, 326)
        Me.TxtMSearch.Name = "TxtMSearch"
        Me.TxtMSearch.Size = New System.Drawing.Size(115, 20)
        Me.TxtMSearch.TabIndex = 113
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(18, 330)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(41, 13)
        Me.Label80.TabIndex = 112
        Me.Label80.Text = "Search"
        '
        'ImpExcel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlbank)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PnlGrid)
        Me.Controls.Add(Me.PnlParty)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "ImpExcel"
        CType(Me.DgXlsBank, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlButtons.ResumeLayout(False)
        Me.PnlButtons.PerformLayout()
        Me.pnlEntry.ResumeLayout(False)
        Me.pnlEntry.PerformLayout()
        Me.PnlGrid.ResumeLayout(False)
        Me.pnlImpFile.ResumeLayout(False)
        Me.pnlImpFile.PerformLayout()
        Me.pnlbank.ResumeLayout(False)
        Me.pnlbank.PerformLayout()
        Me.PnlParty.ResumeLayout(False)
        Me.PnlParty.PerformLayout()
        CType(Me.DgParty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnImp As System.Windows.Forms.Button
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnPrnt As System.Windows.Forms.Button
    Friend WithEvents BtnQry As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents CboBank As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents CboParty As System.Windows.Forms.TextBox
    Friend WithEvents DDgBDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBalance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBankId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgChqNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCrDb As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHPType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHideFlag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPGSTNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgParty As System.Windows.Forms.DataGridView
    Friend WithEvents DgPartyId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgRemark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSrNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents LblBANK As System.Windows.Forms.Label
    Friend WithEvents LblPARTY As System.Windows.Forms.Label
    Friend WithEvents LblREMARK As System.Windows.Forms.Label
    Friend WithEvents PnlButtons As System.Windows.Forms.Panel
    Friend WithEvents PnlParty As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents TotCNT As System.Windows.Forms.Label
    Friend WithEvents TxtImpStart As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtMSearch As System.Windows.Forms.TextBox
    Friend WithEvents TxtREMARK As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnFileBrw As System.Windows.Forms.Button
    Friend WithEvents btnFormatSetup As System.Windows.Forms.Button
    Friend WithEvents btnHIDE As System.Windows.Forms.Button
    Friend WithEvents btnIDBIImport As System.Windows.Forms.Button
    Friend WithEvents btnImportCSV As System.Windows.Forms.Button
    Friend WithEvents btnMulSave As System.Windows.Forms.Button
    Friend WithEvents btnPendingRec As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnShowAll As System.Windows.Forms.Button
    Friend WithEvents btnShowPendTrfRec As System.Windows.Forms.Button
    Friend WithEvents btnStartImport As System.Windows.Forms.Button
    Friend WithEvents btnUH As System.Windows.Forms.Button
    Friend WithEvents btnfilter As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents cmbFormat As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFrmID As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPcat As System.Windows.Forms.ComboBox
    Friend WithEvents pnlEntry As System.Windows.Forms.Panel
    Friend WithEvents pnlImpFile As System.Windows.Forms.Panel
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
End Class
End Namespace
