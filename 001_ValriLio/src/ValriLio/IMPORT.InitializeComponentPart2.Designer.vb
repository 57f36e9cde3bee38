Namespace ValriLio
Partial Class IMPORT
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.TxtICess.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtICess.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtICess.Name = "TxtICess"
        Me.TxtICess.OpenHelpUp = False
        Me.TxtICess.PinCode = False
        Me.TxtICess.Size = New System.Drawing.Size(39, 21)
        Me.TxtICess.TabIndex = 69
        Me.TxtICess.TableName = ""
        Me.TxtICess.Text = "0"
        Me.TxtICess.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkIGoods
        '
        Me.ChkIGoods.AutoSize = True
        Me.ChkIGoods.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIGoods.ForeColor = System.Drawing.Color.Black
        Me.ChkIGoods.Location = New System.Drawing.Point(281, 31)
        Me.ChkIGoods.Name = "ChkIGoods"
        Me.ChkIGoods.Size = New System.Drawing.Size(161, 19)
        Me.ChkIGoods.TabIndex = 50
        Me.ChkIGoods.Text = "GOODS/SERVICE NAME"
        Me.ChkIGoods.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIGoods.UseVisualStyleBackColor = True
        '
        'TxtIGoods
        '
        Me.TxtIGoods.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIGoods.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGoods.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGoods.AllowHelp = False
        Me.TxtIGoods.AllowsNegative = False
        Me.TxtIGoods.AllowsSpaces = True
        Me.TxtIGoods.AllowType = False
        Me.TxtIGoods.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtIGoods.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIGoods.CharCase = False
        Me.TxtIGoods.conStr = Nothing
        Me.TxtIGoods.DecimalsPlaces = CType(0, Short)
        Me.TxtIGoods.EnableHelpButton = False
        Me.TxtIGoods.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIGoods.ForeColor = System.Drawing.Color.Black
        Me.TxtIGoods.HasParentCntrl = True
        Me.TxtIGoods.HelpFieldName = ""
        Me.TxtIGoods.HelpImage = Nothing
        Me.TxtIGoods.HelpKeyField = ""
        Me.TxtIGoods.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIGoods.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGoods.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGoods.Location = New System.Drawing.Point(456, 30)
        Me.TxtIGoods.MaxLength = 11
        Me.TxtIGoods.MaxValue = 999999999999999.0R
        Me.TxtIGoods.MinValue = 0.0R
        Me.TxtIGoods.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtIGoods.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtIGoods.Name = "TxtIGoods"
        Me.TxtIGoods.OpenHelpUp = False
        Me.TxtIGoods.PinCode = False
        Me.TxtIGoods.Size = New System.Drawing.Size(39, 21)
        Me.TxtIGoods.TabIndex = 51
        Me.TxtIGoods.TableName = ""
        Me.TxtIGoods.Text = "0"
        Me.TxtIGoods.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkIPState
        '
        Me.ChkIPState.AutoSize = True
        Me.ChkIPState.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIPState.ForeColor = System.Drawing.Color.Black
        Me.ChkIPState.Location = New System.Drawing.Point(11, 192)
        Me.ChkIPState.Name = "ChkIPState"
        Me.ChkIPState.Size = New System.Drawing.Size(133, 19)
        Me.ChkIPState.TabIndex = 16
        Me.ChkIPState.Text = "PLACE OF SUPPLY"
        Me.ChkIPState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIPState.UseVisualStyleBackColor = True
        '
        'TxtIPState
        '
        Me.TxtIPState.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIPState.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIPState.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIPState.AllowHelp = False
        Me.TxtIPState.AllowsNegative = False
        Me.TxtIPState.AllowsSpaces = True
        Me.TxtIPState.AllowType = False
        Me.TxtIPState.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtIPState.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIPState.CharCase = False
        Me.TxtIPState.conStr = Nothing
        Me.TxtIPState.DecimalsPlaces = CType(0, Short)
        Me.TxtIPState.EnableHelpButton = False
        Me.TxtIPState.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIPState.ForeColor = System.Drawing.Color.Black
        Me.TxtIPState.HasParentCntrl = True
        Me.TxtIPState.HelpFieldName = ""
        Me.TxtIPState.HelpImage = Nothing
        Me.TxtIPState.HelpKeyField = ""
        Me.TxtIPState.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIPState.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIPState.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIPState.Location = New System.Drawing.Point(163, 191)
        Me.TxtIPState.MaxLength = 11
        Me.TxtIPState.MaxValue = 999999999999999.0R
        Me.TxtIPState.MinValue = 0.0R
        Me.TxtIPState.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtIPState.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtIPState.Name = "TxtIPState"
        Me.TxtIPState.OpenHelpUp = False
        Me.TxtIPState.PinCode = False
        Me.TxtIPState.Size = New System.Drawing.Size(39, 21)
        Me.TxtIPState.TabIndex = 17
        Me.TxtIPState.TableName = ""
        Me.TxtIPState.Text = "0"
        Me.TxtIPState.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkIPGstno
        '
        Me.ChkIPGstno.AutoSize = True
        Me.ChkIPGstno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIPGstno.ForeColor = System.Drawing.Color.Black
        Me.ChkIPGstno.Location = New System.Drawing.Point(11, 54)
        Me.ChkIPGstno.Name = "ChkIPGstno"
        Me.ChkIPGstno.Size = New System.Drawing.Size(102, 19)
        Me.ChkIPGstno.TabIndex = 4
        Me.ChkIPGstno.Text = "PARTY GSTIN"
        Me.ChkIPGstno.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIPGstno.UseVisualStyleBackColor = True
        '
        'TxtIPGstno
        '
        Me.TxtIPGstno.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIPGstno.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIPGstno.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIPGstno.AllowHelp = False
        Me.TxtIPGstno.AllowsNegative = False
        Me.TxtIPGstno.AllowsSpaces = True
        Me.TxtIPGstno.AllowType = False
        Me.TxtIPGstno.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtIPGstno.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIPGstno.CharCase = False
        Me.TxtIPGstno.conStr = Nothing
        Me.TxtIPGstno.DecimalsPlaces = CType(0, Short)
        Me.TxtIPGstno.EnableHelpButton = False
        Me.TxtIPGstno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIPGstno.ForeColor = System.Drawing.Color.Black
        Me.TxtIPGstno.HasParentCntrl = True
        Me.TxtIPGstno.HelpFieldName = ""
        Me.TxtIPGstno.HelpImage = Nothing
        Me.TxtIPGstno.HelpKeyField = ""
        Me.TxtIPGstno.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIPGstno.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIPGstno.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIPGstno.Location = New System.Drawing.Point(163, 53)
        Me.TxtIPGstno.MaxLength = 11
        Me.TxtIPGstno.MaxValue = 999999999999999.0R
        Me.TxtIPGstno.MinValue = 0.0R
        Me.TxtIPGstno.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtIPGstno.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtIPGstno.Name = "TxtIPGstno"
        Me.TxtIPGstno.OpenHelpUp = False
        Me.TxtIPGstno.PinCode = False
        Me.TxtIPGstno.Size = New System.Drawing.Size(39, 21)
        Me.TxtIPGstno.TabIndex = 5
        Me.TxtIPGstno.TableName = ""
        Me.TxtIPGstno.Text = "0"
        Me.TxtIPGstno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkIRevChrg
        '
        Me.ChkIRevChrg.AutoSize = True
        Me.ChkIRevChrg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIRevChrg.ForeColor = System.Drawing.Color.Black
        Me.ChkIRevChrg.Location = New System.Drawing.Point(11, 215)
        Me.ChkIRevChrg.Name = "ChkIRevChrg"
        Me.ChkIRevChrg.Size = New System.Drawing.Size(90, 19)
        Me.ChkIRevChrg.TabIndex = 18
        Me.ChkIRevChrg.Text = "CATEGORY"
        Me.ChkIRevChrg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIRevChrg.UseVisualStyleBackColor = True
        '
        'TxtIRevChrg
        '
        Me.TxtIRevChrg.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIRevChrg.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIRevChrg.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIRevChrg.AllowHelp = False
        Me.TxtIRevChrg.AllowsNegative = False
        Me.TxtIRevChrg.AllowsSpaces = True
        Me.TxtIRevChrg.AllowType = False
        Me.TxtIRevChrg.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtIRevChrg.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIRevChrg.CharCase = False
        Me.TxtIRevChrg.conStr = Nothing
        Me.TxtIRevChrg.DecimalsPlaces = CType(0, Short)
        Me.TxtIRevChrg.EnableHelpButton = False
        Me.TxtIRevChrg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIRevChrg.ForeColor = System.Drawing.Color.Black
        Me.TxtIRevChrg.HasParentCntrl = True
        Me.TxtIRevChrg.HelpFieldName = ""
        Me.TxtIRevChrg.HelpImage = Nothing
        Me.TxtIRevChrg.HelpKeyField = ""
        Me.TxtIRevChrg.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIRevChrg.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIRevChrg.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIRevChrg.Location = New System.Drawing.Point(163, 214)
        Me.TxtIRevChrg.MaxLength = 11
        Me.TxtIRevChrg.MaxValue = 999999999999999.0R
        Me.TxtIRevChrg.MinValue = 0.0R
        Me.TxtIRevChrg.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtIRevChrg.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtIRevChrg.Name = "TxtIRevChrg"
        Me.TxtIRevChrg.OpenHelpUp = False
        Me.TxtIRevChrg.PinCode = False
        Me.TxtIRevChrg.Size = New System.Drawing.Size(39, 21)
        Me.TxtIRevChrg.TabIndex = 19
        Me.TxtIRevChrg.TableName = ""
        Me.TxtIRevChrg.Text = "0"
        Me.TxtIRevChrg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkIQty
        '
        Me.ChkIQty.AutoSize = True
        Me.ChkIQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIQty.ForeColor = System.Drawing.Color.Black
        Me.ChkIQty.Location = New System.Drawing.Point(281, 123)
        Me.ChkIQty.Name = "ChkIQty"
        Me.ChkIQty.Size = New System.Drawing.Size(84, 19)
        Me.ChkIQty.TabIndex = 58
        Me.ChkIQty.Text = "QUANTITY"
        Me.ChkIQty.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIQty.UseVisualStyleBackColor = True
        '
        'TxtIQty
        '
        Me.TxtIQty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIQty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIQty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIQty.AllowHelp = False
        Me.TxtIQty.AllowsNegative = False
        Me.TxtIQty.AllowsSpaces = True
        Me.TxtIQty.AllowType = False
        Me.TxtIQty.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtIQty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIQty.CharCase = False
        Me.TxtIQty.conStr = Nothing
        Me.TxtIQty.DecimalsPlaces = CType(0, Short)
        Me.TxtIQty.EnableHelpButton = False
        Me.TxtIQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIQty.ForeColor = System.Drawing.Color.Black
        Me.TxtIQty.HasParentCntrl = True
        Me.TxtIQty.HelpFieldName = ""
        Me.TxtIQty.HelpImage = Nothing
        Me.TxtIQty.HelpKeyField = ""
        Me.TxtIQty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIQty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIQty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIQty.Location = New System.Drawing.Point(456, 122)
        Me.TxtIQty.MaxLength = 11
        Me.TxtIQty.MaxValue = 999999999999999.0R
        Me.TxtIQty.MinValue = 0.0R
        Me.TxtIQty.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtIQty.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtIQty.Name = "TxtIQty"
        Me.TxtIQty.OpenHelpUp = False
        Me.TxtIQty.PinCode = False
        Me.TxtIQty.Size = New System.Drawing.Size(39, 21)
        Me.TxtIQty.TabIndex = 59
        Me.TxtIQty.TableName = ""
        Me.TxtIQty.Text = "0"
        Me.TxtIQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkIParty
        '
        Me.ChkIParty.AutoSize = True
        Me.ChkIParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIParty.ForeColor = System.Drawing.Color.Black
        Me.ChkIParty.Location = New System.Drawing.Point(11, 31)
        Me.ChkIParty.Name = "ChkIParty"
        Me.ChkIParty.Size = New System.Drawing.Size(99, 19)
        Me.ChkIParty.TabIndex = 2
        Me.ChkIParty.Text = "PARTY NAME"
        Me.ChkIParty.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIParty.UseVisualStyleBackColor = True
        '
        'TxtIParty
        '
        Me.TxtIParty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIParty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIParty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIParty.AllowHelp = False
        Me.TxtIParty.AllowsNegative = False
        Me.TxtIParty.AllowsSpaces = True
        Me.TxtIParty.AllowType = False
        Me.TxtIParty.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtIParty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIParty.CharCase = False
        Me.TxtIParty.conStr = Nothing
        Me.TxtIParty.DecimalsPlaces = CType(0, Short)
        Me.TxtIParty.EnableHelpButton = False
        Me.TxtIParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIParty.ForeColor = System.Drawing.Color.Black
        Me.TxtIParty.HasParentCntrl = True
        Me.TxtIParty.HelpFieldName = ""
        Me.TxtIParty.HelpImage = Nothing
        Me.TxtIParty.HelpKeyField = ""
        Me.TxtIParty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIParty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIParty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIParty.Location = New System.Drawing.Point(163, 30)
        Me.TxtIParty.MaxLength = 11
        Me.TxtIParty.MaxValue = 999999999999999.0R
        Me.TxtIParty.MinValue = 0.0R
        Me.TxtIParty.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtIParty.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtIParty.Name = "TxtIParty"
        Me.TxtIParty.OpenHelpUp = False
        Me.TxtIParty.PinCode = False
        Me.TxtIParty.Size = New System.Drawing.Size(39, 21)
        Me.TxtIParty.TabIndex = 3
        Me.TxtIParty.TableName = ""
        Me.TxtIParty.Text = "0"
        Me.TxtIParty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkIGdRate
        '
        Me.ChkIGdRate.AutoSize = True
        Me.ChkIGdRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIGdRate.ForeColor = System.Drawing.Color.Black
        Me.ChkIGdRate.Location = New System.Drawing.Point(281, 146)
        Me.ChkIGdRate.Name = "ChkIGdRate"
        Me.ChkIGdRate.Size = New System.Drawing.Size(56, 19)
        Me.ChkIGdRate.TabIndex = 60
        Me.ChkIGdRate.Text = "RATE"
        Me.ChkIGdRate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIGdRate.UseVisualStyleBackColor = True
        '
        'TxtIGdRate
        '
        Me.TxtIGdRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIGdRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGdRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGdRate.AllowHelp = False
        Me.TxtIGdRate.AllowsNegative = False
        Me.TxtIGdRate.AllowsSpaces = True
        Me.TxtIGdRate.AllowType = False
        Me.TxtIGdRate.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtIGdRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIGdRate.CharCase = False
        Me.TxtIGdRate.conStr = Nothing
        Me.TxtIGdRate.DecimalsPlaces = CType(0, Short)
        Me.TxtIGdRate.EnableHelpButton = False
        Me.TxtIGdRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIGdRate.ForeColor = System.Drawing.Color.Black
        Me.TxtIGdRate.HasParentCntrl = True
        Me.TxtIGdRate.HelpFieldName = ""
        Me.TxtIGdRate.HelpImage = Nothing
        Me.TxtIGdRate.HelpKeyField = ""
        Me.TxtIGdRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIGdRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGdRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGdRate.Location = New System.Drawing.Point(456, 145)
        Me.TxtIGdRate.MaxLength = 11
        Me.TxtIGdRate.MaxValue = 999999999999999.0R
        Me.TxtIGdRate.MinValue = 0.0R
        Me.TxtIGdRate.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtIGdRate.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtIGdRate.Name = "TxtIGdRate"
        Me.TxtIGdRate.OpenHelpUp = False
        Me.TxtIGdRate.PinCode = False
        Me.TxtIGdRate.Size = New System.Drawing.Size(39, 21)
        Me.TxtIGdRate.TabIndex = 61
        Me.TxtIGdRate.TableName = ""
        Me.TxtIGdRate.Text = "0"
        Me.TxtIGdRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkIUnit
        '
        Me.ChkIUnit.AutoSize = True
        Me.ChkIUnit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIUnit.ForeColor = System.Drawing.Color.Black
        Me.ChkIUnit.Location = New System.Drawing.Point(281, 77)
        Me.ChkIUnit.Name = "ChkIUnit"
        Me.ChkIUnit.Size = New System.Drawing.Size(54, 19)
        Me.ChkIUnit.TabIndex = 54
        Me.ChkIUnit.Text = "UNIT"
        Me.ChkIUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIUnit.UseVisualStyleBackColor = True
        '
        'TxtIUnit
        '
        Me.TxtIUnit.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIUnit.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIUnit.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIUnit.AllowHelp = False
        Me.TxtIUnit.AllowsNegative = False
        Me.TxtIUnit.AllowsSpaces = True
        Me.TxtIUnit.AllowType = False
        Me.TxtIUnit.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtIUnit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIUnit.CharCase = False
        Me.TxtIUnit.conStr = Nothing
        Me.TxtIUnit.DecimalsPlaces = CType(0, Short)
        Me.TxtIUnit.EnableHelpButton = False
        Me.TxtIUnit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIUnit.ForeColor = System.Drawing.Color.Black
        Me.TxtIUnit.HasParentCntrl = True
        Me.TxtIUnit.HelpFieldName = ""
        Me.TxtIUnit.HelpImage = Nothing
        Me.TxtIUnit.HelpKeyField = ""
        Me.TxtIUnit.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIUnit.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIUnit.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIUnit.Location = New System.Drawing.Point(456, 76)
        Me.TxtIUnit.MaxLength = 11
        Me.TxtIUnit.MaxValue = 999999999999999.0R
        Me.TxtIUnit.MinValue = 0.0R
        Me.TxtIUnit.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtIUnit.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtIUnit.Name = "TxtIUnit"
        Me.TxtIUnit.OpenHelpUp = False
        Me.TxtIUnit.PinCode = False
        Me.TxtIUnit.Size = New System.Drawing.Size(39, 21)
        Me.TxtIUnit.TabIndex = 55
        Me.TxtIUnit.TableName = ""
        Me.TxtIUnit.Text = "0"
        Me.TxtIUnit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkIGSTRt
        '
        Me.ChkIGSTRt.AutoSize = True
        Me.ChkIGSTRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIGSTRt.ForeColor = System.Drawing.Color.Black
        Me.ChkIGSTRt.Location = New System.Drawing.Point(281, 169)
        Me.ChkIGSTRt.Name = "ChkIGSTRt"
        Me.ChkIGSTRt.Size = New System.Drawing.Size(83, 19)
        Me.ChkIGSTRt.TabIndex = 62
        Me.ChkIGSTRt.Text = "GST RATE"
        Me.ChkIGSTRt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIGSTRt.UseVisualStyleBackColor = True
        '
        'TxtIGSTRt
        '
        Me.TxtIGSTRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIGSTRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGSTRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGSTRt.AllowHelp = False
        Me.TxtIGSTRt.AllowsNegative = False
        Me.TxtIGSTRt.AllowsSpaces = True
        Me.TxtIGSTRt.AllowType = False
        Me.TxtIGSTRt.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtIGSTRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIGSTRt.CharCase = False
        Me.TxtIGSTRt.conStr = Nothing
        Me.TxtIGSTRt.DecimalsPlaces = CType(0, Short)
        Me.TxtIGSTRt.EnableHelpButton = False
        Me.TxtIGSTRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIGSTRt.ForeColor = System.Drawing.Color.Black
        Me.TxtIGSTRt.HasParentCntrl = True
        Me.TxtIGSTRt.HelpFieldName = ""
        Me.TxtIGSTRt.HelpImage = Nothing
        Me.TxtIGSTRt.HelpKeyField = ""
        Me.TxtIGSTRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIGSTRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGSTRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGSTRt.Location = New System.Drawing.Point(456, 168)
        Me.TxtIGSTRt.MaxLength = 11
        Me.TxtIGSTRt.MaxValue = 999999999999999.0R
        Me.TxtIGSTRt.MinValue = 0.0R
        Me.TxtIGSTRt.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtIGSTRt.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtIGSTRt.Name = "TxtIGSTRt"
        Me.TxtIGSTRt.OpenHelpUp = False
        Me.TxtIGSTRt.PinCode = False
        Me.TxtIGSTRt.Size = New System.Drawing.Size(39, 21)
        Me.TxtIGSTRt.TabIndex = 63
        Me.TxtIGSTRt.TableName = ""
        Me.TxtIGSTRt.Text = "0"
        Me.TxtIGSTRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkIPTYpe
        '
        Me.ChkIPTYpe.AutoSize = True
        Me.ChkIPTYpe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIPTYpe.ForeColor = System.Drawing.Color.Black
        Me.ChkIPTYpe.Location = New System.Drawing.Point(11, 100)
        Me.ChkIPTYpe.Name = "ChkIPTYpe"
        Me.ChkIPTYpe.Size = New System.Drawing.Size(146, 19)
        Me.ChkIPTYpe.TabIndex = 8
        Me.ChkIPTYpe.Text = "REGISTRATION TYPE"
        Me.ChkIPTYpe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIPTYpe.UseVisualStyleBackColor = True
        '
        'TxtIPTYpe
        '
        Me.TxtIPTYpe.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIPTYpe.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIPTYpe.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIPTYpe.AllowHelp = False
        Me.TxtIPTYpe.AllowsNegative = False
        Me.TxtIPTYpe.AllowsSpaces = True
        Me.TxtIPTYpe.AllowType = False
        Me.TxtIPTYpe.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtIPTYpe.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIPTYpe.CharCase = False
        Me.TxtIPTYpe.conStr = Nothing
        Me.TxtIPTYpe.DecimalsPlaces = CType(0, Short)
        Me.TxtIPTYpe.EnableHelpButton = False
        Me.TxtIPTYpe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIPTYpe.ForeColor = System.Drawing.Color.Black
        Me.TxtIPTYpe.HasParentCntrl = True
        Me.TxtIPTYpe.HelpFieldName = ""
        Me.TxtIPTYpe.HelpImage = Nothing
        Me.TxtIPTYpe.HelpKeyField = ""
        Me.TxtIPTYpe.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIPTYpe.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIPTYpe.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIPTYpe.Location = New System.Drawing.Point(163, 99)
        Me.TxtIPTYpe.MaxLength = 11
        Me.TxtIPTYpe.MaxValue = 999999999999999.0R
        Me.TxtIPTYpe.MinValue = 0.0R
        Me.TxtIPTYpe.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtIPTYpe.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtIPTYpe.Name = "TxtIPTYpe"
        Me.TxtIPTYpe.OpenHelpUp = False
        Me.TxtIPTYpe.PinCode = False
        Me.TxtIPTYpe.Size = New System.Drawing.Size(39, 21)
        Me.TxtIPTYpe.TabIndex = 9
        Me.TxtIPTYpe.TableName = ""
        Me.TxtIPTYpe.Text = "0"
        Me.TxtIPTYpe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(163, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 15)
        Me.Label11.TabIndex = 309
        Me.Label11.Text = "Column No."
        '
        'BtnInvDate
        '
        Me.BtnInvDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnInvDate.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnInvDate.FlatAppearance.BorderSize = 2
        Me.BtnInvDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnInvDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnInvDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnInvDate.ImageKey = "(none)"
        Me.BtnInvDate.Location = New System.Drawing.Point(206, 122)
        Me.BtnInvDate.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnInvDate.Name = "BtnInvDate"
        Me.BtnInvDate.Size = New System.Drawing.Size(56, 21)
        Me.BtnInvDate.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.BtnInvDate.TabIndex = 338
        Me.BtnInvDate.Text = "Format"
        Me.BtnInvDate.UseVisualStyleBackColor = False
        '
        'ChkIInvType
        '
        Me.ChkIInvType.AutoSize = True
        Me.ChkIInvType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIInvType.ForeColor = System.Drawing.Color.Black
        Me.ChkIInvType.Location = New System.Drawing.Point(11, 169)
        Me.ChkIInvType.Name = "ChkIInvType"
        Me.ChkIInvType.Size = New System.Drawing.Size(107, 19)
        Me.ChkIInvType.TabIndex = 14
        Me.ChkIInvType.Text = "INVOICE TYPE"
        Me.ChkIInvType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIInvType.UseVisualStyleBackColor = True
        '
        'TxtIInvType
        '
        Me.TxtIInvType.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIInvType.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIInvType.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIInvType.AllowHelp = False
        Me.TxtIInvType.AllowsNegative = False
        Me.TxtIInvType.AllowsSpaces = True
        Me.TxtIInvType.AllowType = False
        Me.TxtIInvType.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtIInvType.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIInvType.CharCase = False
        Me.TxtIInvType.conStr = Nothing
        Me.TxtIInvType.DecimalsPlaces = CType(0, Short)
        Me.TxtIInvType.EnableHelpButton = False
        Me.TxtIInvType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIInvType.ForeColor = System.Drawing.Color.Black
        Me.TxtIInvType.HasParentCntrl = True
        Me.TxtIInvType.HelpFieldName = ""
        Me.TxtIInvType.HelpImage = Nothing
        Me.TxtIInvType.HelpKeyField = ""
        Me.TxtIInvType.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIInvType.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIInvType.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIInvType.Location = New System.Drawing.Point(163, 168)
        Me.TxtIInvType.MaxLength = 11
        Me.TxtIInvType.MaxValue = 999999999999999.0R
        Me.TxtIInvType.MinValue = 0.0R
        Me.TxtIInvType.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtIInvType.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtIInvType.Name = "TxtIInvType"
        Me.TxtIInvType.OpenHelpUp = False
        Me.TxtIInvType.PinCode = False
        Me.TxtIInvType.Size = New System.Drawing.Size(39, 21)
        Me.TxtIInvType.TabIndex = 15
        Me.TxtIInvType.TableName = ""
        Me.TxtIInvType.Text = "0"
        Me.TxtIInvType.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkINo
        '
        Me.ChkINo.AutoSize = True
        Me.ChkINo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkINo.ForeColor = System.Drawing.Color.Black
        Me.ChkINo.Location = New System.Drawing.Point(11, 146)
        Me.ChkINo.Name = "ChkINo"
        Me.ChkINo.Size = New System.Drawing.Size(98, 19)
        Me.ChkINo.TabIndex = 12
        Me.ChkINo.Text = "INVOICE NO."
        Me.ChkINo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkINo.UseVisualStyleBackColor = True
        '
        'TxtINo
        '
        Me.TxtINo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtINo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtINo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtINo.AllowHelp = False
        Me.TxtINo.AllowsNegative = False
        Me.TxtINo.AllowsSpaces = True
        Me.TxtINo.AllowType = False
        Me.TxtINo.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtINo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtINo.CharCase = False
        Me.TxtINo.conStr = Nothing
        Me.TxtINo.DecimalsPlaces = CType(0, Short)
        Me.TxtINo.EnableHelpButton = False
        Me.TxtINo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtINo.ForeColor = System.Drawing.Color.Black
        Me.TxtINo.HasParentCntrl = True
        Me.TxtINo.HelpFieldName = ""
        Me.TxtINo.HelpImage = Nothing
        Me.TxtINo.HelpKeyField = ""
        Me.TxtINo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtINo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtINo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtINo.Location = New System.Drawing.Point(163, 145)
        Me.TxtINo.MaxLength = 11
        Me.TxtINo.MaxValue = 999999999999999.0R
        Me.TxtINo.MinValue = 0.0R
        Me.TxtINo.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtINo.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtINo.Name = "TxtINo"
        Me.TxtINo.OpenHelpUp = False
        Me.TxtINo.PinCode = False
        Me.TxtINo.Size = New System.Drawing.Size(39, 21)
        Me.TxtINo.TabIndex = 13
        Me.TxtINo.TableName = ""
        Me.TxtINo.Text = "0"
        Me.TxtINo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkIDate
        '
        Me.ChkIDate.AutoSize = True
        Me.ChkIDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIDate.ForeColor = System.Drawing.Color.Black
        Me.ChkIDate.Location = New System.Drawing.Point(11, 123)
        Me.ChkIDate.Name = "ChkIDate"
        Me.ChkIDate.Size = New System.Drawing.Size(107, 19)
        Me.ChkIDate.TabIndex = 10
        Me.ChkIDate.Text = "INVOICE DATE"
        Me.ChkIDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIDate.UseVisualStyleBackColor = True
        '
        'TxtIDate
        '
        Me.TxtIDate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIDate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIDate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIDate.AllowHelp = False
        Me.TxtIDate.AllowsNegative = False
        Me.TxtIDate.AllowsSpaces = True
        Me.TxtIDate.AllowType = False
        Me.TxtIDate.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtIDate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIDate.CharCase = False
        Me.TxtIDate.conStr = Nothing
        Me.TxtIDate.DecimalsPlaces = CType(0, Short)
        Me.TxtIDate.EnableHelpButton = False
        Me.TxtIDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIDate.ForeColor = System.Drawing.Color.Black
        Me.TxtIDate.HasParentCntrl = True
        Me.TxtIDate.HelpFieldName = ""
        Me.TxtIDate.HelpImage = Nothing
        Me.TxtIDate.HelpKeyField = ""
        Me.TxtIDate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIDate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIDate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIDate.Location = New System.Drawing.Point(163, 122)
        Me.TxtIDate.MaxLength = 11
        Me.TxtIDate.MaxValue = 999999999999999.0R
        Me.TxtIDate.MinValue = 0.0R
        Me.TxtIDate.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtIDate.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtIDate.Name = "TxtIDate"
        Me.TxtIDate.OpenHelpUp = False
        Me.TxtIDate.PinCode = False
        Me.TxtIDate.Size = New System.Drawing.Size(39, 21)
        Me.TxtIDate.TabIndex = 11
        Me.TxtIDate.TableName = ""
        Me.TxtIDate.Text = "0"
        Me.TxtIDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnIPartyRegType
        '
        Me.BtnIPartyRegType.BackColor = System.Drawing.Color.White
        Me.BtnIPartyRegType.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnIPartyRegType.FlatAppearance.BorderSize = 2
        Me.BtnIPartyRegType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIPartyRegType.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnIPartyRegType.ImageKey = "(none)"
        Me.BtnIPartyRegType.Location = New System.Drawing.Point(206, 99)
        Me.BtnIPartyRegType.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnIPartyRegType.Name = "BtnIPartyRegType"
        Me.BtnIPartyRegType.Size = New System.Drawing.Size(23, 21)
        Me.BtnIPartyRegType.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.BtnIPartyRegType.TabIndex = 336
        Me.BtnIPartyRegType.Text = "..."
        Me.BtnIPartyRegType.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnIPartyRegType.UseVisualStyleBackColor = False
        '
        'BtnInvType
        '
        Me.BtnInvType.BackColor = System.Drawing.Color.White
        Me.BtnInvType.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnInvType.FlatAppearance.BorderSize = 2
        Me.BtnInvType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnInvType.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnInvType.ImageKey = "(none)"
        Me.BtnInvType.Location = New System.Drawing.Point(206, 168)
        Me.BtnInvType.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnInvType.Name = "BtnInvType"
        Me.BtnInvType.Size = New System.Drawing.Size(23, 21)
        Me.BtnInvType.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.BtnInvType.TabIndex = 335
        Me.BtnInvType.Text = "..."
        Me.BtnInvType.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnInvType.UseVisualStyleBackColor = False
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBack.FlatAppearance.BorderSize = 2
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBack.ImageKey = "(none)"
        Me.BtnBack.Location = New System.Drawing.Point(32, 423)
        Me.BtnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(62, 51)
        Me.BtnBack.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.BtnBack.TabIndex = 30
        Me.BtnBack.Text = "Back"
        Me.BtnBack.UseVisualStyleBackColor = False
        Me.BtnBack.Visible = False
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnSave.FlatAppearance.BorderSize = 2
        Me.BtnSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSave.ImageKey = "(none)"
        Me.BtnSave.Location = New System.Drawing.Point(461, 424)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(62, 51)
        Me.BtnSave.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.BtnSave.TabIndex = 27
        Me.BtnSave.Text = "F10. Save"
        Me.BtnSave.UseVisualStyleBackColor = False
        Me.BtnSave.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.TxtImpEnd)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TxtImpStart)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(127, 406)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(311, 74)
        Me.Panel1.TabIndex = 24
        '
        'TxtImpEnd
        '
        Me.TxtImpEnd.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtImpEnd.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtImpEnd.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtImpEnd.AllowHelp = False
        Me.TxtImpEnd.AllowsNegative = False
        Me.TxtImpEnd.AllowsSpaces = True
        Me.TxtImpEnd.AllowType = False
        Me.TxtImpEnd.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtImpEnd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtImpEnd.CharCase = False
        Me.TxtImpEnd.conStr = Nothing
        Me.TxtImpEnd.DecimalsPlaces = CType(0, Short)
        Me.TxtImpEnd.EnableHelpButton = False
        Me.TxtImpEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpEnd.ForeColor = System.Drawing.Color.Black
        Me.TxtImpEnd.HasParentCntrl = True
        Me.TxtImpEnd.HelpFieldName = ""
        Me.TxtImpEnd.HelpImage = Nothing
        Me.TxtImpEnd.HelpKeyField = ""
        Me.TxtImpEnd.InActiveBackColor = System.Drawing.Color.White
        Me.TxtImpEnd.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtImpEnd.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtImpEnd.Location = New System.Drawing.Point(262, 40)
        Me.TxtImpEnd.MaxLength = 11
        Me.TxtImpEnd.MaxValue = 999999999999999.0R
        Me.TxtImpEnd.MinValue = 0.0R
        Me.TxtImpEnd.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtImpEnd.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtImpEnd.Name = "TxtImpEnd"
        Me.TxtImpEnd.OpenHelpUp = False
        Me.TxtImpEnd.PinCode = False
        Me.TxtImpEnd.Size = New System.Drawing.Size(39, 21)
        Me.TxtImpEnd.TabIndex = 15
        Me.TxtImpEnd.TableName = ""
        Me.TxtImpEnd.Text = "0"
        Me.TxtImpEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(222, 15)
        Me.Label2.TabIndex = 319
        Me.Label2.Text = "END AT LINE NO. (COUNT FROM END)"
        '
        'TxtImpStart
        '
        Me.TxtImpStart.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtImpStart.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtImpStart.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtImpStart.AllowHelp = False
        Me.TxtImpStart.AllowsNegative = False
        Me.TxtImpStart.AllowsSpaces = True
        Me.TxtImpStart.AllowType = False
        Me.TxtImpStart.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtImpStart.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtImpStart.CharCase = False
        Me.TxtImpStart.conStr = Nothing
        Me.TxtImpStart.DecimalsPlaces = CType(0, Short)
        Me.TxtImpStart.EnableHelpButton = False
        Me.TxtImpStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpStart.ForeColor = System.Drawing.Color.Black
        Me.TxtImpStart.HasParentCntrl = True
        Me.TxtImpStart.HelpFieldName = ""
        Me.TxtImpStart.HelpImage = Nothing
        Me.TxtImpStart.HelpKeyField = ""
        Me.TxtImpStart.InActiveBackColor = System.Drawing.Color.White
        Me.TxtImpStart.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtImpStart.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtImpStart.Location = New System.Drawing.Point(262, 11)
        Me.TxtImpStart.MaxLength = 11
        Me.TxtImpStart.MaxValue = 999999999999999.0R
        Me.TxtImpStart.MinValue = 0.0R
        Me.TxtImpStart.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtImpStart.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtImpStart.Name = "TxtImpStart"
        Me.TxtImpStart.OpenHelpUp = False
        Me.TxtImpStart.PinCode = False
        Me.TxtImpStart.Size = New System.Drawing.Size(39, 21)
        Me.TxtImpStart.TabIndex = 14
        Me.TxtImpStart.TableName = ""
        Me.TxtImpStart.Text = "0"
        Me.TxtImpStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 15)
        Me.Label1.TabIndex = 317
        Me.Label1.Text = "DATA IMPORT START WITH LINE NUMBER"
        '
        'TxtFormNm
        '
        Me.TxtFormNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtFormNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtFormNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtFormNm.AllowHelp = False
        Me.TxtFormNm.AllowsNegative = False
        Me.TxtFormNm.AllowsSpaces = True
        Me.TxtFormNm.AllowType = False
        Me.TxtFormNm.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtFormNm.CharCase = True
        Me.TxtFormNm.conStr = Nothing
        Me.TxtFormNm.DecimalsPlaces = CType(0, Short)
        Me.TxtFormNm.EnableHelpButton = False
        Me.TxtFormNm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFormNm.ForeColor = System.Drawing.Color.Black
        Me.TxtFormNm.HasParentCntrl = True
        Me.TxtFormNm.HelpFieldName = ""
        Me.TxtFormNm.HelpImage = Nothing
        Me.TxtFormNm.HelpKeyField = ""
        Me.TxtFormNm.InActiveBackColor = System.Drawing.Color.White
    End Sub


End Class
End Namespace
