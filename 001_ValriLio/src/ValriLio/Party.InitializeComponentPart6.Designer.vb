Namespace ValriLio
Partial Class Party
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridViewTextBoxColumn11.HeaderText = "A/c Type"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "DBSIDE"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn12.HeaderText = "Db Group"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "CRSIDE"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn13.HeaderText = "Cr Group"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "CANCLE"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn14.HeaderText = "CANCLE"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'btnVerifyGSTIN
        '
        Me.btnVerifyGSTIN.BackColor = System.Drawing.Color.Honeydew
        Me.btnVerifyGSTIN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnVerifyGSTIN.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnVerifyGSTIN.FlatAppearance.BorderSize = 2
        Me.btnVerifyGSTIN.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerifyGSTIN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnVerifyGSTIN.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerifyGSTIN.ImageKey = "(none)"
        Me.btnVerifyGSTIN.Location = New System.Drawing.Point(666, 6)
        Me.btnVerifyGSTIN.Margin = New System.Windows.Forms.Padding(0)
        Me.btnVerifyGSTIN.Name = "btnVerifyGSTIN"
        Me.btnVerifyGSTIN.Size = New System.Drawing.Size(97, 22)
        Me.btnVerifyGSTIN.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010
        Me.btnVerifyGSTIN.TabIndex = 581
        Me.btnVerifyGSTIN.Text = "VERIFY GSTIN"
        Me.btnVerifyGSTIN.UseCompatibleTextRendering = True
        Me.btnVerifyGSTIN.UseVisualStyleBackColor = False
        Me.btnVerifyGSTIN.Visible = False
        '
        'btnSetGroupCode
        '
        Me.btnSetGroupCode.BackColor = System.Drawing.Color.White
        Me.btnSetGroupCode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSetGroupCode.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnSetGroupCode.FlatAppearance.BorderSize = 2
        Me.btnSetGroupCode.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetGroupCode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSetGroupCode.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSetGroupCode.ImageKey = "(none)"
        Me.btnSetGroupCode.Location = New System.Drawing.Point(556, 6)
        Me.btnSetGroupCode.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSetGroupCode.Name = "btnSetGroupCode"
        Me.btnSetGroupCode.Size = New System.Drawing.Size(108, 22)
        Me.btnSetGroupCode.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010
        Me.btnSetGroupCode.TabIndex = 582
        Me.btnSetGroupCode.Text = "SET GROUP CODE"
        Me.btnSetGroupCode.UseCompatibleTextRendering = True
        Me.btnSetGroupCode.UseVisualStyleBackColor = False
        Me.btnSetGroupCode.Visible = False
        '
        'btnULed1
        '
        Me.btnULed1.BackColor = System.Drawing.Color.White
        Me.btnULed1.FlatAppearance.BorderSize = 0
        Me.btnULed1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnULed1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnULed1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnULed1.Location = New System.Drawing.Point(30, 5)
        Me.btnULed1.Name = "btnULed1"
        Me.btnULed1.Size = New System.Drawing.Size(93, 22)
        Me.btnULed1.TabIndex = 1003
        Me.btnULed1.TabStop = False
        Me.btnULed1.Text = "PARTY LEDGER"
        Me.btnULed1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnULed1.UseVisualStyleBackColor = False
        '
        'PnlDBCr
        '
        Me.PnlDBCr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlDBCr.Controls.Add(Me.BtnDbCrBack)
        Me.PnlDBCr.Controls.Add(Me.BtnSetDBCrOK)
        Me.PnlDBCr.Controls.Add(Me.TxtSetCr)
        Me.PnlDBCr.Controls.Add(Me.Label41)
        Me.PnlDBCr.Controls.Add(Me.Label43)
        Me.PnlDBCr.Controls.Add(Me.TxtSetDB)
        Me.PnlDBCr.Location = New System.Drawing.Point(2, 475)
        Me.PnlDBCr.Name = "PnlDBCr"
        Me.PnlDBCr.Size = New System.Drawing.Size(796, 68)
        Me.PnlDBCr.TabIndex = 1004
        Me.PnlDBCr.Visible = False
        '
        'BtnDbCrBack
        '
        Me.BtnDbCrBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnDbCrBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnDbCrBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnDbCrBack.FlatAppearance.BorderSize = 2
        Me.BtnDbCrBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDbCrBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnDbCrBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDbCrBack.ImageKey = "(none)"
        Me.BtnDbCrBack.Location = New System.Drawing.Point(13, 12)
        Me.BtnDbCrBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDbCrBack.Name = "BtnDbCrBack"
        Me.BtnDbCrBack.Size = New System.Drawing.Size(46, 40)
        Me.BtnDbCrBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010
        Me.BtnDbCrBack.TabIndex = 74
        Me.BtnDbCrBack.Text = "Back"
        Me.BtnDbCrBack.UseVisualStyleBackColor = False
        '
        'BtnSetDBCrOK
        '
        Me.BtnSetDBCrOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSetDBCrOK.Location = New System.Drawing.Point(718, 12)
        Me.BtnSetDBCrOK.Name = "BtnSetDBCrOK"
        Me.BtnSetDBCrOK.Size = New System.Drawing.Size(68, 40)
        Me.BtnSetDBCrOK.TabIndex = 73
        Me.BtnSetDBCrOK.Text = "Proceed"
        Me.BtnSetDBCrOK.UseVisualStyleBackColor = False
        '
        'TxtSetCr
        '
        Me.TxtSetCr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSetCr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSetCr.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSetCr.AllowHelp = False
        Me.TxtSetCr.AllowsNegative = False
        Me.TxtSetCr.AllowsSpaces = True
        Me.TxtSetCr.AllowType = False
        Me.TxtSetCr.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtSetCr.BackColor = System.Drawing.Color.White
        Me.TxtSetCr.BlankRowAdd = False
        Me.TxtSetCr.CharCase = True
        Me.TxtSetCr.ChkAll = Nothing
        Me.TxtSetCr.conStr = Nothing
        Me.TxtSetCr.DbCondition = "SIDE=2"
        Me.TxtSetCr.DbFieldNames = New String() {"NAME", "HEADNM", "SRNO"}
        Me.TxtSetCr.DbFieldWidth = New Integer() {260, 160, 50}
        Me.TxtSetCr.DbGridHeadText = New String() {"Credit Schedule", "Head", "Srno"}
        Me.TxtSetCr.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtSetCr.DbSourceFile = "ACCDATA.mdb"
        Me.TxtSetCr.DbSourceType = mySWTOOL.melraRel.DbSrcTy.myMSACCESS
        Me.TxtSetCr.DbTableName = "ACCOUNT"
        Me.TxtSetCr.DecimalsPlaces = CType(0, Short)
        Me.TxtSetCr.EnableHelpButton = False
        Me.TxtSetCr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSetCr.ForeColor = System.Drawing.Color.Black
        Me.TxtSetCr.GrdHlp = Nothing
        Me.TxtSetCr.GridAllowSorted = True
        Me.TxtSetCr.HasParentCntrl = True
        Me.TxtSetCr.HelpFieldName = ""
        Me.TxtSetCr.HelpImage = Nothing
        Me.TxtSetCr.HelpKeyField = ""
        Me.TxtSetCr.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSetCr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSetCr.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSetCr.Location = New System.Drawing.Point(279, 34)
        Me.TxtSetCr.MaxValue = 999999999999999.0R
        Me.TxtSetCr.MinValue = 0R
        Me.TxtSetCr.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Charcter
        Me.TxtSetCr.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.simpleCas_Incor
        Me.TxtSetCr.Name = "TxtSetCr"
        Me.TxtSetCr.OpenHelpUp = True
        Me.TxtSetCr.PinCode = False
        Me.TxtSetCr.ReadOnly = True
        Me.TxtSetCr.Size = New System.Drawing.Size(345, 21)
        Me.TxtSetCr.TabIndex = 70
        Me.TxtSetCr.TableName = ""
        Me.TxtSetCr.TxtSearch = Nothing
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(173, 37)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(95, 15)
        Me.Label41.TabIndex = 72
        Me.Label41.Text = "Credit Schedule"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(173, 13)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(91, 15)
        Me.Label43.TabIndex = 71
        Me.Label43.Text = "Debit Schedule"
        '
        'TxtSetDB
        '
        Me.TxtSetDB.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSetDB.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSetDB.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSetDB.AllowHelp = False
        Me.TxtSetDB.AllowsNegative = False
        Me.TxtSetDB.AllowsSpaces = True
        Me.TxtSetDB.AllowType = False
        Me.TxtSetDB.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtSetDB.BackColor = System.Drawing.Color.White
        Me.TxtSetDB.BlankRowAdd = False
        Me.TxtSetDB.CharCase = True
        Me.TxtSetDB.ChkAll = Nothing
        Me.TxtSetDB.conStr = Nothing
        Me.TxtSetDB.DbCondition = "SIDE=1"
        Me.TxtSetDB.DbFieldNames = New String() {"NAME", "HEADNM", "SRNO"}
        Me.TxtSetDB.DbFieldWidth = New Integer() {260, 160, 50}
        Me.TxtSetDB.DbGridHeadText = New String() {"Debit Schedule", "Head", "Srno"}
        Me.TxtSetDB.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtSetDB.DbSourceFile = "ACCDATA.mdb"
        Me.TxtSetDB.DbSourceType = mySWTOOL.melraRel.DbSrcTy.myMSACCESS
        Me.TxtSetDB.DbTableName = "ACCOUNT"
        Me.TxtSetDB.DecimalsPlaces = CType(0, Short)
        Me.TxtSetDB.EnableHelpButton = False
        Me.TxtSetDB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSetDB.ForeColor = System.Drawing.Color.Black
        Me.TxtSetDB.GrdHlp = Nothing
        Me.TxtSetDB.GridAllowSorted = True
        Me.TxtSetDB.HasParentCntrl = True
        Me.TxtSetDB.HelpFieldName = ""
        Me.TxtSetDB.HelpImage = Nothing
        Me.TxtSetDB.HelpKeyField = ""
        Me.TxtSetDB.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSetDB.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSetDB.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSetDB.Location = New System.Drawing.Point(279, 10)
        Me.TxtSetDB.MaxValue = 999999999999999.0R
        Me.TxtSetDB.MinValue = 0R
        Me.TxtSetDB.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Charcter
        Me.TxtSetDB.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.simpleCas_Incor
        Me.TxtSetDB.Name = "TxtSetDB"
        Me.TxtSetDB.OpenHelpUp = True
        Me.TxtSetDB.PinCode = False
        Me.TxtSetDB.ReadOnly = True
        Me.TxtSetDB.Size = New System.Drawing.Size(345, 21)
        Me.TxtSetDB.TabIndex = 69
        Me.TxtSetDB.TableName = ""
        Me.TxtSetDB.TxtSearch = Nothing
        '
        'btnVerifyGroup
        '
        Me.btnVerifyGroup.BackColor = System.Drawing.Color.White
        Me.btnVerifyGroup.FlatAppearance.BorderSize = 0
        Me.btnVerifyGroup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVerifyGroup.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerifyGroup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnVerifyGroup.Location = New System.Drawing.Point(125, 5)
        Me.btnVerifyGroup.Name = "btnVerifyGroup"
        Me.btnVerifyGroup.Size = New System.Drawing.Size(110, 22)
        Me.btnVerifyGroup.TabIndex = 1005
        Me.btnVerifyGroup.TabStop = False
        Me.btnVerifyGroup.Text = "VERIFY SCHEDULE"
        Me.btnVerifyGroup.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnVerifyGroup.UseVisualStyleBackColor = False
        '
        'PnlBankDet
        '
        Me.PnlBankDet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlBankDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlBankDet.Controls.Add(Me.BtnBankBack)
        Me.PnlBankDet.Controls.Add(Me.PnlBankDetGrd)
        Me.PnlBankDet.Controls.Add(Me.PnlBankDetEnt)
        Me.PnlBankDet.Controls.Add(Me.Label53)
        Me.PnlBankDet.Location = New System.Drawing.Point(164, 122)
        Me.PnlBankDet.Name = "PnlBankDet"
        Me.PnlBankDet.Size = New System.Drawing.Size(472, 357)
        Me.PnlBankDet.TabIndex = 1009
        Me.PnlBankDet.Visible = False
        '
        'PnlBankDetGrd
        '
        Me.PnlBankDetGrd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlBankDetGrd.Controls.Add(Me.BtnBankNew)
        Me.PnlBankDetGrd.Controls.Add(Me.BtnBankMod)
        Me.PnlBankDetGrd.Controls.Add(Me.BtnBankRem)
        Me.PnlBankDetGrd.Controls.Add(Me.DgBankAcc)
        Me.PnlBankDetGrd.Location = New System.Drawing.Point(15, 36)
        Me.PnlBankDetGrd.Name = "PnlBankDetGrd"
        Me.PnlBankDetGrd.Size = New System.Drawing.Size(436, 146)
        Me.PnlBankDetGrd.TabIndex = 518
        '
        'BtnBankNew
        '
        Me.BtnBankNew.BackColor = System.Drawing.Color.White
        Me.BtnBankNew.Location = New System.Drawing.Point(249, 116)
        Me.BtnBankNew.Name = "BtnBankNew"
        Me.BtnBankNew.Size = New System.Drawing.Size(43, 26)
        Me.BtnBankNew.TabIndex = 6
        Me.BtnBankNew.Text = "New"
        Me.BtnBankNew.UseVisualStyleBackColor = False
        '
        'BtnBankMod
        '
        Me.BtnBankMod.BackColor = System.Drawing.Color.White
        Me.BtnBankMod.Location = New System.Drawing.Point(299, 116)
        Me.BtnBankMod.Name = "BtnBankMod"
        Me.BtnBankMod.Size = New System.Drawing.Size(56, 26)
        Me.BtnBankMod.TabIndex = 7
        Me.BtnBankMod.Text = "Modify"
        Me.BtnBankMod.UseVisualStyleBackColor = False
        '
        'BtnBankRem
        '
        Me.BtnBankRem.BackColor = System.Drawing.Color.White
        Me.BtnBankRem.Location = New System.Drawing.Point(362, 116)
        Me.BtnBankRem.Name = "BtnBankRem"
        Me.BtnBankRem.Size = New System.Drawing.Size(65, 26)
        Me.BtnBankRem.TabIndex = 8
        Me.BtnBankRem.Text = "Remove"
        Me.BtnBankRem.UseVisualStyleBackColor = False
        '
        'DgBankAcc
        '
        Me.DgBankAcc.AllowUserToAddRows = False
        Me.DgBankAcc.AllowUserToResizeRows = False
        Me.DgBankAcc.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgBankAcc.BackgroundColor = System.Drawing.Color.White
        Me.DgBankAcc.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgBSelect, Me.DgBBanknm, Me.DgBAcNo, Me.DGBIFSC, Me.DgBAcType, Me.DgBBranch, Me.DgBBSRCd, Me.DgBMICR})
        Me.DgBankAcc.Location = New System.Drawing.Point(0, 0)
        Me.DgBankAcc.MultiSelect = False
        Me.DgBankAcc.Name = "DgBankAcc"
        Me.DgBankAcc.RowHeadersWidth = 10
        Me.DgBankAcc.RowTemplate.Height = 18
        Me.DgBankAcc.Size = New System.Drawing.Size(436, 111)
        Me.DgBankAcc.TabIndex = 1
        '
        'DgBSelect
        '
        Me.DgBSelect.HeaderText = "S"
        Me.DgBSelect.Name = "DgBSelect"
        Me.DgBSelect.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgBSelect.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgBSelect.Visible = False
        Me.DgBSelect.Width = 25
        '
        'DgBBanknm
        '
        Me.DgBBanknm.HeaderText = "Bank Name"
        Me.DgBBanknm.Name = "DgBBanknm"
        Me.DgBBanknm.ReadOnly = True
        '
        'DgBAcNo
        '
        Me.DgBAcNo.HeaderText = "A/c No."
        Me.DgBAcNo.Name = "DgBAcNo"
        Me.DgBAcNo.ReadOnly = True
        '
        'DGBIFSC
        '
        Me.DGBIFSC.HeaderText = "IFS Code"
        Me.DGBIFSC.Name = "DGBIFSC"
        Me.DGBIFSC.ReadOnly = True
        '
        'DgBAcType
        '
        Me.DgBAcType.HeaderText = "A/c Type"
        Me.DgBAcType.Name = "DgBAcType"
        Me.DgBAcType.ReadOnly = True
        '
        'DgBBranch
        '
        Me.DgBBranch.HeaderText = "Branch Name"
        Me.DgBBranch.Name = "DgBBranch"
        Me.DgBBranch.ReadOnly = True
        '
        'DgBBSRCd
        '
        Me.DgBBSRCd.HeaderText = "BSR Code"
        Me.DgBBSRCd.Name = "DgBBSRCd"
        Me.DgBBSRCd.ReadOnly = True
        Me.DgBBSRCd.Visible = False
        Me.DgBBSRCd.Width = 70
        '
        'DgBMICR
        '
        Me.DgBMICR.HeaderText = "MICR Code"
        Me.DgBMICR.Name = "DgBMICR"
        Me.DgBMICR.ReadOnly = True
        Me.DgBMICR.Visible = False
        Me.DgBMICR.Width = 70
        '
        'PnlBankDetEnt
        '
        Me.PnlBankDetEnt.BackColor = System.Drawing.Color.White
        Me.PnlBankDetEnt.Controls.Add(Me.txtSuppIFSC)
        Me.PnlBankDetEnt.Controls.Add(Me.BtnBankSave)
        Me.PnlBankDetEnt.Controls.Add(Me.TxtBranchNm)
        Me.PnlBankDetEnt.Controls.Add(Me.CboAcType)
        Me.PnlBankDetEnt.Controls.Add(Me.Label50)
        Me.PnlBankDetEnt.Controls.Add(Me.Label129)
        Me.PnlBankDetEnt.Controls.Add(Me.TxtMicrCd)
        Me.PnlBankDetEnt.Controls.Add(Me.Label51)
        Me.PnlBankDetEnt.Controls.Add(Me.TxtBName)
        Me.PnlBankDetEnt.Controls.Add(Me.Label128)
        Me.PnlBankDetEnt.Controls.Add(Me.TxtAcNo)
        Me.PnlBankDetEnt.Controls.Add(Me.Label52)
        Me.PnlBankDetEnt.Controls.Add(Me.TxtBSRCd)
        Me.PnlBankDetEnt.Controls.Add(Me.Label127)
        Me.PnlBankDetEnt.Controls.Add(Me.Label126)
        Me.PnlBankDetEnt.Enabled = False
        Me.PnlBankDetEnt.Location = New System.Drawing.Point(15, 184)
        Me.PnlBankDetEnt.Name = "PnlBankDetEnt"
        Me.PnlBankDetEnt.Size = New System.Drawing.Size(436, 154)
        Me.PnlBankDetEnt.TabIndex = 517
        '
        'BtnBankSave
        '
        Me.BtnBankSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBankSave.Location = New System.Drawing.Point(348, 119)
        Me.BtnBankSave.Name = "BtnBankSave"
        Me.BtnBankSave.Size = New System.Drawing.Size(62, 28)
        Me.BtnBankSave.TabIndex = 8
        Me.BtnBankSave.Text = "SAVE"
        Me.BtnBankSave.UseVisualStyleBackColor = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(19, 69)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(65, 15)
        Me.Label50.TabIndex = 352
        Me.Label50.Text = "IFSC Code"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.BackColor = System.Drawing.Color.Transparent
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(246, 95)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(70, 15)
        Me.Label129.TabIndex = 515
        Me.Label129.Text = "MICR Code"
        Me.Label129.Visible = False
        '
        'TxtMicrCd
        '
        Me.TxtMicrCd.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtMicrCd.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMicrCd.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtMicrCd.AllowHelp = False
        Me.TxtMicrCd.AllowsNegative = False
        Me.TxtMicrCd.AllowsSpaces = True
        Me.TxtMicrCd.AllowType = False
        Me.TxtMicrCd.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtMicrCd.CharCase = True
        Me.TxtMicrCd.conStr = Nothing
        Me.TxtMicrCd.DecimalsPlaces = CType(0, Short)
        Me.TxtMicrCd.EnableHelpButton = False
        Me.TxtMicrCd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMicrCd.ForeColor = System.Drawing.Color.Black
        Me.TxtMicrCd.HasParentCntrl = True
        Me.TxtMicrCd.HelpFieldName = ""
        Me.TxtMicrCd.HelpImage = Nothing
        Me.TxtMicrCd.HelpKeyField = ""
        Me.TxtMicrCd.InActiveBackColor = System.Drawing.Color.White
        Me.TxtMicrCd.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMicrCd.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtMicrCd.Location = New System.Drawing.Point(317, 92)
        Me.TxtMicrCd.MaxLength = 10
        Me.TxtMicrCd.MaxValue = 999999999999999.0R
        Me.TxtMicrCd.MinValue = 0R
        Me.TxtMicrCd.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Charcter
        Me.TxtMicrCd.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.simpleCas_Incor
        Me.TxtMicrCd.Name = "TxtMicrCd"
        Me.TxtMicrCd.OpenHelpUp = False
        Me.TxtMicrCd.PinCode = False
        Me.TxtMicrCd.Size = New System.Drawing.Size(93, 21)
        Me.TxtMicrCd.TabIndex = 7
        Me.TxtMicrCd.TableName = ""
        Me.TxtMicrCd.Visible = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(19, 121)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(72, 15)
        Me.Label51.TabIndex = 351
        Me.Label51.Text = "Account No."
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.BackColor = System.Drawing.Color.Transparent
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(19, 43)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(83, 15)
        Me.Label128.TabIndex = 401
        Me.Label128.Text = "Branch Name"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(19, 17)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(72, 15)
        Me.Label52.TabIndex = 350
        Me.Label52.Text = "Bank Name"
        '
        'TxtBSRCd
        '
        Me.TxtBSRCd.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtBSRCd.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBSRCd.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtBSRCd.AllowHelp = False
        Me.TxtBSRCd.AllowsNegative = False
        Me.TxtBSRCd.AllowsSpaces = True
        Me.TxtBSRCd.AllowType = False
        Me.TxtBSRCd.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtBSRCd.CharCase = True
        Me.TxtBSRCd.conStr = Nothing
        Me.TxtBSRCd.DecimalsPlaces = CType(0, Short)
        Me.TxtBSRCd.EnableHelpButton = False
        Me.TxtBSRCd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBSRCd.ForeColor = System.Drawing.Color.Black
        Me.TxtBSRCd.HasParentCntrl = True
        Me.TxtBSRCd.HelpFieldName = ""
        Me.TxtBSRCd.HelpImage = Nothing
        Me.TxtBSRCd.HelpKeyField = ""
        Me.TxtBSRCd.InActiveBackColor = System.Drawing.Color.White
        Me.TxtBSRCd.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBSRCd.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtBSRCd.Location = New System.Drawing.Point(317, 66)
        Me.TxtBSRCd.MaxLength = 10
        Me.TxtBSRCd.MaxValue = 999999999999999.0R
        Me.TxtBSRCd.MinValue = 0R
        Me.TxtBSRCd.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Charcter
        Me.TxtBSRCd.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.simpleCas_Incor
        Me.TxtBSRCd.Name = "TxtBSRCd"
        Me.TxtBSRCd.OpenHelpUp = False
        Me.TxtBSRCd.PinCode = False
        Me.TxtBSRCd.Size = New System.Drawing.Size(93, 21)
        Me.TxtBSRCd.TabIndex = 6
        Me.TxtBSRCd.TableName = ""
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(19, 95)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(78, 15)
        Me.Label127.TabIndex = 399
        Me.Label127.Text = "Account Type"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.BackColor = System.Drawing.Color.Transparent
        Me.Label126.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(252, 69)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(64, 15)
        Me.Label126.TabIndex = 357
        Me.Label126.Text = "BSR Code"
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Lavender
        Me.Label53.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(0, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Padding = New System.Windows.Forms.Padding(2, 2, 0, 0)
        Me.Label53.Size = New System.Drawing.Size(470, 29)
        Me.Label53.TabIndex = 353
        Me.Label53.Text = "BANK DETAIL"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnUGST21
        '
        Me.btnUGST21.BackColor = System.Drawing.Color.Honeydew
        Me.btnUGST21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.btnUGST21.Location = New System.Drawing.Point(28, 5)
        Me.btnUGST21.Name = "btnUGST21"
        Me.btnUGST21.Size = New System.Drawing.Size(27, 19)
        Me.btnUGST21.TabIndex = 1010
        Me.btnUGST21.Text = "G21"
        Me.btnUGST21.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUGST21.UseVisualStyleBackColor = False
        Me.btnUGST21.Visible = False
        '
        'btnUAcc21
        '
        Me.btnUAcc21.BackColor = System.Drawing.Color.Yellow
        Me.btnUAcc21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.btnUAcc21.Location = New System.Drawing.Point(1, 5)
        Me.btnUAcc21.Name = "btnUAcc21"
        Me.btnUAcc21.Size = New System.Drawing.Size(27, 19)
        Me.btnUAcc21.TabIndex = 1011
        Me.btnUAcc21.Text = "A21"
        Me.btnUAcc21.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUAcc21.UseVisualStyleBackColor = False
        Me.btnUAcc21.Visible = False
        '
        'btnUAcc22
        '
        Me.btnUAcc22.BackColor = System.Drawing.Color.Yellow
        Me.btnUAcc22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.btnUAcc22.Location = New System.Drawing.Point(55, 5)
        Me.btnUAcc22.Name = "btnUAcc22"
        Me.btnUAcc22.Size = New System.Drawing.Size(27, 19)
        Me.btnUAcc22.TabIndex = 1013
        Me.btnUAcc22.Text = "A22"
        Me.btnUAcc22.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUAcc22.UseVisualStyleBackColor = False
        Me.btnUAcc22.Visible = False
        '
        'btnUGST22
        '
        Me.btnUGST22.BackColor = System.Drawing.Color.Honeydew
        Me.btnUGST22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.btnUGST22.Location = New System.Drawing.Point(82, 5)
        Me.btnUGST22.Name = "btnUGST22"
        Me.btnUGST22.Size = New System.Drawing.Size(27, 19)
        Me.btnUGST22.TabIndex = 1012
        Me.btnUGST22.Text = "G22"
        Me.btnUGST22.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUGST22.UseVisualStyleBackColor = False
        Me.btnUGST22.Visible = False
        '
        'pnlActButn
        '
        Me.pnlActButn.BackColor = System.Drawing.Color.White
        Me.pnlActButn.Controls.Add(Me.btnUAcc24)
        Me.pnlActButn.Controls.Add(Me.btnUGST24)
        Me.pnlActButn.Controls.Add(Me.btnUAcc23)
        Me.pnlActButn.Controls.Add(Me.btnUGST23)
        Me.pnlActButn.Controls.Add(Me.lblCnt)
        Me.pnlActButn.Controls.Add(Me.btnAllQClr)
        Me.pnlActButn.Controls.Add(Me.btnEQ)
        Me.pnlActButn.Controls.Add(Me.btnGQ)
        Me.pnlActButn.Controls.Add(Me.btnAQ)
        Me.pnlActButn.Controls.Add(Me.btnUAcc22)
        Me.pnlActButn.Controls.Add(Me.btnUGST22)
        Me.pnlActButn.Controls.Add(Me.btnUAcc21)
        Me.pnlActButn.Controls.Add(Me.btnUGST21)
        Me.pnlActButn.Location = New System.Drawing.Point(121, 1)
        Me.pnlActButn.Name = "pnlActButn"
        Me.pnlActButn.Size = New System.Drawing.Size(412, 28)
        Me.pnlActButn.TabIndex = 1014
        Me.pnlActButn.Visible = False
        '
        'btnUAcc24
        '
        Me.btnUAcc24.BackColor = System.Drawing.Color.Yellow
        Me.btnUAcc24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUAcc24.Location = New System.Drawing.Point(168, 3)
        Me.btnUAcc24.Name = "btnUAcc24"
        Me.btnUAcc24.Size = New System.Drawing.Size(42, 22)
        Me.btnUAcc24.TabIndex = 1028
        Me.btnUAcc24.Text = "UA24"
        Me.btnUAcc24.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUAcc24.UseVisualStyleBackColor = False
        Me.btnUAcc24.Visible = False
        '
        'btnUGST24
        '
        Me.btnUGST24.BackColor = System.Drawing.Color.Honeydew
        Me.btnUGST24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUGST24.Location = New System.Drawing.Point(211, 3)
        Me.btnUGST24.Name = "btnUGST24"
        Me.btnUGST24.Size = New System.Drawing.Size(44, 22)
        Me.btnUGST24.TabIndex = 1027
        Me.btnUGST24.Text = "UG24"
        Me.btnUGST24.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUGST24.UseVisualStyleBackColor = False
        Me.btnUGST24.Visible = False
        '
        'btnUAcc23
        '
        Me.btnUAcc23.BackColor = System.Drawing.Color.Yellow
        Me.btnUAcc23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.btnUAcc23.Location = New System.Drawing.Point(110, 5)
        Me.btnUAcc23.Name = "btnUAcc23"
        Me.btnUAcc23.Size = New System.Drawing.Size(27, 19)
        Me.btnUAcc23.TabIndex = 1020
        Me.btnUAcc23.Text = "UA23"
        Me.btnUAcc23.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUAcc23.UseVisualStyleBackColor = False
        Me.btnUAcc23.Visible = False
        '
        'btnUGST23
        '
        Me.btnUGST23.BackColor = System.Drawing.Color.PaleGreen
        Me.btnUGST23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        Me.btnUGST23.Location = New System.Drawing.Point(139, 5)
        Me.btnUGST23.Name = "btnUGST23"
        Me.btnUGST23.Size = New System.Drawing.Size(27, 19)
        Me.btnUGST23.TabIndex = 1019
        Me.btnUGST23.Text = "UG23"
        Me.btnUGST23.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUGST23.UseVisualStyleBackColor = False
        Me.btnUGST23.Visible = False
        '
        'lblCnt
        '
        Me.lblCnt.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCnt.Location = New System.Drawing.Point(385, 7)
        Me.lblCnt.Name = "lblCnt"
        Me.lblCnt.Size = New System.Drawing.Size(22, 13)
        Me.lblCnt.TabIndex = 1018
        Me.lblCnt.Text = "*"
        Me.lblCnt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCnt.Visible = False
        '
        'btnAllQClr
        '
        Me.btnAllQClr.BackColor = System.Drawing.Color.White
        Me.btnAllQClr.FlatAppearance.BorderSize = 0
        Me.btnAllQClr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAllQClr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAllQClr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAllQClr.Location = New System.Drawing.Point(360, 4)
        Me.btnAllQClr.Name = "btnAllQClr"
        Me.btnAllQClr.Size = New System.Drawing.Size(26, 20)
        Me.btnAllQClr.TabIndex = 1017
        Me.btnAllQClr.TabStop = False
        Me.btnAllQClr.Text = "All"
        Me.btnAllQClr.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnAllQClr.UseCompatibleTextRendering = True
        Me.btnAllQClr.UseVisualStyleBackColor = False
        Me.btnAllQClr.Visible = False
        '
        'btnEQ
        '
        Me.btnEQ.BackColor = System.Drawing.Color.White
        Me.btnEQ.FlatAppearance.BorderSize = 0
        Me.btnEQ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEQ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEQ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnEQ.Location = New System.Drawing.Point(342, 4)
        Me.btnEQ.Name = "btnEQ"
        Me.btnEQ.Size = New System.Drawing.Size(19, 20)
        Me.btnEQ.TabIndex = 1016
        Me.btnEQ.TabStop = False
        Me.btnEQ.Text = "EQ"
        Me.btnEQ.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnEQ.UseCompatibleTextRendering = True
        Me.btnEQ.UseVisualStyleBackColor = False
        Me.btnEQ.Visible = False
        '
        'btnGQ
        '
        Me.btnGQ.BackColor = System.Drawing.Color.White
        Me.btnGQ.FlatAppearance.BorderSize = 0
        Me.btnGQ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGQ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGQ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGQ.Location = New System.Drawing.Point(320, 4)
        Me.btnGQ.Name = "btnGQ"
        Me.btnGQ.Size = New System.Drawing.Size(19, 20)
        Me.btnGQ.TabIndex = 1015
        Me.btnGQ.TabStop = False
        Me.btnGQ.Text = "GQ"
        Me.btnGQ.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnGQ.UseCompatibleTextRendering = True
        Me.btnGQ.UseVisualStyleBackColor = False
        Me.btnGQ.Visible = False
        '
        'btnAQ
        '
        Me.btnAQ.BackColor = System.Drawing.Color.White
        Me.btnAQ.FlatAppearance.BorderSize = 0
        Me.btnAQ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAQ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAQ.ForeColor = System.Drawing.Color.Olive
        Me.btnAQ.Location = New System.Drawing.Point(298, 4)
        Me.btnAQ.Name = "btnAQ"
        Me.btnAQ.Size = New System.Drawing.Size(21, 20)
        Me.btnAQ.TabIndex = 1014
        Me.btnAQ.TabStop = False
        Me.btnAQ.Text = "AQ"
        Me.btnAQ.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnAQ.UseCompatibleTextRendering = True
        Me.btnAQ.UseVisualStyleBackColor = False
        Me.btnAQ.Visible = False
        '
        'btnActPnl
        '
        Me.btnActPnl.BackColor = System.Drawing.Color.White
        Me.btnActPnl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnActPnl.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnActPnl.FlatAppearance.BorderSize = 0
        Me.btnActPnl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnActPnl.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActPnl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnActPnl.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnActPnl.ImageKey = "(none)"
        Me.btnActPnl.Location = New System.Drawing.Point(535, 6)
        Me.btnActPnl.Margin = New System.Windows.Forms.Padding(0)
        Me.btnActPnl.Name = "btnActPnl"
        Me.btnActPnl.Size = New System.Drawing.Size(18, 22)
        Me.btnActPnl.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010
        Me.btnActPnl.TabIndex = 1015
        Me.btnActPnl.Text = "#"
        Me.btnActPnl.UseCompatibleTextRendering = True
        Me.btnActPnl.UseVisualStyleBackColor = False
        Me.btnActPnl.Visible = False
        '
        'PnlShipDet
        '
        Me.PnlShipDet.BackColor = System.Drawing.Color.White
        Me.PnlShipDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlShipDet.Controls.Add(Me.TxtSGSTIN)
        Me.PnlShipDet.Controls.Add(Me.Label62)
        Me.PnlShipDet.Controls.Add(Me.Label61)
        Me.PnlShipDet.Controls.Add(Me.CboSState)
        Me.PnlShipDet.Controls.Add(Me.Label44)
        Me.PnlShipDet.Controls.Add(Me.BtnShipBack)
        Me.PnlShipDet.Controls.Add(Me.Label54)
        Me.PnlShipDet.Controls.Add(Me.Label55)
        Me.PnlShipDet.Controls.Add(Me.TxtSADD1)
        Me.PnlShipDet.Controls.Add(Me.TxtSAREA)
        Me.PnlShipDet.Controls.Add(Me.cboScity)
        Me.PnlShipDet.Controls.Add(Me.Label56)
        Me.PnlShipDet.Controls.Add(Me.TxtSPIN)
        Me.PnlShipDet.Controls.Add(Me.Label57)
        Me.PnlShipDet.Controls.Add(Me.txtSbuildno)
        Me.PnlShipDet.Controls.Add(Me.TxtSADD2)
        Me.PnlShipDet.Controls.Add(Me.Label58)
        Me.PnlShipDet.Controls.Add(Me.Label59)
        Me.PnlShipDet.Controls.Add(Me.Label60)
        Me.PnlShipDet.Location = New System.Drawing.Point(106, 193)
        Me.PnlShipDet.Name = "PnlShipDet"
        Me.PnlShipDet.Size = New System.Drawing.Size(561, 288)
        Me.PnlShipDet.TabIndex = 1016
        Me.PnlShipDet.Visible = False
        '
        'TxtSGSTIN
        '
        Me.TxtSGSTIN.Location = New System.Drawing.Point(157, 208)
        Me.TxtSGSTIN.Mask = "99>LLLLL9999>L>AAA"
        Me.TxtSGSTIN.Name = "TxtSGSTIN"
        Me.TxtSGSTIN.Size = New System.Drawing.Size(159, 20)
        Me.TxtSGSTIN.TabIndex = 288
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(52, 212)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(40, 13)
        Me.Label62.TabIndex = 416
        Me.Label62.Text = "GSTIN"
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Snow
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Blue
        Me.Label61.Location = New System.Drawing.Point(12, 257)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(534, 21)
        Me.Label61.TabIndex = 289
        Me.Label61.Text = "Required only in case of Address is change from Billing Address"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CboSState
        '
        Me.CboSState.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboSState.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboSState.BackColor = System.Drawing.Color.White
        Me.CboSState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSState.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSState.FormattingEnabled = True
        Me.CboSState.Location = New System.Drawing.Point(157, 179)
        Me.CboSState.MaxLength = 20
        Me.CboSState.Name = "CboSState"
        Me.CboSState.Size = New System.Drawing.Size(349, 23)
        Me.CboSState.TabIndex = 287
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(52, 184)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(35, 15)
        Me.Label44.TabIndex = 288
        Me.Label44.Text = "State"
        '
        'BtnShipBack
        '
        Me.BtnShipBack.BackColor = System.Drawing.Color.White
        Me.BtnShipBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnShipBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnShipBack.FlatAppearance.BorderSize = 2
        Me.BtnShipBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnShipBack.ForeColor = System.Drawing.Color.Red
        Me.BtnShipBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnShipBack.ImageKey = "(none)"
        Me.BtnShipBack.Location = New System.Drawing.Point(528, 6)
        Me.BtnShipBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnShipBack.Name = "BtnShipBack"
        Me.BtnShipBack.Size = New System.Drawing.Size(22, 23)
        Me.BtnShipBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010
        Me.BtnShipBack.TabIndex = 289
        Me.BtnShipBack.Text = "X"
        Me.BtnShipBack.UseVisualStyleBackColor = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(52, 102)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(37, 15)
        Me.Label54.TabIndex = 282
        Me.Label54.Text = "Road"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(52, 77)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(89, 15)
        Me.Label55.TabIndex = 281
        Me.Label55.Text = "Building Name"
        '
        'TxtSADD1
        '
        Me.TxtSADD1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtSADD1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtSADD1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSADD1.FormattingEnabled = True
        Me.TxtSADD1.Location = New System.Drawing.Point(157, 72)
        Me.TxtSADD1.MaxLength = 35
        Me.TxtSADD1.Name = "TxtSADD1"
        Me.TxtSADD1.Size = New System.Drawing.Size(349, 23)
        Me.TxtSADD1.TabIndex = 273
        '
        'TxtSAREA
        '
        Me.TxtSAREA.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtSAREA.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtSAREA.BackColor = System.Drawing.Color.White
        Me.TxtSAREA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSAREA.FormattingEnabled = True
        Me.TxtSAREA.Location = New System.Drawing.Point(157, 123)
        Me.TxtSAREA.MaxLength = 35
        Me.TxtSAREA.Name = "TxtSAREA"
        Me.TxtSAREA.Size = New System.Drawing.Size(349, 23)
        Me.TxtSAREA.TabIndex = 275
        '
        'cboScity
        '
        Me.cboScity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboScity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboScity.BackColor = System.Drawing.Color.White
        Me.cboScity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboScity.FormattingEnabled = True
        Me.cboScity.Location = New System.Drawing.Point(157, 150)
        Me.cboScity.MaxLength = 20
        Me.cboScity.Name = "cboScity"
        Me.cboScity.Size = New System.Drawing.Size(243, 23)
        Me.cboScity.TabIndex = 277
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(415, 154)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(25, 15)
        Me.Label56.TabIndex = 280
        Me.Label56.Text = "Pin"
        '
        'TxtSPIN
        '
        Me.TxtSPIN.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSPIN.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSPIN.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSPIN.AllowHelp = False
        Me.TxtSPIN.AllowsNegative = False
        Me.TxtSPIN.AllowsSpaces = True
        Me.TxtSPIN.AllowType = False
        Me.TxtSPIN.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtSPIN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSPIN.CharCase = False
        Me.TxtSPIN.conStr = Nothing
        Me.TxtSPIN.DecimalsPlaces = CType(0, Short)
        Me.TxtSPIN.EnableHelpButton = False
        Me.TxtSPIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSPIN.ForeColor = System.Drawing.Color.Black
        Me.TxtSPIN.HasParentCntrl = True
        Me.TxtSPIN.HelpFieldName = ""
        Me.TxtSPIN.HelpImage = Nothing
        Me.TxtSPIN.HelpKeyField = ""
        Me.TxtSPIN.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSPIN.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSPIN.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSPIN.Location = New System.Drawing.Point(449, 151)
        Me.TxtSPIN.MaxLength = 6
        Me.TxtSPIN.MaxValue = 999999999999999.0R
        Me.TxtSPIN.MinValue = 0R
        Me.TxtSPIN.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.TxtSPIN.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.simpleCas_Incor
        Me.TxtSPIN.Name = "TxtSPIN"
        Me.TxtSPIN.OpenHelpUp = False
        Me.TxtSPIN.PinCode = True
        Me.TxtSPIN.Size = New System.Drawing.Size(57, 21)
        Me.TxtSPIN.TabIndex = 279
        Me.TxtSPIN.TableName = ""
        '
        'Label57
        '
        Me.Label57.AutoSize = True
    End Sub

End Class
End Namespace
