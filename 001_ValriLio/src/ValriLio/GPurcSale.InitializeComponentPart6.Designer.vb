Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        TxtRefINo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtRefINo.ActiveForeColor = System.Drawing.Color.Black
        TxtRefINo.AllowHelp = False
        TxtRefINo.AllowsNegative = False
        TxtRefINo.AllowsSpaces = True
        TxtRefINo.AllowType = False
        TxtRefINo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        TxtRefINo.CharCase = True
        TxtRefINo.conStr = Nothing
        TxtRefINo.DecimalsPlaces = CType(0, Short)
        TxtRefINo.EnableHelpButton = False
        TxtRefINo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtRefINo.ForeColor = System.Drawing.Color.Black
        TxtRefINo.HasParentCntrl = True
        TxtRefINo.HelpFieldName = ""
        TxtRefINo.HelpImage = Nothing
        TxtRefINo.HelpKeyField = ""
        TxtRefINo.InActiveBackColor = System.Drawing.Color.White
        TxtRefINo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtRefINo.InActiveForeColor = System.Drawing.Color.Black
        TxtRefINo.Location = New System.Drawing.Point(61, 25)
        TxtRefINo.MaxValue = 999999999999999.0R
        TxtRefINo.MinValue = 0R
        TxtRefINo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.withAll
        TxtRefINo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FormatInterNationalWithOutNo
        TxtRefINo.Name = "TxtRefINo"
        TxtRefINo.OpenHelpUp = False
        TxtRefINo.PinCode = False
        TxtRefINo.Size = New System.Drawing.Size(85, 21)
        TxtRefINo.TabIndex = 2
        TxtRefINo.TableName = ""
        '
        'DtRefI
        '
        DtRefI.ActiveBackColor = System.Drawing.Color.Yellow
        DtRefI.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        DtRefI.ActiveForeColor = System.Drawing.Color.Red
        DtRefI.AllowBlank = True
        DtRefI.CalOnUp = False
        DtRefI.calVisible = True
        DtRefI.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DtRefI.ForeColor = System.Drawing.Color.Black
        DtRefI.InActiveBackColor = System.Drawing.Color.White
        DtRefI.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        DtRefI.InActiveForeColor = System.Drawing.Color.Black
        DtRefI.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        DtRefI.Location = New System.Drawing.Point(61, 1)
        DtRefI.Mask = "00/00/0000"
        DtRefI.MaxDate = New Date(CType(0, Long))
        DtRefI.MinDate = New Date(CType(0, Long))
        DtRefI.Name = "DtRefI"
        DtRefI.RightToLeft = System.Windows.Forms.RightToLeft.No
        DtRefI.ShowCalButton = True
        DtRefI.Size = New System.Drawing.Size(69, 21)
        DtRefI.TabIndex = 1
        DtRefI.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        DtRefI.ToolTipText = "Invalid Date !!"
        DtRefI.ValidatingType = GetType(Date)
        '
        'Label184
        '
        Label184.AutoSize = True
        Label184.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label184.Location = New System.Drawing.Point(5, 4)
        Label184.Name = "Label184"
        Label184.Size = New System.Drawing.Size(33, 15)
        Label184.TabIndex = 9
        Label184.Text = "Date"
        '
        'CboDReason
        '
        CboDReason.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CboDReason.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CboDReason.FormattingEnabled = True
        CboDReason.Items.AddRange(New Object() {"Select", "Sales Return", "Post Sale Discount", "Deficiency in Service", "Correction in Invoice", "Change in POS", "Finalization in Provisional Assessment", "Others"})
        CboDReason.Location = New System.Drawing.Point(254, 52)
        CboDReason.Name = "CboDReason"
        CboDReason.Size = New System.Drawing.Size(323, 23)
        CboDReason.TabIndex = 14
        '
        'CboFYr
        '
        CboFYr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CboFYr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CboFYr.FormattingEnabled = True
        CboFYr.Items.AddRange(New Object() {"2024", "2023", "2022", "2021", "2020", "2019", "2018", "2017", "2016"})
        CboFYr.Location = New System.Drawing.Point(502, 1)
        CboFYr.Name = "CboFYr"
        CboFYr.Size = New System.Drawing.Size(74, 23)
        CboFYr.TabIndex = 439
        CboFYr.TabStop = False
        '
        'Label153
        '
        Label153.AutoSize = True
        Label153.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Label153.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label153.Location = New System.Drawing.Point(429, 5)
        Label153.Name = "Label153"
        Label153.Size = New System.Drawing.Size(68, 15)
        Label153.TabIndex = 440
        Label153.Text = "Select Year"
        '
        'Label99
        '
        Label99.AutoSize = True
        Label99.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label99.Location = New System.Drawing.Point(198, 56)
        Label99.Name = "Label99"
        Label99.Size = New System.Drawing.Size(51, 15)
        Label99.TabIndex = 358
        Label99.Text = "Reason"
        '
        'Label40
        '
        Label40.AutoSize = True
        Label40.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label40.Location = New System.Drawing.Point(94, 7)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(243, 15)
        Label40.TabIndex = 357
        Label40.Text = "Select Invoice for which this Note is Issuing"
        '
        'RdSaleInv
        '
        RdSaleInv.AutoSize = True
        RdSaleInv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RdSaleInv.Location = New System.Drawing.Point(5, 29)
        RdSaleInv.Name = "RdSaleInv"
        RdSaleInv.Size = New System.Drawing.Size(57, 19)
        RdSaleInv.TabIndex = 12
        RdSaleInv.Text = "Sales"
        RdSaleInv.UseVisualStyleBackColor = True
        '
        'TxtInvHelp
        '
        TxtInvHelp.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtInvHelp.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtInvHelp.ActiveForeColor = System.Drawing.Color.Black
        TxtInvHelp.AllowHelp = False
        TxtInvHelp.AllowsNegative = False
        TxtInvHelp.AllowsSpaces = True
        TxtInvHelp.AllowType = False
        TxtInvHelp.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        TxtInvHelp.BackColor = System.Drawing.Color.White
        TxtInvHelp.BlankRowAdd = False
        TxtInvHelp.CharCase = True
        TxtInvHelp.ChkAll = Nothing
        TxtInvHelp.conStr = Nothing
        TxtInvHelp.DbCondition = "ENTFLAG=1"
        TxtInvHelp.DbFieldNames = New String() {"BILL", "DATE", "AMOUNT", "PARTYNM", "PARTYCT", "PARTY", "BTYPE", "SRNO"}
        TxtInvHelp.DbFieldWidth = New Integer() {100, 75, 100, 120, 100, 1, 1}
        TxtInvHelp.DbGridHeadText = New String() {"Invoice No.", "Date", "Amount", "Party", "City", "party", "btype", "Srno"}
        TxtInvHelp.DbHelpSize = New System.Drawing.Size(0, 0)
        TxtInvHelp.DbSourceFile = "ACCYEAR.mdb"
        TxtInvHelp.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MDB
        TxtInvHelp.DbTableName = "GPURCH"
        TxtInvHelp.DecimalsPlaces = CType(0, Short)
        TxtInvHelp.EnableHelpButton = False
        TxtInvHelp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtInvHelp.ForeColor = System.Drawing.Color.Black
        TxtInvHelp.GrdHlp = Nothing
        TxtInvHelp.GridAllowSorted = True
        TxtInvHelp.HasParentCntrl = True
        TxtInvHelp.HelpFieldName = ""
        TxtInvHelp.HelpImage = Nothing
        TxtInvHelp.HelpKeyField = ""
        TxtInvHelp.InActiveBackColor = System.Drawing.Color.White
        TxtInvHelp.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtInvHelp.InActiveForeColor = System.Drawing.Color.Black
        TxtInvHelp.Location = New System.Drawing.Point(94, 26)
        TxtInvHelp.MaxValue = 999999999999999.0R
        TxtInvHelp.MinValue = 0R
        TxtInvHelp.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.withAll
        TxtInvHelp.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FormatInterNationalWithOutNo
        TxtInvHelp.Name = "TxtInvHelp"
        TxtInvHelp.OpenHelpUp = False
        TxtInvHelp.PinCode = False
        TxtInvHelp.ReadOnly = True
        TxtInvHelp.Size = New System.Drawing.Size(483, 21)
        TxtInvHelp.TabIndex = 9
        TxtInvHelp.TableName = ""
        TxtInvHelp.TxtSearch = Nothing
        '
        'RdPurcInv
        '
        RdPurcInv.AutoSize = True
        RdPurcInv.Checked = True
        RdPurcInv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RdPurcInv.Location = New System.Drawing.Point(5, 3)
        RdPurcInv.Name = "RdPurcInv"
        RdPurcInv.Size = New System.Drawing.Size(78, 19)
        RdPurcInv.TabIndex = 11
        RdPurcInv.TabStop = True
        RdPurcInv.Text = "Purchase"
        RdPurcInv.UseVisualStyleBackColor = True
        '
        'RdExpenditure
        '
        RdExpenditure.AutoSize = True
        RdExpenditure.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RdExpenditure.Location = New System.Drawing.Point(5, 54)
        RdExpenditure.Name = "RdExpenditure"
        RdExpenditure.Size = New System.Drawing.Size(90, 19)
        RdExpenditure.TabIndex = 13
        RdExpenditure.Text = "Expenditure"
        RdExpenditure.UseVisualStyleBackColor = True
        '
        'Label114
        '
        Label114.AutoSize = True
        Label114.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label114.Location = New System.Drawing.Point(654, 420)
        Label114.Name = "Label114"
        Label114.Size = New System.Drawing.Size(35, 15)
        Label114.TabIndex = 480
        Label114.Text = "R-Off"
        '
        'Label113
        '
        Label113.AutoSize = True
        Label113.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label113.Location = New System.Drawing.Point(271, 420)
        Label113.Name = "Label113"
        Label113.Size = New System.Drawing.Size(55, 15)
        Label113.TabIndex = 478
        Label113.Text = "Charges"
        '
        'Label18
        '
        Label18.AutoSize = True
        Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label18.Location = New System.Drawing.Point(610, 420)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(37, 15)
        Label18.TabIndex = 332
        Label18.Text = "Cess"
        '
        'Label76
        '
        Label76.AutoSize = True
        Label76.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label76.Location = New System.Drawing.Point(366, 420)
        Label76.Name = "Label76"
        Label76.Size = New System.Drawing.Size(34, 15)
        Label76.TabIndex = 328
        Label76.Text = "IGST"
        '
        'Label77
        '
        Label77.AutoSize = True
        Label77.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label77.Location = New System.Drawing.Point(442, 420)
        Label77.Name = "Label77"
        Label77.Size = New System.Drawing.Size(39, 15)
        Label77.TabIndex = 327
        Label77.Text = "SGST"
        '
        'Label78
        '
        Label78.AutoSize = True
        Label78.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label78.Location = New System.Drawing.Point(520, 420)
        Label78.Name = "Label78"
        Label78.Size = New System.Drawing.Size(40, 15)
        Label78.TabIndex = 326
        Label78.Text = "CGST"
        '
        'Label33
        '
        Label33.AutoSize = True
        Label33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label33.Location = New System.Drawing.Point(178, 420)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(82, 15)
        Label33.TabIndex = 249
        Label33.Text = "Taxable Value"
        '
        'ChkPCash
        '
        ChkPCash.AutoSize = True
        ChkPCash.Enabled = False
        ChkPCash.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChkPCash.Location = New System.Drawing.Point(78, 59)
        ChkPCash.Name = "ChkPCash"
        ChkPCash.Size = New System.Drawing.Size(97, 19)
        ChkPCash.TabIndex = 3
        ChkPCash.Text = "Cash Invoice"
        ChkPCash.UseVisualStyleBackColor = True
        '
        'chkDBManual
        '
        chkDBManual.AutoSize = True
        chkDBManual.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkDBManual.Location = New System.Drawing.Point(78, 58)
        chkDBManual.Name = "chkDBManual"
        chkDBManual.Size = New System.Drawing.Size(121, 19)
        chkDBManual.TabIndex = 555
        chkDBManual.Text = "w/o link to Invoice"
        chkDBManual.UseVisualStyleBackColor = True
        chkDBManual.Visible = False
        '
        'PnlOrder1
        '
        PnlOrder1.BackColor = System.Drawing.Color.WhiteSmoke
        PnlOrder1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PnlOrder1.Controls.Add(TxtOrderHelp)
        PnlOrder1.Controls.Add(TxtColor)
        PnlOrder1.Controls.Add(LblColor)
        PnlOrder1.Controls.Add(TxtModel)
        PnlOrder1.Controls.Add(LblModel)
        PnlOrder1.Controls.Add(btnQoutation)
        PnlOrder1.Controls.Add(Label146)
        PnlOrder1.Controls.Add(DtSupp)
        PnlOrder1.Controls.Add(TxtSupRef)
        PnlOrder1.Controls.Add(Label100)
        PnlOrder1.Controls.Add(TxtNDays)
        PnlOrder1.Controls.Add(DtDue)
        PnlOrder1.Controls.Add(Label67)
        PnlOrder1.Controls.Add(Label65)
        PnlOrder1.Controls.Add(txtNPack)
        PnlOrder1.Controls.Add(lblPackages)
        PnlOrder1.Controls.Add(DtSupply)
        PnlOrder1.Controls.Add(Label39)
        PnlOrder1.Controls.Add(Label38)
        PnlOrder1.Controls.Add(TxtVehicleNo)
        PnlOrder1.Controls.Add(Label36)
        PnlOrder1.Controls.Add(TxtTransMod)
        PnlOrder1.Controls.Add(Label34)
        PnlOrder1.Controls.Add(Label32)
        PnlOrder1.Controls.Add(TxtERefNo)
        PnlOrder1.Controls.Add(DtERDate)
        PnlOrder1.Controls.Add(Label35)
        PnlOrder1.Controls.Add(BtnBackOrder)
        PnlOrder1.Controls.Add(LblDueOn)
        PnlOrder1.Controls.Add(LblNDueDays)
        PnlOrder1.Controls.Add(Label25)
        PnlOrder1.Controls.Add(DtCHDATE)
        PnlOrder1.Controls.Add(DtORDDT)
        PnlOrder1.Controls.Add(TxtORDNO)
        PnlOrder1.Controls.Add(LblORDNO)
        PnlOrder1.Controls.Add(TxtCHNO)
        PnlOrder1.Controls.Add(LblCHNO)
        PnlOrder1.Controls.Add(LblCHDATE)
        PnlOrder1.Controls.Add(LblORDDT)
        PnlOrder1.Controls.Add(ChkChSame)
        PnlOrder1.Controls.Add(Label147)
        PnlOrder1.Controls.Add(TxtQDetail)
        PnlOrder1.Location = New System.Drawing.Point(0, 32)
        PnlOrder1.Name = "PnlOrder1"
        PnlOrder1.Size = New System.Drawing.Size(798, 171)
        PnlOrder1.TabIndex = 21
        PnlOrder1.Visible = False
        '
        'TxtOrderHelp
        '
        TxtOrderHelp.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtOrderHelp.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtOrderHelp.ActiveForeColor = System.Drawing.Color.Black
        TxtOrderHelp.AllowHelp = False
        TxtOrderHelp.AllowsNegative = False
        TxtOrderHelp.AllowsSpaces = True
        TxtOrderHelp.AllowType = False
        TxtOrderHelp.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        TxtOrderHelp.BackColor = System.Drawing.Color.White
        TxtOrderHelp.BlankRowAdd = True
        TxtOrderHelp.CharCase = True
        TxtOrderHelp.ChkAll = Nothing
        TxtOrderHelp.conStr = Nothing
        TxtOrderHelp.DbCondition = ""
        TxtOrderHelp.DbFieldNames = New String() {}
        TxtOrderHelp.DbFieldWidth = New Integer() {}
        TxtOrderHelp.DbGridHeadText = New String() {}
        TxtOrderHelp.DbHelpSize = New System.Drawing.Size(0, 0)
        TxtOrderHelp.DbSourceFile = "ACCYEAR.mdb"
        TxtOrderHelp.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MDB
        TxtOrderHelp.DbTableName = "GOrdForm"
        TxtOrderHelp.DecimalsPlaces = CType(0, Short)
        TxtOrderHelp.EnableHelpButton = False
        TxtOrderHelp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtOrderHelp.ForeColor = System.Drawing.Color.Black
        TxtOrderHelp.GrdHlp = Nothing
        TxtOrderHelp.GridAllowSorted = True
        TxtOrderHelp.HasParentCntrl = True
        TxtOrderHelp.HelpFieldName = ""
        TxtOrderHelp.HelpImage = Nothing
        TxtOrderHelp.HelpKeyField = ""
        TxtOrderHelp.InActiveBackColor = System.Drawing.Color.White
        TxtOrderHelp.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtOrderHelp.InActiveForeColor = System.Drawing.Color.Black
        TxtOrderHelp.Location = New System.Drawing.Point(159, 6)
        TxtOrderHelp.MaxValue = 999999999999999.0R
        TxtOrderHelp.MinValue = 0R
        TxtOrderHelp.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.withAll
        TxtOrderHelp.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FormatInterNationalWithOutNo
        TxtOrderHelp.Name = "TxtOrderHelp"
        TxtOrderHelp.OpenHelpUp = False
        TxtOrderHelp.PinCode = False
        TxtOrderHelp.ReadOnly = True
        TxtOrderHelp.Size = New System.Drawing.Size(148, 21)
        TxtOrderHelp.TabIndex = 671
        TxtOrderHelp.TableName = ""
        TxtOrderHelp.TabStop = False
        TxtOrderHelp.TxtSearch = Nothing
        '
        'TxtColor
        '
        TxtColor.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtColor.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtColor.ActiveForeColor = System.Drawing.Color.Black
        TxtColor.AllowHelp = False
        TxtColor.AllowsNegative = False
        TxtColor.AllowsSpaces = True
        TxtColor.AllowType = False
        TxtColor.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        TxtColor.CharCase = True
        TxtColor.conStr = Nothing
        TxtColor.DecimalsPlaces = CType(0, Short)
        TxtColor.EnableHelpButton = False
        TxtColor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtColor.ForeColor = System.Drawing.Color.Black
        TxtColor.HasParentCntrl = True
        TxtColor.HelpFieldName = ""
        TxtColor.HelpImage = Nothing
        TxtColor.HelpKeyField = ""
        TxtColor.InActiveBackColor = System.Drawing.Color.White
        TxtColor.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtColor.InActiveForeColor = System.Drawing.Color.Black
        TxtColor.Location = New System.Drawing.Point(443, 144)
        TxtColor.MaxValue = 999999999999999.0R
        TxtColor.MinValue = 0R
        TxtColor.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.withAll
        TxtColor.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FormatInterNationalWithOutNo
        TxtColor.Name = "TxtColor"
        TxtColor.OpenHelpUp = False
        TxtColor.PinCode = False
        TxtColor.Size = New System.Drawing.Size(98, 21)
        TxtColor.TabIndex = 15
        TxtColor.TableName = ""
        '
        'LblColor
        '
        LblColor.AutoSize = True
        LblColor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblColor.Location = New System.Drawing.Point(320, 147)
        LblColor.Name = "LblColor"
        LblColor.Size = New System.Drawing.Size(37, 15)
        LblColor.TabIndex = 658
        LblColor.Text = "Color"
        '
        'TxtModel
        '
        TxtModel.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtModel.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtModel.ActiveForeColor = System.Drawing.Color.Black
        TxtModel.AllowHelp = False
        TxtModel.AllowsNegative = False
        TxtModel.AllowsSpaces = True
        TxtModel.AllowType = False
        TxtModel.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        TxtModel.CharCase = True
        TxtModel.conStr = Nothing
        TxtModel.DecimalsPlaces = CType(0, Short)
        TxtModel.EnableHelpButton = False
        TxtModel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtModel.ForeColor = System.Drawing.Color.Black
        TxtModel.HasParentCntrl = True
        TxtModel.HelpFieldName = ""
        TxtModel.HelpImage = Nothing
        TxtModel.HelpKeyField = ""
        TxtModel.InActiveBackColor = System.Drawing.Color.White
        TxtModel.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtModel.InActiveForeColor = System.Drawing.Color.Black
        TxtModel.Location = New System.Drawing.Point(443, 121)
        TxtModel.MaxValue = 999999999999999.0R
        TxtModel.MinValue = 0R
        TxtModel.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.withAll
        TxtModel.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FormatInterNationalWithOutNo
        TxtModel.Name = "TxtModel"
        TxtModel.OpenHelpUp = False
        TxtModel.PinCode = False
        TxtModel.Size = New System.Drawing.Size(98, 21)
        TxtModel.TabIndex = 14
        TxtModel.TableName = ""
        '
        'LblModel
        '
        LblModel.AutoSize = True
        LblModel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblModel.Location = New System.Drawing.Point(320, 124)
        LblModel.Name = "LblModel"
        LblModel.Size = New System.Drawing.Size(40, 15)
        LblModel.TabIndex = 656
        LblModel.Text = "Model"
        '
        'btnQoutation
        '
        btnQoutation.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        btnQoutation.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        btnQoutation.FlatAppearance.BorderSize = 2
        btnQoutation.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnQoutation.ForeColor = System.Drawing.Color.Black
        btnQoutation.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnQoutation.ImageKey = "(none)"
        btnQoutation.Location = New System.Drawing.Point(622, 28)
        btnQoutation.Margin = New System.Windows.Forms.Padding(0)
        btnQoutation.Name = "btnQoutation"
        btnQoutation.Size = New System.Drawing.Size(19, 21)
        btnQoutation.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.TwoColor
        btnQoutation.TabIndex = 654
        btnQoutation.Text = "Q"
        btnQoutation.UseVisualStyleBackColor = False
        btnQoutation.Visible = False
        '
        'Label146
        '
        Label146.AutoSize = True
        Label146.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label146.Location = New System.Drawing.Point(687, 78)
        Label146.Name = "Label146"
        Label146.Size = New System.Drawing.Size(33, 15)
        Label146.TabIndex = 652
        Label146.Text = "Date"
        '
        'DtSupp
        '
        DtSupp.ActiveBackColor = System.Drawing.Color.Yellow
        DtSupp.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        DtSupp.ActiveForeColor = System.Drawing.Color.Red
        DtSupp.AllowBlank = True
        DtSupp.CalOnUp = False
        DtSupp.calVisible = True
        DtSupp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DtSupp.ForeColor = System.Drawing.Color.Black
        DtSupp.InActiveBackColor = System.Drawing.Color.White
        DtSupp.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        DtSupp.InActiveForeColor = System.Drawing.Color.Black
        DtSupp.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        DtSupp.Location = New System.Drawing.Point(722, 74)
        DtSupp.Mask = "00/00/0000"
        DtSupp.MaxDate = New Date(CType(0, Long))
        DtSupp.MinDate = New Date(CType(0, Long))
        DtSupp.Name = "DtSupp"
        DtSupp.ShowCalButton = True
        DtSupp.Size = New System.Drawing.Size(69, 21)
        DtSupp.TabIndex = 18
        DtSupp.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        DtSupp.ToolTipText = "Invalid Date !!"
        DtSupp.ValidatingType = GetType(Date)
        '
        'TxtSupRef
        '
        TxtSupRef.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtSupRef.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtSupRef.ActiveForeColor = System.Drawing.Color.Black
        TxtSupRef.AllowHelp = False
        TxtSupRef.AllowsNegative = False
        TxtSupRef.AllowsSpaces = True
        TxtSupRef.AllowType = False
        TxtSupRef.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        TxtSupRef.CharCase = True
        TxtSupRef.conStr = Nothing
        TxtSupRef.DecimalsPlaces = CType(0, Short)
        TxtSupRef.EnableHelpButton = False
        TxtSupRef.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtSupRef.ForeColor = System.Drawing.Color.Black
        TxtSupRef.HasParentCntrl = True
        TxtSupRef.HelpFieldName = ""
        TxtSupRef.HelpImage = Nothing
        TxtSupRef.HelpKeyField = ""
        TxtSupRef.InActiveBackColor = System.Drawing.Color.White
        TxtSupRef.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtSupRef.InActiveForeColor = System.Drawing.Color.Black
        TxtSupRef.Location = New System.Drawing.Point(643, 51)
        TxtSupRef.MaxValue = 999999999999999.0R
        TxtSupRef.MinValue = 0R
        TxtSupRef.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.withAll
        TxtSupRef.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FormatInterNationalWithOutNo
        TxtSupRef.Name = "TxtSupRef"
        TxtSupRef.OpenHelpUp = False
        TxtSupRef.PinCode = False
        TxtSupRef.Size = New System.Drawing.Size(148, 21)
        TxtSupRef.TabIndex = 17
        TxtSupRef.TableName = ""
        '
        'Label100
        '
        Label100.BackColor = System.Drawing.Color.Gainsboro
        Label100.Location = New System.Drawing.Point(602, -2)
        Label100.Name = "Label100"
        Label100.Size = New System.Drawing.Size(2, 172)
        Label100.TabIndex = 422
        '
        'TxtNDays
        '
        TxtNDays.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtNDays.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtNDays.ActiveForeColor = System.Drawing.Color.Black
        TxtNDays.AllowHelp = False
        TxtNDays.AllowsNegative = False
        TxtNDays.AllowsSpaces = True
        TxtNDays.AllowType = False
        TxtNDays.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        TxtNDays.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtNDays.CharCase = False
        TxtNDays.conStr = Nothing
        TxtNDays.DecimalsPlaces = CType(0, Short)
        TxtNDays.EnableHelpButton = False
        TxtNDays.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtNDays.ForeColor = System.Drawing.Color.Black
        TxtNDays.HasParentCntrl = True
        TxtNDays.HelpFieldName = ""
        TxtNDays.HelpImage = Nothing
        TxtNDays.HelpKeyField = ""
        TxtNDays.InActiveBackColor = System.Drawing.Color.White
        TxtNDays.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtNDays.InActiveForeColor = System.Drawing.Color.Black
        TxtNDays.Location = New System.Drawing.Point(132, 119)
        TxtNDays.MaxValue = 999999999999999.0R
        TxtNDays.MinValue = 0R
        TxtNDays.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Day_Calculation
        TxtNDays.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FormatInterNationalWithOutNo
        TxtNDays.Name = "TxtNDays"
        TxtNDays.OpenHelpUp = False
        TxtNDays.PinCode = False
        TxtNDays.Size = New System.Drawing.Size(41, 21)
        TxtNDays.TabIndex = 6
        TxtNDays.TableName = ""
        TxtNDays.Text = "0"
        TxtNDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DtDue
        '
        DtDue.ActiveBackColor = System.Drawing.Color.Yellow
        DtDue.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        DtDue.ActiveForeColor = System.Drawing.Color.Red
        DtDue.AllowBlank = True
        DtDue.CalOnUp = False
        DtDue.calVisible = True
        DtDue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DtDue.ForeColor = System.Drawing.Color.Black
        DtDue.InActiveBackColor = System.Drawing.Color.White
        DtDue.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        DtDue.InActiveForeColor = System.Drawing.Color.Black
        DtDue.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        DtDue.Location = New System.Drawing.Point(190, 145)
        DtDue.Mask = "00/00/0000"
        DtDue.MaxDate = New Date(CType(0, Long))
        DtDue.MinDate = New Date(CType(0, Long))
        DtDue.Name = "DtDue"
        DtDue.ShowCalButton = True
        DtDue.Size = New System.Drawing.Size(69, 21)
        DtDue.TabIndex = 7
        DtDue.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        DtDue.ToolTipText = "Invalid Date !!"
        DtDue.ValidatingType = GetType(Date)
        '
        'Label67
        '
        Label67.BackColor = System.Drawing.Color.Gainsboro
        Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label67.Location = New System.Drawing.Point(312, 2)
        Label67.Name = "Label67"
        Label67.Size = New System.Drawing.Size(290, 22)
        Label67.TabIndex = 421
        Label67.Text = "TRANSPORTATION INFORMATION"
        Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Label65.BackColor = System.Drawing.Color.Gainsboro
        Label65.Location = New System.Drawing.Point(310, -1)
        Label65.Name = "Label65"
        Label65.Size = New System.Drawing.Size(2, 172)
        Label65.TabIndex = 420
        '
        'txtNPack
        '
        txtNPack.ActiveBackColor = System.Drawing.Color.LightYellow
        txtNPack.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        txtNPack.ActiveForeColor = System.Drawing.Color.Black
        txtNPack.AllowHelp = False
        txtNPack.AllowsNegative = False
        txtNPack.AllowsSpaces = True
        txtNPack.AllowType = False
        txtNPack.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        txtNPack.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtNPack.CharCase = False
        txtNPack.conStr = Nothing
        txtNPack.DecimalsPlaces = CType(0, Short)
        txtNPack.EnableHelpButton = False
        txtNPack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNPack.ForeColor = System.Drawing.Color.Black
        txtNPack.HasParentCntrl = True
        txtNPack.HelpFieldName = ""
        txtNPack.HelpImage = Nothing
        txtNPack.HelpKeyField = ""
        txtNPack.InActiveBackColor = System.Drawing.Color.White
        txtNPack.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        txtNPack.InActiveForeColor = System.Drawing.Color.Black
        txtNPack.Location = New System.Drawing.Point(443, 98)
        txtNPack.MaxLength = 6
        txtNPack.MaxValue = 999999999999999.0R
        txtNPack.MinValue = 0R
        txtNPack.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Day_Calculation
        txtNPack.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FormatInterNationalWithOutNo
        txtNPack.Name = "txtNPack"
        txtNPack.OpenHelpUp = False
        txtNPack.PinCode = False
        txtNPack.Size = New System.Drawing.Size(41, 21)
        txtNPack.TabIndex = 13
        txtNPack.TableName = ""
        txtNPack.Text = "0"
        txtNPack.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPackages
        '
        lblPackages.AutoSize = True
        lblPackages.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPackages.Location = New System.Drawing.Point(320, 101)
        lblPackages.Name = "lblPackages"
        lblPackages.Size = New System.Drawing.Size(62, 15)
        lblPackages.TabIndex = 401
        lblPackages.Text = "Packages"
        '
        'DtSupply
        '
        DtSupply.ActiveBackColor = System.Drawing.Color.Yellow
        DtSupply.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        DtSupply.ActiveForeColor = System.Drawing.Color.Red
        DtSupply.AllowBlank = True
        DtSupply.CalOnUp = True
        DtSupply.calVisible = True
        DtSupply.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DtSupply.ForeColor = System.Drawing.Color.Black
        DtSupply.InActiveBackColor = System.Drawing.Color.White
        DtSupply.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        DtSupply.InActiveForeColor = System.Drawing.Color.Black
        DtSupply.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        DtSupply.Location = New System.Drawing.Point(443, 74)
        DtSupply.Mask = "00/00/0000"
        DtSupply.MaxDate = New Date(CType(0, Long))
        DtSupply.MinDate = New Date(CType(0, Long))
        DtSupply.Name = "DtSupply"
        DtSupply.ShowCalButton = True
        DtSupply.Size = New System.Drawing.Size(79, 21)
        DtSupply.TabIndex = 12
        DtSupply.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        DtSupply.ToolTipText = "Invalid Date !!"
        DtSupply.ValidatingType = GetType(Date)
        '
        'Label39
        '
        Label39.AutoSize = True
        Label39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label39.Location = New System.Drawing.Point(320, 77)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(86, 15)
        Label39.TabIndex = 366
        Label39.Text = "Date of Supply"
        '
        'Label38
        '
        Label38.AutoSize = True
        Label38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label38.Location = New System.Drawing.Point(320, 54)
        Label38.Name = "Label38"
        Label38.Size = New System.Drawing.Size(115, 15)
        Label38.TabIndex = 364
        Label38.Text = "Vehicle No. / LR No."
        '
        'TxtVehicleNo
        '
        TxtVehicleNo.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtVehicleNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtVehicleNo.ActiveForeColor = System.Drawing.Color.Black
        TxtVehicleNo.AllowHelp = False
        TxtVehicleNo.AllowsNegative = False
        TxtVehicleNo.AllowsSpaces = True
        TxtVehicleNo.AllowType = False
        TxtVehicleNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        TxtVehicleNo.CharCase = True
        TxtVehicleNo.conStr = Nothing
        TxtVehicleNo.DecimalsPlaces = CType(0, Short)
        TxtVehicleNo.EnableHelpButton = False
        TxtVehicleNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtVehicleNo.ForeColor = System.Drawing.Color.Black
        TxtVehicleNo.HasParentCntrl = True
        TxtVehicleNo.HelpFieldName = ""
        TxtVehicleNo.HelpImage = Nothing
        TxtVehicleNo.HelpKeyField = ""
        TxtVehicleNo.InActiveBackColor = System.Drawing.Color.White
        TxtVehicleNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtVehicleNo.InActiveForeColor = System.Drawing.Color.Black
        TxtVehicleNo.Location = New System.Drawing.Point(443, 51)
        TxtVehicleNo.MaxLength = 50
        TxtVehicleNo.MaxValue = 999999999999999.0R
        TxtVehicleNo.MinValue = 0R
        TxtVehicleNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.withAll
        TxtVehicleNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FormatInterNationalWithOutNo
        TxtVehicleNo.Name = "TxtVehicleNo"
        TxtVehicleNo.OpenHelpUp = False
        TxtVehicleNo.PinCode = False
        TxtVehicleNo.Size = New System.Drawing.Size(152, 21)
        TxtVehicleNo.TabIndex = 11
        TxtVehicleNo.TableName = ""
        '
        'Label36
        '
        Label36.AutoSize = True
        Label36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label36.Location = New System.Drawing.Point(320, 31)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(112, 15)
        Label36.TabIndex = 362
        Label36.Text = "Transportation (F1)"
        '
        'TxtTransMod
        '
        TxtTransMod.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtTransMod.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtTransMod.ActiveForeColor = System.Drawing.Color.Black
        TxtTransMod.AllowHelp = False
        TxtTransMod.AllowsNegative = False
        TxtTransMod.AllowsSpaces = True
        TxtTransMod.AllowType = False
        TxtTransMod.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        TxtTransMod.CharCase = True
        TxtTransMod.conStr = Nothing
        TxtTransMod.DecimalsPlaces = CType(0, Short)
        TxtTransMod.EnableHelpButton = False
        TxtTransMod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtTransMod.ForeColor = System.Drawing.Color.Black
        TxtTransMod.HasParentCntrl = True
        TxtTransMod.HelpFieldName = ""
        TxtTransMod.HelpImage = Nothing
        TxtTransMod.HelpKeyField = ""
        TxtTransMod.InActiveBackColor = System.Drawing.Color.White
        TxtTransMod.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtTransMod.InActiveForeColor = System.Drawing.Color.Black
        TxtTransMod.Location = New System.Drawing.Point(443, 28)
        TxtTransMod.MaxLength = 50
        TxtTransMod.MaxValue = 999999999999999.0R
        TxtTransMod.MinValue = 0R
        TxtTransMod.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.withAll
        TxtTransMod.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FormatInterNationalWithOutNo
        TxtTransMod.Name = "TxtTransMod"
        TxtTransMod.OpenHelpUp = False
        TxtTransMod.PinCode = False
        TxtTransMod.Size = New System.Drawing.Size(152, 21)
        TxtTransMod.TabIndex = 10
        TxtTransMod.TableName = ""
        '
        'Label34
        '
        Label34.AutoSize = True
        Label34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label34.Location = New System.Drawing.Point(624, 101)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(108, 15)
        Label34.TabIndex = 360
        Label34.Text = "Electronic Ref. No."
        '
        'Label32
        '
        Label32.AutoSize = True
        Label32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label32.Location = New System.Drawing.Point(260, 144)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(11, 15)
        Label32.TabIndex = 113
        Label32.Text = ")"
        '
        'TxtERefNo
        '
        TxtERefNo.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtERefNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtERefNo.ActiveForeColor = System.Drawing.Color.Black
        TxtERefNo.AllowHelp = False
        TxtERefNo.AllowsNegative = False
        TxtERefNo.AllowsSpaces = True
        TxtERefNo.AllowType = False
        TxtERefNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        TxtERefNo.CharCase = True
        TxtERefNo.conStr = Nothing
        TxtERefNo.DecimalsPlaces = CType(0, Short)
        TxtERefNo.EnableHelpButton = False
        TxtERefNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtERefNo.ForeColor = System.Drawing.Color.Black
        TxtERefNo.HasParentCntrl = True
        TxtERefNo.HelpFieldName = ""
        TxtERefNo.HelpImage = Nothing
        TxtERefNo.HelpKeyField = ""
        TxtERefNo.InActiveBackColor = System.Drawing.Color.White
        TxtERefNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtERefNo.InActiveForeColor = System.Drawing.Color.Black
        TxtERefNo.Location = New System.Drawing.Point(624, 117)
        TxtERefNo.MaxLength = 50
        TxtERefNo.MaxValue = 999999999999999.0R
        TxtERefNo.MinValue = 0R
        TxtERefNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.withAll
        TxtERefNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.FormatInterNationalWithOutNo
        TxtERefNo.Name = "TxtERefNo"
        TxtERefNo.OpenHelpUp = False
        TxtERefNo.PinCode = False
        TxtERefNo.Size = New System.Drawing.Size(167, 21)
        TxtERefNo.TabIndex = 19
        TxtERefNo.TableName = ""
        '
        'DtERDate
        '
        DtERDate.ActiveBackColor = System.Drawing.Color.Yellow
        DtERDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        DtERDate.ActiveForeColor = System.Drawing.Color.Red
        DtERDate.AllowBlank = True
        DtERDate.CalOnUp = True
        DtERDate.calVisible = True
        DtERDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DtERDate.ForeColor = System.Drawing.Color.Black
        DtERDate.InActiveBackColor = System.Drawing.Color.White
        DtERDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        DtERDate.InActiveForeColor = System.Drawing.Color.Black
        DtERDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        DtERDate.Location = New System.Drawing.Point(722, 140)
        DtERDate.Mask = "00/00/0000"
        DtERDate.MaxDate = New Date(CType(0, Long))
        DtERDate.MinDate = New Date(CType(0, Long))
        DtERDate.Name = "DtERDate"
        DtERDate.ShowCalButton = True
        DtERDate.Size = New System.Drawing.Size(69, 21)
        DtERDate.TabIndex = 20
        DtERDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        DtERDate.ToolTipText = "Invalid Date !!"
        DtERDate.ValidatingType = GetType(Date)
        '
        'Label35
        '
        Label35.AutoSize = True
        Label35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label35.Location = New System.Drawing.Point(686, 144)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(33, 15)
        Label35.TabIndex = 359
        Label35.Text = "Date"
        '
        'BtnBackOrder
        '
        BtnBackOrder.BackColor = System.Drawing.Color.White
        BtnBackOrder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        BtnBackOrder.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        BtnBackOrder.FlatAppearance.BorderSize = 2
        BtnBackOrder.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnBackOrder.ForeColor = System.Drawing.Color.Red
        BtnBackOrder.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        BtnBackOrder.ImageKey = "(none)"
        BtnBackOrder.Location = New System.Drawing.Point(763, 3)
        BtnBackOrder.Margin = New System.Windows.Forms.Padding(0)
    End Sub
End Class
End Namespace
