Namespace ValriLio
Partial Class CBook
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim DataGridViewCellStyle492 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle493 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle494 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle495 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle496 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle497 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TxtStartNo.MinValue = 0.0R
        Me.TxtStartNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TxtBoxFlag_NumDecimal
        Me.TxtStartNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.TxtBoxPhone_No
        Me.TxtStartNo.Name = "TxtStartNo"
        Me.TxtStartNo.OpenHelpUp = False
        Me.TxtStartNo.PinCode = False
        Me.TxtStartNo.Size = New System.Drawing.Size(41, 21)
        Me.TxtStartNo.TabIndex = 3
        Me.TxtStartNo.TableName = ""
        Me.TxtStartNo.Text = "0"
        Me.TxtStartNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(135, 51)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(38, 15)
        Me.Label28.TabIndex = 521
        Me.Label28.Text = "Prefix"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(389, 51)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(43, 15)
        Me.Label45.TabIndex = 520
        Me.Label45.Text = "Postfix"
        '
        'PnlParty
        '
        Me.PnlParty.BackColor = System.Drawing.Color.LightCyan
        Me.PnlParty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlParty.Controls.Add(Me.btnrefBal)
        Me.PnlParty.Controls.Add(Me.Label84)
        Me.PnlParty.Controls.Add(Me.btnAll)
        Me.PnlParty.Controls.Add(Me.btnfilter)
        Me.PnlParty.Controls.Add(Me.cmbPcat)
        Me.PnlParty.Controls.Add(Me.DgParty)
        Me.PnlParty.Controls.Add(Me.BtnPartyBack)
        Me.PnlParty.Controls.Add(Me.TxtMSearch)
        Me.PnlParty.Controls.Add(Me.Label80)
        Me.PnlParty.Controls.Add(Me.BtnPNew)
        Me.PnlParty.Controls.Add(Me.BtnPMod)
        Me.PnlParty.DbFieldNames = Nothing
        Me.PnlParty.DbPassword = ""
        Me.PnlParty.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlParty.DbSourceType = mySWTOOL.melraRel.DbSrcTy.DbSrcMDB
        Me.PnlParty.DbTableName = "Balance"
        Me.PnlParty.DesignChngOn = False
        Me.PnlParty.DGrdLst = Me.DgParty
        Me.PnlParty.Location = New System.Drawing.Point(251, 31)
        Me.PnlParty.Name = "PnlParty"
        Me.PnlParty.SetDbFldToQry = False
        Me.PnlParty.Size = New System.Drawing.Size(547, 482)
        Me.PnlParty.TabIndex = 1007
        Me.PnlParty.TxtSearch = Me.TxtMSearch
        Me.PnlParty.Visible = False
        '
        'btnrefBal
        '
        Me.btnrefBal.BackColor = System.Drawing.Color.Honeydew
        Me.btnrefBal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnrefBal.Location = New System.Drawing.Point(483, 433)
        Me.btnrefBal.Name = "btnrefBal"
        Me.btnrefBal.Size = New System.Drawing.Size(58, 44)
        Me.btnrefBal.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.GreenOceanNBlack
        Me.btnrefBal.TabIndex = 572
        Me.btnrefBal.Text = "Refresh" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Balance"
        Me.btnrefBal.UseVisualStyleBackColor = False
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(311, 440)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(31, 13)
        Me.Label84.TabIndex = 571
        Me.Label84.Text = "Type"
        '
        'btnAll
        '
        Me.btnAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAll.Location = New System.Drawing.Point(274, 455)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(33, 22)
        Me.btnAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.GreenOceanNBlack
        Me.btnAll.TabIndex = 569
        Me.btnAll.Text = "All"
        Me.btnAll.UseVisualStyleBackColor = False
        '
        'btnfilter
        '
        Me.btnfilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnfilter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfilter.Location = New System.Drawing.Point(221, 455)
        Me.btnfilter.Name = "btnfilter"
        Me.btnfilter.Size = New System.Drawing.Size(51, 22)
        Me.btnfilter.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.GreenOceanNBlack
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
        Me.cmbPcat.Location = New System.Drawing.Point(312, 455)
        Me.cmbPcat.Name = "cmbPcat"
        Me.cmbPcat.Size = New System.Drawing.Size(108, 22)
        Me.cmbPcat.TabIndex = 567
        '
        'DgParty
        '
        Me.DgParty.AllowUserToAddRows = False
        Me.DgParty.AllowUserToResizeRows = False
        Me.DgParty.BackgroundColor = System.Drawing.Color.Azure
        DataGridViewCellStyle492.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle492.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle492.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle492.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle492.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle492.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle492.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgParty.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle492
        Me.DgParty.ColumnHeadersHeight = 25
        Me.DgParty.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgPName, Me.DgPType, Me.DgPTypeStr, Me.DgPGSTNO, Me.DgPCLBAL, Me.DgPArea, Me.DgPCity, Me.DgPSrNo})
        DataGridViewCellStyle493.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle493.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle493.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle493.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle493.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle493.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle493.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgParty.DefaultCellStyle = DataGridViewCellStyle493
        Me.DgParty.Location = New System.Drawing.Point(-1, -1)
        Me.DgParty.MultiSelect = False
        Me.DgParty.Name = "DgParty"
        Me.DgParty.ReadOnly = True
        Me.DgParty.RowHeadersVisible = False
        Me.DgParty.RowHeadersWidth = 10
        DataGridViewCellStyle494.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgParty.RowsDefaultCellStyle = DataGridViewCellStyle494
        Me.DgParty.Size = New System.Drawing.Size(547, 431)
        Me.DgParty.TabIndex = 6
        '
        'DgPName
        '
        Me.DgPName.DataPropertyName = "PARTYNM"
        DataGridViewCellStyle495.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPName.DefaultCellStyle = DataGridViewCellStyle495
        Me.DgPName.HeaderText = "Account"
        Me.DgPName.Name = "DgPName"
        Me.DgPName.ReadOnly = True
        Me.DgPName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgPName.Width = 225
        '
        'DgPType
        '
        Me.DgPType.DataPropertyName = "TYPE"
        Me.DgPType.HeaderText = "PType"
        Me.DgPType.Name = "DgPType"
        Me.DgPType.ReadOnly = True
        Me.DgPType.Visible = False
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
        DataGridViewCellStyle496.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPCLBAL.DefaultCellStyle = DataGridViewCellStyle496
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
        DataGridViewCellStyle497.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPSrNo.DefaultCellStyle = DataGridViewCellStyle497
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
        Me.BtnPartyBack.Location = New System.Drawing.Point(9, 456)
        Me.BtnPartyBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPartyBack.Name = "BtnPartyBack"
        Me.BtnPartyBack.Size = New System.Drawing.Size(41, 21)
        Me.BtnPartyBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.GreenOceanNBlack
        Me.BtnPartyBack.TabIndex = 114
        Me.BtnPartyBack.Text = "Back"
        Me.BtnPartyBack.UseVisualStyleBackColor = False
        '
        'TxtMSearch
        '
        Me.TxtMSearch.Location = New System.Drawing.Point(104, 456)
        Me.TxtMSearch.Name = "TxtMSearch"
        Me.TxtMSearch.Size = New System.Drawing.Size(115, 20)
        Me.TxtMSearch.TabIndex = 113
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(101, 440)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(41, 13)
        Me.Label80.TabIndex = 112
        Me.Label80.Text = "Search"
        '
        'BtnPNew
        '
        Me.BtnPNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnPNew.Location = New System.Drawing.Point(430, 432)
        Me.BtnPNew.Name = "BtnPNew"
        Me.BtnPNew.Size = New System.Drawing.Size(48, 21)
        Me.BtnPNew.TabIndex = 110
        Me.BtnPNew.Text = "New"
        Me.BtnPNew.UseVisualStyleBackColor = False
        '
        'BtnPMod
        '
        Me.BtnPMod.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnPMod.Location = New System.Drawing.Point(430, 456)
        Me.BtnPMod.Name = "BtnPMod"
        Me.BtnPMod.Size = New System.Drawing.Size(48, 21)
        Me.BtnPMod.TabIndex = 111
        Me.BtnPMod.Text = "Modify"
        Me.BtnPMod.UseVisualStyleBackColor = False
        '
        'btnUAGst
        '
        Me.btnUAGst.BackColor = System.Drawing.Color.White
        Me.btnUAGst.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUAGst.Location = New System.Drawing.Point(29, 4)
        Me.btnUAGst.Name = "btnUAGst"
        Me.btnUAGst.Size = New System.Drawing.Size(26, 19)
        Me.btnUAGst.TabIndex = 1006
        Me.btnUAGst.TabStop = False
        Me.btnUAGst.Text = "G19"
        Me.btnUAGst.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUAGst.UseVisualStyleBackColor = False
        Me.btnUAGst.Visible = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.White
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(3, 4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(26, 19)
        Me.Button8.TabIndex = 1005
        Me.Button8.TabStop = False
        Me.Button8.Text = "A19"
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button8.UseVisualStyleBackColor = False
        Me.Button8.Visible = False
        '
        'btnUGST21
        '
        Me.btnUGST21.BackColor = System.Drawing.Color.White
        Me.btnUGST21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUGST21.Location = New System.Drawing.Point(81, 4)
        Me.btnUGST21.Name = "btnUGST21"
        Me.btnUGST21.Size = New System.Drawing.Size(26, 19)
        Me.btnUGST21.TabIndex = 1009
        Me.btnUGST21.TabStop = False
        Me.btnUGST21.Text = "G20"
        Me.btnUGST21.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUGST21.UseVisualStyleBackColor = False
        Me.btnUGST21.Visible = False
        '
        'btnUAcc201
        '
        Me.btnUAcc201.BackColor = System.Drawing.Color.White
        Me.btnUAcc201.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUAcc201.Location = New System.Drawing.Point(55, 4)
        Me.btnUAcc201.Name = "btnUAcc201"
        Me.btnUAcc201.Size = New System.Drawing.Size(26, 19)
        Me.btnUAcc201.TabIndex = 1008
        Me.btnUAcc201.TabStop = False
        Me.btnUAcc201.Text = "A20"
        Me.btnUAcc201.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUAcc201.UseVisualStyleBackColor = False
        Me.btnUAcc201.Visible = False
        '
        'btnUAcc21
        '
        Me.btnUAcc21.BackColor = System.Drawing.Color.White
        Me.btnUAcc21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUAcc21.Location = New System.Drawing.Point(130, 4)
        Me.btnUAcc21.Name = "btnUAcc21"
        Me.btnUAcc21.Size = New System.Drawing.Size(26, 19)
        Me.btnUAcc21.TabIndex = 1015
        Me.btnUAcc21.Text = "A21"
        Me.btnUAcc21.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUAcc21.UseVisualStyleBackColor = False
        Me.btnUAcc21.Visible = False
        '
        'btnUGST2122
        '
        Me.btnUGST2122.BackColor = System.Drawing.Color.White
        Me.btnUGST2122.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUGST2122.Location = New System.Drawing.Point(156, 4)
        Me.btnUGST2122.Name = "btnUGST2122"
        Me.btnUGST2122.Size = New System.Drawing.Size(26, 19)
        Me.btnUGST2122.TabIndex = 1014
        Me.btnUGST2122.Text = "G21"
        Me.btnUGST2122.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUGST2122.UseVisualStyleBackColor = False
        Me.btnUGST2122.Visible = False
        '
        'pnlActButn
        '
        Me.pnlActButn.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnlActButn.Controls.Add(Me.btnUAcc23)
        Me.pnlActButn.Controls.Add(Me.btnUGST23)
        Me.pnlActButn.Controls.Add(Me.btnUAcc24)
        Me.pnlActButn.Controls.Add(Me.btnUAcc21)
        Me.pnlActButn.Controls.Add(Me.btnUGST24)
        Me.pnlActButn.Controls.Add(Me.btnUGST2122)
        Me.pnlActButn.Controls.Add(Me.btnUAcc22)
        Me.pnlActButn.Controls.Add(Me.btnUGST22)
        Me.pnlActButn.Controls.Add(Me.btnUL1)
        Me.pnlActButn.Controls.Add(Me.Button8)
        Me.pnlActButn.Controls.Add(Me.btnUGST21)
        Me.pnlActButn.Controls.Add(Me.btnUAGst)
        Me.pnlActButn.Controls.Add(Me.btnUAcc201)
        Me.pnlActButn.Location = New System.Drawing.Point(96, 3)
        Me.pnlActButn.Name = "pnlActButn"
        Me.pnlActButn.Size = New System.Drawing.Size(377, 26)
        Me.pnlActButn.TabIndex = 1016
        Me.pnlActButn.Visible = False
        '
        'btnUAcc23
        '
        Me.btnUAcc23.BackColor = System.Drawing.Color.White
        Me.btnUAcc23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUAcc23.Location = New System.Drawing.Point(234, 4)
        Me.btnUAcc23.Name = "btnUAcc23"
        Me.btnUAcc23.Size = New System.Drawing.Size(26, 19)
        Me.btnUAcc23.TabIndex = 1019
        Me.btnUAcc23.Text = "A23"
        Me.btnUAcc23.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUAcc23.UseVisualStyleBackColor = False
        Me.btnUAcc23.Visible = False
        '
        'btnUGST23
        '
        Me.btnUGST23.BackColor = System.Drawing.Color.White
        Me.btnUGST23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUGST23.Location = New System.Drawing.Point(260, 4)
        Me.btnUGST23.Name = "btnUGST23"
        Me.btnUGST23.Size = New System.Drawing.Size(27, 19)
        Me.btnUGST23.TabIndex = 1018
        Me.btnUGST23.Text = "G23"
        Me.btnUGST23.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUGST23.UseVisualStyleBackColor = False
        Me.btnUGST23.Visible = False
        '
        'btnUAcc24
        '
        Me.btnUAcc24.BackColor = System.Drawing.Color.Yellow
        Me.btnUAcc24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUAcc24.Location = New System.Drawing.Point(287, 2)
        Me.btnUAcc24.Name = "btnUAcc24"
        Me.btnUAcc24.Size = New System.Drawing.Size(42, 22)
        Me.btnUAcc24.TabIndex = 1026
        Me.btnUAcc24.Text = "UA24"
        Me.btnUAcc24.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUAcc24.UseVisualStyleBackColor = False
        Me.btnUAcc24.Visible = False
        '
        'btnUGST24
        '
        Me.btnUGST24.BackColor = System.Drawing.Color.Honeydew
        Me.btnUGST24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUGST24.Location = New System.Drawing.Point(330, 2)
        Me.btnUGST24.Name = "btnUGST24"
        Me.btnUGST24.Size = New System.Drawing.Size(44, 22)
        Me.btnUGST24.TabIndex = 1025
        Me.btnUGST24.Text = "UG24"
        Me.btnUGST24.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUGST24.UseVisualStyleBackColor = False
        Me.btnUGST24.Visible = False
        '
        'btnUAcc22
        '
        Me.btnUAcc22.BackColor = System.Drawing.Color.White
        Me.btnUAcc22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUAcc22.Location = New System.Drawing.Point(182, 4)
        Me.btnUAcc22.Name = "btnUAcc22"
        Me.btnUAcc22.Size = New System.Drawing.Size(26, 19)
        Me.btnUAcc22.TabIndex = 1015
        Me.btnUAcc22.Text = "A22"
        Me.btnUAcc22.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUAcc22.UseVisualStyleBackColor = False
        Me.btnUAcc22.Visible = False
        '
        'btnUGST22
        '
        Me.btnUGST22.BackColor = System.Drawing.Color.White
        Me.btnUGST22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUGST22.Location = New System.Drawing.Point(208, 4)
        Me.btnUGST22.Name = "btnUGST22"
        Me.btnUGST22.Size = New System.Drawing.Size(26, 19)
        Me.btnUGST22.TabIndex = 1014
        Me.btnUGST22.Text = "G22"
        Me.btnUGST22.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUGST22.UseVisualStyleBackColor = False
        Me.btnUGST22.Visible = False
        '
        'btnActPnl
        '
        Me.btnActPnl.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnActPnl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnActPnl.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnActPnl.FlatAppearance.BorderSize = 0
        Me.btnActPnl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnActPnl.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActPnl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnActPnl.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnActPnl.ImageKey = "(none)"
        Me.btnActPnl.Location = New System.Drawing.Point(470, 4)
        Me.btnActPnl.Margin = New System.Windows.Forms.Padding(0)
        Me.btnActPnl.Name = "btnActPnl"
        Me.btnActPnl.Size = New System.Drawing.Size(21, 22)
        Me.btnActPnl.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.GreenOceanNBlack
        Me.btnActPnl.TabIndex = 1019
        Me.btnActPnl.Text = "#"
        Me.btnActPnl.UseCompatibleTextRendering = True
        Me.btnActPnl.UseVisualStyleBackColor = False
        Me.btnActPnl.Visible = False
        '
        'CBook
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.PnlGrid)
        Me.Controls.Add(Me.pnlActButn)
        Me.Controls.Add(Me.btnULed1)
        Me.Controls.Add(Me.btnActPnl)
        Me.Controls.Add(Me.lblUpdateGrid)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlCashEntry)
        Me.Controls.Add(Me.PnlAddDet)
        Me.Controls.Add(Me.PnlAutoNo)
        Me.Controls.Add(Me.PnlParty)
        Me.Controls.Add(Me.PnlTDet)
        Me.Controls.Add(Me.pnlBRemark)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "CBook"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlCashEntry.ResumeLayout(False)
        Me.pnlInvoice.ResumeLayout(False)
        Me.pnlInvoice.PerformLayout()
        Me.pnlPayType.ResumeLayout(False)
        Me.pnlPayType.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.pnlRunkey.ResumeLayout(False)
        Me.pnlRunkey.PerformLayout()
        CType(Me.pT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEntrMain.ResumeLayout(False)
        Me.pnlEntrMain.PerformLayout()
        Me.pnlDSCQ.ResumeLayout(False)
        Me.pnlDSCQ.PerformLayout()
        Me.pnlTaxType.ResumeLayout(False)
        Me.PnlAddDet.ResumeLayout(False)
        Me.PnlAddDet.PerformLayout()
        Me.PnlGrid.ResumeLayout(False)
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlButtons.ResumeLayout(False)
        Me.PnlButtons.PerformLayout()
        Me.PnlMove2OCompany.ResumeLayout(False)
        Me.PnlMove2OCompany.PerformLayout()
        Me.PnlTDet.ResumeLayout(False)
        Me.PnlSType.ResumeLayout(False)
        Me.PnlSType.PerformLayout()
        Me.PnlODet.ResumeLayout(False)
        Me.PnlODet.PerformLayout()
        Me.PnlSDet.ResumeLayout(False)
        Me.PnlSDet.PerformLayout()
        Me.pnlBRemark.ResumeLayout(False)
        Me.pnlBRemark.PerformLayout()
        Me.PnlAutoNo.ResumeLayout(False)
        Me.PnlAutoNo.PerformLayout()
        Me.PnlParty.ResumeLayout(False)
        Me.PnlParty.PerformLayout()
        CType(Me.DgParty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlActButn.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
