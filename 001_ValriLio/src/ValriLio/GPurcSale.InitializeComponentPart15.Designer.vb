Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart15()
        LblDELDATE.AutoSize = True
        LblDELDATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDELDATE.Location = New System.Drawing.Point(694, 33)
        LblDELDATE.Name = "LblDELDATE"
        LblDELDATE.Size = New System.Drawing.Size(97, 15)
        LblDELDATE.TabIndex = 34
        LblDELDATE.Text = "Last Payment Dt"
        '
        'LblCLRAMT
        '
        LblCLRAMT.AutoSize = True
        LblCLRAMT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblCLRAMT.Location = New System.Drawing.Point(437, 33)
        LblCLRAMT.Name = "LblCLRAMT"
        LblCLRAMT.Size = New System.Drawing.Size(95, 15)
        LblCLRAMT.TabIndex = 32
        LblCLRAMT.Text = "Cleared Amount"
        '
        'TxtCLRAMT
        '
        TxtCLRAMT.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtCLRAMT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtCLRAMT.ActiveForeColor = System.Drawing.Color.Black
        TxtCLRAMT.AllowHelp = False
        TxtCLRAMT.AllowsNegative = False
        TxtCLRAMT.AllowsSpaces = True
        TxtCLRAMT.AllowType = False
        TxtCLRAMT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        TxtCLRAMT.CharacterCasing = CharacterCasing.Upper
        TxtCLRAMT.CharCase = False
        TxtCLRAMT.conStr = Nothing
        TxtCLRAMT.DecimalsPlaces = 2S
        TxtCLRAMT.EnableHelpButton = False
        TxtCLRAMT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtCLRAMT.ForeColor = System.Drawing.Color.Black
        TxtCLRAMT.HasParentCntrl = True
        TxtCLRAMT.HelpFieldName = ""
        TxtCLRAMT.HelpImage = Nothing
        TxtCLRAMT.HelpKeyField = ""
        TxtCLRAMT.InActiveBackColor = System.Drawing.Color.White
        TxtCLRAMT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtCLRAMT.InActiveForeColor = System.Drawing.Color.Black
        TxtCLRAMT.Location = New System.Drawing.Point(441, 51)
        TxtCLRAMT.MaxValue = 999999999999999.0R
        TxtCLRAMT.MinValue = 0.0R
        TxtCLRAMT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isNumber
        TxtCLRAMT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        TxtCLRAMT.Name = "TxtCLRAMT"
        TxtCLRAMT.OpenHelpUp = False
        TxtCLRAMT.PinCode = False
        TxtCLRAMT.Size = New System.Drawing.Size(88, 22)
        TxtCLRAMT.TabIndex = 5
        TxtCLRAMT.TableName = ""
        TxtCLRAMT.Text = "0"
        TxtCLRAMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label61
        '
        Label61.BackColor = System.Drawing.Color.Gainsboro
        Label61.Dock = System.Windows.Forms.DockStyle.Top
        Label61.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Label61.Location = New System.Drawing.Point(0, 0)
        Label61.Name = "Label61"
        Label61.Size = New System.Drawing.Size(795, 29)
        Label61.TabIndex = 149
        Label61.Text = "CLEARANCE SUMMARY"
        Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPartydet
        '
        LblPartydet.BackColor = System.Drawing.Color.White
        LblPartydet.Dock = System.Windows.Forms.DockStyle.Bottom
        LblPartydet.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblPartydet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        LblPartydet.Location = New System.Drawing.Point(0, 80)
        LblPartydet.Name = "LblPartydet"
        LblPartydet.Size = New System.Drawing.Size(795, 50)
        LblPartydet.TabIndex = 150
        LblPartydet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlAddLs
        '
        PnlAddLs.BackColor = System.Drawing.Color.Honeydew
        PnlAddLs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PnlAddLs.Controls.Add(chkTDSApl)
        PnlAddLs.Controls.Add(CboALTaxRndType5)
        PnlAddLs.Controls.Add(CboALTaxRndType4)
        PnlAddLs.Controls.Add(CboALTaxRndType3)
        PnlAddLs.Controls.Add(CboALTaxRndType2)
        PnlAddLs.Controls.Add(CboALTaxRndType1)
        PnlAddLs.Controls.Add(Label111)
        PnlAddLs.Controls.Add(Label95)
        PnlAddLs.Controls.Add(chkGSTMax)
        PnlAddLs.Controls.Add(TxtALGSTRt5)
        PnlAddLs.Controls.Add(TxtALGSTRt4)
        PnlAddLs.Controls.Add(TxtALGSTRt3)
        PnlAddLs.Controls.Add(TxtALGSTRt2)
        PnlAddLs.Controls.Add(TxtALGSTRt1)
        PnlAddLs.Controls.Add(Label79)
        PnlAddLs.Controls.Add(TxtALigst5)
        PnlAddLs.Controls.Add(TxtALcgst5)
        PnlAddLs.Controls.Add(TxtALsgst5)
        PnlAddLs.Controls.Add(TxtALigst4)
        PnlAddLs.Controls.Add(TxtALcgst4)
        PnlAddLs.Controls.Add(TxtALsgst4)
        PnlAddLs.Controls.Add(TxtALigst3)
        PnlAddLs.Controls.Add(TxtALcgst3)
        PnlAddLs.Controls.Add(TxtALsgst3)
        PnlAddLs.Controls.Add(TxtALigst2)
        PnlAddLs.Controls.Add(TxtALcgst2)
        PnlAddLs.Controls.Add(TxtALsgst2)
        PnlAddLs.Controls.Add(TxtALigst1)
        PnlAddLs.Controls.Add(TxtALcgst1)
        PnlAddLs.Controls.Add(TxtALsgst1)
        PnlAddLs.Controls.Add(Label70)
        PnlAddLs.Controls.Add(Label72)
        PnlAddLs.Controls.Add(Label74)
        PnlAddLs.Controls.Add(Label69)
        PnlAddLs.Controls.Add(Label80)
        PnlAddLs.Controls.Add(TxtALAmt5)
        PnlAddLs.Controls.Add(TxtAL5)
        PnlAddLs.Controls.Add(Label81)
        PnlAddLs.Controls.Add(TxtALAmt4)
        PnlAddLs.Controls.Add(TxtAL4)
        PnlAddLs.Controls.Add(Label82)
        PnlAddLs.Controls.Add(TxtALAmt3)
        PnlAddLs.Controls.Add(TxtAL3)
        PnlAddLs.Controls.Add(Label83)
        PnlAddLs.Controls.Add(TxtALAmt2)
        PnlAddLs.Controls.Add(TxtAL2)
        PnlAddLs.Controls.Add(Label84)
        PnlAddLs.Controls.Add(TxtALAmt1)
        PnlAddLs.Controls.Add(BtnALBack)
        PnlAddLs.Controls.Add(TxtAL1)
        PnlAddLs.Controls.Add(Label85)
        PnlAddLs.Controls.Add(Label86)
        PnlAddLs.Controls.Add(LblMaxGSTRt)
        PnlAddLs.Location = New System.Drawing.Point(0, 174)
        PnlAddLs.Name = "PnlAddLs"
        PnlAddLs.Size = New System.Drawing.Size(800, 219)
        PnlAddLs.TabIndex = 414
        PnlAddLs.Visible = False
        '
        'chkTDSApl
        '
        chkTDSApl.AutoSize = True
        chkTDSApl.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        chkTDSApl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkTDSApl.Location = New System.Drawing.Point(570, 31)
        chkTDSApl.Name = "chkTDSApl"
        chkTDSApl.Size = New System.Drawing.Size(222, 19)
        chkTDSApl.TabIndex = 475
        chkTDSApl.Text = "TDS Applicable on Taxable Charges"
        chkTDSApl.UseVisualStyleBackColor = False
        '
        'CboALTaxRndType5
        '
        CboALTaxRndType5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CboALTaxRndType5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CboALTaxRndType5.FormattingEnabled = True
        CboALTaxRndType5.Items.AddRange(New Object() {"No", "Nearest", "Up", "Down"})
        CboALTaxRndType5.Location = New System.Drawing.Point(715, 174)
        CboALTaxRndType5.Name = "CboALTaxRndType5"
        CboALTaxRndType5.Size = New System.Drawing.Size(60, 22)
        CboALTaxRndType5.TabIndex = 474
        CboALTaxRndType5.TabStop = False
        '
        'CboALTaxRndType4
        '
        CboALTaxRndType4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CboALTaxRndType4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CboALTaxRndType4.FormattingEnabled = True
        CboALTaxRndType4.Items.AddRange(New Object() {"No", "Nearest", "Up", "Down"})
        CboALTaxRndType4.Location = New System.Drawing.Point(715, 150)
        CboALTaxRndType4.Name = "CboALTaxRndType4"
        CboALTaxRndType4.Size = New System.Drawing.Size(60, 22)
        CboALTaxRndType4.TabIndex = 473
        CboALTaxRndType4.TabStop = False
        '
        'CboALTaxRndType3
        '
        CboALTaxRndType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CboALTaxRndType3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CboALTaxRndType3.FormattingEnabled = True
        CboALTaxRndType3.Items.AddRange(New Object() {"No", "Nearest", "Up", "Down"})
        CboALTaxRndType3.Location = New System.Drawing.Point(715, 126)
        CboALTaxRndType3.Name = "CboALTaxRndType3"
        CboALTaxRndType3.Size = New System.Drawing.Size(60, 22)
        CboALTaxRndType3.TabIndex = 472
        CboALTaxRndType3.TabStop = False
        '
        'CboALTaxRndType2
        '
        CboALTaxRndType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CboALTaxRndType2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CboALTaxRndType2.FormattingEnabled = True
        CboALTaxRndType2.Items.AddRange(New Object() {"No", "Nearest", "Up", "Down"})
        CboALTaxRndType2.Location = New System.Drawing.Point(715, 102)
        CboALTaxRndType2.Name = "CboALTaxRndType2"
        CboALTaxRndType2.Size = New System.Drawing.Size(60, 22)
        CboALTaxRndType2.TabIndex = 471
        CboALTaxRndType2.TabStop = False
        '
        'CboALTaxRndType1
        '
        CboALTaxRndType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CboALTaxRndType1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CboALTaxRndType1.FormattingEnabled = True
        CboALTaxRndType1.Items.AddRange(New Object() {"No", "Nearest", "Up", "Down"})
        CboALTaxRndType1.Location = New System.Drawing.Point(715, 78)
        CboALTaxRndType1.Name = "CboALTaxRndType1"
        CboALTaxRndType1.Size = New System.Drawing.Size(60, 22)
        CboALTaxRndType1.TabIndex = 469
        CboALTaxRndType1.TabStop = False
        '
        'Label111
        '
        Label111.AutoSize = True
        Label111.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label111.Location = New System.Drawing.Point(722, 56)
        Label111.Name = "Label111"
        Label111.Size = New System.Drawing.Size(46, 15)
        Label111.TabIndex = 470
        Label111.Text = "Rnd off"
        '
        'Label95
        '
        Label95.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Label95.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label95.Location = New System.Drawing.Point(-1, 30)
        Label95.Name = "Label95"
        Label95.Size = New System.Drawing.Size(799, 21)
        Label95.TabIndex = 457
        Label95.Text = "INVOICE CHARGES"
        Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkGSTMax
        '
        chkGSTMax.AutoSize = True
        chkGSTMax.BackColor = System.Drawing.Color.LightCyan
        chkGSTMax.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkGSTMax.Location = New System.Drawing.Point(378, 5)
        chkGSTMax.Name = "chkGSTMax"
        chkGSTMax.Size = New System.Drawing.Size(296, 19)
        chkGSTMax.TabIndex = 456
        chkGSTMax.Text = "Set Maximum GST %Rate of Invoice Goods Detail"
        chkGSTMax.UseVisualStyleBackColor = False
        '
        'TxtALGSTRt5
        '
        TxtALGSTRt5.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtALGSTRt5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALGSTRt5.ActiveForeColor = System.Drawing.Color.Black
        TxtALGSTRt5.AllowHelp = False
        TxtALGSTRt5.AllowsNegative = False
        TxtALGSTRt5.AllowsSpaces = True
        TxtALGSTRt5.AllowType = False
        TxtALGSTRt5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        TxtALGSTRt5.BackColor = System.Drawing.Color.White
        TxtALGSTRt5.CharacterCasing = CharacterCasing.Upper
        TxtALGSTRt5.CharCase = False
        TxtALGSTRt5.conStr = Nothing
        TxtALGSTRt5.DecimalsPlaces = 2S
        TxtALGSTRt5.EnableHelpButton = False
        TxtALGSTRt5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtALGSTRt5.ForeColor = System.Drawing.Color.Black
        TxtALGSTRt5.HasParentCntrl = True
        TxtALGSTRt5.HelpFieldName = ""
        TxtALGSTRt5.HelpImage = Nothing
        TxtALGSTRt5.HelpKeyField = ""
        TxtALGSTRt5.InActiveBackColor = System.Drawing.Color.White
        TxtALGSTRt5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALGSTRt5.InActiveForeColor = System.Drawing.Color.Black
        TxtALGSTRt5.Location = New System.Drawing.Point(325, 174)
        TxtALGSTRt5.MaxLength = 5
        TxtALGSTRt5.MaxValue = 999999999999999.0R
        TxtALGSTRt5.MinValue = 0.0R
        TxtALGSTRt5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isNumber
        TxtALGSTRt5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        TxtALGSTRt5.Name = "TxtALGSTRt5"
        TxtALGSTRt5.OpenHelpUp = False
        TxtALGSTRt5.PinCode = False
        TxtALGSTRt5.Size = New System.Drawing.Size(41, 21)
        TxtALGSTRt5.TabIndex = 26
        TxtALGSTRt5.TableName = ""
        TxtALGSTRt5.Text = "0"
        TxtALGSTRt5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALGSTRt4
        '
        TxtALGSTRt4.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtALGSTRt4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALGSTRt4.ActiveForeColor = System.Drawing.Color.Black
        TxtALGSTRt4.AllowHelp = False
        TxtALGSTRt4.AllowsNegative = False
        TxtALGSTRt4.AllowsSpaces = True
        TxtALGSTRt4.AllowType = False
        TxtALGSTRt4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        TxtALGSTRt4.BackColor = System.Drawing.Color.White
        TxtALGSTRt4.CharacterCasing = CharacterCasing.Upper
        TxtALGSTRt4.CharCase = False
        TxtALGSTRt4.conStr = Nothing
        TxtALGSTRt4.DecimalsPlaces = 2S
        TxtALGSTRt4.EnableHelpButton = False
        TxtALGSTRt4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtALGSTRt4.ForeColor = System.Drawing.Color.Black
        TxtALGSTRt4.HasParentCntrl = True
        TxtALGSTRt4.HelpFieldName = ""
        TxtALGSTRt4.HelpImage = Nothing
        TxtALGSTRt4.HelpKeyField = ""
        TxtALGSTRt4.InActiveBackColor = System.Drawing.Color.White
        TxtALGSTRt4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALGSTRt4.InActiveForeColor = System.Drawing.Color.Black
        TxtALGSTRt4.Location = New System.Drawing.Point(325, 150)
        TxtALGSTRt4.MaxLength = 5
        TxtALGSTRt4.MaxValue = 999999999999999.0R
        TxtALGSTRt4.MinValue = 0.0R
        TxtALGSTRt4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isNumber
        TxtALGSTRt4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        TxtALGSTRt4.Name = "TxtALGSTRt4"
        TxtALGSTRt4.OpenHelpUp = False
        TxtALGSTRt4.PinCode = False
        TxtALGSTRt4.Size = New System.Drawing.Size(41, 21)
        TxtALGSTRt4.TabIndex = 20
        TxtALGSTRt4.TableName = ""
        TxtALGSTRt4.Text = "0"
        TxtALGSTRt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALGSTRt3
        '
        TxtALGSTRt3.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtALGSTRt3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALGSTRt3.ActiveForeColor = System.Drawing.Color.Black
        TxtALGSTRt3.AllowHelp = False
        TxtALGSTRt3.AllowsNegative = False
        TxtALGSTRt3.AllowsSpaces = True
        TxtALGSTRt3.AllowType = False
        TxtALGSTRt3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        TxtALGSTRt3.BackColor = System.Drawing.Color.White
        TxtALGSTRt3.CharacterCasing = CharacterCasing.Upper
        TxtALGSTRt3.CharCase = False
        TxtALGSTRt3.conStr = Nothing
        TxtALGSTRt3.DecimalsPlaces = 2S
        TxtALGSTRt3.EnableHelpButton = False
        TxtALGSTRt3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtALGSTRt3.ForeColor = System.Drawing.Color.Black
        TxtALGSTRt3.HasParentCntrl = True
        TxtALGSTRt3.HelpFieldName = ""
        TxtALGSTRt3.HelpImage = Nothing
        TxtALGSTRt3.HelpKeyField = ""
        TxtALGSTRt3.InActiveBackColor = System.Drawing.Color.White
        TxtALGSTRt3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALGSTRt3.InActiveForeColor = System.Drawing.Color.Black
        TxtALGSTRt3.Location = New System.Drawing.Point(325, 126)
        TxtALGSTRt3.MaxLength = 5
        TxtALGSTRt3.MaxValue = 999999999999999.0R
        TxtALGSTRt3.MinValue = 0.0R
        TxtALGSTRt3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isNumber
        TxtALGSTRt3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        TxtALGSTRt3.Name = "TxtALGSTRt3"
        TxtALGSTRt3.OpenHelpUp = False
        TxtALGSTRt3.PinCode = False
        TxtALGSTRt3.Size = New System.Drawing.Size(41, 21)
        TxtALGSTRt3.TabIndex = 14
        TxtALGSTRt3.TableName = ""
        TxtALGSTRt3.Text = "0"
        TxtALGSTRt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALGSTRt2
        '
        TxtALGSTRt2.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtALGSTRt2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALGSTRt2.ActiveForeColor = System.Drawing.Color.Black
        TxtALGSTRt2.AllowHelp = False
        TxtALGSTRt2.AllowsNegative = False
        TxtALGSTRt2.AllowsSpaces = True
        TxtALGSTRt2.AllowType = False
        TxtALGSTRt2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        TxtALGSTRt2.BackColor = System.Drawing.Color.White
        TxtALGSTRt2.CharacterCasing = CharacterCasing.Upper
        TxtALGSTRt2.CharCase = False
        TxtALGSTRt2.conStr = Nothing
        TxtALGSTRt2.DecimalsPlaces = 2S
        TxtALGSTRt2.EnableHelpButton = False
        TxtALGSTRt2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtALGSTRt2.ForeColor = System.Drawing.Color.Black
        TxtALGSTRt2.HasParentCntrl = True
        TxtALGSTRt2.HelpFieldName = ""
        TxtALGSTRt2.HelpImage = Nothing
        TxtALGSTRt2.HelpKeyField = ""
        TxtALGSTRt2.InActiveBackColor = System.Drawing.Color.White
        TxtALGSTRt2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALGSTRt2.InActiveForeColor = System.Drawing.Color.Black
        TxtALGSTRt2.Location = New System.Drawing.Point(325, 102)
        TxtALGSTRt2.MaxLength = 5
        TxtALGSTRt2.MaxValue = 999999999999999.0R
        TxtALGSTRt2.MinValue = 0.0R
        TxtALGSTRt2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isNumber
        TxtALGSTRt2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        TxtALGSTRt2.Name = "TxtALGSTRt2"
        TxtALGSTRt2.OpenHelpUp = False
        TxtALGSTRt2.PinCode = False
        TxtALGSTRt2.Size = New System.Drawing.Size(41, 21)
        TxtALGSTRt2.TabIndex = 8
        TxtALGSTRt2.TableName = ""
        TxtALGSTRt2.Text = "0"
        TxtALGSTRt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALGSTRt1
        '
        TxtALGSTRt1.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtALGSTRt1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALGSTRt1.ActiveForeColor = System.Drawing.Color.Black
        TxtALGSTRt1.AllowHelp = False
        TxtALGSTRt1.AllowsNegative = False
        TxtALGSTRt1.AllowsSpaces = True
        TxtALGSTRt1.AllowType = False
        TxtALGSTRt1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        TxtALGSTRt1.BackColor = System.Drawing.Color.White
        TxtALGSTRt1.CharacterCasing = CharacterCasing.Upper
        TxtALGSTRt1.CharCase = False
        TxtALGSTRt1.conStr = Nothing
        TxtALGSTRt1.DecimalsPlaces = 2S
        TxtALGSTRt1.EnableHelpButton = False
        TxtALGSTRt1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtALGSTRt1.ForeColor = System.Drawing.Color.Black
        TxtALGSTRt1.HasParentCntrl = True
        TxtALGSTRt1.HelpFieldName = ""
        TxtALGSTRt1.HelpImage = Nothing
        TxtALGSTRt1.HelpKeyField = ""
        TxtALGSTRt1.InActiveBackColor = System.Drawing.Color.White
        TxtALGSTRt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALGSTRt1.InActiveForeColor = System.Drawing.Color.Black
        TxtALGSTRt1.Location = New System.Drawing.Point(325, 78)
        TxtALGSTRt1.MaxLength = 5
        TxtALGSTRt1.MaxValue = 999999999999999.0R
        TxtALGSTRt1.MinValue = 0.0R
        TxtALGSTRt1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isNumber
        TxtALGSTRt1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        TxtALGSTRt1.Name = "TxtALGSTRt1"
        TxtALGSTRt1.OpenHelpUp = False
        TxtALGSTRt1.PinCode = False
        TxtALGSTRt1.Size = New System.Drawing.Size(41, 21)
        TxtALGSTRt1.TabIndex = 2
        TxtALGSTRt1.TableName = ""
        TxtALGSTRt1.Text = "0"
        TxtALGSTRt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label79
        '
        Label79.AutoSize = True
        Label79.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label79.Location = New System.Drawing.Point(322, 56)
        Label79.Name = "Label79"
        Label79.Size = New System.Drawing.Size(46, 15)
        Label79.TabIndex = 398
        Label79.Text = "GST @"
        '
        'TxtALigst5
        '
        TxtALigst5.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtALigst5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALigst5.ActiveForeColor = System.Drawing.Color.Black
        TxtALigst5.AllowHelp = False
        TxtALigst5.AllowsNegative = False
        TxtALigst5.AllowsSpaces = True
        TxtALigst5.AllowType = False
        TxtALigst5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        TxtALigst5.CharacterCasing = CharacterCasing.Upper
        TxtALigst5.CharCase = False
        TxtALigst5.conStr = Nothing
        TxtALigst5.DecimalsPlaces = 2S
        TxtALigst5.Enabled = False
        TxtALigst5.EnableHelpButton = False
        TxtALigst5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtALigst5.ForeColor = System.Drawing.Color.Black
        TxtALigst5.HasParentCntrl = True
        TxtALigst5.HelpFieldName = ""
        TxtALigst5.HelpImage = Nothing
        TxtALigst5.HelpKeyField = ""
        TxtALigst5.InActiveBackColor = System.Drawing.Color.White
        TxtALigst5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALigst5.InActiveForeColor = System.Drawing.Color.Black
        TxtALigst5.Location = New System.Drawing.Point(464, 175)
        TxtALigst5.MaxValue = 999999999999999.0R
        TxtALigst5.MinValue = 0.0R
        TxtALigst5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isNumber
        TxtALigst5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        TxtALigst5.Name = "TxtALigst5"
        TxtALigst5.OpenHelpUp = False
        TxtALigst5.PinCode = False
        TxtALigst5.Size = New System.Drawing.Size(81, 21)
        TxtALigst5.TabIndex = 28
        TxtALigst5.TableName = ""
        TxtALigst5.Text = "0"
        TxtALigst5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALcgst5
        '
        TxtALcgst5.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtALcgst5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALcgst5.ActiveForeColor = System.Drawing.Color.Black
        TxtALcgst5.AllowHelp = False
        TxtALcgst5.AllowsNegative = False
        TxtALcgst5.AllowsSpaces = True
        TxtALcgst5.AllowType = False
        TxtALcgst5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        TxtALcgst5.CharacterCasing = CharacterCasing.Upper
        TxtALcgst5.CharCase = False
        TxtALcgst5.conStr = Nothing
        TxtALcgst5.DecimalsPlaces = 2S
        TxtALcgst5.Enabled = False
        TxtALcgst5.EnableHelpButton = False
        TxtALcgst5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtALcgst5.ForeColor = System.Drawing.Color.Black
        TxtALcgst5.HasParentCntrl = True
        TxtALcgst5.HelpFieldName = ""
        TxtALcgst5.HelpImage = Nothing
        TxtALcgst5.HelpKeyField = ""
        TxtALcgst5.InActiveBackColor = System.Drawing.Color.White
        TxtALcgst5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALcgst5.InActiveForeColor = System.Drawing.Color.Black
        TxtALcgst5.Location = New System.Drawing.Point(628, 174)
        TxtALcgst5.MaxValue = 999999999999999.0R
        TxtALcgst5.MinValue = 0.0R
        TxtALcgst5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isNumber
        TxtALcgst5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        TxtALcgst5.Name = "TxtALcgst5"
        TxtALcgst5.OpenHelpUp = False
        TxtALcgst5.PinCode = False
        TxtALcgst5.Size = New System.Drawing.Size(81, 21)
        TxtALcgst5.TabIndex = 30
        TxtALcgst5.TableName = ""
        TxtALcgst5.Text = "0"
        TxtALcgst5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALsgst5
        '
        TxtALsgst5.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtALsgst5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALsgst5.ActiveForeColor = System.Drawing.Color.Black
        TxtALsgst5.AllowHelp = False
        TxtALsgst5.AllowsNegative = False
        TxtALsgst5.AllowsSpaces = True
        TxtALsgst5.AllowType = False
        TxtALsgst5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        TxtALsgst5.CharacterCasing = CharacterCasing.Upper
        TxtALsgst5.CharCase = False
        TxtALsgst5.conStr = Nothing
        TxtALsgst5.DecimalsPlaces = 2S
        TxtALsgst5.Enabled = False
        TxtALsgst5.EnableHelpButton = False
        TxtALsgst5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtALsgst5.ForeColor = System.Drawing.Color.Black
        TxtALsgst5.HasParentCntrl = True
        TxtALsgst5.HelpFieldName = ""
        TxtALsgst5.HelpImage = Nothing
        TxtALsgst5.HelpKeyField = ""
        TxtALsgst5.InActiveBackColor = System.Drawing.Color.White
        TxtALsgst5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALsgst5.InActiveForeColor = System.Drawing.Color.Black
        TxtALsgst5.Location = New System.Drawing.Point(546, 174)
        TxtALsgst5.MaxValue = 999999999999999.0R
        TxtALsgst5.MinValue = 0.0R
        TxtALsgst5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isNumber
        TxtALsgst5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        TxtALsgst5.Name = "TxtALsgst5"
        TxtALsgst5.OpenHelpUp = False
        TxtALsgst5.PinCode = False
        TxtALsgst5.Size = New System.Drawing.Size(81, 21)
        TxtALsgst5.TabIndex = 29
        TxtALsgst5.TableName = ""
        TxtALsgst5.Text = "0"
        TxtALsgst5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALigst4
        '
        TxtALigst4.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtALigst4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALigst4.ActiveForeColor = System.Drawing.Color.Black
        TxtALigst4.AllowHelp = False
        TxtALigst4.AllowsNegative = False
        TxtALigst4.AllowsSpaces = True
        TxtALigst4.AllowType = False
        TxtALigst4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        TxtALigst4.CharacterCasing = CharacterCasing.Upper
        TxtALigst4.CharCase = False
        TxtALigst4.conStr = Nothing
        TxtALigst4.DecimalsPlaces = 2S
        TxtALigst4.Enabled = False
        TxtALigst4.EnableHelpButton = False
        TxtALigst4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtALigst4.ForeColor = System.Drawing.Color.Black
        TxtALigst4.HasParentCntrl = True
        TxtALigst4.HelpFieldName = ""
        TxtALigst4.HelpImage = Nothing
        TxtALigst4.HelpKeyField = ""
        TxtALigst4.InActiveBackColor = System.Drawing.Color.White
        TxtALigst4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALigst4.InActiveForeColor = System.Drawing.Color.Black
        TxtALigst4.Location = New System.Drawing.Point(464, 150)
        TxtALigst4.MaxValue = 999999999999999.0R
        TxtALigst4.MinValue = 0.0R
        TxtALigst4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isNumber
        TxtALigst4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        TxtALigst4.Name = "TxtALigst4"
        TxtALigst4.OpenHelpUp = False
        TxtALigst4.PinCode = False
        TxtALigst4.Size = New System.Drawing.Size(81, 21)
        TxtALigst4.TabIndex = 22
        TxtALigst4.TableName = ""
        TxtALigst4.Text = "0"
        TxtALigst4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALcgst4
        '
        TxtALcgst4.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtALcgst4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALcgst4.ActiveForeColor = System.Drawing.Color.Black
        TxtALcgst4.AllowHelp = False
        TxtALcgst4.AllowsNegative = False
        TxtALcgst4.AllowsSpaces = True
        TxtALcgst4.AllowType = False
        TxtALcgst4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        TxtALcgst4.CharacterCasing = CharacterCasing.Upper
        TxtALcgst4.CharCase = False
        TxtALcgst4.conStr = Nothing
        TxtALcgst4.DecimalsPlaces = 2S
        TxtALcgst4.Enabled = False
        TxtALcgst4.EnableHelpButton = False
        TxtALcgst4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtALcgst4.ForeColor = System.Drawing.Color.Black
        TxtALcgst4.HasParentCntrl = True
        TxtALcgst4.HelpFieldName = ""
        TxtALcgst4.HelpImage = Nothing
        TxtALcgst4.HelpKeyField = ""
        TxtALcgst4.InActiveBackColor = System.Drawing.Color.White
        TxtALcgst4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALcgst4.InActiveForeColor = System.Drawing.Color.Black
        TxtALcgst4.Location = New System.Drawing.Point(628, 150)
        TxtALcgst4.MaxValue = 999999999999999.0R
        TxtALcgst4.MinValue = 0.0R
        TxtALcgst4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isNumber
        TxtALcgst4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        TxtALcgst4.Name = "TxtALcgst4"
        TxtALcgst4.OpenHelpUp = False
        TxtALcgst4.PinCode = False
        TxtALcgst4.Size = New System.Drawing.Size(81, 21)
        TxtALcgst4.TabIndex = 24
        TxtALcgst4.TableName = ""
        TxtALcgst4.Text = "0"
        TxtALcgst4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALsgst4
        '
        TxtALsgst4.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtALsgst4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALsgst4.ActiveForeColor = System.Drawing.Color.Black
        TxtALsgst4.AllowHelp = False
        TxtALsgst4.AllowsNegative = False
        TxtALsgst4.AllowsSpaces = True
        TxtALsgst4.AllowType = False
        TxtALsgst4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        TxtALsgst4.CharacterCasing = CharacterCasing.Upper
        TxtALsgst4.CharCase = False
        TxtALsgst4.conStr = Nothing
        TxtALsgst4.DecimalsPlaces = 2S
        TxtALsgst4.Enabled = False
        TxtALsgst4.EnableHelpButton = False
        TxtALsgst4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtALsgst4.ForeColor = System.Drawing.Color.Black
        TxtALsgst4.HasParentCntrl = True
        TxtALsgst4.HelpFieldName = ""
        TxtALsgst4.HelpImage = Nothing
        TxtALsgst4.HelpKeyField = ""
        TxtALsgst4.InActiveBackColor = System.Drawing.Color.White
        TxtALsgst4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALsgst4.InActiveForeColor = System.Drawing.Color.Black
        TxtALsgst4.Location = New System.Drawing.Point(546, 150)
        TxtALsgst4.MaxValue = 999999999999999.0R
        TxtALsgst4.MinValue = 0.0R
        TxtALsgst4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isNumber
        TxtALsgst4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        TxtALsgst4.Name = "TxtALsgst4"
        TxtALsgst4.OpenHelpUp = False
        TxtALsgst4.PinCode = False
        TxtALsgst4.Size = New System.Drawing.Size(81, 21)
        TxtALsgst4.TabIndex = 23
        TxtALsgst4.TableName = ""
        TxtALsgst4.Text = "0"
        TxtALsgst4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALigst3
        '
        TxtALigst3.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtALigst3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALigst3.ActiveForeColor = System.Drawing.Color.Black
        TxtALigst3.AllowHelp = False
        TxtALigst3.AllowsNegative = False
        TxtALigst3.AllowsSpaces = True
        TxtALigst3.AllowType = False
        TxtALigst3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        TxtALigst3.CharacterCasing = CharacterCasing.Upper
        TxtALigst3.CharCase = False
        TxtALigst3.conStr = Nothing
        TxtALigst3.DecimalsPlaces = 2S
        TxtALigst3.Enabled = False
        TxtALigst3.EnableHelpButton = False
        TxtALigst3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtALigst3.ForeColor = System.Drawing.Color.Black
        TxtALigst3.HasParentCntrl = True
        TxtALigst3.HelpFieldName = ""
        TxtALigst3.HelpImage = Nothing
        TxtALigst3.HelpKeyField = ""
        TxtALigst3.InActiveBackColor = System.Drawing.Color.White
        TxtALigst3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALigst3.InActiveForeColor = System.Drawing.Color.Black
        TxtALigst3.Location = New System.Drawing.Point(464, 126)
        TxtALigst3.MaxValue = 999999999999999.0R
        TxtALigst3.MinValue = 0.0R
        TxtALigst3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isNumber
        TxtALigst3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        TxtALigst3.Name = "TxtALigst3"
        TxtALigst3.OpenHelpUp = False
        TxtALigst3.PinCode = False
        TxtALigst3.Size = New System.Drawing.Size(81, 21)
        TxtALigst3.TabIndex = 16
        TxtALigst3.TableName = ""
        TxtALigst3.Text = "0"
        TxtALigst3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALcgst3
        '
        TxtALcgst3.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtALcgst3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALcgst3.ActiveForeColor = System.Drawing.Color.Black
        TxtALcgst3.AllowHelp = False
        TxtALcgst3.AllowsNegative = False
        TxtALcgst3.AllowsSpaces = True
        TxtALcgst3.AllowType = False
        TxtALcgst3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        TxtALcgst3.CharacterCasing = CharacterCasing.Upper
        TxtALcgst3.CharCase = False
        TxtALcgst3.conStr = Nothing
        TxtALcgst3.DecimalsPlaces = 2S
        TxtALcgst3.Enabled = False
        TxtALcgst3.EnableHelpButton = False
        TxtALcgst3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtALcgst3.ForeColor = System.Drawing.Color.Black
        TxtALcgst3.HasParentCntrl = True
        TxtALcgst3.HelpFieldName = ""
        TxtALcgst3.HelpImage = Nothing
        TxtALcgst3.HelpKeyField = ""
        TxtALcgst3.InActiveBackColor = System.Drawing.Color.White
        TxtALcgst3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALcgst3.InActiveForeColor = System.Drawing.Color.Black
        TxtALcgst3.Location = New System.Drawing.Point(628, 126)
        TxtALcgst3.MaxValue = 999999999999999.0R
        TxtALcgst3.MinValue = 0.0R
        TxtALcgst3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isNumber
        TxtALcgst3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        TxtALcgst3.Name = "TxtALcgst3"
        TxtALcgst3.OpenHelpUp = False
        TxtALcgst3.PinCode = False
        TxtALcgst3.Size = New System.Drawing.Size(81, 21)
        TxtALcgst3.TabIndex = 18
        TxtALcgst3.TableName = ""
        TxtALcgst3.Text = "0"
        TxtALcgst3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALsgst3
        '
        TxtALsgst3.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtALsgst3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALsgst3.ActiveForeColor = System.Drawing.Color.Black
        TxtALsgst3.AllowHelp = False
        TxtALsgst3.AllowsNegative = False
        TxtALsgst3.AllowsSpaces = True
        TxtALsgst3.AllowType = False
        TxtALsgst3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        TxtALsgst3.CharacterCasing = CharacterCasing.Upper
        TxtALsgst3.CharCase = False
        TxtALsgst3.conStr = Nothing
        TxtALsgst3.DecimalsPlaces = 2S
        TxtALsgst3.Enabled = False
        TxtALsgst3.EnableHelpButton = False
        TxtALsgst3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtALsgst3.ForeColor = System.Drawing.Color.Black
        TxtALsgst3.HasParentCntrl = True
        TxtALsgst3.HelpFieldName = ""
        TxtALsgst3.HelpImage = Nothing
        TxtALsgst3.HelpKeyField = ""
        TxtALsgst3.InActiveBackColor = System.Drawing.Color.White
        TxtALsgst3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALsgst3.InActiveForeColor = System.Drawing.Color.Black
        TxtALsgst3.Location = New System.Drawing.Point(546, 126)
        TxtALsgst3.MaxValue = 999999999999999.0R
        TxtALsgst3.MinValue = 0.0R
        TxtALsgst3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isNumber
        TxtALsgst3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        TxtALsgst3.Name = "TxtALsgst3"
        TxtALsgst3.OpenHelpUp = False
        TxtALsgst3.PinCode = False
        TxtALsgst3.Size = New System.Drawing.Size(81, 21)
        TxtALsgst3.TabIndex = 17
        TxtALsgst3.TableName = ""
        TxtALsgst3.Text = "0"
        TxtALsgst3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALigst2
        '
        TxtALigst2.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtALigst2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALigst2.ActiveForeColor = System.Drawing.Color.Black
        TxtALigst2.AllowHelp = False
        TxtALigst2.AllowsNegative = False
        TxtALigst2.AllowsSpaces = True
        TxtALigst2.AllowType = False
        TxtALigst2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        TxtALigst2.CharacterCasing = CharacterCasing.Upper
        TxtALigst2.CharCase = False
        TxtALigst2.conStr = Nothing
        TxtALigst2.DecimalsPlaces = 2S
        TxtALigst2.Enabled = False
        TxtALigst2.EnableHelpButton = False
        TxtALigst2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtALigst2.ForeColor = System.Drawing.Color.Black
        TxtALigst2.HasParentCntrl = True
        TxtALigst2.HelpFieldName = ""
        TxtALigst2.HelpImage = Nothing
        TxtALigst2.HelpKeyField = ""
        TxtALigst2.InActiveBackColor = System.Drawing.Color.White
        TxtALigst2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALigst2.InActiveForeColor = System.Drawing.Color.Black
        TxtALigst2.Location = New System.Drawing.Point(464, 102)
        TxtALigst2.MaxValue = 999999999999999.0R
        TxtALigst2.MinValue = 0.0R
        TxtALigst2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isNumber
        TxtALigst2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        TxtALigst2.Name = "TxtALigst2"
        TxtALigst2.OpenHelpUp = False
        TxtALigst2.PinCode = False
        TxtALigst2.Size = New System.Drawing.Size(81, 21)
        TxtALigst2.TabIndex = 10
        TxtALigst2.TableName = ""
        TxtALigst2.Text = "0"
        TxtALigst2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALcgst2
        '
        TxtALcgst2.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtALcgst2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALcgst2.ActiveForeColor = System.Drawing.Color.Black
        TxtALcgst2.AllowHelp = False
        TxtALcgst2.AllowsNegative = False
        TxtALcgst2.AllowsSpaces = True
        TxtALcgst2.AllowType = False
        TxtALcgst2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        TxtALcgst2.CharacterCasing = CharacterCasing.Upper
        TxtALcgst2.CharCase = False
        TxtALcgst2.conStr = Nothing
        TxtALcgst2.DecimalsPlaces = 2S
        TxtALcgst2.Enabled = False
        TxtALcgst2.EnableHelpButton = False
        TxtALcgst2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtALcgst2.ForeColor = System.Drawing.Color.Black
        TxtALcgst2.HasParentCntrl = True
        TxtALcgst2.HelpFieldName = ""
        TxtALcgst2.HelpImage = Nothing
        TxtALcgst2.HelpKeyField = ""
        TxtALcgst2.InActiveBackColor = System.Drawing.Color.White
        TxtALcgst2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALcgst2.InActiveForeColor = System.Drawing.Color.Black
        TxtALcgst2.Location = New System.Drawing.Point(628, 102)
        TxtALcgst2.MaxValue = 999999999999999.0R
        TxtALcgst2.MinValue = 0.0R
        TxtALcgst2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isNumber
        TxtALcgst2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        TxtALcgst2.Name = "TxtALcgst2"
        TxtALcgst2.OpenHelpUp = False
        TxtALcgst2.PinCode = False
        TxtALcgst2.Size = New System.Drawing.Size(81, 21)
        TxtALcgst2.TabIndex = 12
        TxtALcgst2.TableName = ""
        TxtALcgst2.Text = "0"
        TxtALcgst2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALsgst2
        '
        TxtALsgst2.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtALsgst2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALsgst2.ActiveForeColor = System.Drawing.Color.Black
        TxtALsgst2.AllowHelp = False
        TxtALsgst2.AllowsNegative = False
        TxtALsgst2.AllowsSpaces = True
        TxtALsgst2.AllowType = False
        TxtALsgst2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        TxtALsgst2.CharacterCasing = CharacterCasing.Upper
        TxtALsgst2.CharCase = False
        TxtALsgst2.conStr = Nothing
        TxtALsgst2.DecimalsPlaces = 2S
        TxtALsgst2.Enabled = False
        TxtALsgst2.EnableHelpButton = False
        TxtALsgst2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtALsgst2.ForeColor = System.Drawing.Color.Black
        TxtALsgst2.HasParentCntrl = True
        TxtALsgst2.HelpFieldName = ""
        TxtALsgst2.HelpImage = Nothing
        TxtALsgst2.HelpKeyField = ""
        TxtALsgst2.InActiveBackColor = System.Drawing.Color.White
        TxtALsgst2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtALsgst2.InActiveForeColor = System.Drawing.Color.Black
        TxtALsgst2.Location = New System.Drawing.Point(546, 102)
        TxtALsgst2.MaxValue = 999999999999999.0R
        TxtALsgst2.MinValue = 0.0R
        TxtALsgst2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isNumber
    End Sub
End Class
End Namespace
