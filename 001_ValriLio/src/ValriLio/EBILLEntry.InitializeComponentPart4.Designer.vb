Namespace ValriLio
Partial Class EBILLEntry
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.TxtTNetVal.Text = "0.00"
        Me.TxtTNetVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LblTNetVal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTNetVal.Location = New System.Drawing.Point(100, 4)
        Me.LblTNetVal.Name = "LblTNetVal"
        Me.LblTNetVal.Size = New System.Drawing.Size(97, 14)
        Me.LblTNetVal.TabIndex = 547
        Me.LblTNetVal.Text = "TAXABLE VALUE"
        Me.LblTNetVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTIGST.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTIGST.Location = New System.Drawing.Point(196, 4)
        Me.lblTIGST.Name = "lblTIGST"
        Me.lblTIGST.Size = New System.Drawing.Size(65, 14)
        Me.lblTIGST.TabIndex = 485
        Me.lblTIGST.Text = "IGST"
        Me.lblTIGST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtTCESS.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTCESS.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtTCESS.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTCESS.AllowHelp = False
        Me.txtTCESS.AllowsNegative = False
        Me.txtTCESS.AllowsSpaces = True
        Me.txtTCESS.AllowType = False
        Me.txtTCESS.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.txtTCESS.BackColor = System.Drawing.Color.White
        Me.txtTCESS.CharCase = True
        Me.txtTCESS.conStr = Nothing
        Me.txtTCESS.DecimalsPlaces = CType(2, Short)
        Me.txtTCESS.Enabled = False
        Me.txtTCESS.EnableHelpButton = False
        Me.txtTCESS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTCESS.ForeColor = System.Drawing.Color.Black
        Me.txtTCESS.HasParentCntrl = True
        Me.txtTCESS.HelpFieldName = ""
        Me.txtTCESS.HelpImage = Nothing
        Me.txtTCESS.HelpKeyField = ""
        Me.txtTCESS.InActiveBackColor = System.Drawing.Color.White
        Me.txtTCESS.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtTCESS.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTCESS.Location = New System.Drawing.Point(395, 19)
        Me.txtTCESS.MaxValue = 999999999999999.0R
        Me.txtTCESS.MinValue = 0R
        Me.txtTCESS.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.txtTCESS.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.txtTCESS.Name = "txtTCESS"
        Me.txtTCESS.OpenHelpUp = False
        Me.txtTCESS.PinCode = False
        Me.txtTCESS.ReadOnly = True
        Me.txtTCESS.Size = New System.Drawing.Size(65, 20)
        Me.txtTCESS.TabIndex = 40
        Me.txtTCESS.TableName = ""
        Me.txtTCESS.Text = "0.00"
        Me.txtTCESS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblTCGST.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTCGST.Location = New System.Drawing.Point(265, 4)
        Me.lblTCGST.Name = "lblTCGST"
        Me.lblTCGST.Size = New System.Drawing.Size(65, 14)
        Me.lblTCGST.TabIndex = 486
        Me.lblTCGST.Text = "CGST"
        Me.lblTCGST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtTSGST.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTSGST.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtTSGST.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTSGST.AllowHelp = False
        Me.txtTSGST.AllowsNegative = False
        Me.txtTSGST.AllowsSpaces = True
        Me.txtTSGST.AllowType = False
        Me.txtTSGST.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.txtTSGST.BackColor = System.Drawing.Color.White
        Me.txtTSGST.CharCase = True
        Me.txtTSGST.conStr = Nothing
        Me.txtTSGST.DecimalsPlaces = CType(2, Short)
        Me.txtTSGST.Enabled = False
        Me.txtTSGST.EnableHelpButton = False
        Me.txtTSGST.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTSGST.ForeColor = System.Drawing.Color.Black
        Me.txtTSGST.HasParentCntrl = True
        Me.txtTSGST.HelpFieldName = ""
        Me.txtTSGST.HelpImage = Nothing
        Me.txtTSGST.HelpKeyField = ""
        Me.txtTSGST.InActiveBackColor = System.Drawing.Color.White
        Me.txtTSGST.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtTSGST.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTSGST.Location = New System.Drawing.Point(328, 19)
        Me.txtTSGST.MaxValue = 999999999999999.0R
        Me.txtTSGST.MinValue = 0R
        Me.txtTSGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.txtTSGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.txtTSGST.Name = "txtTSGST"
        Me.txtTSGST.OpenHelpUp = False
        Me.txtTSGST.PinCode = False
        Me.txtTSGST.ReadOnly = True
        Me.txtTSGST.Size = New System.Drawing.Size(65, 20)
        Me.txtTSGST.TabIndex = 39
        Me.txtTSGST.TableName = ""
        Me.txtTSGST.Text = "0.00"
        Me.txtTSGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblTSGST.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTSGST.Location = New System.Drawing.Point(331, 4)
        Me.lblTSGST.Name = "lblTSGST"
        Me.lblTSGST.Size = New System.Drawing.Size(65, 14)
        Me.lblTSGST.TabIndex = 487
        Me.lblTSGST.Text = "SGST"
        Me.lblTSGST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtTCGST.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTCGST.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtTCGST.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTCGST.AllowHelp = False
        Me.txtTCGST.AllowsNegative = False
        Me.txtTCGST.AllowsSpaces = True
        Me.txtTCGST.AllowType = False
        Me.txtTCGST.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.txtTCGST.BackColor = System.Drawing.Color.White
        Me.txtTCGST.CharCase = True
        Me.txtTCGST.conStr = Nothing
        Me.txtTCGST.DecimalsPlaces = CType(2, Short)
        Me.txtTCGST.Enabled = False
        Me.txtTCGST.EnableHelpButton = False
        Me.txtTCGST.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTCGST.ForeColor = System.Drawing.Color.Black
        Me.txtTCGST.HasParentCntrl = True
        Me.txtTCGST.HelpFieldName = ""
        Me.txtTCGST.HelpImage = Nothing
        Me.txtTCGST.HelpKeyField = ""
        Me.txtTCGST.InActiveBackColor = System.Drawing.Color.White
        Me.txtTCGST.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtTCGST.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTCGST.Location = New System.Drawing.Point(261, 19)
        Me.txtTCGST.MaxValue = 999999999999999.0R
        Me.txtTCGST.MinValue = 0R
        Me.txtTCGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.txtTCGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.txtTCGST.Name = "txtTCGST"
        Me.txtTCGST.OpenHelpUp = False
        Me.txtTCGST.PinCode = False
        Me.txtTCGST.ReadOnly = True
        Me.txtTCGST.Size = New System.Drawing.Size(65, 20)
        Me.txtTCGST.TabIndex = 38
        Me.txtTCGST.TableName = ""
        Me.txtTCGST.Text = "0.00"
        Me.txtTCGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblTCESS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTCESS.Location = New System.Drawing.Point(395, 4)
        Me.lblTCESS.Name = "lblTCESS"
        Me.lblTCESS.Size = New System.Drawing.Size(65, 14)
        Me.lblTCESS.TabIndex = 487
        Me.lblTCESS.Text = "CESS"
        Me.lblTCESS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtTIGST.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTIGST.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtTIGST.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTIGST.AllowHelp = False
        Me.txtTIGST.AllowsNegative = False
        Me.txtTIGST.AllowsSpaces = True
        Me.txtTIGST.AllowType = False
        Me.txtTIGST.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.txtTIGST.BackColor = System.Drawing.Color.White
        Me.txtTIGST.CharCase = True
        Me.txtTIGST.conStr = Nothing
        Me.txtTIGST.DecimalsPlaces = CType(2, Short)
        Me.txtTIGST.Enabled = False
        Me.txtTIGST.EnableHelpButton = False
        Me.txtTIGST.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTIGST.ForeColor = System.Drawing.Color.Black
        Me.txtTIGST.HasParentCntrl = True
        Me.txtTIGST.HelpFieldName = ""
        Me.txtTIGST.HelpImage = Nothing
        Me.txtTIGST.HelpKeyField = ""
        Me.txtTIGST.InActiveBackColor = System.Drawing.Color.White
        Me.txtTIGST.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtTIGST.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTIGST.Location = New System.Drawing.Point(194, 19)
        Me.txtTIGST.MaxValue = 999999999999999.0R
        Me.txtTIGST.MinValue = 0R
        Me.txtTIGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.txtTIGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.txtTIGST.Name = "txtTIGST"
        Me.txtTIGST.OpenHelpUp = False
        Me.txtTIGST.PinCode = False
        Me.txtTIGST.ReadOnly = True
        Me.txtTIGST.Size = New System.Drawing.Size(65, 20)
        Me.txtTIGST.TabIndex = 37
        Me.txtTIGST.TableName = ""
        Me.txtTIGST.Text = "0.00"
        Me.txtTIGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LblTval.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTval.Location = New System.Drawing.Point(611, 4)
        Me.LblTval.Name = "LblTval"
        Me.LblTval.Size = New System.Drawing.Size(82, 14)
        Me.LblTval.TabIndex = 488
        Me.LblTval.Text = "TOTAL VALUE"
        Me.LblTval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtTval.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTval.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtTval.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTval.AllowHelp = False
        Me.txtTval.AllowsNegative = False
        Me.txtTval.AllowsSpaces = True
        Me.txtTval.AllowType = False
        Me.txtTval.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.txtTval.BackColor = System.Drawing.Color.OldLace
        Me.txtTval.CharCase = True
        Me.txtTval.conStr = Nothing
        Me.txtTval.DecimalsPlaces = CType(2, Short)
        Me.txtTval.Enabled = False
        Me.txtTval.EnableHelpButton = False
        Me.txtTval.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTval.ForeColor = System.Drawing.Color.Black
        Me.txtTval.HasParentCntrl = True
        Me.txtTval.HelpFieldName = ""
        Me.txtTval.HelpImage = Nothing
        Me.txtTval.HelpKeyField = ""
        Me.txtTval.InActiveBackColor = System.Drawing.Color.White
        Me.txtTval.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtTval.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTval.Location = New System.Drawing.Point(617, 19)
        Me.txtTval.MaxValue = 999999999999999.0R
        Me.txtTval.MinValue = 0R
        Me.txtTval.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.txtTval.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.txtTval.Name = "txtTval"
        Me.txtTval.OpenHelpUp = False
        Me.txtTval.PinCode = False
        Me.txtTval.ReadOnly = True
        Me.txtTval.Size = New System.Drawing.Size(77, 20)
        Me.txtTval.TabIndex = 41
        Me.txtTval.TableName = ""
        Me.txtTval.Text = "0.00"
        Me.txtTval.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblcharges.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcharges.Location = New System.Drawing.Point(459, 4)
        Me.lblcharges.Name = "lblcharges"
        Me.lblcharges.Size = New System.Drawing.Size(65, 14)
        Me.lblcharges.TabIndex = 646
        Me.lblcharges.Text = "CHARGES"
        Me.lblcharges.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlCEntry
        '
        Me.PnlCEntry.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlCEntry.Controls.Add(Me.Label26)
        Me.PnlCEntry.Controls.Add(Me.txtProdDesc)
        Me.PnlCEntry.Controls.Add(Me.pnlTaxcal)
        Me.PnlCEntry.Controls.Add(Me.txtNetVal)
        Me.PnlCEntry.Controls.Add(Me.PnlAmt)
        Me.PnlCEntry.Controls.Add(Me.PnlType)
        Me.PnlCEntry.Controls.Add(Me.LblTGsVal)
        Me.PnlCEntry.Controls.Add(Me.lblCESS)
        Me.PnlCEntry.Controls.Add(Me.lblIGST)
        Me.PnlCEntry.Controls.Add(Me.lblSGST)
        Me.PnlCEntry.Controls.Add(Me.lblCGST)
        Me.PnlCEntry.Controls.Add(Me.TxtCeAmt)
        Me.PnlCEntry.Controls.Add(Me.TxtIAmt)
        Me.PnlCEntry.Controls.Add(Me.TxtCGsVal)
        Me.PnlCEntry.Controls.Add(Me.TxtSRate)
        Me.PnlCEntry.Controls.Add(Me.TxtCAmt)
        Me.PnlCEntry.Controls.Add(Me.TxtSAmt)
        Me.PnlCEntry.Controls.Add(Me.TxtCeRate)
        Me.PnlCEntry.Controls.Add(Me.TxtIRate)
        Me.PnlCEntry.Controls.Add(Me.LblGST)
        Me.PnlCEntry.Controls.Add(Me.TxtCRate)
        Me.PnlCEntry.Controls.Add(Me.TxtGSTRate)
        Me.PnlCEntry.Controls.Add(Me.btnDBack)
        Me.PnlCEntry.Controls.Add(Me.btnDSave)
        Me.PnlCEntry.Controls.Add(Me.lblNetVal)
        Me.PnlCEntry.Location = New System.Drawing.Point(1, 273)
        Me.PnlCEntry.Name = "PnlCEntry"
        Me.PnlCEntry.Size = New System.Drawing.Size(780, 197)
        Me.PnlCEntry.TabIndex = 7
        Me.PnlCEntry.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(536, 56)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(152, 15)
        Me.Label26.TabIndex = 564
        Me.Label26.Text = "PRODUCT DESCRIPTION"
        '
        'txtProdDesc
        '
        Me.txtProdDesc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtProdDesc.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtProdDesc.ActiveForeColor = System.Drawing.Color.Black
        Me.txtProdDesc.AllowHelp = False
        Me.txtProdDesc.AllowsNegative = False
        Me.txtProdDesc.AllowsSpaces = True
        Me.txtProdDesc.AllowType = False
        Me.txtProdDesc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtProdDesc.BackColor = System.Drawing.Color.White
        Me.txtProdDesc.CharCase = True
        Me.txtProdDesc.conStr = Nothing
        Me.txtProdDesc.DecimalsPlaces = CType(0, Short)
        Me.txtProdDesc.EnableHelpButton = False
        Me.txtProdDesc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProdDesc.ForeColor = System.Drawing.Color.Black
        Me.txtProdDesc.HasParentCntrl = True
        Me.txtProdDesc.HelpFieldName = ""
        Me.txtProdDesc.HelpImage = Nothing
        Me.txtProdDesc.HelpKeyField = ""
        Me.txtProdDesc.InActiveBackColor = System.Drawing.Color.White
        Me.txtProdDesc.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtProdDesc.InActiveForeColor = System.Drawing.Color.Black
        Me.txtProdDesc.Location = New System.Drawing.Point(539, 72)
        Me.txtProdDesc.MaxValue = 999999999999999.0R
        Me.txtProdDesc.MinValue = 0R
        Me.txtProdDesc.Multiline = True
        Me.txtProdDesc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.RightAlignment
        Me.txtProdDesc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.txtProdDesc.Name = "txtProdDesc"
        Me.txtProdDesc.OpenHelpUp = False
        Me.txtProdDesc.PinCode = False
        Me.txtProdDesc.Size = New System.Drawing.Size(205, 36)
        Me.txtProdDesc.TabIndex = 19
        Me.txtProdDesc.TableName = ""
        '
        'pnlTaxcal
        '
        Me.pnlTaxcal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlTaxcal.Controls.Add(Me.Label21)
        Me.pnlTaxcal.Controls.Add(Me.rdAuto)
        Me.pnlTaxcal.Controls.Add(Me.rdManual)
        Me.pnlTaxcal.Location = New System.Drawing.Point(92, 156)
        Me.pnlTaxcal.Name = "pnlTaxcal"
        Me.pnlTaxcal.Size = New System.Drawing.Size(237, 30)
        Me.pnlTaxcal.TabIndex = 3
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Gainsboro
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(0, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(93, 30)
        Me.Label21.TabIndex = 556
        Me.Label21.Text = "Tax Calculation"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdAuto
        '
        Me.rdAuto.AutoSize = True
        Me.rdAuto.Checked = True
        Me.rdAuto.Location = New System.Drawing.Point(108, 6)
        Me.rdAuto.Name = "rdAuto"
        Me.rdAuto.Size = New System.Drawing.Size(54, 18)
        Me.rdAuto.TabIndex = 1
        Me.rdAuto.TabStop = True
        Me.rdAuto.Text = "AUTO"
        Me.rdAuto.UseVisualStyleBackColor = True
        '
        'rdManual
        '
        Me.rdManual.AutoSize = True
        Me.rdManual.Location = New System.Drawing.Point(165, 6)
        Me.rdManual.Name = "rdManual"
        Me.rdManual.Size = New System.Drawing.Size(69, 18)
        Me.rdManual.TabIndex = 2
        Me.rdManual.TabStop = True
        Me.rdManual.Text = "MANUAL"
        Me.rdManual.UseVisualStyleBackColor = True
        '
        'txtNetVal
        '
        Me.txtNetVal.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtNetVal.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtNetVal.ActiveForeColor = System.Drawing.Color.Black
        Me.txtNetVal.AllowHelp = False
        Me.txtNetVal.AllowsNegative = False
        Me.txtNetVal.AllowsSpaces = True
        Me.txtNetVal.AllowType = False
        Me.txtNetVal.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtNetVal.CharCase = True
        Me.txtNetVal.conStr = Nothing
        Me.txtNetVal.DecimalsPlaces = CType(2, Short)
        Me.txtNetVal.EnableHelpButton = False
        Me.txtNetVal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNetVal.ForeColor = System.Drawing.Color.Black
        Me.txtNetVal.HasParentCntrl = True
        Me.txtNetVal.HelpFieldName = ""
        Me.txtNetVal.HelpImage = Nothing
        Me.txtNetVal.HelpKeyField = ""
        Me.txtNetVal.InActiveBackColor = System.Drawing.Color.White
        Me.txtNetVal.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtNetVal.InActiveForeColor = System.Drawing.Color.Black
        Me.txtNetVal.Location = New System.Drawing.Point(428, 72)
        Me.txtNetVal.MaxValue = 999999999999999.0R
        Me.txtNetVal.MinValue = 0R
        Me.txtNetVal.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.txtNetVal.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.txtNetVal.Name = "txtNetVal"
        Me.txtNetVal.OpenHelpUp = False
        Me.txtNetVal.PinCode = False
        Me.txtNetVal.Size = New System.Drawing.Size(104, 21)
        Me.txtNetVal.TabIndex = 9
        Me.txtNetVal.TableName = ""
        Me.txtNetVal.Text = "0.00"
        Me.txtNetVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PnlAmt
        '
        Me.PnlAmt.Controls.Add(Me.lblQuntity)
        Me.PnlAmt.Controls.Add(Me.txtQuantity)
        Me.PnlAmt.Controls.Add(Me.TxtProVal)
        Me.PnlAmt.Controls.Add(Me.lblDiscount)
        Me.PnlAmt.Controls.Add(Me.txtDiscount)
        Me.PnlAmt.Controls.Add(Me.lblRate)
        Me.PnlAmt.Controls.Add(Me.txtRate)
        Me.PnlAmt.Controls.Add(Me.LblProVal)
        Me.PnlAmt.Location = New System.Drawing.Point(65, 51)
        Me.PnlAmt.Name = "PnlAmt"
        Me.PnlAmt.Size = New System.Drawing.Size(265, 100)
        Me.PnlAmt.TabIndex = 2
        '
        'lblQuntity
        '
        Me.lblQuntity.AutoSize = True
        Me.lblQuntity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuntity.Location = New System.Drawing.Point(37, 6)
        Me.lblQuntity.Name = "lblQuntity"
        Me.lblQuntity.Size = New System.Drawing.Size(65, 15)
        Me.lblQuntity.TabIndex = 551
        Me.lblQuntity.Text = "QUANTITY"
        '
        'txtQuantity
        '
        Me.txtQuantity.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtQuantity.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtQuantity.ActiveForeColor = System.Drawing.Color.Black
        Me.txtQuantity.AllowHelp = False
        Me.txtQuantity.AllowsNegative = False
        Me.txtQuantity.AllowsSpaces = True
        Me.txtQuantity.AllowType = False
        Me.txtQuantity.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtQuantity.CharCase = True
        Me.txtQuantity.conStr = Nothing
        Me.txtQuantity.DecimalsPlaces = CType(2, Short)
        Me.txtQuantity.EnableHelpButton = False
        Me.txtQuantity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantity.ForeColor = System.Drawing.Color.Black
        Me.txtQuantity.HasParentCntrl = True
        Me.txtQuantity.HelpFieldName = ""
        Me.txtQuantity.HelpImage = Nothing
        Me.txtQuantity.HelpKeyField = ""
        Me.txtQuantity.InActiveBackColor = System.Drawing.Color.White
        Me.txtQuantity.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtQuantity.InActiveForeColor = System.Drawing.Color.Black
        Me.txtQuantity.Location = New System.Drawing.Point(158, 3)
        Me.txtQuantity.MaxValue = 999999999999999.0R
        Me.txtQuantity.MinValue = 0R
        Me.txtQuantity.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.txtQuantity.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.OpenHelpUp = False
        Me.txtQuantity.PinCode = False
        Me.txtQuantity.Size = New System.Drawing.Size(104, 21)
        Me.txtQuantity.TabIndex = 4
        Me.txtQuantity.TableName = ""
        Me.txtQuantity.Text = "0"
        Me.txtQuantity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtProVal
        '
        Me.TxtProVal.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtProVal.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtProVal.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtProVal.AllowHelp = False
        Me.TxtProVal.AllowsNegative = False
        Me.TxtProVal.AllowsSpaces = True
        Me.TxtProVal.AllowType = False
        Me.TxtProVal.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtProVal.BackColor = System.Drawing.Color.White
        Me.TxtProVal.CharCase = True
        Me.TxtProVal.conStr = Nothing
        Me.TxtProVal.DecimalsPlaces = CType(2, Short)
        Me.TxtProVal.Enabled = False
        Me.TxtProVal.EnableHelpButton = False
        Me.TxtProVal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProVal.ForeColor = System.Drawing.Color.Black
        Me.TxtProVal.HasParentCntrl = True
        Me.TxtProVal.HelpFieldName = ""
        Me.TxtProVal.HelpImage = Nothing
        Me.TxtProVal.HelpKeyField = ""
        Me.TxtProVal.InActiveBackColor = System.Drawing.Color.White
        Me.TxtProVal.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtProVal.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtProVal.Location = New System.Drawing.Point(158, 51)
        Me.TxtProVal.MaxValue = 999999999999999.0R
        Me.TxtProVal.MinValue = 0R
        Me.TxtProVal.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.TxtProVal.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtProVal.Name = "TxtProVal"
        Me.TxtProVal.OpenHelpUp = False
        Me.TxtProVal.PinCode = False
        Me.TxtProVal.ReadOnly = True
        Me.TxtProVal.Size = New System.Drawing.Size(104, 21)
        Me.TxtProVal.TabIndex = 6
        Me.TxtProVal.TableName = ""
        Me.TxtProVal.TabStop = False
        Me.TxtProVal.Text = "0.00"
        Me.TxtProVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDiscount
        '
        Me.lblDiscount.AutoSize = True
        Me.lblDiscount.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiscount.Location = New System.Drawing.Point(37, 77)
        Me.lblDiscount.Name = "lblDiscount"
        Me.lblDiscount.Size = New System.Drawing.Size(70, 15)
        Me.lblDiscount.TabIndex = 555
        Me.lblDiscount.Text = "DISCOUNT"
        '
        'txtDiscount
        '
        Me.txtDiscount.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtDiscount.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtDiscount.ActiveForeColor = System.Drawing.Color.Black
        Me.txtDiscount.AllowHelp = False
        Me.txtDiscount.AllowsNegative = False
        Me.txtDiscount.AllowsSpaces = True
        Me.txtDiscount.AllowType = False
        Me.txtDiscount.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtDiscount.CharCase = True
        Me.txtDiscount.conStr = Nothing
        Me.txtDiscount.DecimalsPlaces = CType(2, Short)
        Me.txtDiscount.EnableHelpButton = False
        Me.txtDiscount.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscount.ForeColor = System.Drawing.Color.Black
        Me.txtDiscount.HasParentCntrl = True
        Me.txtDiscount.HelpFieldName = ""
        Me.txtDiscount.HelpImage = Nothing
        Me.txtDiscount.HelpKeyField = ""
        Me.txtDiscount.InActiveBackColor = System.Drawing.Color.White
        Me.txtDiscount.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtDiscount.InActiveForeColor = System.Drawing.Color.Black
        Me.txtDiscount.Location = New System.Drawing.Point(158, 77)
        Me.txtDiscount.MaxValue = 999999999999999.0R
        Me.txtDiscount.MinValue = 0R
        Me.txtDiscount.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.txtDiscount.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.OpenHelpUp = False
        Me.txtDiscount.PinCode = False
        Me.txtDiscount.Size = New System.Drawing.Size(104, 21)
        Me.txtDiscount.TabIndex = 7
        Me.txtDiscount.TableName = ""
        Me.txtDiscount.Text = "0.00"
        Me.txtDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRate
        '
        Me.lblRate.AutoSize = True
        Me.lblRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRate.Location = New System.Drawing.Point(37, 29)
        Me.lblRate.Name = "lblRate"
        Me.lblRate.Size = New System.Drawing.Size(95, 15)
        Me.lblRate.TabIndex = 549
        Me.lblRate.Text = "RATE PER ITEM"
        '
        'txtRate
        '
        Me.txtRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtRate.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtRate.ActiveForeColor = System.Drawing.Color.Black
        Me.txtRate.AllowHelp = False
        Me.txtRate.AllowsNegative = False
        Me.txtRate.AllowsSpaces = True
        Me.txtRate.AllowType = False
        Me.txtRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtRate.CharCase = True
        Me.txtRate.conStr = Nothing
        Me.txtRate.DecimalsPlaces = CType(2, Short)
        Me.txtRate.EnableHelpButton = False
        Me.txtRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRate.ForeColor = System.Drawing.Color.Black
        Me.txtRate.HasParentCntrl = True
        Me.txtRate.HelpFieldName = ""
        Me.txtRate.HelpImage = Nothing
        Me.txtRate.HelpKeyField = ""
        Me.txtRate.InActiveBackColor = System.Drawing.Color.White
        Me.txtRate.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtRate.InActiveForeColor = System.Drawing.Color.Black
        Me.txtRate.Location = New System.Drawing.Point(158, 26)
        Me.txtRate.MaxValue = 999999999999999.0R
        Me.txtRate.MinValue = 0R
        Me.txtRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.txtRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.txtRate.Name = "txtRate"
        Me.txtRate.OpenHelpUp = False
        Me.txtRate.PinCode = False
        Me.txtRate.Size = New System.Drawing.Size(104, 21)
        Me.txtRate.TabIndex = 5
        Me.txtRate.TableName = ""
        Me.txtRate.Text = "0"
        Me.txtRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblProVal
        '
        Me.LblProVal.AutoSize = True
        Me.LblProVal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProVal.Location = New System.Drawing.Point(37, 51)
        Me.LblProVal.Name = "LblProVal"
        Me.LblProVal.Size = New System.Drawing.Size(91, 15)
        Me.LblProVal.TabIndex = 557
        Me.LblProVal.Text = "GOODS VALUE"
        '
        'PnlType
        '
        Me.PnlType.Controls.Add(Me.txtGsname)
        Me.PnlType.Controls.Add(Me.txtUnit)
        Me.PnlType.Controls.Add(Me.BtnGoodsHelp)
        Me.PnlType.Controls.Add(Me.lblGsname)
        Me.PnlType.Controls.Add(Me.lblUnit)
        Me.PnlType.Controls.Add(Me.lblGscode)
        Me.PnlType.Controls.Add(Me.txtGscode)
        Me.PnlType.Location = New System.Drawing.Point(65, 2)
        Me.PnlType.Name = "PnlType"
        Me.PnlType.Size = New System.Drawing.Size(681, 50)
        Me.PnlType.TabIndex = 1
        '
        'txtGsname
        '
        Me.txtGsname.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGsname.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtGsname.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGsname.AllowHelp = False
        Me.txtGsname.AllowsNegative = False
        Me.txtGsname.AllowsSpaces = True
        Me.txtGsname.AllowType = False
        Me.txtGsname.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtGsname.BackColor = System.Drawing.Color.White
        Me.txtGsname.CharCase = True
        Me.txtGsname.conStr = Nothing
        Me.txtGsname.DecimalsPlaces = CType(0, Short)
        Me.txtGsname.EnableHelpButton = False
        Me.txtGsname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsname.ForeColor = System.Drawing.Color.Black
        Me.txtGsname.HasParentCntrl = True
        Me.txtGsname.HelpFieldName = ""
        Me.txtGsname.HelpImage = Nothing
        Me.txtGsname.HelpKeyField = ""
        Me.txtGsname.InActiveBackColor = System.Drawing.Color.White
        Me.txtGsname.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtGsname.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGsname.Location = New System.Drawing.Point(158, 25)
        Me.txtGsname.MaxValue = 999999999999999.0R
        Me.txtGsname.MinValue = 0R
        Me.txtGsname.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.RightAlignment
        Me.txtGsname.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.txtGsname.Name = "txtGsname"
        Me.txtGsname.OpenHelpUp = False
        Me.txtGsname.PinCode = False
        Me.txtGsname.Size = New System.Drawing.Size(349, 21)
        Me.txtGsname.TabIndex = 2
        Me.txtGsname.TableName = ""
        '
        'txtUnit
        '
        Me.txtUnit.DropDownHeight = 250
        Me.txtUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtUnit.DropDownWidth = 90
        Me.txtUnit.FormattingEnabled = True
        Me.txtUnit.IntegralHeight = False
        Me.txtUnit.Items.AddRange(New Object() {"", "BGS-BAGS", "BND-BUNDLES", "BOX-BOXES", "CMS-CENTI METERS", "DZN-DOZENS", "GMS-GRAMS", "HKM-HUNDRED KILOMETERS", "HNO-HUNDRED NUMBERS/UNITS", "KGS-KILO GRAMS", "KMS-KILO METERS", "LTS-LITRES", "MLS-MILLI LITRES", "MTR-METERS", "MTS-METRIC TONNES", "NOS-NUMBERS/UNITS", "PAR-PAIRS", "QTS-QUINTALS", "SNO-THOUSAND NUMBERS/UNITS", "TKM-THOUSAND KILOMETERS", "TLT-THOUSAND LITRES", "TNO-TEN NUMBERS/UNITS", "TON-TONNES"})
        Me.txtUnit.Location = New System.Drawing.Point(511, 24)
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Size = New System.Drawing.Size(86, 22)
        Me.txtUnit.TabIndex = 3
        '
        'BtnGoodsHelp
        '
        Me.BtnGoodsHelp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGoodsHelp.Location = New System.Drawing.Point(473, 24)
        Me.BtnGoodsHelp.Name = "BtnGoodsHelp"
        Me.BtnGoodsHelp.Size = New System.Drawing.Size(35, 23)
        Me.BtnGoodsHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.HelpButtonStyle
        Me.BtnGoodsHelp.TabIndex = 3
        Me.BtnGoodsHelp.TabStop = False
        Me.BtnGoodsHelp.Text = "F1"
        Me.BtnGoodsHelp.UseVisualStyleBackColor = True
        Me.BtnGoodsHelp.Visible = False
        '
        'lblGsname
        '
        Me.lblGsname.AutoSize = True
        Me.lblGsname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGsname.Location = New System.Drawing.Point(37, 28)
        Me.lblGsname.Name = "lblGsname"
        Me.lblGsname.Size = New System.Drawing.Size(103, 15)
        Me.lblGsname.TabIndex = 526
        Me.lblGsname.Text = "PRODUCT NAME"
        '
        'lblUnit
        '
        Me.lblUnit.AutoSize = True
        Me.lblUnit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnit.Location = New System.Drawing.Point(531, 6)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.Size = New System.Drawing.Size(35, 15)
        Me.lblUnit.TabIndex = 553
        Me.lblUnit.Text = "UNIT"
        Me.lblUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGscode
        '
        Me.lblGscode.AutoSize = True
        Me.lblGscode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGscode.ForeColor = System.Drawing.Color.Maroon
        Me.lblGscode.Location = New System.Drawing.Point(37, 6)
        Me.lblGscode.Name = "lblGscode"
        Me.lblGscode.Size = New System.Drawing.Size(63, 15)
        Me.lblGscode.TabIndex = 528
        Me.lblGscode.Text = "HSN /SAC"
        Me.lblGscode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtGscode
        '
        Me.txtGscode.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGscode.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtGscode.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGscode.AllowHelp = False
        Me.txtGscode.AllowsNegative = False
        Me.txtGscode.AllowsSpaces = True
        Me.txtGscode.AllowType = False
        Me.txtGscode.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtGscode.BackColor = System.Drawing.Color.White
        Me.txtGscode.CharCase = True
        Me.txtGscode.conStr = Nothing
        Me.txtGscode.DecimalsPlaces = CType(0, Short)
        Me.txtGscode.EnableHelpButton = False
        Me.txtGscode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGscode.ForeColor = System.Drawing.Color.Black
        Me.txtGscode.HasParentCntrl = True
        Me.txtGscode.HelpFieldName = ""
        Me.txtGscode.HelpImage = Nothing
        Me.txtGscode.HelpKeyField = ""
        Me.txtGscode.InActiveBackColor = System.Drawing.Color.White
        Me.txtGscode.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtGscode.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGscode.Location = New System.Drawing.Point(158, 3)
        Me.txtGscode.MaxValue = 999999999999999.0R
        Me.txtGscode.MinValue = 0R
        Me.txtGscode.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.RightAlignment
        Me.txtGscode.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.txtGscode.Name = "txtGscode"
        Me.txtGscode.OpenHelpUp = False
        Me.txtGscode.PinCode = False
        Me.txtGscode.Size = New System.Drawing.Size(97, 21)
        Me.txtGscode.TabIndex = 1
        Me.txtGscode.TableName = ""
        '
        'LblTGsVal
        '
        Me.LblTGsVal.AutoSize = True
        Me.LblTGsVal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTGsVal.Location = New System.Drawing.Point(557, 115)
        Me.LblTGsVal.Name = "LblTGsVal"
        Me.LblTGsVal.Size = New System.Drawing.Size(83, 15)
        Me.LblTGsVal.TabIndex = 564
        Me.LblTGsVal.Text = "TOTAL VALUE"
        '
        'lblCESS
        '
        Me.lblCESS.AutoSize = True
        Me.lblCESS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCESS.Location = New System.Drawing.Point(345, 169)
        Me.lblCESS.Name = "lblCESS"
        Me.lblCESS.Size = New System.Drawing.Size(40, 15)
        Me.lblCESS.TabIndex = 644
        Me.lblCESS.Text = "CESS"
        '
        'lblIGST
        '
        Me.lblIGST.AutoSize = True
        Me.lblIGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIGST.Location = New System.Drawing.Point(345, 98)
        Me.lblIGST.Name = "lblIGST"
        Me.lblIGST.Size = New System.Drawing.Size(34, 15)
        Me.lblIGST.TabIndex = 637
        Me.lblIGST.Text = "IGST"
        '
        'lblSGST
        '
        Me.lblSGST.AutoSize = True
        Me.lblSGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSGST.Location = New System.Drawing.Point(345, 145)
        Me.lblSGST.Name = "lblSGST"
        Me.lblSGST.Size = New System.Drawing.Size(39, 15)
        Me.lblSGST.TabIndex = 639
        Me.lblSGST.Text = "SGST"
        '
        'lblCGST
        '
        Me.lblCGST.AutoSize = True
        Me.lblCGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCGST.Location = New System.Drawing.Point(345, 122)
        Me.lblCGST.Name = "lblCGST"
        Me.lblCGST.Size = New System.Drawing.Size(40, 15)
        Me.lblCGST.TabIndex = 638
        Me.lblCGST.Text = "CGST"
        '
        'TxtCeAmt
        '
        Me.TxtCeAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCeAmt.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCeAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCeAmt.AllowHelp = False
        Me.TxtCeAmt.AllowsNegative = False
        Me.TxtCeAmt.AllowsSpaces = True
        Me.TxtCeAmt.AllowType = False
        Me.TxtCeAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCeAmt.BackColor = System.Drawing.Color.White
        Me.TxtCeAmt.CharCase = True
        Me.TxtCeAmt.conStr = Nothing
        Me.TxtCeAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtCeAmt.EnableHelpButton = False
        Me.TxtCeAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCeAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtCeAmt.HasParentCntrl = True
        Me.TxtCeAmt.HelpFieldName = ""
        Me.TxtCeAmt.HelpImage = Nothing
        Me.TxtCeAmt.HelpKeyField = ""
        Me.TxtCeAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCeAmt.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCeAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCeAmt.Location = New System.Drawing.Point(428, 166)
        Me.TxtCeAmt.MaxValue = 999999999999999.0R
        Me.TxtCeAmt.MinValue = 0R
        Me.TxtCeAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.TxtCeAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtCeAmt.Name = "TxtCeAmt"
        Me.TxtCeAmt.OpenHelpUp = False
        Me.TxtCeAmt.PinCode = False
        Me.TxtCeAmt.Size = New System.Drawing.Size(104, 21)
        Me.TxtCeAmt.TabIndex = 17
        Me.TxtCeAmt.TableName = ""
        Me.TxtCeAmt.Text = "0.00"
        Me.TxtCeAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtIAmt
        '
        Me.TxtIAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIAmt.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtIAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIAmt.AllowHelp = False
        Me.TxtIAmt.AllowsNegative = False
        Me.TxtIAmt.AllowsSpaces = True
        Me.TxtIAmt.AllowType = False
        Me.TxtIAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtIAmt.BackColor = System.Drawing.Color.White
        Me.TxtIAmt.CharCase = True
        Me.TxtIAmt.conStr = Nothing
        Me.TxtIAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtIAmt.Enabled = False
        Me.TxtIAmt.EnableHelpButton = False
        Me.TxtIAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtIAmt.HasParentCntrl = True
        Me.TxtIAmt.HelpFieldName = ""
        Me.TxtIAmt.HelpImage = Nothing
        Me.TxtIAmt.HelpKeyField = ""
        Me.TxtIAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIAmt.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtIAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIAmt.Location = New System.Drawing.Point(428, 95)
        Me.TxtIAmt.MaxValue = 999999999999999.0R
        Me.TxtIAmt.MinValue = 0R
        Me.TxtIAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.TxtIAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtIAmt.Name = "TxtIAmt"
        Me.TxtIAmt.OpenHelpUp = False
        Me.TxtIAmt.PinCode = False
        Me.TxtIAmt.ReadOnly = True
        Me.TxtIAmt.Size = New System.Drawing.Size(104, 21)
        Me.TxtIAmt.TabIndex = 11
        Me.TxtIAmt.TableName = ""
        Me.TxtIAmt.Text = "0.00"
        Me.TxtIAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCGsVal
        '
        Me.TxtCGsVal.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCGsVal.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCGsVal.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGsVal.AllowHelp = False
        Me.TxtCGsVal.AllowsNegative = False
        Me.TxtCGsVal.AllowsSpaces = True
        Me.TxtCGsVal.AllowType = False
        Me.TxtCGsVal.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCGsVal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtCGsVal.CharCase = True
        Me.TxtCGsVal.conStr = Nothing
        Me.TxtCGsVal.DecimalsPlaces = CType(2, Short)
        Me.TxtCGsVal.Enabled = False
        Me.TxtCGsVal.EnableHelpButton = False
        Me.TxtCGsVal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCGsVal.ForeColor = System.Drawing.Color.Black
        Me.TxtCGsVal.HasParentCntrl = True
        Me.TxtCGsVal.HelpFieldName = ""
        Me.TxtCGsVal.HelpImage = Nothing
        Me.TxtCGsVal.HelpKeyField = ""
        Me.TxtCGsVal.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCGsVal.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCGsVal.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGsVal.Location = New System.Drawing.Point(640, 112)
        Me.TxtCGsVal.MaxValue = 999999999999999.0R
        Me.TxtCGsVal.MinValue = 0R
        Me.TxtCGsVal.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.TxtCGsVal.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtCGsVal.Name = "TxtCGsVal"
        Me.TxtCGsVal.OpenHelpUp = False
        Me.TxtCGsVal.PinCode = False
        Me.TxtCGsVal.ReadOnly = True
        Me.TxtCGsVal.Size = New System.Drawing.Size(104, 21)
        Me.TxtCGsVal.TabIndex = 20
        Me.TxtCGsVal.TableName = ""
        Me.TxtCGsVal.Text = "0.00"
        Me.TxtCGsVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSRate
        '
        Me.TxtSRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSRate.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtSRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSRate.AllowHelp = False
        Me.TxtSRate.AllowsNegative = False
        Me.TxtSRate.AllowsSpaces = True
        Me.TxtSRate.AllowType = False
        Me.TxtSRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtSRate.CharCase = True
        Me.TxtSRate.conStr = Nothing
        Me.TxtSRate.DecimalsPlaces = CType(2, Short)
        Me.TxtSRate.Enabled = False
        Me.TxtSRate.EnableHelpButton = False
        Me.TxtSRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSRate.ForeColor = System.Drawing.Color.Black
        Me.TxtSRate.HasParentCntrl = True
        Me.TxtSRate.HelpFieldName = ""
        Me.TxtSRate.HelpImage = Nothing
        Me.TxtSRate.HelpKeyField = ""
        Me.TxtSRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSRate.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtSRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSRate.Location = New System.Drawing.Point(391, 142)
        Me.TxtSRate.MaxValue = 999999999999999.0R
        Me.TxtSRate.MinValue = 0R
        Me.TxtSRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.TxtSRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtSRate.Name = "TxtSRate"
        Me.TxtSRate.OpenHelpUp = False
        Me.TxtSRate.PinCode = False
        Me.TxtSRate.Size = New System.Drawing.Size(29, 21)
        Me.TxtSRate.TabIndex = 14
        Me.TxtSRate.TableName = ""
        Me.TxtSRate.TabStop = False
        Me.TxtSRate.Text = "0"
        Me.TxtSRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCAmt
        '
        Me.TxtCAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCAmt.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCAmt.AllowHelp = False
        Me.TxtCAmt.AllowsNegative = False
        Me.TxtCAmt.AllowsSpaces = True
        Me.TxtCAmt.AllowType = False
        Me.TxtCAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCAmt.BackColor = System.Drawing.Color.White
        Me.TxtCAmt.CharCase = True
        Me.TxtCAmt.conStr = Nothing
        Me.TxtCAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtCAmt.Enabled = False
        Me.TxtCAmt.EnableHelpButton = False
        Me.TxtCAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtCAmt.HasParentCntrl = True
        Me.TxtCAmt.HelpFieldName = ""
        Me.TxtCAmt.HelpImage = Nothing
        Me.TxtCAmt.HelpKeyField = ""
        Me.TxtCAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCAmt.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCAmt.Location = New System.Drawing.Point(428, 119)
        Me.TxtCAmt.MaxValue = 999999999999999.0R
        Me.TxtCAmt.MinValue = 0R
        Me.TxtCAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.TxtCAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtCAmt.Name = "TxtCAmt"
        Me.TxtCAmt.OpenHelpUp = False
        Me.TxtCAmt.PinCode = False
        Me.TxtCAmt.ReadOnly = True
        Me.TxtCAmt.Size = New System.Drawing.Size(104, 21)
        Me.TxtCAmt.TabIndex = 13
        Me.TxtCAmt.TableName = ""
        Me.TxtCAmt.Text = "0.00"
        Me.TxtCAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSAmt
        '
        Me.TxtSAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSAmt.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtSAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSAmt.AllowHelp = False
        Me.TxtSAmt.AllowsNegative = False
        Me.TxtSAmt.AllowsSpaces = True
        Me.TxtSAmt.AllowType = False
    End Sub


End Class
End Namespace
