Namespace ValriLio
Partial Class PurcSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.PnlGoodEntry.DesignChngOn = False
        Me.PnlGoodEntry.Location = New System.Drawing.Point(1, 211)
        Me.PnlGoodEntry.Name = "PnlGoodEntry"
        Me.PnlGoodEntry.Size = New System.Drawing.Size(799, 306)
        Me.PnlGoodEntry.TabIndex = 106
        Me.PnlGoodEntry.Visible = False
        '
        'pnlQtyRate
        '
        Me.pnlQtyRate.Controls.Add(Me.Label24)
        Me.pnlQtyRate.Controls.Add(Me.Label21)
        Me.pnlQtyRate.Controls.Add(Me.Label20)
        Me.pnlQtyRate.Controls.Add(Me.LblQTY)
        Me.pnlQtyRate.Controls.Add(Me.TxtQTY)
        Me.pnlQtyRate.Controls.Add(Me.LblRATE)
        Me.pnlQtyRate.Controls.Add(Me.TxtRATE)
        Me.pnlQtyRate.Controls.Add(Me.TxtGL)
        Me.pnlQtyRate.Controls.Add(Me.TxtGB)
        Me.pnlQtyRate.Controls.Add(Me.TxtGH)
        Me.pnlQtyRate.Controls.Add(Me.LblGRATE)
        Me.pnlQtyRate.Controls.Add(Me.TxtGRATE)
        Me.pnlQtyRate.Controls.Add(Me.LblGDISC)
        Me.pnlQtyRate.Controls.Add(Me.TxtGDISC)
        Me.pnlQtyRate.Controls.Add(Me.Label13)
        Me.pnlQtyRate.Controls.Add(Me.Label15)
        Me.pnlQtyRate.Location = New System.Drawing.Point(128, 84)
        Me.pnlQtyRate.Name = "pnlQtyRate"
        Me.pnlQtyRate.Size = New System.Drawing.Size(451, 60)
        Me.pnlQtyRate.TabIndex = 8
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Label24.Location = New System.Drawing.Point(413, 41)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(15, 13)
        Me.Label24.TabIndex = 153
        Me.Label24.Text = "%"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Label21.Location = New System.Drawing.Point(330, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(12, 13)
        Me.Label21.TabIndex = 150
        Me.Label21.Text = "x"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Label20.Location = New System.Drawing.Point(245, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(12, 13)
        Me.Label20.TabIndex = 149
        Me.Label20.Text = "x"
        '
        'LblQTY
        '
        Me.LblQTY.AutoSize = True
        Me.LblQTY.Location = New System.Drawing.Point(10, 10)
        Me.LblQTY.Name = "LblQTY"
        Me.LblQTY.Size = New System.Drawing.Size(46, 13)
        Me.LblQTY.TabIndex = 18
        Me.LblQTY.Text = "Quantity"
        '
        'TxtQTY
        '
        Me.TxtQTY.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQTY.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQTY.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQTY.AllowHelp = False
        Me.TxtQTY.AllowsNegative = False
        Me.TxtQTY.AllowsSpaces = True
        Me.TxtQTY.AllowType = False
        Me.TxtQTY.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.DEFAULTCASE
        Me.TxtQTY.BackColor = System.Drawing.Color.White
        Me.TxtQTY.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtQTY.CharCase = False
        Me.TxtQTY.conStr = Nothing
        Me.TxtQTY.DecimalsPlaces = CType(3, Short)
        Me.TxtQTY.EnableHelpButton = False
        Me.TxtQTY.ForeColor = System.Drawing.Color.Black
        Me.TxtQTY.HasParentCntrl = True
        Me.TxtQTY.HelpFieldName = ""
        Me.TxtQTY.HelpImage = Nothing
        Me.TxtQTY.HelpKeyField = ""
        Me.TxtQTY.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQTY.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQTY.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQTY.Location = New System.Drawing.Point(86, 6)
        Me.TxtQTY.MaxValue = 999999999999999.0R
        Me.TxtQTY.MinValue = 0R
        Me.TxtQTY.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NUMERIC
        Me.TxtQTY.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtQTY.Name = "TxtQTY"
        Me.TxtQTY.OpenHelpUp = False
        Me.TxtQTY.PinCode = False
        Me.TxtQTY.Size = New System.Drawing.Size(67, 20)
        Me.TxtQTY.TabIndex = 8
        Me.TxtQTY.TableName = ""
        Me.TxtQTY.Text = "0"
        Me.TxtQTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblRATE
        '
        Me.LblRATE.AutoSize = True
        Me.LblRATE.Location = New System.Drawing.Point(10, 40)
        Me.LblRATE.Name = "LblRATE"
        Me.LblRATE.Size = New System.Drawing.Size(30, 13)
        Me.LblRATE.TabIndex = 20
        Me.LblRATE.Text = "Rate"
        '
        'TxtRATE
        '
        Me.TxtRATE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRATE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRATE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRATE.AllowHelp = False
        Me.TxtRATE.AllowsNegative = False
        Me.TxtRATE.AllowsSpaces = True
        Me.TxtRATE.AllowType = False
        Me.TxtRATE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.DEFAULTCASE
        Me.TxtRATE.BackColor = System.Drawing.Color.White
        Me.TxtRATE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRATE.CharCase = False
        Me.TxtRATE.conStr = Nothing
        Me.TxtRATE.DecimalsPlaces = CType(2, Short)
        Me.TxtRATE.EnableHelpButton = False
        Me.TxtRATE.ForeColor = System.Drawing.Color.Black
        Me.TxtRATE.HasParentCntrl = True
        Me.TxtRATE.HelpFieldName = ""
        Me.TxtRATE.HelpImage = Nothing
        Me.TxtRATE.HelpKeyField = ""
        Me.TxtRATE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRATE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRATE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRATE.Location = New System.Drawing.Point(86, 36)
        Me.TxtRATE.MaxValue = 999999999999999.0R
        Me.TxtRATE.MinValue = 0R
        Me.TxtRATE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NUMERIC
        Me.TxtRATE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtRATE.Name = "TxtRATE"
        Me.TxtRATE.OpenHelpUp = False
        Me.TxtRATE.PinCode = False
        Me.TxtRATE.Size = New System.Drawing.Size(67, 20)
        Me.TxtRATE.TabIndex = 13
        Me.TxtRATE.TableName = ""
        Me.TxtRATE.Text = "0"
        Me.TxtRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGL
        '
        Me.TxtGL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGL.AllowHelp = False
        Me.TxtGL.AllowsNegative = False
        Me.TxtGL.AllowsSpaces = True
        Me.TxtGL.AllowType = False
        Me.TxtGL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.DEFAULTCASE
        Me.TxtGL.BackColor = System.Drawing.Color.White
        Me.TxtGL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGL.CharCase = False
        Me.TxtGL.conStr = Nothing
        Me.TxtGL.DecimalsPlaces = CType(3, Short)
        Me.TxtGL.EnableHelpButton = False
        Me.TxtGL.ForeColor = System.Drawing.Color.Black
        Me.TxtGL.HasParentCntrl = True
        Me.TxtGL.HelpFieldName = ""
        Me.TxtGL.HelpImage = Nothing
        Me.TxtGL.HelpKeyField = ""
        Me.TxtGL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGL.Location = New System.Drawing.Point(175, 6)
        Me.TxtGL.MaxValue = 999999999999999.0R
        Me.TxtGL.MinValue = 0R
        Me.TxtGL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NUMERIC
        Me.TxtGL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtGL.Name = "TxtGL"
        Me.TxtGL.OpenHelpUp = False
        Me.TxtGL.PinCode = False
        Me.TxtGL.Size = New System.Drawing.Size(67, 20)
        Me.TxtGL.TabIndex = 9
        Me.TxtGL.TableName = ""
        Me.TxtGL.Text = "0"
        Me.TxtGL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGB
        '
        Me.TxtGB.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGB.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGB.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGB.AllowHelp = False
        Me.TxtGB.AllowsNegative = False
        Me.TxtGB.AllowsSpaces = True
        Me.TxtGB.AllowType = False
        Me.TxtGB.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.DEFAULTCASE
        Me.TxtGB.BackColor = System.Drawing.Color.White
        Me.TxtGB.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGB.CharCase = False
        Me.TxtGB.conStr = Nothing
        Me.TxtGB.DecimalsPlaces = CType(3, Short)
        Me.TxtGB.EnableHelpButton = False
        Me.TxtGB.ForeColor = System.Drawing.Color.Black
        Me.TxtGB.HasParentCntrl = True
        Me.TxtGB.HelpFieldName = ""
        Me.TxtGB.HelpImage = Nothing
        Me.TxtGB.HelpKeyField = ""
        Me.TxtGB.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGB.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGB.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGB.Location = New System.Drawing.Point(261, 6)
        Me.TxtGB.MaxValue = 999999999999999.0R
        Me.TxtGB.MinValue = 0R
        Me.TxtGB.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NUMERIC
        Me.TxtGB.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtGB.Name = "TxtGB"
        Me.TxtGB.OpenHelpUp = False
        Me.TxtGB.PinCode = False
        Me.TxtGB.Size = New System.Drawing.Size(67, 20)
        Me.TxtGB.TabIndex = 10
        Me.TxtGB.TableName = ""
        Me.TxtGB.Text = "0"
        Me.TxtGB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGH
        '
        Me.TxtGH.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGH.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGH.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGH.AllowHelp = False
        Me.TxtGH.AllowsNegative = False
        Me.TxtGH.AllowsSpaces = True
        Me.TxtGH.AllowType = False
        Me.TxtGH.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.DEFAULTCASE
        Me.TxtGH.BackColor = System.Drawing.Color.White
        Me.TxtGH.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGH.CharCase = False
        Me.TxtGH.conStr = Nothing
        Me.TxtGH.DecimalsPlaces = CType(3, Short)
        Me.TxtGH.EnableHelpButton = False
        Me.TxtGH.ForeColor = System.Drawing.Color.Black
        Me.TxtGH.HasParentCntrl = True
        Me.TxtGH.HelpFieldName = ""
        Me.TxtGH.HelpImage = Nothing
        Me.TxtGH.HelpKeyField = ""
        Me.TxtGH.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGH.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGH.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGH.Location = New System.Drawing.Point(344, 6)
        Me.TxtGH.MaxValue = 999999999999999.0R
        Me.TxtGH.MinValue = 0R
        Me.TxtGH.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NUMERIC
        Me.TxtGH.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtGH.Name = "TxtGH"
        Me.TxtGH.OpenHelpUp = False
        Me.TxtGH.PinCode = False
        Me.TxtGH.Size = New System.Drawing.Size(67, 20)
        Me.TxtGH.TabIndex = 11
        Me.TxtGH.TableName = ""
        Me.TxtGH.Text = "0"
        Me.TxtGH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblGRATE
        '
        Me.LblGRATE.AutoSize = True
        Me.LblGRATE.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.LblGRATE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGRATE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblGRATE.Location = New System.Drawing.Point(174, 41)
        Me.LblGRATE.Name = "LblGRATE"
        Me.LblGRATE.Size = New System.Drawing.Size(28, 14)
        Me.LblGRATE.TabIndex = 66
        Me.LblGRATE.Text = "MRP"
        '
        'TxtGRATE
        '
        Me.TxtGRATE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGRATE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGRATE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGRATE.AllowHelp = False
        Me.TxtGRATE.AllowsNegative = False
        Me.TxtGRATE.AllowsSpaces = True
        Me.TxtGRATE.AllowType = False
        Me.TxtGRATE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.DEFAULTCASE
        Me.TxtGRATE.BackColor = System.Drawing.Color.White
        Me.TxtGRATE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGRATE.CharCase = False
        Me.TxtGRATE.conStr = Nothing
        Me.TxtGRATE.DecimalsPlaces = CType(2, Short)
        Me.TxtGRATE.EnableHelpButton = False
        Me.TxtGRATE.ForeColor = System.Drawing.Color.Black
        Me.TxtGRATE.HasParentCntrl = True
        Me.TxtGRATE.HelpFieldName = ""
        Me.TxtGRATE.HelpImage = Nothing
        Me.TxtGRATE.HelpKeyField = ""
        Me.TxtGRATE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGRATE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGRATE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGRATE.Location = New System.Drawing.Point(210, 37)
        Me.TxtGRATE.MaxValue = 999999999999999.0R
        Me.TxtGRATE.MinValue = 0R
        Me.TxtGRATE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NUMERIC
        Me.TxtGRATE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtGRATE.Name = "TxtGRATE"
        Me.TxtGRATE.OpenHelpUp = False
        Me.TxtGRATE.PinCode = False
        Me.TxtGRATE.Size = New System.Drawing.Size(67, 20)
        Me.TxtGRATE.TabIndex = 15
        Me.TxtGRATE.TableName = ""
        Me.TxtGRATE.Text = "0"
        Me.TxtGRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblGDISC
        '
        Me.LblGDISC.AutoSize = True
        Me.LblGDISC.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.LblGDISC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGDISC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblGDISC.Location = New System.Drawing.Point(278, 41)
        Me.LblGDISC.Name = "LblGDISC"
        Me.LblGDISC.Size = New System.Drawing.Size(63, 14)
        Me.LblGDISC.TabIndex = 68
        Me.LblGDISC.Text = "Discount @"
        '
        'TxtGDISC
        '
        Me.TxtGDISC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGDISC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGDISC.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGDISC.AllowHelp = False
        Me.TxtGDISC.AllowsNegative = False
        Me.TxtGDISC.AllowsSpaces = True
        Me.TxtGDISC.AllowType = False
        Me.TxtGDISC.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.DEFAULTCASE
        Me.TxtGDISC.BackColor = System.Drawing.Color.White
        Me.TxtGDISC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGDISC.CharCase = False
        Me.TxtGDISC.conStr = Nothing
        Me.TxtGDISC.DecimalsPlaces = CType(2, Short)
        Me.TxtGDISC.EnableHelpButton = False
        Me.TxtGDISC.ForeColor = System.Drawing.Color.Black
        Me.TxtGDISC.HasParentCntrl = True
        Me.TxtGDISC.HelpFieldName = ""
        Me.TxtGDISC.HelpImage = Nothing
        Me.TxtGDISC.HelpKeyField = ""
        Me.TxtGDISC.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGDISC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGDISC.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGDISC.Location = New System.Drawing.Point(344, 37)
        Me.TxtGDISC.MaxValue = 999999999999999.0R
        Me.TxtGDISC.MinValue = 0R
        Me.TxtGDISC.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NUMERIC
        Me.TxtGDISC.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtGDISC.Name = "TxtGDISC"
        Me.TxtGDISC.OpenHelpUp = False
        Me.TxtGDISC.PinCode = False
        Me.TxtGDISC.Size = New System.Drawing.Size(67, 20)
        Me.TxtGDISC.TabIndex = 16
        Me.TxtGDISC.TableName = ""
        Me.TxtGDISC.Text = "0"
        Me.TxtGDISC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Label13.Location = New System.Drawing.Point(165, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(261, 23)
        Me.Label13.TabIndex = 294
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Label15.Location = New System.Drawing.Point(165, 35)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(261, 23)
        Me.Label15.TabIndex = 295
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(332, 63)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(36, 13)
        Me.Label64.TabIndex = 292
        Me.Label64.Text = "Taxes"
        Me.Label64.Visible = False
        '
        'CboTAXES1
        '
        Me.CboTAXES1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTAXES1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTAXES1.FormattingEnabled = True
        Me.CboTAXES1.Items.AddRange(New Object() {"Internal", "External"})
        Me.CboTAXES1.Location = New System.Drawing.Point(374, 58)
        Me.CboTAXES1.Name = "CboTAXES1"
        Me.CboTAXES1.Size = New System.Drawing.Size(108, 23)
        Me.CboTAXES1.TabIndex = 5
        Me.CboTAXES1.Visible = False
        '
        'CboBTYPE1
        '
        Me.CboBTYPE1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboBTYPE1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBTYPE1.FormattingEnabled = True
        Me.CboBTYPE1.Items.AddRange(New Object() {"Non Taxable", "Local Tax", "Central Tax", "Service Tax", "VAT & Service Tax", "CST & Service Tax"})
        Me.CboBTYPE1.Location = New System.Drawing.Point(216, 58)
        Me.CboBTYPE1.Name = "CboBTYPE1"
        Me.CboBTYPE1.Size = New System.Drawing.Size(108, 23)
        Me.CboBTYPE1.TabIndex = 4
        Me.CboBTYPE1.Visible = False
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(138, 65)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(47, 13)
        Me.Label49.TabIndex = 290
        Me.Label49.Text = "Bill Type"
        Me.Label49.Visible = False
        '
        'LblGNewMod
        '
        Me.LblGNewMod.AutoSize = True
        Me.LblGNewMod.BackColor = System.Drawing.Color.White
        Me.LblGNewMod.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGNewMod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblGNewMod.Location = New System.Drawing.Point(711, 19)
        Me.LblGNewMod.Name = "LblGNewMod"
        Me.LblGNewMod.Size = New System.Drawing.Size(50, 32)
        Me.LblGNewMod.TabIndex = 279
        Me.LblGNewMod.Text = "NEW" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ENTRY"
        Me.LblGNewMod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtGoodsNm
        '
        Me.TxtGoodsNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGoodsNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.AllowHelp = False
        Me.TxtGoodsNm.AllowsNegative = False
        Me.TxtGoodsNm.AllowsSpaces = True
        Me.TxtGoodsNm.AllowType = False
        Me.TxtGoodsNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.DEFAULTCASE
        Me.TxtGoodsNm.BackColor = System.Drawing.Color.White
        Me.TxtGoodsNm.BlankRowAdd = False
        Me.TxtGoodsNm.CharCase = True
        Me.TxtGoodsNm.conStr = Nothing
        Me.TxtGoodsNm.DbCondition = ""
        Me.TxtGoodsNm.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm.DbFieldWidth = New Integer() {340, 100, 100, 150, 50, 50, 50}
        Me.TxtGoodsNm.DbGridHeadText = New String() {"GOODS", "CODE", "TYPE", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGoodsNm.DbSourceFile = "ACCDATA.mdb"
        Me.TxtGoodsNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.TxtGoodsNm.DbTableName = "GOODS"
        Me.TxtGoodsNm.DecimalsPlaces = CType(0, Short)
        Me.TxtGoodsNm.EnableHelpButton = False
        Me.TxtGoodsNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGoodsNm.ForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.GrdHlp = Nothing
        Me.TxtGoodsNm.GridAllowSorted = True
        Me.TxtGoodsNm.HasParentCntrl = True
        Me.TxtGoodsNm.HelpFieldName = ""
        Me.TxtGoodsNm.HelpImage = Nothing
        Me.TxtGoodsNm.HelpKeyField = ""
        Me.TxtGoodsNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGoodsNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.Location = New System.Drawing.Point(214, 5)
        Me.TxtGoodsNm.MaxValue = 999999999999999.0R
        Me.TxtGoodsNm.MinValue = 0R
        Me.TxtGoodsNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TEXT
        Me.TxtGoodsNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtGoodsNm.Name = "TxtGoodsNm"
        Me.TxtGoodsNm.OpenHelpUp = False
        Me.TxtGoodsNm.PinCode = False
        Me.TxtGoodsNm.ReadOnly = True
        Me.TxtGoodsNm.Size = New System.Drawing.Size(462, 21)
        Me.TxtGoodsNm.TabIndex = 1
        Me.TxtGoodsNm.TableName = ""
        Me.TxtGoodsNm.TxtSearch = Nothing
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(138, 150)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 13)
        Me.Label11.TabIndex = 155
        Me.Label11.Text = "Amount"
        '
        'TxtGAMOUNT
        '
        Me.TxtGAMOUNT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGAMOUNT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGAMOUNT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGAMOUNT.AllowHelp = False
        Me.TxtGAMOUNT.AllowsNegative = False
        Me.TxtGAMOUNT.AllowsSpaces = True
        Me.TxtGAMOUNT.AllowType = False
        Me.TxtGAMOUNT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.DEFAULTCASE
        Me.TxtGAMOUNT.BackColor = System.Drawing.Color.White
        Me.TxtGAMOUNT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGAMOUNT.CharCase = False
        Me.TxtGAMOUNT.conStr = Nothing
        Me.TxtGAMOUNT.DecimalsPlaces = CType(3, Short)
        Me.TxtGAMOUNT.Enabled = False
        Me.TxtGAMOUNT.EnableHelpButton = False
        Me.TxtGAMOUNT.ForeColor = System.Drawing.Color.Black
        Me.TxtGAMOUNT.HasParentCntrl = True
        Me.TxtGAMOUNT.HelpFieldName = ""
        Me.TxtGAMOUNT.HelpImage = Nothing
        Me.TxtGAMOUNT.HelpKeyField = ""
        Me.TxtGAMOUNT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGAMOUNT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGAMOUNT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGAMOUNT.Location = New System.Drawing.Point(214, 146)
        Me.TxtGAMOUNT.MaxValue = 999999999999999.0R
        Me.TxtGAMOUNT.MinValue = 0R
        Me.TxtGAMOUNT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NUMERIC
        Me.TxtGAMOUNT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtGAMOUNT.Name = "TxtGAMOUNT"
        Me.TxtGAMOUNT.OpenHelpUp = False
        Me.TxtGAMOUNT.PinCode = False
        Me.TxtGAMOUNT.Size = New System.Drawing.Size(67, 20)
        Me.TxtGAMOUNT.TabIndex = 17
        Me.TxtGAMOUNT.TableName = ""
        Me.TxtGAMOUNT.Text = "0"
        Me.TxtGAMOUNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(138, 9)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(69, 13)
        Me.Label19.TabIndex = 147
        Me.Label19.Text = "Goods Name"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(138, 176)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 13)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Remark"
        '
        'TxtGRemark
        '
        Me.TxtGRemark.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGRemark.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGRemark.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGRemark.AllowHelp = False
        Me.TxtGRemark.AllowsNegative = False
        Me.TxtGRemark.AllowsSpaces = True
        Me.TxtGRemark.AllowType = False
        Me.TxtGRemark.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.DEFAULTCASE
        Me.TxtGRemark.CharCase = True
        Me.TxtGRemark.conStr = Nothing
        Me.TxtGRemark.DecimalsPlaces = CType(0, Short)
        Me.TxtGRemark.EnableHelpButton = False
        Me.TxtGRemark.ForeColor = System.Drawing.Color.Black
        Me.TxtGRemark.HasParentCntrl = True
        Me.TxtGRemark.HelpFieldName = ""
        Me.TxtGRemark.HelpImage = Nothing
        Me.TxtGRemark.HelpKeyField = ""
        Me.TxtGRemark.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGRemark.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGRemark.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGRemark.Location = New System.Drawing.Point(214, 172)
        Me.TxtGRemark.MaxValue = 999999999999999.0R
        Me.TxtGRemark.MinValue = 0R
        Me.TxtGRemark.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TEXT
        Me.TxtGRemark.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtGRemark.Name = "TxtGRemark"
        Me.TxtGRemark.OpenHelpUp = False
        Me.TxtGRemark.PinCode = False
        Me.TxtGRemark.Size = New System.Drawing.Size(438, 20)
        Me.TxtGRemark.TabIndex = 18
        Me.TxtGRemark.TableName = ""
        '
        'LblCATEGORY
        '
        Me.LblCATEGORY.AutoSize = True
        Me.LblCATEGORY.Location = New System.Drawing.Point(138, 34)
        Me.LblCATEGORY.Name = "LblCATEGORY"
        Me.LblCATEGORY.Size = New System.Drawing.Size(49, 13)
        Me.LblCATEGORY.TabIndex = 52
        Me.LblCATEGORY.Text = "Category"
        '
        'TxtCATEGORY
        '
        Me.TxtCATEGORY.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCATEGORY.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCATEGORY.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCATEGORY.AllowHelp = False
        Me.TxtCATEGORY.AllowsNegative = False
        Me.TxtCATEGORY.AllowsSpaces = True
        Me.TxtCATEGORY.AllowType = False
        Me.TxtCATEGORY.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.TxtCATEGORY.CharCase = True
        Me.TxtCATEGORY.conStr = Nothing
        Me.TxtCATEGORY.DecimalsPlaces = CType(0, Short)
        Me.TxtCATEGORY.EnableHelpButton = False
        Me.TxtCATEGORY.ForeColor = System.Drawing.Color.Black
        Me.TxtCATEGORY.HasParentCntrl = True
        Me.TxtCATEGORY.HelpFieldName = ""
        Me.TxtCATEGORY.HelpImage = Nothing
        Me.TxtCATEGORY.HelpKeyField = ""
        Me.TxtCATEGORY.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCATEGORY.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCATEGORY.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCATEGORY.Location = New System.Drawing.Point(214, 30)
        Me.TxtCATEGORY.MaxValue = 999999999999999.0R
        Me.TxtCATEGORY.MinValue = 0R
        Me.TxtCATEGORY.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TEXT
        Me.TxtCATEGORY.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtCATEGORY.Name = "TxtCATEGORY"
        Me.TxtCATEGORY.OpenHelpUp = False
        Me.TxtCATEGORY.PinCode = False
        Me.TxtCATEGORY.Size = New System.Drawing.Size(462, 20)
        Me.TxtCATEGORY.TabIndex = 2
        Me.TxtCATEGORY.TableName = ""
        '
        'BtnGSave
        '
        Me.BtnGSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnGSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGSave.FlatAppearance.BorderSize = 2
        Me.BtnGSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGSave.ForeColor = System.Drawing.Color.Maroon
        Me.BtnGSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGSave.ImageKey = "(none)"
        Me.BtnGSave.Location = New System.Drawing.Point(712, 146)
        Me.BtnGSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGSave.Name = "BtnGSave"
        Me.BtnGSave.Size = New System.Drawing.Size(49, 39)
        Me.BtnGSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.BTNSave
        Me.BtnGSave.TabIndex = 35
        Me.BtnGSave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnGSave.UseVisualStyleBackColor = False
        '
        'BtnGBack
        '
        Me.BtnGBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnGBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnGBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGBack.FlatAppearance.BorderSize = 2
        Me.BtnGBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnGBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGBack.ImageKey = "(none)"
        Me.BtnGBack.Location = New System.Drawing.Point(28, 146)
        Me.BtnGBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGBack.Name = "BtnGBack"
        Me.BtnGBack.Size = New System.Drawing.Size(49, 39)
        Me.BtnGBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.BTNSave
        Me.BtnGBack.TabIndex = 40
        Me.BtnGBack.Text = "Back" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esc."
        Me.BtnGBack.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.Label55)
        Me.Panel3.Controls.Add(Me.TxtIntrTaxRt1)
        Me.Panel3.Controls.Add(Me.Label66)
        Me.Panel3.Controls.Add(Me.TxtIntrTaxAmt1)
        Me.Panel3.Controls.Add(Me.Label54)
        Me.Panel3.Controls.Add(Me.TxtAmtTax1)
        Me.Panel3.Controls.Add(Me.PnlLstTax1)
        Me.Panel3.Controls.Add(Me.PnlServTax1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 198)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(797, 106)
        Me.Panel3.TabIndex = 293
        Me.Panel3.Visible = False
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(546, 9)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(78, 15)
        Me.Label55.TabIndex = 307
        Me.Label55.Text = "Rate w/o Tax"
        '
        'TxtIntrTaxRt1
        '
        Me.TxtIntrTaxRt1.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIntrTaxRt1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntrTaxRt1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntrTaxRt1.AllowHelp = False
        Me.TxtIntrTaxRt1.AllowsNegative = False
        Me.TxtIntrTaxRt1.AllowsSpaces = True
        Me.TxtIntrTaxRt1.AllowType = False
        Me.TxtIntrTaxRt1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.DEFAULTCASE
        Me.TxtIntrTaxRt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIntrTaxRt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIntrTaxRt1.CharCase = False
        Me.TxtIntrTaxRt1.conStr = Nothing
        Me.TxtIntrTaxRt1.DecimalsPlaces = CType(2, Short)
        Me.TxtIntrTaxRt1.EnableHelpButton = False
        Me.TxtIntrTaxRt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIntrTaxRt1.ForeColor = System.Drawing.Color.Black
        Me.TxtIntrTaxRt1.HasParentCntrl = True
        Me.TxtIntrTaxRt1.HelpFieldName = ""
        Me.TxtIntrTaxRt1.HelpImage = Nothing
        Me.TxtIntrTaxRt1.HelpKeyField = ""
        Me.TxtIntrTaxRt1.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIntrTaxRt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntrTaxRt1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntrTaxRt1.Location = New System.Drawing.Point(682, 6)
        Me.TxtIntrTaxRt1.MaxValue = 999999999999999.0R
        Me.TxtIntrTaxRt1.MinValue = 0R
        Me.TxtIntrTaxRt1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NUMERIC
        Me.TxtIntrTaxRt1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtIntrTaxRt1.Name = "TxtIntrTaxRt1"
        Me.TxtIntrTaxRt1.OpenHelpUp = False
        Me.TxtIntrTaxRt1.PinCode = False
        Me.TxtIntrTaxRt1.ReadOnly = True
        Me.TxtIntrTaxRt1.Size = New System.Drawing.Size(94, 21)
        Me.TxtIntrTaxRt1.TabIndex = 308
        Me.TxtIntrTaxRt1.TableName = ""
        Me.TxtIntrTaxRt1.Text = "0"
        Me.TxtIntrTaxRt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(546, 32)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(133, 15)
        Me.Label66.TabIndex = 305
        Me.Label66.Text = "Goods Amount w/o Tax"
        '
        'TxtIntrTaxAmt1
        '
        Me.TxtIntrTaxAmt1.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIntrTaxAmt1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntrTaxAmt1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntrTaxAmt1.AllowHelp = False
        Me.TxtIntrTaxAmt1.AllowsNegative = False
        Me.TxtIntrTaxAmt1.AllowsSpaces = True
        Me.TxtIntrTaxAmt1.AllowType = False
        Me.TxtIntrTaxAmt1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.DEFAULTCASE
        Me.TxtIntrTaxAmt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIntrTaxAmt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIntrTaxAmt1.CharCase = False
        Me.TxtIntrTaxAmt1.conStr = Nothing
        Me.TxtIntrTaxAmt1.DecimalsPlaces = CType(2, Short)
        Me.TxtIntrTaxAmt1.EnableHelpButton = False
        Me.TxtIntrTaxAmt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIntrTaxAmt1.ForeColor = System.Drawing.Color.Black
        Me.TxtIntrTaxAmt1.HasParentCntrl = True
        Me.TxtIntrTaxAmt1.HelpFieldName = ""
        Me.TxtIntrTaxAmt1.HelpImage = Nothing
        Me.TxtIntrTaxAmt1.HelpKeyField = ""
        Me.TxtIntrTaxAmt1.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIntrTaxAmt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntrTaxAmt1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntrTaxAmt1.Location = New System.Drawing.Point(682, 29)
        Me.TxtIntrTaxAmt1.MaxValue = 999999999999999.0R
        Me.TxtIntrTaxAmt1.MinValue = 0R
        Me.TxtIntrTaxAmt1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NUMERIC
        Me.TxtIntrTaxAmt1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtIntrTaxAmt1.Name = "TxtIntrTaxAmt1"
        Me.TxtIntrTaxAmt1.OpenHelpUp = False
        Me.TxtIntrTaxAmt1.PinCode = False
        Me.TxtIntrTaxAmt1.ReadOnly = True
        Me.TxtIntrTaxAmt1.Size = New System.Drawing.Size(94, 21)
        Me.TxtIntrTaxAmt1.TabIndex = 306
        Me.TxtIntrTaxAmt1.TableName = ""
        Me.TxtIntrTaxAmt1.Text = "0"
        Me.TxtIntrTaxAmt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(546, 56)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(97, 15)
        Me.Label54.TabIndex = 300
        Me.Label54.Text = "Amount with Tax"
        '
        'TxtAmtTax1
        '
        Me.TxtAmtTax1.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtTax1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmtTax1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmtTax1.AllowHelp = False
        Me.TxtAmtTax1.AllowsNegative = False
        Me.TxtAmtTax1.AllowsSpaces = True
        Me.TxtAmtTax1.AllowType = False
        Me.TxtAmtTax1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.DEFAULTCASE
        Me.TxtAmtTax1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtTax1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAmtTax1.CharCase = False
        Me.TxtAmtTax1.conStr = Nothing
        Me.TxtAmtTax1.DecimalsPlaces = CType(2, Short)
        Me.TxtAmtTax1.EnableHelpButton = False
        Me.TxtAmtTax1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAmtTax1.ForeColor = System.Drawing.Color.Black
        Me.TxtAmtTax1.HasParentCntrl = True
        Me.TxtAmtTax1.HelpFieldName = ""
        Me.TxtAmtTax1.HelpImage = Nothing
        Me.TxtAmtTax1.HelpKeyField = ""
        Me.TxtAmtTax1.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtTax1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmtTax1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmtTax1.Location = New System.Drawing.Point(682, 52)
        Me.TxtAmtTax1.MaxValue = 999999999999999.0R
        Me.TxtAmtTax1.MinValue = 0R
        Me.TxtAmtTax1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NUMERIC
        Me.TxtAmtTax1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtAmtTax1.Name = "TxtAmtTax1"
        Me.TxtAmtTax1.OpenHelpUp = False
        Me.TxtAmtTax1.PinCode = False
        Me.TxtAmtTax1.ReadOnly = True
        Me.TxtAmtTax1.Size = New System.Drawing.Size(94, 21)
        Me.TxtAmtTax1.TabIndex = 5
        Me.TxtAmtTax1.TableName = ""
        Me.TxtAmtTax1.Text = "0"
        Me.TxtAmtTax1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PnlLstTax1
        '
        Me.PnlLstTax1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlLstTax1.Controls.Add(Me.Label52)
        Me.PnlLstTax1.Controls.Add(Me.Label53)
        Me.PnlLstTax1.Controls.Add(Me.LblEXCISEP1)
        Me.PnlLstTax1.Controls.Add(Me.TxtLSTA1)
        Me.PnlLstTax1.Controls.Add(Me.TxtLSTP1)
        Me.PnlLstTax1.Controls.Add(Me.LblLSTP1)
        Me.PnlLstTax1.Controls.Add(Me.TxtEXCISEA1)
        Me.PnlLstTax1.Controls.Add(Me.TxtEXCISEP1)
        Me.PnlLstTax1.Location = New System.Drawing.Point(291, 18)
        Me.PnlLstTax1.Name = "PnlLstTax1"
        Me.PnlLstTax1.Size = New System.Drawing.Size(243, 54)
        Me.PnlLstTax1.TabIndex = 4
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(124, 32)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(18, 15)
        Me.Label52.TabIndex = 241
        Me.Label52.Text = "%"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(124, 9)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(18, 15)
        Me.Label53.TabIndex = 240
        Me.Label53.Text = "%"
        '
        'LblEXCISEP1
        '
        Me.LblEXCISEP1.AutoSize = True
        Me.LblEXCISEP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEXCISEP1.Location = New System.Drawing.Point(4, 32)
        Me.LblEXCISEP1.Name = "LblEXCISEP1"
        Me.LblEXCISEP1.Size = New System.Drawing.Size(70, 15)
        Me.LblEXCISEP1.TabIndex = 64
        Me.LblEXCISEP1.Text = "Add. VAT @"
        '
        'TxtLSTA1
        '
        Me.TxtLSTA1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLSTA1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLSTA1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLSTA1.AllowHelp = False
        Me.TxtLSTA1.AllowsNegative = False
        Me.TxtLSTA1.AllowsSpaces = True
        Me.TxtLSTA1.AllowType = False
        Me.TxtLSTA1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.DEFAULTCASE
        Me.TxtLSTA1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLSTA1.CharCase = False
        Me.TxtLSTA1.conStr = Nothing
        Me.TxtLSTA1.DecimalsPlaces = CType(2, Short)
        Me.TxtLSTA1.EnableHelpButton = False
        Me.TxtLSTA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLSTA1.ForeColor = System.Drawing.Color.Black
        Me.TxtLSTA1.HasParentCntrl = True
        Me.TxtLSTA1.HelpFieldName = ""
        Me.TxtLSTA1.HelpImage = Nothing
        Me.TxtLSTA1.HelpKeyField = ""
        Me.TxtLSTA1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLSTA1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLSTA1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLSTA1.Location = New System.Drawing.Point(144, 5)
        Me.TxtLSTA1.MaxValue = 999999999999999.0R
        Me.TxtLSTA1.MinValue = 0R
        Me.TxtLSTA1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NUMERIC
        Me.TxtLSTA1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtLSTA1.Name = "TxtLSTA1"
        Me.TxtLSTA1.OpenHelpUp = False
        Me.TxtLSTA1.PinCode = False
        Me.TxtLSTA1.Size = New System.Drawing.Size(94, 21)
        Me.TxtLSTA1.TabIndex = 20
        Me.TxtLSTA1.TableName = ""
        Me.TxtLSTA1.Text = "0"
        Me.TxtLSTA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtLSTP1
        '
        Me.TxtLSTP1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLSTP1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLSTP1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLSTP1.AllowHelp = False
        Me.TxtLSTP1.AllowsNegative = False
        Me.TxtLSTP1.AllowsSpaces = True
        Me.TxtLSTP1.AllowType = False
        Me.TxtLSTP1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.DEFAULTCASE
        Me.TxtLSTP1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLSTP1.CharCase = False
        Me.TxtLSTP1.conStr = Nothing
        Me.TxtLSTP1.DecimalsPlaces = CType(2, Short)
        Me.TxtLSTP1.EnableHelpButton = False
        Me.TxtLSTP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLSTP1.ForeColor = System.Drawing.Color.Black
        Me.TxtLSTP1.HasParentCntrl = True
        Me.TxtLSTP1.HelpFieldName = ""
        Me.TxtLSTP1.HelpImage = Nothing
        Me.TxtLSTP1.HelpKeyField = ""
        Me.TxtLSTP1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLSTP1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLSTP1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLSTP1.Location = New System.Drawing.Point(77, 5)
        Me.TxtLSTP1.MaxValue = 999999999999999.0R
        Me.TxtLSTP1.MinValue = 0R
        Me.TxtLSTP1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NUMERIC
        Me.TxtLSTP1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NUMERIC
        Me.TxtLSTP1.Name = "TxtLSTP1"
        Me.TxtLSTP1.OpenHelpUp = False
        Me.TxtLSTP1.PinCode = False
        Me.TxtLSTP1.Size = New System.Drawing.Size(43, 21)
        Me.TxtLSTP1.TabIndex = 19
        Me.TxtLSTP1.TableName = ""
        Me.TxtLSTP1.Text = "0"
        Me.TxtLSTP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblLSTP1
        '
        Me.LblLSTP1.AutoSize = True
        Me.LblLSTP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLSTP1.Location = New System.Drawing.Point(4, 9)
        Me.LblLSTP1.Name = "LblLSTP1"
        Me.LblLSTP1.Size = New System.Drawing.Size(58, 15)
        Me.LblLSTP1.TabIndex = 70
        Me.LblLSTP1.Text = "Lst/Cst @"
        '
        'TxtEXCISEA1
        '
        Me.TxtEXCISEA1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEXCISEA1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEXCISEA1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEXCISEA1.AllowHelp = False
        Me.TxtEXCISEA1.AllowsNegative = False
        Me.TxtEXCISEA1.AllowsSpaces = True
        Me.TxtEXCISEA1.AllowType = False
        Me.TxtEXCISEA1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.DEFAULTCASE
        Me.TxtEXCISEA1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEXCISEA1.CharCase = False
        Me.TxtEXCISEA1.conStr = Nothing
        Me.TxtEXCISEA1.DecimalsPlaces = CType(2, Short)
        Me.TxtEXCISEA1.EnableHelpButton = False
        Me.TxtEXCISEA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEXCISEA1.ForeColor = System.Drawing.Color.Black
        Me.TxtEXCISEA1.HasParentCntrl = True
        Me.TxtEXCISEA1.HelpFieldName = ""
        Me.TxtEXCISEA1.HelpImage = Nothing
        Me.TxtEXCISEA1.HelpKeyField = ""
        Me.TxtEXCISEA1.InActiveBackColor = System.Drawing.Color.White
    End Sub

End Class
End Namespace
