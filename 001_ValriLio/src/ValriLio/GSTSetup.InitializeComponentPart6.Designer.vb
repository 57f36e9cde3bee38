Namespace ValriLio
Partial Class GSTSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'Label84
        '
        Label84.AutoSize = True
        Label84.BackColor = System.Drawing.Color.White
        Label84.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label84.Location = New System.Drawing.Point(10, 100)
        Label84.Name = "Label84"
        Label84.Size = New System.Drawing.Size(14, 15)
        Label84.TabIndex = 449
        Label84.Text = "2"
        '
        'TxtAL1
        '
        TxtAL1.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtAL1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtAL1.ActiveForeColor = System.Drawing.Color.Black
        TxtAL1.AllowHelp = False
        TxtAL1.AllowsNegative = False
        TxtAL1.AllowsSpaces = True
        TxtAL1.AllowType = False
        TxtAL1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtAL1.BackColor = System.Drawing.Color.White
        TxtAL1.BlankRowAdd = True
        TxtAL1.CharCase = True
        TxtAL1.ChkAll = Nothing
        TxtAL1.conStr = Nothing
        TxtAL1.DbCondition = ""
        TxtAL1.DbFieldNames = New String() {"PARTICULAR", "PARTYNM", "PARTYTY", "GAPLI", "GSTRT", "PARTY", "SRNO"}
        TxtAL1.DbFieldWidth = New Integer() {150, 120, 50, 30, 40, 1, 1}
        TxtAL1.DbGridHeadText = New String() {"Particulars", "A/c Name", "A/c Type", "GST Applicable?", "GST @", "PARTY", "Srno"}
        TxtAL1.DbHelpSize = New System.Drawing.Size(0, 0)
        TxtAL1.DbSourceFile = "ACCDATA.mdb"
        TxtAL1.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessTy
        TxtAL1.DbTableName = "GADDLS"
        TxtAL1.DecimalsPlaces = CType(0, Short)
        TxtAL1.EnableHelpButton = True
        TxtAL1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtAL1.ForeColor = System.Drawing.Color.Black
        TxtAL1.GrdHlp = Nothing
        TxtAL1.GridAllowSorted = True
        TxtAL1.HasParentCntrl = True
        TxtAL1.HelpFieldName = ""
        TxtAL1.HelpImage = Nothing
        TxtAL1.HelpKeyField = ""
        TxtAL1.InActiveBackColor = System.Drawing.Color.White
        TxtAL1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtAL1.InActiveForeColor = System.Drawing.Color.Black
        TxtAL1.Location = New System.Drawing.Point(27, 75)
        TxtAL1.MaxValue = 999999999999999.0R
        TxtAL1.MinValue = 0R
        TxtAL1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flase
        TxtAL1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.GeneralTy
        TxtAL1.Name = "TxtAL1"
        TxtAL1.OpenHelpUp = False
        TxtAL1.PinCode = False
        TxtAL1.ReadOnly = True
        TxtAL1.Size = New System.Drawing.Size(338, 21)
        TxtAL1.TabIndex = 101
        TxtAL1.TableName = ""
        TxtAL1.TxtSearch = Nothing
        '
        'Label85
        '
        Label85.AutoSize = True
        Label85.BackColor = System.Drawing.Color.White
        Label85.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label85.Location = New System.Drawing.Point(10, 78)
        Label85.Name = "Label85"
        Label85.Size = New System.Drawing.Size(14, 15)
        Label85.TabIndex = 445
        Label85.Text = "1"
        '
        'ChkEditGLen
        '
        ChkEditGLen.AutoSize = True
        ChkEditGLen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChkEditGLen.ForeColor = System.Drawing.Color.Black
        ChkEditGLen.Location = New System.Drawing.Point(11, 445)
        ChkEditGLen.Name = "ChkEditGLen"
        ChkEditGLen.Size = New System.Drawing.Size(253, 18)
        ChkEditGLen.TabIndex = 131
        ChkEditGLen.Text = "Edit Maximum length of Goods Name in Masters"
        ChkEditGLen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        ChkEditGLen.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Label40.AutoSize = True
        Label40.BackColor = System.Drawing.Color.White
        Label40.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label40.Location = New System.Drawing.Point(627, 66)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(50, 15)
        Label40.TabIndex = 485
        Label40.Text = "Challan"
        '
        'Label38
        '
        Label38.AutoSize = True
        Label38.BackColor = System.Drawing.Color.White
        Label38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label38.Location = New System.Drawing.Point(411, 66)
        Label38.Name = "Label38"
        Label38.Size = New System.Drawing.Size(66, 15)
        Label38.TabIndex = 479
        Label38.Text = "Production"
        '
        'TxtProdStr
        '
        TxtProdStr.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtProdStr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtProdStr.ActiveForeColor = System.Drawing.Color.Black
        TxtProdStr.AllowHelp = False
        TxtProdStr.AllowsNegative = False
        TxtProdStr.AllowsSpaces = True
        TxtProdStr.AllowType = False
        TxtProdStr.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtProdStr.CharCase = True
        TxtProdStr.conStr = Nothing
        TxtProdStr.DecimalsPlaces = CType(0, Short)
        TxtProdStr.EnableHelpButton = False
        TxtProdStr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtProdStr.ForeColor = System.Drawing.Color.Black
        TxtProdStr.HasParentCntrl = True
        TxtProdStr.HelpFieldName = ""
        TxtProdStr.HelpImage = Nothing
        TxtProdStr.HelpKeyField = ""
        TxtProdStr.InActiveBackColor = System.Drawing.Color.White
        TxtProdStr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtProdStr.InActiveForeColor = System.Drawing.Color.Black
        TxtProdStr.Location = New System.Drawing.Point(512, 62)
        TxtProdStr.MaxLength = 15
        TxtProdStr.MaxValue = 999999999999999.0R
        TxtProdStr.MinValue = 0R
        TxtProdStr.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flase
        TxtProdStr.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.GeneralTy
        TxtProdStr.Name = "TxtProdStr"
        TxtProdStr.OpenHelpUp = False
        TxtProdStr.PinCode = False
        TxtProdStr.Size = New System.Drawing.Size(110, 21)
        TxtProdStr.TabIndex = 23
        TxtProdStr.TableName = ""
        '
        'pnlInvoiceEntry
        '
        pnlInvoiceEntry.BackColor = System.Drawing.Color.White
        pnlInvoiceEntry.Controls.Add(Label32)
        pnlInvoiceEntry.Controls.Add(cboTCSType)
        pnlInvoiceEntry.Controls.Add(Label58)
        pnlInvoiceEntry.Controls.Add(ChkQtyDed)
        pnlInvoiceEntry.Controls.Add(TxtPTDiscStr)
        pnlInvoiceEntry.Controls.Add(chkInvDefEDIT)
        pnlInvoiceEntry.Controls.Add(Label185)
        pnlInvoiceEntry.Controls.Add(txtPOPostalAddr)
        pnlInvoiceEntry.Controls.Add(TxtTCSAc)
        pnlInvoiceEntry.Controls.Add(lblTCSAc)
        pnlInvoiceEntry.Controls.Add(TxtTDSAc)
        pnlInvoiceEntry.Controls.Add(lblTDSAc)
        pnlInvoiceEntry.Controls.Add(chkSPOSAllowDiff)
        pnlInvoiceEntry.Controls.Add(ChkGoodsCuttingDet)
        pnlInvoiceEntry.Controls.Add(Label171)
        pnlInvoiceEntry.Controls.Add(chkPInvGDet)
        pnlInvoiceEntry.Controls.Add(chkSInvGDet)
        pnlInvoiceEntry.Controls.Add(btnTitleChange)
        pnlInvoiceEntry.Controls.Add(ChkBindPSGrid)
        pnlInvoiceEntry.Controls.Add(Label166)
        pnlInvoiceEntry.Controls.Add(ChkDCStockIN)
        pnlInvoiceEntry.Controls.Add(ChkPurcRate)
        pnlInvoiceEntry.Controls.Add(chkInvEntMon)
        pnlInvoiceEntry.Controls.Add(ChkViewAllGds)
        pnlInvoiceEntry.Controls.Add(ChkPartyGds)
        pnlInvoiceEntry.Controls.Add(Label116)
        pnlInvoiceEntry.Controls.Add(TxtQDeduct)
        pnlInvoiceEntry.Controls.Add(ChkQtyFormula)
        pnlInvoiceEntry.Controls.Add(TxtAgCommAc)
        pnlInvoiceEntry.Controls.Add(chkAuditFlag)
        pnlInvoiceEntry.Controls.Add(ChkAgComm)
        pnlInvoiceEntry.Controls.Add(ChkDupSup)
        pnlInvoiceEntry.Controls.Add(ChkDupCust)
        pnlInvoiceEntry.Controls.Add(ChkInvGrid)
        pnlInvoiceEntry.Controls.Add(TxtSTDiscStr)
        pnlInvoiceEntry.Controls.Add(ChkSalInvDisc)
        pnlInvoiceEntry.Controls.Add(ChkPurInvDisc)
        pnlInvoiceEntry.Controls.Add(Label66)
        pnlInvoiceEntry.Controls.Add(RdValue)
        pnlInvoiceEntry.Controls.Add(RdRate)
        pnlInvoiceEntry.Controls.Add(txtCompRt)
        pnlInvoiceEntry.Controls.Add(Label65)
        pnlInvoiceEntry.Controls.Add(Label57)
        pnlInvoiceEntry.Controls.Add(ChkGGrpReq)
        pnlInvoiceEntry.Controls.Add(Label56)
        pnlInvoiceEntry.Controls.Add(StylishButton1)
        pnlInvoiceEntry.Controls.Add(Label53)
        pnlInvoiceEntry.Controls.Add(CboGRndOffVal)
        pnlInvoiceEntry.Controls.Add(Label80)
        pnlInvoiceEntry.Controls.Add(Label104)
        pnlInvoiceEntry.Controls.Add(CboTdsType)
        pnlInvoiceEntry.Controls.Add(Label85)
        pnlInvoiceEntry.Controls.Add(CboSRateOpt)
        pnlInvoiceEntry.Controls.Add(Label27)
        pnlInvoiceEntry.Controls.Add(Label54)
        pnlInvoiceEntry.Controls.Add(ChkChSame)
        pnlInvoiceEntry.Controls.Add(CboACommType)
        pnlInvoiceEntry.Controls.Add(TxtAL1)
        pnlInvoiceEntry.Controls.Add(Label84)
        pnlInvoiceEntry.Controls.Add(TxtAL2)
        pnlInvoiceEntry.Controls.Add(ChkICode)
        pnlInvoiceEntry.Controls.Add(Label83)
        pnlInvoiceEntry.Controls.Add(TxtAL3)
        pnlInvoiceEntry.Controls.Add(Label82)
        pnlInvoiceEntry.Controls.Add(Label44)
        pnlInvoiceEntry.Controls.Add(TxtAL4)
        pnlInvoiceEntry.Controls.Add(ChkOrdDelFocus)
        pnlInvoiceEntry.Controls.Add(ChkSize)
        pnlInvoiceEntry.Controls.Add(Label81)
        pnlInvoiceEntry.Controls.Add(TxtPerQty)
        pnlInvoiceEntry.Controls.Add(ChkPerQty)
        pnlInvoiceEntry.Controls.Add(TxtAL5)
        pnlInvoiceEntry.Controls.Add(chkGSTMax)
        pnlInvoiceEntry.Controls.Add(TxtMaxGLen)
        pnlInvoiceEntry.Controls.Add(btnAddLessMaster)
        pnlInvoiceEntry.Controls.Add(ChkDCStock)
        pnlInvoiceEntry.Controls.Add(ChkGGRate)
        pnlInvoiceEntry.Controls.Add(chkGSRate)
        pnlInvoiceEntry.Controls.Add(ChkEditGLen)
        pnlInvoiceEntry.Controls.Add(Label55)
        pnlInvoiceEntry.Controls.Add(ChkClubChNo)
        pnlInvoiceEntry.Controls.Add(ChkGImage)
        pnlInvoiceEntry.Controls.Add(chkRndOff)
        pnlInvoiceEntry.Controls.Add(Label172)
        pnlInvoiceEntry.Location = New System.Drawing.Point(1, 33)
        pnlInvoiceEntry.Name = "pnlInvoiceEntry"
        pnlInvoiceEntry.Size = New System.Drawing.Size(799, 484)
        pnlInvoiceEntry.TabIndex = 411
        pnlInvoiceEntry.Visible = False
        '
        'Label32
        '
        Label32.AutoSize = True
        Label32.Font = New System.Drawing.Font("Arial", 8.0!)
        Label32.ForeColor = System.Drawing.Color.Maroon
        Label32.Location = New System.Drawing.Point(11, 321)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(64, 14)
        Label32.TabIndex = 638
        Label32.Text = "Invoice TCS"
        '
        'cboTCSType
        '
        cboTCSType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboTCSType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboTCSType.FormattingEnabled = True
        cboTCSType.Items.AddRange(New Object() {"Taxable Value", "Invoice Value"})
        cboTCSType.Location = New System.Drawing.Point(76, 316)
        cboTCSType.Name = "cboTCSType"
        cboTCSType.Size = New System.Drawing.Size(79, 22)
        cboTCSType.TabIndex = 637
        '
        'Label58
        '
        Label58.BackColor = System.Drawing.Color.LightCyan
        Label58.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label58.Location = New System.Drawing.Point(6, 428)
        Label58.Name = "Label58"
        Label58.Size = New System.Drawing.Size(388, 14)
        Label58.TabIndex = 517
        Label58.Text = "OPTION FOR GST GOODS MASTER"
        Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkQtyDed
        '
        ChkQtyDed.AutoSize = True
        ChkQtyDed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChkQtyDed.ForeColor = System.Drawing.Color.Black
        ChkQtyDed.Location = New System.Drawing.Point(418, 343)
        ChkQtyDed.Name = "ChkQtyDed"
        ChkQtyDed.Size = New System.Drawing.Size(170, 18)
        ChkQtyDed.TabIndex = 542
        ChkQtyDed.Text = "Reduction in Qty. for invoice ?"
        ChkQtyDed.TextAlign = System.Drawing.ContentAlignment.TopCenter
        ChkQtyDed.UseVisualStyleBackColor = True
        '
        'TxtPTDiscStr
        '
        TxtPTDiscStr.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtPTDiscStr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPTDiscStr.ActiveForeColor = System.Drawing.Color.Black
        TxtPTDiscStr.AllowHelp = False
        TxtPTDiscStr.AllowsNegative = False
        TxtPTDiscStr.AllowsSpaces = True
        TxtPTDiscStr.AllowType = False
        TxtPTDiscStr.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtPTDiscStr.CharCase = True
        TxtPTDiscStr.conStr = Nothing
        TxtPTDiscStr.DecimalsPlaces = CType(0, Short)
        TxtPTDiscStr.Enabled = False
        TxtPTDiscStr.EnableHelpButton = False
        TxtPTDiscStr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtPTDiscStr.ForeColor = System.Drawing.Color.Black
        TxtPTDiscStr.HasParentCntrl = True
        TxtPTDiscStr.HelpFieldName = ""
        TxtPTDiscStr.HelpImage = Nothing
        TxtPTDiscStr.HelpKeyField = ""
        TxtPTDiscStr.InActiveBackColor = System.Drawing.Color.White
        TxtPTDiscStr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPTDiscStr.InActiveForeColor = System.Drawing.Color.Black
        TxtPTDiscStr.Location = New System.Drawing.Point(237, 364)
        TxtPTDiscStr.MaxLength = 15
        TxtPTDiscStr.MaxValue = 999999999999999.0R
        TxtPTDiscStr.MinValue = 0R
        TxtPTDiscStr.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flase
        TxtPTDiscStr.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.GeneralTy
        TxtPTDiscStr.Name = "TxtPTDiscStr"
        TxtPTDiscStr.OpenHelpUp = False
        TxtPTDiscStr.PinCode = False
        TxtPTDiscStr.Size = New System.Drawing.Size(106, 21)
        TxtPTDiscStr.TabIndex = 529
        TxtPTDiscStr.TableName = ""
        '
        'chkInvDefEDIT
        '
        chkInvDefEDIT.AutoSize = True
        chkInvDefEDIT.BackColor = System.Drawing.Color.Transparent
        chkInvDefEDIT.Font = New System.Drawing.Font("Arial", 8.0!)
        chkInvDefEDIT.ForeColor = System.Drawing.Color.Maroon
        chkInvDefEDIT.Location = New System.Drawing.Point(329, 335)
        chkInvDefEDIT.Name = "chkInvDefEDIT"
        chkInvDefEDIT.Size = New System.Drawing.Size(66, 32)
        chkInvDefEDIT.TabIndex = 636
        chkInvDefEDIT.TabStop = False
        chkInvDefEDIT.Text = "Autoedit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Agent"
        chkInvDefEDIT.UseVisualStyleBackColor = False
        '
        'Label185
        '
        Label185.AutoSize = True
        Label185.BackColor = System.Drawing.Color.Transparent
        Label185.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label185.Location = New System.Drawing.Point(418, 83)
        Label185.Name = "Label185"
        Label185.Size = New System.Drawing.Size(79, 14)
        Label185.TabIndex = 635
        Label185.Text = "PO Postal Addr"
        '
        'txtPOPostalAddr
        '
        txtPOPostalAddr.ActiveBackColor = System.Drawing.Color.LightYellow
        txtPOPostalAddr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        txtPOPostalAddr.ActiveForeColor = System.Drawing.Color.Black
        txtPOPostalAddr.AllowHelp = False
        txtPOPostalAddr.AllowsNegative = False
        txtPOPostalAddr.AllowsSpaces = True
        txtPOPostalAddr.AllowType = False
        txtPOPostalAddr.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        txtPOPostalAddr.CharCase = True
        txtPOPostalAddr.conStr = Nothing
        txtPOPostalAddr.DecimalsPlaces = CType(0, Short)
        txtPOPostalAddr.EnableHelpButton = False
        txtPOPostalAddr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtPOPostalAddr.ForeColor = System.Drawing.Color.Black
        txtPOPostalAddr.HasParentCntrl = True
        txtPOPostalAddr.HelpFieldName = ""
        txtPOPostalAddr.HelpImage = Nothing
        txtPOPostalAddr.HelpKeyField = ""
        txtPOPostalAddr.InActiveBackColor = System.Drawing.Color.White
        txtPOPostalAddr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        txtPOPostalAddr.InActiveForeColor = System.Drawing.Color.Black
        txtPOPostalAddr.Location = New System.Drawing.Point(509, 79)
        txtPOPostalAddr.MaxLength = 250
        txtPOPostalAddr.MaxValue = 999999999999999.0R
        txtPOPostalAddr.MinValue = 0R
        txtPOPostalAddr.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flase
        txtPOPostalAddr.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.GeneralTy
        txtPOPostalAddr.Name = "txtPOPostalAddr"
        txtPOPostalAddr.OpenHelpUp = False
        txtPOPostalAddr.PinCode = False
        txtPOPostalAddr.Size = New System.Drawing.Size(279, 20)
        txtPOPostalAddr.TabIndex = 633
        txtPOPostalAddr.TableName = ""
        '
        'TxtTCSAc
        '
        TxtTCSAc.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtTCSAc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtTCSAc.ActiveForeColor = System.Drawing.Color.Black
        TxtTCSAc.AllowHelp = False
        TxtTCSAc.AllowsNegative = False
        TxtTCSAc.AllowsSpaces = True
        TxtTCSAc.AllowType = False
        TxtTCSAc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtTCSAc.BackColor = System.Drawing.Color.White
        TxtTCSAc.BlankRowAdd = True
        TxtTCSAc.CharCase = True
        TxtTCSAc.ChkAll = Nothing
        TxtTCSAc.conStr = Nothing
        TxtTCSAc.DbCondition = "TYPE=15"
        TxtTCSAc.DbFieldNames = New String() {"PARTYNM", "CLBAL", "SRNO"}
        TxtTCSAc.DbFieldWidth = New Integer() {350, 120, 1}
        TxtTCSAc.DbGridHeadText = New String() {"TDS A/c", "Balance", "Srno"}
        TxtTCSAc.DbHelpSize = New System.Drawing.Size(0, 0)
        TxtTCSAc.DbSourceFile = "ACCYEAR.mdb"
        TxtTCSAc.DbSourceType = mySWTOOL.melraRel.DbSrcTy.BalanceTy
        TxtTCSAc.DbTableName = "BALANCE"
        TxtTCSAc.DecimalsPlaces = CType(0, Short)
        TxtTCSAc.EnableHelpButton = False
        TxtTCSAc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtTCSAc.ForeColor = System.Drawing.Color.Black
        TxtTCSAc.GrdHlp = Nothing
        TxtTCSAc.GridAllowSorted = True
        TxtTCSAc.HasParentCntrl = True
        TxtTCSAc.HelpFieldName = ""
        TxtTCSAc.HelpImage = Nothing
        TxtTCSAc.HelpKeyField = ""
        TxtTCSAc.InActiveBackColor = System.Drawing.Color.White
        TxtTCSAc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtTCSAc.InActiveForeColor = System.Drawing.Color.Black
        TxtTCSAc.Location = New System.Drawing.Point(509, 57)
        TxtTCSAc.MaxValue = 999999999999999.0R
        TxtTCSAc.MinValue = 0R
        TxtTCSAc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flase
        TxtTCSAc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.GeneralTy
        TxtTCSAc.Name = "TxtTCSAc"
        TxtTCSAc.OpenHelpUp = True
        TxtTCSAc.PinCode = False
        TxtTCSAc.ReadOnly = True
        TxtTCSAc.Size = New System.Drawing.Size(236, 20)
        TxtTCSAc.TabIndex = 632
        TxtTCSAc.TableName = ""
        TxtTCSAc.TxtSearch = Nothing
        '
        'lblTCSAc
        '
        lblTCSAc.AutoSize = True
        lblTCSAc.BackColor = System.Drawing.Color.Transparent
        lblTCSAc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTCSAc.Location = New System.Drawing.Point(418, 61)
        lblTCSAc.Name = "lblTCSAc"
        lblTCSAc.Size = New System.Drawing.Size(83, 14)
        lblTCSAc.TabIndex = 633
        lblTCSAc.Text = "Default TCS A/c"
        '
        'TxtTDSAc
        '
        TxtTDSAc.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtTDSAc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtTDSAc.ActiveForeColor = System.Drawing.Color.Black
        TxtTDSAc.AllowHelp = False
        TxtTDSAc.AllowsNegative = False
        TxtTDSAc.AllowsSpaces = True
        TxtTDSAc.AllowType = False
        TxtTDSAc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtTDSAc.BackColor = System.Drawing.Color.White
        TxtTDSAc.BlankRowAdd = True
        TxtTDSAc.CharCase = True
        TxtTDSAc.ChkAll = Nothing
        TxtTDSAc.conStr = Nothing
        TxtTDSAc.DbCondition = "TYPE=15"
        TxtTDSAc.DbFieldNames = New String() {"PARTYNM", "CLBAL", "SRNO"}
        TxtTDSAc.DbFieldWidth = New Integer() {350, 120, 1}
        TxtTDSAc.DbGridHeadText = New String() {"TDS A/c", "Balance", "Srno"}
        TxtTDSAc.DbHelpSize = New System.Drawing.Size(0, 0)
        TxtTDSAc.DbSourceFile = "ACCYEAR.mdb"
        TxtTDSAc.DbSourceType = mySWTOOL.melraRel.DbSrcTy.BalanceTy
        TxtTDSAc.DbTableName = "BALANCE"
        TxtTDSAc.DecimalsPlaces = CType(0, Short)
        TxtTDSAc.EnableHelpButton = False
        TxtTDSAc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtTDSAc.ForeColor = System.Drawing.Color.Black
        TxtTDSAc.GrdHlp = Nothing
        TxtTDSAc.GridAllowSorted = True
        TxtTDSAc.HasParentCntrl = True
        TxtTDSAc.HelpFieldName = ""
        TxtTDSAc.HelpImage = Nothing
        TxtTDSAc.HelpKeyField = ""
        TxtTDSAc.InActiveBackColor = System.Drawing.Color.White
        TxtTDSAc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtTDSAc.InActiveForeColor = System.Drawing.Color.Black
        TxtTDSAc.Location = New System.Drawing.Point(509, 35)
        TxtTDSAc.MaxValue = 999999999999999.0R
        TxtTDSAc.MinValue = 0R
        TxtTDSAc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flase
        TxtTDSAc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.GeneralTy
        TxtTDSAc.Name = "TxtTDSAc"
        TxtTDSAc.OpenHelpUp = True
        TxtTDSAc.PinCode = False
        TxtTDSAc.ReadOnly = True
        TxtTDSAc.Size = New System.Drawing.Size(236, 20)
        TxtTDSAc.TabIndex = 630
        TxtTDSAc.TableName = ""
        TxtTDSAc.TxtSearch = Nothing
        '
        'lblTDSAc
        '
        lblTDSAc.AutoSize = True
        lblTDSAc.BackColor = System.Drawing.Color.Transparent
        lblTDSAc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTDSAc.Location = New System.Drawing.Point(418, 38)
        lblTDSAc.Name = "lblTDSAc"
        lblTDSAc.Size = New System.Drawing.Size(83, 14)
        lblTDSAc.TabIndex = 631
        lblTDSAc.Text = "Default TDS A/c"
        '
        'chkSPOSAllowDiff
        '
        chkSPOSAllowDiff.AutoSize = True
        chkSPOSAllowDiff.Font = New System.Drawing.Font("Arial", 8.0!)
        chkSPOSAllowDiff.ForeColor = System.Drawing.Color.Black
        chkSPOSAllowDiff.Location = New System.Drawing.Point(11, 408)
        chkSPOSAllowDiff.Name = "chkSPOSAllowDiff"
        chkSPOSAllowDiff.Size = New System.Drawing.Size(262, 18)
        chkSPOSAllowDiff.TabIndex = 629
        chkSPOSAllowDiff.Text = "Assign state of Shipping Address to POS (if any)"
        chkSPOSAllowDiff.TextAlign = System.Drawing.ContentAlignment.TopCenter
        chkSPOSAllowDiff.UseVisualStyleBackColor = True
        '
        'ChkGoodsCuttingDet
        '
        ChkGoodsCuttingDet.AutoSize = True
        ChkGoodsCuttingDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChkGoodsCuttingDet.ForeColor = System.Drawing.Color.Navy
        ChkGoodsCuttingDet.Location = New System.Drawing.Point(649, 223)
        ChkGoodsCuttingDet.Name = "ChkGoodsCuttingDet"
        ChkGoodsCuttingDet.Size = New System.Drawing.Size(131, 18)
        ChkGoodsCuttingDet.TabIndex = 628
        ChkGoodsCuttingDet.Text = "Goods Cutting detail ?"
        ChkGoodsCuttingDet.UseVisualStyleBackColor = True
        '
        'Label171
        '
        Label171.AutoSize = True
        Label171.BackColor = System.Drawing.Color.LightYellow
        Label171.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label171.Location = New System.Drawing.Point(679, 265)
        Label171.Name = "Label171"
        Label171.Size = New System.Drawing.Size(72, 28)
        Label171.TabIndex = 626
        Label171.Text = "Goods Name" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Not Require ?"
        '
        'chkPInvGDet
        '
        chkPInvGDet.AutoSize = True
        chkPInvGDet.BackColor = System.Drawing.Color.LightYellow
        chkPInvGDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkPInvGDet.ForeColor = System.Drawing.Color.Black
        chkPInvGDet.Location = New System.Drawing.Point(689, 317)
        chkPInvGDet.Name = "chkPInvGDet"
        chkPInvGDet.Size = New System.Drawing.Size(72, 18)
        chkPInvGDet.TabIndex = 625
        chkPInvGDet.Text = "Purchase"
        chkPInvGDet.TextAlign = System.Drawing.ContentAlignment.TopCenter
        chkPInvGDet.UseVisualStyleBackColor = False
        '
        'chkSInvGDet
        '
        chkSInvGDet.AutoSize = True
        chkSInvGDet.BackColor = System.Drawing.Color.LightYellow
        chkSInvGDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkSInvGDet.ForeColor = System.Drawing.Color.Black
        chkSInvGDet.Location = New System.Drawing.Point(689, 296)
        chkSInvGDet.Name = "chkSInvGDet"
        chkSInvGDet.Size = New System.Drawing.Size(53, 18)
        chkSInvGDet.TabIndex = 624
        chkSInvGDet.Text = "Sales"
        chkSInvGDet.TextAlign = System.Drawing.ContentAlignment.TopCenter
        chkSInvGDet.UseVisualStyleBackColor = False
        '
        'btnTitleChange
        '
        btnTitleChange.BackColor = System.Drawing.Color.AliceBlue
        btnTitleChange.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        btnTitleChange.FlatAppearance.BorderSize = 3
        btnTitleChange.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnTitleChange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        btnTitleChange.Location = New System.Drawing.Point(417, 451)
        btnTitleChange.Name = "btnTitleChange"
        btnTitleChange.Size = New System.Drawing.Size(359, 27)
        btnTitleChange.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Color
        btnTitleChange.TabIndex = 545
        btnTitleChange.TabStop = False
        btnTitleChange.Text = "Change in Title and Additional Column(s)"
        btnTitleChange.UseVisualStyleBackColor = False
        '
        'ChkBindPSGrid
        '
        ChkBindPSGrid.AutoSize = True
        ChkBindPSGrid.BackColor = System.Drawing.Color.Transparent
        ChkBindPSGrid.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChkBindPSGrid.ForeColor = System.Drawing.Color.Maroon
        ChkBindPSGrid.Location = New System.Drawing.Point(273, 465)
        ChkBindPSGrid.Name = "ChkBindPSGrid"
        ChkBindPSGrid.Size = New System.Drawing.Size(134, 18)
        ChkBindPSGrid.TabIndex = 623
        ChkBindPSGrid.TabStop = False
        ChkBindPSGrid.Text = "Speedup Invoice Entry"
        ChkBindPSGrid.UseVisualStyleBackColor = False
        '
        'Label166
        '
        Label166.AutoSize = True
        Label166.BackColor = System.Drawing.Color.White
        Label166.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label166.Location = New System.Drawing.Point(416, 123)
        Label166.Name = "Label166"
        Label166.Size = New System.Drawing.Size(162, 14)
        Label166.TabIndex = 622
        Label166.Text = "Stock update at Delivery Challan"
        '
        'ChkDCStockIN
        '
        ChkDCStockIN.AutoSize = True
        ChkDCStockIN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChkDCStockIN.ForeColor = System.Drawing.Color.Black
        ChkDCStockIN.Location = New System.Drawing.Point(659, 121)
        ChkDCStockIN.Name = "ChkDCStockIN"
        ChkDCStockIN.Size = New System.Drawing.Size(89, 18)
        ChkDCStockIN.TabIndex = 621
        ChkDCStockIN.Text = "Purchase DC"
        ChkDCStockIN.TextAlign = System.Drawing.ContentAlignment.TopCenter
        ChkDCStockIN.UseVisualStyleBackColor = True
        '
        'ChkPurcRate
        '
        ChkPurcRate.AutoSize = True
        ChkPurcRate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChkPurcRate.ForeColor = System.Drawing.Color.Maroon
        ChkPurcRate.Location = New System.Drawing.Point(418, 408)
        ChkPurcRate.Name = "ChkPurcRate"
        ChkPurcRate.Size = New System.Drawing.Size(288, 18)
        ChkPurcRate.TabIndex = 620
        ChkPurcRate.Text = "Entry of Purchase rate while preparing sales Invoice ?"
        ChkPurcRate.UseVisualStyleBackColor = True
        '
        'chkInvEntMon
        '
        chkInvEntMon.AutoSize = True
        chkInvEntMon.BackColor = System.Drawing.Color.Transparent
        chkInvEntMon.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkInvEntMon.Location = New System.Drawing.Point(418, 428)
        chkInvEntMon.Name = "chkInvEntMon"
        chkInvEntMon.Size = New System.Drawing.Size(290, 18)
        chkInvEntMon.TabIndex = 619
        chkInvEntMon.TabStop = False
        chkInvEntMon.Text = "Open running month entries in Purchase & Sale Invoice"
        chkInvEntMon.UseMnemonic = False
        chkInvEntMon.UseVisualStyleBackColor = False
        '
        'ChkViewAllGds
        '
        ChkViewAllGds.AutoSize = True
        ChkViewAllGds.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChkViewAllGds.ForeColor = System.Drawing.Color.Maroon
        ChkViewAllGds.Location = New System.Drawing.Point(594, 388)
        ChkViewAllGds.Name = "ChkViewAllGds"
        ChkViewAllGds.Size = New System.Drawing.Size(179, 18)
        ChkViewAllGds.TabIndex = 617
        ChkViewAllGds.Text = "View only Party goods in help ?"
        ChkViewAllGds.UseVisualStyleBackColor = True
        '
        'ChkPartyGds
        '
        ChkPartyGds.AutoSize = True
        ChkPartyGds.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChkPartyGds.ForeColor = System.Drawing.Color.Maroon
        ChkPartyGds.Location = New System.Drawing.Point(418, 388)
        ChkPartyGds.Name = "ChkPartyGds"
        ChkPartyGds.Size = New System.Drawing.Size(158, 18)
        ChkPartyGds.TabIndex = 616
        ChkPartyGds.Text = "Party wise Goods master ?"
        ChkPartyGds.UseVisualStyleBackColor = True
        '
        'Label116
        '
        Label116.AutoSize = True
        Label116.BackColor = System.Drawing.Color.Transparent
        Label116.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label116.Location = New System.Drawing.Point(603, 344)
        Label116.Name = "Label116"
        Label116.Size = New System.Drawing.Size(40, 14)
        Label116.TabIndex = 544
        Label116.Text = "Prompt"
        '
        'TxtQDeduct
        '
        TxtQDeduct.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtQDeduct.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtQDeduct.ActiveForeColor = System.Drawing.Color.Black
        TxtQDeduct.AllowHelp = False
        TxtQDeduct.AllowsNegative = False
        TxtQDeduct.AllowsSpaces = True
        TxtQDeduct.AllowType = False
        TxtQDeduct.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtQDeduct.CharCase = True
        TxtQDeduct.conStr = Nothing
        TxtQDeduct.DecimalsPlaces = CType(0, Short)
        TxtQDeduct.EnableHelpButton = False
        TxtQDeduct.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtQDeduct.ForeColor = System.Drawing.Color.Black
        TxtQDeduct.HasParentCntrl = True
        TxtQDeduct.HelpFieldName = ""
        TxtQDeduct.HelpImage = Nothing
        TxtQDeduct.HelpKeyField = ""
        TxtQDeduct.InActiveBackColor = System.Drawing.Color.White
        TxtQDeduct.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtQDeduct.InActiveForeColor = System.Drawing.Color.Black
        TxtQDeduct.Location = New System.Drawing.Point(658, 341)
        TxtQDeduct.MaxLength = 15
        TxtQDeduct.MaxValue = 999999999999999.0R
        TxtQDeduct.MinValue = 0R
        TxtQDeduct.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flase
        TxtQDeduct.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.GeneralTy
        TxtQDeduct.Name = "TxtQDeduct"
        TxtQDeduct.OpenHelpUp = False
        TxtQDeduct.PinCode = False
        TxtQDeduct.Size = New System.Drawing.Size(118, 20)
        TxtQDeduct.TabIndex = 543
        TxtQDeduct.TableName = ""
        '
        'ChkQtyFormula
        '
        ChkQtyFormula.AutoSize = True
        ChkQtyFormula.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChkQtyFormula.Location = New System.Drawing.Point(418, 367)
        ChkQtyFormula.Name = "ChkQtyFormula"
        ChkQtyFormula.Size = New System.Drawing.Size(305, 18)
        ChkQtyFormula.TabIndex = 541
        ChkQtyFormula.Text = "Auto deduct stock from goods as per formla (if entered) ?"
        ChkQtyFormula.UseVisualStyleBackColor = True
        '
        'TxtAgCommAc
        '
        TxtAgCommAc.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtAgCommAc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtAgCommAc.ActiveForeColor = System.Drawing.Color.Black
        TxtAgCommAc.AllowHelp = False
        TxtAgCommAc.AllowsNegative = False
        TxtAgCommAc.AllowsSpaces = True
        TxtAgCommAc.AllowType = False
        TxtAgCommAc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtAgCommAc.BackColor = System.Drawing.Color.White
        TxtAgCommAc.BlankRowAdd = False
        TxtAgCommAc.CharCase = True
        TxtAgCommAc.ChkAll = Nothing
        TxtAgCommAc.conStr = Nothing
        TxtAgCommAc.DbCondition = "TYPE=1"
        TxtAgCommAc.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        TxtAgCommAc.DbFieldWidth = New Integer() {350, 120, 120, 1, 1}
        TxtAgCommAc.DbGridHeadText = New String() {"Agent A/c", "A/c Type", "Balance", "Type", "Srno"}
        TxtAgCommAc.DbHelpSize = New System.Drawing.Size(0, 0)
        TxtAgCommAc.DbSourceFile = "ACCYEAR.mdb"
        TxtAgCommAc.DbSourceType = mySWTOOL.melraRel.DbSrcTy.BalanceTy
        TxtAgCommAc.DbTableName = "BALANCE"
        TxtAgCommAc.DecimalsPlaces = CType(0, Short)
        TxtAgCommAc.Enabled = False
        TxtAgCommAc.EnableHelpButton = False
        TxtAgCommAc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtAgCommAc.ForeColor = System.Drawing.Color.Black
        TxtAgCommAc.GrdHlp = Nothing
        TxtAgCommAc.GridAllowSorted = True
        TxtAgCommAc.HasParentCntrl = True
        TxtAgCommAc.HelpFieldName = ""
        TxtAgCommAc.HelpImage = Nothing
        TxtAgCommAc.HelpKeyField = ""
        TxtAgCommAc.InActiveBackColor = System.Drawing.Color.White
        TxtAgCommAc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtAgCommAc.InActiveForeColor = System.Drawing.Color.Black
        TxtAgCommAc.Location = New System.Drawing.Point(186, 341)
        TxtAgCommAc.MaxValue = 999999999999999.0R
        TxtAgCommAc.MinValue = 0R
        TxtAgCommAc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flase
        TxtAgCommAc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.GeneralTy
        TxtAgCommAc.Name = "TxtAgCommAc"
        TxtAgCommAc.OpenHelpUp = True
        TxtAgCommAc.PinCode = False
        TxtAgCommAc.ReadOnly = True
        TxtAgCommAc.Size = New System.Drawing.Size(135, 21)
        TxtAgCommAc.TabIndex = 537
        TxtAgCommAc.TableName = ""
        TxtAgCommAc.TxtSearch = Nothing
        '
        'chkAuditFlag
        '
        chkAuditFlag.AutoSize = True
        chkAuditFlag.Font = New System.Drawing.Font("Arial", 8.0!)
        chkAuditFlag.ForeColor = System.Drawing.Color.Black
        chkAuditFlag.Location = New System.Drawing.Point(255, 317)
        chkAuditFlag.Name = "chkAuditFlag"
        chkAuditFlag.Size = New System.Drawing.Size(95, 18)
        chkAuditFlag.TabIndex = 540
        chkAuditFlag.Text = "Allow Auditing"
        chkAuditFlag.TextAlign = System.Drawing.ContentAlignment.TopCenter
        chkAuditFlag.UseVisualStyleBackColor = True
        '
        'ChkAgComm
        '
        ChkAgComm.AutoSize = True
        ChkAgComm.Font = New System.Drawing.Font("Arial", 8.0!)
        ChkAgComm.ForeColor = System.Drawing.Color.Black
        ChkAgComm.Location = New System.Drawing.Point(11, 344)
        ChkAgComm.Name = "ChkAgComm"
        ChkAgComm.Size = New System.Drawing.Size(178, 18)
        ChkAgComm.TabIndex = 539
        ChkAgComm.Text = "A/c effect of Agent commission"
        ChkAgComm.TextAlign = System.Drawing.ContentAlignment.TopCenter
        ChkAgComm.UseVisualStyleBackColor = True
        '
        'ChkDupSup
        '
        ChkDupSup.AutoSize = True
        ChkDupSup.Font = New System.Drawing.Font("Arial", 8.0!)
        ChkDupSup.ForeColor = System.Drawing.Color.Black
        ChkDupSup.Location = New System.Drawing.Point(255, 293)
        ChkDupSup.Name = "ChkDupSup"
        ChkDupSup.Size = New System.Drawing.Size(141, 18)
        ChkDupSup.TabIndex = 533
        ChkDupSup.Text = "Allow duplicate supplier"
        ChkDupSup.TextAlign = System.Drawing.ContentAlignment.TopCenter
        ChkDupSup.UseVisualStyleBackColor = True
        '
        'ChkDupCust
        '
        ChkDupCust.AutoSize = True
        ChkDupCust.Font = New System.Drawing.Font("Arial", 8.0!)
        ChkDupCust.ForeColor = System.Drawing.Color.Black
        ChkDupCust.Location = New System.Drawing.Point(255, 270)
        ChkDupCust.Name = "ChkDupCust"
        ChkDupCust.Size = New System.Drawing.Size(148, 18)
        ChkDupCust.TabIndex = 532
        ChkDupCust.Text = "Allow duplicate customer"
        ChkDupCust.TextAlign = System.Drawing.ContentAlignment.TopCenter
        ChkDupCust.UseVisualStyleBackColor = True
        '
        'ChkInvGrid
        '
        ChkInvGrid.AutoSize = True
        ChkInvGrid.BackColor = System.Drawing.Color.Transparent
        ChkInvGrid.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChkInvGrid.ForeColor = System.Drawing.Color.Maroon
        ChkInvGrid.Location = New System.Drawing.Point(418, 283)
        ChkInvGrid.Name = "ChkInvGrid"
        ChkInvGrid.Size = New System.Drawing.Size(178, 18)
        ChkInvGrid.TabIndex = 531
        ChkInvGrid.TabStop = False
        ChkInvGrid.Text = "Goods Entry in Tabular format ?"
        ChkInvGrid.UseVisualStyleBackColor = False
        '
        'TxtSTDiscStr
        '
        TxtSTDiscStr.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtSTDiscStr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtSTDiscStr.ActiveForeColor = System.Drawing.Color.Black
        TxtSTDiscStr.AllowHelp = False
        TxtSTDiscStr.AllowsNegative = False
        TxtSTDiscStr.AllowsSpaces = True
        TxtSTDiscStr.AllowType = False
        TxtSTDiscStr.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtSTDiscStr.CharCase = True
        TxtSTDiscStr.conStr = Nothing
        TxtSTDiscStr.DecimalsPlaces = CType(0, Short)
        TxtSTDiscStr.Enabled = False
        TxtSTDiscStr.EnableHelpButton = False
        TxtSTDiscStr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtSTDiscStr.ForeColor = System.Drawing.Color.Black
        TxtSTDiscStr.HasParentCntrl = True
        TxtSTDiscStr.HelpFieldName = ""
        TxtSTDiscStr.HelpImage = Nothing
        TxtSTDiscStr.HelpKeyField = ""
        TxtSTDiscStr.InActiveBackColor = System.Drawing.Color.White
        TxtSTDiscStr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtSTDiscStr.InActiveForeColor = System.Drawing.Color.Black
        TxtSTDiscStr.Location = New System.Drawing.Point(237, 387)
        TxtSTDiscStr.MaxLength = 15
        TxtSTDiscStr.MaxValue = 999999999999999.0R
        TxtSTDiscStr.MinValue = 0R
        TxtSTDiscStr.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flase
        TxtSTDiscStr.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.GeneralTy
        TxtSTDiscStr.Name = "TxtSTDiscStr"
        TxtSTDiscStr.OpenHelpUp = False
        TxtSTDiscStr.PinCode = False
        TxtSTDiscStr.Size = New System.Drawing.Size(106, 21)
        TxtSTDiscStr.TabIndex = 530
        TxtSTDiscStr.TableName = ""
        '
        'ChkSalInvDisc
        '
        ChkSalInvDisc.AutoSize = True
        ChkSalInvDisc.Font = New System.Drawing.Font("Arial", 8.0!)
        ChkSalInvDisc.ForeColor = System.Drawing.Color.Black
        ChkSalInvDisc.Location = New System.Drawing.Point(11, 388)
        ChkSalInvDisc.Name = "ChkSalInvDisc"
        ChkSalInvDisc.Size = New System.Drawing.Size(205, 18)
        ChkSalInvDisc.TabIndex = 528
        ChkSalInvDisc.Text = "Discount on Total Sale Invoice Value?"
        ChkSalInvDisc.TextAlign = System.Drawing.ContentAlignment.TopCenter
        ChkSalInvDisc.UseVisualStyleBackColor = True
        '
        'ChkPurInvDisc
        '
        ChkPurInvDisc.AutoSize = True
        ChkPurInvDisc.Font = New System.Drawing.Font("Arial", 8.0!)
        ChkPurInvDisc.ForeColor = System.Drawing.Color.Black
        ChkPurInvDisc.Location = New System.Drawing.Point(11, 365)
        ChkPurInvDisc.Name = "ChkPurInvDisc"
        ChkPurInvDisc.Size = New System.Drawing.Size(230, 18)
        ChkPurInvDisc.TabIndex = 527
        ChkPurInvDisc.Text = "Discount on Total Purchase Invoice Value?"
        ChkPurInvDisc.TextAlign = System.Drawing.ContentAlignment.TopCenter
        ChkPurInvDisc.UseVisualStyleBackColor = True
        '
        'Label66
        '
        Label66.AutoSize = True
        Label66.BackColor = System.Drawing.Color.White
        Label66.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label66.Location = New System.Drawing.Point(418, 304)
        Label66.Name = "Label66"
        Label66.Size = New System.Drawing.Size(121, 14)
        Label66.TabIndex = 526
        Label66.Text = "Default entry for Goods"
        '
        'RdValue
        '
        RdValue.AutoSize = True
        RdValue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RdValue.Location = New System.Drawing.Point(552, 323)
        RdValue.Name = "RdValue"
        RdValue.Size = New System.Drawing.Size(85, 18)
    End Sub


End Class
End Namespace
