Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Me.TxtCh3.Size = New System.Drawing.Size(127, 21)
        Me.TxtCh3.TabIndex = 14
        Me.TxtCh3.TableName = ""
        Me.TxtCh3.Visible = False
        '
        'LblCh2
        '
        Me.LblCh2.AutoSize = True
        Me.LblCh2.BackColor = System.Drawing.Color.Transparent
        Me.LblCh2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh2.Location = New System.Drawing.Point(341, 106)
        Me.LblCh2.Name = "LblCh2"
        Me.LblCh2.Size = New System.Drawing.Size(62, 15)
        Me.LblCh2.TabIndex = 467
        Me.LblCh2.Text = "Column-1"
        Me.LblCh2.Visible = False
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
        Me.TxtCh2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtCh2.CharCase = True
        Me.TxtCh2.conStr = Nothing
        Me.TxtCh2.DecimalsPlaces = CType(0, Short)
        Me.TxtCh2.Enabled = False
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
        Me.TxtCh2.Location = New System.Drawing.Point(413, 103)
        Me.TxtCh2.MaxLength = 15
        Me.TxtCh2.MaxValue = 999999999999999.0R
        Me.TxtCh2.MinValue = 0.0R
        Me.TxtCh2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Default
        Me.TxtCh2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default
        Me.TxtCh2.Name = "TxtCh2"
        Me.TxtCh2.OpenHelpUp = False
        Me.TxtCh2.PinCode = False
        Me.TxtCh2.Size = New System.Drawing.Size(127, 21)
        Me.TxtCh2.TabIndex = 13
        Me.TxtCh2.TableName = ""
        Me.TxtCh2.Visible = False
        '
        'RdRate
        '
        Me.RdRate.AutoSize = True
        Me.RdRate.Checked = True
        Me.RdRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdRate.Location = New System.Drawing.Point(41, 127)
        Me.RdRate.Name = "RdRate"
        Me.RdRate.Size = New System.Drawing.Size(77, 19)
        Me.RdRate.TabIndex = 351
        Me.RdRate.TabStop = True
        Me.RdRate.Text = "Rate / Qty"
        Me.RdRate.UseVisualStyleBackColor = True
        '
        'txtGRemark
        '
        Me.txtGRemark.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGRemark.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGRemark.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGRemark.AllowHelp = False
        Me.txtGRemark.AllowsNegative = False
        Me.txtGRemark.AllowsSpaces = True
        Me.txtGRemark.AllowType = False
        Me.txtGRemark.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.txtGRemark.BackColor = System.Drawing.Color.White
        Me.txtGRemark.CharCase = True
        Me.txtGRemark.conStr = Nothing
        Me.txtGRemark.DecimalsPlaces = CType(0, Short)
        Me.txtGRemark.EnableHelpButton = False
        Me.txtGRemark.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGRemark.ForeColor = System.Drawing.Color.Black
        Me.txtGRemark.HasParentCntrl = True
        Me.txtGRemark.HelpFieldName = ""
        Me.txtGRemark.HelpImage = Nothing
        Me.txtGRemark.HelpKeyField = ""
        Me.txtGRemark.InActiveBackColor = System.Drawing.Color.White
        Me.txtGRemark.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGRemark.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGRemark.Location = New System.Drawing.Point(178, 53)
        Me.txtGRemark.MaxLength = 250
        Me.txtGRemark.MaxValue = 999999999999999.0R
        Me.txtGRemark.MinValue = 0.0R
        Me.txtGRemark.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Default
        Me.txtGRemark.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default
        Me.txtGRemark.Name = "txtGRemark"
        Me.txtGRemark.OpenHelpUp = False
        Me.txtGRemark.PinCode = False
        Me.txtGRemark.Size = New System.Drawing.Size(394, 21)
        Me.txtGRemark.TabIndex = 2
        Me.txtGRemark.TableName = ""
        '
        'LblGInvType
        '
        Me.LblGInvType.BackColor = System.Drawing.Color.White
        Me.LblGInvType.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGInvType.ForeColor = System.Drawing.Color.Blue
        Me.LblGInvType.Location = New System.Drawing.Point(597, 53)
        Me.LblGInvType.Name = "LblGInvType"
        Me.LblGInvType.Size = New System.Drawing.Size(176, 21)
        Me.LblGInvType.TabIndex = 348
        Me.LblGInvType.Text = "Taxable"
        Me.LblGInvType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(597, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 15)
        Me.Label7.TabIndex = 347
        Me.Label7.Text = "GST @"
        '
        'PnlExclTax
        '
        Me.PnlExclTax.BackColor = System.Drawing.Color.GhostWhite
        Me.PnlExclTax.Controls.Add(Me.TxtIntrTaxRt1)
        Me.PnlExclTax.Controls.Add(Me.TxtTotProfLs)
        Me.PnlExclTax.Controls.Add(Me.Label66)
        Me.PnlExclTax.Controls.Add(Me.LblTotPurAmt)
        Me.PnlExclTax.Controls.Add(Me.LblTotPurc)
        Me.PnlExclTax.Controls.Add(Me.TxtIntrTaxAmt1)
        Me.PnlExclTax.Controls.Add(Me.LblTotProfLs)
        Me.PnlExclTax.Controls.Add(Me.Label54)
        Me.PnlExclTax.Controls.Add(Me.TxtAmtTax1)
        Me.PnlExclTax.Controls.Add(Me.Label55)
        Me.PnlExclTax.Controls.Add(Me.LblExRtType)
        Me.PnlExclTax.Location = New System.Drawing.Point(-2, 248)
        Me.PnlExclTax.Name = "PnlExclTax"
        Me.PnlExclTax.Size = New System.Drawing.Size(801, 28)
        Me.PnlExclTax.TabIndex = 12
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
        Me.TxtIntrTaxRt1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtIntrTaxRt1.BackColor = System.Drawing.Color.Ivory
        Me.TxtIntrTaxRt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIntrTaxRt1.CharCase = False
        Me.TxtIntrTaxRt1.conStr = Nothing
        Me.TxtIntrTaxRt1.DecimalsPlaces = CType(4, Short)
        Me.TxtIntrTaxRt1.Enabled = False
        Me.TxtIntrTaxRt1.EnableHelpButton = False
        Me.TxtIntrTaxRt1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIntrTaxRt1.ForeColor = System.Drawing.Color.Black
        Me.TxtIntrTaxRt1.HasParentCntrl = True
        Me.TxtIntrTaxRt1.HelpFieldName = ""
        Me.TxtIntrTaxRt1.HelpImage = Nothing
        Me.TxtIntrTaxRt1.HelpKeyField = ""
        Me.TxtIntrTaxRt1.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIntrTaxRt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntrTaxRt1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntrTaxRt1.Location = New System.Drawing.Point(94, 4)
        Me.TxtIntrTaxRt1.MaxValue = 999999999999999.0R
        Me.TxtIntrTaxRt1.MinValue = 0.0R
        Me.TxtIntrTaxRt1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AuthCode
        Me.TxtIntrTaxRt1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default
        Me.TxtIntrTaxRt1.Name = "TxtIntrTaxRt1"
        Me.TxtIntrTaxRt1.OpenHelpUp = False
        Me.TxtIntrTaxRt1.PinCode = False
        Me.TxtIntrTaxRt1.ReadOnly = True
        Me.TxtIntrTaxRt1.Size = New System.Drawing.Size(69, 21)
        Me.TxtIntrTaxRt1.TabIndex = 20
        Me.TxtIntrTaxRt1.TableName = ""
        Me.TxtIntrTaxRt1.Text = "0"
        Me.TxtIntrTaxRt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTotProfLs
        '
        Me.TxtTotProfLs.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotProfLs.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotProfLs.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotProfLs.AllowHelp = False
        Me.TxtTotProfLs.AllowsNegative = False
        Me.TxtTotProfLs.AllowsSpaces = True
        Me.TxtTotProfLs.AllowType = False
        Me.TxtTotProfLs.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtTotProfLs.BackColor = System.Drawing.Color.Ivory
        Me.TxtTotProfLs.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTotProfLs.CharCase = False
        Me.TxtTotProfLs.conStr = Nothing
        Me.TxtTotProfLs.DecimalsPlaces = CType(2, Short)
        Me.TxtTotProfLs.Enabled = False
        Me.TxtTotProfLs.EnableHelpButton = False
        Me.TxtTotProfLs.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotProfLs.ForeColor = System.Drawing.Color.Black
        Me.TxtTotProfLs.HasParentCntrl = True
        Me.TxtTotProfLs.HelpFieldName = ""
        Me.TxtTotProfLs.HelpImage = Nothing
        Me.TxtTotProfLs.HelpKeyField = ""
        Me.TxtTotProfLs.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotProfLs.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotProfLs.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotProfLs.Location = New System.Drawing.Point(707, 4)
        Me.TxtTotProfLs.MaxValue = 999999999999999.0R
        Me.TxtTotProfLs.MinValue = 0.0R
        Me.TxtTotProfLs.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AuthCode
        Me.TxtTotProfLs.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default
        Me.TxtTotProfLs.Name = "TxtTotProfLs"
        Me.TxtTotProfLs.OpenHelpUp = False
        Me.TxtTotProfLs.PinCode = False
        Me.TxtTotProfLs.ReadOnly = True
        Me.TxtTotProfLs.Size = New System.Drawing.Size(60, 21)
        Me.TxtTotProfLs.TabIndex = 642
        Me.TxtTotProfLs.TableName = ""
        Me.TxtTotProfLs.Text = "0"
        Me.TxtTotProfLs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTotProfLs.Visible = False
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(167, 7)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(80, 15)
        Me.Label66.TabIndex = 305
        Me.Label66.Text = "Value w/o Tax"
        '
        'LblTotPurAmt
        '
        Me.LblTotPurAmt.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblTotPurAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblTotPurAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.LblTotPurAmt.AllowHelp = False
        Me.LblTotPurAmt.AllowsNegative = False
        Me.LblTotPurAmt.AllowsSpaces = True
        Me.LblTotPurAmt.AllowType = False
        Me.LblTotPurAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.LblTotPurAmt.BackColor = System.Drawing.Color.Ivory
        Me.LblTotPurAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.LblTotPurAmt.CharCase = False
        Me.LblTotPurAmt.conStr = Nothing
        Me.LblTotPurAmt.DecimalsPlaces = CType(2, Short)
        Me.LblTotPurAmt.Enabled = False
        Me.LblTotPurAmt.EnableHelpButton = False
        Me.LblTotPurAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotPurAmt.ForeColor = System.Drawing.Color.Black
        Me.LblTotPurAmt.HasParentCntrl = True
        Me.LblTotPurAmt.HelpFieldName = ""
        Me.LblTotPurAmt.HelpImage = Nothing
        Me.LblTotPurAmt.HelpKeyField = ""
        Me.LblTotPurAmt.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblTotPurAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblTotPurAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.LblTotPurAmt.Location = New System.Drawing.Point(576, 4)
        Me.LblTotPurAmt.MaxValue = 999999999999999.0R
        Me.LblTotPurAmt.MinValue = 0.0R
        Me.LblTotPurAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AuthCode
        Me.LblTotPurAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default
        Me.LblTotPurAmt.Name = "LblTotPurAmt"
        Me.LblTotPurAmt.OpenHelpUp = False
        Me.LblTotPurAmt.PinCode = False
        Me.LblTotPurAmt.ReadOnly = True
        Me.LblTotPurAmt.Size = New System.Drawing.Size(68, 21)
        Me.LblTotPurAmt.TabIndex = 640
        Me.LblTotPurAmt.TableName = ""
        Me.LblTotPurAmt.Text = "0"
        Me.LblTotPurAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LblTotPurAmt.Visible = False
        '
        'LblTotPurc
        '
        Me.LblTotPurc.AutoSize = True
        Me.LblTotPurc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotPurc.Location = New System.Drawing.Point(516, 7)
        Me.LblTotPurc.Name = "LblTotPurc"
        Me.LblTotPurc.Size = New System.Drawing.Size(60, 15)
        Me.LblTotPurc.TabIndex = 641
        Me.LblTotPurc.Text = "Purchase"
        Me.LblTotPurc.Visible = False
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
        Me.TxtIntrTaxAmt1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtIntrTaxAmt1.BackColor = System.Drawing.Color.Ivory
        Me.TxtIntrTaxAmt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIntrTaxAmt1.CharCase = False
        Me.TxtIntrTaxAmt1.conStr = Nothing
        Me.TxtIntrTaxAmt1.DecimalsPlaces = CType(2, Short)
        Me.TxtIntrTaxAmt1.Enabled = False
        Me.TxtIntrTaxAmt1.EnableHelpButton = False
        Me.TxtIntrTaxAmt1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIntrTaxAmt1.ForeColor = System.Drawing.Color.Black
        Me.TxtIntrTaxAmt1.HasParentCntrl = True
        Me.TxtIntrTaxAmt1.HelpFieldName = ""
        Me.TxtIntrTaxAmt1.HelpImage = Nothing
        Me.TxtIntrTaxAmt1.HelpKeyField = ""
        Me.TxtIntrTaxAmt1.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIntrTaxAmt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntrTaxAmt1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntrTaxAmt1.Location = New System.Drawing.Point(250, 4)
        Me.TxtIntrTaxAmt1.MaxValue = 999999999999999.0R
        Me.TxtIntrTaxAmt1.MinValue = 0.0R
        Me.TxtIntrTaxAmt1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AuthCode
        Me.TxtIntrTaxAmt1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default
        Me.TxtIntrTaxAmt1.Name = "TxtIntrTaxAmt1"
        Me.TxtIntrTaxAmt1.OpenHelpUp = False
        Me.TxtIntrTaxAmt1.PinCode = False
        Me.TxtIntrTaxAmt1.ReadOnly = True
        Me.TxtIntrTaxAmt1.Size = New System.Drawing.Size(78, 21)
        Me.TxtIntrTaxAmt1.TabIndex = 21
        Me.TxtIntrTaxAmt1.TableName = ""
        Me.TxtIntrTaxAmt1.Text = "0"
        Me.TxtIntrTaxAmt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblTotProfLs
        '
        Me.LblTotProfLs.AutoSize = True
        Me.LblTotProfLs.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotProfLs.Location = New System.Drawing.Point(644, 7)
        Me.LblTotProfLs.Name = "LblTotProfLs"
        Me.LblTotProfLs.Size = New System.Drawing.Size(66, 15)
        Me.LblTotProfLs.TabIndex = 643
        Me.LblTotProfLs.Text = "Profit/Loss"
        Me.LblTotProfLs.Visible = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(332, 7)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(83, 15)
        Me.Label54.TabIndex = 300
        Me.Label54.Text = "Value with Tax"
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
        Me.TxtAmtTax1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtAmtTax1.BackColor = System.Drawing.Color.Ivory
        Me.TxtAmtTax1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAmtTax1.CharCase = False
        Me.TxtAmtTax1.conStr = Nothing
        Me.TxtAmtTax1.DecimalsPlaces = CType(2, Short)
        Me.TxtAmtTax1.Enabled = False
        Me.TxtAmtTax1.EnableHelpButton = False
        Me.TxtAmtTax1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAmtTax1.ForeColor = System.Drawing.Color.Black
        Me.TxtAmtTax1.HasParentCntrl = True
        Me.TxtAmtTax1.HelpFieldName = ""
        Me.TxtAmtTax1.HelpImage = Nothing
        Me.TxtAmtTax1.HelpKeyField = ""
        Me.TxtAmtTax1.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtTax1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmtTax1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmtTax1.Location = New System.Drawing.Point(415, 4)
        Me.TxtAmtTax1.MaxValue = 999999999999999.0R
        Me.TxtAmtTax1.MinValue = 0.0R
        Me.TxtAmtTax1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AuthCode
        Me.TxtAmtTax1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default
        Me.TxtAmtTax1.Name = "TxtAmtTax1"
        Me.TxtAmtTax1.OpenHelpUp = False
        Me.TxtAmtTax1.PinCode = False
        Me.TxtAmtTax1.ReadOnly = True
        Me.TxtAmtTax1.Size = New System.Drawing.Size(94, 21)
        Me.TxtAmtTax1.TabIndex = 22
        Me.TxtAmtTax1.TableName = ""
        Me.TxtAmtTax1.Text = "0"
        Me.TxtAmtTax1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(17, 7)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(76, 15)
        Me.Label55.TabIndex = 307
        Me.Label55.Text = "Rate w/o Tax"
        '
        'LblExRtType
        '
        Me.LblExRtType.AutoSize = True
        Me.LblExRtType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblExRtType.Location = New System.Drawing.Point(18, 7)
        Me.LblExRtType.Name = "LblExRtType"
        Me.LblExRtType.Size = New System.Drawing.Size(83, 14)
        Me.LblExRtType.TabIndex = 647
        Me.LblExRtType.Text = "Type for logistic"
        Me.LblExRtType.Visible = False
        '
        'TxtGSTRt
        '
        Me.TxtGSTRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGSTRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGSTRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGSTRt.AllowHelp = False
        Me.TxtGSTRt.AllowsNegative = False
        Me.TxtGSTRt.AllowsSpaces = True
        Me.TxtGSTRt.AllowType = False
        Me.TxtGSTRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtGSTRt.BackColor = System.Drawing.Color.Honeydew
        Me.TxtGSTRt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtGSTRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGSTRt.CharCase = False
        Me.TxtGSTRt.conStr = Nothing
        Me.TxtGSTRt.DecimalsPlaces = CType(2, Short)
        Me.TxtGSTRt.Enabled = False
        Me.TxtGSTRt.EnableHelpButton = False
        Me.TxtGSTRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGSTRt.ForeColor = System.Drawing.Color.Black
        Me.TxtGSTRt.HasParentCntrl = True
        Me.TxtGSTRt.HelpFieldName = ""
        Me.TxtGSTRt.HelpImage = Nothing
        Me.TxtGSTRt.HelpKeyField = ""
        Me.TxtGSTRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGSTRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGSTRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGSTRt.Location = New System.Drawing.Point(598, 30)
        Me.TxtGSTRt.MaxValue = 999999999999999.0R
        Me.TxtGSTRt.MinValue = 0.0R
        Me.TxtGSTRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AuthCode
        Me.TxtGSTRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default
        Me.TxtGSTRt.Name = "TxtGSTRt"
        Me.TxtGSTRt.OpenHelpUp = False
        Me.TxtGSTRt.PinCode = False
        Me.TxtGSTRt.Size = New System.Drawing.Size(41, 21)
        Me.TxtGSTRt.TabIndex = 345
        Me.TxtGSTRt.TableName = ""
        Me.TxtGSTRt.Text = "0"
        Me.TxtGSTRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(639, 33)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(18, 15)
        Me.Label12.TabIndex = 346
        Me.Label12.Text = "%"
        '
        'PnlTaxes
        '
        Me.PnlTaxes.BackColor = System.Drawing.Color.GhostWhite
        Me.PnlTaxes.Controls.Add(Me.Label15)
        Me.PnlTaxes.Controls.Add(Me.CboGRndOffVal)
        Me.PnlTaxes.Controls.Add(Me.Label104)
        Me.PnlTaxes.Controls.Add(Me.Label9)
        Me.PnlTaxes.Controls.Add(Me.Label10)
        Me.PnlTaxes.Controls.Add(Me.TxtCessAmt)
        Me.PnlTaxes.Controls.Add(Me.TxtCessRate)
        Me.PnlTaxes.Controls.Add(Me.Label13)
        Me.PnlTaxes.Controls.Add(Me.Label16)
        Me.PnlTaxes.Controls.Add(Me.TxtCGSTAmt)
        Me.PnlTaxes.Controls.Add(Me.TxtSGSTAmt)
        Me.PnlTaxes.Controls.Add(Me.TxtIGSTAmt)
        Me.PnlTaxes.Controls.Add(Me.TxtIGSTRate)
        Me.PnlTaxes.Controls.Add(Me.TxtSGSTRate)
        Me.PnlTaxes.Controls.Add(Me.TxtCGSTRate)
        Me.PnlTaxes.Controls.Add(Me.Label71)
        Me.PnlTaxes.Controls.Add(Me.Label73)
        Me.PnlTaxes.Controls.Add(Me.Label75)
        Me.PnlTaxes.Controls.Add(Me.Label64)
        Me.PnlTaxes.Controls.Add(Me.CboTAXES1)
        Me.PnlTaxes.Location = New System.Drawing.Point(544, 101)
        Me.PnlTaxes.Name = "PnlTaxes"
        Me.PnlTaxes.Size = New System.Drawing.Size(234, 144)
        Me.PnlTaxes.TabIndex = 31
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(5, 98)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(37, 15)
        Me.Label15.TabIndex = 344
        Me.Label15.Text = "Cess"
        '
        'CboGRndOffVal
        '
        Me.CboGRndOffVal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboGRndOffVal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboGRndOffVal.FormattingEnabled = True
        Me.CboGRndOffVal.Items.AddRange(New Object() {"No", "Nearest", "Up", "Down"})
        Me.CboGRndOffVal.Location = New System.Drawing.Point(127, 117)
        Me.CboGRndOffVal.Name = "CboGRndOffVal"
        Me.CboGRndOffVal.Size = New System.Drawing.Size(102, 22)
        Me.CboGRndOffVal.TabIndex = 486
        Me.CboGRndOffVal.TabStop = False
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(22, 121)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(95, 15)
        Me.Label104.TabIndex = 487
        Me.Label104.Text = "Tax Rounded off"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(5, 76)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(34, 15)
        Me.Label9.TabIndex = 342
        Me.Label9.Text = "IGST"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(5, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 15)
        Me.Label10.TabIndex = 341
        Me.Label10.Text = "SGST"
        '
        'TxtCessAmt
        '
        Me.TxtCessAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCessAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCessAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCessAmt.AllowHelp = False
        Me.TxtCessAmt.AllowsNegative = False
        Me.TxtCessAmt.AllowsSpaces = True
        Me.TxtCessAmt.AllowType = False
        Me.TxtCessAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtCessAmt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtCessAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCessAmt.CharCase = False
        Me.TxtCessAmt.conStr = Nothing
        Me.TxtCessAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtCessAmt.Enabled = False
        Me.TxtCessAmt.EnableHelpButton = False
        Me.TxtCessAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCessAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtCessAmt.HasParentCntrl = True
        Me.TxtCessAmt.HelpFieldName = ""
        Me.TxtCessAmt.HelpImage = Nothing
        Me.TxtCessAmt.HelpKeyField = ""
        Me.TxtCessAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCessAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCessAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCessAmt.Location = New System.Drawing.Point(127, 95)
        Me.TxtCessAmt.MaxValue = 999999999999999.0R
        Me.TxtCessAmt.MinValue = 0.0R
        Me.TxtCessAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AuthCode
        Me.TxtCessAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default
        Me.TxtCessAmt.Name = "TxtCessAmt"
        Me.TxtCessAmt.OpenHelpUp = False
        Me.TxtCessAmt.PinCode = False
        Me.TxtCessAmt.Size = New System.Drawing.Size(102, 21)
        Me.TxtCessAmt.TabIndex = 19
        Me.TxtCessAmt.TableName = ""
        Me.TxtCessAmt.Text = "0"
        Me.TxtCessAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCessRate
        '
        Me.TxtCessRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCessRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCessRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCessRate.AllowHelp = False
        Me.TxtCessRate.AllowsNegative = False
        Me.TxtCessRate.AllowsSpaces = True
        Me.TxtCessRate.AllowType = False
        Me.TxtCessRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtCessRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCessRate.CharCase = False
        Me.TxtCessRate.conStr = Nothing
        Me.TxtCessRate.DecimalsPlaces = CType(2, Short)
        Me.TxtCessRate.EnableHelpButton = False
        Me.TxtCessRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCessRate.ForeColor = System.Drawing.Color.Black
        Me.TxtCessRate.HasParentCntrl = True
        Me.TxtCessRate.HelpFieldName = ""
        Me.TxtCessRate.HelpImage = Nothing
        Me.TxtCessRate.HelpKeyField = ""
        Me.TxtCessRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCessRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCessRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCessRate.Location = New System.Drawing.Point(50, 95)
        Me.TxtCessRate.MaxValue = 999999999999999.0R
        Me.TxtCessRate.MinValue = 0.0R
        Me.TxtCessRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AuthCode
        Me.TxtCessRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default
        Me.TxtCessRate.Name = "TxtCessRate"
        Me.TxtCessRate.OpenHelpUp = False
        Me.TxtCessRate.PinCode = False
        Me.TxtCessRate.Size = New System.Drawing.Size(49, 21)
        Me.TxtCessRate.TabIndex = 18
        Me.TxtCessRate.TableName = ""
        Me.TxtCessRate.Text = "0"
        Me.TxtCessRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(5, 32)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 15)
        Me.Label13.TabIndex = 340
        Me.Label13.Text = "CGST"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(100, 98)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(18, 15)
        Me.Label16.TabIndex = 343
        Me.Label16.Text = "%"
        '
        'TxtCGSTAmt
        '
        Me.TxtCGSTAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCGSTAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCGSTAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGSTAmt.AllowHelp = False
        Me.TxtCGSTAmt.AllowsNegative = False
        Me.TxtCGSTAmt.AllowsSpaces = True
        Me.TxtCGSTAmt.AllowType = False
        Me.TxtCGSTAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtCGSTAmt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtCGSTAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCGSTAmt.CharCase = False
        Me.TxtCGSTAmt.conStr = Nothing
        Me.TxtCGSTAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtCGSTAmt.Enabled = False
        Me.TxtCGSTAmt.EnableHelpButton = False
        Me.TxtCGSTAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCGSTAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtCGSTAmt.HasParentCntrl = True
        Me.TxtCGSTAmt.HelpFieldName = ""
        Me.TxtCGSTAmt.HelpImage = Nothing
        Me.TxtCGSTAmt.HelpKeyField = ""
        Me.TxtCGSTAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCGSTAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCGSTAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGSTAmt.Location = New System.Drawing.Point(127, 29)
        Me.TxtCGSTAmt.MaxValue = 999999999999999.0R
        Me.TxtCGSTAmt.MinValue = 0.0R
        Me.TxtCGSTAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AuthCode
        Me.TxtCGSTAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default
        Me.TxtCGSTAmt.Name = "TxtCGSTAmt"
        Me.TxtCGSTAmt.OpenHelpUp = False
        Me.TxtCGSTAmt.PinCode = False
        Me.TxtCGSTAmt.Size = New System.Drawing.Size(102, 21)
        Me.TxtCGSTAmt.TabIndex = 13
        Me.TxtCGSTAmt.TableName = ""
        Me.TxtCGSTAmt.Text = "0"
        Me.TxtCGSTAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSGSTAmt
        '
        Me.TxtSGSTAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSGSTAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSGSTAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSGSTAmt.AllowHelp = False
        Me.TxtSGSTAmt.AllowsNegative = False
        Me.TxtSGSTAmt.AllowsSpaces = True
        Me.TxtSGSTAmt.AllowType = False
        Me.TxtSGSTAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtSGSTAmt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtSGSTAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSGSTAmt.CharCase = False
        Me.TxtSGSTAmt.conStr = Nothing
        Me.TxtSGSTAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtSGSTAmt.Enabled = False
        Me.TxtSGSTAmt.EnableHelpButton = False
        Me.TxtSGSTAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSGSTAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtSGSTAmt.HasParentCntrl = True
        Me.TxtSGSTAmt.HelpFieldName = ""
        Me.TxtSGSTAmt.HelpImage = Nothing
        Me.TxtSGSTAmt.HelpKeyField = ""
        Me.TxtSGSTAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSGSTAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSGSTAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSGSTAmt.Location = New System.Drawing.Point(127, 51)
        Me.TxtSGSTAmt.MaxValue = 999999999999999.0R
        Me.TxtSGSTAmt.MinValue = 0.0R
        Me.TxtSGSTAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AuthCode
        Me.TxtSGSTAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default
        Me.TxtSGSTAmt.Name = "TxtSGSTAmt"
        Me.TxtSGSTAmt.OpenHelpUp = False
        Me.TxtSGSTAmt.PinCode = False
        Me.TxtSGSTAmt.Size = New System.Drawing.Size(102, 21)
        Me.TxtSGSTAmt.TabIndex = 15
        Me.TxtSGSTAmt.TableName = ""
        Me.TxtSGSTAmt.Text = "0"
        Me.TxtSGSTAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtIGSTAmt
        '
        Me.TxtIGSTAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIGSTAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGSTAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGSTAmt.AllowHelp = False
        Me.TxtIGSTAmt.AllowsNegative = False
        Me.TxtIGSTAmt.AllowsSpaces = True
        Me.TxtIGSTAmt.AllowType = False
        Me.TxtIGSTAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtIGSTAmt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtIGSTAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIGSTAmt.CharCase = False
        Me.TxtIGSTAmt.conStr = Nothing
        Me.TxtIGSTAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtIGSTAmt.Enabled = False
        Me.TxtIGSTAmt.EnableHelpButton = False
        Me.TxtIGSTAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIGSTAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtIGSTAmt.HasParentCntrl = True
        Me.TxtIGSTAmt.HelpFieldName = ""
        Me.TxtIGSTAmt.HelpImage = Nothing
        Me.TxtIGSTAmt.HelpKeyField = ""
        Me.TxtIGSTAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIGSTAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGSTAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGSTAmt.Location = New System.Drawing.Point(127, 73)
        Me.TxtIGSTAmt.MaxValue = 999999999999999.0R
        Me.TxtIGSTAmt.MinValue = 0.0R
        Me.TxtIGSTAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AuthCode
        Me.TxtIGSTAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default
        Me.TxtIGSTAmt.Name = "TxtIGSTAmt"
        Me.TxtIGSTAmt.OpenHelpUp = False
        Me.TxtIGSTAmt.PinCode = False
        Me.TxtIGSTAmt.Size = New System.Drawing.Size(102, 21)
        Me.TxtIGSTAmt.TabIndex = 17
        Me.TxtIGSTAmt.TableName = ""
        Me.TxtIGSTAmt.Text = "0"
        Me.TxtIGSTAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtIGSTRate
        '
        Me.TxtIGSTRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIGSTRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGSTRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGSTRate.AllowHelp = False
        Me.TxtIGSTRate.AllowsNegative = False
        Me.TxtIGSTRate.AllowsSpaces = True
        Me.TxtIGSTRate.AllowType = False
        Me.TxtIGSTRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtIGSTRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIGSTRate.CharCase = False
        Me.TxtIGSTRate.conStr = Nothing
        Me.TxtIGSTRate.DecimalsPlaces = CType(2, Short)
        Me.TxtIGSTRate.EnableHelpButton = False
        Me.TxtIGSTRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIGSTRate.ForeColor = System.Drawing.Color.Black
        Me.TxtIGSTRate.HasParentCntrl = True
        Me.TxtIGSTRate.HelpFieldName = ""
        Me.TxtIGSTRate.HelpImage = Nothing
        Me.TxtIGSTRate.HelpKeyField = ""
        Me.TxtIGSTRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIGSTRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGSTRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGSTRate.Location = New System.Drawing.Point(50, 73)
        Me.TxtIGSTRate.MaxValue = 999999999999999.0R
        Me.TxtIGSTRate.MinValue = 0.0R
        Me.TxtIGSTRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AuthCode
        Me.TxtIGSTRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default
        Me.TxtIGSTRate.Name = "TxtIGSTRate"
        Me.TxtIGSTRate.OpenHelpUp = False
        Me.TxtIGSTRate.PinCode = False
        Me.TxtIGSTRate.Size = New System.Drawing.Size(49, 21)
        Me.TxtIGSTRate.TabIndex = 16
        Me.TxtIGSTRate.TableName = ""
        Me.TxtIGSTRate.Text = "0"
        Me.TxtIGSTRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSGSTRate
        '
        Me.TxtSGSTRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSGSTRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSGSTRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSGSTRate.AllowHelp = False
        Me.TxtSGSTRate.AllowsNegative = False
        Me.TxtSGSTRate.AllowsSpaces = True
        Me.TxtSGSTRate.AllowType = False
        Me.TxtSGSTRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtSGSTRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSGSTRate.CharCase = False
        Me.TxtSGSTRate.conStr = Nothing
        Me.TxtSGSTRate.DecimalsPlaces = CType(3, Short)
        Me.TxtSGSTRate.EnableHelpButton = False
        Me.TxtSGSTRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSGSTRate.ForeColor = System.Drawing.Color.Black
        Me.TxtSGSTRate.HasParentCntrl = True
        Me.TxtSGSTRate.HelpFieldName = ""
        Me.TxtSGSTRate.HelpImage = Nothing
        Me.TxtSGSTRate.HelpKeyField = ""
        Me.TxtSGSTRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSGSTRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSGSTRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSGSTRate.Location = New System.Drawing.Point(50, 51)
        Me.TxtSGSTRate.MaxValue = 999999999999999.0R
        Me.TxtSGSTRate.MinValue = 0.0R
        Me.TxtSGSTRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AuthCode
        Me.TxtSGSTRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default
        Me.TxtSGSTRate.Name = "TxtSGSTRate"
        Me.TxtSGSTRate.OpenHelpUp = False
        Me.TxtSGSTRate.PinCode = False
        Me.TxtSGSTRate.Size = New System.Drawing.Size(49, 21)
        Me.TxtSGSTRate.TabIndex = 14
        Me.TxtSGSTRate.TableName = ""
        Me.TxtSGSTRate.Text = "0"
        Me.TxtSGSTRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCGSTRate
        '
        Me.TxtCGSTRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCGSTRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCGSTRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGSTRate.AllowHelp = False
        Me.TxtCGSTRate.AllowsNegative = False
        Me.TxtCGSTRate.AllowsSpaces = True
        Me.TxtCGSTRate.AllowType = False
        Me.TxtCGSTRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtCGSTRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCGSTRate.CharCase = False
        Me.TxtCGSTRate.conStr = Nothing
        Me.TxtCGSTRate.DecimalsPlaces = CType(3, Short)
        Me.TxtCGSTRate.EnableHelpButton = False
        Me.TxtCGSTRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCGSTRate.ForeColor = System.Drawing.Color.Black
        Me.TxtCGSTRate.HasParentCntrl = True
        Me.TxtCGSTRate.HelpFieldName = ""
        Me.TxtCGSTRate.HelpImage = Nothing
        Me.TxtCGSTRate.HelpKeyField = ""
        Me.TxtCGSTRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCGSTRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCGSTRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGSTRate.Location = New System.Drawing.Point(50, 29)
        Me.TxtCGSTRate.MaxValue = 999999999999999.0R
        Me.TxtCGSTRate.MinValue = 0.0R
        Me.TxtCGSTRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AuthCode
        Me.TxtCGSTRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default
        Me.TxtCGSTRate.Name = "TxtCGSTRate"
        Me.TxtCGSTRate.OpenHelpUp = False
        Me.TxtCGSTRate.PinCode = False
        Me.TxtCGSTRate.Size = New System.Drawing.Size(49, 21)
        Me.TxtCGSTRate.TabIndex = 12
        Me.TxtCGSTRate.TableName = ""
        Me.TxtCGSTRate.Text = "0"
        Me.TxtCGSTRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(100, 76)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(18, 15)
        Me.Label71.TabIndex = 337
        Me.Label71.Text = "%"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(100, 54)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(18, 15)
        Me.Label73.TabIndex = 336
        Me.Label73.Text = "%"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(100, 32)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(18, 15)
        Me.Label75.TabIndex = 335
        Me.Label75.Text = "%"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(5, 8)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(39, 15)
        Me.Label64.TabIndex = 283
        Me.Label64.Text = "Taxes"
        '
        'CboTAXES1
        '
        Me.CboTAXES1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTAXES1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTAXES1.FormattingEnabled = True
        Me.CboTAXES1.Items.AddRange(New Object() {"Internal", "External"})
        Me.CboTAXES1.Location = New System.Drawing.Point(127, 3)
        Me.CboTAXES1.Name = "CboTAXES1"
        Me.CboTAXES1.Size = New System.Drawing.Size(102, 23)
        Me.CboTAXES1.TabIndex = 11
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(38, 33)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 15)
        Me.Label19.TabIndex = 147
        Me.Label19.Text = "Goods / Services"
        '
        'BtnGSave
        '
        Me.BtnGSave.BackColor = System.Drawing.Color.PaleGreen
        Me.BtnGSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGSave.FlatAppearance.BorderSize = 2
        Me.BtnGSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGSave.ForeColor = System.Drawing.Color.Maroon
        Me.BtnGSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGSave.ImageKey = "(none)"
        Me.BtnGSave.Location = New System.Drawing.Point(453, 201)
        Me.BtnGSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGSave.Name = "BtnGSave"
        Me.BtnGSave.Size = New System.Drawing.Size(87, 46)
        Me.BtnGSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Save
        Me.BtnGSave.TabIndex = 30
        Me.BtnGSave.Text = "Save & Next" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnGSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGSave.UseMnemonic = False
        Me.BtnGSave.UseVisualStyleBackColor = False
    End Sub

End Class
End Namespace
