Namespace ValriLio
Partial Class SoftSetup
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        CType(Me.DtdefPSlip, System.Windows.Forms.MaskedTextBox).TabIndex = 1
        CType(Me.DtdefPSlip, System.Windows.Forms.MaskedTextBox).TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtdefPSlip.ToolTipText = "Invalid Date !!"
        CType(Me.DtdefPSlip, System.Windows.Forms.MaskedTextBox).ValidatingType = GetType(Date)
        '
        'ChkBillType
        '
        Me.ChkBillType.AutoSize = True
        Me.ChkBillType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBillType.ForeColor = System.Drawing.Color.Black
        Me.ChkBillType.Location = New System.Drawing.Point(601, 142)
        Me.ChkBillType.Name = "ChkBillType"
        Me.ChkBillType.Size = New System.Drawing.Size(171, 19)
        Me.ChkBillType.TabIndex = 77
        Me.ChkBillType.Text = "Tax on every Goods entry ?"
        Me.ChkBillType.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkBillType.UseVisualStyleBackColor = True
        '
        'btnServTaxRate
        '
        Me.btnServTaxRate.BackColor = System.Drawing.Color.Honeydew
        Me.btnServTaxRate.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnServTaxRate.FlatAppearance.BorderSize = 2
        Me.btnServTaxRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServTaxRate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnServTaxRate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnServTaxRate.ImageKey = "(none)"
        Me.btnServTaxRate.Location = New System.Drawing.Point(595, 382)
        Me.btnServTaxRate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnServTaxRate.Name = "btnServTaxRate"
        Me.btnServTaxRate.Size = New System.Drawing.Size(194, 26)
        Me.btnServTaxRate.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Classic
        Me.btnServTaxRate.TabIndex = 425
        Me.btnServTaxRate.TabStop = False
        Me.btnServTaxRate.Text = "Service Tax Rate"
        Me.btnServTaxRate.UseVisualStyleBackColor = False
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.Color.LightYellow
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(21, 300)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(41, 15)
        Me.Label81.TabIndex = 378
        Me.Label81.Text = "PT A/c"
        '
        'CboSepfAc
        '
        Me.CboSepfAc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSepfAc.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSepfAc.FormattingEnabled = True
        Me.CboSepfAc.Location = New System.Drawing.Point(145, 322)
        Me.CboSepfAc.Name = "CboSepfAc"
        Me.CboSepfAc.Size = New System.Drawing.Size(250, 23)
        Me.CboSepfAc.TabIndex = 17
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.LightYellow
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(21, 326)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(49, 15)
        Me.Label80.TabIndex = 376
        Me.Label80.Text = "EPF A/c"
        '
        'CboStdsAc
        '
        Me.CboStdsAc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboStdsAc.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboStdsAc.FormattingEnabled = True
        Me.CboStdsAc.Location = New System.Drawing.Point(145, 269)
        Me.CboStdsAc.Name = "CboStdsAc"
        Me.CboStdsAc.Size = New System.Drawing.Size(250, 23)
        Me.CboStdsAc.TabIndex = 15
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.LightYellow
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(21, 273)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(83, 15)
        Me.Label82.TabIndex = 374
        Me.Label82.Text = "Salary Tds A/c"
        '
        'cboCash
        '
        Me.cboCash.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCash.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCash.FormattingEnabled = True
        Me.cboCash.Location = New System.Drawing.Point(145, 243)
        Me.cboCash.Name = "cboCash"
        Me.cboCash.Size = New System.Drawing.Size(250, 23)
        Me.cboCash.TabIndex = 14
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.LightYellow
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(21, 247)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(54, 15)
        Me.Label76.TabIndex = 347
        Me.Label76.Text = "Cash A/c"
        '
        'cboBank
        '
        Me.cboBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBank.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBank.FormattingEnabled = True
        Me.cboBank.Location = New System.Drawing.Point(145, 217)
        Me.cboBank.Name = "cboBank"
        Me.cboBank.Size = New System.Drawing.Size(250, 23)
        Me.cboBank.TabIndex = 13
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.LightYellow
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(21, 220)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(54, 15)
        Me.Label75.TabIndex = 345
        Me.Label75.Text = "Bank A/c"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(22, 34)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(119, 13)
        Me.Label53.TabIndex = 323
        Me.Label53.Text = "Default Pay-in-Slip Date"
        '
        'cboXLSImport
        '
        Me.cboXLSImport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboXLSImport.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboXLSImport.FormattingEnabled = True
        Me.cboXLSImport.Location = New System.Drawing.Point(145, 355)
        Me.cboXLSImport.Name = "cboXLSImport"
        Me.cboXLSImport.Size = New System.Drawing.Size(250, 23)
        Me.cboXLSImport.TabIndex = 20
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Snow
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(21, 357)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(110, 15)
        Me.Label52.TabIndex = 321
        Me.Label52.Text = "Excel Import BANK"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(21, 462)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(69, 13)
        Me.Label51.TabIndex = 319
        Me.Label51.Text = "Invoice Type"
        '
        'CboInvType
        '
        Me.CboInvType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboInvType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboInvType.FormattingEnabled = True
        Me.CboInvType.Items.AddRange(New Object() {"RETAIL INVOICE", "TAX INVOICE", "SERVICE INVOICE", "PROFESSIONAL INVOICE", "INVOICE", "OTHER"})
        Me.CboInvType.Location = New System.Drawing.Point(145, 457)
        Me.CboInvType.Name = "CboInvType"
        Me.CboInvType.Size = New System.Drawing.Size(132, 23)
        Me.CboInvType.TabIndex = 33
        '
        'TxtPayText
        '
        Me.TxtPayText.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPayText.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPayText.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPayText.AllowHelp = False
        Me.TxtPayText.AllowsNegative = False
        Me.TxtPayText.AllowsSpaces = True
        Me.TxtPayText.AllowType = False
        Me.TxtPayText.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Rept
        Me.TxtPayText.CharCase = True
        Me.TxtPayText.conStr = Nothing
        Me.TxtPayText.DecimalsPlaces = CType(0, Short)
        Me.TxtPayText.EnableHelpButton = False
        Me.TxtPayText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPayText.ForeColor = System.Drawing.Color.Black
        Me.TxtPayText.HasParentCntrl = True
        Me.TxtPayText.HelpFieldName = ""
        Me.TxtPayText.HelpImage = Nothing
        Me.TxtPayText.HelpKeyField = ""
        Me.TxtPayText.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPayText.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPayText.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPayText.Location = New System.Drawing.Point(145, 432)
        Me.TxtPayText.MaxValue = 999999999999999.0R
        Me.TxtPayText.MinValue = 0R
        Me.TxtPayText.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtPayText.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtPayText.Name = "TxtPayText"
        Me.TxtPayText.OpenHelpUp = False
        Me.TxtPayText.PinCode = False
        Me.TxtPayText.Size = New System.Drawing.Size(250, 21)
        Me.TxtPayText.TabIndex = 32
        Me.TxtPayText.TableName = ""
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(21, 435)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(81, 15)
        Me.Label50.TabIndex = 317
        Me.Label50.Text = "Payment Text"
        '
        'TxtRecText
        '
        Me.TxtRecText.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRecText.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRecText.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRecText.AllowHelp = False
        Me.TxtRecText.AllowsNegative = False
        Me.TxtRecText.AllowsSpaces = True
        Me.TxtRecText.AllowType = False
        Me.TxtRecText.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Rept
        Me.TxtRecText.CharCase = True
        Me.TxtRecText.conStr = Nothing
        Me.TxtRecText.DecimalsPlaces = CType(0, Short)
        Me.TxtRecText.EnableHelpButton = False
        Me.TxtRecText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRecText.ForeColor = System.Drawing.Color.Black
        Me.TxtRecText.HasParentCntrl = True
        Me.TxtRecText.HelpFieldName = ""
        Me.TxtRecText.HelpImage = Nothing
        Me.TxtRecText.HelpKeyField = ""
        Me.TxtRecText.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRecText.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRecText.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRecText.Location = New System.Drawing.Point(145, 408)
        Me.TxtRecText.MaxValue = 999999999999999.0R
        Me.TxtRecText.MinValue = 0R
        Me.TxtRecText.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtRecText.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtRecText.Name = "TxtRecText"
        Me.TxtRecText.OpenHelpUp = False
        Me.TxtRecText.PinCode = False
        Me.TxtRecText.Size = New System.Drawing.Size(250, 21)
        Me.TxtRecText.TabIndex = 31
        Me.TxtRecText.TableName = ""
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(21, 411)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(75, 15)
        Me.Label49.TabIndex = 315
        Me.Label49.Text = "Receipt Text"
        '
        'BtnSetInvc
        '
        Me.BtnSetInvc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSetInvc.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnSetInvc.FlatAppearance.BorderSize = 2
        Me.BtnSetInvc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSetInvc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSetInvc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSetInvc.ImageKey = "(none)"
        Me.BtnSetInvc.Location = New System.Drawing.Point(282, 455)
        Me.BtnSetInvc.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSetInvc.Name = "BtnSetInvc"
        Me.BtnSetInvc.Size = New System.Drawing.Size(113, 26)
        Me.BtnSetInvc.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Classic
        Me.BtnSetInvc.TabIndex = 34
        Me.BtnSetInvc.TabStop = False
        Me.BtnSetInvc.Text = "Invoice Setup"
        Me.BtnSetInvc.UseVisualStyleBackColor = False
        '
        'TxtStYrMnth
        '
        Me.TxtStYrMnth.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtStYrMnth.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtStYrMnth.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtStYrMnth.AllowHelp = False
        Me.TxtStYrMnth.AllowsNegative = False
        Me.TxtStYrMnth.AllowsSpaces = True
        Me.TxtStYrMnth.AllowType = False
        Me.TxtStYrMnth.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Rept
        Me.TxtStYrMnth.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtStYrMnth.CharCase = False
        Me.TxtStYrMnth.conStr = Nothing
        Me.TxtStYrMnth.DecimalsPlaces = CType(0, Short)
        Me.TxtStYrMnth.EnableHelpButton = False
        Me.TxtStYrMnth.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtStYrMnth.ForeColor = System.Drawing.Color.Black
        Me.TxtStYrMnth.HasParentCntrl = True
        Me.TxtStYrMnth.HelpFieldName = ""
        Me.TxtStYrMnth.HelpImage = Nothing
        Me.TxtStYrMnth.HelpKeyField = ""
        Me.TxtStYrMnth.InActiveBackColor = System.Drawing.Color.White
        Me.TxtStYrMnth.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtStYrMnth.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtStYrMnth.Location = New System.Drawing.Point(743, 117)
        Me.TxtStYrMnth.MaxLength = 2
        Me.TxtStYrMnth.MaxValue = 999999999999999.0R
        Me.TxtStYrMnth.MinValue = 0R
        Me.TxtStYrMnth.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NoNegative
        Me.TxtStYrMnth.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtStYrMnth.Name = "TxtStYrMnth"
        Me.TxtStYrMnth.OpenHelpUp = False
        Me.TxtStYrMnth.PinCode = False
        Me.TxtStYrMnth.Size = New System.Drawing.Size(39, 21)
        Me.TxtStYrMnth.TabIndex = 76
        Me.TxtStYrMnth.TableName = ""
        Me.TxtStYrMnth.Text = "0"
        Me.TxtStYrMnth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtStYrday
        '
        Me.TxtStYrday.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtStYrday.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtStYrday.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtStYrday.AllowHelp = False
        Me.TxtStYrday.AllowsNegative = False
        Me.TxtStYrday.AllowsSpaces = True
        Me.TxtStYrday.AllowType = False
        Me.TxtStYrday.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Rept
        Me.TxtStYrday.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtStYrday.CharCase = False
        Me.TxtStYrday.conStr = Nothing
        Me.TxtStYrday.DecimalsPlaces = CType(0, Short)
        Me.TxtStYrday.EnableHelpButton = False
        Me.TxtStYrday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtStYrday.ForeColor = System.Drawing.Color.Black
        Me.TxtStYrday.HasParentCntrl = True
        Me.TxtStYrday.HelpFieldName = ""
        Me.TxtStYrday.HelpImage = Nothing
        Me.TxtStYrday.HelpKeyField = ""
        Me.TxtStYrday.InActiveBackColor = System.Drawing.Color.White
        Me.TxtStYrday.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtStYrday.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtStYrday.Location = New System.Drawing.Point(660, 117)
        Me.TxtStYrday.MaxLength = 2
        Me.TxtStYrday.MaxValue = 999999999999999.0R
        Me.TxtStYrday.MinValue = 0R
        Me.TxtStYrday.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NoNegative
        Me.TxtStYrday.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtStYrday.Name = "TxtStYrday"
        Me.TxtStYrday.OpenHelpUp = False
        Me.TxtStYrday.PinCode = False
        Me.TxtStYrday.Size = New System.Drawing.Size(39, 21)
        Me.TxtStYrday.TabIndex = 75
        Me.TxtStYrday.TableName = ""
        Me.TxtStYrday.Text = "0"
        Me.TxtStYrday.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCh10
        '
        Me.TxtCh10.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCh10.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh10.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh10.AllowHelp = False
        Me.TxtCh10.AllowsNegative = False
        Me.TxtCh10.AllowsSpaces = True
        Me.TxtCh10.AllowType = False
        Me.TxtCh10.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Rept
        Me.TxtCh10.CharCase = True
        Me.TxtCh10.conStr = Nothing
        Me.TxtCh10.DecimalsPlaces = CType(0, Short)
        Me.TxtCh10.EnableHelpButton = False
        Me.TxtCh10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh10.ForeColor = System.Drawing.Color.Black
        Me.TxtCh10.HasParentCntrl = True
        Me.TxtCh10.HelpFieldName = ""
        Me.TxtCh10.HelpImage = Nothing
        Me.TxtCh10.HelpKeyField = ""
        Me.TxtCh10.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCh10.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh10.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh10.Location = New System.Drawing.Point(434, 459)
        Me.TxtCh10.MaxValue = 999999999999999.0R
        Me.TxtCh10.MinValue = 0R
        Me.TxtCh10.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtCh10.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtCh10.Name = "TxtCh10"
        Me.TxtCh10.OpenHelpUp = False
        Me.TxtCh10.PinCode = False
        Me.TxtCh10.Size = New System.Drawing.Size(153, 21)
        Me.TxtCh10.TabIndex = 65
        Me.TxtCh10.TableName = ""
        '
        'TxtCh9
        '
        Me.TxtCh9.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCh9.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh9.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh9.AllowHelp = False
        Me.TxtCh9.AllowsNegative = False
        Me.TxtCh9.AllowsSpaces = True
        Me.TxtCh9.AllowType = False
        Me.TxtCh9.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Rept
        Me.TxtCh9.CharCase = True
        Me.TxtCh9.conStr = Nothing
        Me.TxtCh9.DecimalsPlaces = CType(0, Short)
        Me.TxtCh9.EnableHelpButton = False
        Me.TxtCh9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh9.ForeColor = System.Drawing.Color.Black
        Me.TxtCh9.HasParentCntrl = True
        Me.TxtCh9.HelpFieldName = ""
        Me.TxtCh9.HelpImage = Nothing
        Me.TxtCh9.HelpKeyField = ""
        Me.TxtCh9.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCh9.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh9.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh9.Location = New System.Drawing.Point(434, 435)
        Me.TxtCh9.MaxValue = 999999999999999.0R
        Me.TxtCh9.MinValue = 0R
        Me.TxtCh9.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtCh9.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtCh9.Name = "TxtCh9"
        Me.TxtCh9.OpenHelpUp = False
        Me.TxtCh9.PinCode = False
        Me.TxtCh9.Size = New System.Drawing.Size(153, 21)
        Me.TxtCh9.TabIndex = 64
        Me.TxtCh9.TableName = ""
        '
        'TxtCh8
        '
        Me.TxtCh8.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCh8.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh8.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh8.AllowHelp = False
        Me.TxtCh8.AllowsNegative = False
        Me.TxtCh8.AllowsSpaces = True
        Me.TxtCh8.AllowType = False
        Me.TxtCh8.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Rept
        Me.TxtCh8.CharCase = True
        Me.TxtCh8.conStr = Nothing
        Me.TxtCh8.DecimalsPlaces = CType(0, Short)
        Me.TxtCh8.EnableHelpButton = False
        Me.TxtCh8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh8.ForeColor = System.Drawing.Color.Black
        Me.TxtCh8.HasParentCntrl = True
        Me.TxtCh8.HelpFieldName = ""
        Me.TxtCh8.HelpImage = Nothing
        Me.TxtCh8.HelpKeyField = ""
        Me.TxtCh8.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCh8.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh8.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh8.Location = New System.Drawing.Point(434, 411)
        Me.TxtCh8.MaxValue = 999999999999999.0R
        Me.TxtCh8.MinValue = 0R
        Me.TxtCh8.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtCh8.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtCh8.Name = "TxtCh8"
        Me.TxtCh8.OpenHelpUp = False
        Me.TxtCh8.PinCode = False
        Me.TxtCh8.Size = New System.Drawing.Size(153, 21)
        Me.TxtCh8.TabIndex = 63
        Me.TxtCh8.TableName = ""
        '
        'TxtCh7
        '
        Me.TxtCh7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCh7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh7.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh7.AllowHelp = False
        Me.TxtCh7.AllowsNegative = False
        Me.TxtCh7.AllowsSpaces = True
        Me.TxtCh7.AllowType = False
        Me.TxtCh7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Rept
        Me.TxtCh7.CharCase = True
        Me.TxtCh7.conStr = Nothing
        Me.TxtCh7.DecimalsPlaces = CType(0, Short)
        Me.TxtCh7.EnableHelpButton = False
        Me.TxtCh7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh7.ForeColor = System.Drawing.Color.Black
        Me.TxtCh7.HasParentCntrl = True
        Me.TxtCh7.HelpFieldName = ""
        Me.TxtCh7.HelpImage = Nothing
        Me.TxtCh7.HelpKeyField = ""
        Me.TxtCh7.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCh7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh7.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh7.Location = New System.Drawing.Point(434, 387)
        Me.TxtCh7.MaxValue = 999999999999999.0R
        Me.TxtCh7.MinValue = 0R
        Me.TxtCh7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtCh7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtCh7.Name = "TxtCh7"
        Me.TxtCh7.OpenHelpUp = False
        Me.TxtCh7.PinCode = False
        Me.TxtCh7.Size = New System.Drawing.Size(153, 21)
        Me.TxtCh7.TabIndex = 62
        Me.TxtCh7.TableName = ""
        '
        'TxtCh6
        '
        Me.TxtCh6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCh6.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh6.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh6.AllowHelp = False
        Me.TxtCh6.AllowsNegative = False
        Me.TxtCh6.AllowsSpaces = True
        Me.TxtCh6.AllowType = False
        Me.TxtCh6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Rept
        Me.TxtCh6.CharCase = True
        Me.TxtCh6.conStr = Nothing
        Me.TxtCh6.DecimalsPlaces = CType(0, Short)
        Me.TxtCh6.EnableHelpButton = False
        Me.TxtCh6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh6.ForeColor = System.Drawing.Color.Black
        Me.TxtCh6.HasParentCntrl = True
        Me.TxtCh6.HelpFieldName = ""
        Me.TxtCh6.HelpImage = Nothing
        Me.TxtCh6.HelpKeyField = ""
        Me.TxtCh6.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCh6.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh6.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh6.Location = New System.Drawing.Point(434, 363)
        Me.TxtCh6.MaxValue = 999999999999999.0R
        Me.TxtCh6.MinValue = 0R
        Me.TxtCh6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtCh6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtCh6.Name = "TxtCh6"
        Me.TxtCh6.OpenHelpUp = False
        Me.TxtCh6.PinCode = False
        Me.TxtCh6.Size = New System.Drawing.Size(153, 21)
        Me.TxtCh6.TabIndex = 61
        Me.TxtCh6.TableName = ""
        '
        'TxtCh5
        '
        Me.TxtCh5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCh5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh5.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh5.AllowHelp = False
        Me.TxtCh5.AllowsNegative = False
        Me.TxtCh5.AllowsSpaces = True
        Me.TxtCh5.AllowType = False
        Me.TxtCh5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Rept
        Me.TxtCh5.CharCase = True
        Me.TxtCh5.conStr = Nothing
        Me.TxtCh5.DecimalsPlaces = CType(0, Short)
        Me.TxtCh5.EnableHelpButton = False
        Me.TxtCh5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh5.ForeColor = System.Drawing.Color.Black
        Me.TxtCh5.HasParentCntrl = True
        Me.TxtCh5.HelpFieldName = ""
        Me.TxtCh5.HelpImage = Nothing
        Me.TxtCh5.HelpKeyField = ""
        Me.TxtCh5.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCh5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh5.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh5.Location = New System.Drawing.Point(434, 323)
        Me.TxtCh5.MaxValue = 999999999999999.0R
        Me.TxtCh5.MinValue = 0R
        Me.TxtCh5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtCh5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtCh5.Name = "TxtCh5"
        Me.TxtCh5.OpenHelpUp = False
        Me.TxtCh5.PinCode = False
        Me.TxtCh5.Size = New System.Drawing.Size(153, 21)
        Me.TxtCh5.TabIndex = 55
        Me.TxtCh5.TableName = ""
        '
        'TxtCh4
        '
        Me.TxtCh4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCh4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh4.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh4.AllowHelp = False
        Me.TxtCh4.AllowsNegative = False
        Me.TxtCh4.AllowsSpaces = True
        Me.TxtCh4.AllowType = False
        Me.TxtCh4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Rept
        Me.TxtCh4.CharCase = True
        Me.TxtCh4.conStr = Nothing
        Me.TxtCh4.DecimalsPlaces = CType(0, Short)
        Me.TxtCh4.EnableHelpButton = False
        Me.TxtCh4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh4.ForeColor = System.Drawing.Color.Black
        Me.TxtCh4.HasParentCntrl = True
        Me.TxtCh4.HelpFieldName = ""
        Me.TxtCh4.HelpImage = Nothing
        Me.TxtCh4.HelpKeyField = ""
        Me.TxtCh4.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCh4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh4.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh4.Location = New System.Drawing.Point(434, 299)
        Me.TxtCh4.MaxValue = 999999999999999.0R
        Me.TxtCh4.MinValue = 0R
        Me.TxtCh4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtCh4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtCh4.Name = "TxtCh4"
        Me.TxtCh4.OpenHelpUp = False
        Me.TxtCh4.PinCode = False
        Me.TxtCh4.Size = New System.Drawing.Size(153, 21)
        Me.TxtCh4.TabIndex = 54
        Me.TxtCh4.TableName = ""
        '
        'TxtCh3
        '
        Me.TxtCh3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCh3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh3.AllowHelp = False
        Me.TxtCh3.AllowsNegative = False
        Me.TxtCh3.AllowsSpaces = True
        Me.TxtCh3.AllowType = False
        Me.TxtCh3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Rept
        Me.TxtCh3.CharCase = True
        Me.TxtCh3.conStr = Nothing
        Me.TxtCh3.DecimalsPlaces = CType(0, Short)
        Me.TxtCh3.EnableHelpButton = False
        Me.TxtCh3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh3.ForeColor = System.Drawing.Color.Black
        Me.TxtCh3.HasParentCntrl = True
        Me.TxtCh3.HelpFieldName = ""
        Me.TxtCh3.HelpImage = Nothing
        Me.TxtCh3.HelpKeyField = ""
        Me.TxtCh3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCh3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh3.Location = New System.Drawing.Point(434, 275)
        Me.TxtCh3.MaxValue = 999999999999999.0R
        Me.TxtCh3.MinValue = 0R
        Me.TxtCh3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtCh3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtCh3.Name = "TxtCh3"
        Me.TxtCh3.OpenHelpUp = False
        Me.TxtCh3.PinCode = False
        Me.TxtCh3.Size = New System.Drawing.Size(153, 21)
        Me.TxtCh3.TabIndex = 53
        Me.TxtCh3.TableName = ""
        '
        'TxtCh2
        '
        Me.TxtCh2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCh2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh2.AllowHelp = False
        Me.TxtCh2.AllowsNegative = False
        Me.TxtCh2.AllowsSpaces = True
        Me.TxtCh2.AllowType = False
        Me.TxtCh2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Rept
        Me.TxtCh2.CharCase = True
        Me.TxtCh2.conStr = Nothing
        Me.TxtCh2.DecimalsPlaces = CType(0, Short)
        Me.TxtCh2.EnableHelpButton = False
        Me.TxtCh2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2.ForeColor = System.Drawing.Color.Black
        Me.TxtCh2.HasParentCntrl = True
        Me.TxtCh2.HelpFieldName = ""
        Me.TxtCh2.HelpImage = Nothing
        Me.TxtCh2.HelpKeyField = ""
        Me.TxtCh2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCh2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh2.Location = New System.Drawing.Point(434, 251)
        Me.TxtCh2.MaxValue = 999999999999999.0R
        Me.TxtCh2.MinValue = 0R
        Me.TxtCh2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtCh2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtCh2.Name = "TxtCh2"
        Me.TxtCh2.OpenHelpUp = False
        Me.TxtCh2.PinCode = False
        Me.TxtCh2.Size = New System.Drawing.Size(153, 21)
        Me.TxtCh2.TabIndex = 52
        Me.TxtCh2.TableName = ""
        '
        'TxtCh1
        '
        Me.TxtCh1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCh1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh1.AllowHelp = False
        Me.TxtCh1.AllowsNegative = False
        Me.TxtCh1.AllowsSpaces = True
        Me.TxtCh1.AllowType = False
        Me.TxtCh1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Rept
        Me.TxtCh1.CharCase = True
        Me.TxtCh1.conStr = Nothing
        Me.TxtCh1.DecimalsPlaces = CType(0, Short)
        Me.TxtCh1.EnableHelpButton = False
        Me.TxtCh1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh1.ForeColor = System.Drawing.Color.Black
        Me.TxtCh1.HasParentCntrl = True
        Me.TxtCh1.HelpFieldName = ""
        Me.TxtCh1.HelpImage = Nothing
        Me.TxtCh1.HelpKeyField = ""
        Me.TxtCh1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCh1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh1.Location = New System.Drawing.Point(434, 227)
        Me.TxtCh1.MaxValue = 999999999999999.0R
        Me.TxtCh1.MinValue = 0R
        Me.TxtCh1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtCh1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtCh1.Name = "TxtCh1"
        Me.TxtCh1.OpenHelpUp = False
        Me.TxtCh1.PinCode = False
        Me.TxtCh1.Size = New System.Drawing.Size(153, 21)
        Me.TxtCh1.TabIndex = 51
        Me.TxtCh1.TableName = ""
        '
        'TxtTt8
        '
        Me.TxtTt8.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTt8.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTt8.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTt8.AllowHelp = False
        Me.TxtTt8.AllowsNegative = False
        Me.TxtTt8.AllowsSpaces = True
        Me.TxtTt8.AllowType = False
        Me.TxtTt8.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Rept
        Me.TxtTt8.CharCase = True
        Me.TxtTt8.conStr = Nothing
        Me.TxtTt8.DecimalsPlaces = CType(0, Short)
        Me.TxtTt8.EnableHelpButton = False
        Me.TxtTt8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTt8.ForeColor = System.Drawing.Color.Black
        Me.TxtTt8.HasParentCntrl = True
        Me.TxtTt8.HelpFieldName = ""
        Me.TxtTt8.HelpImage = Nothing
        Me.TxtTt8.HelpKeyField = ""
        Me.TxtTt8.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTt8.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTt8.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTt8.Location = New System.Drawing.Point(434, 185)
        Me.TxtTt8.MaxValue = 999999999999999.0R
        Me.TxtTt8.MinValue = 0R
        Me.TxtTt8.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtTt8.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtTt8.Name = "TxtTt8"
        Me.TxtTt8.OpenHelpUp = False
        Me.TxtTt8.PinCode = False
        Me.TxtTt8.Size = New System.Drawing.Size(153, 21)
        Me.TxtTt8.TabIndex = 48
        Me.TxtTt8.TableName = ""
        '
        'TxtTt7
        '
        Me.TxtTt7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTt7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTt7.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTt7.AllowHelp = False
        Me.TxtTt7.AllowsNegative = False
        Me.TxtTt7.AllowsSpaces = True
        Me.TxtTt7.AllowType = False
        Me.TxtTt7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Rept
        Me.TxtTt7.CharCase = True
        Me.TxtTt7.conStr = Nothing
        Me.TxtTt7.DecimalsPlaces = CType(0, Short)
        Me.TxtTt7.EnableHelpButton = False
        Me.TxtTt7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTt7.ForeColor = System.Drawing.Color.Black
        Me.TxtTt7.HasParentCntrl = True
        Me.TxtTt7.HelpFieldName = ""
        Me.TxtTt7.HelpImage = Nothing
        Me.TxtTt7.HelpKeyField = ""
        Me.TxtTt7.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTt7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTt7.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTt7.Location = New System.Drawing.Point(434, 161)
        Me.TxtTt7.MaxValue = 999999999999999.0R
        Me.TxtTt7.MinValue = 0R
        Me.TxtTt7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtTt7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtTt7.Name = "TxtTt7"
        Me.TxtTt7.OpenHelpUp = False
        Me.TxtTt7.PinCode = False
        Me.TxtTt7.Size = New System.Drawing.Size(153, 21)
        Me.TxtTt7.TabIndex = 47
        Me.TxtTt7.TableName = ""
        '
        'TxtTt6
        '
        Me.TxtTt6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTt6.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTt6.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTt6.AllowHelp = False
        Me.TxtTt6.AllowsNegative = False
        Me.TxtTt6.AllowsSpaces = True
        Me.TxtTt6.AllowType = False
        Me.TxtTt6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Rept
        Me.TxtTt6.CharCase = True
        Me.TxtTt6.conStr = Nothing
        Me.TxtTt6.DecimalsPlaces = CType(0, Short)
        Me.TxtTt6.EnableHelpButton = False
        Me.TxtTt6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTt6.ForeColor = System.Drawing.Color.Black
        Me.TxtTt6.HasParentCntrl = True
        Me.TxtTt6.HelpFieldName = ""
        Me.TxtTt6.HelpImage = Nothing
        Me.TxtTt6.HelpKeyField = ""
        Me.TxtTt6.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTt6.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTt6.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTt6.Location = New System.Drawing.Point(434, 137)
        Me.TxtTt6.MaxValue = 999999999999999.0R
        Me.TxtTt6.MinValue = 0R
        Me.TxtTt6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtTt6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtTt6.Name = "TxtTt6"
        Me.TxtTt6.OpenHelpUp = False
        Me.TxtTt6.PinCode = False
        Me.TxtTt6.Size = New System.Drawing.Size(153, 21)
        Me.TxtTt6.TabIndex = 46
        Me.TxtTt6.TableName = ""
        '
        'TxtTt5
        '
        Me.TxtTt5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTt5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTt5.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTt5.AllowHelp = False
        Me.TxtTt5.AllowsNegative = False
        Me.TxtTt5.AllowsSpaces = True
        Me.TxtTt5.AllowType = False
        Me.TxtTt5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Rept
        Me.TxtTt5.CharCase = True
        Me.TxtTt5.conStr = Nothing
        Me.TxtTt5.DecimalsPlaces = CType(0, Short)
        Me.TxtTt5.EnableHelpButton = False
        Me.TxtTt5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTt5.ForeColor = System.Drawing.Color.Black
        Me.TxtTt5.HasParentCntrl = True
        Me.TxtTt5.HelpFieldName = ""
        Me.TxtTt5.HelpImage = Nothing
        Me.TxtTt5.HelpKeyField = ""
        Me.TxtTt5.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTt5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTt5.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTt5.Location = New System.Drawing.Point(434, 113)
        Me.TxtTt5.MaxValue = 999999999999999.0R
        Me.TxtTt5.MinValue = 0R
        Me.TxtTt5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtTt5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtTt5.Name = "TxtTt5"
        Me.TxtTt5.OpenHelpUp = False
        Me.TxtTt5.PinCode = False
        Me.TxtTt5.Size = New System.Drawing.Size(153, 21)
        Me.TxtTt5.TabIndex = 45
        Me.TxtTt5.TableName = ""
        '
        'TxtTt4
        '
        Me.TxtTt4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTt4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTt4.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTt4.AllowHelp = False
        Me.TxtTt4.AllowsNegative = False
        Me.TxtTt4.AllowsSpaces = True
        Me.TxtTt4.AllowType = False
        Me.TxtTt4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Rept
        Me.TxtTt4.CharCase = True
        Me.TxtTt4.conStr = Nothing
        Me.TxtTt4.DecimalsPlaces = CType(0, Short)
        Me.TxtTt4.EnableHelpButton = False
        Me.TxtTt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTt4.ForeColor = System.Drawing.Color.Black
        Me.TxtTt4.HasParentCntrl = True
        Me.TxtTt4.HelpFieldName = ""
        Me.TxtTt4.HelpImage = Nothing
        Me.TxtTt4.HelpKeyField = ""
        Me.TxtTt4.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTt4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTt4.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTt4.Location = New System.Drawing.Point(434, 89)
        Me.TxtTt4.MaxValue = 999999999999999.0R
        Me.TxtTt4.MinValue = 0R
        Me.TxtTt4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtTt4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtTt4.Name = "TxtTt4"
        Me.TxtTt4.OpenHelpUp = False
        Me.TxtTt4.PinCode = False
        Me.TxtTt4.Size = New System.Drawing.Size(153, 21)
        Me.TxtTt4.TabIndex = 44
        Me.TxtTt4.TableName = ""
        '
        'TxtTt3
        '
        Me.TxtTt3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTt3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTt3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTt3.AllowHelp = False
        Me.TxtTt3.AllowsNegative = False
        Me.TxtTt3.AllowsSpaces = True
        Me.TxtTt3.AllowType = False
        Me.TxtTt3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Rept
        Me.TxtTt3.CharCase = True
        Me.TxtTt3.conStr = Nothing
        Me.TxtTt3.DecimalsPlaces = CType(0, Short)
        Me.TxtTt3.EnableHelpButton = False
        Me.TxtTt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTt3.ForeColor = System.Drawing.Color.Black
        Me.TxtTt3.HasParentCntrl = True
        Me.TxtTt3.HelpFieldName = ""
        Me.TxtTt3.HelpImage = Nothing
        Me.TxtTt3.HelpKeyField = ""
        Me.TxtTt3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTt3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTt3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTt3.Location = New System.Drawing.Point(434, 65)
        Me.TxtTt3.MaxValue = 999999999999999.0R
        Me.TxtTt3.MinValue = 0R
        Me.TxtTt3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtTt3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtTt3.Name = "TxtTt3"
        Me.TxtTt3.OpenHelpUp = False
        Me.TxtTt3.PinCode = False
        Me.TxtTt3.Size = New System.Drawing.Size(153, 21)
        Me.TxtTt3.TabIndex = 43
        Me.TxtTt3.TableName = ""
        '
        'TxtTt2
        '
        Me.TxtTt2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTt2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTt2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTt2.AllowHelp = False
        Me.TxtTt2.AllowsNegative = False
        Me.TxtTt2.AllowsSpaces = True
        Me.TxtTt2.AllowType = False
        Me.TxtTt2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Rept
        Me.TxtTt2.CharCase = True
        Me.TxtTt2.conStr = Nothing
        Me.TxtTt2.DecimalsPlaces = CType(0, Short)
        Me.TxtTt2.EnableHelpButton = False
        Me.TxtTt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTt2.ForeColor = System.Drawing.Color.Black
        Me.TxtTt2.HasParentCntrl = True
        Me.TxtTt2.HelpFieldName = ""
        Me.TxtTt2.HelpImage = Nothing
        Me.TxtTt2.HelpKeyField = ""
        Me.TxtTt2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTt2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTt2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTt2.Location = New System.Drawing.Point(434, 41)
        Me.TxtTt2.MaxValue = 999999999999999.0R
        Me.TxtTt2.MinValue = 0R
        Me.TxtTt2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtTt2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtTt2.Name = "TxtTt2"
        Me.TxtTt2.OpenHelpUp = False
        Me.TxtTt2.PinCode = False
        Me.TxtTt2.Size = New System.Drawing.Size(153, 21)
        Me.TxtTt2.TabIndex = 42
        Me.TxtTt2.TableName = ""
        '
        'TxtTt1
        '
        Me.TxtTt1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTt1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTt1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTt1.AllowHelp = False
        Me.TxtTt1.AllowsNegative = False
        Me.TxtTt1.AllowsSpaces = True
        Me.TxtTt1.AllowType = False
        Me.TxtTt1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Rept
        Me.TxtTt1.CharCase = True
        Me.TxtTt1.conStr = Nothing
        Me.TxtTt1.DecimalsPlaces = CType(0, Short)
        Me.TxtTt1.EnableHelpButton = False
        Me.TxtTt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTt1.ForeColor = System.Drawing.Color.Black
        Me.TxtTt1.HasParentCntrl = True
        Me.TxtTt1.HelpFieldName = ""
        Me.TxtTt1.HelpImage = Nothing
        Me.TxtTt1.HelpKeyField = ""
        Me.TxtTt1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTt1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTt1.Location = New System.Drawing.Point(434, 17)
        Me.TxtTt1.MaxValue = 999999999999999.0R
        Me.TxtTt1.MinValue = 0R
        Me.TxtTt1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtTt1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtTt1.Name = "TxtTt1"
        Me.TxtTt1.OpenHelpUp = False
        Me.TxtTt1.PinCode = False
        Me.TxtTt1.Size = New System.Drawing.Size(153, 21)
        Me.TxtTt1.TabIndex = 41
        Me.TxtTt1.TableName = ""
        '
        'TxtJVNo
        '
        Me.TxtJVNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtJVNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJVNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtJVNo.AllowHelp = False
        Me.TxtJVNo.AllowsNegative = False
        Me.TxtJVNo.AllowsSpaces = True
        Me.TxtJVNo.AllowType = False
        Me.TxtJVNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Rept
        Me.TxtJVNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtJVNo.CharCase = False
        Me.TxtJVNo.conStr = Nothing
        Me.TxtJVNo.DecimalsPlaces = CType(0, Short)
        Me.TxtJVNo.EnableHelpButton = False
        Me.TxtJVNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtJVNo.ForeColor = System.Drawing.Color.Black
        Me.TxtJVNo.HasParentCntrl = True
        Me.TxtJVNo.HelpFieldName = ""
        Me.TxtJVNo.HelpImage = Nothing
        Me.TxtJVNo.HelpKeyField = ""
        Me.TxtJVNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtJVNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJVNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtJVNo.Location = New System.Drawing.Point(692, 28)
        Me.TxtJVNo.MaxValue = 999999999999999.0R
    End Sub

End Class
End Namespace
