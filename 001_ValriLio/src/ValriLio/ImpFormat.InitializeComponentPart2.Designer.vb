Namespace ValriLio
Partial Class ImpFormat
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.TxtRem.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRem.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRem.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRem.AllowHelp = False
        Me.TxtRem.AllowsNegative = False
        Me.TxtRem.AllowsSpaces = True
        Me.TxtRem.AllowType = False
        Me.TxtRem.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtRem.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRem.CharCase = False
        Me.TxtRem.conStr = Nothing
        Me.TxtRem.DecimalsPlaces = CType(0, Short)
        Me.TxtRem.EnableHelpButton = False
        Me.TxtRem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRem.ForeColor = System.Drawing.Color.Black
        Me.TxtRem.HasParentCntrl = True
        Me.TxtRem.HelpFieldName = ""
        Me.TxtRem.HelpImage = Nothing
        Me.TxtRem.HelpKeyField = ""
        Me.TxtRem.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRem.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRem.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRem.Location = New System.Drawing.Point(303, 152)
        Me.TxtRem.MaxLength = 11
        Me.TxtRem.MaxValue = 999999999999999.0R
        Me.TxtRem.MinValue = 0R
        Me.TxtRem.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.TxtRem.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtRem.Name = "TxtRem"
        Me.TxtRem.OpenHelpUp = False
        Me.TxtRem.PinCode = False
        Me.TxtRem.Size = New System.Drawing.Size(39, 21)
        Me.TxtRem.TabIndex = 13
        Me.TxtRem.TableName = ""
        Me.TxtRem.Text = "0"
        Me.TxtRem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnDate2
        '
        Me.BtnDate2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnDate2.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnDate2.FlatAppearance.BorderSize = 2
        Me.BtnDate2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDate2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnDate2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDate2.ImageKey = "(none)"
        Me.BtnDate2.Location = New System.Drawing.Point(344, 102)
        Me.BtnDate2.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDate2.Name = "BtnDate2"
        Me.BtnDate2.Size = New System.Drawing.Size(56, 21)
        Me.BtnDate2.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Slimstyle
        Me.BtnDate2.TabIndex = 331
        Me.BtnDate2.Text = "Format"
        Me.BtnDate2.UseVisualStyleBackColor = False
        '
        'BtnDate1
        '
        Me.BtnDate1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnDate1.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnDate1.FlatAppearance.BorderSize = 2
        Me.BtnDate1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDate1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnDate1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDate1.ImageKey = "(none)"
        Me.BtnDate1.Location = New System.Drawing.Point(344, 77)
        Me.BtnDate1.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDate1.Name = "BtnDate1"
        Me.BtnDate1.Size = New System.Drawing.Size(56, 21)
        Me.BtnDate1.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Slimstyle
        Me.BtnDate1.TabIndex = 330
        Me.BtnDate1.Text = "Format"
        Me.BtnDate1.UseVisualStyleBackColor = False
        '
        'ChkType
        '
        Me.ChkType.AutoSize = True
        Me.ChkType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkType.ForeColor = System.Drawing.Color.Black
        Me.ChkType.Location = New System.Drawing.Point(132, 179)
        Me.ChkType.Name = "ChkType"
        Me.ChkType.Size = New System.Drawing.Size(136, 19)
        Me.ChkType.TabIndex = 16
        Me.ChkType.Text = "TRANSCTION TYPE"
        Me.ChkType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkType.UseVisualStyleBackColor = True
        '
        'TxtType
        '
        Me.TxtType.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtType.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtType.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtType.AllowHelp = False
        Me.TxtType.AllowsNegative = False
        Me.TxtType.AllowsSpaces = True
        Me.TxtType.AllowType = False
        Me.TxtType.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtType.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtType.CharCase = False
        Me.TxtType.conStr = Nothing
        Me.TxtType.DecimalsPlaces = CType(0, Short)
        Me.TxtType.EnableHelpButton = False
        Me.TxtType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtType.ForeColor = System.Drawing.Color.Black
        Me.TxtType.HasParentCntrl = True
        Me.TxtType.HelpFieldName = ""
        Me.TxtType.HelpImage = Nothing
        Me.TxtType.HelpKeyField = ""
        Me.TxtType.InActiveBackColor = System.Drawing.Color.White
        Me.TxtType.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtType.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtType.Location = New System.Drawing.Point(303, 178)
        Me.TxtType.MaxLength = 11
        Me.TxtType.MaxValue = 999999999999999.0R
        Me.TxtType.MinValue = 0R
        Me.TxtType.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.TxtType.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtType.Name = "TxtType"
        Me.TxtType.OpenHelpUp = False
        Me.TxtType.PinCode = False
        Me.TxtType.Size = New System.Drawing.Size(39, 21)
        Me.TxtType.TabIndex = 17
        Me.TxtType.TableName = ""
        Me.TxtType.Text = "0"
        Me.TxtType.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkAmt
        '
        Me.ChkAmt.AutoSize = True
        Me.ChkAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAmt.ForeColor = System.Drawing.Color.Black
        Me.ChkAmt.Location = New System.Drawing.Point(132, 230)
        Me.ChkAmt.Name = "ChkAmt"
        Me.ChkAmt.Size = New System.Drawing.Size(113, 19)
        Me.ChkAmt.TabIndex = 18
        Me.ChkAmt.Text = "DEBIT AMOUNT"
        Me.ChkAmt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkAmt.UseVisualStyleBackColor = True
        '
        'TxtAmt
        '
        Me.TxtAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmt.AllowHelp = False
        Me.TxtAmt.AllowsNegative = False
        Me.TxtAmt.AllowsSpaces = True
        Me.TxtAmt.AllowType = False
        Me.TxtAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAmt.CharCase = False
        Me.TxtAmt.conStr = Nothing
        Me.TxtAmt.DecimalsPlaces = CType(0, Short)
        Me.TxtAmt.EnableHelpButton = False
        Me.TxtAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtAmt.HasParentCntrl = True
        Me.TxtAmt.HelpFieldName = ""
        Me.TxtAmt.HelpImage = Nothing
        Me.TxtAmt.HelpKeyField = ""
        Me.TxtAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmt.Location = New System.Drawing.Point(303, 229)
        Me.TxtAmt.MaxLength = 11
        Me.TxtAmt.MaxValue = 999999999999999.0R
        Me.TxtAmt.MinValue = 0R
        Me.TxtAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.TxtAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtAmt.Name = "TxtAmt"
        Me.TxtAmt.OpenHelpUp = False
        Me.TxtAmt.PinCode = False
        Me.TxtAmt.Size = New System.Drawing.Size(39, 21)
        Me.TxtAmt.TabIndex = 19
        Me.TxtAmt.TableName = ""
        Me.TxtAmt.Text = "0"
        Me.TxtAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkParty
        '
        Me.ChkParty.AutoSize = True
        Me.ChkParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkParty.ForeColor = System.Drawing.Color.Black
        Me.ChkParty.Location = New System.Drawing.Point(132, 306)
        Me.ChkParty.Name = "ChkParty"
        Me.ChkParty.Size = New System.Drawing.Size(99, 19)
        Me.ChkParty.TabIndex = 22
        Me.ChkParty.Text = "PARTY NAME"
        Me.ChkParty.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkParty.UseVisualStyleBackColor = True
        '
        'TxtParty
        '
        Me.TxtParty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtParty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtParty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtParty.AllowHelp = False
        Me.TxtParty.AllowsNegative = False
        Me.TxtParty.AllowsSpaces = True
        Me.TxtParty.AllowType = False
        Me.TxtParty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtParty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtParty.CharCase = False
        Me.TxtParty.conStr = Nothing
        Me.TxtParty.DecimalsPlaces = CType(0, Short)
        Me.TxtParty.EnableHelpButton = False
        Me.TxtParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtParty.ForeColor = System.Drawing.Color.Black
        Me.TxtParty.HasParentCntrl = True
        Me.TxtParty.HelpFieldName = ""
        Me.TxtParty.HelpImage = Nothing
        Me.TxtParty.HelpKeyField = ""
        Me.TxtParty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtParty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtParty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtParty.Location = New System.Drawing.Point(303, 305)
        Me.TxtParty.MaxLength = 11
        Me.TxtParty.MaxValue = 999999999999999.0R
        Me.TxtParty.MinValue = 0R
        Me.TxtParty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.TxtParty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtParty.Name = "TxtParty"
        Me.TxtParty.OpenHelpUp = False
        Me.TxtParty.PinCode = False
        Me.TxtParty.Size = New System.Drawing.Size(39, 21)
        Me.TxtParty.TabIndex = 23
        Me.TxtParty.TableName = ""
        Me.TxtParty.Text = "0"
        Me.TxtParty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkValueDate
        '
        Me.ChkValueDate.AutoSize = True
        Me.ChkValueDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkValueDate.ForeColor = System.Drawing.Color.Black
        Me.ChkValueDate.Location = New System.Drawing.Point(132, 103)
        Me.ChkValueDate.Name = "ChkValueDate"
        Me.ChkValueDate.Size = New System.Drawing.Size(96, 19)
        Me.ChkValueDate.TabIndex = 8
        Me.ChkValueDate.Text = "VALUE DATE"
        Me.ChkValueDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkValueDate.UseVisualStyleBackColor = True
        '
        'TxtValueDate2
        '
        Me.TxtValueDate2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtValueDate2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtValueDate2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtValueDate2.AllowHelp = False
        Me.TxtValueDate2.AllowsNegative = False
        Me.TxtValueDate2.AllowsSpaces = True
        Me.TxtValueDate2.AllowType = False
        Me.TxtValueDate2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtValueDate2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtValueDate2.CharCase = False
        Me.TxtValueDate2.conStr = Nothing
        Me.TxtValueDate2.DecimalsPlaces = CType(0, Short)
        Me.TxtValueDate2.EnableHelpButton = False
        Me.TxtValueDate2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtValueDate2.ForeColor = System.Drawing.Color.Black
        Me.TxtValueDate2.HasParentCntrl = True
        Me.TxtValueDate2.HelpFieldName = ""
        Me.TxtValueDate2.HelpImage = Nothing
        Me.TxtValueDate2.HelpKeyField = ""
        Me.TxtValueDate2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtValueDate2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtValueDate2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtValueDate2.Location = New System.Drawing.Point(303, 102)
        Me.TxtValueDate2.MaxLength = 11
        Me.TxtValueDate2.MaxValue = 999999999999999.0R
        Me.TxtValueDate2.MinValue = 0R
        Me.TxtValueDate2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.TxtValueDate2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtValueDate2.Name = "TxtValueDate2"
        Me.TxtValueDate2.OpenHelpUp = False
        Me.TxtValueDate2.PinCode = False
        Me.TxtValueDate2.Size = New System.Drawing.Size(39, 21)
        Me.TxtValueDate2.TabIndex = 9
        Me.TxtValueDate2.TableName = ""
        Me.TxtValueDate2.Text = "0"
        Me.TxtValueDate2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkTransDate
        '
        Me.ChkTransDate.AutoSize = True
        Me.ChkTransDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTransDate.ForeColor = System.Drawing.Color.Black
        Me.ChkTransDate.Location = New System.Drawing.Point(132, 78)
        Me.ChkTransDate.Name = "ChkTransDate"
        Me.ChkTransDate.Size = New System.Drawing.Size(143, 19)
        Me.ChkTransDate.TabIndex = 6
        Me.ChkTransDate.Text = "TRANSACTION DATE"
        Me.ChkTransDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkTransDate.UseVisualStyleBackColor = True
        '
        'TxtTransDate1
        '
        Me.TxtTransDate1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTransDate1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTransDate1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTransDate1.AllowHelp = False
        Me.TxtTransDate1.AllowsNegative = False
        Me.TxtTransDate1.AllowsSpaces = True
        Me.TxtTransDate1.AllowType = False
        Me.TxtTransDate1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtTransDate1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTransDate1.CharCase = False
        Me.TxtTransDate1.conStr = Nothing
        Me.TxtTransDate1.DecimalsPlaces = CType(0, Short)
        Me.TxtTransDate1.EnableHelpButton = False
        Me.TxtTransDate1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTransDate1.ForeColor = System.Drawing.Color.Black
        Me.TxtTransDate1.HasParentCntrl = True
        Me.TxtTransDate1.HelpFieldName = ""
        Me.TxtTransDate1.HelpImage = Nothing
        Me.TxtTransDate1.HelpKeyField = ""
        Me.TxtTransDate1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTransDate1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTransDate1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTransDate1.Location = New System.Drawing.Point(303, 77)
        Me.TxtTransDate1.MaxLength = 11
        Me.TxtTransDate1.MaxValue = 999999999999999.0R
        Me.TxtTransDate1.MinValue = 0R
        Me.TxtTransDate1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.TxtTransDate1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtTransDate1.Name = "TxtTransDate1"
        Me.TxtTransDate1.OpenHelpUp = False
        Me.TxtTransDate1.PinCode = False
        Me.TxtTransDate1.Size = New System.Drawing.Size(39, 21)
        Me.TxtTransDate1.TabIndex = 7
        Me.TxtTransDate1.TableName = ""
        Me.TxtTransDate1.Text = "0"
        Me.TxtTransDate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkSrNo
        '
        Me.ChkSrNo.AutoSize = True
        Me.ChkSrNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSrNo.ForeColor = System.Drawing.Color.Black
        Me.ChkSrNo.Location = New System.Drawing.Point(132, 28)
        Me.ChkSrNo.Name = "ChkSrNo"
        Me.ChkSrNo.Size = New System.Drawing.Size(67, 19)
        Me.ChkSrNo.TabIndex = 2
        Me.ChkSrNo.Text = "SR.NO."
        Me.ChkSrNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkSrNo.UseVisualStyleBackColor = True
        '
        'TxtSrNo
        '
        Me.TxtSrNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSrNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSrNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSrNo.AllowHelp = False
        Me.TxtSrNo.AllowsNegative = False
        Me.TxtSrNo.AllowsSpaces = True
        Me.TxtSrNo.AllowType = False
        Me.TxtSrNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtSrNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSrNo.CharCase = False
        Me.TxtSrNo.conStr = Nothing
        Me.TxtSrNo.DecimalsPlaces = CType(0, Short)
        Me.TxtSrNo.EnableHelpButton = False
        Me.TxtSrNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSrNo.ForeColor = System.Drawing.Color.Black
        Me.TxtSrNo.HasParentCntrl = True
        Me.TxtSrNo.HelpFieldName = ""
        Me.TxtSrNo.HelpImage = Nothing
        Me.TxtSrNo.HelpKeyField = ""
        Me.TxtSrNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSrNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSrNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSrNo.Location = New System.Drawing.Point(303, 27)
        Me.TxtSrNo.MaxLength = 11
        Me.TxtSrNo.MaxValue = 999999999999999.0R
        Me.TxtSrNo.MinValue = 0R
        Me.TxtSrNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.TxtSrNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtSrNo.Name = "TxtSrNo"
        Me.TxtSrNo.OpenHelpUp = False
        Me.TxtSrNo.PinCode = False
        Me.TxtSrNo.Size = New System.Drawing.Size(39, 21)
        Me.TxtSrNo.TabIndex = 3
        Me.TxtSrNo.TableName = ""
        Me.TxtSrNo.Text = "0"
        Me.TxtSrNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(303, 7)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(73, 15)
        Me.Label59.TabIndex = 309
        Me.Label59.Text = "Column No."
        '
        'PnlGoods
        '
        Me.PnlGoods.BackColor = System.Drawing.Color.SeaShell
        Me.PnlGoods.Controls.Add(Me.Label16)
        Me.PnlGoods.Controls.Add(Me.chkgOpStock)
        Me.PnlGoods.Controls.Add(Me.txtgOpStock)
        Me.PnlGoods.Controls.Add(Me.chkgGroup)
        Me.PnlGoods.Controls.Add(Me.txtgGroup)
        Me.PnlGoods.Controls.Add(Me.ChkGType)
        Me.PnlGoods.Controls.Add(Me.TxtGType)
        Me.PnlGoods.Controls.Add(Me.ChkgRem)
        Me.PnlGoods.Controls.Add(Me.TxtgRem)
        Me.PnlGoods.Controls.Add(Me.ChkgDet)
        Me.PnlGoods.Controls.Add(Me.TxtgDet)
        Me.PnlGoods.Controls.Add(Me.ChkGSALERT)
        Me.PnlGoods.Controls.Add(Me.TxtgSaleRt)
        Me.PnlGoods.Controls.Add(Me.ChkGMRP)
        Me.PnlGoods.Controls.Add(Me.TxtgMRP)
        Me.PnlGoods.Controls.Add(Me.ChkGName)
        Me.PnlGoods.Controls.Add(Me.TxtGName)
        Me.PnlGoods.Controls.Add(Me.ChkGPurcRt)
        Me.PnlGoods.Controls.Add(Me.TxtgPurcRt)
        Me.PnlGoods.Controls.Add(Me.ChkgUnit)
        Me.PnlGoods.Controls.Add(Me.TxtgUnit)
        Me.PnlGoods.Controls.Add(Me.ChkgICode)
        Me.PnlGoods.Controls.Add(Me.TxtgICode)
        Me.PnlGoods.Controls.Add(Me.ChkgGSTRate)
        Me.PnlGoods.Controls.Add(Me.TxtgGSTRate)
        Me.PnlGoods.Controls.Add(Me.ChkGhsn)
        Me.PnlGoods.Controls.Add(Me.TxtGhsn)
        Me.PnlGoods.Controls.Add(Me.ChkGSrno)
        Me.PnlGoods.Controls.Add(Me.TxtGSrno)
        Me.PnlGoods.Controls.Add(Me.Label13)
        Me.PnlGoods.Location = New System.Drawing.Point(3, 40)
        Me.PnlGoods.Name = "PnlGoods"
        Me.PnlGoods.Size = New System.Drawing.Size(534, 360)
        Me.PnlGoods.TabIndex = 2
        Me.PnlGoods.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(155, 36)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(73, 15)
        Me.Label16.TabIndex = 314
        Me.Label16.Text = "Column No."
        '
        'chkgOpStock
        '
        Me.chkgOpStock.AutoSize = True
        Me.chkgOpStock.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkgOpStock.ForeColor = System.Drawing.Color.Black
        Me.chkgOpStock.Location = New System.Drawing.Point(266, 231)
        Me.chkgOpStock.Name = "chkgOpStock"
        Me.chkgOpStock.Size = New System.Drawing.Size(125, 19)
        Me.chkgOpStock.TabIndex = 28
        Me.chkgOpStock.Text = "OPENING STOCK"
        Me.chkgOpStock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkgOpStock.UseVisualStyleBackColor = True
        '
        'txtgOpStock
        '
        Me.txtgOpStock.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtgOpStock.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtgOpStock.ActiveForeColor = System.Drawing.Color.Black
        Me.txtgOpStock.AllowHelp = False
        Me.txtgOpStock.AllowsNegative = False
        Me.txtgOpStock.AllowsSpaces = True
        Me.txtgOpStock.AllowType = False
        Me.txtgOpStock.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.txtgOpStock.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtgOpStock.CharCase = False
        Me.txtgOpStock.conStr = Nothing
        Me.txtgOpStock.DecimalsPlaces = CType(0, Short)
        Me.txtgOpStock.EnableHelpButton = False
        Me.txtgOpStock.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgOpStock.ForeColor = System.Drawing.Color.Black
        Me.txtgOpStock.HasParentCntrl = True
        Me.txtgOpStock.HelpFieldName = ""
        Me.txtgOpStock.HelpImage = Nothing
        Me.txtgOpStock.HelpKeyField = ""
        Me.txtgOpStock.InActiveBackColor = System.Drawing.Color.White
        Me.txtgOpStock.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtgOpStock.InActiveForeColor = System.Drawing.Color.Black
        Me.txtgOpStock.Location = New System.Drawing.Point(419, 230)
        Me.txtgOpStock.MaxLength = 11
        Me.txtgOpStock.MaxValue = 999999999999999.0R
        Me.txtgOpStock.MinValue = 0R
        Me.txtgOpStock.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.txtgOpStock.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.txtgOpStock.Name = "txtgOpStock"
        Me.txtgOpStock.OpenHelpUp = False
        Me.txtgOpStock.PinCode = False
        Me.txtgOpStock.Size = New System.Drawing.Size(39, 21)
        Me.txtgOpStock.TabIndex = 29
        Me.txtgOpStock.TableName = ""
        Me.txtgOpStock.Text = "0"
        Me.txtgOpStock.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkgGroup
        '
        Me.chkgGroup.AutoSize = True
        Me.chkgGroup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkgGroup.ForeColor = System.Drawing.Color.Black
        Me.chkgGroup.Location = New System.Drawing.Point(266, 206)
        Me.chkgGroup.Name = "chkgGroup"
        Me.chkgGroup.Size = New System.Drawing.Size(117, 19)
        Me.chkgGroup.TabIndex = 26
        Me.chkgGroup.Text = "GOODS GROUP"
        Me.chkgGroup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkgGroup.UseVisualStyleBackColor = True
        '
        'txtgGroup
        '
        Me.txtgGroup.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtgGroup.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtgGroup.ActiveForeColor = System.Drawing.Color.Black
        Me.txtgGroup.AllowHelp = False
        Me.txtgGroup.AllowsNegative = False
        Me.txtgGroup.AllowsSpaces = True
        Me.txtgGroup.AllowType = False
        Me.txtgGroup.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.txtgGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtgGroup.CharCase = False
        Me.txtgGroup.conStr = Nothing
        Me.txtgGroup.DecimalsPlaces = CType(0, Short)
        Me.txtgGroup.EnableHelpButton = False
        Me.txtgGroup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgGroup.ForeColor = System.Drawing.Color.Black
        Me.txtgGroup.HasParentCntrl = True
        Me.txtgGroup.HelpFieldName = ""
        Me.txtgGroup.HelpImage = Nothing
        Me.txtgGroup.HelpKeyField = ""
        Me.txtgGroup.InActiveBackColor = System.Drawing.Color.White
        Me.txtgGroup.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtgGroup.InActiveForeColor = System.Drawing.Color.Black
        Me.txtgGroup.Location = New System.Drawing.Point(419, 205)
        Me.txtgGroup.MaxLength = 11
        Me.txtgGroup.MaxValue = 999999999999999.0R
        Me.txtgGroup.MinValue = 0R
        Me.txtgGroup.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.txtgGroup.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.txtgGroup.Name = "txtgGroup"
        Me.txtgGroup.OpenHelpUp = False
        Me.txtgGroup.PinCode = False
        Me.txtgGroup.Size = New System.Drawing.Size(39, 21)
        Me.txtgGroup.TabIndex = 27
        Me.txtgGroup.TableName = ""
        Me.txtgGroup.Text = "0"
        Me.txtgGroup.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkGType
        '
        Me.ChkGType.AutoSize = True
        Me.ChkGType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGType.ForeColor = System.Drawing.Color.Black
        Me.ChkGType.Location = New System.Drawing.Point(51, 82)
        Me.ChkGType.Name = "ChkGType"
        Me.ChkGType.Size = New System.Drawing.Size(87, 19)
        Me.ChkGType.TabIndex = 4
        Me.ChkGType.Text = "TYPE (G/S)"
        Me.ChkGType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkGType.UseVisualStyleBackColor = True
        '
        'TxtGType
        '
        Me.TxtGType.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGType.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGType.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGType.AllowHelp = False
        Me.TxtGType.AllowsNegative = False
        Me.TxtGType.AllowsSpaces = True
        Me.TxtGType.AllowType = False
        Me.TxtGType.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtGType.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGType.CharCase = False
        Me.TxtGType.conStr = Nothing
        Me.TxtGType.DecimalsPlaces = CType(0, Short)
        Me.TxtGType.EnableHelpButton = False
        Me.TxtGType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGType.ForeColor = System.Drawing.Color.Black
        Me.TxtGType.HasParentCntrl = True
        Me.TxtGType.HelpFieldName = ""
        Me.TxtGType.HelpImage = Nothing
        Me.TxtGType.HelpKeyField = ""
        Me.TxtGType.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGType.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGType.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGType.Location = New System.Drawing.Point(170, 82)
        Me.TxtGType.MaxLength = 11
        Me.TxtGType.MaxValue = 999999999999999.0R
        Me.TxtGType.MinValue = 0R
        Me.TxtGType.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.TxtGType.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtGType.Name = "TxtGType"
        Me.TxtGType.OpenHelpUp = False
        Me.TxtGType.PinCode = False
        Me.TxtGType.Size = New System.Drawing.Size(39, 21)
        Me.TxtGType.TabIndex = 5
        Me.TxtGType.TableName = ""
        Me.TxtGType.Text = "0"
        Me.TxtGType.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkgRem
        '
        Me.ChkgRem.AutoSize = True
        Me.ChkgRem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkgRem.ForeColor = System.Drawing.Color.Black
        Me.ChkgRem.Location = New System.Drawing.Point(266, 182)
        Me.ChkgRem.Name = "ChkgRem"
        Me.ChkgRem.Size = New System.Drawing.Size(123, 19)
        Me.ChkgRem.TabIndex = 24
        Me.ChkgRem.Text = "GOODS REMARK"
        Me.ChkgRem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkgRem.UseVisualStyleBackColor = True
        '
        'TxtgRem
        '
        Me.TxtgRem.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtgRem.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgRem.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtgRem.AllowHelp = False
        Me.TxtgRem.AllowsNegative = False
        Me.TxtgRem.AllowsSpaces = True
        Me.TxtgRem.AllowType = False
        Me.TxtgRem.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtgRem.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtgRem.CharCase = False
        Me.TxtgRem.conStr = Nothing
        Me.TxtgRem.DecimalsPlaces = CType(0, Short)
        Me.TxtgRem.EnableHelpButton = False
        Me.TxtgRem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtgRem.ForeColor = System.Drawing.Color.Black
        Me.TxtgRem.HasParentCntrl = True
        Me.TxtgRem.HelpFieldName = ""
        Me.TxtgRem.HelpImage = Nothing
        Me.TxtgRem.HelpKeyField = ""
        Me.TxtgRem.InActiveBackColor = System.Drawing.Color.White
        Me.TxtgRem.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgRem.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtgRem.Location = New System.Drawing.Point(419, 181)
        Me.TxtgRem.MaxLength = 11
        Me.TxtgRem.MaxValue = 999999999999999.0R
        Me.TxtgRem.MinValue = 0R
        Me.TxtgRem.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.TxtgRem.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtgRem.Name = "TxtgRem"
        Me.TxtgRem.OpenHelpUp = False
        Me.TxtgRem.PinCode = False
        Me.TxtgRem.Size = New System.Drawing.Size(39, 21)
        Me.TxtgRem.TabIndex = 25
        Me.TxtgRem.TableName = ""
        Me.TxtgRem.Text = "0"
        Me.TxtgRem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkgDet
        '
        Me.ChkgDet.AutoSize = True
        Me.ChkgDet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkgDet.ForeColor = System.Drawing.Color.Black
        Me.ChkgDet.Location = New System.Drawing.Point(266, 157)
        Me.ChkgDet.Name = "ChkgDet"
        Me.ChkgDet.Size = New System.Drawing.Size(113, 19)
        Me.ChkgDet.TabIndex = 22
        Me.ChkgDet.Text = "GOODS DETAIL"
        Me.ChkgDet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkgDet.UseVisualStyleBackColor = True
        '
        'TxtgDet
        '
        Me.TxtgDet.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtgDet.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgDet.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtgDet.AllowHelp = False
        Me.TxtgDet.AllowsNegative = False
        Me.TxtgDet.AllowsSpaces = True
        Me.TxtgDet.AllowType = False
        Me.TxtgDet.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtgDet.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtgDet.CharCase = False
        Me.TxtgDet.conStr = Nothing
        Me.TxtgDet.DecimalsPlaces = CType(0, Short)
        Me.TxtgDet.EnableHelpButton = False
        Me.TxtgDet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtgDet.ForeColor = System.Drawing.Color.Black
        Me.TxtgDet.HasParentCntrl = True
        Me.TxtgDet.HelpFieldName = ""
        Me.TxtgDet.HelpImage = Nothing
        Me.TxtgDet.HelpKeyField = ""
        Me.TxtgDet.InActiveBackColor = System.Drawing.Color.White
        Me.TxtgDet.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgDet.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtgDet.Location = New System.Drawing.Point(419, 156)
        Me.TxtgDet.MaxLength = 11
        Me.TxtgDet.MaxValue = 999999999999999.0R
        Me.TxtgDet.MinValue = 0R
        Me.TxtgDet.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.TxtgDet.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtgDet.Name = "TxtgDet"
        Me.TxtgDet.OpenHelpUp = False
        Me.TxtgDet.PinCode = False
        Me.TxtgDet.Size = New System.Drawing.Size(39, 21)
        Me.TxtgDet.TabIndex = 23
        Me.TxtgDet.TableName = ""
        Me.TxtgDet.Text = "0"
        Me.TxtgDet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkGSALERT
        '
        Me.ChkGSALERT.AutoSize = True
        Me.ChkGSALERT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGSALERT.ForeColor = System.Drawing.Color.Black
        Me.ChkGSALERT.Location = New System.Drawing.Point(266, 83)
        Me.ChkGSALERT.Name = "ChkGSALERT"
        Me.ChkGSALERT.Size = New System.Drawing.Size(97, 19)
        Me.ChkGSALERT.TabIndex = 16
        Me.ChkGSALERT.Text = "SALES RATE"
        Me.ChkGSALERT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkGSALERT.UseVisualStyleBackColor = True
        '
        'TxtgSaleRt
        '
        Me.TxtgSaleRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtgSaleRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgSaleRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtgSaleRt.AllowHelp = False
        Me.TxtgSaleRt.AllowsNegative = False
        Me.TxtgSaleRt.AllowsSpaces = True
        Me.TxtgSaleRt.AllowType = False
        Me.TxtgSaleRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtgSaleRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtgSaleRt.CharCase = False
        Me.TxtgSaleRt.conStr = Nothing
        Me.TxtgSaleRt.DecimalsPlaces = CType(0, Short)
        Me.TxtgSaleRt.EnableHelpButton = False
        Me.TxtgSaleRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtgSaleRt.ForeColor = System.Drawing.Color.Black
        Me.TxtgSaleRt.HasParentCntrl = True
        Me.TxtgSaleRt.HelpFieldName = ""
        Me.TxtgSaleRt.HelpImage = Nothing
        Me.TxtgSaleRt.HelpKeyField = ""
        Me.TxtgSaleRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtgSaleRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgSaleRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtgSaleRt.Location = New System.Drawing.Point(419, 82)
        Me.TxtgSaleRt.MaxLength = 11
        Me.TxtgSaleRt.MaxValue = 999999999999999.0R
        Me.TxtgSaleRt.MinValue = 0R
        Me.TxtgSaleRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.TxtgSaleRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtgSaleRt.Name = "TxtgSaleRt"
        Me.TxtgSaleRt.OpenHelpUp = False
        Me.TxtgSaleRt.PinCode = False
        Me.TxtgSaleRt.Size = New System.Drawing.Size(39, 21)
        Me.TxtgSaleRt.TabIndex = 17
        Me.TxtgSaleRt.TableName = ""
        Me.TxtgSaleRt.Text = "0"
        Me.TxtgSaleRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkGMRP
        '
        Me.ChkGMRP.AutoSize = True
        Me.ChkGMRP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGMRP.ForeColor = System.Drawing.Color.Black
        Me.ChkGMRP.Location = New System.Drawing.Point(51, 182)
        Me.ChkGMRP.Name = "ChkGMRP"
        Me.ChkGMRP.Size = New System.Drawing.Size(52, 19)
        Me.ChkGMRP.TabIndex = 12
        Me.ChkGMRP.Text = "MRP"
        Me.ChkGMRP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkGMRP.UseVisualStyleBackColor = True
        '
        'TxtgMRP
        '
        Me.TxtgMRP.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtgMRP.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgMRP.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtgMRP.AllowHelp = False
        Me.TxtgMRP.AllowsNegative = False
        Me.TxtgMRP.AllowsSpaces = True
        Me.TxtgMRP.AllowType = False
        Me.TxtgMRP.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtgMRP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtgMRP.CharCase = False
        Me.TxtgMRP.conStr = Nothing
        Me.TxtgMRP.DecimalsPlaces = CType(0, Short)
        Me.TxtgMRP.EnableHelpButton = False
        Me.TxtgMRP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtgMRP.ForeColor = System.Drawing.Color.Black
        Me.TxtgMRP.HasParentCntrl = True
        Me.TxtgMRP.HelpFieldName = ""
        Me.TxtgMRP.HelpImage = Nothing
        Me.TxtgMRP.HelpKeyField = ""
        Me.TxtgMRP.InActiveBackColor = System.Drawing.Color.White
        Me.TxtgMRP.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgMRP.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtgMRP.Location = New System.Drawing.Point(170, 182)
        Me.TxtgMRP.MaxLength = 11
        Me.TxtgMRP.MaxValue = 999999999999999.0R
        Me.TxtgMRP.MinValue = 0R
        Me.TxtgMRP.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.TxtgMRP.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtgMRP.Name = "TxtgMRP"
        Me.TxtgMRP.OpenHelpUp = False
        Me.TxtgMRP.PinCode = False
        Me.TxtgMRP.Size = New System.Drawing.Size(39, 21)
        Me.TxtgMRP.TabIndex = 13
        Me.TxtgMRP.TableName = ""
        Me.TxtgMRP.Text = "0"
        Me.TxtgMRP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkGName
        '
        Me.ChkGName.AutoSize = True
        Me.ChkGName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGName.ForeColor = System.Drawing.Color.Black
        Me.ChkGName.Location = New System.Drawing.Point(51, 107)
        Me.ChkGName.Name = "ChkGName"
        Me.ChkGName.Size = New System.Drawing.Size(59, 19)
        Me.ChkGName.TabIndex = 6
        Me.ChkGName.Text = "NAME"
        Me.ChkGName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkGName.UseVisualStyleBackColor = True
        '
        'TxtGName
        '
        Me.TxtGName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGName.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGName.AllowHelp = False
        Me.TxtGName.AllowsNegative = False
        Me.TxtGName.AllowsSpaces = True
        Me.TxtGName.AllowType = False
        Me.TxtGName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtGName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGName.CharCase = False
        Me.TxtGName.conStr = Nothing
        Me.TxtGName.DecimalsPlaces = CType(0, Short)
        Me.TxtGName.EnableHelpButton = False
        Me.TxtGName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGName.ForeColor = System.Drawing.Color.Black
        Me.TxtGName.HasParentCntrl = True
        Me.TxtGName.HelpFieldName = ""
        Me.TxtGName.HelpImage = Nothing
        Me.TxtGName.HelpKeyField = ""
        Me.TxtGName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGName.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGName.Location = New System.Drawing.Point(170, 107)
        Me.TxtGName.MaxLength = 11
        Me.TxtGName.MaxValue = 999999999999999.0R
        Me.TxtGName.MinValue = 0R
        Me.TxtGName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.TxtGName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtGName.Name = "TxtGName"
        Me.TxtGName.OpenHelpUp = False
        Me.TxtGName.PinCode = False
        Me.TxtGName.Size = New System.Drawing.Size(39, 21)
        Me.TxtGName.TabIndex = 7
        Me.TxtGName.TableName = ""
        Me.TxtGName.Text = "0"
        Me.TxtGName.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkGPurcRt
        '
        Me.ChkGPurcRt.AutoSize = True
        Me.ChkGPurcRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGPurcRt.ForeColor = System.Drawing.Color.Black
        Me.ChkGPurcRt.Location = New System.Drawing.Point(266, 58)
        Me.ChkGPurcRt.Name = "ChkGPurcRt"
        Me.ChkGPurcRt.Size = New System.Drawing.Size(126, 19)
        Me.ChkGPurcRt.TabIndex = 14
        Me.ChkGPurcRt.Text = "PURCHASE RATE"
        Me.ChkGPurcRt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkGPurcRt.UseVisualStyleBackColor = True
        '
        'TxtgPurcRt
        '
        Me.TxtgPurcRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtgPurcRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgPurcRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtgPurcRt.AllowHelp = False
        Me.TxtgPurcRt.AllowsNegative = False
        Me.TxtgPurcRt.AllowsSpaces = True
        Me.TxtgPurcRt.AllowType = False
        Me.TxtgPurcRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtgPurcRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtgPurcRt.CharCase = False
        Me.TxtgPurcRt.conStr = Nothing
        Me.TxtgPurcRt.DecimalsPlaces = CType(0, Short)
        Me.TxtgPurcRt.EnableHelpButton = False
        Me.TxtgPurcRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtgPurcRt.ForeColor = System.Drawing.Color.Black
        Me.TxtgPurcRt.HasParentCntrl = True
        Me.TxtgPurcRt.HelpFieldName = ""
        Me.TxtgPurcRt.HelpImage = Nothing
        Me.TxtgPurcRt.HelpKeyField = ""
        Me.TxtgPurcRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtgPurcRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgPurcRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtgPurcRt.Location = New System.Drawing.Point(419, 57)
        Me.TxtgPurcRt.MaxLength = 11
        Me.TxtgPurcRt.MaxValue = 999999999999999.0R
        Me.TxtgPurcRt.MinValue = 0R
        Me.TxtgPurcRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDecimal
        Me.TxtgPurcRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtgPurcRt.Name = "TxtgPurcRt"
        Me.TxtgPurcRt.OpenHelpUp = False
        Me.TxtgPurcRt.PinCode = False
        Me.TxtgPurcRt.Size = New System.Drawing.Size(39, 21)
        Me.TxtgPurcRt.TabIndex = 15
        Me.TxtgPurcRt.TableName = ""
        Me.TxtgPurcRt.Text = "0"
        Me.TxtgPurcRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkgUnit
        '
        Me.ChkgUnit.AutoSize = True
        Me.ChkgUnit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkgUnit.ForeColor = System.Drawing.Color.Black
        Me.ChkgUnit.Location = New System.Drawing.Point(266, 107)
        Me.ChkgUnit.Name = "ChkgUnit"
        Me.ChkgUnit.Size = New System.Drawing.Size(54, 19)
        Me.ChkgUnit.TabIndex = 18
        Me.ChkgUnit.Text = "UNIT"
        Me.ChkgUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkgUnit.UseVisualStyleBackColor = True
        '
        'TxtgUnit
        '
        Me.TxtgUnit.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtgUnit.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgUnit.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtgUnit.AllowHelp = False
        Me.TxtgUnit.AllowsNegative = False
        Me.TxtgUnit.AllowsSpaces = True
        Me.TxtgUnit.AllowType = False
        Me.TxtgUnit.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtgUnit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtgUnit.CharCase = False
        Me.TxtgUnit.conStr = Nothing
        Me.TxtgUnit.DecimalsPlaces = CType(0, Short)
        Me.TxtgUnit.EnableHelpButton = False
        Me.TxtgUnit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtgUnit.ForeColor = System.Drawing.Color.Black
        Me.TxtgUnit.HasParentCntrl = True
        Me.TxtgUnit.HelpFieldName = ""
        Me.TxtgUnit.HelpImage = Nothing
        Me.TxtgUnit.HelpKeyField = ""
        Me.TxtgUnit.InActiveBackColor = System.Drawing.Color.White
        Me.TxtgUnit.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgUnit.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtgUnit.Location = New System.Drawing.Point(419, 106)
        Me.TxtgUnit.MaxLength = 11
        Me.TxtgUnit.MaxValue = 999999999999999.0R
        Me.TxtgUnit.MinValue = 0R
    End Sub


End Class
End Namespace
