Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmTISAIS
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTISAIS))
        Me.dgMain = New System.Windows.Forms.DataGridView()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.PnlGrid = New System.Windows.Forms.Panel()
        Me.PnlDGrid = New System.Windows.Forms.Panel()
        Me.DgDetail = New System.Windows.Forms.DataGridView()
        Me.pnlBButton = New System.Windows.Forms.Panel()
        Me.btnExportDividend = New System.Windows.Forms.Button()
        Me.btnExportCapitalGainSheet = New System.Windows.Forms.Button()
        Me.btnClearAISData = New System.Windows.Forms.Button()
        Me.LblDSearch = New System.Windows.Forms.Label()
        Me.btnDcsv = New System.Windows.Forms.Button()
        Me.TxtDSearch = New System.Windows.Forms.TextBox()
        Me.ChkFullDet = New System.Windows.Forms.CheckBox()
        Me.PnlMGrid = New System.Windows.Forms.Panel()
        Me.PnlImport = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RdTIS = New System.Windows.Forms.RadioButton()
        Me.RdAIS2 = New System.Windows.Forms.RadioButton()
        Me.RdAIS1 = New System.Windows.Forms.RadioButton()
        Me.chkLockedfiled = New System.Windows.Forms.CheckBox()
        Me.PnlImpAssDet = New System.Windows.Forms.Panel()
        Me.LblAssYear = New System.Windows.Forms.Label()
        Me.LblPAN = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LblAssessee = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BtnImport = New System.Windows.Forms.Button()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.txtPath = New System.Windows.Forms.TextBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.PnlAIS = New System.Windows.Forms.Panel()
        Me.LblTISCnt = New System.Windows.Forms.Label()
        Me.btnTIS = New System.Windows.Forms.Button()
        Me.BtnAISImport = New System.Windows.Forms.Button()
        Me.btnExcelRep = New System.Windows.Forms.Button()
        Me.btnAISPdf = New System.Windows.Forms.Button()
        Me.BtnAISRefund = New System.Windows.Forms.Button()
        Me.BtnAISotherInfo = New System.Windows.Forms.Button()
        Me.BtnAISDemand = New System.Windows.Forms.Button()
        Me.BtnAISPayTaxes = New System.Windows.Forms.Button()
        Me.BtnAISSFT = New System.Windows.Forms.Button()
        Me.BtnAISTDSTCS = New System.Windows.Forms.Button()
        Me.LblTotOther = New System.Windows.Forms.Label()
        Me.LblTotRefund = New System.Windows.Forms.Label()
        Me.LblTotDemand = New System.Windows.Forms.Label()
        Me.LblTotPayTax = New System.Windows.Forms.Label()
        Me.LblTotSFT = New System.Windows.Forms.Label()
        Me.LblTotTDS = New System.Windows.Forms.Label()
        Me.btnDownload = New System.Windows.Forms.Button()
        Me.btnTISPdf = New System.Windows.Forms.Button()
        Me.btnQuickDataAISTIS = New System.Windows.Forms.Button()
        Me.lblWait = New System.Windows.Forms.Label()
        Me.btnMCSV = New System.Windows.Forms.Button()
        Me.LblInfoCd = New System.Windows.Forms.Label()
        Me.CboInfoCd = New System.Windows.Forms.ComboBox()
        Me.lblTotPrmt = New System.Windows.Forms.Label()
        Me.LblFtot = New System.Windows.Forms.Label()
        Me.cboAssYear = New System.Windows.Forms.ComboBox()
        Me.btnProceedAY = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.dgMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGrid.SuspendLayout()
        Me.PnlDGrid.SuspendLayout()
        CType(Me.DgDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBButton.SuspendLayout()
        Me.PnlMGrid.SuspendLayout()
        Me.PnlImport.SuspendLayout()
        Me.PnlImpAssDet.SuspendLayout()
        Me.PnlAIS.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgMain
        '
        Me.dgMain.AllowUserToAddRows = False
        Me.dgMain.AllowUserToDeleteRows = False
        Me.dgMain.AllowUserToResizeRows = False
        Me.dgMain.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgMain.BackgroundColor = System.Drawing.Color.Ivory
        Me.dgMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgMain.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgMain.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgMain.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMain.Location = New System.Drawing.Point(0, 0)
        Me.dgMain.MultiSelect = False
        Me.dgMain.Name = "dgMain"
        Me.dgMain.ReadOnly = True
        Me.dgMain.RowHeadersVisible = False
        Me.dgMain.RowHeadersWidth = 20
        Me.dgMain.Size = New System.Drawing.Size(795, 153)
        Me.dgMain.TabIndex = 210
        '
        'btnclose
        '
        Me.btnclose.BackColor = System.Drawing.Color.Snow
        Me.btnclose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnclose.FlatAppearance.BorderSize = 0
        Me.btnclose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnclose.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnclose.ForeColor = System.Drawing.Color.Red
        Me.btnclose.Location = New System.Drawing.Point(770, 72)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(24, 28)
        Me.btnclose.TabIndex = 212
        Me.btnclose.Text = "X"
        Me.btnclose.UseVisualStyleBackColor = False
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Snow
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(0, 71)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Padding = New System.Windows.Forms.Padding(40, 0, 0, 0)
        Me.lblTitle.Size = New System.Drawing.Size(796, 30)
        Me.lblTitle.TabIndex = 211
        Me.lblTitle.Tag = "TIS / AIS"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitle.UseMnemonic = False
        '
        'PnlGrid
        '
        Me.PnlGrid.BackColor = System.Drawing.Color.White
        Me.PnlGrid.Controls.Add(Me.PnlDGrid)
        Me.PnlGrid.Controls.Add(Me.PnlMGrid)
        Me.PnlGrid.Location = New System.Drawing.Point(1, 102)
        Me.PnlGrid.Name = "PnlGrid"
        Me.PnlGrid.Size = New System.Drawing.Size(795, 424)
        Me.PnlGrid.TabIndex = 213
        Me.PnlGrid.Visible = False
        '
        'PnlDGrid
        '
        Me.PnlDGrid.BackColor = System.Drawing.Color.White
        Me.PnlDGrid.Controls.Add(Me.DgDetail)
        Me.PnlDGrid.Controls.Add(Me.pnlBButton)
        Me.PnlDGrid.Location = New System.Drawing.Point(0, 158)
        Me.PnlDGrid.Name = "PnlDGrid"
        Me.PnlDGrid.Size = New System.Drawing.Size(795, 266)
        Me.PnlDGrid.TabIndex = 2
        '
        'DgDetail
        '
        Me.DgDetail.AllowUserToAddRows = False
        Me.DgDetail.AllowUserToDeleteRows = False
        Me.DgDetail.AllowUserToResizeRows = False
        Me.DgDetail.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DgDetail.BackgroundColor = System.Drawing.Color.Azure
        Me.DgDetail.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DgDetail.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        Me.DgDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgDetail.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgDetail.Dock = System.Windows.Forms.DockStyle.Top
        Me.DgDetail.Location = New System.Drawing.Point(0, 0)
        Me.DgDetail.MultiSelect = False
        Me.DgDetail.Name = "DgDetail"
        Me.DgDetail.ReadOnly = True
        Me.DgDetail.RowHeadersVisible = False
        Me.DgDetail.RowHeadersWidth = 20
        Me.DgDetail.Size = New System.Drawing.Size(795, 228)
        Me.DgDetail.TabIndex = 50
        '
        'pnlBButton
        '
        Me.pnlBButton.Controls.Add(Me.btnExportDividend)
        Me.pnlBButton.Controls.Add(Me.btnExportCapitalGainSheet)
        Me.pnlBButton.Controls.Add(Me.btnClearAISData)
        Me.pnlBButton.Controls.Add(Me.LblDSearch)
        Me.pnlBButton.Controls.Add(Me.btnDcsv)
        Me.pnlBButton.Controls.Add(Me.TxtDSearch)
        Me.pnlBButton.Controls.Add(Me.ChkFullDet)
        Me.pnlBButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBButton.Location = New System.Drawing.Point(0, 227)
        Me.pnlBButton.Name = "pnlBButton"
        Me.pnlBButton.Size = New System.Drawing.Size(795, 39)
        Me.pnlBButton.TabIndex = 419
        '
        'btnExportDividend
        '
        Me.btnExportDividend.BackColor = System.Drawing.Color.White
        Me.btnExportDividend.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExportDividend.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExportDividend.ForeColor = System.Drawing.Color.Navy
        Me.btnExportDividend.Image = CType(resources.GetObject("btnExportDividend.Image"), System.Drawing.Image)
        Me.btnExportDividend.Location = New System.Drawing.Point(254, 3)
        Me.btnExportDividend.Name = "btnExportDividend"
        Me.btnExportDividend.Size = New System.Drawing.Size(75, 32)
        Me.btnExportDividend.TabIndex = 420
        Me.btnExportDividend.Text = "Dividend"
        Me.btnExportDividend.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnExportDividend.UseCompatibleTextRendering = True
        Me.btnExportDividend.UseVisualStyleBackColor = False
        '
        'btnExportCapitalGainSheet
        '
        Me.btnExportCapitalGainSheet.BackColor = System.Drawing.Color.White
        Me.btnExportCapitalGainSheet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExportCapitalGainSheet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExportCapitalGainSheet.ForeColor = System.Drawing.Color.Purple
        Me.btnExportCapitalGainSheet.Image = CType(resources.GetObject("btnExportCapitalGainSheet.Image"), System.Drawing.Image)
        Me.btnExportCapitalGainSheet.Location = New System.Drawing.Point(155, 3)
        Me.btnExportCapitalGainSheet.Name = "btnExportCapitalGainSheet"
        Me.btnExportCapitalGainSheet.Size = New System.Drawing.Size(97, 32)
        Me.btnExportCapitalGainSheet.TabIndex = 419
        Me.btnExportCapitalGainSheet.Text = "Capital Gain"
        Me.btnExportCapitalGainSheet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnExportCapitalGainSheet.UseCompatibleTextRendering = True
        Me.btnExportCapitalGainSheet.UseVisualStyleBackColor = False
        '
        'btnClearAISData
        '
        Me.btnClearAISData.BackColor = System.Drawing.Color.White
        Me.btnClearAISData.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.btnClearAISData.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnClearAISData.Location = New System.Drawing.Point(36, 3)
        Me.btnClearAISData.Name = "btnClearAISData"
        Me.btnClearAISData.Size = New System.Drawing.Size(42, 32)
        Me.btnClearAISData.TabIndex = 417
        Me.btnClearAISData.Text = "Remove" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "All Data"
        Me.btnClearAISData.UseCompatibleTextRendering = True
        Me.btnClearAISData.UseVisualStyleBackColor = False
        '
        'LblDSearch
        '
        Me.LblDSearch.AutoSize = True
        Me.LblDSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDSearch.Location = New System.Drawing.Point(82, 2)
        Me.LblDSearch.Name = "LblDSearch"
        Me.LblDSearch.Size = New System.Drawing.Size(34, 12)
        Me.LblDSearch.TabIndex = 403
        Me.LblDSearch.Text = "Search"
        '
        'btnDcsv
        '
        Me.btnDcsv.BackColor = System.Drawing.Color.White
        Me.btnDcsv.BackgroundImage = CType(resources.GetObject("btnDcsv.BackgroundImage"), System.Drawing.Image)
        Me.btnDcsv.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDcsv.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.btnDcsv.Location = New System.Drawing.Point(6, 5)
        Me.btnDcsv.Name = "btnDcsv"
        Me.btnDcsv.Size = New System.Drawing.Size(26, 28)
        Me.btnDcsv.TabIndex = 418
        Me.btnDcsv.UseCompatibleTextRendering = True
        Me.btnDcsv.UseVisualStyleBackColor = False
        '
        'TxtDSearch
        '
        Me.TxtDSearch.ForeColor = System.Drawing.Color.Black
        Me.TxtDSearch.Location = New System.Drawing.Point(82, 15)
        Me.TxtDSearch.MaxLength = 50
        Me.TxtDSearch.Name = "TxtDSearch"
        Me.TxtDSearch.Size = New System.Drawing.Size(69, 20)
        Me.TxtDSearch.TabIndex = 401
        '
        'ChkFullDet
        '
        Me.ChkFullDet.AutoSize = True
        Me.ChkFullDet.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkFullDet.Location = New System.Drawing.Point(729, 5)
        Me.ChkFullDet.Name = "ChkFullDet"
        Me.ChkFullDet.Size = New System.Drawing.Size(64, 31)
        Me.ChkFullDet.TabIndex = 404
        Me.ChkFullDet.Text = "Full Screen"
        Me.ChkFullDet.UseVisualStyleBackColor = True
        '
        'PnlMGrid
        '
        Me.PnlMGrid.Controls.Add(Me.dgMain)
        Me.PnlMGrid.Location = New System.Drawing.Point(0, 2)
        Me.PnlMGrid.Name = "PnlMGrid"
        Me.PnlMGrid.Size = New System.Drawing.Size(795, 153)
        Me.PnlMGrid.TabIndex = 1
        '
        'PnlImport
        '
        Me.PnlImport.BackColor = System.Drawing.Color.White
        Me.PnlImport.Controls.Add(Me.Label1)
        Me.PnlImport.Controls.Add(Me.RdTIS)
        Me.PnlImport.Controls.Add(Me.RdAIS2)
        Me.PnlImport.Controls.Add(Me.RdAIS1)
        Me.PnlImport.Controls.Add(Me.chkLockedfiled)
        Me.PnlImport.Controls.Add(Me.PnlImpAssDet)
        Me.PnlImport.Controls.Add(Me.BtnImport)
        Me.PnlImport.Controls.Add(Me.btnBrowse)
        Me.PnlImport.Controls.Add(Me.txtPath)
        Me.PnlImport.Controls.Add(Me.Label117)
        Me.PnlImport.Location = New System.Drawing.Point(0, 102)
        Me.PnlImport.Name = "PnlImport"
        Me.PnlImport.Size = New System.Drawing.Size(796, 424)
        Me.PnlImport.TabIndex = 214
        Me.PnlImport.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(99, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 15)
        Me.Label1.TabIndex = 405
        Me.Label1.Text = "FILE TYPE"
        '
        'RdTIS
        '
        Me.RdTIS.AutoSize = True
        Me.RdTIS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdTIS.Location = New System.Drawing.Point(177, 87)
        Me.RdTIS.Name = "RdTIS"
        Me.RdTIS.Size = New System.Drawing.Size(74, 19)
        Me.RdTIS.TabIndex = 404
        Me.RdTIS.Text = "TIS DATA"
        Me.RdTIS.UseVisualStyleBackColor = True
        '
        'RdAIS2
        '
        Me.RdAIS2.AutoSize = True
        Me.RdAIS2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAIS2.Location = New System.Drawing.Point(177, 57)
        Me.RdAIS2.Name = "RdAIS2"
        Me.RdAIS2.Size = New System.Drawing.Size(74, 19)
        Me.RdAIS2.TabIndex = 403
        Me.RdAIS2.Text = "AIS DATA"
        Me.RdAIS2.UseVisualStyleBackColor = True
        '
        'RdAIS1
        '
        Me.RdAIS1.AutoSize = True
        Me.RdAIS1.Checked = True
        Me.RdAIS1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAIS1.Location = New System.Drawing.Point(177, 27)
        Me.RdAIS1.Name = "RdAIS1"
        Me.RdAIS1.Size = New System.Drawing.Size(118, 19)
        Me.RdAIS1.TabIndex = 402
        Me.RdAIS1.TabStop = True
        Me.RdAIS1.Text = "AIS JSON (Dept.)"
        Me.RdAIS1.UseVisualStyleBackColor = True
        '
        'chkLockedfiled
        '
        Me.chkLockedfiled.AutoSize = True
        Me.chkLockedfiled.Location = New System.Drawing.Point(301, 29)
        Me.chkLockedfiled.Name = "chkLockedfiled"
        Me.chkLockedfiled.Size = New System.Drawing.Size(90, 17)
        Me.chkLockedfiled.TabIndex = 395
        Me.chkLockedfiled.Text = "Encypted File"
        Me.chkLockedfiled.UseVisualStyleBackColor = True
        '
        'PnlImpAssDet
        '
        Me.PnlImpAssDet.BackColor = System.Drawing.Color.White
        Me.PnlImpAssDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlImpAssDet.Controls.Add(Me.LblAssYear)
        Me.PnlImpAssDet.Controls.Add(Me.LblPAN)
        Me.PnlImpAssDet.Controls.Add(Me.Label3)
        Me.PnlImpAssDet.Controls.Add(Me.LblAssessee)
        Me.PnlImpAssDet.Controls.Add(Me.Label6)
        Me.PnlImpAssDet.Location = New System.Drawing.Point(102, 217)
        Me.PnlImpAssDet.Name = "PnlImpAssDet"
        Me.PnlImpAssDet.Size = New System.Drawing.Size(431, 146)
        Me.PnlImpAssDet.TabIndex = 394
        Me.PnlImpAssDet.Visible = False
        '
        'LblAssYear
        '
        Me.LblAssYear.BackColor = System.Drawing.Color.LemonChiffon
        Me.LblAssYear.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblAssYear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblAssYear.Location = New System.Drawing.Point(27, 54)
        Me.LblAssYear.Name = "LblAssYear"
        Me.LblAssYear.Size = New System.Drawing.Size(125, 19)
        Me.LblAssYear.TabIndex = 466
        Me.LblAssYear.Text = "ASS.YEAR"
        Me.LblAssYear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblAssYear.UseMnemonic = False
        '
        'LblPAN
        '
        Me.LblPAN.BackColor = System.Drawing.Color.Linen
        Me.LblPAN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblPAN.ForeColor = System.Drawing.Color.Maroon
        Me.LblPAN.Location = New System.Drawing.Point(71, 117)
        Me.LblPAN.Name = "LblPAN"
        Me.LblPAN.Size = New System.Drawing.Size(127, 19)
        Me.LblPAN.TabIndex = 463
        Me.LblPAN.Text = "PAN"
        Me.LblPAN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblPAN.UseMnemonic = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Snow
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(27, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 15)
        Me.Label3.TabIndex = 462
        Me.Label3.Text = "PAN"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.UseMnemonic = False
        '
        'LblAssessee
        '
        Me.LblAssessee.BackColor = System.Drawing.Color.Beige
        Me.LblAssessee.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblAssessee.ForeColor = System.Drawing.Color.Maroon
        Me.LblAssessee.Location = New System.Drawing.Point(27, 84)
        Me.LblAssessee.Name = "LblAssessee"
        Me.LblAssessee.Size = New System.Drawing.Size(380, 21)
        Me.LblAssessee.TabIndex = 461
        Me.LblAssessee.Text = "ASSESSEE NAME"
        Me.LblAssessee.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblAssessee.UseMnemonic = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.Label6.Size = New System.Drawing.Size(429, 32)
        Me.Label6.TabIndex = 468
        Me.Label6.Text = "JSON ASSESSEE INFORMATION"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.UseMnemonic = False
        '
        'BtnImport
        '
        Me.BtnImport.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnImport.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImport.Location = New System.Drawing.Point(674, 323)
        Me.BtnImport.Name = "BtnImport"
        Me.BtnImport.Size = New System.Drawing.Size(60, 40)
        Me.BtnImport.TabIndex = 393
        Me.BtnImport.Text = "F10." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IMPORT"
        Me.BtnImport.UseVisualStyleBackColor = False
        '
        'btnBrowse
        '
        Me.btnBrowse.BackColor = System.Drawing.Color.MistyRose
        Me.btnBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowse.Location = New System.Drawing.Point(673, 154)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(61, 24)
        Me.btnBrowse.TabIndex = 224
        Me.btnBrowse.Text = "Browse"
        Me.btnBrowse.UseVisualStyleBackColor = False
        '
        'txtPath
        '
        Me.txtPath.BackColor = System.Drawing.Color.White
        Me.txtPath.Enabled = False
        Me.txtPath.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPath.ForeColor = System.Drawing.Color.Black
        Me.txtPath.Location = New System.Drawing.Point(102, 158)
        Me.txtPath.MaxLength = 35
        Me.txtPath.Name = "txtPath"
        Me.txtPath.Size = New System.Drawing.Size(566, 20)
        Me.txtPath.TabIndex = 223
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.BackColor = System.Drawing.Color.White
        Me.Label117.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(99, 140)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(82, 15)
        Me.Label117.TabIndex = 222
        Me.Label117.Text = "SELECT FILE"
        '
        'PnlAIS
        '
        Me.PnlAIS.BackColor = System.Drawing.Color.White
        Me.PnlAIS.Controls.Add(Me.btnQuickDataAISTIS)
        Me.PnlAIS.Controls.Add(Me.BtnAISImport)
        Me.PnlAIS.Controls.Add(Me.LblTISCnt)
        Me.PnlAIS.Controls.Add(Me.btnTIS)
        Me.PnlAIS.Controls.Add(Me.btnExcelRep)
        Me.PnlAIS.Controls.Add(Me.btnAISPdf)
        Me.PnlAIS.Controls.Add(Me.BtnAISRefund)
        Me.PnlAIS.Controls.Add(Me.BtnAISotherInfo)
        Me.PnlAIS.Controls.Add(Me.BtnAISDemand)
        Me.PnlAIS.Controls.Add(Me.BtnAISPayTaxes)
        Me.PnlAIS.Controls.Add(Me.BtnAISSFT)
        Me.PnlAIS.Controls.Add(Me.BtnAISTDSTCS)
        Me.PnlAIS.Controls.Add(Me.LblTotOther)
        Me.PnlAIS.Controls.Add(Me.LblTotRefund)
        Me.PnlAIS.Controls.Add(Me.LblTotDemand)
        Me.PnlAIS.Controls.Add(Me.LblTotPayTax)
        Me.PnlAIS.Controls.Add(Me.LblTotSFT)
        Me.PnlAIS.Controls.Add(Me.LblTotTDS)
        Me.PnlAIS.Controls.Add(Me.btnDownload)
        Me.PnlAIS.Controls.Add(Me.btnTISPdf)
        Me.PnlAIS.Controls.Add(Me.lblWait)
        Me.PnlAIS.Location = New System.Drawing.Point(122, 2)
        Me.PnlAIS.Name = "PnlAIS"
        Me.PnlAIS.Size = New System.Drawing.Size(674, 70)
        Me.PnlAIS.TabIndex = 215
        Me.PnlAIS.Visible = False
        '
        'LblTISCnt
        '
        Me.LblTISCnt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTISCnt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTISCnt.ForeColor = System.Drawing.Color.Purple
        Me.LblTISCnt.Location = New System.Drawing.Point(4, 49)
        Me.LblTISCnt.Name = "LblTISCnt"
        Me.LblTISCnt.Size = New System.Drawing.Size(40, 15)
        Me.LblTISCnt.TabIndex = 419
        Me.LblTISCnt.Text = "0"
        Me.LblTISCnt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblTISCnt.UseMnemonic = False
        '
        'btnTIS
        '
        Me.btnTIS.BackColor = System.Drawing.Color.White
        Me.btnTIS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTIS.ForeColor = System.Drawing.Color.Purple
        Me.btnTIS.Location = New System.Drawing.Point(4, 3)
        Me.btnTIS.Name = "btnTIS"
        Me.btnTIS.Size = New System.Drawing.Size(40, 44)
        Me.btnTIS.TabIndex = 417
        Me.btnTIS.Text = "TIS"
        Me.btnTIS.UseCompatibleTextRendering = True
        Me.btnTIS.UseVisualStyleBackColor = False
        '
        'BtnAISImport
        '
        Me.BtnAISImport.BackColor = System.Drawing.Color.White
        Me.BtnAISImport.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAISImport.ForeColor = System.Drawing.Color.Indigo
        Me.BtnAISImport.Location = New System.Drawing.Point(550, 2)
        Me.BtnAISImport.Name = "BtnAISImport"
        Me.BtnAISImport.Size = New System.Drawing.Size(90, 32)
        Me.BtnAISImport.TabIndex = 400
        Me.BtnAISImport.Text = "IMPORT JSON"
        Me.BtnAISImport.UseCompatibleTextRendering = True
        Me.BtnAISImport.UseVisualStyleBackColor = False
        '
        'btnExcelRep
        '
        Me.btnExcelRep.BackColor = System.Drawing.Color.White
        Me.btnExcelRep.BackgroundImage = CType(resources.GetObject("btnExcelRep.BackgroundImage"), System.Drawing.Image)
        Me.btnExcelRep.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExcelRep.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnExcelRep.Location = New System.Drawing.Point(640, 2)
        Me.btnExcelRep.Name = "btnExcelRep"
        Me.btnExcelRep.Size = New System.Drawing.Size(30, 32)
        Me.btnExcelRep.TabIndex = 414
        Me.btnExcelRep.UseCompatibleTextRendering = True
        Me.btnExcelRep.UseVisualStyleBackColor = False
        '
        'btnAISPdf
        '
        Me.btnAISPdf.BackColor = System.Drawing.Color.White
        Me.btnAISPdf.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.btnAISPdf.ForeColor = System.Drawing.Color.Indigo
        Me.btnAISPdf.Location = New System.Drawing.Point(585, 2)
        Me.btnAISPdf.Name = "btnAISPdf"
        Me.btnAISPdf.Size = New System.Drawing.Size(28, 32)
        Me.btnAISPdf.TabIndex = 402
        Me.btnAISPdf.Text = "AIS PDF"
        Me.btnAISPdf.UseCompatibleTextRendering = True
        Me.btnAISPdf.UseVisualStyleBackColor = False
        '
        'BtnAISRefund
        '
        Me.BtnAISRefund.BackColor = System.Drawing.Color.White
        Me.BtnAISRefund.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAISRefund.ForeColor = System.Drawing.Color.Green
        Me.BtnAISRefund.Location = New System.Drawing.Point(387, 3)
        Me.BtnAISRefund.Name = "BtnAISRefund"
        Me.BtnAISRefund.Size = New System.Drawing.Size(77, 44)
        Me.BtnAISRefund.TabIndex = 401
        Me.BtnAISRefund.Text = "REFUND"
        Me.BtnAISRefund.UseCompatibleTextRendering = True
        Me.BtnAISRefund.UseVisualStyleBackColor = False
        '
        'BtnAISotherInfo
        '
        Me.BtnAISotherInfo.BackColor = System.Drawing.Color.White
        Me.BtnAISotherInfo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAISotherInfo.ForeColor = System.Drawing.Color.OliveDrab
        Me.BtnAISotherInfo.Location = New System.Drawing.Point(471, 3)
        Me.BtnAISotherInfo.Name = "BtnAISotherInfo"
        Me.BtnAISotherInfo.Size = New System.Drawing.Size(77, 44)
        Me.BtnAISotherInfo.TabIndex = 399
        Me.BtnAISotherInfo.Text = "OTHER" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SOURCES"
        Me.BtnAISotherInfo.UseCompatibleTextRendering = True
        Me.BtnAISotherInfo.UseVisualStyleBackColor = False
        '
        'BtnAISDemand
        '
        Me.BtnAISDemand.BackColor = System.Drawing.Color.White
        Me.BtnAISDemand.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAISDemand.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnAISDemand.Location = New System.Drawing.Point(303, 3)
        Me.BtnAISDemand.Name = "BtnAISDemand"
        Me.BtnAISDemand.Size = New System.Drawing.Size(77, 44)
        Me.BtnAISDemand.TabIndex = 397
        Me.BtnAISDemand.Text = "DEMAND"
        Me.BtnAISDemand.UseCompatibleTextRendering = True
        Me.BtnAISDemand.UseVisualStyleBackColor = False
        '
        'BtnAISPayTaxes
        '
        Me.BtnAISPayTaxes.BackColor = System.Drawing.Color.White
        Me.BtnAISPayTaxes.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAISPayTaxes.ForeColor = System.Drawing.Color.DarkCyan
        Me.BtnAISPayTaxes.Location = New System.Drawing.Point(219, 3)
        Me.BtnAISPayTaxes.Name = "BtnAISPayTaxes"
        Me.BtnAISPayTaxes.Size = New System.Drawing.Size(77, 44)
        Me.BtnAISPayTaxes.TabIndex = 396
        Me.BtnAISPayTaxes.Text = "TAX" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PAYMENT"
        Me.BtnAISPayTaxes.UseCompatibleTextRendering = True
        Me.BtnAISPayTaxes.UseVisualStyleBackColor = False
        '
        'BtnAISSFT
        '
        Me.BtnAISSFT.BackColor = System.Drawing.Color.White
        Me.BtnAISSFT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAISSFT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnAISSFT.Location = New System.Drawing.Point(135, 3)
        Me.BtnAISSFT.Name = "BtnAISSFT"
        Me.BtnAISSFT.Size = New System.Drawing.Size(77, 44)
        Me.BtnAISSFT.TabIndex = 395
        Me.BtnAISSFT.Text = "SFT"
        Me.BtnAISSFT.UseCompatibleTextRendering = True
        Me.BtnAISSFT.UseVisualStyleBackColor = False
        '
        'BtnAISTDSTCS
        '
        Me.BtnAISTDSTCS.BackColor = System.Drawing.Color.White
        Me.BtnAISTDSTCS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAISTDSTCS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnAISTDSTCS.Location = New System.Drawing.Point(51, 3)
        Me.BtnAISTDSTCS.Name = "BtnAISTDSTCS"
        Me.BtnAISTDSTCS.Size = New System.Drawing.Size(77, 44)
        Me.BtnAISTDSTCS.TabIndex = 394
        Me.BtnAISTDSTCS.Text = "TDS/TCS"
        Me.BtnAISTDSTCS.UseCompatibleTextRendering = True
        Me.BtnAISTDSTCS.UseVisualStyleBackColor = False
        '
        'LblTotOther
        '
        Me.LblTotOther.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTotOther.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotOther.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblTotOther.Location = New System.Drawing.Point(471, 49)
        Me.LblTotOther.Name = "LblTotOther"
        Me.LblTotOther.Size = New System.Drawing.Size(77, 15)
        Me.LblTotOther.TabIndex = 413
        Me.LblTotOther.Text = "0"
        Me.LblTotOther.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblTotOther.UseMnemonic = False
        '
        'LblTotRefund
        '
        Me.LblTotRefund.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTotRefund.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotRefund.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblTotRefund.Location = New System.Drawing.Point(387, 49)
        Me.LblTotRefund.Name = "LblTotRefund"
        Me.LblTotRefund.Size = New System.Drawing.Size(77, 15)
        Me.LblTotRefund.TabIndex = 412
        Me.LblTotRefund.Text = "0"
        Me.LblTotRefund.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblTotRefund.UseMnemonic = False
        '
        'LblTotDemand
        '
        Me.LblTotDemand.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTotDemand.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotDemand.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblTotDemand.Location = New System.Drawing.Point(303, 49)
        Me.LblTotDemand.Name = "LblTotDemand"
        Me.LblTotDemand.Size = New System.Drawing.Size(77, 15)
        Me.LblTotDemand.TabIndex = 411
        Me.LblTotDemand.Text = "0"
        Me.LblTotDemand.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblTotDemand.UseMnemonic = False
        '
        'LblTotPayTax
        '
        Me.LblTotPayTax.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTotPayTax.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotPayTax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblTotPayTax.Location = New System.Drawing.Point(219, 49)
        Me.LblTotPayTax.Name = "LblTotPayTax"
        Me.LblTotPayTax.Size = New System.Drawing.Size(77, 15)
        Me.LblTotPayTax.TabIndex = 410
        Me.LblTotPayTax.Text = "0"
        Me.LblTotPayTax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblTotPayTax.UseMnemonic = False
        '
        'LblTotSFT
        '
        Me.LblTotSFT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTotSFT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotSFT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblTotSFT.Location = New System.Drawing.Point(135, 49)
        Me.LblTotSFT.Name = "LblTotSFT"
        Me.LblTotSFT.Size = New System.Drawing.Size(77, 15)
        Me.LblTotSFT.TabIndex = 409
        Me.LblTotSFT.Text = "0"
        Me.LblTotSFT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblTotSFT.UseMnemonic = False
        '
        'LblTotTDS
        '
        Me.LblTotTDS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTotTDS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotTDS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblTotTDS.Location = New System.Drawing.Point(51, 49)
        Me.LblTotTDS.Name = "LblTotTDS"
        Me.LblTotTDS.Size = New System.Drawing.Size(77, 15)
        Me.LblTotTDS.TabIndex = 408
        Me.LblTotTDS.Text = "0"
        Me.LblTotTDS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblTotTDS.UseMnemonic = False
        '
        'btnDownload
        '
        Me.btnDownload.BackColor = System.Drawing.Color.White
        Me.btnDownload.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.btnDownload.ForeColor = System.Drawing.Color.Indigo
        Me.btnDownload.Location = New System.Drawing.Point(613, 35)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(57, 31)
        Me.btnDownload.TabIndex = 415
        Me.btnDownload.Text = "Download" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AIS/TIS PDF"
        Me.btnDownload.UseCompatibleTextRendering = True
        Me.btnDownload.UseVisualStyleBackColor = False
        '
        'btnTISPdf
        '
        Me.btnTISPdf.BackColor = System.Drawing.Color.White
        Me.btnTISPdf.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.btnTISPdf.ForeColor = System.Drawing.Color.Indigo
        Me.btnTISPdf.Location = New System.Drawing.Point(613, 2)
        Me.btnTISPdf.Name = "btnTISPdf"
        Me.btnTISPdf.Size = New System.Drawing.Size(28, 32)
        Me.btnTISPdf.TabIndex = 403
        Me.btnTISPdf.Text = "TIS PDF"
        Me.btnTISPdf.UseCompatibleTextRendering = True
        Me.btnTISPdf.UseVisualStyleBackColor = False
        '
        'btnQuickDataAISTIS
        '
        Me.btnQuickDataAISTIS.BackColor = System.Drawing.Color.White
        Me.btnQuickDataAISTIS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuickDataAISTIS.ForeColor = System.Drawing.Color.Blue
        Me.btnQuickDataAISTIS.Location = New System.Drawing.Point(550, 35)
        Me.btnQuickDataAISTIS.Name = "btnQuickDataAISTIS"
        Me.btnQuickDataAISTIS.Size = New System.Drawing.Size(120, 31)
        Me.btnQuickDataAISTIS.TabIndex = 418
        Me.btnQuickDataAISTIS.Text = "QUICK DATA from ITD"
        Me.btnQuickDataAISTIS.UseVisualStyleBackColor = False
        '
        'lblWait
        '
        Me.lblWait.BackColor = System.Drawing.Color.White
        Me.lblWait.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblWait.ForeColor = System.Drawing.Color.Green
        Me.lblWait.Location = New System.Drawing.Point(551, 2)
        Me.lblWait.Name = "lblWait"
        Me.lblWait.Size = New System.Drawing.Size(120, 66)
        Me.lblWait.TabIndex = 416
        Me.lblWait.Text = "Please" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wait ..."
        Me.lblWait.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblWait.UseMnemonic = False
        Me.lblWait.Visible = False
        '
        'btnMCSV
        '
        Me.btnMCSV.BackColor = System.Drawing.Color.White
        Me.btnMCSV.BackgroundImage = CType(resources.GetObject("btnMCSV.BackgroundImage"), System.Drawing.Image)
        Me.btnMCSV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMCSV.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.btnMCSV.Location = New System.Drawing.Point(7, 75)
        Me.btnMCSV.Name = "btnMCSV"
        Me.btnMCSV.Size = New System.Drawing.Size(26, 24)
        Me.btnMCSV.TabIndex = 417
        Me.btnMCSV.UseCompatibleTextRendering = True
        Me.btnMCSV.UseVisualStyleBackColor = False
        Me.btnMCSV.Visible = False
        '
        'LblInfoCd
        '
        Me.LblInfoCd.BackColor = System.Drawing.Color.Snow
        Me.LblInfoCd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInfoCd.Location = New System.Drawing.Point(458, 77)
        Me.LblInfoCd.Name = "LblInfoCd"
        Me.LblInfoCd.Size = New System.Drawing.Size(26, 22)
        Me.LblInfoCd.TabIndex = 419
        Me.LblInfoCd.Text = "Info"
        Me.LblInfoCd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblInfoCd.Visible = False
        '
        'CboInfoCd
        '
        Me.CboInfoCd.BackColor = System.Drawing.Color.White
        Me.CboInfoCd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboInfoCd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboInfoCd.FormattingEnabled = True
        Me.CboInfoCd.Location = New System.Drawing.Point(486, 77)
        Me.CboInfoCd.Name = "CboInfoCd"
        Me.CboInfoCd.Size = New System.Drawing.Size(136, 22)
        Me.CboInfoCd.TabIndex = 420
        Me.CboInfoCd.Visible = False
        '
        'lblTotPrmt
        '
        Me.lblTotPrmt.BackColor = System.Drawing.Color.Snow
        Me.lblTotPrmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotPrmt.Location = New System.Drawing.Point(625, 79)
        Me.lblTotPrmt.Name = "lblTotPrmt"
        Me.lblTotPrmt.Size = New System.Drawing.Size(34, 18)
        Me.lblTotPrmt.TabIndex = 421
        Me.lblTotPrmt.Text = "Total"
        Me.lblTotPrmt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotPrmt.Visible = False
        '
        'LblFtot
        '
        Me.LblFtot.BackColor = System.Drawing.Color.LightYellow
        Me.LblFtot.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFtot.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblFtot.Location = New System.Drawing.Point(662, 79)
        Me.LblFtot.Name = "LblFtot"
        Me.LblFtot.Size = New System.Drawing.Size(104, 18)
        Me.LblFtot.TabIndex = 422
        Me.LblFtot.Text = "0"
        Me.LblFtot.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblFtot.Visible = False
        '
        'cboAssYear
        '
        Me.cboAssYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAssYear.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAssYear.FormattingEnabled = True
        Me.cboAssYear.Items.AddRange(New Object() {"select", "2024-25", "2023-24", "2022-23", "2021-22", "2020-21", "2019-20"})
        Me.cboAssYear.Location = New System.Drawing.Point(8, 32)
        Me.cboAssYear.Name = "cboAssYear"
        Me.cboAssYear.Size = New System.Drawing.Size(108, 23)
        Me.cboAssYear.TabIndex = 460
        '
        'btnProceedAY
        '
        Me.btnProceedAY.BackColor = System.Drawing.Color.MintCream
        Me.btnProceedAY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProceedAY.ForeColor = System.Drawing.Color.Black
        Me.btnProceedAY.Location = New System.Drawing.Point(123, 31)
        Me.btnProceedAY.Name = "btnProceedAY"
        Me.btnProceedAY.Size = New System.Drawing.Size(71, 23)
        Me.btnProceedAY.TabIndex = 461
        Me.btnProceedAY.Text = "PROCEED"
        Me.btnProceedAY.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 16)
        Me.Label2.TabIndex = 463
        Me.Label2.Text = "ASSESEMENT YEAR"
        '
        'FrmTISAIS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(796, 526)
        Me.Controls.Add(Me.cboAssYear)
        Me.Controls.Add(Me.LblFtot)
        Me.Controls.Add(Me.CboInfoCd)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LblInfoCd)
        Me.Controls.Add(Me.btnMCSV)
        Me.Controls.Add(Me.btnclose)
        Me.Controls.Add(Me.lblTotPrmt)
        Me.Controls.Add(Me.PnlGrid)
        Me.Controls.Add(Me.PnlImport)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.PnlAIS)
        Me.Controls.Add(Me.btnProceedAY)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FrmTISAIS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FrmTISAIS"
        CType(Me.dgMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGrid.ResumeLayout(False)
        Me.PnlDGrid.ResumeLayout(False)
        CType(Me.DgDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBButton.ResumeLayout(False)
        Me.pnlBButton.PerformLayout()
        Me.PnlMGrid.ResumeLayout(False)
        Me.PnlImport.ResumeLayout(False)
        Me.PnlImport.PerformLayout()
        Me.PnlImpAssDet.ResumeLayout(False)
        Me.PnlAIS.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
