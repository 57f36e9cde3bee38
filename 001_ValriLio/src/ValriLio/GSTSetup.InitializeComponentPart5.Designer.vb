Namespace ValriLio
Partial Class GSTSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.Label53.Text = "Invoice TDS"
        Me.CboTdsType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTdsType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTdsType.FormattingEnabled = True
        Me.CboTdsType.Items.AddRange(New Object() {"Taxable Value", "Invoice Value"})
        Me.CboTdsType.Location = New System.Drawing.Point(76, 292)
        Me.CboTdsType.Name = "CboTdsType"
        Me.CboTdsType.Size = New System.Drawing.Size(79, 22)
        Me.CboTdsType.TabIndex = 123
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label54.ForeColor = System.Drawing.Color.Maroon
        Me.Label54.Location = New System.Drawing.Point(11, 272)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(96, 14)
        Me.Label54.TabIndex = 510
        Me.Label54.Text = "Agent Commission"
        '
        'CboACommType
        '
        Me.CboACommType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboACommType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboACommType.FormattingEnabled = True
        Me.CboACommType.Items.AddRange(New Object() {"Taxable Value", "Invoice Value"})
        Me.CboACommType.Location = New System.Drawing.Point(141, 268)
        Me.CboACommType.Name = "CboACommType"
        Me.CboACommType.Size = New System.Drawing.Size(108, 22)
        Me.CboACommType.TabIndex = 122
        '
        'ChkICode
        '
        Me.ChkICode.AutoSize = True
        Me.ChkICode.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkICode.ForeColor = System.Drawing.Color.Maroon
        Me.ChkICode.Location = New System.Drawing.Point(418, 223)
        Me.ChkICode.Name = "ChkICode"
        Me.ChkICode.Size = New System.Drawing.Size(202, 18)
        Me.ChkICode.TabIndex = 237
        Me.ChkICode.Text = "Internal code in Goods master help ?"
        Me.ChkICode.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Gainsboro
        Me.Label50.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(-3, 252)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(406, 21)
        Me.Label50.TabIndex = 503
        Me.Label50.Text = "ADDITIONAL COLUMN FOR JOB WORK"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtJLbl2
        '
        Me.TxtJLbl2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtJLbl2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJLbl2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtJLbl2.AllowHelp = False
        Me.TxtJLbl2.AllowsNegative = False
        Me.TxtJLbl2.AllowsSpaces = True
        Me.TxtJLbl2.AllowType = False
        Me.TxtJLbl2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InputLanguageAlphabet
        Me.TxtJLbl2.CharCase = True
        Me.TxtJLbl2.conStr = Nothing
        Me.TxtJLbl2.DecimalsPlaces = CType(0, Short)
        Me.TxtJLbl2.Enabled = False
        Me.TxtJLbl2.EnableHelpButton = False
        Me.TxtJLbl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtJLbl2.ForeColor = System.Drawing.Color.Black
        Me.TxtJLbl2.HasParentCntrl = True
        Me.TxtJLbl2.HelpFieldName = ""
        Me.TxtJLbl2.HelpImage = Nothing
        Me.TxtJLbl2.HelpKeyField = ""
        Me.TxtJLbl2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtJLbl2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJLbl2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtJLbl2.Location = New System.Drawing.Point(279, 282)
        Me.TxtJLbl2.MaxLength = 15
        Me.TxtJLbl2.MaxValue = 999999999999999.0R
        Me.TxtJLbl2.MinValue = 0R
        Me.TxtJLbl2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumericOnly
        Me.TxtJLbl2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtJLbl2.Name = "TxtJLbl2"
        Me.TxtJLbl2.OpenHelpUp = False
        Me.TxtJLbl2.PinCode = False
        Me.TxtJLbl2.Size = New System.Drawing.Size(124, 21)
        Me.TxtJLbl2.TabIndex = 13
        Me.TxtJLbl2.TableName = ""
        '
        'TxtJLbl1
        '
        Me.TxtJLbl1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtJLbl1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJLbl1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtJLbl1.AllowHelp = False
        Me.TxtJLbl1.AllowsNegative = False
        Me.TxtJLbl1.AllowsSpaces = True
        Me.TxtJLbl1.AllowType = False
        Me.TxtJLbl1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InputLanguageAlphabet
        Me.TxtJLbl1.CharCase = True
        Me.TxtJLbl1.conStr = Nothing
        Me.TxtJLbl1.DecimalsPlaces = CType(0, Short)
        Me.TxtJLbl1.Enabled = False
        Me.TxtJLbl1.EnableHelpButton = False
        Me.TxtJLbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtJLbl1.ForeColor = System.Drawing.Color.Black
        Me.TxtJLbl1.HasParentCntrl = True
        Me.TxtJLbl1.HelpFieldName = ""
        Me.TxtJLbl1.HelpImage = Nothing
        Me.TxtJLbl1.HelpKeyField = ""
        Me.TxtJLbl1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtJLbl1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJLbl1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtJLbl1.Location = New System.Drawing.Point(62, 282)
        Me.TxtJLbl1.MaxLength = 15
        Me.TxtJLbl1.MaxValue = 999999999999999.0R
        Me.TxtJLbl1.MinValue = 0R
        Me.TxtJLbl1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumericOnly
        Me.TxtJLbl1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtJLbl1.Name = "TxtJLbl1"
        Me.TxtJLbl1.OpenHelpUp = False
        Me.TxtJLbl1.PinCode = False
        Me.TxtJLbl1.Size = New System.Drawing.Size(119, 21)
        Me.TxtJLbl1.TabIndex = 11
        Me.TxtJLbl1.TableName = ""
        '
        'ChkJLbl2
        '
        Me.ChkJLbl2.AutoSize = True
        Me.ChkJLbl2.BackColor = System.Drawing.Color.White
        Me.ChkJLbl2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkJLbl2.ForeColor = System.Drawing.Color.Black
        Me.ChkJLbl2.Location = New System.Drawing.Point(225, 283)
        Me.ChkJLbl2.Name = "ChkJLbl2"
        Me.ChkJLbl2.Size = New System.Drawing.Size(56, 19)
        Me.ChkJLbl2.TabIndex = 12
        Me.ChkJLbl2.Text = "Col-2"
        Me.ChkJLbl2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkJLbl2.UseVisualStyleBackColor = False
        '
        'ChkJLbl1
        '
        Me.ChkJLbl1.AutoSize = True
        Me.ChkJLbl1.BackColor = System.Drawing.Color.White
        Me.ChkJLbl1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkJLbl1.ForeColor = System.Drawing.Color.Black
        Me.ChkJLbl1.Location = New System.Drawing.Point(8, 283)
        Me.ChkJLbl1.Name = "ChkJLbl1"
        Me.ChkJLbl1.Size = New System.Drawing.Size(56, 19)
        Me.ChkJLbl1.TabIndex = 10
        Me.ChkJLbl1.Text = "Col-1"
        Me.ChkJLbl1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkJLbl1.UseVisualStyleBackColor = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Maroon
        Me.Label44.Location = New System.Drawing.Point(636, 185)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(60, 14)
        Me.Label44.TabIndex = 495
        Me.Label44.Text = "Default Per"
        '
        'ChkSize
        '
        Me.ChkSize.AutoSize = True
        Me.ChkSize.BackColor = System.Drawing.Color.Transparent
        Me.ChkSize.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSize.ForeColor = System.Drawing.Color.Maroon
        Me.ChkSize.Location = New System.Drawing.Point(418, 203)
        Me.ChkSize.Name = "ChkSize"
        Me.ChkSize.Size = New System.Drawing.Size(262, 18)
        Me.ChkSize.TabIndex = 236
        Me.ChkSize.TabStop = False
        Me.ChkSize.Text = "Goods size entry is required ? (Multiple with Qty)"
        Me.ChkSize.UseVisualStyleBackColor = False
        '
        'TxtPerQty
        '
        Me.TxtPerQty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPerQty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPerQty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPerQty.AllowHelp = False
        Me.TxtPerQty.AllowsNegative = False
        Me.TxtPerQty.AllowsSpaces = True
        Me.TxtPerQty.AllowType = False
        Me.TxtPerQty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InputLanguageAlphabet
        Me.TxtPerQty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPerQty.CharCase = False
        Me.TxtPerQty.conStr = Nothing
        Me.TxtPerQty.DecimalsPlaces = CType(0, Short)
        Me.TxtPerQty.Enabled = False
        Me.TxtPerQty.EnableHelpButton = False
        Me.TxtPerQty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPerQty.ForeColor = System.Drawing.Color.Black
        Me.TxtPerQty.HasParentCntrl = True
        Me.TxtPerQty.HelpFieldName = ""
        Me.TxtPerQty.HelpImage = Nothing
        Me.TxtPerQty.HelpKeyField = ""
        Me.TxtPerQty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPerQty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPerQty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPerQty.Location = New System.Drawing.Point(706, 182)
        Me.TxtPerQty.MaxLength = 11
        Me.TxtPerQty.MaxValue = 999999999999999.0R
        Me.TxtPerQty.MinValue = 0R
        Me.TxtPerQty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NumericOnly
        Me.TxtPerQty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtPerQty.Name = "TxtPerQty"
        Me.TxtPerQty.OpenHelpUp = False
        Me.TxtPerQty.PinCode = False
        Me.TxtPerQty.Size = New System.Drawing.Size(39, 20)
        Me.TxtPerQty.TabIndex = 235
        Me.TxtPerQty.TableName = ""
        Me.TxtPerQty.Text = "0"
        Me.TxtPerQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkPerQty
        '
        Me.ChkPerQty.AutoSize = True
        Me.ChkPerQty.BackColor = System.Drawing.Color.Transparent
        Me.ChkPerQty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPerQty.ForeColor = System.Drawing.Color.Maroon
        Me.ChkPerQty.Location = New System.Drawing.Point(418, 183)
        Me.ChkPerQty.Name = "ChkPerQty"
        Me.ChkPerQty.Size = New System.Drawing.Size(188, 18)
        Me.ChkPerQty.TabIndex = 234
        Me.ChkPerQty.TabStop = False
        Me.ChkPerQty.Text = "Goods Rate PER Qty is required ?"
        Me.ChkPerQty.UseVisualStyleBackColor = False
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Gainsboro
        Me.Label41.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(412, 7)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(371, 21)
        Me.Label41.TabIndex = 486
        Me.Label41.Text = "TITLE CHANGE"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtChalNo
        '
        Me.txtChalNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtChalNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtChalNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtChalNo.AllowHelp = False
        Me.txtChalNo.AllowsNegative = False
        Me.txtChalNo.AllowsSpaces = True
        Me.txtChalNo.AllowType = False
        Me.txtChalNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InputLanguageAlphabet
        Me.txtChalNo.CharCase = True
        Me.txtChalNo.conStr = Nothing
        Me.txtChalNo.DecimalsPlaces = CType(0, Short)
        Me.txtChalNo.EnableHelpButton = False
        Me.txtChalNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChalNo.ForeColor = System.Drawing.Color.Black
        Me.txtChalNo.HasParentCntrl = True
        Me.txtChalNo.HelpFieldName = ""
        Me.txtChalNo.HelpImage = Nothing
        Me.txtChalNo.HelpKeyField = ""
        Me.txtChalNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtChalNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtChalNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtChalNo.Location = New System.Drawing.Point(680, 63)
        Me.txtChalNo.MaxLength = 15
        Me.txtChalNo.MaxValue = 999999999999999.0R
        Me.txtChalNo.MinValue = 0R
        Me.txtChalNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumericOnly
        Me.txtChalNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtChalNo.Name = "txtChalNo"
        Me.txtChalNo.OpenHelpUp = False
        Me.txtChalNo.PinCode = False
        Me.txtChalNo.Size = New System.Drawing.Size(103, 21)
        Me.txtChalNo.TabIndex = 24
        Me.txtChalNo.TableName = ""
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.White
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(627, 41)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(38, 15)
        Me.Label39.TabIndex = 483
        Me.Label39.Text = "Order"
        '
        'txtOrdNo
        '
        Me.txtOrdNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtOrdNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtOrdNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtOrdNo.AllowHelp = False
        Me.txtOrdNo.AllowsNegative = False
        Me.txtOrdNo.AllowsSpaces = True
        Me.txtOrdNo.AllowType = False
        Me.txtOrdNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InputLanguageAlphabet
        Me.txtOrdNo.CharCase = True
        Me.txtOrdNo.conStr = Nothing
        Me.txtOrdNo.DecimalsPlaces = CType(0, Short)
        Me.txtOrdNo.EnableHelpButton = False
        Me.txtOrdNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrdNo.ForeColor = System.Drawing.Color.Black
        Me.txtOrdNo.HasParentCntrl = True
        Me.txtOrdNo.HelpFieldName = ""
        Me.txtOrdNo.HelpImage = Nothing
        Me.txtOrdNo.HelpKeyField = ""
        Me.txtOrdNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtOrdNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtOrdNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtOrdNo.Location = New System.Drawing.Point(680, 38)
        Me.txtOrdNo.MaxLength = 15
        Me.txtOrdNo.MaxValue = 999999999999999.0R
        Me.txtOrdNo.MinValue = 0R
        Me.txtOrdNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumericOnly
        Me.txtOrdNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtOrdNo.Name = "txtOrdNo"
        Me.txtOrdNo.OpenHelpUp = False
        Me.txtOrdNo.PinCode = False
        Me.txtOrdNo.Size = New System.Drawing.Size(103, 21)
        Me.txtOrdNo.TabIndex = 22
        Me.txtOrdNo.TableName = ""
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Gainsboro
        Me.Label34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(-1, 75)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(404, 21)
        Me.Label34.TabIndex = 465
        Me.Label34.Text = "ADDITIONAL COLUMN FOR SALES"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtMaxGLen
        '
        Me.TxtMaxGLen.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtMaxGLen.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMaxGLen.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtMaxGLen.AllowHelp = False
        Me.TxtMaxGLen.AllowsNegative = False
        Me.TxtMaxGLen.AllowsSpaces = True
        Me.TxtMaxGLen.AllowType = False
        Me.TxtMaxGLen.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InputLanguageAlphabet
        Me.TxtMaxGLen.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtMaxGLen.CharCase = False
        Me.TxtMaxGLen.conStr = Nothing
        Me.TxtMaxGLen.DecimalsPlaces = CType(0, Short)
        Me.TxtMaxGLen.Enabled = False
        Me.TxtMaxGLen.EnableHelpButton = False
        Me.TxtMaxGLen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMaxGLen.ForeColor = System.Drawing.Color.Black
        Me.TxtMaxGLen.HasParentCntrl = True
        Me.TxtMaxGLen.HelpFieldName = ""
        Me.TxtMaxGLen.HelpImage = Nothing
        Me.TxtMaxGLen.HelpKeyField = ""
        Me.TxtMaxGLen.InActiveBackColor = System.Drawing.Color.White
        Me.TxtMaxGLen.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMaxGLen.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtMaxGLen.Location = New System.Drawing.Point(273, 444)
        Me.TxtMaxGLen.MaxLength = 3
        Me.TxtMaxGLen.MaxValue = 999999999999999.0R
        Me.TxtMaxGLen.MinValue = 0R
        Me.TxtMaxGLen.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NumericOnly
        Me.TxtMaxGLen.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtMaxGLen.Name = "TxtMaxGLen"
        Me.TxtMaxGLen.OpenHelpUp = False
        Me.TxtMaxGLen.PinCode = False
        Me.TxtMaxGLen.Size = New System.Drawing.Size(41, 20)
        Me.TxtMaxGLen.TabIndex = 132
        Me.TxtMaxGLen.TableName = ""
        Me.TxtMaxGLen.Text = "0"
        Me.TxtMaxGLen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.White
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(411, 90)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(82, 15)
        Me.Label37.TabIndex = 481
        Me.Label37.Text = "Consumption"
        '
        'TxtConsStr
        '
        Me.TxtConsStr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtConsStr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtConsStr.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtConsStr.AllowHelp = False
        Me.TxtConsStr.AllowsNegative = False
        Me.TxtConsStr.AllowsSpaces = True
        Me.TxtConsStr.AllowType = False
        Me.TxtConsStr.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InputLanguageAlphabet
        Me.TxtConsStr.CharCase = True
        Me.TxtConsStr.conStr = Nothing
        Me.TxtConsStr.DecimalsPlaces = CType(0, Short)
        Me.TxtConsStr.EnableHelpButton = False
        Me.TxtConsStr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtConsStr.ForeColor = System.Drawing.Color.Black
        Me.TxtConsStr.HasParentCntrl = True
        Me.TxtConsStr.HelpFieldName = ""
        Me.TxtConsStr.HelpImage = Nothing
        Me.TxtConsStr.HelpKeyField = ""
        Me.TxtConsStr.InActiveBackColor = System.Drawing.Color.White
        Me.TxtConsStr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtConsStr.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtConsStr.Location = New System.Drawing.Point(512, 87)
        Me.TxtConsStr.MaxLength = 15
        Me.TxtConsStr.MaxValue = 999999999999999.0R
        Me.TxtConsStr.MinValue = 0R
        Me.TxtConsStr.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumericOnly
        Me.TxtConsStr.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtConsStr.Name = "TxtConsStr"
        Me.TxtConsStr.OpenHelpUp = False
        Me.TxtConsStr.PinCode = False
        Me.TxtConsStr.Size = New System.Drawing.Size(110, 21)
        Me.TxtConsStr.TabIndex = 25
        Me.TxtConsStr.TableName = ""
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.White
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(627, 90)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(38, 15)
        Me.Label36.TabIndex = 477
        Me.Label36.Text = "Agent"
        '
        'TxtAgnStr
        '
        Me.TxtAgnStr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAgnStr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAgnStr.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAgnStr.AllowHelp = False
        Me.TxtAgnStr.AllowsNegative = False
        Me.TxtAgnStr.AllowsSpaces = True
        Me.TxtAgnStr.AllowType = False
        Me.TxtAgnStr.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InputLanguageAlphabet
        Me.TxtAgnStr.CharCase = True
        Me.TxtAgnStr.conStr = Nothing
        Me.TxtAgnStr.DecimalsPlaces = CType(0, Short)
        Me.TxtAgnStr.EnableHelpButton = False
        Me.TxtAgnStr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAgnStr.ForeColor = System.Drawing.Color.Black
        Me.TxtAgnStr.HasParentCntrl = True
        Me.TxtAgnStr.HelpFieldName = ""
        Me.TxtAgnStr.HelpImage = Nothing
        Me.TxtAgnStr.HelpKeyField = ""
        Me.TxtAgnStr.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAgnStr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAgnStr.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAgnStr.Location = New System.Drawing.Point(680, 87)
        Me.TxtAgnStr.MaxLength = 15
        Me.TxtAgnStr.MaxValue = 999999999999999.0R
        Me.TxtAgnStr.MinValue = 0R
        Me.TxtAgnStr.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumericOnly
        Me.TxtAgnStr.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtAgnStr.Name = "TxtAgnStr"
        Me.TxtAgnStr.OpenHelpUp = False
        Me.TxtAgnStr.PinCode = False
        Me.TxtAgnStr.Size = New System.Drawing.Size(103, 21)
        Me.TxtAgnStr.TabIndex = 26
        Me.TxtAgnStr.TableName = ""
        '
        'ChkDCStock
        '
        Me.ChkDCStock.AutoSize = True
        Me.ChkDCStock.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDCStock.ForeColor = System.Drawing.Color.Black
        Me.ChkDCStock.Location = New System.Drawing.Point(588, 121)
        Me.ChkDCStock.Name = "ChkDCStock"
        Me.ChkDCStock.Size = New System.Drawing.Size(70, 18)
        Me.ChkDCStock.TabIndex = 231
        Me.ChkDCStock.Text = "Sales DC"
        Me.ChkDCStock.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkDCStock.UseVisualStyleBackColor = True
        '
        'ChkLbl2
        '
        Me.ChkLbl2.AutoSize = True
        Me.ChkLbl2.BackColor = System.Drawing.Color.White
        Me.ChkLbl2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLbl2.ForeColor = System.Drawing.Color.Black
        Me.ChkLbl2.Location = New System.Drawing.Point(217, 107)
        Me.ChkLbl2.Name = "ChkLbl2"
        Me.ChkLbl2.Size = New System.Drawing.Size(56, 19)
        Me.ChkLbl2.TabIndex = 4
        Me.ChkLbl2.Text = "Col-2"
        Me.ChkLbl2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkLbl2.UseVisualStyleBackColor = False
        '
        'ChkLbl1
        '
        Me.ChkLbl1.AutoSize = True
        Me.ChkLbl1.BackColor = System.Drawing.Color.White
        Me.ChkLbl1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLbl1.ForeColor = System.Drawing.Color.Black
        Me.ChkLbl1.Location = New System.Drawing.Point(7, 107)
        Me.ChkLbl1.Name = "ChkLbl1"
        Me.ChkLbl1.Size = New System.Drawing.Size(56, 19)
        Me.ChkLbl1.TabIndex = 2
        Me.ChkLbl1.Text = "Col-1"
        Me.ChkLbl1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkLbl1.UseVisualStyleBackColor = False
        '
        'ChkGGRate
        '
        Me.ChkGGRate.AutoSize = True
        Me.ChkGGRate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGGRate.ForeColor = System.Drawing.Color.Black
        Me.ChkGGRate.Location = New System.Drawing.Point(418, 162)
        Me.ChkGGRate.Name = "ChkGGRate"
        Me.ChkGGRate.Size = New System.Drawing.Size(276, 18)
        Me.ChkGGRate.TabIndex = 233
        Me.ChkGGRate.Text = "In case of Goods, Disable Quantity and Rate entry ?"
        Me.ChkGGRate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkGGRate.UseVisualStyleBackColor = True
        '
        'chkGSRate
        '
        Me.chkGSRate.AutoSize = True
        Me.chkGSRate.BackColor = System.Drawing.Color.White
        Me.chkGSRate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGSRate.ForeColor = System.Drawing.Color.Black
        Me.chkGSRate.Location = New System.Drawing.Point(418, 142)
        Me.chkGSRate.Name = "chkGSRate"
        Me.chkGSRate.Size = New System.Drawing.Size(234, 18)
        Me.chkGSRate.TabIndex = 232
        Me.chkGSRate.Text = "Allow Quantity and Rate Entry for Services"
        Me.chkGSRate.UseVisualStyleBackColor = False
        '
        'chkTextInv
        '
        Me.chkTextInv.AutoSize = True
        Me.chkTextInv.BackColor = System.Drawing.Color.White
        Me.chkTextInv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTextInv.ForeColor = System.Drawing.Color.Black
        Me.chkTextInv.Location = New System.Drawing.Point(5, 53)
        Me.chkTextInv.Name = "chkTextInv"
        Me.chkTextInv.Size = New System.Drawing.Size(359, 19)
        Me.chkTextInv.TabIndex = 1
        Me.chkTextInv.Text = "Invoice with Additional User defined Column in Goods Entry ?"
        Me.chkTextInv.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkTextInv.UseVisualStyleBackColor = False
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
        Me.TxtCh3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InputLanguageAlphabet
        Me.TxtCh3.CharCase = True
        Me.TxtCh3.conStr = Nothing
        Me.TxtCh3.DecimalsPlaces = CType(0, Short)
        Me.TxtCh3.Enabled = False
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
        Me.TxtCh3.Location = New System.Drawing.Point(272, 106)
        Me.TxtCh3.MaxLength = 15
        Me.TxtCh3.MaxValue = 999999999999999.0R
        Me.TxtCh3.MinValue = 0R
        Me.TxtCh3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumericOnly
        Me.TxtCh3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtCh3.Name = "TxtCh3"
        Me.TxtCh3.OpenHelpUp = False
        Me.TxtCh3.PinCode = False
        Me.TxtCh3.Size = New System.Drawing.Size(131, 21)
        Me.TxtCh3.TabIndex = 5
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
        Me.TxtCh2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InputLanguageAlphabet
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
        Me.TxtCh2.Location = New System.Drawing.Point(62, 106)
        Me.TxtCh2.MaxLength = 15
        Me.TxtCh2.MaxValue = 999999999999999.0R
        Me.TxtCh2.MinValue = 0R
        Me.TxtCh2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumericOnly
        Me.TxtCh2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtCh2.Name = "TxtCh2"
        Me.TxtCh2.OpenHelpUp = False
        Me.TxtCh2.PinCode = False
        Me.TxtCh2.Size = New System.Drawing.Size(119, 21)
        Me.TxtCh2.TabIndex = 3
        Me.TxtCh2.TableName = ""
        '
        'LblCh1
        '
        Me.LblCh1.AutoSize = True
        Me.LblCh1.BackColor = System.Drawing.Color.White
        Me.LblCh1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh1.Location = New System.Drawing.Point(411, 41)
        Me.LblCh1.Name = "LblCh1"
        Me.LblCh1.Size = New System.Drawing.Size(51, 15)
        Me.LblCh1.TabIndex = 462
        Me.LblCh1.Text = "Quantity"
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
        Me.TxtCh1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InputLanguageAlphabet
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
        Me.TxtCh1.Location = New System.Drawing.Point(512, 37)
        Me.TxtCh1.MaxLength = 15
        Me.TxtCh1.MaxValue = 999999999999999.0R
        Me.TxtCh1.MinValue = 0R
        Me.TxtCh1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumericOnly
        Me.TxtCh1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtCh1.Name = "TxtCh1"
        Me.TxtCh1.OpenHelpUp = False
        Me.TxtCh1.PinCode = False
        Me.TxtCh1.Size = New System.Drawing.Size(110, 21)
        Me.TxtCh1.TabIndex = 21
        Me.TxtCh1.TableName = ""
        '
        'btnAddLessMaster
        '
        Me.btnAddLessMaster.BackColor = System.Drawing.Color.AliceBlue
        Me.btnAddLessMaster.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAddLessMaster.FlatAppearance.BorderSize = 3
        Me.btnAddLessMaster.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddLessMaster.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAddLessMaster.Location = New System.Drawing.Point(232, 52)
        Me.btnAddLessMaster.Name = "btnAddLessMaster"
        Me.btnAddLessMaster.Size = New System.Drawing.Size(133, 22)
        Me.btnAddLessMaster.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button8
        Me.btnAddLessMaster.TabIndex = 457
        Me.btnAddLessMaster.TabStop = False
        Me.btnAddLessMaster.Text = "Invoice Charges Master"
        Me.btnAddLessMaster.UseVisualStyleBackColor = False
        '
        'chkGSTMax
        '
        Me.chkGSTMax.AutoSize = True
        Me.chkGSTMax.BackColor = System.Drawing.Color.White
        Me.chkGSTMax.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.chkGSTMax.Location = New System.Drawing.Point(11, 186)
        Me.chkGSTMax.Name = "chkGSTMax"
        Me.chkGSTMax.Size = New System.Drawing.Size(262, 18)
        Me.chkGSTMax.TabIndex = 106
        Me.chkGSTMax.Text = "Set Maximum GST %Rate of Invoice Goods Detail"
        Me.chkGSTMax.UseVisualStyleBackColor = False
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.White
        Me.Label80.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(14, 57)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(177, 14)
        Me.Label80.TabIndex = 453
        Me.Label80.Text = "DEFAULT ADD OR LESS IN INVOICE"
        '
        'TxtAL5
        '
        Me.TxtAL5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAL5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAL5.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAL5.AllowHelp = False
        Me.TxtAL5.AllowsNegative = False
        Me.TxtAL5.AllowsSpaces = True
        Me.TxtAL5.AllowType = False
        Me.TxtAL5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InputLanguageAlphabet
        Me.TxtAL5.BackColor = System.Drawing.Color.White
        Me.TxtAL5.BlankRowAdd = True
        Me.TxtAL5.CharCase = True
        Me.TxtAL5.ChkAll = Nothing
        Me.TxtAL5.conStr = Nothing
        Me.TxtAL5.DbCondition = ""
        Me.TxtAL5.DbFieldNames = New String() {"PARTICULAR", "PARTYNM", "PARTYTY", "GAPLI", "GSTRT", "PARTY", "SRNO"}
        Me.TxtAL5.DbFieldWidth = New Integer() {150, 120, 50, 30, 40, 1, 1}
        Me.TxtAL5.DbGridHeadText = New String() {"Particulars", "A/c Name", "A/c Type", "GST Applicable?", "GST @", "PARTY", "Srno"}
        Me.TxtAL5.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAL5.DbSourceFile = "ACCDATA.mdb"
        Me.TxtAL5.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Microsoft_Jet_OLEDB_4_0
        Me.TxtAL5.DbTableName = "GADDLS"
        Me.TxtAL5.DecimalsPlaces = CType(0, Short)
        Me.TxtAL5.EnableHelpButton = True
        Me.TxtAL5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAL5.ForeColor = System.Drawing.Color.Black
        Me.TxtAL5.GrdHlp = Nothing
        Me.TxtAL5.GridAllowSorted = True
        Me.TxtAL5.HasParentCntrl = True
        Me.TxtAL5.HelpFieldName = ""
        Me.TxtAL5.HelpImage = Nothing
        Me.TxtAL5.HelpKeyField = ""
        Me.TxtAL5.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAL5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAL5.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAL5.Location = New System.Drawing.Point(27, 163)
        Me.TxtAL5.MaxValue = 999999999999999.0R
        Me.TxtAL5.MinValue = 0R
        Me.TxtAL5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumericOnly
        Me.TxtAL5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtAL5.Name = "TxtAL5"
        Me.TxtAL5.OpenHelpUp = False
        Me.TxtAL5.PinCode = False
        Me.TxtAL5.ReadOnly = True
        Me.TxtAL5.Size = New System.Drawing.Size(338, 21)
        Me.TxtAL5.TabIndex = 105
        Me.TxtAL5.TableName = ""
        Me.TxtAL5.TxtSearch = Nothing
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.Color.White
        Me.Label81.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(10, 166)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(14, 15)
        Me.Label81.TabIndex = 452
        Me.Label81.Text = "5"
        '
        'TxtAL4
        '
        Me.TxtAL4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAL4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAL4.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAL4.AllowHelp = False
        Me.TxtAL4.AllowsNegative = False
        Me.TxtAL4.AllowsSpaces = True
        Me.TxtAL4.AllowType = False
        Me.TxtAL4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InputLanguageAlphabet
        Me.TxtAL4.BackColor = System.Drawing.Color.White
        Me.TxtAL4.BlankRowAdd = True
        Me.TxtAL4.CharCase = True
        Me.TxtAL4.ChkAll = Nothing
        Me.TxtAL4.conStr = Nothing
        Me.TxtAL4.DbCondition = ""
        Me.TxtAL4.DbFieldNames = New String() {"PARTICULAR", "PARTYNM", "PARTYTY", "GAPLI", "GSTRT", "PARTY", "SRNO"}
        Me.TxtAL4.DbFieldWidth = New Integer() {150, 120, 50, 30, 40, 1, 1}
        Me.TxtAL4.DbGridHeadText = New String() {"Particulars", "A/c Name", "A/c Type", "GST Applicable?", "GST @", "PARTY", "Srno"}
        Me.TxtAL4.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAL4.DbSourceFile = "ACCDATA.mdb"
        Me.TxtAL4.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Microsoft_Jet_OLEDB_4_0
        Me.TxtAL4.DbTableName = "GADDLS"
        Me.TxtAL4.DecimalsPlaces = CType(0, Short)
        Me.TxtAL4.EnableHelpButton = True
        Me.TxtAL4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAL4.ForeColor = System.Drawing.Color.Black
        Me.TxtAL4.GrdHlp = Nothing
        Me.TxtAL4.GridAllowSorted = True
        Me.TxtAL4.HasParentCntrl = True
        Me.TxtAL4.HelpFieldName = ""
        Me.TxtAL4.HelpImage = Nothing
        Me.TxtAL4.HelpKeyField = ""
        Me.TxtAL4.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAL4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAL4.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAL4.Location = New System.Drawing.Point(27, 141)
        Me.TxtAL4.MaxValue = 999999999999999.0R
        Me.TxtAL4.MinValue = 0R
        Me.TxtAL4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumericOnly
        Me.TxtAL4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtAL4.Name = "TxtAL4"
        Me.TxtAL4.OpenHelpUp = False
        Me.TxtAL4.PinCode = False
        Me.TxtAL4.ReadOnly = True
        Me.TxtAL4.Size = New System.Drawing.Size(338, 21)
        Me.TxtAL4.TabIndex = 104
        Me.TxtAL4.TableName = ""
        Me.TxtAL4.TxtSearch = Nothing
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.White
        Me.Label82.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(10, 144)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(14, 15)
        Me.Label82.TabIndex = 451
        Me.Label82.Text = "4"
        '
        'TxtAL3
        '
        Me.TxtAL3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAL3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAL3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAL3.AllowHelp = False
        Me.TxtAL3.AllowsNegative = False
        Me.TxtAL3.AllowsSpaces = True
        Me.TxtAL3.AllowType = False
        Me.TxtAL3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InputLanguageAlphabet
        Me.TxtAL3.BackColor = System.Drawing.Color.White
        Me.TxtAL3.BlankRowAdd = True
        Me.TxtAL3.CharCase = True
        Me.TxtAL3.ChkAll = Nothing
        Me.TxtAL3.conStr = Nothing
        Me.TxtAL3.DbCondition = ""
        Me.TxtAL3.DbFieldNames = New String() {"PARTICULAR", "PARTYNM", "PARTYTY", "GAPLI", "GSTRT", "PARTY", "SRNO"}
        Me.TxtAL3.DbFieldWidth = New Integer() {150, 120, 50, 30, 40, 1, 1}
        Me.TxtAL3.DbGridHeadText = New String() {"Particulars", "A/c Name", "A/c Type", "GST Applicable?", "GST @", "PARTY", "Srno"}
        Me.TxtAL3.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAL3.DbSourceFile = "ACCDATA.mdb"
        Me.TxtAL3.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Microsoft_Jet_OLEDB_4_0
        Me.TxtAL3.DbTableName = "GADDLS"
        Me.TxtAL3.DecimalsPlaces = CType(0, Short)
        Me.TxtAL3.EnableHelpButton = True
        Me.TxtAL3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAL3.ForeColor = System.Drawing.Color.Black
        Me.TxtAL3.GrdHlp = Nothing
        Me.TxtAL3.GridAllowSorted = True
        Me.TxtAL3.HasParentCntrl = True
        Me.TxtAL3.HelpFieldName = ""
        Me.TxtAL3.HelpImage = Nothing
        Me.TxtAL3.HelpKeyField = ""
        Me.TxtAL3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAL3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAL3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAL3.Location = New System.Drawing.Point(27, 119)
        Me.TxtAL3.MaxValue = 999999999999999.0R
        Me.TxtAL3.MinValue = 0R
        Me.TxtAL3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumericOnly
        Me.TxtAL3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtAL3.Name = "TxtAL3"
        Me.TxtAL3.OpenHelpUp = False
        Me.TxtAL3.PinCode = False
        Me.TxtAL3.ReadOnly = True
        Me.TxtAL3.Size = New System.Drawing.Size(338, 21)
        Me.TxtAL3.TabIndex = 103
        Me.TxtAL3.TableName = ""
        Me.TxtAL3.TxtSearch = Nothing
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.BackColor = System.Drawing.Color.White
        Me.Label83.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(10, 122)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(14, 15)
        Me.Label83.TabIndex = 450
        Me.Label83.Text = "3"
        '
        'TxtAL2
        '
        Me.TxtAL2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAL2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAL2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAL2.AllowHelp = False
        Me.TxtAL2.AllowsNegative = False
        Me.TxtAL2.AllowsSpaces = True
        Me.TxtAL2.AllowType = False
        Me.TxtAL2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InputLanguageAlphabet
        Me.TxtAL2.BackColor = System.Drawing.Color.White
        Me.TxtAL2.BlankRowAdd = True
        Me.TxtAL2.CharCase = True
        Me.TxtAL2.ChkAll = Nothing
        Me.TxtAL2.conStr = Nothing
        Me.TxtAL2.DbCondition = ""
        Me.TxtAL2.DbFieldNames = New String() {"PARTICULAR", "PARTYNM", "PARTYTY", "GAPLI", "GSTRT", "PARTY", "SRNO"}
        Me.TxtAL2.DbFieldWidth = New Integer() {150, 120, 50, 30, 40, 1, 1}
        Me.TxtAL2.DbGridHeadText = New String() {"Particulars", "A/c Name", "A/c Type", "GST Applicable?", "GST @", "PARTY", "Srno"}
        Me.TxtAL2.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAL2.DbSourceFile = "ACCDATA.mdb"
        Me.TxtAL2.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Microsoft_Jet_OLEDB_4_0
        Me.TxtAL2.DbTableName = "GADDLS"
        Me.TxtAL2.DecimalsPlaces = CType(0, Short)
        Me.TxtAL2.EnableHelpButton = True
        Me.TxtAL2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAL2.ForeColor = System.Drawing.Color.Black
        Me.TxtAL2.GrdHlp = Nothing
        Me.TxtAL2.GridAllowSorted = True
        Me.TxtAL2.HasParentCntrl = True
        Me.TxtAL2.HelpFieldName = ""
        Me.TxtAL2.HelpImage = Nothing
        Me.TxtAL2.HelpKeyField = ""
        Me.TxtAL2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAL2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAL2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAL2.Location = New System.Drawing.Point(27, 97)
        Me.TxtAL2.MaxValue = 999999999999999.0R
        Me.TxtAL2.MinValue = 0R
        Me.TxtAL2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumericOnly
        Me.TxtAL2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtAL2.Name = "TxtAL2"
        Me.TxtAL2.OpenHelpUp = False
        Me.TxtAL2.PinCode = False
        Me.TxtAL2.ReadOnly = True
        Me.TxtAL2.Size = New System.Drawing.Size(338, 21)
        Me.TxtAL2.TabIndex = 102
        Me.TxtAL2.TableName = ""
        Me.TxtAL2.TxtSearch = Nothing
    End Sub

End Class
End Namespace
