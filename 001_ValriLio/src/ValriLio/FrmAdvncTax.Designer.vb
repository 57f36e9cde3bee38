Namespace ValriLio
Partial Class FrmAdvncTax
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAdvncTax))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnExitM = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.pnlAdvTxPad = New System.Windows.Forms.Panel()
        Me.btnMCGCsv = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.lblUtot = New System.Windows.Forms.Label()
        Me.lblU156 = New System.Windows.Forms.Label()
        Me.dg2 = New System.Windows.Forms.DataGridView()
        Me.lblU313 = New System.Windows.Forms.Label()
        Me.lblU153 = New System.Windows.Forms.Label()
        Me.lblU159 = New System.Windows.Forms.Label()
        Me.btnexit2 = New System.Windows.Forms.Button()
        Me.btnremov2 = New System.Windows.Forms.Button()
        Me.lblU1512 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnlEntry = New System.Windows.Forms.Panel()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.lblTotTx = New System.Windows.Forms.Label()
        Me.btnDwld26AsPdf = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btnCollect26ASDir = New System.Windows.Forms.Button()
        Me.lblCntSTax = New System.Windows.Forms.Label()
        Me.lblCntAdvTax = New System.Windows.Forms.Label()
        Me.lblCnt26QB = New System.Windows.Forms.Label()
        Me.lblCntTCS = New System.Windows.Forms.Label()
        Me.lblCntTDS16A = New System.Windows.Forms.Label()
        Me.lblCntTDS = New System.Windows.Forms.Label()
        Me.btnT26QB = New System.Windows.Forms.Button()
        Me.txtT26QB = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnTadvTxF5 = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.btnT27F4 = New System.Windows.Forms.Button()
        Me.btnT16F3 = New System.Windows.Forms.Button()
        Me.btnT16F2 = New System.Windows.Forms.Button()
        Me.btnSATF7 = New System.Windows.Forms.Button()
        Me.txtpSATF7 = New System.Windows.Forms.TextBox()
        Me.txtT16 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtT27D = New System.Windows.Forms.TextBox()
        Me.txtT16A = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTotTds = New System.Windows.Forms.Label()
        Me.cboAssYear = New System.Windows.Forms.ComboBox()
        Me.btnProceedAY = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblTDSTitle = New System.Windows.Forms.Label()
        Me.pnlTDSgrid = New System.Windows.Forms.Panel()
        Me.dg1 = New System.Windows.Forms.DataGridView()
        Me.btnExitTDSTCS = New System.Windows.Forms.Button()
        Me.btnCSV1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.BtnMultiHoi = New System.Windows.Forms.Button()
        Me.btnSingRecordView = New System.Windows.Forms.Button()
        Me.chkSelectAll = New System.Windows.Forms.CheckBox()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.btnShowNegList = New System.Windows.Forms.Button()
        Me.LblFHeadInc = New System.Windows.Forms.Label()
        Me.CboFHeadInc = New System.Windows.Forms.ComboBox()
        Me.lblTotPay = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.LblTotImpTDS = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.TxtSearch1 = New System.Windows.Forms.TextBox()
        Me.lblDGtottds = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.btnClubbedTDSRecord = New System.Windows.Forms.Button()
        Me.btnIsClubbedFlag = New System.Windows.Forms.Button()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.btnRemoveAll = New System.Windows.Forms.Button()
        Me.btnremov1 = New System.Windows.Forms.Button()
        Me.BtnChkImp = New System.Windows.Forms.Button()
        Me.PnlNegTDS = New System.Windows.Forms.Panel()
        Me.chkNegSelect = New System.Windows.Forms.CheckBox()
        Me.BtnSelNeg = New System.Windows.Forms.Button()
        Me.LblNegTDS = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.BtnNegExt = New System.Windows.Forms.Button()
        Me.BtnNegRem = New System.Windows.Forms.Button()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.DgNegTDS = New System.Windows.Forms.DataGridView()
        Me.pnlSingleRec = New System.Windows.Forms.Panel()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.chkSingSelAll = New System.Windows.Forms.CheckBox()
        Me.btnMoveSingRec = New System.Windows.Forms.Button()
        Me.lblSingTDSTotal = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.btnRemSingRec = New System.Windows.Forms.Button()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.DgSingTDS = New System.Windows.Forms.DataGridView()
        Me.PnlMultiHoi = New System.Windows.Forms.Panel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.LblCntHOI = New System.Windows.Forms.Label()
        Me.BtnMultiBackhoi = New System.Windows.Forms.Button()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.CboMultihoi = New System.Windows.Forms.ComboBox()
        Me.BtnMultiSavehoi = New System.Windows.Forms.Button()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.pnlAdvTxPad.SuspendLayout()
        CType(Me.dg2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEntry.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        Me.pnlTDSgrid.SuspendLayout()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlNegTDS.SuspendLayout()
        CType(Me.DgNegTDS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSingleRec.SuspendLayout()
        CType(Me.DgSingTDS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlMultiHoi.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExitM
        '
        Me.btnExitM.BackColor = System.Drawing.Color.White
        Me.btnExitM.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExitM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnExitM.Location = New System.Drawing.Point(755, 22)
        Me.btnExitM.Name = "btnExitM"
        Me.btnExitM.Size = New System.Drawing.Size(29, 29)
        Me.btnExitM.TabIndex = 18
        Me.btnExitM.TabStop = False
        Me.btnExitM.Text = "X"
        Me.btnExitM.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.Label11.Size = New System.Drawing.Size(794, 75)
        Me.Label11.TabIndex = 233
        Me.Label11.Text = "TDS & ADVANCE TAX"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.UseMnemonic = False
        '
        'pnlAdvTxPad
        '
        Me.pnlAdvTxPad.BackColor = System.Drawing.Color.White
        Me.pnlAdvTxPad.Controls.Add(Me.btnMCGCsv)
        Me.pnlAdvTxPad.Controls.Add(Me.Label40)
        Me.pnlAdvTxPad.Controls.Add(Me.Label34)
        Me.pnlAdvTxPad.Controls.Add(Me.TxtSearch)
        Me.pnlAdvTxPad.Controls.Add(Me.lblUtot)
        Me.pnlAdvTxPad.Controls.Add(Me.lblU156)
        Me.pnlAdvTxPad.Controls.Add(Me.dg2)
        Me.pnlAdvTxPad.Controls.Add(Me.lblU313)
        Me.pnlAdvTxPad.Controls.Add(Me.lblU153)
        Me.pnlAdvTxPad.Controls.Add(Me.lblU159)
        Me.pnlAdvTxPad.Controls.Add(Me.btnexit2)
        Me.pnlAdvTxPad.Controls.Add(Me.btnremov2)
        Me.pnlAdvTxPad.Controls.Add(Me.lblU1512)
        Me.pnlAdvTxPad.Controls.Add(Me.Label20)
        Me.pnlAdvTxPad.Controls.Add(Me.Label3)
        Me.pnlAdvTxPad.Controls.Add(Me.Label41)
        Me.pnlAdvTxPad.Controls.Add(Me.Label42)
        Me.pnlAdvTxPad.Controls.Add(Me.Label43)
        Me.pnlAdvTxPad.Controls.Add(Me.Label45)
        Me.pnlAdvTxPad.Controls.Add(Me.Label4)
        Me.pnlAdvTxPad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlAdvTxPad.Location = New System.Drawing.Point(0, 2)
        Me.pnlAdvTxPad.Name = "pnlAdvTxPad"
        Me.pnlAdvTxPad.Size = New System.Drawing.Size(796, 522)
        Me.pnlAdvTxPad.TabIndex = 235
        Me.pnlAdvTxPad.Visible = False
        '
        'btnMCGCsv
        '
        Me.btnMCGCsv.BackColor = System.Drawing.Color.White
        Me.btnMCGCsv.BackgroundImage = CType(resources.GetObject("btnMCGCsv.BackgroundImage"), System.Drawing.Image)
        Me.btnMCGCsv.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMCGCsv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMCGCsv.Location = New System.Drawing.Point(695, 78)
        Me.btnMCGCsv.Name = "btnMCGCsv"
        Me.btnMCGCsv.Size = New System.Drawing.Size(37, 35)
        Me.btnMCGCsv.TabIndex = 611
        Me.btnMCGCsv.UseVisualStyleBackColor = False
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label40.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(210, 24)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(381, 28)
        Me.Label40.TabIndex = 432
        Me.Label40.Text = "ADVANCE TAX PAID"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(98, 273)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(42, TDS16_SING)
        Me.Label34.TabIndex = 430
        Me.Label34.Text = "Search"
        '
        'TxtSearch
        '
        Me.TxtSearch.ForeColor = System.Drawing.Color.Black
        Me.TxtSearch.Location = New System.Drawing.Point(144, 270)
        Me.TxtSearch.MaxLength = 50
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(129, 20)
        Me.TxtSearch.TabIndex = 429
        '
        'lblUtot
        '
        Me.lblUtot.BackColor = System.Drawing.Color.Beige
        Me.lblUtot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUtot.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUtot.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblUtot.Location = New System.Drawing.Point(661, 380)
        Me.lblUtot.Name = "lblUtot"
        Me.lblUtot.Size = New System.Drawing.Size(96, 21)
        Me.lblUtot.TabIndex = 428
        Me.lblUtot.Text = "0"
        Me.lblUtot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblU156
        '
        Me.lblU156.BackColor = System.Drawing.Color.Honeydew
        Me.lblU156.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblU156.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblU156.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblU156.Location = New System.Drawing.Point(36, 380)
        Me.lblU156.Name = "lblU156"
        Me.lblU156.Size = New System.Drawing.Size(96, 21)
        Me.lblU156.TabIndex = 425
        Me.lblU156.Text = "0"
        Me.lblU156.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dg2
        '
        Me.dg2.AllowUserToAddRows = False
        Me.dg2.AllowUserToDeleteRows = False
        Me.dg2.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dg2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dg2.BackgroundColor = System.Drawing.Color.White
        Me.dg2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dg2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg2.Location = New System.Drawing.Point(101, 78)
        Me.dg2.MultiSelect = False
        Me.dg2.Name = "dg2"
        Me.dg2.ReadOnly = True
        Me.dg2.RowHeadersWidth = 20
        Me.dg2.Size = New System.Drawing.Size(590, 186)
        Me.dg2.TabIndex = 423
        '
        'lblU313
        '
        Me.lblU313.BackColor = System.Drawing.Color.Honeydew
        Me.lblU313.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblU313.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblU313.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblU313.Location = New System.Drawing.Point(536, 380)
        Me.lblU313.Name = "lblU313"
        Me.lblU313.Size = New System.Drawing.Size(96, 21)
        Me.lblU313.TabIndex = 421
        Me.lblU313.Text = "0"
        Me.lblU313.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblU153
        '
        Me.lblU153.BackColor = System.Drawing.Color.Honeydew
        Me.lblU153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblU153.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblU153.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblU153.Location = New System.Drawing.Point(411, 380)
        Me.lblU153.Name = "lblU153"
        Me.lblU153.Size = New System.Drawing.Size(96, 21)
        Me.lblU153.TabIndex = 420
        Me.lblU153.Text = "0"
        Me.lblU153.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblU159
        '
        Me.lblU159.BackColor = System.Drawing.Color.Honeydew
        Me.lblU159.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblU159.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblU159.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblU159.Location = New System.Drawing.Point(161, 380)
        Me.lblU159.Name = "lblU159"
        Me.lblU159.Size = New System.Drawing.Size(96, 21)
        Me.lblU159.TabIndex = 418
        Me.lblU159.Text = "0"
        Me.lblU159.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnexit2
        '
        Me.btnexit2.BackColor = System.Drawing.Color.White
        Me.btnexit2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnexit2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnexit2.Location = New System.Drawing.Point(750, TDS27D_NEG)
        Me.btnexit2.Name = "btnexit2"
        Me.btnexit2.Size = New System.Drawing.Size(31, 26)
        Me.btnexit2.TabIndex = 171
        Me.btnexit2.Text = "X"
        Me.btnexit2.UseVisualStyleBackColor = False
        '
        'btnremov2
        '
        Me.btnremov2.BackColor = System.Drawing.Color.White
        Me.btnremov2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnremov2.Image = My.Resources.Resources._erase
        Me.btnremov2.Location = New System.Drawing.Point(695, 229)
        Me.btnremov2.Name = "btnremov2"
        Me.btnremov2.Size = New System.Drawing.Size(37, 35)
        Me.btnremov2.TabIndex = 170
        Me.btnremov2.UseVisualStyleBackColor = False
        '
        'lblU1512
        '
        Me.lblU1512.BackColor = System.Drawing.Color.Honeydew
        Me.lblU1512.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblU1512.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblU1512.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblU1512.Location = New System.Drawing.Point(286, 380)
        Me.lblU1512.Name = "lblU1512"
        Me.lblU1512.Size = New System.Drawing.Size(96, 21)
        Me.lblU1512.TabIndex = 419
        Me.lblU1512.Text = "0"
        Me.lblU1512.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Ivory
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(661, 360)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(96, 16)
        Me.Label20.TabIndex = 427
        Me.Label20.Text = "TOTAL"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label20.UseMnemonic = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Ivory
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(36, 361)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, TDS16A_SING)
        Me.Label3.TabIndex = 424
        Me.Label3.Text = "UPTO 15/06"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.UseMnemonic = False
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Ivory
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(536, 361)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(96, TDS16A_SING)
        Me.Label41.TabIndex = 401
        Me.Label41.Text = "16/03 TO 31/03"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label41.UseMnemonic = False
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Ivory
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(411, 361)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(96, TDS16A_SING)
        Me.Label42.TabIndex = 400
        Me.Label42.Text = "16/12 TO 15/03"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label42.UseMnemonic = False
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Ivory
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(286, 361)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(96, TDS16A_SING)
        Me.Label43.TabIndex = 399
        Me.Label43.Text = "16/09 TO 15/12"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label43.UseMnemonic = False
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Ivory
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(161, 361)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(96, TDS16A_SING)
        Me.Label45.TabIndex = 398
        Me.Label45.Text = "16/06 TO 15/09"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label45.UseMnemonic = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Ivory
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(TDS16A_SING, 330)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(0, 8, 0, 0)
        Me.Label4.Size = New System.Drawing.Size(762, 85)
        Me.Label4.TabIndex = 426
        Me.Label4.Text = "ADVANCE TAX BREAKUP "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label4.UseMnemonic = False
        '
        'pnlEntry
        '
        Me.pnlEntry.BackColor = System.Drawing.Color.White
        Me.pnlEntry.Controls.Add(Me.pnlMain)
        Me.pnlEntry.Controls.Add(Me.cboAssYear)
        Me.pnlEntry.Controls.Add(Me.btnProceedAY)
        Me.pnlEntry.Controls.Add(Me.Label2)
        Me.pnlEntry.Controls.Add(Me.btnExitM)
        Me.pnlEntry.Controls.Add(Me.Label11)
        Me.pnlEntry.Location = New System.Drawing.Point(0, 2)
        Me.pnlEntry.Name = "pnlEntry"
        Me.pnlEntry.Size = New System.Drawing.Size(796, 524)
        Me.pnlEntry.TabIndex = 236
        '
        'pnlMain
        '
        Me.pnlMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMain.Controls.Add(Me.lblTotTx)
        Me.pnlMain.Controls.Add(Me.btnDwld26AsPdf)
        Me.pnlMain.Controls.Add(Me.Button3)
        Me.pnlMain.Controls.Add(Me.btnCollect26ASDir)
        Me.pnlMain.Controls.Add(Me.lblCntSTax)
        Me.pnlMain.Controls.Add(Me.lblCntAdvTax)
        Me.pnlMain.Controls.Add(Me.lblCnt26QB)
        Me.pnlMain.Controls.Add(Me.lblCntTCS)
        Me.pnlMain.Controls.Add(Me.lblCntTDS16A)
        Me.pnlMain.Controls.Add(Me.lblCntTDS)
        Me.pnlMain.Controls.Add(Me.btnT26QB)
        Me.pnlMain.Controls.Add(Me.txtT26QB)
        Me.pnlMain.Controls.Add(Me.Label65)
        Me.pnlMain.Controls.Add(Me.Button1)
        Me.pnlMain.Controls.Add(Me.btnTadvTxF5)
        Me.pnlMain.Controls.Add(Me.Label33)
        Me.pnlMain.Controls.Add(Me.btnT27F4)
        Me.pnlMain.Controls.Add(Me.btnT16F3)
        Me.pnlMain.Controls.Add(Me.btnT16F2)
        Me.pnlMain.Controls.Add(Me.btnSATF7)
        Me.pnlMain.Controls.Add(Me.txtpSATF7)
        Me.pnlMain.Controls.Add(Me.txtT16)
        Me.pnlMain.Controls.Add(Me.Label9)
        Me.pnlMain.Controls.Add(Me.Label10)
        Me.pnlMain.Controls.Add(Me.txtT27D)
        Me.pnlMain.Controls.Add(Me.txtT16A)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.Label35)
        Me.pnlMain.Controls.Add(Me.Label12)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.lblTotTds)
        Me.pnlMain.Location = New System.Drawing.Point(30, 116)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(736, 354)
        Me.pnlMain.TabIndex = 501
        Me.pnlMain.Visible = False
        '
        'lblTotTx
        '
        Me.lblTotTx.BackColor = System.Drawing.Color.Honeydew
        Me.lblTotTx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotTx.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotTx.Location = New System.Drawing.Point(393, 251)
        Me.lblTotTx.Name = "lblTotTx"
        Me.lblTotTx.Size = New System.Drawing.Size(89, 19)
        Me.lblTotTx.TabIndex = 418
        Me.lblTotTx.Text = "0"
        Me.lblTotTx.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnDwld26AsPdf
        '
        Me.btnDwld26AsPdf.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDwld26AsPdf.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDwld26AsPdf.ForeColor = System.Drawing.Color.Indigo
        Me.btnDwld26AsPdf.Location = New System.Drawing.Point(625, 112)
        Me.btnDwld26AsPdf.Name = "btnDwld26AsPdf"
        Me.btnDwld26AsPdf.Size = New System.Drawing.Size(67, 40)
        Me.btnDwld26AsPdf.TabIndex = 496
        Me.btnDwld26AsPdf.TabStop = False
        Me.btnDwld26AsPdf.Text = "Download" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "26AS PDF"
        Me.btnDwld26AsPdf.UseVisualStyleBackColor = False
        Me.btnDwld26AsPdf.Visible = False
        '
        'Button3
        '
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Purple
        Me.Button3.Location = New System.Drawing.Point(625, 62)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(67, 40)
        Me.Button3.TabIndex = 495
        Me.Button3.TabStop = False
        Me.Button3.Text = "VIEW" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "26AS PDF"
        Me.Button3.UseVisualStyleBackColor = False
        Me.Button3.Visible = False
        '
        'btnCollect26ASDir
        '
        Me.btnCollect26ASDir.BackColor = System.Drawing.Color.MintCream
        Me.btnCollect26ASDir.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCollect26ASDir.Location = New System.Drawing.Point(510, 62)
        Me.btnCollect26ASDir.Name = "btnCollect26ASDir"
        Me.btnCollect26ASDir.Size = New System.Drawing.Size(107, 40)
        Me.btnCollect26ASDir.TabIndex = 462
        Me.btnCollect26ASDir.Text = "Collect 26AS Data" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Directly from ITD"
        Me.btnCollect26ASDir.UseVisualStyleBackColor = False
        '
        'lblCntSTax
        '
        Me.lblCntSTax.BackColor = System.Drawing.Color.LightYellow
        Me.lblCntSTax.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCntSTax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCntSTax.Location = New System.Drawing.Point(319, 284)
        Me.lblCntSTax.Name = "lblCntSTax"
        Me.lblCntSTax.Size = New System.Drawing.Size(37, 18)
        Me.lblCntSTax.TabIndex = 457
        Me.lblCntSTax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCntSTax.UseMnemonic = False
        Me.lblCntSTax.Visible = False
        '
        'lblCntAdvTax
        '
        Me.lblCntAdvTax.BackColor = System.Drawing.Color.LightYellow
        Me.lblCntAdvTax.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCntAdvTax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCntAdvTax.Location = New System.Drawing.Point(319, 251)
        Me.lblCntAdvTax.Name = "lblCntAdvTax"
        Me.lblCntAdvTax.Size = New System.Drawing.Size(37, 18)
        Me.lblCntAdvTax.TabIndex = 456
        Me.lblCntAdvTax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCntAdvTax.UseMnemonic = False
        Me.lblCntAdvTax.Visible = False
        '
        'lblCnt26QB
        '
        Me.lblCnt26QB.BackColor = System.Drawing.Color.LightYellow
        Me.lblCnt26QB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCnt26QB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCnt26QB.Location = New System.Drawing.Point(319, 152)
        Me.lblCnt26QB.Name = "lblCnt26QB"
        Me.lblCnt26QB.Size = New System.Drawing.Size(37, 18)
        Me.lblCnt26QB.TabIndex = 452
        Me.lblCnt26QB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCnt26QB.UseMnemonic = False
        Me.lblCnt26QB.Visible = False
        '
        'lblCntTCS
        '
        Me.lblCntTCS.BackColor = System.Drawing.Color.LightYellow
        Me.lblCntTCS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCntTCS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCntTCS.Location = New System.Drawing.Point(319, 123)
        Me.lblCntTCS.Name = "lblCntTCS"
        Me.lblCntTCS.Size = New System.Drawing.Size(37, 18)
        Me.lblCntTCS.TabIndex = 451
        Me.lblCntTCS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCntTCS.UseMnemonic = False
        Me.lblCntTCS.Visible = False
        '
        'lblCntTDS16A
        '
        Me.lblCntTDS16A.BackColor = System.Drawing.Color.LightYellow
        Me.lblCntTDS16A.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCntTDS16A.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCntTDS16A.Location = New System.Drawing.Point(319, 94)
        Me.lblCntTDS16A.Name = "lblCntTDS16A"
        Me.lblCntTDS16A.Size = New System.Drawing.Size(37, 18)
        Me.lblCntTDS16A.TabIndex = 450
        Me.lblCntTDS16A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCntTDS16A.UseMnemonic = False
        Me.lblCntTDS16A.Visible = False
        '
        'lblCntTDS
        '
        Me.lblCntTDS.BackColor = System.Drawing.Color.LightYellow
        Me.lblCntTDS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCntTDS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCntTDS.Location = New System.Drawing.Point(319, 65)
        Me.lblCntTDS.Name = "lblCntTDS"
        Me.lblCntTDS.Size = New System.Drawing.Size(37, 18)
        Me.lblCntTDS.TabIndex = 449
        Me.lblCntTDS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCntTDS.UseMnemonic = False
        Me.lblCntTDS.Visible = False
        '
        'btnT26QB
        '
        Me.btnT26QB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnT26QB.Location = New System.Drawing.Point(358, 150)
        Me.btnT26QB.Name = "btnT26QB"
        Me.btnT26QB.Size = New System.Drawing.Size(33, 23)
        Me.btnT26QB.TabIndex = 428
        Me.btnT26QB.TabStop = False
        Me.btnT26QB.Text = "F5"
        Me.btnT26QB.UseVisualStyleBackColor = False
        Me.btnT26QB.Visible = False
        '
        'txtT26QB
        '
        Me.txtT26QB.BackColor = System.Drawing.Color.White
        Me.txtT26QB.Enabled = False
        Me.txtT26QB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtT26QB.ForeColor = System.Drawing.Color.Black
        Me.txtT26QB.Location = New System.Drawing.Point(393, 151)
        Me.txtT26QB.MaxLength = TDS16A_NEG
        Me.txtT26QB.Name = "txtT26QB"
        Me.txtT26QB.Size = New System.Drawing.Size(89, 21)
        Me.txtT26QB.TabIndex = 427
        Me.txtT26QB.Text = "0"
        Me.txtT26QB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtT26QB.Visible = False
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(119, 154)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(133, TDS16A_SING)
        Me.Label65.TabIndex = 429
        Me.Label65.Text = "(D)  TDS (FORM 26QB)"
        Me.Label65.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(510, 112)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(107, 40)
        Me.Button1.TabIndex = 425
        Me.Button1.TabStop = False
        Me.Button1.Text = "IMPORT Data from" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "form  26AS .txt file"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'btnTadvTxF5
        '
        Me.btnTadvTxF5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTadvTxF5.Location = New System.Drawing.Point(358, 249)
        Me.btnTadvTxF5.Name = "btnTadvTxF5"
        Me.btnTadvTxF5.Size = New System.Drawing.Size(33, 23)
        Me.btnTadvTxF5.TabIndex = 6
        Me.btnTadvTxF5.TabStop = False
        Me.btnTadvTxF5.Text = "F6"
        Me.btnTadvTxF5.UseVisualStyleBackColor = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(119, 253)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(114, TDS16A_SING)
        Me.Label33.TabIndex = 414
        Me.Label33.Text = "ADVANCE TAX PAID"
        '
        'btnT27F4
        '
        Me.btnT27F4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnT27F4.Location = New System.Drawing.Point(358, 121)
        Me.btnT27F4.Name = "btnT27F4"
        Me.btnT27F4.Size = New System.Drawing.Size(33, 23)
        Me.btnT27F4.TabIndex = 5
        Me.btnT27F4.TabStop = False
        Me.btnT27F4.Text = "F4"
        Me.btnT27F4.UseVisualStyleBackColor = False
        '
        'btnT16F3
        '
        Me.btnT16F3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnT16F3.Location = New System.Drawing.Point(358, 92)
        Me.btnT16F3.Name = "btnT16F3"
        Me.btnT16F3.Size = New System.Drawing.Size(33, 23)
        Me.btnT16F3.TabIndex = 3
        Me.btnT16F3.TabStop = False
        Me.btnT16F3.Text = "F3"
        Me.btnT16F3.UseVisualStyleBackColor = False
        '
        'btnT16F2
        '
        Me.btnT16F2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnT16F2.Location = New System.Drawing.Point(358, 63)
        Me.btnT16F2.Name = "btnT16F2"
        Me.btnT16F2.Size = New System.Drawing.Size(33, 23)
        Me.btnT16F2.TabIndex = 1
        Me.btnT16F2.TabStop = False
        Me.btnT16F2.Text = "F2"
        Me.btnT16F2.UseVisualStyleBackColor = False
        '
        'btnSATF7
        '
        Me.btnSATF7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSATF7.Location = New System.Drawing.Point(358, 282)
        Me.btnSATF7.Name = "btnSATF7"
        Me.btnSATF7.Size = New System.Drawing.Size(33, 23)
        Me.btnSATF7.TabIndex = TDS27D_NEG
        Me.btnSATF7.TabStop = False
        Me.btnSATF7.Text = "F7"
        Me.btnSATF7.UseVisualStyleBackColor = False
        '
        'txtpSATF7
        '
        Me.txtpSATF7.BackColor = System.Drawing.Color.White
        Me.txtpSATF7.Enabled = False
        Me.txtpSATF7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpSATF7.ForeColor = System.Drawing.Color.Black
        Me.txtpSATF7.Location = New System.Drawing.Point(393, 283)
        Me.txtpSATF7.MaxLength = TDS16A_NEG
        Me.txtpSATF7.Name = "txtpSATF7"
        Me.txtpSATF7.Size = New System.Drawing.Size(89, 21)
        Me.txtpSATF7.TabIndex = TDS26QB_NEG
        Me.txtpSATF7.Text = "0"
        Me.txtpSATF7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtT16
        '
        Me.txtT16.BackColor = System.Drawing.Color.White
        Me.txtT16.Enabled = False
        Me.txtT16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtT16.ForeColor = System.Drawing.Color.Black
        Me.txtT16.Location = New System.Drawing.Point(393, 64)
        Me.txtT16.MaxLength = TDS16A_NEG
        Me.txtT16.Name = "txtT16"
        Me.txtT16.Size = New System.Drawing.Size(89, 21)
        Me.txtT16.TabIndex = 0
        Me.txtT16.Text = "0"
        Me.txtT16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(119, 284)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(155, 30)
        Me.Label9.TabIndex = 166
        Me.Label9.Text = "PREPAID (Paid after 31/03)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(SELF ASSESSED TAX)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(0, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(736, 28)
        Me.Label10.TabIndex = 165
        Me.Label10.Text = "TDS/TCS"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtT27D
        '
        Me.txtT27D.BackColor = System.Drawing.Color.White
        Me.txtT27D.Enabled = False
        Me.txtT27D.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtT27D.ForeColor = System.Drawing.Color.Black
        Me.txtT27D.Location = New System.Drawing.Point(393, 122)
        Me.txtT27D.MaxLength = TDS16A_NEG
        Me.txtT27D.Name = "txtT27D"
        Me.txtT27D.Size = New System.Drawing.Size(89, 21)
        Me.txtT27D.TabIndex = 4
        Me.txtT27D.Text = "0"
        Me.txtT27D.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtT16A
        '
        Me.txtT16A.BackColor = System.Drawing.Color.White
        Me.txtT16A.Enabled = False
        Me.txtT16A.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtT16A.ForeColor = System.Drawing.Color.Black
        Me.txtT16A.Location = New System.Drawing.Point(393, 93)
        Me.txtT16A.MaxLength = TDS16A_NEG
        Me.txtT16A.Name = "txtT16A"
        Me.txtT16A.Size = New System.Drawing.Size(89, 21)
        Me.txtT16A.TabIndex = 2
        Me.txtT16A.Text = "0"
        Me.txtT16A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(119, 125)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(125, TDS16A_SING)
        Me.Label14.TabIndex = 381
        Me.Label14.Text = "(C)  TCS (FORM 27D)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(119, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(135, TDS16A_SING)
        Me.Label6.TabIndex = 379
        Me.Label6.Text = "(A)  SALARY (FORM 16)"
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(225, 184)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(161, TDS16_SING)
        Me.Label35.TabIndex = 417
        Me.Label35.Text = "Total TDS (A+B+C+D)"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(119, 96)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(186, TDS16A_SING)
        Me.Label12.TabIndex = 380
        Me.Label12.Text = "(B)  OTHER THAN SALARY (16A)"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(0, 212)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(736, 28)
        Me.Label1.TabIndex = 497
        Me.Label1.Text = "TAX PAID TO @ INCOME TAX"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotTds
        '
        Me.lblTotTds.BackColor = System.Drawing.Color.Honeydew
        Me.lblTotTds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotTds.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotTds.Location = New System.Drawing.Point(393, 182)
        Me.lblTotTds.Name = "lblTotTds"
        Me.lblTotTds.Size = New System.Drawing.Size(89, 19)
        Me.lblTotTds.TabIndex = 416
        Me.lblTotTds.Text = "0"
        Me.lblTotTds.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboAssYear
        '
        Me.cboAssYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAssYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAssYear.FormattingEnabled = True
        Me.cboAssYear.Items.AddRange(New Object() {"select", "2024-25", "2023-24", "2022-23", "2021-22", "2020-21", "2019-20", "2018-19", "2017-18"})
        Me.cboAssYear.Location = New System.Drawing.Point(471, 25)
        Me.cboAssYear.Name = "cboAssYear"
        Me.cboAssYear.Size = New System.Drawing.Size(122, 24)
        Me.cboAssYear.TabIndex = 498
        '
        'btnProceedAY
        '
        Me.btnProceedAY.BackColor = System.Drawing.Color.MintCream
        Me.btnProceedAY.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.btnProceedAY.ForeColor = System.Drawing.Color.Black
        Me.btnProceedAY.Location = New System.Drawing.Point(599, 25)
        Me.btnProceedAY.Name = "btnProceedAY"
        Me.btnProceedAY.Size = New System.Drawing.Size(92, 25)
        Me.btnProceedAY.TabIndex = 499
        Me.btnProceedAY.Text = "PROCEED"
        Me.btnProceedAY.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(335, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 16)
        Me.Label2.TabIndex = 500
        Me.Label2.Text = "ASSESEMENT YEAR"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTDSTitle
        '
        Me.lblTDSTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTDSTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTDSTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTDSTitle.Location = New System.Drawing.Point(155, 6)
        Me.lblTDSTitle.Name = "lblTDSTitle"
        Me.lblTDSTitle.Size = New System.Drawing.Size(485, 28)
        Me.lblTDSTitle.TabIndex = 209
        Me.lblTDSTitle.Text = "TAX DEDUCTED AT SOURCE (TDS) - FORM 16A"
        Me.lblTDSTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTDSTitle.UseMnemonic = False
        '
        'pnlTDSgrid
        '
        Me.pnlTDSgrid.BackColor = System.Drawing.Color.White
        Me.pnlTDSgrid.Controls.Add(Me.dg1)
        Me.pnlTDSgrid.Controls.Add(Me.btnExitTDSTCS)
        Me.pnlTDSgrid.Controls.Add(Me.btnCSV1)
        Me.pnlTDSgrid.Controls.Add(Me.Button2)
        Me.pnlTDSgrid.Controls.Add(Me.BtnMultiHoi)
        Me.pnlTDSgrid.Controls.Add(Me.btnSingRecordView)
        Me.pnlTDSgrid.Controls.Add(Me.chkSelectAll)
        Me.pnlTDSgrid.Controls.Add(Me.lblTDSTitle)
        Me.pnlTDSgrid.Controls.Add(Me.ProgressBar2)
        Me.pnlTDSgrid.Controls.Add(Me.btnShowNegList)
        Me.pnlTDSgrid.Controls.Add(Me.LblFHeadInc)
        Me.pnlTDSgrid.Controls.Add(Me.CboFHeadInc)
        Me.pnlTDSgrid.Controls.Add(Me.lblTotPay)
        Me.pnlTDSgrid.Controls.Add(Me.Label75)
        Me.pnlTDSgrid.Controls.Add(Me.LblTotImpTDS)
        Me.pnlTDSgrid.Controls.Add(Me.Label61)
        Me.pnlTDSgrid.Controls.Add(Me.TxtSearch1)
        Me.pnlTDSgrid.Controls.Add(Me.lblDGtottds)
        Me.pnlTDSgrid.Controls.Add(Me.Label37)
        Me.pnlTDSgrid.Controls.Add(Me.Label38)
        Me.pnlTDSgrid.Controls.Add(Me.Label63)
        Me.pnlTDSgrid.Controls.Add(Me.btnClubbedTDSRecord)
        Me.pnlTDSgrid.Controls.Add(Me.btnIsClubbedFlag)
        Me.pnlTDSgrid.Controls.Add(Me.Label67)
        Me.pnlTDSgrid.Controls.Add(Me.btnRemoveAll)
        Me.pnlTDSgrid.Controls.Add(Me.btnremov1)
        Me.pnlTDSgrid.Controls.Add(Me.BtnChkImp)
        Me.pnlTDSgrid.Location = New System.Drawing.Point(1, 2)
        Me.pnlTDSgrid.Name = "pnlTDSgrid"
        Me.pnlTDSgrid.Size = New System.Drawing.Size(795, 521)
        Me.pnlTDSgrid.TabIndex = 239
        Me.pnlTDSgrid.Visible = False
        '
        'dg1
        '
        Me.dg1.AllowUserToAddRows = False
        Me.dg1.AllowUserToDeleteRows = False
        Me.dg1.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        Me.dg1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dg1.BackgroundColor = System.Drawing.Color.LightYellow
        Me.dg1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dg1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg1.DefaultCellStyle = DataGridViewCellStyle3
        Me.dg1.Location = New System.Drawing.Point(0, 39)
        Me.dg1.MultiSelect = False
        Me.dg1.Name = "dg1"
        Me.dg1.ReadOnly = True
        Me.dg1.RowHeadersWidth = 20
        Me.dg1.Size = New System.Drawing.Size(795, 405)
        Me.dg1.TabIndex = 176
        '
        'btnExitTDSTCS
        '
        Me.btnExitTDSTCS.BackColor = System.Drawing.Color.White
        Me.btnExitTDSTCS.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExitTDSTCS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnExitTDSTCS.Location = New System.Drawing.Point(761, 4)
        Me.btnExitTDSTCS.Name = "btnExitTDSTCS"
        Me.btnExitTDSTCS.Size = New System.Drawing.Size(27, 29)
        Me.btnExitTDSTCS.TabIndex = 613
        Me.btnExitTDSTCS.Text = "X"
        Me.btnExitTDSTCS.UseVisualStyleBackColor = False
        '
        'btnCSV1
        '
        Me.btnCSV1.BackColor = System.Drawing.Color.White
        Me.btnCSV1.BackgroundImage = CType(resources.GetObject("btnCSV1.BackgroundImage"), System.Drawing.Image)
        Me.btnCSV1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCSV1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCSV1.Location = New System.Drawing.Point(3, 475)
        Me.btnCSV1.Name = "btnCSV1"
        Me.btnCSV1.Size = New System.Drawing.Size(34, 37)
        Me.btnCSV1.TabIndex = 610
        Me.btnCSV1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.MintCream
        Me.Button2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(559, 475)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(90, 37)
        Me.Button2.TabIndex = 446
        Me.Button2.Text = "Remove" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "fraction portion" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of TDS value"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'BtnMultiHoi
        '
        Me.BtnMultiHoi.BackColor = System.Drawing.Color.White
        Me.BtnMultiHoi.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMultiHoi.Location = New System.Drawing.Point(466, 475)
        Me.BtnMultiHoi.Name = "BtnMultiHoi"
        Me.BtnMultiHoi.Size = New System.Drawing.Size(91, 37)
        Me.BtnMultiHoi.TabIndex = 457
        Me.BtnMultiHoi.Text = "Update Multiple Head of income"
        Me.BtnMultiHoi.UseVisualStyleBackColor = False
        Me.BtnMultiHoi.Visible = False
        '
        'btnSingRecordView
        '
        Me.btnSingRecordView.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSingRecordView.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSingRecordView.Location = New System.Drawing.Point(167, 475)
        Me.btnSingRecordView.Name = "btnSingRecordView"
        Me.btnSingRecordView.Size = New System.Drawing.Size(115, 37)
        Me.btnSingRecordView.TabIndex = 451
        Me.btnSingRecordView.Text = "View Detail Records" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(if clubbed)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnSingRecordView.UseVisualStyleBackColor = False
        Me.btnSingRecordView.Visible = False
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Location = New System.Drawing.Point(TDS26QB_SING, TDS26QB_NEG)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(70, TDS26QB_SING)
        Me.chkSelectAll.TabIndex = 442
        Me.chkSelectAll.Text = "Select All"
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(167, TDS16_NEG)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(462, 19)
        Me.ProgressBar2.TabIndex = 611
        Me.ProgressBar2.Visible = False
        '
        'btnShowNegList
        '
        Me.btnShowNegList.BackColor = System.Drawing.Color.White
        Me.btnShowNegList.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowNegList.Location = New System.Drawing.Point(284, 475)
        Me.btnShowNegList.Name = "btnShowNegList"
        Me.btnShowNegList.Size = New System.Drawing.Size(181, 37)
        Me.btnShowNegList.TabIndex = 443
        Me.btnShowNegList.Text = "&Show auto-seperated list of Negative" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "record(s) with possible Original rec" &
    "ord(s)"
        Me.btnShowNegList.UseVisualStyleBackColor = False
        Me.btnShowNegList.Visible = False
        '
        'LblFHeadInc
        '
        Me.LblFHeadInc.AutoSize = True
        Me.LblFHeadInc.BackColor = System.Drawing.Color.White
        Me.LblFHeadInc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFHeadInc.Location = New System.Drawing.Point(124, 454)
        Me.LblFHeadInc.Name = "LblFHeadInc"
        Me.LblFHeadInc.Size = New System.Drawing.Size(24, TDS16_SING)
        Me.LblFHeadInc.TabIndex = 456
        Me.LblFHeadInc.Text = "HOI"
        Me.LblFHeadInc.Visible = False
        '
        'CboFHeadInc
        '
        Me.CboFHeadInc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFHeadInc.FormattingEnabled = True
        Me.CboFHeadInc.Items.AddRange(New Object() {"All", "Business & Profession", "House Property", "Other Source", "Exempt Income", "Capital gain"})
        Me.CboFHeadInc.Location = New System.Drawing.Point(149, 450)
        Me.CboFHeadInc.MaxLength = 4
        Me.CboFHeadInc.Name = "CboFHeadInc"
        Me.CboFHeadInc.Size = New System.Drawing.Size(109, 21)
        Me.CboFHeadInc.TabIndex = 455
        Me.CboFHeadInc.Visible = False
        '
        'lblTotPay
        '
        Me.lblTotPay.BackColor = System.Drawing.Color.Honeydew
        Me.lblTotPay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotPay.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotPay.Location = New System.Drawing.Point(338, 450)
        Me.lblTotPay.Name = "lblTotPay"
        Me.lblTotPay.Size = New System.Drawing.Size(95, 19)
        Me.lblTotPay.TabIndex = 453
        Me.lblTotPay.Text = "0"
        Me.lblTotPay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(259, 451)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(79, TDS26QB_SING)
        Me.Label75.TabIndex = 454
        Me.Label75.Text = "Total Amount"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label75.UseMnemonic = False
        '
        'LblTotImpTDS
        '
        Me.LblTotImpTDS.BackColor = System.Drawing.Color.Honeydew
        Me.LblTotImpTDS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTotImpTDS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotImpTDS.Location = New System.Drawing.Point(543, 450)
        Me.LblTotImpTDS.Name = "LblTotImpTDS"
        Me.LblTotImpTDS.Size = New System.Drawing.Size(75, 19)
        Me.LblTotImpTDS.TabIndex = 439
        Me.LblTotImpTDS.Text = "0"
        Me.LblTotImpTDS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(436, 451)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(104, TDS26QB_SING)
        Me.Label61.TabIndex = 438
        Me.Label61.Text = "TDS (Import data)"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label61.UseMnemonic = False
        '
        'TxtSearch1
        '
        Me.TxtSearch1.ForeColor = System.Drawing.Color.Black
        Me.TxtSearch1.Location = New System.Drawing.Point(43, 450)
        Me.TxtSearch1.MaxLength = 50
        Me.TxtSearch1.Name = "TxtSearch1"
        Me.TxtSearch1.Size = New System.Drawing.Size(75, 20)
        Me.TxtSearch1.TabIndex = 431
        '
        'lblDGtottds
        '
        Me.lblDGtottds.BackColor = System.Drawing.Color.Honeydew
        Me.lblDGtottds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDGtottds.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDGtottds.Location = New System.Drawing.Point(713, 450)
        Me.lblDGtottds.Name = "lblDGtottds"
        Me.lblDGtottds.Size = New System.Drawing.Size(75, 19)
        Me.lblDGtottds.TabIndex = 430
        Me.lblDGtottds.Text = "0"
        Me.lblDGtottds.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(618, 451)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(96, TDS26QB_SING)
        Me.Label37.TabIndex = 429
        Me.Label37.Text = "TDS (table view)"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label37.UseMnemonic = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(2, 453)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(41, TDS26QB_NEG)
        Me.Label38.TabIndex = 432
        Me.Label38.Text = "Search"
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.White
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label63.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(92, 7)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(56, 25)
        Me.Label63.TabIndex = 441
        Me.Label63.Text = resources.GetString("Label63.Text")
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label63.UseMnemonic = False
        Me.Label63.Visible = False
        '
        'btnClubbedTDSRecord
        '
        Me.btnClubbedTDSRecord.BackColor = System.Drawing.Color.Azure
        Me.btnClubbedTDSRecord.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClubbedTDSRecord.Location = New System.Drawing.Point(39, 475)
        Me.btnClubbedTDSRecord.Name = "btnClubbedTDSRecord"
        Me.btnClubbedTDSRecord.Size = New System.Drawing.Size(125, 37)
        Me.btnClubbedTDSRecord.TabIndex = 447
        Me.btnClubbedTDSRecord.Text = "Clubbed TDS Record" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TAN && Yearwise"
        Me.btnClubbedTDSRecord.UseVisualStyleBackColor = False
        '
        'btnIsClubbedFlag
        '
        Me.btnIsClubbedFlag.BackColor = System.Drawing.Color.Honeydew
        Me.btnIsClubbedFlag.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIsClubbedFlag.Location = New System.Drawing.Point(39, 475)
        Me.btnIsClubbedFlag.Name = "btnIsClubbedFlag"
        Me.btnIsClubbedFlag.Size = New System.Drawing.Size(125, 37)
        Me.btnIsClubbedFlag.TabIndex = 450
        Me.btnIsClubbedFlag.Text = "TDS RECORDS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CLUBBED"
        Me.btnIsClubbedFlag.UseVisualStyleBackColor = False
        Me.btnIsClubbedFlag.Visible = False
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(646, 6)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(110, 26)
        Me.Label67.TabIndex = 612
        Me.Label67.Text = "..."
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label67.UseMnemonic = False
        Me.Label67.Visible = False
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.BackColor = System.Drawing.Color.Snow
        Me.btnRemoveAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveAll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRemoveAll.Location = New System.Drawing.Point(651, 475)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(79, 37)
        Me.btnRemoveAll.TabIndex = 435
        Me.btnRemoveAll.Text = "F7. &Delete " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "All Records"
        Me.btnRemoveAll.UseVisualStyleBackColor = False
        '
        'btnremov1
        '
        Me.btnremov1.BackColor = System.Drawing.Color.White
        Me.btnremov1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnremov1.Location = New System.Drawing.Point(734, 475)
        Me.btnremov1.Name = "btnremov1"
        Me.btnremov1.Size = New System.Drawing.Size(55, 37)
        Me.btnremov1.TabIndex = 174
        Me.btnremov1.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.btnremov1.UseVisualStyleBackColor = False
        '
        'BtnChkImp
        '
        Me.BtnChkImp.BackColor = System.Drawing.Color.White
        Me.BtnChkImp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnChkImp.Location = New System.Drawing.Point(690, 475)
        Me.BtnChkImp.Name = "BtnChkImp"
        Me.BtnChkImp.Size = New System.Drawing.Size(37, 37)
        Me.BtnChkImp.TabIndex = 440
        Me.BtnChkImp.Text = "&Find Possible Original record of Marked Red Entry-Negative Value (if any)"
        Me.BtnChkImp.UseVisualStyleBackColor = False
        Me.BtnChkImp.Visible = False
        '
        'PnlNegTDS
        '
        Me.PnlNegTDS.BackColor = System.Drawing.Color.White
        Me.PnlNegTDS.Controls.Add(Me.chkNegSelect)
        Me.PnlNegTDS.Controls.Add(Me.BtnSelNeg)
        Me.PnlNegTDS.Controls.Add(Me.LblNegTDS)
        Me.PnlNegTDS.Controls.Add(Me.Label70)
        Me.PnlNegTDS.Controls.Add(Me.BtnNegExt)
        Me.PnlNegTDS.Controls.Add(Me.BtnNegRem)
        Me.PnlNegTDS.Controls.Add(Me.Label71)
        Me.PnlNegTDS.Controls.Add(Me.DgNegTDS)
        Me.PnlNegTDS.Location = New System.Drawing.Point(2, 2)
        Me.PnlNegTDS.Name = "PnlNegTDS"
        Me.PnlNegTDS.Size = New System.Drawing.Size(792, 521)
        Me.PnlNegTDS.TabIndex = 242
        Me.PnlNegTDS.Visible = False
        '
        'chkNegSelect
        '
        Me.chkNegSelect.AutoSize = True
        Me.chkNegSelect.Location = New System.Drawing.Point(TDS16_NEG, 16)
        Me.chkNegSelect.Name = "chkNegSelect"
        Me.chkNegSelect.Size = New System.Drawing.Size(70, TDS26QB_SING)
        Me.chkNegSelect.TabIndex = 443
        Me.chkNegSelect.Text = "Select All"
        Me.chkNegSelect.UseVisualStyleBackColor = True
        '
        'BtnSelNeg
        '
        Me.BtnSelNeg.BackColor = System.Drawing.Color.Honeydew
        Me.BtnSelNeg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSelNeg.Location = New System.Drawing.Point(579, 477)
        Me.BtnSelNeg.Name = "BtnSelNeg"
        Me.BtnSelNeg.Size = New System.Drawing.Size(206, 40)
        Me.BtnSelNeg.TabIndex = 438
        Me.BtnSelNeg.Text = "Move all selected record" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to main tds entry table"
        Me.BtnSelNeg.UseVisualStyleBackColor = False
        '
        'LblNegTDS
        '
        Me.LblNegTDS.BackColor = System.Drawing.Color.Honeydew
        Me.LblNegTDS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNegTDS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNegTDS.Location = New System.Drawing.Point(407, 488)
        Me.LblNegTDS.Name = "LblNegTDS"
        Me.LblNegTDS.Size = New System.Drawing.Size(106, 19)
        Me.LblNegTDS.TabIndex = 430
        Me.LblNegTDS.Text = "0"
        Me.LblNegTDS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(279, 490)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(128, TDS16A_SING)
        Me.Label70.TabIndex = 429
        Me.Label70.Text = "Total TDS value of List"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label70.UseMnemonic = False
        '
        'BtnNegExt
        '
        Me.BtnNegExt.BackColor = System.Drawing.Color.White
        Me.BtnNegExt.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNegExt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnNegExt.Location = New System.Drawing.Point(750, 7)
        Me.BtnNegExt.Name = "BtnNegExt"
        Me.BtnNegExt.Size = New System.Drawing.Size(33, 29)
        Me.BtnNegExt.TabIndex = 176
        Me.BtnNegExt.Text = "X"
        Me.BtnNegExt.UseVisualStyleBackColor = False
        '
        'BtnNegRem
        '
        Me.BtnNegRem.BackColor = System.Drawing.Color.White
        Me.BtnNegRem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNegRem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnNegRem.Location = New System.Drawing.Point(6, 477)
        Me.BtnNegRem.Name = "BtnNegRem"
        Me.BtnNegRem.Size = New System.Drawing.Size(185, 40)
        Me.BtnNegRem.TabIndex = 174
        Me.BtnNegRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove all selected Record"
        Me.BtnNegRem.UseVisualStyleBackColor = False
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.White
        Me.Label71.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Maroon
        Me.Label71.Location = New System.Drawing.Point(131, 9)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(530, 28)
        Me.Label71.TabIndex = 209
        Me.Label71.Text = "NEGATIVE TDS RECORDS PAIR DUE TO CORRECTION"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label71.UseMnemonic = False
        '
        'DgNegTDS
        '
        Me.DgNegTDS.AllowUserToAddRows = False
        Me.DgNegTDS.AllowUserToDeleteRows = False
        Me.DgNegTDS.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DgNegTDS.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DgNegTDS.BackgroundColor = System.Drawing.Color.LightYellow
        Me.DgNegTDS.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DgNegTDS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgNegTDS.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgNegTDS.Location = New System.Drawing.Point(-1, 42)
        Me.DgNegTDS.MultiSelect = False
        Me.DgNegTDS.Name = "DgNegTDS"
        Me.DgNegTDS.ReadOnly = True
        Me.DgNegTDS.RowHeadersWidth = 20
        Me.DgNegTDS.Size = New System.Drawing.Size(794, 432)
        Me.DgNegTDS.TabIndex = 176
        '
        'pnlSingleRec
        '
        Me.pnlSingleRec.BackColor = System.Drawing.Color.White
        Me.pnlSingleRec.Controls.Add(Me.Label82)
        Me.pnlSingleRec.Controls.Add(Me.chkSingSelAll)
        Me.pnlSingleRec.Controls.Add(Me.btnMoveSingRec)
        Me.pnlSingleRec.Controls.Add(Me.lblSingTDSTotal)
        Me.pnlSingleRec.Controls.Add(Me.Label72)
        Me.pnlSingleRec.Controls.Add(Me.Button5)
        Me.pnlSingleRec.Controls.Add(Me.btnRemSingRec)
        Me.pnlSingleRec.Controls.Add(Me.Label73)
        Me.pnlSingleRec.Controls.Add(Me.DgSingTDS)
        Me.pnlSingleRec.Location = New System.Drawing.Point(2, 2)
        Me.pnlSingleRec.Name = "pnlSingleRec"
        Me.pnlSingleRec.Size = New System.Drawing.Size(792, 521)
        Me.pnlSingleRec.TabIndex = 243
        Me.pnlSingleRec.Visible = False
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.White
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label82.Location = New System.Drawing.Point(594, 479)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(180, 34)
        Me.Label82.TabIndex = 444
        Me.Label82.Text = "Request you to remove club records before move to avoid duplication"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label82.UseMnemonic = False
        '
        'chkSingSelAll
        '
        Me.chkSingSelAll.AutoSize = True
        Me.chkSingSelAll.Location = New System.Drawing.Point(TDS16_NEG, 16)
        Me.chkSingSelAll.Name = "chkSingSelAll"
        Me.chkSingSelAll.Size = New System.Drawing.Size(70, TDS26QB_SING)
        Me.chkSingSelAll.TabIndex = 443
        Me.chkSingSelAll.Text = "Select All"
        Me.chkSingSelAll.UseVisualStyleBackColor = True
        '
        'btnMoveSingRec
        '
        Me.btnMoveSingRec.BackColor = System.Drawing.Color.Honeydew
        Me.btnMoveSingRec.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoveSingRec.Location = New System.Drawing.Point(424, 476)
        Me.btnMoveSingRec.Name = "btnMoveSingRec"
        Me.btnMoveSingRec.Size = New System.Drawing.Size(167, 40)
        Me.btnMoveSingRec.TabIndex = 438
        Me.btnMoveSingRec.Text = "Move all selected record" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to main tds entry table"
        Me.btnMoveSingRec.UseVisualStyleBackColor = False
        '
        'lblSingTDSTotal
        '
        Me.lblSingTDSTotal.BackColor = System.Drawing.Color.Honeydew
        Me.lblSingTDSTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSingTDSTotal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSingTDSTotal.Location = New System.Drawing.Point(309, 487)
        Me.lblSingTDSTotal.Name = "lblSingTDSTotal"
        Me.lblSingTDSTotal.Size = New System.Drawing.Size(106, 19)
        Me.lblSingTDSTotal.TabIndex = 430
        Me.lblSingTDSTotal.Text = "0"
        Me.lblSingTDSTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(182, 489)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(128, TDS16A_SING)
        Me.Label72.TabIndex = 429
        Me.Label72.Text = "Total TDS value of List"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label72.UseMnemonic = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button5.Location = New System.Drawing.Point(749, 8)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(35, 26)
        Me.Button5.TabIndex = 176
        Me.Button5.Text = "X"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'btnRemSingRec
        '
        Me.btnRemSingRec.BackColor = System.Drawing.Color.White
        Me.btnRemSingRec.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemSingRec.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRemSingRec.Location = New System.Drawing.Point(6, 476)
        Me.btnRemSingRec.Name = "btnRemSingRec"
        Me.btnRemSingRec.Size = New System.Drawing.Size(170, 40)
        Me.btnRemSingRec.TabIndex = 174
        Me.btnRemSingRec.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove all selected Record"
        Me.btnRemSingRec.UseVisualStyleBackColor = False
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.White
        Me.Label73.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(131, 9)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(530, 28)
        Me.Label73.TabIndex = 209
        Me.Label73.Text = "DETAIL TDS RECORDS LIST OF CLUBBED ENTRIES"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label73.UseMnemonic = False
        '
        'DgSingTDS
        '
        Me.DgSingTDS.AllowUserToAddRows = False
        Me.DgSingTDS.AllowUserToDeleteRows = False
        Me.DgSingTDS.AllowUserToResizeRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DgSingTDS.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DgSingTDS.BackgroundColor = System.Drawing.Color.White
        Me.DgSingTDS.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DgSingTDS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgSingTDS.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgSingTDS.Location = New System.Drawing.Point(-1, 42)
        Me.DgSingTDS.MultiSelect = False
        Me.DgSingTDS.Name = "DgSingTDS"
        Me.DgSingTDS.ReadOnly = True
        Me.DgSingTDS.RowHeadersWidth = 20
        Me.DgSingTDS.Size = New System.Drawing.Size(794, 432)
        Me.DgSingTDS.TabIndex = 176
        '
        'PnlMultiHoi
        '
        Me.PnlMultiHoi.BackColor = System.Drawing.Color.White
        Me.PnlMultiHoi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlMultiHoi.Controls.Add(Me.ProgressBar1)
        Me.PnlMultiHoi.Controls.Add(Me.LblCntHOI)
        Me.PnlMultiHoi.Controls.Add(Me.BtnMultiBackhoi)
        Me.PnlMultiHoi.Controls.Add(Me.Label83)
        Me.PnlMultiHoi.Controls.Add(Me.CboMultihoi)
        Me.PnlMultiHoi.Controls.Add(Me.BtnMultiSavehoi)
        Me.PnlMultiHoi.Controls.Add(Me.Label86)
        Me.PnlMultiHoi.Location = New System.Drawing.Point(0, 448)
        Me.PnlMultiHoi.Name = "PnlMultiHoi"
        Me.PnlMultiHoi.Size = New System.Drawing.Size(796, 76)
        Me.PnlMultiHoi.TabIndex = 451
        Me.PnlMultiHoi.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(515, 38)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(244, 25)
        Me.ProgressBar1.TabIndex = 453
        Me.ProgressBar1.Visible = False
        '
        'LblCntHOI
        '
        Me.LblCntHOI.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblCntHOI.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCntHOI.Location = New System.Drawing.Point(407, 38)
        Me.LblCntHOI.Name = "LblCntHOI"
        Me.LblCntHOI.Size = New System.Drawing.Size(93, 25)
        Me.LblCntHOI.TabIndex = 452
        Me.LblCntHOI.Text = "0"
        Me.LblCntHOI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnMultiBackhoi
        '
        Me.BtnMultiBackhoi.BackColor = System.Drawing.Color.MistyRose
        Me.BtnMultiBackhoi.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMultiBackhoi.Location = New System.Drawing.Point(754, 0)
        Me.BtnMultiBackhoi.Name = "BtnMultiBackhoi"
        Me.BtnMultiBackhoi.Size = New System.Drawing.Size(40, 22)
        Me.BtnMultiBackhoi.TabIndex = 450
        Me.BtnMultiBackhoi.Text = "Back"
        Me.BtnMultiBackhoi.UseVisualStyleBackColor = False
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(45, 43)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(93, TDS16_SING)
        Me.Label83.TabIndex = 449
        Me.Label83.Text = "HEAD OF INCOME"
        '
        'CboMultihoi
        '
        Me.CboMultihoi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMultihoi.FormattingEnabled = True
        Me.CboMultihoi.Items.AddRange(New Object() {"Select", "Business & Profession", "House Property", "Other Source", "Exempt Income", "Capital gains"})
        Me.CboMultihoi.Location = New System.Drawing.Point(147, 40)
        Me.CboMultihoi.MaxLength = 4
        Me.CboMultihoi.Name = "CboMultihoi"
        Me.CboMultihoi.Size = New System.Drawing.Size(146, 21)
        Me.CboMultihoi.TabIndex = 448
        '
        'BtnMultiSavehoi
        '
        Me.BtnMultiSavehoi.BackColor = System.Drawing.Color.White
        Me.BtnMultiSavehoi.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMultiSavehoi.Location = New System.Drawing.Point(303, 38)
        Me.BtnMultiSavehoi.Name = "BtnMultiSavehoi"
        Me.BtnMultiSavehoi.Size = New System.Drawing.Size(71, 25)
        Me.BtnMultiSavehoi.TabIndex = 447
        Me.BtnMultiSavehoi.Text = "Update"
        Me.BtnMultiSavehoi.UseVisualStyleBackColor = False
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label86.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label86.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Black
        Me.Label86.Location = New System.Drawing.Point(0, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(794, 23)
        Me.Label86.TabIndex = 451
        Me.Label86.Text = "UPDATION OF SELECTED HEAD OF INCOME IN MULTIPLE SELECTED TDS RECORD(S) "
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label86.UseMnemonic = False
        '
        'FrmAdvncTax
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(796, 526)
        Me.Controls.Add(Me.pnlEntry)
        Me.Controls.Add(Me.pnlAdvTxPad)
        Me.Controls.Add(Me.PnlMultiHoi)
        Me.Controls.Add(Me.pnlTDSgrid)
        Me.Controls.Add(Me.pnlSingleRec)
        Me.Controls.Add(Me.PnlNegTDS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 48)
        Me.Name = "FrmAdvncTax"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.pnlAdvTxPad.ResumeLayout(False)
        Me.pnlAdvTxPad.PerformLayout()
        CType(Me.dg2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEntry.ResumeLayout(False)
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.pnlTDSgrid.ResumeLayout(False)
        Me.pnlTDSgrid.PerformLayout()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlNegTDS.ResumeLayout(False)
        Me.PnlNegTDS.PerformLayout()
        CType(Me.DgNegTDS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSingleRec.ResumeLayout(False)
        Me.pnlSingleRec.PerformLayout()
        CType(Me.DgSingTDS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlMultiHoi.ResumeLayout(False)
        Me.PnlMultiHoi.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
