Namespace ValriLio
Partial Class SubGoods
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
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PnlPurcPrice = New System.Windows.Forms.Panel()
        Me.BtnBackUPrice = New System.Windows.Forms.Button()
        Me.BtnUpdtPrice = New System.Windows.Forms.Button()
        Me.RdMaster = New System.Windows.Forms.RadioButton()
        Me.RdLatest = New System.Windows.Forms.RadioButton()
        Me.RdHighest = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.RdLowest = New System.Windows.Forms.RadioButton()
        Me.RdAverage = New System.Windows.Forms.RadioButton()
        Me.PnlGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnPrnt = New System.Windows.Forms.Button()
        Me.BtnQry = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.BtnMUpdtPrice = New System.Windows.Forms.Button()
        Me.BtnPrnPrice = New System.Windows.Forms.Button()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnMod = New System.Windows.Forms.Button()
        Me.BtnRem = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.DgMARK = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgGNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGTYPESTR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCURBALQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPURRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCURBALVAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCURSALE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCURSAVAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgOPBAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgOPRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCUROPVAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPURCHASE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSALE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPRET = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRET = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPRODUCE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCONSUME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgOTHPURCH = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgOTHSALE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSTORAGE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgREMARK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGCODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCHALIN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCHALOUT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlEntry = New mySWTOOL.melraRel.MyPnlEntry()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Btnsave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblGType = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtBalance = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtOPVAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtPURCHVAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtSALEVAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblSTORAGE = New System.Windows.Forms.Label()
        Me.TxtSTORAGE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblOPBAL = New System.Windows.Forms.Label()
        Me.TxtOPBAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblOPRATE = New System.Windows.Forms.Label()
        Me.TxtOPRATE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblPURCHASE = New System.Windows.Forms.Label()
        Me.TxtPURCHASE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblSALE = New System.Windows.Forms.Label()
        Me.TxtSALE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblPRODUCE = New System.Windows.Forms.Label()
        Me.TxtPRODUCE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblCONSUME = New System.Windows.Forms.Label()
        Me.TxtCONSUME = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblOTHPURCH = New System.Windows.Forms.Label()
        Me.TxtOTHPURCH = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblOTHSALE = New System.Windows.Forms.Label()
        Me.TxtOTHSALE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblCURSALE = New System.Windows.Forms.Label()
        Me.TxtCURSALE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblPRET = New System.Windows.Forms.Label()
        Me.TxtPRET = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblSRET = New System.Windows.Forms.Label()
        Me.TxtSRET = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblCHALIN = New System.Windows.Forms.Label()
        Me.TxtCHALIN = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblCHALOUT = New System.Windows.Forms.Label()
        Me.TxtCHALOUT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblPURRATE = New System.Windows.Forms.Label()
        Me.TxtPURRATE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblREMARK = New System.Windows.Forms.Label()
        Me.TxtREMARK = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblGNAME = New System.Windows.Forms.Label()
        Me.TxtGNAME = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblGCODE = New System.Windows.Forms.Label()
        Me.TxtGCODE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlPurcPrice.SuspendLayout()
        Me.PnlGrid.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlEntry.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(800, 31)
        Me.Label4.TabIndex = 96
        Me.Label4.Text = "GOODS/ITEMS MASTER FOR CURRENT COMPANY"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlPurcPrice
        '
        Me.PnlPurcPrice.BackColor = System.Drawing.Color.Snow
        Me.PnlPurcPrice.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlPurcPrice.Controls.Add(Me.BtnBackUPrice)
        Me.PnlPurcPrice.Controls.Add(Me.BtnUpdtPrice)
        Me.PnlPurcPrice.Controls.Add(Me.RdMaster)
        Me.PnlPurcPrice.Controls.Add(Me.RdLatest)
        Me.PnlPurcPrice.Controls.Add(Me.RdHighest)
        Me.PnlPurcPrice.Controls.Add(Me.Label8)
        Me.PnlPurcPrice.Controls.Add(Me.RdLowest)
        Me.PnlPurcPrice.Controls.Add(Me.RdAverage)
        Me.PnlPurcPrice.Location = New System.Drawing.Point(158, 196)
        Me.PnlPurcPrice.Name = "PnlPurcPrice"
        Me.PnlPurcPrice.Size = New System.Drawing.Size(476, 113)
        Me.PnlPurcPrice.TabIndex = 99
        Me.PnlPurcPrice.Visible = False
        '
        'BtnBackUPrice
        '
        Me.BtnBackUPrice.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBackUPrice.Location = New System.Drawing.Point(32, 65)
        Me.BtnBackUPrice.Name = "BtnBackUPrice"
        Me.BtnBackUPrice.Size = New System.Drawing.Size(88, 30)
        Me.BtnBackUPrice.TabIndex = 7
        Me.BtnBackUPrice.Text = "Esc. Back"
        Me.BtnBackUPrice.UseVisualStyleBackColor = False
        '
        'BtnUpdtPrice
        '
        Me.BtnUpdtPrice.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnUpdtPrice.Location = New System.Drawing.Point(334, 65)
        Me.BtnUpdtPrice.Name = "BtnUpdtPrice"
        Me.BtnUpdtPrice.Size = New System.Drawing.Size(110, 30)
        Me.BtnUpdtPrice.TabIndex = 6
        Me.BtnUpdtPrice.Text = "F6. Update Price"
        Me.BtnUpdtPrice.UseVisualStyleBackColor = False
        '
        'RdMaster
        '
        Me.RdMaster.AutoSize = True
        Me.RdMaster.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdMaster.Location = New System.Drawing.Point(387, 35)
        Me.RdMaster.Name = "RdMaster"
        Me.RdMaster.Size = New System.Drawing.Size(62, 19)
        Me.RdMaster.TabIndex = 5
        Me.RdMaster.Text = "Master"
        Me.RdMaster.UseVisualStyleBackColor = True
        '
        'RdLatest
        '
        Me.RdLatest.AutoSize = True
        Me.RdLatest.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdLatest.Location = New System.Drawing.Point(291, 35)
        Me.RdLatest.Name = "RdLatest"
        Me.RdLatest.Size = New System.Drawing.Size(59, 19)
        Me.RdLatest.TabIndex = 4
        Me.RdLatest.Text = "Latest"
        Me.RdLatest.UseVisualStyleBackColor = True
        '
        'RdHighest
        '
        Me.RdHighest.AutoSize = True
        Me.RdHighest.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdHighest.Location = New System.Drawing.Point(208, 35)
        Me.RdHighest.Name = "RdHighest"
        Me.RdHighest.Size = New System.Drawing.Size(68, 19)
        Me.RdHighest.TabIndex = 3
        Me.RdHighest.Text = "Highest"
        Me.RdHighest.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(172, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(127, 16)
        Me.Label8.TabIndex = 292
        Me.Label8.Text = "Purchase Price ?"
        '
        'RdLowest
        '
        Me.RdLowest.AutoSize = True
        Me.RdLowest.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdLowest.Location = New System.Drawing.Point(123, 35)
        Me.RdLowest.Name = "RdLowest"
        Me.RdLowest.Size = New System.Drawing.Size(65, 19)
        Me.RdLowest.TabIndex = 2
        Me.RdLowest.Text = "Lowest"
        Me.RdLowest.UseVisualStyleBackColor = True
        '
        'RdAverage
        '
        Me.RdAverage.AutoSize = True
        Me.RdAverage.Checked = True
        Me.RdAverage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAverage.Location = New System.Drawing.Point(32, 35)
        Me.RdAverage.Name = "RdAverage"
        Me.RdAverage.Size = New System.Drawing.Size(69, 19)
        Me.RdAverage.TabIndex = 1
        Me.RdAverage.TabStop = True
        Me.RdAverage.Text = "Average"
        Me.RdAverage.UseVisualStyleBackColor = True
        '
        'PnlGrid
        '
        Me.PnlGrid.BtnPrnt = Me.BtnPrnt
        Me.PnlGrid.BtnQry = Me.BtnQry
        Me.PnlGrid.Controls.Add(Me.btnRefresh)
        Me.PnlGrid.Controls.Add(Me.BtnMUpdtPrice)
        Me.PnlGrid.Controls.Add(Me.BtnPrnPrice)
        Me.PnlGrid.Controls.Add(Me.TxtSearch)
        Me.PnlGrid.Controls.Add(Me.Label1)
        Me.PnlGrid.Controls.Add(Me.BtnNew)
        Me.PnlGrid.Controls.Add(Me.BtnMod)
        Me.PnlGrid.Controls.Add(Me.BtnRem)
        Me.PnlGrid.Controls.Add(Me.BtnQry)
        Me.PnlGrid.Controls.Add(Me.BtnPrnt)
        Me.PnlGrid.Controls.Add(Me.BtnExit)
        Me.PnlGrid.Controls.Add(Me.DGrdLst)
        Me.PnlGrid.DbFieldNames = Nothing
        Me.PnlGrid.DbPassword = ""
        Me.PnlGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Mdb
        Me.PnlGrid.DbTableName = "subgoods"
        Me.PnlGrid.DesignChngOn = False
        Me.PnlGrid.DGrdLst = Me.DGrdLst
        Me.PnlGrid.Location = New System.Drawing.Point(1, 34)
        Me.PnlGrid.Name = "PnlGrid"
        Me.PnlGrid.SetDbFldToQry = False
        Me.PnlGrid.Size = New System.Drawing.Size(796, 482)
        Me.PnlGrid.TabIndex = 97
        Me.PnlGrid.TxtSearch = Me.TxtSearch
        '
        'BtnPrnt
        '
        Me.BtnPrnt.Location = New System.Drawing.Point(674, 441)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(56, 40)
        Me.BtnPrnt.TabIndex = 7
        Me.BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        '
        'BtnQry
        '
        Me.BtnQry.Location = New System.Drawing.Point(616, 441)
        Me.BtnQry.Name = "BtnQry"
        Me.BtnQry.Size = New System.Drawing.Size(56, 40)
        Me.BtnQry.TabIndex = 6
        Me.BtnQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(123, 448)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(56, 26)
        Me.btnRefresh.TabIndex = 11
        Me.btnRefresh.Text = "Refresh"
        '
        'BtnMUpdtPrice
        '
        Me.BtnMUpdtPrice.BackColor = System.Drawing.Color.SeaShell
        Me.BtnMUpdtPrice.Location = New System.Drawing.Point(329, 441)
        Me.BtnMUpdtPrice.Name = "BtnMUpdtPrice"
        Me.BtnMUpdtPrice.Size = New System.Drawing.Size(94, 40)
        Me.BtnMUpdtPrice.TabIndex = 10
        Me.BtnMUpdtPrice.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Update Price"
        Me.BtnMUpdtPrice.UseVisualStyleBackColor = False
        '
        'BtnPrnPrice
        '
        Me.BtnPrnPrice.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPrnPrice.Location = New System.Drawing.Point(229, 441)
        Me.BtnPrnPrice.Name = "BtnPrnPrice"
        Me.BtnPrnPrice.Size = New System.Drawing.Size(94, 40)
        Me.BtnPrnPrice.TabIndex = 9
        Me.BtnPrnPrice.Text = "F5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print Price List"
        Me.BtnPrnPrice.UseVisualStyleBackColor = False
        Me.BtnPrnPrice.Visible = False
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(5, 460)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(100, 20)
        Me.TxtSearch.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 443)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Search"
        '
        'BtnNew
        '
        Me.BtnNew.Location = New System.Drawing.Point(436, 441)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(56, 40)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        '
        'BtnMod
        '
        Me.BtnMod.Location = New System.Drawing.Point(494, 441)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(56, 40)
        Me.BtnMod.TabIndex = 4
        Me.BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        '
        'BtnRem
        '
        Me.BtnRem.Location = New System.Drawing.Point(552, 441)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(62, 40)
        Me.BtnRem.TabIndex = 5
        Me.BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(732, 441)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(56, 40)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E&xit"
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGrdLst.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgMARK, Me.DgGNAME, Me.DgGTYPESTR, Me.DgCURBALQTY, Me.DgPURRATE, Me.DgCURBALVAL, Me.DgCURSALE, Me.DgCURSAVAL, Me.DgOPBAL, Me.DgOPRATE, Me.DgCUROPVAL, Me.DgPURCHASE, Me.DgSALE, Me.DgPRET, Me.DgSRET, Me.DgPRODUCE, Me.DgCONSUME, Me.DgOTHPURCH, Me.DgOTHSALE, Me.DgSTORAGE, Me.DgREMARK, Me.DgGCODE, Me.DgSRNO, Me.DgCHALIN, Me.DgCHALOUT})
        Me.DGrdLst.Location = New System.Drawing.Point(3, 3)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(791, 437)
        Me.DGrdLst.TabIndex = 0
        '
        'DgMARK
        '
        Me.DgMARK.DataPropertyName = "MARK"
        Me.DgMARK.HeaderText = "Mark"
        Me.DgMARK.Name = "DgMARK"
        Me.DgMARK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgMARK.Visible = False
        Me.DgMARK.Width = 40
        '
        'DgGNAME
        '
        Me.DgGNAME.DataPropertyName = "GNAME"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgGNAME.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgGNAME.HeaderText = "Goods Name"
        Me.DgGNAME.Name = "DgGNAME"
        Me.DgGNAME.ReadOnly = True
        Me.DgGNAME.Width = 250
        '
        'DgGTYPESTR
        '
        Me.DgGTYPESTR.DataPropertyName = "GTYPESTR"
        Me.DgGTYPESTR.HeaderText = "Type"
        Me.DgGTYPESTR.Name = "DgGTYPESTR"
        Me.DgGTYPESTR.ReadOnly = True
        '
        'DgCURBALQTY
        '
        Me.DgCURBALQTY.DataPropertyName = "CURBALQTY"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCURBALQTY.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgCURBALQTY.HeaderText = "Current Balance(Qty)"
        Me.DgCURBALQTY.Name = "DgCURBALQTY"
        Me.DgCURBALQTY.ReadOnly = True
        '
        'DgPURRATE
        '
        Me.DgPURRATE.DataPropertyName = "PURRATE"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPURRATE.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgPURRATE.HeaderText = "Purchase Price"
        Me.DgPURRATE.Name = "DgPURRATE"
        Me.DgPURRATE.ReadOnly = True
        '
        'DgCURBALVAL
        '
        Me.DgCURBALVAL.DataPropertyName = "CURBALVAL"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCURBALVAL.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgCURBALVAL.HeaderText = "Current Year Balance(Val)"
        Me.DgCURBALVAL.Name = "DgCURBALVAL"
        Me.DgCURBALVAL.ReadOnly = True
        '
        'DgCURSALE
        '
        Me.DgCURSALE.DataPropertyName = "CURSALE"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCURSALE.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgCURSALE.HeaderText = "Selling Price"
        Me.DgCURSALE.Name = "DgCURSALE"
        Me.DgCURSALE.ReadOnly = True
        '
        'DgCURSAVAL
        '
        Me.DgCURSAVAL.DataPropertyName = "CURSAVAL"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCURSAVAL.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgCURSAVAL.HeaderText = "Total Selling Value"
        Me.DgCURSAVAL.Name = "DgCURSAVAL"
        Me.DgCURSAVAL.ReadOnly = True
        '
        'DgOPBAL
        '
        Me.DgOPBAL.DataPropertyName = "OPBAL"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOPBAL.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgOPBAL.HeaderText = "Opening Balance"
        Me.DgOPBAL.Name = "DgOPBAL"
        Me.DgOPBAL.ReadOnly = True
        '
        'DgOPRATE
        '
        Me.DgOPRATE.DataPropertyName = "OPRATE"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOPRATE.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgOPRATE.HeaderText = "Opening Rate"
        Me.DgOPRATE.Name = "DgOPRATE"
        Me.DgOPRATE.ReadOnly = True
        '
        'DgCUROPVAL
        '
        Me.DgCUROPVAL.DataPropertyName = "CUROPVAL"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCUROPVAL.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgCUROPVAL.HeaderText = "Opening Amount"
        Me.DgCUROPVAL.Name = "DgCUROPVAL"
        Me.DgCUROPVAL.ReadOnly = True
        '
        'DgPURCHASE
        '
        Me.DgPURCHASE.DataPropertyName = "PURCHASE"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPURCHASE.DefaultCellStyle = DataGridViewCellStyle10
        Me.DgPURCHASE.HeaderText = "Year Purchase"
        Me.DgPURCHASE.Name = "DgPURCHASE"
        Me.DgPURCHASE.ReadOnly = True
        '
        'DgSALE
        '
        Me.DgSALE.DataPropertyName = "SALE"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSALE.DefaultCellStyle = DataGridViewCellStyle11
        Me.DgSALE.HeaderText = "Year Sale"
        Me.DgSALE.Name = "DgSALE"
        Me.DgSALE.ReadOnly = True
        '
        'DgPRET
        '
        Me.DgPRET.DataPropertyName = "PRET"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPRET.DefaultCellStyle = DataGridViewCellStyle12
        Me.DgPRET.HeaderText = "Purchase Return"
        Me.DgPRET.Name = "DgPRET"
        Me.DgPRET.ReadOnly = True
        '
        'DgSRET
        '
        Me.DgSRET.DataPropertyName = "SRET"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSRET.DefaultCellStyle = DataGridViewCellStyle13
        Me.DgSRET.HeaderText = "Sales Return"
        Me.DgSRET.Name = "DgSRET"
        Me.DgSRET.ReadOnly = True
        '
        'DgPRODUCE
        '
        Me.DgPRODUCE.DataPropertyName = "PRODUCE"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPRODUCE.DefaultCellStyle = DataGridViewCellStyle14
        Me.DgPRODUCE.HeaderText = "Year Produce"
        Me.DgPRODUCE.Name = "DgPRODUCE"
        Me.DgPRODUCE.ReadOnly = True
        Me.DgPRODUCE.Visible = False
        '
        'DgCONSUME
        '
        Me.DgCONSUME.DataPropertyName = "CONSUME"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCONSUME.DefaultCellStyle = DataGridViewCellStyle15
        Me.DgCONSUME.HeaderText = "Year Consume"
        Me.DgCONSUME.Name = "DgCONSUME"
        Me.DgCONSUME.ReadOnly = True
        Me.DgCONSUME.Visible = False
        '
        'DgOTHPURCH
        '
        Me.DgOTHPURCH.DataPropertyName = "OTHPURCH"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOTHPURCH.DefaultCellStyle = DataGridViewCellStyle16
        Me.DgOTHPURCH.HeaderText = "Other Purchase"
        Me.DgOTHPURCH.Name = "DgOTHPURCH"
        Me.DgOTHPURCH.ReadOnly = True
        Me.DgOTHPURCH.Visible = False
        '
        'DgOTHSALE
        '
        Me.DgOTHSALE.DataPropertyName = "OTHSALE"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOTHSALE.DefaultCellStyle = DataGridViewCellStyle17
        Me.DgOTHSALE.HeaderText = "Other Sale"
        Me.DgOTHSALE.Name = "DgOTHSALE"
        Me.DgOTHSALE.ReadOnly = True
        Me.DgOTHSALE.Visible = False
        '
        'DgSTORAGE
        '
        Me.DgSTORAGE.DataPropertyName = "STORAGE"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgSTORAGE.DefaultCellStyle = DataGridViewCellStyle18
        Me.DgSTORAGE.HeaderText = "Goods Storage"
        Me.DgSTORAGE.Name = "DgSTORAGE"
        Me.DgSTORAGE.ReadOnly = True
        '
        'DgREMARK
        '
        Me.DgREMARK.DataPropertyName = "REMARK"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgREMARK.DefaultCellStyle = DataGridViewCellStyle19
        Me.DgREMARK.HeaderText = "Remark"
        Me.DgREMARK.Name = "DgREMARK"
        Me.DgREMARK.ReadOnly = True
        '
        'DgGCODE
        '
        Me.DgGCODE.DataPropertyName = "GCODE"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgGCODE.DefaultCellStyle = DataGridViewCellStyle20
        Me.DgGCODE.HeaderText = "Goods Code"
        Me.DgGCODE.Name = "DgGCODE"
        Me.DgGCODE.ReadOnly = True
        '
        'DgSRNO
        '
        Me.DgSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSRNO.DefaultCellStyle = DataGridViewCellStyle21
        Me.DgSRNO.HeaderText = "Srno"
        Me.DgSRNO.Name = "DgSRNO"
        Me.DgSRNO.ReadOnly = True
        '
        'DgCHALIN
        '
        Me.DgCHALIN.DataPropertyName = "CHALIN"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCHALIN.DefaultCellStyle = DataGridViewCellStyle22
        Me.DgCHALIN.HeaderText = "CHALIN"
        Me.DgCHALIN.Name = "DgCHALIN"
        Me.DgCHALIN.ReadOnly = True
        Me.DgCHALIN.Visible = False
        '
        'DgCHALOUT
        '
        Me.DgCHALOUT.DataPropertyName = "CHALOUT"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCHALOUT.DefaultCellStyle = DataGridViewCellStyle23
        Me.DgCHALOUT.HeaderText = "CHALOUT"
        Me.DgCHALOUT.Name = "DgCHALOUT"
        Me.DgCHALOUT.ReadOnly = True
        Me.DgCHALOUT.Visible = False
        '
        'PnlEntry
        '
        Me.PnlEntry.Controls.Add(Me.LblTitle)
        Me.PnlEntry.Controls.Add(Me.Btnsave)
        Me.PnlEntry.Controls.Add(Me.BtnBack)
        Me.PnlEntry.Controls.Add(Me.LblGType)
        Me.PnlEntry.Controls.Add(Me.Label7)
        Me.PnlEntry.Controls.Add(Me.TxtBalance)
        Me.PnlEntry.Controls.Add(Me.Label6)
        Me.PnlEntry.Controls.Add(Me.TxtOPVAL)
        Me.PnlEntry.Controls.Add(Me.TxtPURCHVAL)
        Me.PnlEntry.Controls.Add(Me.TxtSALEVAL)
        Me.PnlEntry.Controls.Add(Me.Label2)
        Me.PnlEntry.Controls.Add(Me.Label3)
        Me.PnlEntry.Controls.Add(Me.Label5)
        Me.PnlEntry.Controls.Add(Me.LblSTORAGE)
        Me.PnlEntry.Controls.Add(Me.TxtSTORAGE)
        Me.PnlEntry.Controls.Add(Me.LblOPBAL)
        Me.PnlEntry.Controls.Add(Me.TxtOPBAL)
        Me.PnlEntry.Controls.Add(Me.LblOPRATE)
        Me.PnlEntry.Controls.Add(Me.TxtOPRATE)
        Me.PnlEntry.Controls.Add(Me.LblPURCHASE)
        Me.PnlEntry.Controls.Add(Me.TxtPURCHASE)
        Me.PnlEntry.Controls.Add(Me.LblSALE)
        Me.PnlEntry.Controls.Add(Me.TxtSALE)
        Me.PnlEntry.Controls.Add(Me.LblPRODUCE)
        Me.PnlEntry.Controls.Add(Me.TxtPRODUCE)
        Me.PnlEntry.Controls.Add(Me.LblCONSUME)
        Me.PnlEntry.Controls.Add(Me.TxtCONSUME)
        Me.PnlEntry.Controls.Add(Me.LblOTHPURCH)
        Me.PnlEntry.Controls.Add(Me.TxtOTHPURCH)
        Me.PnlEntry.Controls.Add(Me.LblOTHSALE)
        Me.PnlEntry.Controls.Add(Me.TxtOTHSALE)
        Me.PnlEntry.Controls.Add(Me.LblCURSALE)
        Me.PnlEntry.Controls.Add(Me.TxtCURSALE)
        Me.PnlEntry.Controls.Add(Me.LblPRET)
        Me.PnlEntry.Controls.Add(Me.TxtPRET)
        Me.PnlEntry.Controls.Add(Me.LblSRET)
        Me.PnlEntry.Controls.Add(Me.TxtSRET)
        Me.PnlEntry.Controls.Add(Me.LblCHALIN)
        Me.PnlEntry.Controls.Add(Me.TxtCHALIN)
        Me.PnlEntry.Controls.Add(Me.LblCHALOUT)
        Me.PnlEntry.Controls.Add(Me.TxtCHALOUT)
        Me.PnlEntry.Controls.Add(Me.LblPURRATE)
        Me.PnlEntry.Controls.Add(Me.TxtPURRATE)
        Me.PnlEntry.Controls.Add(Me.LblREMARK)
        Me.PnlEntry.Controls.Add(Me.TxtREMARK)
        Me.PnlEntry.Controls.Add(Me.LblGNAME)
        Me.PnlEntry.Controls.Add(Me.TxtGNAME)
        Me.PnlEntry.Controls.Add(Me.LblGCODE)
        Me.PnlEntry.Controls.Add(Me.TxtGCODE)
        Me.PnlEntry.DataFromGrid = False
        Me.PnlEntry.DbFieldNames = Nothing
        Me.PnlEntry.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlEntry.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Mdb
        Me.PnlEntry.DbTableName = "subgoods"
        Me.PnlEntry.DesignChngOn = False
        Me.PnlEntry.Location = New System.Drawing.Point(1, 34)
        Me.PnlEntry.Name = "PnlEntry"
        Me.PnlEntry.Size = New System.Drawing.Size(796, 482)
        Me.PnlEntry.TabIndex = 98
        Me.PnlEntry.Visible = False
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(796, 22)
        Me.LblTitle.TabIndex = 103
        Me.LblTitle.Text = "SUBGOODS ENTRY"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Btnsave
        '
        Me.Btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btnsave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Btnsave.FlatAppearance.BorderSize = 2
        Me.Btnsave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnsave.ForeColor = System.Drawing.Color.Maroon
        Me.Btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btnsave.ImageKey = "(none)"
        Me.Btnsave.Location = New System.Drawing.Point(643, 241)
        Me.Btnsave.Margin = New System.Windows.Forms.Padding(0)
        Me.Btnsave.Name = "Btnsave"
        Me.Btnsave.Size = New System.Drawing.Size(52, 39)
        Me.Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.flatex
        Me.Btnsave.TabIndex = 19
        Me.Btnsave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.Btnsave.UseVisualStyleBackColor = False
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBack.FlatAppearance.BorderSize = 2
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBack.ImageKey = "(none)"
        Me.BtnBack.Location = New System.Drawing.Point(545, 241)
        Me.BtnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(52, 39)
        Me.BtnBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.flatex
        Me.BtnBack.TabIndex = 20
        Me.BtnBack.Text = "&Back" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esc."
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'LblGType
        '
        Me.LblGType.BackColor = System.Drawing.Color.Gainsboro
        Me.LblGType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblGType.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LblGType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblGType.Location = New System.Drawing.Point(44, 177)
        Me.LblGType.Name = "LblGType"
        Me.LblGType.Size = New System.Drawing.Size(232, 23)
        Me.LblGType.TabIndex = 100
        Me.LblGType.Text = "Trade"
        Me.LblGType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(502, 206)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 13)
        Me.Label7.TabIndex = 98
        Me.Label7.Text = "BALANCE"
        '
        'TxtBalance
        '
        Me.TxtBalance.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtBalance.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBalance.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtBalance.AllowHelp = False
        Me.TxtBalance.AllowsNegative = False
        Me.TxtBalance.AllowsSpaces = True
        Me.TxtBalance.AllowType = False
        Me.TxtBalance.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ignore
        Me.TxtBalance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtBalance.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtBalance.CharCase = False
        Me.TxtBalance.conStr = Nothing
        Me.TxtBalance.DecimalsPlaces = CType(3, Short)
        Me.TxtBalance.Enabled = False
        Me.TxtBalance.EnableHelpButton = False
        Me.TxtBalance.ForeColor = System.Drawing.Color.Black
        Me.TxtBalance.HasParentCntrl = True
        Me.TxtBalance.HelpFieldName = ""
        Me.TxtBalance.HelpImage = Nothing
        Me.TxtBalance.HelpKeyField = ""
        Me.TxtBalance.InActiveBackColor = System.Drawing.Color.White
        Me.TxtBalance.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBalance.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtBalance.Location = New System.Drawing.Point(595, 203)
        Me.TxtBalance.MaxValue = 999999999999999.0R
        Me.TxtBalance.MinValue = 0R
        Me.TxtBalance.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyNumbers
        Me.TxtBalance.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Int15
        Me.TxtBalance.Name = "TxtBalance"
        Me.TxtBalance.OpenHelpUp = False
        Me.TxtBalance.PinCode = False
        Me.TxtBalance.Size = New System.Drawing.Size(100, 20)
        Me.TxtBalance.TabIndex = 18
        Me.TxtBalance.TableName = ""
        Me.TxtBalance.Text = "0"
        Me.TxtBalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Linen
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(487, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(221, 23)
        Me.Label6.TabIndex = 97
        Me.Label6.Text = "QUANTITY"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtOPVAL
        '
        Me.TxtOPVAL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOPVAL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOPVAL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOPVAL.AllowHelp = False
        Me.TxtOPVAL.AllowsNegative = False
        Me.TxtOPVAL.AllowsSpaces = True
        Me.TxtOPVAL.AllowType = False
        Me.TxtOPVAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ignore
        Me.TxtOPVAL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOPVAL.CharCase = False
        Me.TxtOPVAL.conStr = Nothing
        Me.TxtOPVAL.DecimalsPlaces = CType(2, Short)
        Me.TxtOPVAL.Enabled = False
        Me.TxtOPVAL.EnableHelpButton = False
        Me.TxtOPVAL.ForeColor = System.Drawing.Color.Black
        Me.TxtOPVAL.HasParentCntrl = True
        Me.TxtOPVAL.HelpFieldName = ""
        Me.TxtOPVAL.HelpImage = Nothing
        Me.TxtOPVAL.HelpKeyField = ""
        Me.TxtOPVAL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOPVAL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOPVAL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOPVAL.Location = New System.Drawing.Point(176, 215)
        Me.TxtOPVAL.MaxValue = 999999999999999.0R
        Me.TxtOPVAL.MinValue = 0R
        Me.TxtOPVAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyNumbers
        Me.TxtOPVAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Int15
        Me.TxtOPVAL.Name = "TxtOPVAL"
        Me.TxtOPVAL.OpenHelpUp = False
        Me.TxtOPVAL.PinCode = False
        Me.TxtOPVAL.Size = New System.Drawing.Size(100, 20)
        Me.TxtOPVAL.TabIndex = 6
        Me.TxtOPVAL.TableName = ""
        Me.TxtOPVAL.Text = "0"
        Me.TxtOPVAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPURCHVAL
        '
        Me.TxtPURCHVAL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPURCHVAL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPURCHVAL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPURCHVAL.AllowHelp = False
        Me.TxtPURCHVAL.AllowsNegative = False
        Me.TxtPURCHVAL.AllowsSpaces = True
        Me.TxtPURCHVAL.AllowType = False
        Me.TxtPURCHVAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ignore
        Me.TxtPURCHVAL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPURCHVAL.CharCase = False
        Me.TxtPURCHVAL.conStr = Nothing
        Me.TxtPURCHVAL.DecimalsPlaces = CType(2, Short)
        Me.TxtPURCHVAL.Enabled = False
        Me.TxtPURCHVAL.EnableHelpButton = False
        Me.TxtPURCHVAL.ForeColor = System.Drawing.Color.Black
        Me.TxtPURCHVAL.HasParentCntrl = True
        Me.TxtPURCHVAL.HelpFieldName = ""
        Me.TxtPURCHVAL.HelpImage = Nothing
        Me.TxtPURCHVAL.HelpKeyField = ""
        Me.TxtPURCHVAL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPURCHVAL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPURCHVAL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPURCHVAL.Location = New System.Drawing.Point(176, 241)
        Me.TxtPURCHVAL.MaxValue = 999999999999999.0R
        Me.TxtPURCHVAL.MinValue = 0R
        Me.TxtPURCHVAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyNumbers
        Me.TxtPURCHVAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Int15
        Me.TxtPURCHVAL.Name = "TxtPURCHVAL"
        Me.TxtPURCHVAL.OpenHelpUp = False
        Me.TxtPURCHVAL.PinCode = False
        Me.TxtPURCHVAL.Size = New System.Drawing.Size(100, 20)
        Me.TxtPURCHVAL.TabIndex = 7
        Me.TxtPURCHVAL.TableName = ""
        Me.TxtPURCHVAL.Text = "0"
        Me.TxtPURCHVAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSALEVAL
        '
        Me.TxtSALEVAL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSALEVAL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSALEVAL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSALEVAL.AllowHelp = False
        Me.TxtSALEVAL.AllowsNegative = False
        Me.TxtSALEVAL.AllowsSpaces = True
        Me.TxtSALEVAL.AllowType = False
        Me.TxtSALEVAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ignore
        Me.TxtSALEVAL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSALEVAL.CharCase = False
        Me.TxtSALEVAL.conStr = Nothing
        Me.TxtSALEVAL.DecimalsPlaces = CType(2, Short)
        Me.TxtSALEVAL.Enabled = False
        Me.TxtSALEVAL.EnableHelpButton = False
        Me.TxtSALEVAL.ForeColor = System.Drawing.Color.Black
        Me.TxtSALEVAL.HasParentCntrl = True
        Me.TxtSALEVAL.HelpFieldName = ""
        Me.TxtSALEVAL.HelpImage = Nothing
        Me.TxtSALEVAL.HelpKeyField = ""
        Me.TxtSALEVAL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSALEVAL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSALEVAL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSALEVAL.Location = New System.Drawing.Point(176, 267)
        Me.TxtSALEVAL.MaxValue = 999999999999999.0R
        Me.TxtSALEVAL.MinValue = 0R
        Me.TxtSALEVAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyNumbers
        Me.TxtSALEVAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Int15
        Me.TxtSALEVAL.Name = "TxtSALEVAL"
        Me.TxtSALEVAL.OpenHelpUp = False
        Me.TxtSALEVAL.PinCode = False
        Me.TxtSALEVAL.Size = New System.Drawing.Size(100, 20)
        Me.TxtSALEVAL.TabIndex = 8
        Me.TxtSALEVAL.TableName = ""
        Me.TxtSALEVAL.Text = "0"
        Me.TxtSALEVAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(502, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Opening"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(502, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "Purchase"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(502, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 13)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "Sales"
        '
        'LblSTORAGE
        '
        Me.LblSTORAGE.AutoSize = True
        Me.LblSTORAGE.Location = New System.Drawing.Point(44, 152)
        Me.LblSTORAGE.Name = "LblSTORAGE"
        Me.LblSTORAGE.Size = New System.Drawing.Size(34, 13)
        Me.LblSTORAGE.TabIndex = 4
        Me.LblSTORAGE.Text = "Place"
        '
        'TxtSTORAGE
        '
        Me.TxtSTORAGE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSTORAGE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSTORAGE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTORAGE.AllowHelp = False
        Me.TxtSTORAGE.AllowsNegative = False
        Me.TxtSTORAGE.AllowsSpaces = True
        Me.TxtSTORAGE.AllowType = False
        Me.TxtSTORAGE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ignore
        Me.TxtSTORAGE.CharCase = True
        Me.TxtSTORAGE.conStr = Nothing
        Me.TxtSTORAGE.DecimalsPlaces = CType(0, Short)
        Me.TxtSTORAGE.EnableHelpButton = False
        Me.TxtSTORAGE.ForeColor = System.Drawing.Color.Black
        Me.TxtSTORAGE.HasParentCntrl = True
        Me.TxtSTORAGE.HelpFieldName = ""
        Me.TxtSTORAGE.HelpImage = Nothing
        Me.TxtSTORAGE.HelpKeyField = ""
        Me.TxtSTORAGE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSTORAGE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSTORAGE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTORAGE.Location = New System.Drawing.Point(176, 148)
        Me.TxtSTORAGE.MaxValue = 999999999999999.0R
        Me.TxtSTORAGE.MinValue = 0R
        Me.TxtSTORAGE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyAlpha
        Me.TxtSTORAGE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Int15
        Me.TxtSTORAGE.Name = "TxtSTORAGE"
        Me.TxtSTORAGE.OpenHelpUp = False
        Me.TxtSTORAGE.PinCode = False
        Me.TxtSTORAGE.Size = New System.Drawing.Size(272, 20)
        Me.TxtSTORAGE.TabIndex = 5
        Me.TxtSTORAGE.TableName = ""
        '
        'LblOPBAL
        '
        Me.LblOPBAL.AutoSize = True
        Me.LblOPBAL.Location = New System.Drawing.Point(44, 218)
        Me.LblOPBAL.Name = "LblOPBAL"
        Me.LblOPBAL.Size = New System.Drawing.Size(77, 13)
        Me.LblOPBAL.TabIndex = 6
        Me.LblOPBAL.Text = "Opening Value"
        '
        'TxtOPBAL
        '
        Me.TxtOPBAL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOPBAL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOPBAL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOPBAL.AllowHelp = False
        Me.TxtOPBAL.AllowsNegative = False
        Me.TxtOPBAL.AllowsSpaces = True
        Me.TxtOPBAL.AllowType = False
        Me.TxtOPBAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ignore
        Me.TxtOPBAL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOPBAL.CharCase = False
        Me.TxtOPBAL.conStr = Nothing
        Me.TxtOPBAL.DecimalsPlaces = CType(3, Short)
        Me.TxtOPBAL.Enabled = False
        Me.TxtOPBAL.EnableHelpButton = False
        Me.TxtOPBAL.ForeColor = System.Drawing.Color.Black
        Me.TxtOPBAL.HasParentCntrl = True
        Me.TxtOPBAL.HelpFieldName = ""
        Me.TxtOPBAL.HelpImage = Nothing
        Me.TxtOPBAL.HelpKeyField = ""
        Me.TxtOPBAL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOPBAL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOPBAL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOPBAL.Location = New System.Drawing.Point(595, 66)
        Me.TxtOPBAL.MaxValue = 999999999999999.0R
        Me.TxtOPBAL.MinValue = 0R
        Me.TxtOPBAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyNumbers
        Me.TxtOPBAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Int15
        Me.TxtOPBAL.Name = "TxtOPBAL"
        Me.TxtOPBAL.OpenHelpUp = False
        Me.TxtOPBAL.PinCode = False
        Me.TxtOPBAL.Size = New System.Drawing.Size(100, 20)
        Me.TxtOPBAL.TabIndex = 9
        Me.TxtOPBAL.TableName = ""
        Me.TxtOPBAL.Text = "0"
        Me.TxtOPBAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblOPRATE
        '
        Me.LblOPRATE.AutoSize = True
        Me.LblOPRATE.Location = New System.Drawing.Point(44, 47)
        Me.LblOPRATE.Name = "LblOPRATE"
        Me.LblOPRATE.Size = New System.Drawing.Size(104, 13)
        Me.LblOPRATE.TabIndex = 8
        Me.LblOPRATE.Text = "Opening Stock Rate"
        '
        'TxtOPRATE
        '
        Me.TxtOPRATE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOPRATE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOPRATE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOPRATE.AllowHelp = False
        Me.TxtOPRATE.AllowsNegative = False
        Me.TxtOPRATE.AllowsSpaces = True
        Me.TxtOPRATE.AllowType = False
        Me.TxtOPRATE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ignore
        Me.TxtOPRATE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOPRATE.CharCase = False
        Me.TxtOPRATE.conStr = Nothing
        Me.TxtOPRATE.DecimalsPlaces = CType(2, Short)
        Me.TxtOPRATE.EnableHelpButton = False
        Me.TxtOPRATE.ForeColor = System.Drawing.Color.Black
        Me.TxtOPRATE.HasParentCntrl = True
        Me.TxtOPRATE.HelpFieldName = ""
        Me.TxtOPRATE.HelpImage = Nothing
        Me.TxtOPRATE.HelpKeyField = ""
        Me.TxtOPRATE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOPRATE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOPRATE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOPRATE.Location = New System.Drawing.Point(176, 44)
        Me.TxtOPRATE.MaxValue = 999999999999999.0R
        Me.TxtOPRATE.MinValue = 0R
        Me.TxtOPRATE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyNumbers
        Me.TxtOPRATE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Int15
        Me.TxtOPRATE.Name = "TxtOPRATE"
        Me.TxtOPRATE.OpenHelpUp = False
        Me.TxtOPRATE.PinCode = False
        Me.TxtOPRATE.Size = New System.Drawing.Size(100, 20)
        Me.TxtOPRATE.TabIndex = 1
        Me.TxtOPRATE.TableName = ""
        Me.TxtOPRATE.Text = "0"
        Me.TxtOPRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblPURCHASE
        '
        Me.LblPURCHASE.AutoSize = True
        Me.LblPURCHASE.Location = New System.Drawing.Point(44, 244)
        Me.LblPURCHASE.Name = "LblPURCHASE"
        Me.LblPURCHASE.Size = New System.Drawing.Size(91, 13)
        Me.LblPURCHASE.TabIndex = 10
        Me.LblPURCHASE.Text = "Purchase Amount"
        '
        'TxtPURCHASE
        '
        Me.TxtPURCHASE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPURCHASE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPURCHASE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPURCHASE.AllowHelp = False
        Me.TxtPURCHASE.AllowsNegative = False
        Me.TxtPURCHASE.AllowsSpaces = True
        Me.TxtPURCHASE.AllowType = False
        Me.TxtPURCHASE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ignore
        Me.TxtPURCHASE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPURCHASE.CharCase = False
        Me.TxtPURCHASE.conStr = Nothing
        Me.TxtPURCHASE.DecimalsPlaces = CType(3, Short)
        Me.TxtPURCHASE.Enabled = False
        Me.TxtPURCHASE.EnableHelpButton = False
        Me.TxtPURCHASE.ForeColor = System.Drawing.Color.Black
        Me.TxtPURCHASE.HasParentCntrl = True
        Me.TxtPURCHASE.HelpFieldName = ""
        Me.TxtPURCHASE.HelpImage = Nothing
        Me.TxtPURCHASE.HelpKeyField = ""
        Me.TxtPURCHASE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPURCHASE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPURCHASE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPURCHASE.Location = New System.Drawing.Point(595, 93)
        Me.TxtPURCHASE.MaxValue = 999999999999999.0R
        Me.TxtPURCHASE.MinValue = 0R
        Me.TxtPURCHASE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyNumbers
        Me.TxtPURCHASE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Int15
        Me.TxtPURCHASE.Name = "TxtPURCHASE"
        Me.TxtPURCHASE.OpenHelpUp = False
        Me.TxtPURCHASE.PinCode = False
        Me.TxtPURCHASE.Size = New System.Drawing.Size(100, 20)
        Me.TxtPURCHASE.TabIndex = 10
        Me.TxtPURCHASE.TableName = ""
        Me.TxtPURCHASE.Text = "0"
        Me.TxtPURCHASE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblSALE
        '
        Me.LblSALE.AutoSize = True
        Me.LblSALE.Location = New System.Drawing.Point(44, 270)
        Me.LblSALE.Name = "LblSALE"
        Me.LblSALE.Size = New System.Drawing.Size(77, 13)
        Me.LblSALE.TabIndex = 12
        Me.LblSALE.Text = "Selling Amount"
        '
        'TxtSALE
        '
        Me.TxtSALE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSALE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSALE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSALE.AllowHelp = False
        Me.TxtSALE.AllowsNegative = False
        Me.TxtSALE.AllowsSpaces = True
        Me.TxtSALE.AllowType = False
        Me.TxtSALE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ignore
        Me.TxtSALE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSALE.CharCase = False
        Me.TxtSALE.conStr = Nothing
        Me.TxtSALE.DecimalsPlaces = CType(3, Short)
        Me.TxtSALE.Enabled = False
        Me.TxtSALE.EnableHelpButton = False
        Me.TxtSALE.ForeColor = System.Drawing.Color.Black
        Me.TxtSALE.HasParentCntrl = True
        Me.TxtSALE.HelpFieldName = ""
        Me.TxtSALE.HelpImage = Nothing
        Me.TxtSALE.HelpKeyField = ""
        Me.TxtSALE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSALE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSALE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSALE.Location = New System.Drawing.Point(595, 120)
        Me.TxtSALE.MaxValue = 999999999999999.0R
        Me.TxtSALE.MinValue = 0R
        Me.TxtSALE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyNumbers
        Me.TxtSALE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Int15
        Me.TxtSALE.Name = "TxtSALE"
        Me.TxtSALE.OpenHelpUp = False
        Me.TxtSALE.PinCode = False
        Me.TxtSALE.Size = New System.Drawing.Size(100, 20)
        Me.TxtSALE.TabIndex = 11
        Me.TxtSALE.TableName = ""
        Me.TxtSALE.Text = "0"
        Me.TxtSALE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblPRODUCE
        '
        Me.LblPRODUCE.AutoSize = True
        Me.LblPRODUCE.Location = New System.Drawing.Point(502, 358)
        Me.LblPRODUCE.Name = "LblPRODUCE"
        Me.LblPRODUCE.Size = New System.Drawing.Size(58, 13)
        Me.LblPRODUCE.TabIndex = 14
        Me.LblPRODUCE.Text = "Production"
        Me.LblPRODUCE.Visible = False
        '
        'TxtPRODUCE
        '
        Me.TxtPRODUCE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPRODUCE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPRODUCE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPRODUCE.AllowHelp = False
        Me.TxtPRODUCE.AllowsNegative = False
        Me.TxtPRODUCE.AllowsSpaces = True
        Me.TxtPRODUCE.AllowType = False
        Me.TxtPRODUCE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ignore
        Me.TxtPRODUCE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPRODUCE.CharCase = False
        Me.TxtPRODUCE.conStr = Nothing
        Me.TxtPRODUCE.DecimalsPlaces = CType(3, Short)
        Me.TxtPRODUCE.Enabled = False
        Me.TxtPRODUCE.EnableHelpButton = False
        Me.TxtPRODUCE.ForeColor = System.Drawing.Color.Black
        Me.TxtPRODUCE.HasParentCntrl = True
        Me.TxtPRODUCE.HelpFieldName = ""
        Me.TxtPRODUCE.HelpImage = Nothing
        Me.TxtPRODUCE.HelpKeyField = ""
        Me.TxtPRODUCE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPRODUCE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPRODUCE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPRODUCE.Location = New System.Drawing.Point(595, 355)
        Me.TxtPRODUCE.MaxValue = 999999999999999.0R
        Me.TxtPRODUCE.MinValue = 0R
        Me.TxtPRODUCE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyNumbers
        Me.TxtPRODUCE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Int15
        Me.TxtPRODUCE.Name = "TxtPRODUCE"
        Me.TxtPRODUCE.OpenHelpUp = False
        Me.TxtPRODUCE.PinCode = False
        Me.TxtPRODUCE.Size = New System.Drawing.Size(100, 20)
        Me.TxtPRODUCE.TabIndex = 12
        Me.TxtPRODUCE.TableName = ""
        Me.TxtPRODUCE.Text = "0"
        Me.TxtPRODUCE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPRODUCE.Visible = False
        '
        'LblCONSUME
        '
        Me.LblCONSUME.AutoSize = True
        Me.LblCONSUME.Location = New System.Drawing.Point(502, 385)
        Me.LblCONSUME.Name = "LblCONSUME"
        Me.LblCONSUME.Size = New System.Drawing.Size(68, 13)
        Me.LblCONSUME.TabIndex = 16
        Me.LblCONSUME.Text = "Consumption"
        Me.LblCONSUME.Visible = False
        '
        'TxtCONSUME
        '
        Me.TxtCONSUME.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCONSUME.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCONSUME.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCONSUME.AllowHelp = False
        Me.TxtCONSUME.AllowsNegative = False
        Me.TxtCONSUME.AllowsSpaces = True
        Me.TxtCONSUME.AllowType = False
        Me.TxtCONSUME.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ignore
        Me.TxtCONSUME.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCONSUME.CharCase = False
        Me.TxtCONSUME.conStr = Nothing
        Me.TxtCONSUME.DecimalsPlaces = CType(3, Short)
        Me.TxtCONSUME.Enabled = False
        Me.TxtCONSUME.EnableHelpButton = False
        Me.TxtCONSUME.ForeColor = System.Drawing.Color.Black
        Me.TxtCONSUME.HasParentCntrl = True
        Me.TxtCONSUME.HelpFieldName = ""
        Me.TxtCONSUME.HelpImage = Nothing
        Me.TxtCONSUME.HelpKeyField = ""
        Me.TxtCONSUME.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCONSUME.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCONSUME.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCONSUME.Location = New System.Drawing.Point(595, 382)
        Me.TxtCONSUME.MaxValue = 999999999999999.0R
        Me.TxtCONSUME.MinValue = 0R
        Me.TxtCONSUME.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyNumbers
        Me.TxtCONSUME.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Int15
        Me.TxtCONSUME.Name = "TxtCONSUME"
        Me.TxtCONSUME.OpenHelpUp = False
        Me.TxtCONSUME.PinCode = False
        Me.TxtCONSUME.Size = New System.Drawing.Size(100, 20)
        Me.TxtCONSUME.TabIndex = 13
        Me.TxtCONSUME.TableName = ""
        Me.TxtCONSUME.Text = "0"
        Me.TxtCONSUME.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCONSUME.Visible = False
        '
        'LblOTHPURCH
        '
        Me.LblOTHPURCH.AutoSize = True
        Me.LblOTHPURCH.Location = New System.Drawing.Point(502, 412)
        Me.LblOTHPURCH.Name = "LblOTHPURCH"
        Me.LblOTHPURCH.Size = New System.Drawing.Size(45, 13)
        Me.LblOTHPURCH.TabIndex = 18
        Me.LblOTHPURCH.Text = "Other In"
        Me.LblOTHPURCH.Visible = False
        '
        'TxtOTHPURCH
        '
        Me.TxtOTHPURCH.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOTHPURCH.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOTHPURCH.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOTHPURCH.AllowHelp = False
        Me.TxtOTHPURCH.AllowsNegative = False
        Me.TxtOTHPURCH.AllowsSpaces = True
        Me.TxtOTHPURCH.AllowType = False
        Me.TxtOTHPURCH.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ignore
        Me.TxtOTHPURCH.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOTHPURCH.CharCase = False
        Me.TxtOTHPURCH.conStr = Nothing
        Me.TxtOTHPURCH.DecimalsPlaces = CType(3, Short)
        Me.TxtOTHPURCH.Enabled = False
        Me.TxtOTHPURCH.EnableHelpButton = False
        Me.TxtOTHPURCH.ForeColor = System.Drawing.Color.Black
        Me.TxtOTHPURCH.HasParentCntrl = True
        Me.TxtOTHPURCH.HelpFieldName = ""
        Me.TxtOTHPURCH.HelpImage = Nothing
        Me.TxtOTHPURCH.HelpKeyField = ""
        Me.TxtOTHPURCH.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOTHPURCH.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOTHPURCH.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOTHPURCH.Location = New System.Drawing.Point(595, 409)
        Me.TxtOTHPURCH.MaxValue = 999999999999999.0R
        Me.TxtOTHPURCH.MinValue = 0R
        Me.TxtOTHPURCH.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyNumbers
        Me.TxtOTHPURCH.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Int15
        Me.TxtOTHPURCH.Name = "TxtOTHPURCH"
        Me.TxtOTHPURCH.OpenHelpUp = False
        Me.TxtOTHPURCH.PinCode = False
        Me.TxtOTHPURCH.Size = New System.Drawing.Size(100, 20)
        Me.TxtOTHPURCH.TabIndex = 14
        Me.TxtOTHPURCH.TableName = ""
        Me.TxtOTHPURCH.Text = "0"
        Me.TxtOTHPURCH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtOTHPURCH.Visible = False
        '
        'LblOTHSALE
        '
        Me.LblOTHSALE.AutoSize = True
        Me.LblOTHSALE.Location = New System.Drawing.Point(502, 439)
        Me.LblOTHSALE.Name = "LblOTHSALE"
        Me.LblOTHSALE.Size = New System.Drawing.Size(53, 13)
        Me.LblOTHSALE.TabIndex = 20
        Me.LblOTHSALE.Text = "Other Out"
        Me.LblOTHSALE.Visible = False
        '
        'TxtOTHSALE
        '
        Me.TxtOTHSALE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOTHSALE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOTHSALE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOTHSALE.AllowHelp = False
        Me.TxtOTHSALE.AllowsNegative = False
        Me.TxtOTHSALE.AllowsSpaces = True
        Me.TxtOTHSALE.AllowType = False
        Me.TxtOTHSALE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ignore
        Me.TxtOTHSALE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOTHSALE.CharCase = False
        Me.TxtOTHSALE.conStr = Nothing
        Me.TxtOTHSALE.DecimalsPlaces = CType(3, Short)
        Me.TxtOTHSALE.Enabled = False
        Me.TxtOTHSALE.EnableHelpButton = False
        Me.TxtOTHSALE.ForeColor = System.Drawing.Color.Black
        Me.TxtOTHSALE.HasParentCntrl = True
        Me.TxtOTHSALE.HelpFieldName = ""
        Me.TxtOTHSALE.HelpImage = Nothing
        Me.TxtOTHSALE.HelpKeyField = ""
        Me.TxtOTHSALE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOTHSALE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOTHSALE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOTHSALE.Location = New System.Drawing.Point(595, 436)
        Me.TxtOTHSALE.MaxValue = 999999999999999.0R
        Me.TxtOTHSALE.MinValue = 0R
        Me.TxtOTHSALE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyNumbers
        Me.TxtOTHSALE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Int15
        Me.TxtOTHSALE.Name = "TxtOTHSALE"
        Me.TxtOTHSALE.OpenHelpUp = False
        Me.TxtOTHSALE.PinCode = False
        Me.TxtOTHSALE.Size = New System.Drawing.Size(100, 20)
        Me.TxtOTHSALE.TabIndex = 15
        Me.TxtOTHSALE.TableName = ""
        Me.TxtOTHSALE.Text = "0"
        Me.TxtOTHSALE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtOTHSALE.Visible = False
        '
        'LblCURSALE
        '
        Me.LblCURSALE.AutoSize = True
        Me.LblCURSALE.Location = New System.Drawing.Point(44, 100)
        Me.LblCURSALE.Name = "LblCURSALE"
        Me.LblCURSALE.Size = New System.Drawing.Size(102, 13)
        Me.LblCURSALE.TabIndex = 22
        Me.LblCURSALE.Text = "Current Selling Price"
        '
        'TxtCURSALE
        '
        Me.TxtCURSALE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCURSALE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCURSALE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCURSALE.AllowHelp = False
        Me.TxtCURSALE.AllowsNegative = False
        Me.TxtCURSALE.AllowsSpaces = True
        Me.TxtCURSALE.AllowType = False
        Me.TxtCURSALE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ignore
        Me.TxtCURSALE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCURSALE.CharCase = False
        Me.TxtCURSALE.conStr = Nothing
        Me.TxtCURSALE.DecimalsPlaces = CType(2, Short)
        Me.TxtCURSALE.EnableHelpButton = False
        Me.TxtCURSALE.ForeColor = System.Drawing.Color.Black
        Me.TxtCURSALE.HasParentCntrl = True
        Me.TxtCURSALE.HelpFieldName = ""
        Me.TxtCURSALE.HelpImage = Nothing
        Me.TxtCURSALE.HelpKeyField = ""
        Me.TxtCURSALE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCURSALE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCURSALE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCURSALE.Location = New System.Drawing.Point(176, 96)
        Me.TxtCURSALE.MaxValue = 999999999999999.0R
        Me.TxtCURSALE.MinValue = 0R
        Me.TxtCURSALE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyNumbers
        Me.TxtCURSALE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Int15
        Me.TxtCURSALE.Name = "TxtCURSALE"
        Me.TxtCURSALE.OpenHelpUp = False
        Me.TxtCURSALE.PinCode = False
        Me.TxtCURSALE.Size = New System.Drawing.Size(100, 20)
        Me.TxtCURSALE.TabIndex = 3
        Me.TxtCURSALE.TableName = ""
        Me.TxtCURSALE.Text = "0"
        Me.TxtCURSALE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblPRET
        '
        Me.LblPRET.AutoSize = True
        Me.LblPRET.Location = New System.Drawing.Point(502, 153)
        Me.LblPRET.Name = "LblPRET"
        Me.LblPRET.Size = New System.Drawing.Size(64, 13)
        Me.LblPRET.TabIndex = 24
        Me.LblPRET.Text = "Purc Return"
        '
        'TxtPRET
        '
        Me.TxtPRET.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPRET.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPRET.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPRET.AllowHelp = False
        Me.TxtPRET.AllowsNegative = False
        Me.TxtPRET.AllowsSpaces = True
        Me.TxtPRET.AllowType = False
        Me.TxtPRET.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ignore
        Me.TxtPRET.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPRET.CharCase = False
        Me.TxtPRET.conStr = Nothing
        Me.TxtPRET.DecimalsPlaces = CType(3, Short)
        Me.TxtPRET.Enabled = False
        Me.TxtPRET.EnableHelpButton = False
        Me.TxtPRET.ForeColor = System.Drawing.Color.Black
        Me.TxtPRET.HasParentCntrl = True
        Me.TxtPRET.HelpFieldName = ""
        Me.TxtPRET.HelpImage = Nothing
        Me.TxtPRET.HelpKeyField = ""
        Me.TxtPRET.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPRET.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPRET.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPRET.Location = New System.Drawing.Point(595, 150)
        Me.TxtPRET.MaxValue = 999999999999999.0R
        Me.TxtPRET.MinValue = 0R
        Me.TxtPRET.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyNumbers
        Me.TxtPRET.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Int15
        Me.TxtPRET.Name = "TxtPRET"
        Me.TxtPRET.OpenHelpUp = False
        Me.TxtPRET.PinCode = False
        Me.TxtPRET.Size = New System.Drawing.Size(100, 20)
        Me.TxtPRET.TabIndex = 16
        Me.TxtPRET.TableName = ""
        Me.TxtPRET.Text = "0"
        Me.TxtPRET.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblSRET
        '
        Me.LblSRET.AutoSize = True
        Me.LblSRET.Location = New System.Drawing.Point(502, 180)
        Me.LblSRET.Name = "LblSRET"
        Me.LblSRET.Size = New System.Drawing.Size(63, 13)
        Me.LblSRET.TabIndex = 26
        Me.LblSRET.Text = "Sale Return"
        '
        'TxtSRET
        '
        Me.TxtSRET.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSRET.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSRET.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSRET.AllowHelp = False
        Me.TxtSRET.AllowsNegative = False
        Me.TxtSRET.AllowsSpaces = True
        Me.TxtSRET.AllowType = False
        Me.TxtSRET.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ignore
        Me.TxtSRET.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSRET.CharCase = False
        Me.TxtSRET.conStr = Nothing
        Me.TxtSRET.DecimalsPlaces = CType(3, Short)
        Me.TxtSRET.Enabled = False
        Me.TxtSRET.EnableHelpButton = False
        Me.TxtSRET.ForeColor = System.Drawing.Color.Black
        Me.TxtSRET.HasParentCntrl = True
        Me.TxtSRET.HelpFieldName = ""
        Me.TxtSRET.HelpImage = Nothing
        Me.TxtSRET.HelpKeyField = ""
        Me.TxtSRET.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSRET.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSRET.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSRET.Location = New System.Drawing.Point(595, 177)
        Me.TxtSRET.MaxValue = 999999999999999.0R
        Me.TxtSRET.MinValue = 0R
        Me.TxtSRET.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyNumbers
        Me.TxtSRET.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Int15
        Me.TxtSRET.Name = "TxtSRET"
        Me.TxtSRET.OpenHelpUp = False
        Me.TxtSRET.PinCode = False
        Me.TxtSRET.Size = New System.Drawing.Size(100, 20)
        Me.TxtSRET.TabIndex = 17
        Me.TxtSRET.TableName = ""
        Me.TxtSRET.Text = "0"
        Me.TxtSRET.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblCHALIN
        '
        Me.LblCHALIN.AutoSize = True
        Me.LblCHALIN.Location = New System.Drawing.Point(120, 418)
        Me.LblCHALIN.Name = "LblCHALIN"
        Me.LblCHALIN.Size = New System.Drawing.Size(46, 13)
        Me.LblCHALIN.TabIndex = 28
        Me.LblCHALIN.Text = "CHALIN"
        Me.LblCHALIN.Visible = False
        '
        'TxtCHALIN
        '
        Me.TxtCHALIN.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCHALIN.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCHALIN.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCHALIN.AllowHelp = False
        Me.TxtCHALIN.AllowsNegative = False
        Me.TxtCHALIN.AllowsSpaces = True
        Me.TxtCHALIN.AllowType = False
        Me.TxtCHALIN.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ignore
        Me.TxtCHALIN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCHALIN.CharCase = False
        Me.TxtCHALIN.conStr = Nothing
        Me.TxtCHALIN.DecimalsPlaces = CType(3, Short)
        Me.TxtCHALIN.EnableHelpButton = False
        Me.TxtCHALIN.ForeColor = System.Drawing.Color.Black
        Me.TxtCHALIN.HasParentCntrl = True
        Me.TxtCHALIN.HelpFieldName = ""
        Me.TxtCHALIN.HelpImage = Nothing
        Me.TxtCHALIN.HelpKeyField = ""
        Me.TxtCHALIN.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCHALIN.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCHALIN.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCHALIN.Location = New System.Drawing.Point(185, 415)
        Me.TxtCHALIN.MaxValue = 999999999999999.0R
        Me.TxtCHALIN.MinValue = 0R
        Me.TxtCHALIN.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyNumbers
        Me.TxtCHALIN.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Int15
        Me.TxtCHALIN.Name = "TxtCHALIN"
        Me.TxtCHALIN.OpenHelpUp = False
        Me.TxtCHALIN.PinCode = False
        Me.TxtCHALIN.Size = New System.Drawing.Size(100, 20)
        Me.TxtCHALIN.TabIndex = 29
        Me.TxtCHALIN.TableName = ""
        Me.TxtCHALIN.Text = "0"
        Me.TxtCHALIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCHALIN.Visible = False
        '
        'LblCHALOUT
        '
        Me.LblCHALOUT.AutoSize = True
        Me.LblCHALOUT.Location = New System.Drawing.Point(120, 439)
        Me.LblCHALOUT.Name = "LblCHALOUT"
        Me.LblCHALOUT.Size = New System.Drawing.Size(58, 13)
        Me.LblCHALOUT.TabIndex = 30
        Me.LblCHALOUT.Text = "CHALOUT"
        Me.LblCHALOUT.Visible = False
        '
        'TxtCHALOUT
        '
        Me.TxtCHALOUT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCHALOUT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCHALOUT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCHALOUT.AllowHelp = False
        Me.TxtCHALOUT.AllowsNegative = False
        Me.TxtCHALOUT.AllowsSpaces = True
        Me.TxtCHALOUT.AllowType = False
        Me.TxtCHALOUT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ignore
        Me.TxtCHALOUT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCHALOUT.CharCase = False
        Me.TxtCHALOUT.conStr = Nothing
        Me.TxtCHALOUT.DecimalsPlaces = CType(3, Short)
        Me.TxtCHALOUT.EnableHelpButton = False
        Me.TxtCHALOUT.ForeColor = System.Drawing.Color.Black
        Me.TxtCHALOUT.HasParentCntrl = True
        Me.TxtCHALOUT.HelpFieldName = ""
        Me.TxtCHALOUT.HelpImage = Nothing
        Me.TxtCHALOUT.HelpKeyField = ""
        Me.TxtCHALOUT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCHALOUT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCHALOUT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCHALOUT.Location = New System.Drawing.Point(185, 436)
        Me.TxtCHALOUT.MaxValue = 999999999999999.0R
        Me.TxtCHALOUT.MinValue = 0R
        Me.TxtCHALOUT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyNumbers
        Me.TxtCHALOUT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Int15
        Me.TxtCHALOUT.Name = "TxtCHALOUT"
        Me.TxtCHALOUT.OpenHelpUp = False
        Me.TxtCHALOUT.PinCode = False
        Me.TxtCHALOUT.Size = New System.Drawing.Size(100, 20)
        Me.TxtCHALOUT.TabIndex = 31
        Me.TxtCHALOUT.TableName = ""
        Me.TxtCHALOUT.Text = "0"
        Me.TxtCHALOUT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCHALOUT.Visible = False
        '
        'LblPURRATE
        '
        Me.LblPURRATE.AutoSize = True
        Me.LblPURRATE.Location = New System.Drawing.Point(44, 74)
        Me.LblPURRATE.Name = "LblPURRATE"
        Me.LblPURRATE.Size = New System.Drawing.Size(115, 13)
        Me.LblPURRATE.TabIndex = 32
        Me.LblPURRATE.Text = "Current Purchase Rate"
        '
        'TxtPURRATE
        '
        Me.TxtPURRATE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPURRATE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPURRATE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPURRATE.AllowHelp = False
        Me.TxtPURRATE.AllowsNegative = False
        Me.TxtPURRATE.AllowsSpaces = True
        Me.TxtPURRATE.AllowType = False
        Me.TxtPURRATE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ignore
        Me.TxtPURRATE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPURRATE.CharCase = False
        Me.TxtPURRATE.conStr = Nothing
        Me.TxtPURRATE.DecimalsPlaces = CType(2, Short)
        Me.TxtPURRATE.EnableHelpButton = False
        Me.TxtPURRATE.ForeColor = System.Drawing.Color.Black
        Me.TxtPURRATE.HasParentCntrl = True
        Me.TxtPURRATE.HelpFieldName = ""
        Me.TxtPURRATE.HelpImage = Nothing
        Me.TxtPURRATE.HelpKeyField = ""
        Me.TxtPURRATE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPURRATE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPURRATE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPURRATE.Location = New System.Drawing.Point(176, 70)
        Me.TxtPURRATE.MaxValue = 999999999999999.0R
        Me.TxtPURRATE.MinValue = 0R
        Me.TxtPURRATE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyNumbers
        Me.TxtPURRATE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Int15
        Me.TxtPURRATE.Name = "TxtPURRATE"
        Me.TxtPURRATE.OpenHelpUp = False
        Me.TxtPURRATE.PinCode = False
        Me.TxtPURRATE.Size = New System.Drawing.Size(100, 20)
        Me.TxtPURRATE.TabIndex = 2
        Me.TxtPURRATE.TableName = ""
        Me.TxtPURRATE.Text = "0"
        Me.TxtPURRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblREMARK
        '
        Me.LblREMARK.AutoSize = True
        Me.LblREMARK.Location = New System.Drawing.Point(44, 126)
        Me.LblREMARK.Name = "LblREMARK"
        Me.LblREMARK.Size = New System.Drawing.Size(44, 13)
        Me.LblREMARK.TabIndex = 34
        Me.LblREMARK.Text = "Remark"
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
        Me.TxtREMARK.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ignore
        Me.TxtREMARK.CharCase = True
        Me.TxtREMARK.conStr = Nothing
        Me.TxtREMARK.DecimalsPlaces = CType(0, Short)
        Me.TxtREMARK.EnableHelpButton = False
        Me.TxtREMARK.ForeColor = System.Drawing.Color.Black
        Me.TxtREMARK.HasParentCntrl = True
        Me.TxtREMARK.HelpFieldName = ""
        Me.TxtREMARK.HelpImage = Nothing
        Me.TxtREMARK.HelpKeyField = ""
        Me.TxtREMARK.InActiveBackColor = System.Drawing.Color.White
        Me.TxtREMARK.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK.Location = New System.Drawing.Point(176, 122)
        Me.TxtREMARK.MaxValue = 999999999999999.0R
        Me.TxtREMARK.MinValue = 0R
        Me.TxtREMARK.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyAlpha
        Me.TxtREMARK.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Int15
        Me.TxtREMARK.Name = "TxtREMARK"
        Me.TxtREMARK.OpenHelpUp = False
        Me.TxtREMARK.PinCode = False
        Me.TxtREMARK.Size = New System.Drawing.Size(272, 20)
        Me.TxtREMARK.TabIndex = 4
        Me.TxtREMARK.TableName = ""
        '
        'LblGNAME
        '
        Me.LblGNAME.AutoSize = True
        Me.LblGNAME.Location = New System.Drawing.Point(308, 418)
        Me.LblGNAME.Name = "LblGNAME"
        Me.LblGNAME.Size = New System.Drawing.Size(46, 13)
        Me.LblGNAME.TabIndex = 36
        Me.LblGNAME.Text = "GNAME"
        Me.LblGNAME.Visible = False
        '
        'TxtGNAME
        '
        Me.TxtGNAME.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGNAME.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGNAME.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGNAME.AllowHelp = False
        Me.TxtGNAME.AllowsNegative = False
        Me.TxtGNAME.AllowsSpaces = True
        Me.TxtGNAME.AllowType = False
        Me.TxtGNAME.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ignore
        Me.TxtGNAME.CharCase = True
        Me.TxtGNAME.conStr = Nothing
        Me.TxtGNAME.DecimalsPlaces = CType(0, Short)
        Me.TxtGNAME.EnableHelpButton = False
        Me.TxtGNAME.ForeColor = System.Drawing.Color.Black
        Me.TxtGNAME.HasParentCntrl = True
        Me.TxtGNAME.HelpFieldName = ""
        Me.TxtGNAME.HelpImage = Nothing
        Me.TxtGNAME.HelpKeyField = ""
        Me.TxtGNAME.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGNAME.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGNAME.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGNAME.Location = New System.Drawing.Point(364, 415)
        Me.TxtGNAME.MaxValue = 999999999999999.0R
        Me.TxtGNAME.MinValue = 0R
        Me.TxtGNAME.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyAlpha
        Me.TxtGNAME.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Int15
        Me.TxtGNAME.Name = "TxtGNAME"
        Me.TxtGNAME.OpenHelpUp = False
        Me.TxtGNAME.PinCode = False
        Me.TxtGNAME.Size = New System.Drawing.Size(100, 20)
        Me.TxtGNAME.TabIndex = 37
        Me.TxtGNAME.TableName = ""
        Me.TxtGNAME.Visible = False
        '
        'LblGCODE
        '
        Me.LblGCODE.AutoSize = True
        Me.LblGCODE.Location = New System.Drawing.Point(308, 439)
        Me.LblGCODE.Name = "LblGCODE"
        Me.LblGCODE.Size = New System.Drawing.Size(45, 13)
        Me.LblGCODE.TabIndex = 38
        Me.LblGCODE.Text = "GCODE"
        Me.LblGCODE.Visible = False
        '
        'TxtGCODE
        '
        Me.TxtGCODE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGCODE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGCODE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGCODE.AllowHelp = False
        Me.TxtGCODE.AllowsNegative = False
        Me.TxtGCODE.AllowsSpaces = True
        Me.TxtGCODE.AllowType = False
        Me.TxtGCODE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ignore
        Me.TxtGCODE.CharCase = True
        Me.TxtGCODE.conStr = Nothing
        Me.TxtGCODE.DecimalsPlaces = CType(0, Short)
        Me.TxtGCODE.EnableHelpButton = False
        Me.TxtGCODE.ForeColor = System.Drawing.Color.Black
        Me.TxtGCODE.HasParentCntrl = True
        Me.TxtGCODE.HelpFieldName = ""
        Me.TxtGCODE.HelpImage = Nothing
        Me.TxtGCODE.HelpKeyField = ""
        Me.TxtGCODE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGCODE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGCODE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGCODE.Location = New System.Drawing.Point(364, 436)
        Me.TxtGCODE.MaxValue = 999999999999999.0R
        Me.TxtGCODE.MinValue = 0R
        Me.TxtGCODE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyAlpha
        Me.TxtGCODE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Int15
        Me.TxtGCODE.Name = "TxtGCODE"
        Me.TxtGCODE.OpenHelpUp = False
        Me.TxtGCODE.PinCode = False
        Me.TxtGCODE.Size = New System.Drawing.Size(100, 20)
        Me.TxtGCODE.TabIndex = 39
        Me.TxtGCODE.TableName = ""
        Me.TxtGCODE.Visible = False
        '
        'SubGoods
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PnlPurcPrice)
        Me.Controls.Add(Me.PnlGrid)
        Me.Controls.Add(Me.PnlEntry)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "SubGoods"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlPurcPrice.ResumeLayout(False)
        Me.PnlPurcPrice.PerformLayout()
        Me.PnlGrid.ResumeLayout(False)
        Me.PnlGrid.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlEntry.ResumeLayout(False)
        Me.PnlEntry.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
