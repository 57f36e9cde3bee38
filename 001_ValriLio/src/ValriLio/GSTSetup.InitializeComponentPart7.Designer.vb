Namespace ValriLio
Partial Class GSTSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        RdValue.TabIndex = 525
        RdValue.Text = "Gross Value"
        RdValue.UseVisualStyleBackColor = True
        '
        'RdRate
        '
        RdRate.AutoSize = True
        RdRate.Checked = True
        RdRate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RdRate.Location = New System.Drawing.Point(552, 303)
        RdRate.Name = "RdRate"
        RdRate.Size = New System.Drawing.Size(73, 18)
        RdRate.TabIndex = 524
        RdRate.TabStop = True
        RdRate.Text = "Rate / Qty"
        RdRate.UseVisualStyleBackColor = True
        '
        'txtCompRt
        '
        txtCompRt.ActiveBackColor = System.Drawing.Color.LightYellow
        txtCompRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        txtCompRt.ActiveForeColor = System.Drawing.Color.Black
        txtCompRt.AllowHelp = False
        txtCompRt.AllowsNegative = False
        txtCompRt.AllowsSpaces = True
        txtCompRt.AllowType = False
        txtCompRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        txtCompRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtCompRt.CharCase = False
        txtCompRt.conStr = Nothing
        txtCompRt.DecimalsPlaces = CType(2, Short)
        txtCompRt.EnableHelpButton = False
        txtCompRt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCompRt.ForeColor = System.Drawing.Color.Black
        txtCompRt.HasParentCntrl = True
        txtCompRt.HelpFieldName = ""
        txtCompRt.HelpImage = Nothing
        txtCompRt.HelpKeyField = ""
        txtCompRt.InActiveBackColor = System.Drawing.Color.White
        txtCompRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        txtCompRt.InActiveForeColor = System.Drawing.Color.Black
        txtCompRt.Location = New System.Drawing.Point(303, 221)
        txtCompRt.MaxLength = 11
        txtCompRt.MaxValue = 999999999999999R
        txtCompRt.MinValue = 0R
        txtCompRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumeric
        txtCompRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myONLY
        txtCompRt.Name = "txtCompRt"
        txtCompRt.OpenHelpUp = False
        txtCompRt.PinCode = False
        txtCompRt.Size = New System.Drawing.Size(62, 21)
        txtCompRt.TabIndex = 124
        txtCompRt.TableName = ""
        txtCompRt.Text = "0"
        txtCompRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label65
        '
        Label65.AutoSize = True
        Label65.BackColor = System.Drawing.Color.White
        Label65.Font = New System.Drawing.Font("Arial", 8.0!)
        Label65.ForeColor = System.Drawing.Color.Maroon
        Label65.Location = New System.Drawing.Point(300, 188)
        Label65.Name = "Label65"
        Label65.Size = New System.Drawing.Size(65, 28)
        Label65.TabIndex = 523
        Label65.Text = "GST Rate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Composite)"
        Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Label57.BackColor = System.Drawing.Color.LightCyan
        Label57.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label57.Location = New System.Drawing.Point(412, 103)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(377, 14)
        Label57.TabIndex = 516
        Label57.Text = "OPTION FOR GOODS ENTRY IN INVOICE"
        Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Label56.BackColor = System.Drawing.Color.LightCyan
        Label56.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label56.Location = New System.Drawing.Point(12, 37)
        Label56.Name = "Label56"
        Label56.Size = New System.Drawing.Size(388, 14)
        Label56.TabIndex = 515
        Label56.Text = "OPTION FOR INVOICE ENTRY MODULE"
        Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StylishButton1
        '
        StylishButton1.BackColor = System.Drawing.Color.AliceBlue
        StylishButton1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        StylishButton1.FlatAppearance.BorderSize = 3
        StylishButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        StylishButton1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        StylishButton1.Location = New System.Drawing.Point(728, 6)
        StylishButton1.Name = "StylishButton1"
        StylishButton1.Size = New System.Drawing.Size(62, 22)
        StylishButton1.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.myBack
        StylishButton1.TabIndex = 635
        StylishButton1.TabStop = False
        StylishButton1.Text = "Back"
        StylishButton1.UseVisualStyleBackColor = False
        '
        'Label55
        '
        Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Label55.Dock = System.Windows.Forms.DockStyle.Top
        Label55.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label55.ForeColor = System.Drawing.Color.Black
        Label55.Location = New System.Drawing.Point(0, 0)
        Label55.Name = "Label55"
        Label55.Size = New System.Drawing.Size(799, 33)
        Label55.TabIndex = 514
        Label55.Text = "INVOICE ENTRY OPTION"
        Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkClubChNo
        '
        ChkClubChNo.AutoSize = True
        ChkClubChNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChkClubChNo.ForeColor = System.Drawing.Color.Maroon
        ChkClubChNo.Location = New System.Drawing.Point(418, 242)
        ChkClubChNo.Name = "ChkClubChNo"
        ChkClubChNo.Size = New System.Drawing.Size(319, 18)
        ChkClubChNo.TabIndex = 518
        ChkClubChNo.Text = "Club same goods in one record of Multiple challan selection ?"
        ChkClubChNo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        ChkClubChNo.UseVisualStyleBackColor = True
        '
        'Label172
        '
        Label172.BackColor = System.Drawing.Color.LightYellow
        Label172.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label172.Location = New System.Drawing.Point(675, 257)
        Label172.Name = "Label172"
        Label172.Size = New System.Drawing.Size(98, 81)
        Label172.TabIndex = 627
        Label172.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtIntrCode
        '
        txtIntrCode.ActiveBackColor = System.Drawing.Color.LightYellow
        txtIntrCode.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        txtIntrCode.ActiveForeColor = System.Drawing.Color.Black
        txtIntrCode.AllowHelp = False
        txtIntrCode.AllowsNegative = False
        txtIntrCode.AllowsSpaces = True
        txtIntrCode.AllowType = False
        txtIntrCode.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        txtIntrCode.CharCase = True
        txtIntrCode.conStr = Nothing
        txtIntrCode.DecimalsPlaces = CType(0, Short)
        txtIntrCode.EnableHelpButton = False
        txtIntrCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtIntrCode.ForeColor = System.Drawing.Color.Black
        txtIntrCode.HasParentCntrl = True
        txtIntrCode.HelpFieldName = ""
        txtIntrCode.HelpImage = Nothing
        txtIntrCode.HelpKeyField = ""
        txtIntrCode.InActiveBackColor = System.Drawing.Color.White
        txtIntrCode.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        txtIntrCode.InActiveForeColor = System.Drawing.Color.Black
        txtIntrCode.Location = New System.Drawing.Point(680, 112)
        txtIntrCode.MaxLength = 15
        txtIntrCode.MaxValue = 999999999999999R
        txtIntrCode.MinValue = 0R
        txtIntrCode.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myALPHA_NUMERIC
        txtIntrCode.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myONLY
        txtIntrCode.Name = "txtIntrCode"
        txtIntrCode.OpenHelpUp = False
        txtIntrCode.PinCode = False
        txtIntrCode.Size = New System.Drawing.Size(103, 21)
        txtIntrCode.TabIndex = 28
        txtIntrCode.TableName = ""
        '
        'Label62
        '
        Label62.AutoSize = True
        Label62.BackColor = System.Drawing.Color.White
        Label62.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label62.Location = New System.Drawing.Point(627, 115)
        Label62.Name = "Label62"
        Label62.Size = New System.Drawing.Size(50, 15)
        Label62.TabIndex = 521
        Label62.Text = "G-Code"
        '
        'Label63
        '
        Label63.AutoSize = True
        Label63.BackColor = System.Drawing.Color.White
        Label63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label63.Location = New System.Drawing.Point(411, 116)
        Label63.Name = "Label63"
        Label63.Size = New System.Drawing.Size(58, 15)
        Label63.TabIndex = 522
        Label63.Text = "Vendor Id"
        '
        'txtVendorId
        '
        txtVendorId.ActiveBackColor = System.Drawing.Color.LightYellow
        txtVendorId.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        txtVendorId.ActiveForeColor = System.Drawing.Color.Black
        txtVendorId.AllowHelp = False
        txtVendorId.AllowsNegative = False
        txtVendorId.AllowsSpaces = True
        txtVendorId.AllowType = False
        txtVendorId.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        txtVendorId.CharCase = True
        txtVendorId.conStr = Nothing
        txtVendorId.DecimalsPlaces = CType(0, Short)
        txtVendorId.EnableHelpButton = False
        txtVendorId.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtVendorId.ForeColor = System.Drawing.Color.Black
        txtVendorId.HasParentCntrl = True
        txtVendorId.HelpFieldName = ""
        txtVendorId.HelpImage = Nothing
        txtVendorId.HelpKeyField = ""
        txtVendorId.InActiveBackColor = System.Drawing.Color.White
        txtVendorId.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        txtVendorId.InActiveForeColor = System.Drawing.Color.Black
        txtVendorId.Location = New System.Drawing.Point(512, 112)
        txtVendorId.MaxLength = 15
        txtVendorId.MaxValue = 999999999999999R
        txtVendorId.MinValue = 0R
        txtVendorId.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myALPHA_NUMERIC
        txtVendorId.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myONLY
        txtVendorId.Name = "txtVendorId"
        txtVendorId.OpenHelpUp = False
        txtVendorId.PinCode = False
        txtVendorId.Size = New System.Drawing.Size(110, 21)
        txtVendorId.TabIndex = 27
        txtVendorId.TableName = ""
        '
        'PnlHelpSetup
        '
        PnlHelpSetup.BackColor = System.Drawing.Color.White
        PnlHelpSetup.Controls.Add(PnlGDType)
        PnlHelpSetup.Controls.Add(TxtIParty)
        PnlHelpSetup.Controls.Add(LblPARTY)
        PnlHelpSetup.Controls.Add(PnlPartyHelpCol)
        PnlHelpSetup.Controls.Add(ChkPartyHelpCol)
        PnlHelpSetup.Controls.Add(PnlGdHelpCol)
        PnlHelpSetup.Controls.Add(ChkGdHelpCol)
        PnlHelpSetup.Location = New System.Drawing.Point(0, 31)
        PnlHelpSetup.Name = "PnlHelpSetup"
        PnlHelpSetup.Size = New System.Drawing.Size(800, 486)
        PnlHelpSetup.TabIndex = 538
        PnlHelpSetup.Visible = False
        '
        'PnlGDType
        '
        PnlGDType.BackColor = System.Drawing.Color.Linen
        PnlGDType.Controls.Add(RdFWP)
        PnlGDType.Controls.Add(RdFTR)
        PnlGDType.Controls.Add(RdFFG)
        PnlGDType.Controls.Add(RdFRw)
        PnlGDType.Location = New System.Drawing.Point(420, 412)
        PnlGDType.Name = "PnlGDType"
        PnlGDType.Size = New System.Drawing.Size(349, 24)
        PnlGDType.TabIndex = 571
        '
        'RdFWP
        '
        RdFWP.AutoSize = True
        RdFWP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RdFWP.Location = New System.Drawing.Point(302, 4)
        RdFWP.Name = "RdFWP"
        RdFWP.Size = New System.Drawing.Size(43, 18)
        RdFWP.TabIndex = 4
        RdFWP.Text = "WIP"
        RdFWP.UseVisualStyleBackColor = True
        '
        'RdFTR
        '
        RdFTR.AutoSize = True
        RdFTR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RdFTR.Location = New System.Drawing.Point(213, 4)
        RdFTR.Name = "RdFTR"
        RdFTR.Size = New System.Drawing.Size(83, 18)
        RdFTR.TabIndex = 3
        RdFTR.Text = "Trading Item"
        RdFTR.UseVisualStyleBackColor = True
        '
        'RdFFG
        '
        RdFFG.AutoSize = True
        RdFFG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RdFFG.Location = New System.Drawing.Point(102, 4)
        RdFFG.Name = "RdFFG"
        RdFFG.Size = New System.Drawing.Size(105, 18)
        RdFFG.TabIndex = 2
        RdFFG.Text = "Finished Product"
        RdFFG.UseVisualStyleBackColor = True
        '
        'RdFRw
        '
        RdFRw.AutoSize = True
        RdFRw.Checked = True
        RdFRw.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RdFRw.Location = New System.Drawing.Point(8, 4)
        RdFRw.Name = "RdFRw"
        RdFRw.Size = New System.Drawing.Size(88, 18)
        RdFRw.TabIndex = 1
        RdFRw.TabStop = True
        RdFRw.Text = "Raw Material"
        RdFRw.UseVisualStyleBackColor = True
        '
        'TxtIParty
        '
        TxtIParty.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtIParty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtIParty.ActiveForeColor = System.Drawing.Color.Black
        TxtIParty.AllowHelp = False
        TxtIParty.AllowsNegative = False
        TxtIParty.AllowsSpaces = True
        TxtIParty.AllowType = False
        TxtIParty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtIParty.BackColor = System.Drawing.Color.White
        TxtIParty.BlankRowAdd = False
        TxtIParty.CharCase = True
        TxtIParty.ChkAll = Nothing
        TxtIParty.conStr = Nothing
        TxtIParty.DbCondition = ""
        TxtIParty.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "TYPE", "SRNO"}
        TxtIParty.DbFieldWidth = New Integer() {400, 150, 120, 120, 50, 50}
        TxtIParty.DbGridHeadText = New String() {"Party A/c", "A/c Type", "Balance", "Area", "Type", "Srno"}
        TxtIParty.DbHelpSize = New System.Drawing.Size(0, 0)
        TxtIParty.DbSourceFile = "ACCYEAR.mdb"
        TxtIParty.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccDb
        TxtIParty.DbTableName = "BALANCE"
        TxtIParty.DecimalsPlaces = CType(0, Short)
        TxtIParty.EnableHelpButton = False
        TxtIParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtIParty.ForeColor = System.Drawing.Color.Black
        TxtIParty.GrdHlp = Nothing
        TxtIParty.GridAllowSorted = True
        TxtIParty.HasParentCntrl = True
        TxtIParty.HelpFieldName = ""
        TxtIParty.HelpImage = Nothing
        TxtIParty.HelpKeyField = ""
        TxtIParty.InActiveBackColor = System.Drawing.Color.White
        TxtIParty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtIParty.InActiveForeColor = System.Drawing.Color.Black
        TxtIParty.Location = New System.Drawing.Point(28, 416)
        TxtIParty.MaxValue = 999999999999999R
        TxtIParty.MinValue = 0R
        TxtIParty.Multiline = True
        TxtIParty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myALPHA_NUMERIC
        TxtIParty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myONLY
        TxtIParty.Name = "TxtIParty"
        TxtIParty.OpenHelpUp = True
        TxtIParty.PinCode = False
        TxtIParty.ReadOnly = True
        TxtIParty.Size = New System.Drawing.Size(348, 20)
        TxtIParty.TabIndex = 569
        TxtIParty.TableName = ""
        TxtIParty.TxtSearch = Nothing
        '
        'LblPARTY
        '
        LblPARTY.AutoSize = True
        LblPARTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblPARTY.Location = New System.Drawing.Point(26, 395)
        LblPARTY.Name = "LblPARTY"
        LblPARTY.Size = New System.Drawing.Size(288, 15)
        LblPARTY.TabIndex = 570
        LblPARTY.Text = "Select Party Name for Interbank account transaction"
        '
        'PnlPartyHelpCol
        '
        PnlPartyHelpCol.Controls.Add(TxtPGSTTYPEW)
        PnlPartyHelpCol.Controls.Add(TxtPGSTTYPET)
        PnlPartyHelpCol.Controls.Add(Label68)
        PnlPartyHelpCol.Controls.Add(TxtPCityW)
        PnlPartyHelpCol.Controls.Add(TxtPStateW)
        PnlPartyHelpCol.Controls.Add(TxtPAreaW)
        PnlPartyHelpCol.Controls.Add(TxtPBalW)
        PnlPartyHelpCol.Controls.Add(TxtPGSTNoW)
        PnlPartyHelpCol.Controls.Add(TxtPTypeW)
        PnlPartyHelpCol.Controls.Add(TxtPNameW)
        PnlPartyHelpCol.Controls.Add(Label69)
        PnlPartyHelpCol.Controls.Add(TxtPStateT)
        PnlPartyHelpCol.Controls.Add(TxtPCityT)
        PnlPartyHelpCol.Controls.Add(TxtPAreaT)
        PnlPartyHelpCol.Controls.Add(TxtPBalT)
        PnlPartyHelpCol.Controls.Add(TxtPGSTNoT)
        PnlPartyHelpCol.Controls.Add(TxtPTypeT)
        PnlPartyHelpCol.Controls.Add(TxtPNameT)
        PnlPartyHelpCol.Controls.Add(Label70)
        PnlPartyHelpCol.Controls.Add(Label71)
        PnlPartyHelpCol.Controls.Add(TxtPGSTTYPE)
        PnlPartyHelpCol.Controls.Add(ChkPGSTTYPE)
        PnlPartyHelpCol.Controls.Add(TxtPCity)
        PnlPartyHelpCol.Controls.Add(TxtPType)
        PnlPartyHelpCol.Controls.Add(TxtPGSTNo)
        PnlPartyHelpCol.Controls.Add(TxtPName)
        PnlPartyHelpCol.Controls.Add(ChkPCity)
        PnlPartyHelpCol.Controls.Add(ChkPName)
        PnlPartyHelpCol.Controls.Add(ChkPType)
        PnlPartyHelpCol.Controls.Add(ChkPgstno)
        PnlPartyHelpCol.Controls.Add(ChkPArea)
        PnlPartyHelpCol.Controls.Add(ChkPBal)
        PnlPartyHelpCol.Controls.Add(TxtPBal)
        PnlPartyHelpCol.Controls.Add(TxtPState)
        PnlPartyHelpCol.Controls.Add(ChkPState)
        PnlPartyHelpCol.Controls.Add(TxtPArea)
        PnlPartyHelpCol.Enabled = False
        PnlPartyHelpCol.Location = New System.Drawing.Point(422, 46)
        PnlPartyHelpCol.Name = "PnlPartyHelpCol"
        PnlPartyHelpCol.Size = New System.Drawing.Size(346, 233)
        PnlPartyHelpCol.TabIndex = 4
        '
        'TxtPGSTTYPEW
        '
        TxtPGSTTYPEW.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtPGSTTYPEW.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPGSTTYPEW.ActiveForeColor = System.Drawing.Color.Black
        TxtPGSTTYPEW.AllowHelp = False
        TxtPGSTTYPEW.AllowsNegative = False
        TxtPGSTTYPEW.AllowsSpaces = True
        TxtPGSTTYPEW.AllowType = False
        TxtPGSTTYPEW.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtPGSTTYPEW.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtPGSTTYPEW.CharCase = False
        TxtPGSTTYPEW.conStr = Nothing
        TxtPGSTTYPEW.DecimalsPlaces = CType(0, Short)
        TxtPGSTTYPEW.Enabled = False
        TxtPGSTTYPEW.EnableHelpButton = False
        TxtPGSTTYPEW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtPGSTTYPEW.ForeColor = System.Drawing.Color.Black
        TxtPGSTTYPEW.HasParentCntrl = True
        TxtPGSTTYPEW.HelpFieldName = ""
        TxtPGSTTYPEW.HelpImage = Nothing
        TxtPGSTTYPEW.HelpKeyField = ""
        TxtPGSTTYPEW.InActiveBackColor = System.Drawing.Color.White
        TxtPGSTTYPEW.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPGSTTYPEW.InActiveForeColor = System.Drawing.Color.Black
        TxtPGSTTYPEW.Location = New System.Drawing.Point(305, 201)
        TxtPGSTTYPEW.MaxLength = 2
        TxtPGSTTYPEW.MaxValue = 999999999999999R
        TxtPGSTTYPEW.MinValue = 0R
        TxtPGSTTYPEW.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumeric
        TxtPGSTTYPEW.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myONLY
        TxtPGSTTYPEW.Name = "TxtPGSTTYPEW"
        TxtPGSTTYPEW.OpenHelpUp = False
        TxtPGSTTYPEW.PinCode = False
        TxtPGSTTYPEW.Size = New System.Drawing.Size(21, 21)
        TxtPGSTTYPEW.TabIndex = 32
        TxtPGSTTYPEW.TableName = ""
        TxtPGSTTYPEW.Text = "10"
        TxtPGSTTYPEW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPGSTTYPET
        '
        TxtPGSTTYPET.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtPGSTTYPET.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPGSTTYPET.ActiveForeColor = System.Drawing.Color.Black
        TxtPGSTTYPET.AllowHelp = False
        TxtPGSTTYPET.AllowsNegative = False
        TxtPGSTTYPET.AllowsSpaces = True
        TxtPGSTTYPET.AllowType = False
        TxtPGSTTYPET.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtPGSTTYPET.BackColor = System.Drawing.Color.White
        TxtPGSTTYPET.CharCase = True
        TxtPGSTTYPET.conStr = Nothing
        TxtPGSTTYPET.DecimalsPlaces = CType(0, Short)
        TxtPGSTTYPET.Enabled = False
        TxtPGSTTYPET.EnableHelpButton = False
        TxtPGSTTYPET.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtPGSTTYPET.ForeColor = System.Drawing.Color.Black
        TxtPGSTTYPET.HasParentCntrl = True
        TxtPGSTTYPET.HelpFieldName = ""
        TxtPGSTTYPET.HelpImage = Nothing
        TxtPGSTTYPET.HelpKeyField = ""
        TxtPGSTTYPET.InActiveBackColor = System.Drawing.Color.White
        TxtPGSTTYPET.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPGSTTYPET.InActiveForeColor = System.Drawing.Color.Black
        TxtPGSTTYPET.Location = New System.Drawing.Point(168, 201)
        TxtPGSTTYPET.MaxLength = 30
        TxtPGSTTYPET.MaxValue = 999999999999999R
        TxtPGSTTYPET.MinValue = 0R
        TxtPGSTTYPET.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myALPHA_NUMERIC
        TxtPGSTTYPET.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myONLY
        TxtPGSTTYPET.Name = "TxtPGSTTYPET"
        TxtPGSTTYPET.OpenHelpUp = True
        TxtPGSTTYPET.PinCode = False
        TxtPGSTTYPET.Size = New System.Drawing.Size(126, 21)
        TxtPGSTTYPET.TabIndex = 31
        TxtPGSTTYPET.TableName = ""
        '
        'Label68
        '
        Label68.AutoSize = True
        Label68.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label68.Location = New System.Drawing.Point(296, 5)
        Label68.Name = "Label68"
        Label68.Size = New System.Drawing.Size(38, 15)
        Label68.TabIndex = 485
        Label68.Text = "Width"
        '
        'TxtPCityW
        '
        TxtPCityW.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtPCityW.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPCityW.ActiveForeColor = System.Drawing.Color.Black
        TxtPCityW.AllowHelp = False
        TxtPCityW.AllowsNegative = False
        TxtPCityW.AllowsSpaces = True
        TxtPCityW.AllowType = False
        TxtPCityW.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtPCityW.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtPCityW.CharCase = False
        TxtPCityW.conStr = Nothing
        TxtPCityW.DecimalsPlaces = CType(0, Short)
        TxtPCityW.Enabled = False
        TxtPCityW.EnableHelpButton = False
        TxtPCityW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtPCityW.ForeColor = System.Drawing.Color.Black
        TxtPCityW.HasParentCntrl = True
        TxtPCityW.HelpFieldName = ""
        TxtPCityW.HelpImage = Nothing
        TxtPCityW.HelpKeyField = ""
        TxtPCityW.InActiveBackColor = System.Drawing.Color.White
        TxtPCityW.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPCityW.InActiveForeColor = System.Drawing.Color.Black
        TxtPCityW.Location = New System.Drawing.Point(305, 150)
        TxtPCityW.MaxLength = 2
        TxtPCityW.MaxValue = 999999999999999R
        TxtPCityW.MinValue = 0R
        TxtPCityW.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumeric
        TxtPCityW.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myONLY
        TxtPCityW.Name = "TxtPCityW"
        TxtPCityW.OpenHelpUp = False
        TxtPCityW.PinCode = False
        TxtPCityW.Size = New System.Drawing.Size(21, 21)
        TxtPCityW.TabIndex = 24
        TxtPCityW.TableName = ""
        TxtPCityW.Text = "10"
        TxtPCityW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPStateW
        '
        TxtPStateW.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtPStateW.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPStateW.ActiveForeColor = System.Drawing.Color.Black
        TxtPStateW.AllowHelp = False
        TxtPStateW.AllowsNegative = False
        TxtPStateW.AllowsSpaces = True
        TxtPStateW.AllowType = False
        TxtPStateW.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtPStateW.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtPStateW.CharCase = False
        TxtPStateW.conStr = Nothing
        TxtPStateW.DecimalsPlaces = CType(0, Short)
        TxtPStateW.Enabled = False
        TxtPStateW.EnableHelpButton = False
        TxtPStateW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtPStateW.ForeColor = System.Drawing.Color.Black
        TxtPStateW.HasParentCntrl = True
        TxtPStateW.HelpFieldName = ""
        TxtPStateW.HelpImage = Nothing
        TxtPStateW.HelpKeyField = ""
        TxtPStateW.InActiveBackColor = System.Drawing.Color.White
        TxtPStateW.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPStateW.InActiveForeColor = System.Drawing.Color.Black
        TxtPStateW.Location = New System.Drawing.Point(305, 175)
        TxtPStateW.MaxLength = 2
        TxtPStateW.MaxValue = 999999999999999R
        TxtPStateW.MinValue = 0R
        TxtPStateW.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumeric
        TxtPStateW.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myONLY
        TxtPStateW.Name = "TxtPStateW"
        TxtPStateW.OpenHelpUp = False
        TxtPStateW.PinCode = False
        TxtPStateW.Size = New System.Drawing.Size(21, 21)
        TxtPStateW.TabIndex = 28
        TxtPStateW.TableName = ""
        TxtPStateW.Text = "10"
        TxtPStateW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPAreaW
        '
        TxtPAreaW.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtPAreaW.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPAreaW.ActiveForeColor = System.Drawing.Color.Black
        TxtPAreaW.AllowHelp = False
        TxtPAreaW.AllowsNegative = False
        TxtPAreaW.AllowsSpaces = True
        TxtPAreaW.AllowType = False
        TxtPAreaW.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtPAreaW.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtPAreaW.CharCase = False
        TxtPAreaW.conStr = Nothing
        TxtPAreaW.DecimalsPlaces = CType(0, Short)
        TxtPAreaW.Enabled = False
        TxtPAreaW.EnableHelpButton = False
        TxtPAreaW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtPAreaW.ForeColor = System.Drawing.Color.Black
        TxtPAreaW.HasParentCntrl = True
        TxtPAreaW.HelpFieldName = ""
        TxtPAreaW.HelpImage = Nothing
        TxtPAreaW.HelpKeyField = ""
        TxtPAreaW.InActiveBackColor = System.Drawing.Color.White
        TxtPAreaW.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPAreaW.InActiveForeColor = System.Drawing.Color.Black
        TxtPAreaW.Location = New System.Drawing.Point(305, 126)
        TxtPAreaW.MaxLength = 2
        TxtPAreaW.MaxValue = 999999999999999R
        TxtPAreaW.MinValue = 0R
        TxtPAreaW.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumeric
        TxtPAreaW.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myONLY
        TxtPAreaW.Name = "TxtPAreaW"
        TxtPAreaW.OpenHelpUp = False
        TxtPAreaW.PinCode = False
        TxtPAreaW.Size = New System.Drawing.Size(21, 21)
        TxtPAreaW.TabIndex = 20
        TxtPAreaW.TableName = ""
        TxtPAreaW.Text = "10"
        TxtPAreaW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPBalW
        '
        TxtPBalW.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtPBalW.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPBalW.ActiveForeColor = System.Drawing.Color.Black
        TxtPBalW.AllowHelp = False
        TxtPBalW.AllowsNegative = False
        TxtPBalW.AllowsSpaces = True
        TxtPBalW.AllowType = False
        TxtPBalW.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtPBalW.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtPBalW.CharCase = False
        TxtPBalW.conStr = Nothing
        TxtPBalW.DecimalsPlaces = CType(0, Short)
        TxtPBalW.Enabled = False
        TxtPBalW.EnableHelpButton = False
        TxtPBalW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtPBalW.ForeColor = System.Drawing.Color.Black
        TxtPBalW.HasParentCntrl = True
        TxtPBalW.HelpFieldName = ""
        TxtPBalW.HelpImage = Nothing
        TxtPBalW.HelpKeyField = ""
        TxtPBalW.InActiveBackColor = System.Drawing.Color.White
        TxtPBalW.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPBalW.InActiveForeColor = System.Drawing.Color.Black
        TxtPBalW.Location = New System.Drawing.Point(305, 101)
        TxtPBalW.MaxLength = 2
        TxtPBalW.MaxValue = 999999999999999R
        TxtPBalW.MinValue = 0R
        TxtPBalW.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumeric
        TxtPBalW.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myONLY
        TxtPBalW.Name = "TxtPBalW"
        TxtPBalW.OpenHelpUp = False
        TxtPBalW.PinCode = False
        TxtPBalW.Size = New System.Drawing.Size(21, 21)
        TxtPBalW.TabIndex = 16
        TxtPBalW.TableName = ""
        TxtPBalW.Text = "8"
        TxtPBalW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPGSTNoW
        '
        TxtPGSTNoW.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtPGSTNoW.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPGSTNoW.ActiveForeColor = System.Drawing.Color.Black
        TxtPGSTNoW.AllowHelp = False
        TxtPGSTNoW.AllowsNegative = False
        TxtPGSTNoW.AllowsSpaces = True
        TxtPGSTNoW.AllowType = False
        TxtPGSTNoW.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtPGSTNoW.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtPGSTNoW.CharCase = False
        TxtPGSTNoW.conStr = Nothing
        TxtPGSTNoW.DecimalsPlaces = CType(0, Short)
        TxtPGSTNoW.Enabled = False
        TxtPGSTNoW.EnableHelpButton = False
        TxtPGSTNoW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtPGSTNoW.ForeColor = System.Drawing.Color.Black
        TxtPGSTNoW.HasParentCntrl = True
        TxtPGSTNoW.HelpFieldName = ""
        TxtPGSTNoW.HelpImage = Nothing
        TxtPGSTNoW.HelpKeyField = ""
        TxtPGSTNoW.InActiveBackColor = System.Drawing.Color.White
        TxtPGSTNoW.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPGSTNoW.InActiveForeColor = System.Drawing.Color.Black
        TxtPGSTNoW.Location = New System.Drawing.Point(305, 76)
        TxtPGSTNoW.MaxLength = 2
        TxtPGSTNoW.MaxValue = 999999999999999R
        TxtPGSTNoW.MinValue = 0R
        TxtPGSTNoW.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumeric
        TxtPGSTNoW.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myONLY
        TxtPGSTNoW.Name = "TxtPGSTNoW"
        TxtPGSTNoW.OpenHelpUp = False
        TxtPGSTNoW.PinCode = False
        TxtPGSTNoW.Size = New System.Drawing.Size(21, 21)
        TxtPGSTNoW.TabIndex = 12
        TxtPGSTNoW.TableName = ""
        TxtPGSTNoW.Text = "6"
        TxtPGSTNoW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPTypeW
        '
        TxtPTypeW.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtPTypeW.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPTypeW.ActiveForeColor = System.Drawing.Color.Black
        TxtPTypeW.AllowHelp = False
        TxtPTypeW.AllowsNegative = False
        TxtPTypeW.AllowsSpaces = True
        TxtPTypeW.AllowType = False
        TxtPTypeW.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtPTypeW.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtPTypeW.CharCase = False
        TxtPTypeW.conStr = Nothing
        TxtPTypeW.DecimalsPlaces = CType(0, Short)
        TxtPTypeW.Enabled = False
        TxtPTypeW.EnableHelpButton = False
        TxtPTypeW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtPTypeW.ForeColor = System.Drawing.Color.Black
        TxtPTypeW.HasParentCntrl = True
        TxtPTypeW.HelpFieldName = ""
        TxtPTypeW.HelpImage = Nothing
        TxtPTypeW.HelpKeyField = ""
        TxtPTypeW.InActiveBackColor = System.Drawing.Color.White
        TxtPTypeW.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPTypeW.InActiveForeColor = System.Drawing.Color.Black
        TxtPTypeW.Location = New System.Drawing.Point(305, 51)
        TxtPTypeW.MaxLength = 2
        TxtPTypeW.MaxValue = 999999999999999R
        TxtPTypeW.MinValue = 0R
        TxtPTypeW.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumeric
        TxtPTypeW.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myONLY
        TxtPTypeW.Name = "TxtPTypeW"
        TxtPTypeW.OpenHelpUp = False
        TxtPTypeW.PinCode = False
        TxtPTypeW.Size = New System.Drawing.Size(21, 21)
        TxtPTypeW.TabIndex = 8
        TxtPTypeW.TableName = ""
        TxtPTypeW.Text = "8"
        TxtPTypeW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPNameW
        '
        TxtPNameW.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtPNameW.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPNameW.ActiveForeColor = System.Drawing.Color.Black
        TxtPNameW.AllowHelp = False
        TxtPNameW.AllowsNegative = False
        TxtPNameW.AllowsSpaces = True
        TxtPNameW.AllowType = False
        TxtPNameW.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtPNameW.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtPNameW.CharCase = False
        TxtPNameW.conStr = Nothing
        TxtPNameW.DecimalsPlaces = CType(0, Short)
        TxtPNameW.Enabled = False
        TxtPNameW.EnableHelpButton = False
        TxtPNameW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtPNameW.ForeColor = System.Drawing.Color.Black
        TxtPNameW.HasParentCntrl = True
        TxtPNameW.HelpFieldName = ""
        TxtPNameW.HelpImage = Nothing
        TxtPNameW.HelpKeyField = ""
        TxtPNameW.InActiveBackColor = System.Drawing.Color.White
        TxtPNameW.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPNameW.InActiveForeColor = System.Drawing.Color.Black
        TxtPNameW.Location = New System.Drawing.Point(305, 26)
        TxtPNameW.MaxLength = 2
        TxtPNameW.MaxValue = 999999999999999R
        TxtPNameW.MinValue = 0R
        TxtPNameW.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumeric
        TxtPNameW.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myONLY
        TxtPNameW.Name = "TxtPNameW"
        TxtPNameW.OpenHelpUp = False
        TxtPNameW.PinCode = False
        TxtPNameW.Size = New System.Drawing.Size(21, 21)
        TxtPNameW.TabIndex = 4
        TxtPNameW.TableName = ""
        TxtPNameW.Text = "15"
        TxtPNameW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label69
        '
        Label69.AutoSize = True
        Label69.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label69.Location = New System.Drawing.Point(168, 5)
        Label69.Name = "Label69"
        Label69.Size = New System.Drawing.Size(30, 15)
        Label69.TabIndex = 477
        Label69.Text = "Title"
        '
        'TxtPStateT
        '
        TxtPStateT.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtPStateT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPStateT.ActiveForeColor = System.Drawing.Color.Black
        TxtPStateT.AllowHelp = False
        TxtPStateT.AllowsNegative = False
        TxtPStateT.AllowsSpaces = True
        TxtPStateT.AllowType = False
        TxtPStateT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtPStateT.BackColor = System.Drawing.Color.White
        TxtPStateT.CharCase = True
        TxtPStateT.conStr = Nothing
        TxtPStateT.DecimalsPlaces = CType(0, Short)
        TxtPStateT.Enabled = False
        TxtPStateT.EnableHelpButton = False
        TxtPStateT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtPStateT.ForeColor = System.Drawing.Color.Black
        TxtPStateT.HasParentCntrl = True
        TxtPStateT.HelpFieldName = ""
        TxtPStateT.HelpImage = Nothing
        TxtPStateT.HelpKeyField = ""
        TxtPStateT.InActiveBackColor = System.Drawing.Color.White
        TxtPStateT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPStateT.InActiveForeColor = System.Drawing.Color.Black
        TxtPStateT.Location = New System.Drawing.Point(168, 175)
        TxtPStateT.MaxLength = 30
        TxtPStateT.MaxValue = 999999999999999R
        TxtPStateT.MinValue = 0R
        TxtPStateT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myALPHA_NUMERIC
        TxtPStateT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myONLY
        TxtPStateT.Name = "TxtPStateT"
        TxtPStateT.OpenHelpUp = True
        TxtPStateT.PinCode = False
        TxtPStateT.Size = New System.Drawing.Size(126, 21)
        TxtPStateT.TabIndex = 27
        TxtPStateT.TableName = ""
        '
        'TxtPCityT
        '
        TxtPCityT.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtPCityT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPCityT.ActiveForeColor = System.Drawing.Color.Black
        TxtPCityT.AllowHelp = False
        TxtPCityT.AllowsNegative = False
        TxtPCityT.AllowsSpaces = True
        TxtPCityT.AllowType = False
        TxtPCityT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtPCityT.BackColor = System.Drawing.Color.White
        TxtPCityT.CharCase = True
        TxtPCityT.conStr = Nothing
        TxtPCityT.DecimalsPlaces = CType(0, Short)
        TxtPCityT.Enabled = False
        TxtPCityT.EnableHelpButton = False
        TxtPCityT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtPCityT.ForeColor = System.Drawing.Color.Black
        TxtPCityT.HasParentCntrl = True
        TxtPCityT.HelpFieldName = ""
        TxtPCityT.HelpImage = Nothing
        TxtPCityT.HelpKeyField = ""
        TxtPCityT.InActiveBackColor = System.Drawing.Color.White
        TxtPCityT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPCityT.InActiveForeColor = System.Drawing.Color.Black
        TxtPCityT.Location = New System.Drawing.Point(168, 150)
        TxtPCityT.MaxLength = 30
        TxtPCityT.MaxValue = 999999999999999R
        TxtPCityT.MinValue = 0R
        TxtPCityT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myALPHA_NUMERIC
        TxtPCityT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myONLY
        TxtPCityT.Name = "TxtPCityT"
        TxtPCityT.OpenHelpUp = True
        TxtPCityT.PinCode = False
        TxtPCityT.Size = New System.Drawing.Size(126, 21)
        TxtPCityT.TabIndex = 23
        TxtPCityT.TableName = ""
        '
        'TxtPAreaT
        '
        TxtPAreaT.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtPAreaT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPAreaT.ActiveForeColor = System.Drawing.Color.Black
        TxtPAreaT.AllowHelp = False
        TxtPAreaT.AllowsNegative = False
        TxtPAreaT.AllowsSpaces = True
        TxtPAreaT.AllowType = False
        TxtPAreaT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtPAreaT.BackColor = System.Drawing.Color.White
        TxtPAreaT.CharCase = True
        TxtPAreaT.conStr = Nothing
        TxtPAreaT.DecimalsPlaces = CType(0, Short)
        TxtPAreaT.EnableHelpButton = False
        TxtPAreaT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtPAreaT.ForeColor = System.Drawing.Color.Black
        TxtPAreaT.HasParentCntrl = True
        TxtPAreaT.HelpFieldName = ""
        TxtPAreaT.HelpImage = Nothing
        TxtPAreaT.HelpKeyField = ""
        TxtPAreaT.InActiveBackColor = System.Drawing.Color.White
        TxtPAreaT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPAreaT.InActiveForeColor = System.Drawing.Color.Black
        TxtPAreaT.Location = New System.Drawing.Point(168, 126)
        TxtPAreaT.MaxLength = 30
        TxtPAreaT.MaxValue = 999999999999999R
        TxtPAreaT.MinValue = 0R
        TxtPAreaT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myALPHA_NUMERIC
        TxtPAreaT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myONLY
        TxtPAreaT.Name = "TxtPAreaT"
        TxtPAreaT.OpenHelpUp = True
        TxtPAreaT.PinCode = False
        TxtPAreaT.Size = New System.Drawing.Size(126, 21)
        TxtPAreaT.TabIndex = 19
        TxtPAreaT.TableName = ""
        '
        'TxtPBalT
        '
        TxtPBalT.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtPBalT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPBalT.ActiveForeColor = System.Drawing.Color.Black
        TxtPBalT.AllowHelp = False
        TxtPBalT.AllowsNegative = False
        TxtPBalT.AllowsSpaces = True
        TxtPBalT.AllowType = False
        TxtPBalT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtPBalT.BackColor = System.Drawing.Color.White
        TxtPBalT.CharCase = True
        TxtPBalT.conStr = Nothing
        TxtPBalT.DecimalsPlaces = CType(0, Short)
        TxtPBalT.EnableHelpButton = False
        TxtPBalT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtPBalT.ForeColor = System.Drawing.Color.Black
        TxtPBalT.HasParentCntrl = True
        TxtPBalT.HelpFieldName = ""
        TxtPBalT.HelpImage = Nothing
        TxtPBalT.HelpKeyField = ""
        TxtPBalT.InActiveBackColor = System.Drawing.Color.White
        TxtPBalT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPBalT.InActiveForeColor = System.Drawing.Color.Black
        TxtPBalT.Location = New System.Drawing.Point(168, 101)
        TxtPBalT.MaxLength = 30
        TxtPBalT.MaxValue = 999999999999999R
        TxtPBalT.MinValue = 0R
        TxtPBalT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myALPHA_NUMERIC
        TxtPBalT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myONLY
        TxtPBalT.Name = "TxtPBalT"
        TxtPBalT.OpenHelpUp = True
        TxtPBalT.PinCode = False
        TxtPBalT.Size = New System.Drawing.Size(126, 21)
        TxtPBalT.TabIndex = 15
        TxtPBalT.TableName = ""
    End Sub
End Class
End Namespace
